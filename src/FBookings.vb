' Lists bookings in a grid for a chosen customer and period, and lets the user search, open,
' create, print and delete bookings. Every query goes through clsDALRIVIOData, which is given the
' connection string from My.Settings, a stored procedure name and a two-column Name/Value table of
' parameters. The BookingListViewType field records which list is showing, so SelectBookings can
' rerun the same query after a booking dialog closes or after a deletion. The period combo fills
' the two date pickers through UpdateDateRange, and the date query reads those pickers. The grid
' column layout is kept in an XML file under the user's documents folder; it is restored on load
' and deleted to return to the defaults.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.ViewInfo


Public Class FBookings

    ''' <summary>
    ''' Selects which query SelectBookings reruns: "Bookings" for the date list, "BookingsSearch"
    ''' for the search box and "BookingsIncomplete" for the incomplete list. The search and
    ''' incomplete buttons set it before they query, and the refresh button sets it back to
    ''' "Bookings".
    ''' </summary>
    Dim BookingListViewType As String = "Bookings"

    ''' <summary>
    ''' Applies the configured skin and panel colour, fills the customer lookup and the period
    ''' combo, then restores any saved grid layout.
    ''' </summary>
    Private Sub FBookings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor


        ' The same list is reloaded each time the lookup opens, in LookUpCustomer_BeforePopup.
        SelectCustomerList()

        ' The order of these items is the contract with UpdateDateRange, which tests SelectedIndex
        ' values in this same order, so inserting or reordering an item shifts every range after
        ' it. The first item's text carries today's weekday name, so code must identify it by
        ' index, not by text.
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
        ' Starts on the week range. The date pickers are filled by UpdateDateRange when the
        ' combo's selected index changes.
        cboPeriod.Text = "THIS WEEK"


        Dim ColumnFilePath As String

        ' BtnSaveColumns_Click and BtnRestoreColumns_Click build this same path, and all three
        ' must match for save, load and reset to act on one file.
        ColumnFilePath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\BookingsGridlayout.xml"

        If IO.File.Exists(ColumnFilePath) Then

            ' Applied only when the file exists, so after BtnRestoreColumns_Click deletes it, the
            ' next load keeps the designer layout.
            GridView1.RestoreLayoutFromXml(ColumnFilePath)


        End If


    End Sub


    ''' <summary>
    ''' A period change only sets the two date pickers. It does not requery the grid.
    ''' </summary>
    Private Sub CboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged

        UpdateDateRange()

    End Sub

    ''' <summary>
    ''' Maps the period combo's SelectedIndex to a from/to range in DtFromDate and DtToDate. Weeks
    ''' run Sunday to Saturday: Weekday(Today, FirstDayOfWeek.Sunday) gives 1 for Sunday up to 7 for
    ''' Saturday, so 1 minus that value is the offset from today back to this week's Sunday, from 0
    ''' to -6. Preset periods disable the pickers, and the custom entry enables them for manual
    ''' editing. The blocks are separate Ifs on distinct index values, so at most one of them runs.
    ''' </summary>
    Private Sub UpdateDateRange()

        ' Today only: both pickers take today's date.
        If cboPeriod.SelectedIndex = 0 Then 'TODAY ONLY

            DtFromDate.Value = Today
            DtToDate.Value = Today
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If



        'TODAY & FORWARDS

        If cboPeriod.SelectedIndex = 1 Then

            Dim ThisDOW As Integer
            ' This range starts today but ends 62 days after this week's Sunday. On a Wednesday
            ' ThisDOW is -3, so the end is today plus 59 days.
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = Today
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 62, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        'THIS WEEK

        If cboPeriod.SelectedIndex = 2 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            ' On a Wednesday Weekday is 4 and ThisDOW is -3, so the range runs from today minus 3
            ' (Sunday) to today plus 3 (Saturday).
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        If cboPeriod.SelectedIndex = 3 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            ' Moves this week's Sunday back 7 days and ends on the Saturday before this week. On a
            ' Wednesday that is today minus 10 to today minus 4.
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW - 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW - 1, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        If cboPeriod.SelectedIndex = 4 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            ' This week's Sunday plus 7 to plus 13. On a Wednesday that is today plus 4 to today
            ' plus 10.
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW + 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 13, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        If cboPeriod.SelectedIndex = 5 Then

            Dim ThisMonth As Integer
            Dim DaysInMonth As Integer
            ThisMonth = Month(Today)
            ' The last day comes from Date.DaysInMonth, so a leap-year February ends on day 29.
            DaysInMonth = Date.DaysInMonth(Year(Today), Month(Today))
            ' The dates are built from their parts, so they do not depend on the culture's date format.
            DtFromDate.Value = New Date(Year(Today), ThisMonth, 1)
            DtToDate.Value = New Date(Year(Today), ThisMonth, DaysInMonth)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        If cboPeriod.SelectedIndex = 6 Then

            Dim ThisMonth As Integer
            Dim ThisYear As Integer
            Dim DaysInMonth As Integer
            ThisMonth = Month(Today)
            ThisYear = Year(Today)
            ' In January the month becomes 13 and the year goes back one, so ThisMonth - 1 below
            ' gives month 12 of the previous year instead of month 0. For month 3 the range is day
            ' 1 to the last day of month 2 in the same year.
            If ThisMonth = 1 Then ThisMonth = 13 : ThisYear = Year(Today) - 1
            ' Month 12 has 31 days in every year, so the January case gets its end day here
            ' whichever year is passed.
            DaysInMonth = Date.DaysInMonth(Year(Today), ThisMonth - 1)
            DtFromDate.Value = New Date(ThisYear, ThisMonth - 1, 1)
            DtToDate.Value = New Date(ThisYear, ThisMonth - 1, DaysInMonth)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        ' Last week's Sunday to this week's Saturday. On a Wednesday that is today minus 10 to
        ' today plus 3.
        If cboPeriod.SelectedIndex = 7 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW - 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False

        End If

        ' This week's Sunday to next week's Saturday, a 14-day span. On a Wednesday that is today
        ' minus 3 to today plus 10.
        If cboPeriod.SelectedIndex = 8 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 13, Today)
            DtFromDate.Enabled = False
            DtToDate.Enabled = False


        End If

        ' CUSTOM fills the pickers with this week and unlocks them so the user can enter any
        ' range.
        If cboPeriod.SelectedIndex = 9 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
            DtFromDate.Enabled = True
            DtToDate.Enabled = True


        End If

        If cboPeriod.SelectedIndex = 10 Then

            Dim ThisDOW As Integer
            ThisDOW = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = CDate("01/01/2007")
            DtToDate.Value = DateAdd(DateInterval.Month, 1, Today)
            DtFromDate.Enabled = True
            DtToDate.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Opens the booking editor chosen by the DefaultBookingViewer setting, with BookingType 1 and
    ''' the focused row's BookingKey, and requeries the current list once the modal dialog closes.
    ''' The explicit Dispose is needed because a form shown with ShowDialog is only hidden when it
    ''' closes.
    ''' </summary>
    Private Sub BtnAddbooking_Click(sender As Object, e As EventArgs) Handles btnAddbooking.Click

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim NewForm = New FBookingHaulage
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 1
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()
            Case Else

                Dim NewForm = New FBookingHaulageSimple
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 1
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

        End Select

    End Sub

    ''' <summary>
    ''' Builds a print preview of the grid on A4 paper, with a page-number footer and a company-name
    ''' header, and leaves a fixed set of detail columns out of the printout.
    ''' </summary>
    Private Sub BtnPrintGrid_Click(sender As Object, e As EventArgs) Handles BtnPrintGrid.Click

        ' IsPrintingAvailable is False when the DevExpress printing library cannot be loaded, so
        ' the method stops with a message instead of failing later.
        If gcBookings.IsPrintingAvailable = False Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        Dim printableComponentLink1 As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem()) With {
                .Component = Me.gcBookings,
                .PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
            }

        Dim pageFooterArea1 As PageFooterArea = New PageFooterArea()
        ' The printing system replaces this placeholder with the current page number and the page
        ' count on each page.
        pageFooterArea1.Content.Add("[Page # of Pages #]")
        pageFooterArea1.LineAlignment = BrickAlignment.Near
        ' The header slot is Nothing, so only the footer comes from here. The header text is drawn
        ' by Link_CreateMarginalHeaderArea through the handler added next.
        printableComponentLink1.PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)
        AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea

        ' Printable is set to False on these twelve columns only when the grid has rows. The
        ' setting stays on the columns after the preview closes, so later previews in the same
        ' session also leave them out, while the on-screen grid still shows them.
        If GridView1.RowCount <> 0 Then

            GridView1.Columns("Hazardous").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("StatusKey").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("CollectName").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("CollectTown").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("DeliverName").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("DeliverTown").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("PackageQuantity").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("Weight").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("DeckMetres").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("Volume").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("OriginCustomsCode").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False
            GridView1.Columns("DestinationCustomsCode").OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False

        End If


        ' Opens the Preview window.
        printableComponentLink1.ShowPreview()

    End Sub
    ''' <summary>
    ''' Clears the customer choice, whose DirectoryKey column is read by SelectBookingListByDate.
    ''' </summary>
    Private Sub BtnResetToAll_Click(sender As Object, e As EventArgs) Handles BtnResetToAll.Click

        LookUpCustomer.EditValue = Nothing

    End Sub


    ''' <summary>
    ''' Opens invoicing modally and disposes it afterwards. The bookings grid is not requeried.
    ''' </summary>
    Private Sub BtnInvoicing_Click(sender As Object, e As EventArgs) Handles BtnInvoicing.Click


        Dim f = New FInvoicing

        f.ShowDialog()
        f.Dispose()

    End Sub
    ''' <summary>
    ''' Returns to the date-based list: with the search text cleared and the view type reset,
    ''' SelectBookings runs SelectBookingListByDate with the current customer and date pickers.
    ''' </summary>
    Private Sub BtnRefreshList_Click(sender As Object, e As EventArgs) Handles btnRefreshList.Click

        TxtSearchKey.Text = ""
        BookingListViewType = "Bookings"
        SelectBookings()

    End Sub
    ''' <summary>
    ''' An empty search box stops here with a prompt. Otherwise the view type is set first, so later
    ''' requeries from SelectBookings repeat this search.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        If TxtSearchKey.Text = "" Then
            MessageBox.Show("Please enter a search criteria!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        Else
            BookingListViewType = "BookingsSearch"
            SelectBookingByCriteria()
        End If

    End Sub
    ''' <summary>
    ''' Sets the view type so that requeries after dialogs and deletions keep showing the incomplete
    ''' list.
    ''' </summary>
    Private Sub BtnShowIncompleteBookings_Click(sender As Object, e As EventArgs) Handles BtnShowIncompleteBookings.Click

        TxtSearchKey.Text = ""
        BookingListViewType = "BookingsIncomplete"
        SelectIncompleteBookingList()

    End Sub
    ''' <summary>
    ''' Makes the same editor choice as BtnAddbooking_Click but sets no BookingKey, so the dialog
    ''' receives only BookingType 1.
    ''' </summary>
    Private Sub MnuNewBooking_Click(sender As Object, e As EventArgs) Handles mnuNewBooking.Click

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim NewForm = New FBookingHaulage
                NewForm.BookingType = 1
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

            Case Else

                Dim NewForm = New FBookingHaulageSimple
                NewForm.BookingType = 1
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

        End Select

    End Sub
    ''' <summary>
    ''' Opens the focused booking in the configured editor with BookingType 2, then requeries the
    ''' current list, the same as a double-click on the grid.
    ''' </summary>
    Private Sub MnuViewBooking_Click(sender As Object, e As EventArgs) Handles mnuViewBooking.Click

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim NewForm = New FBookingHaulage
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()
            Case Else

                Dim NewForm = New FBookingHaulageSimple
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

        End Select

    End Sub
    ''' <summary>
    ''' Deletes the focused booking after checking its status and asking for confirmation. Child
    ''' records are handled first: cost/revenue rows, then loads, then booking items, then the
    ''' booking itself. An event row then records the deletion under the user's email address from
    ''' settings.
    ''' </summary>
    Private Sub MnuDeleteBooking_Click(sender As Object, e As EventArgs) Handles MnuDeleteBooking.Click

        Dim BookingKey As Integer
        Dim DR As DialogResult

        BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")

        Dim LoadInfo As DataTable = New DataTable
        LoadInfo.Columns.Add("Name", GetType(String))
        LoadInfo.Columns.Add("Value", GetType(Object))
        LoadInfo.Rows.Add("@BookingKey", BookingKey)
        Dim StatusList As DataTable = New DataTable
        Dim SelectData As New clsDALRIVIOData

        ' When the status lookup returns no rows, the method stops without a message and nothing
        ' is deleted.
        StatusList = SelectData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_Status", LoadInfo)
        If StatusList.Rows.Count = 0 Then Exit Sub

        ' Status 4 means completed and invoiced, as the message says, and blocks deletion. Any
        ' other status goes on to the confirmation.
        If StatusList.Rows(0).Item("StatusKey") = 4 Then

            MessageBox.Show("This Booking has been completed and invoiced and therefore CANNOT be deleted!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else


            ' Button2 (Cancel) is the default, so pressing Enter does not delete. Only OK
            ' continues.
            DR = MessageBox.Show("You are about to DELETE Booking: " & BookingKey & ", " & " Do you wish to continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If DR = DialogResult.OK Then
            Else
                Exit Sub
            End If


            ' These start as empty tables, so when a query returns nothing, or the loop below
            ' never runs, the Rows.Count checks further down skip that step.
            Dim BookingItemList As DataTable = New DataTable
            Dim LoadList As DataTable = New DataTable
            Dim CostAndRevenue As DataTable = New DataTable
            Dim Parameters = New DataTable
            Parameters.Columns.Add("Name", GetType(String))
            Parameters.Columns.Add("Value", GetType(Object))
            Parameters.Rows.Add("@BookingKey", BookingKey)
            Dim SelectData2 As New clsDALRIVIOData
            BookingItemList = SelectData2.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", Parameters)
            ' LoadList holds the result of the last pass. With no booking items it stays the empty
            ' table created above, and no loads are deleted.
            For Each BookingItemRow As DataRow In BookingItemList.Rows

                Dim LoadInfo1 As DataTable = New DataTable
                LoadInfo1.Columns.Add("Name", GetType(String))
                LoadInfo1.Columns.Add("Value", GetType(Object))
                LoadInfo1.Rows.Add("@BookingKey", BookingKey)
                Dim SelectData3 As New clsDALRIVIOData
                LoadList = SelectData3.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", LoadInfo1)
            Next

            Dim LoadInfo2 As DataTable = New DataTable
            LoadInfo2.Columns.Add("Name", GetType(String))
            LoadInfo2.Columns.Add("Value", GetType(Object))
            LoadInfo2.Rows.Add("@BookingKey", BookingKey)
            Dim SelectData4 As New clsDALRIVIOData
            CostAndRevenue = SelectData4.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingCostRevenue", LoadInfo2)

            ' Each cost/revenue row is marked deleted through its own CostRevenueKey, with one
            ' procedure call per row.
            If CostAndRevenue.Rows.Count > 0 Then
                For Each CostRevenueRow As DataRow In CostAndRevenue.Rows


                    Dim R = New DataTable
                    R.Columns.Add("Name", GetType(String))
                    R.Columns.Add("Value", GetType(Object))
                    R.Rows.Add("@CostRevenueKey", CostRevenueRow("CostRevenueKey"))
                    Dim UpdateData As New clsDALRIVIOData
                    Dim Success1 As Boolean = UpdateData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_Delete", R)

                Next
            End If

            If LoadList.Rows.Count > 0 Then

                For Each LoadItemRow As DataRow In LoadList.Rows


                    Dim R = New DataTable
                    R.Columns.Add("Name", GetType(String))
                    R.Columns.Add("Value", GetType(Object))
                    R.Rows.Add("@LoadKey", LoadItemRow("LoadKey"))
                    Dim UpdateData As New clsDALRIVIOData
                    Dim Success1 As Boolean = UpdateData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Delete", R)

                Next

            End If

            If BookingItemList.Rows.Count > 0 Then

                For Each BookingRow As DataRow In BookingItemList.Rows

                    Dim R = New DataTable
                    R.Columns.Add("Name", GetType(String))
                    R.Columns.Add("Value", GetType(Object))
                    R.Rows.Add("@BookingItemKey", BookingRow("BookingItemKey"))
                    Dim UpdateData As New clsDALRIVIOData
                    Dim Success1 As Boolean = UpdateData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_BookingItem_Delete", R)

                Next

            End If


            ' The booking row itself is processed only after all of its child records.
            Dim BookingInfo4 As DataTable = New DataTable
            BookingInfo4.Columns.Add("Name", GetType(String))
            BookingInfo4.Columns.Add("Value", GetType(Object))
            BookingInfo4.Rows.Add("@BookingKey", BookingKey)
            Dim UpdateDataBooking As New clsDALRIVIOData
            Dim SuccessBooking As Boolean = UpdateDataBooking.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking_Delete", BookingInfo4)

            ' EventType 2 with the description "Booking Deleted" logs the action. The booking key
            ' is sent both as the event reference and as @BookingKey.
            Dim EventInfo = New DataTable
            EventInfo.Columns.Add("Name", GetType(String))
            EventInfo.Columns.Add("Value", GetType(Object))
            EventInfo.Rows.Add("@EventType", 2)
            EventInfo.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
            EventInfo.Rows.Add("@EventReference", BookingKey)
            EventInfo.Rows.Add("@EventDescription", "Booking Deleted")
            EventInfo.Rows.Add("@BookingKey", BookingKey)
            Dim InsertEventInfo As New clsDALRIVIOData
            Dim EventInfoKey As Integer = InsertEventInfo.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventInfo)

            MessageBox.Show(BookingKey & " and all associated records Deleted!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Requeries with the current view type, so the deleted booking drops out of whichever
            ' list is showing.
            SelectBookings()

        End If

    End Sub

    ''' <summary>
    ''' Dispatches on BookingListViewType: the incomplete and search views rerun their own queries,
    ''' and any other value falls through to the date query. It is called after each booking dialog
    ''' and after a deletion.
    ''' </summary>
    Private Sub SelectBookings()

        If BookingListViewType = "BookingsIncomplete" Then
            SelectIncompleteBookingList()
            Exit Sub
        ElseIf BookingListViewType = "BookingsSearch" Then
            SelectBookingByCriteria()
            Exit Sub
        End If

        SelectBookingListByDate()

    End Sub
    ''' <summary>
    ''' Queries bookings for the selected customer between the two pickers, binds them to the grid
    ''' and shows the row count in the status bar.
    ''' </summary>
    Private Sub SelectBookingListByDate()

        Dim RecordCount As Integer = 0

        ' The grid is cleared before the query, so if the query returns no rows or throws, the
        ' grid stays empty instead of showing the previous list.
        gcBookings.DataSource = Nothing
        StatusLabel1.Text = "Total Bookings Showing = Searching..."
        ' DoEvents lets the "Searching..." text repaint before the blocking database call.
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim BoookingList As DataTable
            Dim QueryInfo = New DataTable
            QueryInfo.Columns.Add("Name", GetType(String))
            QueryInfo.Columns.Add("Value", GetType(Object))
            QueryInfo.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
            QueryInfo.Rows.Add("@FromDate", DtFromDate.Value)
            ' The end bound is sent as the day after DtToDate: with a to-date on day 14, the
            ' procedure receives day 15.
            QueryInfo.Rows.Add("@ToDate", DateAdd(DateInterval.Day, 1, DtToDate.Value))
            Dim SelectBookingList As New clsDALRIVIOData
            BoookingList = SelectBookingList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", QueryInfo)

            ' With zero rows the data source stays Nothing and the count shown is 0.
            If BoookingList.Rows.Count <> 0 Then

                RecordCount = BoookingList.Rows.Count
                gcBookings.DataSource = BoookingList

            Else

            End If

            StatusLabel1.Text = "Total Bookings Showing = " & RecordCount

            Cursor.Current = Cursors.Default

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            ' On failure the cursor is reset and the full exception text is shown, while the
            ' status label still reads "Searching...".
            XtraMessageBox.Show(ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Searches using the text box according to RgSearch: index 0 treats the text as a booking key
    ''' and index 1 as a customer reference. Unlike the date query, an empty result here shows
    ''' "Booking Not Found!".
    ''' </summary>
    Private Sub SelectBookingByCriteria()

        Dim RecordCount As Integer = 0

        gcBookings.DataSource = Nothing
        StatusLabel1.Text = "Total Bookings Showing = " & "Searching..."
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        Try
            ' Starts as an empty table, so a radio index other than 0 or 1 reaches the Rows.Count
            ' check with zero rows.
            Dim BoookingList As DataTable = New DataTable

            If RgSearch.SelectedIndex = 0 Then

                'Search By BookingKey

                Dim BK As Integer
                ' Non-numeric input resets the label and cursor here, because Exit Sub skips the
                ' code that normally does this.
                If IsNumeric(TxtSearchKey.Text) Then

                    BK = TxtSearchKey.Text

                Else

                    StatusLabel1.Text = "Total Bookings Showing = " & RecordCount
                    Cursor.Current = Cursors.Default
                    MessageBox.Show("A Booking Reference must be a Number")
                    Exit Sub

                End If

                Dim QueryInfo = New DataTable
                QueryInfo.Columns.Add("Name", GetType(String))
                QueryInfo.Columns.Add("Value", GetType(Object))
                QueryInfo.Rows.Add("@BookingKey", BK)

                Dim SelectBookingList As New clsDALRIVIOData
                BoookingList = SelectBookingList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", QueryInfo)


            ElseIf RgSearch.SelectedIndex = 1 Then

                Dim CustRef As String

                CustRef = TxtSearchKey.Text

                Dim QueryInfo = New DataTable
                QueryInfo.Columns.Add("Name", GetType(String))
                QueryInfo.Columns.Add("Value", GetType(Object))
                ' Leading and trailing spaces are trimmed from the customer reference before it is
                ' sent.
                QueryInfo.Rows.Add("@CustomerReference", Trim(CustRef))
                Dim SelectBookingList3 As New clsDALRIVIOData
                BoookingList = SelectBookingList3.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List_FromCustomerRef", QueryInfo)

            End If

            If BoookingList.Rows.Count <> 0 Then

                RecordCount = BoookingList.Rows.Count
                gcBookings.DataSource = BoookingList

            Else

                XtraMessageBox.Show("Booking Not Found!")

            End If

            StatusLabel1.Text = "Total Bookings Showing = " & RecordCount

            Cursor.Current = Cursors.Default

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the incomplete-bookings procedure, which takes no parameters, and binds the result in
    ''' the same way as the date query.
    ''' </summary>
    Private Sub SelectIncompleteBookingList()

        Dim RecordCount As Integer = 0

        gcBookings.DataSource = Nothing
        StatusLabel1.Text = "Total Bookings Showing = " & "Searching..."
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim BoookingList As DataTable
            Dim SelectData As New clsDALRIVIOData
            BoookingList = SelectData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List_IncompleteBookings", Nothing)

            If BoookingList.Rows.Count <> 0 Then

                RecordCount = BoookingList.Rows.Count
                gcBookings.DataSource = BoookingList

            Else

            End If

            StatusLabel1.Text = "Total Bookings Showing = " & RecordCount

            Cursor.Current = Cursors.Default

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            XtraMessageBox.Show(ex.ToString)

        End Try


    End Sub
    ''' <summary>
    ''' Opens the focused booking in the editor chosen by settings with BookingType 2, then
    ''' requeries the current list.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim NewForm = New FBookingHaulage
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

            Case Else

                Dim NewForm = New FBookingHaulageSimple
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()
                SelectBookings()

        End Select
    End Sub

    ''' <summary>
    ''' Paints cells as they draw: the hazard column becomes an icon, the status column gets a
    ''' coloured context image, and four address columns turn green when they match a particular
    ''' company name or town.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        ' The cell's view info is cast to a text editor's view info so that a context image can be
        ' placed beside the status text.
        Dim Cellinfo As GridCellInfo = TryCast(e.Cell, GridCellInfo)
        Dim TextEditViewInfo As TextEditViewInfo = TryCast(Cellinfo.ViewInfo, TextEditViewInfo)

        If e.Column.FieldName = "Hazardous" Then

            ' The numeric text is blanked so that only the icon shows. The image fills the whole
            ' cell when the value is 1; any other value leaves the cell empty.
            e.DisplayText = ""

            If e.CellValue = 1 Then
                e.Graphics.DrawImage(ImageCollection1.Images("warning_16x16.png"), e.Bounds)
            End If

        End If


        ' The status image is shown in the Status column
        If e.Column.FieldName = "StatusKey" Then

            ' CellValue.ToString is compared, so a status stored as a number or as text matches
            ' the same way. Status 1 shows red, 2 orange, 3 yellow, 4 and 5 the plain icon, and
            ' anything else a red dashboard icon. CalcViewInfo recomputes the layout after each
            ' image change so the image takes its place.
            If e.Column.FieldName = "StatusKey" AndAlso e.CellValue.ToString = "1" Then
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_Bookings_red.png")
                TextEditViewInfo.CalcViewInfo()

            ElseIf e.Column.FieldName = "StatusKey" AndAlso e.CellValue.ToString = "2" Then
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_Bookings_orange.png")
                TextEditViewInfo.CalcViewInfo()

            ElseIf e.Column.FieldName = "StatusKey" AndAlso e.CellValue.ToString = "3" Then
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_Bookings_yellow.png")
                TextEditViewInfo.CalcViewInfo()

            ElseIf e.Column.FieldName = "StatusKey" AndAlso e.CellValue.ToString = "4" Then
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_Bookings.png")
                TextEditViewInfo.CalcViewInfo()
            ElseIf e.Column.FieldName = "StatusKey" AndAlso e.CellValue.ToString = "5" Then
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_Bookings.png")
                TextEditViewInfo.CalcViewInfo()
            Else
                TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_dashboard_red.png")
                TextEditViewInfo.CalcViewInfo()

            End If

        End If

        If e.Column.FieldName = "CollectName" Then
            ' Two spellings of one company name are matched.
            If e.CellValue = "NORTHWIND HAULAGE LIMITED" Or e.CellValue = "NORTHWIND HAULAGE LTD" Then

                ' RGB 164, 214, 81 is the light green used for all four highlighted columns.
                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)

            End If
        End If

        If e.Column.FieldName = "CollectTown" Then
            If e.CellValue = "EXAMPLETOWN" Then

                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)

            End If
        End If

        If e.Column.FieldName = "DeliverName" Then
            If e.CellValue = "NORTHWIND HAULAGE LIMITED" Or e.CellValue = "NORTHWIND HAULAGE LTD" Then

                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)

            End If
        End If


        If e.Column.FieldName = "DeliverTown" Then
            If e.CellValue = "EXAMPLETOWN" Then

                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the current column layout to the file that FBookings_Load restores. Any failure is
    ''' shown as the full exception text.
    ''' </summary>
    Private Sub BtnSaveColumns_Click(sender As Object, e As EventArgs) Handles btnSaveColumns.Click

        Try
            Dim ColumnFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\BookingsGridlayout.xml"

            GridView1.SaveLayoutToXml(ColumnFilePath)
            MessageBox.Show("Column Details Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deleting the layout file changes the columns only on the next load, because the grid already
    ''' on screen is untouched, hence the restart message. File.Delete does not throw for a missing
    ''' file in an existing folder, so the message appears in that case too.
    ''' </summary>
    Private Sub BtnRestoreColumns_Click(sender As Object, e As EventArgs) Handles BtnRestoreColumns.Click

        Try
            Dim ColumnFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\BookingsGridlayout.xml"

            System.IO.File.Delete(ColumnFilePath)
            MessageBox.Show("Column Defaults Restored - Please Restart the DALRIVIO TMS", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Loads directory entries flagged as customers into the lookup, which shows Name and holds
    ''' DirectoryKey as the value read by SelectBookingListByDate. With no rows, the previous data
    ''' source is left in place.
    ''' </summary>
    Private Sub SelectCustomerList()

        Dim dtCustomerlist = New DataTable
        dtCustomerlist.Columns.Add("Name", GetType(String))
        dtCustomerlist.Columns.Add("Value", GetType(Object))
        dtCustomerlist.Rows.Add("@IsCustomer", 1)
        Dim scbData1 As New clsDALRIVIOData
        Dim dtCustomers As DataTable
        dtCustomers = scbData1.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", dtCustomerlist)

        If dtCustomers.Rows.Count <> 0 Then

            LookUpCustomer.Properties.DataSource = dtCustomers
            LookUpCustomer.Properties.DisplayMember = "Name"
            LookUpCustomer.Properties.ValueMember = "DirectoryKey"

        End If

    End Sub
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim HeaderText As String = UCase(My.Settings.MyCompanyName)

        ' Create brick.
        Dim headerBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.None, HeaderText, Color.Black, New RectangleF(0, 0, 100, 40), BorderSide.None)
        ' Draws the header band of each printed page: the company name from settings, in capitals
        ' and centred. PageInfo.None makes the brick show the given text rather than a page number
        ' or date.
        headerBrick.LineAlignment = BrickAlignment.Center
        headerBrick.Alignment = BrickAlignment.Center
        ' AutoWidth lets the brick size to its text instead of the 100-unit rectangle, so long
        ' names are not clipped.
        headerBrick.AutoWidth = True

    End Sub

    ''' <summary>
    ''' Clears the text when the search mode changes, so a value typed for one mode is not sent as
    ''' the other.
    ''' </summary>
    Private Sub RgSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RgSearch.SelectedIndexChanged
        TxtSearchKey.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the customers every time the dropdown opens, so directory entries added elsewhere
    ''' appear without reopening the form, at the cost of one query per opening.
    ''' </summary>
    Private Sub LookUpCustomer_BeforePopup(sender As Object, e As EventArgs) Handles LookUpCustomer.BeforePopup

        SelectCustomerList()

    End Sub
End Class
