Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting

Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The table SelectLoadList last bound to gcLoads, with the procedure and parameters that
    ''' gave it, so that the list can be read again after a load is changed from the grid.
    ''' </summary>
    Private LoadList As DataTable
    Private LoadListProcedure As String
    Private LoadListParameters As DataTable
    ''' <summary>The line printed under the company name (what the printed list holds).</summary>
    Private PrintTitle As String = ""

#Region "Load List"

    Private Sub BtnRefreshLoadList_Click(sender As Object, e As EventArgs) Handles btnRefreshLoadList.Click

        TxtSearchKey.Text = ""
        SelectLoadListByDate()

    End Sub

    ''' <summary>
    ''' The loads to collect in the period, for the chosen customer (none: all) and direction
    ''' ("ALL", "EXPORT SHUNTS", "IMPORT SHUNTS", judged against MyCountryCustomsCode).
    ''' </summary>
    Private Function SelectLoadListByDate() As Integer

        Dim QueryInfo = New DataTable
        QueryInfo.Columns.Add("Name", GetType(String))
        QueryInfo.Columns.Add("Value", GetType(Object))
        QueryInfo.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
        QueryInfo.Rows.Add("@FromDate", dtFromDate.Value.Date)
        ' As in FBookings, one day is added so that the whole To day is included.
        QueryInfo.Rows.Add("@ToDate", DateAdd(DateInterval.Day, 1, dtToDate.Value.Date))
        QueryInfo.Rows.Add("@Direction", CbDirection.Text)
        QueryInfo.Rows.Add("@CustomsCode", My.Settings.MyCountryCustomsCode)

        Return SelectLoadList("DALRIVIO_Select_Loads_List", QueryInfo)

    End Function

    ''' <summary>
    ''' Binds the loads the procedure returns to gcLoads (none: the grid is cleared) and shows the
    ''' count. Returns the count.
    ''' </summary>
    Private Function SelectLoadList(Procedure As String, Parameters As DataTable) As Integer

        Dim RecordCount As Integer = 0

        gcLoads.DataSource = Nothing
        StatusLabel1.Text = "Total Loads Showing: Searching..."
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim oData As New clsDALRIVIOData
            LoadList = oData.SelectData(My.Settings.LiveConnectionString, Procedure, Parameters)
            LoadListProcedure = Procedure
            LoadListParameters = Parameters

            RecordCount = LoadList.Rows.Count
            If RecordCount <> 0 Then
                gcLoads.DataSource = LoadList
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try

        StatusLabel1.Text = "Total Loads Showing: " & RecordCount
        Cursor.Current = Cursors.Default

        Return RecordCount

    End Function

    ''' <summary>
    ''' Reads the shown loads again after one was changed. A trip's loads bound by the tree's
    ''' double-click (FTrips.TreeDoubleClick.vb) are read again by the trip of the focused row.
    ''' </summary>
    Private Sub RefreshLoadList()

        If gcLoads.DataSource Is Nothing Then Exit Sub

        If gcLoads.DataSource Is LoadList Then
            SelectLoadList(LoadListProcedure, LoadListParameters)
        Else
            Dim QueryInfo = New DataTable
            QueryInfo.Columns.Add("Name", GetType(String))
            QueryInfo.Columns.Add("Value", GetType(Object))
            QueryInfo.Rows.Add("@TripKey", CType(GridView1.GetFocusedRowCellValue("TripKey"), Integer))
            SelectLoadList("DALRIVIO_Select_Loads", QueryInfo)
        End If

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        If TxtSearchKey.Text = "" Then
            MessageBox.Show("Please enter a search criteria!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim QueryInfo = New DataTable
        QueryInfo.Columns.Add("Name", GetType(String))
        QueryInfo.Columns.Add("Value", GetType(Object))
        Dim RecordCount As Integer = 0

        ' The radio group starts with no item chosen (index -1): nothing is searched and the
        ' loads are "not found", as in FBookings.
        If RgSearch.SelectedIndex = 0 Or RgSearch.SelectedIndex = 1 Then

            'Search By TripKey or BookingKey
            If Not IsNumeric(TxtSearchKey.Text) Then
                MessageBox.Show(If(RgSearch.SelectedIndex = 0, "A Trip Number", "A Booking Number") & " must be a Number")
                Exit Sub
            End If
            QueryInfo.Rows.Add(If(RgSearch.SelectedIndex = 0, "@TripKey", "@BookingKey"), CInt(TxtSearchKey.Text))
            RecordCount = SelectLoadList("DALRIVIO_Select_Loads", QueryInfo)

        ElseIf RgSearch.SelectedIndex = 2 Then

            QueryInfo.Rows.Add("@CustomerReference", Trim(TxtSearchKey.Text))
            RecordCount = SelectLoadList("DALRIVIO_Select_Loads_List", QueryInfo)

        End If

        If RecordCount = 0 Then
            XtraMessageBox.Show("No Loads Found!")
        End If

    End Sub

    Private Sub RgSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RgSearch.SelectedIndexChanged
        ' Clearing the text stops a number of one kind being searched as another.
        TxtSearchKey.Text = ""
    End Sub

    Private Sub BtnResetToAll_Click(sender As Object, e As EventArgs) Handles BtnResetToAll.Click

        ' Only the choice is cleared. The list is not reloaded until it is requested again.
        LookUpCustomer.EditValue = Nothing

    End Sub

    Private Sub LookUpCustomer_BeforePopup(sender As Object, e As EventArgs) Handles LookUpCustomer.BeforePopup

        ' The list is queried again each time the dropdown opens, so customers added since the
        ' form loaded appear.
        SelectCustomerList()

    End Sub

#End Region

#Region "Grid"

    Private Sub BtnSaveColumns_Click(sender As Object, e As EventArgs) Handles btnSaveColumns.Click

        Try
            ' The path FTrips_Load restores the layout from.
            Dim ColumnFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\Tripsgridlayout.xml"

            GridView1.SaveLayoutToXml(ColumnFilePath)
            MessageBox.Show("Column Details Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub BtnRestoreColumns_Click(sender As Object, e As EventArgs) Handles BtnRestoreColumns.Click

        Try
            Dim ColumnFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\Tripsgridlayout.xml"

            ' The layout on screen is unchanged, which is why a restart is asked for.
            System.IO.File.Delete(ColumnFilePath)
            MessageBox.Show("Column Defaults Restored - Please Restart the DALRIVIO TMS", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the focused row's booking in the viewer the settings choose, then reads the loads
    ''' again.
    ''' </summary>
    Private Sub MnuViewBooking_Click(sender As Object, e As EventArgs) Handles mnuViewBooking.Click, GridView1.DoubleClick

        Select Case My.Settings.DefaultBookingViewer

            Case "COMPLEX (Multiple Items)"

                Dim NewForm = New FBookingHaulage
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()

            Case Else

                Dim NewForm = New FBookingHaulageSimple
                NewForm.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
                NewForm.BookingType = 2
                NewForm.ShowDialog()
                NewForm.Dispose()

        End Select

        RefreshLoadList()

    End Sub

    Private Sub MnuViewLoad_Click(sender As Object, e As EventArgs) Handles MnuViewLoad.Click

        Dim LoadKey As Integer = GridView1.GetFocusedRowCellValue("LoadKey")

        Dim Load As New FLoad
        Load.Text = "Load Viewer (Editing Load: " & LoadKey & ")"
        Load.BookingKey = GridView1.GetFocusedRowCellValue("BookingKey")
        Load.EditMode = 2
        Load.LoadKey = LoadKey

        ' The load of an invoiced booking (status 4) opens for viewing only.
        If GridView1.GetFocusedRowCellValue("StatusKey") = 4 Then
            Load.btnSave.Enabled = False
        End If

        Load.ShowDialog()

        If Load.DialogResult = DialogResult.OK Then
            RefreshLoadList()
        End If

        Load.Dispose()

    End Sub

    ''' <summary>
    ''' Hazard: the warning icon instead of the value 1. Booking status (StatusKey) as in FBookings:
    ''' 1 red, 2 orange, 3 yellow, 4 and 5 plain. Load status as in FLoads: 1 red, 2 orange,
    ''' 3 yellow, 4 green, any other red.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        Dim Cellinfo As GridCellInfo = TryCast(e.Cell, GridCellInfo)
        Dim TextEditViewInfo As TextEditViewInfo = TryCast(Cellinfo.ViewInfo, TextEditViewInfo)

        If e.Column.FieldName = "Hazardous" Then

            e.DisplayText = ""

            If e.CellValue = 1 Then
                e.Graphics.DrawImage(ImageCollection1.Images("warning_16x16.png"), e.Bounds)
            End If

        End If

        If e.Column.FieldName = "StatusKey" Then

            Select Case e.CellValue.ToString
                Case "1"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_bookings_red.png")
                Case "2"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_bookings_orange.png")
                Case "3"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_bookings_yellow.png")
                Case Else
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_bookings.png")
            End Select
            TextEditViewInfo.CalcViewInfo()

        End If

        If e.Column.FieldName = "LoadStatus" Then

            e.Column.ToolTip = "Load Status"

            Select Case e.CellValue.ToString
                Case "2"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_trips_orange.png")
                Case "3"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_trips_yellow.png")
                Case "4"
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_trips_green.png")
                Case Else
                    TextEditViewInfo.ContextImage = ImageCollection1.Images("icon_trips_red.png")
            End Select
            TextEditViewInfo.CalcViewInfo()

        End If

    End Sub

#End Region

#Region "Printing"

    Private Sub BtnPrintGrid_Click(sender As Object, e As EventArgs) Handles BtnPrintGrid.Click

        PrintGridview("")

    End Sub

    ''' <summary>
    ''' Prints the shown loads whose EDI rate (CustomersRate) differs from their rate (ActualRate).
    ''' </summary>
    Private Sub BtnPrintRateDiscrepancy_Click(sender As Object, e As EventArgs) Handles BtnPrintRateDiscrepancy.Click

        Dim Shown As DataTable = TryCast(gcLoads.DataSource, DataTable)
        Dim Discrepancies As DataTable = Nothing
        If Shown IsNot Nothing Then
            Discrepancies = New DataView(Shown, "CustomersRate <> ActualRate", "", DataViewRowState.CurrentRows).ToTable()
        End If

        If Discrepancies Is Nothing OrElse Discrepancies.Rows.Count = 0 Then
            MessageBox.Show("No Rate Discrepancies Found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The preview takes the rows when it opens; the grid then shows all the loads again.
        gcLoads.DataSource = Discrepancies
        PrintGridview("RATE DISCREPANCY LIST")
        gcLoads.DataSource = Shown

    End Sub

    ''' <summary>
    ''' Prints the load list of the period, customer and direction chosen above, headed by the
    ''' direction and the dates.
    ''' </summary>
    Private Sub BtnPrintShuntList_Click(sender As Object, e As EventArgs) Handles BtnPrintShuntList.Click

        TxtSearchKey.Text = ""
        If SelectLoadListByDate() = 0 Then
            MessageBox.Show("No Loads Found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        PrintGridview(CbDirection.Text & "  " & Format(dtFromDate.Value, "dd/MM/yyyy") & " - " & Format(dtToDate.Value, "dd/MM/yyyy"))

    End Sub

    ''' <summary>
    ''' The print preview of gcLoads, as FVehicleReport prints its grid: A4, the orientation the
    ''' settings choose, page numbers below and the company name (and Title) above.
    ''' </summary>
    Private Sub PrintGridview(Title As String)

        If Not gcLoads.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Exit Sub
        End If

        PrintTitle = Title

        Dim printableLink As New PrintableComponentLink(New PrintingSystem())
        printableLink.Component = gcLoads

        printableLink.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        printableLink.Margins.Top = 100
        printableLink.Margins.Bottom = 50
        printableLink.Margins.Left = 40
        printableLink.Margins.Right = 40
        printableLink.Landscape = (My.Settings.DefaultPrintingOrientation = "LANDSCAPE")

        Dim pageFooterArea1 As New PageFooterArea()
        pageFooterArea1.Content.Add("[Page # of Pages #]")
        pageFooterArea1.LineAlignment = BrickAlignment.Near
        printableLink.PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)

        AddHandler printableLink.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea

        printableLink.ShowPreview()

    End Sub

    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim brickCompName As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.None, UCase(My.Settings.MyCompanyName), Color.Black, New RectangleF(0, 0, 100, 40), BorderSide.None)
        brickCompName.LineAlignment = BrickAlignment.Center
        brickCompName.Alignment = BrickAlignment.Center
        brickCompName.AutoWidth = True
        brickCompName.Font = New Font("Arial", 14, FontStyle.Bold)

        If PrintTitle <> "" Then
            Dim brickhead As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.None, PrintTitle, Color.Black, New RectangleF(0, 40, 10, 20), BorderSide.All)
            brickhead.AutoWidth = True
            brickhead.Font = New Font("Arial", 12, FontStyle.Bold)
        End If

    End Sub

