Imports DevExpress.XtraEditors
''' <summary>
''' Shows one trip and the loads on it. The caller sets TxtTripNumber and TxtVehicleReg before
''' showing it and reloads its own list afterwards.
''' </summary>
Public Class FTripManager
    Private Sub FTripManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Trip Manager (Trip: " & TxtTripNumber.Text & ")"
        SelectTripLoads()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub SelectTripLoads()
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim dtParams As New DataTable()
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))
            dtParams.Rows.Add("@TripKey", CInt(TxtTripNumber.Text))

            Dim objData As New clsDALRIVIOData
            Dim dtLoads As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", dtParams)

            gcLoads.DataSource = dtLoads
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
