''' <summary>
''' Form whose close button shuts it and returns Cancel as its dialog result.
''' </summary>
Public Class FInfo
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Set before closing so a ShowDialog caller receives Cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