#End Region

#Region "Tracking"

    Private Sub MnuLoadCollected_Click(sender As Object, e As EventArgs) Handles MnuLoadCollected.Click

        Dim LoadStatus As Integer = CType(GridView1.GetFocusedRowCellValue("LoadStatus"), Integer)
        Dim LoadKey As Integer = CType(GridView1.GetFocusedRowCellValue("LoadKey"), Integer)
        Dim BookingKey As Integer = CType(GridView1.GetFocusedRowCellValue("BookingKey"), Integer)

        ' As FBookingHaulage's Mark as Collected: a load on no trip (1) keeps its status, and a
        ' delivered load (4) goes back to collected only when confirmed.
        If LoadStatus = 1 Then

            MessageBox.Show(LoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            If LoadStatus = 4 Then
                If MessageBox.Show("Load No: " & LoadKey & " is marked as Delivered" & vbNewLine & "Changing it's status to Collected will also effect the Mobile APP data" & vbNewLine & "Do You Wish to continue?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            MarkLoad(LoadKey, BookingKey, 3, 18, "Load " & LoadKey & " marked as Collected", "Collected")

        End If

    End Sub

    Private Sub MnuLoadDelivered_Click(sender As Object, e As EventArgs) Handles MnuLoadDelivered.Click

        Dim LoadStatus As Integer = CType(GridView1.GetFocusedRowCellValue("LoadStatus"), Integer)
        Dim LoadKey As Integer = CType(GridView1.GetFocusedRowCellValue("LoadKey"), Integer)
        Dim BookingKey As Integer = CType(GridView1.GetFocusedRowCellValue("BookingKey"), Integer)

        ' As FBookingHaulage's Mark as Delivered: any load on a trip is set to 4, without asking.
        If LoadStatus = 1 Then
            MessageBox.Show("Load No: " & LoadKey & " has not been assigned to a trip - its status will not be changed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            MarkLoad(LoadKey, BookingKey, 4, 10, "Load: " & LoadKey & " marked as delivered", "Delivered")

        End If

    End Sub

    ''' <summary>
    ''' Sets the load's status, logs the event against its booking, says so and reads the list again.
    ''' </summary>
    Private Sub MarkLoad(LoadKey As Integer, BookingKey As Integer, StatusKey As Integer, EventType As Integer, EventDescription As String, Marked As String)

        Dim UpdateLoadTable As New DataTable
        UpdateLoadTable.Columns.Add("Name", GetType(System.String))
        UpdateLoadTable.Columns.Add("Value", GetType(System.Object))
        UpdateLoadTable.Rows.Add("@LoadKey", LoadKey)
        UpdateLoadTable.Rows.Add("@StatusKey", StatusKey)

        Dim UpdateLoadSQL As New clsDALRIVIOData
        UpdateLoadSQL.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Status", UpdateLoadTable)

        Dim EventTable As New DataTable
        EventTable.Columns.Add("Name", GetType(System.String))
        EventTable.Columns.Add("Value", GetType(System.Object))
        EventTable.Rows.Add("@EventType", EventType)
        EventTable.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
        EventTable.Rows.Add("@EventReference", BookingKey)
        EventTable.Rows.Add("@EventDescription", EventDescription)
        EventTable.Rows.Add("@BookingKey", BookingKey)

        Dim EventSQLret As New clsDALRIVIOData
        EventSQLret.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventTable)

        MessageBox.Show("Load No: " & LoadKey & " Marked as " & Marked, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        RefreshLoadList()

    End Sub

#End Region

End Class
