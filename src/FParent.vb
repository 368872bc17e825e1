' Hosts the application's screens inside one window, where eleven child forms are turned into
' embedded panes inside PanelControl2 and switched by the side-menu buttons. Each form is created
' once with the parent and embedded on its first use; a matching flag records that, so HideForms
' only touches panes that are already in the panel. Every switch hides all loaded panes, shows the
' chosen one and toggles its window state so it re-fits the panel, and ResizeWindows does the same
' for every pane when the menu or window size changes. A flyout panel also lists a fixed set of
' sample notifications built in code, colours them by event type and answers its buttons with
' information messages.
Imports DevExpress.Data
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Microsoft.VisualBasic.Devices

Public Class FParent
    ''' <summary>
    ''' One flag per embedded form, each set to True once that form has been added to PanelControl2;
    ''' HideForms reads them so it never hides or minimises a form that was never shown.
    ''' </summary>
    Dim DashboardFormLoaded As Boolean = False
    Dim QuotationFormloaded As Boolean = False
    Dim BookingsFormLoaded As Boolean = False
    Dim TripsFormLoaded As Boolean = False
    Dim TripScheduleLoaded As Boolean = False
    Dim VehiclesFormLoaded As Boolean = False
    Dim DirectoryFormLoaded As Boolean = False
    Dim LocationsFormLoaded As Boolean = False
    Dim UsersFormLoaded As Boolean = False
    Dim ManagementFormLoaded As Boolean = False
    Dim ToolsFormLoaded As Boolean = False
    Dim SettingsFormLoaded As Boolean = False
    ''' <summary>
    ''' Each child form is created here once with the parent and reused for its lifetime, so its
    ''' grid state and data survive switching between menu entries.
    ''' </summary>
    Private WithEvents FDashboard As New FDashboard
    Private WithEvents FBookings As New FBookings
    Private WithEvents FTrips As New FTrips
    Private WithEvents FTripSchedule As New FTripSchedule
    Private WithEvents FVehicles As New FVehicles
    Private WithEvents FDirectory As New FDirectory
    Private WithEvents FLocations As New FLocations
    Private WithEvents FUsers As New FUsers
    Private WithEvents FManagement As New FFinancial
    Private WithEvents FTools As New FTools
    Private WithEvents FSettings As New FSettings

    ''' <summary>
    ''' Ensures the application's working folder tree under My Documents exists before any screen
    ''' uses it; Directory.CreateDirectory also creates missing parents and does nothing for a
    ''' folder that already exists.
    ''' </summary>
    Private Sub FParent_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim strPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        'Create the Folder if it does not exist
        If System.IO.Directory.Exists(strPath & "\DALRIVIO TMS") = False Then
            System.IO.Directory.CreateDirectory(strPath & "\DALRIVIO TMS")
        End If
        'Create the Folder if it does not exist
        If System.IO.Directory.Exists(strPath & "\DALRIVIO TMS\Columns") = False Then
            System.IO.Directory.CreateDirectory(strPath & "\DALRIVIO TMS\Columns")
        End If
        'Create the Folder if it does not exist
        If System.IO.Directory.Exists(strPath & "\DALRIVIO TMS\Documents") = False Then
            System.IO.Directory.CreateDirectory(strPath & "\DALRIVIO TMS\Documents")
        End If
        'Create the Folder if it does not exist
        If System.IO.Directory.Exists(strPath & "\DALRIVIO TMS\Documents\HaulageNotes") = False Then
            System.IO.Directory.CreateDirectory(strPath & "\DALRIVIO TMS\Documents\HaulageNotes")
        End If

        ' The dashboard is embedded here directly rather than through LoadDashboard, and its flag
        ' is set at once so the first menu click hides it like any other loaded pane.
        FDashboard.TopLevel = False
        FDashboard.Parent = PanelControl2
        FDashboard.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FDashboard)
        DashboardFormLoaded = True
        ' The notification grid is filled before the dashboard is shown, so the flyout already has
        ' rows when the user first opens it.
        CreateNotificationData()
        FDashboard.Show()

        LblVersion.Text = "V" & Application.ProductVersion.Substring(0, 4)
    End Sub

    ''' <summary>
    ''' Runs the utilities' TerminateApp step before the window closes; Closed then calls
    ''' Application.Exit so the hidden embedded forms do not keep the process alive.
    ''' </summary>
    Private Sub FParent_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim oUtilities As New ClsDALRIVIOUtilities

        oUtilities.TerminateApp()
    End Sub

    Private Sub FParent_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Every menu handler follows one pattern: hide all loaded panes, embed the chosen form on
    ''' first use or show it again, then toggle its state to make it re-fit the panel.
    ''' </summary>
    Private Sub BtnDashboard_Click(sender As Object, e As EventArgs) Handles btnDashboard.Click
        HideForms()

        If DashboardFormLoaded = False Then
            LoadDashboard()
            DashboardFormLoaded = True
        Else
            FDashboard.Show()
        End If

        ' Setting Maximized on a form that is already maximised changes nothing, so it is first
        ' set to Minimized to force it to recalculate its bounds from PanelControl2's current
        ' size.
        FDashboard.WindowState = FormWindowState.Minimized
        FDashboard.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnBookings_Click(sender As Object, e As EventArgs) Handles btnBookings.Click
        HideForms()

        If BookingsFormLoaded = False Then
            LoadBookingsForm()
            BookingsFormLoaded = True
        Else
            FBookings.Show()
        End If

        FBookings.WindowState = FormWindowState.Minimized
        FBookings.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnTrips_Click(sender As Object, e As EventArgs) Handles btnTrips.Click
        HideForms()

        If TripsFormLoaded = False Then
            LoadTripsForm()
            TripsFormLoaded = True
        Else
            FTrips.Show()
        End If

        FTrips.WindowState = FormWindowState.Minimized
        FTrips.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnTrafficSheet_Click(sender As Object, e As EventArgs) Handles BtnTrafficSheet.Click
        ' Opens the trip schedule only when the configured email address equals one of two fixed
        ' values; for any other address nothing is hidden and an information message is shown
        ' instead.
        If My.Settings.MyEmailAddress = "alex.morgan@vendor.example" Or My.Settings.MyEmailAddress = "sam.taylor@vendor.example" Then
            HideForms()

            If TripScheduleLoaded = False Then
                LoadTripScheduleForm()
                TripScheduleLoaded = True
            Else
                FTripSchedule.Show()
            End If

            FTripSchedule.WindowState = FormWindowState.Minimized
            FTripSchedule.WindowState = FormWindowState.Maximized
        Else
            MessageBox.Show("This New Feature is under development and will be released soon!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub BtnVehicles_Click(sender As Object, e As EventArgs) Handles btnVehicles.Click
        HideForms()

        If VehiclesFormLoaded = False Then
            LoadVehiclesForm()
            VehiclesFormLoaded = True
        Else
            FVehicles.Show()
        End If

        FVehicles.WindowState = FormWindowState.Minimized
        FVehicles.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnDirectory_Click(sender As Object, e As EventArgs) Handles btnDirectory.Click
        HideForms()

        If DirectoryFormLoaded = False Then
            LoadDirectoryForm()
            DirectoryFormLoaded = True
        Else
            FDirectory.Show()
        End If

        FDirectory.WindowState = FormWindowState.Minimized
        FDirectory.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnLocations_Click(sender As Object, e As EventArgs) Handles btnLocations.Click
        HideForms()

        If LocationsFormLoaded = False Then
            LoadLocationsForm()
            LocationsFormLoaded = True
        Else
            FLocations.Show()
        End If

        FLocations.WindowState = FormWindowState.Minimized
        FLocations.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnUsers_Click(sender As Object, e As EventArgs) Handles btnUsers.Click

        HideForms()

        If UsersFormLoaded = False Then
            LoadUsersForm()
            UsersFormLoaded = True
        Else
            FUsers.Show()
        End If

        FUsers.WindowState = FormWindowState.Minimized
        FUsers.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnMIS_Click(sender As Object, e As EventArgs) Handles BtnMIS.Click
        HideForms()

        If ManagementFormLoaded = False Then
            LoadManagementForm()
            ManagementFormLoaded = True
        Else
            FManagement.Show()
        End If

        FManagement.WindowState = FormWindowState.Minimized
        FManagement.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnTools_Click(sender As Object, e As EventArgs) Handles btnTools.Click

        HideForms()

        If ToolsFormLoaded = False Then
            LoadToolsForm()
            ToolsFormLoaded = True
        Else
            FTools.Show()
        End If

        FTools.WindowState = FormWindowState.Minimized
        FTools.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click

        HideForms()

        If SettingsFormLoaded = False Then
            LoadSettingsForm()
            SettingsFormLoaded = True
        Else
            FSettings.Show()
        End If

        FSettings.WindowState = FormWindowState.Minimized
        FSettings.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Embeds a form as a child pane: TopLevel must be False before a Form can be added to a
    ''' control's Controls collection, otherwise WinForms refuses to add it. Maximized makes it fill
    ''' PanelControl2.
    ''' </summary>
    Private Sub LoadDashboard()
        FDashboard.TopLevel = False
        FDashboard.Parent = PanelControl2
        FDashboard.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FDashboard)
        FDashboard.Show()
    End Sub

    Private Sub LoadBookingsForm()
        FBookings.TopLevel = False
        FBookings.Parent = PanelControl2
        FBookings.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FBookings)
        FBookings.Show()
    End Sub

    Private Sub LoadTripsForm()
        FTrips.TopLevel = False
        FTrips.Parent = PanelControl2
        FTrips.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FTrips)
        FTrips.Show()
    End Sub

    Private Sub LoadTripScheduleForm()
        FTripSchedule.TopLevel = False
        FTripSchedule.Parent = PanelControl2
        FTripSchedule.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FTripSchedule)
        FTripSchedule.Show()
    End Sub

    Private Sub LoadVehiclesForm()
        FVehicles.TopLevel = False
        FVehicles.Parent = PanelControl2
        FVehicles.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FVehicles)
        FVehicles.Show()
    End Sub

    Private Sub LoadDirectoryForm()
        FDirectory.TopLevel = False
        FDirectory.Parent = PanelControl2
        FDirectory.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FDirectory)
        FDirectory.Show()
    End Sub

    Private Sub LoadLocationsForm()
        FLocations.TopLevel = False
        FLocations.Parent = PanelControl2
        FLocations.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FLocations)
        FLocations.Show()
    End Sub

    Private Sub LoadUsersForm()
        FUsers.TopLevel = False
        FUsers.Parent = PanelControl2
        FUsers.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FUsers)
        FUsers.Show()
    End Sub

    Private Sub LoadReportDesignForm()
        FReportDesign.TopLevel = False
        FReportDesign.Parent = PanelControl2
        FReportDesign.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FReportDesign)
        FReportDesign.Show()
    End Sub

    Private Sub LoadManagementForm()
        FManagement.TopLevel = False
        FManagement.Parent = PanelControl2
        FManagement.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FManagement)
        FManagement.Show()
    End Sub

    Private Sub LoadToolsForm()
        FTools.TopLevel = False
        FTools.Parent = PanelControl2
        FTools.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FTools)
        FTools.Show()
    End Sub

    Private Sub LoadSettingsForm()
        FSettings.TopLevel = False
        FSettings.Parent = PanelControl2
        FSettings.WindowState = FormWindowState.Maximized
        PanelControl2.Controls.Add(FSettings)
        FSettings.Show()
    End Sub

    ''' <summary>
    ''' Hides and minimises every pane whose loaded flag is set; forms not yet embedded are skipped,
    ''' so calling this before any menu click touches only the dashboard.
    ''' </summary>
    Private Sub HideForms()
        If DashboardFormLoaded = True Then
            FDashboard.Hide()
            FDashboard.WindowState = FormWindowState.Minimized
        End If

        If BookingsFormLoaded = True Then
            FBookings.Hide()
            FBookings.WindowState = FormWindowState.Minimized
        End If

        If TripsFormLoaded = True Then
            FTrips.WindowState = FormWindowState.Minimized
            FTrips.Hide()
        End If

        If TripScheduleLoaded = True Then
            FTripSchedule.WindowState = FormWindowState.Minimized
            FTripSchedule.Hide()
        End If

        If VehiclesFormLoaded = True Then
            FVehicles.WindowState = FormWindowState.Minimized
            FVehicles.Hide()
        End If

        If DirectoryFormLoaded = True Then
            FDirectory.WindowState = FormWindowState.Minimized
            FDirectory.Hide()
        End If

        If LocationsFormLoaded = True Then
            FLocations.WindowState = FormWindowState.Minimized
            FLocations.Hide()
        End If

        If UsersFormLoaded = True Then
            FUsers.WindowState = FormWindowState.Minimized
            FUsers.Hide()
        End If

        If ManagementFormLoaded = True Then
            FManagement.WindowState = FormWindowState.Minimized
            FManagement.Hide()
        End If

        If ToolsFormLoaded = True Then
            FTools.WindowState = FormWindowState.Minimized
            FTools.Hide()
        End If

        If SettingsFormLoaded = True Then
            FSettings.WindowState = FormWindowState.Minimized
            FSettings.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Menu width state: 1 means expanded at 180 pixels wide, 0 means collapsed to 50 pixels.
    ''' </summary>
    Dim MenuState As Integer = 1

    Private Sub BtnMenuSize_Click(sender As Object, e As EventArgs) Handles BtnMenuSize.Click
        ' Holds the menu panel's height despite its name; it is reused as the new height of both
        ' the menu panel and PanelControl2.
        Dim width = MenuPanel.Size.Height

        If MenuState = 1 Then
            ' Collapsing shrinks the menu from 180 to 50 pixels and widens the content panel by
            ' the same 130 pixels, so a content panel 900 wide becomes 1030 and the pair still
            ' spans the same width.
            MenuPanel.Size = New Size(50, width)
            PanelControl2.Size = New Size(PanelControl2.Size.Width + 130, width)
            MenuState = 0
            BtnMenuSize.ImageOptions.Image = ImageCollection1.Images(0)
            ' The logo is cleared while the menu is narrow and loaded again from the utilities
            ' class when it expands, and the label is resized to fit each width.
            PbCompanyLogo.Image = Nothing
            PbCompanyLogo.BackColor = Color.White
            LblLicensed.Size = New Size(25, 13)
        Else
            MenuPanel.Size = New Size(180, width)
            PanelControl2.Size = New Size(PanelControl2.Size.Width - 130, width)
            MenuState = 1
            BtnMenuSize.ImageOptions.Image = ImageCollection1.Images(1)
            Dim ops As New ClsDALRIVIOUtilities
            Dim image As Image = ops.GetCompanyImage()
            PbCompanyLogo.Image = image
            LblLicensed.Size = New Size(78, 13)
        End If

        ' After the panels change size every embedded pane has to re-fit the new content area.
        ResizeWindows()
    End Sub

    ''' <summary>
    ''' Only the trips pane is re-maximised when PanelControl2's size changes; the other panes
    ''' re-fit through ResizeWindows.
    ''' </summary>
    Private Sub PanelControl2_SizeChanged(sender As Object, e As EventArgs) Handles PanelControl2.SizeChanged
        FTrips.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FParent_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ResizeWindows()
    End Sub

    ''' <summary>
    ''' Toggles Minimized then Maximized on all eleven forms, whether or not their loaded flag is
    ''' set, so each one recalculates its bounds from PanelControl2.
    ''' </summary>
    Private Sub ResizeWindows()
        FDashboard.WindowState = FormWindowState.Minimized
        FDashboard.WindowState = FormWindowState.Maximized
        FBookings.WindowState = FormWindowState.Minimized
        FBookings.WindowState = FormWindowState.Maximized
        FTrips.WindowState = FormWindowState.Minimized
        FTrips.WindowState = FormWindowState.Maximized
        FTripSchedule.WindowState = FormWindowState.Minimized
        FTripSchedule.WindowState = FormWindowState.Maximized
        FVehicles.WindowState = FormWindowState.Minimized
        FVehicles.WindowState = FormWindowState.Maximized
        FDirectory.WindowState = FormWindowState.Minimized
        FDirectory.WindowState = FormWindowState.Maximized
        FLocations.WindowState = FormWindowState.Minimized
        FLocations.WindowState = FormWindowState.Maximized
        FUsers.WindowState = FormWindowState.Minimized
        FUsers.WindowState = FormWindowState.Maximized
        FManagement.WindowState = FormWindowState.Minimized
        FManagement.WindowState = FormWindowState.Maximized
        FTools.WindowState = FormWindowState.Minimized
        FTools.WindowState = FormWindowState.Maximized
        FSettings.WindowState = FormWindowState.Minimized
        FSettings.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnNotification_Click(sender As Object, e As EventArgs) Handles BtnNotification.Click
        FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' Reads the focused notification row and reports it with a message for the clicked button;
    ''' nothing in the list is changed.
    ''' </summary>
    Private Sub FlyoutPanel1_ButtonClick(sender As Object, e As DevExpress.Utils.FlyoutPanelButtonClickEventArgs) Handles FlyoutPanel1.ButtonClick
        ' When the focused row yields no ID value the user is asked to pick a notification and no
        ' button action runs.
        If GridView1.GetFocusedRowCellValue("ID") = Nothing Then
            MessageBox.Show("Please select a notification!")
        Else
            Dim strButton As String = e.Button.Caption.ToString
            Dim time As String = GridView1.GetFocusedRowCellValue("Time")
            Dim id As String = GridView1.GetFocusedRowCellValue("ID")
            Dim evnt As String = GridView1.GetFocusedRowCellValue("Event")
            Dim desc As String = GridView1.GetFocusedRowCellValue("EventDescription")
            ' Joins the row's four fields with commas and adds two blank lines, so the button
            ' message reads for example "10.24, 38256, Delivered, Consignment Delivered" followed
            ' by the explanation.
            Dim notice As String = time & ", " & id & ", " & evnt & ", " & desc & vbCrLf & vbCrLf

            ' Matches on the exact button caption; a caption other than View, Action or Dismiss
            ' falls through without any message.
            Select Case strButton
                Case "View"
                    MessageBox.Show(notice & "In the Live version of this notification feature, this button will allow you to view the booking that the notification relates to", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "Action"
                    MessageBox.Show(notice & "In the Live version of this notification feature, this button will allow you to make the change that the notification relates to", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "Dismiss"
                    MessageBox.Show(notice & "In the Live version of this notification feature, this button will allow you to remove the notification from the list", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds an in-memory table of six fixed sample notifications with four string columns; the
    ''' column names must match the field names read in FlyoutPanel1_ButtonClick, CustomDrawCell and
    ''' RowClick.
    ''' </summary>
    Private Sub CreateNotificationData()
        Dim dtTable As New DataTable

        dtTable.Columns.Add("Time", GetType(String))
        dtTable.Columns.Add("ID", GetType(String))
        dtTable.Columns.Add("Event", GetType(String))
        dtTable.Columns.Add("EventDescription", GetType(String))

        Dim row1 As DataRow = dtTable.NewRow()
        row1("Time") = "10.24"
        row1("ID") = "38256"
        row1("Event") = "Delivered"
        row1("EventDescription") = "Consignment Delivered"

        Dim row2 As DataRow = dtTable.NewRow()
        row2("Time") = "12.45"
        row2("ID") = "39456"
        row2("Event") = "Delivered"
        row2("EventDescription") = "Consignment Delivered"

        Dim row3 As DataRow = dtTable.NewRow()
        row3("Time") = "12.50"
        row3("ID") = "38374"
        row3("Event") = "Delivered"
        row3("EventDescription") = "Consignment Delivered"

        Dim row4 As DataRow = dtTable.NewRow()
        row4("Time") = "13.15"
        row4("ID") = "38179"
        row4("Event") = "Change"
        row4("EventDescription") = "From DN35 8JH to DN36 8JH"

        Dim row5 As DataRow = dtTable.NewRow()
        row5("Time") = "14.22"
        row5("ID") = "38211"
        row5("Event") = "Delivered"
        row5("EventDescription") = "Consignment Delivered"

        Dim row6 As DataRow = dtTable.NewRow()
        row6("Time") = "15.32"
        row6("ID") = "38251"
        row6("Event") = "Delivered"
        row6("EventDescription") = "Consignment Delivered"

        ' The rows are created by NewRow but only become part of the table once added here, in
        ' this order, which is the order the grid shows them.
        dtTable.Rows.Add(row1)
        dtTable.Rows.Add(row2)
        dtTable.Rows.Add(row3)
        dtTable.Rows.Add(row4)
        dtTable.Rows.Add(row5)
        dtTable.Rows.Add(row6)

        GcNotifications.DataSource = dtTable
        ' Clears the grid selection after binding so no notification is shown as selected when the
        ' flyout first opens.
        GridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Colours the Event column text by value: "Change" is drawn orange-red and "Delivered" green
    ''' (RGB 164, 214, 81); any other value keeps the default colour.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim cellInfo = TryCast(e.Cell, GridCellInfo)
        Dim info = TryCast(cellInfo.ViewInfo, TextEditViewInfo)

        If e.Column.FieldName = "Event" Then
            If e.Column.FieldName = "Event" AndAlso e.CellValue.ToString() = "Change" Then
                e.Appearance.ForeColor = Color.OrangeRed
                ' Recomputes the cell's editor view info after its appearance has changed, so the
                ' new fore colour is used when the cell is drawn.
                info.CalcViewInfo()
            ElseIf e.Column.FieldName = "Event" AndAlso e.CellValue.ToString() = "Delivered" Then
                e.Appearance.ForeColor = Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
                info.CalcViewInfo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the flyout's Action button only for notifications that are not "Delivered", so a
    ''' "Change" row offers Action and a delivery row does not.
    ''' </summary>
    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick
        Dim bookingStatus As String = GridView1.GetFocusedRowCellValue("Event")

        With FlyoutPanel1.OptionsButtonPanel
            ' BeginUpdate and EndUpdate wrap the visibility change so the button panel is redrawn
            ' once after the change rather than during it.
            .BeginUpdate()
            If bookingStatus = "Delivered" Then
                .Buttons("Action").Properties.Visible = False
            Else
                .Buttons("Action").Properties.Visible = True
            End If
            .EndUpdate()
        End With
    End Sub
End Class
