' A financial reporting form that loads report data into grids and prints two of them through the
' DevExpress print preview. The load handler sets default dates, periods and year, then calls
' UpdateDateRange. Each refresh button builds a two-column Name/Value parameter table, passes it
' with the live connection string and a stored procedure name to clsDALRIVIOData.SelectData, and
' binds the returned DataTable to a grid. The two monthly helpers turn a zero-based month index
' into the first and last day of that month in the current year and lock the pickers. Any other
' index unlocks the pickers and resets them to now.
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public Class FFinancial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any handler touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FFinancial_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The header panel colour comes from user settings rather than the designer.
        TopPanel.BackColor = My.Settings.TopPanelColor

        SelectCustomerList()
        SelectVehicleList()

        ' The customer revenue range starts as a single moment, now, on both ends.
        DeRevenueFrom.EditValue = DateTime.Now
        DeRevenueTo.EditValue = DateTime.Now
        CboVehiclePeriod.Text = "CUSTOM"

        ' Date.Today carries no time part, so both ends start at midnight of the current day.
        DtFrom.EditValue = Date.Today
        DtTo.EditValue = Date.Today

        ' The first item embeds the full weekday name from the "dddd" format, for example "TODAY
        ' (Monday)".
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

        ' This string is built the same way as the first item so that the selected text matches it
        ' exactly.
        cboPeriod.Text = "TODAY (" & Format(Today, "dddd") & ")"

        ' DatePart returns the year as a number and it is stored as text. The refresh handler
        ' later reads it back with CInt, so the combo text must stay numeric.
        Dim year As String = DatePart(DateInterval.Year, Date.Today)
        cmbYear.Text = year

        ' Runs last, once every default above is in place.
        Call UpdateDateRange()

    End Sub

    ''' <summary>
    ''' Sets DtFrom and DtTo from CboVehiclePeriod, where index 0 is January and index 11 is
    ''' December of the current year. For example, index 3 gives "01/04/…" to "30/04/…" and disables
    ''' both pickers. The strings are written day first.
    ''' </summary>
    Private Sub UpdateDateRangeMonthly()

        Dim YearMonth As String = Year(Date.Today)
        Dim leapYear As Boolean = False

        ' The leap test only matters for February (index 1). For 2024 it gives an end of
        ' 29/02/2024; for 2023 it gives 28/02/2023. YearMonth is text and is converted to a number
        ' for IsLeapYear.
        If DateTime.IsLeapYear(YearMonth) Then
            leapYear = True
        End If

        Select Case CboVehiclePeriod.SelectedIndex

            Case 0
                DtFrom.EditValue = "01/01/" & YearMonth
                DtTo.EditValue = "31/01/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 1
                If Not leapYear Then
                    DtFrom.EditValue = "01/02/" & YearMonth
                    DtTo.EditValue = "28/02/" & YearMonth
                Else
                    DtFrom.EditValue = "01/02/" & YearMonth
                    DtTo.EditValue = "29/02/" & YearMonth
                End If
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 2
                DtFrom.EditValue = "01/03/" & YearMonth
                DtTo.EditValue = "31/03/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 3
                DtFrom.EditValue = "01/04/" & YearMonth
                DtTo.EditValue = "30/04/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 4
                DtFrom.EditValue = "01/05/" & YearMonth
                DtTo.EditValue = "31/05/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 5
                DtFrom.EditValue = "01/06/" & YearMonth
                DtTo.EditValue = "30/06/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 6
                DtFrom.EditValue = "01/07/" & YearMonth
                DtTo.EditValue = "31/07/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 7
                DtFrom.EditValue = "01/08/" & YearMonth
                DtTo.EditValue = "31/08/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 8
                DtFrom.EditValue = "01/09/" & YearMonth
                DtTo.EditValue = "30/09/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 9
                DtFrom.EditValue = "01/10/" & YearMonth
                DtTo.EditValue = "31/10/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 10
                DtFrom.EditValue = "01/11/" & YearMonth
                DtTo.EditValue = "30/11/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            Case 11
                DtFrom.EditValue = "01/12/" & YearMonth
                DtTo.EditValue = "31/12/" & YearMonth
                DtFrom.Enabled = False
                DtTo.Enabled = False
            ' Reached for index -1 (no selection) or any index above 11. The pickers are
            ' re-enabled so the user can type a range, seeded with the current time.
            Case Else    ' Custom
                DtFrom.EditValue = DateTime.Now
                DtTo.EditValue = DateTime.Now
                DtFrom.Enabled = True
                DtTo.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Does the same month-to-range mapping as UpdateDateRangeMonthly, but reads
    ''' cboCustomerRevenuePeriod and writes DeRevenueFrom and DeRevenueTo. The two methods must be
    ''' kept in step when the month table changes.
    ''' </summary>
    Private Sub UpdateCustomerRevenueDateRangeMonthly()

        Dim YearMonth As String = Year(Date.Today)
        Dim leapYear As Boolean = False

        ' In a leap year, February (index 1) ends on the 29th, for example 01/02/2024 to
        ' 29/02/2024.
        If DateTime.IsLeapYear(YearMonth) Then
            leapYear = True
        End If

        Select Case cboCustomerRevenuePeriod.SelectedIndex

            Case 0
                DeRevenueFrom.EditValue = "01/01/" & YearMonth
                DeRevenueTo.EditValue = "31/01/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 1
                If Not leapYear Then
                    DeRevenueFrom.EditValue = "01/02/" & YearMonth
                    DeRevenueTo.EditValue = "28/02/" & YearMonth
                Else
                    DeRevenueFrom.EditValue = "01/02/" & YearMonth
                    DeRevenueTo.EditValue = "29/02/" & YearMonth
                End If
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 2
                DeRevenueFrom.EditValue = "01/03/" & YearMonth
                DeRevenueTo.EditValue = "31/03/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 3
                DeRevenueFrom.EditValue = "01/04/" & YearMonth
                DeRevenueTo.EditValue = "30/04/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 4
                DeRevenueFrom.EditValue = "01/05/" & YearMonth
                DeRevenueTo.EditValue = "31/05/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 5
                DeRevenueFrom.EditValue = "01/06/" & YearMonth
                DeRevenueTo.EditValue = "30/06/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 6
                DeRevenueFrom.EditValue = "01/07/" & YearMonth
                DeRevenueTo.EditValue = "31/07/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 7
                DeRevenueFrom.EditValue = "01/08/" & YearMonth
                DeRevenueTo.EditValue = "31/08/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 8
                DeRevenueFrom.EditValue = "01/09/" & YearMonth
                DeRevenueTo.EditValue = "30/09/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 9
                DeRevenueFrom.EditValue = "01/10/" & YearMonth
                DeRevenueTo.EditValue = "31/10/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 10
                DeRevenueFrom.EditValue = "01/11/" & YearMonth
                DeRevenueTo.EditValue = "30/11/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            Case 11
                DeRevenueFrom.EditValue = "01/12/" & YearMonth
                DeRevenueTo.EditValue = "31/12/" & YearMonth
                DeRevenueFrom.Enabled = False
                DeRevenueTo.Enabled = False
            ' Any index outside 0 to 11 unlocks both revenue pickers and seeds them with the
            ' current time.
            Case Else    ' Custom
                DeRevenueFrom.EditValue = DateTime.Now
                DeRevenueTo.EditValue = DateTime.Now
                DeRevenueFrom.Enabled = True
                DeRevenueTo.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Reloads the four monthly grids for the year in cmbYear. Each call runs one after another on
    ''' the UI thread, so the wait cursor shows while all four stored procedures run.
    ''' </summary>
    Private Sub BtnRefreshSummary_Click(sender As Object, e As EventArgs) Handles btnRefreshSummary.Click

        Cursor.Current = Cursors.WaitCursor

        'Booking Monthly Table Setup
        Dim BookingsMonthlyPara As New DataTable
        Dim SelectBookingsMonthly As DataTable
        ' Each row of this table is one stored procedure parameter: its name with the @ prefix,
        ' and its value boxed as Object.
        BookingsMonthlyPara.Columns.Add("Name", GetType(System.String))
        BookingsMonthlyPara.Columns.Add("Value", GetType(Object))
        ' CInt throws if cmbYear holds text that is not a number, so no query runs in that case.
        BookingsMonthlyPara.Rows.Add("@Year", CInt(cmbYear.Text))
        Dim dsBookingsMonthly As New clsDALRIVIOData
        ' SelectData receives the connection string, the procedure name and the parameter table.
        ' The DataTable it returns becomes the grid's data source directly.
        SelectBookingsMonthly = dsBookingsMonthly.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_Monthly_Bookings", BookingsMonthlyPara)
        gcBookingsMonthly.DataSource = SelectBookingsMonthly

        'Volume Monthly Table Setup
        Dim VolumesMonthlyPara As New DataTable
        Dim SelectVolumesMonthly As DataTable
        VolumesMonthlyPara.Columns.Add("Name", GetType(System.String))
        VolumesMonthlyPara.Columns.Add("Value", GetType(Object))
        VolumesMonthlyPara.Rows.Add("@Year", CInt(cmbYear.Text))
        Dim dsVolumesMonthly As New clsDALRIVIOData
        ' Volumes use the same single @Year parameter as bookings.
        SelectVolumesMonthly = dsVolumesMonthly.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_Monthly_Volumes", VolumesMonthlyPara)
        gcVolumesMonthly.DataSource = SelectVolumesMonthly

        'Revenue Monthly Table Setup
        Dim RevenueMonthlyPara As New DataTable
        Dim SelectRevenueMonthly As DataTable
        RevenueMonthlyPara.Columns.Add("Name", GetType(System.String))
        RevenueMonthlyPara.Columns.Add("Value", GetType(Object))
        RevenueMonthlyPara.Rows.Add("@Year", CInt(cmbYear.Text))
        Dim dsRevenueMonthly As New clsDALRIVIOData
        ' Revenue uses the same single @Year parameter.
        SelectRevenueMonthly = dsRevenueMonthly.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_Monthly_Revenue", RevenueMonthlyPara)
        GcRevenueMonthly.DataSource = SelectRevenueMonthly

        'Cost Monthly Table Setup
        Dim CostsMonthlyPara As New DataTable
        Dim SelectCostsMonthly As DataTable
        CostsMonthlyPara.Columns.Add("Name", GetType(System.String))
        CostsMonthlyPara.Columns.Add("Value", GetType(Object))
        CostsMonthlyPara.Rows.Add("@Year", CInt(cmbYear.Text))
        Dim dsCostsMonthly As New clsDALRIVIOData
        SelectCostsMonthly = dsBookingsMonthly.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_Monthly_Costs", CostsMonthlyPara)
        GcCostsMonthly.DataSource = SelectCostsMonthly

        ' Restores the normal cursor once all four grids are bound.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads revenue by customer and costs by supplier for the range in DtFromDate and DtToDate.
    ''' These pickers are separate from DtFrom and DtTo.
    ''' </summary>
    Private Sub BtnRefreshProfitAnalysis_Click(sender As Object, e As EventArgs) Handles BtnRefreshProfitAnalysis.Click

        'Total Revenue Table Setup

        Dim CustomerTotalRevenuePara As New DataTable
        Dim SelectCustomerTotalRevenue As DataTable

        CustomerTotalRevenuePara.Columns.Add("Name", GetType(System.String))
        CustomerTotalRevenuePara.Columns.Add("Value", GetType(Object))
        ' The time part is dropped so the start bound is midnight of the from date. For
        ' example 05/03/2024 14:22:10 becomes 05/03/2024 00:00:00.
        CustomerTotalRevenuePara.Rows.Add("@FromDate", DtFromDate.Value.Date)
        ' Extending the end date to 23:59:59 makes the last day count in full. For example, a To
        ' date of 05/03/2024 becomes 05/03/2024 23:59:59.
        CustomerTotalRevenuePara.Rows.Add("@ToDate", DtToDate.Value.Date.Add(New TimeSpan(23, 59, 59)))
        Dim dsCustomerTotalRevenue As New clsDALRIVIOData
        SelectCustomerTotalRevenue = dsCustomerTotalRevenue.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_TotalRevenue_ByCustomer", CustomerTotalRevenuePara)
        GcTotalRevenue.DataSource = SelectCustomerTotalRevenue

        'Supplier Total Cost Table Setup

        Dim SupplierTotalCostsPara As New DataTable
        Dim SelectSupplierTotalCosts As DataTable

        SupplierTotalCostsPara.Columns.Add("Name", GetType(System.String))
        SupplierTotalCostsPara.Columns.Add("Value", GetType(Object))
        ' Costs use the same from and to bounds as revenue, so both grids cover the same window.
        SupplierTotalCostsPara.Rows.Add("@FromDate", DtFromDate.Value.Date)
        SupplierTotalCostsPara.Rows.Add("@ToDate", DtToDate.Value.Date.Add(New TimeSpan(23, 59, 59)))
        Dim dsSupplierTotalCosts As New clsDALRIVIOData
        SelectSupplierTotalCosts = dsSupplierTotalCosts.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_TotalCosts_BySupplier", SupplierTotalCostsPara)
        GcTotalCosts.DataSource = SelectSupplierTotalCosts

    End Sub

    ''' <summary>
    ''' Builds a print preview of the revenue grid. A new PrintingSystem is created on each click,
    ''' so settings do not carry over between previews.
    ''' </summary>
    Private Sub BtnPrintRevenue_Click(sender As Object, e As EventArgs) Handles BtnPrintRevenue.Click

        Cursor.Current = Cursors.WaitCursor

        ' When the grid reports that printing is unavailable, the handler shows a message and
        ' stops before any link is built.
        If Not GcTotalRevenue.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        ' Opens the Preview window.
        Dim report As New PrintableComponentLink(New PrintingSystem())
        report.Component = GcTotalRevenue
        ' The page is A4 with fixed margins on all four sides.
        report.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        report.Margins.Top = 70
        report.Margins.Bottom = 50
        report.Margins.Left = 40
        report.Margins.Right = 40

        ' Only the exact setting value "LANDSCAPE" turns on landscape; any other value prints
        ' portrait.
        If My.Settings.DefaultPrintingOrientation = "LANDSCAPE" Then
            report.Landscape = True
        Else
            report.Landscape = False
        End If

        ' Both print buttons share these header and footer handlers, so the marginal areas look
        ' the same on each report.
        AddHandler report.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        AddHandler report.CreateMarginalFooterArea, AddressOf Link_CreateMarginalFooterArea

        ' Groups are printed in their on-screen expanded or collapsed state rather than all
        ' expanded. This must be set before ShowPreview builds the document.
        GridView1.OptionsPrint.ExpandAllGroups = False

        report.ShowPreview()

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Mirrors the revenue print handler for the costs grid, with the same paper size, margins,
    ''' orientation rule and header and footer handlers.
    ''' </summary>
    Private Sub BtnPrintCost_Click(sender As Object, e As EventArgs) Handles BtnPrintCost.Click

        Cursor.Current = Cursors.WaitCursor

        If Not GcTotalCosts.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        ' Opens the Preview window.
        Dim report As New PrintableComponentLink(New PrintingSystem())
        report.Component = GcTotalCosts
        report.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        report.Margins.Top = 70
        report.Margins.Bottom = 50
        report.Margins.Left = 40
        report.Margins.Right = 40

        If My.Settings.DefaultPrintingOrientation = "LANDSCAPE" Then
            report.Landscape = True
        Else
            report.Landscape = False
        End If

        AddHandler report.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        AddHandler report.CreateMarginalFooterArea, AddressOf Link_CreateMarginalFooterArea

        ' GridView2 is set here, just as GridView1 is in the revenue handler, so collapsed groups
        ' stay collapsed in the printout.
        GridView2.OptionsPrint.ExpandAllGroups = False

        report.ShowPreview()

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Selecting a period sends control down the same UpdateDateRange path that the load handler
    ''' uses.
    ''' </summary>
    Private Sub CboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged

        Call UpdateDateRange()

    End Sub
End Class
