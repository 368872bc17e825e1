Partial Class FDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDashboard))
        Me.GroupControl1.Controls.Add(Me.MemoEdit1)
        Me.GroupControl1.Location = New System.Drawing.Point(1020, 370)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(482, 570)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "DALRIVIO Announcements"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        Me.MemoEdit1.Enabled = False
        Me.MemoEdit1.Location = New System.Drawing.Point(5, 26)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.MemoEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.MemoEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MemoEdit1.Size = New System.Drawing.Size(472, 346)
        Me.MemoEdit1.TabIndex = 0
        '
        'GbLastWeeksActivity
        '
        Me.GbLastWeeksActivity.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GbLastWeeksActivity.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbLastWeeksActivity.AppearanceCaption.Options.UseBorderColor = True
        Me.GbLastWeeksActivity.AppearanceCaption.Options.UseFont = True
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLastWeekNo)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay7)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay6)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay5)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay4)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay3)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay2)
        Me.GbLastWeeksActivity.Controls.Add(Me.PeLwDay1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnDelivered1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDelivered1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwUnAssigned1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LabelControl27)
        Me.GbLastWeeksActivity.Controls.Add(Me.LabelControl28)
        Me.GbLastWeeksActivity.Controls.Add(Me.LabelControl29)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDeliveries1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LBlLwDate1)
        Me.GbLastWeeksActivity.Controls.Add(Me.LabelControl44)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay7)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay6)
        Me.GbLastWeeksActivity.Controls.Add(Me.LbLLwDay5)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay4)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay3)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay2)
        Me.GbLastWeeksActivity.Controls.Add(Me.LblLwDay1)
        Me.GbLastWeeksActivity.Location = New System.Drawing.Point(22, 82)
        Me.GbLastWeeksActivity.Name = "GbLastWeeksActivity"
        Me.GbLastWeeksActivity.Size = New System.Drawing.Size(979, 282)
        Me.GbLastWeeksActivity.TabIndex = 17
        Me.GbLastWeeksActivity.Text = "Activity Last Week"
        '
        'LblLastWeekNo
        '
        Me.LblLastWeekNo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastWeekNo.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLastWeekNo.Appearance.Options.UseFont = True
        Me.LblLastWeekNo.Appearance.Options.UseForeColor = True
        Me.LblLastWeekNo.Location = New System.Drawing.Point(15, 41)
        Me.LblLastWeekNo.Name = "LblLastWeekNo"
        Me.LblLastWeekNo.Size = New System.Drawing.Size(64, 16)
        Me.LblLastWeekNo.TabIndex = 55
        Me.LblLastWeekNo.Text = "Week No"
        '
        'PeLwDay7
        '
        Me.PeLwDay7.EditValue = CType(resources.GetObject("PeLwDay7.EditValue"), Object)
        Me.PeLwDay7.Location = New System.Drawing.Point(843, 232)
        Me.PeLwDay7.Name = "PeLwDay7"
        Me.PeLwDay7.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay7.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay7.TabIndex = 53
        Me.PeLwDay7.Visible = False
        '
        'PeLwDay6
        '
        Me.PeLwDay6.EditValue = CType(resources.GetObject("PeLwDay6.EditValue"), Object)
        Me.PeLwDay6.Location = New System.Drawing.Point(741, 232)
        Me.PeLwDay6.Name = "PeLwDay6"
        Me.PeLwDay6.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay6.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay6.TabIndex = 52
        Me.PeLwDay6.Visible = False
        '
        'PeLwDay5
        '
        Me.PeLwDay5.EditValue = CType(resources.GetObject("PeLwDay5.EditValue"), Object)
        Me.PeLwDay5.Location = New System.Drawing.Point(639, 232)
        Me.PeLwDay5.Name = "PeLwDay5"
        Me.PeLwDay5.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay5.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay5.TabIndex = 51
        Me.PeLwDay5.Visible = False
        '
        'PeLwDay4
        '
        Me.PeLwDay4.EditValue = CType(resources.GetObject("PeLwDay4.EditValue"), Object)
        Me.PeLwDay4.Location = New System.Drawing.Point(537, 232)
        Me.PeLwDay4.Name = "PeLwDay4"
        Me.PeLwDay4.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay4.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay4.TabIndex = 50
        Me.PeLwDay4.Visible = False
        '
        'PeLwDay3
        '
        Me.PeLwDay3.EditValue = CType(resources.GetObject("PeLwDay3.EditValue"), Object)
        Me.PeLwDay3.Location = New System.Drawing.Point(435, 232)
        Me.PeLwDay3.Name = "PeLwDay3"
        Me.PeLwDay3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay3.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay3.TabIndex = 49
        Me.PeLwDay3.Visible = False
        '
        'PeLwDay2
        '
        Me.PeLwDay2.EditValue = CType(resources.GetObject("PeLwDay2.EditValue"), Object)
        Me.PeLwDay2.Location = New System.Drawing.Point(333, 232)
        Me.PeLwDay2.Name = "PeLwDay2"
        Me.PeLwDay2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay2.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay2.TabIndex = 48
        Me.PeLwDay2.Visible = False
        '
        'PeLwDay1
        '
        Me.PeLwDay1.EditValue = CType(resources.GetObject("PeLwDay1.EditValue"), Object)
        Me.PeLwDay1.Location = New System.Drawing.Point(231, 232)
        Me.PeLwDay1.Name = "PeLwDay1"
        Me.PeLwDay1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLwDay1.Size = New System.Drawing.Size(42, 35)
        Me.PeLwDay1.TabIndex = 47
        Me.PeLwDay1.Visible = False
        '
        'LblLwUnDelivered7
        '
        Me.LblLwUnDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered7.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered7.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered7.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered7.Location = New System.Drawing.Point(823, 170)
        Me.LblLwUnDelivered7.Name = "LblLwUnDelivered7"
        Me.LblLwUnDelivered7.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered7.TabIndex = 46
        Me.LblLwUnDelivered7.Text = "UnDelivered7"
        '
        'LblLwUnDelivered6
        '
        Me.LblLwUnDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered6.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered6.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered6.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered6.Location = New System.Drawing.Point(721, 168)
        Me.LblLwUnDelivered6.Name = "LblLwUnDelivered6"
        Me.LblLwUnDelivered6.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered6.TabIndex = 45
        Me.LblLwUnDelivered6.Text = "UnDelivered6"
        '
        'LblLwUnDelivered5
        '
        Me.LblLwUnDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered5.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered5.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered5.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered5.Location = New System.Drawing.Point(619, 170)
        Me.LblLwUnDelivered5.Name = "LblLwUnDelivered5"
        Me.LblLwUnDelivered5.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered5.TabIndex = 44
        Me.LblLwUnDelivered5.Text = "UnDelivered5"
        '
        'LblLwUnDelivered4
        '
        Me.LblLwUnDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered4.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered4.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered4.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered4.Location = New System.Drawing.Point(517, 168)
        Me.LblLwUnDelivered4.Name = "LblLwUnDelivered4"
        Me.LblLwUnDelivered4.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered4.TabIndex = 43
        Me.LblLwUnDelivered4.Text = "UnDelivered4"
        '
        'LblLwUnDelivered3
        '
        Me.LblLwUnDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered3.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered3.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered3.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered3.Location = New System.Drawing.Point(415, 168)
        Me.LblLwUnDelivered3.Name = "LblLwUnDelivered3"
        Me.LblLwUnDelivered3.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered3.TabIndex = 42
        Me.LblLwUnDelivered3.Text = "UnDelivered3"
        '
        'LblLwUnDelivered2
        '
        Me.LblLwUnDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered2.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered2.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered2.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered2.Location = New System.Drawing.Point(313, 170)
        Me.LblLwUnDelivered2.Name = "LblLwUnDelivered2"
        Me.LblLwUnDelivered2.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered2.TabIndex = 41
        Me.LblLwUnDelivered2.Text = "UnDelivered2"
        '
        'LblLwUnDelivered1
        '
        Me.LblLwUnDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnDelivered1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnDelivered1.Appearance.Options.UseFont = True
        Me.LblLwUnDelivered1.Appearance.Options.UseForeColor = True
        Me.LblLwUnDelivered1.Appearance.Options.UseTextOptions = True
        Me.LblLwUnDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnDelivered1.Location = New System.Drawing.Point(211, 170)
        Me.LblLwUnDelivered1.Name = "LblLwUnDelivered1"
        Me.LblLwUnDelivered1.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnDelivered1.TabIndex = 40
        Me.LblLwUnDelivered1.Text = "UnDelivered1"
        '
        'LblLwDelivered7
        '
        Me.LblLwDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered7.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered7.Appearance.Options.UseFont = True
        Me.LblLwDelivered7.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered7.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered7.Location = New System.Drawing.Point(823, 201)
        Me.LblLwDelivered7.Name = "LblLwDelivered7"
        Me.LblLwDelivered7.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered7.TabIndex = 39
        Me.LblLwDelivered7.Text = "Delivered7"
        '
        'LblLwDelivered6
        '
        Me.LblLwDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered6.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered6.Appearance.Options.UseFont = True
        Me.LblLwDelivered6.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered6.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered6.Location = New System.Drawing.Point(721, 201)
        Me.LblLwDelivered6.Name = "LblLwDelivered6"
        Me.LblLwDelivered6.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered6.TabIndex = 38
        Me.LblLwDelivered6.Text = "Delivered6"
        '
        'LblLwDelivered5
        '
        Me.LblLwDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered5.Appearance.Options.UseFont = True
        Me.LblLwDelivered5.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered5.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered5.Location = New System.Drawing.Point(619, 201)
        Me.LblLwDelivered5.Name = "LblLwDelivered5"
        Me.LblLwDelivered5.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered5.TabIndex = 37
        Me.LblLwDelivered5.Text = "Delivered5"
        '
        'LblLwDelivered4
        '
        Me.LblLwDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered4.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered4.Appearance.Options.UseFont = True
        Me.LblLwDelivered4.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered4.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered4.Location = New System.Drawing.Point(517, 201)
        Me.LblLwDelivered4.Name = "LblLwDelivered4"
        Me.LblLwDelivered4.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered4.TabIndex = 36
        Me.LblLwDelivered4.Text = "Delivered4"
        '
        'LblLwDelivered3
        '
        Me.LblLwDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered3.Appearance.Options.UseFont = True
        Me.LblLwDelivered3.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered3.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered3.Location = New System.Drawing.Point(415, 201)
        Me.LblLwDelivered3.Name = "LblLwDelivered3"
        Me.LblLwDelivered3.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered3.TabIndex = 35
        Me.LblLwDelivered3.Text = "Delivered3"
        '
        'LblLwDelivered2
        '
        Me.LblLwDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered2.Appearance.Options.UseFont = True
        Me.LblLwDelivered2.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered2.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered2.Location = New System.Drawing.Point(313, 201)
        Me.LblLwDelivered2.Name = "LblLwDelivered2"
        Me.LblLwDelivered2.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered2.TabIndex = 34
        Me.LblLwDelivered2.Text = "Delivered2"
        '
        'LblLwDelivered1
        '
        Me.LblLwDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDelivered1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LblLwDelivered1.Appearance.Options.UseFont = True
        Me.LblLwDelivered1.Appearance.Options.UseForeColor = True
        Me.LblLwDelivered1.Appearance.Options.UseTextOptions = True
        Me.LblLwDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDelivered1.Location = New System.Drawing.Point(211, 201)
        Me.LblLwDelivered1.Name = "LblLwDelivered1"
        Me.LblLwDelivered1.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDelivered1.TabIndex = 33
        Me.LblLwDelivered1.Text = "Delivered1"
        '
        'LblLwUnAssigned7
        '
        Me.LblLwUnAssigned7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned7.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned7.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned7.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned7.Location = New System.Drawing.Point(823, 139)
        Me.LblLwUnAssigned7.Name = "LblLwUnAssigned7"
        Me.LblLwUnAssigned7.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned7.TabIndex = 32
        Me.LblLwUnAssigned7.Text = "UnAssigned7"
        '
        'LblLwUnAssigned6
        '
        Me.LblLwUnAssigned6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned6.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned6.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned6.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned6.Location = New System.Drawing.Point(721, 139)
        Me.LblLwUnAssigned6.Name = "LblLwUnAssigned6"
        Me.LblLwUnAssigned6.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned6.TabIndex = 31
        Me.LblLwUnAssigned6.Text = "UnAssigned6"
        '
        'LblLwUnAssigned5
        '
        Me.LblLwUnAssigned5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned5.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned5.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned5.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned5.Location = New System.Drawing.Point(619, 139)
        Me.LblLwUnAssigned5.Name = "LblLwUnAssigned5"
        Me.LblLwUnAssigned5.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned5.TabIndex = 30
        Me.LblLwUnAssigned5.Text = "UnAssigned5"
        '
        'LblLwUnAssigned4
        '
        Me.LblLwUnAssigned4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned4.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned4.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned4.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned4.Location = New System.Drawing.Point(517, 139)
        Me.LblLwUnAssigned4.Name = "LblLwUnAssigned4"
        Me.LblLwUnAssigned4.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned4.TabIndex = 29
        Me.LblLwUnAssigned4.Text = "UnAssigned4"
        '
        'LblLwUnAssigned3
        '
        Me.LblLwUnAssigned3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned3.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned3.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned3.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned3.Location = New System.Drawing.Point(415, 139)
        Me.LblLwUnAssigned3.Name = "LblLwUnAssigned3"
        Me.LblLwUnAssigned3.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned3.TabIndex = 28
        Me.LblLwUnAssigned3.Text = "UnAssigned3"
        '
        'LblLwUnAssigned2
        '
        Me.LblLwUnAssigned2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned2.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned2.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned2.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned2.Location = New System.Drawing.Point(313, 139)
        Me.LblLwUnAssigned2.Name = "LblLwUnAssigned2"
        Me.LblLwUnAssigned2.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned2.TabIndex = 27
        Me.LblLwUnAssigned2.Text = "UnAssigned2"
        '
        'LblLwUnAssigned1
        '
        Me.LblLwUnAssigned1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwUnAssigned1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLwUnAssigned1.Appearance.Options.UseFont = True
        Me.LblLwUnAssigned1.Appearance.Options.UseForeColor = True
        Me.LblLwUnAssigned1.Appearance.Options.UseTextOptions = True
        Me.LblLwUnAssigned1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwUnAssigned1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwUnAssigned1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwUnAssigned1.Location = New System.Drawing.Point(211, 139)
        Me.LblLwUnAssigned1.Name = "LblLwUnAssigned1"
        Me.LblLwUnAssigned1.Size = New System.Drawing.Size(83, 16)
        Me.LblLwUnAssigned1.TabIndex = 26
        Me.LblLwUnAssigned1.Text = "UnAssigned1"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.Location = New System.Drawing.Point(15, 201)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl27.TabIndex = 25
        Me.LabelControl27.Text = "Delivered"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseForeColor = True
        Me.LabelControl28.Location = New System.Drawing.Point(15, 170)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(165, 16)
        Me.LabelControl28.TabIndex = 24
        Me.LabelControl28.Text = "Assigned - UnDelivered"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(15, 139)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(158, 16)
        Me.LabelControl29.TabIndex = 23
        Me.LabelControl29.Text = "Unassigned Deliveries"
        '
        'LblLwDeliveries7
        '
        Me.LblLwDeliveries7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries7.Appearance.Options.UseFont = True
        Me.LblLwDeliveries7.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries7.Location = New System.Drawing.Point(823, 108)
        Me.LblLwDeliveries7.Name = "LblLwDeliveries7"
        Me.LblLwDeliveries7.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries7.TabIndex = 21
        Me.LblLwDeliveries7.Text = "Deliveries7"
        '
        'LblLwDeliveries6
        '
        Me.LblLwDeliveries6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries6.Appearance.Options.UseFont = True
        Me.LblLwDeliveries6.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries6.Location = New System.Drawing.Point(721, 108)
        Me.LblLwDeliveries6.Name = "LblLwDeliveries6"
        Me.LblLwDeliveries6.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries6.TabIndex = 20
        Me.LblLwDeliveries6.Text = "Deliveries6"
        '
        'LblLwDeliveries5
        '
        Me.LblLwDeliveries5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries5.Appearance.Options.UseFont = True
        Me.LblLwDeliveries5.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries5.Location = New System.Drawing.Point(619, 108)
        Me.LblLwDeliveries5.Name = "LblLwDeliveries5"
        Me.LblLwDeliveries5.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries5.TabIndex = 19
        Me.LblLwDeliveries5.Text = "Deliveries5"
        '
        'LblLwDeliveries4
        '
        Me.LblLwDeliveries4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries4.Appearance.Options.UseFont = True
        Me.LblLwDeliveries4.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries4.Location = New System.Drawing.Point(517, 108)
        Me.LblLwDeliveries4.Name = "LblLwDeliveries4"
        Me.LblLwDeliveries4.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries4.TabIndex = 18
        Me.LblLwDeliveries4.Text = "Deliveries4"
        '
        'LblLwDeliveries3
        '
        Me.LblLwDeliveries3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries3.Appearance.Options.UseFont = True
        Me.LblLwDeliveries3.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries3.Location = New System.Drawing.Point(415, 108)
        Me.LblLwDeliveries3.Name = "LblLwDeliveries3"
        Me.LblLwDeliveries3.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries3.TabIndex = 17
        Me.LblLwDeliveries3.Text = "Deliveries3"
        '
        'LblLwDeliveries2
        '
        Me.LblLwDeliveries2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries2.Appearance.Options.UseFont = True
        Me.LblLwDeliveries2.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries2.Location = New System.Drawing.Point(313, 108)
        Me.LblLwDeliveries2.Name = "LblLwDeliveries2"
        Me.LblLwDeliveries2.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries2.TabIndex = 16
        Me.LblLwDeliveries2.Text = "Deliveries2"
        '
        'LblLwDeliveries1
        '
        Me.LblLwDeliveries1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDeliveries1.Appearance.Options.UseFont = True
        Me.LblLwDeliveries1.Appearance.Options.UseTextOptions = True
        Me.LblLwDeliveries1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDeliveries1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDeliveries1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LblLwDeliveries1.Location = New System.Drawing.Point(211, 108)
        Me.LblLwDeliveries1.Name = "LblLwDeliveries1"
        Me.LblLwDeliveries1.Size = New System.Drawing.Size(83, 16)
        Me.LblLwDeliveries1.TabIndex = 15
        Me.LblLwDeliveries1.Text = "Deliveries1"
        '
        'LBlLwDate7
        '
        Me.LBlLwDate7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate7.Appearance.Options.UseFont = True
        Me.LBlLwDate7.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LBlLwDate7.Location = New System.Drawing.Point(823, 68)
    End Sub

End Class
