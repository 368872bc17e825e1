Imports System.Diagnostics
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

' The Trips/Loads screen (FTrips) as FParent shows it, on the rows of TripsData.sql: the vehicle
' tree, the load list and search, printing, the booking and load viewers, tracking.
Public Class TripsTests

    ''' <summary>
    ''' The main window that hosts the screen; disposing it in teardown closes the screen as well.
    ''' </summary>
    Private Parent As FParent
    Private Trips As FTrips

    <SetUp>
    Public Sub OpenTrips()
        ' Sign-in and data come first, so the window opens on the test rows.
        Ui.SignIn()
        RunSql("TripsData.sql")
        Parent = New FParent
        Ui.Answering(Sub()
                         Parent.Show()
                         ' Pumping lets the shown window finish loading before the Trips button is
                         ' clicked, and lets that click's work finish too.
                         Ui.Pump()
                         Parent.btnTrips.PerformClick()
                         Ui.Pump()
                     End Sub)
        ' The click hosts the screen in PanelControl2; Single fails unless exactly one FTrips is
        ' there.
        Trips = Parent.PanelControl2.Controls.OfType(Of FTrips).Single()
    End Sub

    <TearDown>
    Public Sub CloseTrips()
        ' ToArray copies the windows first, because closing them changes OpenForms during the
        ' loop.
        For Each window In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Print Preview").ToArray()
            window.Close()
        Next
        Parent.Dispose()
    End Sub

    <Test>
    Public Sub OpensWithPeriodsCustomersAndTheVehicleGroups()
        ' Ten periods, opening on this week and all directions.
        Assert.AreEqual(10, Trips.cboPeriod.Items.Count)
        Assert.AreEqual("THIS WEEK", Trips.cboPeriod.Text)
        Assert.AreEqual("ALL", Trips.CbDirection.Text)
        ' Weekday with Sunday first runs from 1 to 7, e.g. a Wednesday gives 4, so 1 - 4 goes back
        ' 3 days to Sunday; the week ends 6 days later on Saturday.
        Dim sunday = Today.AddDays(1 - Weekday(Today, FirstDayOfWeek.Sunday))
        Assert.AreEqual({sunday, sunday.AddDays(6)}, {Trips.dtFromDate.Value.Date, Trips.dtToDate.Value.Date})
        ' The date pickers stay off until period index 9 is chosen.
        Assert.IsFalse(Trips.dtFromDate.Enabled)
        Assert.Greater(CustomerKey("TRIPTEST CUSTOMER A"), 0)
        Assert.AreEqual({"MY VEHICLES", "MY ARTICS", "MY RIGIDS", "MY VANS", "VIRTUAL VEHICLES", "SUB CONTRACTORS"},
                        Trips.tlVehicles.Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetDisplayText(0)).ToArray())
        Trips.cboPeriod.SelectedIndex = 9
        Assert.IsTrue(Trips.dtFromDate.Enabled)
    End Sub

    <Test>
    Public Sub TreeDrillsDownFromAGroupToATripsLoads()
        Dim artic = Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART")
        Assert.AreEqual("02  TT01 ART", artic.GetDisplayText(0))
        ' Double-clicking the artic lists its trips; TT01 ART has exactly one here.
        Dim trip = DoubleClick(artic).Nodes.Cast(Of TreeListNode).Single()
        Assert.AreEqual("02  " & trip.Tag & "  DRIVER", trip.GetDisplayText(0))
        DoubleClick(trip)
        ' Double-clicking the trip lists its two loads in the grid.
        Assert.AreEqual(2, Trips.GridView1.RowCount)
        Assert.AreEqual(trip.Tag, Trips.GridView1.GetRowCellValue(0, "TripKey"))
    End Sub

    <Test>
    Public Sub TreeNamesVirtualVehiclesCarriersAndTripsAndSaysWhatIsNotFound()
        Dim virtualTrip = DoubleClick(Child(DoubleClick(Root("VIRTUAL VEHICLES")), "00  TT03 VIRTUAL")).Nodes.Cast(Of TreeListNode).Single()
        Assert.AreEqual("00  " & virtualTrip.Tag, virtualTrip.GetDisplayText(0))
        ' State image 9 marks the virtual vehicle's trip, and 10 marks the carrier's trip.
        Assert.AreEqual(9, virtualTrip.StateImageIndex)
        Dim carrierTrip = DoubleClick(Child(DoubleClick(Root("SUB CONTRACTORS")), "01  TRIPTEST CARRIER LTD")).Nodes.Cast(Of TreeListNode).Single()
        Assert.AreEqual("01  " & carrierTrip.Tag, carrierTrip.GetDisplayText(0))
        Assert.AreEqual(10, carrierTrip.StateImageIndex)
        Dim van = DoubleClick(Child(DoubleClick(Root("MY VANS")), "00  TT02 VAN"))
        ' A vehicle with no trips gets a placeholder child, and double-clicking it only shows a
        ' message.
        Assert.AreEqual("No Trips Found", van.Nodes(0).Text)
        Dim seen = Ui.Answering(Sub() DoubleClick(CType(van.Nodes(0), TreeListNode)), DialogResult.OK)
        Assert.AreEqual({"Info: No Loads Found for this trip!"}, seen)
    End Sub

    <Test>
    Public Sub FindsLoadsByTripBookingOrCustomerReference()
        ' The lower-case text still finds the loads, so the reference search ignores case.
        Search(2, "tt-exp")
        Assert.AreEqual(2, Trips.GridView1.RowCount)
        Dim tripKey = Trips.GridView1.GetRowCellValue(0, "TripKey")
        Dim bookingKey = Trips.GridView1.GetRowCellValue(0, "BookingKey")
        Search(0, CStr(tripKey))
        Assert.AreEqual(2, Trips.GridView1.RowCount)
        Search(1, CStr(bookingKey))
        Assert.AreEqual({"TT-EXP-001", "TT-EXP-001"}, Column("CustomerReference"))
        Assert.AreEqual("Total Loads Showing: 2", Trips.StatusLabel1.Text)
    End Sub

    <Test>
    Public Sub SearchAsksForTextAndNumbersAndSaysWhenNothingIsFound()
        ' Empty text is refused first; for trip and booking searches, non-numeric text is refused
        ' as well.
        Assert.AreEqual({"Info: Please enter a search criteria!"}, Search(0, ""))
        Assert.AreEqual({": A Trip Number must be a Number"}, Search(0, "TT"))
        Assert.AreEqual({": A Booking Number must be a Number"}, Search(1, "TT"))
        Assert.AreEqual({": No Loads Found!"}, Search(2, "NO SUCH REFERENCE"))
        ' Changing the search kind clears the search text.
        Trips.TxtSearchKey.Text = "123"
        Trips.RgSearch.SelectedIndex = 1
        Assert.AreEqual("", Trips.TxtSearchKey.Text)
    End Sub

    <Test>
    Public Sub RefreshListsThePeriodsLoadsForACustomerAndDirection()
        Trips.LookUpCustomer.EditValue = CustomerKey("TRIPTEST CUSTOMER A")
        Trips.btnRefreshLoadList.PerformClick()
        Assert.AreEqual({"TRIPTEST CUSTOMER A"}, Column("CustomerName").Distinct().ToArray())
        ' Customer A has 4 loads this period across all directions.
        Assert.AreEqual(4, Trips.GridView1.RowCount)
        Trips.CbDirection.EditValue = "EXPORT SHUNTS"
        Trips.btnRefreshLoadList.PerformClick()
        Assert.AreEqual({"TT-EXP-001", "TT-EXP-001"}, Column("CustomerReference"))
        ' Reset clears the customer, so the import search covers all customers.
        Trips.BtnResetToAll.PerformClick()
        Assert.IsNull(Trips.LookUpCustomer.EditValue)
        Trips.CbDirection.EditValue = "IMPORT SHUNTS"
        Trips.btnRefreshLoadList.PerformClick()
        Assert.Contains("TT-IMP-002", Column("CustomerReference"))
        ' Import shunts arrive from outside GB into GB.
        Assert.IsTrue(Column("DestinationCustomsCode").All(Function(c) c = "GB") AndAlso Column("OriginCustomsCode").All(Function(c) c <> "GB"))
    End Sub

    <Test>
    Public Sub SavesAndRestoresColumnsAndPrintsTheGrid()
        ' The layout is saved under the user's Documents folder; restoring deletes the file.
        Dim layout = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DALRIVIO TMS", "Columns", "Tripsgridlayout.xml")
        Assert.AreEqual({"Info: Column Details Saved!"}, Ui.Answering(Sub() Trips.btnSaveColumns.PerformClick(), DialogResult.OK))
        Assert.IsTrue(IO.File.Exists(layout))
        Assert.AreEqual({"Info: Column Defaults Restored - Please Restart the DALRIVIO TMS"}, Ui.Answering(Sub() Trips.BtnRestoreColumns.PerformClick(), DialogResult.OK))
        Assert.IsFalse(IO.File.Exists(layout))
        ' "TT-" matches the references of all five test loads, so the printed grid counts 5 rows.
        Search(2, "TT-")
        Trips.BtnPrintGrid.PerformClick()
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "5"}, Preview())
    End Sub

    <Test>
    Public Sub RateDiscrepancyListPrintsOnlyLoadsWhoseRatesDiffer()
        ' No row in the grid before the search has differing rates; among the two TT-EXP rows one
        ' does, and printing leaves both rows in the grid.
        Assert.AreEqual({"Info: No Rate Discrepancies Found!"}, Ui.Answering(Sub() Trips.BtnPrintRateDiscrepancy.PerformClick(), DialogResult.OK))
        Search(2, "TT-EXP")
        Trips.BtnPrintRateDiscrepancy.PerformClick()
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "RATE DISCREPANCY LIST", "1"}, Preview())
        Assert.AreEqual(2, Trips.GridView1.RowCount)
    End Sub

    <Test>
    Public Sub ShuntListPrintsThePeriodsLoadsOfTheDirection()
        Trips.LookUpCustomer.EditValue = CustomerKey("TRIPTEST CUSTOMER A")
        Trips.CbDirection.EditValue = "EXPORT SHUNTS"
        Trips.BtnPrintShuntList.PerformClick()
        ' The title carries the period as dd/MM/yyyy - dd/MM/yyyy.
        Dim dates = Format(Trips.dtFromDate.Value, "dd/MM/yyyy") & " - " & Format(Trips.dtToDate.Value, "dd/MM/yyyy")
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "EXPORT SHUNTS  " & dates, "2"}, Preview())
        Trips.CbDirection.EditValue = "IMPORT SHUNTS"
        Assert.AreEqual({"Info: No Loads Found!"}, Ui.Answering(Sub() Trips.BtnPrintShuntList.PerformClick(), DialogResult.OK))
    End Sub

    <Test>
    Public Sub OpensTheRowsBookingAndLoad()
        ' The simple viewer setting makes the row's double-click open FBookingHaulageSimple.
        Global.BELTARA.My.Settings.DefaultBookingViewer = "SIMPLE (Single Item)"
        Search(2, "TT-IMP")
        Dim opened As New List(Of String)
        ' Notes each dialog opened and cancels it; three answers are given per call, yet only one
        ' dialog per call is expected.
        Dim record As Action(Of Form) = Sub(f)
                                            If TypeOf f Is FBookingHaulageSimple Then opened.Add("booking " & CType(f, FBookingHaulageSimple).BookingKey)
                                            If TypeOf f Is FLoad Then opened.Add(f.Text)
                                            f.DialogResult = DialogResult.Cancel
                                        End Sub
        Ui.Answering(Sub() RaiseDoubleClick(Trips.gcLoads), record, record, record)
        Ui.Answering(Sub() Trips.MnuViewLoad.PerformClick(), record, record, record)
        Assert.AreEqual({"booking " & Trips.GridView1.GetRowCellValue(0, "BookingKey"),
                         "Load Viewer (Editing Load: " & Trips.GridView1.GetRowCellValue(0, "LoadKey") & ")"}, opened)
    End Sub

    <Test>
    Public Sub MarksTheRowsLoadCollectedThenDelivered()
        Search(2, "TT-EXP")
        Dim loadKey = Trips.GridView1.GetRowCellValue(0, "LoadKey")
        ' Collected sets the load's status to 3, then Delivered sets it to 4.
        Assert.AreEqual({"Info: Load No: " & loadKey & " Marked as Collected"}, Ui.Answering(Sub() Trips.MnuLoadCollected.PerformClick(), DialogResult.OK))
        Assert.AreEqual(3, Trips.GridView1.GetRowCellValue(0, "LoadStatus"))
        Assert.AreEqual({"Info: Load No: " & loadKey & " Marked as Delivered"}, Ui.Answering(Sub() Trips.MnuLoadDelivered.PerformClick(), DialogResult.OK))
        Assert.AreEqual(4, Trips.GridView1.GetRowCellValue(0, "LoadStatus"))
    End Sub

    <Test>
    Public Sub TrackingRefusesLoadsOnNoTripAndAsksBeforeUndelivering()
        Search(2, "TT-DOM")
        ' The two loads of the booking: one on no trip (status 1), one delivered; their order follows their keys.
        Dim noTripRow = If(CInt(Trips.GridView1.GetRowCellValue(0, "LoadStatus")) = 1, 0, 1)
        ' The two rows are 0 and 1, so the delivered row is the other one.
        Dim deliveredRow = 1 - noTripRow
        Trips.GridView1.FocusedRowHandle = noTripRow
        Dim onNoTrip = Trips.GridView1.GetRowCellValue(noTripRow, "LoadKey")
        ' The collected and delivered refusals word the load differently; both leave status 1.
        Assert.AreEqual({"Info: " & onNoTrip & " has not been assigned to a trip - its status will not be changed"}, Ui.Answering(Sub() Trips.MnuLoadCollected.PerformClick(), DialogResult.OK))
        Assert.AreEqual({"Info: Load No: " & onNoTrip & " has not been assigned to a trip - its status will not be changed"}, Ui.Answering(Sub() Trips.MnuLoadDelivered.PerformClick(), DialogResult.OK))
        Assert.AreEqual(1, Trips.GridView1.GetRowCellValue(noTripRow, "LoadStatus"))
        Trips.GridView1.FocusedRowHandle = deliveredRow
        Dim delivered = Trips.GridView1.GetRowCellValue(deliveredRow, "LoadKey")
        ' Collecting a delivered load asks first; No keeps it delivered at status 4, and the
        ' question is the only message.
        Dim seen = Ui.Answering(Sub() Trips.MnuLoadCollected.PerformClick(), DialogResult.No)
        Assert.AreEqual(1, seen.Count)
        StringAssert.StartsWith("Info: Load No: " & delivered & " is marked as Delivered", seen(0))
        Assert.AreEqual(4, Trips.GridView1.GetRowCellValue(deliveredRow, "LoadStatus"))
        ' Focused again before the second try, with Yes to the question and OK to the message that
        ' follows, which brings the status back to 3.
        Trips.GridView1.FocusedRowHandle = deliveredRow
        Ui.Answering(Sub() Trips.MnuLoadCollected.PerformClick(), DialogResult.Yes, DialogResult.OK)
        Assert.AreEqual(3, Trips.GridView1.GetRowCellValue(deliveredRow, "LoadStatus"))
    End Sub

    ' The root node with this text.
    Private Function Root(text As String) As TreeListNode
        ' The text must match exactly, and exactly one root must have it.
        Return Trips.tlVehicles.Nodes.Cast(Of TreeListNode).Single(Function(n) n.GetDisplayText(0) = text)
    End Function

    ' The child node whose text ends with this text.
    Private Function Child(node As TreeListNode, text As String) As TreeListNode
        ' Matching the ending ignores the count prefix, e.g. "02  TT01 ART" matches "  TT01 ART".
        Return node.Nodes.Cast(Of TreeListNode).Single(Function(n) n.GetDisplayText(0).EndsWith(text))
    End Function

    ' Double-clicks the node as a user does: the pointer over it, then the tree's DoubleClick.
    Private Function DoubleClick(node As TreeListNode) As TreeListNode
        Dim tree = Trips.tlVehicles
        tree.SelectedNode = node
        ' The pointer is placed at the node's middle left, as for RightClick, and pumping lets the
        ' tree take in the move before the double-click.
        Cursor.Position = tree.PointToScreen(New Point(node.Bounds.X + 5, node.Bounds.Y + node.Bounds.Height \ 2))
        Ui.Pump(100)
        RaiseDoubleClick(tree)
        ' Expanding shows the children that Child and ArticTrip search next; the node is returned
        ' so calls can be chained.
        node.Expand()
        Ui.Pump(100)
        Return node
    End Function

    Private Sub RaiseDoubleClick(control As Control)
        ' OnDoubleClick is protected, so reflection calls it to raise the control's DoubleClick
        ' event.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Searches by the kind (0 trip, 1 booking, 2 customer reference) and text; the messages seen.
    Private Function Search(kind As Integer, text As String) As List(Of String)
        Trips.RgSearch.SelectedIndex = kind
        Trips.TxtSearchKey.Text = text
        ' OK answers each message box the search shows; the returned list is empty when the search
        ' shows none.
        Return Ui.Answering(Sub() Trips.BtnSearch.PerformClick(), DialogResult.OK)
    End Function

    Private Function Column(fieldName As String) As String()
        ' Each cell of the field in grid row order, as text.
        Return Enumerable.Range(0, Trips.GridView1.RowCount).Select(Function(r) CStr(Trips.GridView1.GetRowCellValue(r, fieldName))).ToArray()
    End Function

    Private Function CustomerKey(name As String) As Integer
        ' The first customer row with that name gives its DirectoryKey; a name with no row throws.
        Return CType(Trips.LookUpCustomer.Properties.DataSource, DataTable).Select("Name = '" & name & "'")(0)("DirectoryKey")
    End Function

    ' The open print preview's header lines and its row count (its lines: the header, the captions,
    ' a line a row, the totals).
    Private Function Preview() As String()
        ' Pumping lets the preview window open before it is looked for.
        Ui.Pump()
        Dim window = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "Print Preview")
        Dim lines = window.Controls.Find("Pages", True).Single().Text.Split(ChrW(10)).ToList()
        ' The first line containing a tab is the column captions; the lines before it are the
        ' header.
        Dim captions = lines.FindIndex(Function(l) l.Contains(vbTab))
        ' Rows are the lines after the captions less the totals line: with 8 lines and captions at
        ' index 3, rows are 8 - 3 - 2 = 3.
        Return lines.Take(captions).Concat({CStr(lines.Count - captions - 2)}).ToArray()
    End Function

    ' Loads a SQL file of the test folder into the test database, as TestDatabase loads TestData.sql.
    Private Sub RunSql(fileName As String)
        ' -X skips the user's psql start-up file, and ON_ERROR_STOP=1 stops at the first failing
        ' statement with a nonzero exit. The database name comes from BELTARA_DB when it is set,
        ' and the working directory lets the bare file name resolve.
        Dim psql As New ProcessStartInfo("psql", "-X -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -p 5432 -U dalrivio -d " & If(Environment.GetEnvironmentVariable("BELTARA_DB"), "dalrivio") & " -f " & fileName) With {
            .WorkingDirectory = TestContext.CurrentContext.TestDirectory, .UseShellExecute = False, .RedirectStandardError = True}
        psql.EnvironmentVariables("PGPASSWORD") = "dalrivio"
        ' Notices below warning level are kept off stderr, so a failure message shows only real
        ' problems.
        psql.EnvironmentVariables("PGOPTIONS") = "-c client_min_messages=warning"
        Using p = Process.Start(psql)
            ' Stderr is read to the end before waiting, so a full pipe cannot block psql while the
            ' test waits for it to exit.
            Dim errors = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Assert.Fail(fileName & " did not load: " & errors)
        End Using
    End Sub

End Class
