''' <summary>
''' Lists vehicles in a DevExpress grid, filtered by the active-state combo, and opens the FVehicle
''' dialog to add or edit a vehicle. Each path that changes data ends by calling SelectVehicles,
''' which rebuilds the grid's DataSource from a stored procedure using the combo's current text.
''' These paths are the add and edit dialogs returning OK and the bulk active/inactive menu items.
''' Reads and writes both go through clsDALRIVIOData with the live connection string and a
''' Name/Value DataTable of stored-procedure parameters. The grid's draw and style handlers colour
''' rows from the Virtual, IsCurrent and VehicleMake columns of the loaded table.
''' </summary>
Public Class FVehicles
    Dim ViewMode As String = "View"

    Private Sub FVehicles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        Me.TopPanel.BackColor = My.Settings.TopPanelColor

        Cursor.Current = Cursors.WaitCursor
        ' Must be set before SelectVehicles, which reads this text to choose its filter, so the
        ' form opens listing only active vehicles.
        CmbFilter.Text = "ACTIVE (YES)"
        SelectVehicles()
        ' Runs after the data bind so that no row starts selected and the menu actions have
        ' nothing to act on until the user picks rows.
        GridView1.ClearSelection()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub BtnAddVehicle_Click(sender As Object, e As EventArgs) Handles BtnAddVehicle.Click
        Dim FVehicle As New FVehicle
        FVehicle.ViewMode = "Add"
        ' The dialog is modal, and its DialogResult alone decides whether the list is reloaded and
        ' the success message shown.
        FVehicle.ShowDialog()

        If FVehicle.DialogResult = DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor

            SelectVehicles()

            Cursor.Current = Cursors.Default
            MessageBox.Show("Vehicle added successfully!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

        End If
        ' Forms shown with ShowDialog are not disposed when they close, so the dialog is released
        ' here whether it returned OK or not.
        FVehicle.Dispose()
    End Sub

    Private Sub BtnRefreshLists_Click(sender As Object, e As EventArgs) Handles BtnRefreshLists.Click
        Cursor.Current = Cursors.WaitCursor
        ' Reloads using whatever filter is currently in the combo, so a manual refresh keeps the
        ' user's filter.
        SelectVehicles()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub TmsAddVehicle_Click(sender As Object, e As EventArgs) Handles TmsAddVehicle.Click
        ' Same flow as BtnAddVehicle_Click, reached from the context menu instead of the button.
        Dim FVehicle As New FVehicle
        FVehicle.ViewMode = "Add"
        FVehicle.ShowDialog()

        If FVehicle.DialogResult = DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor

            SelectVehicles()

            Cursor.Current = Cursors.Default
            MessageBox.Show("Vehicle added successfully!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

        End If
        FVehicle.Dispose()
    End Sub

    Private Sub TMSEditVehicle_Click(sender As Object, e As EventArgs) Handles TMSEditVehicle.Click
        Dim rowIndex As Integer
        ' With no selected row the handler returns before any dialog is created.
        If GridView1.GetSelectedRows().Length = 0 Then Exit Sub
        ' Handle of the first selected row, saved before the reload so the grid can scroll back to
        ' that position afterwards.
        rowIndex = GridView1.GetSelectedRows()(0)

        Dim FVehicle As New FVehicle

        FVehicle.ViewMode = "Edit"
        ' Values are copied from the focused row into the dialog's controls before it is shown;
        ' the two lookups receive the type description and driver name text from the grid, not
        ' keys.
        FVehicle.txtID.EditValue = GridView1.GetFocusedRowCellValue("VehicleKey")
        FVehicle.txtVehicleReg.EditValue = GridView1.GetFocusedRowCellValue("VehicleReg")
        FVehicle.TxtMake.EditValue = GridView1.GetFocusedRowCellValue("VehicleMake")
        FVehicle.TxtModel.EditValue = GridView1.GetFocusedRowCellValue("VehicleModel")
        FVehicle.TxtColor.EditValue = GridView1.GetFocusedRowCellValue("VehicleColor")
        FVehicle.TxtYear.EditValue = GridView1.GetFocusedRowCellValue("VehicleYear")
        FVehicle.TxtMPG.EditValue = GridView1.GetFocusedRowCellValue("VehicleMPG")
        FVehicle.LookUpVehicleType.EditValue = GridView1.GetFocusedRowCellValue("VehicleTypeDescription")
        FVehicle.LookUpDriver.EditValue = GridView1.GetFocusedRowCellValue("DriverName")
        FVehicle.txtNotes.EditValue = GridView1.GetFocusedRowCellValue("Comment")
        ' A virtual vehicle opens with its make forced to VIRTUAL, the same text
        ' GridView1_RowStyle tests, and its registration also fills the virtual description.
        If GridView1.GetFocusedRowCellValue("Virtual") = True Then
            FVehicle.ceVirtual.Checked = True
            FVehicle.TxtMake.Text = "VIRTUAL"
            FVehicle.TxtVirtualDescription.Text = GridView1.GetFocusedRowCellValue("VehicleReg")
        End If
        If GridView1.GetFocusedRowCellValue("IsCurrent") = True Then
            FVehicle.CeIsActive.Checked = True
        Else
            FVehicle.CeIsActive.ForeColor = Color.Red 'do this to be visible even it is disabled
        End If
        FVehicle.ShowDialog()

        If FVehicle.DialogResult = DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor

            SelectVehicles()

            ' Scrolls to the handle saved before the reload; because the list is rebuilt, that
            ' position can hold a different vehicle if rows were added or removed.
            GridView1.MakeRowVisible(rowIndex)

            Cursor.Current = Cursors.Default
        Else

        End If
        FVehicle.Dispose()
    End Sub

    Private Sub TsmMakeInActive_Click(sender As Object, e As EventArgs) Handles TsmMakeInActive.Click
        Cursor.Current = Cursors.WaitCursor
        Dim count As Integer = 0
        Try
            ' One stored-procedure call per selected row, with negative handles (group rows)
            ' skipped. count tallies calls made, not ReturnValue. If a call throws, rows already
            ' sent stay updated, the loop stops and the grid is not reloaded.
            For Each selectedRow As Integer In GridView1.GetSelectedRows()
                If selectedRow >= 0 Then
                    Dim Id As Integer = CInt(GridView1.GetRowCellValue(selectedRow, "VehicleKey"))
                    count += 1
                    Dim pDataTable As New DataTable
                    pDataTable.Columns.Add("Name", GetType(String))
                    pDataTable.Columns.Add("Value", GetType(Object))
                    ' Parameter names carry the @ prefix; UpdateData receives them as Name/Value
                    ' rows.
                    pDataTable.Rows.Add("@VehicleKey", Id)
                    pDataTable.Rows.Add("@IsCurrent", False)
                    Dim A2BDATA As New clsDALRIVIOData
                    Dim ReturnValue As Integer = A2BDATA.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Vehicle_Status", pDataTable)
                End If
            Next
            SelectVehicles()
            MessageBox.Show(count & " Vehicles/s Changed to Inactive", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub TsmMakeActive_Click(sender As Object, e As EventArgs) Handles TsmMakeActive.Click
        Cursor.Current = Cursors.WaitCursor
        Dim count As Integer = 0
        Try
            ' Mirrors TsmMakeInActive_Click, with @IsCurrent sent as True instead of False.
            For Each selectedRow As Integer In GridView1.GetSelectedRows()
                If selectedRow >= 0 Then
                    Dim Id As Integer = CInt(GridView1.GetRowCellValue(selectedRow, "VehicleKey"))
                    count += 1
                    Dim pDataTable As New DataTable
                    pDataTable.Columns.Add("Name", GetType(String))
                    pDataTable.Columns.Add("Value", GetType(Object))
                    pDataTable.Rows.Add("@VehicleKey", Id)
                    pDataTable.Rows.Add("@IsCurrent", True)
                    Dim A2BDATA As New clsDALRIVIOData
                    Dim ReturnValue As Integer = A2BDATA.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Vehicle_Status", pDataTable)
                End If
            Next
            SelectVehicles()
            MessageBox.Show(count & " Vehicles/s Changed to Active", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub GridView1_CustomDrawGroupPanel(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles GridView1.CustomDrawGroupPanel
        ' The icon file is looked up on every paint of the group panel; if it is missing the
        ' gradient is still filled and only the icon is left out.
        Dim filePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO\Images\icon_vehicles-10-left.png"
        Dim img As Image = Nothing

        If IO.File.Exists(filePath) Then
            img = Image.FromFile(filePath)
        End If

        ' Fill the GroupPanel with a custom background color
        Dim brush As Brush = e.Cache.GetGradientBrush(e.Bounds, Color.DarkGray, Color.Gray, Drawing2D.LinearGradientMode.Horizontal)
        e.Cache.FillRectangle(brush, e.Bounds)

        ' Draw the image
        If img IsNot Nothing Then
            ' Places the icon 5 pixels from the right edge and centres it vertically, for example
            ' bounds X=0, Y=0, width 800, height 30 and a 16x16 icon give X = 800 - 16 - 5 = 779
            ' and Y = (30 - 16) / 2 = 7.
            Dim imgRect As New Rectangle(e.Bounds.X + e.Bounds.Width - img.Size.Width - 5, e.Bounds.Y + (e.Bounds.Height - img.Size.Height) / 2, img.Size.Width, img.Size.Height)
            e.Cache.DrawImage(img, imgRect)

            ' Mark as handled to prevent default group panel drawing
            e.Handled = True
            ' The image is loaded fresh for each paint, so it is disposed right after drawing.
            img.Dispose()
        End If
    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        ' Only non-virtual rows get the registration colour: green when current, orange-red when
        ' inactive. Virtual rows keep the colour set in GridView1_RowStyle. And does not
        ' short-circuit, so the Virtual cell is read for every column.
        If e.Column.FieldName = "VehicleReg" And Me.GridView1.GetRowCellValue(e.RowHandle, "Virtual") = False Then

            If Me.GridView1.GetRowCellValue(e.RowHandle, "IsCurrent") = True Then
                e.Appearance.ForeColor = Color.FromArgb(164, 214, 81)
            Else
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        End If
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Group rows have negative handles and are skipped. The test uses the displayed make text
        ' rather than the Virtual column.
        If (e.RowHandle >= 0) Then
            Dim cat As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("VehicleMake"))
            If (cat = "VIRTUAL") Then
                e.Appearance.ForeColor = Color.FromArgb(0, 192, 192)
            End If
        End If
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' Same edit flow as TMSEditVehicle_Click, started by double-clicking the grid.
        Dim rowIndex As Integer
        If GridView1.GetSelectedRows().Length = 0 Then Exit Sub
        rowIndex = GridView1.GetSelectedRows()(0)

        Dim FVehicle As New FVehicle

        FVehicle.ViewMode = "Edit"
        FVehicle.txtID.EditValue = GridView1.GetFocusedRowCellValue("VehicleKey")
        FVehicle.txtVehicleReg.EditValue = GridView1.GetFocusedRowCellValue("VehicleReg")
        FVehicle.TxtMake.EditValue = GridView1.GetFocusedRowCellValue("VehicleMake")
        FVehicle.TxtModel.EditValue = GridView1.GetFocusedRowCellValue("VehicleModel")
        FVehicle.TxtColor.EditValue = GridView1.GetFocusedRowCellValue("VehicleColor")
        FVehicle.TxtYear.EditValue = GridView1.GetFocusedRowCellValue("VehicleYear")
        FVehicle.TxtMPG.EditValue = GridView1.GetFocusedRowCellValue("VehicleMPG")
        FVehicle.LookUpVehicleType.EditValue = GridView1.GetFocusedRowCellValue("VehicleTypeDescription")
        FVehicle.LookUpDriver.EditValue = GridView1.GetFocusedRowCellValue("DriverName")
        FVehicle.txtNotes.EditValue = GridView1.GetFocusedRowCellValue("Comment")
        If GridView1.GetFocusedRowCellValue("Virtual") = True Then
            FVehicle.ceVirtual.Checked = True
            FVehicle.TxtMake.Text = "VIRTUAL"
            FVehicle.TxtVirtualDescription.Text = GridView1.GetFocusedRowCellValue("VehicleReg")
        End If
        If GridView1.GetFocusedRowCellValue("IsCurrent") = True Then
            FVehicle.CeIsActive.Checked = True
        Else
            FVehicle.CeIsActive.ForeColor = Color.Red 'do this to be visible even it is disabled
        End If
        FVehicle.ShowDialog()

        If FVehicle.DialogResult = DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor

            SelectVehicles()

            GridView1.MakeRowVisible(rowIndex)

            Cursor.Current = Cursors.Default
        Else

        End If
        FVehicle.Dispose()
    End Sub

    Private Sub SelectVehicles()
        Try
            Dim Vehicles As DataTable
            ' "ALL" sends no parameters, so the procedure returns vehicles of every state.
            If CmbFilter.Text = "ALL" Then
                Dim A2BDATA As New clsDALRIVIOData
                Vehicles = A2BDATA.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List_V2", Nothing)
            Else
                ' Defaults to False, so any combo text other than the three handled values lists
                ' inactive vehicles.
                Dim IsCurrent As Boolean
                If CmbFilter.Text = "ACTIVE (NO)" Then
                    IsCurrent = False
                End If
                If CmbFilter.Text = "ACTIVE (YES)" Then
                    IsCurrent = True
                End If
                ' Same Name/Value parameter table shape used by UpdateData in the status handlers.
                Dim pDataTable As New DataTable
                pDataTable.Columns.Add("Name", GetType(String))
                pDataTable.Columns.Add("Value", GetType(Object))

                ' Compared as a number (True is -1): as a Boolean, Case 2 would match True and send
                ' no filter, listing inactive vehicles under "ACTIVE (YES)".
                Select Case CInt(IsCurrent)
                    Case 2
                    Case Else
                        pDataTable.Rows.Add("@IsCurrent", IsCurrent)
                End Select
                Dim A2BDATA As New clsDALRIVIOData
                Vehicles = A2BDATA.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List_V2", pDataTable)
            End If
            ' Rebinding replaces the grid's whole data set. On an error only the message is shown
            ' and the previous DataSource stays bound.
            gcVehicles.DataSource = Vehicles
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
