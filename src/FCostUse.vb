Imports DevExpress.XtraEditors
''' <summary>
''' Asks for the supplier invoice reference of a cost line. The booking form reads
''' TxtInvoiceReference after OK and stores it against the line.
''' </summary>
Public Class FCostUse
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Trim(TxtInvoiceReference.Text) = "" Then
            XtraMessageBox.Show("Please enter an Invoice Reference!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
