' Fills the dashboard's seven-day count labels for deliveries, unassigned, delivered and
' undelivered work, with one label set for last week and one for the current range. Each Select
' method follows the same path: it passes the date range as named parameters to
' clsDALRIVIOData.SelectData, resets its seven labels to "0", then copies each returned row's
' Count into the label for that row's day offset from FromDate. RefreshNextWeeksStatistics runs
' four next-week loaders and then uses their label texts to decide which per-day pictures to show.
' Each loader catches its own errors, so a failure leaves the other label sets untouched.
Imports System.Web
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports System.Net.Mail
Imports DevExpress.XtraBars
Imports Rebex.Net
Imports Azure.Storage
Imports Azure.Storage.Files
Imports Azure.Storage.Files.Shares

Partial Public Class FDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the next-week labels and then shows one picture per day whose deliveries and
    ''' delivered texts match, so the four loader calls must run before the comparisons below.
    ''' </summary>
    Private Sub RefreshNextWeeksStatistics(ByVal FromDate As Date, ByVal ToDate As Date)

        SelectNextWeeksDailyDeliveries(FromDate, ToDate)
        SelectNextWeeksDailyDeliveriesUnAssigned(FromDate, ToDate)
        SelectNextWeeksDailyDeliveriesDelivered(FromDate, ToDate)
        SelectNextWeeksDailyDeliveriesUnDelivered(FromDate, ToDate)

        ' Hiding all seven pictures first means a day that no longer matches after a refresh stops
        ' showing its picture.
        PeNwDay1.Visible = False
        PeNwDay2.Visible = False
        PeNwDay3.Visible = False
        PeNwDay4.Visible = False
        PeNwDay5.Visible = False
        PeNwDay6.Visible = False
        PeNwDay7.Visible = False

        ' This compares label text, not numbers. For example, "12" against "12" shows the picture,
        ' and so does "0" against "0", so a day with no deliveries at all is marked the same way
        ' as a fully delivered day.
        If LblNwDeliveries1.Text = LbLNwDelivered1.Text Then PeNwDay1.Visible = True
        If LblNwDeliveries2.Text = LbLNwDelivered2.Text Then PeNwDay2.Visible = True
        If LblNwDeliveries3.Text = LbLNwDelivered3.Text Then PeNwDay3.Visible = True
        If LblNwDeliveries4.Text = LbLNwDelivered4.Text Then PeNwDay4.Visible = True
        If LblNwDeliveries5.Text = LbLNwDelivered5.Text Then PeNwDay5.Visible = True
        If LblNwDeliveries6.Text = LbLNwDelivered6.Text Then PeNwDay6.Visible = True
        If LblNwDeliveries7.Text = LbLNwDelivered7.Text Then PeNwDay7.Visible = True

    End Sub

    ''' <summary>
    ''' Loads last week's daily delivery totals into the LblLwDeliveries labels, using the same
    ''' stored procedure as SelectDailyDeliveries but a different label set.
    ''' </summary>
    Private Sub SelectLastWeeksDailyDeliveries(ByVal FromDate As Date, ByVal ToDate As Date)
        Try

            ' Each row pairs a parameter name with its value. ToDate bounds only the query; the
            ' slotting below is driven by FromDate alone.
            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            ' The query runs before any label is reset, so if it throws, the labels keep the
            ' values from the previous load.
            Dim objData = New clsDALRIVIOData()
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Daily", LayoutTable)

            ' Zeroing first makes a day with no returned row read "0" instead of keeping a count
            ' from an earlier range.
            LblLwDeliveries1.Text = "0"
            LblLwDeliveries2.Text = "0"
            LblLwDeliveries3.Text = "0"
            LblLwDeliveries4.Text = "0"
            LblLwDeliveries5.Text = "0"
            LblLwDeliveries6.Text = "0"
            LblLwDeliveries7.Text = "0"

            ' Label n receives the row whose DeliverDate equals FromDate plus n-1 days. With
            ' FromDate on the 3rd, a row dated the 5th goes to label 3, and rows outside the seven
            ' days are ignored. The match is exact equality, so the dates must also agree on time
            ' of day.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                ' If two rows carry the same date, the later row overwrites the earlier one. Count
                ' is converted implicitly to the label's text.
                If tdr("DeliverDate") = FromDate Then LblLwDeliveries1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblLwDeliveries2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblLwDeliveries3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblLwDeliveries4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblLwDeliveries5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblLwDeliveries6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblLwDeliveries7.Text = tdr("Count")
            Next

        Catch ex As Exception
            ' Any failure, from the query or from converting a row's values, is shown to the user
            ' and not rethrown, so the caller carries on with the next loader.
            MessageBox.Show("Could not load last week's delivery counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads last week's unassigned counts per day into the LblLwUnAssigned labels, with the same
    ''' parameter, reset and slotting steps as the other loaders.
    ''' </summary>
    Private Sub SelectLastWeeksDailyDeliveriesUnAssigned(ByVal FromDate As Date, ByVal ToDate As Date)
        Try

            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            Dim objData = New clsDALRIVIOData()
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnAssigned", LayoutTable)

            ' Resetting here keeps days with no unassigned rows at zero after a range change.
            LblLwUnAssigned1.Text = "0"
            LblLwUnAssigned2.Text = "0"
            LblLwUnAssigned3.Text = "0"
            LblLwUnAssigned4.Text = "0"
            LblLwUnAssigned5.Text = "0"
            LblLwUnAssigned6.Text = "0"
            LblLwUnAssigned7.Text = "0"

            ' Slots are keyed on offsets 0 to 6 from FromDate, so a FromDate of the 10th fills
            ' label 7 from a row dated the 16th.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                If tdr("DeliverDate") = FromDate Then LblLwUnAssigned1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblLwUnAssigned2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblLwUnAssigned3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblLwUnAssigned4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblLwUnAssigned5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblLwUnAssigned6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblLwUnAssigned7.Text = tdr("Count")
            Next

        Catch ex As Exception
            MessageBox.Show("Could not load last week's unassigned counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the LblLwDelivered labels with last week's per-day delivered counts.
    ''' </summary>
    Private Sub SelectLastWeeksDailyDeliveriesDelivered(ByVal FromDate As Date, ByVal ToDate As Date)
        Try

            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            Dim objData = New clsDALRIVIOData()
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Delivered", LayoutTable)

            ' The reset runs only after the query returns, so a failed query leaves the earlier
            ' delivered figures on screen.
            LblLwDelivered1.Text = "0"
            LblLwDelivered2.Text = "0"
            LblLwDelivered3.Text = "0"
            LblLwDelivered4.Text = "0"
            LblLwDelivered5.Text = "0"
            LblLwDelivered6.Text = "0"
            LblLwDelivered7.Text = "0"

            ' Days are matched by exact Date equality against FromDate plus 0 to 6 days, and
            ' anything beyond the seventh day is dropped.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                If tdr("DeliverDate") = FromDate Then LblLwDelivered1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblLwDelivered2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblLwDelivered3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblLwDelivered4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblLwDelivered5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblLwDelivered6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblLwDelivered7.Text = tdr("Count")
            Next

        Catch ex As Exception
            MessageBox.Show("Could not load last week's delivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the LblLwUnDelivered labels with last week's per-day undelivered counts.
    ''' </summary>
    Private Sub SelectLastWeeksDailyDeliveriesUnDelivered(ByVal FromDate As Date, ByVal ToDate As Date)
        Try

            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            Dim objData = New clsDALRIVIOData()
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnDelivered", LayoutTable)

            ' Zeroing all seven first means only days that appear in the result get a non-zero
            ' value.
            LblLwUnDelivered1.Text = "0"
            LblLwUnDelivered2.Text = "0"
            LblLwUnDelivered3.Text = "0"
            LblLwUnDelivered4.Text = "0"
            LblLwUnDelivered5.Text = "0"
            LblLwUnDelivered6.Text = "0"
            LblLwUnDelivered7.Text = "0"

            ' A row dated FromDate plus 4 days lands in label 5. Where several rows share a date,
            ' the last one read wins.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                If tdr("DeliverDate") = FromDate Then LblLwUnDelivered1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblLwUnDelivered2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblLwUnDelivered3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblLwUnDelivered4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblLwUnDelivered5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblLwUnDelivered6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblLwUnDelivered7.Text = tdr("Count")
            Next

        Catch ex As Exception
            ' The error is only reported, so the remaining labels keep whatever state they reached
            ' before the exception.
            MessageBox.Show("Could not load last week's undelivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the LblDeliveries labels for the given range from the same daily procedure used for
    ''' last week. The caller decides which week by choosing FromDate.
    ''' </summary>
    Private Sub SelectDailyDeliveries(ByVal FromDate As Date, ByVal ToDate As Date)

        Try

            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            ' The connection string comes from application settings, so every loader queries the
            ' same configured database.
            Dim objData = New clsDALRIVIOData()
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Daily", LayoutTable)


            ' These are the current-range labels. Resetting them does not affect the LblLw set
            ' filled for last week.
            LblDeliveries1.Text = "0"
            LblDeliveries2.Text = "0"
            LblDeliveries3.Text = "0"
            LblDeliveries4.Text = "0"
            LblDeliveries5.Text = "0"
            LblDeliveries6.Text = "0"
            LblDeliveries7.Text = "0"

            ' Label 1 is FromDate itself and label 7 is six days later. A FromDate carrying a time
            ' of day matches only rows with that same time.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                If tdr("DeliverDate") = FromDate Then LblDeliveries1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblDeliveries2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblDeliveries3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblDeliveries4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblDeliveries5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblDeliveries6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblDeliveries7.Text = tdr("Count")
            Next

        Catch ex As Exception
            MessageBox.Show("Could not load delivery counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the LblUnAssigned labels for the given range from the unassigned procedure, mirroring
    ''' the last-week version with a different label set.
    ''' </summary>
    Private Sub SelectDailyDeliveriesUnAssigned(ByVal FromDate As Date, ByVal ToDate As Date)
        Try

            Dim LayoutTable As DataTable = New DataTable()
            LayoutTable.Columns.Add("Name", GetType(String))
            LayoutTable.Columns.Add("Value", GetType(Object))
            LayoutTable.Rows.Add("@FromDate", FromDate)
            LayoutTable.Rows.Add("@ToDate", ToDate)

            Dim objData = New clsDALRIVIOData()
            ' Same procedure and parameters as SelectLastWeeksDailyDeliveriesUnAssigned. Only
            ' FromDate and ToDate change which week comes back.
            Dim DALRIVIOTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnAssigned", LayoutTable)

            ' Labels start at "0" so that days without unassigned rows show zero.
            LblUnAssigned1.Text = "0"
            LblUnAssigned2.Text = "0"
            LblUnAssigned3.Text = "0"
            LblUnAssigned4.Text = "0"
            LblUnAssigned5.Text = "0"
            LblUnAssigned6.Text = "0"
            LblUnAssigned7.Text = "0"

            ' Each row is tested against all seven day offsets. A row dated FromDate plus 2 days
            ' sets label 3, and a row outside that span changes no label.
            For Each tdr As DataRow In DALRIVIOTable.Rows
                If tdr("DeliverDate") = FromDate Then LblUnAssigned1.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblUnAssigned2.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblUnAssigned3.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblUnAssigned4.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblUnAssigned5.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblUnAssigned6.Text = tdr("Count")
                If tdr("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblUnAssigned7.Text = tdr("Count")
            Next

        Catch ex As Exception
            ' Errors are caught here, so one failed loader does not stop the dashboard from
            ' loading the others.
            MessageBox.Show("Could not load unassigned counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
