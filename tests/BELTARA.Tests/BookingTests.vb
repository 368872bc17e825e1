' The Bookings screen (FBookings inside FParent) and the simple booking form as FBookings opens it,
' with the dialogs the form opens; bookings are entered through the form itself.
Public Class BookingTests

    ''' <summary>
    ''' Shared by every test in the run and empty until the first OpenBookings, which creates one
    ''' directory entry under this name. Every later booking, filter and directory lookup in these
    ''' tests then points at that same entry.
    ''' </summary>
    Friend Shared Customer As String
    ''' <summary>
    ''' A time-of-day stamp that keeps this run's names and references apart from earlier runs. At
    ''' 14:25:03.123 it is "142503123", which gives the customer "BOOKING CUSTOMER 142503123" and
    ''' references such as "LIST142503123".
    ''' </summary>
    Friend Shared Tag As String
    ''' <summary>
    ''' The main window opened by the latest OpenBookings; CloseParent disposes it after each test.
    ''' </summary>
    Private Parent As FParent

    ' FParent with its Bookings screen shown, as a user gets it from the side menu. The first call
    ' enters this run's customer (also a supplier) in the directory entry form.
    Friend Function OpenBookings() As FBookings
        Ui.SignIn()
        ' This is set again on every call because TheViewerSettingChoosesTheComplexForm switches
        ' it to the complex form. Without it, a test run after that one would get FBookingHaulage
        ' where it expects FBookingHaulageSimple, and the cast in Later would fail.
        Global.BELTARA.My.Settings.DefaultBookingViewer = "SIMPLE (Single Item)"
        ' Only the first call of the run creates the directory entry; later calls reuse Customer
        ' and Tag.
        If Customer Is Nothing Then
            Tag = Format(Now, "HHmmssfff")
            Customer = "BOOKING CUSTOMER " & Tag
            Dim entry As New FDirectoryEntry With {.EditMode = 1}
            Ui.Answering(Sub()
                             entry.Show()
                             entry.txtName.EditValue = Customer
                             entry.txtAddress1.EditValue = "1 DOCK ROAD"
                             entry.txtTown.EditValue = "GRIMSBY"
                             entry.txtPostCode.EditValue = "DN31 1AA"
                             entry.LookUpCountry.EditValue = "UNITED KINGDOM"
                             ' The entry is ticked as both customer and supplier, so it can be
                             ' picked on a booking and also as the party on a cost line.
                             entry.ceCustomer.Checked = True
                             entry.ceSupplier.Checked = True
                             entry.btnSave.PerformClick()
                         End Sub, DialogResult.OK)
        End If
        ' A new main window is opened for each call, and the directory entry above is already
        ' saved before it opens.
        Parent = New FParent
        Ui.Answering(Sub()
                         Parent.Show()
                         Ui.Pump()
                         Parent.btnBookings.PerformClick()
                         Ui.Pump()
                     End Sub)
        ' The Bookings screen is hosted inside PanelControl2. Single throws if the click produced
        ' no screen or more than one, so a failure to open stops the test here.
        Return Parent.PanelControl2.Controls.OfType(Of FBookings).Single()
    End Function

    ''' <summary>
    ''' Runs after every test: it disposes the main window, then reports any exception that a Later
    ''' answer caught.
    ''' </summary>
    <TearDown>
    Public Sub CloseParent()
        Parent?.Dispose()
        Dim thrown = Failure
        ' Failure is shared, so it is cleared before Assert.Fail throws; otherwise the same
        ' exception would fail every test that follows.
        Failure = Nothing
        If thrown IsNot Nothing Then Assert.Fail(thrown.ToString())
    End Sub

    ' A dialog answer that works on the open form once the timer's tick is over; what it throws
    ' closes the form and fails the test.
    Private Shared Failure As Exception
    ''' <summary>
    ''' Wraps a step as an answer for a form of type T. BeginInvoke queues the step, so it runs
    ''' after the code that showed the form has handed back control. If another form type comes up
    ''' first, CType throws; that exception is kept like any other, and closing the form lets the
    ''' caller carry on instead of waiting. If(Failure, ex) keeps only the first exception, so a
    ''' failure that follows from an earlier one does not hide its cause.
    ''' </summary>
    Friend Shared Function Later(Of T As Form)(work As Action(Of T)) As Action(Of Form)
        Return Sub(f) f.BeginInvoke(Sub()
                                        Try
                                            work(CType(f, T))
                                        Catch ex As Exception
                                            Failure = If(Failure, ex)
                                            f.Close()
                                        End Try
                                    End Sub)
    End Function

    ' Fills the simple form as a user does for a new booking.
    Private Shared Sub Fill(form As FBookingHaulageSimple, reference As String, rate As String, Optional hazardous As Boolean = False)
        ' The field values are chosen to fit the rules other tests check. With weight 1200, deck 1
        ' and cube 4.5 the charge comes out as "2000", and rate "250" becomes the booking's
        ' revenue of 250.
        form.LookUpCustomer.EditValue = Customer
        form.ceHazardous.Checked = hazardous
        form.txtCustomerReference.Text = reference
        form.txtCollectName.Text = "NORTH QUAY"
        form.txtCollectAddress1.Text = "2 QUAY STREET"
        form.txtCollectTown.Text = "HULL"
        form.txtCollectPostCode.Text = "HU1 1AA"
        form.txtDeliverName.Text = "SOUTH YARD"
        form.txtDeliverAddress1.Text = "3 YARD LANE"
        form.txtDeliverTown.Text = "LEEDS"
        form.txtDeliverPostCode.Text = "LS1 1AA"
        ' Delivery two days after collection keeps the save clear of the rule that a load cannot
        ' be delivered before it is collected.
        form.DeRequestedCollectDate.EditValue = Today
        form.DeRequestedDeliverDate.EditValue = Today.AddDays(2)
        form.TxtQty.Text = "4"
        form.LookUpPackageDescription.EditValue = "PALLET"
        form.TxtDescription.Text = "MACHINE PARTS"
        form.txtWeight.Text = "1200"
        form.txtDeck.Text = "1"
        form.txtCube.Text = "4.5"
        form.TxtRate.Text = rate
    End Sub

    ' A new booking entered with "Add Booking"; returns its key.
    Friend Shared Function NewBooking(bookings As FBookings, reference As String, Optional hazardous As Boolean = False) As Integer
        ' The key stays 0 if the form closes without saving, and any later Query for key 0 then
        ' finds nothing.
        Dim key = 0
        Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(),
                     Later(Of FBookingHaulageSimple)(Sub(f)
                                                         Fill(f, reference, "250", hazardous)
                                                         f.btnSaveBooking.PerformClick()
                                                         ' BookingKey is read only after the save click;
                                                         ' NewBookingSavesBookingItemLoadRevenueAndEvent
                                                         ' reads it the same way after saving.
                                                         key = f.BookingKey
                                                         ' Closing the form ends the Add Booking click, so
                                                         ' the key is set before Answering returns.
                                                         f.Close()
                                                     End Sub),
                     DialogResult.OK)
        Return key
    End Function

    ' Opens the focused booking with "View/Edit Booking" and works on the form.
    Private Shared Function OpenBooking(bookings As FBookings, key As Integer, work As Action(Of FBookingHaulageSimple), ParamArray answers() As Object) As List(Of String)
        ' The booking is focused first because View/Edit opens the row that has the focus.
        Focus(bookings, key)
        ' The booking form's answer goes first because the form opens before anything inside work
        ' can raise a dialog. The caller's answers follow, in the order the steps of work raise
        ' their dialogs. Closing the form after work ends the menu click.
        Dim all As New List(Of Object) From {Later(Of FBookingHaulageSimple)(Sub(f)
                                                                                  work(f)
                                                                                  f.Close()
                                                                              End Sub)}
        all.AddRange(answers)
        Return Ui.Answering(Sub() bookings.mnuViewBooking.PerformClick(), all.ToArray())
    End Function

    ' Finds the booking by number and focuses its row.
    Friend Shared Sub Focus(bookings As FBookings, key As Integer)
        ' Index 0 searches by booking number. FindsBookingsByNumberOrCustomerReference shows that
        ' index 1 searches by customer reference instead.
        bookings.RgSearch.SelectedIndex = 0
        bookings.TxtSearchKey.Text = CStr(key)
        bookings.BtnSearch.PerformClick()
        ' A search by number leaves at most one row, so row 0 is the booking. When nothing is
        ' found the grid is empty and no booking is focused, which
        ' DeleteIsRefusedForACompleteBookingAndCancelKeepsIt relies on.
        bookings.GridView1.FocusedRowHandle = 0
    End Sub

    Friend Shared Function Query(procedure As String, ParamArray parameters() As Object) As DataTable
        Dim table As New DataTable
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Value", GetType(Object))
        For i = 0 To parameters.Length - 1 Step 2
            table.Rows.Add(parameters(i), parameters(i + 1))
        Next
        ' This uses the live connection string, so the queries read and write the same database
        ' the forms use.
        Return New clsDALRIVIOData().SelectData(Global.BELTARA.My.Settings.LiveConnectionString, procedure, table)
    End Function

    ' What the framework calls when a user clicks, leaves or double-clicks a control.
    Friend Shared Sub Raise(control As Control, method As String)
        ' Calls the control's non-public handler, such as OnClick, OnLostFocus or OnDoubleClick,
        ' with empty arguments, for controls that have no PerformClick. The name must match
        ' exactly one non-public instance method. Otherwise GetMethod returns Nothing or throws,
        ' and the test fails.
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ' The trips screen's part, which no form of this area does: the booking's load put on a trip.
    Friend Shared Sub LoadOnTrip(key As Integer)
        ' The inner query finds the booking's loads and takes the first one's LoadKey; any other
        ' loads keep their status. If the booking has no load, Rows(0) throws
        ' IndexOutOfRangeException.
        Query("DALRIVIO_Update_Load_Status", "@LoadKey", Query("DALRIVIO_Select_Loads", "@BookingKey", key).Rows(0)("LoadKey"), "@StatusKey", 2)
    End Sub

    ' Marks the booking's load delivered, ticks Booking Complete and saves: the booking is complete.
    Friend Shared Sub Complete(bookings As FBookings, key As Integer)
        ' The load is put on a trip first; BookingCompleteIsRefusedUntilTheLoadIsDelivered shows
        ' that completion is refused while the load is not delivered. The two OK answers are for
        ' the dialogs raised by the three clicks.
        LoadOnTrip(key)
        OpenBooking(bookings, key, Sub(f)
                                       f.BtnMarkDelivered.PerformClick()
                                       Raise(f.CeBookingComplete, "OnClick")
                                       f.btnSaveBooking.PerformClick()
                                   End Sub, DialogResult.OK, DialogResult.OK)
    End Sub

    <Test>
    Public Sub ListsBookingsByPeriodAndCustomer()
        Dim bookings = OpenBookings()
        ' The booking is made hazardous so that its Hazardous cell can be checked for 1.
        Dim key = NewBooking(bookings, "LIST" & Tag, hazardous:=True)
        bookings.LookUpCustomer.Text = Customer
        bookings.cboPeriod.Text = "THIS WEEK"
        bookings.btnRefreshList.PerformClick()
        ' The row handles 0 to RowCount - 1 cover every row of the filtered list.
        Dim rows = Enumerable.Range(0, bookings.GridView1.RowCount).ToList()
        Assert.That(rows.Select(Function(r) bookings.GridView1.GetRowCellValue(r, "BookingKey")), Has.Member(key))
        ' The customer filter must leave only this customer's rows, not just include the new
        ' booking.
        Assert.That(rows.Select(Function(r) bookings.GridView1.GetRowCellValue(r, "CustomerName")), Has.All.EqualTo(Customer))
        Assert.AreEqual(1, bookings.GridView1.GetRowCellValue(rows.First(Function(r) bookings.GridView1.GetRowCellValue(r, "BookingKey") = key), "Hazardous"))
        ' The status label counts the rows shown; with three rows it reads "Total Bookings Showing
        ' = 3".
        Assert.AreEqual("Total Bookings Showing = " & rows.Count, bookings.StatusLabel1.Text)
        bookings.cboPeriod.Text = "LAST WEEK"
        bookings.btnRefreshList.PerformClick()
        ' The customer was created during this run, so last week holds none of its bookings and
        ' the filtered grid is empty.
        Assert.AreEqual(0, bookings.GridView1.RowCount)
    End Sub

    <Test>
    Public Sub FindsBookingsByNumberOrCustomerReference()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "FIND" & Tag)
        bookings.RgSearch.SelectedIndex = 0
        ' Text that is not a number is refused when searching by number.
        bookings.TxtSearchKey.Text = "ONE"
        Assert.That(Ui.Answering(Sub() bookings.BtnSearch.PerformClick()), Has.Member(": A Booking Reference must be a Number"))
        ' This number is taken to belong to no booking, so the search reports that nothing was
        ' found.
        bookings.TxtSearchKey.Text = "99999999"
        Assert.That(Ui.Answering(Sub() bookings.BtnSearch.PerformClick()), Has.Member(": Booking Not Found!"))
        Focus(bookings, key)
        Assert.AreEqual(1, bookings.GridView1.RowCount)
        bookings.RgSearch.SelectedIndex = 1
        ' Switching the search type clears the search box.
        Assert.AreEqual("", bookings.TxtSearchKey.Text)
        ' Leading and trailing spaces and lower case still find the reference, which was saved in
        ' upper case.
        bookings.TxtSearchKey.Text = " find" & Tag & " "
        bookings.BtnSearch.PerformClick()
        Assert.AreEqual(key, bookings.GridView1.GetRowCellValue(0, "BookingKey"))
        bookings.LookUpCustomer.Text = Customer
        ' Reset to All clears the customer filter set just before.
        bookings.BtnResetToAll.PerformClick()
        Assert.IsNull(bookings.LookUpCustomer.EditValue)
    End Sub

    <Test>
    Public Sub ShowsActiveBookings()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "ACTIVE" & Tag)
        bookings.BtnShowIncompleteBookings.PerformClick()
        ' The new booking is listed with status 2. Every incomplete row is below 4, and 4 is the
        ' status that CompletesAndReopensABooking reads back after completion.
        Assert.That(Enumerable.Range(0, bookings.GridView1.RowCount).Select(Function(r) bookings.GridView1.GetRowCellValue(r, "StatusKey")), Has.Member(2).And.All.LessThan(4))
    End Sub

    <Test>
    Public Sub SavesAndRestoresColumnsAndPrintsTheGrid()
        Dim bookings = OpenBookings()
        ' This is where Save Columns writes the grid layout, under the user's Documents folder.
        Dim layout = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\BookingsGridlayout.xml"
        Assert.That(Ui.Answering(Sub() bookings.btnSaveColumns.PerformClick()), Has.Member("Info: Column Details Saved!"))
        Assert.IsTrue(IO.File.Exists(layout))
        Assert.That(Ui.Answering(Sub() bookings.BtnRestoreColumns.PerformClick()), Has.Member("Info: Column Defaults Restored - Please Restart the DALRIVIO TMS"))
        ' Restoring the defaults deletes the saved layout file, so the test leaves no layout
        ' behind.
        Assert.IsFalse(IO.File.Exists(layout))
        ' A booking is added so that the printed grid has at least one row.
        NewBooking(bookings, "PRINT" & Tag)
        bookings.BtnPrintGrid.PerformClick()
        ' The preview is found by its title among the open forms; Last picks the newest if more
        ' than one matches.
        Dim preview = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text = "Print Preview")
        Dim lines = preview.Controls.Find("Pages", True).Single().Text.Split(ChrW(10))
        Assert.AreEqual("NORTHWIND HAULAGE LIMITED", lines(0))
        ' The printout includes the Cus Ref column but leaves out Weight.
        Assert.That(lines(1).Split(ChrW(9)), Has.Member("Cus Ref").And.No.Member("Weight"))
        preview.Close()
    End Sub

    <Test>
    Public Sub DeletesABookingWithItsLinesLoadsAndItems()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "DELETE" & Tag)
        Focus(bookings, key)
        ' Two OK answers: one for the confirmation and one for the message that reports the
        ' deletion.
        Dim seen = Ui.Answering(Sub() bookings.MnuDeleteBooking.PerformClick(), DialogResult.OK, DialogResult.OK)
        Assert.That(seen, Has.Member("Info: " & key & " and all associated records Deleted!"))
        ' The booking row, its items, its loads and its cost/revenue lines must all be gone.
        For Each procedure In {"DALRIVIO_Select_Booking_List", "DALRIVIO_Select_BookingItem_List", "DALRIVIO_Select_Loads", "DALRIVIO_Select_BookingCostRevenue"}
            Assert.AreEqual(0, Query(procedure, "@BookingKey", key).Rows.Count, procedure)
        Next
        ' The booking's events are kept after deletion, and an event of type 2 is among them.
        Assert.That(Query("DALRIVIO_Select_Events_List", "@BookingKey", key).Rows.Cast(Of DataRow)().Select(Function(r) r("EventType")), Has.Member(2))
    End Sub

    <Test>
    Public Sub NewBookingSavesBookingItemLoadRevenueAndEvent()
        Dim bookings = OpenBookings()
        Dim key = 0
        Dim documents = False
        ' Answers in order: the booking form, OK for "Booking Saved!", OK for "Booking Updated!",
        ' and Cancel for whatever the Documents button brings up.
        Dim seen = Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(),
                                Later(Of FBookingHaulageSimple)(Sub(f)
                                                                    Fill(f, "NEW" & Tag, "250")
                                                                    ' Only the delivery country is changed. The customs
                                                                    ' codes come out as GB for the collection side,
                                                                    ' which Fill leaves at its default, and FR for the
                                                                    ' delivery side.
                                                                    f.txtDeliverCountry.Text = "FRANCE"
                                                                    f.btnSaveBooking.PerformClick()
                                                                    ' The second save of the same open form updates the
                                                                    ' booking just created instead of inserting another.
                                                                    f.btnSaveBooking.PerformClick()
                                                                    key = f.BookingKey
                                                                    f.BtnDocuments.PerformClick()
                                                                    ' The flag is set only if the Documents click
                                                                    ' returned, and the assertion below then shows every
                                                                    ' message seen if it did not.
                                                                    documents = True
                                                                    f.Close()
                                                                End Sub),
                                DialogResult.OK, DialogResult.OK, DialogResult.Cancel)
        Assert.That(seen, Has.Member("Info: Booking Saved!").And.Member("Info: Booking Updated!"))
        Assert.IsTrue(documents, String.Join("; ", seen))
        Dim booking = Query("DALRIVIO_Select_Booking_List", "@BookingKey", key).Rows(0)
        ' A new booking is stored with status 2 and revenue equal to the rate entered, 250.
        Assert.AreEqual(2, booking("StatusKey"))
        Assert.AreEqual(250D, booking("Revenue"))
        Assert.AreEqual({"GB", "FR"}, {booking("OriginCustomsCode"), booking("DestinationCustomsCode")})
        Assert.AreEqual(1200, Query("DALRIVIO_Select_BookingItem_List", "@BookingKey", key).Rows(0)("Weight"))
        ' Saving also creates one item holding the weight, one load with status 1 and one "Booking
        ' Created" event.
        Assert.AreEqual(1, Query("DALRIVIO_Select_Loads", "@BookingKey", key).Rows(0)("LoadStatus"))
        Assert.AreEqual("Booking Created", Query("DALRIVIO_Select_Events_List", "@BookingKey", key).Rows(0)("EventDesciption"))
        ' After the form closes, the new booking is the first row of the Bookings grid.
        Assert.AreEqual(key, bookings.GridView1.GetRowCellValue(0, "BookingKey"))
    End Sub

    <Test>
    Public Sub OpensAndUpdatesABooking()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "OPEN" & Tag)
        Dim shown As New List(Of Object)
        Dim seen = OpenBooking(bookings, key, Sub(f)
                                                  ' These are the stored values as the form shows them
                                                  ' again: the title holds the key, the charge is
                                                  ' "2000" from Fill's sizes, and the rate is
                                                  ' formatted as "250.00".
                                                  shown.AddRange({f.Text, f.LookUpCustomer.Text, f.txtCollectName.Text, f.DeRequestedDeliverDate.DateTime, f.TxtDescription.Text, f.txtCharge.Text, f.TxtRate.Text})
                                                  ' View Load opens FLoad, whose answer changes the
                                                  ' load's rate to 275. The rate read afterwards shows
                                                  ' "275.00", so the booking form picks up the load's
                                                  ' saved rate.
                                                  f.BtnViewLoad.PerformClick()
                                                  shown.Add(f.TxtRate.Text)
                                                  ' Non-Stackable adds "NON-STACKABLE" on a new line
                                                  ' of the goods description, as the last assertion
                                                  ' checks.
                                                  f.BtnNonStackable.PerformClick()
                                                  f.txtCustomerReference.Text = "CHANGED" & Tag
                                                  f.btnSaveBooking.PerformClick()
                                              End Sub,
                                   Later(Of FLoad)(Sub(l)
                                                       l.txtRate.Text = "275"
                                                       l.btnSave.PerformClick()
                                                   End Sub),
                                   DialogResult.OK, DialogResult.OK)
        Assert.AreEqual({"Booking (" & key & ")", Customer, "NORTH QUAY", Today.AddDays(2), "MACHINE PARTS", "2000", "250.00", "275.00"}, shown)
        Assert.That(seen, Has.Member("Info: Booking Updated!"))
        Assert.AreEqual("CHANGED" & Tag, Query("DALRIVIO_Select_Booking_List", "@BookingKey", key).Rows(0)("CustomerReference"))
        Assert.AreEqual("MACHINE PARTS" & vbNewLine & "NON-STACKABLE", Query("DALRIVIO_Select_BookingItem_List", "@BookingKey", key).Rows(0)("GoodsDescription"))
    End Sub

    <Test>
    Public Sub TheViewerSettingChoosesTheComplexForm()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "COMPLEX" & Tag)
        ' The setting is changed only after the booking exists, so the booking itself is made on
        ' the simple form; the next OpenBookings sets it back.
        Global.BELTARA.My.Settings.DefaultBookingViewer = "COMPLEX (Multiple Items)"
        Focus(bookings, key)
        Dim shown As New List(Of Object)
        Dim seen = Ui.Answering(Sub() bookings.mnuViewBooking.PerformClick(),
                                Later(Of FBookingHaulage)(Sub(f)
                                                              ' A booking made on the simple form opens on the
                                                              ' complex form with one row in each of its three
                                                              ' grids.
                                                              shown.AddRange({f.Text, f.txtCustomerReference.Text, f.GridView1.RowCount, f.GridView2.RowCount, f.GridView3.RowCount})
                                                              f.Close()
                                                          End Sub))
        Assert.AreEqual({"Booking (" & key & ")", "COMPLEX" & Tag, 1, 1, 1}, shown, String.Join("; ", seen))
    End Sub

    <Test>
    Public Sub AddsUsesEditsAndDeletesCostRevenueLines()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "FINANCE" & Tag)
        ' A new booking starts with one cost/revenue line, which belongs to the booking's
        ' customer.
        Dim customerKey = Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", key).Rows(0)("CustomerSupplierKey")
        ' A second supplier of the same name, the one picked below.
        Dim supplierKey = Query("DALRIVIO_Insert_Directory", "@Name", Customer, "@IsSupplier", True).Rows(0)(0)
        Dim lines As New List(Of Object)
        Dim seen = OpenBooking(bookings, key,
                    Sub(f)
                        ' Add opens FCostRevenue. Its answer first opens FCostRevenueDescription
                        ' to create the description, then saves with a blank amount to get the
                        ' validation message (the first OK), and then saves 80.
                        f.MnuAddCostRevenueItem.PerformClick()
                        ' The haulage line stays at row 0, so row 1 is the new cost line; Use Cost
                        ' opens FCostUse to give it an invoice reference.
                        f.GridView3.FocusedRowHandle = 1
                        f.MnuUseCost.PerformClick()
                        f.GridView3.FocusedRowHandle = 0
                        ' Editing row 0 opens FCostRevenue again, and its answer changes the
                        ' haulage amount to 300.
                        f.MnuEditCostRevenueItem.PerformClick()
                        For r = 0 To f.GridView3.RowCount - 1
                            ' Each row is read as description, amount and invoice reference,
                            ' followed by its party's key. The cost entered as 80 reads "-80.00",
                            ' and the haulage line has no invoice reference, so its text ends in a
                            ' space.
                            lines.Add(f.GridView3.GetRowCellValue(r, "Description") & " " & f.GridView3.GetRowCellValue(r, "LocalAmount") & " " & f.GridView3.GetRowCellValue(r, "InvoiceReference"))
                            lines.Add(f.GridView3.GetRowCellValue(r, "CustomerSupplierKey"))
                        Next
                        ' Each delete removes the focused line, and its OK answer follows. Two
                        ' deletes empty the grid, and the database also shows no lines, so each
                        ' delete is stored without saving the booking.
                        f.MnuDeleteCostRevenueItem.PerformClick()
                        f.MnuDeleteCostRevenueItem.PerformClick()
                        lines.Add(f.GridView3.RowCount)
                    End Sub,
                    Later(Of FCostRevenue)(Sub(c)
                                               c.CboxCostRevenueType.EditValue = "COST"
                                               c.LookUpCustomerSupplier.EditValue = supplierKey
                                               c.BtnAddDescription.PerformClick()
                                               c.LookUpDescription.EditValue = "FUEL " & Tag
                                               ' A blank amount is refused with "Please enter a
                                               ' valid amount."
                                               c.TxtAmount.Text = ""
                                               c.BtnSave.PerformClick()
                                               c.TxtAmount.Text = "80"
                                               c.BtnSave.PerformClick()
                                           End Sub),
                    Later(Of FCostRevenueDescription)(Sub(d)
                                                          d.CboxCostRevenueType.EditValue = "COST"
                                                          d.TxtCode.Text = "F" & Tag
                                                          d.TxtDescription.Text = "FUEL " & Tag
                                                          d.BtnSave.PerformClick()
                                                      End Sub),
                    DialogResult.OK,
                    Later(Of FCostUse)(Sub(u)
                                           u.TxtInvoiceReference.Text = "INV" & Tag
                                           u.BtnSave.PerformClick()
                                       End Sub),
                    Later(Of FCostRevenue)(Sub(c)
                                               c.TxtAmount.Text = "300"
                                               c.BtnSave.PerformClick()
                                           End Sub),
                    DialogResult.OK, DialogResult.OK)
        Assert.AreEqual({"HAULAGE 300.00 ", customerKey, "FUEL " & Tag & " -80.00 INV" & Tag, supplierKey, 0}, lines)
        Assert.That(seen, Has.Member(": Please enter a valid amount."))
        Assert.AreEqual(0, Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", key).Rows.Count)
    End Sub

    <Test>
    Public Sub CompletesAndReopensABooking()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "COMPLETE" & Tag)
        ' The load is put on a trip first so that Mark Delivered can set it delivered.
        LoadOnTrip(key)
        Dim states As New List(Of Object)
        OpenBooking(bookings, key, Sub(f)
                                       f.BtnMarkDelivered.PerformClick()
                                       ' After Mark Delivered the load status box shows "4".
                                       states.Add(f.TxtLoadStatus.Text)
                                       Raise(f.CeFinanceComplete, "OnClick")
                                       Raise(f.CeBookingComplete, "OnClick")
                                       f.btnSaveBooking.PerformClick()
                                       ' Saving a completed booking disables the save button, so
                                       ' the form is locked.
                                       states.Add(f.btnSaveBooking.Enabled)
                                   End Sub, DialogResult.OK, DialogResult.OK)
        Assert.AreEqual({"4", False}, states)
        Assert.AreEqual(4, Query("DALRIVIO_Select_Booking_Status", "@BookingKey", key).Rows(0)("StatusKey"))
        ' Signed in as another user, the completed booking opens without the Open Booking button.
        ' Nothing is saved here, so no answers are needed.
        Ui.SignIn("test.driver@tests.example")
        OpenBooking(bookings, key, Sub(f) states.Add(f.BtnOpenBooking.Visible))
        ' After signing in as the default user again, the button is visible. Opening the booking
        ' and saving it enables saving again and returns the booking to status 3.
        Ui.SignIn()
        OpenBooking(bookings, key, Sub(f)
                                       states.Add(f.BtnOpenBooking.Visible)
                                       f.BtnOpenBooking.PerformClick()
                                       f.btnSaveBooking.PerformClick()
                                       states.Add(f.btnSaveBooking.Enabled)
                                   End Sub, DialogResult.OK)
        Assert.AreEqual({"4", False, False, True, True}, states)
        Assert.AreEqual(3, Query("DALRIVIO_Select_Booking_Status", "@BookingKey", key).Rows(0)("StatusKey"))
        ' These are the event types recorded for this booking, in the order the query returns
        ' them.
        Assert.AreEqual({15, 10, 3, 4}, Query("DALRIVIO_Select_Events_List", "@BookingKey", key).Rows.Cast(Of DataRow)().Select(Function(r) r("EventType")).ToArray())
    End Sub

    <Test>
    Public Sub FillsAddressesFromTheDirectoryAndTheTownLookup()
        Dim bookings = OpenBookings()
        Dim filled As New List(Of Object)
        Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(),
                     Later(Of FBookingHaulageSimple)(Sub(f)
                                                         ' The directory button opens FDirectory, whose
                                                         ' answer double-clicks this customer's row; the
                                                         ' collection name and first address line are copied
                                                         ' from that entry.
                                                         f.BtnShowDirectoryCollect.PerformClick()
                                                         ' The town lookup opens FTownLookUp, whose answer
                                                         ' double-clicks a town. That fills both the delivery
                                                         ' town and its county.
                                                         f.BtnTownLookupDeliver.PerformClick()
                                                         f.txtDeliverName.Text = "DEPOT " & Tag
                                                         ' Add Deliver opens FDirectoryEntry for the delivery
                                                         ' name typed just before. Its answer saves the
                                                         ' entry, and the OK is for the message the save
                                                         ' raises. The new entry's key ends up in the name
                                                         ' box's Tag.
                                                         f.BtnAddDeliver.PerformClick()
                                                         filled.AddRange({f.txtCollectName.Text, f.txtCollectAddress1.Text, f.txtDeliverTown.Text, f.txtDeliverCounty.Text, f.txtDeliverName.Tag})
                                                         f.Close()
                                                     End Sub),
                     Later(Of FDirectory)(Sub(d)
                                              ' The country filter and refresh list the UK
                                              ' entries, which include the run's customer. First
                                              ' throws if the customer is not among them.
                                              d.LookUpCountry.EditValue = "UNITED KINGDOM"
                                              d.btnRefreshList.PerformClick()
                                              d.GridView1.FocusedRowHandle = Enumerable.Range(0, d.GridView1.RowCount).First(Function(r) d.GridView1.GetRowCellValue(r, "Name") = Customer)
                                              Raise(d.gcDirectory, "OnDoubleClick")
                                          End Sub),
                     Later(Of FTownLookUp)(Sub(t)
                                               ' First throws if no row is named LEEDS.
                                               t.GridView2.FocusedRowHandle = Enumerable.Range(0, t.GridView2.RowCount).First(Function(r) t.GridView2.GetRowCellValue(r, "name") = "LEEDS")
                                               Raise(t.gcTowns, "OnDoubleClick")
                                           End Sub),
                     Later(Of FDirectoryEntry)(Sub(e) e.btnSave.PerformClick()),
                     DialogResult.OK)
        Assert.AreEqual({Customer, "1 DOCK ROAD", "LEEDS", "WEST YORKSHIRE"}, filled.Take(4))
        ' The key left in the Tag belongs to the directory entry just saved under the typed name.
        Assert.AreEqual("DEPOT " & Tag, Query("DALRIVIO_Select_Directory_List", "@DirectoryKey", filled(4)).Rows(0)("Name"))
    End Sub

    <Test>
    Public Sub ListsTheEventsOfABooking()
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "EVENTS" & Tag)
        Dim events As New List(Of Object)
        OpenBooking(bookings, key, Sub(f) f.BtnViewBookingEvents.PerformClick(),
                    Later(Of FBookingEvents)(Sub(e)
                                                 ' The events grid has both columns: EventDescription
                                                 ' holds upper case text and EventDesciption holds
                                                 ' the text as stored.
                                                 events.AddRange({e.GridView1.GetRowCellValue(0, "EventDescription"), e.GridView1.GetRowCellValue(0, "EventDesciption")})
                                                 e.BtnClose.PerformClick()
                                             End Sub))
        Assert.AreEqual({"BOOKING CREATED", "Booking Created"}, events)
        ' An events form opened directly for booking 0 finds nothing and says so when shown.
        Dim none As New FBookingEvents
        none.TxtBookingNo.Text = "0"
        Assert.That(Ui.Answering(Sub() none.ShowDialog()), Has.Member("Info: No Events Found For this Booking"))
    End Sub

    ' The rules the jobs rest on.

    <Test>
    Public Sub DeleteIsRefusedForACompleteBookingAndCancelKeepsIt()
        Dim bookings = OpenBookings()
        Dim kept = NewBooking(bookings, "KEEP" & Tag)
        Focus(bookings, kept)
        ' Cancel at the confirmation keeps the booking along with its single cost/revenue line.
        Ui.Answering(Sub() bookings.MnuDeleteBooking.PerformClick(), DialogResult.Cancel)
        Assert.AreEqual(1, Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", kept).Rows.Count)
        Dim locked = NewBooking(bookings, "LOCKED" & Tag)
        ' The second booking is completed through the form so that Delete meets a completed
        ' booking.
        Complete(bookings, locked)
        Focus(bookings, locked)
        ' A completed booking is refused with a Stop message and stays in the database.
        Assert.That(Ui.Answering(Sub() bookings.MnuDeleteBooking.PerformClick()), Has.Member("Stop: This Booking has been completed and invoiced and therefore CANNOT be deleted!"))
        Assert.AreEqual(1, Query("DALRIVIO_Select_Booking_List", "@BookingKey", locked).Rows.Count)
        ' With no booking listed, Delete does nothing.
        Ui.Answering(Sub() Focus(bookings, 0))
        Assert.IsEmpty(Ui.Answering(Sub() bookings.MnuDeleteBooking.PerformClick()))
    End Sub

    <Test>
    Public Sub SaveAsksForEachMissingFieldInTurn()
        Dim bookings = OpenBookings()
        ' Each step supplies the field that the previous save asked for. The delivery date is
        ' first set a day before collection to get the warning, then set to today.
        Dim steps As New List(Of Action(Of FBookingHaulageSimple)) From {
            Sub(f) f.LookUpCustomer.EditValue = Customer,
            Sub(f) f.txtCollectName.Text = "A", Sub(f) f.txtCollectAddress1.Text = "B", Sub(f) f.txtCollectPostCode.Text = "C",
            Sub(f) f.txtDeliverName.Text = "D", Sub(f) f.txtDeliverAddress1.Text = "E", Sub(f) f.txtDeliverPostCode.Text = "F",
            Sub(f) f.DeRequestedCollectDate.EditValue = Today, Sub(f) f.DeRequestedDeliverDate.EditValue = Today.AddDays(-1),
            Sub(f) f.DeRequestedDeliverDate.EditValue = Today}
        Dim type = 0
        ' The first save comes before any field is filled, and then there is one save after each
        ' of the 10 steps. That makes 11 saves and 11 messages, matched by the 11 OK answers
        ' below. The weight is never filled, so the last message asks for it.
        Dim answers As New List(Of Object) From {Later(Of FBookingHaulageSimple)(Sub(f)
                                                                                    f.btnSaveBooking.PerformClick()
                                                                                    For Each fillIn In steps
                                                                                        fillIn(f)
                                                                                        f.btnSaveBooking.PerformClick()
                                                                                    Next
                                                                                    type = f.BookingType
                                                                                    f.Close()
                                                                                End Sub)}
        answers.AddRange(Enumerable.Repeat(CObj(DialogResult.OK), 11))
        Dim seen = Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(), answers.ToArray())
        Assert.AreEqual({"Info: Please select a customer!", "Info: Please enter a collection Name!", "Info: Please enter a collection Address!",
                         "Info: Please enter a collection Postcode!", "Info: Please enter a delivery Name!", "Info: Please enter a delivery address!",
                         "Info: Please enter a delivery Postcode!", "Info: Please select a Collect Date!", "Info: Please select a Deliver Date!",
                         "Warning: Load CANNOT be delivered before it has been collected!", "Info: Please enter a Weight for the item/s!"}, seen)
        ' A booking made on the simple form has BookingType 1.
        Assert.AreEqual(1, type)
    End Sub

    <Test>
    Public Sub BookingCompleteIsRefusedUntilTheLoadIsDelivered()
        ' The box's Click handler reads the state before the click; it ticks only where no message stops it.
        Dim bookings = OpenBookings()
        Dim key = NewBooking(bookings, "REFUSE" & Tag)
        Dim ticked As New List(Of Boolean)
        ' The box is clicked through its handler and its ticked state is recorded after each
        ' click.
        Dim click = Sub(f As FBookingHaulageSimple)
                        Raise(f.CeBookingComplete, "OnClick")
                        ticked.Add(f.CeBookingComplete.Checked)
                    End Sub
        ' The load has not been put on a trip or delivered, so the tick is refused (False). The
        ' form is closed without saving each time.
        Dim seen = OpenBooking(bookings, key, click, DialogResult.OK)
        LoadOnTrip(key)
        ' Once the load is delivered, the first click ticks the box (True). The second click gets
        ' "Booking Locked" and the box stays ticked (True); that message is the only one from this
        ' opening.
        seen.AddRange(OpenBooking(bookings, key, Sub(f)
                                                     f.BtnMarkDelivered.PerformClick()
                                                     click(f)
                                                     click(f)
                                                 End Sub, DialogResult.OK))
        ' A second load of the item, not yet delivered, holds the booking back.
        Query("DALRIVIO_Insert_Load", "@BookingItemKey", Query("DALRIVIO_Select_Loads", "@BookingKey", key).Rows(0)("BookingItemKey"))
        seen.AddRange(OpenBooking(bookings, key, click, DialogResult.OK))
        For Each load As DataRow In Query("DALRIVIO_Select_Loads", "@BookingKey", key).Rows
            ' With every load deleted, the click is refused with "Loads Not Yet Created" (False).
            Query("DALRIVIO_Update_Load_Delete", "@LoadKey", load("LoadKey"))
        Next
        seen.AddRange(OpenBooking(bookings, key, click, DialogResult.OK))
        Assert.AreEqual({": Cannot Complete - Load Not Yet Delivered!", ": Booking Locked", ": Cannot Complete - Load Not Yet Delivered!", "Info: Cannot Complete - Loads Not Yet Created!"}, seen)
        Assert.AreEqual({False, True, True, False, False}, ticked)
    End Sub

    <Test>
    Public Sub ChargeableKilosFollowWeightDeckAndCube()
        Dim bookings = OpenBookings()
        Dim charges As New List(Of String)
        Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(),
                     Later(Of FBookingHaulageSimple)(Sub(f)
                                                         ' Each triple is weight, deck and cube. The charge
                                                         ' follows the larger figure: with deck 1 and cube
                                                         ' 4.5, a weight of 1200 gives 2000 but 2500 gives
                                                         ' 2500, and deck 0 with cube 9 turns 100 into 3000.
                                                         For Each sizes In {({"1200", "1", "4.5"}), ({"2500", "1", "4.5"}), ({"100", "0", "9"}), ({"", "0", "0"})}
                                                             f.txtWeight.Text = sizes(0)
                                                             f.txtDeck.Text = sizes(1)
                                                             f.txtCube.Text = sizes(2)
                                                             ' Leaving the weight box recalculates the charge; a
                                                             ' blank weight is rewritten as "0", and the charge
                                                             ' is then 0.
                                                             Raise(f.txtWeight, "OnLostFocus")
                                                             charges.Add(f.txtWeight.Text & ":" & f.txtCharge.Text)
                                                         Next
                                                         f.Close()
                                                     End Sub))
        Assert.AreEqual({"1200:2000", "2500:2500", "100:3000", "0:0"}, charges)
    End Sub

End Class
