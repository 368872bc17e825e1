' Adds a new directory entry or edits an existing one, where an entry can be flagged as customer,
' supplier and road carrier. On load, the country lookup is filled first; when EditMode is not 1,
' the record for DirectoryKey is then read into the controls. Save checks that a name is present
' and builds a Name/Value parameter table from the controls. It then calls the insert or update
' procedure through clsDALRIVIOData, and closes with DialogResult OK only if that call succeeds.
' The checkbox handlers lock or unlock the notes fields for each role.
Imports DevExpress.XtraEditors


Public Class FDirectoryEntry
    ''' <summary>
    ''' Key of the record to edit; the caller must set it before the form loads. After a successful
    ''' insert it is replaced by the value InsertData returns.
    ''' </summary>
    Public DirectoryKey As Integer = 1
    ''' <summary>
    ''' 1 means a new entry; any other value means edit the record at DirectoryKey. Both Load and
    ''' Save branch on it.
    ''' </summary>
    Public EditMode As Integer = 1

    Private Sub FDirectoryEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Countries must be loaded before SelectCustomer runs, so the lookup already has a data
        ' source when the record's country is assigned to it.
        SelectCountries()

        If EditMode = 1 Then
        Else
            SelectCustomer(DirectoryKey)
            ' The update path takes @DirectoryKey from txtID.EditValue, not from the field, so
            ' this line is what ties a later save to the loaded record.
            txtID.Text = DirectoryKey
        End If

    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim CompanyDB As String
        CompanyDB = My.Settings.LiveConnectionString

        ' The name is the only required value; a blank name returns focus to it and leaves the
        ' form open.
        If txtName.EditValue = "" Then
            XtraMessageBox.Show("Please enter a name!")
            txtName.Select()
            Return
        End If

        If EditMode = 1 Then

            Try
                ' Each row pairs a parameter name, including its @ prefix, with the raw control
                ' value, and clsDALRIVIOData receives the whole table.
                Dim dtParams As New DataTable
                dtParams.Columns.Add("Name", GetType(String))
                dtParams.Columns.Add("Value", GetType(Object))

                ' Load data into data table
                dtParams.Rows.Add("@AccountNo", txtAccountNo.EditValue)
                dtParams.Rows.Add("@Name", txtName.EditValue)
                dtParams.Rows.Add("@Address1", txtAddress1.EditValue)
                dtParams.Rows.Add("@Address2", txtAddress2.EditValue)
                dtParams.Rows.Add("@Address3", txtAddress3.EditValue)
                dtParams.Rows.Add("@Town", txtTown.EditValue)
                dtParams.Rows.Add("@County", txtCounty.EditValue)
                ' The key comes from the selected row's CountryKey column, while the lookup's
                ' ValueMember is CountryName. The country list must therefore include a CountryKey
                ' column.
                dtParams.Rows.Add("@CountryKey", LookUpCountry.GetColumnValue("CountryKey"))
                dtParams.Rows.Add("@PostCode", txtPostCode.EditValue)
                dtParams.Rows.Add("@Telephone", txtTelephone.EditValue)
                dtParams.Rows.Add("@CustomerNotes", txtCustomerNotes.EditValue)
                dtParams.Rows.Add("@SupplierNotes", txtSupplierNotes.EditValue)
                dtParams.Rows.Add("@CarrierNotes", txtHaulierNotes.EditValue)
                dtParams.Rows.Add("@IsCustomer", ceCustomer.EditValue)
                dtParams.Rows.Add("@IsSupplier", ceSupplier.EditValue)
                dtParams.Rows.Add("@IsRoadCarrier", ceRoadCarrier.EditValue)
                dtParams.Rows.Add("@IsCustomerFavorite", ceIsCustomerFavorite.EditValue)
                dtParams.Rows.Add("@IsCollectDeliveryFavorite", ceIsCollectDeliveryFavorite.EditValue)

                Dim Data As New clsDALRIVIOData

                ' Keeps the returned key so the caller can read it after the dialog closes.
                DirectoryKey = Data.InsertData(CompanyDB, "DALRIVIO_Insert_Directory", dtParams)

                ' Show message
                XtraMessageBox.Show("Entry Added Successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception

                ' Return skips setting DialogResult, so after an error the form stays open with
                ' the user's input intact.
                MessageBox.Show(ex.ToString)
                Return

            End Try

        Else

            Try
                Dim dtParams As New DataTable
                dtParams.Columns.Add("Name", GetType(String))
                dtParams.Columns.Add("Value", GetType(Object))

                ' Load data into data table
                dtParams.Rows.Add("@AccountNo", txtAccountNo.EditValue)
                ' Identifies the record to update; see the note in the load handler about txtID.
                dtParams.Rows.Add("@DirectoryKey", txtID.EditValue)
                dtParams.Rows.Add("@Name", txtName.EditValue)
                dtParams.Rows.Add("@Address1", txtAddress1.EditValue)
                dtParams.Rows.Add("@Address2", txtAddress2.EditValue)
                dtParams.Rows.Add("@Address3", txtAddress3.EditValue)
                dtParams.Rows.Add("@Town", txtTown.EditValue)
                dtParams.Rows.Add("@County", txtCounty.EditValue)
                dtParams.Rows.Add("@PostCode", txtPostCode.EditValue)
                dtParams.Rows.Add("@CountryKey", LookUpCountry.GetColumnValue("CountryKey"))
                dtParams.Rows.Add("@Telephone", txtTelephone.EditValue)
                dtParams.Rows.Add("@CustomerNotes", txtCustomerNotes.EditValue)
                dtParams.Rows.Add("@SupplierNotes", txtSupplierNotes.EditValue)
                dtParams.Rows.Add("@CarrierNotes", txtHaulierNotes.EditValue)
                dtParams.Rows.Add("@IsCustomer", ceCustomer.EditValue)
                dtParams.Rows.Add("@IsSupplier", ceSupplier.EditValue)
                dtParams.Rows.Add("@IsRoadCarrier", ceRoadCarrier.EditValue)
                dtParams.Rows.Add("@IsCustomerFavorite", ceIsCustomerFavorite.EditValue)
                dtParams.Rows.Add("@IsCollectDeliveryFavorite", ceIsCollectDeliveryFavorite.EditValue)

                Dim Data As New clsDALRIVIOData

                Data.UpdateData(CompanyDB, "DALRIVIO_Update_DirectoryEntry", dtParams)

                ' Show message
                XtraMessageBox.Show("Entry Details Updated Successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception

                MessageBox.Show(ex.ToString)
                Return

            End Try

        End If

        ' Reached only after a successful insert or update, so a caller can treat OK as saved.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub CeCustomer_CheckedChanged(sender As Object, e As EventArgs) Handles ceCustomer.CheckedChanged
        ' Unchecking locks the account number and customer notes and clears the favourite flag,
        ' but leaves their text in place. Save reads every control whatever its read-only state,
        ' so that text is still sent.
        Dim Status As Boolean = ceCustomer.Checked

        If Status = True Then
            txtAccountNo.ReadOnly = False
            txtCustomerNotes.ReadOnly = False
            ceIsCustomerFavorite.ReadOnly = False
        Else
            txtAccountNo.ReadOnly = True
            txtCustomerNotes.ReadOnly = True
            ceIsCustomerFavorite.Checked = False
            ceIsCustomerFavorite.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Supplier notes are editable only while Supplier is checked; the text is kept when it is
    ''' locked.
    ''' </summary>
    Private Sub CeSupplier_CheckedChanged(sender As Object, e As EventArgs) Handles ceSupplier.CheckedChanged
        Dim Status As Boolean = ceSupplier.Checked

        If Status = True Then
            txtSupplierNotes.ReadOnly = False
        Else
            txtSupplierNotes.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Carrier notes are editable only while Road Carrier is checked; the text is kept when it is
    ''' locked.
    ''' </summary>
    Private Sub CeRoadCarrier_CheckedChanged(sender As Object, e As EventArgs) Handles ceRoadCarrier.CheckedChanged
        Dim Status As Boolean = ceRoadCarrier.Checked

        If Status = True Then
            txtHaulierNotes.ReadOnly = False
        Else
            txtHaulierNotes.ReadOnly = True
        End If
    End Sub

    Private Sub BtnTownLookup_Click(sender As Object, e As EventArgs) Handles BtnTownLookup.Click
        Dim FLookUp As New FTownLookUp
        FLookUp.ShowDialog()

        ' Town and county are copied, upper-cased, only when the lookup closes with OK.
        If FLookUp.DialogResult = Windows.Forms.DialogResult.OK Then
            txtTown.EditValue = UCase(FLookUp.SelectedTownName)
            txtCounty.EditValue = UCase(FLookUp.SelectedCountyName)
        End If

    End Sub

    Private Sub BtnPostCode_Click(sender As Object, e As EventArgs) Handles BtnPostCode.Click
        ' Shows a notice only; no lookup is performed.
        MessageBox.Show("This is a third party service and you will need to purchase credits from the provider")
    End Sub
    ''' <summary>
    ''' Fills every control from the first row that the directory list procedure returns for the
    ''' given key.
    ''' </summary>
    Private Sub SelectCustomer(ByVal DirectoryKey)

        Dim CompanyDB As String
        CompanyDB = My.Settings.LiveConnectionString

        Dim dtParams As New DataTable
        dtParams.Columns.Add("Name", GetType(String))
        dtParams.Columns.Add("Value", GetType(Object))

        ' Load data into data table
        dtParams.Rows.Add("@DirectoryKey", DirectoryKey)

        Dim Data As New clsDALRIVIOData

        ' Load and show data
        Dim dt As DataTable = Data.SelectData(CompanyDB, "DALRIVIO_Select_Directory_List", dtParams)

        txtName.Text = dt.Rows(0)("Name")
        txtAddress1.EditValue = dt.Rows(0)("Address1")
        txtAddress2.EditValue = dt.Rows(0)("Address2")
        txtAddress3.EditValue = dt.Rows(0)("Address3")
        txtTown.EditValue = dt.Rows(0)("Town")
        txtCounty.EditValue = dt.Rows(0)("County")
        txtPostCode.EditValue = dt.Rows(0)("PostCode")
        ' Assigned by name, because the lookup's ValueMember is CountryName.
        LookUpCountry.EditValue = dt.Rows(0)("Country")
        txtTelephone.EditValue = dt.Rows(0)("Telephone")

        ' When a flag changes here, its CheckedChanged handler fires and sets the matching
        ' read-only states. The favourite flag is assigned after the customer flag, so it ends
        ' with the stored value even if the handler cleared it.
        ceCustomer.Checked = dt.Rows(0)("IsCustomer")
        ceIsCustomerFavorite.Checked = dt.Rows(0)("IsCustomerFavorite")

        ' Setting Text works even when the handler has just made the field read-only.
        txtAccountNo.Text = dt.Rows(0)("AccountNo")
        txtCustomerNotes.Text = dt.Rows(0)("CustomerNotes")
        ceSupplier.Checked = dt.Rows(0)("IsSupplier")
        txtSupplierNotes.Text = dt.Rows(0)("SupplierNotes")
        ceRoadCarrier.Checked = dt.Rows(0)("IsRoadCarrier")
        ceIsCollectDeliveryFavorite.Checked = dt.Rows(0)("IsCollectDeliveryFavorite")
        txtHaulierNotes.Text = dt.Rows(0)("CarrierNotes")


    End Sub
    Private Sub SelectCountries()

        Dim Data As New clsDALRIVIOData

        ' Load data and check if any rows were returned
        Dim dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", Nothing)

        ' With no countries, the lookup keeps no data source, and any country later assigned to it
        ' has nothing to match.
        If dt.Rows.Count = 0 Then
            Return
        End If
        ' Set the data source for the combo box
        LookUpCountry.Properties.DataSource = dt
        ' The lookup both shows and stores the country name; the key is read separately at save
        ' time.
        LookUpCountry.Properties.DisplayMember = "CountryName"
        LookUpCountry.Properties.ValueMember = "CountryName"
    End Sub


End Class
