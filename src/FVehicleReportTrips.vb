' Lists the trips for one vehicle or one haulier in a DevExpress grid and lets the user complete,
' view, delete or bulk-clean them. The key comes from the Tag of TxtVehicleReg. LblVehicle.Text
' chooses the mode: "Vehicle" loads by vehicle, and any other text loads by haulier. Every load or
' change goes through clsDALRIVIOData. Each call gets a two-column DataTable of parameter names
' and values, plus a stored procedure name. After a change, the handlers reload the list through
' the same selector used at load, then scroll back to a remembered row handle.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo

Public Class FVehicleReportTrips

    ''' <summary>
    ''' Fills the period list in a fixed order, because UpdateDateRange matches periods by index,
    ''' not by text. Adding or moving an item shifts every later index. The first load runs under a
    ''' wait cursor and has no Try block, so an error from the data layer here is not caught by this
    ''' form.
    ''' </summary>
    Private Sub FVehicleReportTrips_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Application.DoEvents()
        ' The first item shows the weekday name, for example "TODAY (Monday)", so no later code
        ' can compare against fixed text for it.
        cboPeriod.Items.Add("TODAY (" & Format(Today, "dddd") & ")")
        cboPeriod.Items.Add("TODAY & FORWARDS")
        cboPeriod.Items.Add("THIS WEEK")
        cboPeriod.Items.Add("LAST WEEK")
        cboPeriod.Items.Add("NEXT WEEK")
        cboPeriod.Items.Add("THIS MONTH")
        cboPeriod.Items.Add("LAST MONTH")
        cboPeriod.Items.Add("LAST WEEK & THIS WEEK")
        cboPeriod.Items.Add("THIS WEEK & NEXT WEEK")
        cboPeriod.Items.Add("CUSTOM")
        cboPeriod.Items.Add("ALL")

        cboPeriod.Text = "ALL"

        Cursor.Current = Cursors.WaitCursor
        ' Exactly "Vehicle" means vehicle mode, and any other label text means haulier mode. The
        ' same test recurs in every handler that reloads the grid.
        If LblVehicle.Text = "Vehicle" Then
            SelectTripListByVehicleKey(CInt(TxtVehicleReg.Tag))
        Else
            SelectTripListByHaulierKey(CInt(TxtVehicleReg.Tag))
        End If
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub cboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged
        Call UpdateDateRange()

    End Sub
    ''' <summary>
    ''' Each period index sets a From and To date on the two pickers. Fixed periods lock the
    ''' pickers, and CUSTOM and ALL leave them editable. The week periods share one offset,
    ''' DiffInDays = 1 - Weekday with Sunday as day 1, which runs from 0 to -6 and steps back to
    ''' this week's Sunday. On a Wednesday, Weekday is 4 and DiffInDays is -3.
    ''' </summary>
    Private Sub UpdateDateRange()

        Dim DiffInDays As Integer

        If cboPeriod.SelectedIndex = 0 Then '"TODAY (" & Format(Today, "dddd") & ")"
            DateTimePicker1.Value = Today
            DateTimePicker2.Value = Today
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Starts today and ends 62 days after this week's Sunday. On a Wednesday the end is Today
        ' + 59. On a Sunday it is Today + 62.
        If cboPeriod.SelectedIndex = 1 Then '"TODAY & FORWARDS"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = Today
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 62, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Runs from Sunday to Saturday of the current week. On a Wednesday that is Today - 3 to
        ' Today + 3.
        If cboPeriod.SelectedIndex = 2 Then '"THIS WEEK"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 6, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Runs from the previous Sunday to the previous Saturday, which ends the day before this
        ' week's Sunday. On a Wednesday that is Today - 10 to Today - 4.
        If cboPeriod.SelectedIndex = 3 Then '"LAST WEEK"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays - 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays - 1, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Runs from next Sunday to next Saturday. On a Wednesday that is Today + 4 to Today + 10.
        If cboPeriod.SelectedIndex = 4 Then '"NEXT WEEK"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays + 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 13, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        Dim MonthNo, DaysInMonth As Integer
        If cboPeriod.SelectedIndex = 5 Then '"THIS MONTH"
            MonthNo = Month(Today)
            DaysInMonth = Date.DaysInMonth(Year(Today), Month(Today))
            ' The dates are built from their parts, so they do not depend on the culture's date format.
            DateTimePicker1.Value = New Date(Year(Today), MonthNo, 1)
            DateTimePicker2.Value = New Date(Year(Today), MonthNo, DaysInMonth)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' January is special. MonthNo is raised to 13 and the year is lowered, so MonthNo - 1
        ' gives December of the year before. In March, MonthNo - 1 is 2 and the range is 1 to 28
        ' or 29 February. In January, it is 1 to 31 December of the prior year.
        If cboPeriod.SelectedIndex = 6 Then '"LAST MONTH"
            MonthNo = Month(Today)
            Dim YearNo As Integer = Year(Today)
            If MonthNo = 1 Then
                MonthNo = 13
                YearNo = Year(Today) - 1
            End If
            ' The day count always uses the current year. Since January maps to December, and
            ' December always has 31 days, the year makes no difference to this count.
            DaysInMonth = Date.DaysInMonth(Year(Today), MonthNo - 1)
            DateTimePicker1.Value = New Date(YearNo, MonthNo - 1, 1)
            DateTimePicker2.Value = New Date(YearNo, MonthNo - 1, DaysInMonth)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Spans two weeks, from last week's Sunday to this week's Saturday. On a Wednesday that is
        ' Today - 10 to Today + 3.
        If cboPeriod.SelectedIndex = 7 Then '"LAST WEEK & THIS WEEK"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays - 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 6, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Spans two weeks, from this week's Sunday to next week's Saturday. On a Wednesday that is
        ' Today - 3 to Today + 10.
        If cboPeriod.SelectedIndex = 8 Then '"THIS WEEK & NEXT WEEK"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 13, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        Else
        End If

        ' Prefills this week, Sunday to Saturday, and then unlocks both pickers so the user can
        ' change the range.
        If cboPeriod.SelectedIndex = 9 Then '"CUSTOM"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            DateTimePicker1.Value = DateAdd(DateInterval.Day, DiffInDays, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, DiffInDays + 6, Today)
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        Else
        End If

        ' Starts from a fixed date parsed from text and ends today. Both pickers stay editable.
        If cboPeriod.SelectedIndex = 10 Then '"ALL"
            DiffInDays = (1 - Weekday(Today, FirstDayOfWeek.Sunday))
            ' CDate parses the string using the current culture's date order.
            DateTimePicker1.Value = CDate("01/05/2019")
            DateTimePicker2.Value = Today
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        Else
        End If

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Repeats the load-time selection inside Try/Catch, so a data error shows as a message box and
    ''' the cursor is always reset.
    ''' </summary>
    Private Sub btnRefreshTripList_Click(sender As Object, e As EventArgs) Handles btnRefreshTripList.Click
        Cursor.Current = Cursors.WaitCursor
        Try
            If LblVehicle.Text = "Vehicle" Then
                SelectTripListByVehicleKey(CInt(TxtVehicleReg.Tag))
            Else
                SelectTripListByHaulierKey(CInt(TxtVehicleReg.Tag))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Clears the grid first. An early exit or an empty result therefore leaves the grid blank
    ''' instead of showing the last vehicle's trips. The Name/Value table is the parameter format
    ''' that clsDALRIVIOData.SelectData takes.
    ''' </summary>
    Private Sub SelectTripListByVehicleKey(VehicleKey As Integer)

        GridControl1.DataSource = Nothing
        Dim Params As New DataTable
        Dim dataLayer As clsDALRIVIOData
        Dim data As DataTable

        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        ' Trim acts on the literal, so this is an exact, case-sensitive match of the textbox
        ' against "My Vehicles". When it matches, no query runs.
        If TxtVehicleReg.Text = Trim("My Vehicles") Then
            Exit Sub
        Else
            Params.Rows.Add("@VehicleKey", VehicleKey)
        End If

        dataLayer = New clsDALRIVIOData
        data = dataLayer.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_ByVehicleReg", Params)

        ' Binds only when at least one row came back. Otherwise the grid stays empty and the user
        ' is told.
        If data.Rows.Count <> 0 Then
            GridControl1.DataSource = data
        Else
            MessageBox.Show("No Trips found for this vehicle")
        End If

    End Sub
    Private Sub SelectTripListByHaulierKey(HaulierKey As Integer)

        GridControl1.DataSource = Nothing
        Dim Params As New DataTable
        Dim dataLayer As clsDALRIVIOData
        Dim data As DataTable

        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        If TxtVehicleReg.Text = Trim("My Vehicles") Then
            Exit Sub
        Else
            Params.Rows.Add("@HaulierKey", HaulierKey)
        End If

        dataLayer = New clsDALRIVIOData
        data = dataLayer.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_BySubContractor", Params)

        If data.Rows.Count <> 0 Then
            GridControl1.DataSource = data
        Else
            MessageBox.Show("No Trips found for this vehicle")
        End If

    End Sub
    ''' <summary>
    ''' Runs for each painted cell. On the TripStatus column it sets an icon inside the cell from
    ''' the row's load counts. On the LoadsDelivered column it colours the background.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        'Get the ViewInfo object that contains information about the cell appearance.
        Dim info = TryCast(e.Cell, GridCellInfo)
        Dim editorInfo = TryCast(info.ViewInfo, TextEditViewInfo)
        If e.Column.FieldName = "TripStatus" Then
            ' The checks run in order, and a later match overwrites an earlier icon. With 0 total
            ' and 0 delivered, the green check matches first but red wins. With 5 total and 3
            ' delivered, orange is shown. With 5 and 5, green is shown.
            If GridView1.GetRowCellValue(e.RowHandle, "TotalLoads") = GridView1.GetRowCellValue(e.RowHandle, "LoadsDelivered") Then
                editorInfo.ContextImage = ImageCollection1.Images("icon_trips_green.png")
            End If
            If GridView1.GetRowCellValue(e.RowHandle, "TotalLoads") > GridView1.GetRowCellValue(e.RowHandle, "LoadsDelivered") Then
                editorInfo.ContextImage = ImageCollection1.Images("icon_trips_Orange.png")
            End If
            If GridView1.GetRowCellValue(e.RowHandle, "TotalLoads") = 0 Then
                editorInfo.ContextImage = ImageCollection1.Images("icon_trips_Red.png")
            End If
            'Update information in the ViewInfo object to reflect cell appearance changes.
            editorInfo.CalcViewInfo()
        End If

        If e.Column.FieldName = "LoadsDelivered" Then
            ' Compares as Object with late binding, so the result depends on the runtime types of
            ' both cell values. For 3 delivered against 5 total, the cell turns dark orange.
            If e.CellValue < GridView1.GetRowCellValue(e.RowHandle, "TotalLoads") Then
                e.Appearance.BackColor = Color.DarkOrange
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the trip key and a status key to the status update procedure. The integer returned by
    ''' the data layer is stored but not read.
    ''' </summary>
    Private Sub UpdateTripStatus(TripKey As Integer, TripStatus As Integer)

        Dim Params As New DataTable
        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        Params.Rows.Add("@TripKey", TripKey)
        Params.Rows.Add("@StatusKey", TripStatus)

        Dim dataLayer As New clsDALRIVIOData
        Dim ReturnValue As Integer = dataLayer.UpdateData(My.Settings.LiveConnectionString,
                                                 "DALRIVIO_Update_Trip_Status",
                                                 Params)
    End Sub
    ''' <summary>
    ''' Deletes a trip through a stored procedure, with only the trip key as a parameter. It is
    ''' shared by the single delete and both bulk clean-up handlers.
    ''' </summary>
    Private Sub UpdateTripDelete(TripKey As Integer)

        Dim Params As New DataTable
        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        Params.Rows.Add("@TripKey", TripKey)

        Dim dataLayer As New clsDALRIVIOData
        Dim ReturnValue As Integer = dataLayer.UpdateData(My.Settings.LiveConnectionString,
                                                 "DALRIVIO_Update_Trip_Delete",
                                                 Params)
    End Sub

    ''' <summary>
    ''' Sets status 3 on each selected trip whose total and delivered counts are equal. A trip with
    ''' outstanding loads is skipped with a warning, one per such row, and the loop continues. After
    ''' the loop the list is reloaded, and the view scrolls to the handle of the last trip
    ''' completed. If none was completed, it scrolls to handle 0.
    ''' </summary>
    Private Sub MnuTripComplete_Click(sender As Object, e As EventArgs) Handles MnuTripComplete.Click
        Dim TripKey, TotalLoads, DeliveredLoads, RowToSelect As Integer
        Dim SelectedRowList As Integer()
        SelectedRowList = GridView1.GetSelectedRows

        For Each rowhandle In SelectedRowList
            ' The values are late-bound Objects assigned to Integer, so a null cell value would
            ' fail the conversion here.
            TotalLoads = GridView1.GetRowCellValue(rowhandle, "TotalLoads")
            DeliveredLoads = GridView1.GetRowCellValue(rowhandle, "LoadsDelivered")
            If TotalLoads = DeliveredLoads Then
                TripKey = GridView1.GetRowCellValue(rowhandle, "TripKey")
                RowToSelect = rowhandle
                UpdateTripStatus(TripKey, 3)
            Else

                Dim Message As String = "You attempted to complete a trip with undelivered loads, you must mark all loads on a trip as delivered to complete the trip!"
                MessageBox.Show(Message, "Info",
                 MessageBoxButtons.OK,
                 MessageBoxIcon.Warning)
            End If

        Next

        If LblVehicle.Text = "Vehicle" Then
            SelectTripListByVehicleKey(CInt(TxtVehicleReg.Tag))
        Else
            SelectTripListByHaulierKey(CInt(TxtVehicleReg.Tag))
        End If
        GridView1.MakeRowVisible(RowToSelect)


    End Sub

    ''' <summary>
    ''' Allows exactly one selected row. It refuses trips that have any loads, asks for
    ''' confirmation, deletes the trip, and logs an event.
    ''' </summary>
    Private Sub MnuDeleteTrip_Click(sender As Object, e As EventArgs) Handles MnuDeleteTrip.Click
        Dim Message As String
        Dim SelectedRowCount As Integer = GridView1.GetSelectedRows.Count
        If SelectedRowCount > 1 Then
            Message = "For Data security, you can omly delete one trip at a time!"
            MessageBox.Show(Message, "Info",
        MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If SelectedRowCount = 0 Then
            Exit Sub
        End If

        ' The key and load count are read from the focused row, while RowToDelete below comes from
        ' the first selected row. With single selection these are normally the same row.
        Dim TripKey As Integer = GridView1.GetFocusedRowCellValue("TripKey")
        Dim TripLoads As Integer = GridView1.GetFocusedRowCellValue("TotalLoads")
        If TripLoads > 0 Then
            Message = "You cannot delete a Trip with Loads attached!"
            MessageBox.Show(Message, "Info",
          MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If GridView1.GetSelectedRows().Length = 0 Then Exit Sub
        Dim RowToDelete As Integer = GridView1.GetSelectedRows()(0)

        Message = "You are about to delete Trip " & TripKey & vbNewLine & "Do you wish to continue?"
        If MessageBox.Show(Message, "Warning",
                                    MessageBoxButtons.YesNo,
                                    MessageBoxIcon.Warning) = DialogResult.Yes Then

            UpdateTripDelete(TripKey)
            MessageBox.Show("Trip " & TripKey & " deleted!", "Info",
            MessageBoxButtons.OK, MessageBoxIcon.Information)

            'create Event
            Dim Params As New DataTable
            Params.Columns.Add("Name", GetType(System.String))
            Params.Columns.Add("Value", GetType(System.Object))
            ' Event type 9 is marked as trip deleted, and the trip key is stored as the event
            ' reference. @BookingKey is always sent as 1.
            Params.Rows.Add("@EventType", 9) 'Trip deleted
            Params.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
            Params.Rows.Add("@EventReference", TripKey)
            Params.Rows.Add("@EventDescription", "Trip Deleted")
            Params.Rows.Add("@BookingKey", 1)

            Dim dataLayer7 As New clsDALRIVIOData
            Dim NewEventKey As Integer = dataLayer7.InsertData(My.Settings.LiveConnectionString,
            "DALRIVIO_Insert_EventV2",
            Params)

            ' Removes the row from the grid's data directly instead of reloading the list, so the
            ' row handle captured before the dialogs must still point at the same row.
            GridView1.DeleteRow(RowToDelete)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Opens the trip manager as a modal dialog for the focused trip, passing the trip number and
    ''' registration text. Once it closes, the list is reloaded, because the dialog may have changed
    ''' the trip. VehicleKey is read but not passed on.
    ''' </summary>
    Private Sub MnuViewTrip_Click(sender As Object, e As EventArgs) Handles MnuViewTrip.Click
        If GridView1.GetSelectedRows().Length = 0 Then
            Exit Sub
        End If
        Dim RowToSelect As Integer = GridView1.GetSelectedRows()(0)
        Dim TripKey As Integer = GridView1.GetFocusedRowCellValue("TripKey")
        Dim VehicleKey As Integer = CInt(TxtVehicleReg.Tag)

        Dim FTripMenu As New FTripManager
        FTripMenu.TxtTripNumber.Text = TripKey
        FTripMenu.TxtVehicleReg.Text = TxtVehicleReg.Text
        ' ShowDialog blocks, so the reload below runs only after the trip manager is closed.
        FTripMenu.ShowDialog()

        If LblVehicle.Text = "Vehicle" Then
            SelectTripListByVehicleKey(CInt(TxtVehicleReg.Tag))
        Else
            SelectTripListByHaulierKey(CInt(TxtVehicleReg.Tag))
        End If
        GridView1.MakeRowVisible(RowToSelect)
    End Sub

    ''' <summary>
    ''' Vehicle mode only, and it exits when the label reads "Carrier". It fetches every trip for
    ''' the vehicle and deletes each one whose TotalLoads is 0, without asking for confirmation.
    ''' Then it reloads the grid. This query uses its own parameter table, apart from the grid's
    ''' data.
    ''' </summary>
    Private Sub BtnCleanTrips_Click(sender As Object, e As EventArgs) Handles BtnCleanTrips.Click

        If LblVehicle.Text = "Carrier" Then
            Exit Sub
        End If

        Dim Params As New DataTable
        Dim dataLayer As clsDALRIVIOData
        Dim data As DataTable
        Dim TripKey As Integer

        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        If TxtVehicleReg.Text = Trim("My Vehicles") Then
            Exit Sub
        Else
            Params.Rows.Add("@VehicleKey", CInt(TxtVehicleReg.Tag))
        End If

        dataLayer = New clsDALRIVIOData
        data = dataLayer.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_ByVehicleReg", Params)

        If data.Rows.Count <> 0 Then
            Cursor.Current = Cursors.WaitCursor
            For Each Row As DataRow In data.Rows
                ' The Object is compared late-bound with 0, so a null TotalLoads would raise an
                ' error and stop the loop part-way. Trips deleted before that point stay deleted.
                If Row("TotalLoads") = 0 Then
                    TripKey = CInt(Row("TripKey"))
                    UpdateTripDelete(TripKey)
                End If
            Next
            SelectTripListByVehicleKey(CInt(TxtVehicleReg.Tag))
            Cursor.Current = Cursors.Default
        Else
            MessageBox.Show("No Trips found for this vehicle")
        End If
    End Sub

    ''' <summary>
    ''' Haulier counterpart of BtnCleanTrips_Click. It exits in vehicle mode and deletes each of the
    ''' carrier's trips with zero loads through the sub-contractor query. Then it reloads the
    ''' haulier list.
    ''' </summary>
    Private Sub BtnCleanHaulierTrips_Click(sender As Object, e As EventArgs) Handles BtnCleanHaulierTrips.Click
        If LblVehicle.Text = "Vehicle" Then
            Exit Sub
        End If

        Dim Params As New DataTable
        Dim dataLayer As clsDALRIVIOData
        Dim data As DataTable
        Dim TripKey As Integer

        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        If TxtVehicleReg.Text = Trim("My Vehicles") Then
            Exit Sub
        Else
            Params.Rows.Add("@HaulierKey", CInt(TxtVehicleReg.Tag))
        End If

        dataLayer = New clsDALRIVIOData
        data = dataLayer.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_BySubContractor", Params)

        If data.Rows.Count <> 0 Then
            Cursor.Current = Cursors.WaitCursor
            For Each Row As DataRow In data.Rows
                If Row("TotalLoads") = 0 Then
                    TripKey = CInt(Row("TripKey"))
                    UpdateTripDelete(TripKey)
                End If
            Next
            SelectTripListByHaulierKey(CInt(TxtVehicleReg.Tag))
            Cursor.Current = Cursors.Default
        Else
            MessageBox.Show("No Trips found for this Carrier")
        End If
    End Sub

End Class
