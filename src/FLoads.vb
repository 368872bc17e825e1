' Lists the undelivered loads for the chosen delivery date in a grid and lets the user open the
' booking behind a row or mark selected loads as delivered. Rows come from a stored procedure
' called through clsDALRIVIOData, with parameters passed as a two-column Name/Value DataTable.
' Marking a load as delivered writes status 4 and records an event for each eligible row, then
' calls SelectLoads again so the grid reflects the database. The same status values 1 to 4 pick
' the coloured icon drawn in the LoadStatus column.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class FLoads
    Private Sub FLoads_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelectLoads()
    End Sub

    Private Sub SelectLoads()

        Dim SearchCriteria As New DataTable
        Dim dt As DataTable

        SearchCriteria.Columns.Add("Name", GetType(String))
        SearchCriteria.Columns.Add("Value", GetType(Object))
        ' The editor's EditValue is passed as it stands, so whatever the date editor currently
        ' holds becomes the query parameter.
        SearchCriteria.Rows.Add("@DeliverDate", DeDeliverDate.EditValue)

        Dim dalrivioGeneric As New clsDALRIVIOData
        dt = dalrivioGeneric.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnDelivered_List", SearchCriteria)

        ' When the query returns no rows, the grid is emptied too.
        If dt.Rows.Count <> 0 Then

            GcLoadList.DataSource = dt
        Else
            GcLoadList.DataSource = dt
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        ' Setting DialogResult before closing lets a caller that opened this form with ShowDialog
        ' receive OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the exact setting text "COMPLEX (Multiple Items)" opens FBookingHaulage; any other
    ''' value opens FBookingHaulageSimple. Both get the focused row's BookingKey and BookingType 2,
    ''' and are disposed once the modal dialog returns.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim xForm As New FBookingHaulage
                xForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                xForm.BookingType = 2
                xForm.ShowDialog()
                xForm.Dispose()

            Case Else

                Dim xForm As New FBookingHaulageSimple
                xForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                xForm.BookingType = 2
                xForm.ShowDialog()
                xForm.Dispose()

        End Select

    End Sub

    ''' <summary>
    ''' Does the same as the grid double-click, started from the context menu instead.
    ''' </summary>
    Private Sub MnuViewLoad_Click(sender As Object, e As EventArgs) Handles MnuViewLoad.Click

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim xForm As New FBookingHaulage
                xForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                xForm.BookingType = 2
                xForm.ShowDialog()
                xForm.Dispose()

            Case Else

                Dim xForm As New FBookingHaulageSimple
                xForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                xForm.BookingType = 2
                xForm.ShowDialog()
                xForm.Dispose()

        End Select

    End Sub

    Private Sub MnuMarkAsDelivered_Click(sender As Object, e As EventArgs) Handles MnuMarkAsDelivered.Click
        Cursor.Current = Cursors.Default

        Dim Cnt As Integer = 0

        Try

            ' GetSelectedRows returns row handles; the check below skips negative handles, which
            ' do not point to data rows.
            Dim selectedRows() As Integer = GridView1.GetSelectedRows()

            For Each rowIndex As Integer In selectedRows

                If rowIndex >= 0 Then

                    Dim iLoadStatus As Integer = GridView1.GetRowCellValue(rowIndex, "LoadStatus")
                    Dim iLoadKey As Integer = GridView1.GetRowCellValue(rowIndex, "LoadKey")

                    ' Loads with status 1 are reported and left unchanged, and they are not
                    ' counted. For example, selecting loads with statuses 1, 2 and 3 shows one
                    ' notice, updates two loads, writes two events and reports "2 load/s
                    ' delivered".
                    If iLoadStatus = 1 Then

                        MessageBox.Show("" & iLoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else

                        Cnt = Cnt + 1

                        Dim SearchCriteria As New DataTable
                        Dim Res As Integer

                        SearchCriteria.Columns.Add("Name", GetType(String))
                        SearchCriteria.Columns.Add("Value", GetType(Object))

                        SearchCriteria.Rows.Add("@LoadKey", iLoadKey)
                        ' Status 4 is the value the cell drawing shows with the green icon.
                        SearchCriteria.Rows.Add("@StatusKey", 4)

                        Dim dalrivioGeneric As New clsDALRIVIOData
                        Res = dalrivioGeneric.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", SearchCriteria)

                        'Add An Event Here 
                        Dim myEValues As New DataTable
                        Dim EventKey As Integer

                        myEValues.Columns.Add("Name", GetType(String))
                        myEValues.Columns.Add("Value", GetType(Object))

                        myEValues.Rows.Add("@EventType", 10)
                        myEValues.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                        ' The row's BookingKey is used both as the event reference and as the
                        ' booking the event belongs to.
                        myEValues.Rows.Add("@EventReference", GridView1.GetRowCellValue(rowIndex, "BookingKey"))
                        myEValues.Rows.Add("@EventDescription", "Load " & iLoadKey & " marked as delivered")
                        myEValues.Rows.Add("@BookingKey", GridView1.GetRowCellValue(rowIndex, "BookingKey"))

                        Dim dalrivioGeneric3 As New clsDALRIVIOData
                        EventKey = dalrivioGeneric3.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", myEValues)

                    End If

                End If

            Next

            ' Reloads once after the loop, using the same delivery date, so the grid shows the
            ' statuses now stored.
            SelectLoads()

            MessageBox.Show("" & Cnt & " load/s delivered", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            ' An exception stops the loop part way; loads already processed keep their new status
            ' and event, but the grid is not refreshed and no count is shown.
            MessageBox.Show(ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' In the LoadStatus column, the cell value picks the context image: 1 is red, 2 orange, 3
    ''' yellow, 4 green, and any other value red. CalcViewInfo recalculates the editor's layout so
    ''' the new image is drawn. The column's tooltip is set again each time one of its cells is
    ''' drawn.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim cellInfo As GridCellInfo = TryCast(e.Cell, GridCellInfo)
        Dim edit As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo = TryCast(cellInfo.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)

        If (e.Column.FieldName = "LoadStatus") Then

            e.Column.ToolTip = "Load Status"

            If (e.Column.FieldName = "LoadStatus") AndAlso (e.CellValue.ToString() = "1") Then
                edit.ContextImage = ImageCollection1.Images("icon_trips_red.png")
                edit.CalcViewInfo()
            ElseIf (e.Column.FieldName = "LoadStatus") AndAlso (e.CellValue.ToString() = "2") Then
                edit.ContextImage = ImageCollection1.Images("icon_trips_orange.png")
                edit.CalcViewInfo()
            ElseIf (e.Column.FieldName = "LoadStatus") AndAlso (e.CellValue.ToString() = "3") Then
                edit.ContextImage = ImageCollection1.Images("icon_trips_yellow.png")
                edit.CalcViewInfo()
            ElseIf (e.Column.FieldName = "LoadStatus") AndAlso (e.CellValue.ToString() = "4") Then
                edit.ContextImage = ImageCollection1.Images("icon_trips_green.png")
                edit.CalcViewInfo()
            Else
                edit.ContextImage = ImageCollection1.Images("icon_trips_red.png")
                edit.CalcViewInfo()
            End If
        End If

    End Sub

End Class
