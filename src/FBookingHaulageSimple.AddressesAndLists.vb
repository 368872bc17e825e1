' Loads a haulage booking into this form and fills its customer, collection, delivery and package
' lookups from the directory. It also handles adding directory entries, marking a load delivered
' and starting new items and loads. Every database call goes through clsDALRIVIOData. Each call
' takes My.Settings.LiveConnectionString, a stored procedure name and a two-column Name/Value
' DataTable with one row per parameter. The chosen directory keys are kept in the Tag of
' txtAccountNo, txtCollectName and txtDeliverName. The collect and deliver handlers compare those
' tags, so the customer must be set before a matching collect or deliver entry can copy its
' reference. The lookup handlers read DirectoryKey from the bound list rows, so the Select…List
' methods must bind the lists first.
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Images
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors


Partial Public Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the directory entry dialog in add mode, prefilled from the collection fields, so the
    ''' typed address can be saved as a new entry. On OK the new entry's key goes into
    ''' txtCollectName.Tag, where the customer-reference comparison in
    ''' LookUpCollect_EditValueChanged reads it.
    ''' </summary>
    Private Sub BtnAddCollect_Click(sender As Object, e As EventArgs) Handles BtnAddCollect.Click
        Dim FDirectoryPopup As New FDirectoryEntry With {.EditMode = ActiveMode.AddRecord}
        FDirectoryPopup.txtName.Text = txtCollectName.Text
        FDirectoryPopup.txtAddress1.Text = txtCollectAddress1.Text
        FDirectoryPopup.txtAddress2.Text = txtCollectAddress2.Text
        FDirectoryPopup.txtAddress3.Text = txtCollectAddress3.Text
        FDirectoryPopup.txtTown.Text = txtCollectTown.Text
        FDirectoryPopup.txtCounty.Text = txtCollectCounty.Text
        FDirectoryPopup.txtPostCode.Text = txtCollectPostCode.Text
        ' The country is trimmed so that stray leading or trailing spaces in the text box are not
        ' carried into the lookup's EditValue.
        FDirectoryPopup.LookUpCountry.EditValue = Trim(txtCollectCountry.Text)
        FDirectoryPopup.txtTelephone.Text = txtCollectTelephone.Text
        FDirectoryPopup.ShowDialog()
        If FDirectoryPopup.DialogResult = Windows.Forms.DialogResult.OK Then
            txtCollectName.Tag = FDirectoryPopup.DirectoryKey
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here,
        ' after DirectoryKey has been read from it.
        FDirectoryPopup.Dispose()
    End Sub


    ''' <summary>
    ''' Mirror of BtnAddCollect_Click for the delivery fields; on OK the new key goes into
    ''' txtDeliverName.Tag.
    ''' </summary>
    Private Sub BtnAddDeliver_Click(sender As Object, e As EventArgs) Handles BtnAddDeliver.Click

        Dim FDirectoryPopup As New FDirectoryEntry With {.EditMode = ActiveMode.AddRecord}
        FDirectoryPopup.txtName.Text = txtDeliverName.Text
        FDirectoryPopup.txtAddress1.Text = txtDeliverAddress1.Text
        FDirectoryPopup.txtAddress2.Text = txtDeliverAddress2.Text
        FDirectoryPopup.txtAddress3.Text = txtDeliverAddress3.Text
        FDirectoryPopup.txtTown.Text = txtDeliverTown.Text
        FDirectoryPopup.txtCounty.Text = txtDeliverCounty.Text
        FDirectoryPopup.txtPostCode.Text = txtDeliverPostCode.Text
        FDirectoryPopup.LookUpCountry.EditValue = Trim(txtDeliverCountry.Text)
        FDirectoryPopup.txtTelephone.Text = txtDeliverTelephone.Text
        FDirectoryPopup.ShowDialog()
        If FDirectoryPopup.DialogResult = Windows.Forms.DialogResult.OK Then
            txtDeliverName.Tag = FDirectoryPopup.DirectoryKey
        End If
        FDirectoryPopup.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the current load to status 4, the same value SelectBooking treats as delivered and
    ''' locked, then records an event against the booking. Both text boxes are read with CInt and
    ''' there is no Try, so an empty or non-numeric value throws out of this handler before anything
    ''' is written.
    ''' </summary>
    Private Sub BtnMarkDelivered_Click(sender As Object, e As EventArgs) Handles BtnMarkDelivered.Click

        'Check Status

        Dim CurrentLoadStatus As Integer = CInt(TxtLoadStatus.Text)

        Dim LoadKey As Integer = CInt(TxtLoadKey.Text)


        'The load status cannot be changed if the load has not even been assigned to a trip.

        If CurrentLoadStatus = 1 Then

            MessageBox.Show("Load No: " & LoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            'Proceed

            Dim LoadParameters As New DataTable
            ' Parameter table in the Name/Value shape that clsDALRIVIOData takes; each row pairs a
            ' procedure parameter name with its value.
            LoadParameters.Columns.Add("Name", GetType(String))
            LoadParameters.Columns.Add("Value", GetType(Object))
            LoadParameters.Rows.Add("@LoadKey", LoadKey)
            LoadParameters.Rows.Add("@StatusKey", 4)

            Dim LoadInsert As New clsDALRIVIOData
            ' The local status box and icon are set after this call whatever RowsAffected holds.
            Dim RowsAffected As Integer = LoadInsert.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", LoadParameters)

            TxtLoadStatus.Text = 4

            PeLoadStatus.Image = ImageCollection1.Images("icon_trips_green.png")

            'Insert Event

            Dim EventParameter As New DataTable
            EventParameter.Columns.Add("Name", GetType(String))
            EventParameter.Columns.Add("Value", GetType(Object))
            ' The booking key is passed twice, once as the event reference and once as the booking
            ' the event belongs to.
            EventParameter.Rows.Add("@EventType", 10)
            EventParameter.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
            EventParameter.Rows.Add("@EventReference", BookingKey)
            EventParameter.Rows.Add("@EventDescription", "Load: " & LoadKey & " marked as delivered")
            EventParameter.Rows.Add("@BookingKey", BookingKey)

            Dim InsertEvent As New clsDALRIVIOData
            Dim InsertEventKey As Integer = InsertEvent.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParameter)

        End If

    End Sub


    ''' <summary>
    ''' Fires when the customer lookup changes, including when SelectCustomerDetails sets its
    ''' EditValue while a booking loads. The key comes from the DirectoryKey column of the bound
    ''' row, because the lookup's value is only the name.
    ''' </summary>
    Private Sub LookUpCustomer_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpCustomer.EditValueChanged
        Dim SelectContact As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, LookUpEdit)
        Dim DirectoryKey = SelectContact.GetColumnValue("DirectoryKey")

        'Select Customer Detail
        If DirectoryKey <> Nothing Then
            ' Refills the customer address fields from the directory. txtAccountNo.Tag is then set
            ' even when no key was found, which clears any earlier key.
            SelectCustomerDetails(DirectoryKey)
        End If

        'Assign the AccountNo
        txtAccountNo.Tag = DirectoryKey


    End Sub

    ''' <summary>
    ''' Copies the chosen collection entry's address into the collect fields and records its key.
    ''' The fields are left unchanged when no key is found, but the tag is still overwritten.
    ''' </summary>
    Private Sub LookUpCollect_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpCollect.EditValueChanged
        Dim SelectContact As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, LookUpEdit)
        Dim DirectoryKey = SelectContact.GetColumnValue("DirectoryKey")

        If DirectoryKey <> Nothing Then
            ' Assumes the directory query returns at least one row. An empty result, or Nothing
            ' from SelectDirectoryEntry after an error, makes Rows(0) throw.
            Dim CollectData As DataTable = SelectDirectoryEntry(DirectoryKey)
            LookUpCollect.EditValue = CollectData.Rows(0)("Name")
            txtCollectName.Text = CollectData.Rows(0)("Name")
            txtCollectAddress1.EditValue = CollectData.Rows(0)("Address1")
            txtCollectAddress2.EditValue = CollectData.Rows(0)("Address2")
            txtCollectAddress3.EditValue = CollectData.Rows(0)("Address3")
            txtCollectTown.EditValue = CollectData.Rows(0)("Town")
            txtCollectCounty.EditValue = CollectData.Rows(0)("County")
            txtCollectPostCode.EditValue = CollectData.Rows(0)("PostCode")
            txtCollectCountry.EditValue = CollectData.Rows(0)("Country")
            txtCollectTelephone.EditValue = CollectData.Rows(0)("Telephone")
        End If

        ' The key stored here is compared with the customer's key. For example, if customer and
        ' collect are both directory key 57, the collect reference becomes the customer reference;
        ' if they differ, the collect reference is left as typed.
        txtCollectName.Tag = DirectoryKey

        'Autofill the reference - only the reference
        If txtAccountNo.Tag = txtCollectName.Tag Then
            txtCollectReference.Text = txtCustomerReference.Text
        End If

    End Sub

    ''' <summary>
    ''' Delivery counterpart of LookUpCollect_EditValueChanged, with the same row assumption, tag
    ''' overwrite and reference copy when the key matches the customer's.
    ''' </summary>
    Private Sub LookUpDeliver_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpDeliver.EditValueChanged
        Dim SelectContact As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, LookUpEdit)
        Dim DirectoryKey = SelectContact.GetColumnValue("DirectoryKey")

        If DirectoryKey <> Nothing Then
            Dim DeliverData As DataTable = SelectDirectoryEntry(DirectoryKey)
            LookUpDeliver.EditValue = DeliverData.Rows(0)("Name")
            txtDeliverName.Text = DeliverData.Rows(0)("Name")
            txtDeliverAddress1.EditValue = DeliverData.Rows(0)("Address1")
            txtDeliverAddress2.EditValue = DeliverData.Rows(0)("Address2")
            txtDeliverAddress3.EditValue = DeliverData.Rows(0)("Address3")
            txtDeliverTown.EditValue = DeliverData.Rows(0)("Town")
            txtDeliverCounty.EditValue = DeliverData.Rows(0)("County")
            txtDeliverPostCode.EditValue = DeliverData.Rows(0)("PostCode")
            txtDeliverCountry.EditValue = DeliverData.Rows(0)("Country")
            txtDeliverTelephone.EditValue = DeliverData.Rows(0)("Telephone")
        End If

        txtDeliverName.Tag = DirectoryKey

        'Autofill the reference - only the reference
        If txtAccountNo.Tag = txtDeliverName.Tag Then
            txtDeliverReference.Text = txtCustomerReference.Text
        End If

    End Sub


    ''' <summary>
    ''' Shows the hazardous tick box in orange while checked and white otherwise.
    ''' </summary>
    Private Sub CeHazardous_CheckedChanged(sender As Object, e As EventArgs) Handles ceHazardous.CheckedChanged
        If ceHazardous.Checked = True Then
            ceHazardous.ForeColor = Color.FromArgb(255, 128, 0)
        Else
            ceHazardous.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Reads the booking for the form's BookingKey and fills every section from the first returned
    ''' row. It then locks or unlocks the form by status. Any exception, including a missing row or
    ''' a column value that cannot convert, is shown in full. The fields already filled are left as
    ''' they are.
    ''' </summary>
    Private Sub SelectBooking()
        Try
            'Select Booking
            Dim BookingParameters As New DataTable
            BookingParameters.Columns.Add("Name", GetType(String))
            BookingParameters.Columns.Add("Value", GetType(Object))
            BookingParameters.Rows.Add("@BookingKey", BookingKey)
            Dim BookingList As New clsDALRIVIOData
            Dim BookingDt = BookingList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", BookingParameters)

            ' Kept on the form as BookingStatus; the lock decision below reads the status again
            ' straight from the row.
            BookingStatus = BookingDt.Rows(0)("StatusKey")

            'Customer
            CustomerKey = CInt(BookingDt.Rows(0)("CustomerKey"))

            ' Sets LookUpCustomer.EditValue to the customer name. If the customer list is already
            ' bound, this raises LookUpCustomer_EditValueChanged, which is what sets
            ' txtAccountNo.Tag while loading.
            SelectCustomerDetails(BookingDt.Rows(0)("CustomerKey"))
            txtCustomerContact.Text = BookingDt.Rows(0)("CustomerContact")
            txtCustomerReference.Text = BookingDt.Rows(0)("CustomerReference")
            If BookingDt.Rows(0)("Hazardous") = 1 Then
                ceHazardous.Checked = True
            Else
                ceHazardous.Checked = False
            End If
            ' Once finance or booking completion is stored as true, its tick box is ticked, greyed
            ' out and turned green, so it cannot be unticked from this form.
            If BookingDt.Rows(0)("FinanceComplete") = True Then
                CeFinanceComplete.Checked = True
                CeFinanceComplete.Enabled = False
                CeFinanceComplete.ForeColor = Color.Green
            Else
                CeFinanceComplete.Checked = False
                CeFinanceComplete.Enabled = True
            End If
            If BookingDt.Rows(0)("BookingComplete") = True Then
                CeBookingComplete.Checked = True
                CeBookingComplete.Enabled = False
                CeBookingComplete.ForeColor = Color.Green
            Else
                CeBookingComplete.Checked = False
                CeBookingComplete.Enabled = True
            End If

            txtTrailerNo.Text = BookingDt.Rows(0)("UnitTrailerNo")

            ' LoadType is stored from 1 while the radio group indexes from 0, so LoadType 1
            ' selects the first option and 2 the second.
            rgLoadType.SelectedIndex = BookingDt.Rows(0)("LoadType") - 1
            txtInternalNotes.Text = BookingDt.Rows(0)("BookingNotes")

            'Collect
            txtCollectName.EditValue = BookingDt.Rows(0)("CollectName")
            txtCollectAddress1.EditValue = BookingDt.Rows(0)("CollectAddress1")
            txtCollectAddress2.EditValue = BookingDt.Rows(0)("CollectAddress2")
            txtCollectAddress3.EditValue = BookingDt.Rows(0)("CollectAddress3")
            txtCollectTown.EditValue = BookingDt.Rows(0)("CollectTown")
            txtCollectCounty.EditValue = BookingDt.Rows(0)("CollectCounty")
            txtCollectPostCode.EditValue = BookingDt.Rows(0)("CollectPostcode")
            txtCollectCountry.EditValue = BookingDt.Rows(0)("CollectCountry")
            ' Contacts are not taken from the booking row; both are always shown as N/A.
            txtCollectContact.Text = "N/A"
            txtCollectReference.Text = BookingDt.Rows(0)("CollectReference")
            ' Going through a Date variable means a null date in the row raises an error here,
            ' which the Catch below reports.
            Dim CollectDate As Date = BookingDt.Rows(0)("CollectDate")
            DeRequestedCollectDate.EditValue = CollectDate
            TxtOrigin.Text = BookingDt.Rows(0)("OriginCustomsCode")

            'Deliver
            txtDeliverName.EditValue = BookingDt.Rows(0)("DeliverName")
            txtDeliverAddress1.EditValue = BookingDt.Rows(0)("DeliverAddress1")
            txtDeliverAddress2.EditValue = BookingDt.Rows(0)("DeliverAddress2")
            txtDeliverAddress3.EditValue = BookingDt.Rows(0)("DeliverAddress3")
            txtDeliverTown.EditValue = BookingDt.Rows(0)("DeliverTown")
            txtDeliverCounty.EditValue = BookingDt.Rows(0)("DeliverCounty")
            txtDeliverPostCode.EditValue = BookingDt.Rows(0)("DeliverPostcode")
            txtDeliverCountry.EditValue = BookingDt.Rows(0)("DeliverCountry")
            txtDeliverContact.Text = "N/A"
            txtDeliverReference.Text = BookingDt.Rows(0)("DeliverReference")
            Dim DeliverDate As Date = BookingDt.Rows(0)("DeliverDate")
            DeRequestedDeliverDate.EditValue = DeliverDate
            TxtDestination.Text = BookingDt.Rows(0)("DestinationCustomsCode")


            'Audit Details
            TxtBookingCreatedOn.Text = BookingDt.Rows(0)("EntryCreatedOn")

            ' Status 4 is the value BtnMarkDelivered_Click writes. Such a booking is locked, and
            ' the reopen button appears only if AuthoriseUser returns True for the current user ID
            ' and 1. Any other status re-enables the item, instruction and load groups and the
            ' mark-delivered button, and hides the reopen button.
            If BookingDt.Rows(0)("StatusKey") = 4 Then

                'Lock the booking
                LockBooking(True)

                Dim MyUser As Integer = My.Settings.MyUserID
                Dim Utilities As New ClsDALRIVIOUtilities

                Dim AllowedToUnMarkDelivered = Utilities.AuthoriseUser(MyUser, 1)

                If AllowedToUnMarkDelivered = True Then
                    BtnOpenBooking.Visible = True
                Else
                    BtnOpenBooking.Visible = False
                End If

            Else
                GbItem.Enabled = True
                GbInstructions.Enabled = True
                GbLoad.Enabled = True
                BtnMarkDelivered.Enabled = True
                BtnOpenBooking.Visible = False

            End If

        Catch ex As System.Exception
            ' ex.ToString shows the exception type, message and stack trace.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the customer lookup to the directory entries flagged as customers.
    ''' </summary>
    Private Sub SelectCustomerList()
        Try
            'Select Customer
            Dim CustomerParameter As New DataTable
            CustomerParameter.Columns.Add("Name", GetType(String))
            CustomerParameter.Columns.Add("Value", GetType(Object))
            CustomerParameter.Rows.Add("@IsCustomer", 1)
            Dim CustomerList As New clsDALRIVIOData
            Dim CustomerDt = CustomerList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", CustomerParameter)
            ' With no rows, the lookup keeps whatever data source it had before.
            If CustomerDt.Rows.Count = 0 Then Exit Sub

            'Populate drop downs
            'Customer
            LookUpCustomer.Properties.DataSource = CustomerDt
            LookUpCustomer.Properties.DisplayMember = "Name"
            ' Both display and value are the name, so EditValue holds a name, not a key. The
            ' handlers get the key through GetColumnValue, and entries sharing a name cannot be
            ' told apart by value.
            LookUpCustomer.Properties.ValueMember = "Name"
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds both the collect and deliver lookups to the directory entries flagged as
    ''' collect/delivery favourites.
    ''' </summary>
    Private Sub SelectCollectDeliveryList()
        Try
            'Select Collect / Delivery
            Dim CollectDeliveryParameter As New DataTable
            CollectDeliveryParameter.Columns.Add("Name", GetType(String))
            CollectDeliveryParameter.Columns.Add("Value", GetType(Object))
            CollectDeliveryParameter.Rows.Add("@IsCollectDeliveryFavorite", 1)
            Dim CollectDeliveryList As New clsDALRIVIOData
            Dim CollectDeliveryDt = CollectDeliveryList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", CollectDeliveryParameter)
            If CollectDeliveryDt.Rows.Count = 0 Then Exit Sub

            'Populate drop downs
            'Collect
            LookUpCollect.Properties.DataSource = CollectDeliveryDt
            LookUpCollect.Properties.DisplayMember = "Name"
            LookUpCollect.Properties.ValueMember = "Name"

            'Deliver
            LookUpDeliver.Properties.DataSource = CollectDeliveryDt
            LookUpDeliver.Properties.DisplayMember = "Name"
            LookUpDeliver.Properties.ValueMember = "Name"

        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the customer section from one directory entry. The key arrives as Object, from
    ''' GetColumnValue or a booking row, and is converted with CInt. The first row is assumed to
    ''' exist, and nothing here catches an error.
    ''' </summary>
    Private Sub SelectCustomerDetails(DirectoryKey As Object)
        'Select the Customer details
        Dim CustomerData As DataTable = SelectDirectoryEntry(CInt(DirectoryKey))
        ' Setting the lookup's EditValue can re-raise LookUpCustomer_EditValueChanged, which calls
        ' back here with the same key.
        LookUpCustomer.EditValue = CustomerData.Rows(0)("Name")
        txtAccountNo.Text = CustomerData.Rows(0)("AccountNo")
        txtCustomerAddress1.EditValue = CustomerData.Rows(0)("Address1")
        txtCustomerAddress2.EditValue = CustomerData.Rows(0)("Address2")
        txtCustomerAddress3.EditValue = CustomerData.Rows(0)("Address3")
        txtCustomerTown.EditValue = CustomerData.Rows(0)("Town")
        txtCustomerCounty.EditValue = CustomerData.Rows(0)("County")
        txtCustomerPostcode.EditValue = CustomerData.Rows(0)("PostCode")
        txtCustomerCountry.EditValue = CustomerData.Rows(0)("Country")
        txtCustomerTelephone.EditValue = CustomerData.Rows(0)("Telephone")
    End Sub

    ''' <summary>
    ''' Looks up one directory entry by key through the same list procedure used for the lookups.
    ''' After an error it shows the message and returns Nothing, and callers index Rows(0) without
    ''' checking.
    ''' </summary>
    Private Function SelectDirectoryEntry(DirectoryKey As Integer) As DataTable
        Dim DirectoryDt As DataTable = Nothing
        Try
            Dim DirectoryParameter As New DataTable
            DirectoryParameter.Columns.Add("Name", GetType(String))
            DirectoryParameter.Columns.Add("Value", GetType(Object))
            DirectoryParameter.Rows.Add("@DirectoryKey", DirectoryKey)
            Dim DirectoryList As New clsDALRIVIOData
            DirectoryDt = DirectoryList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", DirectoryParameter)

            Return DirectoryDt

        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString)
            Return DirectoryDt
        End Try
    End Function


    ''' <summary>
    ''' Only the row count is used, to label the button; for example, three documents gives
    ''' "Documents (3)". The BookingKey parameter hides the form's BookingKey inside this method.
    ''' </summary>
    Private Sub SelectDocumentList(BookingKey As Integer)

        'Get a count of documents to act as a prompt
        Dim DocumentParameter As New DataTable
        DocumentParameter.Columns.Add("Name", GetType(String))
        DocumentParameter.Columns.Add("Value", GetType(Object))
        DocumentParameter.Rows.Add("@BookingKey", BookingKey)
        Dim DocumentList As New clsDALRIVIOData
        Dim DocumentDt As DataTable = DocumentList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Documents", DocumentParameter)
        Dim DocumentCount As Integer = 0

        DocumentCount = DocumentDt.Rows.Count

        BtnDocuments.Text = "Documents" & " " & "(" & DocumentCount & ")"

    End Sub


    ''' <summary>
    ''' Opens the new booking item dialog for this booking, with its marks prefilled from the
    ''' delivery address. The item list is reloaded only when the dialog returns OK.
    ''' </summary>
    Private Sub MnuAddItem_Click(sender As Object, e As EventArgs)
        Dim FBookingItemAdd As New FBookingItemAdd With {.BookingKey = BookingKey, .Text = "Booking Item (New)", .EditMode = ActiveMode.AddRecord}


        'Autofill the delivery address into the marks and numbers
        Dim AddressString As New StringBuilder
        ' Builds one line per address part. Address 2 and 3 are left out when blank or whitespace,
        ' but name, address 1, town, county and postcode are always appended, even when empty. A
        ' delivery with no address 2 or 3 therefore gives five lines, each ending in a line break.
        AddressString.AppendLine(txtDeliverName.Text)
        AddressString.AppendLine(txtDeliverAddress1.Text)
        If Not System.String.IsNullOrWhiteSpace(txtDeliverAddress2.Text) Then
            AddressString.AppendLine(txtDeliverAddress2.Text)
        End If
        If Not System.String.IsNullOrWhiteSpace(txtDeliverAddress3.Text) Then
            AddressString.AppendLine(txtDeliverAddress3.Text)
        End If
        AddressString.AppendLine(txtDeliverTown.Text)
        AddressString.AppendLine(txtDeliverCounty.Text)
        AddressString.AppendLine(txtDeliverPostCode.Text)

        FBookingItemAdd.txtMarks.Text = AddressString.ToString

        FBookingItemAdd.ShowDialog()
        If FBookingItemAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            'Add Package
            SelectBookingItems()
        End If
        FBookingItemAdd.Dispose()
    End Sub

    ''' <summary>
    ''' A load is created only when the booking has at least one item. The item list is queried
    ''' fresh here, not taken from the grid. After CreateLoad, SelectLoads refreshes the loads.
    ''' </summary>
    Private Sub MnuCreateLoad_Click(sender As Object, e As EventArgs)

        'Before creating a load check that the number of items > 0

        Dim ItemCount As Integer

        Dim ItemParameters As New DataTable
        ItemParameters.Columns.Add("Name", GetType(String))
        ItemParameters.Columns.Add("Value", GetType(Object))
        ItemParameters.Rows.Add("@BookingKey", BookingKey)

        Dim ItemSelect As New clsDALRIVIOData
        Dim ItemDt As DataTable = ItemSelect.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", ItemParameters)

        ItemCount = ItemDt.Rows.Count

        If ItemCount = 0 Then
            MessageBox.Show("Cannot create load - No Booking Items Found!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            CreateLoad()
            SelectLoads()
        End If

    End Sub


    ''' <summary>
    ''' Binds the package description lookup to current packages, with the description as both
    ''' display and value. Unlike the directory lists, it is bound even when the query returns no
    ''' rows.
    ''' </summary>
    Private Sub SelectPackageList()

        Dim PackageParameter As New DataTable
        PackageParameter.Columns.Add("Name", GetType(String))
        PackageParameter.Columns.Add("Value", GetType(Object))
        PackageParameter.Rows.Add("@IsCurrent", 1)
        Dim PackageList As New clsDALRIVIOData
        Dim PackageDt = PackageList.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Package_List", PackageParameter)

        LookUpPackageDescription.Properties.DataSource = PackageDt
        LookUpPackageDescription.Properties.DisplayMember = "PackageDescription"
        LookUpPackageDescription.Properties.ValueMember = "PackageDescription"

    End Sub
End Class
