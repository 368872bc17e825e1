' Recalculates chargeable kilos whenever the weight, deck or cube box loses focus, filling a blank
' box with 0 first and writing the combined result to txtCharge. Each of those three handlers
' reads all three boxes, so editing any one refreshes the charge. The finance-complete checkbox
' asks for confirmation only when the revenue grid has no rows.
Imports System.Data.SqlClient
Imports DevExpress.Utils

Partial Public Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TxtWeight_LostFocus(sender As Object, e As EventArgs) Handles txtWeight.LostFocus
        ' Blank becomes 0 so the conversions below get a number instead of an empty string.
        If txtWeight.Text = "" Then txtWeight.Text = 0
        Dim utilities As New ClsDALRIVIOUtilities
        'We calculate the chargeable kilos with the deck pallets and cube if any
        Dim deckChargeableKilos As Decimal = utilities.CalculateDeckChargeableKilos(CDec(txtDeck.Text))
        Dim cubeChargeableKilos As Decimal = utilities.CalculateCubeChargeableKilos(CDec(txtCube.Text))
        ' CInt rounds the weight to a whole number, so "12.6" is passed as 13.
        txtCharge.Text = utilities.CalculateChargeKilos(CInt(txtWeight.Text), deckChargeableKilos, cubeChargeableKilos)
    End Sub

    Private Sub TxtDeck_LostFocus(sender As Object, e As EventArgs) Handles txtDeck.LostFocus
        ' Same recalculation as for weight, triggered from the deck box.
        If txtDeck.Text = "" Then txtDeck.Text = 0
        Dim utilities As New ClsDALRIVIOUtilities
        'We calculate the chargeable kilos with the deck pallets and cube if any
        Dim deckChargeableKilos As Decimal = utilities.CalculateDeckChargeableKilos(CDec(txtDeck.Text))
        Dim cubeChargeableKilos As Decimal = utilities.CalculateCubeChargeableKilos(CDec(txtCube.Text))
        txtCharge.Text = utilities.CalculateChargeKilos(CInt(txtWeight.Text), deckChargeableKilos, cubeChargeableKilos)
    End Sub

    Private Sub TxtCube_LostFocus(sender As Object, e As EventArgs) Handles txtCube.LostFocus
        ' Same recalculation as for weight, triggered from the cube box.
        If txtCube.Text = "" Then txtCube.Text = 0
        Dim utilities As New ClsDALRIVIOUtilities
        'We calculate the chargeable kilos with the deck pallets and cube if any
        Dim deckChargeableKilos As Decimal = utilities.CalculateDeckChargeableKilos(CDec(txtDeck.Text))
        Dim cubeChargeableKilos As Decimal = utilities.CalculateCubeChargeableKilos(CDec(txtCube.Text))
        txtCharge.Text = utilities.CalculateChargeKilos(CInt(txtWeight.Text), deckChargeableKilos, cubeChargeableKilos)
    End Sub

    Private Sub TxtQty_LostFocus(sender As Object, e As EventArgs) Handles TxtQty.LostFocus
        ' Quantity is only defaulted to 0 and does not affect the charge.
        If TxtQty.Text = "" Then TxtQty.Text = 0
    End Sub

    Private Sub CeFinanceComplete_Click(sender As Object, e As EventArgs) Handles CeFinanceComplete.Click
        ' An empty GridView3 is treated as no revenue, and only then is the user asked.
        If GridView3.RowCount = 0 Then
            Dim result As DialogResult = MessageBox.Show("There isn't any revenue on this booking are you sure you wish to mark finance as complete?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            ' Answering No unticks the box, and Yes sets it ticked.
            If result = DialogResult.No Then
                CeFinanceComplete.Checked = False
            Else
                CeFinanceComplete.Checked = True
            End If
        End If

    End Sub


End Class
