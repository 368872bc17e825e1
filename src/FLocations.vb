''' <summary>
''' Form that loads country and town lists into two grids from stored procedures on the live
''' connection, only when the refresh button is pressed; each list loads and fails on its own.
''' </summary>
Public Class FLocations
    Private Sub frmDALRIVIOLocations_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor
    End Sub

    Private Sub btnRefreshLists_Click(sender As Object, e As EventArgs) Handles btnRefreshLists.Click
        ' Each load catches its own errors, so the cursor is reset even if one fails.
        Cursor.Current = Cursors.WaitCursor
        SelectCountries()
        SelectTowns()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub SelectCountries()
        Try
            Dim db As New clsDALRIVIOData

            ' Passing Nothing runs the procedure without parameters; the returned table replaces
            ' the grid's data.
            Dim dt As DataTable = db.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", Nothing)
            Me.gcCountries.DataSource = dt

        Catch ex As Exception
            ' On failure only the message is shown, and the grid keeps its previous data.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SelectTowns()
        Try
            Dim db As New clsDALRIVIOData

            Dim dt As DataTable = db.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Towns_List", Nothing)
            Me.gcTowns.DataSource = dt

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
