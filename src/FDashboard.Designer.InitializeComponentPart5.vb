Partial Class FDashboard
    Inherits System.Windows.Forms.Form
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDashboard))
        Me.LblNwUnAssigned3.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned3.TabIndex = 28
        Me.LblNwUnAssigned3.Text = "UnAssigned3"
        '
        'LblNwUnAssigned2
        '
        Me.LblNwUnAssigned2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned2.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned2.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned2.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned2.Location = New System.Drawing.Point(313, 139)
        Me.LblNwUnAssigned2.Name = "LblNwUnAssigned2"
        Me.LblNwUnAssigned2.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned2.TabIndex = 27
        Me.LblNwUnAssigned2.Text = "UnAssigned2"
        '
        'LblNwUnAssigned1
        '
        Me.LblNwUnAssigned1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwUnAssigned1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNwUnAssigned1.Appearance.Options.UseFont = True
        Me.LblNwUnAssigned1.Appearance.Options.UseForeColor = True
        Me.LblNwUnAssigned1.Appearance.Options.UseTextOptions = True
        Me.LblNwUnAssigned1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwUnAssigned1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwUnAssigned1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwUnAssigned1.Location = New System.Drawing.Point(211, 139)
        Me.LblNwUnAssigned1.Name = "LblNwUnAssigned1"
        Me.LblNwUnAssigned1.Size = New System.Drawing.Size(83, 16)
        Me.LblNwUnAssigned1.TabIndex = 26
        Me.LblNwUnAssigned1.Text = "UnAssigned1"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.Location = New System.Drawing.Point(15, 201)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl31.TabIndex = 25
        Me.LabelControl31.Text = "Delivered"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseForeColor = True
        Me.LabelControl32.Location = New System.Drawing.Point(15, 170)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(165, 16)
        Me.LabelControl32.TabIndex = 24
        Me.LabelControl32.Text = "Assigned - UnDelivered"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Appearance.Options.UseForeColor = True
        Me.LabelControl33.Location = New System.Drawing.Point(15, 139)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(158, 16)
        Me.LabelControl33.TabIndex = 23
        Me.LabelControl33.Text = "Unassigned Deliveries"
        '
        'LblNwDeliveries7
        '
        Me.LblNwDeliveries7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries7.Appearance.Options.UseFont = True
        Me.LblNwDeliveries7.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries7.Location = New System.Drawing.Point(823, 108)
        Me.LblNwDeliveries7.Name = "LblNwDeliveries7"
        Me.LblNwDeliveries7.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries7.TabIndex = 21
        Me.LblNwDeliveries7.Text = "Deliveries7"
        '
        'LblNwDeliveries6
        '
        Me.LblNwDeliveries6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries6.Appearance.Options.UseFont = True
        Me.LblNwDeliveries6.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries6.Location = New System.Drawing.Point(721, 108)
        Me.LblNwDeliveries6.Name = "LblNwDeliveries6"
        Me.LblNwDeliveries6.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries6.TabIndex = 20
        Me.LblNwDeliveries6.Text = "Deliveries6"
        '
        'LblNwDeliveries5
        '
        Me.LblNwDeliveries5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries5.Appearance.Options.UseFont = True
        Me.LblNwDeliveries5.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries5.Location = New System.Drawing.Point(619, 108)
        Me.LblNwDeliveries5.Name = "LblNwDeliveries5"
        Me.LblNwDeliveries5.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries5.TabIndex = 19
        Me.LblNwDeliveries5.Text = "Deliveries5"
        '
        'LblNwDeliveries4
        '
        Me.LblNwDeliveries4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries4.Appearance.Options.UseFont = True
        Me.LblNwDeliveries4.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries4.Location = New System.Drawing.Point(517, 108)
        Me.LblNwDeliveries4.Name = "LblNwDeliveries4"
        Me.LblNwDeliveries4.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries4.TabIndex = 18
        Me.LblNwDeliveries4.Text = "Deliveries4"
        '
        'LblNwDeliveries3
        '
        Me.LblNwDeliveries3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries3.Appearance.Options.UseFont = True
        Me.LblNwDeliveries3.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries3.Location = New System.Drawing.Point(415, 108)
        Me.LblNwDeliveries3.Name = "LblNwDeliveries3"
        Me.LblNwDeliveries3.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries3.TabIndex = 17
        Me.LblNwDeliveries3.Text = "Deliveries3"
        '
        'LblNwDeliveries2
        '
        Me.LblNwDeliveries2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries2.Appearance.Options.UseFont = True
        Me.LblNwDeliveries2.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries2.Location = New System.Drawing.Point(313, 108)
        Me.LblNwDeliveries2.Name = "LblNwDeliveries2"
        Me.LblNwDeliveries2.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries2.TabIndex = 16
        Me.LblNwDeliveries2.Text = "Deliveries2"
        '
        'LblNwDeliveries1
        '
        Me.LblNwDeliveries1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDeliveries1.Appearance.Options.UseFont = True
        Me.LblNwDeliveries1.Appearance.Options.UseTextOptions = True
        Me.LblNwDeliveries1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDeliveries1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDeliveries1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDeliveries1.Location = New System.Drawing.Point(211, 108)
        Me.LblNwDeliveries1.Name = "LblNwDeliveries1"
        Me.LblNwDeliveries1.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDeliveries1.TabIndex = 15
        Me.LblNwDeliveries1.Text = "Deliveries1"
        '
        'LblNwDate7
        '
        Me.LblNwDate7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate7.Appearance.Options.UseFont = True
        Me.LblNwDate7.Appearance.Options.UseTextOptions = True
        Me.LblNwDate7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate7.Location = New System.Drawing.Point(823, 68)
        Me.LblNwDate7.Name = "LblNwDate7"
        Me.LblNwDate7.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate7.TabIndex = 14
        Me.LblNwDate7.Text = "Date7"
        '
        'LblNwDate6
        '
        Me.LblNwDate6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate6.Appearance.Options.UseFont = True
        Me.LblNwDate6.Appearance.Options.UseTextOptions = True
        Me.LblNwDate6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate6.Location = New System.Drawing.Point(721, 68)
        Me.LblNwDate6.Name = "LblNwDate6"
        Me.LblNwDate6.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate6.TabIndex = 13
        Me.LblNwDate6.Text = "Date6"
        '
        'LblNwDate5
        '
        Me.LblNwDate5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate5.Appearance.Options.UseFont = True
        Me.LblNwDate5.Appearance.Options.UseTextOptions = True
        Me.LblNwDate5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate5.Location = New System.Drawing.Point(619, 68)
        Me.LblNwDate5.Name = "LblNwDate5"
        Me.LblNwDate5.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate5.TabIndex = 12
        Me.LblNwDate5.Text = "Date5"
        '
        'LblNwDate4
        '
        Me.LblNwDate4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate4.Appearance.Options.UseFont = True
        Me.LblNwDate4.Appearance.Options.UseTextOptions = True
        Me.LblNwDate4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate4.Location = New System.Drawing.Point(517, 68)
        Me.LblNwDate4.Name = "LblNwDate4"
        Me.LblNwDate4.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate4.TabIndex = 11
        Me.LblNwDate4.Text = "Date4"
        '
        'LblNwDate3
        '
        Me.LblNwDate3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate3.Appearance.Options.UseFont = True
        Me.LblNwDate3.Appearance.Options.UseTextOptions = True
        Me.LblNwDate3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate3.Location = New System.Drawing.Point(415, 68)
        Me.LblNwDate3.Name = "LblNwDate3"
        Me.LblNwDate3.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate3.TabIndex = 10
        Me.LblNwDate3.Text = "Date3"
        '
        'LblNwDate2
        '
        Me.LblNwDate2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate2.Appearance.Options.UseFont = True
        Me.LblNwDate2.Appearance.Options.UseTextOptions = True
        Me.LblNwDate2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate2.Location = New System.Drawing.Point(313, 68)
        Me.LblNwDate2.Name = "LblNwDate2"
        Me.LblNwDate2.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate2.TabIndex = 9
        Me.LblNwDate2.Text = "Date2"
        '
        'LblNwDate1
        '
        Me.LblNwDate1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDate1.Appearance.Options.UseFont = True
        Me.LblNwDate1.Appearance.Options.UseTextOptions = True
        Me.LblNwDate1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDate1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDate1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDate1.Location = New System.Drawing.Point(211, 68)
        Me.LblNwDate1.Name = "LblNwDate1"
        Me.LblNwDate1.Size = New System.Drawing.Size(83, 16)
        Me.LblNwDate1.TabIndex = 8
        Me.LblNwDate1.Text = "Date1"
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Appearance.Options.UseForeColor = True
        Me.LabelControl49.Location = New System.Drawing.Point(15, 108)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl49.TabIndex = 7
        Me.LabelControl49.Text = "Deliveries"
        '
        'LblNwDay7
        '
        Me.LblNwDay7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay7.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay7.Appearance.Options.UseFont = True
        Me.LblNwDay7.Appearance.Options.UseForeColor = True
        Me.LblNwDay7.Appearance.Options.UseTextOptions = True
        Me.LblNwDay7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay7.Location = New System.Drawing.Point(823, 36)
        Me.LblNwDay7.Name = "LblNwDay7"
        Me.LblNwDay7.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay7.TabIndex = 6
        Me.LblNwDay7.Text = "Day7"
        '
        'LblNwDay6
        '
        Me.LblNwDay6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay6.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay6.Appearance.Options.UseFont = True
        Me.LblNwDay6.Appearance.Options.UseForeColor = True
        Me.LblNwDay6.Appearance.Options.UseTextOptions = True
        Me.LblNwDay6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay6.Location = New System.Drawing.Point(721, 36)
        Me.LblNwDay6.Name = "LblNwDay6"
        Me.LblNwDay6.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay6.TabIndex = 5
        Me.LblNwDay6.Text = "Day6"
        '
        'LblNwDay5
        '
        Me.LblNwDay5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay5.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay5.Appearance.Options.UseFont = True
        Me.LblNwDay5.Appearance.Options.UseForeColor = True
        Me.LblNwDay5.Appearance.Options.UseTextOptions = True
        Me.LblNwDay5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay5.Location = New System.Drawing.Point(619, 36)
        Me.LblNwDay5.Name = "LblNwDay5"
        Me.LblNwDay5.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay5.TabIndex = 4
        Me.LblNwDay5.Text = "Day5"
        '
        'LblNwDay4
        '
        Me.LblNwDay4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay4.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay4.Appearance.Options.UseFont = True
        Me.LblNwDay4.Appearance.Options.UseForeColor = True
        Me.LblNwDay4.Appearance.Options.UseTextOptions = True
        Me.LblNwDay4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay4.Location = New System.Drawing.Point(517, 36)
        Me.LblNwDay4.Name = "LblNwDay4"
        Me.LblNwDay4.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay4.TabIndex = 3
        Me.LblNwDay4.Text = "Day4"
        '
        'LblNwDay3
        '
        Me.LblNwDay3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay3.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay3.Appearance.Options.UseFont = True
        Me.LblNwDay3.Appearance.Options.UseForeColor = True
        Me.LblNwDay3.Appearance.Options.UseTextOptions = True
        Me.LblNwDay3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay3.Location = New System.Drawing.Point(415, 36)
        Me.LblNwDay3.Name = "LblNwDay3"
        Me.LblNwDay3.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay3.TabIndex = 2
        Me.LblNwDay3.Text = "Day3"
        '
        'LblNwDay2
        '
        Me.LblNwDay2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay2.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay2.Appearance.Options.UseFont = True
        Me.LblNwDay2.Appearance.Options.UseForeColor = True
        Me.LblNwDay2.Appearance.Options.UseTextOptions = True
        Me.LblNwDay2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay2.Location = New System.Drawing.Point(313, 36)
        Me.LblNwDay2.Name = "LblNwDay2"
        Me.LblNwDay2.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay2.TabIndex = 1
        Me.LblNwDay2.Text = "Day2"
        '
        'LblNwDay1
        '
        Me.LblNwDay1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNwDay1.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LblNwDay1.Appearance.Options.UseFont = True
        Me.LblNwDay1.Appearance.Options.UseForeColor = True
        Me.LblNwDay1.Appearance.Options.UseTextOptions = True
        Me.LblNwDay1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblNwDay1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblNwDay1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblNwDay1.Location = New System.Drawing.Point(211, 36)
        Me.LblNwDay1.Name = "LblNwDay1"
        Me.LblNwDay1.Size = New System.Drawing.Size(83, 26)
        Me.LblNwDay1.TabIndex = 0
        Me.LblNwDay1.Text = "Day1"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.BtnViewUndeliveredLoads)
        Me.GroupControl2.Controls.Add(Me.DeDeliverDate)
        Me.GroupControl2.Location = New System.Drawing.Point(1020, 82)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(482, 282)
        Me.GroupControl2.TabIndex = 19
        Me.GroupControl2.Text = "View Undelivered Loads"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(171, 72)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(125, 18)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Please Select Date"
        '
        'BtnViewUndeliveredLoads
        '
        Me.BtnViewUndeliveredLoads.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnViewUndeliveredLoads.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnViewUndeliveredLoads.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnViewUndeliveredLoads.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewUndeliveredLoads.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnViewUndeliveredLoads.Appearance.Options.UseBackColor = True
        Me.BtnViewUndeliveredLoads.Appearance.Options.UseFont = True
        Me.BtnViewUndeliveredLoads.Appearance.Options.UseForeColor = True
        Me.BtnViewUndeliveredLoads.Location = New System.Drawing.Point(153, 159)
        Me.BtnViewUndeliveredLoads.LookAndFeel.SkinName = "DevExpress Style"
        Me.BtnViewUndeliveredLoads.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnViewUndeliveredLoads.Name = "BtnViewUndeliveredLoads"
        Me.BtnViewUndeliveredLoads.Size = New System.Drawing.Size(160, 36)
        Me.BtnViewUndeliveredLoads.TabIndex = 4
        Me.BtnViewUndeliveredLoads.Text = "View Undelivered"
        '
        'DeDeliverDate
        '
        Me.DeDeliverDate.EditValue = Nothing
        Me.DeDeliverDate.Location = New System.Drawing.Point(171, 102)
        Me.DeDeliverDate.Name = "DeDeliverDate"
        Me.DeDeliverDate.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeDeliverDate.Properties.Appearance.Options.UseFont = True
        Me.DeDeliverDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeDeliverDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeDeliverDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.DeDeliverDate.Size = New System.Drawing.Size(125, 22)
        Me.DeDeliverDate.TabIndex = 0
        '
        'FDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1530, 987)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GbNextWeeksActivity)
        Me.Controls.Add(Me.GbLastWeeksActivity)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GbThisWeeksActivity)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FDashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.TxtMyCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbThisWeeksActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbThisWeeksActivity.ResumeLayout(False)
        Me.GbThisWeeksActivity.PerformLayout()
        CType(Me.PeDay7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeDay1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbLastWeeksActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbLastWeeksActivity.ResumeLayout(False)
        Me.GbLastWeeksActivity.PerformLayout()
        CType(Me.PeLwDay7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLwDay1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbNextWeeksActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbNextWeeksActivity.ResumeLayout(False)
        Me.GbNextWeeksActivity.PerformLayout()
        CType(Me.PeNwDay7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeNwDay1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.DeDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeDeliverDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
