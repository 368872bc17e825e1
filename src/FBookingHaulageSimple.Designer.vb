Partial Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBookingHaulageSimple))
        Me.GroupCustomers = New DevExpress.XtraEditors.GroupControl()
        Me.LookUpCustomer = New DevExpress.XtraEditors.LookUpEdit()
        Me.BtnShowDirectoryCustomers = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCustomerContact = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustomerReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustomerTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustomerCountry = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerPostcode = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerCounty = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerTown = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupCollect = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOrigin = New DevExpress.XtraEditors.TextEdit()
        Me.DeRequestedCollectDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnTownLookupCollect = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCollectFavorite = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAddCollect = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCollectName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpCollect = New DevExpress.XtraEditors.LookUpEdit()
        Me.BtnShowDirectoryCollect = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCollectContact = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectCountry = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectCounty = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectTown = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupDeliver = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDestination = New DevExpress.XtraEditors.TextEdit()
        Me.DeRequestedDeliverDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnTownLookupDeliver = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDeliverFavorite = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAddDeliver = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDeliverName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpDeliver = New DevExpress.XtraEditors.LookUpEdit()
        Me.BtnShowDirectoryDeliver = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDeliverContact = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverCountry = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverCounty = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverTown = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.gcFinance = New DevExpress.XtraGrid.GridControl()
        Me.CmCostRevenue = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAddCostRevenueItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditCostRevenueItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuUseCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDeleteCostRevenueItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Invoiced = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InvoiceReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Currency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LocalAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerSupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CostRevenueKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnSaveBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelbooking = New DevExpress.XtraEditors.SimpleButton()
        Me.rgLoadType = New DevExpress.XtraEditors.RadioGroup()
        Me.ceHazardous = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTrailerNo = New DevExpress.XtraEditors.TextEdit()
        Me.BtnDocuments = New DevExpress.XtraEditors.SimpleButton()
        Me.CeBookingComplete = New DevExpress.XtraEditors.CheckEdit()
        Me.txtInternalNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupNotes = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.CeFinanceComplete = New DevExpress.XtraEditors.CheckEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BtnOpenBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBookingCreatedOn = New DevExpress.XtraEditors.TextEdit()
        Me.BtnViewBookingEvents = New DevExpress.XtraEditors.SimpleButton()
        Me.GbItem = New DevExpress.XtraEditors.GroupControl()
        Me.TxtRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtItemKey = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnNonStackable = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpPackageDescription = New DevExpress.XtraEditors.LookUpEdit()
        Me.TxtQty = New DevExpress.XtraEditors.TextEdit()
        Me.txtCharge = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeck = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCube = New DevExpress.XtraEditors.TextEdit()
        Me.GbLoad = New DevExpress.XtraEditors.GroupControl()
        Me.BtnMarkDelivered = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtLoadStatus = New DevExpress.XtraEditors.TextEdit()
        Me.PeLoadStatus = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLoadKey = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarrier = New DevExpress.XtraEditors.TextEdit()
        Me.txtTripNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDriver = New DevExpress.XtraEditors.TextEdit()
        Me.txtVehicle = New DevExpress.XtraEditors.TextEdit()
        Me.BtnViewLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtHaulierInstructions = New DevExpress.XtraEditors.MemoEdit()
        Me.GbInstructions = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GroupCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCustomers.SuspendLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCollect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCollect.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOrigin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRequestedCollectDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRequestedCollectDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpCollect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupDeliver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDeliver.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDestination.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRequestedDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRequestedDeliverDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpDeliver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFinance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmCostRevenue.SuspendLayout()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgLoadType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceHazardous.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrailerNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CeBookingComplete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInternalNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupNotes.SuspendLayout()
        CType(Me.CeFinanceComplete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBookingCreatedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbItem.SuspendLayout()
        CType(Me.TxtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtItemKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpPackageDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbLoad.SuspendLayout()
        CType(Me.TxtLoadStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLoadStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLoadKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarrier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTripNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDriver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVehicle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHaulierInstructions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbInstructions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbInstructions.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupCustomers
        '
        Me.GroupCustomers.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupCustomers.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCustomers.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupCustomers.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupCustomers.AppearanceCaption.Options.UseFont = True
        Me.GroupCustomers.AppearanceCaption.Options.UseForeColor = True
        Me.GroupCustomers.Controls.Add(Me.LookUpCustomer)
        Me.GroupCustomers.Controls.Add(Me.BtnShowDirectoryCustomers)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerContact)
        Me.GroupCustomers.Controls.Add(Me.LabelControl13)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerReference)
        Me.GroupCustomers.Controls.Add(Me.LabelControl12)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerTelephone)
        Me.GroupCustomers.Controls.Add(Me.LabelControl11)
        Me.GroupCustomers.Controls.Add(Me.txtAccountNo)
        Me.GroupCustomers.Controls.Add(Me.LabelControl10)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerCountry)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerPostcode)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerCounty)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerTown)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerAddress3)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerAddress2)
        Me.GroupCustomers.Controls.Add(Me.txtCustomerAddress1)
        Me.GroupCustomers.Controls.Add(Me.LabelControl9)
        Me.GroupCustomers.Controls.Add(Me.LabelControl8)
        Me.GroupCustomers.Controls.Add(Me.LabelControl7)
        Me.GroupCustomers.Controls.Add(Me.LabelControl6)
        Me.GroupCustomers.Controls.Add(Me.LabelControl5)
        Me.GroupCustomers.Controls.Add(Me.LabelControl4)
        Me.GroupCustomers.Controls.Add(Me.LabelControl3)
        Me.GroupCustomers.Controls.Add(Me.LabelControl2)
        Me.GroupCustomers.Location = New System.Drawing.Point(9, 2)
        Me.GroupCustomers.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupCustomers.Name = "GroupCustomers"
        Me.GroupCustomers.Size = New System.Drawing.Size(459, 288)
        Me.GroupCustomers.TabIndex = 0
        Me.GroupCustomers.Text = "Customer Details"
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.EditValue = "Please Select..."
        Me.LookUpCustomer.Location = New System.Drawing.Point(75, 49)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookUpCustomer.Properties.Appearance.Options.UseFont = True
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 10, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.LookUpCustomer.Properties.DropDownRows = 15
        Me.LookUpCustomer.Properties.NullText = ""
        Me.LookUpCustomer.Size = New System.Drawing.Size(322, 20)
        Me.LookUpCustomer.TabIndex = 26
        '
        'BtnShowDirectoryCustomers
        '
        Me.BtnShowDirectoryCustomers.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryCustomers.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryCustomers.Location = New System.Drawing.Point(403, 48)
        Me.BtnShowDirectoryCustomers.Name = "BtnShowDirectoryCustomers"
        Me.BtnShowDirectoryCustomers.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryCustomers.TabIndex = 24
        Me.BtnShowDirectoryCustomers.Visible = False
        '
        'txtCustomerContact
        '
        Me.txtCustomerContact.EditValue = "N/A"
        Me.txtCustomerContact.Location = New System.Drawing.Point(75, 209)
        Me.txtCustomerContact.Name = "txtCustomerContact"
        Me.txtCustomerContact.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerContact.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerContact.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerContact.TabIndex = 1
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(193, 172)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(17, 14)
        Me.LabelControl13.TabIndex = 22
        Me.LabelControl13.Text = "Tel"
        '
        'txtCustomerReference
        '
        Me.txtCustomerReference.EditValue = "N/A"
        Me.txtCustomerReference.Location = New System.Drawing.Point(75, 229)
        Me.txtCustomerReference.Name = "txtCustomerReference"
        Me.txtCustomerReference.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerReference.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerReference.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerReference.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(6, 233)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl12.TabIndex = 20
        Me.LabelControl12.Text = "Reference"
        '
        'txtCustomerTelephone
        '
        Me.txtCustomerTelephone.EditValue = "N/A"
        Me.txtCustomerTelephone.Location = New System.Drawing.Point(219, 169)
        Me.txtCustomerTelephone.Name = "txtCustomerTelephone"
        Me.txtCustomerTelephone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerTelephone.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtCustomerTelephone.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(6, 213)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl11.TabIndex = 18
        Me.LabelControl11.Text = "Contact"
        '
        'txtAccountNo
        '
        Me.txtAccountNo.Location = New System.Drawing.Point(75, 29)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.Properties.ReadOnly = True
        Me.txtAccountNo.Size = New System.Drawing.Size(103, 20)
        Me.txtAccountNo.TabIndex = 17
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl10.TabIndex = 16
        Me.LabelControl10.Text = "Account No"
        '
        'txtCustomerCountry
        '
        Me.txtCustomerCountry.Location = New System.Drawing.Point(75, 189)
        Me.txtCustomerCountry.Name = "txtCustomerCountry"
        Me.txtCustomerCountry.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerCountry.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerCountry.Properties.ReadOnly = True
        Me.txtCustomerCountry.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerCountry.TabIndex = 15
        '
        'txtCustomerPostcode
        '
        Me.txtCustomerPostcode.Location = New System.Drawing.Point(75, 169)
        Me.txtCustomerPostcode.Name = "txtCustomerPostcode"
        Me.txtCustomerPostcode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerPostcode.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerPostcode.Properties.ReadOnly = True
        Me.txtCustomerPostcode.Size = New System.Drawing.Size(82, 20)
        Me.txtCustomerPostcode.TabIndex = 14
        '
        'txtCustomerCounty
        '
        Me.txtCustomerCounty.Location = New System.Drawing.Point(75, 149)
        Me.txtCustomerCounty.Name = "txtCustomerCounty"
        Me.txtCustomerCounty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerCounty.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerCounty.Properties.ReadOnly = True
        Me.txtCustomerCounty.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerCounty.TabIndex = 13
        '
        'txtCustomerTown
        '
        Me.txtCustomerTown.Location = New System.Drawing.Point(75, 129)
        Me.txtCustomerTown.Name = "txtCustomerTown"
        Me.txtCustomerTown.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerTown.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerTown.Properties.ReadOnly = True
        Me.txtCustomerTown.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerTown.TabIndex = 12
        '
        'txtCustomerAddress3
        '
        Me.txtCustomerAddress3.Location = New System.Drawing.Point(75, 109)
        Me.txtCustomerAddress3.Name = "txtCustomerAddress3"
        Me.txtCustomerAddress3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerAddress3.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerAddress3.Properties.ReadOnly = True
        Me.txtCustomerAddress3.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomerAddress3.TabIndex = 11
        '
        'txtCustomerAddress2
        '
        Me.txtCustomerAddress2.Location = New System.Drawing.Point(75, 89)
        Me.txtCustomerAddress2.Name = "txtCustomerAddress2"
        Me.txtCustomerAddress2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerAddress2.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerAddress2.Properties.ReadOnly = True
        Me.txtCustomerAddress2.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomerAddress2.TabIndex = 10
        '
        'txtCustomerAddress1
        '
        Me.txtCustomerAddress1.Location = New System.Drawing.Point(75, 69)
        Me.txtCustomerAddress1.Name = "txtCustomerAddress1"
        Me.txtCustomerAddress1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerAddress1.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerAddress1.Properties.ReadOnly = True
        Me.txtCustomerAddress1.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomerAddress1.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(6, 193)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl9.TabIndex = 7
        Me.LabelControl9.Text = "Country"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(6, 173)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl8.TabIndex = 6
        Me.LabelControl8.Text = "PostCode"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(6, 153)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = "County"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(6, 133)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Town"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(6, 113)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Address 3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(6, 93)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Address 2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(6, 73)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Address 1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(6, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Name"
        '
        'GroupCollect
        '
        Me.GroupCollect.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupCollect.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCollect.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupCollect.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupCollect.AppearanceCaption.Options.UseFont = True
        Me.GroupCollect.AppearanceCaption.Options.UseForeColor = True
        Me.GroupCollect.Controls.Add(Me.TextEdit1)
        Me.GroupCollect.Controls.Add(Me.LabelControl41)
        Me.GroupCollect.Controls.Add(Me.TxtOrigin)
        Me.GroupCollect.Controls.Add(Me.DeRequestedCollectDate)
        Me.GroupCollect.Controls.Add(Me.LabelControl1)
        Me.GroupCollect.Controls.Add(Me.BtnTownLookupCollect)
        Me.GroupCollect.Controls.Add(Me.BtnCollectFavorite)
        Me.GroupCollect.Controls.Add(Me.BtnAddCollect)
        Me.GroupCollect.Controls.Add(Me.txtCollectName)
        Me.GroupCollect.Controls.Add(Me.LabelControl17)
        Me.GroupCollect.Controls.Add(Me.LookUpCollect)
        Me.GroupCollect.Controls.Add(Me.BtnShowDirectoryCollect)
        Me.GroupCollect.Controls.Add(Me.txtCollectContact)
        Me.GroupCollect.Controls.Add(Me.LabelControl14)
        Me.GroupCollect.Controls.Add(Me.txtCollectReference)
        Me.GroupCollect.Controls.Add(Me.LabelControl15)
        Me.GroupCollect.Controls.Add(Me.txtCollectTelephone)
        Me.GroupCollect.Controls.Add(Me.LabelControl16)
        Me.GroupCollect.Controls.Add(Me.txtCollectCountry)
        Me.GroupCollect.Controls.Add(Me.txtCollectPostCode)
        Me.GroupCollect.Controls.Add(Me.txtCollectCounty)
        Me.GroupCollect.Controls.Add(Me.txtCollectTown)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress3)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress2)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress1)
        Me.GroupCollect.Controls.Add(Me.LabelControl18)
        Me.GroupCollect.Controls.Add(Me.LabelControl19)
        Me.GroupCollect.Controls.Add(Me.LabelControl20)
        Me.GroupCollect.Controls.Add(Me.LabelControl21)
        Me.GroupCollect.Controls.Add(Me.LabelControl22)
        Me.GroupCollect.Controls.Add(Me.LabelControl23)
        Me.GroupCollect.Controls.Add(Me.LabelControl24)
        Me.GroupCollect.Controls.Add(Me.LabelControl25)
        Me.GroupCollect.Location = New System.Drawing.Point(475, 2)
        Me.GroupCollect.Name = "GroupCollect"
        Me.GroupCollect.Size = New System.Drawing.Size(420, 288)
        Me.GroupCollect.TabIndex = 3
        Me.GroupCollect.Text = "Collect Details"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(149, 261)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(230, 20)
        Me.TextEdit1.TabIndex = 11
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl41.Appearance.Options.UseForeColor = True
        Me.LabelControl41.Location = New System.Drawing.Point(6, 265)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(131, 13)
        Me.LabelControl41.TabIndex = 35
        Me.LabelControl41.Text = "Requested Collect TimeSlot"
        '
        'TxtOrigin
        '
        Me.TxtOrigin.Location = New System.Drawing.Point(380, 118)
        Me.TxtOrigin.Name = "TxtOrigin"
        Me.TxtOrigin.Size = New System.Drawing.Size(35, 20)
        Me.TxtOrigin.TabIndex = 34
        Me.TxtOrigin.Visible = False
        '
        'DeRequestedCollectDate
        '
        Me.DeRequestedCollectDate.EditValue = Nothing
        Me.DeRequestedCollectDate.Location = New System.Drawing.Point(149, 242)
        Me.DeRequestedCollectDate.Name = "DeRequestedCollectDate"
        Me.DeRequestedCollectDate.Properties.BeepOnError = False
        Me.DeRequestedCollectDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedCollectDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedCollectDate.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.DeRequestedCollectDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DeRequestedCollectDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeRequestedCollectDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DeRequestedCollectDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeRequestedCollectDate.Properties.MaskSettings.Set("mask", "d")
        Me.DeRequestedCollectDate.Properties.MaskSettings.Set("culture", "en-GB")
        Me.DeRequestedCollectDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.DeRequestedCollectDate.Properties.UseMaskAsDisplayFormat = True
        Me.DeRequestedCollectDate.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DeRequestedCollectDate.Size = New System.Drawing.Size(110, 20)
        Me.DeRequestedCollectDate.TabIndex = 10
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 246)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(113, 13)
        Me.LabelControl1.TabIndex = 32
        Me.LabelControl1.Text = "Requested Collect Date"
        '
        'BtnTownLookupCollect
        '
        Me.BtnTownLookupCollect.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTownLookupCollect.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTownLookupCollect.Appearance.Options.UseBackColor = True
        Me.BtnTownLookupCollect.Appearance.Options.UseForeColor = True
        Me.BtnTownLookupCollect.Location = New System.Drawing.Point(327, 149)
        Me.BtnTownLookupCollect.Name = "BtnTownLookupCollect"
        Me.BtnTownLookupCollect.Size = New System.Drawing.Size(88, 23)
        Me.BtnTownLookupCollect.TabIndex = 31
        Me.BtnTownLookupCollect.Text = "Town LookUp"
        '
        'BtnCollectFavorite
        '
        Me.BtnCollectFavorite.ImageOptions.Image = CType(resources.GetObject("BtnCollectFavorite.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCollectFavorite.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnCollectFavorite.Location = New System.Drawing.Point(383, 28)
        Me.BtnCollectFavorite.Name = "BtnCollectFavorite"
        Me.BtnCollectFavorite.Size = New System.Drawing.Size(27, 23)
        Me.BtnCollectFavorite.TabIndex = 30
        Me.BtnCollectFavorite.Visible = False
        '
        'BtnAddCollect
        '
        Me.BtnAddCollect.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAddCollect.Appearance.Options.UseForeColor = True
        Me.BtnAddCollect.Location = New System.Drawing.Point(327, 183)
        Me.BtnAddCollect.Name = "BtnAddCollect"
        Me.BtnAddCollect.Size = New System.Drawing.Size(88, 23)
        Me.BtnAddCollect.TabIndex = 29
        Me.BtnAddCollect.Text = "Add to Directory"
        '
        'txtCollectName
        '
        Me.txtCollectName.Location = New System.Drawing.Point(67, 46)
        Me.txtCollectName.Name = "txtCollectName"
        Me.txtCollectName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectName.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectName.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.Location = New System.Drawing.Point(5, 31)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl17.TabIndex = 28
        Me.LabelControl17.Text = "Favorites"
        '
        'LookUpCollect
        '
        Me.LookUpCollect.Location = New System.Drawing.Point(67, 29)
        Me.LookUpCollect.Name = "LookUpCollect"
        Me.LookUpCollect.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.LookUpCollect.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LookUpCollect.Properties.Appearance.Options.UseForeColor = True
        Me.LookUpCollect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCollect.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.LookUpCollect.Properties.DropDownRows = 15
        Me.LookUpCollect.Properties.NullText = ""
        Me.LookUpCollect.Size = New System.Drawing.Size(310, 20)
        Me.LookUpCollect.TabIndex = 27
        '
        'BtnShowDirectoryCollect
        '
        Me.BtnShowDirectoryCollect.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryCollect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryCollect.Location = New System.Drawing.Point(383, 57)
        Me.BtnShowDirectoryCollect.Name = "BtnShowDirectoryCollect"
        Me.BtnShowDirectoryCollect.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryCollect.TabIndex = 26
        '
        'txtCollectContact
        '
        Me.txtCollectContact.EditValue = "N/A"
        Me.txtCollectContact.Location = New System.Drawing.Point(67, 200)
        Me.txtCollectContact.Name = "txtCollectContact"
        Me.txtCollectContact.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectContact.TabIndex = 8
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(202, 161)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl14.TabIndex = 22
        Me.LabelControl14.Text = "Tel"
        '
        'txtCollectReference
        '
        Me.txtCollectReference.EditValue = "N/A"
        Me.txtCollectReference.Location = New System.Drawing.Point(67, 217)
        Me.txtCollectReference.Name = "txtCollectReference"
        Me.txtCollectReference.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectReference.TabIndex = 9
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(6, 219)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "Reference"
        '
        'txtCollectTelephone
        '
        Me.txtCollectTelephone.EditValue = "N/A"
        Me.txtCollectTelephone.Location = New System.Drawing.Point(223, 157)
        Me.txtCollectTelephone.Name = "txtCollectTelephone"
        Me.txtCollectTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtCollectTelephone.TabIndex = 7
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Location = New System.Drawing.Point(6, 202)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl16.TabIndex = 18
        Me.LabelControl16.Text = "Contact"
        '
        'txtCollectCountry
        '
        Me.txtCollectCountry.EditValue = "UNITED KINGDOM"
        Me.txtCollectCountry.Location = New System.Drawing.Point(67, 183)
        Me.txtCollectCountry.Name = "txtCollectCountry"
        Me.txtCollectCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCountry.Properties.ReadOnly = True
        Me.txtCollectCountry.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectCountry.TabIndex = 15
        '
        'txtCollectPostCode
        '
        Me.txtCollectPostCode.EditValue = ""
        Me.txtCollectPostCode.Location = New System.Drawing.Point(67, 157)
        Me.txtCollectPostCode.Name = "txtCollectPostCode"
        Me.txtCollectPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectPostCode.Size = New System.Drawing.Size(82, 20)
        Me.txtCollectPostCode.TabIndex = 6
        '
        'txtCollectCounty
        '
        Me.txtCollectCounty.Location = New System.Drawing.Point(67, 135)
        Me.txtCollectCounty.Name = "txtCollectCounty"
        Me.txtCollectCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCounty.Size = New System.Drawing.Size(210, 20)
        Me.txtCollectCounty.TabIndex = 5
        '
        'txtCollectTown
        '
        Me.txtCollectTown.Location = New System.Drawing.Point(67, 116)
        Me.txtCollectTown.Name = "txtCollectTown"
        Me.txtCollectTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectTown.Size = New System.Drawing.Size(210, 20)
        Me.txtCollectTown.TabIndex = 4
        '
        'txtCollectAddress3
        '
        Me.txtCollectAddress3.Location = New System.Drawing.Point(67, 97)
        Me.txtCollectAddress3.Name = "txtCollectAddress3"
        Me.txtCollectAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress3.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress3.TabIndex = 3
        '
        'txtCollectAddress2
        '
        Me.txtCollectAddress2.Location = New System.Drawing.Point(67, 80)
        Me.txtCollectAddress2.Name = "txtCollectAddress2"
        Me.txtCollectAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress2.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress2.TabIndex = 2
        '
        'txtCollectAddress1
        '
        Me.txtCollectAddress1.Location = New System.Drawing.Point(67, 63)
        Me.txtCollectAddress1.Name = "txtCollectAddress1"
        Me.txtCollectAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress1.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress1.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.Location = New System.Drawing.Point(6, 185)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl18.TabIndex = 7
        Me.LabelControl18.Text = "Country"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.Location = New System.Drawing.Point(6, 161)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl19.TabIndex = 6
        Me.LabelControl19.Text = "PostCode"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Location = New System.Drawing.Point(6, 139)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl20.TabIndex = 5
        Me.LabelControl20.Text = "County"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.Location = New System.Drawing.Point(6, 120)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl21.TabIndex = 4
        Me.LabelControl21.Text = "Town"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.Location = New System.Drawing.Point(6, 99)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Address 3"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Location = New System.Drawing.Point(6, 82)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl23.TabIndex = 2
        Me.LabelControl23.Text = "Address 2"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl24.Appearance.Options.UseForeColor = True
        Me.LabelControl24.Location = New System.Drawing.Point(6, 65)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "Address 1"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Location = New System.Drawing.Point(6, 48)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl25.TabIndex = 0
        Me.LabelControl25.Text = "Name"
        '
        'GroupDeliver
        '
        Me.GroupDeliver.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupDeliver.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupDeliver.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupDeliver.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupDeliver.AppearanceCaption.Options.UseFont = True
        Me.GroupDeliver.AppearanceCaption.Options.UseForeColor = True
        Me.GroupDeliver.Controls.Add(Me.TextEdit2)
        Me.GroupDeliver.Controls.Add(Me.LabelControl42)
        Me.GroupDeliver.Controls.Add(Me.TxtDestination)
        Me.GroupDeliver.Controls.Add(Me.DeRequestedDeliverDate)
        Me.GroupDeliver.Controls.Add(Me.LabelControl38)
        Me.GroupDeliver.Controls.Add(Me.BtnTownLookupDeliver)
        Me.GroupDeliver.Controls.Add(Me.BtnDeliverFavorite)
        Me.GroupDeliver.Controls.Add(Me.BtnAddDeliver)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverName)
        Me.GroupDeliver.Controls.Add(Me.LabelControl29)
        Me.GroupDeliver.Controls.Add(Me.LookUpDeliver)
        Me.GroupDeliver.Controls.Add(Me.BtnShowDirectoryDeliver)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverContact)
        Me.GroupDeliver.Controls.Add(Me.LabelControl26)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverReference)
        Me.GroupDeliver.Controls.Add(Me.LabelControl27)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverTelephone)
        Me.GroupDeliver.Controls.Add(Me.LabelControl28)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverCountry)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverPostCode)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverCounty)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverTown)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress3)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress2)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress1)
        Me.GroupDeliver.Controls.Add(Me.LabelControl30)
        Me.GroupDeliver.Controls.Add(Me.LabelControl31)
        Me.GroupDeliver.Controls.Add(Me.LabelControl32)
        Me.GroupDeliver.Controls.Add(Me.LabelControl33)
        Me.GroupDeliver.Controls.Add(Me.LabelControl34)
        Me.GroupDeliver.Controls.Add(Me.LabelControl35)
        Me.GroupDeliver.Controls.Add(Me.LabelControl36)
        Me.GroupDeliver.Controls.Add(Me.LabelControl37)
        Me.GroupDeliver.Location = New System.Drawing.Point(903, 2)
        Me.GroupDeliver.Name = "GroupDeliver"
        Me.GroupDeliver.Size = New System.Drawing.Size(415, 288)
        Me.GroupDeliver.TabIndex = 4
        Me.GroupDeliver.Text = "Delivery Details"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(152, 261)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(230, 20)
        Me.TextEdit2.TabIndex = 12
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.Location = New System.Drawing.Point(8, 263)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(137, 13)
        Me.LabelControl42.TabIndex = 37
        Me.LabelControl42.Text = "Requested Delivery TimeSlot"
        '
        'TxtDestination
        '
        Me.TxtDestination.Location = New System.Drawing.Point(371, 118)
        Me.TxtDestination.Name = "TxtDestination"
        Me.TxtDestination.Size = New System.Drawing.Size(35, 20)
        Me.TxtDestination.TabIndex = 35
        Me.TxtDestination.Visible = False
        '
        'DeRequestedDeliverDate
        '
        Me.DeRequestedDeliverDate.EditValue = Nothing
        Me.DeRequestedDeliverDate.Location = New System.Drawing.Point(152, 242)
        Me.DeRequestedDeliverDate.Name = "DeRequestedDeliverDate"
        Me.DeRequestedDeliverDate.Properties.BeepOnError = False
        Me.DeRequestedDeliverDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedDeliverDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedDeliverDate.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.DeRequestedDeliverDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DeRequestedDeliverDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeRequestedDeliverDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DeRequestedDeliverDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeRequestedDeliverDate.Properties.MaskSettings.Set("mask", "d")
        Me.DeRequestedDeliverDate.Properties.MaskSettings.Set("culture", "en-GB")
        Me.DeRequestedDeliverDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.DeRequestedDeliverDate.Properties.UseMaskAsDisplayFormat = True
        Me.DeRequestedDeliverDate.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DeRequestedDeliverDate.Size = New System.Drawing.Size(110, 20)
        Me.DeRequestedDeliverDate.TabIndex = 11
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl38.Appearance.Options.UseForeColor = True
        Me.LabelControl38.Location = New System.Drawing.Point(8, 244)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl38.TabIndex = 33
        Me.LabelControl38.Text = "Requested Delivery Date"
        '
        'BtnTownLookupDeliver
        '
        Me.BtnTownLookupDeliver.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTownLookupDeliver.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTownLookupDeliver.Appearance.Options.UseBackColor = True
        Me.BtnTownLookupDeliver.Appearance.Options.UseForeColor = True
        Me.BtnTownLookupDeliver.Location = New System.Drawing.Point(319, 149)
        Me.BtnTownLookupDeliver.Name = "BtnTownLookupDeliver"
        Me.BtnTownLookupDeliver.Size = New System.Drawing.Size(88, 23)
        Me.BtnTownLookupDeliver.TabIndex = 32
        Me.BtnTownLookupDeliver.Text = "Town LookUp"
        '
        'BtnDeliverFavorite
        '
        Me.BtnDeliverFavorite.ImageOptions.Image = CType(resources.GetObject("BtnDeliverFavorite.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDeliverFavorite.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnDeliverFavorite.Location = New System.Drawing.Point(374, 28)
        Me.BtnDeliverFavorite.Name = "BtnDeliverFavorite"
        Me.BtnDeliverFavorite.Size = New System.Drawing.Size(27, 23)
        Me.BtnDeliverFavorite.TabIndex = 29
        Me.BtnDeliverFavorite.Visible = False
        '
        'BtnAddDeliver
        '
        Me.BtnAddDeliver.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAddDeliver.Appearance.Options.UseForeColor = True
        Me.BtnAddDeliver.Location = New System.Drawing.Point(318, 183)
        Me.BtnAddDeliver.Name = "BtnAddDeliver"
        Me.BtnAddDeliver.Size = New System.Drawing.Size(88, 23)
        Me.BtnAddDeliver.TabIndex = 28
        Me.BtnAddDeliver.Text = "Add to Directory"
        '
        'txtDeliverName
        '
        Me.txtDeliverName.Location = New System.Drawing.Point(67, 46)
        Me.txtDeliverName.Name = "txtDeliverName"
        Me.txtDeliverName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverName.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverName.TabIndex = 1
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(5, 31)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl29.TabIndex = 27
        Me.LabelControl29.Text = "Favorites"
        '
        'LookUpDeliver
        '
        Me.LookUpDeliver.Location = New System.Drawing.Point(67, 29)
        Me.LookUpDeliver.Name = "LookUpDeliver"
        Me.LookUpDeliver.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LookUpDeliver.Properties.Appearance.Options.UseForeColor = True
        Me.LookUpDeliver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpDeliver.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.LookUpDeliver.Properties.DropDownRows = 15
        Me.LookUpDeliver.Properties.NullText = ""
        Me.LookUpDeliver.Size = New System.Drawing.Size(301, 20)
        Me.LookUpDeliver.TabIndex = 0
        '
        'BtnShowDirectoryDeliver
        '
        Me.BtnShowDirectoryDeliver.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryDeliver.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryDeliver.Location = New System.Drawing.Point(374, 57)
        Me.BtnShowDirectoryDeliver.Name = "BtnShowDirectoryDeliver"
        Me.BtnShowDirectoryDeliver.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryDeliver.TabIndex = 25
        '
        'txtDeliverContact
        '
        Me.txtDeliverContact.EditValue = "N/A"
        Me.txtDeliverContact.Location = New System.Drawing.Point(67, 201)
        Me.txtDeliverContact.Name = "txtDeliverContact"
        Me.txtDeliverContact.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverContact.TabIndex = 9
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl26.Appearance.Options.UseForeColor = True
        Me.LabelControl26.Location = New System.Drawing.Point(203, 161)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl26.TabIndex = 22
        Me.LabelControl26.Text = "Tel"
        '
        'txtDeliverReference
        '
        Me.txtDeliverReference.EditValue = "N/A"
        Me.txtDeliverReference.Location = New System.Drawing.Point(67, 218)
        Me.txtDeliverReference.Name = "txtDeliverReference"
        Me.txtDeliverReference.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverReference.TabIndex = 10
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.Location = New System.Drawing.Point(6, 220)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl27.TabIndex = 20
        Me.LabelControl27.Text = "Reference"
        '
        'txtDeliverTelephone
        '
        Me.txtDeliverTelephone.EditValue = "N/A"
        Me.txtDeliverTelephone.Location = New System.Drawing.Point(223, 157)
        Me.txtDeliverTelephone.Name = "txtDeliverTelephone"
        Me.txtDeliverTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtDeliverTelephone.TabIndex = 8
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl28.Appearance.Options.UseForeColor = True
        Me.LabelControl28.Location = New System.Drawing.Point(6, 203)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl28.TabIndex = 18
        Me.LabelControl28.Text = "Contact"
        '
        'txtDeliverCountry
        '
        Me.txtDeliverCountry.EditValue = "UNITED KINGDOM"
        Me.txtDeliverCountry.Location = New System.Drawing.Point(67, 180)
        Me.txtDeliverCountry.Name = "txtDeliverCountry"
        Me.txtDeliverCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCountry.Properties.ReadOnly = True
        Me.txtDeliverCountry.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverCountry.TabIndex = 7
        '
        'txtDeliverPostCode
        '
        Me.txtDeliverPostCode.Location = New System.Drawing.Point(67, 157)
        Me.txtDeliverPostCode.Name = "txtDeliverPostCode"
        Me.txtDeliverPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverPostCode.Size = New System.Drawing.Size(82, 20)
        Me.txtDeliverPostCode.TabIndex = 7
        '
        'txtDeliverCounty
        '
        Me.txtDeliverCounty.Location = New System.Drawing.Point(67, 135)
        Me.txtDeliverCounty.Name = "txtDeliverCounty"
        Me.txtDeliverCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCounty.Size = New System.Drawing.Size(202, 20)
        Me.txtDeliverCounty.TabIndex = 6
        '
        'txtDeliverTown
        '
        Me.txtDeliverTown.Location = New System.Drawing.Point(67, 116)
        Me.txtDeliverTown.Name = "txtDeliverTown"
        Me.txtDeliverTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverTown.Size = New System.Drawing.Size(202, 20)
        Me.txtDeliverTown.TabIndex = 5
        '
        'txtDeliverAddress3
        '
        Me.txtDeliverAddress3.Location = New System.Drawing.Point(67, 97)
        Me.txtDeliverAddress3.Name = "txtDeliverAddress3"
        Me.txtDeliverAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress3.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress3.TabIndex = 4
        '
        'txtDeliverAddress2
        '
        Me.txtDeliverAddress2.Location = New System.Drawing.Point(67, 80)
        Me.txtDeliverAddress2.Name = "txtDeliverAddress2"
        Me.txtDeliverAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress2.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress2.TabIndex = 3
        '
        'txtDeliverAddress1
        '
        Me.txtDeliverAddress1.Location = New System.Drawing.Point(67, 63)
        Me.txtDeliverAddress1.Name = "txtDeliverAddress1"
        Me.txtDeliverAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress1.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress1.TabIndex = 2
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Location = New System.Drawing.Point(6, 182)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl30.TabIndex = 7
        Me.LabelControl30.Text = "Country"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.Location = New System.Drawing.Point(6, 161)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl31.TabIndex = 6
        Me.LabelControl31.Text = "PostCode"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl32.Appearance.Options.UseForeColor = True
        Me.LabelControl32.Location = New System.Drawing.Point(6, 139)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl32.TabIndex = 5
        Me.LabelControl32.Text = "County"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl33.Appearance.Options.UseForeColor = True
        Me.LabelControl33.Location = New System.Drawing.Point(6, 120)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl33.TabIndex = 4
        Me.LabelControl33.Text = "Town"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl34.Appearance.Options.UseForeColor = True
        Me.LabelControl34.Location = New System.Drawing.Point(6, 99)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl34.TabIndex = 3
        Me.LabelControl34.Text = "Address 3"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl35.Appearance.Options.UseForeColor = True
        Me.LabelControl35.Location = New System.Drawing.Point(6, 82)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl35.TabIndex = 2
        Me.LabelControl35.Text = "Address 2"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl36.Appearance.Options.UseForeColor = True
        Me.LabelControl36.Location = New System.Drawing.Point(6, 65)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl36.TabIndex = 1
        Me.LabelControl36.Text = "Address 1"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl37.Appearance.Options.UseForeColor = True
        Me.LabelControl37.Location = New System.Drawing.Point(6, 48)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl37.TabIndex = 0
        Me.LabelControl37.Text = "Name"
        '
        'gcFinance
        '
        Me.gcFinance.ContextMenuStrip = Me.CmCostRevenue
        Me.gcFinance.Enabled = False
        Me.gcFinance.Location = New System.Drawing.Point(9, 564)
        Me.gcFinance.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gcFinance.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcFinance.MainView = Me.GridView3
        Me.gcFinance.Name = "gcFinance"
        Me.gcFinance.Size = New System.Drawing.Size(852, 145)
        Me.gcFinance.TabIndex = 0
        Me.gcFinance.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'CmCostRevenue
        '
        Me.CmCostRevenue.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.CmCostRevenue.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAddCostRevenueItem, Me.MnuEditCostRevenueItem, Me.ToolStripMenuItem2, Me.MnuUseCost, Me.ToolStripMenuItem4, Me.MnuDeleteCostRevenueItem})
        Me.CmCostRevenue.Name = "CmCostRevenue"
        Me.CmCostRevenue.Size = New System.Drawing.Size(212, 104)
        '
        'MnuAddCostRevenueItem
        '
        Me.MnuAddCostRevenueItem.Name = "MnuAddCostRevenueItem"
        Me.MnuAddCostRevenueItem.Size = New System.Drawing.Size(211, 22)
        Me.MnuAddCostRevenueItem.Text = "Add Cost/Revenue Item"
        '
        'MnuEditCostRevenueItem
        '
        Me.MnuEditCostRevenueItem.Name = "MnuEditCostRevenueItem"
        Me.MnuEditCostRevenueItem.Size = New System.Drawing.Size(211, 22)
        Me.MnuEditCostRevenueItem.Text = "Edit Cost/Revenue Item"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 6)
        '
        'MnuUseCost
        '
        Me.MnuUseCost.Name = "MnuUseCost"
        Me.MnuUseCost.Size = New System.Drawing.Size(211, 22)
        Me.MnuUseCost.Text = "Use Cost"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(208, 6)
        '
        'MnuDeleteCostRevenueItem
        '
        Me.MnuDeleteCostRevenueItem.Name = "MnuDeleteCostRevenueItem"
        Me.MnuDeleteCostRevenueItem.Size = New System.Drawing.Size(211, 22)
        Me.MnuDeleteCostRevenueItem.Text = "Delete Cost/Revenue Item"
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Invoiced, Me.InvoiceReference, Me.Type, Me.Description, Me.Currency, Me.CurrencyAmount, Me.LocalAmount, Me.CustomerSupplierName, Me.CostRevenueKey})
        Me.GridView3.GridControl = Me.gcFinance
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'Invoiced
        '
        Me.Invoiced.Caption = "Invoiced"
        Me.Invoiced.FieldName = "PaymentStatusKey"
        Me.Invoiced.Name = "Invoiced"
        Me.Invoiced.Visible = True
        Me.Invoiced.VisibleIndex = 0
        Me.Invoiced.Width = 70
        '
        'InvoiceReference
        '
        Me.InvoiceReference.Caption = "Invoice Ref"
        Me.InvoiceReference.FieldName = "InvoiceReference"
        Me.InvoiceReference.Name = "InvoiceReference"
        Me.InvoiceReference.Visible = True
        Me.InvoiceReference.VisibleIndex = 1
        Me.InvoiceReference.Width = 90
        '
        'Type
        '
        Me.Type.Caption = "Type"
        Me.Type.FieldName = "TypeDescription"
        Me.Type.Name = "Type"
        Me.Type.Visible = True
        Me.Type.VisibleIndex = 2
        '
        'Description
        '
        Me.Description.Caption = "Description"
        Me.Description.FieldName = "Description"
        Me.Description.Name = "Description"
        Me.Description.Visible = True
        Me.Description.VisibleIndex = 3
        Me.Description.Width = 200
        '
        'Currency
        '
        Me.Currency.Caption = "Currency"
        Me.Currency.FieldName = "ISOCode"
        Me.Currency.Name = "Currency"
        '
        'CurrencyAmount
        '
        Me.CurrencyAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.CurrencyAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CurrencyAmount.Caption = "Amount"
        Me.CurrencyAmount.FieldName = "CurrencyAmount"
        Me.CurrencyAmount.Name = "CurrencyAmount"
        Me.CurrencyAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrencyAmount", "{0:0.00}")})
        Me.CurrencyAmount.Visible = True
        Me.CurrencyAmount.VisibleIndex = 4
        '
        'LocalAmount
        '
        Me.LocalAmount.Caption = "GBP"
        Me.LocalAmount.FieldName = "LocalAmount"
        Me.LocalAmount.Name = "LocalAmount"
        '
        'CustomerSupplierName
        '
        Me.CustomerSupplierName.Caption = "Customer/Supplier"
        Me.CustomerSupplierName.FieldName = "Name"
        Me.CustomerSupplierName.Name = "CustomerSupplierName"
        Me.CustomerSupplierName.Visible = True
        Me.CustomerSupplierName.VisibleIndex = 5
        Me.CustomerSupplierName.Width = 300
        '
        'CostRevenueKey
        '
        Me.CostRevenueKey.Caption = "CostRevenueKey"
        Me.CostRevenueKey.FieldName = "CostRevenueKey"
        Me.CostRevenueKey.Name = "CostRevenueKey"
        '
        'btnSaveBooking
        '
        Me.btnSaveBooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveBooking.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveBooking.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnSaveBooking.Appearance.Options.UseFont = True
        Me.btnSaveBooking.Appearance.Options.UseForeColor = True
        Me.btnSaveBooking.Location = New System.Drawing.Point(1098, 728)
        Me.btnSaveBooking.Name = "btnSaveBooking"
        Me.btnSaveBooking.Size = New System.Drawing.Size(96, 34)
        Me.btnSaveBooking.TabIndex = 2
        Me.btnSaveBooking.Text = "&Save"
        '
        'btnCancelbooking
        '
        Me.btnCancelbooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelbooking.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelbooking.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnCancelbooking.Appearance.Options.UseFont = True
        Me.btnCancelbooking.Appearance.Options.UseForeColor = True
        Me.btnCancelbooking.Location = New System.Drawing.Point(1214, 728)
        Me.btnCancelbooking.Name = "btnCancelbooking"
        Me.btnCancelbooking.Size = New System.Drawing.Size(95, 34)
        Me.btnCancelbooking.TabIndex = 3
        Me.btnCancelbooking.Text = "&Cancel"
        '
        'rgLoadType
        '
        Me.rgLoadType.Location = New System.Drawing.Point(575, 143)
        Me.rgLoadType.Name = "rgLoadType"
        Me.rgLoadType.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Near
        Me.rgLoadType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Single"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Full Load"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Groupage")})
        Me.rgLoadType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rgLoadType.Size = New System.Drawing.Size(207, 24)
        Me.rgLoadType.TabIndex = 0
        '
        'ceHazardous
        '
        Me.ceHazardous.Location = New System.Drawing.Point(34, 734)
        Me.ceHazardous.Name = "ceHazardous"
        Me.ceHazardous.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceHazardous.Properties.Appearance.Options.UseFont = True
        Me.ceHazardous.Properties.Caption = "Hazardous"
        Me.ceHazardous.Size = New System.Drawing.Size(119, 22)
        Me.ceHazardous.TabIndex = 1
        '
        'txtTrailerNo
        '
        Me.txtTrailerNo.EditValue = "N/A"
        Me.txtTrailerNo.Location = New System.Drawing.Point(14, 96)
        Me.txtTrailerNo.Name = "txtTrailerNo"
        Me.txtTrailerNo.Size = New System.Drawing.Size(139, 20)
        Me.txtTrailerNo.TabIndex = 6
        '
        'BtnDocuments
        '
        Me.BtnDocuments.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDocuments.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDocuments.Appearance.Options.UseFont = True
        Me.BtnDocuments.Appearance.Options.UseForeColor = True
        Me.BtnDocuments.Location = New System.Drawing.Point(1172, 565)
        Me.BtnDocuments.Name = "BtnDocuments"
        Me.BtnDocuments.Size = New System.Drawing.Size(137, 34)
        Me.BtnDocuments.TabIndex = 1
        Me.BtnDocuments.Text = "&Documents"
        '
        'CeBookingComplete
        '
        Me.CeBookingComplete.Enabled = False
        Me.CeBookingComplete.Location = New System.Drawing.Point(1162, 664)
        Me.CeBookingComplete.Name = "CeBookingComplete"
        Me.CeBookingComplete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CeBookingComplete.Properties.Appearance.Options.UseFont = True
        Me.CeBookingComplete.Properties.Caption = "Booking Complete"
        Me.CeBookingComplete.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.CeBookingComplete.Size = New System.Drawing.Size(147, 22)
        Me.CeBookingComplete.TabIndex = 12
        '
        'txtInternalNotes
        '
        Me.txtInternalNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInternalNotes.Location = New System.Drawing.Point(2, 23)
        Me.txtInternalNotes.Name = "txtInternalNotes"
        Me.txtInternalNotes.Size = New System.Drawing.Size(271, 119)
        Me.txtInternalNotes.TabIndex = 13
        '
        'GroupNotes
        '
        Me.GroupNotes.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupNotes.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupNotes.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupNotes.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupNotes.AppearanceCaption.Options.UseFont = True
        Me.GroupNotes.AppearanceCaption.Options.UseForeColor = True
        Me.GroupNotes.Controls.Add(Me.txtInternalNotes)
        Me.GroupNotes.Location = New System.Drawing.Point(867, 565)
        Me.GroupNotes.Name = "GroupNotes"
        Me.GroupNotes.Size = New System.Drawing.Size(275, 144)
        Me.GroupNotes.TabIndex = 15
        Me.GroupNotes.Text = "Internal Notes"
        '
        'LabelControl39
        '
        Me.LabelControl39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Appearance.Options.UseForeColor = True
        Me.LabelControl39.Location = New System.Drawing.Point(395, 685)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl39.TabIndex = 16
        Me.LabelControl39.Text = "Profit/Loss"
        '
        'CeFinanceComplete
        '
        Me.CeFinanceComplete.Enabled = False
        Me.CeFinanceComplete.Location = New System.Drawing.Point(1162, 624)
        Me.CeFinanceComplete.Name = "CeFinanceComplete"
        Me.CeFinanceComplete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CeFinanceComplete.Properties.Appearance.Options.UseFont = True
        Me.CeFinanceComplete.Properties.Caption = "Finance Complete"
        Me.CeFinanceComplete.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.CeFinanceComplete.Size = New System.Drawing.Size(147, 22)
        Me.CeFinanceComplete.TabIndex = 17
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "truck_green.png")
        Me.ImageCollection1.Images.SetKeyName(1, "truck_red.png")
        Me.ImageCollection1.InsertGalleryImage("warning_16x16.png", "images/status/warning_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/status/warning_16x16.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "warning_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(3, "icon_vehicles-blue.png")
        Me.ImageCollection1.Images.SetKeyName(4, "icon_vehicles-green.png")
        Me.ImageCollection1.Images.SetKeyName(5, "icon_vehicles-orange.png")
        Me.ImageCollection1.Images.SetKeyName(6, "icon_vehicles-red.png")
        Me.ImageCollection1.Images.SetKeyName(7, "icon_vehicles-yellow.png")
        Me.ImageCollection1.Images.SetKeyName(8, "icon_trips_blue.png")
        Me.ImageCollection1.Images.SetKeyName(9, "icon_trips_green.png")
        Me.ImageCollection1.Images.SetKeyName(10, "icon_trips_orange.png")
        Me.ImageCollection1.Images.SetKeyName(11, "icon_trips_red.png")
        Me.ImageCollection1.Images.SetKeyName(12, "icon_trips_teal.png")
        Me.ImageCollection1.Images.SetKeyName(13, "icon_trips_yellow.png")
        Me.ImageCollection1.Images.SetKeyName(14, "iconsetsymbols3_16x16.png")
        '
        'BtnOpenBooking
        '
        Me.BtnOpenBooking.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOpenBooking.Appearance.Options.UseBackColor = True
        Me.BtnOpenBooking.Location = New System.Drawing.Point(733, 733)
        Me.BtnOpenBooking.Name = "BtnOpenBooking"
        Me.BtnOpenBooking.Size = New System.Drawing.Size(119, 25)
        Me.BtnOpenBooking.TabIndex = 18
        Me.BtnOpenBooking.Text = "Open Booking"
        Me.BtnOpenBooking.Visible = False
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseForeColor = True
        Me.LabelControl40.Location = New System.Drawing.Point(204, 738)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl40.TabIndex = 19
        Me.LabelControl40.Text = "Booking Created On"
        '
        'TxtBookingCreatedOn
        '
        Me.TxtBookingCreatedOn.Enabled = False
        Me.TxtBookingCreatedOn.Location = New System.Drawing.Point(320, 735)
        Me.TxtBookingCreatedOn.Name = "TxtBookingCreatedOn"
        Me.TxtBookingCreatedOn.Size = New System.Drawing.Size(175, 20)
        Me.TxtBookingCreatedOn.TabIndex = 20
        '
        'BtnViewBookingEvents
        '
        Me.BtnViewBookingEvents.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewBookingEvents.Appearance.Options.UseBackColor = True
        Me.BtnViewBookingEvents.Location = New System.Drawing.Point(535, 733)
        Me.BtnViewBookingEvents.Name = "BtnViewBookingEvents"
        Me.BtnViewBookingEvents.Size = New System.Drawing.Size(134, 25)
        Me.BtnViewBookingEvents.TabIndex = 21
        Me.BtnViewBookingEvents.Text = "View Booking Events"
        '
        'GbItem
        '
        Me.GbItem.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GbItem.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbItem.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GbItem.AppearanceCaption.Options.UseBorderColor = True
        Me.GbItem.AppearanceCaption.Options.UseFont = True
        Me.GbItem.AppearanceCaption.Options.UseForeColor = True
        Me.GbItem.Controls.Add(Me.TxtRate)
        Me.GbItem.Controls.Add(Me.LabelControl46)
        Me.GbItem.Controls.Add(Me.TxtItemKey)
        Me.GbItem.Controls.Add(Me.LabelControl44)
        Me.GbItem.Controls.Add(Me.LabelControl53)
        Me.GbItem.Controls.Add(Me.BtnNonStackable)
        Me.GbItem.Controls.Add(Me.TxtDescription)
        Me.GbItem.Controls.Add(Me.LabelControl55)
        Me.GbItem.Controls.Add(Me.LookUpPackageDescription)
        Me.GbItem.Controls.Add(Me.TxtQty)
        Me.GbItem.Controls.Add(Me.txtCharge)
        Me.GbItem.Controls.Add(Me.rgLoadType)
        Me.GbItem.Controls.Add(Me.txtTrailerNo)
        Me.GbItem.Controls.Add(Me.LabelControl43)
        Me.GbItem.Controls.Add(Me.txtWeight)
        Me.GbItem.Controls.Add(Me.LabelControl45)
        Me.GbItem.Controls.Add(Me.LabelControl49)
        Me.GbItem.Controls.Add(Me.txtDeck)
        Me.GbItem.Controls.Add(Me.LabelControl47)
        Me.GbItem.Controls.Add(Me.LabelControl48)
        Me.GbItem.Controls.Add(Me.txtCube)
        Me.GbItem.Location = New System.Drawing.Point(9, 305)
        Me.GbItem.Margin = New System.Windows.Forms.Padding(2)
        Me.GbItem.Name = "GbItem"
        Me.GbItem.Size = New System.Drawing.Size(951, 172)
        Me.GbItem.TabIndex = 22
        Me.GbItem.Text = "Item Details"
        '
        'TxtRate
        '
        Me.TxtRate.EditValue = "0"
        Me.TxtRate.Location = New System.Drawing.Point(849, 145)
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtRate.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.TxtRate.Size = New System.Drawing.Size(84, 20)
        Me.TxtRate.TabIndex = 7
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseForeColor = True
        Me.LabelControl46.Location = New System.Drawing.Point(849, 123)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl46.TabIndex = 59
        Me.LabelControl46.Text = "Rate"
        '
        'TxtItemKey
        '
        Me.TxtItemKey.Location = New System.Drawing.Point(14, 146)
        Me.TxtItemKey.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtItemKey.Name = "TxtItemKey"
        Me.TxtItemKey.Size = New System.Drawing.Size(67, 20)
        Me.TxtItemKey.TabIndex = 58
        Me.TxtItemKey.Visible = False
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseForeColor = True
        Me.LabelControl44.Location = New System.Drawing.Point(248, 28)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(79, 16)
        Me.LabelControl44.TabIndex = 42
        Me.LabelControl44.Text = "Description"
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Appearance.Options.UseForeColor = True
        Me.LabelControl53.Location = New System.Drawing.Point(63, 28)
        Me.LabelControl53.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl53.TabIndex = 41
        Me.LabelControl53.Text = "Package"
        '
        'BtnNonStackable
        '
        Me.BtnNonStackable.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNonStackable.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNonStackable.Appearance.Options.UseBackColor = True
        Me.BtnNonStackable.Appearance.Options.UseFont = True
        Me.BtnNonStackable.Location = New System.Drawing.Point(127, 142)
        Me.BtnNonStackable.Name = "BtnNonStackable"
        Me.BtnNonStackable.Size = New System.Drawing.Size(109, 25)
        Me.BtnNonStackable.TabIndex = 40
        Me.BtnNonStackable.Text = "Non Stackable"
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(248, 48)
        Me.TxtDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(322, 120)
        Me.TxtDescription.TabIndex = 2
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Appearance.Options.UseForeColor = True
        Me.LabelControl55.Location = New System.Drawing.Point(14, 78)
        Me.LabelControl55.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl55.TabIndex = 50
        Me.LabelControl55.Tag = "     "
        Me.LabelControl55.Text = "Unit/Trailer No"
        '
        'LookUpPackageDescription
        '
        Me.LookUpPackageDescription.Location = New System.Drawing.Point(63, 48)
        Me.LookUpPackageDescription.Name = "LookUpPackageDescription"
        Me.LookUpPackageDescription.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpPackageDescription.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PackageKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PackageDescription", "Package Description", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.LookUpPackageDescription.Properties.DropDownRows = 14
        Me.LookUpPackageDescription.Properties.NullText = ""
        Me.LookUpPackageDescription.Size = New System.Drawing.Size(173, 20)
        Me.LookUpPackageDescription.TabIndex = 1
        '
        'TxtQty
        '
        Me.TxtQty.EditValue = "0"
        Me.TxtQty.Location = New System.Drawing.Point(14, 48)
        Me.TxtQty.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtQty.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtQty.Properties.BeepOnError = False
        Me.TxtQty.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtQty.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.TxtQty.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        Me.TxtQty.Size = New System.Drawing.Size(44, 20)
        Me.TxtQty.TabIndex = 0
        '
        'txtCharge
        '
        Me.txtCharge.EditValue = "0"
        Me.txtCharge.Enabled = False
        Me.txtCharge.Location = New System.Drawing.Point(849, 48)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCharge.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCharge.Size = New System.Drawing.Size(84, 20)
        Me.txtCharge.TabIndex = 33
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Appearance.Options.UseForeColor = True
        Me.LabelControl43.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl43.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl43.TabIndex = 0
        Me.LabelControl43.Text = "Qty"
        '
        'txtWeight
        '
        Me.txtWeight.EditValue = "0"
        Me.txtWeight.Location = New System.Drawing.Point(575, 48)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtWeight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtWeight.Properties.EditFormat.FormatString = "n0"
        Me.txtWeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtWeight.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtWeight.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtWeight.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        Me.txtWeight.Size = New System.Drawing.Size(84, 20)
        Me.txtWeight.TabIndex = 3
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Appearance.Options.UseForeColor = True
        Me.LabelControl45.Location = New System.Drawing.Point(849, 29)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl45.TabIndex = 32
        Me.LabelControl45.Text = "Charge (kgs)"
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Appearance.Options.UseForeColor = True
        Me.LabelControl49.Location = New System.Drawing.Point(575, 29)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl49.TabIndex = 25
        Me.LabelControl49.Text = "Weight (kgs)"
        '
        'txtDeck
        '
        Me.txtDeck.EditValue = "0"
        Me.txtDeck.Location = New System.Drawing.Point(668, 48)
        Me.txtDeck.Name = "txtDeck"
        Me.txtDeck.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDeck.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDeck.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDeck.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDeck.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDeck.Size = New System.Drawing.Size(84, 20)
        Me.txtDeck.TabIndex = 4
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Appearance.Options.UseForeColor = True
        Me.LabelControl47.Location = New System.Drawing.Point(668, 29)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl47.TabIndex = 27
        Me.LabelControl47.Text = "Deck (m)"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Appearance.Options.UseForeColor = True
        Me.LabelControl48.Location = New System.Drawing.Point(758, 29)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl48.TabIndex = 26
        Me.LabelControl48.Text = "Cube (m3)"
        '
        'txtCube
        '
        Me.txtCube.EditValue = "0"
        Me.txtCube.Location = New System.Drawing.Point(758, 48)
        Me.txtCube.Name = "txtCube"
        Me.txtCube.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCube.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCube.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCube.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCube.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtCube.Size = New System.Drawing.Size(84, 20)
        Me.txtCube.TabIndex = 5
        '
        'GbLoad
        '
        Me.GbLoad.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GbLoad.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbLoad.AppearanceCaption.Options.UseBorderColor = True
        Me.GbLoad.AppearanceCaption.Options.UseFont = True
        Me.GbLoad.Controls.Add(Me.BtnMarkDelivered)
        Me.GbLoad.Controls.Add(Me.TxtLoadStatus)
        Me.GbLoad.Controls.Add(Me.PeLoadStatus)
        Me.GbLoad.Controls.Add(Me.LabelControl50)
        Me.GbLoad.Controls.Add(Me.TxtLoadKey)
        Me.GbLoad.Controls.Add(Me.LabelControl61)
        Me.GbLoad.Controls.Add(Me.LabelControl59)
        Me.GbLoad.Controls.Add(Me.LabelControl58)
        Me.GbLoad.Controls.Add(Me.txtCarrier)
        Me.GbLoad.Controls.Add(Me.txtTripNo)
        Me.GbLoad.Controls.Add(Me.LabelControl56)
        Me.GbLoad.Controls.Add(Me.txtDriver)
        Me.GbLoad.Controls.Add(Me.txtVehicle)
        Me.GbLoad.Controls.Add(Me.BtnViewLoad)
        Me.GbLoad.Location = New System.Drawing.Point(9, 481)
        Me.GbLoad.Margin = New System.Windows.Forms.Padding(2)
        Me.GbLoad.Name = "GbLoad"
        Me.GbLoad.Size = New System.Drawing.Size(952, 79)
        Me.GbLoad.TabIndex = 23
        Me.GbLoad.Text = "Trip/Load Details"
        '
        'BtnMarkDelivered
        '
        Me.BtnMarkDelivered.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMarkDelivered.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnMarkDelivered.Appearance.Options.UseBackColor = True
        Me.BtnMarkDelivered.Appearance.Options.UseForeColor = True
        Me.BtnMarkDelivered.Enabled = False
        Me.BtnMarkDelivered.Location = New System.Drawing.Point(43, 48)
        Me.BtnMarkDelivered.Name = "BtnMarkDelivered"
        Me.BtnMarkDelivered.Size = New System.Drawing.Size(89, 24)
        Me.BtnMarkDelivered.TabIndex = 61
        Me.BtnMarkDelivered.Text = "Mark Delivered"
        '
        'TxtLoadStatus
        '
        Me.TxtLoadStatus.Location = New System.Drawing.Point(75, 27)
        Me.TxtLoadStatus.Name = "TxtLoadStatus"
        Me.TxtLoadStatus.Size = New System.Drawing.Size(33, 20)
        Me.TxtLoadStatus.TabIndex = 60
        Me.TxtLoadStatus.Visible = False
        '
        'PeLoadStatus
        '
        Me.PeLoadStatus.Enabled = False
        Me.PeLoadStatus.Location = New System.Drawing.Point(14, 50)
        Me.PeLoadStatus.Name = "PeLoadStatus"
        Me.PeLoadStatus.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PeLoadStatus.Properties.ShowMenu = False
        Me.PeLoadStatus.Size = New System.Drawing.Size(23, 21)
        Me.PeLoadStatus.TabIndex = 59
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Appearance.Options.UseForeColor = True
        Me.LabelControl50.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl50.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl50.TabIndex = 58
        Me.LabelControl50.Text = "Status"
        '
        'TxtLoadKey
        '
        Me.TxtLoadKey.Location = New System.Drawing.Point(860, 27)
        Me.TxtLoadKey.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtLoadKey.Name = "TxtLoadKey"
        Me.TxtLoadKey.Size = New System.Drawing.Size(86, 20)
        Me.TxtLoadKey.TabIndex = 57
        Me.TxtLoadKey.Visible = False
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Appearance.Options.UseForeColor = True
        Me.LabelControl61.Location = New System.Drawing.Point(698, 29)
        Me.LabelControl61.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl61.TabIndex = 49
        Me.LabelControl61.Text = "Driver"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Appearance.Options.UseForeColor = True
        Me.LabelControl59.Location = New System.Drawing.Point(179, 29)
        Me.LabelControl59.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl59.TabIndex = 48
        Me.LabelControl59.Text = "Trip No"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Appearance.Options.UseForeColor = True
        Me.LabelControl58.Location = New System.Drawing.Point(567, 29)
        Me.LabelControl58.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl58.TabIndex = 47
        Me.LabelControl58.Text = "Vehicle"
        '
        'txtCarrier
        '
        Me.txtCarrier.EditValue = "N/A"
        Me.txtCarrier.Enabled = False
        Me.txtCarrier.Location = New System.Drawing.Point(276, 50)
        Me.txtCarrier.Name = "txtCarrier"
        Me.txtCarrier.Properties.ReadOnly = True
        Me.txtCarrier.Size = New System.Drawing.Size(284, 20)
        Me.txtCarrier.TabIndex = 25
        '
        'txtTripNo
        '
        Me.txtTripNo.EditValue = "N/A"
        Me.txtTripNo.Enabled = False
        Me.txtTripNo.Location = New System.Drawing.Point(178, 50)
        Me.txtTripNo.Name = "txtTripNo"
        Me.txtTripNo.Properties.ReadOnly = True
        Me.txtTripNo.Size = New System.Drawing.Size(92, 20)
        Me.txtTripNo.TabIndex = 31
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Appearance.Options.UseForeColor = True
        Me.LabelControl56.Location = New System.Drawing.Point(277, 29)
        Me.LabelControl56.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl56.TabIndex = 46
        Me.LabelControl56.Text = "Carrier"
        '
        'txtDriver
        '
        Me.txtDriver.EditValue = "N/A"
        Me.txtDriver.Enabled = False
        Me.txtDriver.Location = New System.Drawing.Point(697, 50)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDriver.Properties.ReadOnly = True
        Me.txtDriver.Size = New System.Drawing.Size(157, 20)
        Me.txtDriver.TabIndex = 30
        '
        'txtVehicle
        '
        Me.txtVehicle.EditValue = "N/A"
        Me.txtVehicle.Enabled = False
        Me.txtVehicle.Location = New System.Drawing.Point(566, 50)
        Me.txtVehicle.Name = "txtVehicle"
        Me.txtVehicle.Properties.ReadOnly = True
        Me.txtVehicle.Size = New System.Drawing.Size(125, 20)
        Me.txtVehicle.TabIndex = 29
        '
        'BtnViewLoad
        '
        Me.BtnViewLoad.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewLoad.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnViewLoad.Appearance.Options.UseBackColor = True
        Me.BtnViewLoad.Appearance.Options.UseForeColor = True
        Me.BtnViewLoad.Enabled = False
        Me.BtnViewLoad.Location = New System.Drawing.Point(860, 48)
        Me.BtnViewLoad.Name = "BtnViewLoad"
        Me.BtnViewLoad.Size = New System.Drawing.Size(86, 24)
        Me.BtnViewLoad.TabIndex = 51
        Me.BtnViewLoad.Text = "View Load"
        '
        'TxtHaulierInstructions
        '
        Me.TxtHaulierInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHaulierInstructions.Location = New System.Drawing.Point(2, 23)
        Me.TxtHaulierInstructions.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtHaulierInstructions.Name = "TxtHaulierInstructions"
        Me.TxtHaulierInstructions.Size = New System.Drawing.Size(344, 229)
        Me.TxtHaulierInstructions.TabIndex = 0
        '
        'GbInstructions
        '
        Me.GbInstructions.AppearanceCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GbInstructions.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbInstructions.AppearanceCaption.Options.UseBorderColor = True
        Me.GbInstructions.AppearanceCaption.Options.UseFont = True
        Me.GbInstructions.Controls.Add(Me.TxtHaulierInstructions)
        Me.GbInstructions.Location = New System.Drawing.Point(970, 305)
        Me.GbInstructions.Name = "GbInstructions"
        Me.GbInstructions.Size = New System.Drawing.Size(348, 254)
        Me.GbInstructions.TabIndex = 45
        Me.GbInstructions.Text = "Haulier Instructions"
        '
        'FBookingHaulageSimple
        '
        Me.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Appearance.Options.UseBorderColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1330, 778)
        Me.Controls.Add(Me.GbInstructions)
        Me.Controls.Add(Me.GbLoad)
        Me.Controls.Add(Me.GbItem)
        Me.Controls.Add(Me.BtnViewBookingEvents)
        Me.Controls.Add(Me.TxtBookingCreatedOn)
        Me.Controls.Add(Me.LabelControl40)
        Me.Controls.Add(Me.BtnOpenBooking)
        Me.Controls.Add(Me.CeFinanceComplete)
        Me.Controls.Add(Me.LabelControl39)
        Me.Controls.Add(Me.GroupNotes)
        Me.Controls.Add(Me.ceHazardous)
        Me.Controls.Add(Me.CeBookingComplete)
        Me.Controls.Add(Me.BtnDocuments)
        Me.Controls.Add(Me.btnCancelbooking)
        Me.Controls.Add(Me.btnSaveBooking)
        Me.Controls.Add(Me.gcFinance)
        Me.Controls.Add(Me.GroupDeliver)
        Me.Controls.Add(Me.GroupCollect)
        Me.Controls.Add(Me.GroupCustomers)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.[Default]
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FBookingHaulageSimple.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FBookingHaulageSimple"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Booking"
        CType(Me.GroupCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCustomers.ResumeLayout(False)
        Me.GroupCustomers.PerformLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCollect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCollect.ResumeLayout(False)
        Me.GroupCollect.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOrigin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRequestedCollectDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRequestedCollectDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpCollect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupDeliver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDeliver.ResumeLayout(False)
        Me.GroupDeliver.PerformLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDestination.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRequestedDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRequestedDeliverDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpDeliver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFinance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmCostRevenue.ResumeLayout(False)
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgLoadType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceHazardous.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrailerNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CeBookingComplete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInternalNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupNotes.ResumeLayout(False)
        CType(Me.CeFinanceComplete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBookingCreatedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbItem.ResumeLayout(False)
        Me.GbItem.PerformLayout()
        CType(Me.TxtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtItemKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpPackageDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbLoad.ResumeLayout(False)
        Me.GbLoad.PerformLayout()
        CType(Me.TxtLoadStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeLoadStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLoadKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarrier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTripNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDriver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHaulierInstructions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbInstructions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbInstructions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
