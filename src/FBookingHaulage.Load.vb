' On load, shows a wait cursor, fills the customer and collect/delivery lists, then sets the form
' up by BookingType. Type 1 titles it as a new booking, sets the three load-type item values to
' False and disables the documents and events buttons. Type 2 loads the booking named by
' BookingKey with its items, loads, cost/revenue and documents, and enables those grids and
' buttons. Any other type leaves the form as the lists left it.
Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FBookingHaulage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        Call SelectCustomerList()
        Call SelectCollectDeliveryList()

        If BookingType = 1 Then
            Me.Text = "Booking (NEW)"
            rgLoadType.Properties.Items(0).Value = False
            rgLoadType.Properties.Items(1).Value = False
            rgLoadType.Properties.Items(2).Value = False
            BtnDocuments.Enabled = False
            BtnViewBookingEvents.Enabled = False
        ElseIf BookingType = 2 Then
            Me.Text = "Booking (" & BookingKey & ")"
            Call SelectBooking()
            Call SelectBookingItems()
            Call SelectLoads()
            Call SelectCostRevenue(BookingKey)
            Call SelectDocumentList(BookingKey)
            gcItems.Enabled = True
            gcFinance.Enabled = True
            BtnDocuments.Enabled = True
            BtnViewBookingEvents.Enabled = True
        Else


        End If
        Cursor.Current = Cursors.Default

    End Sub
End Class
