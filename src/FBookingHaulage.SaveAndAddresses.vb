' Saves a haulage booking and fills its collection and delivery address fields. The save handler
' checks the required fields and then takes one of two paths. When BookingType is 1 it inserts a
' new booking and switches the form into edit mode (type 2). Otherwise it updates the existing
' booking, with a status taken from the completion check boxes. Every database call sends a
' two-column Name/Value DataTable of parameters to clsDALRIVIOData. The address lookups copy
' directory entries into the text boxes and keep the chosen directory key in each name box's Tag,
' which is later compared with the customer key held in txtAccountNo.Tag.
Imports System.IO
Imports System.Reflection.Emit
Imports DevExpress.XtraEditors
Imports BELTARA.clsDALRIVIOData

Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The checks run in a fixed order and the first empty field stops the save with its own
    ''' message. They test Text for an empty string only, so a field that holds just spaces passes.
    ''' </summary>
    Private Sub BtnSaveBooking_Click(sender As Object, e As EventArgs) Handles btnSaveBooking.Click
        If LookUpCustomer.Text = "" Then
            XtraMessageBox.Show("Please select a customer address!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If txtCollectName.Text = "" Then
            XtraMessageBox.Show("Please select a collection address!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If txtDeliverName.Text = "" Then
            XtraMessageBox.Show("Please select a delivery address!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If DeRequestedCollectDate.Text = "" Then
            XtraMessageBox.Show("Please select a Collect Date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If DeRequestedDeliverDate.Text = "" Then
            XtraMessageBox.Show("Please select a Deliver Date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Type 1 is a booking with no key yet, so it goes to the insert procedure. Any other value
        ' goes to the update branch and relies on BookingKey already being set.
        If BookingType = 1 Then
            Try
                Dim dt As New DataTable
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                ' The customer key is read from the "DirectoryKey" column of the row picked in the
                ' lookup, not from its display text.
                dt.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
                dt.Rows.Add("@CustomerReference", txtCustomerReference.Text)
                dt.Rows.Add("@CustomerContact", txtCustomerContact.Text)
                dt.Rows.Add("@Hazardous", ceHazardous.EditValue)
                dt.Rows.Add("@UnitTrailerNo", txtTrailerNo.EditValue)
                ' SelectedIndex is zero-based, so the first radio option is sent as 1. With
                ' nothing selected, -1 + 1 sends 0.
                dt.Rows.Add("@LoadType", rgLoadType.SelectedIndex + 1)

                dt.Rows.Add("@BookingNotes", txtInternalNotes.Text)

                dt.Rows.Add("@CollectName", txtCollectName.EditValue)
                dt.Rows.Add("@CollectAddress1", txtCollectAddress1.EditValue)
                dt.Rows.Add("@CollectAddress2", txtCollectAddress2.EditValue)
                dt.Rows.Add("@CollectAddress3", txtCollectAddress3.EditValue)
                dt.Rows.Add("@CollectTown", txtCollectTown.EditValue)
                dt.Rows.Add("@CollectCounty", txtCollectCounty.EditValue)
                dt.Rows.Add("@CollectPostcode", txtCollectPostCode.EditValue)
                dt.Rows.Add("@CollectCountry", txtCollectCountry.EditValue)
                dt.Rows.Add("@CollectReference", txtCollectReference.EditValue)
                ' CStr turns the date editor's value into text in the current culture's format, so
                ' the procedure receives a string rather than a date parameter.
                dt.Rows.Add("@CollectDate", CStr(DeRequestedCollectDate.EditValue))

                dt.Rows.Add("@DeliverName", txtDeliverName.EditValue)
                dt.Rows.Add("@DeliverAddress1", txtDeliverAddress1.EditValue)
                dt.Rows.Add("@DeliverAddress2", txtDeliverAddress2.EditValue)
                dt.Rows.Add("@DeliverAddress3", txtDeliverAddress3.EditValue)
                dt.Rows.Add("@DeliverTown", txtDeliverTown.EditValue)
                dt.Rows.Add("@DeliverCounty", txtDeliverCounty.EditValue)
                dt.Rows.Add("@DeliverPostcode", txtDeliverPostCode.EditValue)
                dt.Rows.Add("@DeliverCountry", txtDeliverCountry.EditValue)
                dt.Rows.Add("@DeliverReference", txtDeliverReference.EditValue)
                dt.Rows.Add("@DeliverDate", CStr(DeRequestedDeliverDate.EditValue))

                Dim cDALRIVIO As New clsDALRIVIOData
                ' The integer that InsertData returns is used as the new booking's key from here
                ' on.
                Dim InsertKey As Integer = cDALRIVIO.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Booking", dt)

                ' Setting BookingType to 2 means the next click on save runs the update branch for
                ' this booking. For example, a returned key of 1532 gives the window title
                ' "Booking (1532)".
                BookingKey = InsertKey
                CustomerKey = LookUpCustomer.GetColumnValue("DirectoryKey")
                BookingType = 2
                Me.Text = "Booking (" & BookingKey & ")"
                ' The creation time is the local clock at save time. BtnDocuments_Click later
                ' parses this text back with CDate, so it must stay in a date format the culture
                ' can read.
                TxtBookingCreatedOn.Text = Now
                ' The update below sends the countries of the customs codes that a reopened booking holds.
                Dim pSaved As New DataTable
                pSaved.Columns.Add("Name", GetType(System.String))
                pSaved.Columns.Add("Value", GetType(System.Object))
                pSaved.Rows.Add("@BookingKey", BookingKey)
                ' Reads the stored booking back by its new key and takes the first row. The origin
                ' and destination customs codes shown afterwards come from this row, not from
                ' anything the user typed.
                Dim DtSaved As DataTable = cDALRIVIO.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_List", pSaved)
                TxtOrigin.Text = DtSaved.Rows(0).Item("OriginCustomsCode")
                TxtDestination.Text = DtSaved.Rows(0).Item("DestinationCustomsCode")
                XtraMessageBox.Show("Booking Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' These controls are enabled only once the booking has a key, because items,
                ' finance, documents and events all hang off BookingKey.
                gcItems.Enabled = True
                gcFinance.Enabled = True
                BtnDocuments.Enabled = True
                BtnViewBookingEvents.Enabled = True
                CeBookingComplete.Enabled = True
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString)
            End Try
        Else
            ' Status 3 comes from finance complete and status 4 from booking complete. The second
            ' check runs later, so when both boxes are ticked the status is 4 and both flags are
            ' sent as True. When neither box is ticked, BookingStatus keeps whatever value it
            ' already had.
            Dim FinanceComplete As Boolean = False
            Dim BookingComplete As Boolean = False
            If CeFinanceComplete.Checked Then
                FinanceComplete = True
                BookingStatus = 3
            End If
            If CeBookingComplete.Checked Then
                BookingComplete = True
                BookingStatus = 4
            End If
            Try
                Dim dt As New DataTable
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                Dim cU As New ClsDALRIVIOUtilities

                ' Each row's Name must match a parameter of the stored procedure. The Name/Value
                ' table is the format clsDALRIVIOData takes.
                dt.Rows.Add("@BookingKey", BookingKey)
                dt.Rows.Add("@StatusKey", BookingStatus)
                dt.Rows.Add("@Hazardous", ceHazardous.EditValue)
                ' The trimmed customs codes from the read-back are turned into country keys
                ' through ClsDALRIVIOUtilities before they are sent.
                dt.Rows.Add("@CountryOfOriginKey", cU.SelectCountryKeyFromCustomsCode(Trim(TxtOrigin.Text)))
                dt.Rows.Add("@CountryOfDestinationKey", cU.SelectCountryKeyFromCustomsCode(Trim(TxtDestination.Text)))
                dt.Rows.Add("@BookingNotes", txtInternalNotes.Text)
                dt.Rows.Add("@UnitTrailerNo", txtTrailerNo.EditValue)
                dt.Rows.Add("@LoadType", rgLoadType.SelectedIndex + 1)
                dt.Rows.Add("@FinanceComplete", FinanceComplete)
                dt.Rows.Add("@BookingComplete", BookingComplete)

                dt.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
                dt.Rows.Add("@CustomerReference", txtCustomerReference.Text)
                dt.Rows.Add("@CustomerContact", txtCustomerContact.Text)

                ' The collection key is always sent as the fixed value 1, whatever address is on
                ' screen. The delivery key below is sent the same way.
                dt.Rows.Add("@CollectKey", 1)
                dt.Rows.Add("@CollectName", txtCollectName.EditValue)
                dt.Rows.Add("@CollectAddress1", txtCollectAddress1.EditValue)
                dt.Rows.Add("@CollectAddress2", txtCollectAddress2.EditValue)
                dt.Rows.Add("@CollectAddress3", txtCollectAddress3.EditValue)
                dt.Rows.Add("@CollectTown", txtCollectTown.EditValue)
                dt.Rows.Add("@CollectCounty", txtCollectCounty.EditValue)
                dt.Rows.Add("@CollectPostcode", txtCollectPostCode.EditValue)
                dt.Rows.Add("@CollectCountry", txtCollectCountry.EditValue)
                dt.Rows.Add("@CollectReference", txtCollectReference.EditValue)
                dt.Rows.Add("@CollectDate", CStr(DeRequestedCollectDate.EditValue))

                dt.Rows.Add("@DeliverKey", 1)
                dt.Rows.Add("@DeliverName", txtDeliverName.EditValue)
                dt.Rows.Add("@DeliverAddress1", txtDeliverAddress1.EditValue)
                dt.Rows.Add("@DeliverAddress2", txtDeliverAddress2.EditValue)
                dt.Rows.Add("@DeliverAddress3", txtDeliverAddress3.EditValue)
                dt.Rows.Add("@DeliverTown", txtDeliverTown.EditValue)
                dt.Rows.Add("@DeliverCounty", txtDeliverCounty.EditValue)
                dt.Rows.Add("@DeliverPostcode", txtDeliverPostCode.EditValue)
                dt.Rows.Add("@DeliverCountry", txtDeliverCountry.EditValue)
                dt.Rows.Add("@DeliverReference", txtDeliverReference.EditValue)
                dt.Rows.Add("@DeliverDate", CStr(DeRequestedDeliverDate.EditValue))

                Dim cDALRIVIO As New clsDALRIVIOData
                ' The success message follows whenever UpdateData returns without throwing,
                ' whatever Boolean it returns.
                Dim X As Boolean = cDALRIVIO.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Booking", dt)

                XtraMessageBox.Show("Booking Updated!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Only status 3 turns the finance box green. Status 4 also locks the booking and
                ' records a completion event.
                If BookingStatus = 3 Then
                    CeFinanceComplete.ForeColor = Color.Green
                End If
                If BookingStatus = 4 Then
                    LockBooking(True)
                    CeBookingComplete.ForeColor = Color.Green
                    'Create Event
                    Dim dte As New DataTable
                    dte.Columns.Add("Name", GetType(System.String))
                    dte.Columns.Add("Value", GetType(System.Object))

                    ' The event is type 3, tagged with the configured email address and the
                    ' booking key, which is sent both as the reference and as the booking.
                    dte.Rows.Add("@EventType", 3)
                    dte.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                    dte.Rows.Add("@EventReference", BookingKey)
                    dte.Rows.Add("@EventDescription", "Booking Completed")
                    dte.Rows.Add("@BookingKey", BookingKey)

                    Dim cA As New clsDALRIVIOData
                    Dim ID As Integer = cA.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", dte)
                End If
                BookingType = 2
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString)
            End Try
        End If
        ' This runs after either branch, including one that failed inside its Try, so any click
        ' that passes validation relabels cancel as Close.
        btnCancelbooking.Text = "&Close"

    End Sub

    Private Sub BtnCancelbooking_Click(sender As Object, e As EventArgs) Handles btnCancelbooking.Click
        Me.Close()
    End Sub

    Private Sub BtnDocuments_Click(sender As Object, e As EventArgs) Handles BtnDocuments.Click
        ' The documents dialog is given the customer text, the booking key, and a storage
        ' directory name derived from the booking's creation date.
        Dim thisForm As FBookingDocuments = New FBookingDocuments()
        'populate the fields
        Dim cU As New ClsDALRIVIOUtilities
        thisForm.Customer = LookUpCustomer.Text
        thisForm.TxtBookingNo.Text = BookingKey
        thisForm.TxtAzureDirectory.Text = cU.GetAzureDocumentDirectoryName(CDate(TxtBookingCreatedOn.Text))
        thisForm.ShowDialog()
        thisForm.Dispose()
        ' Reloads the document list after the dialog closes, so changes made in it show on this
        ' form.
        SelectDocumentList(BookingKey)

    End Sub

    Private Sub BtnTownLookupCollect_Click(sender As Object, e As EventArgs) Handles BtnTownLookupCollect.Click
        ' The wait cursor covers only the construction of the lookup form and is reset before the
        ' dialog opens.
        Cursor.Current = Cursors.WaitCursor
        Dim thisForm As FTownLookUp = New FTownLookUp
        Cursor.Current = Cursors.Default
        thisForm.ShowDialog()

        ' Town and county are copied in upper case, and only when the lookup was confirmed with
        ' OK. Either way the dialog is then disposed.
        If thisForm.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.txtCollectTown.EditValue = UCase(thisForm.SelectedTownName)
            Me.txtCollectCounty.EditValue = UCase(thisForm.SelectedCountyName)
        End If
        thisForm.Dispose()
    End Sub

    ''' <summary>
    ''' Same as the collection town lookup, but fills the delivery town and county.
    ''' </summary>
    Private Sub BtnTownLookupDeliver_Click(sender As Object, e As EventArgs) Handles BtnTownLookupDeliver.Click
        Cursor.Current = Cursors.WaitCursor
        Dim thisForm As FTownLookUp = New FTownLookUp
        Cursor.Current = Cursors.Default
        thisForm.ShowDialog()

        If thisForm.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.txtDeliverTown.EditValue = UCase(thisForm.SelectedTownName)
            Me.txtDeliverCounty.EditValue = UCase(thisForm.SelectedCountyName)
        End If
        thisForm.Dispose()
    End Sub

    Private Sub BtnAddCollect_Click(sender As Object, e As EventArgs) Handles BtnAddCollect.Click
        Dim thisForm As New FDirectoryEntry
        ' Opens the directory form in create mode, prefilled with the collection address as it is
        ' currently typed. The country is trimmed because it is used as a lookup value there.
        thisForm.EditMode = 1 'create a new directory entry
        'Populate the form
        thisForm.txtName.Text = txtCollectName.Text
        thisForm.txtAddress1.Text = txtCollectAddress1.Text
        thisForm.txtAddress2.Text = txtCollectAddress2.Text
        thisForm.txtAddress3.Text = txtCollectAddress3.Text
        thisForm.txtTown.Text = txtCollectTown.Text
        thisForm.txtCounty.Text = txtCollectCounty.Text
        thisForm.txtPostCode.Text = txtCollectPostCode.Text
        thisForm.LookUpCountry.EditValue = Trim(txtCollectCountry.Text)
        thisForm.txtTelephone.Text = txtCollectTelephone.Text
        thisForm.ShowDialog()
        ' On OK the new entry's key goes into txtCollectName.Tag. This is the same slot the
        ' collection lookup fills, so a later comparison with the customer key treats both sources
        ' the same way.
        If thisForm.DialogResult = DialogResult.OK Then
            Me.txtCollectName.Tag = thisForm.DirectoryKey
        End If
        thisForm.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors BtnAddCollect_Click for the delivery address, and stores the new key in
    ''' txtDeliverName.Tag.
    ''' </summary>
    Private Sub BtnAddDeliver_Click(sender As Object, e As EventArgs) Handles BtnAddDeliver.Click
        Dim thisForm As New FDirectoryEntry
        thisForm.EditMode = 1 'create a new directory entry
        'Populate the form
        thisForm.txtName.Text = txtDeliverName.Text
        thisForm.txtAddress1.Text = txtDeliverAddress1.Text
        thisForm.txtAddress2.Text = txtDeliverAddress2.Text
        thisForm.txtAddress3.Text = txtDeliverAddress3.Text
        thisForm.txtTown.Text = txtDeliverTown.Text
        thisForm.txtCounty.Text = txtDeliverCounty.Text
        thisForm.txtPostCode.Text = txtDeliverPostCode.Text
        thisForm.LookUpCountry.EditValue = Trim(txtDeliverCountry.Text)
        thisForm.txtTelephone.Text = txtDeliverTelephone.Text
        thisForm.ShowDialog()
        If thisForm.DialogResult = DialogResult.OK Then
            Me.txtDeliverName.Tag = thisForm.DirectoryKey
        End If
        thisForm.Dispose()
    End Sub


    Private Sub LookUpCustomer_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpCustomer.EditValueChanged
        Dim sLU As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, DevExpress.XtraEditors.LookUpEdit)
        ' The key is read from the row the sender lookup now has selected, and is Nothing when no
        ' row is picked.
        Dim i As Object = sLU.GetColumnValue("DirectoryKey")

        If i <> Nothing Then
            SelectCustomerDetails(i)
        End If
        ' The customer key is stored even when it is Nothing. The collection and delivery handlers
        ' compare their own key against this Tag.
        txtAccountNo.Tag = i
    End Sub

    Private Sub LookUpCollect_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpCollect.EditValueChanged
        Dim sLU As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, DevExpress.XtraEditors.LookUpEdit)
        Dim i As Object = sLU.GetColumnValue("DirectoryKey")
        If i <> Nothing Then
            ' Loads the directory entry for the chosen key and copies its first row into every
            ' collection field, including the name shown in the lookup itself.
            Dim dt As DataTable = SelectDirectoryEntry(CInt(i))
            LookUpCollect.EditValue = dt.Rows(0).Item("Name")
            txtCollectName.Text = dt.Rows(0).Item("Name")
            txtCollectAddress1.EditValue = dt.Rows(0).Item("Address1")
            txtCollectAddress2.EditValue = dt.Rows(0).Item("Address2")
            txtCollectAddress3.EditValue = dt.Rows(0).Item("Address3")
            txtCollectTown.EditValue = dt.Rows(0).Item("Town")
            txtCollectCounty.EditValue = dt.Rows(0).Item("County")
            txtCollectPostCode.EditValue = dt.Rows(0).Item("PostCode")
            txtCollectCountry.EditValue = dt.Rows(0).Item("Country")
            txtCollectTelephone.EditValue = dt.Rows(0).Item("Telephone")
        End If
        txtCollectName.Tag = i
        ' When the collection address is the customer's own directory entry, the customer
        ' reference is reused. For example, customer key 42 and collection key 42 copy the
        ' reference across.
        If txtAccountNo.Tag = txtCollectName.Tag Then
            txtCollectReference.Text = txtCustomerReference.Text
        End If
    End Sub

    Private Sub LookUpDeliver_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpDeliver.EditValueChanged
        Dim sLU As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, DevExpress.XtraEditors.LookUpEdit)
        Dim i As Object = sLU.GetColumnValue("DirectoryKey")
        If i <> Nothing Then
            ' Same row copy as the collection lookup, applied to the delivery fields.
            Dim dt As DataTable = SelectDirectoryEntry(CInt(i))
            LookUpDeliver.EditValue = dt.Rows(0).Item("Name")
            txtDeliverName.Text = dt.Rows(0).Item("Name")
            txtDeliverAddress1.EditValue = dt.Rows(0).Item("Address1")
            txtDeliverAddress2.EditValue = dt.Rows(0).Item("Address2")
            txtDeliverAddress3.EditValue = dt.Rows(0).Item("Address3")
            txtDeliverTown.EditValue = dt.Rows(0).Item("Town")
            txtDeliverCounty.EditValue = dt.Rows(0).Item("County")
            txtDeliverPostCode.EditValue = dt.Rows(0).Item("PostCode")
            txtDeliverCountry.EditValue = dt.Rows(0).Item("Country")
            txtDeliverTelephone.EditValue = dt.Rows(0).Item("Telephone")
        End If
        txtDeliverName.Tag = i
        ' The customer reference is copied only when the delivery directory key matches the
        ' customer key in txtAccountNo.Tag.
        If txtAccountNo.Tag = txtDeliverName.Tag Then
            txtDeliverReference.Text = txtCustomerReference.Text
        End If
    End Sub

    Private Sub CeHazardous_CheckedChanged(sender As Object, e As EventArgs) Handles ceHazardous.CheckedChanged
        ' A ticked box shows orange text (255, 128, 0) and an unticked one white, so the hazardous
        ' state stands out on the form.
        If ceHazardous.Checked = True Then
            ceHazardous.ForeColor = Color.FromArgb(255, 128, 0)
        Else
            ceHazardous.ForeColor = Color.White
        End If
    End Sub

End Class
