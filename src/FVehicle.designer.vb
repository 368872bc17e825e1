<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FVehicle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FVehicle))
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LookUpDriver = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFuelType = New DevExpress.XtraEditors.TextEdit()
        Me.TxtYear = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnDVLALookup = New DevExpress.XtraEditors.SimpleButton()
        Me.ceVirtual = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.txtVehicleReg = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMake = New DevExpress.XtraEditors.TextEdit()
        Me.TxtModel = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMPG = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpVehicleType = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtColor = New DevExpress.XtraEditors.TextEdit()
        Me.TxtUploadImage = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtVirtualDescription = New DevExpress.XtraEditors.TextEdit()
        Me.CeIsActive = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpDriver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFuelType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceVirtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMake.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMPG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpVehicleType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVirtualDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CeIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.sddefault
        Me.PictureEdit1.Location = New System.Drawing.Point(490, -22)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.InitialImageOptions.Image = My.Resources.Resources.amber_truck
        Me.PictureEdit1.Properties.LookAndFeel.SkinName = "DevExpress Style"
        Me.PictureEdit1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PictureEdit1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(599, 388)
        Me.PictureEdit1.TabIndex = 43
        '
        'LookUpDriver
        '
        Me.LookUpDriver.Location = New System.Drawing.Point(135, 358)
        Me.LookUpDriver.Name = "LookUpDriver"
        Me.LookUpDriver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpDriver.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserKey", "Name24", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FullName", "Driver Name")})
        Me.LookUpDriver.Properties.DropDownRows = 14
        Me.LookUpDriver.Properties.NullText = ""
        Me.LookUpDriver.Size = New System.Drawing.Size(273, 20)
        Me.LookUpDriver.TabIndex = 42
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(37, 297)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl8.TabIndex = 41
        Me.LabelControl8.Text = "Fuel Type"
        '
        'TxtFuelType
        '
        Me.TxtFuelType.EditValue = "N/A"
        Me.TxtFuelType.Location = New System.Drawing.Point(135, 295)
        Me.TxtFuelType.Name = "TxtFuelType"
        Me.TxtFuelType.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFuelType.Size = New System.Drawing.Size(100, 20)
        Me.TxtFuelType.TabIndex = 40
        '
        'TxtYear
        '
        Me.TxtYear.EditValue = "0"
        Me.TxtYear.Location = New System.Drawing.Point(135, 269)
        Me.TxtYear.Name = "TxtYear"
        Me.TxtYear.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtYear.Size = New System.Drawing.Size(58, 20)
        Me.TxtYear.TabIndex = 39
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(37, 271)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl1.TabIndex = 38
        Me.LabelControl1.Text = "Year"
        '
        'BtnDVLALookup
        '
        Me.BtnDVLALookup.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDVLALookup.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDVLALookup.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnDVLALookup.Appearance.Options.UseBackColor = True
        Me.BtnDVLALookup.Appearance.Options.UseFont = True
        Me.BtnDVLALookup.Appearance.Options.UseForeColor = True
        Me.BtnDVLALookup.Location = New System.Drawing.Point(284, 145)
        Me.BtnDVLALookup.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.BtnDVLALookup.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnDVLALookup.Name = "BtnDVLALookup"
        Me.BtnDVLALookup.Size = New System.Drawing.Size(181, 30)
        Me.BtnDVLALookup.TabIndex = 37
        Me.BtnDVLALookup.Text = "DVLA/DVSA Lookup"
        '
        'ceVirtual
        '
        Me.ceVirtual.Location = New System.Drawing.Point(30, 55)
        Me.ceVirtual.Name = "ceVirtual"
        Me.ceVirtual.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceVirtual.Properties.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.ceVirtual.Properties.Appearance.Options.UseFont = True
        Me.ceVirtual.Properties.Appearance.Options.UseForeColor = True
        Me.ceVirtual.Properties.Caption = "Virtual"
        Me.ceVirtual.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceVirtual.Size = New System.Drawing.Size(124, 22)
        Me.ceVirtual.TabIndex = 5
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(490, 372)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl9.TabIndex = 35
        Me.LabelControl9.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(490, 394)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(350, 144)
        Me.txtNotes.TabIndex = 6
        '
        'txtVehicleReg
        '
        Me.txtVehicleReg.Location = New System.Drawing.Point(135, 144)
        Me.txtVehicleReg.Name = "txtVehicleReg"
        Me.txtVehicleReg.Properties.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.txtVehicleReg.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehicleReg.Properties.Appearance.Options.UseBackColor = True
        Me.txtVehicleReg.Properties.Appearance.Options.UseFont = True
        Me.txtVehicleReg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVehicleReg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtVehicleReg.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtVehicleReg.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtVehicleReg.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVehicleReg.Size = New System.Drawing.Size(143, 30)
        Me.txtVehicleReg.TabIndex = 0
        '
        'TxtMake
        '
        Me.TxtMake.EditValue = "N/A"
        Me.TxtMake.Location = New System.Drawing.Point(135, 191)
        Me.TxtMake.Name = "TxtMake"
        Me.TxtMake.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMake.Size = New System.Drawing.Size(142, 20)
        Me.TxtMake.TabIndex = 1
        '
        'TxtModel
        '
        Me.TxtModel.EditValue = "N/A"
        Me.TxtModel.Location = New System.Drawing.Point(135, 217)
        Me.TxtModel.Name = "TxtModel"
        Me.TxtModel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModel.Size = New System.Drawing.Size(142, 20)
        Me.TxtModel.TabIndex = 2
        '
        'TxtMPG
        '
        Me.TxtMPG.EditValue = "0"
        Me.TxtMPG.Location = New System.Drawing.Point(135, 321)
        Me.TxtMPG.Name = "TxtMPG"
        Me.TxtMPG.Size = New System.Drawing.Size(58, 20)
        Me.TxtMPG.TabIndex = 3
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(135, 27)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(58, 20)
        Me.txtID.TabIndex = 27
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(37, 218)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 16)
        Me.LabelControl7.TabIndex = 25
        Me.LabelControl7.Text = "Model"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(37, 360)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl6.TabIndex = 24
        Me.LabelControl6.Text = "Default Driver"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(37, 323)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl5.TabIndex = 23
        Me.LabelControl5.Text = "MPG"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(37, 193)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(34, 16)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Make"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(37, 151)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 16)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Vehicle Reg"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(30, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "System ID"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnCancel.Appearance.Options.UseBackColor = True
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Location = New System.Drawing.Point(993, 499)
        Me.btnCancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.btnCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 38)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnSave.Appearance.Options.UseBackColor = True
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Location = New System.Drawing.Point(875, 499)
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.btnSave.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 38)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "&Save"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(37, 386)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(80, 16)
        Me.LabelControl10.TabIndex = 44
        Me.LabelControl10.Text = "Vehicle Type"
        '
        'LookUpVehicleType
        '
        Me.LookUpVehicleType.Location = New System.Drawing.Point(134, 384)
        Me.LookUpVehicleType.Name = "LookUpVehicleType"
        Me.LookUpVehicleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpVehicleType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VehicleTypeKey", "Key", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VehicleTypeDescription", "Vehicle Type")})
        Me.LookUpVehicleType.Properties.NullText = "N/A"
        Me.LookUpVehicleType.Size = New System.Drawing.Size(141, 20)
        Me.LookUpVehicleType.TabIndex = 45
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(37, 245)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl11.TabIndex = 46
        Me.LabelControl11.Text = "Color"
        '
        'TxtColor
        '
        Me.TxtColor.EditValue = "N/A"
        Me.TxtColor.Location = New System.Drawing.Point(135, 243)
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtColor.Size = New System.Drawing.Size(100, 20)
        Me.TxtColor.TabIndex = 47
        '
        'TxtUploadImage
        '
        Me.TxtUploadImage.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtUploadImage.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUploadImage.Appearance.Options.UseBackColor = True
        Me.TxtUploadImage.Appearance.Options.UseFont = True
        Me.TxtUploadImage.Location = New System.Drawing.Point(958, 372)
        Me.TxtUploadImage.Name = "TxtUploadImage"
        Me.TxtUploadImage.Size = New System.Drawing.Size(131, 28)
        Me.TxtUploadImage.TabIndex = 48
        Me.TxtUploadImage.Text = "Upload Image"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Teal
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(30, 85)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(92, 18)
        Me.LabelControl12.TabIndex = 49
        Me.LabelControl12.Text = "Virtual Desc"
        '
        'TxtVirtualDescription
        '
        Me.TxtVirtualDescription.EditValue = "N/A"
        Me.TxtVirtualDescription.Enabled = False
        Me.TxtVirtualDescription.Location = New System.Drawing.Point(135, 85)
        Me.TxtVirtualDescription.Name = "TxtVirtualDescription"
        Me.TxtVirtualDescription.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVirtualDescription.Size = New System.Drawing.Size(271, 20)
        Me.TxtVirtualDescription.TabIndex = 50
        '
        'CeIsActive
        '
        Me.CeIsActive.Location = New System.Drawing.Point(37, 428)
        Me.CeIsActive.Name = "CeIsActive"
        Me.CeIsActive.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CeIsActive.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CeIsActive.Properties.Appearance.Options.UseFont = True
        Me.CeIsActive.Properties.Appearance.Options.UseForeColor = True
        Me.CeIsActive.Properties.Caption = "Is Active"
        Me.CeIsActive.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CeIsActive.Size = New System.Drawing.Size(117, 22)
        Me.CeIsActive.TabIndex = 51
        '
        'FVehicle
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 567)
        Me.Controls.Add(Me.CeIsActive)
        Me.Controls.Add(Me.TxtVirtualDescription)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.TxtUploadImage)
        Me.Controls.Add(Me.TxtColor)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LookUpVehicleType)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.LookUpDriver)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TxtFuelType)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TxtYear)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.BtnDVLALookup)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.ceVirtual)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.TxtMPG)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.TxtModel)
        Me.Controls.Add(Me.txtVehicleReg)
        Me.Controls.Add(Me.TxtMake)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IconOptions.Icon = CType(resources.GetObject("FVehicle.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FVehicle"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vehicle Details"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpDriver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFuelType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceVirtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMake.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtModel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMPG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpVehicleType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVirtualDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CeIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ceVirtual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtVehicleReg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMake As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtModel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMPG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDVLALookup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFuelType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpDriver As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpVehicleType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TxtColor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUploadImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVirtualDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CeIsActive As DevExpress.XtraEditors.CheckEdit
End Class
