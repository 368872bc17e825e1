''' <summary>
''' Form that saves a user's name, email, mobile and comment through a stored procedure, inserting
''' or updating depending on Edit. Save checks both name fields, builds a Name/Value parameter table
''' from the editors and passes it with the live connection string to clsDALRIVIOData.
''' </summary>
Public Class FUser
    Public Admin As Boolean = False
    ''' <summary>
    ''' When True, Save updates the record keyed by txtUserID instead of inserting; it must be set
    ''' before Save runs.
    ''' </summary>
    Public Edit As Boolean = False
    Private Sub FUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Both name checks run before any database call, so a blank name saves nothing and keeps
        ' the form open.
        If txtFirstName.EditValue = "" Then
            MessageBox.Show("Please Enter a FirstName")
            Exit Sub
        End If
        If txtSurName.EditValue = "" Then
            MessageBox.Show("Please Enter a SurName")
            Exit Sub
        End If
        Dim SQLString As String = ""

        Try
            If Edit = False Then
                ' Each row pairs a stored-procedure parameter name with its editor value, typed
                ' Object so values pass unchanged.
                Dim ArrayList As New DataTable
                ArrayList.Columns.Add("Name", GetType(String))
                ArrayList.Columns.Add("Value", GetType(Object))
                ArrayList.Rows.Add("@FirstName", txtFirstName.EditValue)
                ArrayList.Rows.Add("@SurName", txtSurName.EditValue)
                ArrayList.Rows.Add("@Email", txtEmail.EditValue)
                ArrayList.Rows.Add("@Mobile", txtMobile.EditValue)
                ArrayList.Rows.Add("@Comment", MemoComment.EditValue)

                Dim obj As New clsDALRIVIOData
                obj.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_User", ArrayList)
                MessageBox.Show("User Added Successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim ArrayList As New DataTable
                ArrayList.Columns.Add("Name", GetType(String))
                ArrayList.Columns.Add("Value", GetType(Object))
                ' Only the update sends @UserKey, which identifies the row to change.
                ArrayList.Rows.Add("@UserKey", txtUserID.EditValue)
                ArrayList.Rows.Add("@FirstName", txtFirstName.EditValue)
                ArrayList.Rows.Add("@SurName", txtSurName.EditValue)
                ArrayList.Rows.Add("@Email", txtEmail.EditValue)
                ArrayList.Rows.Add("@Mobile", txtMobile.EditValue)
                ArrayList.Rows.Add("@Comment", MemoComment.EditValue)

                Dim obj As New clsDALRIVIOData
                obj.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_User", ArrayList)
                MessageBox.Show("User Details Updated Successfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Reached only if the database call did not throw, so a failed save keeps the entries
            ' open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

End Class
