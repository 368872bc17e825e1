Imports DevExpress.XtraEditors
''' <summary>
''' Load viewer. EditMode 1 creates a load for BookingItemKey from the values the caller fills in;
''' EditMode 2 shows LoadKey and saves changes to it. Returns DialogResult OK after a save.
''' </summary>
Public Class FLoad
    Public BookingItemKey As Integer
    ''' <summary>
    ''' SelectLoad sets this from the loaded row's BookingKey column in EditMode 2; the save never
    ''' sends it.
    ''' </summary>
    Public BookingKey As Integer
    Public CustomerKey As Integer
    ''' <summary>
    ''' For EditMode 2 this must be set before the form loads, because SelectLoad reads it. In
    ''' EditMode 1 it receives the key returned by the insert, so a caller can read the new load's
    ''' key once the dialog returns OK.
    ''' </summary>
    Public LoadKey As Integer
    ''' <summary>
    ''' The save treats every value other than 1 as an update of LoadKey. The load step reads the
    ''' existing load only when the value is exactly 2.
    ''' </summary>
    Public EditMode As Integer = 1

    Private Sub FLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookups only get their data source here. SelectLoad then writes the address text
        ' boxes directly and never sets a lookup's value, so the lookup change handlers do not
        ' overwrite the loaded addresses.
        SelectCollectDeliveryList()

        If EditMode = 2 Then
            SelectLoad()
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' All five boxes must pass IsNumeric before anything is sent; any failure stops the save
        ' with nothing changed. Quantity and Weight go through CInt, which rounds, so "12.5" is
        ' saved as 12 (half rounds to even).
        If Not IsNumeric(txtQty.Text) Or Not IsNumeric(txtWeight.Text) Or Not IsNumeric(txtDeck.Text) Or Not IsNumeric(txtCube.Text) Or Not IsNumeric(txtRate.Text) Then
            XtraMessageBox.Show("Please enter numbers for Quantity, Weight, Deck, Cube and Rate!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Both dates are required because CDate is applied to each EditValue further down.
        If deCollectDate.EditValue Is Nothing Or deDeliverDate.EditValue Is Nothing Then
            XtraMessageBox.Show("Please enter the Collect and Deliver Dates!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            ' Each row pairs a parameter name with its value, and clsDALRIVIOData receives the
            ' whole table with the procedure name.
            Dim Params As New DataTable
            Params.Columns.Add("Name", GetType(System.String))
            Params.Columns.Add("Value", GetType(System.Object))

            ' The insert is keyed by the booking item and the update by the load, so exactly one
            ' of the two keys goes into the table.
            If EditMode = 1 Then
                Params.Rows.Add("@BookingItemkey", BookingItemKey)
            Else
                Params.Rows.Add("@Loadkey", LoadKey)
            End If
            Params.Rows.Add("@Quantity", CInt(txtQty.Text))
            ' Free text is upper-cased before saving, so a load reopened in EditMode 2 shows
            ' upper-case text even if it was typed in lower case.
            Params.Rows.Add("@Description", UCase(txtGoodsDescription.Text))
            Params.Rows.Add("@Instructions", UCase(txtHaulierInstructions.Text))
            Params.Rows.Add("@Weight", CInt(txtWeight.Text))
            Params.Rows.Add("@Deck", CDec(txtDeck.Text))
            Params.Rows.Add("@Cube", CDec(txtCube.Text))
            If EditMode = 1 Then
                ' Only the insert gets a customer rate, fixed at zero. The update's parameter list
                ' leaves it out, so the update has one parameter fewer than the insert.
                Params.Rows.Add("@CustomersRate", 0.0)
            End If
            ' Unlike the other numeric boxes, the rate goes in as its raw text rather than a
            ' converted number.
            Params.Rows.Add("@TarrifRate", txtRate.Text)

            Params.Rows.Add("@CollectName", UCase(txtCollectName.Text))
            Params.Rows.Add("@CollectAddress1", UCase(txtCollectAddress1.Text))
            Params.Rows.Add("@CollectAddress2", UCase(txtCollectAddress2.Text))
            Params.Rows.Add("@CollectAddress3", UCase(txtCollectAddress3.Text))
            Params.Rows.Add("@CollectTown", UCase(txtCollectTown.Text))
            Params.Rows.Add("@CollectCounty", UCase(txtCollectCounty.Text))
            Params.Rows.Add("@CollectPostcode", UCase(txtCollectPostCode.Text))
            Params.Rows.Add("@CollectCountry", UCase(txtCollectCountry.Text))
            Params.Rows.Add("@CollectReference", UCase(txtCollectReference.Text))
            Params.Rows.Add("@CollectDate", CDate(deCollectDate.EditValue))

            Params.Rows.Add("@DeliverName", UCase(txtDeliverName.Text))
            Params.Rows.Add("@DeliverAddress1", UCase(txtDeliverAddress1.Text))
            Params.Rows.Add("@DeliverAddress2", UCase(txtDeliverAddress2.Text))
            Params.Rows.Add("@DeliverAddress3", UCase(txtDeliverAddress3.Text))
            Params.Rows.Add("@DeliverTown", UCase(txtDeliverTown.Text))
            Params.Rows.Add("@DeliverCounty", UCase(txtDeliverCounty.Text))
            Params.Rows.Add("@DeliverPostcode", UCase(txtDeliverPostCode.Text))
            Params.Rows.Add("@DeliverCountry", UCase(txtDeliverCountry.Text))
            Params.Rows.Add("@DeliverReference", UCase(txtDeliverReference.Text))
            Params.Rows.Add("@DeliverDate", CDate(deDeliverDate.EditValue))

            Dim Data As New clsDALRIVIOData
            If EditMode = 1 Then
                ' InsertData's return value is taken as the new load's key. It is kept in LoadKey
                ' for the message below and for the caller.
                LoadKey = Data.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Load", Params)
                XtraMessageBox.Show("Load " & LoadKey & " Created!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Data.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load", Params)
                XtraMessageBox.Show("Load " & LoadKey & " Updated!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' This line is reached only when the insert or update raised no exception. A failure
            ' lands in the Catch, and the form stays open with the typed values for another try.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel returns without touching the database; in EditMode 1, LoadKey keeps whatever
        ' value it had.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LookUpCollect_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpCollect.EditValueChanged
        ' Only a row picked from the list fills the address; a name set without the list does not.
        If LookUpCollect.GetColumnValue("DirectoryKey") Is Nothing Then Exit Sub
        ' The lookup's value member is the name, so the other address columns are read from the
        ' selected row with GetColumnValue rather than from the edit value.
        txtCollectName.EditValue = LookUpCollect.GetColumnValue("Name")
        txtCollectAddress1.EditValue = LookUpCollect.GetColumnValue("Address1")
        txtCollectAddress2.EditValue = LookUpCollect.GetColumnValue("Address2")
        txtCollectAddress3.EditValue = LookUpCollect.GetColumnValue("Address3")
        txtCollectTown.EditValue = LookUpCollect.GetColumnValue("Town")
        txtCollectCounty.EditValue = LookUpCollect.GetColumnValue("County")
        txtCollectPostCode.EditValue = LookUpCollect.GetColumnValue("PostCode")
        txtCollectCountry.EditValue = LookUpCollect.GetColumnValue("Country")
    End Sub

    Private Sub LookUpDeliver_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpDeliver.EditValueChanged
        ' The delivery side uses the same guard and column mapping. The reference and date boxes
        ' are never filled from the list and keep what was typed.
        If LookUpDeliver.GetColumnValue("DirectoryKey") Is Nothing Then Exit Sub
        txtDeliverName.EditValue = LookUpDeliver.GetColumnValue("Name")
        txtDeliverAddress1.EditValue = LookUpDeliver.GetColumnValue("Address1")
        txtDeliverAddress2.EditValue = LookUpDeliver.GetColumnValue("Address2")
        txtDeliverAddress3.EditValue = LookUpDeliver.GetColumnValue("Address3")
        txtDeliverTown.EditValue = LookUpDeliver.GetColumnValue("Town")
        txtDeliverCounty.EditValue = LookUpDeliver.GetColumnValue("County")
        txtDeliverPostCode.EditValue = LookUpDeliver.GetColumnValue("PostCode")
        txtDeliverCountry.EditValue = LookUpDeliver.GetColumnValue("Country")
    End Sub

    Private Sub SelectCollectDeliveryList()
        Try
            Dim Params As New DataTable
            Params.Columns.Add("Name", GetType(System.String))
            Params.Columns.Add("Value", GetType(System.Object))
            ' The list asks only for directory entries with this favourite flag set to 1.
            Params.Rows.Add("@IsCollectDeliveryFavorite", 1)

            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", Params)

            ' Both lookups share one DataTable, so the collect and deliver lists always hold the
            ' same entries.
            LookUpCollect.Properties.DataSource = Dt
            LookUpCollect.Properties.DisplayMember = "Name"
            LookUpCollect.Properties.ValueMember = "Name"

            LookUpDeliver.Properties.DataSource = Dt
            LookUpDeliver.Properties.DisplayMember = "Name"
            LookUpDeliver.Properties.ValueMember = "Name"
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub SelectLoad()
        Try
            Dim Params As New DataTable
            Params.Columns.Add("Name", GetType(System.String))
            Params.Columns.Add("Value", GetType(System.Object))
            ' FTripManager calls the same procedure with @TripKey to get all loads on a trip. Here
            ' it is keyed by one load, and only the first returned row is read.
            Params.Rows.Add("@LoadKey", LoadKey)

            Dim Data As New clsDALRIVIOData
            Dim Dt As DataTable = Data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", Params)

            If Dt.Rows.Count = 0 Then
                XtraMessageBox.Show("Load " & LoadKey & " Not Found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' With no row found, the form stays open but Save is disabled, so no update can be
                ' sent for a key that returned nothing.
                btnSave.Enabled = False
                Exit Sub
            End If

            Dim Row As DataRow = Dt.Rows(0)
            ' The keys read back from the row replace whatever the caller set before showing the
            ' form.
            BookingItemKey = Row("BookingItemKey")
            BookingKey = Row("BookingKey")

            txtQty.EditValue = Row("Quantity")
            txtPackage.EditValue = Row("PackageDescription")
            txtGoodsDescription.EditValue = Row("Description")
            txtWeight.EditValue = Row("Weight")
            txtDeck.EditValue = Row("Deck")
            txtCube.EditValue = Row("Cube")
            ' The rate box shows the ActualRate column, and the save sends that box back as
            ' @TarrifRate.
            txtRate.EditValue = Row("ActualRate")
            txtHaulierInstructions.EditValue = Row("Instructions")

            txtCollectName.EditValue = Row("CollectName")
            txtCollectAddress1.EditValue = Row("CollectAddress1")
            txtCollectAddress2.EditValue = Row("CollectAddress2")
            txtCollectAddress3.EditValue = Row("CollectAddress3")
            txtCollectTown.EditValue = Row("CollectTown")
            txtCollectCounty.EditValue = Row("CollectCounty")
            txtCollectPostCode.EditValue = Row("CollectPostcode")
            txtCollectCountry.EditValue = Row("CollectCountry")
            txtCollectReference.EditValue = Row("CollectReference")
            deCollectDate.EditValue = Row("CollectDate")

            txtDeliverName.EditValue = Row("DeliverName")
            txtDeliverAddress1.EditValue = Row("DeliverAddress1")
            txtDeliverAddress2.EditValue = Row("DeliverAddress2")
            txtDeliverAddress3.EditValue = Row("DeliverAddress3")
            txtDeliverTown.EditValue = Row("DeliverTown")
            txtDeliverCounty.EditValue = Row("DeliverCounty")
            txtDeliverPostCode.EditValue = Row("DeliverPostcode")
            txtDeliverCountry.EditValue = Row("DeliverCountry")
            txtDeliverReference.EditValue = Row("DeliverReference")
            deDeliverDate.EditValue = Row("DeliverDate")

            ' Trip 1 means the load is on no trip yet.
            txtTripNo.EditValue = Row("TripKey")
            ' Carrier, driver and vehicle are filled only for a TripKey other than 1; otherwise
            ' those boxes keep their designer values.
            If Row("TripKey") <> 1 Then
                txtCarrier.EditValue = Row("Carrier")
                txtDriver.EditValue = Row("DriverSurName")
                txtVehicle.EditValue = Row("Vehicle")
            End If

            Dim Util As New ClsDALRIVIOUtilities
            TxtCountryOfOrigin.EditValue = Row("OriginCustomsCode")
            TxtCountryOfDestination.EditValue = Row("DestinationCustomsCode")
            ' The origin and destination customs codes are trimmed before GetDirection compares
            ' them, so trailing spaces in the stored codes do not affect the result.
            TxtDirection.Text = Util.GetDirection(Trim(TxtCountryOfOrigin.Text), Trim(TxtCountryOfDestination.Text))
            ' EXPORT maps to COLLECTION and IMPORT to DELIVERY. Any other text from GetDirection,
            ' including an empty one, shows the question-mark placeholder.
            If TxtDirection.Text = "EXPORT" Then
                TxtCollectionDelivery.Text = "COLLECTION"
            ElseIf TxtDirection.Text = "IMPORT" Then
                TxtCollectionDelivery.Text = "DELIVERY"
            Else
                TxtCollectionDelivery.Text = "?????"
            End If
        Catch ex As Exception
            ' Boxes filled before an exception keep their values, and Save stays enabled in that
            ' case.
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
