Imports DevExpress.XtraGrid.Views.Grid

' The Directory, Locations and Users screens, opened from FParent's side menu or as their
' callers open them, on entries, users and groups that the tests add through the screens.
Public Class DirectoryUsersTests

    ' A name part no earlier run has used; letters only (group names are masked to A-Z).
    Private Shared Function Unique() As String
        ' Each digit of the tick count becomes the letter that many places after A, so ticks
        ' ending 6370 end in GDHA; calls at different ticks give different names.
        Return New String(Date.Now.Ticks.ToString().Select(Function(c) ChrW(AscW("A"c) + AscW(c) - AscW("0"c))).ToArray())
    End Function

    ' Shows FParent and clicks a side-menu button; returns the screen it embeds.
    Private Shared Function Screen(Of T As Form)(parent As FParent, button As Control) As T
        ' Show and the click run as one action passed to Ui.Answering, so any window either step
        ' opens is handed to it.
        Ui.Answering(Sub()
                         parent.Show()
                         Ui.Pump()
                         CType(button, Button).PerformClick()
                         Ui.Pump()
                     End Sub)
        ' Single fails unless the click embedded exactly one form of type T in PanelControl2, so a
        ' wrong button or a second copy fails here.
        Return parent.PanelControl2.Controls.OfType(Of T)().Single()
    End Function

    ' An answer for Ui.Answering that fills in a dialog of type T.
    Private Shared Function Dialog(Of T As Form)(fill As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   ' Any other form, such as a message box, fails the test with its title and
                   ' text; Assert.Fail throws, so the cast below only runs on a T.
                   If TypeOf f IsNot T Then Assert.Fail(f.Text & ": " & Ui.MessageText(f))
                   fill(CType(f, T))
               End Sub
    End Function

    ' The answer that double-clicks a town in FTownLookUp.
    Private Shared Function PickTown(town As String) As Action(Of Form)
        Return Dialog(Of FTownLookUp)(Sub(lookup)
                                          ' RowOf gives -1 when no row holds the town, so a
                                          ' missing town leaves handle -1 focused before the
                                          ' double-click.
                                          lookup.GridView2.FocusedRowHandle = RowOf(lookup.GridView2, "name", town)
                                          Raise(lookup.gcTowns, "OnDoubleClick")
                                      End Sub)
    End Function

    ' What a mouse gesture on a grid raises (OnDoubleClick, OnClick, OnCellMouseClick).
    Private Shared Sub Raise(grid As Control, method As String, Optional e As EventArgs = Nothing)
        ' The handler is found by name among the non-public instance methods and invoked with one
        ' argument, which is EventArgs.Empty when e is Nothing.
        grid.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Sub ClickRow(grid As DevExpress.XtraGrid.GridControl, row As Integer)
        ' The row is focused before the click is raised, so the screen's handlers find it focused,
        ' as after a real click.
        CType(grid.MainView, GridView).FocusedRowHandle = row
        ' The arguments describe column 0 of the given row and a single left click at point 1,1.
        Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
    End Sub

    Private Shared Function RowOf(view As GridView, field As String, value As Object) As Integer
        ' The shared Equals compares boxed values by value, so a Boolean True cell matches True;
        ' the first matching row wins, and -1 means no row matched.
        Return Enumerable.Range(0, view.RowCount).Where(Function(i) Equals(view.GetRowCellValue(i, field), value)).DefaultIfEmpty(-1).First()
    End Function

    Private Shared Function Column(view As GridView, field As String) As List(Of Object)
        ' Values come in the view's row order and keep duplicates, which is why the tests call
        ' Distinct on them.
        Return Enumerable.Range(0, view.RowCount).Select(Function(i) view.GetRowCellValue(i, field)).ToList()
    End Function

    ' Calls a procedure of these screens as the program does; returns its RETURN value.
    Private Shared Function Procedure(name As String, ParamArray namesAndValues() As Object) As Integer
        ' Each call builds a fresh Name/Value table with one row per parameter.
        Dim parameters As New DataTable
        parameters.Columns.Add("Name", GetType(String))
        parameters.Columns.Add("Value", GetType(Object))
        ' namesAndValues alternates name and value, so "@FirstName", "TEST" make one row; an odd
        ' count makes i + 1 run past the end.
        For i = 0 To namesAndValues.Length - 1 Step 2
            parameters.Rows.Add(namesAndValues(i), namesAndValues(i + 1))
        Next
        ' The connection setting is read on every call, so after a test changes it, later calls go
        ' to the new server.
        Return New clsDALRIVIOData().InsertData(Global.BELTARA.My.Settings.LiveConnectionString, name, parameters)
    End Function

    Private Shared Function NewUser(surname As String) As Integer
        ' The returned key is the one the Users grid shows as UserKey, which is how tests find the
        ' new row.
        Return Procedure("DALRIVIO_Insert_User", "@FirstName", "TEST", "@SurName", surname)
    End Function

    ' A customer favourite in HULL.
    Private Shared Function NewEntry(name As String) As Integer
        ' DatabaseRulesTests maps country key 1 to GB, which is why the edit test expects UNITED
        ' KINGDOM; the favourite flag is set here, not through the screen.
        Return Procedure("DALRIVIO_Insert_Directory", "@Name", name, "@AccountNo", "ACC1", "@Town", "HULL", "@CountryKey", 1,
                         "@IsCustomer", True, "@IsCustomerFavorite", True)
    End Function

    <Test>
    Public Sub DirectoryAddsAnEntryAndListsByCountry()
        ' New entry (town lookup), the country filter, reset and save columns.
        Ui.SignIn()
        Dim parent As New FParent
        Dim directory = Screen(Of FDirectory)(parent, parent.btnDirectory)
        Dim name = "MAISON " & Unique()
        Dim seen As List(Of String) = Nothing
        ' The town lookup opens inside the entry dialog, so it gets its own nested Ui.Answering,
        ' and seen keeps the messages the save shows.
        Ui.Answering(Sub() directory.BtnNewEntry.PerformClick(),
            Dialog(Of FDirectoryEntry)(Sub(entry)
                                           entry.txtName.Text = name
                                           entry.LookUpCountry.EditValue = "FRANCE"
                                           entry.ceCustomer.Checked = True
                                           Ui.Answering(Sub() entry.BtnTownLookup.PerformClick(), PickTown("HULL"))
                                           seen = Ui.Answering(Sub() entry.btnSave.PerformClick(), DialogResult.OK)
                                       End Sub))
        CollectionAssert.Contains(seen, "Info: Entry Added Successfully")
        Dim row = RowOf(directory.GridView1, "Name", name)
        ' The county is never typed into the dialog, so it can only come from the picked town
        ' HULL.
        Assert.AreEqual("EAST RIDING OF YORKSHIRE", directory.GridView1.GetRowCellValue(row, "County"))
        Assert.AreEqual(True, directory.GridView1.GetRowCellValue(row, "IsCustomer"))

        directory.LookUpCountry.EditValue = "FRANCE"
        directory.btnRefreshList.PerformClick()
        ' Distinct of an empty column would not equal {"FRANCE"}, so at least one French entry,
        ' such as the one just added, must be listed.
        CollectionAssert.AreEqual({"FRANCE"}, Column(directory.GridView1, "Country").Distinct())
        ' The status label counts the rows left after the filter.
        Assert.AreEqual("Total Entries Showing: " & directory.GridView1.RowCount, directory.ToolStripStatusLabel1.Text)
        ' Reset and refresh bring back entries of every country, checked by an entry from the test
        ' data.
        directory.BtnResetToAll.PerformClick()
        directory.btnRefreshList.PerformClick()
        CollectionAssert.Contains(Column(directory.GridView1, "Name"), "NORTHWIND HAULAGE LIMITED")

        Dim layout = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "DALRIVIO", "Directorygridlayout.xml")
        ' The layout file is removed first, so finding it afterwards shows that the save wrote it.
        If IO.File.Exists(layout) Then IO.File.Delete(layout)
        CollectionAssert.AreEqual({"Info: Column Details Saved!"}, Ui.Answering(Sub() directory.btnSaveColumns.PerformClick(), DialogResult.OK))
        Assert.IsTrue(IO.File.Exists(layout))
        parent.Dispose()
    End Sub

    <Test>
    Public Sub DirectoryEditsAnEntryAndKeepsItsCustomerFavourite()
        ' Edit from the list (double-click); the favourite box is loaded, so saving keeps it.
        Ui.SignIn()
        Dim name = "FAVOURITE " & Unique()
        ' The entry is made through the stored procedure with the favourite flag set, so the
        ' screen edit below must keep a value the dialog never set.
        NewEntry(name)
        Dim parent As New FParent
        Dim directory = Screen(Of FDirectory)(parent, parent.btnDirectory)
        directory.btnRefreshList.PerformClick()
        directory.GridView1.FocusedRowHandle = RowOf(directory.GridView1, "Name", name)
        Dim seen As List(Of String) = Nothing
        Ui.Answering(Sub() Raise(directory.gcDirectory, "OnDoubleClick"),
            Dialog(Of FDirectoryEntry)(Sub(entry)
                                           ' The town, country and account number come from
                                           ' NewEntry, and ceCustomer is checked because the entry
                                           ' is a customer.
                                           Assert.AreEqual({name, "HULL", "UNITED KINGDOM", "ACC1", True}, {entry.txtName.Text, entry.txtTown.Text, entry.LookUpCountry.EditValue, entry.txtAccountNo.Text, entry.ceCustomer.Checked})
                                           ' With the customer box checked the account number is
                                           ' editable, the same rule the input test checks.
                                           Assert.IsFalse(entry.txtAccountNo.Properties.ReadOnly)
                                           entry.txtTelephone.Text = "01472 000000"
                                           seen = Ui.Answering(Sub() entry.btnSave.PerformClick(), DialogResult.OK)
                                       End Sub))
        CollectionAssert.AreEqual({"Info: Entry Details Updated Successfully"}, seen)
        Dim row = RowOf(directory.GridView1, "Name", name)
        Assert.AreEqual("01472 000000", directory.GridView1.GetRowCellValue(row, "Telephone"))
        ' The favourite flag survives the save because the dialog loaded it into its box.
        Assert.AreEqual(True, directory.GridView1.GetRowCellValue(row, "IsCustomerFavorite"))
        parent.Dispose()
    End Sub

    <Test>
    Public Sub DirectoryPickerHandsTheChosenEntryToItsCaller()
        ' The booking forms open FDirectory in mode 3 to pick an address.
        Ui.SignIn()
        Dim name = "PICKED " & Unique()
        Dim key = NewEntry(name)
        ' EditMode 3 makes FDirectory a picker; inside ShowDialog the answer below refreshes the
        ' list, focuses the new entry and double-clicks it.
        Dim picker As New FDirectory With {.EditMode = 3}
        Ui.Answering(Sub() picker.ShowDialog(),
            Dialog(Of FDirectory)(Sub(f)
                                      f.btnRefreshList.PerformClick()
                                      f.GridView1.FocusedRowHandle = RowOf(f.GridView1, "Name", name)
                                      Raise(f.gcDirectory, "OnDoubleClick")
                                  End Sub))
        Assert.AreEqual(DialogResult.OK, picker.DialogResult)
        ' The key that NewEntry returned equals SelectedDirectoryKey, so the procedure's RETURN
        ' value is the new entry's key.
        Assert.AreEqual({key, name, "HULL", "UNITED KINGDOM"}, {picker.SelectedDirectoryKey, picker.SelectedDirectoryName, picker.SelectedDirectoryTown, picker.SelectedDirectoryCountry})
        picker.Dispose()
    End Sub

    <Test>
    Public Sub DirectoryEntryChecksItsInputAndStaysOpenWhenTheSaveFails()
        ' The name is required; the customer, supplier and carrier boxes unlock their fields; the
        ' postcode lookup only tells of the paid service; a failed save keeps the form open.
        Ui.SignIn()
        ' EditMode 1 opens an empty entry.
        Dim entry As New FDirectoryEntry With {.EditMode = 1}
        Dim seen As New List(Of String)
        Ui.Answering(Sub() entry.ShowDialog(),
            Dialog(Of FDirectoryEntry)(Sub(f)
                                           ' Saving with no name only shows a message, and the
                                           ' steps below go on in the same dialog.
                                           seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                           seen.AddRange(Ui.Answering(Sub() f.BtnPostCode.PerformClick(), DialogResult.OK))
                                           ' Before any box is checked, the account, supplier and
                                           ' haulier fields are read-only; And on Booleans
                                           ' requires all three to be read-only.
                                           Assert.IsTrue(f.txtAccountNo.Properties.ReadOnly And f.txtSupplierNotes.Properties.ReadOnly And f.txtHaulierNotes.Properties.ReadOnly)
                                           f.ceCustomer.Checked = True
                                           f.ceSupplier.Checked = True
                                           f.ceRoadCarrier.Checked = True
                                           Assert.IsFalse(f.txtAccountNo.Properties.ReadOnly Or f.txtCustomerNotes.Properties.ReadOnly Or f.txtSupplierNotes.Properties.ReadOnly Or f.txtHaulierNotes.Properties.ReadOnly)
                                           f.ceIsCustomerFavorite.Checked = True
                                           ' Unchecking Customer clears the favourite box and
                                           ' locks the account number again.
                                           f.ceCustomer.Checked = False
                                           Assert.IsFalse(f.ceIsCustomerFavorite.Checked)
                                           Assert.IsTrue(f.txtAccountNo.Properties.ReadOnly)
                                           f.txtName.Text = "UNSAVED"
                                           ' Port 1 with a two-second timeout makes the next save
                                           ' fail quickly with a SqlException.
                                           Global.BELTARA.My.Settings.LiveConnectionString = "Data Source=127.0.0.1,1;Connect Timeout=2"
                                           seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                           ' The failed save leaves the dialog shown, so Cancel
                                           ' can still close it.
                                           Assert.IsTrue(f.Visible)
                                           f.btnCancel.PerformClick()
                                       End Sub))
        ' These messages have an empty caption, so they start with ": ".
        Assert.AreEqual(": Please enter a name!", seen(0))
        Assert.AreEqual(": This is a third party service and you will need to purchase credits from the provider", seen(1))
        StringAssert.Contains("SqlException", seen(2))
        ' There are exactly three messages, so checking and unchecking the boxes showed none.
        Assert.AreEqual(3, seen.Count)
        ' The dialog was closed by Cancel after a failed save, so its result is not OK.
        Assert.AreNotEqual(DialogResult.OK, entry.DialogResult)
        entry.Dispose()
    End Sub

    <Test>
    Public Sub LocationsListCountriesAndTowns()
        ' The town lookup picker is used in DirectoryAddsAnEntryAndListsByCountry.
        Ui.SignIn()
        Dim parent As New FParent
        Dim locations = Screen(Of FLocations)(parent, parent.btnLocations)
        locations.btnRefreshLists.PerformClick()
        ' The country grid gives the currency, and the town grid below gives a town's county.
        Assert.AreEqual("EURO", locations.GridView1.GetRowCellValue(RowOf(locations.GridView1, "CountryName", "FRANCE"), "CurrencyName"))
        Assert.AreEqual("EAST AYRSHIRE", locations.GridView2.GetRowCellValue(RowOf(locations.GridView2, "name", "KILMARNOCK"), "county"))
        parent.Dispose()
    End Sub

    <Test>
    Public Sub UsersScreenFiltersUsersAndShowsGroupsAndMembers()
        ' The active filter, "Member of" for the focused user and a clicked group's members.
        Ui.SignIn()
        ' An inactive user is made first, so the ACTIVE (NO) filter has at least one row.
        Procedure("DALRIVIO_Update_UserStatus", "@UserKey", NewUser("INACTIVE " & Unique()), "@IsActive", False)
        Dim parent As New FParent
        Dim users = Screen(Of FUsers)(parent, parent.btnUsers)
        ' Before any filter change the grid shows active users only.
        CollectionAssert.AreEqual({True}, Column(users.GridView1, "EntryCurrent").Distinct())
        users.CmbFilter.Text = "ACTIVE (NO)"
        users.btnRefreshLists.PerformClick()
        CollectionAssert.AreEqual({False}, Column(users.GridView1, "EntryCurrent").Distinct())
        users.CmbFilter.Text = "ALL"
        users.btnRefreshLists.PerformClick()
        ' ALL must show both active and inactive users.
        CollectionAssert.AreEquivalent({True, False}, Column(users.GridView1, "EntryCurrent").Distinct())

        ' Focusing a user fills GridView2 with the groups that user belongs to.
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "Email", "test.transport@tests.example")
        CollectionAssert.AreEqual({"TRANSPORT"}, Column(users.GridView2, "GroupMember"))
        ' Clicking a group row puts its name in the label and lists its members in GridView4.
        ClickRow(users.gcUserGroups, RowOf(users.GridView3, "GroupName", "ADMINISTRATORS"))
        Assert.AreEqual("(ADMINISTRATORS)", users.lblGroupName.Text)
        CollectionAssert.Contains(Column(users.GridView4, "Email"), "test.admin@tests.example")
        parent.Dispose()
    End Sub

    <Test>
    Public Sub UsersScreenAddsAUserAndEditsIt()
        ' As an administrator.
        Ui.SignIn()
        Dim parent As New FParent
        Dim users = Screen(Of FUsers)(parent, parent.btnUsers)
        Dim surname = "ADDED " & Unique()
        Dim seen As New List(Of String)
        Ui.Answering(Sub() users.BtnAddUser.PerformClick(),
            Dialog(Of FUser)(Sub(f)
                                 f.txtFirstName.Text = "NEW"
                                 f.txtSurName.Text = surname
                                 f.txtEmail.Text = "new.user@tests.example"
                                 seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                             End Sub))
        ' The surname is unique through Unique, and the new user is looked up once the dialog has
        ' closed.
        Dim row = RowOf(users.GridView1, "Surname", surname)
        Assert.AreEqual("new.user@tests.example", users.GridView1.GetRowCellValue(row, "Email"))
        users.GridView1.FocusedRowHandle = row
        Ui.Answering(Sub() Raise(users.gcUsers, "OnDoubleClick"),
            Dialog(Of FUser)(Sub(f)
                                 ' Opened from the list, the dialog is in edit mode with Save
                                 ' enabled.
                                 Assert.AreEqual({"NEW", surname, True, True}, {f.txtFirstName.Text, f.txtSurName.Text, f.Edit, f.btnSave.Enabled})
                                 f.txtMobile.Text = "07700 900000"
                                 seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                             End Sub))
        ' Messages from both dialogs appear in order: the add, then the update.
        CollectionAssert.AreEqual({"Info: User Added Successfully", "Info: User Details Updated Successfully"}, seen)
        Assert.AreEqual("07700 900000", users.GridView1.GetRowCellValue(RowOf(users.GridView1, "Surname", surname), "Mobile"))
        parent.Dispose()
    End Sub

    <Test>
    Public Sub AdministratorAddsAGroupAndChangesItsMembers()
        ' Add a group, add a user to it, remove the user again.
        Ui.SignIn()
        Dim group = "GROUP" & Unique()
        ' The member's surname carries the group name, so the member list can be checked against
        ' it.
        Dim userKey = NewUser("MEMBER " & group)
        Dim parent As New FParent
        Dim users = Screen(Of FUsers)(parent, parent.btnUsers)
        Dim seen As New List(Of String)
        Ui.Answering(Sub() users.btnGroupAddNew.PerformClick(),
            Dialog(Of FUsersGroupAdd)(Sub(f)
                                          f.TxtGroupName.Text = group
                                          seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                          f.btnCancel.PerformClick()
                                      End Sub))
        ' The new group is listed in GridView3 once the dialog closes.
        CollectionAssert.Contains(Column(users.GridView3, "GroupName"), group)

        ' The refresh makes the user added through the procedure appear before it is focused.
        users.btnRefreshLists.PerformClick()
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "UserKey", userKey)
        Ui.Answering(Sub() users.TsmAddToGroup.PerformClick(),
            Dialog(Of FUserAddToGroup)(Sub(f)
                                           ' A click on the grid with no group picked adds the user to none.
                                           Raise(f.gcUserGroups, "OnClick")
                                           seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                           ' Picking the group row and saving adds the focused
                                           ' user to that group.
                                           f.GridView3.FocusedRowHandle = RowOf(f.GridView3, "GroupName", group)
                                           seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                       End Sub))
        ' GridView2 holds only the new group, since it is the user's only membership.
        CollectionAssert.AreEqual({group}, Column(users.GridView2, "GroupMember"))
        ClickRow(users.gcUserGroups, RowOf(users.GridView3, "GroupName", group))
        CollectionAssert.AreEqual({"MEMBER " & group}, Column(users.GridView4, "Surname"))

        ' With the user and the group still selected, removing the user empties GridView2.
        seen.AddRange(Ui.Answering(Sub() users.TsmRemoveUserFromGroup.PerformClick(), DialogResult.OK))
        Assert.AreEqual(0, users.GridView2.RowCount)
        ' The messages come in the order of the group save, the two member saves and the removal.
        CollectionAssert.AreEqual({"Info: Group Added Successfully", "Info: Please select a group.", "Info: User Successfully added to Group", "Info: User Removed From Group!"}, seen)
        parent.Dispose()
    End Sub

    <Test>
    Public Sub UsersAreMadeInactiveAndActiveAgain()
        ' The support user (key 2) among the selection is left as it is.
        Ui.SignIn()
        Dim surname = "STATUS " & Unique()
        ' Two users share one surname, so DoesNotContain passes only when both rows leave the
        ' list.
        Dim keys = {NewUser(surname), NewUser(surname)}
        Dim parent As New FParent
        Dim users = Screen(Of FUsers)(parent, parent.btnUsers)
        ' The support user is focused, and the two new rows are selected as well.
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "UserKey", 2)
        For Each key In keys
            ' gcUsers and GridView1 share row indexes, so the index that RowOf finds selects the
            ' same user.
            users.gcUsers.Rows(RowOf(users.GridView1, "UserKey", key)).Selected = True
        Next
        Dim seen = Ui.Answering(Sub() users.TsmMakeInactive.PerformClick(), DialogResult.OK)
        ' The two users leave the active list, while key 2 stays.
        CollectionAssert.DoesNotContain(Column(users.GridView1, "Surname"), surname)
        CollectionAssert.Contains(Column(users.GridView1, "UserKey"), 2)

        users.CmbFilter.Text = "ACTIVE (NO)"
        users.btnRefreshLists.PerformClick()
        ' The selection is cleared, so only the two users are selected in the inactive list.
        users.gcUsers.ClearSelection()
        For Each key In keys
            users.gcUsers.Rows(RowOf(users.GridView1, "UserKey", key)).Selected = True
        Next
        seen.AddRange(Ui.Answering(Sub() users.TsmMakeActive.PerformClick(), DialogResult.OK))
        ' Each message counts 2, so key 2 was not counted when users were made inactive.
        CollectionAssert.AreEqual({"Info: 2 User/s Changed to Inactive", "Info: 2 User/s Changed to Active"}, seen)
        ' Once made active again, the users leave the inactive list.
        CollectionAssert.DoesNotContain(Column(users.GridView1, "Surname"), surname)
        parent.Dispose()
    End Sub

    ' FUsers shown on its own, as FParent shows it, for the signed-in user.
    Private Shared Function UsersScreen(email As String) As FUsers
        ' Signing in with the given email makes that user's groups decide the rights the screen
        ' applies.
        Ui.SignIn(email)
        Dim users As New FUsers
        users.Show()
        ' Pumping lets the screen finish loading before the test reads its grids.
        Ui.Pump()
        Return users
    End Function

    Private Shared Sub Focus(users As FUsers, email As String, group As String)
        ' The user is focused first because that fills GridView2, and only then can the group row
        ' be found there.
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "Email", email)
        users.GridView2.FocusedRowHandle = RowOf(users.GridView2, "GroupMember", group)
    End Sub

    <Test>
    Public Sub UsersScreenGivesEachUserTheRightsOfTheirGroups()
        ' Transport (AuthoriseUser level 2) may add and edit users but not groups; a driver may
        ' only view users and may not take anyone out of a group.
        Dim users = UsersScreen("test.transport@tests.example")
        Dim editable As New List(Of Boolean)
        ' The answer records whether the user dialog allows saving and editing the surname, then
        ' closes it without saving.
        Dim openUser = Dialog(Of FUser)(Sub(f)
                                            editable.Add(f.btnSave.Enabled And f.txtSurName.Enabled)
                                            f.Close()
                                        End Sub)
        ' Transport may add a user, so the dialog opens with no message and is editable.
        Dim seen = Ui.Answering(Sub() users.BtnAddUser.PerformClick(), openUser)
        seen.AddRange(Ui.Answering(Sub() users.TsmViewEditUser.PerformClick(), openUser))
        ' Only an administrator may create groups, so transport gets a message instead of a
        ' dialog.
        seen.AddRange(Ui.Answering(Sub() users.btnGroupAddNew.PerformClick(), DialogResult.OK))
        users.Dispose()

        users = UsersScreen("test.driver@tests.example")
        ' The driver gets a refusal message instead of the add dialog.
        seen.AddRange(Ui.Answering(Sub() users.BtnAddUser.PerformClick(), DialogResult.OK))
        Focus(users, "test.driver@tests.example", "DRIVERS")
        ' The removal is refused, so the driver stays in DRIVERS.
        seen.AddRange(Ui.Answering(Sub() users.TsmRemoveUserFromGroup.PerformClick(), DialogResult.OK))
        CollectionAssert.AreEqual({"DRIVERS"}, Column(users.GridView2, "GroupMember"))
        ' The driver may open a user but only to read it.
        seen.AddRange(Ui.Answering(Sub() users.TsmViewEditUser.PerformClick(), openUser))
        ' Transport's add and edit dialogs are editable, while the driver's view is not.
        CollectionAssert.AreEqual({True, True, False}, editable)
        CollectionAssert.AreEqual({"Info: Only an Administrator can create groups!",
                                   "Info: You must be a member of Administrators, Accounts Admins or Managers to ADD Users!",
                                   "Info: You are not authorised to make this change - please contact an Administrator, Account Admin or Manager!"}, seen)
        users.Dispose()
    End Sub

    <Test>
    Public Sub SystemUsersKeepTheirGroupsAndStatus()
        ' Keys below 7 are refused by "Remove User From Group" and skipped by "Make Inactive".
        Dim users = UsersScreen("test.admin@tests.example")
        ' This focuses the support user's ADMINISTRATORS membership, which the removal must
        ' refuse.
        Focus(users, "support@vendor.example", "ADMINISTRATORS")
        Dim seen = Ui.Answering(Sub() users.TsmRemoveUserFromGroup.PerformClick(), DialogResult.OK)
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "UserKey", 2)
        ' Only key 2 is focused, and Make Inactive skips it, so the count is 0.
        seen.AddRange(Ui.Answering(Sub() users.TsmMakeInactive.PerformClick(), DialogResult.OK))
        CollectionAssert.AreEqual({"Stop: This Users details cannot be changed!", "Info: 0 User/s Changed to Inactive"}, seen)
        users.GridView1.FocusedRowHandle = RowOf(users.GridView1, "UserKey", 2)
        ' The support user still belongs to ADMINISTRATORS after both attempts.
        CollectionAssert.AreEqual({"ADMINISTRATORS"}, Column(users.GridView2, "GroupMember"))
        users.Dispose()
    End Sub

    <Test>
    Public Sub UserAndGroupDialogsRequireNames()
        Dim users = UsersScreen("test.admin@tests.example")
        Dim seen As New List(Of String)
        Ui.Answering(Sub() users.BtnAddUser.PerformClick(),
            Dialog(Of FUser)(Sub(f)
                                 ' With both names empty, the first name is asked for first.
                                 seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                 f.txtFirstName.Text = "ONLY"
                                 ' Once a first name is given, the surname is asked for next.
                                 seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                 f.Close()
                             End Sub))
        Ui.Answering(Sub() users.btnGroupAddNew.PerformClick(),
            Dialog(Of FUsersGroupAdd)(Sub(f)
                                          ' The group dialog also refuses to save without a name.
                                          seen.AddRange(Ui.Answering(Sub() f.btnSave.PerformClick(), DialogResult.OK))
                                          f.Close()
                                      End Sub))
        CollectionAssert.AreEqual({": Please Enter a FirstName", ": Please Enter a SurName", "Info: Please Enter a Group Name"}, seen)
        ' No user with the first name ONLY was saved by either attempt.
        CollectionAssert.DoesNotContain(Column(users.GridView1, "FirstName"), "ONLY")
        users.Dispose()
    End Sub

End Class
