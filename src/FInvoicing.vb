' Shows a customer's uninvoiced bookings, lets the user print an invoice list or preview the grid,
' and then marks the loaded bookings as invoiced. Picking a customer and pressing the get button
' runs the booking query into dtCompletedBookings and the grid. Printing or exporting enables the
' mark button. Marking walks the stored table, runs an update and an event insert for each row,
' then reloads. MarkedAsInvoiced only controls the warning shown on close.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraPrinting

Public Class FInvoicing
    ''' <summary>
    ''' Holds the last non-empty booking result. It is reset to Nothing before every query and is
    ''' replaced only when rows come back, so an empty or failed query leaves it Nothing.
    ''' </summary>
    Dim dtCompletedBookings As New DataTable
    ''' <summary>
    ''' Set to True after the first marking run and never reset, so every later close skips the
    ''' warning.
    ''' </summary>
    Dim MarkedAsInvoiced As Boolean = False

    Private Sub FInvoicing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SelectCustomerList()

    End Sub

    ''' <summary>
    ''' Stored-procedure parameters are passed as a Name/Value table with one row per parameter.
    ''' Display and value members are both "Name", so the booking query reads the key through
    ''' GetColumnValue("DirectoryKey") rather than EditValue. When no rows come back, the lookup
    ''' stays unbound.
    ''' </summary>
    Private Sub SelectCustomerList()

        Try
            Dim dt As New DataTable
            dt.Columns.Add("Name", GetType(System.String))
            dt.Columns.Add("Value", GetType(System.Object))
            dt.Rows.Add("@IsCustomer", 1)
            Dim data As New clsDALRIVIOData
            Dim dtData As DataTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", dt)
            If dtData.Rows.Count <> 0 Then
                LookUpCustomer.Properties.DataSource = dtData
                LookUpCustomer.Properties.DisplayMember = "Name"
                LookUpCustomer.Properties.ValueMember = "Name"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub SelectCompletedBookings()

        ' Clearing first means an exception or an empty result leaves no stale rows in the grid or
        ' in the table used for marking.
        dtCompletedBookings = Nothing
        GridControl1.DataSource = Nothing

        Try
            Dim dt As New DataTable
            dt.Columns.Add("Name", GetType(System.String))
            dt.Columns.Add("Value", GetType(System.Object))
            dt.Rows.Add("@CustomerKey", LookUpCustomer.GetColumnValue("DirectoryKey"))
            Dim data As New clsDALRIVIOData
            Dim dtData As DataTable = data.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Booking_InvoicesV2", dt)
            If dtData.Rows.Count <> 0 Then
                dtCompletedBookings = dtData
                GridControl1.DataSource = dtData
            Else
                MessageBox.Show("0 Uninvoiced Bookings Found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        If MarkedAsInvoiced = False Then

            If MessageBox.Show("You have not marked any Bookings as invoiced, do you still wish to close?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbNo Then
                Exit Sub
            Else

            End If

        End If


        ' Cancel is returned whether or not anything was marked.
        DialogResult = DialogResult.Cancel

        Close()

    End Sub

    Private Sub BtnResetToAll_Click(sender As Object, e As EventArgs) Handles BtnResetToAll.Click

        LookUpCustomer.EditValue = Nothing

    End Sub

    Private Sub BtnGetCompletedBookings_Click(sender As Object, e As EventArgs) Handles BtnGetCompletedBookings.Click

        SelectCompletedBookings()
        ' Marking stays disabled after each reload until the new list has been printed or
        ' exported.
        BtnMarkAsInvoiced.Enabled = False

        ' The output buttons are only switched on here, when the freshly loaded grid has rows.
        If GridView1.RowCount <> 0 Then
            BtnPrint.Enabled = True
            BtnExport.Enabled = True
        End If

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click

        ' The report is filtered by the same customer key as the grid. It prints one copy directly
        ' with no preview, and both objects are disposed afterwards.
        Dim R As New XInvoiceList
        R.Parameters("CustomerKey").Value = LookUpCustomer.GetColumnValue("DirectoryKey")
        R.Parameters("CustomerKey").Visible = False
        R.Parameters("CompanyName").Value = UCase(My.Settings.MyCompanyName)
        R.RequestParameters = False
        R.CreateDocument()

        Dim printTool As New ReportPrintTool(R, False)
        printTool.PrinterSettings.Copies = 1
        printTool.Print()
        printTool.Dispose()
        R.Dispose()

        BtnMarkAsInvoiced.Enabled = True

    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click

        PrintGridview()
        BtnMarkAsInvoiced.Enabled = True

    End Sub

    Private Sub PrintGridview()

        Cursor.Current = Cursors.WaitCursor

        ' When printing is not available, the method returns before the wait cursor is reset.
        If Not GridControl1.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        Dim Link As New PrintableComponentLink(New PrintingSystem())
        Link.Component = GridControl1
        Link.PaperKind = DXPaperKind.A4

        AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea

        ' Groups print collapsed, whatever their expansion state on screen.
        GridView1.OptionsPrint.ExpandAllGroups = False

        Link.ShowPreview()

        Cursor.Current = Cursors.Default

    End Sub

    Sub Link_CreateMarginalHeaderArea(sender As Object, e As CreateAreaEventArgs)

        Dim HTextFormat As String = "NORTHWIND FREIGHT CO"

        ' PageInfo.None draws the format string as plain text. The 100-wide box grows to fit
        ' because AutoWidth is set, and the text is centred in it.
        Dim ptH As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.None, HTextFormat, Color.Black, New RectangleF(0, 0, 100, 40), BorderSide.None)
        ptH.LineAlignment = BrickAlignment.Center
        ptH.Alignment = BrickAlignment.Center
        ptH.AutoWidth = True

    End Sub

    Private Sub BtnMarkAsInvoiced_Click(sender As Object, e As EventArgs) Handles BtnMarkAsInvoiced.Click

        Dim Items As Integer = 0

        ' Marks every row of the last loaded table, not just selected rows. The button is
        ' enabled after print or export, but a later reload may leave no table.
        If dtCompletedBookings Is Nothing Then
            BtnMarkAsInvoiced.Enabled = False
            Exit Sub
        End If
        ' Each row is updated and logged on its own, and any exception is caught per row so the
        ' remaining rows still run. Items counts rows attempted, not rows that succeeded: with 5
        ' rows where one throws, the final message still reports 5.
        For Each row As DataRow In dtCompletedBookings.Rows

            Items += 1

            Try
                Dim dt As New DataTable
                dt.Columns.Add("Name", GetType(System.String))
                dt.Columns.Add("Value", GetType(System.Object))
                dt.Rows.Add("@CostRevenueKey", row.Item("CostRevenueKey"))
                ' The timestamp is read again for each row, so rows in one run can carry slightly
                ' different times.
                dt.Rows.Add("@InvoicedDate", Date.Now)

                Dim data As New clsDALRIVIOData
                Dim success As Boolean = data.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_CostRevenue_InvoicedWithDate", dt)

                Dim dt2 As New DataTable
                dt2.Columns.Add("Name", GetType(System.String))
                dt2.Columns.Add("Value", GetType(System.Object))

                dt2.Rows.Add("@EventType", 1)
                dt2.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                dt2.Rows.Add("@EventReference", row.Item("CostRevenueKey"))
                dt2.Rows.Add("@EventDescription", "Marked as invoiced")
                dt2.Rows.Add("@BookingKey", row.Item("BookingKey"))

                Dim data2 As New clsDALRIVIOData
                Dim NewPK As Integer = data2.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", dt2)

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try

        Next

        ' The reload shows whatever the query now returns. If that result is empty, the table
        ' becomes Nothing and the "0 Uninvoiced" message appears before the count message below.
        SelectCompletedBookings()
        BtnMarkAsInvoiced.Enabled = False
        BtnGetCompletedBookings.Enabled = True
        MarkedAsInvoiced = True
        MessageBox.Show(Items & " Items marked as invoiced", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
