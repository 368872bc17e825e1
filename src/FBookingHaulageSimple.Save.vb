' Saves a simple haulage booking from the form's fields to the live database through named stored
' procedures, and handles the form's documents, cancel and town lookup buttons. SaveBooking
' branches on BookingType. The value 1 creates a booking, one booking item, one haulage load, a
' status change, an optional cost/revenue line and a created event, passing each new key into the
' next insert. Any other value updates those same three rows. Every database call takes a
' two-column Name/Value DataTable of parameters. The insert path leaves BookingType at 2 and
' stores the item and load keys in TxtItemKey and TxtLoadKey, which the update path reads on the
' next save.
Imports DevExpress.XtraEditors

Partial Public Class FBookingHaulageSimple
    Inherits XtraForm

    ''' <summary>
    ''' Each branch catches its own exceptions and shows the full exception text, so a failure never
    ''' reaches the caller. Steps that completed before the exception stay in the database, because
    ''' each call is sent on its own.
    ''' </summary>
    Private Sub SaveBooking()
        ' BookingType 1 means no booking row exists yet. After the booking insert succeeds it
        ' becomes 2, so the next save of this form takes the update branch.
        If BookingType = 1 Then
            'Insert into Live
            Try
                ' The parameter table has one row per stored-procedure parameter: Name holds the
                ' @-prefixed name and Value is typed Object. This lets strings, integers, Booleans
                ' and date text share one table, and each later call builds its own table in the
                ' same shape.
                Dim InsertParams As New DataTable
                InsertParams.Columns.Add("Name", System.Type.GetType("System.String"))
                InsertParams.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' The customer is sent as the DirectoryKey column of the lookup's selected row,
                ' not as the displayed customer text.
                InsertParams.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
                InsertParams.Rows.Add("@CustomerReference", txtCustomerReference.Text)
                InsertParams.Rows.Add("@CustomerContact", txtCustomerContact.Text)
                InsertParams.Rows.Add("@Hazardous", ceHazardous.EditValue)
                InsertParams.Rows.Add("@UnitTrailerNo", txtTrailerNo.EditValue)
                ' LoadType is 1-based: the first radio item (index 0) sends 1 and the second sends
                ' 2.
                InsertParams.Rows.Add("@LoadType", rgLoadType.SelectedIndex + 1)
                InsertParams.Rows.Add("@BookingNotes", txtInternalNotes.Text)

                ' The booking row gets the raw EditValue of the address fields, while the load row
                ' below gets the uppercased Text of the same fields.
                InsertParams.Rows.Add("@CollectName", txtCollectName.EditValue)
                InsertParams.Rows.Add("@CollectAddress1", txtCollectAddress1.EditValue)
                InsertParams.Rows.Add("@CollectAddress2", txtCollectAddress2.EditValue)
                InsertParams.Rows.Add("@CollectAddress3", txtCollectAddress3.EditValue)
                InsertParams.Rows.Add("@CollectTown", txtCollectTown.EditValue)
                InsertParams.Rows.Add("@CollectCounty", txtCollectCounty.EditValue)
                InsertParams.Rows.Add("@CollectPostcode", txtCollectPostCode.EditValue)
                InsertParams.Rows.Add("@CollectCountry", txtCollectCountry.EditValue)
                InsertParams.Rows.Add("@CollectReference", txtCollectReference.EditValue)
                ' The booking gets the date as the string form of EditValue, whereas the load row
                ' gets CDate of the displayed text.
                InsertParams.Rows.Add("@CollectDate", CStr(DeRequestedCollectDate.EditValue))

                InsertParams.Rows.Add("@DeliverName", txtDeliverName.EditValue)
                InsertParams.Rows.Add("@DeliverAddress1", txtDeliverAddress1.EditValue)
                InsertParams.Rows.Add("@DeliverAddress2", txtDeliverAddress2.EditValue)
                InsertParams.Rows.Add("@DeliverAddress3", txtDeliverAddress3.EditValue)
                InsertParams.Rows.Add("@DeliverTown", txtDeliverTown.EditValue)
                InsertParams.Rows.Add("@DeliverCounty", txtDeliverCounty.EditValue)
                InsertParams.Rows.Add("@DeliverPostcode", txtDeliverPostCode.EditValue)
                InsertParams.Rows.Add("@DeliverCountry", txtDeliverCountry.EditValue)
                InsertParams.Rows.Add("@DeliverReference", txtDeliverReference.EditValue)
                InsertParams.Rows.Add("@DeliverDate", CStr(DeRequestedDeliverDate.EditValue))

                Dim MyData As New clsDALRIVIOData
                ' InsertData returns the new booking key, and every later step uses BookingKey, so
                ' this insert must come first.
                BookingKey = MyData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Booking", InsertParams)
                ' CustomerKey is kept so the cost/revenue line below can name the customer.
                CustomerKey = LookUpCustomer.GetColumnValue("DirectoryKey")
                BookingType = 2
                Me.Text = "Booking (" & BookingKey & ")"
                ' The creation time comes from the local clock, and BtnDocuments later derives the
                ' document directory name from this text.
                TxtBookingCreatedOn.Text = Now
                ' The update branch sends the countries of the customs codes that a reopened booking holds.
                Dim SavedParams As New DataTable
                SavedParams.Columns.Add("Name", System.Type.GetType("System.String"))
                SavedParams.Columns.Add("Value", System.Type.GetType("System.Object"))
                SavedParams.Rows.Add("@BookingKey", BookingKey)
                ' Reads back the row just inserted and takes Rows(0). If no row comes back, the
                ' indexer throws and the Catch shows it. The customs codes go into TxtOrigin and
                ' TxtDestination, which the update branch later turns into country keys.
                Dim SavedDt As DataTable = MyData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", SavedParams)
                TxtOrigin.Text = SavedDt.Rows(0)("OriginCustomsCode")
                TxtDestination.Text = SavedDt.Rows(0)("DestinationCustomsCode")


                'Insert a booking item
                Dim BookingItemParams As New DataTable
                BookingItemParams.Columns.Add("Name", System.Type.GetType("System.String"))
                BookingItemParams.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' Links the single item to the booking that was just created.
                BookingItemParams.Rows.Add("@BookingKey", BookingKey)
                ' CInt and CDec on the raw text throw on a blank or non-numeric quantity, weight,
                ' deck or cube. When that happens the item, load, status and event steps are
                ' skipped, but the booking row already exists and BookingType is already 2.
                BookingItemParams.Rows.Add("@Quantity", CInt(TxtQty.Text))
                BookingItemParams.Rows.Add("@PackageDescription", LookUpPackageDescription.Text)
                BookingItemParams.Rows.Add("@GoodsDescription", UCase(TxtDescription.Text))
                ' Marks and handling instructions go as empty strings, and length, width and
                ' height go as zero, on both insert and update.
                BookingItemParams.Rows.Add("@Marks", "")
                BookingItemParams.Rows.Add("@HandlingInstructions", "")
                BookingItemParams.Rows.Add("@Weight", CInt(txtWeight.Text))
                BookingItemParams.Rows.Add("@DeckMetres", CDec(txtDeck.Text))
                BookingItemParams.Rows.Add("@Volume", CDec(txtCube.Text))
                BookingItemParams.Rows.Add("@Length", CDec("0"))
                BookingItemParams.Rows.Add("@Width", CDec("0"))
                BookingItemParams.Rows.Add("@Height", CDec("0"))

                Dim MyBookingItemData As New clsDALRIVIOData
                Dim BookingItemKey As Integer
                BookingItemKey = MyBookingItemData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_BookingItem", BookingItemParams)

                ' Keeps the new item key in TxtItemKey; the update branch parses it back with
                ' CInt.
                TxtItemKey.Text = BookingItemKey

                ' This instance converts the collect and deliver country customs codes into
                ' country names for the load row.
                Dim MyColUTil3 As New ClsDALRIVIOUtilities

                'Insert into haulage load table
                Dim InsertParams2 As New DataTable
                InsertParams2.Columns.Add("Name", System.Type.GetType("System.String"))
                InsertParams2.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' The load row is tied to the booking item, not directly to the booking.
                InsertParams2.Rows.Add("@BookingItemkey", BookingItemKey)
                InsertParams2.Rows.Add("@Quantity", CInt(TxtQty.Text))
                InsertParams2.Rows.Add("@Description", UCase(TxtDescription.Text))
                InsertParams2.Rows.Add("@Instructions", UCase(TxtHaulierInstructions.Text))
                InsertParams2.Rows.Add("@Weight", CInt(txtWeight.Text))
                InsertParams2.Rows.Add("@Deck", CDec(txtDeck.Text))
                InsertParams2.Rows.Add("@Cube", CDec(txtCube.Text))
                ' The customer rate is fixed at 0.0 here, and the tariff rate is passed as the
                ' unparsed rate text; the update branch sends only the tariff rate.
                InsertParams2.Rows.Add("@CustomersRate", 0.0)
                InsertParams2.Rows.Add("@TarrifRate", TxtRate.Text)

                InsertParams2.Rows.Add("@CollectName", UCase(txtCollectName.Text))
                InsertParams2.Rows.Add("@CollectAddress1", UCase(txtCollectAddress1.Text))
                InsertParams2.Rows.Add("@CollectAddress2", UCase(txtCollectAddress2.Text))
                InsertParams2.Rows.Add("@CollectAddress3", UCase(txtCollectAddress3.Text))
                InsertParams2.Rows.Add("@CollectTown", UCase(txtCollectTown.Text))
                InsertParams2.Rows.Add("@CollectCounty", UCase(txtCollectCounty.Text))
                InsertParams2.Rows.Add("@CollectPostcode", UCase(TxtCollectPostCode.Text))
                ' The load row stores a country name looked up from the customs code text, while
                ' the booking row above stores the code field's EditValue.
                InsertParams2.Rows.Add("@CollectCountry", MyColUTil3.SelectCountryNameFromCustomsCode(txtCollectCountry.Text))
                InsertParams2.Rows.Add("@CollectReference", UCase(TxtCollectReference.Text))
                ' CDate on the displayed date text throws if the date editor is empty or holds
                ' text that is not a date.
                InsertParams2.Rows.Add("@CollectDate", CDate(DeRequestedCollectDate.Text))

                InsertParams2.Rows.Add("@DeliverName", UCase(txtDeliverName.Text))
                InsertParams2.Rows.Add("@DeliverAddress1", UCase(txtDeliverAddress1.Text))
                InsertParams2.Rows.Add("@DeliverAddress2", UCase(txtDeliverAddress2.Text))
                InsertParams2.Rows.Add("@DeliverAddress3", UCase(txtDeliverAddress3.Text))
                InsertParams2.Rows.Add("@DeliverTown", UCase(txtDeliverTown.Text))
                InsertParams2.Rows.Add("@DeliverCounty", UCase(txtDeliverCounty.Text))
                InsertParams2.Rows.Add("@DeliverPostcode", UCase(txtDeliverPostcode.Text))
                InsertParams2.Rows.Add("@DeliverCountry", MyColUTil3.SelectCountryNameFromCustomsCode(txtDeliverCountry.Text))
                InsertParams2.Rows.Add("@DeliverReference", UCase(txtDeliverReference.Text))
                InsertParams2.Rows.Add("@DeliverDate", CDate(DeRequestedDeliverDate.Text))

                Dim MyData2 As New clsDALRIVIOData
                Dim LoadKey As Integer = MyData2.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Load", InsertParams2)
                ' Keeps the load key in TxtLoadKey for the update branch.
                TxtLoadKey.Text = LoadKey


                'update status to Confirmed
                Dim UpdateParams As New DataTable
                UpdateParams.Columns.Add("Name", System.Type.GetType("System.String"))
                UpdateParams.Columns.Add("Value", System.Type.GetType("System.Object"))

                UpdateParams.Rows.Add("@BookingKey", BookingKey)
                ' Sets the status in the database, and the matching BookingStatus field makes the
                ' update branch resend 2 unless a completion box is ticked.
                UpdateParams.Rows.Add("@StatusKey", 2)

                Dim MyData5 As New clsDALRIVIOData
                Dim Updated2 As Integer = MyData5.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking_Status", UpdateParams)
                BookingStatus = 2


                'ADD COST AND REVENUE IF BILLING RATE IS NOT ZERO
                If CDec(TxtRate.Text) <> 0 Then
                    Dim InsertParams4 As New DataTable
                    InsertParams4.Columns.Add("Name", System.Type.GetType("System.String"))
                    InsertParams4.Columns.Add("Value", System.Type.GetType("System.Object"))

                    ' The type, description, VAT and payment-status keys are fixed at 1 and the
                    ' currency key is fixed. The local amount equals the currency amount, so no
                    ' conversion is applied.
                    InsertParams4.Rows.Add("@CostRevenueTypeKey", 1)
                    InsertParams4.Rows.Add("@CustomerSupplierKey", CustomerKey)
                    InsertParams4.Rows.Add("@BookingKey", BookingKey)
                    InsertParams4.Rows.Add("@DescriptionKey", 1)
                    InsertParams4.Rows.Add("@CurrencyKey", 137)
                    InsertParams4.Rows.Add("@CurrencyAmount", CDec(TxtRate.Text))
                    InsertParams4.Rows.Add("@LocalAmount", CDec(TxtRate.Text))
                    InsertParams4.Rows.Add("@VatTypeKey", 1)
                    InsertParams4.Rows.Add("@PaymentStatusKey", 1)

                    Dim MyData4 As New clsDALRIVIOData
                    Dim CostRevKey As Integer = MyData4.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_CostRevenue", InsertParams4)
                    ' SelectCostRevenue runs with the new key only when a line was inserted.
                    SelectCostRevenue(BookingKey)

                End If

                BookingType = 2

                Dim EventParams As New DataTable
                EventParams.Columns.Add("Name", System.Type.GetType("System.String"))
                EventParams.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' The created event records the user from the MyEmailAddress setting and uses the
                ' booking key as both the reference and the booking.
                EventParams.Rows.Add("@EventType", 15)
                EventParams.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                EventParams.Rows.Add("@EventReference", BookingKey)
                EventParams.Rows.Add("@EventDescription", "Booking Created")
                EventParams.Rows.Add("@BookingKey", BookingKey)

                Dim MyEvent As New clsDALRIVIOData
                Dim EventKey As Integer = MyEvent.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParams)

                XtraMessageBox.Show("Booking Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' These controls are enabled only here, after every step above has run without an
                ' exception.
                BtnViewLoad.Enabled = True
                BtnDocuments.Enabled = True
                BtnViewBookingEvents.Enabled = True
                gcFinance.Enabled = True
                CeFinanceComplete.Enabled = True
                CeBookingComplete.Enabled = True

            Catch ex As Exception
                ' ex.ToString includes the exception type and stack trace as well as the message.
                XtraMessageBox.Show(ex.ToString)
            End Try
        Else
            'Update record in Live Database
            Dim FinanceCheck As Boolean = False
            Dim BookingCheck As Boolean = False

            ' Finance ticked gives 3 and booking ticked gives 4. With both ticked the result is 4,
            ' because the booking check runs second. With neither ticked, BookingStatus keeps its
            ' current value, for example 2 after an insert in this session.
            If CeFinanceComplete.Checked = True Then
                FinanceCheck = True
                BookingStatus = 3
            End If

            If CeBookingComplete.Checked = True Then
                BookingCheck = True
                BookingStatus = 4
            End If

            'Update
            Try


                Dim UpdateParams As New DataTable
                UpdateParams.Columns.Add("Name", System.Type.GetType("System.String"))
                UpdateParams.Columns.Add("Value", System.Type.GetType("System.Object"))
                ' Converts the trimmed origin and destination customs codes into country keys for
                ' the booking row.
                Dim MyZKUtilities As New ClsDALRIVIOUtilities

                UpdateParams.Rows.Add("@BookingKey", BookingKey)
                UpdateParams.Rows.Add("@StatusKey", BookingStatus)
                UpdateParams.Rows.Add("@Hazardous", ceHazardous.EditValue)
                ' Trim removes surrounding spaces from the code before the lookup.
                UpdateParams.Rows.Add("@CountryOfOriginKey", MyZKUtilities.SelectCountryKeyFromCustomsCode(Trim(TxtOrigin.Text)))
                UpdateParams.Rows.Add("@CountryOfDestinationKey", MyZKUtilities.SelectCountryKeyFromCustomsCode(Trim(TxtDestination.Text)))
                UpdateParams.Rows.Add("@BookingNotes", txtInternalNotes.Text)

                UpdateParams.Rows.Add("@UnitTrailerNo", txtTrailerNo.EditValue)
                UpdateParams.Rows.Add("@LoadType", rgLoadType.SelectedIndex + 1)

                UpdateParams.Rows.Add("@FinanceComplete", FinanceCheck)
                UpdateParams.Rows.Add("@BookingComplete", BookingCheck)

                UpdateParams.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
                UpdateParams.Rows.Add("@CustomerReference", txtCustomerReference.Text)
                UpdateParams.Rows.Add("@CustomerContact", txtCustomerContact.Text)

                ' The collect and deliver keys are always sent as 1.
                UpdateParams.Rows.Add("@CollectKey", 1)
                UpdateParams.Rows.Add("@CollectName", txtCollectName.EditValue)
                UpdateParams.Rows.Add("@CollectAddress1", txtCollectAddress1.EditValue)
                UpdateParams.Rows.Add("@CollectAddress2", txtCollectAddress2.EditValue)
                UpdateParams.Rows.Add("@CollectAddress3", txtCollectAddress3.EditValue)
                UpdateParams.Rows.Add("@CollectTown", txtCollectTown.EditValue)
                UpdateParams.Rows.Add("@CollectCounty", txtCollectCounty.EditValue)
                UpdateParams.Rows.Add("@CollectPostcode", txtCollectPostCode.EditValue)
                UpdateParams.Rows.Add("@CollectCountry", txtCollectCountry.EditValue)
                UpdateParams.Rows.Add("@CollectReference", txtCollectReference.EditValue)
                UpdateParams.Rows.Add("@CollectDate", CStr(DeRequestedCollectDate.EditValue))

                UpdateParams.Rows.Add("@DeliverKey", 1)
                UpdateParams.Rows.Add("@DeliverName", txtDeliverName.EditValue)
                UpdateParams.Rows.Add("@DeliverAddress1", txtDeliverAddress1.EditValue)
                UpdateParams.Rows.Add("@DeliverAddress2", txtDeliverAddress2.EditValue)
                UpdateParams.Rows.Add("@DeliverAddress3", txtDeliverAddress3.EditValue)
                UpdateParams.Rows.Add("@DeliverTown", txtDeliverTown.EditValue)
                UpdateParams.Rows.Add("@DeliverCounty", txtDeliverCounty.EditValue)
                UpdateParams.Rows.Add("@DeliverPostcode", txtDeliverPostCode.EditValue)
                UpdateParams.Rows.Add("@DeliverCountry", txtDeliverCountry.EditValue)
                UpdateParams.Rows.Add("@DeliverReference", txtDeliverReference.EditValue)
                UpdateParams.Rows.Add("@DeliverDate", CStr(DeRequestedDeliverDate.EditValue))

                Dim MyData As New clsDALRIVIOData
                ' The returned flag is not checked, so the success message below appears whenever
                ' no exception is raised.
                Dim Updated As Boolean = MyData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking", UpdateParams)

                'Update the booking item

                Dim UpdateParamsItem As New DataTable
                UpdateParamsItem.Columns.Add("Name", System.Type.GetType("System.String"))
                UpdateParamsItem.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' TxtItemKey must hold a numeric key. If it is blank, CInt throws after the
                ' booking row has already been updated, and the item and load updates are skipped.
                UpdateParamsItem.Rows.Add("@BookingItemKey", CInt(TxtItemKey.Text))
                UpdateParamsItem.Rows.Add("@Quantity", CInt(TxtQty.Text))
                UpdateParamsItem.Rows.Add("@PackageDescription", LookUpPackageDescription.Text)
                UpdateParamsItem.Rows.Add("@GoodsDescription", UCase(TxtDescription.Text))
                UpdateParamsItem.Rows.Add("@Marks", "")
                UpdateParamsItem.Rows.Add("@HandlingInstructions", "")
                UpdateParamsItem.Rows.Add("@Weight", CInt(txtWeight.Text))
                UpdateParamsItem.Rows.Add("@DeckMetres", CDec(txtDeck.Text))
                UpdateParamsItem.Rows.Add("@Volume", CDec(txtCube.Text))
                UpdateParamsItem.Rows.Add("@Length", CDec("0"))
                UpdateParamsItem.Rows.Add("@Width", CDec("0"))
                UpdateParamsItem.Rows.Add("@Height", CDec("0"))
                Dim MyDataItem As New clsDALRIVIOData
                Dim UpdatedItem As Boolean = MyDataItem.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_BookingItem", UpdateParamsItem)


                ' Update the HaulageLoad table
                Dim MyColUTil3 As New ClsDALRIVIOUtilities
                Dim UpdateParams2 As New DataTable
                UpdateParams2.Columns.Add("Name", System.Type.GetType("System.String"))
                UpdateParams2.Columns.Add("Value", System.Type.GetType("System.Object"))

                ' TxtLoadKey is parsed the same way and must hold the key of an existing load.
                UpdateParams2.Rows.Add("@Loadkey", CInt(TxtLoadKey.Text))
                UpdateParams2.Rows.Add("@Quantity", CInt(TxtQty.Text))
                UpdateParams2.Rows.Add("@Description", UCase(TxtDescription.Text))
                UpdateParams2.Rows.Add("@Instructions", UCase(TxtHaulierInstructions.Text))

                UpdateParams2.Rows.Add("@Weight", CInt(txtWeight.Text))
                UpdateParams2.Rows.Add("@Deck", CDec(txtDeck.Text))
                UpdateParams2.Rows.Add("@Cube", CDec(txtCube.Text))


                ' On update the rate only reaches the load row. No cost/revenue line is added or
                ' changed here, even if the rate text has changed.
                UpdateParams2.Rows.Add("@TarrifRate", TxtRate.Text)

                UpdateParams2.Rows.Add("@CollectName", UCase(txtCollectName.Text))
                UpdateParams2.Rows.Add("@CollectAddress1", UCase(txtCollectAddress1.Text))
                UpdateParams2.Rows.Add("@CollectAddress2", UCase(txtCollectAddress2.Text))
                UpdateParams2.Rows.Add("@CollectAddress3", UCase(txtCollectAddress3.Text))
                UpdateParams2.Rows.Add("@CollectTown", UCase(txtCollectTown.Text))
                UpdateParams2.Rows.Add("@CollectCounty", UCase(txtCollectCounty.Text))
                UpdateParams2.Rows.Add("@CollectPostcode", UCase(TxtCollectPostCode.Text))
                UpdateParams2.Rows.Add("@CollectCountry", MyColUTil3.SelectCountryNameFromCustomsCode(txtCollectCountry.Text))
                UpdateParams2.Rows.Add("@CollectReference", UCase(TxtCollectReference.Text))
                UpdateParams2.Rows.Add("@CollectDate", CDate(DeRequestedCollectDate.Text))

                UpdateParams2.Rows.Add("@DeliverName", UCase(txtDeliverName.Text))
                UpdateParams2.Rows.Add("@DeliverAddress1", UCase(txtDeliverAddress1.Text))
                UpdateParams2.Rows.Add("@DeliverAddress2", UCase(txtDeliverAddress2.Text))
                UpdateParams2.Rows.Add("@DeliverAddress3", UCase(txtDeliverAddress3.Text))
                UpdateParams2.Rows.Add("@DeliverTown", UCase(txtDeliverTown.Text))
                UpdateParams2.Rows.Add("@DeliverCounty", UCase(txtDeliverCounty.Text))
                UpdateParams2.Rows.Add("@DeliverPostcode", UCase(txtDeliverPostcode.Text))
                UpdateParams2.Rows.Add("@DeliverCountry", MyColUTil3.SelectCountryNameFromCustomsCode(txtDeliverCountry.Text))
                UpdateParams2.Rows.Add("@DeliverReference", UCase(txtDeliverReference.Text))
                UpdateParams2.Rows.Add("@DeliverDate", CDate(DeRequestedDeliverDate.Text))

                Dim MyData2 As New clsDALRIVIOData
                Dim Updated2 As Boolean = MyData2.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load", UpdateParams2)

                ' Shown only after the booking, item and load updates have all run.
                XtraMessageBox.Show("Booking Updated!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' With both boxes ticked the status is 4, so this colouring is skipped and only
                ' the booking box turns green.
                If BookingStatus = 3 Then
                    CeFinanceComplete.ForeColor = Color.Green
                End If

                ' Completion locks the form through LockBooking(True) and logs a "Booking
                ' Completed" event with the same user and key fields as the created event.
                If BookingStatus = 4 Then
                    LockBooking(True)
                    CeBookingComplete.ForeColor = Color.Green

                    Dim EventParams As New DataTable
                    EventParams.Columns.Add("Name", System.Type.GetType("System.String"))
                    EventParams.Columns.Add("Value", System.Type.GetType("System.Object"))

                    EventParams.Rows.Add("@EventType", 3)
                    EventParams.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                    EventParams.Rows.Add("@EventReference", BookingKey)
                    EventParams.Rows.Add("@EventDescription", "Booking Completed")
                    EventParams.Rows.Add("@BookingKey", BookingKey)

                    Dim MyEvent As New clsDALRIVIOData
                    Dim EventKey As Integer = MyEvent.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParams)

                End If

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString)
            End Try

        End If
    End Sub

    Private Sub BtnCancelbooking_Click(sender As Object, e As EventArgs) Handles btnCancelbooking.Click
        ' Closes the form without saving anything.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the documents dialog for this booking, passing the customer's display text, the
    ''' booking key and a directory name.
    ''' </summary>
    Private Sub BtnDocuments_Click(sender As Object, e As EventArgs) Handles BtnDocuments.Click
        Dim frm As New FBookingDocuments
        Dim MyUtils As New ClsDALRIVIOUtilities

        frm.Customer = LookUpCustomer.Text
        frm.TxtBookingNo.Text = BookingKey
        ' The directory name is derived from the creation time text that the insert branch set.
        frm.TxtAzureDirectory.Text = MyUtils.GetAzureDocumentDirectoryName(TxtBookingCreatedOn.Text)
        frm.ShowDialog()
        ' The form is disposed once the modal dialog returns. The document list is then reloaded,
        ' so any documents added in the dialog appear.
        frm.Dispose()

        SelectDocumentList(BookingKey)

    End Sub

    Private Sub BtnTownLookupCollect_Click(sender As Object, e As EventArgs) Handles BtnTownLookupCollect.Click

        ' The wait cursor covers only the construction of the lookup form, and it is reset before
        ' the dialog opens.
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FTownLookUp
        Cursor.Current = Cursors.Default
        frm.ShowDialog()
        ' Only an OK result copies the selection: town and county are uppercased into the collect
        ' fields, and the country is left unchanged.
        If frm.DialogResult = DialogResult.OK Then
            txtCollectTown.EditValue = UCase(frm.SelectedTownName)
            txtCollectCounty.EditValue = UCase(frm.SelectedCountyName)
        End If

        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Same as the collect lookup, but fills the deliver town and county.
    ''' </summary>
    Private Sub BtnTownLookupDeliver_Click(sender As Object, e As EventArgs) Handles BtnTownLookupDeliver.Click

        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FTownLookUp
        Cursor.Current = Cursors.Default
        frm.ShowDialog()
        If frm.DialogResult = DialogResult.OK Then
            txtDeliverTown.EditValue = UCase(frm.SelectedTownName)
            txtDeliverCounty.EditValue = UCase(frm.SelectedCountyName)
        End If

        frm.Dispose()

    End Sub

End Class
