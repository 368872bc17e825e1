Imports System.IO

' The MIS screen (FFinancial) and the Tools screen (FTools), opened from FParent's side menu, and the
' shipment XML work of clsA2BXML. The MIS figures are the 2021 rows of TestData.sql.
Public Class MisToolsTests

    Private Parent As FParent

    <TearDown>
    Public Sub CloseScreens()
        ' Closes every print preview left open, including ones a failed assertion stopped Preview
        ' from closing, so the next test's Last() lookup in Preview cannot pick up a stale window.
        For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Print Preview").ToArray()
            window.Close()
        Next
        ' Parent is Nothing when a test failed before OpenScreen ran, hence the null-conditional;
        ' it is cleared so the next test starts without a disposed form.
        Parent?.Dispose()
        Parent = Nothing
    End Sub

    ''' <summary>Signs in, opens FParent and clicks the side-menu button; returns the screen it shows.</summary>
    Private Function OpenScreen(Of T As Form)(button As Func(Of FParent, Control)) As T
        ' Each screen is opened by signing in and building a fresh FParent; the form that belongs
        ' to the result is read afterwards from the panel that hosts it.
        Ui.SignIn()
        Parent = New FParent
        ' Showing the parent and clicking run inside Ui.Answering, with Ui.Pump after each step,
        ' so the form's load and the button's work are processed before the screen is looked up.
        Ui.Answering(Sub()
                         Parent.Show()
                         Ui.Pump()
                         CType(button(Parent), DevExpress.XtraEditors.SimpleButton).PerformClick()
                         Ui.Pump()
                     End Sub)
        ' Single with the Visible filter throws unless exactly one visible screen of type T sits
        ' in PanelControl2, so a button that fails to show the screen fails the test here.
        Return Parent.PanelControl2.Controls.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>The lines of the print preview a button opens: header, captions, rows, footer (cells split by tabs).</summary>
    Private Shared Function Preview(print As DevExpress.XtraEditors.SimpleButton) As String()
        print.PerformClick()
        ' Last takes the most recently opened preview, because several windows may share the
        ' caption "Print Preview".
        Dim window = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text = "Print Preview")
        ' The "Pages" control's text holds the whole printout, one line per row, split on line
        ' feeds only.
        Dim lines = window.Controls.Find("Pages", True).Single().Text.Split(ChrW(10))
        window.Close()
        Return lines
    End Function

    ''' <summary>A field of the rows bound to a grid, in their order.</summary>
    Private Shared Function Cells(view As DevExpress.XtraGrid.Views.Grid.GridView, field As String) As List(Of String)
        ' Values come from the DataTable bound to the grid rather than from the view, so they
        ' follow the table's row order, not any sorting or grouping in the view.
        Return CType(view.GridControl.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(field))).ToList()
    End Function

    <Test>
    Public Sub YearlySummaryShowsEachMonthOfTheChosenYear()
        Dim mis = OpenScreen(Of FFinancial)(Function(p) p.BtnMIS)
        mis.cmbYear.Text = "2021"
        mis.btnRefreshSummary.PerformClick()
        ' For 2021 the booking grid has two in March, none in April and one in July, three in
        ' total, and each figure is converted to Integer before comparing.
        Assert.AreEqual({2, 0, 1, 3}, {"March", "April", "July", "TotalBookings"}.Select(Function(m) CInt(mis.GridView3.GetRowCellValue(0, m))))
        Assert.AreEqual(7500, CInt(mis.GridView4.GetRowCellValue(0, "TotalVolume")))
        ' Revenue for March is 750.50 and for July 800, totalling 1550.50; these are the same two
        ' vehicles' figures the vehicle analysis test prints.
        Assert.AreEqual({750.5D, 800D, 1550.5D}, {"March", "July", "TotalRevenue"}.Select(Function(m) CDec(mis.GridView5.GetRowCellValue(0, m))))
        Assert.AreEqual({200D, 300D, 500D}, {"March", "July", "TotalCosts"}.Select(Function(m) CDec(mis.GridView6.GetRowCellValue(0, m))))
    End Sub

    <Test>
    Public Sub RevenueByCustomerAndCostsBySupplierForAPeriodArePrinted()
        Dim mis = OpenScreen(Of FFinancial)(Function(p) p.BtnMIS)
        mis.XtraTabControl1.SelectedTabPage = mis.XtraTabPage2
        ' Index 9 is the custom period, and only it leaves the date pickers enabled for the values
        ' set below.
        mis.cboPeriod.SelectedIndex = 9 ' CUSTOM
        mis.DtFromDate.Value = #3/20/2021 14:00#
        mis.DtToDate.Value = #7/5/2021 09:00#
        mis.BtnRefreshProfitAnalysis.PerformClick()
        ' Whole days: the bookings collected on the 20th March and on the 5th July count.
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "Customer" & vbTab & "Revenue", "MIS TEST FIRST CUSTOMER" & vbTab & "250.50",
                         "MIS TEST SECOND CUSTOMER" & vbTab & "800.00", vbTab & "1050.50"}, Preview(mis.BtnPrintRevenue))
        ' Skip(1) drops the header line, so only the captions, the one supplier row and its total
        ' are compared.
        Assert.AreEqual({"Supplier" & vbTab & "Cost", "MIS TEST FUEL SUPPLIER" & vbTab & "300.00", vbTab & "300.00"}, Preview(mis.BtnPrintCost).Skip(1))
    End Sub

    <Test>
    Public Sub CustomerRevenueForOneCustomerAndFromAfterToRefused()
        Dim mis = OpenScreen(Of FFinancial)(Function(p) p.BtnMIS)
        mis.XtraTabControl1.SelectedTabPage = mis.XtraTabPage3
        ' The customer combo puts CUSTOM at 12, after its twelve months, unlike the period combo's
        ' 9.
        mis.cboCustomerRevenuePeriod.SelectedIndex = 12 ' CUSTOM
        mis.DeRevenueFrom.EditValue = #4/1/2021#
        mis.DeRevenueTo.EditValue = #8/31/2021#
        mis.LookUpCustomer.EditValue = "MIS TEST SECOND CUSTOMER"
        mis.BtnRefreshTotalRevenue.PerformClick()
        Assert.AreEqual({"MIS-B1"}, Cells(mis.GridView7, "CustomerReference"))

        ' From after To: refused, and the grid stays as it was.
        mis.DeRevenueFrom.EditValue = #9/1/2021#
        ' With From (1 September) after To (31 August) the refresh stops at the message, and
        ' MIS-B1 stays the only row.
        Dim seen = Ui.Answering(Sub() mis.BtnRefreshTotalRevenue.PerformClick(), DialogResult.OK)
        Assert.AreEqual({"Info: From Date cannot be greater than To Date!"}, seen)
        Assert.AreEqual({"MIS-B1"}, Cells(mis.GridView7, "CustomerReference"))
    End Sub

    <Test>
    Public Sub VehicleRevenueByDeliveryDateIsGroupedByVehicleWithTotalsAndPrinted()
        Dim mis = OpenScreen(Of FFinancial)(Function(p) p.BtnMIS)
        mis.XtraTabControl1.SelectedTabPage = mis.XtraTabPage4
        mis.DtFrom.EditValue = #3/1/2021#
        mis.DtTo.EditValue = #7/31/2021#
        Dim drawn As New List(Of String)
        ' The group row text exists only when the grid draws, so each drawn group row's text is
        ' collected; drawing repeats, hence Distinct below.
        AddHandler mis.GridView8.CustomDrawGroupRow, Sub(s, e) drawn.Add(CType(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo).GroupText)
        mis.BtnRefreshVehicleAnalysis.PerformClick()
        ' Refresh paints the grid synchronously, which raises CustomDrawGroupRow for the visible
        ' group rows.
        mis.gcVehicleRevenue.Refresh()
        ' One collapsed row per vehicle, as FFinancial writes it, with the vehicle's revenue.
        Assert.AreEqual(2, mis.GridView8.RowCount)
        ' Each group text pads the registration to 59 characters, adds "Revenue: " and
        ' right-aligns the amount in 10 characters, e.g. "MIS21 ART" plus 50 spaces, then
        ' "Revenue: " and "    800.00".
        Assert.AreEqual({"MIS21 ART".PadRight(59) & "Revenue: " & "800.00".PadLeft(10), "MIS21 VAN".PadRight(59) & "Revenue: " & "750.50".PadLeft(10)}, drawn.Distinct())
        mis.BtnExpandAll.PerformClick()
        ' Expanded there are 5 rows, the 2 group rows plus 3 load rows; the button then offers
        ' "Collapse All".
        Assert.AreEqual(5, mis.GridView8.RowCount)
        Assert.AreEqual("Collapse All", mis.BtnExpandAll.Text)
        ' Printed as shown: each vehicle's row with its trip revenue, then its loads; the total last.
        Dim lines = Preview(mis.BtnPrintVehicleAnalysis)
        Assert.AreEqual({"Vehicle Reg: MIS21 ART         (Trip Revenue:  800.00)", "Vehicle Reg: MIS21 VAN         (Trip Revenue:  750.50)"}, {lines(2), lines(4)})
        ' Eight lines are header, captions, 2 vehicle rows, 3 loads and the total; with the
        ' vehicle rows at 2 and 4, one load lies between them and two follow, and the total sits
        ' five tabs in.
        Assert.AreEqual({8, vbTab & vbTab & vbTab & vbTab & vbTab & "1550.50"}, {lines.Length, lines.Last()})

        ' Nothing delivered in the range: the message, and an empty grid.
        mis.DtFrom.EditValue = #1/1/2020#
        mis.DtTo.EditValue = #1/31/2020#
        Dim seen = Ui.Answering(Sub() mis.BtnRefreshVehicleAnalysis.PerformClick(), DialogResult.OK)
        ' The message box here has an empty caption, hence the leading ": ".
        Assert.AreEqual({": No Loads Found For Your search Criteria!"}, seen)
        Assert.AreEqual(0, mis.GridView8.RowCount)
        ' An empty search also resets the expand button's text back to "Expand All".
        Assert.AreEqual("Expand All", mis.BtnExpandAll.Text)
    End Sub

    <Test>
    Public Sub EventsOfAPeriodAndTypeAreCountedAndPrinted()
        ' The fresh comment makes the inserted event recognisable among events that earlier runs
        ' left in the database.
        Dim comment = "Collected " & Guid.NewGuid().ToString("N")
        Dim tools = OpenScreen(Of FTools)(Function(p) p.btnTools)
        Dim parameters As New DataTable
        parameters.Columns.Add("Name", GetType(String))
        parameters.Columns.Add("Value", GetType(Object))
        parameters.Rows.Add("@EventType", 18)
        parameters.Rows.Add("@EventBy", "Test User")
        parameters.Rows.Add("@EventDescription", comment)
        ' The event is written straight through the data layer's insert procedure, so the test
        ' needs no other screen to create it.
        Call New clsDALRIVIOData().InsertData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", parameters)

        tools.LookupEventTypes.EditValue = "LOAD COLLECTED"
        tools.BtnRefreshList.PerformClick()
        ' The inserted comment is looked up in the column EventDesciption, while EventDescription
        ' must hold only the chosen type's name.
        Assert.Contains(comment, Cells(tools.GridView1, "EventDesciption"))
        CollectionAssert.AreEquivalent({"LOAD COLLECTED"}, Cells(tools.GridView1, "EventDescription").Distinct())
        Assert.AreEqual(CStr(tools.GridView1.RowCount), tools.TxtTotalEventsShown.Text)
        ' The printout has exactly two lines beyond the grid's rows.
        Assert.AreEqual(tools.GridView1.RowCount + 2, Preview(tools.BtnPrintExport).Length)

        ' No events next week: the message, and the total shows 0 (not the previous count).
        tools.cboPeriod.SelectedIndex = 4
        Dim seen = Ui.Answering(Sub() tools.BtnRefreshList.PerformClick(), DialogResult.OK)
        Assert.AreEqual({"Info: No Events Found For Your Date Seletion"}, seen)
        Assert.AreEqual("0", tools.TxtTotalEventsShown.Text)
    End Sub

    <Test>
    Public Sub TwoPostcodesAreGeocodedAndTheDistanceBetweenThemWorkedOut()
        Dim tools = OpenScreen(Of FTools)(Function(p) p.btnTools)
        tools.XtraTabControl1.SelectedTabPage = tools.XtraTabPage2
        tools.TxtPostcodeFrom.Text = "DN41 8DD"
        tools.TxtPostcodeTo.Text = "LS1 4AP"
        tools.BtnGeocodeLookup.PerformClick()
        Dim locations As New ClsLocations
        ' The lookup takes the postcode without its space and returns three entries, the third
        ' Nothing; the screen must show the first two.
        Assert.AreEqual(locations.GeocodeFromPostcodeLookup("DN418DD"), {tools.TxtLatitudeFrom.Text, tools.TxtLongtitudeFrom.Text, Nothing})
        Assert.AreEqual(locations.GeocodeFromPostcodeLookup("LS14AP"), {tools.TxtLatitudeTo.Text, tools.TxtLongtitudeTo.Text, Nothing})
        Assert.IsTrue(tools.BtnDistanceLookup.Enabled)

        tools.BtnDistanceLookup.PerformClick()
        Dim byPosition = {tools.TxtDistance.Text, tools.TxtEstimatedTime.Text}
        ' The distance has exactly three digits before the point and one after, e.g. "045.3", and
        ' the time is hh:mm.
        StringAssert.IsMatch("^\d{3}\.\d$", byPosition(0))
        StringAssert.IsMatch("^\d\d:\d\d$", byPosition(1))

        ' By postcode: the positions are cleared, the same road distance and time.
        tools.BtnDistanceLookupPostcode.PerformClick()
        Assert.AreEqual(byPosition, {tools.TxtDistance.Text, tools.TxtEstimatedTime.Text})
        Assert.AreEqual("", tools.TxtLatitudeFrom.Text)
        Assert.IsFalse(tools.BtnDistanceLookup.Enabled)
    End Sub

    <Test>
    Public Sub PostcodesAreCheckedBeforeAnyLookup()
        Dim tools = OpenScreen(Of FTools)(Function(p) p.btnTools)
        tools.XtraTabControl1.SelectedTabPage = tools.XtraTabPage2
        ' The cases cover an empty start, a missing space, lower case, an empty destination and a
        ' short inward code; both lookup buttons must refuse each.
        For Each c In {("", "LS1 4AP", "Please enter a Start Point Postcode!"),
                       ("DN418DD", "LS1 4AP", "Incorrect Postcode Format!"),
                       ("dn41 8dd", "LS1 4AP", "Incorrect Postcode Format!"),
                       ("DN41 8DD", "", "Please enter a Destination Postcode!"),
                       ("DN41 8DD", "LS1 4A", "Incorrect Postcode Format!")}
            tools.TxtPostcodeFrom.Text = c.Item1
            tools.TxtPostcodeTo.Text = c.Item2
            For Each button In {tools.BtnGeocodeLookup, tools.BtnDistanceLookupPostcode}
                ' The distance is filled beforehand so the empty check below proves a refused
                ' lookup clears it.
                tools.TxtDistance.Text = "999.9"
                Dim seen = Ui.Answering(Sub() button.PerformClick(), DialogResult.OK)
                Assert.AreEqual({": " & c.Item3}, seen, c.ToString())
                ' Concatenating the three fields and comparing with "" asserts all three are empty
                ' at once.
                Assert.AreEqual("", tools.TxtDistance.Text & tools.TxtLatitudeFrom.Text & tools.TxtLatitudeTo.Text)
                Assert.IsFalse(tools.BtnDistanceLookup.Enabled)
            Next
        Next
        ' Outward codes of each shape pass: A9, A99, AA9, AA99, A9A, AA9A.
        For Each postcode In {"M1 1AE", "B33 8TH", "DN4 5HT", "DN41 8DD", "W1A 0AX", "EC1A 1BB"}
            tools.TxtPostcodeFrom.Text = postcode
            tools.TxtPostcodeTo.Text = postcode
            ' Ui.Answering with no answer returns no texts when no message box opens, so an empty
            ' result means the postcode passed.
            Assert.IsEmpty(Ui.Answering(Sub() tools.BtnGeocodeLookup.PerformClick()), postcode)
            Assert.IsTrue(tools.BtnDistanceLookup.Enabled, postcode)
        Next
    End Sub

    <Test>
    Public Sub PeriodCombosSetTheirRanges()
        ' DayOfWeek counts from Sunday as 0, so on a Wednesday (3) this goes back three days to
        ' the last Sunday.
        Dim sunday = Date.Today.AddDays(-Date.Today.DayOfWeek)
        Dim first = New Date(Date.Today.Year, Date.Today.Month, 1)
        ' index: from, to; every preset but CUSTOM (9) locks the dates.
        Dim ranges = {(Date.Today, Date.Today), (Date.Today, sunday.AddDays(62)), (sunday, sunday.AddDays(6)),
                      (sunday.AddDays(-7), sunday.AddDays(-1)), (sunday.AddDays(7), sunday.AddDays(13)),
                      (first, first.AddMonths(1).AddDays(-1)), (first.AddMonths(-1), first.AddDays(-1)),
                      (sunday.AddDays(-7), sunday.AddDays(6)), (sunday, sunday.AddDays(13)), (sunday, sunday.AddDays(6))}
        Dim tools = OpenScreen(Of FTools)(Function(p) p.btnTools)
        ' The MIS screen is opened beside the Tools screen in the same parent, so both combos can
        ' be set in one loop.
        Parent.BtnMIS.PerformClick()
        Dim mis = Parent.PanelControl2.Controls.OfType(Of FFinancial)().Single()
        For i = 0 To 9
            tools.cboPeriod.SelectedIndex = i
            mis.cboPeriod.SelectedIndex = i
            ' FTools covers whole days: from midnight to the last second of the last day.
            Assert.AreEqual((ranges(i).Item1, ranges(i).Item2.AddDays(1).AddSeconds(-1)), (tools.DtFromDate.Value, tools.DtToDate.Value), "FTools " & i)
            Assert.AreEqual(ranges(i), (mis.DtFromDate.Value.Date, mis.DtToDate.Value.Date), "FFinancial " & i)
            ' Only FTools' From and FFinancial's To are checked, each enabled just for index 9.
            Assert.AreEqual({i = 9, i = 9}, {tools.DtFromDate.Enabled, mis.DtToDate.Enabled}, "enabled " & i)
        Next
        ' The month combos: that month of this year, locked; CUSTOM unlocks.
        For m = 0 To 11
            ' Month combo index m is month m + 1 of the current year, so index 0 covers 1 to 31
            ' January.
            Dim month = New Date(Date.Today.Year, m + 1, 1)
            mis.CboVehiclePeriod.SelectedIndex = m
            mis.cboCustomerRevenuePeriod.SelectedIndex = m
            Assert.AreEqual({month, month.AddMonths(1).AddDays(-1)}, {mis.DtFrom.EditValue, mis.DtTo.EditValue}, "vehicle " & m)
            Assert.AreEqual({month, month.AddMonths(1).AddDays(-1)}, {mis.DeRevenueFrom.EditValue, mis.DeRevenueTo.EditValue}, "customer " & m)
            ' Both pickers must be locked; OrElse fails the assertion if either one is enabled.
            Assert.IsFalse(mis.DtFrom.Enabled OrElse mis.DeRevenueTo.Enabled)
        Next
        mis.CboVehiclePeriod.SelectedIndex = 12
        mis.cboCustomerRevenuePeriod.SelectedIndex = 12
        Assert.IsTrue(mis.DtTo.Enabled AndAlso mis.DeRevenueFrom.Enabled)
    End Sub

    <Test>
    Public Sub ShipmentFileIsReadIntoFieldRows()
        ' A unique name per run keeps parallel or repeated runs from reading each other's file.
        Dim file = Path.Combine(Path.GetTempPath(), "shipment-" & Guid.NewGuid().ToString("N") & ".xml")
        IO.File.WriteAllText(file,
            "<shipment xmlns=""urn:shipment-out""><transmitter>EDI1</transmitter>" &
            "<bespokeHook><bespokeValue>i</bespokeValue></bespokeHook>" &
            "<file><primaryReference>JOB-7</primaryReference><customItems><countryOfDespatch>NL</countryOfDespatch></customItems>" &
            "<address><addressType>1</addressType><addressDetails><nameLine1>ROTTERDAM DEPOT</nameLine1><postalCode>3011 AA</postalCode></addressDetails></address>" &
            "<address><addressType>4</addressType><addressDetails><nameLine1>LEEDS STORE</nameLine1><cityName>LEEDS</cityName></addressDetails></address>" &
            "<goodsLine><subQuantity><quantity>12</quantity><grossWeight>3400</grossWeight><loadingMeters>4.8</loadingMeters><Hazardous>N</Hazardous></subQuantity></goodsLine>" &
            "</file></shipment>")
        ' The reader returns a table of FieldName and FieldValue rows, which is read back as a
        ' dictionary below.
        Dim rows = New clsA2BXML().ReadBlujayXMLShipmentOut(file)
        IO.File.Delete(file)
        ' ToDictionary throws on a repeated field name, so this also checks that each field
        ' appears once.
        Dim fields = rows.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("FieldName")), Function(r) CStr(r("FieldValue")))
        ' All 38 fields are present even though the file sets few elements; the missing ones come
        ' back as "".
        Assert.AreEqual(38, fields.Count)
        ' Direction "i": the job reference is the collection's.
        Assert.AreEqual({"EDI1", "JOB-7", "JOB-7", "", "NL", ""},
                        {"transmitter", "CustomerReference", "CollectReference", "DeliverReference", "CountryOfDespatch", "CountryOfDestination"}.Select(Function(k) fields(k)))
        ' Address type 1 fills the Collect fields and type 4 the Deliver fields.
        Assert.AreEqual({"ROTTERDAM DEPOT", "3011 AA", "LEEDS STORE", "LEEDS"}, {"CollectName", "CollectPostcode", "DeliverName", "DeliverTown"}.Select(Function(k) fields(k)))
        Assert.AreEqual({"12", "3400", "4.8", "N", ""}, {"Quantity", "Weight", "Deck", "Hazardous", "Cube"}.Select(Function(k) fields(k)))
    End Sub

    <Test>
    Public Sub DocumentIsEncodedIntoTheUploadFileAndAFailureAlerted()
        ' The outside addresses, the SMTP host among them, are set to the local ones in StandIns,
        ' so the failure below goes to the mail folder instead of a real server.
        UseStandIns()
        Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\DALRIVIO\XMLDocuments\"
        ' The output folder is removed first so the file loaded below can only be the one this
        ' call wrote.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Dim document = Path.Combine(Path.GetTempPath(), "pod-" & Guid.NewGuid().ToString("N") & ".pdf")
        ' The bytes include 0 and 255 so the Base64 round trip is checked on bytes outside
        ' printable text.
        Dim content As Byte() = {37, 80, 68, 70, 0, 255}
        IO.File.WriteAllBytes(document, content)
        Dim reference = "REF" & Guid.NewGuid().ToString("N").Substring(0, 8)

        Assert.IsTrue(New clsA2BXML().EncodeDocumentIntoXML(reference, document))
        ' The output is named "POD" plus the reference plus ".xml" inside the folder above.
        Dim root = XDocument.Load(folder + "POD" + reference + ".xml").Root
        Dim ns As XNamespace = "http://tms-lsp.blujaysolutions.net/api/upload"
        Assert.AreEqual(reference, root.Element(ns + "ediReference").Value)
        Assert.AreEqual("POD" & reference & ".xml", root.Element(ns + "archivedDocument").Element(ns + "filename").Value)
        Assert.AreEqual(content, Convert.FromBase64String(root.Element(ns + "archivedDocument").Element(ns + "Content").Value))
        IO.File.Delete(document)

        ' A document that is not there: False, and the alert goes to the mail sink (no message box).
        Dim result As Boolean = True
        ' Run returns Nothing when no modal form opened, so this asserts the failure raised no
        ' message box while the result is captured in the lambda.
        Assert.IsNull(MessageBoxCloser.Run(Sub() result = New clsA2BXML().EncodeDocumentIntoXML(reference, document)))
        Assert.IsFalse(result)
    End Sub

End Class
