' Creates a trip record through a dialog. Load fills the carrier list. For TripType 1 it locks the
' carrier to the company name and loads drivers and vehicles; otherwise it disables those two
' lookups. Picking a vehicle pre-fills its driver. Save sends the chosen keys to an insert
' procedure, keeps the returned value in TripKey and closes with OK, so callers set TripType
' before showing the form and read TripKey afterwards.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Public Class FTripsAdd
    ''' <summary>
    ''' Read in Load and Save: 1 uses the company's own vehicles and drivers, and 2 uses a carrier
    ''' picked from the directory list.
    ''' </summary>
    Public TripType As Integer = 0
    ''' <summary>
    ''' Receives the value returned by InsertData on save, for the caller to read once the dialog
    ''' returns OK.
    ''' </summary>
    Public TripKey As Integer = 0

    ''' <summary>
    ''' Carriers are loaded first because the carrier lookup's value member is Name, so assigning
    ''' the company name can only match a row once the data source exists.
    ''' </summary>
    Private Sub frmDALRIVIOTripsAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelectCarriers()
        deTripStart.EditValue = Date.Today

        If TripType = 1 Then
            LookUpCarrier.EditValue = My.Settings.MyCompanyName.ToString
            LookUpCarrier.Enabled = False
            SelectDrivers()
            SelectVehicles()
            LookUpVehicle.Select()
        Else
            LookUpVehicle.Enabled = False
            LookUpDriver.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the two-column Name/Value parameter table used by every data call in this form; if no
    ''' rows come back the lookup is left without a data source.
    ''' </summary>
    Private Sub SelectCarriers()

        Dim dtParams As New DataTable
        Dim c1 As New DataColumn("Name", GetType(String))
        Dim c2 As New DataColumn("Value", GetType(Object))
        dtParams.Columns.AddRange(New DataColumn() {c1, c2})
        dtParams.Rows.Add("@IsRoadCarrier", 1)

        Dim clData As New clsDALRIVIOData

        Dim dtCarriers As DataTable = clData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", dtParams)
        If dtCarriers.Rows.Count = 0 Then Exit Sub

        With LookUpCarrier
            .Properties.DataSource = dtCarriers
            .Properties.DisplayMember = "Name"
            .Properties.ValueMember = "Name"
        End With

    End Sub
    ''' <summary>
    ''' Registration serves as both display and value, so EditValue is the registration that
    ''' LookUpVehicle_EditValueChanged queries with.
    ''' </summary>
    Private Sub SelectVehicles()

        Dim clData As New clsDALRIVIOData

        Dim dtVehicles As DataTable = clData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List_Lookup", Nothing)
        If dtVehicles.Rows.Count = 0 Then Exit Sub

        With LookUpVehicle
            .Properties.DataSource = dtVehicles
            .Properties.DisplayMember = "VehicleReg"
            .Properties.ValueMember = "VehicleReg"
        End With

    End Sub

    ''' <summary>
    ''' FullName is the value member so the DriverName taken from a vehicle row can select the
    ''' matching driver.
    ''' </summary>
    Private Sub SelectDrivers()

        Dim dtParams As New DataTable
        Dim c1 As New DataColumn("Name", GetType(String))
        Dim c2 As New DataColumn("Value", GetType(Object))
        dtParams.Columns.AddRange(New DataColumn() {c1, c2})
        dtParams.Rows.Add("@Groupkey", 4)

        Dim clData As New clsDALRIVIOData

        Dim dtDrivers As DataTable = clData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_GroupMembers", dtParams)
        If dtDrivers.Rows.Count = 0 Then Exit Sub

        With LookUpDriver
            .Properties.DataSource = dtDrivers
            .Properties.DisplayMember = "FullName"
            .Properties.ValueMember = "FullName"
        End With

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim dtParameters As New DataTable
        Dim c1 As New DataColumn("Name", GetType(String))
        Dim c2 As New DataColumn("Value", GetType(Object))
        dtParameters.Columns.AddRange(New DataColumn() {c1, c2})

        ' Keys come from the selected lookup rows via GetColumnValue; case 1 sends a fixed haulier
        ' key of 3, and case 2 sends 1 for both vehicle and driver.
        Select Case TripType
            Case 1
                dtParameters.Rows.Add("@HaulierKey", 3)
                dtParameters.Rows.Add("@VehicleKey", LookUpVehicle.GetColumnValue("VehicleKey"))
                dtParameters.Rows.Add("@DriverKey", LookUpDriver.GetColumnValue("UserKey"))
                dtParameters.Rows.Add("@TripStartDate", deTripStart.EditValue)
                dtParameters.Rows.Add("@TripInstructions", txtInstruction.EditValue)
            Case 2

                dtParameters.Rows.Add("@HaulierKey", LookUpCarrier.GetColumnValue("DirectoryKey"))
                dtParameters.Rows.Add("@VehicleKey", 1)
                dtParameters.Rows.Add("@DriverKey", 1)
                dtParameters.Rows.Add("@TripStartDate", deTripStart.EditValue)
                dtParameters.Rows.Add("@TripInstructions", txtInstruction.EditValue)
        End Select

        Dim clData As New clsDALRIVIOData

        TripKey = clData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Trip", dtParameters)
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up the chosen registration and copies the first row's DriverName into the driver
    ''' lookup; when nothing matches, the current driver stays selected.
    ''' </summary>
    Private Sub LookUpVehicle_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpVehicle.EditValueChanged

        Dim dtParams As New DataTable
        Dim c1 As New DataColumn("Name", GetType(String))
        Dim c2 As New DataColumn("Value", GetType(Object))
        dtParams.Columns.AddRange(New DataColumn() {c1, c2})
        dtParams.Rows.Add("@VehicleReg", LookUpVehicle.EditValue)

        Dim clData As New clsDALRIVIOData

        Dim dtVehicles As DataTable = clData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List", dtParams)
        If dtVehicles.Rows.Count = 0 Then Exit Sub

        LookUpDriver.EditValue = dtVehicles.Rows(0).Item("DriverName")

    End Sub
End Class
