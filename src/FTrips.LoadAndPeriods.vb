Imports System.IO
Imports System.IO.FileInfo
Imports System.Math
Imports DevExpress.XtraPrinting
Imports DevExpress.Dialogs

Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Properties"

#End Region

#Region "Form Load"

    Private Sub FTrips_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each control gets the skin set on its own because the form, the vehicle tree and the
        ' loads grid keep their own look-and-feel settings.
        LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        tlVehicles.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        gcLoads.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        SelectCustomerList()

        'load time periods
        cboPeriod.Items.Add("TODAY (" & Format(Today, "dddd") & ")")
        ' The first item holds the current day name, e.g. "TODAY (Monday)", so its text changes
        ' from day to day. All the other items have fixed text.
        cboPeriod.Items.Add("TODAY & FORWARDS")
        cboPeriod.Items.Add("THIS WEEK")
        cboPeriod.Items.Add("LAST WEEK")
        cboPeriod.Items.Add("NEXT WEEK")
        cboPeriod.Items.Add("THIS MONTH")
        cboPeriod.Items.Add("LAST MONTH")
        cboPeriod.Items.Add("LAST WEEK & THIS WEEK")
        cboPeriod.Items.Add("THIS WEEK & NEXT WEEK")
        cboPeriod.Items.Add("CUSTOM")
        ' This text must match one of the items added above exactly, so the items have to be added
        ' before it is set.
        cboPeriod.Text = "THIS WEEK"
        'populate tlVehicles
        CreateRootNodes(tlVehicles)

        ' The layout file sits under the user's Documents folder, so each Windows user keeps a
        ' separate grid layout.
        Dim sSelectedFileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\Tripsgridlayout.xml"
        ' When no saved layout exists, the grid keeps the column layout it was designed with.
        If IO.File.Exists(sSelectedFileName) Then
            GridView1.RestoreLayoutFromXml(sSelectedFileName)
        End If
    End Sub
    ''' <summary>
    ''' This runs whenever the selected period changes, so the date range always follows the chosen
    ''' item.
    ''' </summary>
    Private Sub CboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged

        'change the dates associates with the new period selected
        UpdateDateRange()

    End Sub

    ''' <summary>
    ''' Fills the customer lookup from the directory's customers, as FBookings does for the same
    ''' control.
    ''' </summary>
    Private Sub SelectCustomerList()

        Dim dtCustomerlist = New DataTable
        dtCustomerlist.Columns.Add("Name", GetType(String))
        dtCustomerlist.Columns.Add("Value", GetType(Object))
        dtCustomerlist.Rows.Add("@IsCustomer", 1)
        Dim scbData1 As New clsDALRIVIOData
        Dim dtCustomers As DataTable
        dtCustomers = scbData1.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Directory_List", dtCustomerlist)

        ' With no customers returned, the lookup keeps its previous data source.
        If dtCustomers.Rows.Count <> 0 Then

            LookUpCustomer.Properties.DataSource = dtCustomers
            LookUpCustomer.Properties.DisplayMember = "Name"
            LookUpCustomer.Properties.ValueMember = "DirectoryKey"

        End If

    End Sub

    ''' <summary>
    ''' Sets the From and To dates for the chosen period, by the index of the items added in Load;
    ''' only CUSTOM lets the dates be edited. Weeks run Sunday to Saturday, as in FBookings.
    ''' </summary>
    Private Sub UpdateDateRange()

        Dim ThisDOW As Integer = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
        Dim ThisMonth As Integer = Month(Today)
        Dim ThisYear As Integer = Year(Today)

        Select Case cboPeriod.SelectedIndex
            Case 0 'TODAY ONLY
                dtFromDate.Value = Today
                dtToDate.Value = Today
            Case 1 'TODAY & FORWARDS
                dtFromDate.Value = Today
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 62, Today)
            Case 2 'THIS WEEK
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
            Case 3 'LAST WEEK
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW - 7, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW - 1, Today)
            Case 4 'NEXT WEEK
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW + 7, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 13, Today)
            Case 5 'THIS MONTH
                ' Built from their parts, as FBookings does, so the culture's date format does not matter.
                dtFromDate.Value = New Date(ThisYear, ThisMonth, 1)
                dtToDate.Value = New Date(ThisYear, ThisMonth, Date.DaysInMonth(ThisYear, ThisMonth))
            Case 6 'LAST MONTH
                If ThisMonth = 1 Then ThisMonth = 13 : ThisYear = ThisYear - 1
                dtFromDate.Value = New Date(ThisYear, ThisMonth - 1, 1)
                dtToDate.Value = New Date(ThisYear, ThisMonth - 1, Date.DaysInMonth(ThisYear, ThisMonth - 1))
            Case 7 'LAST WEEK & THIS WEEK
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW - 7, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
            Case 8 'THIS WEEK & NEXT WEEK
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 13, Today)
            Case 9 'CUSTOM starts from this week
                dtFromDate.Value = DateAdd(DateInterval.Day, ThisDOW, Today)
                dtToDate.Value = DateAdd(DateInterval.Day, ThisDOW + 6, Today)
        End Select

        dtFromDate.Enabled = (cboPeriod.SelectedIndex = 9)
        dtToDate.Enabled = (cboPeriod.SelectedIndex = 9)

    End Sub

    ''' <summary>
    ''' Adds the tree's groups. Their texts are the ones the tree's double-click matches
    ''' (FTrips.TreeDoubleClick.vb), so they must stay exactly as written here.
    ''' </summary>
    Private Sub CreateRootNodes(tl As DevExpress.XtraTreeList.TreeList)

        tl.BeginUnboundLoad()
        For Each RootText As String In New String() {"MY VEHICLES", "MY ARTICS", "MY RIGIDS", "MY VANS", "VIRTUAL VEHICLES", "SUB CONTRACTORS"}
            tl.AppendNode(New Object() {RootText}, -1)
        Next
        tl.EndUnboundLoad()

    End Sub

#End Region

End Class
