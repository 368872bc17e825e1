<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDirectoryEntry
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDirectoryEntry))
        Me.txtAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPostCode = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnTownLookup = New DevExpress.XtraEditors.SimpleButton()
        Me.ceIsCollectDeliveryFavorite = New DevExpress.XtraEditors.CheckEdit()
        Me.ceIsCustomerFavorite = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRowHandle = New DevExpress.XtraEditors.TextEdit()
        Me.ceRoadCarrier = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtHaulierNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.txtSupplierNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCustomerNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.ceSupplier = New DevExpress.XtraEditors.CheckEdit()
        Me.ceCustomer = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCounty = New DevExpress.XtraEditors.TextEdit()
        Me.txtPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtTown = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIsCollectDeliveryFavorite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIsCustomerFavorite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRowHandle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRoadCarrier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHaulierNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSupplierNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAccountNo
        '
        Me.txtAccountNo.EditValue = "N/A"
        Me.txtAccountNo.Location = New System.Drawing.Point(100, 279)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAccountNo.Properties.ReadOnly = True
        Me.txtAccountNo.Size = New System.Drawing.Size(101, 20)
        Me.txtAccountNo.TabIndex = 13
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(25, 281)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl14.TabIndex = 40
        Me.LabelControl14.Text = "Account No"
        '
        'BtnPostCode
        '
        Me.BtnPostCode.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPostCode.Appearance.Options.UseForeColor = True
        Me.BtnPostCode.Location = New System.Drawing.Point(192, 164)
        Me.BtnPostCode.Name = "BtnPostCode"
        Me.BtnPostCode.Size = New System.Drawing.Size(92, 23)
        Me.BtnPostCode.TabIndex = 7
        Me.BtnPostCode.Text = "Postcode Lookup"
        '
        'BtnTownLookup
        '
        Me.BtnTownLookup.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnTownLookup.Appearance.Options.UseForeColor = True
        Me.BtnTownLookup.Location = New System.Drawing.Point(303, 111)
        Me.BtnTownLookup.Name = "BtnTownLookup"
        Me.BtnTownLookup.Size = New System.Drawing.Size(89, 23)
        Me.BtnTownLookup.TabIndex = 4
        Me.BtnTownLookup.Text = "Town Lookup"
        '
        'ceIsCollectDeliveryFavorite
        '
        Me.ceIsCollectDeliveryFavorite.Location = New System.Drawing.Point(25, 433)
        Me.ceIsCollectDeliveryFavorite.Name = "ceIsCollectDeliveryFavorite"
        Me.ceIsCollectDeliveryFavorite.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceIsCollectDeliveryFavorite.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.ceIsCollectDeliveryFavorite.Properties.Appearance.Options.UseFont = True
        Me.ceIsCollectDeliveryFavorite.Properties.Appearance.Options.UseForeColor = True
        Me.ceIsCollectDeliveryFavorite.Properties.Caption = "Is Collect/Delivery Favourite"
        Me.ceIsCollectDeliveryFavorite.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceIsCollectDeliveryFavorite.Size = New System.Drawing.Size(191, 20)
        Me.ceIsCollectDeliveryFavorite.TabIndex = 18
        '
        'ceIsCustomerFavorite
        '
        Me.ceIsCustomerFavorite.Location = New System.Drawing.Point(133, 253)
        Me.ceIsCustomerFavorite.Name = "ceIsCustomerFavorite"
        Me.ceIsCustomerFavorite.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceIsCustomerFavorite.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.ceIsCustomerFavorite.Properties.Appearance.Options.UseFont = True
        Me.ceIsCustomerFavorite.Properties.Appearance.Options.UseForeColor = True
        Me.ceIsCustomerFavorite.Properties.Caption = "Is Customer Favourite"
        Me.ceIsCustomerFavorite.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceIsCustomerFavorite.Properties.ReadOnly = True
        Me.ceIsCustomerFavorite.Size = New System.Drawing.Size(153, 20)
        Me.ceIsCustomerFavorite.TabIndex = 12
        Me.ceIsCustomerFavorite.Visible = False
        '
        'txtRowHandle
        '
        Me.txtRowHandle.Location = New System.Drawing.Point(709, 12)
        Me.txtRowHandle.Name = "txtRowHandle"
        Me.txtRowHandle.Size = New System.Drawing.Size(41, 20)
        Me.txtRowHandle.TabIndex = 35
        Me.txtRowHandle.Visible = False
        '
        'ceRoadCarrier
        '
        Me.ceRoadCarrier.Location = New System.Drawing.Point(430, 284)
        Me.ceRoadCarrier.Name = "ceRoadCarrier"
        Me.ceRoadCarrier.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRoadCarrier.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.ceRoadCarrier.Properties.Appearance.Options.UseFont = True
        Me.ceRoadCarrier.Properties.Appearance.Options.UseForeColor = True
        Me.ceRoadCarrier.Properties.Caption = "Is Haulier"
        Me.ceRoadCarrier.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceRoadCarrier.Size = New System.Drawing.Size(92, 20)
        Me.ceRoadCarrier.TabIndex = 17
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Location = New System.Drawing.Point(685, 435)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 33)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Location = New System.Drawing.Point(587, 435)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 33)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "&Save"
        '
        'txtHaulierNotes
        '
        Me.txtHaulierNotes.Location = New System.Drawing.Point(509, 311)
        Me.txtHaulierNotes.Name = "txtHaulierNotes"
        Me.txtHaulierNotes.Properties.ReadOnly = True
        Me.txtHaulierNotes.Size = New System.Drawing.Size(261, 102)
        Me.txtHaulierNotes.TabIndex = 19
        '
        'txtSupplierNotes
        '
        Me.txtSupplierNotes.Location = New System.Drawing.Point(509, 153)
        Me.txtSupplierNotes.Name = "txtSupplierNotes"
        Me.txtSupplierNotes.Properties.ReadOnly = True
        Me.txtSupplierNotes.Size = New System.Drawing.Size(261, 102)
        Me.txtSupplierNotes.TabIndex = 16
        '
        'txtCustomerNotes
        '
        Me.txtCustomerNotes.Location = New System.Drawing.Point(100, 312)
        Me.txtCustomerNotes.Name = "txtCustomerNotes"
        Me.txtCustomerNotes.Properties.ReadOnly = True
        Me.txtCustomerNotes.Size = New System.Drawing.Size(261, 102)
        Me.txtCustomerNotes.TabIndex = 14
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(641, 12)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(52, 20)
        Me.txtID.TabIndex = 27
        Me.txtID.Visible = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(430, 311)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl13.TabIndex = 26
        Me.LabelControl13.Text = "Notes"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(430, 153)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl12.TabIndex = 25
        Me.LabelControl12.Text = "Notes"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(25, 313)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl11.TabIndex = 22
        Me.LabelControl11.Text = "Notes"
        '
        'ceSupplier
        '
        Me.ceSupplier.Location = New System.Drawing.Point(430, 126)
        Me.ceSupplier.Name = "ceSupplier"
        Me.ceSupplier.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceSupplier.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.ceSupplier.Properties.Appearance.Options.UseFont = True
        Me.ceSupplier.Properties.Appearance.Options.UseForeColor = True
        Me.ceSupplier.Properties.Caption = "Is Supplier"
        Me.ceSupplier.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceSupplier.Size = New System.Drawing.Size(92, 20)
        Me.ceSupplier.TabIndex = 15
        '
        'ceCustomer
        '
        Me.ceCustomer.Location = New System.Drawing.Point(23, 253)
        Me.ceCustomer.Name = "ceCustomer"
        Me.ceCustomer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceCustomer.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.ceCustomer.Properties.Appearance.Options.UseFont = True
        Me.ceCustomer.Properties.Appearance.Options.UseForeColor = True
        Me.ceCustomer.Properties.Caption = "Is Customer"
        Me.ceCustomer.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceCustomer.Size = New System.Drawing.Size(92, 20)
        Me.ceCustomer.TabIndex = 11
        '
        'txtTelephone
        '
        Me.txtTelephone.EditValue = ""
        Me.txtTelephone.Location = New System.Drawing.Point(100, 215)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Properties.Mask.EditMask = "\d+"
        Me.txtTelephone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtTelephone.Size = New System.Drawing.Size(101, 20)
        Me.txtTelephone.TabIndex = 10
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(25, 216)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl9.TabIndex = 15
        Me.LabelControl9.Text = "Telephone"
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(100, 138)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCounty.Size = New System.Drawing.Size(197, 20)
        Me.txtCounty.TabIndex = 6
        '
        'txtPostCode
        '
        Me.txtPostCode.Location = New System.Drawing.Point(100, 165)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtPostCode.Size = New System.Drawing.Size(82, 20)
        Me.txtPostCode.TabIndex = 8
        '
        'txtTown
        '
        Me.txtTown.Location = New System.Drawing.Point(100, 112)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtTown.Size = New System.Drawing.Size(197, 20)
        Me.txtTown.TabIndex = 5
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(100, 87)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAddress3.Size = New System.Drawing.Size(292, 20)
        Me.txtAddress3.TabIndex = 3
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(100, 62)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAddress2.Size = New System.Drawing.Size(292, 20)
        Me.txtAddress2.TabIndex = 2
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(100, 37)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAddress1.Size = New System.Drawing.Size(292, 20)
        Me.txtAddress1.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(25, 140)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(39, 16)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "County"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(25, 167)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "PostCode"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(25, 114)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Town"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(25, 89)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(57, 16)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Address 3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(25, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(57, 16)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Address 2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(25, 39)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(57, 16)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Address 1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(25, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(100, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtName.Size = New System.Drawing.Size(292, 20)
        Me.txtName.TabIndex = 0
        '
        'LookUpCountry
        '
        Me.LookUpCountry.Location = New System.Drawing.Point(100, 189)
        Me.LookUpCountry.Name = "LookUpCountry"
        Me.LookUpCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryKey", "ID", 8, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryName", "Country", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCountry.Properties.NullText = ""
        Me.LookUpCountry.Size = New System.Drawing.Size(197, 20)
        Me.LookUpCountry.TabIndex = 9
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(25, 191)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(44, 16)
        Me.LabelControl1.TabIndex = 43
        Me.LabelControl1.Text = "Country"
        '
        'FDirectoryEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 481)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LookUpCountry)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtAccountNo)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.BtnPostCode)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.BtnTownLookup)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.ceIsCollectDeliveryFavorite)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.ceIsCustomerFavorite)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtRowHandle)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.ceRoadCarrier)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.txtHaulierNotes)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtSupplierNotes)
        Me.Controls.Add(Me.txtAddress3)
        Me.Controls.Add(Me.txtCustomerNotes)
        Me.Controls.Add(Me.txtTown)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.txtPostCode)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtCounty)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.ceSupplier)
        Me.Controls.Add(Me.ceCustomer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FDirectoryEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Directory Entry"
        CType(Me.txtAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIsCollectDeliveryFavorite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIsCustomerFavorite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRowHandle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceRoadCarrier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaulierNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSupplierNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAccountNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPostCode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTownLookup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ceIsCollectDeliveryFavorite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceIsCustomerFavorite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRowHandle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ceRoadCarrier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtHaulierNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtSupplierNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCustomerNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceSupplier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceCustomer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPostCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTown As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
