Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid

' The grids and their printing as the screens use them, opened from FParent's side menu: rows bound
' by FieldName, the clicked row reaching the screen's handlers, saved column layouts, grouping with
' group totals, unbound columns, footer totals and the print preview. The 2019 bookings are rows of
' TestData.sql.
Public Class GridTests

    Private Parent As FParent

    <TearDown>
    Public Sub CloseScreens()
        For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Print Preview").ToArray()
            window.Close()
        Next
        Parent?.Dispose()
        Parent = Nothing
    End Sub

    ''' <summary>Signs in, opens FParent and clicks the side-menu button; returns the screen it shows.</summary>
    Private Function OpenScreen(Of T As Form)(button As Func(Of FParent, Control)) As T
        Ui.SignIn()
        Parent = New FParent
        Ui.Answering(Sub()
                         Parent.Show()
                         Ui.Pump()
                         CType(button(Parent), DevExpress.XtraEditors.SimpleButton).PerformClick()
                         Ui.Pump()
                     End Sub)
        Return Parent.PanelControl2.Controls.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks (or double-clicks) a grid row as the mouse would; row -1 is the empty area below the rows.</summary>
    Private Shared Sub Click(grid As DataGridView, row As Integer, button As MouseButtons, Optional clicks As Integer = 1)
        Dim cell = grid.GetCellDisplayRectangle(grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, Math.Max(row, 0), False)
        Dim args As New MouseEventArgs(button, clicks, cell.X + 5, If(row < 0, grid.Height - 40, cell.Y + 5), 0)
        For Each handler In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
        Next
        If clicks = 2 Then GetType(DataGridView).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
        Ui.Pump(100)
    End Sub

    Private Shared Function Cells(view As GridView, field As String) As List(Of Object)
        Return Enumerable.Range(0, view.RowCount).Select(Function(r) view.GetRowCellValue(r, field)).ToList()
    End Function

    ''' <summary>The lines of the print preview a button opens: header, captions, rows, footer (cells split by tabs).</summary>
    Private Shared Function PreviewLines(print As DevExpress.XtraEditors.SimpleButton) As String()
        print.PerformClick()
        Dim window = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text = "Print Preview")
        Dim lines = window.Controls.Find("Pages", True).Single().Text.Split(ChrW(10))
        window.Close()
        Return lines
    End Function

    <Test>
    Public Sub UsersGridShowsTheUsersAndTheClickedRowReachesTheScreensHandlers()
        Dim users = OpenScreen(Of FUsers)(Function(p) p.btnUsers)
        ' Only the fixed test users, so that the grid keeps an empty area below its rows.
        DirectCast(users.gcUsers.DataSource, DataTable).DefaultView.RowFilter = "Email LIKE 'test.%'"
        Dim row = Cells(users.GridView1, "Email").IndexOf("test.booking@tests.example")
        Assert.AreEqual("test.booking@tests.example", users.gcUsers.Rows(row).Cells("Email").FormattedValue)

        ' A click selects the row: its groups load into "Member of".
        Click(users.gcUsers, row, MouseButtons.Left)
        Assert.AreEqual(CStr(TestDatabase.UserKey("test.booking@tests.example")), users.TxtUserId.Text)
        Assert.AreEqual({"BOOKINGS"}, Cells(users.GridView2, "GroupMember"))

        ' A right click offers the users menu on a row and none below the rows.
        Click(users.gcUsers, row, MouseButtons.Right)
        Assert.AreSame(users.CmUsers, users.ContextMenuStrip)
        Click(users.gcUsers, -1, MouseButtons.Right)
        Assert.IsNull(users.ContextMenuStrip)

        ' A double-click opens the focused user; a click on a group lists its members.
        Dim opened As String = Nothing
        Ui.Answering(Sub() Click(users.gcUsers, row, MouseButtons.Left, 2),
                     New Action(Of Form)(Sub(f)
                                             opened = CType(f, FUser).txtEmail.Text
                                             f.Close()
                                         End Sub))
        Assert.AreEqual("test.booking@tests.example", opened)
        Click(users.gcUserGroups, Cells(users.GridView3, "GroupName").IndexOf("BOOKINGS"), MouseButtons.Left)
        Assert.AreEqual("(BOOKINGS)", users.lblGroupName.Text)
        Assert.Contains("test.booking@tests.example", Cells(users.GridView4, "Email"))
    End Sub

    <Test>
    Public Sub BookingsColumnsKeepTheirSavedOrderWidthAndVisibility()
        Dim bookings = OpenScreen(Of FBookings)(Function(p) p.btnBookings)
        Dim view = bookings.GridView1
        bookings.gcBookings.Columns("CustomerName").Width = 260
        view.Columns("CollectName").Visible = False
        view.Columns("Revenue").VisibleIndex = 1
        Dim shown = Function(v As GridView) v.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).Select(Function(c) c.FieldName).ToList()
        Ui.Answering(Sub() bookings.btnSaveColumns.PerformClick(), DialogResult.OK)

        ' The next Bookings screen opens with the saved layout.
        Using again As New FBookings
            Ui.Answering(Sub() again.Show())
            Assert.AreEqual(260, again.GridView1.Columns("CustomerName").Width)
            Assert.IsFalse(again.GridView1.Columns("CollectName").Visible)
            Assert.AreEqual(shown(view), shown(again.GridView1))
            Assert.AreEqual(shown(view).Select(Function(f) again.GridView1.Columns(f).Name),
                            again.gcBookings.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Name))
        End Using
        Dim layout = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\BookingsGridlayout.xml"
        Ui.Answering(Sub() bookings.BtnRestoreColumns.PerformClick(), DialogResult.OK)
        Assert.IsFalse(IO.File.Exists(layout))
    End Sub

    <Test>
    Public Sub BookingsGridShowsEachBookingsProfitWithTotalsAndPrintsItsPrintableColumns()
        Dim bookings = OpenScreen(Of FBookings)(Function(p) p.btnBookings)
        bookings.cboPeriod.Text = "CUSTOM"
        bookings.DtFromDate.Value = #3/1/2019#
        bookings.DtToDate.Value = #3/31/2019#
        bookings.btnRefreshList.PerformClick()
        Assert.AreEqual({"GRID-B1", "GRID-A2", "GRID-A1"}, Cells(bookings.GridView1, "CustomerReference"))
        ' P/L is the unbound "[Revenue] + [Cost]" (costs are negative).
        Assert.AreEqual({300D, 150.25D, 180D}, Cells(bookings.GridView1, "PL"))

        Dim lines = PreviewLines(bookings.BtnPrintGrid)
        Assert.AreEqual({"NORTHWIND HAULAGE LIMITED", "ID" & vbTab & "Cus Ref" & vbTab & "Customer Name" & vbTab & "Rev" & vbTab & "Cost" & vbTab & "P/L" & vbTab & "Booked On"},
                        lines.Take(2))
        StringAssert.EndsWith(vbTab & "GRID-B1" & vbTab & "GRID TEST SECOND CUSTOMER" & vbTab & "500.00" & vbTab & "-200.00" & vbTab & "300.00" & vbTab & "18/03/2019 09:00:00", lines(2))
        Assert.AreEqual(vbTab & vbTab & vbTab & "950.25" & vbTab & "-320.00" & vbTab & "630.25" & vbTab, lines.Last())
    End Sub

    <Test>
    Public Sub CustomerRevenueIsGroupedByCustomerWithTotalsAndPrintedAsShown()
        Dim mis = OpenScreen(Of FFinancial)(Function(p) p.BtnMIS)
        mis.XtraTabControl1.SelectedTabPage = mis.XtraTabPage3
        mis.DeRevenueFrom.EditValue = #4/1/2019#
        mis.DeRevenueTo.EditValue = #4/30/2019#
        Dim drawn As New List(Of String)
        AddHandler mis.GridView7.CustomDrawGroupRow, Sub(s, e) drawn.Add(CType(e.Info, ViewInfo.GridGroupRowInfo).GroupText)
        mis.BtnRefreshTotalRevenue.PerformClick()
        mis.GcInvoicedRevenue.Refresh()

        ' One collapsed row per customer, its text as FFinancial writes it, with the customer's total.
        Assert.AreEqual(2, mis.GridView7.RowCount)
        Assert.AreEqual({"GRID TEST FIRST CUSTOMER".PadRight(42) & "Revenue: " & "450.25".PadLeft(10),
                         "GRID TEST SECOND CUSTOMER".PadRight(42) & "Revenue: " & "500.00".PadLeft(10)}, drawn.Distinct())
        Assert.AreEqual({"Customer: GRID TEST FIRST CUSTOMER     450.25", "Customer: GRID TEST SECOND CUSTOMER     500.00", vbTab & "3" & vbTab & vbTab & "950.25"},
                        PreviewLines(mis.BtnPrint).Skip(2))

        ' Expanded, the rows show under their customer, on screen and in print.
        mis.BtnExpandAllRevenue.PerformClick()
        Assert.AreEqual(5, mis.GridView7.RowCount)
        Assert.AreEqual({"GRID-A1", "GRID-A2", "GRID-B1"}, Enumerable.Range(0, 3).Select(Function(r) mis.GridView7.GetRowCellValue(r, "CustomerReference")))
        Dim printed = PreviewLines(mis.BtnPrint)
        Assert.AreEqual(6, printed.Length - 2)
        StringAssert.EndsWith(vbTab & "GRID-A2" & vbTab & "150.25", printed(4))
    End Sub

End Class
