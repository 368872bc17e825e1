' Sets up the haulage booking form, either as a blank new booking or filled from an existing one,
' and checks the required fields before saving. The load handler fills the customer,
' collect/deliver and package lists first, then branches on BookingType: 1 prepares a new booking
' and 2 loads a saved one. LoadBooking repeats the loading sequence of the BookingType 2 branch.
' The save handler checks fields one at a time, stops at the first failure, and calls SaveBooking
' only when every check passes.
Imports DevExpress.XtraEditors

Partial Public Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FBookingHaulageSimple_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cursor.Current = Cursors.WaitCursor

        ' These lists are filled in both modes, before the BookingType branch runs.
        SelectCustomerList()
        SelectCollectDeliveryList()
        SelectPackageList()

        'BookingType = 1 = New Booking
        'BookingType = 2 = Load Booking details
        'Set blank booking with the standard parameters

        If BookingType = 1 Then 'If this is a new booking from booking planner then populate with the standard params

            Me.Text = "Booking (NEW)"

            ' The three load-type radio items get the values 1, 2 and 3 in item order, so the
            ' selected item's value is that number.
            rgLoadType.Properties.Items(0).Value = 1
            rgLoadType.Properties.Items(1).Value = 2
            rgLoadType.Properties.Items(2).Value = 3
            ' The red trips icon is set only when the load status text is empty.
            If TxtLoadStatus.Text = "" Then PeLoadStatus.Image = ImageCollection1.Images.Item("icon_trips_red.png")
            'Is this load editable - no for new load

            BtnDocuments.Enabled = False
            ' A new booking has no documents or events yet, so both buttons stay disabled until
            ' BookingType 2 enables them.
            BtnViewBookingEvents.Enabled = False

        ElseIf BookingType = 2 Then 'If LOADED from booking planer


            ' For a loaded booking, the window title shows BookingKey.
            Me.Text = "Booking (" & BookingKey & ")"

            'Load the Booking details
            SelectBooking()
            'Load the Booking Items
            SelectBookingItems()

            'Set the Charge weight
            Dim ClsDALRIVIOUtilities As New ClsDALRIVIOUtilities
            ' This runs after SelectBooking and SelectBookingItems so that the deck, cube and
            ' weight boxes hold the loaded values before the charge kilos are worked out from
            ' them.
            Dim DeckChargeableKilos As Decimal = ClsDALRIVIOUtilities.CalculateDeckChargeableKilos(txtDeck.Text)
            Dim CubeChargeableKilos As Decimal = ClsDALRIVIOUtilities.CalculateCubeChargeableKilos(txtCube.Text)
            txtCharge.Text = ClsDALRIVIOUtilities.CalculateChargeKilos(txtWeight.Text, DeckChargeableKilos, CubeChargeableKilos)

            'Select the Load Details
            SelectLoads()
            'Select Finance
            SelectCostRevenue(BookingKey)
            'Select any documents
            SelectDocumentList(BookingKey)

            ' The finance grid and the document and event buttons are enabled only for an existing
            ' booking.
            gcFinance.Enabled = True
            BtnDocuments.Enabled = True
            BtnViewBookingEvents.Enabled = True

        End If

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Runs the same sequence as the BookingType 2 branch of the load handler, but does not change
    ''' the title or enable any controls.
    ''' </summary>
    Private Sub LoadBooking()

        'Load the Booking details
        SelectBooking()
        'Load the Booking Items
        SelectBookingItems()

        'Set the Charge weight
        Dim ClsDALRIVIOUtilities As New ClsDALRIVIOUtilities
        ' As in the load handler, the charge is computed from the text boxes just filled by
        ' SelectBooking and SelectBookingItems.
        Dim DeckChargeableKilos As Decimal = ClsDALRIVIOUtilities.CalculateDeckChargeableKilos(txtDeck.Text)
        Dim CubeChargeableKilos As Decimal = ClsDALRIVIOUtilities.CalculateCubeChargeableKilos(txtCube.Text)
        txtCharge.Text = ClsDALRIVIOUtilities.CalculateChargeKilos(txtWeight.Text, DeckChargeableKilos, CubeChargeableKilos)

        'Select the Load Details
        SelectLoads()
        'Select Finance
        SelectCostRevenue(BookingKey)
        'Select any documents
        SelectDocumentList(BookingKey)

    End Sub

    Private Sub BtnSaveBooking_Click(sender As Object, e As EventArgs) Handles btnSaveBooking.Click

        ' Each check shows its message and exits, so the user sees only the first missing field in
        ' this order.
        If LookUpCustomer.Text = "" Then
            XtraMessageBox.Show("Please select a customer!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf txtCollectName.Text = "" Then
            XtraMessageBox.Show("Please enter a collection Name!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf txtCollectAddress1.Text = "" Then
            XtraMessageBox.Show("Please enter a collection Address!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf txtCollectPostCode.Text = "" Then
            XtraMessageBox.Show("Please enter a collection Postcode!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf txtDeliverName.Text = "" Then
            XtraMessageBox.Show("Please enter a delivery Name!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf txtDeliverAddress1.Text = "" Then
            XtraMessageBox.Show("Please enter a delivery address!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub


        ElseIf txtDeliverPostCode.Text = "" Then
            XtraMessageBox.Show("Please enter a delivery Postcode!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf DeRequestedCollectDate.Text = "" Then
            XtraMessageBox.Show("Please select a Collect Date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf DeRequestedDeliverDate.Text = "" Then
            XtraMessageBox.Show("Please select a Deliver Date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        ElseIf DeRequestedCollectDate.DateTime > DeRequestedDeliverDate.DateTime Then
            ' A collect date later than the deliver date is rejected, while equal dates pass, and
            ' focus moves to the collect date.
            XtraMessageBox.Show("Load CANNOT be delivered before it has been collected!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DeRequestedCollectDate.Select()
            Exit Sub

        ElseIf txtWeight.Text = "0" Then
            ' Only the exact text "0" is caught here.
            XtraMessageBox.Show("Please enter a Weight for the item/s!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtWeight.Select()
            Exit Sub

        End If

        'Save the booking
        SaveBooking()

        ' Once SaveBooking has run, the cancel button is relabelled Close, and the ampersand keeps
        ' Alt+C as its shortcut.
        btnCancelbooking.Text = "&Close"

    End Sub


End Class
