' The sign-in window (FLogin), the main window (FParent) with its side menu and notifications, and
' what the dashboard opens (FLoads, FUpdate), driven as a user drives them. Everything but the login
' itself begins behind the login (Ui.SignIn), in FParent as FLogin opens it.
Imports System.IO

''' <summary>
''' Tests share TestBooking and TestItem for the whole run, so every load AddLoad makes sits on one
''' booking item and stays in the database. Tests that count loads therefore compare with counts
''' read before adding, or pick days other tests do not use, such as 30 or 31 days ahead. Each test
''' that calls OpenParent disposes the main window at its end.
''' </summary>
Public Class ShellTests

    ' A customer's booking with one item, made once a run through the program's procedures; the
    ' tests add its loads.
    Private Shared TestBooking, TestItem As Integer

    Private Shared Function Parameters(ParamArray pairs() As Object) As DataTable
        Dim table As New DataTable
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Value", GetType(Object))
        ' Step 2 keeps i on the names at 0, 2, 4, and so on, with each value read at i + 1.
        For i = 0 To pairs.Length - 1 Step 2
            table.Rows.Add(pairs(i), pairs(i + 1))
        Next
        Return table
    End Function

    ''' <summary>
    ''' Runs the named insert procedure on the live connection string. It returns InsertData's
    ''' Integer, which AddLoad and the tests use as the new row's key.
    ''' </summary>
    Private Shared Function Insert(procedure As String, ParamArray pairs() As Object) As Integer
        Return New clsDALRIVIOData().InsertData(Global.BELTARA.My.Settings.LiveConnectionString, procedure, Parameters(pairs))
    End Function

    ' A load to deliver on the day, put at the status (1 on no trip, 2 on a trip, 4 delivered).
    Private Shared Function AddLoad(day As Date, status As Integer) As Integer
        ' A zero item key means nothing has been made yet in this run. The first AddLoad in any
        ' test makes the customer, the booking and the item, and later calls reuse them.
        If TestItem = 0 Then
            ' The inner Insert runs first. It adds the customer's directory entry, and its
            ' returned key becomes @CustomerKey of the booking.
            TestBooking = Insert("DALRIVIO_Insert_Booking", "@CustomerKey", Insert("DALRIVIO_Insert_Directory", "@Name", "SHELL TESTS CUSTOMER", "@IsCustomer", True), "@CustomerReference", "SHELL TESTS")
            TestItem = Insert("DALRIVIO_Insert_BookingItem", "@BookingKey", TestBooking, "@Quantity", 1, "@PackageDescription", "PALLET")
        End If
        ' The load is inserted without a status argument, so the requested status is applied by a
        ' separate update right after.
        Dim key = Insert("DALRIVIO_Insert_Load", "@BookingItemKey", TestItem, "@DeliverName", "SHELL TESTS", "@DeliverDate", day)
        SetStatus(key, status)
        Return key
    End Function

    ''' <summary>
    ''' Sets a load's status through the program's own update procedure. The tests use this both to
    ''' place new loads and to move existing ones, for example to 4 so that a day counts as all
    ''' delivered.
    ''' </summary>
    Private Shared Sub SetStatus(load As Integer, status As Integer)
        Call New clsDALRIVIOData().UpdateData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", Parameters("@LoadKey", load, "@StatusKey", status))
    End Sub

    ''' <summary>
    ''' Reads the LoadStatus column of the first row the select returns for the key. When no row
    ''' comes back, Rows(0) throws instead of returning a status.
    ''' </summary>
    Private Shared Function LoadStatus(load As Integer) As Integer
        Return CInt(New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", Parameters("@LoadKey", load)).Rows(0)("LoadStatus"))
    End Function

    ' Signs in and opens the main window as FLogin does after a successful login.
    Private Shared Function OpenParent() As FParent
        Ui.SignIn()
        Dim parent As New FParent
        ' The logo is set here as FLogin sets it after a login. The menu test compares the logo
        ' restored on expansion with the size of logo.png.
        parent.PbCompanyLogo.Image = New ClsDALRIVIOUtilities().GetCompanyImage()
        ' Showing the window and pumping are passed as one action, so any dialog raised while the
        ' window first loads is met inside Ui.Answering.
        Ui.Answering(Sub()
                         parent.Show()
                         Ui.Pump()
                     End Sub)
        Return parent
    End Function

    ''' <summary>
    ''' Finds the screen of type T among the forms hosted in PanelControl2. Single throws when there
    ''' is none or more than one, so a click that leaves zero or two screens of that type fails
    ''' here.
    ''' </summary>
    Private Shared Function Screen(Of T As Form)(parent As FParent) As T
        Return parent.PanelControl2.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Find with True searches nested containers as well. Single requires exactly one control with
    ''' the name. The dashboard tests parse the returned text as a count.
    ''' </summary>
    Private Shared Function Label(form As Form, name As String) As String
        Return form.Controls.Find(name, True).Single().Text
    End Function

    ' Raises a protected event method of a control (a click on a label, a grid cell).
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' Looks the method up by name and by the runtime type of the event arguments, among both
        ' public and non-public instance methods. For example, a DataGridViewCellMouseEventArgs
        ' selects OnCellMouseClick(DataGridViewCellMouseEventArgs). If no method matches, the
        ' lookup yields Nothing and the Invoke below throws.
        Dim m = control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType()}, Nothing)
        m.Invoke(control, {e})
    End Sub

    ' Opens FLoads from the dashboard for the day; inside acts on it while it is open (posted to its
    ' message loop, so that the answering timer, which Mono does not re-enter, answers the dialogs
    ' inside opens).
    Private Shared Function ViewUndelivered(parent As FParent, day As Date, inside As Action(Of FLoads), ParamArray answers() As Object) As List(Of String)
        ' The dashboard is the screen the main window hosts when it opens, so it can be fetched
        ' without a menu click.
        Dim dashboard = Screen(Of FDashboard)(parent)
        ' The date must be set before the click. With no date the dashboard shows "Please select a
        ' Date for Viewing!" and FLoads never opens, as the undelivered-loads test checks.
        dashboard.DeDeliverDate.EditValue = day
        ' The first answer receives the form that opens. BeginInvoke queues inside to run on that
        ' form's loop. The Finally clicks Close even when inside throws, so the dialog never stays
        ' open and blocks the test.
        Dim all As New List(Of Object) From {New Action(Of Form)(Sub(f) f.BeginInvoke(Sub()
                                                                                         Try
                                                                                             inside(DirectCast(f, FLoads))
                                                                                         Finally
                                                                                             DirectCast(f, FLoads).BtnClose.PerformClick()
                                                                                         End Try
                                                                                     End Sub))}
        ' The caller's answers, such as DialogResult.OK for each confirmation inside raises,
        ' follow the form handler in the order given.
        all.AddRange(answers)
        ' The dialog texts gathered during the click are handed back unchanged for the tests to
        ' compare.
        Return Ui.Answering(Sub() dashboard.BtnViewUndeliveredLoads.PerformClick(), all.ToArray())
    End Function

    ''' <summary>
    ''' Reads one LoadKey per grid row, in row order. An empty grid gives an empty list, which the
    ''' second pass of the marking test expects.
    ''' </summary>
    Private Shared Function ListedLoads(form As FLoads) As List(Of Integer)
        Return Enumerable.Range(0, form.GridView1.RowCount).Select(Function(r) CInt(form.GridView1.GetRowCellValue(r, "LoadKey"))).ToList()
    End Function

    ''' <summary>
    ''' Runs two cases. A remembered address fills both boxes and ticks Remember Me, while an empty
    ''' one leaves both boxes empty and the box unticked.
    ''' </summary>
    <Test>
    Public Sub LoginFillsTheRememberedEmailAndPassword()
        UseStandIns()
        For Each remembered In {"jo.bloggs@haulier.example", ""}
            Global.BELTARA.My.Settings.MyEmailAddress = remembered
            ' The password is remembered only alongside an address, matching what the assertions
            ' expect for each case.
            Global.BELTARA.My.Settings.MyPassword = If(remembered = "", "", "secret")
            Using login As New FLogin
                login.Show()
                Assert.AreEqual(remembered, login.TxtUserEmail.Text)
                Assert.AreEqual(If(remembered = "", "", "secret"), login.TxtUserPassword.Text)
                Assert.AreEqual(remembered <> "", login.CeRememberMe.Checked)
            End Using
        Next
    End Sub

    ' The licence stand-in refuses every sign-in. Application.Exit closes and disposes every open
    ' form, so the login window being disposed after the 4th refusal is the program ending. Under Mono
    ' it also posts a quit message that would end the next message loop: a pump takes it.
    <Test>
    Public Sub LoginAsksForBothFieldsShowsTheLicenceRefusalAndEndsAtTheFourth()
        UseStandIns()
        ' An empty remembered address makes the form open with empty fields, so the first click
        ' gets the prompt for both fields.
        Global.BELTARA.My.Settings.MyEmailAddress = ""
        Dim login As New FLogin
        Dim openAfterThree = False
        Dim seen = Ui.Answering(Sub()
                                    login.Show()
                                    login.BtnLogin.PerformClick()
                                    login.TxtUserEmail.Text = "jo.bloggs@haulier.example"
                                    login.TxtUserPassword.Text = "secret"
                                    For i = 1 To 3
                                        login.BtnLogin.PerformClick()
                                    Next
                                    ' Visibility is captured after three refusals and before the
                                    ' fourth click, which is the one that should end the program.
                                    openAfterThree = login.Visible
                                    login.BtnLogin.PerformClick()
                                End Sub)
        Ui.Pump()
        StringAssert.EndsWith(": Please enter a valid Email Address and Password", seen(0))
        ' Five messages: one prompt for the empty fields, then one refusal for each of the four
        ' sign-ins, and each refusal names the typed address.
        Assert.AreEqual(5, seen.Count, String.Join("; ", seen))
        Assert.IsTrue(seen.Skip(1).All(Function(s) s.Contains("jo.bloggs@haulier.example")), String.Join("; ", seen))
        Assert.IsTrue(openAfterThree)
        Assert.IsTrue(login.IsDisposed)
    End Sub

    ' No browser here, so the reset page's address (a setting) names a script that notes its start.
    <Test>
    Public Sub ForgotPasswordLinkOpensTheResetPage()
        ' The script and its marker live in the temp folder. The script only touches the marker,
        ' so the marker's existence proves the link started the configured address.
        Dim script = Path.Combine(Path.GetTempPath(), "open-reset-page.sh")
        Dim started = script & ".started"
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & started & "'" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        ' A marker left by an earlier run is removed first, so only this click can make it exist.
        ' File.Delete does nothing when the file is absent.
        File.Delete(started)
        UseStandIns()
        Global.BELTARA.My.Settings.PasswordResetUrl = script
        Using login As New FLogin
            login.Show()
            ' A label's click is a protected method, so it is raised by reflection instead of a
            ' simulated mouse click.
            Raise(login.HyperlinkLabelControl1, "OnClick", EventArgs.Empty)
        End Using
        ' The script runs in its own process and may finish after the form is disposed. The test
        ' polls every 50 ms for up to five seconds before asserting.
        Dim until = Date.Now.AddSeconds(5)
        While Not File.Exists(started) AndAlso Date.Now < until
            Threading.Thread.Sleep(50)
        End While
        Assert.IsTrue(File.Exists(started))
    End Sub

    <Test>
    Public Sub EachSideMenuButtonShowsItsScreenInTheWindow()
        Dim parent = OpenParent()
        Dim menu = New List(Of Tuple(Of Button, Type)) From {
            Tuple.Create(Of Button, Type)(parent.btnBookings, GetType(FBookings)),
            Tuple.Create(Of Button, Type)(parent.btnTrips, GetType(FTrips)),
            Tuple.Create(Of Button, Type)(parent.btnVehicles, GetType(FVehicles)),
            Tuple.Create(Of Button, Type)(parent.btnDirectory, GetType(FDirectory)),
            Tuple.Create(Of Button, Type)(parent.btnLocations, GetType(FLocations)),
            Tuple.Create(Of Button, Type)(parent.btnUsers, GetType(FUsers)),
            Tuple.Create(Of Button, Type)(parent.BtnMIS, GetType(FFinancial)),
            Tuple.Create(Of Button, Type)(parent.btnTools, GetType(FTools)),
            Tuple.Create(Of Button, Type)(parent.btnSettings, GetType(FSettings)),
            Tuple.Create(Of Button, Type)(parent.btnDashboard, GetType(FDashboard))}
        ' The loop ends on the dashboard, so the window finishes showing the screen it opened
        ' with.
        For Each item In menu
            Ui.Answering(Sub()
                             item.Item1.PerformClick()
                             Ui.Pump(100)
                         End Sub)
            ' Only visible forms are counted, so a screen opened earlier must be hidden when
            ' another is chosen. Exactly one visible form, of the expected type, must remain after
            ' each click, and the button's text labels any failure.
            Dim shown = parent.PanelControl2.Controls.OfType(Of Form)().Where(Function(f) f.Visible).ToList()
            Assert.AreEqual({item.Item2}, shown.Select(Function(f) f.GetType()).ToArray(), item.Item1.Text)
        Next
        ' The version label must begin with V followed by a digit.
        StringAssert.IsMatch("^V\d", parent.LblVersion.Text)
        ' Opening the main window is expected to create the Columns and Documents\HaulageNotes
        ' folders under the user's documents folder.
        Dim documents = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DALRIVIO TMS")
        Assert.IsTrue(Directory.Exists(Path.Combine(documents, "Columns")) AndAlso Directory.Exists(Path.Combine(documents, "Documents", "HaulageNotes")))
        parent.Dispose()
    End Sub

    <Test>
    Public Sub MenuCollapsesAndExpandsWithTheCompanyLogo()
        Dim parent = OpenParent()
        ' The first click collapses the menu to 50 pixels, clears the logo and shows image 0. The
        ' second click restores 180 pixels, image 1 and a logo the size of logo.png.
        parent.BtnMenuSize.PerformClick()
        Assert.AreEqual(50, parent.MenuPanel.Width)
        Assert.IsNull(parent.PbCompanyLogo.Image)
        Assert.AreSame(parent.ImageCollection1.Images(0), parent.BtnMenuSize.ImageOptions.Image)
        parent.BtnMenuSize.PerformClick()
        Assert.AreEqual(180, parent.MenuPanel.Width)
        Assert.AreSame(parent.ImageCollection1.Images(1), parent.BtnMenuSize.ImageOptions.Image)
        Using logo = Image.FromFile(Path.Combine(TestContext.CurrentContext.TestDirectory, "logo.png"))
            Assert.AreEqual(logo.Size, parent.PbCompanyLogo.Image.Size)
        End Using
        parent.Dispose()
    End Sub

    ' The Event cell's colour is read from the screen after the grid has drawn it.
    <Test>
    Public Sub NotificationsFlyoutColoursItsEventsAndAnswersItsButtons()
        Dim parent = OpenParent()
        parent.BtnNotification.PerformClick()
        Ui.Pump()
        Assert.IsTrue(parent.FlyoutPanel1.Visible)
        Dim grid = parent.GcNotifications
        ' The test data supplies six notification rows.
        Assert.AreEqual(6, parent.GridView1.RowCount)
        ' The Event column is found by its data property, not its position, so its pixel check
        ' does not depend on column order.
        Dim eventColumn = grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = "Event").Index
        For Each row In {3, 0}   ' "Change", "Delivered"
            ' The cell rectangle is converted to screen coordinates because CopyFromScreen copies
            ' from the screen, not from the control.
            Dim cell = grid.RectangleToScreen(grid.GetCellDisplayRectangle(eventColumn, row, False))
            Using shot As New Bitmap(cell.Width, cell.Height)
                Using g = Graphics.FromImage(shot)
                    g.CopyFromScreen(cell.Location, Point.Empty, cell.Size)
                End Using
                Dim wanted = If(row = 3, Color.OrangeRed, Color.FromArgb(164, 214, 81)).ToArgb()
                ' Walks every pixel by index, where x is i Mod width and y is i \ width. For
                ' example, a 100-pixel-wide shot maps i = 250 to (50, 2). The check passes as soon
                ' as one pixel has the wanted colour.
                Dim found = Enumerable.Range(0, shot.Width * shot.Height).Any(Function(i) shot.GetPixel(i Mod shot.Width, i \ shot.Width).ToArgb() = wanted)
                Assert.IsTrue(found, "row " & row)
            End Using
        Next

        ' A function rather than a list, so the buttons are read again after each click, since
        ' each row shows a different set.
        Dim buttons = Function() parent.FlyoutPanel1.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Button)()).ToList()
        ' A click on row 0's Event cell shows only View and Dismiss.
        Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(eventColumn, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.AreEqual({"View", "Dismiss"}, buttons().Select(Function(b) b.Text).ToArray())
        ' The row is focused before its cell is clicked, and the Action button appears only for
        ' row 3.
        parent.GridView1.FocusedRowHandle = 3
        Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(eventColumn, 3, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.AreEqual({"View", "Action", "Dismiss"}, buttons().Select(Function(b) b.Text).ToArray())
        ' Single requires that Action raises exactly one dialog, and both text checks below read
        ' that one message.
        Dim seen = Ui.Answering(Sub() buttons().First(Function(b) b.Text = "Action").PerformClick())
        StringAssert.StartsWith("Info: 13.15, 38179, Change, From DN35 8JH to DN36 8JH", seen.Single())
        StringAssert.Contains("make the change", seen.Single())
        parent.Dispose()
    End Sub

    ' Closing ends the program the same way as a refused sign-in (Application.Exit), after the session is cleared;
    ' the grids of a screen shown before are disposed without a word.
    <Test>
    Public Sub ClosingTheMainWindowClearsTheSession()
        Dim parent = OpenParent()
        ' The Users screen is shown first, so its grids exist and must be disposed when the window
        ' closes.
        parent.btnUsers.PerformClick()
        Ui.Pump()
        Dim seen = Ui.Answering(Sub()
                                    parent.Close()
                                    Ui.Pump()
                                End Sub)
        ' No dialog may appear while closing.
        Assert.IsEmpty(seen)
        With Global.BELTARA.My.Settings
            ' The connection string, company name and logo are emptied, but the remembered e-mail
            ' address is kept.
            Assert.AreEqual("", .LiveConnectionString)
            Assert.AreEqual("", .MyCompanyName)
            Assert.AreEqual("", .CompanyLogo)
            Assert.AreEqual("test.admin@tests.example", .MyEmailAddress)
        End With
        Assert.IsTrue(parent.IsDisposed)
        ' No form may stay open once the program has ended.
        Assert.AreEqual(0, Application.OpenForms.Count)
    End Sub

    <Test>
    Public Sub TripScheduleOpensOnlyForTheTwoNamedAddresses()
        Dim parent = OpenParent()
        ' The signed-in test user gets only the under-development notice and no schedule.
        Dim seen = Ui.Answering(Sub() parent.BtnTrafficSheet.PerformClick())
        Assert.AreEqual({"Info: This New Feature is under development and will be released soon!"}, seen)
        ' After the e-mail setting changes to the second address, the same button opens
        ' FTripSchedule in the panel.
        Global.BELTARA.My.Settings.MyEmailAddress = "sam.taylor@vendor.example"
        Ui.Answering(Sub() parent.BtnTrafficSheet.PerformClick())
        Dim schedule = Screen(Of FTripSchedule)(parent)
        Assert.IsTrue(schedule.Visible)
        Dim trips = DirectCast(schedule.gcTrips.DataSource, DataTable)
        ' Trip 800008 comes from the test data and proves the schedule is bound to the database's
        ' trips.
        Assert.AreEqual("SHELL TESTS TRIP", trips.Select("TripKey = 800008").Single()("TripInstructions"))
        parent.Dispose()
    End Sub

    ' Save writes the user's settings file, so the defaults are put back at the end.
    <Test>
    Public Sub SettingsScreenShowsAndSavesThePreferencesTheScreensRead()
        Dim parent = OpenParent()
        Dim settings = Global.BELTARA.My.Settings
        ' Finally resets the settings even when an assertion fails, because Save writes them to
        ' the user's settings file.
        Try
            Ui.Answering(Sub() parent.btnSettings.PerformClick())
            Dim form = Screen(Of FSettings)(parent)
            Assert.AreEqual(settings.DefaultBookingViewer, form.CboDefaultBookingViewer.EditValue)
            Assert.AreEqual(settings.TripRangeDays.ToString(), form.TxtTripRangeDays.Text)
            ' The setting counts from 1 and the combo's index from 0. Index 0 saved below gives
            ' setting 1, and a new dashboard then starts its week on Sunday.
            Assert.AreEqual(settings.FirstDayOfWeek - 1, form.CboFirstDayOfWeek.SelectedIndex)

            ' A non-numeric range is refused with its own message, and nothing is saved until the
            ' second click.
            form.TxtTripRangeDays.Text = "two weeks"
            Dim seen = Ui.Answering(Sub() form.BtnSave.PerformClick())
            form.TxtTripRangeDays.Text = "21"
            form.CboFirstDayOfWeek.SelectedIndex = 0
            form.CboDefaultBookingViewer.EditValue = "COMPLEX (Multiple Items)"
            seen.AddRange(Ui.Answering(Sub() form.BtnSave.PerformClick()))
            ' Both messages arrive in order: the refusal from the first save, then the
            ' confirmation from the second.
            Assert.AreEqual({"Info: Please enter the Trip Range as a number of days!", "Info: Settings Saved!"}, seen)
            Assert.AreEqual(21, settings.TripRangeDays)
            Assert.AreEqual("COMPLEX (Multiple Items)", settings.DefaultBookingViewer)
            Using dashboard As New FDashboard
                dashboard.Show()
                Assert.AreEqual("Sunday", dashboard.LblDay1.Text)
            End Using
        Finally
            settings.Reset()
            parent.Dispose()
        End Try
    End Sub

    ' What the program saves (Remember Me, the Settings screen) is there at the next start, and
    ' what it did not set keeps its default (each start an application domain on the program's config).
    <Test>
    Public Sub SavedSettingsAreThereAtTheNextStart()
        ' Each delegate runs in a fresh application domain on the program's config. The first
        ' domain saves and the second reads. read is overwritten on each pass, so only the second
        ' domain's array reaches the assertion. Each domain is unloaded before the next starts.
        Dim folder = TestContext.CurrentContext.TestDirectory
        Dim read As Object = Nothing
        For Each work In New CrossAppDomainDelegate() {AddressOf SaveTheViewer, AddressOf ReadTheSettings}
            Dim start = AppDomain.CreateDomain("BELTARA.exe", Nothing, New AppDomainSetup With {.ApplicationBase = folder, .ConfigurationFile = Path.Combine(folder, "BELTARA.exe.config")})
            start.DoCallBack(work)
            read = start.GetData("read")
            AppDomain.Unload(start)
        Next
        ' The saved viewer survives the restart, while MyCountryCustomsCode, which nothing set,
        ' keeps its default.
        Assert.AreEqual({"COMPLEX (Multiple Items)", "GB"}, read)
    End Sub

    ''' <summary>
    ''' These are Shared because a CrossAppDomainDelegate here runs them in the new domain without
    ''' any test instance.
    ''' </summary>
    Private Shared Sub SaveTheViewer()
        Global.BELTARA.My.Settings.DefaultBookingViewer = "COMPLEX (Multiple Items)"
        Global.BELTARA.My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The array goes on the domain's data slot so the test can fetch it with GetData before
    ''' unloading the domain.
    ''' </summary>
    Private Shared Sub ReadTheSettings()
        AppDomain.CurrentDomain.SetData("read", New String() {Global.BELTARA.My.Settings.DefaultBookingViewer, Global.BELTARA.My.Settings.MyCountryCustomsCode})
    End Sub

    ' Weeks start on the FirstDayOfWeek setting (Monday by default).
    <Test>
    Public Sub DashboardShowsThreeWeeksAndRefreshesTodaysCounts()
        Dim parent = OpenParent()
        Dim dashboard = Screen(Of FDashboard)(parent)
        ' With Monday first, Weekday gives Monday = 1 through Sunday = 7. Today's slot is also the
        ' suffix of its dashboard labels.
        Dim slot = Weekday(Today, FirstDayOfWeek.Monday)
        ' Steps back to this week's Monday. For example, on a Wednesday the slot is 3 and Monday
        ' is two days earlier.
        Dim monday = Today.AddDays(1 - slot)
        Assert.AreEqual("Monday", dashboard.LblDay1.Text)
        Assert.AreEqual("Sunday", dashboard.LblNwDay7.Text)
        Assert.AreEqual(monday, CDate(dashboard.LblDate1.Text))
        Assert.AreEqual(monday.AddDays(-7), CDate(dashboard.LBlLwDate1.Text))
        ' The three weeks run from last week's Monday (Monday minus 7) to next week's Sunday
        ' (Monday plus 13).
        Assert.AreEqual(monday.AddDays(13), CDate(dashboard.LblNwDate7.Text))
        StringAssert.IsMatch("^Week No: \d+$", dashboard.LblThisWeekNo.Text)
        StringAssert.Contains(dashboard.LblDate1.Text & " - " & dashboard.LblDate7.Text, dashboard.GbThisWeeksActivity.Text)

        ' The label name is built from today's slot, for example LblDeliveries3 on a Wednesday.
        Dim before = CInt(Label(dashboard, "LblDeliveries" & slot))
        AddLoad(Today, 1)
        AddLoad(Today, 2)
        dashboard.btnRefreshStats.PerformClick()
        ' Loads on no trip and loads on a trip both count as deliveries, so the total rises by 2.
        Assert.AreEqual(before + 2, CInt(Label(dashboard, "LblDeliveries" & slot)))
        parent.Dispose()
    End Sub

    ' The dashboard's rules: each count is its day's, by status; the tick shows when all of a day's loads are
    ' delivered (as it did before, for the other loads of that day).
    <Test>
    Public Sub DashboardCountsEachDayByStatusAndTicksDaysAllDelivered()
        Dim parent = OpenParent()
        Dim dashboard = Screen(Of FDashboard)(parent)
        Dim slot = 3
        ' Slot 3 of next week is two days after next week's first date.
        Dim day = CDate(dashboard.LblNwDate1.Text).AddDays(slot - 1)
        Dim names = {"LblNwDeliveries", "LblNwUnAssigned", "LblNwUnDelivered", "LbLNwDelivered"}
        Dim counts = Function() names.Select(Function(n) CInt(Label(dashboard, n & slot))).ToArray()
        Dim tick = dashboard.Controls.Find("PeNwDay" & slot, True).Single()
        Dim before = counts()
        Dim tickedBefore = tick.Visible

        ' Four loads on the day, at statuses 1 to 4, and one on the day after, which must not
        ' change that day's counts.
        Dim loads = {AddLoad(day, 1), AddLoad(day, 2), AddLoad(day, 3), AddLoad(day, 4), AddLoad(day.AddDays(1), 1)}
        dashboard.btnRefreshStats.PerformClick()
        Dim after = counts()
        ' Expected increases: 4 deliveries, 1 unassigned, 2 undelivered and 1 delivered. The load
        ' on the following day adds to none of them.
        Assert.AreEqual({4, 1, 2, 1}, Enumerable.Range(0, 4).Select(Function(i) after(i) - before(i)).ToArray())
        ' While any of the day's loads is undelivered, the tick is hidden.
        Assert.IsFalse(tick.Visible)

        ' Moving the first three loads to status 4 leaves all four of the test's loads on that day
        ' delivered, so the delivered count rises by 4 over the first reading.
        For Each load In loads.Take(3)
            SetStatus(load, 4)
        Next
        dashboard.btnRefreshStats.PerformClick()
        Assert.AreEqual(before(3) + 4, counts()(3))
        ' The tick returns to its earlier state, because other loads of that day may still be
        ' undelivered.
        Assert.AreEqual(tickedBefore, tick.Visible)
        parent.Dispose()
    End Sub

    <Test>
    Public Sub UndeliveredLoadsOfAChosenDateShowInFLoads()
        Dim parent = OpenParent()
        Dim dashboard = Screen(Of FDashboard)(parent)
        ' Clicking with no date chosen only shows the prompt.
        Dim seen = Ui.Answering(Sub() dashboard.BtnViewUndeliveredLoads.PerformClick())
        Assert.AreEqual({"Info: Please select a Date for Viewing!"}, seen)

        Dim day = Today.AddDays(30)
        ' Loads at statuses 1, 3 and 4. The first two must be listed and the delivered one must
        ' not.
        Dim loads = {AddLoad(day, 1), AddLoad(day, 3), AddLoad(day, 4)}
        Dim listed As List(Of Integer) = Nothing
        Dim opened As Object = Nothing
        ' The booking opens in the viewer the settings name (the simple one by default); it is closed
        ' once it has drawn (Mono loses its X connection when a form closes as it first paints).
        Dim answer = New Action(Of Form)(Sub(f) f.BeginInvoke(Sub()
                                                                  ' Every load AddLoad makes belongs to TestBooking,
                                                                  ' so the opened viewer's key must equal it.
                                                                  opened = DirectCast(f, FBookingHaulageSimple).BookingKey
                                                                  Ui.Pump()
                                                                  f.Close()
                                                              End Sub))
        ViewUndelivered(parent, day, Sub(form)
                                         listed = ListedLoads(form)
                                         ' Focuses the grid row holding the first load, so View
                                         ' Load opens that load's booking.
                                         form.GridView1.FocusedRowHandle = listed.IndexOf(loads(0))
                                         form.MnuViewLoad.PerformClick()
                                     End Sub, answer)
        CollectionAssert.IsSubsetOf(loads.Take(2), listed)
        CollectionAssert.DoesNotContain(listed, loads(2))
        Assert.AreEqual(TestBooking, opened)
        parent.Dispose()
    End Sub

    ' A load on no trip is refused; delivered loads leave the list, even when none are left.
    <Test>
    Public Sub MarkingLoadsDeliveredRefusesLoadsOnNoTripAndReloadsTheList()
        Dim parent = OpenParent()
        Dim day = Today.AddDays(31)
        ' One load on no trip and one on a trip, on a day of their own.
        Dim unassigned = AddLoad(day, 1)
        Dim assigned = AddLoad(day, 2)
        Dim listedAfter As List(Of Integer) = Nothing
        ' Selects every row and then marks the selection delivered, recording the list the form
        ' reloads afterwards.
        Dim markAll = Sub(form As FLoads)
                          For Each row As DataGridViewRow In form.GcLoadList.Rows
                              row.Selected = True
                          Next
                          form.MnuMarkAsDelivered.PerformClick()
                          listedAfter = ListedLoads(form)
                      End Sub

        ' Two OK answers, one for the refusal of the unassigned load and one for the count of
        ' delivered loads.
        Dim seen = ViewUndelivered(parent, day, markAll, DialogResult.OK, DialogResult.OK)
        Assert.AreEqual({"Info: " & unassigned & " has not been assigned to a trip - its status will not be changed", "Info: 1 load/s delivered"}, seen)
        ' After the reload only the refused load remains listed.
        Assert.AreEqual({unassigned}, listedAfter.ToArray())
        Assert.AreEqual({1, 4}, {LoadStatus(unassigned), LoadStatus(assigned)})
        ' Event type 10 for the booking must hold exactly one entry for the delivered load,
        ' credited to the signed-in user.
        Dim events = New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Select_Events_List", Parameters("@EventType", 10, "@BookingKey", TestBooking))
        Assert.AreEqual(1, events.Select("EventDesciption = 'Load " & assigned & " marked as delivered' AND EventBy = 'test.admin@tests.example'").Length)

        ' With the remaining load moved onto a trip, a second pass raises only the count message,
        ' and the reloaded list is empty.
        SetStatus(unassigned, 2)
        seen = ViewUndelivered(parent, day, markAll, DialogResult.OK)
        Assert.AreEqual({"Info: 1 load/s delivered"}, seen)
        Assert.IsEmpty(listedAfter)
        parent.Dispose()
    End Sub

    ' The announcements page is outside; its address (a setting) points at a blank page here.
    <Test>
    Public Sub ViewUpdateDetailsOpensTheAnnouncements()
        Dim parent = OpenParent()
        ' The address is set before the click that reads it.
        Global.BELTARA.My.Settings.AnnouncementsUrl = "about:blank"
        ' The button is found by name anywhere inside the dashboard and cast to Button so it can
        ' be clicked.
        Dim button = DirectCast(Screen(Of FDashboard)(parent).Controls.Find("BtnViewUpdateDetails", True).Single(), Button)
        Dim opened As Form = Nothing
        ' The answer receives the form that opens and closes it with its own Close button.
        Ui.Answering(Sub() button.PerformClick(),
                     New Action(Of Form)(Sub(f)
                                             opened = f
                                             DirectCast(f, FUpdate).BtnClose.PerformClick()
                                         End Sub))
        Assert.IsInstanceOf(Of FUpdate)(opened)
        ' Closing through its Close button must dispose the FUpdate form.
        Assert.IsTrue(opened.IsDisposed)
        parent.Dispose()
    End Sub

End Class
