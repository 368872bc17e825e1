' Loads one haulage booking into this form through stored procedures and lets the user add or edit
' booking items and create or edit the loads built from them. Every database call builds a
' two-column Name/Value parameter table and passes it, with the live connection string, to
' clsDALRIVIOData. SelectBooking fills the customer, collection and delivery fields and sets the
' lock state. CreateLoad later copies those same fields, plus the focused row of the items grid,
' into a new FLoad dialog, so the booking must be loaded first. BookingKey, CustomerKey and
' BookingStatus are shared form state, and an OK result from a child dialog triggers a reload of
' items, loads or cost/revenue.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Text
Imports System.Windows.Forms

Partial Public Class FBookingHaulage
    Inherits XtraForm


    ''' <summary>
    ''' Reads the booking row for BookingKey and copies its columns onto the form, taking only the
    ''' first row. Any exception is shown in full in a message box, and fields already set stay in
    ''' place. That includes an empty result, where Rows(0) does not exist.
    ''' </summary>
    Private Sub SelectBooking()

        Try

            ' ** Setup Params
            Dim pTable As New DataTable
            ' Each row of this table is one stored procedure parameter, given as a name and a
            ' value. Every clsDALRIVIOData call in this file takes a table of this shape.
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@BookingKey", BookingKey)
            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", pTable)

            ' ** Populate the field on the form
            BookingStatus = Dt.Rows(0).Item("StatusKey")
            ' CustomerKey is kept in form state because CreateLoad hands it to the new load.
            CustomerKey = Dt.Rows(0).Item("CustomerKey")

            ' ** Select Customer Details from Directory
            SelectCustomerDetails(Dt.Rows(0).Item("CustomerKey"))

            ' Text assignments convert the column value to String. A DBNull value cannot be
            ' converted, so it throws and ends the load at the Catch; these columns therefore need
            ' a value.
            txtCustomerContact.Text = Dt.Rows(0).Item("CustomerContact")
            txtCustomerReference.Text = Dt.Rows(0).Item("CustomerReference")
            ' The column is compared numerically with 1. Any other value, including 0, leaves the
            ' box unchecked.
            If Dt.Rows(0).Item("Hazardous") = 1 Then
                ceHazardous.Checked = True
            Else
                ceHazardous.Checked = False
            End If

            ' Once finance is complete, the box is checked, disabled so it cannot be cleared here,
            ' and coloured green. Otherwise it stays editable.
            If Dt.Rows(0).Item("FinanceComplete") = True Then
                CeFinanceComplete.Checked = True
                CeFinanceComplete.Enabled = False
                CeFinanceComplete.ForeColor = Color.Green
            Else
                CeFinanceComplete.Checked = False
                CeFinanceComplete.Enabled = True
            End If
            ' Same pattern as the finance flag: a completed booking shows a checked, disabled,
            ' green box.
            If Dt.Rows(0).Item("BookingComplete") = True Then
                CeBookingComplete.Checked = True
                CeBookingComplete.Enabled = False
                CeBookingComplete.ForeColor = Color.Green
            Else
                CeBookingComplete.Checked = False
                CeBookingComplete.Enabled = True
            End If

            txtTrailerNo.Text = Dt.Rows(0).Item("UnitTrailerNo")
            ' LoadType is stored starting at 1 while the radio group index starts at 0. A LoadType
            ' of 1 selects the first option and 2 selects the second.
            rgLoadType.SelectedIndex = Dt.Rows(0).Item("LoadType") - 1
            txtInternalNotes.Text = Dt.Rows(0).Item("BookingNotes")

            ' ** Collection Address
            txtCollectName.EditValue = Dt.Rows(0).Item("CollectName")
            ' Address fields are set through EditValue, which takes an Object, so a DBNull is
            ' stored as-is rather than converted to text.
            txtCollectAddress1.EditValue = Dt.Rows(0).Item("CollectAddress1")
            txtCollectAddress2.EditValue = Dt.Rows(0).Item("CollectAddress2")
            txtCollectAddress3.EditValue = Dt.Rows(0).Item("CollectAddress3")
            txtCollectTown.EditValue = Dt.Rows(0).Item("CollectTown")
            txtCollectCounty.EditValue = Dt.Rows(0).Item("CollectCounty")
            txtCollectPostCode.EditValue = Dt.Rows(0).Item("CollectPostcode")
            txtCollectCountry.EditValue = Dt.Rows(0).Item("CollectCountry")
            ' The collection contact is not read from the row but fixed to "N/A", as the delivery
            ' contact is below.
            txtCollectContact.Text = "N/A"
            txtCollectReference.Text = Dt.Rows(0).Item("CollectReference")

            ' The column is converted to Date before it reaches the editor, so a DBNull value
            ' throws here.
            Dim RequestedCollect As Date = Dt.Rows(0).Item("CollectDate")
            DeRequestedCollectDate.EditValue = RequestedCollect

            TxtOrigin.Text = Dt.Rows(0).Item("OriginCustomsCode")

            ' ** Delivery Address
            txtDeliverName.EditValue = Dt.Rows(0).Item("DeliverName")
            txtDeliverAddress1.EditValue = Dt.Rows(0).Item("DeliverAddress1")
            txtDeliverAddress2.EditValue = Dt.Rows(0).Item("DeliverAddress2")
            txtDeliverAddress3.EditValue = Dt.Rows(0).Item("DeliverAddress3")
            txtDeliverTown.EditValue = Dt.Rows(0).Item("DeliverTown")
            txtDeliverCounty.EditValue = Dt.Rows(0).Item("DeliverCounty")
            txtDeliverPostCode.EditValue = Dt.Rows(0).Item("DeliverPostcode")
            txtDeliverCountry.EditValue = Dt.Rows(0).Item("DeliverCountry")
            txtDeliverContact.Text = "N/A"
            txtDeliverReference.Text = Dt.Rows(0).Item("DeliverReference")

            Dim RequestedDeliver As Date = Dt.Rows(0).Item("DeliverDate")
            DeRequestedDeliverDate.EditValue = RequestedDeliver

            TxtDestination.Text = Dt.Rows(0).Item("DestinationCustomsCode")

            TxtBookingCreatedOn.Text = Dt.Rows(0).Item("EntryCreatedOn")

            ' ** Setup Lock
            If Dt.Rows(0).Item("StatusKey") = 4 Then
                ' A booking with StatusKey 4 is locked. The reopen button then shows only for
                ' users whom AuthoriseUser approves for the value 1; for every other status it is
                ' hidden.
                LockBooking(True)
                Dim UserKey As Integer = My.Settings.MyUserID
                Dim Util As New ClsDALRIVIOUtilities

                Dim Override As Boolean = Util.AuthoriseUser(UserKey, 1)
                If Override = True Then
                    BtnOpenBooking.Visible = True
                Else
                    BtnOpenBooking.Visible = False
                End If
            Else
                BtnOpenBooking.Visible = False
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    Private Sub SelectCustomerList()

        Try


            ' ** Setup Params for stored proc.
            Dim pTable As New DataTable
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@IsCustomer", 1)

            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", pTable)

            ' With no rows the lookup keeps whatever data source it had before.
            If Dt.Rows.Count = 0 Then Exit Sub

            ' ** Populate the grid on screen.

            LookUpCustomer.Properties.DataSource = Dt
            LookUpCustomer.Properties.DisplayMember = "Name"
            LookUpCustomer.Properties.ValueMember = "Name"


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Fills both the collection and delivery lookups from one query of directory entries flagged
    ''' as collect/delivery favourites. Their values are names, which CreateLoad copies into the
    ''' matching lookups on FLoad.
    ''' </summary>
    Private Sub SelectCollectDeliveryList()

        Try


            ' ** Setup Params for stored proc.
            Dim pTable As New DataTable
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@IsCollectDeliveryFavorite", 1)

            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", pTable)

            If Dt.Rows.Count = 0 Then Exit Sub

            ' ** Populate the grid on screen.

            LookUpCollect.Properties.DataSource = Dt
            LookUpCollect.Properties.DisplayMember = "Name"
            LookUpCollect.Properties.ValueMember = "Name"

            ' Both lookups are bound to the same DataTable instance.
            LookUpDeliver.Properties.DataSource = Dt
            LookUpDeliver.Properties.DisplayMember = "Name"
            LookUpDeliver.Properties.ValueMember = "Name"

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The key arrives as Object and is converted to Integer when passed on. This method has no
    ''' Try, so errors reach the caller; called from SelectBooking, they land in its Catch. If
    ''' SelectDirectoryEntry returns Nothing after its own message, Dt.Rows throws, and a second
    ''' message follows.
    ''' </summary>
    Private Sub SelectCustomerDetails(DirectoryKey As Object)

        Dim Dt As DataTable = SelectDirectoryEntry(DirectoryKey)

        ' ** Populate the field on the form
        LookUpCustomer.EditValue = Dt.Rows(0).Item("Name")
        ' Text assignment converts the column to String, so AccountNo needs a value. The other
        ' fields here use EditValue and accept DBNull.
        txtAccountNo.Text = Dt.Rows(0).Item("AccountNo")
        txtCustomerAddress1.EditValue = Dt.Rows(0).Item("Address1")
        txtCustomerAddress2.EditValue = Dt.Rows(0).Item("Address2")
        txtCustomerAddress3.EditValue = Dt.Rows(0).Item("Address3")
        txtCustomerTown.EditValue = Dt.Rows(0).Item("Town")
        txtCustomerCounty.EditValue = Dt.Rows(0).Item("County")
        txtCustomerPostcode.EditValue = Dt.Rows(0).Item("PostCode")
        txtCustomerCountry.EditValue = Dt.Rows(0).Item("Country")
        txtCustomerTelephone.EditValue = Dt.Rows(0).Item("Telephone")

    End Sub

    ''' <summary>
    ''' Returns the directory rows for DirectoryKey. If the query throws, the error is shown and
    ''' Nothing is returned, so callers must expect Nothing.
    ''' </summary>
    Private Function SelectDirectoryEntry(DirectoryKey As Integer) As DataTable

        Dim Dt As DataTable = Nothing

        Try
            ' ** Setup Params
            Dim pTable As New DataTable
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@DirectoryKey", DirectoryKey)
            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            Dt = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", pTable)

            Return Dt


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

            Return Dt


        End Try

    End Function

    ''' <summary>
    ''' Only the row count is used, to label the button. For example, 3 document rows give
    ''' "Documents (3)". The BookingKey parameter hides the form field of the same name, and there
    ''' is no Try, so errors go to the caller.
    ''' </summary>
    Private Sub SelectDocumentList(BookingKey As Integer)

        ' ** Setup Params
        Dim pTable As New DataTable
        pTable.Columns.Add("Name", GetType(System.String))
        pTable.Columns.Add("Value", GetType(System.Object))
        pTable.Rows.Add("@BookingKey", BookingKey)
        ' ** Perform select
        Dim Data As New clsDALRIVIOData
        Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Documents", pTable)

        Dim DocumentCount As Integer = 0

        DocumentCount = Dt.Rows.Count

        BtnDocuments.Text = "Documents (" & DocumentCount & ")"

    End Sub

    ''' <summary>
    ''' Enables the edit-item and create-load menu entries only when the mouse is released over
    ''' something other than the grid's empty area. The hit type is matched by its name "EmptyRow".
    ''' A hit that is not a GridHitInfo leaves the menu as it was.
    ''' </summary>
    Private Sub GridView1_MouseUp(sender As Object, e As MouseEventArgs) Handles GridView1.MouseUp

        Dim HI As DevExpress.XtraGrid.Views.Base.ViewInfo.BaseHitInfo = GridView1.CalcHitInfo(e.Location)
        Dim gridhHitInfo As GridHitInfo = TryCast(HI, GridHitInfo)

        If gridhHitInfo IsNot Nothing Then

            If gridhHitInfo.HitTest.ToString <> "EmptyRow" Then
                cmItems.Items("MnuEditItem").Enabled = True
                cmItems.Items("MnuCreateLoad").Enabled = True
            Else
                cmItems.Items("MnuEditItem").Enabled = False
                cmItems.Items("MnuCreateLoad").Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the item dialog in EditMode 1 with the delivery address prefilled as the marks text,
    ''' one part per line.
    ''' </summary>
    Private Sub MnuAddItem_Click(sender As Object, e As EventArgs) Handles mnuAddItem.Click

        Dim Booking As New FBookingItemAdd
        Booking.BookingKey = BookingKey
        Booking.Text = "Booking Item (New)"
        Booking.EditMode = 1

        Dim Line As StringBuilder
        Line = New StringBuilder

        Line.AppendLine(txtDeliverName.Text)
        Line.AppendLine(txtDeliverAddress1.Text)
        ' Blank Address2 and Address3 are skipped. Name, Address1, town, county and postcode are
        ' always appended, even when blank. With both optional lines blank the marks text has five
        ' lines; the country is never included.
        If String.IsNullOrWhiteSpace(txtDeliverAddress2.Text) = False Then Line.AppendLine(txtDeliverAddress2.Text)
        If String.IsNullOrWhiteSpace(txtDeliverAddress3.Text) = False Then Line.AppendLine(txtDeliverAddress3.Text)
        Line.AppendLine(txtDeliverTown.Text)
        Line.AppendLine(txtDeliverCounty.Text)
        Line.AppendLine(txtDeliverPostCode.Text)

        Booking.txtMarks.Text = Line.ToString

        Booking.ShowDialog()

        ' The items grid is reloaded only when the dialog returns OK. The form is disposed
        ' explicitly afterwards because a form shown with ShowDialog is not disposed on close.
        If Booking.DialogResult = DialogResult.OK Then
            SelectBookingItems()
        End If

        Booking.Dispose()

    End Sub

    Private Sub MnuEditItem_Click(sender As Object, e As EventArgs) Handles MnuEditItem.Click

        ' With no focused row this returns Nothing, which converts to 0, so the check below stops
        ' editing on an empty grid.
        Dim BookingItemKey As Integer = GridView1.GetFocusedRowCellValue("BookingItemKey")

        If BookingItemKey = 0 Then
            MessageBox.Show("Cannot Edit Item - No Booking Items Found!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim Booking As New FBookingItemAdd
        Booking.BookingKey = BookingKey
        Booking.BookingItemKey = BookingItemKey
        Booking.Text = "Booking Item (Edit)"
        Booking.EditMode = 2

        Booking.ShowDialog()

        If Booking.DialogResult = DialogResult.OK Then
            SelectBookingItems()
        End If

        Booking.Dispose()

    End Sub

    ''' <summary>
    ''' Re-queries the item list from the database rather than counting grid rows before allowing a
    ''' load. CreateLoad then uses whichever item row is focused in GridView1, and SelectLoads
    ''' refreshes the load list whatever the dialog result.
    ''' </summary>
    Private Sub MnuCreateLoad_Click(sender As Object, e As EventArgs) Handles mnuCreateLoad.Click

        ' ** Check that there is at least 1 booking item
        Dim Params As New DataTable
        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        Params.Rows.Add("@BookingKey", BookingKey)

        Dim Data As New clsDALRIVIOData
        Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", Params)

        If Dt.Rows.Count = 0 Then
            MessageBox.Show("Cannot create load - No Booking Items Found!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CreateLoad()
        SelectLoads()

    End Sub

    ''' <summary>
    ''' Binds the booking's items to the grid. The CWeight column's display text is computed per
    ''' cell in GridView1_CustomDrawCell.
    ''' </summary>
    Private Sub SelectBookingItems()

        Try
            ' ** Setup Params
            Dim pTable As New DataTable
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@BookingKey", BookingKey)
            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", pTable)

            ' ** Populate the grid on screen.
            gcItems.DataSource = Dt

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes chargeable weight each time a CWeight cell is drawn, so the shown figure is
    ''' derived and never stored. Deck and Volume are each turned into chargeable kilos, and
    ''' CalculateChargeKilos combines them with the actual weight.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        If e.Column.FieldName = "CWeight" Then

            Dim deck As Decimal = GridView1.GetRowCellValue(e.RowHandle, "Deck")
            Dim volume As Decimal = GridView1.GetRowCellValue(e.RowHandle, "Volume")
            ' Weight is read into an Integer, so a fractional value is rounded when converted.
            Dim actualWeight As Integer = GridView1.GetRowCellValue(e.RowHandle, "Weight")
            Dim chargeableWeight As Integer
            Dim totalWeightInfo As GridCellInfo = TryCast(e.Cell, GridCellInfo)
            Dim editInfo As TextEditViewInfo = TryCast(totalWeightInfo.ViewInfo, TextEditViewInfo)
            Dim Util As New ClsDALRIVIOUtilities

            ' ** Now Calculate the deck CW and the Cube CW.
            Dim DeckCW As Decimal = Util.CalculateDeckChargeableKilos(deck)
            Dim CubeCW As Decimal = Util.CalculateCubeChargeableKilos(volume)

            ' ** Pass in the relevant figures to calculate the final chargeable weight.
            chargeableWeight = Util.CalculateChargeKilos(actualWeight, DeckCW, CubeCW)

            ' The Integer result is assigned as both the cell value and the display text,
            ' converted to a string. CalcViewInfo then refreshes the editor's view info so the new
            ' text is the one painted.
            e.CellValue = chargeableWeight
            e.DisplayText = chargeableWeight
            editInfo.CalcViewInfo()

        End If

    End Sub

    ''' <summary>
    ''' Enables or disables the three load menu entries together, depending on whether the mouse was
    ''' released over a non-empty part of the loads grid. Non-grid hits change nothing.
    ''' </summary>
    Private Sub GridView2_MouseUp(sender As Object, e As MouseEventArgs) Handles GridView2.MouseUp

        Dim HI As DevExpress.XtraGrid.Views.Base.ViewInfo.BaseHitInfo = GridView2.CalcHitInfo(e.Location)
        Dim gridhHitInfo As GridHitInfo = TryCast(HI, GridHitInfo)

        If gridhHitInfo IsNot Nothing Then

            If gridhHitInfo.HitTest.ToString <> "EmptyRow" Then
                ' ** Enable all menu items
                CmLoads.Items("MnuEditLoad").Enabled = True
                CmLoads.Items("MnuMarkAsCollected").Enabled = True
                CmLoads.Items("MnuMarkAsDelivered").Enabled = True
            Else
                ' ** Disable all menu items
                CmLoads.Items("MnuEditLoad").Enabled = False
                CmLoads.Items("MnuMarkAsCollected").Enabled = False
                CmLoads.Items("MnuMarkAsDelivered").Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds a new FLoad in EditMode 1 from the focused item row and this form's collection and
    ''' delivery fields. SelectBooking must have filled those fields first. Errors are shown in a
    ''' message box.
    ''' </summary>
    Private Sub CreateLoad()

        ' ** Now we have at least one item create the first load.
        Try
            Dim Load As New FLoad

            Load.Text = "Load Viewer (Create)"
            ' ** Set the load values to be the same of the Booking Item

            Load.BookingItemKey = GridView1.GetFocusedRowCellValue("BookingItemKey")

            Load.BookingKey = BookingKey
            Load.CustomerKey = CustomerKey


            Load.EditMode = 1

            ' These Text assignments convert grid values to String, so the focused row must have
            ' values in these columns.
            Load.txtQty.Text = GridView1.GetFocusedRowCellValue("PackageQuantity")
            Load.txtPackage.Text = GridView1.GetFocusedRowCellValue("PackageDescription")

            ' ** Set the Deck and Cube weight 
            Load.txtWeight.Text = GridView1.GetFocusedRowCellValue("Weight")
            Load.txtDeck.Text = GridView1.GetFocusedRowCellValue("Deck")
            Load.txtCube.Text = GridView1.GetFocusedRowCellValue("Volume")

            Load.txtGoodsDescription.Text = GridView1.GetFocusedRowCellValue("GoodsDescription")
            Load.txtHaulierInstructions.Text = GridView1.GetFocusedRowCellValue("HandlingInstructions")

            ' ** Now Set the Collect Data
            Load.LookUpCollect.EditValue = LookUpCollect.EditValue

            Load.txtCollectName.Text = txtCollectName.Text
            Load.txtCollectAddress1.Text = txtCollectAddress1.Text
            Load.txtCollectAddress2.Text = txtCollectAddress2.Text
            Load.txtCollectAddress3.Text = txtCollectAddress3.Text
            Load.txtCollectTown.Text = txtCollectTown.Text
            Load.txtCollectCounty.Text = txtCollectCounty.Text
            Load.txtCollectPostCode.Text = txtCollectPostCode.Text
            Load.txtCollectCountry.Text = txtCollectCountry.Text

            Load.txtCollectReference.Text = txtCollectReference.Text
            Load.deCollectDate.EditValue = DeRequestedCollectDate.EditValue

            ' ** Now Set the Deliver Data
            Load.LookUpDeliver.EditValue = LookUpDeliver.EditValue
            Load.txtDeliverName.Text = txtDeliverName.Text
            Load.txtDeliverAddress1.Text = txtDeliverAddress1.Text
            Load.txtDeliverAddress2.Text = txtDeliverAddress2.Text
            Load.txtDeliverAddress3.Text = txtDeliverAddress3.Text
            Load.txtDeliverTown.Text = txtDeliverTown.Text
            Load.txtDeliverCounty.Text = txtDeliverCounty.Text
            Load.txtDeliverPostCode.Text = txtDeliverPostCode.Text
            Load.txtDeliverCountry.Text = txtDeliverCountry.Text

            Load.txtDeliverReference.Text = txtDeliverReference.Text
            Load.deDeliverDate.EditValue = DeRequestedDeliverDate.EditValue


            ' The trip group is disabled while creating a load.
            Load.grpTrip.Enabled = False

            ' ** Set the country of origin / destination

            ' ** Get the country origin
            ' ** Setup Params
            Dim pTable As New DataTable
            pTable.Columns.Add("Name", GetType(System.String))
            pTable.Columns.Add("Value", GetType(System.Object))
            pTable.Rows.Add("@BookingKey", BookingKey)
            ' ** Perform select
            Dim Data As New clsDALRIVIOData
            ' Reads the booking again because its country-of-origin and destination keys are not
            ' kept on the form. Each key is turned into a customs code.
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", pTable)

            Dim Util As New ClsDALRIVIOUtilities
            Dim CountryOrigin As String = Util.SelectCustomsCodeFromCountryKey(Dt.Rows(0).Item("CountryOfOriginKey"))
            Dim CountryDest As String = Util.SelectCustomsCodeFromCountryKey(Dt.Rows(0).Item("CountryOfDestinationKey"))

            Load.TxtCountryOfOrigin.Text = CountryOrigin
            Load.TxtCountryOfDestination.Text = CountryDest

            ' The direction is worked out from the trimmed codes. EXPORT makes the load a
            ' COLLECTION, IMPORT makes it a DELIVERY, and any other result shows "?????".
            Load.TxtDirection.Text = (Util.GetDirection(Trim(CountryOrigin), Trim(CountryDest)))

            If Load.TxtDirection.Text = "EXPORT" Then
                Load.TxtCollectionDelivery.Text = "COLLECTION"
            ElseIf Load.TxtDirection.Text = "IMPORT" Then
                Load.TxtCollectionDelivery.Text = "DELIVERY"
            Else
                Load.TxtCollectionDelivery.Text = "?????"
            End If

            Load.btnSave.Text = "&Create"

            Load.ShowDialog()

            ' On OK the loads grid is enabled and the booking status is set to 2, both in the
            ' database and in BookingStatus. Cost/revenue is then reloaded for the booking.
            If Load.DialogResult = DialogResult.OK Then
                gcLoads.Enabled = True
                ' ** Set the status of the booking to Planning
                Dim pTable2 As New DataTable
                pTable2.Columns.Add("Name", GetType(System.String))
                pTable2.Columns.Add("Value", GetType(System.Object))
                pTable2.Rows.Add("@BookingKey", BookingKey)
                pTable2.Rows.Add("@StatusKey", 2)
                ' ** Perform update
                Dim AData As New clsDALRIVIOData
                Dim ADone As Boolean = AData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking_Status", pTable2)
                BookingStatus = 2

                SelectCostRevenue(BookingKey)

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Opens the focused load in FLoad with EditMode 2. When BookingStatus is 4, the save button is
    ''' disabled, so the load can be viewed but not saved.
    ''' </summary>
    Private Sub MnuEditLoad_Click(sender As Object, e As EventArgs) Handles MnuEditLoad.Click


        Dim LoadKey As Integer = GridView2.GetFocusedRowCellValue("LoadKey")

        Dim Load As New FLoad
        Load.Text = "Load Viewer (Editing Load: " & LoadKey & ")"
        Load.BookingKey = BookingKey
        Load.EditMode = 2
        Load.LoadKey = LoadKey

        ' ** Disable the Edit Button if the booking status is Invoiced
        If BookingStatus = 4 Then
            Load.btnSave.Enabled = False
        End If


        Load.ShowDialog()

        ' On OK, both the load list and the cost/revenue figures are refreshed, because an edited
        ' load can change either.
        If Load.DialogResult = DialogResult.OK Then
            SelectLoads()
            SelectCostRevenue(BookingKey)
        End If

        Load.Dispose()

    End Sub


End Class
