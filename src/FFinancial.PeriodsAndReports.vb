' Supplies the date ranges, queries, grouped grids and print previews behind a form's customer
' revenue and vehicle revenue reports. Each refresh builds a Name/Value parameter table, passes it
' with a stored procedure name to clsDALRIVIOData.SelectData, binds the returned table to a grid
' and groups it by one column. The customer and vehicle lookups are filled with an "ALL" row at
' the top, and the refresh code checks for that text to decide whether to send a key parameter.
' Both print buttons build a preview of their grid and attach the same page header and footer
' handlers.
Option Explicit On

Imports System.Drawing
Imports DevExpress.XtraPrinting

Partial Public Class FFinancial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps each cboPeriod index to a From/To pair and sets whether the pickers can be edited.
    ''' Because SelectedIndex is one value, at most one block applies, and an index outside 0 to 10
    ''' (such as -1) leaves both pickers untouched. With Sunday as the first day, Weekday returns 1
    ''' to 7, so 1 - Weekday is the day offset back to this week's Sunday (0 to -6).
    ''' </summary>
    Private Sub UpdateDateRange()

        If cboPeriod.SelectedIndex = 0 Then '("Today")
            DtFromDate.Value = Today()
            DtToDate.Value = Today()

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        Dim intDay_Of_Week As Integer

        If cboPeriod.SelectedIndex = 1 Then '("Next 2 Months")
            ' The From date is today and the To date is this week's Sunday plus 62 days. On a
            ' Wednesday the offset is -3, so To is today plus 59 days.
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = Today()
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 62, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 2 Then '("This Week")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            ' Sunday to Saturday of the current week. On Wednesday the 17th the offset is -3,
            ' giving the 14th to the 20th.
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week, Today())
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 6, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 3 Then '("Last Week")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            ' The week before the current one. On Wednesday the 17th this gives 17-10 = the 7th to
            ' 17-4 = the 13th.
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week - 7, Today())
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week - 1, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 4 Then '("Next Week")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            ' The week after the current one. On Wednesday the 17th this gives the 21st to the
            ' 27th.
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 7, Today())
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 13, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        Dim intMonth As Integer
        Dim intDays_Of_Month As Integer

        If cboPeriod.SelectedIndex = 5 Then '("This Month")
            intMonth = DateAndTime.Month(Today)
            ' DaysInMonth supplies the last day, so February gets 28 or 29 according to the year.
            intDays_Of_Month = Date.DaysInMonth(Year(Today), Month(Today))
            ' The dates are built from their parts, so they do not depend on the culture's date format.
            DtFromDate.Value = New Date(Year(Today), intMonth, 1)
            DtToDate.Value = New Date(Year(Today), intMonth, intDays_Of_Month)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 6 Then '("Last Month")
            intMonth = DateAndTime.Month(Today)
            Dim intYear As Integer
            intYear = Year(Today)
            ' January has no previous month in the same year, so the month is set to 13 (so that
            ' intMonth - 1 gives 12) and the year is stepped back. The result is 1 to 31 December
            ' of the previous year.
            If intMonth = 1 Then
                intMonth = 13
                intYear = Year(Today) - 1
            End If
            ' The day count uses the current year, not intYear. It only differs from intYear in
            ' the January case, where the month is December, which has 31 days in any year.
            intDays_Of_Month = Date.DaysInMonth(Year(Today), intMonth - 1)
            DtFromDate.Value = New Date(intYear, intMonth - 1, 1)
            DtToDate.Value = New Date(intYear, intMonth - 1, intDays_Of_Month)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 7 Then '("Last Week & This Week")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            ' From the previous week's Sunday to this week's Saturday. On Wednesday the 17th this
            ' gives the 7th to the 20th.
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week - 7, Today())
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 6, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 8 Then '("This Week & Next Week")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week, Today())
            ' From this week's Sunday to next week's Saturday. On Wednesday the 17th this gives
            ' the 14th to the 27th.
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 13, Today())

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        Else

        End If

        If cboPeriod.SelectedIndex = 9 Then '("Custom")
            ' The pickers start at the current week, but they are enabled so the user can type any
            ' range.
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week, Today())
            DtToDate.Value = DateAdd(DateInterval.Day, intDay_Of_Week + 6, Today())

            DtFromDate.Enabled = True
            DtToDate.Enabled = True
        Else

        End If

        If cboPeriod.SelectedIndex = 10 Then '("DALRIVIO Life To Date")
            intDay_Of_Week = 1 - DateAndTime.Weekday(Today, FirstDayOfWeek.Sunday)
            ' CDate parses the string by the current culture. The day and month parts are equal,
            ' so day-first and month-first cultures read the string the same way. The To date is
            ' one month after today.
            DtFromDate.Value = CDate("01/01/2007")
            DtToDate.Value = DateAdd(DateInterval.Month, 1, Today())

            DtFromDate.Enabled = True
            DtToDate.Enabled = True
        Else

        End If

    End Sub


    Private Sub BtnRefreshTotalRevenue_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefreshTotalRevenue.Click

        ' The text is reset to "Expand All" so that the toggle in BtnExpandAllRevenue_Click starts
        ' from its expand branch after new data is loaded.
        BtnExpandAllRevenue.Text = "Expand All"

        ' The EditValue objects are compared late-bound. If From is after To, a message is shown
        ' and nothing is queried.
        If DeRevenueFrom.EditValue > DeRevenueTo.EditValue Then
            MessageBox.Show("From Date cannot be greater than To Date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        SelectInvoicedRevenue()

    End Sub


    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click


        Cursor.Current = Cursors.WaitCursor

        If Not GcInvoicedRevenue.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        ' A new PrintingSystem is created on each click, and the link renders the customer revenue
        ' grid.
        Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
        printableComponentLink1.Component = Me.GcInvoicedRevenue

        printableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        printableComponentLink1.Margins.Top = 70
        printableComponentLink1.Margins.Bottom = 50
        printableComponentLink1.Margins.Left = 40
        printableComponentLink1.Margins.Right = 40

        ' Any setting value other than "LANDSCAPE" gives portrait.
        Select Case My.Settings.DefaultPrintingOrientation
            Case "LANDSCAPE"
                printableComponentLink1.Landscape = True
            Case Else
                printableComponentLink1.Landscape = False
        End Select

        ' The header and footer handlers are shared with the vehicle print preview.
        AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Me.Link_CreateMarginalHeaderArea
        AddHandler printableComponentLink1.CreateMarginalFooterArea, AddressOf Me.Link_CreateMarginalFooterArea

        ' With this off, groups print in the expanded or collapsed state the user left them in on
        ' screen.
        GridView7.OptionsPrint.ExpandAllGroups = False

        printableComponentLink1.ShowPreview()

        Cursor.Current = Cursors.Default


    End Sub


    Private Sub SelectCustomerList()

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))
        sParam.Rows.Add("@IsCustomer", 1)

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", sParam)

        Dim row As DataRow
        row = results.NewRow()
        row("DirectoryKey") = 0
        row("Name") = "ALL"
        results.Rows.InsertAt(row, 0)

        If results.Rows.Count <> 0 Then
            LookUpCustomer.Properties.DataSource = results
            LookUpCustomer.Properties.DisplayMember = "Name"
            LookUpCustomer.Properties.ValueMember = "Name"
        End If
        LookUpCustomer.EditValue = "ALL"

    End Sub



    ''' <summary>
    ''' Runs the customer revenue procedure for the chosen customer and date range, then binds the
    ''' result to GcInvoicedRevenue grouped by Name.
    ''' </summary>
    Private Sub SelectInvoicedRevenue()

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))

        ' When "ALL" is selected, the @CustomerKey parameter is left out of the table entirely.
        ' Otherwise the DirectoryKey of the selected row is sent.
        If LookUpCustomer.EditValue <> "ALL" Then
            sParam.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
        End If
        ' The time of day is dropped, so the range runs from the start of the From day to the
        ' last second of the To day.
        sParam.Rows.Add("@FromDate", CDate(DeRevenueFrom.EditValue).Date)
        sParam.Rows.Add("@ToDate", CDate(DeRevenueTo.EditValue).Date.Add(New TimeSpan(23, 59, 59)))

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_CustomerRevenue", sParam)

        ' On an empty result the grid keeps whatever data source it already had, and only a
        ' message is shown.
        If results.Rows.Count <> 0 Then
            GcInvoicedRevenue.DataSource = results
            ' Grouping by Name produces the group rows that GridView7_CustomDrawGroupRow relabels
            ' with their revenue totals.
            GridView7.Columns("Name").GroupIndex = 1
        Else
            MessageBox.Show("No records found for your search criteria!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub BtnExpandAllRevenue_Click(sender As Object, e As EventArgs) Handles BtnExpandAllRevenue.Click

        ' The button's text is the toggle state, so the text must stay exactly "Expand All" or
        ' "Collapse All" for the toggle to work.
        If BtnExpandAllRevenue.Text = "Expand All" Then
            GridView7.ExpandAllGroups()
            BtnExpandAllRevenue.Text = "Collapse All"
        Else
            GridView7.CollapseAllGroups()
            BtnExpandAllRevenue.Text = "Expand All"
        End If

    End Sub

    ''' <summary>
    ''' Replaces the text of Customer group rows with the customer name padded to 42 characters,
    ''' then "Revenue:" and the first group summary left-padded to 10, so totals line up in a
    ''' column. For example, a 12-character name gets 30 trailing spaces. A name longer than 42
    ''' characters is not cut, which pushes its total further right. The handler relies on
    ''' GroupSummary(0) existing.
    ''' </summary>
    Private Sub GridView7_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView7.CustomDrawGroupRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        If info.Column.Caption = "Customer" Then
            info.GroupText = info.GroupValueText.PadRight(42, " "c) & "Revenue: " & View.GetGroupSummaryValue(e.RowHandle, CType(GridView7.GroupSummary(0), DevExpress.XtraGrid.GridGroupSummaryItem)).ToString().PadLeft(10)
        End If
    End Sub


    Private Sub BtnRefreshVehicleAnalysis_Click(sender As Object, e As EventArgs) Handles BtnRefreshVehicleAnalysis.Click

        BtnExpandAll.Text = "Expand All"

        ' The grid is cleared first, so an empty result leaves it blank rather than showing the
        ' previous run's data.
        gcVehicleRevenue.DataSource = Nothing

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))

        ' Sends @VehicleKey only when a specific vehicle is chosen. "ALL" leaves the parameter
        ' out.
        If LookUpVehicles.EditValue <> "ALL" Then
            sParam.Rows.Add("@VehicleKey", LookUpVehicles.GetColumnValue("VehicleKey"))
        End If
        sParam.Rows.Add("@FromDate", CDate(DtFrom.EditValue).Date)
        sParam.Rows.Add("@ToDate", CDate(DtTo.EditValue).Date.Add(New TimeSpan(23, 59, 59)))

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Reports_VehicleRevenue_V2", sParam)

        If results.Rows.Count <> 0 Then
            gcVehicleRevenue.DataSource = results
            ' Grouping by VehicleReg produces the group rows that GridView8_CustomDrawGroupRow
            ' relabels.
            GridView8.Columns("VehicleReg").GroupIndex = 1
        Else
            MessageBox.Show("No Loads Found For Your search Criteria!")
        End If

    End Sub


    ''' <summary>
    ''' Follows the same steps as BtnPrint_Click, but for gcVehicleRevenue and GridView8.
    ''' </summary>
    Private Sub BtnPrintVehicleAnalysis_Click(sender As Object, e As EventArgs) Handles BtnPrintVehicleAnalysis.Click

        Cursor.Current = Cursors.WaitCursor

        If Not gcVehicleRevenue.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
        printableComponentLink1.Component = Me.gcVehicleRevenue

        printableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        printableComponentLink1.Margins.Top = 70
        printableComponentLink1.Margins.Bottom = 50
        printableComponentLink1.Margins.Left = 40
        printableComponentLink1.Margins.Right = 40

        Select Case My.Settings.DefaultPrintingOrientation
            Case "LANDSCAPE"
                printableComponentLink1.Landscape = True
            Case Else
                printableComponentLink1.Landscape = False
        End Select

        AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Me.Link_CreateMarginalHeaderArea
        AddHandler printableComponentLink1.CreateMarginalFooterArea, AddressOf Me.Link_CreateMarginalFooterArea

        GridView8.OptionsPrint.ExpandAllGroups = False

        printableComponentLink1.ShowPreview()

        Cursor.Current = Cursors.Default

    End Sub


    Private Sub BtnExpandAll_Click(sender As Object, e As EventArgs) Handles BtnExpandAll.Click

        If BtnExpandAll.Text = "Expand All" Then
            GridView8.ExpandAllGroups()
            BtnExpandAll.Text = "Collapse All"
        Else
            GridView8.CollapseAllGroups()
            BtnExpandAll.Text = "Expand All"
        End If

    End Sub


    Private Sub GridView8_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView8.CustomDrawGroupRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        ' Follows the same layout as the customer group rows, with the registration padded to 59
        ' characters before the revenue label.
        If info.Column.Caption = "Vehicle Reg" Then
            info.GroupText = info.GroupValueText.PadRight(59, " "c) & "Revenue: " & View.GetGroupSummaryValue(e.RowHandle, CType(GridView8.GroupSummary(0), DevExpress.XtraGrid.GridGroupSummaryItem)).ToString().PadLeft(10)
        End If
    End Sub


    Private Sub BtnRefreshTrips_Click(sender As Object, e As EventArgs) Handles BtnRefreshTrips.Click
    End Sub

    Private Sub SelectDefaultDriver()

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))


        ' If "ALL" is selected, the key read here is the 0 placed in the inserted row by
        ' SelectVehicleList.
        sParam.Rows.Add("@VehicleKey", LookUpVehicles.GetColumnValue("VehicleKey"))

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_DefaultDriver", sParam)

    End Sub


    Private Sub SelectVehicleList()

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))
        sParam.Rows.Add("@Virtual", 0)

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List", sParam)

        Dim row As DataRow
        row = results.NewRow()
        row("VehicleKey") = 0
        row("VehicleReg") = "ALL"
        results.Rows.InsertAt(row, 0)

        If results.Rows.Count <> 0 Then
            LookUpVehicles.Properties.DataSource = results
            LookUpVehicles.Properties.DisplayMember = "VehicleReg"
            LookUpVehicles.Properties.ValueMember = "VehicleReg"
        End If
        LookUpVehicles.EditValue = "ALL"

    End Sub


    ''' <summary>
    ''' The vehicle and customer period combos hand off to their own monthly date range methods
    ''' rather than UpdateDateRange.
    ''' </summary>
    Private Sub CboVehiclePeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboVehiclePeriod.SelectedIndexChanged
        UpdateDateRangeMonthly()
    End Sub

    Private Sub cboCustomerRevenuePeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomerRevenuePeriod.SelectedIndexChanged
        UpdateCustomerRevenueDateRangeMonthly()
    End Sub


    Private Sub LookUpVehicles_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpVehicles.EditValueChanged

    End Sub

    Private Sub BtnRefreshInvoice_Click(sender As Object, e As EventArgs) Handles BtnRefreshInvoice.Click

    End Sub


    ''' <summary>
    ''' Runs the same vehicle list query as SelectVehicleList, but adds no "ALL" row and leaves
    ''' EditValue unchanged. After this call, "ALL" is not a row in the lookup's data source.
    ''' </summary>
    Private Sub SelectRevenueList()

        Dim sParam As New DataTable
        sParam.Columns.Add("Name", GetType(String))
        sParam.Columns.Add("Value", GetType(Object))
        sParam.Rows.Add("@Virtual", 0)

        Dim oData As New clsDALRIVIOData
        Dim results As DataTable = oData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicles_List", sParam)

        If results.Rows.Count <> 0 Then
            LookUpVehicles.Properties.DataSource = results
            LookUpVehicles.Properties.DisplayMember = "VehicleReg"
            LookUpVehicles.Properties.ValueMember = "VehicleReg"
        End If

    End Sub


    ''' <summary>
    ''' Draws the company name from settings in upper case, in 16 pt Arial. PageInfo.None makes the
    ''' brick print the given text as-is. The zero-width rectangle and AutoWidth let the brick size
    ''' itself to the text, and it is centered in the header.
    ''' </summary>
    Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim AppName As String = UCase(My.Settings.MyCompanyName)

        e.Graph.Font = New Font("Arial", 16)
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, AppName, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.LineAlignment = BrickAlignment.Center
        pageInfoBrick.Alignment = BrickAlignment.Center
        pageInfoBrick.AutoWidth = True

    End Sub

    ''' <summary>
    ''' Puts the "page x of y" number at the near (left) edge and the current date and time at the
    ''' far (right) edge, both in 12 pt Arial. Both bricks use the same zero-width rectangle and
    ''' differ only in alignment. The empty format strings leave both values in their default
    ''' formats.
    ''' </summary>
    Sub Link_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.Font = New Font("Arial", 12)
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick2 As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick2.Alignment = BrickAlignment.Near
        Dim pageInfoBrick3 As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick3.Alignment = BrickAlignment.Far

    End Sub

End Class
