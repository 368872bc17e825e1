' Drives the loads, finance (cost and revenue) and locking parts of the booking form, plus the
' directory pickers for customer, collection and delivery addresses. Every database call in it
' builds a two-column Name/Value DataTable of "@" parameters and passes it, with
' My.Settings.LiveConnectionString and a stored procedure name, to a new clsDALRIVIOData instance.
' Load changes follow one path: a context-menu handler reads the focused row of GridView2, writes
' a new status and an event row, then calls SelectLoads so gcLoads is re-bound and
' GridView2_CustomDrawCell repaints the status icons. Finance changes follow the same pattern
' through SelectCostRevenue and gcFinance, with GridView3_MouseUp deciding which context-menu
' items are usable before the menu is used. The form's BookingKey field is the shared key that
' every query, event and dialog in this file is tied to.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.ViewInfo

Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs for each cell painted in the loads grid, so it must stay cheap; it only changes how two
    ''' columns look and never writes to the bound data. It reaches the cell's TextEditViewInfo to
    ''' attach an icon, and it replaces the CWeight value with a figure computed from the same row.
    ''' </summary>
    Private Sub GridView2_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView2.CustomDrawCell

        Dim View As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
        Dim info As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo = TryCast(View.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)

        ' Status-to-icon mapping: 1 red, 2 orange, 3 yellow, 4 green, and any other value falls
        ' back to red. For example, a load that Mark as Collected has set to 3 is drawn with the
        ' yellow icon after the next reload. Values are compared as strings, so the column's
        ' numeric type does not matter.
        If e.Column.FieldName = "LoadStatus" Then

            ' The column tooltip is reassigned every time a status cell is drawn; the value never
            ' changes, so the repeat has no visible effect.
            e.Column.ToolTip = "Load Status"

            If e.Column.FieldName = "LoadStatus" AndAlso e.CellValue.ToString = "1" Then

                info.ContextImage = ImageCollection1.Images("icon_trips_red.png")
                ' CalcViewInfo is called after every ContextImage change so the editor recomputes
                ' its layout and leaves room for the icon before the text is painted.
                info.CalcViewInfo()

            ElseIf e.Column.FieldName = "LoadStatus" AndAlso e.CellValue.ToString = "2" Then

                info.ContextImage = ImageCollection1.Images("icon_trips_orange.png")
                info.CalcViewInfo()

            ElseIf e.Column.FieldName = "LoadStatus" AndAlso e.CellValue.ToString = "3" Then

                info.ContextImage = ImageCollection1.Images("icon_trips_yellow.png")
                info.CalcViewInfo()

            ElseIf e.Column.FieldName = "LoadStatus" AndAlso e.CellValue.ToString = "4" Then

                info.ContextImage = ImageCollection1.Images("icon_trips_green.png")
                info.CalcViewInfo()

            Else

                info.ContextImage = ImageCollection1.Images("icon_trips_red.png")
                info.CalcViewInfo()

            End If

        End If

        ' Chargeable weight is derived at paint time from Deck, Cube and Weight in the same row.
        ' Deck and cube are each converted to chargeable kilos by ClsDALRIVIOUtilities, then
        ' CalculateChargeKilos combines those with the actual weight. The result replaces both the
        ' cell value and the display text for drawing only. A null in any of the three source
        ' cells makes its CType conversion throw while painting.
        If e.Column.FieldName = "CWeight" Then
            Dim Deck As Decimal = CType(GridView2.GetRowCellValue(e.RowHandle, "Deck"), Decimal)
            Dim Cube As Decimal = CType(GridView2.GetRowCellValue(e.RowHandle, "Cube"), Decimal)
            Dim Weight As Integer = CType(GridView2.GetRowCellValue(e.RowHandle, "Weight"), Integer)
            Dim Chargeableweight As Integer
            Dim DALRIVIOUtil As New ClsDALRIVIOUtilities
            Dim FloorKG As Decimal = DALRIVIOUtil.CalculateDeckChargeableKilos(Deck)
            Dim CubeKG As Decimal = DALRIVIOUtil.CalculateCubeChargeableKilos(Cube)
            Chargeableweight = DALRIVIOUtil.CalculateChargeKilos(Weight, FloorKG, CubeKG)
            ' Setting e.CellValue and e.DisplayText here affects only the painted cell; the row in
            ' the bound DataTable keeps whatever CWeight it had.
            e.CellValue = Chargeableweight
            e.DisplayText = Chargeableweight
            info.CalcViewInfo()
        End If

    End Sub


    ''' <summary>
    ''' Fetches the loads of the form's BookingKey through DALRIVIO_Select_Loads and makes the
    ''' returned table the new data source of gcLoads, replacing the previous rows. Both status menu
    ''' handlers call it last so the new status icons appear. Any exception is shown as its full
    ''' text, and the grid keeps its old data.
    ''' </summary>
    Private Sub SelectLoads()

        Try

            Dim ParamTable As New DataTable
            ParamTable.Columns.Add("Name", GetType(System.String))
            ParamTable.Columns.Add("Value", GetType(System.Object))

            ParamTable.Rows.Add("@BookingKey", BookingKey)

            Dim SQL As New clsDALRIVIOData

            Dim ReturnTable As DataTable

            ReturnTable = SQL.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", ParamTable)

            gcLoads.DataSource = ReturnTable
            ' With zero rows the Enabled state is left as it was, so a grid disabled by
            ' LockBooking stays disabled. With one or more rows the grid is enabled even on a
            ' locked booking.
            If ReturnTable.Rows.Count <> 0 Then

                ' The loads grid is enabled only when at least one load exists for the booking.
                gcLoads.Enabled = True

            Else

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Mark as Collected works on the focused load. Status 1 is refused with a message. Status 4
    ''' first needs a Yes to the warning, and any other status proceeds without asking. The load is
    ''' then set to status 3, an event is logged against the booking and the grid is reloaded.
    ''' Example: load 57 at status 2 becomes 3 and shows yellow after SelectLoads.
    ''' </summary>
    Private Sub MnuMarkAsCollected_Click(sender As Object, e As EventArgs) Handles MnuMarkAsCollected.Click

        Dim LoadStatus As Integer = CType(GridView2.GetFocusedRowCellValue("LoadStatus"), Integer)
        Dim LoadKey As Integer = CType(GridView2.GetFocusedRowCellValue("LoadKey"), Integer)


        If LoadStatus = 1 Then

            MessageBox.Show(LoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            If LoadStatus = 4 Then
                If MessageBox.Show("Load No: " & LoadKey & " is marked as Delivered" & vbNewLine & "Changing it's status to Collected will also effect the Mobile APP data" & vbNewLine & "Do You Wish to continue?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' None of the database calls in this branch are inside a Try, so an exception from the
            ' status update stops the handler before the event row is written.
            Dim UpdateLoadTable As New DataTable
            UpdateLoadTable.Columns.Add("Name", GetType(System.String))
            UpdateLoadTable.Columns.Add("Value", GetType(System.Object))

            UpdateLoadTable.Rows.Add("@LoadKey", LoadKey)
            UpdateLoadTable.Rows.Add("@StatusKey", 3)


            Dim UpdateLoadSQL As New clsDALRIVIOData
            Dim UpdateLoadReturnValue As Integer = UpdateLoadSQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", UpdateLoadTable)


            Dim EventTable As New DataTable
            EventTable.Columns.Add("Name", GetType(System.String))
            EventTable.Columns.Add("Value", GetType(System.Object))

            ' The event records the user from My.Settings.MyEmailAddress and uses BookingKey both
            ' as the reference and as the booking parameter. The description names the load so the
            ' log entry can be traced back to it.
            EventTable.Rows.Add("@EventType", 18)
            EventTable.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
            EventTable.Rows.Add("@EventReference", BookingKey)
            EventTable.Rows.Add("@EventDescription", "Load " & LoadKey & " marked as Collected")
            EventTable.Rows.Add("@BookingKey", BookingKey)

            Dim EventSQLret As New clsDALRIVIOData

            Dim EventReturnValue As Integer = EventSQLret.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventTable)

            MessageBox.Show("Load No: " & LoadKey & " Marked as Collected", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The reload is what updates the status icon and re-enables gcLoads when rows come
            ' back.
            SelectLoads()

        End If

    End Sub

    ''' <summary>
    ''' Mark as Delivered refuses only status 1 and, unlike Mark as Collected, asks for no
    ''' confirmation. Any other status, including a load already at 4, is written as 4 and logs
    ''' another event of type 10, then the grid is reloaded.
    ''' </summary>
    Private Sub MnuMarkAsDelivered_Click(sender As Object, e As EventArgs) Handles MnuMarkAsDelivered.Click
        Dim LoadStatus As Integer = CType(GridView2.GetFocusedRowCellValue("LoadStatus"), Integer)
        Dim LoadKey As Integer = CType(GridView2.GetFocusedRowCellValue("LoadKey"), Integer)

        If LoadStatus = 1 Then
            MessageBox.Show("Load No: " & LoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            Dim UpdateLoadTable As New DataTable
            UpdateLoadTable.Columns.Add("Name", GetType(System.String))
            UpdateLoadTable.Columns.Add("Value", GetType(System.Object))

            UpdateLoadTable.Rows.Add("@LoadKey", LoadKey)
            UpdateLoadTable.Rows.Add("@StatusKey", 4)

            Dim UpdateLoadSQL As New clsDALRIVIOData
            Dim UpdateLoadReturnValue As Integer = UpdateLoadSQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", UpdateLoadTable)

            Dim EventTable As New DataTable
            EventTable.Columns.Add("Name", GetType(System.String))
            EventTable.Columns.Add("Value", GetType(System.Object))

            EventTable.Rows.Add("@EventType", 10)
            EventTable.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
            EventTable.Rows.Add("@EventReference", BookingKey)
            EventTable.Rows.Add("@EventDescription", "Load: " & LoadKey & " marked as delivered")
            EventTable.Rows.Add("@BookingKey", BookingKey)

            Dim EventSQLret As New clsDALRIVIOData

            Dim EventReturnValue As Integer = EventSQLret.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventTable)

            MessageBox.Show("Load No: " & LoadKey & " Marked as Delivered", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            SelectLoads()

        End If
    End Sub

    ''' <summary>
    ''' Sets which finance context-menu items are usable from where the mouse was released. Over the
    ''' empty area below the rows, edit, use-cost and delete are all disabled. Over any other part
    ''' of the grid, edit and delete are enabled. Use-cost is enabled only when the focused row's
    ''' TypeDescription is "COST". MnuAddCostRevenueItem is never touched here.
    ''' </summary>
    Private Sub GridView3_MouseUp(sender As Object, e As MouseEventArgs) Handles GridView3.MouseUp

        Dim TargetPoint As Point = e.Location
        Dim info As DevExpress.XtraGrid.Views.Base.ViewInfo.BaseHitInfo = GridView3.CalcHitInfo(TargetPoint)
        Dim hitInfo As GridHitInfo = TryCast(info, GridHitInfo)

        If hitInfo IsNot Nothing Then

            ' HitTest is compared by its enum name, so only the EmptyRow location disables the
            ' items; headers, cells and other areas count as a hit.
            If Not hitInfo.HitTest.ToString = "EmptyRow" Then

                CmCostRevenue.Items("MnuEditCostRevenueItem").Enabled = True

                ' The check reads the focused row, not the row under the pointer, so it relies on
                ' the click having already moved focus to that row.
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
                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the cost/revenue dialog for a new item on this booking. The finance grid is reloaded
    ''' only when the dialog returns OK. The dialog is disposed afterwards because a form shown with
    ''' ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub MnuAddCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuAddCostRevenueItem.Click

        Dim FCR As New FCostRevenue
        FCR.BookingKey = BookingKey
        FCR.ShowDialog()

        If FCR.DialogResult = DialogResult.OK Then

            SelectCostRevenue(BookingKey)

        End If
        FCR.Dispose()

    End Sub

    Private Sub MnuEditCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuEditCostRevenueItem.Click

        ' PaymentStatusKey 2 is the invoiced state and blocks editing; every other value,
        ' including 1, opens the dialog in Editmode 2 for the focused CostRevenueKey. The same
        ' value 2 is what GridView3_CustomDrawCell marks with an icon.
        Select Case CInt(GridView3.GetFocusedRowCellValue("PaymentStatusKey"))

            Case 2

                MessageBox.Show("This Item has been marked as invoiced and cannot be edited", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Case Else

                Dim CRK As Integer = CType(GridView3.GetFocusedRowCellValue("CostRevenueKey"), Integer)
                Dim FCR As New FCostRevenue
                FCR.CostRevenueKey = CRK
                FCR.BookingKey = BookingKey
                FCR.Editmode = 2
                FCR.ShowDialog()
                If FCR.DialogResult = DialogResult.OK Then
                    SelectCostRevenue(BookingKey)
                End If

        End Select



    End Sub

    ''' <summary>
    ''' Opens FCostUse, and only on OK passes its invoice reference text to UpdateCostStatus. The
    ''' text box is read before Dispose, which this order depends on. The finance grid is reloaded
    ''' whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub MnuUseCost_Click(sender As Object, e As EventArgs) Handles MnuUseCost.Click

        Dim CRK As Integer = CType(GridView3.GetFocusedRowCellValue("CostRevenueKey"), Integer)
        Dim Fm As New FCostUse
        Fm.ShowDialog()
        If Fm.DialogResult = DialogResult.OK Then
            UpdateCostStatus(CRK, Fm.TxtInvoiceReference.Text)
        End If
        Fm.Dispose()
        SelectCostRevenue(BookingKey)

    End Sub

    ''' <summary>
    ''' Removes the focused finance item through DALRIVIO_Update_CostRevenue_Delete after an
    ''' OK/Cancel prompt. Cancel is the default button, so pressing Enter does not delete. The grid
    ''' reload sits inside the same Try, so a failed call shows the exception and skips the reload.
    ''' </summary>
    Private Sub MnuDeleteCostRevenueItem_Click(sender As Object, e As EventArgs) Handles MnuDeleteCostRevenueItem.Click

        Dim CRK As Integer = CType(GridView3.GetFocusedRowCellValue("CostRevenueKey"), Integer)

        If MessageBox.Show("You are about to DELETE a Finance Item! - Do you wish to continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            Try

                Dim UpdateTable As New DataTable
                UpdateTable.Columns.Add("Name", GetType(System.String))
                UpdateTable.Columns.Add("Value", GetType(System.Object))

                UpdateTable.Rows.Add("@CostRevenueKey", CRK)

                Dim SQL As New clsDALRIVIOData
                Dim Success As Boolean = SQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_Delete", UpdateTable)

                SelectCostRevenue(BookingKey)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Loads the cost and revenue rows of the given booking through
    ''' DALRIVIO_Select_BookingCostRevenue and binds them to gcFinance. Every caller in this file
    ''' passes the form's own BookingKey. TotalPL is zeroed after each successful bind, so a total
    ''' from an earlier load does not carry over. On an exception the message is shown and both the
    ''' grid and TotalPL keep their old values.
    ''' </summary>
    Private Sub SelectCostRevenue(ByVal BookingKey As Integer)

        Try

            Dim ParamTable As New DataTable
            ParamTable.Columns.Add("Name", GetType(System.String))
            ParamTable.Columns.Add("Value", GetType(System.Object))

            ParamTable.Rows.Add("@BookingKey", BookingKey)

            Dim SQL As New clsDALRIVIOData

            Dim ReturnTable As DataTable

            ReturnTable = SQL.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingCostRevenue", ParamTable)

            gcFinance.DataSource = ReturnTable

            TotalPL = 0

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Records the invoice reference against one cost item through
    ''' DALRIVIO_Update_CostRevenue_CostUsed. Errors are shown and swallowed here, so
    ''' MnuUseCost_Click still reloads the grid after a failure.
    ''' </summary>
    Private Sub UpdateCostStatus(ByVal CostRevenueKey As Integer, ByVal InvoiceReference As String)

        Try

            Dim UpdateTable As New DataTable
            UpdateTable.Columns.Add("Name", GetType(System.String))
            UpdateTable.Columns.Add("Value", GetType(System.Object))

            UpdateTable.Rows.Add("@CostRevenueKey", CostRevenueKey)
            UpdateTable.Rows.Add("@InvoiceReference", InvoiceReference)

            Dim SQL As New clsDALRIVIOData
            Dim Success As Boolean = SQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_CostUsed", UpdateTable)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Marks invoiced finance rows. PaymentStatusKey 1 clears the context image and 2 shows the
    ''' invoiced icon; any other value leaves whatever image the view info already holds.
    ''' CalcViewInfo follows each change so the layout matches the image.
    ''' </summary>
    Private Sub GridView3_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView3.CustomDrawCell

        Dim View As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
        Dim info As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo = TryCast(View.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)

        If e.Column.FieldName = "PaymentStatusKey" Then

            If e.Column.FieldName = "PaymentStatusKey" AndAlso e.CellValue.ToString = "1" Then

                info.ContextImage = Nothing
                info.CalcViewInfo()

            ElseIf e.Column.FieldName = "PaymentStatusKey" AndAlso e.CellValue.ToString = "2" Then

                info.ContextImage = ImageCollection1.Images("iconsetsymbols3_16x16.png")
                info.CalcViewInfo()


            Else

            End If

        End If

    End Sub

    ''' <summary>
    ''' Switches every editing surface of the booking together. Locking disables the group boxes,
    ''' the three grids and their editing, the hazardous, save and completion controls, and detaches
    ''' the grids' context menus so right-click offers nothing. Unlocking reverses each of these,
    ''' re-attaches cmItems, CmLoads and CmCostRevenue, and unchecks CeBookingComplete. Both paths
    ''' relabel the cancel button to "&amp;Close", which also gives it Alt+C as its access key.
    ''' </summary>
    Private Sub LockBooking(ByVal Locked As Boolean)

        If Locked = True Then

            GroupControl1.Enabled = False
            GroupControl2.Enabled = False
            GroupControl3.Enabled = False
            GroupControl4.Enabled = False
            GroupControl5.Enabled = False
            GroupControl6.Enabled = False

            gcItems.Enabled = False
            GridView1.OptionsBehavior.Editable = False

            gcLoads.Enabled = False
            GridView2.OptionsBehavior.Editable = False

            gcFinance.Enabled = False
            GridView3.OptionsBehavior.Editable = False

            ' The menus are removed as well as the grids being disabled, because the menu handlers
            ' act on the focused row and would otherwise still reach the database.
            gcItems.ContextMenuStrip = Nothing
            gcLoads.ContextMenuStrip = Nothing
            gcFinance.ContextMenuStrip = Nothing

            ceHazardous.Enabled = False

            btnSaveBooking.Enabled = False
            CeFinanceComplete.Enabled = False
            CeBookingComplete.Enabled = False

        Else

            GroupControl1.Enabled = True
            GroupControl2.Enabled = True
            GroupControl3.Enabled = True
            GroupControl4.Enabled = True
            GroupControl5.Enabled = True
            GroupControl6.Enabled = True

            gcItems.Enabled = True
            GridView1.OptionsBehavior.Editable = True

            gcLoads.Enabled = True
            GridView2.OptionsBehavior.Editable = True

            gcFinance.Enabled = True
            GridView3.OptionsBehavior.Editable = True

            gcItems.ContextMenuStrip = cmItems
            gcLoads.ContextMenuStrip = CmLoads
            gcFinance.ContextMenuStrip = CmCostRevenue

            ceHazardous.Enabled = True

            btnSaveBooking.Enabled = True
            CeFinanceComplete.Enabled = True
            CeBookingComplete.Enabled = True

            ' Only the unlock path clears the completion box, so an unlocked booking is always
            ' shown as not complete.
            CeBookingComplete.Checked = False

        End If

        btnCancelbooking.Text = "&Close"

    End Sub

    ''' <summary>
    ''' Writes a status for the given booking through DALRIVIO_Update_Booking_Status; any exception
    ''' is shown and not rethrown.
    ''' </summary>
    Private Sub UpdateBookingStatus(ByVal BookingKey As Integer, ByVal StatusKey As Integer)

        Try

            Dim UpdateTable As New DataTable
            UpdateTable.Columns.Add("Name", GetType(System.String))
            UpdateTable.Columns.Add("Value", GetType(System.Object))

            UpdateTable.Rows.Add("@BookingKey", BookingKey)
            UpdateTable.Rows.Add("@StatusKey", StatusKey)

            Dim SQL As New clsDALRIVIOData
            Dim Success As Boolean = SQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking_Status", UpdateTable)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Checks whether the booking can be completed. If the box reads as checked when the handler
    ''' runs, it only reports "Booking Locked" and returns. Otherwise the loads are reloaded: with
    ''' no loads it warns and unchecks; with loads it takes the lowest LoadStatus, warns when that
    ''' is below 4, and unchecks in either case. As shown, this path never leaves the box checked
    ''' and never calls UpdateBookingStatus or LockBooking.
    ''' </summary>
    Private Sub CeBookingComplete_Click(sender As Object, e As EventArgs) Handles CeBookingComplete.Click

        If CeBookingComplete.Checked = True Then

            MessageBox.Show("Booking Locked")

            Exit Sub

        End If

        Try
            Dim ParamTable As New DataTable
            ParamTable.Columns.Add("Name", GetType(System.String))
            ParamTable.Columns.Add("Value", GetType(System.Object))

            ParamTable.Rows.Add("@BookingKey", BookingKey)

            Dim SQL As New clsDALRIVIOData
            Dim ReturnTable As DataTable

            ReturnTable = SQL.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", ParamTable)

            Dim StatusKey As Integer

            If ReturnTable.Rows.Count <> 0 Then

                ' The lowest status of the booking's loads is read here, and a status below 4
                ' means a load is not yet delivered.
                StatusKey = CType(ReturnTable.Compute("Min(LoadStatus)", ""), Integer)

                ' Example: loads at 4, 3 and 4 give a minimum of 3, so the not-delivered message
                ' appears. If every load is at 4, no message is shown, but the box is still
                ' cleared on the next line.
                If StatusKey < 4 Then
                    MessageBox.Show("Cannot Complete - Load Not Yet Delivered!")
                End If
                CeBookingComplete.Checked = False
                Exit Sub
            End If
            MessageBox.Show("Cannot Complete - Loads Not Yet Created!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CeBookingComplete.Checked = False
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the directory in select mode at a fixed size, centred on this form, with its
    ''' save-columns button hidden. On OK, the customer list is reloaded before the lookup's
    ''' EditValue is set to the chosen name, and then the address and telephone fields are copied
    ''' in. The Selected properties are all read before Dispose.
    ''' </summary>
    Private Sub BtnShowDirectoryCustomers_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryCustomers.Click

        Dim FDir As New FDirectory

        FDir.FormBorderStyle = FormBorderStyle.FixedSingle
        FDir.StartPosition = FormStartPosition.CenterParent
        FDir.Size = New System.Drawing.Size(1310, 776)
        FDir.EditMode = 3 ' * View Mode - Will show select button ready to assign values to Collection & Delivery addresses*
        FDir.btnSaveColumns.Visible = False
        FDir.ShowDialog()
        If FDir.DialogResult = DialogResult.OK Then

            SelectCustomerList()
            LookUpCustomer.EditValue = FDir.SelectedDirectoryName
            txtCustomerAddress1.Text = FDir.SelectedDirectoryAddress1
            txtCustomerAddress2.Text = FDir.SelectedDirectoryAddress2
            txtCustomerAddress3.Text = FDir.SelectedDirectoryAddress3
            txtCustomerTown.Text = FDir.SelectedDirectoryTown
            txtCustomerCounty.Text = FDir.SelectedDirectoryCounty
            txtCustomerPostcode.Text = FDir.SelectedDirectoryPostcode
            txtCustomerCountry.Text = FDir.SelectedDirectoryCountry
            txtCustomerTelephone.Text = FDir.SelectedDirectoryTelephone

        End If
        FDir.Dispose()
    End Sub

    ''' <summary>
    ''' Same directory dialog and settings as the customer picker, but on OK it fills only the
    ''' collection text boxes. The Tag of txtCollectName, which BtnCollectFavorite_Click reads as
    ''' the directory key, is not set here.
    ''' </summary>
    Private Sub BtnShowDirectoryCollect_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryCollect.Click

        Dim FDir As New FDirectory

        FDir.FormBorderStyle = FormBorderStyle.FixedSingle
        FDir.StartPosition = FormStartPosition.CenterParent
        FDir.Size = New System.Drawing.Size(1310, 776)
        FDir.EditMode = 3 '* View Mode - Will show select button ready to assign values to Collection & Delivery addresses*
        FDir.btnSaveColumns.Visible = False
        FDir.ShowDialog()
        If FDir.DialogResult = DialogResult.OK Then

            txtCollectName.Text = FDir.SelectedDirectoryName
            txtCollectAddress1.Text = FDir.SelectedDirectoryAddress1
            txtCollectAddress2.Text = FDir.SelectedDirectoryAddress2
            txtCollectAddress3.Text = FDir.SelectedDirectoryAddress3
            txtCollectTown.Text = FDir.SelectedDirectoryTown
            txtCollectCounty.Text = FDir.SelectedDirectoryCounty
            txtCollectPostCode.Text = FDir.SelectedDirectoryPostcode
            txtCollectCountry.Text = FDir.SelectedDirectoryCountry
            txtCollectTelephone.Text = FDir.SelectedDirectoryTelephone

        End If
        FDir.Dispose()
    End Sub

    ''' <summary>
    ''' Mirror of the collection picker for the delivery text boxes. As with collection,
    ''' txtDeliverName.Tag is left unchanged.
    ''' </summary>
    Private Sub BtnShowDirectoryDeliver_Click(sender As Object, e As EventArgs) Handles BtnShowDirectoryDeliver.Click

        Dim FDir As New FDirectory

        FDir.FormBorderStyle = FormBorderStyle.FixedSingle
        FDir.StartPosition = FormStartPosition.CenterParent
        FDir.Size = New System.Drawing.Size(1310, 776)
        FDir.EditMode = 3 '* View Mode - Will show select button ready to assign values to Collection & Delivery addresses*
        FDir.btnSaveColumns.Visible = False
        FDir.ShowDialog()
        If FDir.DialogResult = DialogResult.OK Then

            txtDeliverName.Text = FDir.SelectedDirectoryName
            txtDeliverAddress1.Text = FDir.SelectedDirectoryAddress1
            txtDeliverAddress2.Text = FDir.SelectedDirectoryAddress2
            txtDeliverAddress3.Text = FDir.SelectedDirectoryAddress3
            txtDeliverTown.Text = FDir.SelectedDirectoryTown
            txtDeliverCounty.Text = FDir.SelectedDirectoryCounty
            txtDeliverPostCode.Text = FDir.SelectedDirectoryPostcode
            txtDeliverCountry.Text = FDir.SelectedDirectoryCountry
            txtDeliverTelephone.Text = FDir.SelectedDirectoryTelephone

        End If
        FDir.Dispose()
    End Sub

    ''' <summary>
    ''' Flags the directory entry whose key is held in txtCollectName.Tag as a favourite, then
    ''' reloads the collection/delivery list. An empty Tag converts to 0, while a non-numeric Tag
    ''' throws; there is no Try here, so an error ends the handler. The confirmation is shown
    ''' without checking the update's result.
    ''' </summary>
    Private Sub BtnCollectFavorite_Click(sender As Object, e As EventArgs) Handles BtnCollectFavorite.Click

        Dim ParamTable As New DataTable
        ParamTable.Columns.Add("Name", GetType(System.String))
        ParamTable.Columns.Add("Value", GetType(System.Object))

        ParamTable.Rows.Add("@DirectoryKey", CType(txtCollectName.Tag, Integer))
        ParamTable.Rows.Add("@IscollectFavorite", 1)

        Dim SQL As New clsDALRIVIOData
        Dim Success As Boolean = SQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Directory_Favorite", ParamTable)
        SelectCollectDeliveryList()
        MessageBox.Show("Added to Favorites", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub BtnDeliverFavorite_Click(sender As Object, e As EventArgs) Handles BtnDeliverFavorite.Click
        Dim ParamTable As New DataTable
        ParamTable.Columns.Add("Name", GetType(System.String))
        ParamTable.Columns.Add("Value", GetType(System.Object))

        ParamTable.Rows.Add("@DirectoryKey", CType(txtDeliverName.Tag, Integer))
        ParamTable.Rows.Add("@IscollectFavorite", 1)

        Dim SQL As New clsDALRIVIOData
        Dim Success As Boolean = SQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Directory_Favorite", ParamTable)
        SelectCollectDeliveryList()
        MessageBox.Show("Added to Favorites", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
