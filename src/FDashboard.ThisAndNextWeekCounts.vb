' Fills the dashboard's seven-day count labels from stored procedures, and opens two dialog forms
' from buttons. Each Select method builds a Name/Value parameter table holding @FromDate and
' @ToDate, runs one procedure through a new clsDALRIVIOData on the live connection string, and
' resets its seven labels to "0". It then writes each returned Count into the label whose day
' offset from FromDate equals that row's DeliverDate. The Delivered and UnDelivered procedures are
' each read by two methods that differ only in their target labels, so the FromDate each caller
' passes decides which week a row of labels shows. Each method catches its own errors and shows
' them in a message box, so one failing query does not stop the others from loading.
Partial Public Class FDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the seven LblDelivered labels from DALRIVIO_Select_Deliveries_Delivered. FromDate
    ''' decides which label each row lands in. ToDate is only passed to the procedure, so rows later
    ''' than FromDate plus six days are never shown.
    ''' </summary>
    Private Sub SelectDailyDeliveriesDelivered(FromDate As Date, ToDate As Date)
        Try
            ' The Name/Value table is the parameter form SelectData receives: each row pairs an
            ' @-prefixed procedure parameter name with its value.
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            ' A new clsDALRIVIOData is created on every call, and every method here reads through
            ' My.Settings.LiveConnectionString.
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Delivered", params)
            ' The labels are reset only after SelectData returns. If the query throws, the labels
            ' keep the figures from the previous load. If it returns no rows, all seven show 0.
            LbLDelivered1.Text = "0"
            LblDelivered2.Text = "0"
            LblDelivered3.Text = "0"
            LblDelivered4.Text = "0"
            LblDelivered5.Text = "0"
            LblDelivered6.Text = "0"
            LblDelivered7.Text = "0"
            ' Every row is tested against all seven days. A row dated outside FromDate to FromDate
            ' plus six days changes no label, and if two rows share a date the later row wins.
            For Each row As DataRow In data.Rows
                ' The match is exact equality on the whole date value, so a DeliverDate carrying a
                ' time of day other than FromDate's fills no label. For example, with FromDate on
                ' a Monday, a row dated the following Thursday is three days on and lands in label
                ' 4.
                If row.Item("DeliverDate") = FromDate Then LbLDelivered1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblDelivered2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblDelivered3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblDelivered4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblDelivered5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblDelivered6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblDelivered7.Text = row.Item("Count")
            Next

        Catch ex As Exception
            ' The exception is swallowed after the message, so the caller carries on as if the
            ' load had finished.
            MessageBox.Show("Could not load delivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as SelectDailyDeliveriesDelivered, reading
    ''' DALRIVIO_Select_Deliveries_UnDelivered into the LblUnDelivered labels.
    ''' </summary>
    Private Sub SelectDailyDeliveriesUnDelivered(FromDate As Date, ToDate As Date)
        Try
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            ' This uses the same date pair and day matching as the delivered counts, but reads the
            ' UnDelivered procedure.
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnDelivered", params)
            ' The zeros are written only after a successful query, so days with no returned row
            ' read 0 rather than keeping old values.
            LblUnDelivered1.Text = "0"
            LblUnDelivered2.Text = "0"
            LblUnDelivered3.Text = "0"
            LblUnDelivered4.Text = "0"
            LblUnDelivered5.Text = "0"
            LblUnDelivered6.Text = "0"
            LblUnDelivered7.Text = "0"
            For Each row As DataRow In data.Rows
                ' Label n holds day offset n minus one: label 1 is FromDate itself and label 7 is
                ' six days later.
                If row.Item("DeliverDate") = FromDate Then LblUnDelivered1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblUnDelivered2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblUnDelivered3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblUnDelivered4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblUnDelivered5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblUnDelivered6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblUnDelivered7.Text = row.Item("Count")
            Next
        Catch ex As Exception
            ' Each method has its own message text, so the user can tell which of the count
            ' queries failed.
            MessageBox.Show("Could not load undelivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Planned deliveries per day from DALRIVIO_Select_Deliveries_Daily into the LblNwDeliveries
    ''' labels. Which week is shown depends only on the FromDate the caller passes.
    ''' </summary>
    Private Sub SelectNextWeeksDailyDeliveries(FromDate As Date, ToDate As Date)
        Try
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            ' ToDate reaches only the procedure. The label mapping uses FromDate alone, so a
            ' ToDate more than six days past FromDate fetches rows that no label shows.
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Daily", params)
            LblNwDeliveries1.Text = "0"
            LblNwDeliveries2.Text = "0"
            LblNwDeliveries3.Text = "0"
            LblNwDeliveries4.Text = "0"
            LblNwDeliveries5.Text = "0"
            LblNwDeliveries6.Text = "0"
            LblNwDeliveries7.Text = "0"
            For Each row As DataRow In data.Rows
                ' Count is an Object converted implicitly to the label's text, so it appears
                ' exactly as the procedure returns it.
                If row.Item("DeliverDate") = FromDate Then LblNwDeliveries1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblNwDeliveries2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblNwDeliveries3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblNwDeliveries4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblNwDeliveries5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblNwDeliveries6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblNwDeliveries7.Text = row.Item("Count")
            Next
        Catch ex As Exception
            MessageBox.Show("Could not load next week's delivery counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unassigned counts from DALRIVIO_Select_Deliveries_UnAssigned into the LblNwUnAssigned
    ''' labels, with the same day-by-day matching.
    ''' </summary>
    Private Sub SelectNextWeeksDailyDeliveriesUnAssigned(FromDate As Date, ToDate As Date)
        Try
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            ' This follows the same steps as the daily deliveries method. Only the procedure name
            ' and the LblNwUnAssigned target labels differ.
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnAssigned", params)
            LblNwUnAssigned1.Text = "0"
            LblNwUnAssigned2.Text = "0"
            LblNwUnAssigned3.Text = "0"
            LblNwUnAssigned4.Text = "0"
            LblNwUnAssigned5.Text = "0"
            LblNwUnAssigned6.Text = "0"
            LblNwUnAssigned7.Text = "0"
            For Each row As DataRow In data.Rows
                ' Matching is by day offset from FromDate. A row for FromDate plus four days fills
                ' label 5.
                If row.Item("DeliverDate") = FromDate Then LblNwUnAssigned1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblNwUnAssigned2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblNwUnAssigned3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblNwUnAssigned4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblNwUnAssigned5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblNwUnAssigned6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblNwUnAssigned7.Text = row.Item("Count")
            Next
        Catch ex As Exception
            MessageBox.Show("Could not load next week's unassigned counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This reads the same procedure as SelectDailyDeliveriesDelivered but fills the LbLNwDelivered
    ''' labels. Passing a FromDate seven days after the other call's FromDate gives the following
    ''' week's figures.
    ''' </summary>
    Private Sub SelectNextWeeksDailyDeliveriesDelivered(FromDate As Date, ToDate As Date)
        Try
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            ' The procedure name matches the one the this-week delivered method uses. Only the
            ' dates passed in separate the two results.
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_Delivered", params)
            LbLNwDelivered1.Text = "0"
            LbLNwDelivered2.Text = "0"
            LbLNwDelivered3.Text = "0"
            LbLNwDelivered4.Text = "0"
            LbLNwDelivered5.Text = "0"
            LbLNwDelivered6.Text = "0"
            LbLNwDelivered7.Text = "0"
            For Each row As DataRow In data.Rows
                ' The offset mapping is the same as in the other methods. If FromDate is the
                ' Monday of next week, next Sunday's row fills label 7.
                If row.Item("DeliverDate") = FromDate Then LbLNwDelivered1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LbLNwDelivered2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LbLNwDelivered3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LbLNwDelivered4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LbLNwDelivered5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LbLNwDelivered6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LbLNwDelivered7.Text = row.Item("Count")
            Next
        Catch ex As Exception
            MessageBox.Show("Could not load next week's delivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This is the next-week twin of SelectDailyDeliveriesUnDelivered. It reads the same procedure
    ''' and writes to the LblNwUnDelivered labels.
    ''' </summary>
    Private Sub SelectNextWeeksDailyDeliveriesUnDelivered(FromDate As Date, ToDate As Date)
        Try
            Dim params As New DataTable
            params.Columns.Add("Name", GetType(String))
            params.Columns.Add("Value", GetType(Object))
            params.Rows.Add("@FromDate", FromDate)
            params.Rows.Add("@ToDate", ToDate)
            Dim DALRIVIOData As New clsDALRIVIOData
            ' The procedure gets whatever ToDate the caller supplies, but only FromDate through
            ' FromDate plus six days reach a label.
            Dim data As DataTable = DALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Deliveries_UnDelivered", params)
            LblNwUnDelivered1.Text = "0"
            LblNwUnDelivered2.Text = "0"
            LblNwUnDelivered3.Text = "0"
            LblNwUnDelivered4.Text = "0"
            LblNwUnDelivered5.Text = "0"
            LblNwUnDelivered6.Text = "0"
            LblNwUnDelivered7.Text = "0"
            For Each row As DataRow In data.Rows
                ' As in the other methods, an exact date match is required. Rows dated outside the
                ' seven days are skipped without error.
                If row.Item("DeliverDate") = FromDate Then LblNwUnDelivered1.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 1, FromDate) Then LblNwUnDelivered2.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 2, FromDate) Then LblNwUnDelivered3.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 3, FromDate) Then LblNwUnDelivered4.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 4, FromDate) Then LblNwUnDelivered5.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 5, FromDate) Then LblNwUnDelivered6.Text = row.Item("Count")
                If row.Item("DeliverDate") = DateAdd(DateInterval.Day, 6, FromDate) Then LblNwUnDelivered7.Text = row.Item("Count")
            Next
        Catch ex As Exception
            MessageBox.Show("Could not load next week's undelivered counts: " & ex.Message, "Error",
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new twelve-row table of fixed Month and Value pairs on each call, without any
    ''' database access.
    ''' </summary>
    Public Function GetDataOne() As DataTable
        Dim data As New DataTable()
        data.Columns.Add("Month", GetType(String))
        data.Columns.Add("Value", GetType(Integer))

        ' Value rises by 100 per row, from 100 in the first row to 1200 in the twelfth, in the
        ' order the rows are added.
        data.Rows.Add("J", 100)
        data.Rows.Add("F", 200)
        data.Rows.Add("M", 300)
        data.Rows.Add("A", 400)
        data.Rows.Add("Ma", 500)
        data.Rows.Add("Ju", 600)
        data.Rows.Add("Jul", 700)
        data.Rows.Add("Au", 800)
        data.Rows.Add("S", 900)
        data.Rows.Add("O", 1000)
        data.Rows.Add("N", 1100)
        data.Rows.Add("D", 1200)

        Return data
    End Function

    Private Sub BtnViewUndeliveredLoads_Click(sender As Object, e As EventArgs) Handles BtnViewUndeliveredLoads.Click
        ' An empty date box stops the dialog from opening. Any non-empty text passes this check,
        ' and its EditValue is handed on as it stands.
        If DeDeliverDate.Text <> "" Then
            Dim Report As New FLoads
            ' The date is copied to FLoads before ShowDialog, so the dialog has it when it loads.
            Report.DeDeliverDate.EditValue = DeDeliverDate.EditValue
            Report.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once the modal call returns.
            Report.Dispose()
        Else
            MessageBox.Show("Please select a Date for Viewing!", "Info",
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Focus goes back to the date box so the user can pick a date straight away.
            DeDeliverDate.Select()
        End If
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only when attached elsewhere. It opens FUpdate
    ''' modally with nothing passed in and disposes it after it closes.
    ''' </summary>
    Private Sub BtnViewUpdateDetails_Click(sender As Object, e As EventArgs)
        Dim Report As New FUpdate
        Report.ShowDialog()
        Report.Dispose()
    End Sub

End Class
