' Loads and acts on the item, load, finance and status sections of one booking, keyed by the
' shared BookingKey field, with BookingStatus and TotalPL as further shared form state. Every
' database call builds a two-column Name/Value DataTable of parameters and passes it, with the
' live connection string and a procedure name, to a new clsDALRIVIOData instance. Modal dialogs
' (FCostRevenue, FCostUse, FDirectory, FLoad) return through DialogResult, and on OK the affected
' section is re-queried so the grid or fields show the stored state. LockBooking switches the
' editable controls between the locked and open states used by the status handlers.
Imports System.Security.Cryptography
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Microsoft.VisualBasic.CompilerServices
Imports Rebex.Net

Partial Public Class FBookingHaulageSimple
    Inherits XtraForm

    ''' <summary>
    ''' Only the first returned row is shown; with no rows the item controls keep whatever they
    ''' already held. Any query or conversion error is reported as the full exception text and not
    ''' rethrown.
    ''' </summary>
    Private Sub SelectBookingItems()
        Try
            ' One parameter per row, with the parameter name in Name and its value in Value; every
            ' data call in this class uses this layout.
            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@BookingKey", BookingKey)

            Dim AccessDB As New clsDALRIVIOData
            Dim DT As DataTable

            DT = AccessDB.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", ParamList)

            If DT.Rows.Count <> 0 Then
                TxtItemKey.Text = DT.Rows(0)("BookingItemKey")
                TxtQty.EditValue = DT.Rows(0)("PackageQuantity")
                LookUpPackageDescription.EditValue = DT.Rows(0)("PackageDescription")
                TxtDescription.EditValue = DT.Rows(0)("GoodsDescription")
                txtWeight.EditValue = DT.Rows(0)("Weight")
                txtCube.EditValue = DT.Rows(0)("Volume")
                txtDeck.EditValue = DT.Rows(0)("Deck")
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub
    Private Sub CreateLoad()

    End Sub
    ''' <summary>
    ''' Shows the first load row, or placeholder values when the booking has no loads, then picks
    ''' the status icon from the status text. Because BtnViewLoad is enabled on both paths, a call
    ''' to SelectLoads after LockBooking(True) enables the view button again, so the order of these
    ''' two calls decides the final button state.
    ''' </summary>
    Private Sub SelectLoads()
        Try
            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@BookingKey", BookingKey)

            Dim AccessDB As New clsDALRIVIOData
            Dim DT As DataTable

            DT = AccessDB.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", ParamList)

            If DT.Rows.Count <> 0 Then
                TxtLoadKey.Text = DT.Rows(0)("LoadKey")
                TxtLoadStatus.Text = DT.Rows(0)("LoadStatus")
                TxtRate.Text = DT.Rows(0)("ActualRate")
                TxtHaulierInstructions.Text = DT.Rows(0)("Instructions")
                txtTripNo.Text = DT.Rows(0)("TripKey")
                ' A TripKey of 1 is treated as no trip. For example, TripKey 1 shows N/A for
                ' carrier, driver and vehicle, while TripKey 7 shows the row's Carrier,
                ' DriverSurName and Vehicle.
                If DT.Rows(0)("TripKey") = 1 Then
                    txtCarrier.Text = "N/A"
                    txtDriver.Text = "N/A"
                    txtVehicle.Text = "N/A"
                Else
                    txtCarrier.Text = DT.Rows(0)("Carrier")
                    txtDriver.Text = DT.Rows(0)("DriverSurName")
                    txtVehicle.Text = DT.Rows(0)("Vehicle")
                End If
            Else
                ' Assigning the integer 1 stores the text "1", so the icon checks below pick the
                ' red icon for a booking with no loads.
                TxtLoadKey.Text = 1
                TxtLoadStatus.Text = 1
                TxtHaulierInstructions.Text = ""
                txtCarrier.Text = "N/A"
                txtDriver.Text = "N/A"
                txtVehicle.Text = "N/A"
                txtTripNo.Text = "N/A"
            End If
            ' The match is on exact text from "1" to "4": for example, "3" gives the yellow icon.
            ' Any other status text leaves the previous image in place.
            If TxtLoadStatus.Text = "1" Then PeLoadStatus.Image = ImageCollection1.Images.Item("icon_trips_red.png")
            If TxtLoadStatus.Text = "2" Then PeLoadStatus.Image = ImageCollection1.Images.Item("icon_trips_orange.png")
            If TxtLoadStatus.Text = "3" Then PeLoadStatus.Image = ImageCollection1.Images.Item("icon_trips_yellow.png")
            If TxtLoadStatus.Text = "4" Then PeLoadStatus.Image = ImageCollection1.Images.Item("icon_trips_green.png")
            ' The button is enabled even when no load row came back, in which case
            ' BtnViewLoad_Click reads the placeholder key 1 from TxtLoadKey.
            PeLoadStatus.Enabled = True
            BtnViewLoad.Enabled = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The else branch writes status key 3, which SelectLoads shows as the yellow icon, and then
    ''' re-queries the loads so that icon and the status text refresh.
    ''' </summary>
    Private Sub MnuMarkAsCollected_Click(sender As Object, e As EventArgs)
        Dim TripStatus As Integer = 1
        Dim LoadNo As Integer = 1
        If TripStatus = 1 Then
            MessageBox.Show(LoadNo & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@LoadKey", LoadNo)
            ParamList.Rows.Add("@StatusKey", 3)

            Dim AccessDB As New clsDALRIVIOData
            Dim rtn As Integer = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", ParamList)
            MessageBox.Show(LoadNo & " Marked as Collected", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SelectLoads()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as MnuMarkAsCollected_Click, but it writes status key 4: the green icon, and the
    ''' lowest load status that CeBookingComplete_Click accepts.
    ''' </summary>
    Private Sub MnuMarkAsDelivered_Click(sender As Object, e As EventArgs)

        Dim TripStatus As Integer = 1
        Dim LoadNo As Integer = 1
        If TripStatus = 1 Then
            MessageBox.Show(LoadNo & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@LoadKey", LoadNo)
            ParamList.Rows.Add("@StatusKey", 4)

            Dim AccessDB As New clsDALRIVIOData
            Dim rtn As Integer = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", ParamList)
            MessageBox.Show(LoadNo & " Marked as Delivered", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SelectLoads()
        End If

    End Sub

    ''' <summary>
    ''' Sets which finance context-menu items are available when the mouse is released over the
    ''' grid. The hit-test result is compared by its enum name, so every area other than the
    ''' empty-row area counts as a row. If CalcHitInfo returns Nothing, the menu items keep their
    ''' previous state.
    ''' </summary>
    Private Sub GridView3_MouseUp(sender As Object, e As MouseEventArgs) Handles GridView3.MouseUp
        Dim View As GridView
        Dim hi As GridHitInfo
        View = CType(GridView3, GridView)
        hi = View.CalcHitInfo(e.Location)

        If Not hi Is Nothing Then
            If hi.HitTest.ToString <> "EmptyRow" Then
                CmCostRevenue.Items("MnuEditCostRevenueItem").Enabled = True
                ' The cost check reads the focused row, not the row under the pointer. Only the
                ' exact text "COST" enables MnuUseCost; for example, a "REVENUE" row enables edit
                ' and delete but not use.
                If GridView3.GetFocusedRowCellValue("TypeDescription") <> "COST" Then
                    CmCostRevenue.Items("MnuUseCost").Enabled = False
                Else
                    CmCostRevenue.Items("MnuUseCost").Enabled = True
                End If
                CmCostRevenue.Items("MnuDeleteCostRevenueItem").Enabled = True
            Else
                CmCostRevenue.Items("MnuEditCostRevenueItem").Enabled = False
                CmCostRevenue.Items("MnuUseCost").Enabled = False
                CmCostRevenue.Items("MnuDeleteCostRevenueItem").Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Changes only PaymentStatusKey cells. The value "1" clears the context image and "2" shows
    ''' the symbol icon; any other value is drawn unchanged. The cell must be a GridCellInfo whose
    ''' editor info is a TextEditViewInfo, because neither TryCast result is checked before use.
    ''' </summary>
    Private Sub GridView3_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView3.CustomDrawCell
        Dim View As GridCellInfo
        View = TryCast(e.Cell, GridCellInfo)
        Dim editorInfo As TextEditViewInfo = TryCast(View.ViewInfo, TextEditViewInfo)


        If e.Column.FieldName = "PaymentStatusKey" Then

            If e.Column.FieldName = "PaymentStatusKey" AndAlso e.CellValue.ToString() = "1" Then
                editorInfo.ContextImage = Nothing
                ' CalcViewInfo recalculates the editor layout, so the changed context image takes
                ' effect in this draw pass.
                editorInfo.CalcViewInfo()
            ElseIf e.Column.FieldName = "PaymentStatusKey" AndAlso e.CellValue.ToString() = "2" Then
                editorInfo.ContextImage = ImageCollection1.Images.Item("iconsetsymbols3_16x16.png")
                editorInfo.CalcViewInfo()
            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' The dialog gets the booking key. On OK the finance grid is reloaded, and the form is
    ''' disposed afterwards because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub MnuAddCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuAddCostRevenueItem.Click
        Dim Add As New FCostRevenue
        Add.BookingKey = BookingKey
        Add.ShowDialog()

        If Add.DialogResult = DialogResult.OK Then
            SelectCostRevenue(BookingKey)
        End If
        Add.Dispose()
    End Sub
    Private Sub MnuEditCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuEditCostRevenueItem.Click
        Dim PaymentStatus As Integer = GridView3.GetFocusedRowCellValue("PaymentStatusKey")
        ' A status of 2 marks the item as invoiced, which is the same value CustomDrawCell marks
        ' with the icon. Those rows are refused before any dialog opens.
        If PaymentStatus = 2 Then
            MessageBox.Show("This Item has been marked as invoiced and cannot be edited", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim AddCostRevenueKey As Integer = GridView3.GetFocusedRowCellValue("CostRevenueKey")
        Dim Add As New FCostRevenue
        Add.CostRevenueKey = AddCostRevenueKey
        Add.BookingKey = BookingKey
        ' Editmode 2 together with CostRevenueKey opens the dialog on the existing item rather
        ' than creating a new one.
        Add.Editmode = 2
        Add.ShowDialog()

        If Add.DialogResult = DialogResult.OK Then
            SelectCostRevenue(BookingKey)
        End If
    End Sub
    Private Sub MnuUseCost_Click(sender As Object, e As EventArgs) Handles MnuUseCost.Click
        ' The key is read before the dialog opens, so the item that is updated is the one that was
        ' focused when the menu was used.
        Dim AddCostRevenueKey As Integer = GridView3.GetFocusedRowCellValue("CostRevenueKey")

        Dim Add As New FCostUse
        Add.ShowDialog()

        If Add.DialogResult = DialogResult.OK Then
            UpdateCostStatus(AddCostRevenueKey, Add.TxtInvoiceReference.Text)
        End If
        Add.Dispose()
        ' The grid is reloaded whatever the dialog result was, so the view is refreshed after a
        ' cancel as well.
        SelectCostRevenue(BookingKey)
    End Sub
    Private Sub MnuDeleteCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuDeleteCostRevenueItem.Click
        Dim CostRevenueKey As Integer = GridView3.GetFocusedRowCellValue("CostRevenueKey")
        ' Button2 is Cancel, so pressing Enter on this prompt does not delete.
        Dim result As DialogResult = MessageBox.Show("You are about to DELETE a Finance Item! - Do you wish to continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If result = DialogResult.OK Then
            Try
                Dim ParamList As New DataTable
                ParamList.Columns.Add("Name", GetType(System.String))
                ParamList.Columns.Add("Value", GetType(System.Object))
                ParamList.Rows.Add("@CostRevenueKey", CostRevenueKey)


                Dim AccessDB As New clsDALRIVIOData
                Dim DT As Boolean

                ' The deletion goes through UpdateData with the _Delete procedure, and the grid is
                ' reloaded only if that call does not throw.
                DT = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_Delete", ParamList)
                SelectCostRevenue(BookingKey)
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' The BookingKey parameter shadows the form field of the same name, and callers pass that
    ''' field. The new DataTable replaces the grid's data source outright, and TotalPL is reset to 0
    ''' on every successful reload.
    ''' </summary>
    Private Sub SelectCostRevenue(BookingKey As Integer)
        Try
            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@BookingKey", BookingKey)


            Dim AccessDB As New clsDALRIVIOData
            Dim DT As DataTable

            DT = AccessDB.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingCostRevenue", ParamList)
            gcFinance.DataSource = DT
            TotalPL = 0
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the invoice reference entered in FCostUse against the item. A failure is only shown
    ''' as a message, and MnuUseCost_Click still reloads the grid afterwards.
    ''' </summary>
    Private Sub UpdateCostStatus(CostRevenueKey As Integer, InvoiceReference As String)
        Try

            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@CostRevenueKey", CostRevenueKey)
            ParamList.Rows.Add("@InvoiceReference", InvoiceReference)

            Dim AccessDB As New clsDALRIVIOData
            Dim rtn As Boolean = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_CostUsed", ParamList)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' True makes the booking read-only: it disables the edit groups, makes the finance grid
    ''' read-only, removes its context menu so cost items cannot be added, edited or deleted, and
    ''' ticks CeBookingComplete. False reverses this and also explicitly enables GbLoad and
    ''' gcFinance, which the True branch does not touch.
    ''' </summary>
    Private Sub LockBooking(Locked As Boolean)
        If Locked = True Then
            GroupCustomers.Enabled = False
            GroupCollect.Enabled = False
            GroupDeliver.Enabled = False
            GbItem.Enabled = False
            GbInstructions.Enabled = False
            GroupNotes.Enabled = False
            BtnMarkDelivered.Enabled = False
            BtnViewLoad.Enabled = False
            GridView3.OptionsBehavior.ReadOnly = True
            gcFinance.ContextMenuStrip = Nothing
            btnSaveBooking.Enabled = False
            ceHazardous.Enabled = False
            CeFinanceComplete.Enabled = False
            CeBookingComplete.Enabled = False
            CeBookingComplete.Checked = True
        Else
            GroupCustomers.Enabled = True
            GroupCollect.Enabled = True
            GroupDeliver.Enabled = True
            GbItem.Enabled = True
            GbInstructions.Enabled = True
            GbLoad.Enabled = True
            GroupNotes.Enabled = True
            BtnMarkDelivered.Enabled = True
            BtnViewLoad.Enabled = True
            gcFinance.Enabled = True
            GridView3.OptionsBehavior.ReadOnly = False
            gcFinance.ContextMenuStrip = CmCostRevenue
            CeFinanceComplete.Enabled = True
            ceHazardous.Enabled = True
            btnSaveBooking.Enabled = True
            CeBookingComplete.Enabled = True
            CeBookingComplete.Checked = False
        End If
        ' This runs on both branches; the ampersand makes Alt+C the shortcut for the button.
        btnCancelbooking.Text = "&Close"
    End Sub


    ''' <summary>
    ''' Writes the given status key for the booking; for example, BtnOpenBooking_Click passes 3.
    ''' Errors are shown and swallowed, so callers continue either way.
    ''' </summary>
    Private Sub UpdateBookingStatus(BookingKey As Integer, StatusKey As Integer)
        Try

            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@BookingKey", BookingKey)
            ParamList.Rows.Add("@StatusKey", StatusKey)

            Dim AccessDB As New clsDALRIVIOData
            Dim rtn As Boolean = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking_Status", ParamList)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub CeBookingComplete_Click(sender As Object, e As EventArgs) Handles CeBookingComplete.Click
        ' A ticked box means the booking is already locked, so no load check is run.
        If CeBookingComplete.Checked = True Then
            MessageBox.Show("Booking Locked")
            Exit Sub
        End If
        Try

            Dim ParamList As New DataTable
            ParamList.Columns.Add("Name", GetType(System.String))
            ParamList.Columns.Add("Value", GetType(System.Object))
            ParamList.Rows.Add("@BookingKey", BookingKey)


            Dim AccessDB As New clsDALRIVIOData
            Dim DT As DataTable

            Dim LoadStatus As Integer

            DT = AccessDB.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", ParamList)
            ' The lowest status of the booking's loads is checked, and the box is cleared on
            ' every path where loads exist.
            If DT.Rows.Count > 0 Then
                ' The empty filter takes every row into account. For example, loads with statuses
                ' 4, 4 and 2 give a minimum of 2, which triggers the not-delivered message;
                ' statuses 4 and 4 give 4 and show no message.
                LoadStatus = DT.Compute("Min(LoadStatus)", "")
                If LoadStatus < 4 Then
                    MessageBox.Show("Cannot Complete - Load Not Yet Delivered!")
                End If
                CeBookingComplete.Checked = False

                Exit Sub
            Else
                ' A booking without loads cannot be completed, so the user is warned here.
                MessageBox.Show("Cannot Complete - Loads Not Yet Created!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CeBookingComplete.Checked = False
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Opens the directory in EditMode 3 as a fixed 1310×776 dialog with column saving hidden, and
    ''' on OK copies the selected contact into the customer fields.
    ''' </summary>
    Private Sub BtnShowDirectoryCustomers_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryCustomers.Click
        Dim EditMethod As New FDirectory
        EditMethod.FormBorderStyle = FormBorderStyle.FixedSingle
        EditMethod.StartPosition = FormStartPosition.CenterParent
        EditMethod.Size = New System.Drawing.Size(1310, 776)
        EditMethod.EditMode = 3
        EditMethod.btnSaveColumns.Visible = False

        EditMethod.ShowDialog()

        If EditMethod.DialogResult = DialogResult.OK Then
            ' SelectCustomerList runs before LookUpCustomer receives the selected name. The
            ' collect and deliver buttons fill plain text boxes and skip this step.
            SelectCustomerList()
            LookUpCustomer.EditValue = EditMethod.SelectedDirectoryName
            txtCustomerAddress1.Text = EditMethod.SelectedDirectoryAddress1
            txtCustomerAddress2.Text = EditMethod.SelectedDirectoryAddress2
            txtCustomerAddress3.Text = EditMethod.SelectedDirectoryAddress3
            txtCustomerTown.Text = EditMethod.SelectedDirectoryTown
            txtCustomerCounty.Text = EditMethod.SelectedDirectoryCounty
            txtCustomerPostcode.Text = EditMethod.SelectedDirectoryPostcode
            txtCustomerCountry.Text = EditMethod.SelectedDirectoryCountry
            txtCustomerTelephone.Text = EditMethod.SelectedDirectoryTelephone
        End If
        EditMethod.Dispose()
    End Sub

    ''' <summary>
    ''' Same directory dialog as the customer button; on OK the selection fills the collection
    ''' address boxes.
    ''' </summary>
    Private Sub BtnShowDirectoryCollect_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryCollect.Click
        Dim EditMethod As New FDirectory
        EditMethod.FormBorderStyle = FormBorderStyle.FixedSingle
        EditMethod.StartPosition = FormStartPosition.CenterParent
        EditMethod.Size = New System.Drawing.Size(1310, 776)
        EditMethod.EditMode = 3
        EditMethod.btnSaveColumns.Visible = False

        EditMethod.ShowDialog()

        If EditMethod.DialogResult = DialogResult.OK Then
            txtCollectName.Text = EditMethod.SelectedDirectoryName
            txtCollectAddress1.Text = EditMethod.SelectedDirectoryAddress1
            txtCollectAddress2.Text = EditMethod.SelectedDirectoryAddress2
            txtCollectAddress3.Text = EditMethod.SelectedDirectoryAddress3
            txtCollectTown.Text = EditMethod.SelectedDirectoryTown
            txtCollectCounty.Text = EditMethod.SelectedDirectoryCounty
            txtCollectPostCode.Text = EditMethod.SelectedDirectoryPostcode
            txtCollectCountry.Text = EditMethod.SelectedDirectoryCountry
            txtCollectTelephone.Text = EditMethod.SelectedDirectoryTelephone
        End If
        EditMethod.Dispose()

    End Sub
    ''' <summary>
    ''' Same directory dialog again; on OK the selection fills the delivery address boxes.
    ''' </summary>
    Private Sub BtnShowDirectoryDeliver_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryDeliver.Click

        Dim EditMethod As New FDirectory
        EditMethod.FormBorderStyle = FormBorderStyle.FixedSingle
        EditMethod.StartPosition = FormStartPosition.CenterParent
        EditMethod.Size = New System.Drawing.Size(1310, 776)
        EditMethod.EditMode = 3
        EditMethod.btnSaveColumns.Visible = False

        EditMethod.ShowDialog()

        If EditMethod.DialogResult = DialogResult.OK Then
            txtDeliverName.Text = EditMethod.SelectedDirectoryName
            txtDeliverAddress1.Text = EditMethod.SelectedDirectoryAddress1
            txtDeliverAddress2.Text = EditMethod.SelectedDirectoryAddress2
            txtDeliverAddress3.Text = EditMethod.SelectedDirectoryAddress3
            txtDeliverTown.Text = EditMethod.SelectedDirectoryTown
            txtDeliverCounty.Text = EditMethod.SelectedDirectoryCounty
            txtDeliverPostCode.Text = EditMethod.SelectedDirectoryPostcode
            txtDeliverCountry.Text = EditMethod.SelectedDirectoryCountry
            txtDeliverTelephone.Text = EditMethod.SelectedDirectoryTelephone
        End If
        EditMethod.Dispose()

    End Sub
    ''' <summary>
    ''' Marks the collection contact as a favourite and then reloads the collect/delivery list.
    ''' There is no Try block, so a database error goes to the caller.
    ''' </summary>
    Private Sub BtnCollectFavorite_Click(sender As Object, e As EventArgs) Handles BtnCollectFavorite.Click
        Dim ParamList As New DataTable
        ParamList.Columns.Add("Name", GetType(System.String))
        ParamList.Columns.Add("Value", GetType(System.Object))
        ' The key comes from the name box's Tag. A Tag of Nothing converts to 0, and a non-numeric
        ' Tag throws before any call is made.
        ParamList.Rows.Add("@DirectoryKey", CType(txtCollectName.Tag, Integer))
        ParamList.Rows.Add("@IscollectFavorite", 1)

        Dim AccessDB As New clsDALRIVIOData
        Dim rtn As Boolean = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Directory_Favorite", ParamList)
        SelectCollectDeliveryList()
        MessageBox.Show("Added to Favorites", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub BtnDeliverFavorite_Click(sender As Object, e As EventArgs) Handles BtnDeliverFavorite.Click
        Dim ParamList As New DataTable
        ParamList.Columns.Add("Name", GetType(System.String))
        ParamList.Columns.Add("Value", GetType(System.Object))
        ' The deliver button sends the same @IscollectFavorite flag of 1 as the collect button;
        ' only the source of the key differs.
        ParamList.Rows.Add("@DirectoryKey", CType(txtDeliverName.Tag, Integer))
        ParamList.Rows.Add("@IscollectFavorite", 1)

        Dim AccessDB As New clsDALRIVIOData
        Dim rtn As Boolean = AccessDB.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Directory_Favorite", ParamList)
        SelectCollectDeliveryList()
        MessageBox.Show("Added to Favorites", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub




    ''' <summary>
    ''' Reopens the booking: it writes status 3, mirrors it in BookingStatus, unlocks the controls,
    ''' and then logs event type 4 under the configured email address. The event is logged even if
    ''' the status write failed, because UpdateBookingStatus handles its own errors.
    ''' </summary>
    Private Sub BtnOpenBooking_Click(sender As Object, e As EventArgs) Handles BtnOpenBooking.Click
        UpdateBookingStatus(BookingKey, 3)
        BookingStatus = 3
        LockBooking(False)

        'log event
        Dim ParamList As New DataTable
        ParamList.Columns.Add("Name", GetType(System.String))
        ParamList.Columns.Add("Value", GetType(System.Object))
        ParamList.Rows.Add("@EventType", 4)
        ParamList.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
        ParamList.Rows.Add("@EventReference", BookingKey)
        ParamList.Rows.Add("@EventDescription", "Booking Opened")
        ParamList.Rows.Add("@BookingKey", BookingKey)

        Dim AccessDB As New clsDALRIVIOData
        Dim rtn As Integer = AccessDB.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", ParamList)
    End Sub

    Private Sub BtnViewBookingEvents_Click(sender As Object, e As EventArgs) Handles BtnViewBookingEvents.Click
        Dim EditMethod As New FBookingEvents
        ' Assigning the integer key to Text stores it as text.
        EditMethod.TxtBookingNo.Text = BookingKey
        EditMethod.ShowDialog()

        EditMethod.Dispose()
    End Sub

    Private Sub BtnViewLoad_Click(sender As Object, e As EventArgs) Handles BtnViewLoad.Click
        ' Throws if the text is not numeric. When no loads exist the text is the placeholder 1 set
        ' by SelectLoads.
        Dim LoadKey As Integer = CType(TxtLoadKey.Text, Integer)
        Dim LoadDlg As New FLoad
        LoadDlg.Text = "Load Viewer (Editing Load: " & LoadKey & ")"
        LoadDlg.BookingKey = BookingKey
        LoadDlg.EditMode = 2
        LoadDlg.LoadKey = LoadKey

        ' A booking with status 4 still opens the load, but with Save disabled, so the load can be
        ' viewed and not saved.
        If BookingStatus = 4 Then LoadDlg.btnSave.Enabled = False

        LoadDlg.ShowDialog()

        If LoadDlg.DialogResult = DialogResult.OK Then
            ' After an OK, both the load fields and the finance grid are reloaded.
            SelectLoads()
            SelectCostRevenue(BookingKey)
        End If
        LoadDlg.Dispose()
    End Sub
    ''' <summary>
    ''' Only reports that deleting loads is disabled; nothing is changed.
    ''' </summary>
    Private Sub BtnDeleteLoad_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Delete temporarily disabled")
    End Sub

    Private Sub BtnNonStackable_Click(sender As Object, e As EventArgs) Handles BtnNonStackable.Click

        ' Each click appends a line break and the marker again, so repeated clicks repeat the
        ' marker, and an empty description starts with a line break.
        TxtDescription.Text = TxtDescription.Text & vbNewLine & "NON-STACKABLE"

    End Sub
    ''' <summary>
    ''' Only reports that deleting items is disabled; nothing is changed.
    ''' </summary>
    Private Sub BtnDeleteItem_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Delete Temporarily disabled!")
    End Sub
End Class
