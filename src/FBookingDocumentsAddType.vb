' Adds a document type: Save sends the typed description as the @Description parameter to the
' DALRIVIO_Insert_DocumentType procedure on the live connection, then returns OK to the caller,
' while Close returns Cancel without writing anything.
Imports DevExpress.XtraEditors
Public Class FBookingDocumentsAddType
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim dtParams As New DataTable()
        Dim result As Integer = 0

        dtParams.Columns.Add("Name", GetType(String))
        dtParams.Columns.Add("Value", GetType(Object))

        dtParams.Rows.Add("@Description", TxtDocumentType.EditValue)

        Dim objData As New clsDALRIVIOData

        result = objData.InsertData(My.Settings.LiveConnectionString, _
                                            "DALRIVIO_Insert_DocumentType", _
                                           dtParams)

        ' Only reached if InsertData does not throw.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
