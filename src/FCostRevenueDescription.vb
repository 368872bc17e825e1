Imports DevExpress.XtraEditors
''' <summary>
''' Adds a cost or revenue description. FCostRevenue reloads its description list when this
''' returns OK.
''' </summary>
Public Class FCostRevenueDescription
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Trim makes entries of only spaces count as empty, so both fields need visible text
        ' before anything is sent.
        If Trim(TxtCode.Text) = "" Or Trim(TxtDescription.Text) = "" Then
            XtraMessageBox.Show("Please enter a Code and a Description!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' 1 is revenue and 2 is cost, as in FCostRevenue.
        Dim CostRevenueTypeKey As Integer = 2
        ' Any EditValue other than "REVENUE", including no selection, keeps the default of 2.
        If CboxCostRevenueType.EditValue = "REVENUE" Then
            CostRevenueTypeKey = 1
        End If

        Try
            Dim dtParams As New DataTable()
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            ' Each row is one stored-procedure parameter name and its value, with the trimmed
            ' texts matching what was validated above.
            dtParams.Rows.Add("@CostRevenueTypeKey", CostRevenueTypeKey)
            dtParams.Rows.Add("@Code", Trim(TxtCode.Text))
            dtParams.Rows.Add("@Description", Trim(TxtDescription.Text))

            Dim objData As New clsDALRIVIOData
            Dim DescriptionKey As Integer = objData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_CostRevenue_Description", dtParams)

            ' This is reached only if InsertData does not throw, so a failed insert leaves the
            ' dialog open with its entries kept.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Cancel tells the caller that nothing was saved.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
