' Adds a cost or revenue line to a booking, or edits an existing one, through stored procedures
' called via clsDALRIVIOData with Name/Value parameter tables. The caller sets the public keys and
' Editmode before showing the form: Editmode 1 starts blank, and any other value loads the stored
' line by CostRevenueKey. Choices cascade: the type picks customers or suppliers, picking one
' loads the descriptions for the type, and picking a description enables the amount and Save. Save
' writes the row and closes with OK, while Cancel closes with Cancel.
Imports System.Data.SqlClient

Public Class FCostRevenue

    ''' <summary>
    ''' Key of the stored line, used only when Editmode is not 1, both to load it and as the target
    ''' of the update.
    ''' </summary>
    Public CostRevenueKey As Integer = 1
    Public BookingKey As Integer = 1
    ''' <summary>
    ''' 1 means revenue and 2 cost, as set by the type combo handler; it selects which directory
    ''' list and description list are loaded and is saved with the line.
    ''' </summary>
    Public CostRevenueTypeKey = 1
    ''' <summary>
    ''' 1 means a new line to insert; any other value loads and updates the line named by
    ''' CostRevenueKey.
    ''' </summary>
    Public Editmode As Integer = 1

    ''' <summary>
    ''' In edit mode the descriptions are loaded before the stored line is read, so the description
    ''' lookup has a list to match the stored Description against when SelectCostRevenueItem sets
    ''' its EditValue.
    ''' </summary>
    Private Sub FCostRevenue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'call methods
        Call SelectCustomerSuppliers()
        LookUpCustomerSupplier.Enabled = True
        If Editmode = 1 Then
            'do nothing
        Else
            Call SelectDescriptions()
            LookUpDescription.Enabled = True
            BtnAddDescription.Enabled = True
            Call SelectCostRevenueItem()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        'make sure cost is negative
        Dim NetAmount As Decimal
        ' Text that is not a number stops the save before anything is written, leaving the form
        ' open.
        If Not Decimal.TryParse(TxtAmount.Text, NetAmount) Then
            MessageBox.Show("Please enter a valid amount.")
            Exit Sub
        End If
        ' Costs are stored negative: COST with 25 becomes -25, while COST with -25 and REVENUE
        ' with either sign are kept as typed.
        If CboxCostRevenueType.EditValue = "COST" And NetAmount > 0 Then
            NetAmount = 0 - NetAmount
        End If
        If Editmode = 1 Then
            'Insert new cost/revenue
            Try
                Dim paramaters As New DataTable
                paramaters.Columns.Add("Name", GetType(System.String))
                paramaters.Columns.Add("Value", GetType(System.Object))
                ' The currency comes from settings, and the same net amount is passed as both the
                ' currency amount and the local amount.
                paramaters.Rows.Add("@CostRevenueTypeKey", CostRevenueTypeKey)
                ' The key is read from the selected row, the one whose DirectoryKey is EditValue.
                paramaters.Rows.Add("@CustomerSupplierKey", LookUpCustomerSupplier.GetColumnValue("DirectoryKey"))
                paramaters.Rows.Add("@BookingKey", BookingKey)
                ' Like the customer key, DescriptionKey is read from the selected description row,
                ' even though the lookup's value is the description text.
                paramaters.Rows.Add("@DescriptionKey", LookUpDescription.GetColumnValue("DescriptionKey"))
                paramaters.Rows.Add("@CurrencyKey", My.Settings.MyCountryCurrencyKey)
                paramaters.Rows.Add("@CurrencyAmount", NetAmount)
                paramaters.Rows.Add("@LocalAmount", NetAmount)
                paramaters.Rows.Add("@VatTypeKey", 1)
                paramaters.Rows.Add("@PaymentStatusKey", 1)
                Dim data As New clsDALRIVIOData
                Dim Result As Integer
                Result = data.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_CostRevenue", paramaters)
            Catch ex As Exception
                ' On failure the full exception is shown and the form stays open without a
                ' DialogResult, so the user can correct the entry and save again, or cancel.
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
        Else
            'Update cost/revenue
            Try
                Dim paramaters As New DataTable
                paramaters.Columns.Add("Name", GetType(System.String))
                paramaters.Columns.Add("Value", GetType(System.Object))
                ' The update sends the same fields as the insert, plus the key of the line to
                ' change.
                paramaters.Rows.Add("@CostRevenueKey", CostRevenueKey)
                paramaters.Rows.Add("@CostRevenueTypeKey", CostRevenueTypeKey)
                paramaters.Rows.Add("@CustomerSupplierKey", LookUpCustomerSupplier.GetColumnValue("DirectoryKey"))
                paramaters.Rows.Add("@BookingKey", BookingKey)
                paramaters.Rows.Add("@DescriptionKey", LookUpDescription.GetColumnValue("DescriptionKey"))
                paramaters.Rows.Add("@CurrencyKey", My.Settings.MyCountryCurrencyKey)
                paramaters.Rows.Add("@CurrencyAmount", NetAmount)
                paramaters.Rows.Add("@LocalAmount", NetAmount)
                paramaters.Rows.Add("@VatTypeKey", 1)
                paramaters.Rows.Add("@PaymentStatusKey", 1)
                Dim data As New clsDALRIVIOData
                Dim Result As Boolean
                Result = data.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue", paramaters)
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
        End If
        'set result and close
        Me.DialogResult = DialogResult.OK
        ' Only reached when the write raised no exception, so the caller sees OK only after a
        ' save.
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        'close the form
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CboxCostRevenueType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboxCostRevenueType.SelectedIndexChanged
        ' Any value other than REVENUE, including an empty one, counts as cost (2).
        If CboxCostRevenueType.EditValue = "REVENUE" Then
            CostRevenueTypeKey = 1
        Else
            CostRevenueTypeKey = 2
        End If
        ' The customer/supplier list is reloaded to match the new type.
        Call SelectCustomerSuppliers()
    End Sub

    Private Sub LookUpCustomerSupplier_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpCustomerSupplier.EditValueChanged
        ' Descriptions are reloaded on every change of customer or supplier, though the list
        ' depends only on the type.
        Call SelectDescriptions()
        LookUpDescription.Enabled = True
        BtnAddDescription.Enabled = True
    End Sub

    Private Sub LookUpDescription_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpDescription.EditValueChanged
        ' Amount and Save become usable only once a description is chosen, so that a save has a
        ' description row to read its key from.
        BtnSave.Enabled = True
        TxtAmount.Enabled = True
    End Sub

    Private Sub BtnAddDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddDescription.Click
        'Add New
        Dim f As New FCostRevenueDescription
        f.ShowDialog()
        ' The list is reloaded only when the description dialog reports OK, so a newly added
        ' description appears in the lookup.
        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            Call SelectDescriptions()
        End If
        f.Dispose()
    End Sub

#Region "Methods"

    Private Sub SelectCustomerSuppliers()
        Dim paramaters As New DataTable
        paramaters.Columns.Add("Name", GetType(System.String))
        paramaters.Columns.Add("Value", GetType(System.Object))
        Dim SourceTable As DataTable
        ' Type 1 asks the directory list for customers, and any other type asks for suppliers.
        If CostRevenueTypeKey = 1 Then
            'customer
            paramaters.Rows.Add("@IsCustomer", True)
            Dim data As New clsDALRIVIOData
            SourceTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", paramaters)
        Else
            'supplier
            paramaters.Rows.Add("@IsSupplier", True)
            Dim data As New clsDALRIVIOData
            SourceTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", paramaters)
        End If
        If SourceTable.Rows.Count <> 0 Then
            LookUpCustomerSupplier.Properties.DataSource = SourceTable
            LookUpCustomerSupplier.Properties.DisplayMember = "Name"
            ' EditValue holds the key, so entries that share a name stay apart; SelectCostRevenueItem
            ' restores a stored line by its key.
            LookUpCustomerSupplier.Properties.ValueMember = "DirectoryKey"
        Else
            ' On an empty result the list and the selection are cleared.
            LookUpCustomerSupplier.Properties.DataSource = Nothing
            LookUpCustomerSupplier.EditValue = Nothing
        End If
    End Sub

    Private Sub SelectDescriptions()
        'get cost/revenue descriptions
        Dim paramaters As New DataTable
        paramaters.Columns.Add("Name", GetType(System.String))
        paramaters.Columns.Add("Value", GetType(System.Object))
        paramaters.Rows.Add("@CostRevenueTypeKey", CostRevenueTypeKey)
        Dim data As New clsDALRIVIOData
        Dim SourceTable As DataTable
        SourceTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_CostRevenue_DescriptionList", paramaters)
        ' Unlike the customer/supplier list, an empty result here leaves the previous description
        ' list in place.
        If SourceTable.Rows.Count <> 0 Then
            Me.LookUpDescription.Properties.DataSource = SourceTable
            Me.LookUpDescription.Properties.DisplayMember = "Description"
            ' The value is the description text, which is what SelectCostRevenueItem writes back
            ' into EditValue.
            Me.LookUpDescription.Properties.ValueMember = "Description"
        End If
    End Sub

    Private Sub SelectCostRevenueItem()
        Dim paramaters As New DataTable
        paramaters.Columns.Add("Name", GetType(System.String))
        paramaters.Columns.Add("Value", GetType(System.Object))
        paramaters.Rows.Add("@CostRevenueKey", CostRevenueKey)
        Dim data As New clsDALRIVIOData
        Dim SourceTable As DataTable
        SourceTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingCostRevenue", paramaters)
        ' Only the first returned row is used; with none, the form stays as the defaults and
        ' earlier loads left it.
        If SourceTable.Rows.Count > 0 Then
            If SourceTable.Rows(0).Item("CostRevenueTypeKey") = 1 Then
                CboxCostRevenueType.Text = "REVENUE"
            Else
                CboxCostRevenueType.Text = "COST"
            End If
            ' The type is locked while editing, so an existing line cannot switch between cost and
            ' revenue.
            CboxCostRevenueType.Enabled = False
            LookUpCustomerSupplier.EditValue = SourceTable.Rows(0).Item("CustomerSupplierKey")
            LookUpDescription.EditValue = SourceTable.Rows(0).Item("Description")
            ' The stored local amount is shown with its sign, so an existing cost appears negative
            ' and Save keeps it negative.
            TxtAmount.Text = SourceTable.Rows(0).Item("LocalAmount")
        End If
    End Sub


#End Region

End Class
