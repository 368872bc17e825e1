' The complex booking form (FBookingHaulage, which FBookings opens when the viewer setting is
' "COMPLEX (Multiple Items)") with its items, loads and documents, and invoicing (FInvoicing from the
' Bookings screen). The Bookings screen, the run's customer and the dialog answers are BookingTests'.
Imports BELTARA.Tests.BookingTests

''' <summary>
''' Tests that drive the complex booking form and the invoicing screen as a user would, through
''' button and menu clicks. Each dialog or message box that opens is answered from an ordered list
''' of answers. Each test creates its own booking, with a reference ending in Tag, then checks the
''' messages seen, the grid values and the rows the stored procedures return.
''' </summary>
Public Class BookingComplexTests

    ''' <summary>
    ''' Opens the Bookings screen and closes the parent window again. The invoicing tests use it
    ''' directly, without the complex viewer setting.
    ''' </summary>
    Private ReadOnly Screen As New BookingTests

    ''' <summary>
    ''' Runs after each test so the next one starts with no parent window or dialogs left open.
    ''' </summary>
    <TearDown>
    Public Sub CloseParent()
        Screen.CloseParent()
    End Sub

    ' FParent's Bookings screen with the complex form chosen.
    Private Function OpenBookings() As FBookings
        ' The Bookings screen opens first and the viewer setting is changed afterwards. The
        ' setting is stored in the application's settings object, so it stays in force in this
        ' process until something changes it.
        Dim bookings = Screen.OpenBookings()
        Global.BELTARA.My.Settings.DefaultBookingViewer = "COMPLEX (Multiple Items)"
        Return bookings
    End Function

    ' A new booking entered with "Add Booking" in the complex form; work goes on after its first save.
    Private Shared Function NewBooking(bookings As FBookings, reference As String, work As Action(Of FBookingHaulage), ParamArray answers() As Object) As List(Of String)
        ' Answers are consumed in the order the windows appear. The Later for the booking form
        ' comes first. The DialogResult.OK right after it answers the "Booking Saved!" message
        ' from the first save. Only after that come the caller's answers, for whatever work opens.
        Dim all As New List(Of Object) From {Later(Of FBookingHaulage)(Sub(f)
                                                                           f.LookUpCustomer.EditValue = Customer
                                                                           f.txtCustomerReference.Text = reference
                                                                           f.txtCollectName.Text = "NORTH QUAY"
                                                                           f.txtCollectAddress1.Text = "2 QUAY STREET"
                                                                           f.txtCollectTown.Text = "HULL"
                                                                           f.txtDeliverName.Text = "SOUTH YARD"
                                                                           f.txtDeliverAddress1.Text = "3 YARD LANE"
                                                                           f.txtDeliverTown.Text = "LEEDS"
                                                                           ' The delivery date is two days after the collection
                                                                           ' date. NewBookingIsSavedThenUpdatedAndOpensAgain
                                                                           ' reads both dates back and expects exactly these
                                                                           ' values.
                                                                           f.DeRequestedCollectDate.EditValue = Today
                                                                           f.DeRequestedDeliverDate.EditValue = Today.AddDays(2)
                                                                           ' The booking is saved before work runs, so work can
                                                                           ' read f.BookingKey. The tests use that key later to
                                                                           ' query events, items, loads and status.
                                                                           f.btnSaveBooking.PerformClick()
                                                                           work(f)
                                                                           f.Close()
                                                                       End Sub), DialogResult.OK}
        ' Clicks "Add Booking" and returns the texts of the messages answered. The asserts below
        ' show them in the form "Kind: text", and no form titles appear among them.
        Return Ui.Answering(Sub() bookings.btnAddbooking.PerformClick(), Flat(all, answers))
    End Function

    ' Opens the booking with "View/Edit Booking" and works on the form.
    Private Shared Function OpenBooking(bookings As FBookings, key As Integer, work As Action(Of FBookingHaulage), ParamArray answers() As Object) As List(Of String)
        ' Selects the row for this key in the Bookings grid, so "View/Edit Booking" opens that
        ' booking and not whichever row had focus.
        Focus(bookings, key)
        ' Nothing is saved here, so no OK follows the form's answer. Any message that work causes
        ' must be answered by the caller's answers.
        Dim all As New List(Of Object) From {Later(Of FBookingHaulage)(Sub(f)
                                                                           work(f)
                                                                           f.Close()
                                                                       End Sub)}
        Return Ui.Answering(Sub() bookings.mnuViewBooking.PerformClick(), Flat(all, answers))
    End Function

    ' The answers in order, those given as arrays (ItemSaved, LoadSaved) taken one by one.
    Private Shared Function Flat(first As List(Of Object), answers() As Object) As Object()
        ' ItemSaved and LoadSaved each return a two-element array, and a ParamArray receives each
        ' one as a single element. Flattening them one level turns {ItemSaved(), LoadSaved(), OK}
        ' into the form answer, OK, item Later, OK, load Later, OK, OK. The list passed in as
        ' first is extended in place.
        For Each answer In answers
            If TypeOf answer Is Object() Then first.AddRange(CType(answer, Object())) Else first.Add(answer)
        Next
        Return first.ToArray()
    End Function

    ' "Add Item", then "Create Load" from it: answered by ItemSaved and LoadSaved.
    Private Shared Sub AddItemAndLoad(f As FBookingHaulage)
        ' The item dialog opens here and takes the next ItemSaved answer. Focusing item row 0
        ' makes "Create Load" build from that item, and that dialog takes the next LoadSaved
        ' answer. Focusing load row 0 afterwards makes later load menus act on the new load.
        f.mnuAddItem.PerformClick()
        f.GridView1.FocusedRowHandle = 0
        f.mnuCreateLoad.PerformClick()
        f.GridView2.FocusedRowHandle = 0
    End Sub

    ' The item dialog filled as a user does (4 pallets of 1200 kg, 1 m of deck, 4.5 m3) and saved.
    Private Shared Function ItemSaved() As Object()
        ' With these figures the tests expect a charge and chargeable weight of "2000" for the
        ' item. The edit test reads the weight back after changing it to 2500.
        Return {Later(Of FBookingItemAdd)(Sub(i)
                                              i.txtQuantity.Text = "4"
                                              i.LookUpPackageDescription.EditValue = "PALLET"
                                              i.txtDescription.Text = "MACHINE PARTS"
                                              i.txtWeight.Text = "1200"
                                              i.txtDeck.Text = "1"
                                              i.txtCube.Text = "4.5"
                                              i.btnSave.PerformClick()
                                          End Sub), DialogResult.OK}
    End Function

    ' The load dialog ("Create Load" or "Edit Load") saved, with this weight, deck and cube if given.
    Private Shared Function LoadSaved(ParamArray sizes() As String) As Object()
        Return {Later(Of FLoad)(Sub(l)
                                    ' The sizes are filled in only when all three are given. With
                                    ' LoadSaved() the dialog is saved with whatever values it
                                    ' opened with.
                                    If sizes.Length = 3 Then
                                        l.txtWeight.Text = sizes(0)
                                        l.txtDeck.Text = sizes(1)
                                        l.txtCube.Text = sizes(2)
                                    End If
                                    l.btnSave.PerformClick()
                                End Sub), DialogResult.OK}
    End Function

    ''' <summary>
    ''' Reads LoadStatus from the first row of the loads grid. The tests compare it with whole
    ''' numbers, such as 1, 2, 3, 4 as a load goes from created through edited on a trip, collected
    ''' and delivered.
    ''' </summary>
    Private Shared Function Status(f As FBookingHaulage) As Object
        Return f.GridView2.GetRowCellValue(0, "LoadStatus")
    End Function

    ''' <summary>
    ''' Returns the EventType of each event row in the order the procedure returns them. The tests
    ''' compare whole arrays, so both the order and the number of events count.
    ''' </summary>
    Private Shared Function EventTypes(key As Integer) As Object()
        Return Query("DALRIVIO_Select_Events_List", "@BookingKey", key).Rows.Cast(Of DataRow)().Select(Function(r) r("EventType")).ToArray()
    End Function

    <Test>
    Public Sub NewBookingIsSavedThenUpdatedAndOpensAgain()
        Dim bookings = OpenBookings()
        Dim key = 0
        Dim documents = ""
        ' The answers run in this order: OK for the first save, the Later that closes the
        ' documents dialog, then OK for "Booking Updated!" after the reference changes. The button
        ' text is read after the dialog closes.
        Dim seen = NewBooking(bookings, "CNEW" & Tag, Sub(f)
                                                                      key = f.BookingKey
                                                                      f.BtnDocuments.PerformClick()
                                                                      documents = f.BtnDocuments.Text
                                                                      f.txtCustomerReference.Text = "CUPD" & Tag
                                                                      f.btnSaveBooking.PerformClick()
                                                                  End Sub, Later(Of FBookingDocuments)(Sub(d) d.Close()), DialogResult.OK)
        Assert.AreEqual({"Info: Booking Saved!", "Info: Booking Updated!"}, seen)
        Assert.AreEqual("Documents (0)", documents)
        Dim shown As New List(Of Object)
        ' The booking is reopened from the Bookings screen to check that the updated reference and
        ' both dates were stored. The window title is expected to carry the key.
        OpenBooking(bookings, key, Sub(f) shown.AddRange({f.Text, f.LookUpCustomer.Text, f.txtCustomerReference.Text, f.DeRequestedCollectDate.DateTime, f.DeRequestedDeliverDate.DateTime}))
        Assert.AreEqual({"Booking (" & key & ")", Customer, "CUPD" & Tag, Today, Today.AddDays(2)}, shown)
    End Sub

    <Test>
    Public Sub ItemsAreAddedEditedAndDeleted()
        Dim bookings = OpenBookings()
        Dim key = 0
        Dim shown As New List(Of Object)
        ' The answers run in this order: ItemSaved, whose OK answers the "added" message; the edit
        ' dialog's Later, which reads the item and changes its weight; then OK for "updated".
        ' Deleting an item with no load raises no message, so the list of messages seen has only
        ' three.
        Dim seen = NewBooking(bookings, "CITEM" & Tag, Sub(f)
                                                                       key = f.BookingKey
                                                                       f.mnuAddItem.PerformClick()
                                                                       f.GridView1.FocusedRowHandle = 0
                                                                       f.MnuEditItem.PerformClick()
                                                                       shown.Add(f.GridView1.GetRowCellValue(0, "Weight"))
                                                                       f.MnuDeleteItem.PerformClick()
                                                                       shown.Add(f.GridView1.RowCount)
                                                                   End Sub,
                              ItemSaved(), Later(Of FBookingItemAdd)(Sub(i)
                                                                         ' Marks is split on carriage return and line feed,
                                                                         ' so only its first line is compared. The test
                                                                         ' expects the delivery name there.
                                                                         shown.AddRange({i.txtMarks.Text.Split(ChrW(13), ChrW(10))(0), i.txtCharge.Text})
                                                                         i.txtWeight.Text = "2500"
                                                                         i.btnSave.PerformClick()
                                                                     End Sub), DialogResult.OK)
        Assert.AreEqual({"Info: Booking Saved!", "Info: Booking item succesfully added!", "Info: Booking item succesfully updated!"}, seen)
        ' The marks and the charge come back as text from the dialog, while the weight and the row
        ' count are numbers from the grid.
        Assert.AreEqual({"SOUTH YARD", "2000", 2500, 0}, shown)
        Assert.AreEqual(0, Query("DALRIVIO_Select_BookingItem_List", "@BookingKey", key).Rows.Count)
        ' Adding, editing and deleting the item leaves a single event, of type 11, on the booking.
        Assert.AreEqual({11}, EventTypes(key))
    End Sub

    <Test>
    Public Sub LoadsAreCreatedEditedMarkedAndDeleted()
        Dim bookings = OpenBookings()
        Dim key = 0
        Dim shown As New List(Of Object)
        ' The answers run in this order: ItemSaved, LoadSaved, OK for "Booking Updated!",
        ' LoadSaved with new sizes for "Edit Load", then OK for collected, OK for delivered, Yes
        ' to the delete warning and OK for "Load Deleted!". That makes nine messages.
        Dim seen = NewBooking(bookings, "CLOAD" & Tag, Sub(f)
                                                                       key = f.BookingKey
                                                                       AddItemAndLoad(f)
                                                                       shown.Add(Status(f))
                                                                       f.btnSaveBooking.PerformClick()
                                                                       ' The load is put on a trip before it is edited and
                                                                       ' marked. ALoadOnNoTripIsNotMarked… shows that
                                                                       ' marking is refused while the load has no trip.
                                                                       LoadOnTrip(key)
                                                                       f.MnuEditLoad.PerformClick()
                                                                       shown.Add(Status(f))
                                                                       f.MnuMarkAsCollected.PerformClick()
                                                                       shown.Add(Status(f))
                                                                       f.MnuMarkAsDelivered.PerformClick()
                                                                       shown.Add(Status(f))
                                                                       f.MnuDeleteLoad.PerformClick()
                                                                       shown.Add(f.GridView2.RowCount)
                                                                   End Sub,
                              ItemSaved(), LoadSaved(), DialogResult.OK, LoadSaved("900", "1", "4.5"), DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
        ' The load number is read from the third message, "Info: Load N Created!". Splitting it on
        ' spaces leaves N at index 2.
        Dim load = seen(2).Split(" "c)(2)
        Assert.AreEqual({"Info: Booking Saved!", "Info: Booking item succesfully added!", "Info: Load " & load & " Created!", "Info: Booking Updated!",
                         "Info: Load " & load & " Updated!", "Info: Load No: " & load & " Marked as Collected", "Info: Load No: " & load & " Marked as Delivered",
                         "Warning: You are about to delete a load on this Booking, are you sure you wish to continue?", "Info: Load Deleted!"}, seen)
        ' These are the load status values read after creation, after the edit on a trip, after
        ' collection and after delivery, and then the grid's row count once the load is deleted.
        Assert.AreEqual({1, 2, 3, 4, 0}, shown)
        Assert.AreEqual(2, Query("DALRIVIO_Select_Booking_Status", "@BookingKey", key).Rows(0)("StatusKey"))
        Assert.AreEqual({18, 10, 5}, EventTypes(key))
    End Sub

    <Test>
    Public Sub DocumentsAreAddedListedAndOpened()
        Dim bookings = OpenBookings()
        Dim name = "note-" & Tag & ".txt"
        ' The source file goes in the temp folder, and its name carries Tag so parallel or
        ' repeated runs do not collide.
        Dim source = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllText(source, "SIGNED DELIVERY NOTE " & Tag)
        Dim downloaded = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "/DALRIVIO TMS/Documents/" & name
        Dim shown As New List(Of Object)
        ' The documents dialog opens the add dialog, and the add dialog opens the add-type dialog,
        ' so their answers follow in that nesting order. The final OK answers the message shown
        ' after the file is added.
        Dim seen = NewBooking(bookings, "CDOC" & Tag, Sub(f)
                                                                      f.BtnDocuments.PerformClick()
                                                                      shown.Add(f.BtnDocuments.Text)
                                                                  End Sub,
                              Later(Of FBookingDocuments)(Sub(d)
                                                              d.BtnAddDocument.PerformClick()
                                                              ' Read from the first grid row once the add dialog
                                                              ' has closed, so these values come from the saved
                                                              ' document.
                                                              shown.AddRange({d.TxtCustomer.Text, d.GridView1.GetRowCellValue(0, "DocumentType"), d.GridView1.GetRowCellValue(0, "FileName"), d.GridView1.GetRowCellValue(0, "Comment")})
                                                              d.BtnOpenDocument.PerformClick()
                                                              d.Close()
                                                          End Sub),
                              Later(Of FBookingDocumentsAdd)(Sub(a)
                                                                 a.BtnAddDocumentType.PerformClick()
                                                                 ' The new type is selected by text. This line runs
                                                                 ' once the add-type dialog, which saves the type,
                                                                 ' has closed.
                                                                 a.LookUpDocumentType.EditValue = "SIGNED NOTE " & Tag
                                                                 ' What "Select" takes from the file dialog.
                                                                 a.FilePathAndName = source
                                                                 a.TxtFilename.Text = name
                                                                 a.MeComments.Text = "SIGNED AT THE GATE"
                                                                 a.BtnSave.PerformClick()
                                                             End Sub),
                              Later(Of FBookingDocumentsAddType)(Sub(t)
                                                                     t.TxtDocumentType.Text = "SIGNED NOTE " & Tag
                                                                     t.BtnSave.PerformClick()
                                                                 End Sub),
                              DialogResult.OK)
        Assert.That(seen, Has.Member(": File Added to Booking and Copied to Server!"))
        ' The button text is read after the documents dialog closes, and it now counts one
        ' document.
        Assert.AreEqual({Customer, "SIGNED NOTE " & Tag, name, "SIGNED AT THE GATE", "Documents (1)"}, shown)
        Assert.AreEqual(IO.File.ReadAllText(source), IO.File.ReadAllText(downloaded))
        ' The booking's month folder on the share (the stand-in keeps it under BELTARA_SHARE).
        Dim share = If(Environment.GetEnvironmentVariable("BELTARA_SHARE"), "/tmp/beltara/share")
        ' The path is built as share, then the share-name setting, then a folder named by the
        ' four-digit year and two-digit month of today's date, then the file name.
        Assert.IsTrue(IO.File.Exists(IO.Path.Combine(share, Global.BELTARA.My.Settings.AzureShareName, Format(Today, "yyyyMM"), name)))
        ' The clean-up runs only when every assert above has passed.
        IO.File.Delete(source)
        IO.File.Delete(downloaded)
    End Sub

    <Test>
    Public Sub InvoicingListsPrintsExportsAndMarksACustomersCompleteBookings()
        Dim bookings = Screen.OpenBookings()
        ' Creates and completes the booking through the simple booking path. Only a complete
        ' booking is expected to appear for invoicing.
        Dim key = BookingTests.NewBooking(bookings, "CINV" & Tag)
        BookingTests.Complete(bookings, key)
        Dim listed As New List(Of Object)
        Dim preview As String() = Nothing
        Dim markAfterReload = True
        Dim seen = Ui.Answering(Sub() bookings.BtnInvoicing.PerformClick(),
                                Later(Of FInvoicing)(Sub(i)
                                                         i.LookUpCustomer.EditValue = Customer
                                                         i.BtnGetCompletedBookings.PerformClick()
                                                         ' Collects the booking keys of every listed row.
                                                         For r = 0 To i.GridView1.RowCount - 1
                                                             listed.Add(i.GridView1.GetRowCellValue(r, "BookingKey"))
                                                         Next
                                                         i.BtnPrint.PerformClick()
                                                         ' Adds a Boolean after the keys. This is why count
                                                         ' below is listed.Count - 1: it is the number of
                                                         ' rows that were listed.
                                                         listed.Add(i.BtnMarkAsInvoiced.Enabled)
                                                         ' A reloaded list is marked only once it is printed or exported again.
                                                         i.BtnGetCompletedBookings.PerformClick()
                                                         markAfterReload = i.BtnMarkAsInvoiced.Enabled
                                                         ' Export opens a window titled "Print Preview". The
                                                         ' last such window is taken, and its "Pages" text is
                                                         ' split on line feeds, one line per entry.
                                                         i.BtnExport.PerformClick()
                                                         Dim window = Application.OpenForms.Cast(Of Form)().Last(Function(w) w.Text = "Print Preview")
                                                         preview = window.Controls.Find("Pages", True).Single().Text.Split(ChrW(10))
                                                         window.Close()
                                                         ' Marks the list after the export. The second
                                                         ' message asserted below counts the same number of
                                                         ' rows that were listed.
                                                         i.BtnMarkAsInvoiced.PerformClick()
                                                         i.BtnClose.PerformClick()
                                                     End Sub), DialogResult.OK, DialogResult.OK)
        ' Subtracting one leaves out the Boolean added after the keys.
        Dim count = listed.Count - 1
        Assert.That(listed, Has.Member(key))
        Assert.AreEqual(True, listed.Last())
        Assert.IsFalse(markAfterReload)
        ' The first preview line is a fixed heading. The rows below it are tab-separated, with the
        ' booking key, then the customer, then the reference.
        Assert.AreEqual("NORTHWIND FREIGHT CO", preview(0))
        Assert.That(preview, Has.Some.StartsWith(key & ChrW(9) & Customer & ChrW(9) & "CINV" & Tag))
        Assert.AreEqual({"Info: 0 Uninvoiced Bookings Found!", "Info: " & count & " Items marked as invoiced"}, seen)
        ' Marking as invoiced sets PaymentStatusKey to 2 on the booking's cost and revenue line.
        Assert.AreEqual(2, Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", key).Rows(0)("PaymentStatusKey"))
        Assert.AreEqual({15, 10, 3, 1}, EventTypes(key))
    End Sub

    ' The rules the jobs rest on.

    <Test>
    Public Sub AnItemIsNotDeletedWhileALoadIsMadeFromIt()
        Dim bookings = OpenBookings()
        Dim key = 0
        ' The answers run in this order: ItemSaved, LoadSaved, OK for the Stop message when
        ' deleting the item that has a load, then ItemSaved for the second item. Deleting the
        ' second item raises no message.
        Dim seen = NewBooking(bookings, "CKEEP" & Tag, Sub(f)
                                                                       key = f.BookingKey
                                                                       AddItemAndLoad(f)
                                                                       f.MnuDeleteItem.PerformClick()
                                                                       ' A second item, with no load, goes.
                                                                       f.mnuAddItem.PerformClick()
                                                                       ' The second item is expected at row handle 1, after
                                                                       ' the first one.
                                                                       f.GridView1.FocusedRowHandle = 1
                                                                       f.MnuDeleteItem.PerformClick()
                                                                   End Sub, ItemSaved(), LoadSaved(), DialogResult.OK, ItemSaved())
        Assert.That(seen, Has.Member("Stop: This Item is assigned to a Load, you must delete the load before deleting this Item!"))
        ' Exactly one item is left, and it is the one the load refers to.
        Assert.AreEqual({Query("DALRIVIO_Select_Loads", "@BookingKey", key).Rows(0)("BookingItemKey")},
                        Query("DALRIVIO_Select_BookingItem_List", "@BookingKey", key).Rows.Cast(Of DataRow)().Select(Function(r) r("BookingItemKey")))
    End Sub

    <Test>
    Public Sub BookingCompleteIsRefusedWhileAnyLoadIsUndelivered()
        Dim bookings = OpenBookings()
        Dim key = 0
        ' Two loads are made from the same item. The second "Create Load" still acts on the
        ' focused first item and takes the second LoadSaved answer.
        NewBooking(bookings, "CWAIT" & Tag, Sub(f)
                                                            key = f.BookingKey
                                                            AddItemAndLoad(f)
                                                            f.mnuCreateLoad.PerformClick()
                                                        End Sub, ItemSaved(), LoadSaved(), LoadSaved())
        ' Puts the loads on a trip so that marking one as delivered is allowed.
        LoadOnTrip(key)
        Dim ticked As New List(Of Boolean)
        Dim seen = OpenBooking(bookings, key, Sub(f)
                                                  f.GridView2.FocusedRowHandle = 0
                                                  ' Only the first load is delivered, and this takes
                                                  ' the first OK. The complete check box is then
                                                  ' clicked through its OnClick, and the refusal takes
                                                  ' the second OK.
                                                  f.MnuMarkAsDelivered.PerformClick()
                                                  Raise(f.CeBookingComplete, "OnClick")
                                                  ticked.Add(f.CeBookingComplete.Checked)
                                              End Sub, DialogResult.OK, DialogResult.OK)
        Assert.AreEqual(": Cannot Complete - Load Not Yet Delivered!", seen.Last())
        ' The check box stays unticked after the refusal, because the second load is not
        ' delivered.
        Assert.AreEqual({False}, ticked)
    End Sub

    <Test>
    Public Sub ALoadOnNoTripIsNotMarkedAndADeliveredOneIsMarkedCollectedOnlyWhenConfirmed()
        Dim bookings = OpenBookings()
        Dim key = 0
        Dim shown As New List(Of Object)
        ' The answers run in this order: ItemSaved, LoadSaved, OK for each of the two "no trip"
        ' refusals, LoadSaved for the edit on a trip, OK for delivered, then No and Yes to the two
        ' questions about changing a delivered load, and OK for collected.
        Dim seen = NewBooking(bookings, "CMARK" & Tag, Sub(f)
                                                                       key = f.BookingKey
                                                                       AddItemAndLoad(f)
                                                                       f.MnuMarkAsCollected.PerformClick()
                                                                       f.MnuMarkAsDelivered.PerformClick()
                                                                       shown.Add(Status(f))
                                                                       LoadOnTrip(key)
                                                                       f.MnuEditLoad.PerformClick()
                                                                       f.MnuMarkAsDelivered.PerformClick()
                                                                       f.MnuMarkAsCollected.PerformClick()
                                                                       shown.Add(Status(f))
                                                                       ' The first "Mark as Collected" on the delivered
                                                                       ' load is answered No, so the status stays 4. This
                                                                       ' second one is answered Yes, and the status becomes
                                                                       ' 3.
                                                                       f.MnuMarkAsCollected.PerformClick()
                                                                       shown.Add(Status(f))
                                                                   End Sub,
                              ItemSaved(), LoadSaved(), DialogResult.OK, DialogResult.OK, LoadSaved(), DialogResult.OK, DialogResult.No, DialogResult.Yes, DialogResult.OK)
        Dim load = seen(2).Split(" "c)(2)
        Assert.AreEqual({"Info: " & load & " has not been assigned to a trip - its status will not be changed",
                         "Info: Load No: " & load & " has not been assigned to a trip - its status will not be changed"}, seen.Skip(3).Take(2))
        ' Index 7 is the first question: after three messages for the saves, two refusals, the
        ' load update and the delivery.
        Assert.AreEqual("Info: Load No: " & load & " is marked as Delivered" & vbNewLine & "Changing it's status to Collected will also effect the Mobile APP data" & vbNewLine & "Do You Wish to continue?", seen(7))
        Assert.AreEqual({1, 4, 3}, shown)
        Assert.AreEqual({10, 18}, EventTypes(key))
    End Sub

    <Test>
    Public Sub TheLoadsGridShowsEachLoadsChargeableWeight()
        Dim bookings = OpenBookings()
        ' Keeps the last display text drawn in each grid's CWeight column, keyed "item" or "load".
        Dim painted As New Dictionary(Of String, String)
        NewBooking(bookings, "CCHARGE" & Tag, Sub(f)
                                                              AddItemAndLoad(f)
                                                              f.MnuEditLoad.PerformClick()
                                                              AddHandler f.GridView1.CustomDrawCell, Sub(s, e) If e.Column.FieldName = "CWeight" Then painted("item") = e.DisplayText
                                                              AddHandler f.GridView2.CustomDrawCell, Sub(s, e) If e.Column.FieldName = "CWeight" Then painted("load") = e.DisplayText
                                                              ' Refreshing the grids and pumping messages makes
                                                              ' them repaint while the form is still open, so the
                                                              ' handlers run before the form closes.
                                                              f.gcItems.Refresh()
                                                              f.gcLoads.Refresh()
                                                              Ui.Pump()
                                                          End Sub, ItemSaved(), LoadSaved(), LoadSaved("100", "0", "9"))
        Assert.AreEqual("2000", painted("item"))
        Assert.AreEqual("3000", painted("load"))
    End Sub

    <Test>
    Public Sub ACompleteBookingOpenedAgainKeepsItsStatusAndItsLoadsEditable()
        Dim bookings = OpenBookings()
        Dim key = 0
        NewBooking(bookings, "CDONE" & Tag, Sub(f)
                                                            key = f.BookingKey
                                                            AddItemAndLoad(f)
                                                        End Sub, ItemSaved(), LoadSaved())
        LoadOnTrip(key)
        Dim states As New List(Of Object)
        ' The three OKs answer the delivery message, the message from ticking the complete check
        ' box, and the save. After that save the save button is expected to be disabled.
        OpenBooking(bookings, key, Sub(f)
                                       f.GridView2.FocusedRowHandle = 0
                                       f.MnuMarkAsDelivered.PerformClick()
                                       Raise(f.CeBookingComplete, "OnClick")
                                       f.btnSaveBooking.PerformClick()
                                       states.Add(f.btnSaveBooking.Enabled)
                                   End Sub, DialogResult.OK, DialogResult.OK, DialogResult.OK)
        OpenBooking(bookings, key, Sub(f)
                                       ' Clicks "Open Booking" first on the completed booking.
                                       ' After that the load dialog's save is enabled, and so is
                                       ' the booking's save.
                                       f.BtnOpenBooking.PerformClick()
                                       f.GridView2.FocusedRowHandle = 0
                                       f.MnuEditLoad.PerformClick()
                                       f.btnSaveBooking.PerformClick()
                                       states.Add(f.btnSaveBooking.Enabled)
                                   End Sub, Later(Of FLoad)(Sub(l)
                                                                ' The load dialog is closed without saving, so only
                                                                ' the booking save that follows raises a message.
                                                                states.Add(l.btnSave.Enabled)
                                                                l.Close()
                                                            End Sub), DialogResult.OK)
        ' This holds the booking save state after completing, then the load dialog's save state,
        ' then the booking save state after "Open Booking".
        Assert.AreEqual({False, True, True}, states)
        ' The booking keeps StatusKey 3 after it has been reopened and saved.
        Assert.AreEqual(3, Query("DALRIVIO_Select_Booking_Status", "@BookingKey", key).Rows(0)("StatusKey"))
        Assert.AreEqual({10, 3, 4}, EventTypes(key))
    End Sub

    <Test>
    Public Sub InvoicingMarksExactlyTheListedLines()
        Dim bookings = Screen.OpenBookings()
        Dim listedKey = BookingTests.NewBooking(bookings, "CLISTED" & Tag)
        BookingTests.Complete(bookings, listedKey)
        ' This booking is left open, not completed, so its line must still be open after marking.
        Dim openKey = BookingTests.NewBooking(bookings, "COPEN" & Tag)
        Dim listed As New List(Of Object)
        Ui.Answering(Sub() bookings.BtnInvoicing.PerformClick(),
                     Later(Of FInvoicing)(Sub(i)
                                              i.LookUpCustomer.EditValue = Customer
                                              i.BtnGetCompletedBookings.PerformClick()
                                              For r = 0 To i.GridView1.RowCount - 1
                                                  listed.Add(i.GridView1.GetRowCellValue(r, "CostRevenueKey"))
                                              Next
                                              ' Exports and then closes the preview, so that "Mark
                                              ' as Invoiced" becomes usable for the listed lines.
                                              i.BtnExport.PerformClick()
                                              Application.OpenForms.Cast(Of Form)().Last(Function(w) w.Text = "Print Preview").Close()
                                              ' Resets the list to all before marking. The asserts
                                              ' below expect only the lines listed at export time
                                              ' to be marked, and the open booking's line to stay
                                              ' at 1.
                                              i.BtnResetToAll.PerformClick()
                                              i.BtnMarkAsInvoiced.PerformClick()
                                              i.BtnClose.PerformClick()
                                          End Sub), DialogResult.OK, DialogResult.OK)
        Dim line = Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", listedKey).Rows(0)
        Assert.That(listed, Has.Member(line("CostRevenueKey")))
        Assert.AreEqual(2, line("PaymentStatusKey"))
        Assert.AreEqual(1, Query("DALRIVIO_Select_BookingCostRevenue", "@BookingKey", openKey).Rows(0)("PaymentStatusKey"))
        ' Another customer's complete booking (TestData.sql) keeps its open line.
        Assert.That(Query("DALRIVIO_Select_Booking_InvoicesV2").Rows.Cast(Of DataRow)().Select(Function(r) r("CustomerReference")), Has.Member("TREE-REPORT-1"))
    End Sub

End Class
