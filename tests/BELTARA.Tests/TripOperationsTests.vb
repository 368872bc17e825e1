Imports DevExpress.XtraTreeList.Nodes

' The Trips/Loads screen's trip operations and reports (the grid's and the vehicle list's menus), on
' the rows of TripsData.sql and trips made with FTripsAdd: the loads of booking TO-OPS-001 go back on
' no trip before each test. The screen, its set-up and helpers are TripsTests'.
Partial Public Class TripsTests

    <Test>
    Public Sub AssignsTheSelectedLoadsToNewOwnAndThirdPartyTripsAndTakesThemOff()
        ' OpsLoadsOnANewTrip leaves both TO-OPS rows on one new own trip of TT01 ART, so both rows
        ' carry its key, the artic's registration and load status 2.
        Dim tripKey = OpsLoadsOnANewTrip()
        Assert.AreEqual({CStr(tripKey), CStr(tripKey)}, Column("TripKey"))
        Assert.AreEqual({"TT01 ART", "TT01 ART"}, Column("Vehicle"))
        Assert.AreEqual({"2", "2"}, Column("LoadStatus"))
        ' Only row 1 is selected, so the third-party trip takes just the second load: row 0 keeps
        ' the carrier it showed on the own trip, and row 1 shows the new carrier.
        SelectRows(1)
        ' The third-party menu opens FTripsAdd with a TripType other than 1, so NewTrip fills the
        ' carrier lookup rather than the vehicle lookup; the OK answers the assignment message.
        Ui.Answering(Sub() Trips.mnuAssignToThirdPartyTrip.PerformClick(), NewTrip("TRIPTEST CARRIER LTD"), DialogResult.OK)
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "TRIPTEST CARRIER LTD"}, Column("Carrier"))
        SelectRows(0, 1)
        ' With both rows selected, the removal message counts 2, and afterwards TripKey and
        ' LoadStatus both read 1 on each row.
        Assert.AreEqual({"Info: 2 load/s removed from their trip"}, Ui.Answering(Sub() Trips.MnuRemoveFromTrip.PerformClick(), DialogResult.OK))
        Assert.AreEqual({"1", "1"}, Column("TripKey"))
        Assert.AreEqual({"1", "1"}, Column("LoadStatus"))
    End Sub

    <Test>
    Public Sub CopiedLoadsArePastedOntoTheTripClickedInTheVehicleList()
        ' The TT-EXP loads already sit on a trip of TT01 ART; that trip's key is where the paste
        ' must land.
        Search(2, "TT-EXP")
        Dim tripKey = Trips.GridView1.GetRowCellValue(0, "TripKey")
        Search(2, "TO-OPS")
        SelectRows(0, 1)
        ' Assign to Existing Trip only holds the selected loads: the paste message in
        ' VehicleListMenuOffersTheNodesItemsAndPastesOnlyCopiedLoads asks for this step before a
        ' paste.
        Ui.Answering(Sub() Trips.mnuAssignToExisting.PerformClick(), DialogResult.OK)
        ' The right-click readies the vehicle list's menu for this node, so the paste goes onto
        ' this trip.
        RightClick(ArticTrip(tripKey))
        Dim seen = Ui.Answering(Sub() Trips.mnuPasteLoad.PerformClick(), DialogResult.OK)
        Assert.AreEqual({"Info: 2 load/s assigned to Trip " & tripKey}, seen)
        Assert.AreEqual({CStr(tripKey), CStr(tripKey)}, Column("TripKey"))
        ' The trip node reads load count, key and driver: 2 TT-EXP loads plus 2 pasted turn the
        ' "02" seen before the paste into "04".
        Assert.AreEqual("04  " & tripKey & "  DRIVER", ArticTrip(tripKey).GetDisplayText(0))
    End Sub

    <Test>
    Public Sub AssignsTheSelectedLoadsToTheUnitEntered()
        Search(2, "TO-OPS")
        SelectRows(0, 1)
        ' Typing fills the input box's single TextBox and clicks its OK button; both selected rows
        ' then show the typed unit.
        Ui.Answering(Sub() Trips.MnuAssignToUnit.PerformClick(), Typing("UNIT 42"))
        Assert.AreEqual({"UNIT 42", "UNIT 42"}, Column("UnitTrailerNo"))
    End Sub

    <Test>
    Public Sub VehicleListMenuOffersTheNodesItemsAndPastesOnlyCopiedLoads()
        ' Each right-click enables the items for the node's kind. Each array pairs its Enabled
        ' flags in order with the expected values: on the own-vehicle group only the vehicle load
        ' report is on.
        RightClick(Root("MY VEHICLES"))
        Assert.AreEqual({True, False, False, False}, {Trips.mnuVehicleLoadReport.Enabled, Trips.MnuVehicleTripReport.Enabled, Trips.mnuHaulierStatistics.Enabled, Trips.MnuTripManager.Enabled})
        RightClick(Root("SUB CONTRACTORS"))
        ' On the sub-contractor group the load report and sub-contractor trip report are off, and
        ' haulier statistics and costs are on.
        Assert.AreEqual({False, True, True, False}, {Trips.mnuVehicleLoadReport.Enabled, Trips.mnuHaulierStatistics.Enabled, Trips.MnuSubContractorCosts.Enabled, Trips.mnuSubContractorTripReport.Enabled})
        Search(2, "TT-EXP")
        Dim trip = ArticTrip(Trips.GridView1.GetRowCellValue(0, "TripKey"))
        RightClick(trip)
        ' On a trip node the vehicle trip report is off, and trip manager, paste, send and
        ' reassign are on.
        Assert.AreEqual({False, True, True, True, True}, {Trips.MnuVehicleTripReport.Enabled, Trips.MnuTripManager.Enabled, Trips.mnuPasteLoad.Enabled, Trips.MnuSendTripToVehicle.Enabled, Trips.MnuReAssignTripToAnotherVehicle.Enabled})
        ' Paste stays enabled with nothing copied; clicking it only shows this message.
        Assert.AreEqual({"Info: There are no loads to paste - select loads and choose Assign to Existing Trip first!"}, Ui.Answering(Sub() Trips.mnuPasteLoad.PerformClick(), DialogResult.OK))
        ' The trip's load count is still "02", so nothing was pasted.
        Assert.AreEqual("02", Left(trip.GetDisplayText(0), 2))
    End Sub

    <Test>
    Public Sub PrintsTheHaulageNoteAndEmailsItToTheCarrier()
        Search(2, "TO-OPS")
        ' Row 0's load key ties the printed note, the saved note file and the mail subject to the
        ' same load.
        Dim loadKey = Trips.GridView1.GetRowCellValue(0, "LoadKey")
        Trips.mnuPrintHaulageNote.PerformClick()
        Assert.That(TreeReportTests.Preview(Nothing).Single(), Does.StartWith("Detail: HAULAGE NOTE" & vbNewLine & "NORTHWIND HAULAGE LIMITED" & vbNewLine & vbNewLine & "Load No: " & loadKey & " "))

        ' The start time is set back one second, so a mail written in the same second as the click
        ' still passes the write-time filter, while older .eml files in the folder are left out.
        Dim started = Date.UtcNow.AddSeconds(-1)
        ' Typing answers the address prompt, then OK answers the confirmation.
        Dim seen = Ui.Answering(Sub() Trips.MnuEmailHaulageNote.PerformClick(), Typing("jo@carrier.example"), DialogResult.OK)
        Assert.AreEqual({"Info: Haulage Note for Load " & loadKey & " e-mailed to jo@carrier.example"}, seen)
        ' Only row 0's load was mailed, so only its EmailSent turns True.
        Assert.AreEqual({"True", "False"}, Column("EmailSent"))
        ' The note file is named by load key under the user's Documents folder; its collect line
        ' carries today's date as dd/MM/yyyy.
        Dim note = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DALRIVIO TMS", "Documents", "HaulageNotes", "HaulageNote_" & loadKey & ".txt")
        StringAssert.Contains("Collect: TO COLLECT, HULL, HU1 1AA on " & Format(Today, "dd/MM/yyyy"), IO.File.ReadAllText(note))
        ' Single both proves that exactly one new mail concerns this load and returns its text; it
        ' throws if there are none or several.
        Dim mail = IO.Directory.GetFiles(MailFolder(), "*.eml").Where(Function(f) IO.File.GetLastWriteTimeUtc(f) >= started).Select(Function(f) IO.File.ReadAllText(f)).
            Single(Function(m) m.Contains("Subject: Haulage Note - Load " & loadKey))
        ' The envelope header proves the recipient, and the file name proves the note went with
        ' the mail.
        StringAssert.Contains("X-Envelope-To: <jo@carrier.example>", mail)
        StringAssert.Contains("HaulageNote_" & loadKey & ".txt", mail)
    End Sub

    <Test>
    Public Sub TripMenuOpensTheTripManagerPrintsTheManifestAndSendsTheTripToTheVehicle()
        Dim tripKey = OpsLoadsOnANewTrip()
        RightClick(ArticTrip(tripKey))
        Dim shown As New List(Of String)
        ' Recording notes the trip manager's caption with its grid's row count, then closes it; 2
        ' is the trip's two loads.
        Ui.Answering(Sub() Trips.MnuTripManager.PerformClick(), Recording(shown, Function(f) CType(f, FTripManager).GridView1.RowCount))
        Assert.AreEqual({"Trip Manager (Trip: " & tripKey & ") 2"}, shown)
        ' The manifest preview gives its header lines and then its row count, again the two loads.
        Trips.mnuTripList.PerformClick()
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "TRIP MANIFEST - TRIP " & tripKey & "  TT01 ART", "2"}, Preview())
        ' Sending the trip sets MobileStatus to 1 on each of its loads.
        Assert.AreEqual({"Info: Trip " & tripKey & " sent to the vehicle"}, Ui.Answering(Sub() Trips.MnuSendTripToVehicle.PerformClick(), DialogResult.OK))
        Assert.AreEqual({"1", "1"}, Column("MobileStatus"))
    End Sub

    <Test>
    Public Sub ReassignsTheTripToAnotherVehicle()
        Dim tripKey = OpsLoadsOnANewTrip()
        Dim trip = ArticTrip(tripKey)
        RightClick(trip)
        ' The answer picks the virtual vehicle in FVehicleAssign and saves; the OK answers the
        ' resulting message.
        Dim seen = Ui.Answering(Sub() Trips.MnuReAssignTripToAnotherVehicle.PerformClick(),
                                New Action(Of Form)(Sub(f)
                                                        CType(f, FVehicleAssign).LookUpVehicle.EditValue = "TT03 VIRTUAL"
                                                        CType(f, FVehicleAssign).BtnSave.PerformClick()
                                                    End Sub), DialogResult.OK)
        Assert.AreEqual({"Info: Trip " & tripKey & " assigned to TT03 VIRTUAL"}, seen)
        ' The trip's old node no longer hangs under TT01 ART once the tree is refreshed.
        Assert.IsNull(trip.ParentNode)
        ' A trip-number search lists the trip's loads, now on the virtual vehicle.
        Search(0, CStr(tripKey))
        Assert.AreEqual({"TT03 VIRTUAL", "TT03 VIRTUAL"}, Column("Vehicle"))
    End Sub

    <Test>
    Public Sub TripCompletesOnlyWhenAllItsLoadsAreDelivered()
        Dim tripKey = OpsLoadsOnANewTrip()
        RightClick(ArticTrip(tripKey))
        ' Both loads are still at status 2, so completion is refused with this message.
        Dim seen = Ui.Answering(Sub() Trips.mnuTripComplete.PerformClick(), DialogResult.OK)
        Assert.AreEqual({"Info: You attempted to complete a trip with undelivered loads, you must mark all loads on a trip as delivered to complete the trip!"}, seen)
        ' The delivered menu acts on the focused row, so each row is focused in turn.
        For Each row In {0, 1}
            Trips.GridView1.FocusedRowHandle = row
            Ui.Answering(Sub() Trips.MnuLoadDelivered.PerformClick(), DialogResult.OK)
        Next
        Assert.AreEqual({"Info: Trip " & tripKey & " Completed"}, Ui.Answering(Sub() Trips.mnuTripComplete.PerformClick(), DialogResult.OK))
        ' VehicleTrips reads the trips back from the database; a completed trip has TripStatus 3.
        Assert.AreEqual(3, VehicleTrips().Single(Function(r) r("TripKey") = tripKey)("TripStatus"))
    End Sub

    <Test>
    Public Sub VehicleAndSubContractorReportsListTheWeeksLoads()
        ' Opens the menu's report form, refreshes and prints it, and returns the preview's header
        ' lines and row count followed by each grid row's customer reference, then closes the
        ' form.
        Dim report = Function(menu As ToolStripMenuItem) As String()
                         Dim shown As String() = Nothing
                         Ui.Answering(Sub() menu.PerformClick(),
                                      New Action(Of Form)(Sub(f)
                                                              Dim r = CType(f, FVehicleReport)
                                                              r.btnRefreshLoadList.PerformClick()
                                                              r.BtnPrint.PerformClick()
                                                              shown = Preview().Concat(Enumerable.Range(0, r.GridView1.RowCount).Select(Function(i) CStr(r.GridView1.GetRowCellValue(i, "CustomerReference")))).ToArray()
                                                              r.Close()
                                                          End Sub))
                         Return shown
                     End Function
        ' The two leading spaces let "  TT01 ART" match the node text "02  TT01 ART" by its
        ' ending.
        RightClick(Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART"))
        ' TT01 ART has 2 loads this week, both TT-EXP-001.
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "TT01 ART", "2", "TT-EXP-001", "TT-EXP-001"}, report(Trips.mnuVehicleLoadReport))
        RightClick(Child(DoubleClick(Root("SUB CONTRACTORS")), "  TRIPTEST CARRIER LTD"))
        ' The carrier has a single load this week, TT-IMP-002.
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "TRIPTEST CARRIER LTD", "1", "TT-IMP-002"}, report(Trips.mnuHaulierStatistics))
    End Sub

    <Test>
    Public Sub TripReportsListAndViewTheTripsAndDeleteAnEmptyOne()
        ' TripType 1 makes NewTrip fill the vehicle lookup, giving an own trip with no loads.
        Dim emptyTrip = AddTrip(1, "TT01 ART")
        Search(2, "TT-EXP")
        Dim loadedTrip = Trips.GridView1.GetRowCellValue(0, "TripKey")
        Dim shown As New List(Of String)
        RightClick(Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART"))
        Ui.Answering(Sub() Trips.MnuVehicleTripReport.PerformClick(),
                     New Action(Of Form)(Sub(f)
                                             Dim r = CType(f, FVehicleReportTrips)
                                             ' RowOf finds each trip's grid row by key, whatever
                                             ' order the report lists them in.
                                             r.GridView1.FocusedRowHandle = RowOf(r, loadedTrip)
                                             ' View Trip opens the trip manager; Recording keeps
                                             ' only its caption here.
                                             Ui.Answering(Sub() r.MnuViewTrip.PerformClick(), Recording(shown))
                                             r.GridControl1.ClearSelection()
                                             r.GridView1.FocusedRowHandle = RowOf(r, emptyTrip)
                                             ' Yes confirms the delete warning, and OK answers the
                                             ' deleted message; both messages join the list.
                                             shown.AddRange(Ui.Answering(Sub() r.MnuDeleteTrip.PerformClick(), DialogResult.Yes, DialogResult.OK))
                                             ' After the delete RowOf gives -1 for the empty trip,
                                             ' while the loaded trip still totals 2 loads, so the
                                             ' line reads "-1 2".
                                             shown.Add(RowOf(r, emptyTrip) & " " & r.GridView1.GetRowCellValue(RowOf(r, loadedTrip), "TotalLoads"))
                                             r.Close()
                                         End Sub))
        Assert.AreEqual({"Trip Manager (Trip: " & loadedTrip & ")", "Warning: You are about to delete Trip " & emptyTrip & vbNewLine & "Do you wish to continue?",
                         "Info: Trip " & emptyTrip & " deleted!", "-1 2"}, shown)

        Search(2, "TT-IMP")
        Dim carrierTrip = Trips.GridView1.GetRowCellValue(0, "TripKey")
        RightClick(Child(DoubleClick(Root("SUB CONTRACTORS")), "  TRIPTEST CARRIER LTD"))
        ' Here Recording adds the carrier trip's TotalLoads to the report's caption: 1 load.
        Ui.Answering(Sub() Trips.mnuSubContractorTripReport.PerformClick(), Recording(shown, Function(f) CType(f, FVehicleReportTrips).GridView1.GetRowCellValue(RowOf(f, carrierTrip), "TotalLoads")))
        Assert.AreEqual("Vehicle Trip Report 1", shown.Last())
    End Sub

    <Test>
    Public Sub TripReportKeepsTripsWithLoadsAndCleansOnlyEmptyOnes()
        Dim emptyTrip = AddTrip(1, "TT01 ART")
        Search(2, "TT-EXP")
        Dim loadedTrip = Trips.GridView1.GetRowCellValue(0, "TripKey")
        Dim seen As List(Of String) = Nothing
        Dim left As New List(Of Integer)
        RightClick(Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART"))
        Ui.Answering(Sub() Trips.MnuVehicleTripReport.PerformClick(),
                     New Action(Of Form)(Sub(f)
                                             Dim r = CType(f, FVehicleReportTrips)
                                             r.GridControl1.ClearSelection()
                                             r.GridView1.FocusedRowHandle = RowOf(r, loadedTrip)
                                             ' A trip with loads draws a single refusal, with no
                                             ' Yes/No question.
                                             seen = Ui.Answering(Sub() r.MnuDeleteTrip.PerformClick(), DialogResult.OK)
                                             ' Clean Trips runs after the refusal, so it has to
                                             ' pick out the empty trip by itself.
                                             r.BtnCleanTrips.PerformClick()
                                             ' Each row left in the report's grid gives its
                                             ' TotalLoads.
                                             left.AddRange(Enumerable.Range(0, r.GridView1.RowCount).Select(Function(i) CInt(r.GridView1.GetRowCellValue(i, "TotalLoads"))))
                                             r.Close()
                                         End Sub))
        Assert.AreEqual({"Info: You cannot delete a Trip with Loads attached!"}, seen)
        Dim kept = VehicleTrips()
        ' The database keeps the loaded trip and has lost the empty one.
        Assert.IsTrue(kept.Any(Function(t) t("TripKey") = loadedTrip) AndAlso Not kept.Any(Function(t) t("TripKey") = emptyTrip))
        ' The report lists as many trips as the database holds for TT01 ART, and each has at least
        ' one load.
        Assert.IsTrue(left.Count = kept.Length AndAlso left.All(Function(n) n > 0))
    End Sub

    <Test>
    Public Sub SubContractorCostsPrintEachHauliersCostsForThePeriod()
        ' Index 9 is the period that enables the date pickers (see
        ' OpensWithPeriodsCustomersAndTheVehicleGroups), so the dates set next take effect.
        Trips.cboPeriod.SelectedIndex = 9
        Trips.dtFromDate.Value = New Date(2024, 3, 1)
        Trips.dtToDate.Value = New Date(2024, 3, 31)
        RightClick(Root("SUB CONTRACTORS"))
        Trips.MnuSubContractorCosts.PerformClick()
        Dim shown = TreeReportTests.Preview(Nothing)
        Assert.That(shown(0), Does.Contain("NORTHWIND HAULAGE LIMITED | Haulier Activity Report | Deliveries From: | 01/03/2024 | To: | 31/03/2024"))
        ' The line after the haulier's group header ends with its total cost for March.
        Assert.That(shown(shown.IndexOf("GroupHeader1: TREE TEST HAULIER LTD") + 1), Does.EndWith("| 250.00"))
    End Sub

    ' Selects the TO-OPS-001 loads and puts them on a new own trip of TT01 ART; the new TripKey.
    Private Function OpsLoadsOnANewTrip() As Integer
        Search(2, "TO-OPS")
        SelectRows(0, 1)
        ' NewTrip answers FTripsAdd and the OK answers the message; the answers are given in the
        ' order the dialogs open.
        Dim seen = Ui.Answering(Sub() Trips.mnuAssignToNewTrip.PerformClick(), NewTrip("TT01 ART"), DialogResult.OK)
        ' Row 0's key is read after the assignment; the message must name that same key.
        Dim tripKey = CInt(Trips.GridView1.GetRowCellValue(0, "TripKey"))
        Assert.AreEqual({"Info: 2 load/s assigned to Trip " & tripKey}, seen)
        Return tripKey
    End Function

    ' Answers FTripsAdd: the vehicle (own trip) or carrier (third-party trip) chosen, then Save.
    Private Function NewTrip(choice As String) As Action(Of Form)
        Return Sub(f)
                   Dim add = CType(f, FTripsAdd)
                   ' TripType 1 takes the vehicle lookup; any other TripType takes the carrier
                   ' lookup.
                   If add.TripType = 1 Then add.LookUpVehicle.EditValue = choice Else add.LookUpCarrier.EditValue = choice
                   add.btnSave.PerformClick()
               End Sub
    End Function

    ' A trip with no loads, added with FTripsAdd as its callers open it; its TripKey.
    Private Function AddTrip(tripType As Integer, choice As String) As Integer
        ' TripType is set before ShowDialog, and TripKey is read once the dialog has closed.
        Dim add As New FTripsAdd With {.TripType = tripType}
        Ui.Answering(Sub() add.ShowDialog(), NewTrip(choice))
        Return add.TripKey
    End Function

    ' Answers a dialog by noting its caption (and what shows) in the list, then closing it.
    Private Function Recording(list As List(Of String), Optional shows As Func(Of Form, Object) = Nothing) As Action(Of Form)
        Return Sub(f)
                   ' With a function given, its value is added after the caption and a space, e.g.
                   ' "Vehicle Trip Report 1".
                   list.Add(If(shows Is Nothing, f.Text, f.Text & " " & CStr(shows(f))))
                   f.Close()
               End Sub
    End Function

    ' Answers an input box with this text.
    Private Function Typing(text As String) As Action(Of Form)
        Return Sub(f)
                   ' The input box must have exactly one TextBox; the first button captioned OK
                   ' confirms it.
                   f.Controls.OfType(Of TextBox).Single().Text = text
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    Private Sub SelectRows(ParamArray rows() As Integer)
        ' The first given row is also focused, for menus that act on the focused row.
        Trips.GridView1.FocusedRowHandle = rows(0)
        ' Clearing first drops rows selected by earlier calls.
        Trips.gcLoads.ClearSelection()
        For Each row In rows
            Trips.gcLoads.Rows(row).Selected = True
        Next
    End Sub

    ' The trip node of TT01 ART with this key, the artic's trips just listed.
    Private Function ArticTrip(tripKey As Object) As TreeListNode
        ' Each call double-clicks the group and the artic again, so the trips are listed anew
        ' before the node is picked by its Tag.
        Return DoubleClick(Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART")).Nodes.Cast(Of TreeListNode).Single(Function(n) n.Tag = tripKey)
    End Function

    ' Right-clicks the node as a user does: the tree's MouseDown over it (which readies its menu).
    Private Sub RightClick(node As TreeListNode)
        ' The point is 5 pixels inside the node and at half its height, so the tree's hit test
        ' lands on this node.
        Dim args As New MouseEventArgs(MouseButtons.Right, 1, node.Bounds.X + 5, node.Bounds.Y + node.Bounds.Height \ 2, 0)
        ' OnMouseDown is protected, so reflection calls it to raise the tree's MouseDown as a real
        ' click would.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Trips.tlVehicles, {args})
    End Sub

    ' The row of the trip in a trip report's grid (-1: none).
    Private Function RowOf(report As Form, tripKey As Object) As Integer
        Dim view = CType(report, FVehicleReportTrips).GridView1
        ' The late-bound "=" compares the cell with the key whatever their boxed types.
        Dim rows = Enumerable.Range(0, view.RowCount).Where(Function(i) view.GetRowCellValue(i, "TripKey") = tripKey)
        ' -1 when no row holds the key, as after a delete.
        Return If(rows.Any(), rows.First(), -1)
    End Function

    ' TT01 ART's current trips, as the vehicle trip report lists them.
    Private Function VehicleTrips() As DataRow()
        ' The Name/Value table is the parameter list SelectData takes.
        Dim parameters As New DataTable
        parameters.Columns.Add("Name", GetType(String))
        parameters.Columns.Add("Value", GetType(Object))
        ' The artic node's Tag is its vehicle key.
        parameters.Rows.Add("@VehicleKey", CType(Child(DoubleClick(Root("MY ARTICS")), "  TT01 ART").Tag, Integer))
        ' Select() with no filter returns every row the procedure returns.
        Return New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Select_Trips_ByVehicleReg", parameters).Select()
    End Function

End Class
