Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList.Nodes

' FTrips' vehicle tree as its double-click handler fills it, and the reports' previews with the rows
' of their stored procedures (TestData.sql: vehicle TR33 TST, its trip of today with two loads, one
' delivered; a booking delivered on 5 March 2024 with an open revenue line and a haulier's cost).
Public Class TreeReportTests

    ''' <summary>FTrips on screen with its root nodes (made by FTrips_Load's CreateRootNodes where that
    ''' runs; else appended here as it appends them).</summary>
    Private Shared Function OpenTrips() As FTrips
        Ui.SignIn()
        Dim trips As New FTrips With {.StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
        Ui.Answering(Sub()
                         trips.Show()
                         Ui.Pump()
                     End Sub)
        If Not trips.tlVehicles.Nodes.Any(Function(n) n.GetDisplayText(0) = "MY VEHICLES") Then
            For Each root In {"MY VEHICLES", "MY ARTICS", "MY RIGIDS", "MY VANS", "VIRTUAL VEHICLES", "SUB CONTRACTORS"}
                trips.tlVehicles.AppendNode(New Object() {root}, -1)
            Next
        End If
        Return trips
    End Function

    ''' <summary>Double-clicks a point of the tree as the mouse does: the pointer moves there, then the
    ''' button messages reach the tree.</summary>
    Private Shared Sub DoubleClick(tree As Control, pt As Point)
        Cursor.Position = tree.PointToScreen(pt)
        Ui.Pump(100)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each msg In {&H201, &H202, &H203, &H202}
            wndProc.Invoke(tree, New Object() {Message.Create(tree.Handle, msg, New IntPtr(If(msg = &H202, 0, 1)), New IntPtr((pt.Y << 16) Or pt.X))})
        Next
        Ui.Pump()
    End Sub

    Private Shared Sub DoubleClick(node As TreeListNode)
        DoubleClick(node.TreeView, New Point(node.Bounds.X + 4, node.Bounds.Y + node.Bounds.Height \ 2))
    End Sub

    <Test>
    Public Sub TripsTreeDrillsFromVehiclesToATripsLoads()
        Dim trips = OpenTrips()
        Dim myVehicles = trips.tlVehicles.Nodes.First(Function(n) n.GetDisplayText(0) = "MY VEHICLES")
        DoubleClick(myVehicles)
        Dim vehicle = myVehicles.Nodes.Single(Function(n) n.GetDisplayText(0) = "01  TR33 TST")
        Assert.AreEqual(1, vehicle.Level)
        Assert.AreEqual(15, vehicle.StateImageIndex, "loads undelivered")
        Assert.IsInstanceOf(Of Integer)(vehicle.Tag)

        DoubleClick(vehicle)
        Dim trip = vehicle.Nodes.Single()
        Assert.AreSame(vehicle, trip.ParentNode)
        Assert.AreEqual(2, trip.Level)
        Assert.AreEqual("01  " & trip.Tag & "  DRIVER", trip.GetDisplayText(0))
        Assert.AreEqual(10, trip.StateImageIndex)

        DoubleClick(trip)
        Assert.AreEqual(2, trips.GridView1.RowCount)
        Assert.AreEqual(trip.Tag, trips.GridView1.GetRowCellValue(0, "TripKey"))

        ' Another double-click rebuilds the branch rather than adding the vehicles again.
        DoubleClick(myVehicles)
        Assert.AreEqual(1, myVehicles.Nodes.Where(Function(n) n.GetDisplayText(0) = "01  TR33 TST").Count())
        trips.Close()
    End Sub

    <Test>
    Public Sub TripsTreeHitsTheNodeUnderThePointAndNothingBelow()
        Dim trips = OpenTrips()
        Dim last = trips.tlVehicles.Nodes.LastNode
        Dim onLast = trips.tlVehicles.CalcHitInfo(New Point(last.Bounds.X + 4, last.Bounds.Y + 2))
        Assert.AreSame(last, onLast.Node)
        Assert.AreEqual(DevExpress.XtraTreeList.HitInfoType.Cell, onLast.HitInfoType)
        Dim below As New Point(10, last.Bounds.Bottom + 20)
        Assert.IsNull(trips.tlVehicles.CalcHitInfo(below).Node)
        DoubleClick(trips.tlVehicles, below)
        Assert.IsFalse(trips.tlVehicles.Nodes.Any(Function(n) n.HasChildren))
        trips.Close()
    End Sub

    ''' <summary>The preview's bands as shown, one line a band: its name, then its labels' texts in reading order.
    ''' Nothing: the preview the program opened.</summary>
    Friend Shared Function Preview(report As XtraReport) As List(Of String)
        If report IsNot Nothing Then
            Dim tool As New ReportPrintTool(report)
            tool.ShowPreview()
        End If
        Ui.Pump()
        Dim window = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text = "Print Preview")
        Dim page = window.Controls.Find("Page", True).Single()
        Dim bands = page.Controls.Cast(Of Control)().Select(Function(band) band.Name & ": " &
                        String.Join(" | ", band.Controls.OfType(Of Label)().OrderBy(Function(l) l.Top).ThenBy(Function(l) l.Left).Select(Function(l) l.Text))).ToList()
        window.Close()
        Return bands
    End Function

    <Test>
    Public Sub SubContractorReportShowsEachHauliersDeliveriesInTheDates()
        Ui.SignIn()
        Dim report As New XSubContractorReport
        report.Parameters("FromDate").Value = New Date(2024, 3, 1)
        report.Parameters("ToDate").Value = New Date(2024, 3, 31)
        Dim shown = Preview(report)
        Assert.That(shown(0), Does.Contain("Haulier Activity Report | Deliveries From: | 01/03/2024 | To: | 31/03/2024 | Booking No"))
        Dim group = shown.IndexOf("GroupHeader1: TREE TEST HAULIER LTD")
        Assert.That(shown(group + 1), Does.Match("^Detail: \d+ \| GRIMSBY \| LEEDS \| 05/03/2024 \| 1200 \| 250.00$"))
        Assert.AreEqual("GroupFooter1: Total | 250.00", shown(group + 2))

        ' The dates reach the procedure: a range that ends the day before has no deliveries.
        report = New XSubContractorReport
        report.Parameters("FromDate").Value = New Date(2024, 3, 1)
        report.Parameters("ToDate").Value = New Date(2024, 3, 4)
        CollectionAssert.DoesNotContain(Preview(report), "GroupHeader1: TREE TEST HAULIER LTD")
    End Sub

    <Test>
    Public Sub InvoiceListShowsTheCustomersOpenRevenue()
        Ui.SignIn()
        Dim directory = New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", Nothing)
        Dim customer = directory.Rows.Cast(Of DataRow)().Single(Function(r) r("Name").ToString() = "TREE TEST CUSTOMER LTD")
        ' As FInvoicing sets them before printing.
        Dim report As New XInvoiceList
        report.Parameters("CustomerKey").Value = customer("DirectoryKey")
        report.Parameters("CustomerKey").Visible = False
        report.Parameters("CompanyName").Value = UCase(Global.BELTARA.My.Settings.MyCompanyName)
        report.RequestParameters = False
        report.CreateDocument()
        Dim shown = Preview(report)
        Assert.That(shown(0), Does.StartWith("TopMargin: NORTHWIND HAULAGE LIMITED | Uninvoiced Bookings | Booking No"))
        Assert.AreEqual("GroupHeader1: TREE TEST CUSTOMER LTD", shown(1))
        Assert.That(shown(2), Does.Match("^Detail: \d+ \| TREE-REPORT-1 \| GRIMSBY \| LEEDS \| 05/03/2024 \| 400.00$"))
        Assert.AreEqual("GroupFooter1: Total | 400.00", shown(3))
        Assert.That(shown(4), Does.StartWith("BottomMargin:"))
    End Sub

End Class
