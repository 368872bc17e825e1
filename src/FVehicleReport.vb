' Shows the loads for a chosen date range, filtered either by one vehicle registration or by one
' carrier, and prints that list. The period combo box is filled when the form loads. It drives
' UpdateDateRange, which sets the two date pickers and locks or unlocks them. The refresh button
' reads the public Mode field to pick a query routine. Each routine packs the picker dates and one
' filter into a name/value parameter table, calls a stored procedure through SelectData and binds
' the result to the grid. Printing previews the grid through a DevExpress link, and its header
' handler also reads Mode to choose its caption.
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Public Class FVehicleReport

    ''' <summary>
    ''' Public so code outside the form can set it. A value of 1 filters by vehicle registration,
    ''' and any other value, including the default 0, filters by carrier. Both the refresh and the
    ''' print header read it.
    ''' </summary>
    Public Mode As Integer = 0

    Private Sub FVehicleReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Item order matters because UpdateDateRange picks the period by index, not by text. That
        ' is why the first item can carry the day name, and inserting an item would shift every
        ' later case.
        cboPeriod.Items.Add("TODAY (" & Format(Today, "dddd") & ")")
        cboPeriod.Items.Add("TODAY & FORWARDS")
        cboPeriod.Items.Add("THIS WEEK")
        cboPeriod.Items.Add("LAST WEEK")
        cboPeriod.Items.Add("NEXT WEEK")
        cboPeriod.Items.Add("THIS MONTH")
        cboPeriod.Items.Add("LAST MONTH")
        cboPeriod.Items.Add("LAST WEEK & THIS WEEK")
        cboPeriod.Items.Add("THIS WEEK & NEXT WEEK")
        cboPeriod.Items.Add("CUSTOM")
        ' Setting the text to an item's text selects that item, which raises SelectedIndexChanged
        ' and so fills the date pickers at start-up.
        cboPeriod.Text = "THIS WEEK"

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        Me.Close()

    End Sub

    Private Sub BtnRefreshLoadList_Click(sender As Object, e As EventArgs) Handles btnRefreshLoadList.Click

        If Mode = 1 Then
            SelectLoadsByVehicleReg()
        Else
            SelectLoadsByDirectoryKey()
        End If

    End Sub

    Private Sub CboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged
        UpdateDateRange()
    End Sub

    Private Sub UpdateDateRange()

        Dim I As Integer

        If cboPeriod.SelectedIndex = 0 Then 'Today only
            DateTimePicker1.Value = Today
            DateTimePicker2.Value = Today
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 1 Then ' Today and Future
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = Today
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 62, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 2 Then ' This Week
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 6, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 3 Then ' Last Week
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I - 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I - 1, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 4 Then ' Next Week
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I + 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 13, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 5 Then ' This Month
            Dim xMonth As Integer = Month(Today)
            Dim xLastDayOfMonth As Integer = DateTime.DaysInMonth(Year(Today), Month(Today))
            ' The dates are built from their parts, so they do not depend on the culture's date format.
            DateTimePicker1.Value = New Date(Year(Today), xMonth, 1)
            DateTimePicker2.Value = New Date(Year(Today), xMonth, xLastDayOfMonth)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 6 Then ' Last Month
            Dim xMonth As Integer = Month(Today)
            Dim xYear As Integer = Year(Today)
            ' For January, month 13 with the year moved back one turns month - 1 into December of
            ' the previous year. For other months, month - 1 is simply the previous month, so 3
            ' gives 2.
            If xMonth = 1 Then
                xMonth = 13
                xYear = Year(Today) - 1
            End If

            Dim xLastDayOfMonth As Integer = DateTime.DaysInMonth(Year(Today), xMonth - 1)
            DateTimePicker1.Value = New Date(xYear, xMonth - 1, 1)
            DateTimePicker2.Value = New Date(xYear, xMonth - 1, xLastDayOfMonth)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 7 Then ' Last Week & This Week
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I - 7, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 6, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 8 Then ' This Week & Next Week
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 13, Today)
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If

        ' Custom starts from this week's Sunday-to-Saturday range as a default, then enables both
        ' pickers so the user can change it.
        If cboPeriod.SelectedIndex = 9 Then ' Custom
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = DateAdd(DateInterval.Day, I, Today)
            DateTimePicker2.Value = DateAdd(DateInterval.Day, I + 6, Today)
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        End If

        If cboPeriod.SelectedIndex = 10 Then
            I = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DateTimePicker1.Value = "01/01/2007"
            DateTimePicker2.Value = DateAdd(DateInterval.Month, 1, Today)
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        End If

    End Sub

    Private Sub SelectLoadsByVehicleReg()

        Dim xDataTable = New DataTable
        xDataTable.Columns.Add("Name", GetType(String))
        xDataTable.Columns.Add("Value", GetType(Object))

        ' Each row is one stored-procedure parameter as a name and value pair, and SelectData
        ' receives the whole table along with the procedure name.
        xDataTable.Rows.Add("@FromDate", DateTimePicker1.Value)
        ' @ToDate is one day after the second picker's date, so the whole final selected day lies
        ' before it.
        xDataTable.Rows.Add("@ToDate", DateAdd(DateInterval.Day, 1, DateTimePicker2.Value))

        ' When the text is MY VEHICLES, no @VehicleReg row is added and the procedure gets only
        ' the dates and the company key. Otherwise the trimmed registration is sent.
        If TxtVehicleReg.Text = Trim("MY VEHICLES") Then
        Else
            xDataTable.Rows.Add("@VehicleReg", Trim(TxtVehicleReg.Text))
        End If

        xDataTable.Rows.Add("@DirectoryKey", My.Settings.MyCompanyNameKey)
        Dim data As New clsDALRIVIOData
        Dim dt As DataTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads_ByVehicleReg", xDataTable)

        ' On an empty result the grid keeps whatever it showed before, and only a message appears.
        If dt.Rows.Count <> 0 Then
            GridControl1.DataSource = dt
        Else
            MessageBox.Show("No Loads found for this vehicle")
        End If

    End Sub

    Private Sub SelectLoadsByDirectoryKey()

        Dim xDataTable = New DataTable
        xDataTable.Columns.Add("Name", GetType(String))
        xDataTable.Columns.Add("Value", GetType(Object))

        xDataTable.Rows.Add("@FromDate", DateTimePicker1.Value)
        xDataTable.Rows.Add("@ToDate", DateAdd(DateInterval.Day, 1, DateTimePicker2.Value))

        ' The Sub Contractors text sends no @DirectoryKey. Any other carrier name relies on its
        ' key having been stored in the text box's Tag.
        If TxtCarrier.Text = "Sub Contractors" Then
        Else
            xDataTable.Rows.Add("@DirectoryKey", TxtCarrier.Tag)
        End If

        Dim data As New clsDALRIVIOData
        Dim dt As DataTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads_BySubcontractor", xDataTable)

        If dt.Rows.Count <> 0 Then
            GridControl1.DataSource = dt
        Else
            MessageBox.Show("No Loads found for this Sub-Contractor")
        End If

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click

        PrintGridview()
        Exit Sub

    End Sub

    Private Sub PrintGridview()

        ' Stops with a message instead of building a link the grid cannot print.
        If Not GridControl1.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Exit Sub
        End If

        ' Wraps the grid in a fresh printing system, so the preview renders the grid as it is
        ' currently bound.
        Dim printableLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
        printableLink.Component = GridControl1

        printableLink.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        printableLink.Margins.Top = 100
        printableLink.Margins.Bottom = 50
        printableLink.Margins.Left = 40
        printableLink.Margins.Right = 40

        ' Only an exact LANDSCAPE setting turns the page sideways, and any other value prints
        ' portrait.
        If My.Settings.DefaultPrintingOrientation = "LANDSCAPE" Then
            printableLink.Landscape = True
        Else
            printableLink.Landscape = False
        End If

        Dim pageFooterArea1 As New PageFooterArea()
        ' DevExpress replaces the bracketed placeholders with the current page number and the page
        ' count.
        pageFooterArea1.Content.Add("[Page # of Pages #]")
        pageFooterArea1.LineAlignment = BrickAlignment.Near
        Dim phf As New PageHeaderFooter(Nothing, pageFooterArea1)

        printableLink.PageHeaderFooter = phf

        ' The header is drawn by the handler below rather than through PageHeaderFooter, whose
        ' header area is left as Nothing.
        AddHandler printableLink.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea

        printableLink.ShowPreview()

    End Sub
    ''' <summary>
    ''' Draws the marginal header. The upper-cased company name goes in a 14-point box at the top,
    ''' and 40 units lower comes the vehicle registration or carrier name, boxed on all sides.
    ''' AutoWidth lets both bricks widen past their small starting rectangles to fit their text.
    ''' </summary>
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)


        Dim xComp = UCase(My.Settings.MyCompanyName)

        Dim brickCompName As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, xComp, Color.Black, New RectangleF(0, 0, 100, 40), DevExpress.XtraPrinting.BorderSide.None)
        brickCompName.LineAlignment = BrickAlignment.Center
        brickCompName.Alignment = BrickAlignment.Center
        brickCompName.AutoWidth = True
        brickCompName.Font = New Font("Arial", 14, FontStyle.Bold)

        Dim x As String = ""
        ' Uses the same Mode test as the refresh button, so the caption matches the filter that
        ' filled the grid, provided the text boxes were not edited since.
        If Mode = 1 Then
            x = TxtVehicleReg.Text
        Else
            x = TxtCarrier.Text

        End If

        Dim brickhead As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, x, Color.Black, New RectangleF(0, 40, 10, 20), BorderSide.All)
        brickhead.AutoWidth = True
        brickhead.Font = New Font("Arial", 12, FontStyle.Bold)


    End Sub

End Class
