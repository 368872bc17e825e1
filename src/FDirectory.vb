' The form lists directory entries in a DevExpress grid, filtered by a country lookup. Countries
' load when the form opens; entries load on refresh and after an add or edit dialog returns OK.
' Add and edit actions open FDirectoryEntry in mode 1 (new) or mode 2 (edit, given the focused
' row's DirectoryKey). The form's own EditMode decides what a grid double-click does: 1 opens the
' row for editing, and 3 copies the row into the public Selected fields and closes with OK so the
' caller can read them.
Imports DevExpress.XtraGrid.Views.Grid

Public Class FDirectory
    ''' <summary>
    ''' Only values 1 and 3 are handled by the double-click handler; any other value makes a
    ''' double-click do nothing.
    ''' </summary>
    Public EditMode As Integer = 1
    ''' <summary>
    ''' These Selected fields are filled only by a double-click in mode 3; until then they keep
    ''' these defaults (key 1, empty strings).
    ''' </summary>
    Public SelectedDirectoryKey As Integer = 1
    Public SelectedDirectoryName As String = ""
    Public SelectedDirectoryAddress1 As String = ""
    Public SelectedDirectoryAddress2 As String = ""
    Public SelectedDirectoryAddress3 As String = ""
    Public SelectedDirectoryTown As String = ""
    Public SelectedDirectoryCounty As String = ""
    Public SelectedDirectoryPostcode As String = ""
    Public SelectedDirectoryCountry As String = ""
    Public SelectedDirectoryTelephone As String = ""
    Private Sub frmDALRIVIODirectory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor
        ' Only the country lookup is filled here, so the grid stays empty until
        ' SelectDirectoryList runs.
        SelectCountries()
    End Sub
    Private Sub btnRefreshList_Click(sender As Object, e As EventArgs) Handles btnRefreshList.Click
        SelectDirectoryList()
    End Sub
    Private Sub BtnNewEntry_Click(sender As Object, e As EventArgs) Handles BtnNewEntry.Click
        Dim frmNewEntry As New FDirectoryEntry
        frmNewEntry.EditMode = 1
        frmNewEntry.ShowDialog()
        If frmNewEntry.DialogResult = System.Windows.Forms.DialogResult.OK Then
            SelectDirectoryList()
        End If
        frmNewEntry.Dispose()
    End Sub
    Private Sub btnSaveColumns_Click(sender As Object, e As EventArgs) Handles btnSaveColumns.Click
        Try


            Dim strDirectoryLayoutFile As String

            ' The layout always goes to the same file under My Documents. CreateDirectory on the
            ' next line makes sure its folder exists before SaveLayoutToXml writes to it.
            strDirectoryLayoutFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO\Directorygridlayout.xml"
            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO")
            GridView1.SaveLayoutToXml(strDirectoryLayoutFile)
            MessageBox.Show("Column Details Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick

    End Sub

    Private Sub SelectDirectoryList()
        Try
            Dim dt As DataTable
            Dim dtParameters As New DataTable
            dtParameters.Columns.Add("Name", GetType(System.String))
            dtParameters.Columns.Add("Value", GetType(System.Object))
            ' The stored procedure gets its parameters as Name/Value rows. The value is the
            ' CountryKey column of the lookup's selected row, not the lookup's EditValue, which
            ' holds the CountryName.
            dtParameters.Rows.Add("@CountryKey", LookUpCountry.GetColumnValue("CountryKey"))
            Dim clsData As New clsDALRIVIOData
            dt = clsData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", dtParameters)
            gcDirectory.DataSource = dt
            ' The status count comes from the rows actually returned, so it follows the country
            ' filter.
            ToolStripStatusLabel1.Text = "Total Entries Showing: " & dt.Rows.Count

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub SelectCountries()
        Dim dt As DataTable
        Dim clsData As New clsDALRIVIOData
        dt = clsData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", Nothing)
        ' The row count is read as a Boolean: zero skips binding and leaves the lookup without a
        ' data source. This method has no Try, so a failure in SelectData escapes into the Load
        ' handler.
        If dt.Rows.Count Then
            LookUpCountry.Properties.DataSource = dt
            LookUpCountry.Properties.DisplayMember = "CountryName"
            LookUpCountry.Properties.ValueMember = "CountryName"
        End If
    End Sub

    Private Sub MnuAddDirectoryEntry_Click(sender As Object, e As EventArgs) Handles MnuAddDirectoryEntry.Click
        Dim frmNewEntry As New FDirectoryEntry
        frmNewEntry.EditMode = 1
        frmNewEntry.ShowDialog()
        If frmNewEntry.DialogResult = System.Windows.Forms.DialogResult.OK Then
            SelectDirectoryList()
        End If
        frmNewEntry.Dispose()
    End Sub
    Private Sub MnuEditDirectoryEntry_Click(sender As Object, e As EventArgs) Handles MnuEditDirectoryEntry.Click
        ' The Object cell value is implicitly converted to Integer before it is handed to the
        ' dialog.
        Dim directoryKey As Integer = GridView1.GetFocusedRowCellValue("DirectoryKey")
        Dim frmNewEntry As New FDirectoryEntry
        frmNewEntry.DirectoryKey = directoryKey
        frmNewEntry.EditMode = 2
        frmNewEntry.ShowDialog()
        If frmNewEntry.DialogResult = System.Windows.Forms.DialogResult.OK Then
            SelectDirectoryList()
        End If
        frmNewEntry.Dispose()
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        If EditMode = 1 Then
            Dim directoryKey As Integer = GridView1.GetFocusedRowCellValue("DirectoryKey")
            Dim frmNewEntry As New FDirectoryEntry
            frmNewEntry.DirectoryKey = directoryKey
            frmNewEntry.EditMode = 2
            frmNewEntry.ShowDialog()
            If frmNewEntry.DialogResult = System.Windows.Forms.DialogResult.OK Then
                SelectDirectoryList()
            End If
            frmNewEntry.Dispose()
        End If
        ' This is a separate If rather than ElseIf, but the mode 1 branch never changes EditMode,
        ' so at most one branch runs.
        If EditMode = 3 Then
            SelectedDirectoryKey = GridView1.GetFocusedRowCellValue("DirectoryKey")
            ' Convert.ToString turns DBNull or Nothing into an empty string, so a blank column
            ' leaves its field as "" rather than failing.
            SelectedDirectoryName = Convert.ToString(GridView1.GetFocusedRowCellValue("Name"))
            SelectedDirectoryAddress1 = Convert.ToString(GridView1.GetFocusedRowCellValue("Address1"))
            SelectedDirectoryAddress2 = Convert.ToString(GridView1.GetFocusedRowCellValue("Address2"))
            SelectedDirectoryAddress3 = Convert.ToString(GridView1.GetFocusedRowCellValue("Address3"))
            SelectedDirectoryTown = Convert.ToString(GridView1.GetFocusedRowCellValue("Town"))
            SelectedDirectoryCounty = Convert.ToString(GridView1.GetFocusedRowCellValue("County"))
            SelectedDirectoryPostcode = Convert.ToString(GridView1.GetFocusedRowCellValue("Postcode"))
            SelectedDirectoryCountry = Convert.ToString(GridView1.GetFocusedRowCellValue("Country"))
            SelectedDirectoryTelephone = Convert.ToString(GridView1.GetFocusedRowCellValue("Telephone"))
            ' Setting DialogResult before Close makes the caller's ShowDialog return OK, which
            ' tells it the Selected fields are filled.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnResetToAll_Click(sender As Object, e As EventArgs) Handles BtnResetToAll.Click
        ' This only clears the filter selection; the grid keeps its current rows until the list is
        ' refreshed.
        LookUpCountry.EditValue = Nothing
    End Sub
End Class
