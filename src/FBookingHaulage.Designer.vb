Partial Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBookingHaulage))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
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
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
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
        Me.gcItems = New DevExpress.XtraGrid.GridControl()
        Me.cmItems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCreateLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Quantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PackageType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GoodsDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Volume = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MarksNumbers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HandlingInstructions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLoads = New DevExpress.XtraGrid.GridControl()
        Me.CmLoads = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuEditLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuMarkAsCollected = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMarkAsDelivered = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDeleteLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TripNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Carrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.loadWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadDeck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadVolume = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadCWeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadKey = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.rgLoadType = New DevExpress.XtraEditors.RadioGroup()
        Me.ceHazardous = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTrailerNo = New DevExpress.XtraEditors.TextEdit()
        Me.BtnDocuments = New DevExpress.XtraEditors.SimpleButton()
        Me.CeBookingComplete = New DevExpress.XtraEditors.CheckEdit()
        Me.txtInternalNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.CeFinanceComplete = New DevExpress.XtraEditors.CheckEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BtnOpenBooking = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBookingCreatedOn = New DevExpress.XtraEditors.TextEdit()
        Me.BtnViewBookingEvents = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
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
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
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
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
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
        CType(Me.gcItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmItems.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmLoads.SuspendLayout()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFinance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmCostRevenue.SuspendLayout()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.rgLoadType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceHazardous.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrailerNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CeBookingComplete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInternalNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.CeFinanceComplete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBookingCreatedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.Controls.Add(Me.LookUpCustomer)
        Me.GroupControl1.Controls.Add(Me.BtnShowDirectoryCustomers)
        Me.GroupControl1.Controls.Add(Me.txtCustomerContact)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.txtCustomerReference)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.txtCustomerTelephone)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.txtAccountNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtCustomerCountry)
        Me.GroupControl1.Controls.Add(Me.txtCustomerPostcode)
        Me.GroupControl1.Controls.Add(Me.txtCustomerCounty)
        Me.GroupControl1.Controls.Add(Me.txtCustomerTown)
        Me.GroupControl1.Controls.Add(Me.txtCustomerAddress3)
        Me.GroupControl1.Controls.Add(Me.txtCustomerAddress2)
        Me.GroupControl1.Controls.Add(Me.txtCustomerAddress1)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(437, 293)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Customer"
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.EditValue = "Please Select..."
        Me.LookUpCustomer.Location = New System.Drawing.Point(75, 52)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookUpCustomer.Properties.Appearance.Options.UseFont = True
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 10, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCustomer.Properties.DropDownRows = 15
        Me.LookUpCustomer.Properties.NullText = ""
        Me.LookUpCustomer.Size = New System.Drawing.Size(322, 20)
        Me.LookUpCustomer.TabIndex = 26
        '
        'BtnShowDirectoryCustomers
        '
        Me.BtnShowDirectoryCustomers.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryCustomers.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryCustomers.Location = New System.Drawing.Point(403, 51)
        Me.BtnShowDirectoryCustomers.Name = "BtnShowDirectoryCustomers"
        Me.BtnShowDirectoryCustomers.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryCustomers.TabIndex = 24
        Me.BtnShowDirectoryCustomers.Visible = False
        '
        'txtCustomerContact
        '
        Me.txtCustomerContact.EditValue = "N/A"
        Me.txtCustomerContact.Location = New System.Drawing.Point(75, 236)
        Me.txtCustomerContact.Name = "txtCustomerContact"
        Me.txtCustomerContact.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerContact.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerContact.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerContact.TabIndex = 23
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(193, 194)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl13.TabIndex = 22
        Me.LabelControl13.Text = "Tel"
        '
        'txtCustomerReference
        '
        Me.txtCustomerReference.EditValue = "N/A"
        Me.txtCustomerReference.Location = New System.Drawing.Point(75, 259)
        Me.txtCustomerReference.Name = "txtCustomerReference"
        Me.txtCustomerReference.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerReference.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerReference.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerReference.TabIndex = 21
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(6, 263)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl12.TabIndex = 20
        Me.LabelControl12.Text = "Reference"
        '
        'txtCustomerTelephone
        '
        Me.txtCustomerTelephone.EditValue = "N/A"
        Me.txtCustomerTelephone.Location = New System.Drawing.Point(219, 190)
        Me.txtCustomerTelephone.Name = "txtCustomerTelephone"
        Me.txtCustomerTelephone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerTelephone.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtCustomerTelephone.TabIndex = 19
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(6, 240)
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
        Me.txtCustomerCountry.Location = New System.Drawing.Point(75, 213)
        Me.txtCustomerCountry.Name = "txtCustomerCountry"
        Me.txtCustomerCountry.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerCountry.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerCountry.Properties.ReadOnly = True
        Me.txtCustomerCountry.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerCountry.TabIndex = 15
        '
        'txtCustomerPostcode
        '
        Me.txtCustomerPostcode.Location = New System.Drawing.Point(75, 190)
        Me.txtCustomerPostcode.Name = "txtCustomerPostcode"
        Me.txtCustomerPostcode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerPostcode.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerPostcode.Properties.ReadOnly = True
        Me.txtCustomerPostcode.Size = New System.Drawing.Size(82, 20)
        Me.txtCustomerPostcode.TabIndex = 14
        '
        'txtCustomerCounty
        '
        Me.txtCustomerCounty.Location = New System.Drawing.Point(75, 167)
        Me.txtCustomerCounty.Name = "txtCustomerCounty"
        Me.txtCustomerCounty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerCounty.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerCounty.Properties.ReadOnly = True
        Me.txtCustomerCounty.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerCounty.TabIndex = 13
        '
        'txtCustomerTown
        '
        Me.txtCustomerTown.Location = New System.Drawing.Point(75, 144)
        Me.txtCustomerTown.Name = "txtCustomerTown"
        Me.txtCustomerTown.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerTown.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerTown.Properties.ReadOnly = True
        Me.txtCustomerTown.Size = New System.Drawing.Size(232, 20)
        Me.txtCustomerTown.TabIndex = 12
        '
        'txtCustomerAddress3
        '
        Me.txtCustomerAddress3.Location = New System.Drawing.Point(75, 121)
        Me.txtCustomerAddress3.Name = "txtCustomerAddress3"
        Me.txtCustomerAddress3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerAddress3.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerAddress3.Properties.ReadOnly = True
        Me.txtCustomerAddress3.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomerAddress3.TabIndex = 11
        '
        'txtCustomerAddress2
        '
        Me.txtCustomerAddress2.Location = New System.Drawing.Point(75, 98)
        Me.txtCustomerAddress2.Name = "txtCustomerAddress2"
        Me.txtCustomerAddress2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerAddress2.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerAddress2.Properties.ReadOnly = True
        Me.txtCustomerAddress2.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomerAddress2.TabIndex = 10
        '
        'txtCustomerAddress1
        '
        Me.txtCustomerAddress1.Location = New System.Drawing.Point(75, 75)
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
        Me.LabelControl9.Location = New System.Drawing.Point(6, 217)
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
        Me.LabelControl8.Location = New System.Drawing.Point(6, 194)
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
        Me.LabelControl7.Location = New System.Drawing.Point(6, 171)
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
        Me.LabelControl6.Location = New System.Drawing.Point(6, 148)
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
        Me.LabelControl5.Location = New System.Drawing.Point(6, 125)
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
        Me.LabelControl4.Location = New System.Drawing.Point(6, 102)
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
        Me.LabelControl3.Location = New System.Drawing.Point(6, 79)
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
        Me.LabelControl2.Location = New System.Drawing.Point(6, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Name"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1302, 10)
        Me.PanelControl1.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.Controls.Add(Me.TextEdit1)
        Me.GroupControl2.Controls.Add(Me.LabelControl41)
        Me.GroupControl2.Controls.Add(Me.TxtOrigin)
        Me.GroupControl2.Controls.Add(Me.DeRequestedCollectDate)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.BtnTownLookupCollect)
        Me.GroupControl2.Controls.Add(Me.BtnCollectFavorite)
        Me.GroupControl2.Controls.Add(Me.BtnAddCollect)
        Me.GroupControl2.Controls.Add(Me.txtCollectName)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.LookUpCollect)
        Me.GroupControl2.Controls.Add(Me.BtnShowDirectoryCollect)
        Me.GroupControl2.Controls.Add(Me.txtCollectContact)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.txtCollectReference)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.txtCollectTelephone)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.txtCollectCountry)
        Me.GroupControl2.Controls.Add(Me.txtCollectPostCode)
        Me.GroupControl2.Controls.Add(Me.txtCollectCounty)
        Me.GroupControl2.Controls.Add(Me.txtCollectTown)
        Me.GroupControl2.Controls.Add(Me.txtCollectAddress3)
        Me.GroupControl2.Controls.Add(Me.txtCollectAddress2)
        Me.GroupControl2.Controls.Add(Me.txtCollectAddress1)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.LabelControl22)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.LabelControl24)
        Me.GroupControl2.Controls.Add(Me.LabelControl25)
        Me.GroupControl2.Location = New System.Drawing.Point(452, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(420, 349)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Collect Details"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(149, 312)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(227, 20)
        Me.TextEdit1.TabIndex = 36
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl41.Appearance.Options.UseForeColor = True
        Me.LabelControl41.Location = New System.Drawing.Point(6, 315)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(131, 13)
        Me.LabelControl41.TabIndex = 35
        Me.LabelControl41.Text = "Requested Collect TimeSlot"
        '
        'TxtOrigin
        '
        Me.TxtOrigin.Location = New System.Drawing.Point(380, 148)
        Me.TxtOrigin.Name = "TxtOrigin"
        Me.TxtOrigin.Size = New System.Drawing.Size(35, 20)
        Me.TxtOrigin.TabIndex = 34
        Me.TxtOrigin.Visible = False
        '
        'DeRequestedCollectDate
        '
        Me.DeRequestedCollectDate.EditValue = Nothing
        Me.DeRequestedCollectDate.Location = New System.Drawing.Point(149, 287)
        Me.DeRequestedCollectDate.Name = "DeRequestedCollectDate"
        Me.DeRequestedCollectDate.Properties.BeepOnError = False
        Me.DeRequestedCollectDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedCollectDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedCollectDate.Properties.MaskSettings.Set("mask", "d")
        Me.DeRequestedCollectDate.Size = New System.Drawing.Size(107, 20)
        Me.DeRequestedCollectDate.TabIndex = 33
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 289)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(113, 13)
        Me.LabelControl1.TabIndex = 32
        Me.LabelControl1.Text = "Requested Collect Date"
        '
        'BtnTownLookupCollect
        '
        Me.BtnTownLookupCollect.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTownLookupCollect.Appearance.Options.UseForeColor = True
        Me.BtnTownLookupCollect.Location = New System.Drawing.Point(281, 143)
        Me.BtnTownLookupCollect.Name = "BtnTownLookupCollect"
        Me.BtnTownLookupCollect.Size = New System.Drawing.Size(93, 23)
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
        Me.BtnAddCollect.Location = New System.Drawing.Point(321, 188)
        Me.BtnAddCollect.Name = "BtnAddCollect"
        Me.BtnAddCollect.Size = New System.Drawing.Size(88, 23)
        Me.BtnAddCollect.TabIndex = 29
        Me.BtnAddCollect.Text = "Add to Directory"
        '
        'txtCollectName
        '
        Me.txtCollectName.Location = New System.Drawing.Point(67, 52)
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
        Me.LabelControl17.Location = New System.Drawing.Point(5, 33)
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
        Me.LookUpCollect.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCollect.Properties.DropDownRows = 15
        Me.LookUpCollect.Properties.NullText = ""
        Me.LookUpCollect.Size = New System.Drawing.Size(310, 20)
        Me.LookUpCollect.TabIndex = 27
        '
        'BtnShowDirectoryCollect
        '
        Me.BtnShowDirectoryCollect.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryCollect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryCollect.Location = New System.Drawing.Point(383, 51)
        Me.BtnShowDirectoryCollect.Name = "BtnShowDirectoryCollect"
        Me.BtnShowDirectoryCollect.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryCollect.TabIndex = 26
        '
        'txtCollectContact
        '
        Me.txtCollectContact.EditValue = "N/A"
        Me.txtCollectContact.Location = New System.Drawing.Point(67, 236)
        Me.txtCollectContact.Name = "txtCollectContact"
        Me.txtCollectContact.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectContact.TabIndex = 7
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(203, 194)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl14.TabIndex = 22
        Me.LabelControl14.Text = "Tel"
        '
        'txtCollectReference
        '
        Me.txtCollectReference.EditValue = "N/A"
        Me.txtCollectReference.Location = New System.Drawing.Point(67, 259)
        Me.txtCollectReference.Name = "txtCollectReference"
        Me.txtCollectReference.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectReference.TabIndex = 9
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(6, 263)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "Reference"
        '
        'txtCollectTelephone
        '
        Me.txtCollectTelephone.EditValue = "N/A"
        Me.txtCollectTelephone.Location = New System.Drawing.Point(223, 190)
        Me.txtCollectTelephone.Name = "txtCollectTelephone"
        Me.txtCollectTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtCollectTelephone.TabIndex = 10
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Location = New System.Drawing.Point(6, 240)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl16.TabIndex = 18
        Me.LabelControl16.Text = "Contact"
        '
        'txtCollectCountry
        '
        Me.txtCollectCountry.EditValue = "UNITED KINGDOM"
        Me.txtCollectCountry.Location = New System.Drawing.Point(67, 213)
        Me.txtCollectCountry.Name = "txtCollectCountry"
        Me.txtCollectCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCountry.Properties.ReadOnly = True
        Me.txtCollectCountry.Size = New System.Drawing.Size(244, 20)
        Me.txtCollectCountry.TabIndex = 15
        '
        'txtCollectPostCode
        '
        Me.txtCollectPostCode.EditValue = ""
        Me.txtCollectPostCode.Location = New System.Drawing.Point(67, 190)
        Me.txtCollectPostCode.Name = "txtCollectPostCode"
        Me.txtCollectPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectPostCode.Size = New System.Drawing.Size(82, 20)
        Me.txtCollectPostCode.TabIndex = 6
        '
        'txtCollectCounty
        '
        Me.txtCollectCounty.Location = New System.Drawing.Point(67, 167)
        Me.txtCollectCounty.Name = "txtCollectCounty"
        Me.txtCollectCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCounty.Size = New System.Drawing.Size(199, 20)
        Me.txtCollectCounty.TabIndex = 5
        '
        'txtCollectTown
        '
        Me.txtCollectTown.Location = New System.Drawing.Point(67, 144)
        Me.txtCollectTown.Name = "txtCollectTown"
        Me.txtCollectTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectTown.Size = New System.Drawing.Size(199, 20)
        Me.txtCollectTown.TabIndex = 4
        '
        'txtCollectAddress3
        '
        Me.txtCollectAddress3.Location = New System.Drawing.Point(67, 121)
        Me.txtCollectAddress3.Name = "txtCollectAddress3"
        Me.txtCollectAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress3.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress3.TabIndex = 3
        '
        'txtCollectAddress2
        '
        Me.txtCollectAddress2.Location = New System.Drawing.Point(67, 98)
        Me.txtCollectAddress2.Name = "txtCollectAddress2"
        Me.txtCollectAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress2.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress2.TabIndex = 2
        '
        'txtCollectAddress1
        '
        Me.txtCollectAddress1.Location = New System.Drawing.Point(67, 75)
        Me.txtCollectAddress1.Name = "txtCollectAddress1"
        Me.txtCollectAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress1.Size = New System.Drawing.Size(310, 20)
        Me.txtCollectAddress1.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.Location = New System.Drawing.Point(6, 217)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl18.TabIndex = 7
        Me.LabelControl18.Text = "Country"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.Location = New System.Drawing.Point(6, 194)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl19.TabIndex = 6
        Me.LabelControl19.Text = "PostCode"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Location = New System.Drawing.Point(6, 171)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl20.TabIndex = 5
        Me.LabelControl20.Text = "County"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.Location = New System.Drawing.Point(6, 148)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl21.TabIndex = 4
        Me.LabelControl21.Text = "Town"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.Location = New System.Drawing.Point(6, 125)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Address 3"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Location = New System.Drawing.Point(6, 102)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl23.TabIndex = 2
        Me.LabelControl23.Text = "Address 2"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl24.Appearance.Options.UseForeColor = True
        Me.LabelControl24.Location = New System.Drawing.Point(6, 79)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl24.TabIndex = 1
        Me.LabelControl24.Text = "Address 1"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Location = New System.Drawing.Point(6, 56)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl25.TabIndex = 0
        Me.LabelControl25.Text = "Name"
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.Controls.Add(Me.TextEdit2)
        Me.GroupControl3.Controls.Add(Me.LabelControl42)
        Me.GroupControl3.Controls.Add(Me.TxtDestination)
        Me.GroupControl3.Controls.Add(Me.DeRequestedDeliverDate)
        Me.GroupControl3.Controls.Add(Me.LabelControl38)
        Me.GroupControl3.Controls.Add(Me.BtnTownLookupDeliver)
        Me.GroupControl3.Controls.Add(Me.BtnDeliverFavorite)
        Me.GroupControl3.Controls.Add(Me.BtnAddDeliver)
        Me.GroupControl3.Controls.Add(Me.txtDeliverName)
        Me.GroupControl3.Controls.Add(Me.LabelControl29)
        Me.GroupControl3.Controls.Add(Me.LookUpDeliver)
        Me.GroupControl3.Controls.Add(Me.BtnShowDirectoryDeliver)
        Me.GroupControl3.Controls.Add(Me.txtDeliverContact)
        Me.GroupControl3.Controls.Add(Me.LabelControl26)
        Me.GroupControl3.Controls.Add(Me.txtDeliverReference)
        Me.GroupControl3.Controls.Add(Me.LabelControl27)
        Me.GroupControl3.Controls.Add(Me.txtDeliverTelephone)
        Me.GroupControl3.Controls.Add(Me.LabelControl28)
        Me.GroupControl3.Controls.Add(Me.txtDeliverCountry)
        Me.GroupControl3.Controls.Add(Me.txtDeliverPostCode)
        Me.GroupControl3.Controls.Add(Me.txtDeliverCounty)
        Me.GroupControl3.Controls.Add(Me.txtDeliverTown)
        Me.GroupControl3.Controls.Add(Me.txtDeliverAddress3)
        Me.GroupControl3.Controls.Add(Me.txtDeliverAddress2)
        Me.GroupControl3.Controls.Add(Me.txtDeliverAddress1)
        Me.GroupControl3.Controls.Add(Me.LabelControl30)
        Me.GroupControl3.Controls.Add(Me.LabelControl31)
        Me.GroupControl3.Controls.Add(Me.LabelControl32)
        Me.GroupControl3.Controls.Add(Me.LabelControl33)
        Me.GroupControl3.Controls.Add(Me.LabelControl34)
        Me.GroupControl3.Controls.Add(Me.LabelControl35)
        Me.GroupControl3.Controls.Add(Me.LabelControl36)
        Me.GroupControl3.Controls.Add(Me.LabelControl37)
        Me.GroupControl3.Location = New System.Drawing.Point(878, 12)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(415, 349)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Delivery Details"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(150, 312)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(230, 20)
        Me.TextEdit2.TabIndex = 38
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.Location = New System.Drawing.Point(6, 315)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(137, 13)
        Me.LabelControl42.TabIndex = 37
        Me.LabelControl42.Text = "Requested Delivery TimeSlot"
        '
        'TxtDestination
        '
        Me.TxtDestination.Location = New System.Drawing.Point(371, 145)
        Me.TxtDestination.Name = "TxtDestination"
        Me.TxtDestination.Size = New System.Drawing.Size(35, 20)
        Me.TxtDestination.TabIndex = 35
        Me.TxtDestination.Visible = False
        '
        'DeRequestedDeliverDate
        '
        Me.DeRequestedDeliverDate.EditValue = Nothing
        Me.DeRequestedDeliverDate.Location = New System.Drawing.Point(150, 287)
        Me.DeRequestedDeliverDate.Name = "DeRequestedDeliverDate"
        Me.DeRequestedDeliverDate.Properties.BeepOnError = False
        Me.DeRequestedDeliverDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedDeliverDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRequestedDeliverDate.Properties.MaskSettings.Set("mask", "d")
        Me.DeRequestedDeliverDate.Size = New System.Drawing.Size(110, 20)
        Me.DeRequestedDeliverDate.TabIndex = 34
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl38.Appearance.Options.UseForeColor = True
        Me.LabelControl38.Location = New System.Drawing.Point(6, 289)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl38.TabIndex = 33
        Me.LabelControl38.Text = "Requested Delivery Date"
        '
        'BtnTownLookupDeliver
        '
        Me.BtnTownLookupDeliver.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BtnTownLookupDeliver.Appearance.Options.UseForeColor = True
        Me.BtnTownLookupDeliver.Location = New System.Drawing.Point(272, 143)
        Me.BtnTownLookupDeliver.Name = "BtnTownLookupDeliver"
        Me.BtnTownLookupDeliver.Size = New System.Drawing.Size(96, 23)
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
        Me.BtnAddDeliver.Location = New System.Drawing.Point(318, 188)
        Me.BtnAddDeliver.Name = "BtnAddDeliver"
        Me.BtnAddDeliver.Size = New System.Drawing.Size(88, 23)
        Me.BtnAddDeliver.TabIndex = 28
        Me.BtnAddDeliver.Text = "Add to Directory"
        '
        'txtDeliverName
        '
        Me.txtDeliverName.Location = New System.Drawing.Point(67, 52)
        Me.txtDeliverName.Name = "txtDeliverName"
        Me.txtDeliverName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverName.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverName.TabIndex = 0
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Location = New System.Drawing.Point(5, 33)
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
        Me.LookUpDeliver.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpDeliver.Properties.DropDownRows = 15
        Me.LookUpDeliver.Properties.NullText = ""
        Me.LookUpDeliver.Size = New System.Drawing.Size(301, 20)
        Me.LookUpDeliver.TabIndex = 26
        '
        'BtnShowDirectoryDeliver
        '
        Me.BtnShowDirectoryDeliver.ImageOptions.Image = My.Resources.Resources.icon_directory
        Me.BtnShowDirectoryDeliver.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnShowDirectoryDeliver.Location = New System.Drawing.Point(374, 51)
        Me.BtnShowDirectoryDeliver.Name = "BtnShowDirectoryDeliver"
        Me.BtnShowDirectoryDeliver.Size = New System.Drawing.Size(27, 23)
        Me.BtnShowDirectoryDeliver.TabIndex = 25
        '
        'txtDeliverContact
        '
        Me.txtDeliverContact.EditValue = "N/A"
        Me.txtDeliverContact.Location = New System.Drawing.Point(67, 236)
        Me.txtDeliverContact.Name = "txtDeliverContact"
        Me.txtDeliverContact.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverContact.TabIndex = 8
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl26.Appearance.Options.UseForeColor = True
        Me.LabelControl26.Location = New System.Drawing.Point(203, 194)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl26.TabIndex = 22
        Me.LabelControl26.Text = "Tel"
        '
        'txtDeliverReference
        '
        Me.txtDeliverReference.EditValue = "N/A"
        Me.txtDeliverReference.Location = New System.Drawing.Point(67, 259)
        Me.txtDeliverReference.Name = "txtDeliverReference"
        Me.txtDeliverReference.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverReference.TabIndex = 21
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.Location = New System.Drawing.Point(6, 263)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl27.TabIndex = 20
        Me.LabelControl27.Text = "Reference"
        '
        'txtDeliverTelephone
        '
        Me.txtDeliverTelephone.EditValue = "N/A"
        Me.txtDeliverTelephone.Location = New System.Drawing.Point(223, 190)
        Me.txtDeliverTelephone.Name = "txtDeliverTelephone"
        Me.txtDeliverTelephone.Size = New System.Drawing.Size(88, 20)
        Me.txtDeliverTelephone.TabIndex = 9
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl28.Appearance.Options.UseForeColor = True
        Me.LabelControl28.Location = New System.Drawing.Point(6, 240)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl28.TabIndex = 18
        Me.LabelControl28.Text = "Contact"
        '
        'txtDeliverCountry
        '
        Me.txtDeliverCountry.EditValue = "UNITED KINGDOM"
        Me.txtDeliverCountry.Location = New System.Drawing.Point(67, 213)
        Me.txtDeliverCountry.Name = "txtDeliverCountry"
        Me.txtDeliverCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCountry.Properties.ReadOnly = True
        Me.txtDeliverCountry.Size = New System.Drawing.Size(244, 20)
        Me.txtDeliverCountry.TabIndex = 7
        '
        'txtDeliverPostCode
        '
        Me.txtDeliverPostCode.Location = New System.Drawing.Point(67, 190)
        Me.txtDeliverPostCode.Name = "txtDeliverPostCode"
        Me.txtDeliverPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverPostCode.Size = New System.Drawing.Size(82, 20)
        Me.txtDeliverPostCode.TabIndex = 6
        '
        'txtDeliverCounty
        '
        Me.txtDeliverCounty.Location = New System.Drawing.Point(67, 167)
        Me.txtDeliverCounty.Name = "txtDeliverCounty"
        Me.txtDeliverCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCounty.Size = New System.Drawing.Size(199, 20)
        Me.txtDeliverCounty.TabIndex = 5
        '
        'txtDeliverTown
        '
        Me.txtDeliverTown.Location = New System.Drawing.Point(67, 144)
        Me.txtDeliverTown.Name = "txtDeliverTown"
        Me.txtDeliverTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverTown.Size = New System.Drawing.Size(199, 20)
        Me.txtDeliverTown.TabIndex = 4
        '
        'txtDeliverAddress3
        '
        Me.txtDeliverAddress3.Location = New System.Drawing.Point(67, 121)
        Me.txtDeliverAddress3.Name = "txtDeliverAddress3"
        Me.txtDeliverAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress3.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress3.TabIndex = 3
        '
        'txtDeliverAddress2
        '
        Me.txtDeliverAddress2.Location = New System.Drawing.Point(67, 98)
        Me.txtDeliverAddress2.Name = "txtDeliverAddress2"
        Me.txtDeliverAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress2.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress2.TabIndex = 2
        '
        'txtDeliverAddress1
        '
        Me.txtDeliverAddress1.Location = New System.Drawing.Point(67, 75)
        Me.txtDeliverAddress1.Name = "txtDeliverAddress1"
        Me.txtDeliverAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress1.Size = New System.Drawing.Size(301, 20)
        Me.txtDeliverAddress1.TabIndex = 1
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Location = New System.Drawing.Point(6, 217)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl30.TabIndex = 7
        Me.LabelControl30.Text = "Country"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.Location = New System.Drawing.Point(6, 194)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl31.TabIndex = 6
        Me.LabelControl31.Text = "PostCode"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl32.Appearance.Options.UseForeColor = True
        Me.LabelControl32.Location = New System.Drawing.Point(6, 171)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl32.TabIndex = 5
        Me.LabelControl32.Text = "County"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl33.Appearance.Options.UseForeColor = True
        Me.LabelControl33.Location = New System.Drawing.Point(6, 148)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl33.TabIndex = 4
        Me.LabelControl33.Text = "Town"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl34.Appearance.Options.UseForeColor = True
        Me.LabelControl34.Location = New System.Drawing.Point(6, 125)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl34.TabIndex = 3
        Me.LabelControl34.Text = "Address 3"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl35.Appearance.Options.UseForeColor = True
        Me.LabelControl35.Location = New System.Drawing.Point(6, 102)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl35.TabIndex = 2
        Me.LabelControl35.Text = "Address 2"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl36.Appearance.Options.UseForeColor = True
        Me.LabelControl36.Location = New System.Drawing.Point(6, 79)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl36.TabIndex = 1
        Me.LabelControl36.Text = "Address 1"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl37.Appearance.Options.UseForeColor = True
        Me.LabelControl37.Location = New System.Drawing.Point(6, 56)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl37.TabIndex = 0
        Me.LabelControl37.Text = "Name"
        '
        'gcItems
        '
        Me.gcItems.ContextMenuStrip = Me.cmItems
        Me.gcItems.Enabled = False
        Me.gcItems.Location = New System.Drawing.Point(9, 367)
        Me.gcItems.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcItems.MainView = Me.GridView1
        Me.gcItems.Name = "gcItems"
        Me.gcItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.gcItems.Size = New System.Drawing.Size(1284, 78)
        Me.gcItems.TabIndex = 5
        Me.gcItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'cmItems
        '
        Me.cmItems.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.cmItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddItem, Me.MnuEditItem, Me.ToolStripMenuItem1, Me.mnuCreateLoad, Me.ToolStripMenuItem6, Me.MnuDeleteItem})
        Me.cmItems.Name = "ContextMenuStrip1"
        Me.cmItems.Size = New System.Drawing.Size(138, 104)
        '
        'mnuAddItem
        '
        Me.mnuAddItem.Name = "mnuAddItem"
        Me.mnuAddItem.Size = New System.Drawing.Size(137, 22)
        Me.mnuAddItem.Text = "Add Item"
        '
        'MnuEditItem
        '
        Me.MnuEditItem.Name = "MnuEditItem"
        Me.MnuEditItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuEditItem.Text = "Edit Item"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 6)
        '
        'mnuCreateLoad
        '
        Me.mnuCreateLoad.Name = "mnuCreateLoad"
        Me.mnuCreateLoad.Size = New System.Drawing.Size(137, 22)
        Me.mnuCreateLoad.Text = "Create Load"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(134, 6)
        '
        'MnuDeleteItem
        '
        Me.MnuDeleteItem.Name = "MnuDeleteItem"
        Me.MnuDeleteItem.Size = New System.Drawing.Size(137, 22)
        Me.MnuDeleteItem.Text = "Delete Item"
        '
        'GridView1
        '
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Quantity, Me.PackageType, Me.GoodsDescription, Me.Weight, Me.Deck, Me.Volume, Me.CWeight, Me.MarksNumbers, Me.HandlingInstructions, Me.ItemKey})
        Me.GridView1.GridControl = Me.gcItems
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Quantity
        '
        Me.Quantity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Quantity.AppearanceHeader.Options.UseFont = True
        Me.Quantity.AppearanceHeader.Options.UseForeColor = True
        Me.Quantity.Caption = "Qty"
        Me.Quantity.FieldName = "PackageQuantity"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Visible = True
        Me.Quantity.VisibleIndex = 0
        Me.Quantity.Width = 40
        '
        'PackageType
        '
        Me.PackageType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackageType.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PackageType.AppearanceHeader.Options.UseFont = True
        Me.PackageType.AppearanceHeader.Options.UseForeColor = True
        Me.PackageType.Caption = "Package Type"
        Me.PackageType.FieldName = "PackageDescription"
        Me.PackageType.Name = "PackageType"
        Me.PackageType.Visible = True
        Me.PackageType.VisibleIndex = 1
        Me.PackageType.Width = 120
        '
        'GoodsDescription
        '
        Me.GoodsDescription.AppearanceCell.Options.UseTextOptions = True
        Me.GoodsDescription.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GoodsDescription.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoodsDescription.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GoodsDescription.AppearanceHeader.Options.UseFont = True
        Me.GoodsDescription.AppearanceHeader.Options.UseForeColor = True
        Me.GoodsDescription.Caption = "Goods Description"
        Me.GoodsDescription.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GoodsDescription.FieldName = "GoodsDescription"
        Me.GoodsDescription.Name = "GoodsDescription"
        Me.GoodsDescription.Visible = True
        Me.GoodsDescription.VisibleIndex = 2
        Me.GoodsDescription.Width = 280
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'Weight
        '
        Me.Weight.AppearanceCell.Options.UseTextOptions = True
        Me.Weight.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Weight.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Weight.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Weight.AppearanceHeader.Options.UseFont = True
        Me.Weight.AppearanceHeader.Options.UseForeColor = True
        Me.Weight.AppearanceHeader.Options.UseTextOptions = True
        Me.Weight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 3
        Me.Weight.Width = 65
        '
        'Deck
        '
        Me.Deck.AppearanceCell.Options.UseTextOptions = True
        Me.Deck.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Deck.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deck.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Deck.AppearanceHeader.Options.UseFont = True
        Me.Deck.AppearanceHeader.Options.UseForeColor = True
        Me.Deck.AppearanceHeader.Options.UseTextOptions = True
        Me.Deck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Deck.Caption = "Deck"
        Me.Deck.FieldName = "Deck"
        Me.Deck.Name = "Deck"
        Me.Deck.Visible = True
        Me.Deck.VisibleIndex = 4
        Me.Deck.Width = 50
        '
        'Volume
        '
        Me.Volume.AppearanceCell.Options.UseTextOptions = True
        Me.Volume.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Volume.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Volume.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Volume.AppearanceHeader.Options.UseFont = True
        Me.Volume.AppearanceHeader.Options.UseForeColor = True
        Me.Volume.AppearanceHeader.Options.UseTextOptions = True
        Me.Volume.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Volume.Caption = "Cube"
        Me.Volume.FieldName = "Volume"
        Me.Volume.Name = "Volume"
        Me.Volume.Visible = True
        Me.Volume.VisibleIndex = 5
        Me.Volume.Width = 50
        '
        'CWeight
        '
        Me.CWeight.AppearanceCell.Options.UseTextOptions = True
        Me.CWeight.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CWeight.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWeight.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CWeight.AppearanceHeader.Options.UseFont = True
        Me.CWeight.AppearanceHeader.Options.UseForeColor = True
        Me.CWeight.AppearanceHeader.Options.UseTextOptions = True
        Me.CWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CWeight.Caption = "CWeight"
        Me.CWeight.FieldName = "CWeight"
        Me.CWeight.Name = "CWeight"
        Me.CWeight.Visible = True
        Me.CWeight.VisibleIndex = 6
        Me.CWeight.Width = 65
        '
        'MarksNumbers
        '
        Me.MarksNumbers.AppearanceCell.Options.UseTextOptions = True
        Me.MarksNumbers.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MarksNumbers.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarksNumbers.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.MarksNumbers.AppearanceHeader.Options.UseFont = True
        Me.MarksNumbers.AppearanceHeader.Options.UseForeColor = True
        Me.MarksNumbers.Caption = "Marks Numbers"
        Me.MarksNumbers.FieldName = "Marks"
        Me.MarksNumbers.Name = "MarksNumbers"
        Me.MarksNumbers.Visible = True
        Me.MarksNumbers.VisibleIndex = 7
        Me.MarksNumbers.Width = 300
        '
        'HandlingInstructions
        '
        Me.HandlingInstructions.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HandlingInstructions.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.HandlingInstructions.AppearanceHeader.Options.UseFont = True
        Me.HandlingInstructions.AppearanceHeader.Options.UseForeColor = True
        Me.HandlingInstructions.Caption = "Instructions"
        Me.HandlingInstructions.FieldName = "HandlingInstructions"
        Me.HandlingInstructions.Name = "HandlingInstructions"
        Me.HandlingInstructions.Visible = True
        Me.HandlingInstructions.VisibleIndex = 8
        Me.HandlingInstructions.Width = 280
        '
        'ItemKey
        '
        Me.ItemKey.Caption = "Item Key"
        Me.ItemKey.FieldName = "BookingItemKey"
        Me.ItemKey.Name = "ItemKey"
        '
        'gcLoads
        '
        Me.gcLoads.ContextMenuStrip = Me.CmLoads
        Me.gcLoads.Enabled = False
        Me.gcLoads.Location = New System.Drawing.Point(9, 451)
        Me.gcLoads.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcLoads.MainView = Me.GridView2
        Me.gcLoads.Name = "gcLoads"
        Me.gcLoads.Size = New System.Drawing.Size(1023, 116)
        Me.gcLoads.TabIndex = 6
        Me.gcLoads.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'CmLoads
        '
        Me.CmLoads.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.CmLoads.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEditLoad, Me.ToolStripMenuItem3, Me.MnuMarkAsCollected, Me.MnuMarkAsDelivered, Me.ToolStripMenuItem5, Me.MnuDeleteLoad})
        Me.CmLoads.Name = "CmLoads"
        Me.CmLoads.Size = New System.Drawing.Size(169, 104)
        '
        'MnuEditLoad
        '
        Me.MnuEditLoad.Name = "MnuEditLoad"
        Me.MnuEditLoad.Size = New System.Drawing.Size(168, 22)
        Me.MnuEditLoad.Text = "Edit Load"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 6)
        '
        'MnuMarkAsCollected
        '
        Me.MnuMarkAsCollected.Name = "MnuMarkAsCollected"
        Me.MnuMarkAsCollected.Size = New System.Drawing.Size(168, 22)
        Me.MnuMarkAsCollected.Text = "Mark as Collected"
        '
        'MnuMarkAsDelivered
        '
        Me.MnuMarkAsDelivered.Name = "MnuMarkAsDelivered"
        Me.MnuMarkAsDelivered.Size = New System.Drawing.Size(168, 22)
        Me.MnuMarkAsDelivered.Text = "Mark as Delivered"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(165, 6)
        '
        'MnuDeleteLoad
        '
        Me.MnuDeleteLoad.Name = "MnuDeleteLoad"
        Me.MnuDeleteLoad.Size = New System.Drawing.Size(168, 22)
        Me.MnuDeleteLoad.Text = "Delete Load"
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.ColumnPanelRowHeight = 40
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Status, Me.TripNo, Me.Carrier, Me.CollectName, Me.CollectDate, Me.DeliverName, Me.DeliverDate, Me.loadWeight, Me.LoadDeck, Me.LoadVolume, Me.LoadCWeight, Me.GridColumn16, Me.LoadKey})
        Me.GridView2.GridControl = Me.gcLoads
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'Status
        '
        Me.Status.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.AppearanceHeader.Options.UseFont = True
        Me.Status.Caption = "S"
        Me.Status.FieldName = "LoadStatus"
        Me.Status.Name = "Status"
        Me.Status.Visible = True
        Me.Status.VisibleIndex = 0
        Me.Status.Width = 29
        '
        'TripNo
        '
        Me.TripNo.AppearanceHeader.Options.UseTextOptions = True
        Me.TripNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TripNo.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TripNo.Caption = "Trip No"
        Me.TripNo.FieldName = "TripKey"
        Me.TripNo.Name = "TripNo"
        Me.TripNo.Visible = True
        Me.TripNo.VisibleIndex = 1
        Me.TripNo.Width = 45
        '
        'Carrier
        '
        Me.Carrier.Caption = "Carrier"
        Me.Carrier.FieldName = "Carrier"
        Me.Carrier.Name = "Carrier"
        Me.Carrier.Visible = True
        Me.Carrier.VisibleIndex = 2
        Me.Carrier.Width = 200
        '
        'CollectName
        '
        Me.CollectName.Caption = "Collect Name"
        Me.CollectName.FieldName = "CollectName"
        Me.CollectName.Name = "CollectName"
        Me.CollectName.Visible = True
        Me.CollectName.VisibleIndex = 3
        Me.CollectName.Width = 150
        '
        'CollectDate
        '
        Me.CollectDate.Caption = "Collect Date"
        Me.CollectDate.FieldName = "CollectDate"
        Me.CollectDate.Name = "CollectDate"
        Me.CollectDate.Visible = True
        Me.CollectDate.VisibleIndex = 4
        '
        'DeliverName
        '
        Me.DeliverName.Caption = "Deliver Name"
        Me.DeliverName.FieldName = "DeliverName"
        Me.DeliverName.Name = "DeliverName"
        Me.DeliverName.Visible = True
        Me.DeliverName.VisibleIndex = 5
        Me.DeliverName.Width = 150
        '
        'DeliverDate
        '
        Me.DeliverDate.Caption = "Deliver Date"
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 6
        '
        'loadWeight
        '
        Me.loadWeight.AppearanceHeader.Options.UseTextOptions = True
        Me.loadWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.loadWeight.Caption = "Weight"
        Me.loadWeight.FieldName = "Weight"
        Me.loadWeight.Name = "loadWeight"
        Me.loadWeight.Visible = True
        Me.loadWeight.VisibleIndex = 7
        Me.loadWeight.Width = 55
        '
        'LoadDeck
        '
        Me.LoadDeck.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadDeck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoadDeck.Caption = "Deck"
        Me.LoadDeck.FieldName = "Deck"
        Me.LoadDeck.Name = "LoadDeck"
        Me.LoadDeck.Visible = True
        Me.LoadDeck.VisibleIndex = 8
        Me.LoadDeck.Width = 45
        '
        'LoadVolume
        '
        Me.LoadVolume.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadVolume.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoadVolume.Caption = "Cube"
        Me.LoadVolume.FieldName = "Cube"
        Me.LoadVolume.Name = "LoadVolume"
        Me.LoadVolume.Visible = True
        Me.LoadVolume.VisibleIndex = 9
        Me.LoadVolume.Width = 45
        '
        'LoadCWeight
        '
        Me.LoadCWeight.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadCWeight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoadCWeight.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LoadCWeight.Caption = "Charge Weight"
        Me.LoadCWeight.FieldName = "CWeight"
        Me.LoadCWeight.Name = "LoadCWeight"
        Me.LoadCWeight.Visible = True
        Me.LoadCWeight.VisibleIndex = 10
        Me.LoadCWeight.Width = 60
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Transport Type"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Width = 120
        '
        'LoadKey
        '
        Me.LoadKey.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadKey.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoadKey.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LoadKey.Caption = "Load No"
        Me.LoadKey.FieldName = "LoadKey"
        Me.LoadKey.Name = "LoadKey"
        Me.LoadKey.Visible = True
        Me.LoadKey.VisibleIndex = 11
        Me.LoadKey.Width = 50
        '
        'gcFinance
        '
        Me.gcFinance.ContextMenuStrip = Me.CmCostRevenue
        Me.gcFinance.Enabled = False
        Me.gcFinance.Location = New System.Drawing.Point(9, 573)
        Me.gcFinance.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcFinance.MainView = Me.GridView3
        Me.gcFinance.Name = "gcFinance"
        Me.gcFinance.Size = New System.Drawing.Size(852, 130)
        Me.gcFinance.TabIndex = 7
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
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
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
        Me.btnSaveBooking.Location = New System.Drawing.Point(1071, 696)
        Me.btnSaveBooking.Name = "btnSaveBooking"
        Me.btnSaveBooking.Size = New System.Drawing.Size(96, 40)
        Me.btnSaveBooking.TabIndex = 8
        Me.btnSaveBooking.Text = "&Save"
        '
        'btnCancelbooking
        '
        Me.btnCancelbooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelbooking.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelbooking.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnCancelbooking.Appearance.Options.UseFont = True
        Me.btnCancelbooking.Appearance.Options.UseForeColor = True
        Me.btnCancelbooking.Location = New System.Drawing.Point(1186, 695)
        Me.btnCancelbooking.Name = "btnCancelbooking"
        Me.btnCancelbooking.Size = New System.Drawing.Size(95, 41)
        Me.btnCancelbooking.TabIndex = 9
        Me.btnCancelbooking.Text = "&Cancel"
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl4.Controls.Add(Me.rgLoadType)
        Me.GroupControl4.Location = New System.Drawing.Point(202, 307)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(244, 54)
        Me.GroupControl4.TabIndex = 10
        Me.GroupControl4.Text = "Load Type"
        '
        'rgLoadType
        '
        Me.rgLoadType.Location = New System.Drawing.Point(15, 26)
        Me.rgLoadType.Name = "rgLoadType"
        Me.rgLoadType.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Near
        Me.rgLoadType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Single"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Full Load"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Groupage")})
        Me.rgLoadType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rgLoadType.Size = New System.Drawing.Size(207, 24)
        Me.rgLoadType.TabIndex = 0
        '
        'ceHazardous
        '
        Me.ceHazardous.Location = New System.Drawing.Point(34, 712)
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
        Me.txtTrailerNo.Location = New System.Drawing.Point(14, 28)
        Me.txtTrailerNo.Name = "txtTrailerNo"
        Me.txtTrailerNo.Size = New System.Drawing.Size(146, 20)
        Me.txtTrailerNo.TabIndex = 2
        '
        'BtnDocuments
        '
        Me.BtnDocuments.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDocuments.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDocuments.Appearance.Options.UseFont = True
        Me.BtnDocuments.Appearance.Options.UseForeColor = True
        Me.BtnDocuments.Enabled = False
        Me.BtnDocuments.Location = New System.Drawing.Point(877, 573)
        Me.BtnDocuments.Name = "BtnDocuments"
        Me.BtnDocuments.Size = New System.Drawing.Size(137, 34)
        Me.BtnDocuments.TabIndex = 11
        Me.BtnDocuments.Text = "&Documents"
        '
        'CeBookingComplete
        '
        Me.CeBookingComplete.Enabled = False
        Me.CeBookingComplete.Location = New System.Drawing.Point(877, 675)
        Me.CeBookingComplete.Name = "CeBookingComplete"
        Me.CeBookingComplete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CeBookingComplete.Properties.Appearance.Options.UseFont = True
        Me.CeBookingComplete.Properties.Caption = "Booking Complete"
        Me.CeBookingComplete.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style7
        Me.CeBookingComplete.Size = New System.Drawing.Size(147, 22)
        Me.CeBookingComplete.TabIndex = 12
        '
        'txtInternalNotes
        '
        Me.txtInternalNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInternalNotes.Location = New System.Drawing.Point(2, 23)
        Me.txtInternalNotes.Name = "txtInternalNotes"
        Me.txtInternalNotes.Size = New System.Drawing.Size(251, 185)
        Me.txtInternalNotes.TabIndex = 13
        '
        'GroupControl5
        '
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl5.Controls.Add(Me.txtTrailerNo)
        Me.GroupControl5.Location = New System.Drawing.Point(9, 307)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(178, 54)
        Me.GroupControl5.TabIndex = 14
        Me.GroupControl5.Text = "Unit/Trailer No"
        '
        'GroupControl6
        '
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl6.Controls.Add(Me.txtInternalNotes)
        Me.GroupControl6.Location = New System.Drawing.Point(1038, 451)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(255, 210)
        Me.GroupControl6.TabIndex = 15
        Me.GroupControl6.Text = "Internal Notes"
        '
        'LabelControl39
        '
        Me.LabelControl39.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Appearance.Options.UseForeColor = True
        Me.LabelControl39.Location = New System.Drawing.Point(398, 683)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl39.TabIndex = 16
        Me.LabelControl39.Text = "Profit/Loss"
        '
        'CeFinanceComplete
        '
        Me.CeFinanceComplete.Location = New System.Drawing.Point(877, 637)
        Me.CeFinanceComplete.Name = "CeFinanceComplete"
        Me.CeFinanceComplete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CeFinanceComplete.Properties.Appearance.Options.UseFont = True
        Me.CeFinanceComplete.Properties.Caption = "Finance Complete"
        Me.CeFinanceComplete.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style5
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
        Me.BtnOpenBooking.Location = New System.Drawing.Point(695, 711)
        Me.BtnOpenBooking.Name = "BtnOpenBooking"
        Me.BtnOpenBooking.Size = New System.Drawing.Size(106, 25)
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
        Me.LabelControl40.Location = New System.Drawing.Point(204, 716)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl40.TabIndex = 19
        Me.LabelControl40.Text = "Booking Created On"
        '
        'TxtBookingCreatedOn
        '
        Me.TxtBookingCreatedOn.Enabled = False
        Me.TxtBookingCreatedOn.Location = New System.Drawing.Point(320, 713)
        Me.TxtBookingCreatedOn.Name = "TxtBookingCreatedOn"
        Me.TxtBookingCreatedOn.Size = New System.Drawing.Size(175, 20)
        Me.TxtBookingCreatedOn.TabIndex = 20
        '
        'BtnViewBookingEvents
        '
        Me.BtnViewBookingEvents.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewBookingEvents.Appearance.Options.UseBackColor = True
        Me.BtnViewBookingEvents.Enabled = False
        Me.BtnViewBookingEvents.Location = New System.Drawing.Point(535, 711)
        Me.BtnViewBookingEvents.Name = "BtnViewBookingEvents"
        Me.BtnViewBookingEvents.Size = New System.Drawing.Size(134, 25)
        Me.BtnViewBookingEvents.TabIndex = 21
        Me.BtnViewBookingEvents.Text = "View Booking Events"
        '
        'FBookingHaulage
        '
        Me.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Appearance.Options.UseBorderColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1302, 749)
        Me.Controls.Add(Me.BtnViewBookingEvents)
        Me.Controls.Add(Me.TxtBookingCreatedOn)
        Me.Controls.Add(Me.LabelControl40)
        Me.Controls.Add(Me.BtnOpenBooking)
        Me.Controls.Add(Me.CeFinanceComplete)
        Me.Controls.Add(Me.LabelControl39)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.ceHazardous)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.CeBookingComplete)
        Me.Controls.Add(Me.BtnDocuments)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.btnCancelbooking)
        Me.Controls.Add(Me.btnSaveBooking)
        Me.Controls.Add(Me.gcFinance)
        Me.Controls.Add(Me.gcLoads)
        Me.Controls.Add(Me.gcItems)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FBookingHaulage.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FBookingHaulage"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Booking"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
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
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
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
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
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
        CType(Me.gcItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmItems.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmLoads.ResumeLayout(False)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFinance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmCostRevenue.ResumeLayout(False)
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.rgLoadType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceHazardous.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrailerNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CeBookingComplete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInternalNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.CeFinanceComplete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBookingCreatedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
