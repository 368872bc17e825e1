Partial Class FDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDashboard))
        Me.LBlLwDate7.Name = "LBlLwDate7"
        Me.LBlLwDate7.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate7.TabIndex = 14
        Me.LBlLwDate7.Text = "Date7"
        Me.LBlLwDate6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate6.Appearance.Options.UseFont = True
        Me.LBlLwDate6.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate6.Location = New System.Drawing.Point(721, 68)
        Me.LBlLwDate6.Name = "LBlLwDate6"
        Me.LBlLwDate6.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate6.TabIndex = 13
        Me.LBlLwDate6.Text = "Date6"
        Me.LBlLwDate5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate5.Appearance.Options.UseFont = True
        Me.LBlLwDate5.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate5.Location = New System.Drawing.Point(619, 68)
        Me.LBlLwDate5.Name = "LBlLwDate5"
        Me.LBlLwDate5.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate5.TabIndex = 12
        Me.LBlLwDate5.Text = "Date5"
        Me.LBlLwDate4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate4.Appearance.Options.UseFont = True
        Me.LBlLwDate4.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate4.Location = New System.Drawing.Point(517, 68)
        Me.LBlLwDate4.Name = "LBlLwDate4"
        Me.LBlLwDate4.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate4.TabIndex = 11
        Me.LBlLwDate4.Text = "Date4"
        Me.LBlLwDate3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate3.Appearance.Options.UseFont = True
        Me.LBlLwDate3.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate3.Location = New System.Drawing.Point(415, 68)
        Me.LBlLwDate3.Name = "LBlLwDate3"
        Me.LBlLwDate3.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate3.TabIndex = 10
        Me.LBlLwDate3.Text = "Date3"
        Me.LBlLwDate2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate2.Appearance.Options.UseFont = True
        Me.LBlLwDate2.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate2.Location = New System.Drawing.Point(313, 68)
        Me.LBlLwDate2.Name = "LBlLwDate2"
        Me.LBlLwDate2.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate2.TabIndex = 9
        Me.LBlLwDate2.Text = "Date2"
        Me.LBlLwDate1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlLwDate1.Appearance.Options.UseFont = True
        Me.LBlLwDate1.Appearance.Options.UseTextOptions = True
        Me.LBlLwDate1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBlLwDate1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBlLwDate1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LBlLwDate1.Location = New System.Drawing.Point(211, 68)
        Me.LBlLwDate1.Name = "LBlLwDate1"
        Me.LBlLwDate1.Size = New System.Drawing.Size(83, 16)
        Me.LBlLwDate1.TabIndex = 8
        Me.LBlLwDate1.Text = "Date1"
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.Location = New System.Drawing.Point(15, 108)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl44.TabIndex = 7
        Me.LabelControl44.Text = "Deliveries"
        Me.LblLwDay7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay7.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay7.Appearance.Options.UseFont = True
        Me.LblLwDay7.Appearance.Options.UseForeColor = True
        Me.LblLwDay7.Appearance.Options.UseTextOptions = True
        Me.LblLwDay7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay7.Location = New System.Drawing.Point(823, 36)
        Me.LblLwDay7.Name = "LblLwDay7"
        Me.LblLwDay7.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay7.TabIndex = 6
        Me.LblLwDay7.Text = "Day7"
        Me.LblLwDay6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay6.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay6.Appearance.Options.UseFont = True
        Me.LblLwDay6.Appearance.Options.UseForeColor = True
        Me.LblLwDay6.Appearance.Options.UseTextOptions = True
        Me.LblLwDay6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay6.Location = New System.Drawing.Point(721, 36)
        Me.LblLwDay6.Name = "LblLwDay6"
        Me.LblLwDay6.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay6.TabIndex = 5
        Me.LblLwDay6.Text = "Day6"
        Me.LbLLwDay5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLLwDay5.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LbLLwDay5.Appearance.Options.UseFont = True
        Me.LbLLwDay5.Appearance.Options.UseForeColor = True
        Me.LbLLwDay5.Appearance.Options.UseTextOptions = True
        Me.LbLLwDay5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLLwDay5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLLwDay5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLLwDay5.Location = New System.Drawing.Point(619, 36)
        Me.LbLLwDay5.Name = "LbLLwDay5"
        Me.LbLLwDay5.Size = New System.Drawing.Size(83, 26)
        Me.LbLLwDay5.TabIndex = 4
        Me.LbLLwDay5.Text = "Day5"
        Me.LblLwDay4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay4.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay4.Appearance.Options.UseFont = True
        Me.LblLwDay4.Appearance.Options.UseForeColor = True
        Me.LblLwDay4.Appearance.Options.UseTextOptions = True
        Me.LblLwDay4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay4.Location = New System.Drawing.Point(517, 36)
        Me.LblLwDay4.Name = "LblLwDay4"
        Me.LblLwDay4.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay4.TabIndex = 3
        Me.LblLwDay4.Text = "Day4"
        Me.LblLwDay3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay3.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay3.Appearance.Options.UseFont = True
        Me.LblLwDay3.Appearance.Options.UseForeColor = True
        Me.LblLwDay3.Appearance.Options.UseTextOptions = True
        Me.LblLwDay3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay3.Location = New System.Drawing.Point(415, 36)
        Me.LblLwDay3.Name = "LblLwDay3"
        Me.LblLwDay3.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay3.TabIndex = 2
        Me.LblLwDay3.Text = "Day3"
        Me.LblLwDay2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay2.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay2.Appearance.Options.UseFont = True
        Me.LblLwDay2.Appearance.Options.UseForeColor = True
        Me.LblLwDay2.Appearance.Options.UseTextOptions = True
        Me.LblLwDay2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay2.Location = New System.Drawing.Point(313, 36)
        Me.LblLwDay2.Name = "LblLwDay2"
        Me.LblLwDay2.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay2.TabIndex = 1
        Me.LblLwDay2.Text = "Day2"
        Me.LblLwDay1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLwDay1.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblLwDay1.Appearance.Options.UseFont = True
        Me.LblLwDay1.Appearance.Options.UseForeColor = True
        Me.LblLwDay1.Appearance.Options.UseTextOptions = True
        Me.LblLwDay1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblLwDay1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblLwDay1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblLwDay1.Location = New System.Drawing.Point(211, 36)
        Me.LblLwDay1.Name = "LblLwDay1"
        Me.LblLwDay1.Size = New System.Drawing.Size(83, 26)
        Me.LblLwDay1.TabIndex = 0
        Me.LblLwDay1.Text = "Day1"
        Me.GbNextWeeksActivity.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GbNextWeeksActivity.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbNextWeeksActivity.AppearanceCaption.Options.UseBorderColor = True
        Me.GbNextWeeksActivity.AppearanceCaption.Options.UseFont = True
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNextWeekNo)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay7)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay6)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay5)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay4)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay3)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay2)
        Me.GbNextWeeksActivity.Controls.Add(Me.PeNwDay1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnDelivered1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LbLNwDelivered1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwUnAssigned1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LabelControl31)
        Me.GbNextWeeksActivity.Controls.Add(Me.LabelControl32)
        Me.GbNextWeeksActivity.Controls.Add(Me.LabelControl33)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDeliveries1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDate1)
        Me.GbNextWeeksActivity.Controls.Add(Me.LabelControl49)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay7)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay6)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay5)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay4)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay3)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay2)
        Me.GbNextWeeksActivity.Controls.Add(Me.LblNwDay1)
        Me.GbNextWeeksActivity.Location = New System.Drawing.Point(22, 658)
        Me.GbNextWeeksActivity.Name = "GbNextWeeksActivity"
        Me.GbNextWeeksActivity.Size = New System.Drawing.Size(979, 282)
        Me.GbNextWeeksActivity.TabIndex = 18
        Me.GbNextWeeksActivity.Text = "Activity Next Week"
        Me.LblNextWeekNo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNextWeekNo.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNextWeekNo.Appearance.Options.UseFont = True
        Me.LblNextWeekNo.Appearance.Options.UseForeColor = True
        Me.LblNextWeekNo.Location = New System.Drawing.Point(15, 41)
        Me.LblNextWeekNo.Name = "LblNextWeekNo"
        Me.LblNextWeekNo.Size = New System.Drawing.Size(64, 16)
        Me.LblNextWeekNo.TabIndex = 54
        Me.LblNextWeekNo.Text = "Week No"
        Me.PeNwDay7.EditValue = CType(resources.GetObject("PeNwDay7.EditValue"), Object)
        Me.PeNwDay7.Location = New System.Drawing.Point(843, 232)
        Me.PeNwDay7.Name = "PeNwDay7"
        Me.PeNwDay7.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay7.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay7.TabIndex = 53
        Me.PeNwDay7.Visible = False
        Me.PeNwDay6.EditValue = CType(resources.GetObject("PeNwDay6.EditValue"), Object)
        Me.PeNwDay6.Location = New System.Drawing.Point(741, 232)
        Me.PeNwDay6.Name = "PeNwDay6"
        Me.PeNwDay6.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay6.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay6.TabIndex = 52
        Me.PeNwDay6.Visible = False
        Me.PeNwDay5.EditValue = CType(resources.GetObject("PeNwDay5.EditValue"), Object)
        Me.PeNwDay5.Location = New System.Drawing.Point(639, 232)
        Me.PeNwDay5.Name = "PeNwDay5"
        Me.PeNwDay5.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay5.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay5.TabIndex = 51
        Me.PeNwDay5.Visible = False
        Me.PeNwDay4.EditValue = CType(resources.GetObject("PeNwDay4.EditValue"), Object)
        Me.PeNwDay4.Location = New System.Drawing.Point(537, 232)
        Me.PeNwDay4.Name = "PeNwDay4"
        Me.PeNwDay4.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay4.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay4.TabIndex = 50
        Me.PeNwDay4.Visible = False
        Me.PeNwDay3.EditValue = CType(resources.GetObject("PeNwDay3.EditValue"), Object)
        Me.PeNwDay3.Location = New System.Drawing.Point(435, 232)
        Me.PeNwDay3.Name = "PeNwDay3"
        Me.PeNwDay3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay3.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay3.TabIndex = 49
        Me.PeNwDay3.Visible = False
        Me.PeNwDay2.EditValue = CType(resources.GetObject("PeNwDay2.EditValue"), Object)
        Me.PeNwDay2.Location = New System.Drawing.Point(333, 232)
        Me.PeNwDay2.Name = "PeNwDay2"
        Me.PeNwDay2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay2.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay2.TabIndex = 48
        Me.PeNwDay2.Visible = False
        Me.PeNwDay1.EditValue = CType(resources.GetObject("PeNwDay1.EditValue"), Object)
        Me.PeNwDay1.Location = New System.Drawing.Point(231, 232)
        Me.PeNwDay1.Name = "PeNwDay1"
        Me.PeNwDay1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeNwDay1.Size = New System.Drawing.Size(42, 35)
        Me.PeNwDay1.TabIndex = 47
        Me.PeNwDay1.Visible = False
        Me.LblNwUnDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered7.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered7.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered7.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered7.Location = New System.Drawing.Point(823, 170)
        Me.LblNwUnDelivered7.Name = "LblNwUnDelivered7"
        Me.LblNwUnDelivered7.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered7.TabIndex = 46
        Me.LblNwUnDelivered7.Text = "UnDelivered7"
        Me.LblNwUnDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered6.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered6.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered6.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered6.Location = New System.Drawing.Point(721, 168)
        Me.LblNwUnDelivered6.Name = "LblNwUnDelivered6"
        Me.LblNwUnDelivered6.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered6.TabIndex = 45
        Me.LblNwUnDelivered6.Text = "UnDelivered6"
        Me.LblNwUnDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered5.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered5.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered5.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered5.Location = New System.Drawing.Point(619, 170)
        Me.LblNwUnDelivered5.Name = "LblNwUnDelivered5"
        Me.LblNwUnDelivered5.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered5.TabIndex = 44
        Me.LblNwUnDelivered5.Text = "UnDelivered5"
        Me.LblNwUnDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered4.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered4.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered4.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered4.Location = New System.Drawing.Point(517, 168)
        Me.LblNwUnDelivered4.Name = "LblNwUnDelivered4"
        Me.LblNwUnDelivered4.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered4.TabIndex = 43
        Me.LblNwUnDelivered4.Text = "UnDelivered4"
        Me.LblNwUnDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered3.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered3.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered3.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered3.Location = New System.Drawing.Point(415, 168)
        Me.LblNwUnDelivered3.Name = "LblNwUnDelivered3"
        Me.LblNwUnDelivered3.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered3.TabIndex = 42
        Me.LblNwUnDelivered3.Text = "UnDelivered3"
        Me.LblNwUnDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered2.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered2.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered2.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered2.Location = New System.Drawing.Point(313, 170)
        Me.LblNwUnDelivered2.Name = "LblNwUnDelivered2"
        Me.LblNwUnDelivered2.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered2.TabIndex = 41
        Me.LblNwUnDelivered2.Text = "UnDelivered2"
        Me.LblNwUnDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnDelivered1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnDelivered1.Appearance.Options.UseFont = True
        Me.LblNwUnDelivered1.Appearance.Options.UseForeColor = True
        Me.LblNwUnDelivered1.Appearance.Options.UseTextOptions = True
        Me.LblNwUnDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnDelivered1.Location = New System.Drawing.Point(211, 170)
        Me.LblNwUnDelivered1.Name = "LblNwUnDelivered1"
        Me.LblNwUnDelivered1.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnDelivered1.TabIndex = 40
        Me.LblNwUnDelivered1.Text = "UnDelivered1"
        Me.LbLNwDelivered7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered7.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered7.Appearance.Options.UseFont = True
        Me.LbLNwDelivered7.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered7.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered7.Location = New System.Drawing.Point(823, 201)
        Me.LbLNwDelivered7.Name = "LbLNwDelivered7"
        Me.LbLNwDelivered7.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered7.TabIndex = 39
        Me.LbLNwDelivered7.Text = "Delivered7"
        Me.LbLNwDelivered6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered6.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered6.Appearance.Options.UseFont = True
        Me.LbLNwDelivered6.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered6.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered6.Location = New System.Drawing.Point(721, 201)
        Me.LbLNwDelivered6.Name = "LbLNwDelivered6"
        Me.LbLNwDelivered6.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered6.TabIndex = 38
        Me.LbLNwDelivered6.Text = "Delivered6"
        Me.LbLNwDelivered5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered5.Appearance.Options.UseFont = True
        Me.LbLNwDelivered5.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered5.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered5.Location = New System.Drawing.Point(619, 201)
        Me.LbLNwDelivered5.Name = "LbLNwDelivered5"
        Me.LbLNwDelivered5.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered5.TabIndex = 37
        Me.LbLNwDelivered5.Text = "Delivered5"
        Me.LbLNwDelivered4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered4.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered4.Appearance.Options.UseFont = True
        Me.LbLNwDelivered4.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered4.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered4.Location = New System.Drawing.Point(517, 201)
        Me.LbLNwDelivered4.Name = "LbLNwDelivered4"
        Me.LbLNwDelivered4.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered4.TabIndex = 36
        Me.LbLNwDelivered4.Text = "Delivered4"
        Me.LbLNwDelivered3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered3.Appearance.Options.UseFont = True
        Me.LbLNwDelivered3.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered3.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered3.Location = New System.Drawing.Point(415, 201)
        Me.LbLNwDelivered3.Name = "LbLNwDelivered3"
        Me.LbLNwDelivered3.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered3.TabIndex = 35
        Me.LbLNwDelivered3.Text = "Delivered3"
        Me.LbLNwDelivered2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered2.Appearance.Options.UseFont = True
        Me.LbLNwDelivered2.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered2.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered2.Location = New System.Drawing.Point(313, 201)
        Me.LbLNwDelivered2.Name = "LbLNwDelivered2"
        Me.LbLNwDelivered2.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered2.TabIndex = 34
        Me.LbLNwDelivered2.Text = "Delivered2"
        Me.LbLNwDelivered1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLNwDelivered1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LbLNwDelivered1.Appearance.Options.UseFont = True
        Me.LbLNwDelivered1.Appearance.Options.UseForeColor = True
        Me.LbLNwDelivered1.Appearance.Options.UseTextOptions = True
        Me.LbLNwDelivered1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LbLNwDelivered1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LbLNwDelivered1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LbLNwDelivered1.Location = New System.Drawing.Point(211, 201)
        Me.LbLNwDelivered1.Name = "LbLNwDelivered1"
        Me.LbLNwDelivered1.Size = New System.Drawing.Size(83, 16)
        Me.LbLNwDelivered1.TabIndex = 33
        Me.LbLNwDelivered1.Text = "Delivered1"
        Me.LblNwUnAssigned7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned7.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned7.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned7.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned7.Location = New System.Drawing.Point(823, 139)
        Me.LblNwUnAssigned7.Name = "LblNwUnAssigned7"
        Me.LblNwUnAssigned7.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned7.TabIndex = 32
        Me.LblNwUnAssigned7.Text = "UnAssigned7"
        Me.LblNwUnAssigned6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned6.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned6.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned6.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned6.Location = New System.Drawing.Point(721, 139)
        Me.LblNwUnAssigned6.Name = "LblNwUnAssigned6"
        Me.LblNwUnAssigned6.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned6.TabIndex = 31
        Me.LblNwUnAssigned6.Text = "UnAssigned6"
        Me.LblNwUnAssigned5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned5.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned5.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned5.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned5.Location = New System.Drawing.Point(619, 139)
        Me.LblNwUnAssigned5.Name = "LblNwUnAssigned5"
        Me.LblNwUnAssigned5.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned5.TabIndex = 30
        Me.LblNwUnAssigned5.Text = "UnAssigned5"
        Me.LblNwUnAssigned4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned4.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned4.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned4.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned4.Location = New System.Drawing.Point(517, 139)
        Me.LblNwUnAssigned4.Name = "LblNwUnAssigned4"
        Me.LblNwUnAssigned4.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned4.TabIndex = 29
        Me.LblNwUnAssigned4.Text = "UnAssigned4"
        Me.LblNwUnAssigned3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned3.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned3.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned3.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned3.Location = New System.Drawing.Point(415, 139)
        Me.LblNwUnAssigned3.Name = "LblNwUnAssigned3"
    End Sub

End Class
