''' <summary>
''' Loads a towns grid from a named query run through the data layer on the live connection, then
''' hands the double-clicked row's town and county back to the caller through two public fields and
''' an OK dialog result.
''' </summary>
Public Class FTownLookUp
    ''' <summary>
    ''' Both fields stay empty unless a row is double-clicked, so callers should check for an OK
    ''' result before reading them.
    ''' </summary>
    Public SelectedTownName As String = ""
    Public SelectedCountyName As String = ""

    Private Sub FTownLookUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        SelectTowns()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub SelectTowns()
        Try
            Dim MyDALRIVIOData As New clsDALRIVIOData
            Dim dtTowns As DataTable = MyDALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Towns_List", Nothing)
            gcTowns.DataSource = dtTowns

        Catch ex As Exception
            ' On failure only the message is shown and the grid gets no data source.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub gcTowns_DoubleClick(sender As Object, e As EventArgs) Handles gcTowns.DoubleClick

        SelectedTownName = GridView2.GetFocusedRowCellValue("name")
        SelectedCountyName = GridView2.GetFocusedRowCellValue("county")
        ' The result is set before closing so that ShowDialog returns OK to the caller.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
