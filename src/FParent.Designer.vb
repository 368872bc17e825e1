<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FParent
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FParent))
        Dim ButtonImageOptions5 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions6 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions7 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.MenuPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnNotification = New DevExpress.XtraEditors.SimpleButton()
        Me.LblLicensed = New DevExpress.XtraEditors.LabelControl()
        Me.LblVersion = New DevExpress.XtraEditors.LabelControl()
        Me.BtnMIS = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMenuSize = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BtnTrafficSheet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBookings = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTools = New DevExpress.XtraEditors.SimpleButton()
        Me.PbCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.btnSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUsers = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLocations = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDirectory = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVehicles = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrips = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDashboard = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FpNotification = New DevExpress.Utils.FlyoutPanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GcNotifications = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MenuPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuPanel.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel1.SuspendLayout()
        CType(Me.FpNotification, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FpNotification.SuspendLayout()
        CType(Me.GcNotifications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuPanel
        '
        Me.MenuPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.MenuPanel.Appearance.Options.UseBackColor = True
        Me.MenuPanel.Controls.Add(Me.BtnNotification)
        Me.MenuPanel.Controls.Add(Me.LblLicensed)
        Me.MenuPanel.Controls.Add(Me.LblVersion)
        Me.MenuPanel.Controls.Add(Me.BtnMIS)
        Me.MenuPanel.Controls.Add(Me.BtnMenuSize)
        Me.MenuPanel.Controls.Add(Me.BtnTrafficSheet)
        Me.MenuPanel.Controls.Add(Me.btnBookings)
        Me.MenuPanel.Controls.Add(Me.btnTools)
        Me.MenuPanel.Controls.Add(Me.PbCompanyLogo)
        Me.MenuPanel.Controls.Add(Me.btnSettings)
        Me.MenuPanel.Controls.Add(Me.btnUsers)
        Me.MenuPanel.Controls.Add(Me.btnLocations)
        Me.MenuPanel.Controls.Add(Me.btnDirectory)
        Me.MenuPanel.Controls.Add(Me.btnVehicles)
        Me.MenuPanel.Controls.Add(Me.btnTrips)
        Me.MenuPanel.Controls.Add(Me.btnDashboard)
        Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuPanel.Location = New System.Drawing.Point(0, 0)
        Me.MenuPanel.Name = "MenuPanel"
        Me.MenuPanel.Size = New System.Drawing.Size(178, 849)
        Me.MenuPanel.TabIndex = 0
        '
        'BtnNotification
        '
        Me.BtnNotification.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnNotification.ImageOptions.Image = CType(resources.GetObject("BtnNotification.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNotification.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnNotification.Location = New System.Drawing.Point(5, 713)
        Me.BtnNotification.Name = "BtnNotification"
        Me.BtnNotification.Size = New System.Drawing.Size(42, 46)
        Me.BtnNotification.TabIndex = 31
        '
        'LblLicensed
        '
        Me.LblLicensed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblLicensed.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblLicensed.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicensed.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LblLicensed.Appearance.Options.UseBackColor = True
        Me.LblLicensed.Appearance.Options.UseFont = True
        Me.LblLicensed.Appearance.Options.UseForeColor = True
        Me.LblLicensed.Appearance.Options.UseTextOptions = True
        Me.LblLicensed.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblLicensed.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLicensed.Location = New System.Drawing.Point(91, 824)
        Me.LblLicensed.Name = "LblLicensed"
        Me.LblLicensed.Size = New System.Drawing.Size(78, 13)
        Me.LblLicensed.TabIndex = 16
        Me.LblLicensed.Text = "LICENSED"
        '
        'LblVersion
        '
        Me.LblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblVersion.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersion.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LblVersion.Appearance.Options.UseFont = True
        Me.LblVersion.Appearance.Options.UseForeColor = True
        Me.LblVersion.Appearance.Options.UseTextOptions = True
        Me.LblVersion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblVersion.Location = New System.Drawing.Point(5, 824)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(80, 13)
        Me.LblVersion.TabIndex = 15
        Me.LblVersion.Text = "Version"
        '
        'BtnMIS
        '
        Me.BtnMIS.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMIS.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnMIS.Appearance.Options.UseFont = True
        Me.BtnMIS.Appearance.Options.UseForeColor = True
        Me.BtnMIS.Appearance.Options.UseTextOptions = True
        Me.BtnMIS.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BtnMIS.ImageOptions.Image = CType(resources.GetObject("BtnMIS.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMIS.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnMIS.ImageOptions.ImageToTextIndent = 25
        Me.BtnMIS.Location = New System.Drawing.Point(5, 382)
        Me.BtnMIS.Name = "BtnMIS"
        Me.BtnMIS.Size = New System.Drawing.Size(167, 40)
        Me.BtnMIS.TabIndex = 14
        Me.BtnMIS.Text = "MIS"
        '
        'BtnMenuSize
        '
        Me.BtnMenuSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMenuSize.ImageOptions.ImageIndex = 1
        Me.BtnMenuSize.ImageOptions.ImageList = Me.ImageCollection1
        Me.BtnMenuSize.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMenuSize.Location = New System.Drawing.Point(139, 773)
        Me.BtnMenuSize.Name = "BtnMenuSize"
        Me.BtnMenuSize.Size = New System.Drawing.Size(30, 33)
        Me.BtnMenuSize.TabIndex = 13
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "next_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(1, "prev_32x32.png")
        '
        'BtnTrafficSheet
        '
        Me.BtnTrafficSheet.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTrafficSheet.Appearance.Options.UseFont = True
        Me.BtnTrafficSheet.Appearance.Options.UseTextOptions = True
        Me.BtnTrafficSheet.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BtnTrafficSheet.ImageOptions.Image = CType(resources.GetObject("BtnTrafficSheet.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnTrafficSheet.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnTrafficSheet.ImageOptions.ImageToTextIndent = 25
        Me.BtnTrafficSheet.Location = New System.Drawing.Point(5, 184)
        Me.BtnTrafficSheet.Name = "BtnTrafficSheet"
        Me.BtnTrafficSheet.Size = New System.Drawing.Size(167, 40)
        Me.BtnTrafficSheet.TabIndex = 12
        Me.BtnTrafficSheet.Text = "Trip Shedule"
        '
        'btnBookings
        '
        Me.btnBookings.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookings.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBookings.Appearance.Options.UseFont = True
        Me.btnBookings.Appearance.Options.UseForeColor = True
        Me.btnBookings.Appearance.Options.UseTextOptions = True
        Me.btnBookings.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnBookings.ImageOptions.Image = CType(resources.GetObject("btnBookings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBookings.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBookings.ImageOptions.ImageToTextIndent = 25
        Me.btnBookings.Location = New System.Drawing.Point(5, 105)
        Me.btnBookings.Name = "btnBookings"
        Me.btnBookings.Size = New System.Drawing.Size(167, 40)
        Me.btnBookings.TabIndex = 11
        Me.btnBookings.Text = "Bookings"
        '
        'btnTools
        '
        Me.btnTools.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTools.Appearance.Options.UseFont = True
        Me.btnTools.Appearance.Options.UseTextOptions = True
        Me.btnTools.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnTools.ImageOptions.Image = CType(resources.GetObject("btnTools.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTools.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnTools.ImageOptions.ImageToTextIndent = 25
        Me.btnTools.Location = New System.Drawing.Point(5, 422)
        Me.btnTools.Name = "btnTools"
        Me.btnTools.Size = New System.Drawing.Size(167, 40)
        Me.btnTools.TabIndex = 10
        Me.btnTools.Text = "Tools"
        '
        'PbCompanyLogo
        '
        Me.PbCompanyLogo.BackColor = System.Drawing.Color.White
        Me.PbCompanyLogo.Image = My.Resources.Resources.sydetix_logo_padding
        Me.PbCompanyLogo.Location = New System.Drawing.Point(0, 0)
        Me.PbCompanyLogo.Name = "PbCompanyLogo"
        Me.PbCompanyLogo.Size = New System.Drawing.Size(171, 60)
        Me.PbCompanyLogo.TabIndex = 7
        Me.PbCompanyLogo.TabStop = False
        '
        'btnSettings
        '
        Me.btnSettings.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSettings.Appearance.Options.UseFont = True
        Me.btnSettings.Appearance.Options.UseForeColor = True
        Me.btnSettings.Appearance.Options.UseTextOptions = True
        Me.btnSettings.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSettings.ImageOptions.Image = CType(resources.GetObject("btnSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettings.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSettings.ImageOptions.ImageToTextIndent = 25
        Me.btnSettings.Location = New System.Drawing.Point(5, 462)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(167, 40)
        Me.btnSettings.TabIndex = 6
        Me.btnSettings.Text = "Settings"
        '
        'btnUsers
        '
        Me.btnUsers.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUsers.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnUsers.Appearance.Options.UseFont = True
        Me.btnUsers.Appearance.Options.UseForeColor = True
        Me.btnUsers.Appearance.Options.UseTextOptions = True
        Me.btnUsers.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnUsers.ImageOptions.Image = CType(resources.GetObject("btnUsers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUsers.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnUsers.ImageOptions.ImageToTextIndent = 25
        Me.btnUsers.Location = New System.Drawing.Point(5, 343)
        Me.btnUsers.Name = "btnUsers"
        Me.btnUsers.Size = New System.Drawing.Size(167, 40)
        Me.btnUsers.TabIndex = 5
        Me.btnUsers.Text = "Users/Groups"
        '
        'btnLocations
        '
        Me.btnLocations.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocations.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLocations.Appearance.Options.UseFont = True
        Me.btnLocations.Appearance.Options.UseForeColor = True
        Me.btnLocations.Appearance.Options.UseTextOptions = True
        Me.btnLocations.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnLocations.ImageOptions.Image = CType(resources.GetObject("btnLocations.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLocations.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnLocations.ImageOptions.ImageToTextIndent = 25
        Me.btnLocations.Location = New System.Drawing.Point(5, 303)
        Me.btnLocations.Name = "btnLocations"
        Me.btnLocations.Size = New System.Drawing.Size(167, 40)
        Me.btnLocations.TabIndex = 4
        Me.btnLocations.Text = "Locations"
        '
        'btnDirectory
        '
        Me.btnDirectory.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirectory.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDirectory.Appearance.Options.UseFont = True
        Me.btnDirectory.Appearance.Options.UseForeColor = True
        Me.btnDirectory.Appearance.Options.UseTextOptions = True
        Me.btnDirectory.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnDirectory.ImageOptions.Image = CType(resources.GetObject("btnDirectory.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDirectory.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDirectory.ImageOptions.ImageToTextIndent = 25
        Me.btnDirectory.Location = New System.Drawing.Point(5, 263)
        Me.btnDirectory.Name = "btnDirectory"
        Me.btnDirectory.Size = New System.Drawing.Size(167, 40)
        Me.btnDirectory.TabIndex = 3
        Me.btnDirectory.Text = "Directory"
        '
        'btnVehicles
        '
        Me.btnVehicles.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVehicles.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnVehicles.Appearance.Options.UseFont = True
        Me.btnVehicles.Appearance.Options.UseForeColor = True
        Me.btnVehicles.Appearance.Options.UseTextOptions = True
        Me.btnVehicles.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnVehicles.ImageOptions.Image = CType(resources.GetObject("btnVehicles.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVehicles.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnVehicles.ImageOptions.ImageToTextIndent = 25
        Me.btnVehicles.Location = New System.Drawing.Point(5, 224)
        Me.btnVehicles.Name = "btnVehicles"
        Me.btnVehicles.Size = New System.Drawing.Size(167, 40)
        Me.btnVehicles.TabIndex = 2
        Me.btnVehicles.Text = "Vehicles"
        '
        'btnTrips
        '
        Me.btnTrips.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrips.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTrips.Appearance.Options.UseFont = True
        Me.btnTrips.Appearance.Options.UseForeColor = True
        Me.btnTrips.Appearance.Options.UseTextOptions = True
        Me.btnTrips.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnTrips.ImageOptions.Image = CType(resources.GetObject("btnTrips.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTrips.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnTrips.ImageOptions.ImageToTextIndent = 25
        Me.btnTrips.Location = New System.Drawing.Point(5, 144)
        Me.btnTrips.Name = "btnTrips"
        Me.btnTrips.Size = New System.Drawing.Size(167, 40)
        Me.btnTrips.TabIndex = 1
        Me.btnTrips.Text = "Trips/Loads"
        '
        'btnDashboard
        '
        Me.btnDashboard.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDashboard.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDashboard.Appearance.Options.UseFont = True
        Me.btnDashboard.Appearance.Options.UseForeColor = True
        Me.btnDashboard.Appearance.Options.UseTextOptions = True
        Me.btnDashboard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnDashboard.ImageOptions.Image = CType(resources.GetObject("btnDashboard.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDashboard.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDashboard.ImageOptions.ImageToTextIndent = 25
        Me.btnDashboard.Location = New System.Drawing.Point(5, 65)
        Me.btnDashboard.Name = "btnDashboard"
        Me.btnDashboard.Size = New System.Drawing.Size(166, 40)
        Me.btnDashboard.TabIndex = 0
        Me.btnDashboard.Text = "Dashboard"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelControl2.Controls.Add(Me.FlyoutPanel1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(178, 0)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1243, 849)
        Me.PanelControl2.TabIndex = 2
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FlyoutPanel1.Appearance.Options.UseBackColor = True
        Me.FlyoutPanel1.Controls.Add(Me.FpNotification)
        Me.FlyoutPanel1.Location = New System.Drawing.Point(510, 318)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
        Me.FlyoutPanel1.Options.CloseOnOuterClick = True
        Me.FlyoutPanel1.OptionsBeakPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FlyoutPanel1.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.FlyoutPanel1.OptionsButtonPanel.ButtonPanelHeight = 40
        Me.FlyoutPanel1.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("View", True, ButtonImageOptions5, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, False), New DevExpress.Utils.PeekFormButton("Action", True, ButtonImageOptions6, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, False), New DevExpress.Utils.PeekFormButton("Dismiss", True, ButtonImageOptions7, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, False)})
        Me.FlyoutPanel1.OptionsButtonPanel.ShowButtonPanel = True
        Me.FlyoutPanel1.OwnerControl = Me
        Me.FlyoutPanel1.Padding = New System.Windows.Forms.Padding(0, 40, 0, 0)
        Me.FlyoutPanel1.Size = New System.Drawing.Size(518, 463)
        Me.FlyoutPanel1.TabIndex = 0
        '
        'FpNotification
        '
        Me.FpNotification.Controls.Add(Me.LabelControl1)
        Me.FpNotification.Controls.Add(Me.GcNotifications)
        Me.FpNotification.Controls.Add(Me.PanelControl1)
        Me.FpNotification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpNotification.FlyoutPanel = Me.FlyoutPanel1
        Me.FpNotification.Location = New System.Drawing.Point(0, 40)
        Me.FpNotification.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.FpNotification.LookAndFeel.UseDefaultLookAndFeel = False
        Me.FpNotification.Name = "FpNotification"
        Me.FpNotification.Size = New System.Drawing.Size(518, 423)
        Me.FpNotification.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(77, 392)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(378, 16)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Click anywhere on the main form to dismiss this window"
        '
        'GcNotifications
        '
        Me.GcNotifications.Location = New System.Drawing.Point(5, 46)
        Me.GcNotifications.MainView = Me.GridView1
        Me.GcNotifications.Name = "GcNotifications"
        Me.GcNotifications.Size = New System.Drawing.Size(508, 340)
        Me.GcNotifications.TabIndex = 28
        Me.GcNotifications.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.GridControl = Me.GcNotifications
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Time"
        Me.GridColumn1.FieldName = "Time"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 50
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Event"
        Me.GridColumn3.FieldName = "Event"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Event Description"
        Me.GridColumn4.FieldName = "EventDescription"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 250
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(514, 38)
        Me.PanelControl1.TabIndex = 27
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(159, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(194, 24)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Notifications (DEMO)"
        '
        'FParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1421, 849)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.MenuPanel)
        Me.IconOptions.Icon = CType(resources.GetObject("FParent.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = CType(resources.GetObject("FParent.IconOptions.Image"), System.Drawing.Image)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DALRIVIO Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.MenuPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuPanel.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel1.ResumeLayout(False)
        CType(Me.FpNotification, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FpNotification.ResumeLayout(False)
        Me.FpNotification.PerformLayout()
        CType(Me.GcNotifications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUsers As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLocations As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDirectory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVehicles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTrips As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDashboard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbCompanyLogo As PictureBox
    Friend WithEvents btnTools As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBookings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTrafficSheet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMenuSize As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BtnMIS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLicensed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnNotification As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FpNotification As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GcNotifications As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
