Imports DevExpress.XtraEditors
''' <summary>
''' Read-only list of the trips that start within the chosen dates. Embedded in FParent.
''' </summary>
Public Class FTripSchedule
    Private Sub FTripSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        ' The list opens on the coming week.
        DtFromDate.Value = Today
        DtToDate.Value = Today.AddDays(7)
        SelectTripSchedule()
    End Sub

    Private Sub BtnRefreshList_Click(sender As Object, e As EventArgs) Handles btnRefreshList.Click
        SelectTripSchedule()
    End Sub

    Private Sub SelectTripSchedule()
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim dtParams As New DataTable()
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            ' The end date is sent as the next day, so trips on the To date are included.
            dtParams.Rows.Add("@FromDate", DtFromDate.Value.Date)
            dtParams.Rows.Add("@ToDate", DtToDate.Value.Date.AddDays(1))

            Dim objData As New clsDALRIVIOData
            Dim dtTrips As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Trip_Schedule", dtParams)

            gcTrips.DataSource = dtTrips
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
