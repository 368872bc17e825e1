Imports DevExpress.XtraGrid.Views.Grid

Public Class FUsers
    Dim AddingGroups As Boolean = False

    Private Sub frmDALRIVIOUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skin and header colour come from user settings, so every form that reads the same
        ' settings looks alike.
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        Cursor.Current = Cursors.WaitCursor

        ' The filter must be set before SelectUsers runs, because SelectUsers reads CmbFilter.Text
        ' to decide which users to load; this makes the first load show only active users.
        CmbFilter.Text = "ACTIVE (YES)"

        SelectUsers()
        SelectGroups()

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reloads both the user and the group lists without changing the filter, so the user list
    ''' still follows the current CmbFilter choice.
    ''' </summary>
    Private Sub btnRefreshLists_Click(sender As Object, e As EventArgs) Handles btnRefreshLists.Click

        Cursor.Current = Cursors.WaitCursor

        SelectUsers()
        SelectGroups()

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub BtnAddUser_Click(sender As Object, e As EventArgs) Handles BtnAddUser.Click


        '______________________________________
        'User Authorisation check
        Dim iMyId As Integer = My.Settings.MyUserID
        ' The check runs against the stored ID of the signed-in user at level 2, the same level
        ' used for editing users and changing their status.
        Dim clsUtility As New ClsDALRIVIOUtilities
        Dim ValidateUser As Boolean = clsUtility.AuthoriseUser(iMyId, 2) ' ADMIN (INT) ACCESS SECURITY LEVEL

        ' The edit form is created before the check, but it is only shown in the authorised
        ' branch.
        Dim EditForm As New FUser

        Select Case ValidateUser

            Case True

                ' Edit = False with every field enabled opens FUser as a blank form for a new
                ' user; the comment memo is cleared so it starts empty.
                EditForm.Edit = False
                EditForm.txtUserID.Enabled = True
                EditForm.txtFirstName.Enabled = True
                EditForm.txtSurName.Enabled = True
                EditForm.txtEmail.Enabled = True
                EditForm.txtMobile.Enabled = True
                EditForm.MemoComment.Enabled = True
                EditForm.btnSave.Enabled = True
                EditForm.MemoComment.Text = ""
                EditForm.ShowDialog()
                ' Runs after the modal dialog closes, so a user saved there appears in the grid
                ' straight away.
                SelectUsers()
                Exit Sub

            Case False
                MessageBox.Show("You must be a member of Administrators, Accounts Admins or Managers to ADD Users!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub


        End Select


    End Sub

    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick

    End Sub


    ''' <summary>
    ''' Both name columns are shown in upper case without changing the bound data, and coloured by
    ''' the row's EntryCurrent value: (164, 214, 81) when it is True, OrangeRed otherwise.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "FirstName" Then
            e.DisplayText = UCase(e.CellValue)
            ' EntryCurrent is read from the same row as the cell being drawn, so each row's colour
            ' follows its own flag.
            If GridView1.GetRowCellValue(e.RowHandle, "EntryCurrent") = True Then
                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)
            Else
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        End If
        If e.Column.FieldName = "Surname" Then
            e.DisplayText = UCase(e.CellValue)
            If GridView1.GetRowCellValue(e.RowHandle, "EntryCurrent") = True Then
                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)
            Else
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        End If
    End Sub

    ''' <summary>
    ''' An unauthorised user still gets the form, but with every field and Save disabled, so it
    ''' works as a read-only view of the focused row.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick


        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        Dim ValidateUser As Boolean = clsUtility.AuthoriseUser(iMyId, 2) ' ADMIN (INT) ACCESS SECURITY LEVEL

        Dim EditForm As New FUser

        Select Case ValidateUser


            Case True
                EditForm.Edit = True
                EditForm.txtUserID.Enabled = True
                EditForm.txtFirstName.Enabled = True
                EditForm.txtSurName.Enabled = True
                EditForm.txtEmail.Enabled = True
                EditForm.txtMobile.Enabled = True
                EditForm.MemoComment.Enabled = True
                EditForm.btnSave.Enabled = True
            Case False
                EditForm.Edit = False
                EditForm.txtUserID.Enabled = False
                EditForm.txtFirstName.Enabled = False
                EditForm.txtSurName.Enabled = False
                EditForm.txtEmail.Enabled = False
                EditForm.txtMobile.Enabled = False
                EditForm.MemoComment.Enabled = False
                EditForm.btnSave.Enabled = False
        End Select


        ' Each field is read from the focused row of the grid that raised the event, after the
        ' enabled state is set, so the form opens already filled.
        EditForm.txtUserID.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("UserKey")
        EditForm.txtFirstName.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("FirstName")
        EditForm.txtSurName.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("Surname")
        EditForm.txtEmail.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("Email")
        EditForm.txtMobile.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("Mobile")
        EditForm.MemoComment.EditValue = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("Comment")
        EditForm.ShowDialog()
        ' Reloads after the dialog closes so edits made in FUser show in the list.
        SelectUsers()
    End Sub

    Private Sub GridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        ' The focused row's key drives the lower lists, so the groups shown follow the focused
        ' row, not the multi-row selection.
        Dim iUserID As Integer = GridView1.GetFocusedRowCellValue("UserKey")
        SelectUsersGroups(iUserID)

        ' TxtUserId keeps the key that TsmRemoveUserFromGroup later reads, so it must be set here
        ' before that menu item is used.
        TxtUserId.Text = iUserID

    End Sub

    Private Sub GridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView1.MouseDown


        ' The form's context menu is swapped on each right-click: none over empty grid space, the
        ' user menu over anything else, so the menu that opens depends on the grid clicked last.
        If e.Button = MouseButtons.Right Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

            If info.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow Then

                Me.ContextMenuStrip = Nothing
            Else

                Me.ContextMenuStrip = CmUsers

            End If
        End If

    End Sub
    ''' <summary>
    ''' Creating groups uses level 0, a stricter check than the level 2 used for user changes.
    ''' </summary>
    Private Sub btnGroupAddNew_Click(sender As Object, e As EventArgs) Handles btnGroupAddNew.Click

        '______________________________________
        'User Authorisation check
        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        'ADMIN ONLY add/edit groups
        Dim ValidateUser As Boolean = clsUtility.AuthoriseUser(iMyId, 0)

        Select Case ValidateUser

            Case True

                Dim AddGroups As New FUsersGroupAdd
                AddGroups.ShowDialog()

            ' Exit Sub here also skips the group reload below, which only runs after the add
            ' dialog has closed.
            Case False

                MessageBox.Show("Only an Administrator can create groups!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

        End Select
        SelectGroups()

    End Sub

    ''' <summary>
    ''' Works like the user grid's right-click handler, but offers the group-membership menu, whose
    ''' remove item acts on GridView2's focused row.
    ''' </summary>
    Private Sub GridView2_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView2.MouseDown

        If e.Button = MouseButtons.Right Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

            If info.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow Then

                Me.ContextMenuStrip = Nothing
            Else

                Me.ContextMenuStrip = CmUserGroups

            End If
        End If

    End Sub

    ''' <summary>
    ''' Selecting a group shows its name in brackets in the label and loads its members into the
    ''' members grid.
    ''' </summary>
    Private Sub GridView3_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView3.RowClick
        Dim UserGroupKey As Integer = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("GroupKey")
        Dim UserGroupName As String = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("GroupName")
        lblGroupName.Text = "(" & UserGroupName & ")"
        SelectGroupMembers(UserGroupKey)
    End Sub

    ''' <summary>
    ''' Members are always drawn in the (164, 214, 81) colour; unlike the user grid, this view does
    ''' not look at EntryCurrent.
    ''' </summary>
    Private Sub GridView4_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView4.CustomDrawCell
        If e.Column.FieldName = "FirstName" Then
            e.DisplayText = UCase(e.CellValue)
            e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)
        End If
        If e.Column.FieldName = "Surname" Then
            e.DisplayText = UCase(e.CellValue)
            e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)
        End If

    End Sub





    Private Sub SelectUsers()
        Try

            Dim dtUserList As DataTable
            If CmbFilter.Text = "ALL" Then
                Dim clsDataClass As New clsDALRIVIOData
                dtUserList = clsDataClass.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_List_V2", Nothing)

            Else
                ' Any filter text other than the two ACTIVE options leaves bIsActive at its
                ' default False, so it loads the same users as "ACTIVE (NO)".
                Dim bIsActive As Boolean
                If CmbFilter.Text = "ACTIVE (NO)" Then
                    bIsActive = False
                End If
                If CmbFilter.Text = "ACTIVE (YES)" Then
                    bIsActive = True
                End If
                ' Parameters go to SelectData as a table of Name/Value rows, one row per stored
                ' procedure parameter; the same shape is used across this form.
                Dim dt As New DataTable()
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                ' CInt of a Boolean gives -1 for True and 0 for False, so Case 2 never matches and
                ' the @IsActive row is always added.
                Select Case CInt(bIsActive)
                    Case 2
                    Case Else
                        dt.Rows.Add("@IsActive", bIsActive)
                End Select

                Dim clsDataClass As New clsDALRIVIOData
                dtUserList = clsDataClass.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_List_V2", dt)
            End If

            gcUsers.DataSource = dtUserList


        Catch ex As Exception
            ' A failed load only shows the message, and the grid keeps its previous data.
            MessageBox.Show(ex.Message)

        End Try


    End Sub

    Private Sub SelectGroups()


        Try
            Dim clsDataClass As New clsDALRIVIOData
            Dim dtUserGroupList As DataTable
            ' No parameters are sent, so the list holds every group the procedure returns.
            dtUserGroupList = clsDataClass.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_UserGroup_List", Nothing)

            gcUserGroups.DataSource = dtUserGroupList

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Loads the members of one group by key for the members grid; it is called when a group row is
    ''' clicked.
    ''' </summary>
    Private Sub SelectGroupMembers(GroupKey As Integer)
        Try


            Dim dt As New DataTable()
            dt.Columns.Add("Name", GetType(System.String))
            dt.Columns.Add("Value", GetType(System.Object))
            dt.Rows.Add("@GroupKey", GroupKey)

            Dim clsDataClass As New clsDALRIVIOData
            Dim dtGroupMembers As DataTable = clsDataClass.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_GroupMembers", dt)

            ' An empty result clears the grid by setting the source to Nothing, so members of a
            ' group clicked earlier do not remain on screen.
            If dtGroupMembers.Rows.Count <> 0 Then
                gcGroupMembers.DataSource = dtGroupMembers
            Else
                gcGroupMembers.DataSource = Nothing
            End If


        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Loads the groups that the given user belongs to; it is called on selection change, after
    ''' adding to a group and after removing from one.
    ''' </summary>
    Private Sub SelectUsersGroups(UserKey As Integer)
        Try


            Dim dt As New DataTable()
            dt.Columns.Add("Name", GetType(System.String))
            dt.Columns.Add("Value", GetType(System.Object))

            dt.Rows.Add("@UserKey", UserKey)

            Dim clsDataClass As New clsDALRIVIOData
            Dim dtUserGroups As DataTable = clsDataClass.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_UsersGroups_List", dt)

            ' As with group members, an empty result clears gcMembersOf and does not leave it
            ' bound to an empty table.
            If dtUserGroups.Rows.Count <> 0 Then
                gcMembersOf.DataSource = dtUserGroups
            Else
                gcMembersOf.DataSource = Nothing
            End If


        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)

        End Try


    End Sub

    Private Sub TsmAddToGroup_Click(sender As Object, e As EventArgs) Handles TsmAddToGroup.Click

        ' The user key comes from the focused row, and the same key is used for the refresh after
        ' the dialog closes.
        Dim iUserKey As Integer = GridView1.GetFocusedRowCellValue("UserKey")
        Dim AddUserToGroup As New FUserAddToGroup
        AddUserToGroup.UserKey = iUserKey
        AddUserToGroup.ShowDialog()
        SelectUsersGroups(iUserKey)

    End Sub

    Private Sub TsmMakeInactive_Click(sender As Object, e As EventArgs) Handles TsmMakeInactive.Click
        '______________________________________
        'User Authorisation check
        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        ' Authorisation is checked once, before any row is touched, so a refusal changes nothing.
        If Not clsUtility.AuthoriseUser(iMyId, 2) Then ' ADMIN (INT) ACCESS SECURITY LEVEL
            MessageBox.Show("You are not authorised to make this change - please contact an Administrator, Account Admin or Manager!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim iCount As Integer = 0

        Try

            ' Every selected row is updated with its own call, so selecting several users makes
            ' one database update per user.
            Dim selectedRows() As Integer = GridView1.GetSelectedRows()
            For Each iSelectedRow As Integer In selectedRows

                ' Negative row handles, such as group rows, carry no user and are skipped.
                If iSelectedRow < 0 Then
                    Continue For
                End If

                'get the primary key value of the row at the given handle
                Dim iUserKey As Integer
                iUserKey = GridView1.GetRowCellValue(iSelectedRow, "UserKey")

                ' Keys below 7 are skipped and not counted. Example: selecting users with keys 5
                ' and 12 updates only 12, and the message reads "1 User/s Changed to Inactive".
                If iUserKey < 7 Then
                    Continue For
                Else
                    iCount += 1
                End If

                Dim dt As New DataTable()
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                dt.Rows.Add("@UserKey", iUserKey)
                dt.Rows.Add("@IsActive", False)

                Dim clsData As New clsDALRIVIOData
                ' The returned row count is not checked; iCount counts attempted updates, not
                ' confirmed ones.
                Dim RowsEffected As Integer = clsData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_UserStatus", dt)

            Next

            ' If an update throws partway through, the users already changed stay inactive, but
            ' this reload and the count message are skipped and only the exception text is shown.
            SelectUsers()

            MessageBox.Show(iCount & " User/s Changed to Inactive", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' The cursor is reset in Finally so it returns to normal whether or not an update
            ' fails.
            Cursor.Current = Cursors.Default

        End Try

    End Sub

    Private Sub TsmMakeActive_Click(sender As Object, e As EventArgs) Handles TsmMakeActive.Click
        '______________________________________
        'User Authorisation check
        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        If Not clsUtility.AuthoriseUser(iMyId, 2) Then ' ADMIN (INT) ACCESS SECURITY LEVEL
            MessageBox.Show("You are not authorised to make this change - please contact an Administrator, Account Admin or Manager!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim iCount As Integer = 0

        Try

            'Get the selected user/s - cycle through and update record

            Dim selectedRows() As Integer = GridView1.GetSelectedRows()
            For Each iSelectedRow As Integer In selectedRows


                If iSelectedRow < 0 Then
                    Continue For
                End If
                'get the primary key value of the row at the given handle
                Dim iUserKey As Integer
                ' A row that gives no usable UserKey causes a conversion error, which ends the
                ' loop with the earlier rows already updated.
                iUserKey = GridView1.GetRowCellValue(iSelectedRow, "UserKey")
                iCount += 1

                Dim dt As New DataTable()
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                dt.Rows.Add("@UserKey", iUserKey)
                dt.Rows.Add("@IsActive", True)

                Dim clsData As New clsDALRIVIOData
                Dim RowsEffected As Integer = clsData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_UserStatus", dt)

            Next

            SelectUsers()

            MessageBox.Show(iCount & " User/s Changed to Active", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as a double-click on the user grid, but reads from GridView1 directly instead
    ''' of the event sender, so it can be started from the context menu.
    ''' </summary>
    Private Sub TsmViewEditUser_Click(sender As Object, e As EventArgs) Handles TsmViewEditUser.Click

        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        Dim ValidateUser As Boolean = clsUtility.AuthoriseUser(iMyId, 2) ' ADMIN (INT) ACCESS SECURITY LEVEL

        Dim EditForm As New FUser

        Select Case ValidateUser


            Case True
                EditForm.Edit = True
                EditForm.txtUserID.Enabled = True
                EditForm.txtFirstName.Enabled = True
                EditForm.txtSurName.Enabled = True
                EditForm.txtEmail.Enabled = True
                EditForm.txtMobile.Enabled = True
                EditForm.MemoComment.Enabled = True
                EditForm.btnSave.Enabled = True
            Case False
                EditForm.Edit = False
                EditForm.txtUserID.Enabled = False
                EditForm.txtFirstName.Enabled = False
                EditForm.txtSurName.Enabled = False
                EditForm.txtEmail.Enabled = False
                EditForm.txtMobile.Enabled = False
                EditForm.MemoComment.Enabled = False
                EditForm.btnSave.Enabled = False
        End Select


        EditForm.txtUserID.EditValue = GridView1.GetFocusedRowCellValue("UserKey")
        EditForm.txtFirstName.EditValue = GridView1.GetFocusedRowCellValue("FirstName")
        EditForm.txtSurName.EditValue = GridView1.GetFocusedRowCellValue("Surname")
        EditForm.txtEmail.EditValue = GridView1.GetFocusedRowCellValue("Email")
        EditForm.txtMobile.EditValue = GridView1.GetFocusedRowCellValue("Mobile")
        EditForm.MemoComment.EditValue = GridView1.GetFocusedRowCellValue("Comment")

        ' The modal dialog blocks until closed, and the list is then reloaded to show any saved
        ' changes.
        EditForm.ShowDialog()

        SelectUsers()
    End Sub

    Private Sub TsmRemoveUserFromGroup_Click(sender As Object, e As EventArgs) Handles TsmRemoveUserFromGroup.Click
        ' The user key comes from TxtUserId, set in the selection handler, not from the grid; text
        ' that is not a whole number makes this implicit conversion throw.
        Dim iUserId As Integer = TxtUserId.Text
        Dim iGroupKey As Integer = GridView2.GetFocusedRowCellValue("GroupKey")

        ' The key-below-7 check runs before authorisation, so these users are refused even for an
        ' authorised caller.
        If iUserId < 7 Then

            MessageBox.Show("This Users details cannot be changed!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub

        End If
        '______________________________________
        'User Authorisation check
        Dim iMyId As Integer = My.Settings.MyUserID
        Dim clsUtility As New ClsDALRIVIOUtilities
        Dim ValidateUser As Boolean = clsUtility.AuthoriseUser(iMyId, 2) ' ADMIN (INT) ACCESS SECURITY LEVEL

        Select Case ValidateUser

            Case True

                'Make the group not current
                Dim dt As New DataTable()
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                dt.Rows.Add("@UserKey", iUserId)
                dt.Rows.Add("@UserGroupKey", iGroupKey)
                ' Membership is not deleted: the row for this user and group is updated with
                ' @Current = False.
                dt.Rows.Add("@Current", False)

                Dim clsData As New clsDALRIVIOData
                Dim iResultRows As Integer = clsData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_UsersGroups", dt)
                ' The message shows without checking iResultRows, so it appears even if no row was
                ' changed.
                MessageBox.Show("User Removed From Group!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


                ' Reloading with the same key refreshes the membership list so the removed group
                ' no longer shows.
                SelectUsersGroups(iUserId)

            Case False
                MessageBox.Show("You are not authorised to make this change - please contact an Administrator, Account Admin or Manager!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub


        End Select

    End Sub
End Class
