' Lets the operator add one user to a group. Loading fetches the group list into the grid and
' clears its focus. Focusing a row copies that group's key and name into the text boxes. Saving
' parses the key back and inserts the user and group pair through a stored procedure before
' closing. UserKey is not set anywhere here, so it keeps its default of 1 unless changed before
' the form loads.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public Class FUserAddToGroup
    Public UserKey As Integer = 1

    Private Sub FUserAddToGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelectGroups()
        ' Binding the grid focuses its first row, which fills the group boxes; clearing the
        ' focus, selection, name and key keeps a group from being chosen before the operator picks one.
        GridView3.ClearSelection()
        GridView3.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        TxtGroupName.Text = ""
        TxtGroupKey.Text = ""
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Add User to Group
        Dim GroupKey As Integer
        ' The key box is the only link from the grid to saving and stays empty until a row is
        ' focused, so a failed parse means no group was picked.
        If Not Integer.TryParse(TxtGroupKey.Text, GroupKey) Then
            MessageBox.Show("Please select a group.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If


        ' Name and value rows handed to InsertData as the procedure's parameters.
        Dim LocalTable As New DataTable

        LocalTable.Columns.Add("Name", GetType(System.String))
        LocalTable.Columns.Add("Value", GetType(System.Object))

        ' add rows
        LocalTable.Rows.Add(New Object() {"@UserKey", Me.UserKey})
        LocalTable.Rows.Add(New Object() {"@GroupKey", GroupKey})

        ' send to database
        Dim MyConnectUsergroup As New clsDALRIVIOData()
        MyConnectUsergroup.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_UsersGroups", LocalTable)
        MessageBox.Show("User Successfully added to Group", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Me.Close()
    End Sub
    Private Sub SelectGroups()
        Try
            Dim DTUsers As DataTable

            Dim MyConnectUsers As New clsDALRIVIOData()
            ' The list procedure gets no parameters; on any error the message is shown and the
            ' grid stays unbound.
            DTUsers = MyConnectUsers.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_UserGroup_List", Nothing)

            gcUserGroups.DataSource = DTUsers
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub GridView3_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView3.FocusedRowChanged
        ' The column names must match those returned by the group list procedure.
        Dim GroupKey As Integer = CInt((TryCast(sender, GridView)).GetFocusedRowCellValue("GroupKey"))
        Dim GroupName As String = CStr((TryCast(sender, GridView)).GetFocusedRowCellValue("GroupName"))

        TxtGroupName.Text = GroupName
        TxtGroupKey.Text = CStr(GroupKey)
    End Sub
    Private Sub GridView3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView3.Click

        ' Only enables Save; the save handler still checks that a key was chosen.
        btnSave.Enabled = True
    End Sub
End Class
