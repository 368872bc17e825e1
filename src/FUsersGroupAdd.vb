''' <summary>
''' Saves a new user group by sending a non-empty name as the only parameter of a stored procedure
''' on the live connection.
''' </summary>
Public Class FUsersGroupAdd
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only an empty string is rejected, so a name made of spaces passes.
        If TxtGroupName.Text = "" Then
            MessageBox.Show("Please Enter a Group Name", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            ' The row's "@GroupName" name has to match the stored procedure's parameter.
            params.Rows.Add("@GroupName", TxtGroupName.EditValue)

            Dim DB As New clsDALRIVIOData
            DB.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_UserGroup", params)

            MessageBox.Show("Group Added Successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
