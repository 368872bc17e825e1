''' <summary>
''' A dialog that assigns a vehicle and driver to a trip. On load it fills two lookups from stored
''' procedures: vehicles from a plain list, drivers from members of one user group. Picking a
''' vehicle loads that vehicle's record, prefills its driver and enables the driver lookup. Save
''' sends the trip number and the keys of both chosen rows to an update procedure, then closes with
''' OK or Cancel depending on whether the update reported success.
''' </summary>
Public Class FVehicleAssign
    Private Sub FVehicleAssign_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SelectVehicles()
        SelectDrivers()

    End Sub
    Private Sub SelectVehicles()

        Dim LPSCData As New clsDALRIVIOData()
        Dim DT As DataTable
        DT = LPSCData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List_Lookup", Nothing)

        ' With no rows, the lookup gets no data source and offers nothing to pick.
        If DT.Rows.Count <> 0 Then
            LookUpVehicle.Properties.DataSource = DT
            LookUpVehicle.Properties.DisplayMember = "VehicleReg"
            LookUpVehicle.Properties.ValueMember = "VehicleReg"
        End If

    End Sub
    Private Sub SelectDrivers()

        ' SelectData takes its parameters as a Name/Value table, one row per stored-procedure
        ' parameter.
        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(String))
        DT.Columns.Add("Value", GetType(Object))

        DT.Rows.Add("@Groupkey", 4)

        Dim LPSCData As New clsDALRIVIOData()
        Dim DT1 As DataTable
        DT1 = LPSCData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_GroupMembers", DT)

        If DT1.Rows.Count <> 0 Then
            LookUpDriver.Properties.DataSource = DT1
            LookUpDriver.Properties.DisplayMember = "FullName"
            LookUpDriver.Properties.ValueMember = "FullName"
        End If

    End Sub

    Private Sub LookUpVehicle_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpVehicle.EditValueChanged

        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(String))
        DT.Columns.Add("Value", GetType(Object))

        DT.Rows.Add("@VehicleReg", LookUpVehicle.EditValue)

        Dim LPSCData As New clsDALRIVIOData()
        Dim DT1 As DataTable
        DT1 = LPSCData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List", DT)

        ' The driver is only set when the vehicle query returns a row. The driver name only shows if it
        ' matches a FullName in the driver list, because that list keys on FullName.
        If DT1.Rows.Count <> 0 Then
            LookUpDriver.EditValue = DT1.Rows(0)("DriverName")
        End If
        ' This runs on every vehicle change, even when no record came back and the earlier driver
        ' stays shown.
        LookUpDriver.Enabled = True

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Dim DT As New DataTable
        DT.Columns.Add("Name", GetType(String))
        DT.Columns.Add("Value", GetType(Object))

        ' CInt throws on an empty or non-numeric trip number. VehicleKey and UserKey come from the
        ' selected rows, so both data sources must carry those columns.
        DT.Rows.Add("@TripKey", CInt(TxtTripNo.Text))
        DT.Rows.Add("@VehicleKey", LookUpVehicle.GetColumnValue("VehicleKey"))
        DT.Rows.Add("@DriverKey", LookUpDriver.GetColumnValue("UserKey"))


        Dim CData As New clsDALRIVIOData()
        Dim blnStatus As Boolean
        blnStatus = CData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Trip_Vehicle", DT)

        If blnStatus = True Then
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
