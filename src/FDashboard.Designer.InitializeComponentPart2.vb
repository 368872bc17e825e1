Partial Class FDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDashboard))
        Dim BtnViewUpdateDetails As DevExpress.XtraEditors.SimpleButton = New DevExpress.XtraEditors.SimpleButton()
        '
        'BtnViewUpdateDetails
        '
        BtnViewUpdateDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BtnViewUpdateDetails.Appearance.BackColor = System.Drawing.Color.Teal
        BtnViewUpdateDetails.Appearance.BackColor2 = System.Drawing.Color.Teal
        BtnViewUpdateDetails.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnViewUpdateDetails.Appearance.Options.UseBackColor = True
        BtnViewUpdateDetails.Appearance.Options.UseFont = True
        BtnViewUpdateDetails.Location = New System.Drawing.Point(138, 407)
        BtnViewUpdateDetails.LookAndFeel.SkinName = "DevExpress Style"
        BtnViewUpdateDetails.LookAndFeel.UseDefaultLookAndFeel = False
        BtnViewUpdateDetails.Name = "BtnViewUpdateDetails"
        BtnViewUpdateDetails.Size = New System.Drawing.Size(199, 36)
        BtnViewUpdateDetails.TabIndex = 5
        BtnViewUpdateDetails.Text = "View Update Details"
        AddHandler BtnViewUpdateDetails.Click, AddressOf BtnViewUpdateDetails_Click
        '
        'LabelControl1
        '
        LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Appearance.Options.UseForeColor = True
        LabelControl1.Location = New System.Drawing.Point(22, 16)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(114, 25)
        LabelControl1.TabIndex = 1
        LabelControl1.Text = "Dashboard"
        '
        'TopPanel
        '
        TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        TopPanel.Appearance.Options.UseBackColor = True
        TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TopPanel.Controls.Add(btnRefreshStats)
        TopPanel.Controls.Add(LabelControl1)
        TopPanel.Controls.Add(TxtMyCompany)
        TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        TopPanel.Location = New System.Drawing.Point(0, 0)
        TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        TopPanel.Name = "TopPanel"
        TopPanel.Size = New System.Drawing.Size(1530, 60)
        TopPanel.TabIndex = 2
        '
        'btnRefreshStats
        '
        btnRefreshStats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnRefreshStats.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnRefreshStats.Appearance.ForeColor = System.Drawing.Color.White
        btnRefreshStats.Appearance.Options.UseFont = True
        btnRefreshStats.Appearance.Options.UseForeColor = True
        btnRefreshStats.Location = New System.Drawing.Point(1330, 12)
        btnRefreshStats.LookAndFeel.SkinName = "DevExpress Dark Style"
        btnRefreshStats.LookAndFeel.UseDefaultLookAndFeel = False
        btnRefreshStats.Name = "btnRefreshStats"
        btnRefreshStats.Size = New System.Drawing.Size(160, 36)
        btnRefreshStats.TabIndex = 3
        btnRefreshStats.Text = "Refresh Statistics"
        '
        'TxtMyCompany
        '
        TxtMyCompany.Enabled = False
        TxtMyCompany.Location = New System.Drawing.Point(458, 21)
        TxtMyCompany.Name = "TxtMyCompany"
        TxtMyCompany.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtMyCompany.Properties.Appearance.Options.UseFont = True
        TxtMyCompany.Properties.Appearance.Options.UseTextOptions = True
        TxtMyCompany.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TxtMyCompany.Properties.CharacterCasing = CharacterCasing.Upper
        TxtMyCompany.Size = New System.Drawing.Size(319, 24)
        TxtMyCompany.TabIndex = 14
        '
        'GbThisWeeksActivity
        '
        GbThisWeeksActivity.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        GbThisWeeksActivity.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GbThisWeeksActivity.AppearanceCaption.Options.UseBorderColor = True
        GbThisWeeksActivity.AppearanceCaption.Options.UseFont = True
        GbThisWeeksActivity.Controls.Add(LblThisWeekNo)
        GbThisWeeksActivity.Controls.Add(PeDay7)
        GbThisWeeksActivity.Controls.Add(PeDay6)
        GbThisWeeksActivity.Controls.Add(PeDay5)
        GbThisWeeksActivity.Controls.Add(PeDay4)
        GbThisWeeksActivity.Controls.Add(PeDay3)
        GbThisWeeksActivity.Controls.Add(PeDay2)
        GbThisWeeksActivity.Controls.Add(PeDay1)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered7)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered6)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered5)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered4)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered3)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered2)
        GbThisWeeksActivity.Controls.Add(LblUnDelivered1)
        GbThisWeeksActivity.Controls.Add(LblDelivered7)
        GbThisWeeksActivity.Controls.Add(LblDelivered6)
        GbThisWeeksActivity.Controls.Add(LblDelivered5)
        GbThisWeeksActivity.Controls.Add(LblDelivered4)
        GbThisWeeksActivity.Controls.Add(LblDelivered3)
        GbThisWeeksActivity.Controls.Add(LblDelivered2)
        GbThisWeeksActivity.Controls.Add(LbLDelivered1)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned7)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned6)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned5)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned4)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned3)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned2)
        GbThisWeeksActivity.Controls.Add(LblUnAssigned1)
        GbThisWeeksActivity.Controls.Add(LabelControl5)
        GbThisWeeksActivity.Controls.Add(LabelControl4)
        GbThisWeeksActivity.Controls.Add(LabelControl3)
        GbThisWeeksActivity.Controls.Add(LblDeliveries7)
        GbThisWeeksActivity.Controls.Add(LblDeliveries6)
        GbThisWeeksActivity.Controls.Add(LblDeliveries5)
        GbThisWeeksActivity.Controls.Add(LblDeliveries4)
        GbThisWeeksActivity.Controls.Add(LblDeliveries3)
        GbThisWeeksActivity.Controls.Add(LblDeliveries2)
        GbThisWeeksActivity.Controls.Add(LblDeliveries1)
        GbThisWeeksActivity.Controls.Add(LblDate7)
        GbThisWeeksActivity.Controls.Add(LblDate6)
        GbThisWeeksActivity.Controls.Add(LblDate5)
        GbThisWeeksActivity.Controls.Add(LblDate4)
        GbThisWeeksActivity.Controls.Add(LblDate3)
        GbThisWeeksActivity.Controls.Add(LblDate2)
        GbThisWeeksActivity.Controls.Add(LblDate1)
        GbThisWeeksActivity.Controls.Add(LabelControl10)
        GbThisWeeksActivity.Controls.Add(LblDay7)
        GbThisWeeksActivity.Controls.Add(LblDay6)
        GbThisWeeksActivity.Controls.Add(LblDay5)
        GbThisWeeksActivity.Controls.Add(LblDay4)
        GbThisWeeksActivity.Controls.Add(LblDay3)
        GbThisWeeksActivity.Controls.Add(LblDay2)
        GbThisWeeksActivity.Controls.Add(LblDay1)
        GbThisWeeksActivity.Location = New System.Drawing.Point(22, 370)
        GbThisWeeksActivity.Name = "GbThisWeeksActivity"
        GbThisWeeksActivity.Size = New System.Drawing.Size(979, 282)
        GbThisWeeksActivity.TabIndex = 15
        GbThisWeeksActivity.Text = "Activity This Week"
        '
        'LblThisWeekNo
        '
        LblThisWeekNo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblThisWeekNo.Appearance.ForeColor = System.Drawing.Color.Teal
        LblThisWeekNo.Appearance.Options.UseFont = True
        LblThisWeekNo.Appearance.Options.UseForeColor = True
        LblThisWeekNo.Location = New System.Drawing.Point(15, 41)
        LblThisWeekNo.Name = "LblThisWeekNo"
        LblThisWeekNo.Size = New System.Drawing.Size(64, 16)
        LblThisWeekNo.TabIndex = 54
        LblThisWeekNo.Text = "Week No"
        '
        'PeDay7
        '
        PeDay7.EditValue = resources.GetObject("PeDay7.EditValue")
        PeDay7.Location = New System.Drawing.Point(843, 232)
        PeDay7.Name = "PeDay7"
        PeDay7.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay7.Size = New System.Drawing.Size(42, 35)
        PeDay7.TabIndex = 53
        PeDay7.Visible = False
        '
        'PeDay6
        '
        PeDay6.EditValue = resources.GetObject("PeDay6.EditValue")
        PeDay6.Location = New System.Drawing.Point(741, 232)
        PeDay6.Name = "PeDay6"
        PeDay6.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay6.Size = New System.Drawing.Size(42, 35)
        PeDay6.TabIndex = 52
        PeDay6.Visible = False
        '
        'PeDay5
        '
        PeDay5.EditValue = resources.GetObject("PeDay5.EditValue")
        PeDay5.Location = New System.Drawing.Point(639, 232)
        PeDay5.Name = "PeDay5"
        PeDay5.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay5.Size = New System.Drawing.Size(42, 35)
        PeDay5.TabIndex = 51
        PeDay5.Visible = False
        '
        'PeDay4
        '
        PeDay4.EditValue = resources.GetObject("PeDay4.EditValue")
        PeDay4.Location = New System.Drawing.Point(537, 232)
        PeDay4.Name = "PeDay4"
        PeDay4.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay4.Size = New System.Drawing.Size(42, 35)
        PeDay4.TabIndex = 50
        PeDay4.Visible = False
        '
        'PeDay3
        '
        PeDay3.EditValue = resources.GetObject("PeDay3.EditValue")
        PeDay3.Location = New System.Drawing.Point(435, 232)
        PeDay3.Name = "PeDay3"
        PeDay3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay3.Size = New System.Drawing.Size(42, 35)
        PeDay3.TabIndex = 49
        PeDay3.Visible = False
        '
        'PeDay2
        '
        PeDay2.EditValue = resources.GetObject("PeDay2.EditValue")
        PeDay2.Location = New System.Drawing.Point(333, 232)
        PeDay2.Name = "PeDay2"
        PeDay2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay2.Size = New System.Drawing.Size(42, 35)
        PeDay2.TabIndex = 48
        PeDay2.Visible = False
        '
        'PeDay1
        '
        PeDay1.EditValue = resources.GetObject("PeDay1.EditValue")
        PeDay1.Location = New System.Drawing.Point(231, 232)
        PeDay1.Name = "PeDay1"
        PeDay1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PeDay1.Size = New System.Drawing.Size(42, 35)
        PeDay1.TabIndex = 47
        PeDay1.Visible = False
        '
        'LblUnDelivered7
        '
        LblUnDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered7.Appearance.Options.UseFont = True
        LblUnDelivered7.Appearance.Options.UseForeColor = True
        LblUnDelivered7.Appearance.Options.UseTextOptions = True
        LblUnDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered7.Location = New System.Drawing.Point(823, 170)
        LblUnDelivered7.Name = "LblUnDelivered7"
        LblUnDelivered7.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered7.TabIndex = 46
        LblUnDelivered7.Text = "UnDelivered7"
        '
        'LblUnDelivered6
        '
        LblUnDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered6.Appearance.Options.UseFont = True
        LblUnDelivered6.Appearance.Options.UseForeColor = True
        LblUnDelivered6.Appearance.Options.UseTextOptions = True
        LblUnDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered6.Location = New System.Drawing.Point(721, 168)
        LblUnDelivered6.Name = "LblUnDelivered6"
        LblUnDelivered6.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered6.TabIndex = 45
        LblUnDelivered6.Text = "UnDelivered6"
        '
        'LblUnDelivered5
        '
        LblUnDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered5.Appearance.Options.UseFont = True
        LblUnDelivered5.Appearance.Options.UseForeColor = True
        LblUnDelivered5.Appearance.Options.UseTextOptions = True
        LblUnDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered5.Location = New System.Drawing.Point(619, 170)
        LblUnDelivered5.Name = "LblUnDelivered5"
        LblUnDelivered5.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered5.TabIndex = 44
        LblUnDelivered5.Text = "UnDelivered5"
        '
        'LblUnDelivered4
        '
        LblUnDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered4.Appearance.Options.UseFont = True
        LblUnDelivered4.Appearance.Options.UseForeColor = True
        LblUnDelivered4.Appearance.Options.UseTextOptions = True
        LblUnDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered4.Location = New System.Drawing.Point(517, 168)
        LblUnDelivered4.Name = "LblUnDelivered4"
        LblUnDelivered4.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered4.TabIndex = 43
        LblUnDelivered4.Text = "UnDelivered4"
        '
        'LblUnDelivered3
        '
        LblUnDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered3.Appearance.Options.UseFont = True
        LblUnDelivered3.Appearance.Options.UseForeColor = True
        LblUnDelivered3.Appearance.Options.UseTextOptions = True
        LblUnDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered3.Location = New System.Drawing.Point(415, 168)
        LblUnDelivered3.Name = "LblUnDelivered3"
        LblUnDelivered3.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered3.TabIndex = 42
        LblUnDelivered3.Text = "UnDelivered3"
        '
        'LblUnDelivered2
        '
        LblUnDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered2.Appearance.Options.UseFont = True
        LblUnDelivered2.Appearance.Options.UseForeColor = True
        LblUnDelivered2.Appearance.Options.UseTextOptions = True
        LblUnDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered2.Location = New System.Drawing.Point(313, 170)
        LblUnDelivered2.Name = "LblUnDelivered2"
        LblUnDelivered2.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered2.TabIndex = 41
        LblUnDelivered2.Text = "UnDelivered2"
        '
        'LblUnDelivered1
        '
        LblUnDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnDelivered1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnDelivered1.Appearance.Options.UseFont = True
        LblUnDelivered1.Appearance.Options.UseForeColor = True
        LblUnDelivered1.Appearance.Options.UseTextOptions = True
        LblUnDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnDelivered1.Location = New System.Drawing.Point(211, 170)
        LblUnDelivered1.Name = "LblUnDelivered1"
        LblUnDelivered1.Size = New System.Drawing.Size(83, 16)
        LblUnDelivered1.TabIndex = 40
        LblUnDelivered1.Text = "UnDelivered1"
        '
        'LblDelivered7
        '
        LblDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered7.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered7.Appearance.Options.UseFont = True
        LblDelivered7.Appearance.Options.UseForeColor = True
        LblDelivered7.Appearance.Options.UseTextOptions = True
        LblDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered7.Location = New System.Drawing.Point(823, 201)
        LblDelivered7.Name = "LblDelivered7"
        LblDelivered7.Size = New System.Drawing.Size(83, 16)
        LblDelivered7.TabIndex = 39
        LblDelivered7.Text = "Delivered7"
        '
        'LblDelivered6
        '
        LblDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered6.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered6.Appearance.Options.UseFont = True
        LblDelivered6.Appearance.Options.UseForeColor = True
        LblDelivered6.Appearance.Options.UseTextOptions = True
        LblDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered6.Location = New System.Drawing.Point(721, 201)
        LblDelivered6.Name = "LblDelivered6"
        LblDelivered6.Size = New System.Drawing.Size(83, 16)
        LblDelivered6.TabIndex = 38
        LblDelivered6.Text = "Delivered6"
        '
        'LblDelivered5
        '
        LblDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered5.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered5.Appearance.Options.UseFont = True
        LblDelivered5.Appearance.Options.UseForeColor = True
        LblDelivered5.Appearance.Options.UseTextOptions = True
        LblDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered5.Location = New System.Drawing.Point(619, 201)
        LblDelivered5.Name = "LblDelivered5"
        LblDelivered5.Size = New System.Drawing.Size(83, 16)
        LblDelivered5.TabIndex = 37
        LblDelivered5.Text = "Delivered5"
        '
        'LblDelivered4
        '
        LblDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered4.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered4.Appearance.Options.UseFont = True
        LblDelivered4.Appearance.Options.UseForeColor = True
        LblDelivered4.Appearance.Options.UseTextOptions = True
        LblDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered4.Location = New System.Drawing.Point(517, 201)
        LblDelivered4.Name = "LblDelivered4"
        LblDelivered4.Size = New System.Drawing.Size(83, 16)
        LblDelivered4.TabIndex = 36
        LblDelivered4.Text = "Delivered4"
        '
        'LblDelivered3
        '
        LblDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered3.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered3.Appearance.Options.UseFont = True
        LblDelivered3.Appearance.Options.UseForeColor = True
        LblDelivered3.Appearance.Options.UseTextOptions = True
        LblDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered3.Location = New System.Drawing.Point(415, 201)
        LblDelivered3.Name = "LblDelivered3"
        LblDelivered3.Size = New System.Drawing.Size(83, 16)
        LblDelivered3.TabIndex = 35
        LblDelivered3.Text = "Delivered3"
        '
        'LblDelivered2
        '
        LblDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDelivered2.Appearance.ForeColor = System.Drawing.Color.Green
        LblDelivered2.Appearance.Options.UseFont = True
        LblDelivered2.Appearance.Options.UseForeColor = True
        LblDelivered2.Appearance.Options.UseTextOptions = True
        LblDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDelivered2.Location = New System.Drawing.Point(313, 201)
        LblDelivered2.Name = "LblDelivered2"
        LblDelivered2.Size = New System.Drawing.Size(83, 16)
        LblDelivered2.TabIndex = 34
        LblDelivered2.Text = "Delivered2"
        '
        'LbLDelivered1
        '
        LbLDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LbLDelivered1.Appearance.ForeColor = System.Drawing.Color.Green
        LbLDelivered1.Appearance.Options.UseFont = True
        LbLDelivered1.Appearance.Options.UseForeColor = True
        LbLDelivered1.Appearance.Options.UseTextOptions = True
        LbLDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LbLDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LbLDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LbLDelivered1.Location = New System.Drawing.Point(211, 201)
        LbLDelivered1.Name = "LbLDelivered1"
        LbLDelivered1.Size = New System.Drawing.Size(83, 16)
        LbLDelivered1.TabIndex = 33
        LbLDelivered1.Text = "Delivered1"
        '
        'LblUnAssigned7
        '
        LblUnAssigned7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned7.Appearance.Options.UseFont = True
        LblUnAssigned7.Appearance.Options.UseForeColor = True
        LblUnAssigned7.Appearance.Options.UseTextOptions = True
        LblUnAssigned7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned7.Location = New System.Drawing.Point(823, 139)
        LblUnAssigned7.Name = "LblUnAssigned7"
        LblUnAssigned7.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned7.TabIndex = 32
        LblUnAssigned7.Text = "UnAssigned7"
        '
        'LblUnAssigned6
        '
        LblUnAssigned6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned6.Appearance.Options.UseFont = True
        LblUnAssigned6.Appearance.Options.UseForeColor = True
        LblUnAssigned6.Appearance.Options.UseTextOptions = True
        LblUnAssigned6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned6.Location = New System.Drawing.Point(721, 139)
        LblUnAssigned6.Name = "LblUnAssigned6"
        LblUnAssigned6.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned6.TabIndex = 31
        LblUnAssigned6.Text = "UnAssigned6"
        '
        'LblUnAssigned5
        '
        LblUnAssigned5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned5.Appearance.Options.UseFont = True
        LblUnAssigned5.Appearance.Options.UseForeColor = True
        LblUnAssigned5.Appearance.Options.UseTextOptions = True
        LblUnAssigned5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned5.Location = New System.Drawing.Point(619, 139)
        LblUnAssigned5.Name = "LblUnAssigned5"
        LblUnAssigned5.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned5.TabIndex = 30
        LblUnAssigned5.Text = "UnAssigned5"
        '
        'LblUnAssigned4
        '
        LblUnAssigned4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned4.Appearance.Options.UseFont = True
        LblUnAssigned4.Appearance.Options.UseForeColor = True
        LblUnAssigned4.Appearance.Options.UseTextOptions = True
        LblUnAssigned4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned4.Location = New System.Drawing.Point(517, 139)
        LblUnAssigned4.Name = "LblUnAssigned4"
        LblUnAssigned4.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned4.TabIndex = 29
        LblUnAssigned4.Text = "UnAssigned4"
        '
        'LblUnAssigned3
        '
        LblUnAssigned3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned3.Appearance.Options.UseFont = True
        LblUnAssigned3.Appearance.Options.UseForeColor = True
        LblUnAssigned3.Appearance.Options.UseTextOptions = True
        LblUnAssigned3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned3.Location = New System.Drawing.Point(415, 139)
        LblUnAssigned3.Name = "LblUnAssigned3"
        LblUnAssigned3.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned3.TabIndex = 28
        LblUnAssigned3.Text = "UnAssigned3"
        '
        'LblUnAssigned2
        '
        LblUnAssigned2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned2.Appearance.Options.UseFont = True
        LblUnAssigned2.Appearance.Options.UseForeColor = True
        LblUnAssigned2.Appearance.Options.UseTextOptions = True
        LblUnAssigned2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned2.Location = New System.Drawing.Point(313, 139)
        LblUnAssigned2.Name = "LblUnAssigned2"
        LblUnAssigned2.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned2.TabIndex = 27
        LblUnAssigned2.Text = "UnAssigned2"
        '
        'LblUnAssigned1
        '
        LblUnAssigned1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUnAssigned1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LblUnAssigned1.Appearance.Options.UseFont = True
        LblUnAssigned1.Appearance.Options.UseForeColor = True
        LblUnAssigned1.Appearance.Options.UseTextOptions = True
        LblUnAssigned1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblUnAssigned1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblUnAssigned1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblUnAssigned1.Location = New System.Drawing.Point(211, 139)
        LblUnAssigned1.Name = "LblUnAssigned1"
        LblUnAssigned1.Size = New System.Drawing.Size(83, 16)
        LblUnAssigned1.TabIndex = 26
        LblUnAssigned1.Text = "UnAssigned1"
        '
        'LabelControl5
        '
        LabelControl5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.ForeColor = System.Drawing.Color.Green
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseForeColor = True
        LabelControl5.Location = New System.Drawing.Point(15, 201)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(68, 16)
        LabelControl5.TabIndex = 25
        LabelControl5.Text = "Delivered"
        '
        'LabelControl4
        '
        LabelControl4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Appearance.Options.UseForeColor = True
        LabelControl4.Location = New System.Drawing.Point(15, 170)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(165, 16)
        LabelControl4.TabIndex = 24
        LabelControl4.Text = "Assigned - UnDelivered"
        '
        'LabelControl3
        '
        LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.Location = New System.Drawing.Point(15, 139)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(158, 16)
        LabelControl3.TabIndex = 23
        LabelControl3.Text = "Unassigned Deliveries"
        '
        'LblDeliveries7
        '
        LblDeliveries7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries7.Appearance.Options.UseFont = True
        LblDeliveries7.Appearance.Options.UseTextOptions = True
        LblDeliveries7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries7.Location = New System.Drawing.Point(823, 108)
        LblDeliveries7.Name = "LblDeliveries7"
        LblDeliveries7.Size = New System.Drawing.Size(83, 16)
        LblDeliveries7.TabIndex = 21
        LblDeliveries7.Text = "Deliveries7"
        '
        'LblDeliveries6
        '
        LblDeliveries6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries6.Appearance.Options.UseFont = True
        LblDeliveries6.Appearance.Options.UseTextOptions = True
        LblDeliveries6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries6.Location = New System.Drawing.Point(721, 108)
        LblDeliveries6.Name = "LblDeliveries6"
        LblDeliveries6.Size = New System.Drawing.Size(83, 16)
        LblDeliveries6.TabIndex = 20
        LblDeliveries6.Text = "Deliveries6"
        '
        'LblDeliveries5
        '
        LblDeliveries5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries5.Appearance.Options.UseFont = True
        LblDeliveries5.Appearance.Options.UseTextOptions = True
        LblDeliveries5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries5.Location = New System.Drawing.Point(619, 108)
        LblDeliveries5.Name = "LblDeliveries5"
        LblDeliveries5.Size = New System.Drawing.Size(83, 16)
        LblDeliveries5.TabIndex = 19
        LblDeliveries5.Text = "Deliveries5"
        '
        'LblDeliveries4
        '
        LblDeliveries4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries4.Appearance.Options.UseFont = True
        LblDeliveries4.Appearance.Options.UseTextOptions = True
        LblDeliveries4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries4.Location = New System.Drawing.Point(517, 108)
        LblDeliveries4.Name = "LblDeliveries4"
        LblDeliveries4.Size = New System.Drawing.Size(83, 16)
        LblDeliveries4.TabIndex = 18
        LblDeliveries4.Text = "Deliveries4"
        '
        'LblDeliveries3
        '
        LblDeliveries3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries3.Appearance.Options.UseFont = True
        LblDeliveries3.Appearance.Options.UseTextOptions = True
        LblDeliveries3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries3.Location = New System.Drawing.Point(415, 108)
        LblDeliveries3.Name = "LblDeliveries3"
        LblDeliveries3.Size = New System.Drawing.Size(83, 16)
        LblDeliveries3.TabIndex = 17
        LblDeliveries3.Text = "Deliveries3"
        '
        'LblDeliveries2
        '
        LblDeliveries2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries2.Appearance.Options.UseFont = True
        LblDeliveries2.Appearance.Options.UseTextOptions = True
        LblDeliveries2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries2.Location = New System.Drawing.Point(313, 108)
        LblDeliveries2.Name = "LblDeliveries2"
        LblDeliveries2.Size = New System.Drawing.Size(83, 16)
        LblDeliveries2.TabIndex = 16
        LblDeliveries2.Text = "Deliveries2"
        '
        'LblDeliveries1
        '
        LblDeliveries1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDeliveries1.Appearance.Options.UseFont = True
        LblDeliveries1.Appearance.Options.UseTextOptions = True
        LblDeliveries1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDeliveries1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDeliveries1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDeliveries1.Location = New System.Drawing.Point(211, 108)
        LblDeliveries1.Name = "LblDeliveries1"
        LblDeliveries1.Size = New System.Drawing.Size(83, 16)
        LblDeliveries1.TabIndex = 15
        LblDeliveries1.Text = "Deliveries1"
        '
        'LblDate7
        '
        LblDate7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate7.Appearance.Options.UseFont = True
        LblDate7.Appearance.Options.UseTextOptions = True
        LblDate7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate7.Location = New System.Drawing.Point(823, 68)
        LblDate7.Name = "LblDate7"
        LblDate7.Size = New System.Drawing.Size(83, 16)
        LblDate7.TabIndex = 14
        LblDate7.Text = "Date7"
        '
        'LblDate6
        '
        LblDate6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate6.Appearance.Options.UseFont = True
        LblDate6.Appearance.Options.UseTextOptions = True
        LblDate6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate6.Location = New System.Drawing.Point(721, 68)
        LblDate6.Name = "LblDate6"
        LblDate6.Size = New System.Drawing.Size(83, 16)
        LblDate6.TabIndex = 13
        LblDate6.Text = "Date6"
        '
        'LblDate5
        '
        LblDate5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate5.Appearance.Options.UseFont = True
        LblDate5.Appearance.Options.UseTextOptions = True
        LblDate5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate5.Location = New System.Drawing.Point(619, 68)
        LblDate5.Name = "LblDate5"
        LblDate5.Size = New System.Drawing.Size(83, 16)
        LblDate5.TabIndex = 12
        LblDate5.Text = "Date5"
        '
        'LblDate4
        '
        LblDate4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate4.Appearance.Options.UseFont = True
        LblDate4.Appearance.Options.UseTextOptions = True
        LblDate4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate4.Location = New System.Drawing.Point(517, 68)
        LblDate4.Name = "LblDate4"
        LblDate4.Size = New System.Drawing.Size(83, 16)
        LblDate4.TabIndex = 11
        LblDate4.Text = "Date4"
        '
        'LblDate3
        '
        LblDate3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate3.Appearance.Options.UseFont = True
        LblDate3.Appearance.Options.UseTextOptions = True
        LblDate3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate3.Location = New System.Drawing.Point(415, 68)
        LblDate3.Name = "LblDate3"
        LblDate3.Size = New System.Drawing.Size(83, 16)
        LblDate3.TabIndex = 10
        LblDate3.Text = "Date3"
        '
        'LblDate2
        '
        LblDate2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate2.Appearance.Options.UseFont = True
        LblDate2.Appearance.Options.UseTextOptions = True
        LblDate2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate2.Location = New System.Drawing.Point(313, 68)
        LblDate2.Name = "LblDate2"
        LblDate2.Size = New System.Drawing.Size(83, 16)
        LblDate2.TabIndex = 9
        LblDate2.Text = "Date2"
        '
        'LblDate1
        '
        LblDate1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDate1.Appearance.Options.UseFont = True
        LblDate1.Appearance.Options.UseTextOptions = True
        LblDate1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDate1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDate1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDate1.Location = New System.Drawing.Point(211, 68)
        LblDate1.Name = "LblDate1"
        LblDate1.Size = New System.Drawing.Size(83, 16)
        LblDate1.TabIndex = 8
        LblDate1.Text = "Date1"
        '
        'LabelControl10
        '
        LabelControl10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Appearance.Options.UseForeColor = True
        LabelControl10.Location = New System.Drawing.Point(15, 108)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(71, 16)
        LabelControl10.TabIndex = 7
        LabelControl10.Text = "Deliveries"
        '
        'LblDay7
        '
        LblDay7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay7.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay7.Appearance.Options.UseFont = True
        LblDay7.Appearance.Options.UseForeColor = True
        LblDay7.Appearance.Options.UseTextOptions = True
        LblDay7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay7.Location = New System.Drawing.Point(823, 36)
        LblDay7.Name = "LblDay7"
        LblDay7.Size = New System.Drawing.Size(83, 26)
        LblDay7.TabIndex = 6
        LblDay7.Text = "Day7"
        '
        'LblDay6
        '
        LblDay6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay6.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay6.Appearance.Options.UseFont = True
        LblDay6.Appearance.Options.UseForeColor = True
        LblDay6.Appearance.Options.UseTextOptions = True
        LblDay6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay6.Location = New System.Drawing.Point(721, 36)
        LblDay6.Name = "LblDay6"
        LblDay6.Size = New System.Drawing.Size(83, 26)
        LblDay6.TabIndex = 5
        LblDay6.Text = "Day6"
        '
        'LblDay5
        '
        LblDay5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay5.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay5.Appearance.Options.UseFont = True
        LblDay5.Appearance.Options.UseForeColor = True
        LblDay5.Appearance.Options.UseTextOptions = True
        LblDay5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay5.Location = New System.Drawing.Point(619, 36)
        LblDay5.Name = "LblDay5"
        LblDay5.Size = New System.Drawing.Size(83, 26)
        LblDay5.TabIndex = 4
        LblDay5.Text = "Day5"
        '
        'LblDay4
        '
        LblDay4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay4.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay4.Appearance.Options.UseFont = True
        LblDay4.Appearance.Options.UseForeColor = True
        LblDay4.Appearance.Options.UseTextOptions = True
        LblDay4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay4.Location = New System.Drawing.Point(517, 36)
        LblDay4.Name = "LblDay4"
        LblDay4.Size = New System.Drawing.Size(83, 26)
        LblDay4.TabIndex = 3
        LblDay4.Text = "Day4"
        '
        'LblDay3
        '
        LblDay3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay3.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay3.Appearance.Options.UseFont = True
        LblDay3.Appearance.Options.UseForeColor = True
        LblDay3.Appearance.Options.UseTextOptions = True
        LblDay3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay3.Location = New System.Drawing.Point(415, 36)
        LblDay3.Name = "LblDay3"
        LblDay3.Size = New System.Drawing.Size(83, 26)
        LblDay3.TabIndex = 2
        LblDay3.Text = "Day3"
        '
        'LblDay2
        '
        LblDay2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay2.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay2.Appearance.Options.UseFont = True
        LblDay2.Appearance.Options.UseForeColor = True
        LblDay2.Appearance.Options.UseTextOptions = True
        LblDay2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay2.Location = New System.Drawing.Point(313, 36)
        LblDay2.Name = "LblDay2"
        LblDay2.Size = New System.Drawing.Size(83, 26)
        LblDay2.TabIndex = 1
        LblDay2.Text = "Day2"
        '
        'LblDay1
        '
        LblDay1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDay1.Appearance.ForeColor = System.Drawing.Color.Teal
        LblDay1.Appearance.Options.UseFont = True
        LblDay1.Appearance.Options.UseForeColor = True
        LblDay1.Appearance.Options.UseTextOptions = True
        LblDay1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LblDay1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LblDay1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LblDay1.Location = New System.Drawing.Point(211, 36)
        LblDay1.Name = "LblDay1"
        LblDay1.Size = New System.Drawing.Size(83, 26)
        LblDay1.TabIndex = 0
        LblDay1.Text = "Day1"
        '
        'GroupControl1
        '
        GroupControl1.AppearanceCaption.BorderColor = System.Drawing.Color.Teal
        GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl1.AppearanceCaption.Options.UseBorderColor = True
        GroupControl1.AppearanceCaption.Options.UseFont = True
        GroupControl1.Controls.Add(BtnViewUpdateDetails)

    End Sub
End Class
