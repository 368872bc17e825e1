' Builds a three-week delivery dashboard (last week, this week and next week), each laid out as
' seven day columns that start on the weekday set in My.Settings.FirstDayOfWeek. On load it fills
' the day names and dates, then passes each week's first and last dates to that week's refresh
' routine. The refresh button does not recompute dates; it reads them back from the date labels,
' so those labels hold shared state that the load handler must set first. Dates travel as
' culture-formatted strings and are turned back into Date values when passed to the refresh
' routines.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Utils
Imports System.Globalization
Imports System.Data.SqlClient
Imports DevExpress.XtraTab

Partial Public Class FDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the saved colour and company name, then fills the three week strips in the order
    ''' this, last, next, each followed by its refresh call.
    ''' </summary>
    Private Sub FDashboard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        TopPanel.BackColor = My.Settings.TopPanelColor
        TxtMyCompany.Text = My.Settings.MyCompanyName

        Dim WeekNumber As Integer
        Dim LwWeekNumber As Integer
        Dim NwWeekNumber As Integer

        Dim CultureForWeek As CultureInfo

        CultureForWeek = CultureInfo.CurrentCulture


        ' Week numbers use the first-four-day rule with a fixed Sunday start, independent of FDay,
        ' so the number shown may not match the strip's own start day. Next and last week are
        ' today plus or minus seven days, so they always land in the adjacent calendar weeks.
        WeekNumber = CultureForWeek.Calendar.GetWeekOfYear(Date.Today, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Sunday)
        LwWeekNumber = CultureForWeek.Calendar.GetWeekOfYear(DateAdd(DateInterval.Day, -7, Date.Today), CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Sunday)
        NwWeekNumber = CultureForWeek.Calendar.GetWeekOfYear(DateAdd(DateInterval.Day, 7, Date.Today), CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Sunday)

        ' FDay is passed as the FirstDayOfWeek argument, so WeekdayName(1, ...) names the strip's
        ' first column; with FDay = 2 (Monday), column 1 reads Monday and column 7 reads Sunday.
        Dim FDay As Integer = My.Settings.FirstDayOfWeek

        LblDay1.Text = WeekdayName(1, False, FDay)
        LblDay2.Text = WeekdayName(2, False, FDay)
        LblDay3.Text = WeekdayName(3, False, FDay)
        LblDay4.Text = WeekdayName(4, False, FDay)
        LblDay5.Text = WeekdayName(5, False, FDay)
        LblDay6.Text = WeekdayName(6, False, FDay)
        LblDay7.Text = WeekdayName(7, False, FDay)

        'This Week Stats

        Dim CurWeekNum As Integer

        ' Weekday returns today's position (1 to 7) counted from FDay; with a Monday start and
        ' today a Wednesday it returns 3.
        CurWeekNum = Weekday(Today, FDay)

        Dim TWStartDate As String = ""
        Dim TWDate2 As String = ""
        Dim TWDate3 As String = ""
        Dim TWDate4 As String = ""
        Dim TWDate5 As String = ""
        Dim TWDate6 As String = ""
        Dim TWEndDate As String = ""

        ' Each offset (n - CurWeekNum) moves today to column n; for Wednesday = 3, column 1 is
        ' today minus 2 (Monday) and column 7 is today plus 4 (Sunday). The Date result is stored
        ' as a string in the current culture's short date format.
        TWStartDate = DateAdd(DateInterval.Day, (1 - CurWeekNum), Today)
        TWDate2 = DateAdd(DateInterval.Day, (2 - CurWeekNum), Today)
        TWDate3 = DateAdd(DateInterval.Day, (3 - CurWeekNum), Today)
        TWDate4 = DateAdd(DateInterval.Day, (4 - CurWeekNum), Today)
        TWDate5 = DateAdd(DateInterval.Day, (5 - CurWeekNum), Today)
        TWDate6 = DateAdd(DateInterval.Day, (6 - CurWeekNum), Today)
        TWEndDate = DateAdd(DateInterval.Day, (7 - CurWeekNum), Today)


        LblDate1.Text = TWStartDate
        LblDate2.Text = TWDate2
        LblDate3.Text = TWDate3
        LblDate4.Text = TWDate4
        LblDate5.Text = TWDate5
        LblDate6.Text = TWDate6
        LblDate7.Text = TWEndDate

        ' The group caption shows the same start and end strings that are passed to the refresh
        ' call, so the header and the queried range always match.
        GbThisWeeksActivity.Text = "Activity This Week (" & TWStartDate & " - " & TWEndDate & ")"
        LblThisWeekNo.Text = "Week No: " & WeekNumber

        ' The string arguments are converted back to Date using the current culture, so the round
        ' trip depends on the culture staying the same between formatting and parsing.
        RefreshThisWeeksStatistics(TWStartDate, TWEndDate)


        'Last Week stats
        LblLwDay1.Text = WeekdayName(1, False, FDay)
        LblLwDay2.Text = WeekdayName(2, False, FDay)
        LblLwDay3.Text = WeekdayName(3, False, FDay)
        LblLwDay4.Text = WeekdayName(4, False, FDay)
        LbLLwDay5.Text = WeekdayName(5, False, FDay)
        LblLwDay6.Text = WeekdayName(6, False, FDay)
        LblLwDay7.Text = WeekdayName(7, False, FDay)

        Dim LwDate1 As String = ""
        Dim LwDate2 As String = ""
        Dim LwDate3 As String = ""
        Dim LwDate4 As String = ""
        Dim LwDate5 As String = ""
        Dim LwDate6 As String = ""
        Dim LwDate7 As String = ""

        ' Last week reuses CurWeekNum from seven days before today, which has the same weekday
        ' position, so each of its columns lines up under the same weekday as this week's.
        Dim TdlessSeven As Date = DateAdd(DateInterval.Day, -7, Today)

        LwDate1 = DateAdd(DateInterval.Day, (1 - CurWeekNum), TdlessSeven)
        LwDate2 = DateAdd(DateInterval.Day, (2 - CurWeekNum), TdlessSeven)
        LwDate3 = DateAdd(DateInterval.Day, (3 - CurWeekNum), TdlessSeven)
        LwDate4 = DateAdd(DateInterval.Day, (4 - CurWeekNum), TdlessSeven)
        LwDate5 = DateAdd(DateInterval.Day, (5 - CurWeekNum), TdlessSeven)
        LwDate6 = DateAdd(DateInterval.Day, (6 - CurWeekNum), TdlessSeven)
        LwDate7 = DateAdd(DateInterval.Day, (7 - CurWeekNum), TdlessSeven)

        LBlLwDate1.Text = LwDate1
        LBlLwDate2.Text = LwDate2
        LBlLwDate3.Text = LwDate3
        LBlLwDate4.Text = LwDate4
        LBlLwDate5.Text = LwDate5
        LBlLwDate6.Text = LwDate6
        LBlLwDate7.Text = LwDate7


        GbLastWeeksActivity.Text = "Activity Last Week (" & LwDate1 & " - " & LwDate7 & ")"
        LblLastWeekNo.Text = "Week No: " & LwWeekNumber

        RefreshLastWeeksStatistics(LwDate1, LwDate7)

        'Next Week Stats

        LblNwDay1.Text = WeekdayName(1, False, FDay)
        LblNwDay2.Text = WeekdayName(2, False, FDay)
        LblNwDay3.Text = WeekdayName(3, False, FDay)
        LblNwDay4.Text = WeekdayName(4, False, FDay)
        LblNwDay5.Text = WeekdayName(5, False, FDay)
        LblNwDay6.Text = WeekdayName(6, False, FDay)
        LblNwDay7.Text = WeekdayName(7, False, FDay)

        Dim NwDate1 As String = ""
        Dim NwDate2 As String = ""
        Dim NwDate3 As String = ""
        Dim NwDate4 As String = ""
        Dim NwDate5 As String = ""
        Dim NwDate6 As String = ""
        Dim NwDate7 As String = ""

        ' Next week applies the same offsets to today plus seven days.
        Dim TdPlusSeven As Date = DateAdd(DateInterval.Day, 7, Today)

        NwDate1 = DateAdd(DateInterval.Day, (1 - CurWeekNum), TdPlusSeven)
        NwDate2 = DateAdd(DateInterval.Day, (2 - CurWeekNum), TdPlusSeven)
        NwDate3 = DateAdd(DateInterval.Day, (3 - CurWeekNum), TdPlusSeven)
        NwDate4 = DateAdd(DateInterval.Day, (4 - CurWeekNum), TdPlusSeven)
        NwDate5 = DateAdd(DateInterval.Day, (5 - CurWeekNum), TdPlusSeven)
        NwDate6 = DateAdd(DateInterval.Day, (6 - CurWeekNum), TdPlusSeven)
        NwDate7 = DateAdd(DateInterval.Day, (7 - CurWeekNum), TdPlusSeven)

        LblNwDate1.Text = NwDate1
        LblNwDate2.Text = NwDate2
        LblNwDate3.Text = NwDate3
        LblNwDate4.Text = NwDate4
        LblNwDate5.Text = NwDate5
        LblNwDate6.Text = NwDate6
        LblNwDate7.Text = NwDate7


        GbNextWeeksActivity.Text = "Activity Next Week (" & NwDate1 & " - " & NwDate7 & ")"
        LblNextWeekNo.Text = "Week No: " & NwWeekNumber

        ' Only the first and seventh dates of next week are passed on; the other columns are for
        ' display only.
        RefreshNextWeeksStatistics(NwDate1, NwDate7)

    End Sub

    ''' <summary>
    ''' Reruns all three refreshes over the ranges already shown, parsing the date label texts back
    ''' into Date values, so the weeks shown stay fixed until the form is loaded again.
    ''' </summary>
    Private Sub BtnRefreshStats_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshStats.Click

        ' The wait cursor covers the three refreshes and is reset only after they all return.
        Cursor.Current = Cursors.WaitCursor

        RefreshThisWeeksStatistics(LblDate1.Text, LblDate7.Text)
        RefreshLastWeeksStatistics(LBlLwDate1.Text, LBlLwDate7.Text)
        RefreshNextWeeksStatistics(LblNwDate1.Text, LblNwDate7.Text)

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Calls the four selection routines for this week's range, then marks each day whose two count
    ''' labels show the same text.
    ''' </summary>
    Private Sub RefreshThisWeeksStatistics(FromDate As Date, ToDate As Date)

        SelectDailyDeliveries(FromDate, ToDate)
        SelectDailyDeliveriesUnAssigned(FromDate, ToDate)
        SelectDailyDeliveriesUnDelivered(FromDate, ToDate)
        SelectDailyDeliveriesDelivered(FromDate, ToDate)

        ' Every marker is hidden first, so a day that matched on an earlier refresh does not stay
        ' marked after its counts diverge.
        PeDay1.Visible = False
        PeDay2.Visible = False
        PeDay3.Visible = False
        PeDay4.Visible = False
        PeDay5.Visible = False
        PeDay6.Visible = False
        PeDay7.Visible = False


        ' The test compares label text, not numbers, so "0" against "0" also marks a day with no
        ' deliveries, and "5" against "05" would not match.
        If LblDeliveries1.Text = LbLDelivered1.Text Then PeDay1.Visible = True
        If LblDeliveries2.Text = LblDelivered2.Text Then PeDay2.Visible = True
        If LblDeliveries3.Text = LblDelivered3.Text Then PeDay3.Visible = True
        If LblDeliveries4.Text = LblDelivered4.Text Then PeDay4.Visible = True
        If LblDeliveries5.Text = LblDelivered5.Text Then PeDay5.Visible = True
        If LblDeliveries6.Text = LblDelivered6.Text Then PeDay6.Visible = True
        If LblDeliveries7.Text = LblDelivered7.Text Then PeDay7.Visible = True

    End Sub

    ''' <summary>
    ''' Runs the same flow for last week: four selection calls over the range, then the per-day
    ''' marker test on the Lw labels.
    ''' </summary>
    Private Sub RefreshLastWeeksStatistics(FromDate As Date, ToDate As Date)

        SelectLastWeeksDailyDeliveries(FromDate, ToDate)
        SelectLastWeeksDailyDeliveriesUnAssigned(FromDate, ToDate)
        SelectLastWeeksDailyDeliveriesDelivered(FromDate, ToDate)
        SelectLastWeeksDailyDeliveriesUnDelivered(FromDate, ToDate)

        ' Markers are reset before the comparisons for the same reason as in this week's refresh.
        PeLwDay1.Visible = False
        PeLwDay2.Visible = False
        PeLwDay3.Visible = False
        PeLwDay4.Visible = False
        PeLwDay5.Visible = False
        PeLwDay6.Visible = False
        PeLwDay7.Visible = False

        ' A last-week day is marked when its deliveries text equals its delivered text, for
        ' example "3" and "3".
        If LblLwDeliveries1.Text = LblLwDelivered1.Text Then PeLwDay1.Visible = True
        If LblLwDeliveries2.Text = LblLwDelivered2.Text Then PeLwDay2.Visible = True
        If LblLwDeliveries3.Text = LblLwDelivered3.Text Then PeLwDay3.Visible = True
        If LblLwDeliveries4.Text = LblLwDelivered4.Text Then PeLwDay4.Visible = True
        If LblLwDeliveries5.Text = LblLwDelivered5.Text Then PeLwDay5.Visible = True
        If LblLwDeliveries6.Text = LblLwDelivered6.Text Then PeLwDay6.Visible = True
        If LblLwDeliveries7.Text = LblLwDelivered7.Text Then PeLwDay7.Visible = True

    End Sub


End Class
