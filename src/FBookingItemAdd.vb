' Dialog that adds a new booking item or edits an existing one. The caller sets BookingKey,
' BookingItemKey and EditMode before showing it. On load the package list is fetched, and in edit
' mode the stored item is read and its deck, cube and charge figures are derived. Validating
' handlers on the weight, deck and cube boxes keep those derived figures current, and Save sends
' every field to an insert or update stored procedure through clsDALRIVIOData, then closes with
' DialogResult.OK.
Imports System.ComponentModel

Public Class FBookingItemAdd
    ''' <summary>
    ''' Used only on insert, to tie the new item to its booking.
    ''' </summary>
    Public BookingKey As Integer = 0
    ''' <summary>
    ''' On update it picks the row to change; after an insert it holds the key returned by
    ''' InsertData, so a caller can read it once the dialog has closed.
    ''' </summary>
    Public BookingItemKey As Integer = 0
    ''' <summary>
    ''' 1 means insert; any other value means editing the item that BookingItemKey names.
    ''' </summary>
    Public EditMode As Integer = 0
    Private Sub FBookingItemAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookup's data source is filled first so that SelectItem can set its EditValue to a
        ' description found in the list.
        SelectPackageList()
        If EditMode = 1 Then
        Else
            SelectItem(BookingItemKey)
            ' SelectItem fills only the stored fields, so the derived boxes are computed here from
            ' the loaded deck, cube and weight; charge comes last because it reads both derived
            ' volumes.
            Dim Utils As New ClsDALRIVIOUtilities
            txtDeckVolume.Text = Utils.CalculateDeckChargeableKilos(txtDeck.Text)
            txtCubeVolume.Text = Utils.CalculateCubeChargeableKilos(txtCube.Text)
            txtCharge.Text = Utils.CalculateChargeKilos(txtWeight.Text, txtDeckVolume.Text, txtCubeVolume.Text)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only emptiness is checked here; numeric boxes get their defaults from their Validating
        ' handlers.
        If txtQuantity.Text = "" Then
            MessageBox.Show("Please enter a quantity!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' DisplayMember and ValueMember are both PackageDescription, so EditValue holds the
        ' description text itself.
        If LookUpPackageDescription.EditValue = "" Then
            MessageBox.Show("Please select a package description!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Insert or Update
        If EditMode = 1 Then
            'Insert
            Dim PValues As New DataTable
            ' Each row pairs a stored-procedure parameter name with its value for clsDALRIVIOData.
            PValues.Columns.Add("Name", GetType(String))
            PValues.Columns.Add("Value", GetType(Object))

            PValues.Rows.Add("@BookingKey", BookingKey)
            PValues.Rows.Add("@Quantity", txtQuantity.EditValue)
            ' Reads the PackageDescription column of the selected row, which with ValueMember set
            ' to that column matches the EditValue used on update.
            PValues.Rows.Add("@PackageDescription", LookUpPackageDescription.GetColumnValue("PackageDescription"))
            PValues.Rows.Add("@GoodsDescription", txtDescription.EditValue)
            PValues.Rows.Add("@Marks", txtMarks.EditValue)
            PValues.Rows.Add("@HandlingInstructions", txtHandlingInstructions.EditValue)
            PValues.Rows.Add("@Weight", txtWeight.EditValue)
            ' The cube box feeds @Volume and the deck box feeds @DeckMetres; the derived
            ' chargeable figures and the charge aren't sent.
            PValues.Rows.Add("@Volume", txtCube.EditValue)
            PValues.Rows.Add("@DeckMetres", txtDeck.EditValue)
            PValues.Rows.Add("@Length", txtLength.EditValue)
            PValues.Rows.Add("@Width", txtWidth.EditValue)
            PValues.Rows.Add("@Height", txtHeight.EditValue)

            Dim DALRIVIOData As New clsDALRIVIOData
            Dim ItemKey As Integer = DALRIVIOData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_BookingItem", PValues)

            BookingItemKey = ItemKey

            MessageBox.Show("Booking item succesfully added!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            'Update
            Dim PValues As New DataTable
            PValues.Columns.Add("Name", GetType(String))
            PValues.Columns.Add("Value", GetType(Object))

            ' Update is keyed by BookingItemKey; BookingKey isn't sent.
            PValues.Rows.Add("@BookingItemKey", BookingItemKey)
            PValues.Rows.Add("@Quantity", txtQuantity.EditValue)
            PValues.Rows.Add("@PackageDescription", LookUpPackageDescription.EditValue)
            PValues.Rows.Add("@GoodsDescription", txtDescription.EditValue)
            PValues.Rows.Add("@Marks", txtMarks.EditValue)
            PValues.Rows.Add("@HandlingInstructions", txtHandlingInstructions.EditValue)
            PValues.Rows.Add("@Weight", txtWeight.EditValue)
            PValues.Rows.Add("@Volume", txtCube.EditValue)
            PValues.Rows.Add("@DeckMetres", txtDeck.EditValue)
            PValues.Rows.Add("@Length", txtLength.EditValue)
            PValues.Rows.Add("@Width", txtWidth.EditValue)
            PValues.Rows.Add("@Height", txtHeight.EditValue)

            Dim DALRIVIOData As New clsDALRIVIOData
            Dim Result As Boolean = DALRIVIOData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_BookingItem", PValues)

            MessageBox.Show("Booking item succesfully updated!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        ' Set before closing so a caller using ShowDialog can tell a save from a cancel, since
        ' Cancel closes without setting it.
        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnNonStackable_Click(sender As Object, e As EventArgs) Handles BtnNonStackable.Click
        ' Appends on a new line on each click, so two clicks add the marker twice and an empty
        ' description starts with a blank line.
        txtDescription.Text = txtDescription.Text & vbNewLine & "NON-STACKABLE"
    End Sub

    Private Sub TxtWeight_Validating(sender As Object, e As CancelEventArgs) Handles txtWeight.Validating
        ' An empty box becomes 0 so the charge calculation receives a number.
        If txtWeight.Text = "" Then
            txtWeight.Text = 0
        End If

        Dim Utils As New ClsDALRIVIOUtilities
        txtCharge.Text = Utils.CalculateChargeKilos(txtWeight.Text, txtDeckVolume.Text, txtCubeVolume.Text)
    End Sub

    Private Sub txtDeck_Validating(sender As Object, e As CancelEventArgs) Handles txtDeck.Validating
        If txtDeck.Text = "" Then
            txtDeck.Text = 0
        End If

        ' Anything above 199, such as 200, shows an error and sets e.Cancel so focus stays in the
        ' box; the value is still formatted and the charge recalculated below.
        If CDbl(txtDeck.Text) > 199 Then
            MessageBox.Show("Deck value is out of valid range!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If

        ' CDbl reads the value with the regional decimal separator. For example, "12.5"
        ' becomes "12.50".
        txtDeck.Text = Format(CDbl(txtDeck.Text), "0.00")

        Dim Utils As New ClsDALRIVIOUtilities
        ' Deck volume is refreshed before the charge because CalculateChargeKilos reads
        ' txtDeckVolume.
        txtDeckVolume.Text = Utils.CalculateDeckChargeableKilos(txtDeck.Text)
        txtCharge.Text = Utils.CalculateChargeKilos(txtWeight.Text, txtDeckVolume.Text, txtCubeVolume.Text)

    End Sub

    Private Sub txtCube_Validating(sender As Object, e As CancelEventArgs) Handles txtCube.Validating
        If txtCube.Text = "" Then
            txtCube.Text = 0
        End If

        ' Same pattern as the deck box with an upper limit of 99: 99 passes, 99.5 is rejected but
        ' still formatted and used.
        If CDbl(txtCube.Text) > 99 Then
            MessageBox.Show("Cube value is out of valid range!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If

        ' For example "7" becomes "7.00".
        txtCube.Text = Format(CDbl(txtCube.Text), "0.00")

        Dim Utils As New ClsDALRIVIOUtilities
        txtCubeVolume.Text = Utils.CalculateCubeChargeableKilos(txtCube.Text)
        ' The charge uses the current weight and deck volume alongside the new cube volume, so
        ' editing any one of the three boxes yields the same total.
        txtCharge.Text = Utils.CalculateChargeKilos(txtWeight.Text, txtDeckVolume.Text, txtCubeVolume.Text)
    End Sub

    Private Sub txtLength_Validating(sender As Object, e As CancelEventArgs) Handles txtLength.Validating
        ' Dimensions are only defaulted, with no range check and no recalculation.
        If txtLength.Text = "" Then
            txtLength.Text = "0.00"
        End If
    End Sub

    Private Sub txtWidth_Validating(sender As Object, e As CancelEventArgs) Handles txtWidth.Validating
        If txtWidth.Text = "" Then
            txtWidth.Text = "0.00"
        End If
    End Sub

    Private Sub txtHeight_Validating(sender As Object, e As CancelEventArgs) Handles txtHeight.Validating
        If txtHeight.Text = "" Then
            txtHeight.Text = "0.00"
        End If
    End Sub

    Private Sub SelectPackageList()
        'Select PackageType
        Dim PValues As New DataTable
        PValues.Columns.Add("Name", GetType(String))
        PValues.Columns.Add("Value", GetType(Object))

        ' Only packages flagged as current are listed.
        PValues.Rows.Add("@IsCurrent", 1)

        Dim DALRIVIOData As New clsDALRIVIOData
        Dim DataTable As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Package_List", PValues)

        LookUpPackageDescription.Properties.DataSource = DataTable
        LookUpPackageDescription.Properties.DisplayMember = "PackageDescription"
        LookUpPackageDescription.Properties.ValueMember = "PackageDescription"
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name and has no declared type.
    ''' </summary>
    Private Sub SelectItem(BookingItemKey)
        Dim PValues As New DataTable
        PValues.Columns.Add("Name", GetType(String))
        PValues.Columns.Add("Value", GetType(Object))

        PValues.Rows.Add("@BookingItemKey", BookingItemKey)

        Dim DALRIVIOData As New clsDALRIVIOData
        Dim BookingData As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_BookingItem_List", PValues)

        ' Only the first returned row is used; with no rows the boxes stay blank, and the derived
        ' figures on load are computed from those blanks.
        If BookingData.Rows.Count > 0 Then

            txtQuantity.EditValue = BookingData.Rows(0).Item("PackageQuantity")
            LookUpPackageDescription.EditValue = BookingData.Rows(0).Item("PackageDescription")
            txtDescription.EditValue = BookingData.Rows(0).Item("GoodsDescription")
            txtMarks.EditValue = BookingData.Rows(0).Item("Marks")
            txtHandlingInstructions.EditValue = BookingData.Rows(0).Item("HandlingInstructions")
            txtWeight.EditValue = BookingData.Rows(0).Item("Weight")
            txtCube.EditValue = BookingData.Rows(0).Item("Volume")
            txtDeck.EditValue = BookingData.Rows(0).Item("Deck")
            txtLength.EditValue = BookingData.Rows(0).Item("Length")
            txtWidth.EditValue = BookingData.Rows(0).Item("Width")
            txtHeight.EditValue = BookingData.Rows(0).Item("Height")
        End If
    End Sub
End Class
