Partial Class FFinancial
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FFinancial))
        Me.GcTotalRevenue = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Customer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Revenue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DtToDate = New System.Windows.Forms.DateTimePicker()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtFromDate = New System.Windows.Forms.DateTimePicker()
        Me.btnRefreshSummary = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GcTotalCosts = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Supplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBookingsMonthly = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.January = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.February = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.March = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.April = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.May = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.June = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.July = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.August = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.September = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.October = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.November = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.December = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.gcVolumesMonthly = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GcRevenueMonthly = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GcCostsMonthly = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.BtnPrintCost = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintRevenue = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefreshProfitAnalysis = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.BtnExpandAllRevenue = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCustomerRevenuePeriod = New System.Windows.Forms.ComboBox()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.GcInvoicedRevenue = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InvoicedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LocalAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnRefreshTotalRevenue = New DevExpress.XtraEditors.SimpleButton()
        Me.DeRevenueTo = New DevExpress.XtraEditors.DateEdit()
        Me.DeRevenueFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpCustomer = New DevExpress.XtraEditors.LookUpEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.DtTo = New DevExpress.XtraEditors.DateEdit()
        Me.DtFrom = New DevExpress.XtraEditors.DateEdit()
        Me.BtnExpandAll = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintVehicleAnalysis = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefreshVehicleAnalysis = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.CboVehiclePeriod = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gcVehicleRevenue = New DevExpress.XtraGrid.GridControl()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.VehicleReg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TripKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleCustomer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActualAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpVehicles = New DevExpress.XtraEditors.LookUpEdit()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.BtnRefreshTrips = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.BtnRefreshInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        CType(Me.GcTotalRevenue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GcTotalCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBookingsMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVolumesMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcRevenueMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcCostsMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GcInvoicedRevenue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRevenueTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRevenueTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRevenueFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeRevenueFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.DtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVehicleRevenue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpVehicles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcTotalRevenue
        '
        Me.GcTotalRevenue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GcTotalRevenue.Location = New System.Drawing.Point(13, 24)
        Me.GcTotalRevenue.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GcTotalRevenue.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GcTotalRevenue.MainView = Me.GridView1
        Me.GcTotalRevenue.Name = "GcTotalRevenue"
        Me.GcTotalRevenue.Size = New System.Drawing.Size(424, 557)
        Me.GcTotalRevenue.TabIndex = 0
        Me.GcTotalRevenue.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Customer, Me.Revenue})
        Me.GridView1.GridControl = Me.GcTotalRevenue
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Revenue", Nothing, "(Revenue: {0:0.00})")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Customer
        '
        Me.Customer.Caption = "Customer"
        Me.Customer.FieldName = "Name"
        Me.Customer.Name = "Customer"
        Me.Customer.Visible = True
        Me.Customer.VisibleIndex = 0
        Me.Customer.Width = 300
        '
        'Revenue
        '
        Me.Revenue.Caption = "Revenue"
        Me.Revenue.FieldName = "Revenue"
        Me.Revenue.Name = "Revenue"
        Me.Revenue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Revenue", "{0:0.00}")})
        Me.Revenue.Visible = True
        Me.Revenue.VisibleIndex = 1
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1293, 60)
        Me.TopPanel.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(353, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Management Information System"
        '
        'DtToDate
        '
        Me.DtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtToDate.Location = New System.Drawing.Point(926, 46)
        Me.DtToDate.Name = "DtToDate"
        Me.DtToDate.Size = New System.Drawing.Size(93, 20)
        Me.DtToDate.TabIndex = 15
        '
        'cboPeriod
        '
        Me.cboPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPeriod.Location = New System.Drawing.Point(830, 21)
        Me.cboPeriod.MaxDropDownItems = 11
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.Size = New System.Drawing.Size(189, 21)
        Me.cboPeriod.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(765, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Period"
        '
        'DtFromDate
        '
        Me.DtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFromDate.Location = New System.Drawing.Point(830, 46)
        Me.DtFromDate.Name = "DtFromDate"
        Me.DtFromDate.Size = New System.Drawing.Size(93, 20)
        Me.DtFromDate.TabIndex = 12
        '
        'btnRefreshSummary
        '
        Me.btnRefreshSummary.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshSummary.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnRefreshSummary.Appearance.Options.UseFont = True
        Me.btnRefreshSummary.Appearance.Options.UseForeColor = True
        Me.btnRefreshSummary.Location = New System.Drawing.Point(1008, 522)
        Me.btnRefreshSummary.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshSummary.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshSummary.Name = "btnRefreshSummary"
        Me.btnRefreshSummary.Size = New System.Drawing.Size(173, 36)
        Me.btnRefreshSummary.TabIndex = 3
        Me.btnRefreshSummary.Text = "Refresh Summary"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.Controls.Add(Me.GcTotalRevenue)
        Me.GroupControl1.Location = New System.Drawing.Point(32, 104)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(452, 597)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "REVENUE"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.Controls.Add(Me.GcTotalCosts)
        Me.GroupControl2.Location = New System.Drawing.Point(567, 104)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(452, 597)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "COSTS"
        '
        'GcTotalCosts
        '
        Me.GcTotalCosts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GcTotalCosts.Location = New System.Drawing.Point(14, 24)
        Me.GcTotalCosts.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GcTotalCosts.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GcTotalCosts.MainView = Me.GridView2
        Me.GcTotalCosts.Name = "GcTotalCosts"
        Me.GcTotalCosts.Size = New System.Drawing.Size(424, 557)
        Me.GcTotalCosts.TabIndex = 1
        Me.GcTotalCosts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Supplier, Me.Cost})
        Me.GridView2.GridControl = Me.GcTotalCosts
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Costs", Nothing, "(Cost: {0:0.00})")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'Supplier
        '
        Me.Supplier.Caption = "Supplier"
        Me.Supplier.FieldName = "Name"
        Me.Supplier.Name = "Supplier"
        Me.Supplier.Visible = True
        Me.Supplier.VisibleIndex = 0
        Me.Supplier.Width = 300
        '
        'Cost
        '
        Me.Cost.Caption = "Cost"
        Me.Cost.FieldName = "Costs"
        Me.Cost.Name = "Cost"
        Me.Cost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Costs", "{0:0.00}")})
        Me.Cost.Visible = True
        Me.Cost.VisibleIndex = 1
        '
        'gcBookingsMonthly
        '
        Me.gcBookingsMonthly.Location = New System.Drawing.Point(33, 71)
        Me.gcBookingsMonthly.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.gcBookingsMonthly.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcBookingsMonthly.MainView = Me.GridView3
        Me.gcBookingsMonthly.Name = "gcBookingsMonthly"
        Me.gcBookingsMonthly.Size = New System.Drawing.Size(1148, 71)
        Me.gcBookingsMonthly.TabIndex = 6
        Me.gcBookingsMonthly.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.Appearance.Row.Options.UseForeColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.January, Me.February, Me.March, Me.April, Me.May, Me.June, Me.July, Me.August, Me.September, Me.October, Me.November, Me.December, Me.Total})
        Me.GridView3.GridControl = Me.gcBookingsMonthly
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsSelection.MultiSelect = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'January
        '
        Me.January.Caption = "January"
        Me.January.FieldName = "January"
        Me.January.Name = "January"
        Me.January.Visible = True
        Me.January.VisibleIndex = 0
        '
        'February
        '
        Me.February.Caption = "February"
        Me.February.FieldName = "February"
        Me.February.Name = "February"
        Me.February.Visible = True
        Me.February.VisibleIndex = 1
        '
        'March
        '
        Me.March.Caption = "March"
        Me.March.FieldName = "March"
        Me.March.Name = "March"
        Me.March.Visible = True
        Me.March.VisibleIndex = 2
        '
        'April
        '
        Me.April.Caption = "April"
        Me.April.FieldName = "April"
        Me.April.Name = "April"
        Me.April.Visible = True
        Me.April.VisibleIndex = 3
        '
        'May
        '
        Me.May.Caption = "May"
        Me.May.FieldName = "May"
        Me.May.Name = "May"
        Me.May.Visible = True
        Me.May.VisibleIndex = 4
        '
        'June
        '
        Me.June.Caption = "June"
        Me.June.FieldName = "June"
        Me.June.Name = "June"
        Me.June.Visible = True
        Me.June.VisibleIndex = 5
        '
        'July
        '
        Me.July.Caption = "July"
        Me.July.FieldName = "July"
        Me.July.Name = "July"
        Me.July.Visible = True
        Me.July.VisibleIndex = 6
        '
        'August
        '
        Me.August.Caption = "August"
        Me.August.FieldName = "August"
        Me.August.Name = "August"
        Me.August.Visible = True
        Me.August.VisibleIndex = 7
        '
        'September
        '
        Me.September.Caption = "September"
        Me.September.FieldName = "September"
        Me.September.Name = "September"
        Me.September.Visible = True
        Me.September.VisibleIndex = 8
        '
        'October
        '
        Me.October.Caption = "October"
        Me.October.FieldName = "October"
        Me.October.Name = "October"
        Me.October.Visible = True
        Me.October.VisibleIndex = 9
        '
        'November
        '
        Me.November.Caption = "November"
        Me.November.FieldName = "November"
        Me.November.Name = "November"
        Me.November.Visible = True
        Me.November.VisibleIndex = 10
        '
        'December
        '
        Me.December.Caption = "December"
        Me.December.FieldName = "December"
        Me.December.Name = "December"
        Me.December.Visible = True
        Me.December.VisibleIndex = 11
        '
        'Total
        '
        Me.Total.Caption = "Total"
        Me.Total.FieldName = "TotalBookings"
        Me.Total.Name = "Total"
        Me.Total.Visible = True
        Me.Total.VisibleIndex = 12
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(33, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 18)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Bookings"
        '
        'gcVolumesMonthly
        '
        Me.gcVolumesMonthly.Location = New System.Drawing.Point(33, 185)
        Me.gcVolumesMonthly.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.gcVolumesMonthly.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcVolumesMonthly.MainView = Me.GridView4
        Me.gcVolumesMonthly.Name = "gcVolumesMonthly"
        Me.gcVolumesMonthly.Size = New System.Drawing.Size(1148, 71)
        Me.gcVolumesMonthly.TabIndex = 8
        Me.gcVolumesMonthly.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.GridView4.GridControl = Me.gcVolumesMonthly
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsSelection.MultiSelect = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "January"
        Me.GridColumn1.DisplayFormat.FormatString = "n0"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "January"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "February"
        Me.GridColumn2.DisplayFormat.FormatString = "n0"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "February"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "March"
        Me.GridColumn3.DisplayFormat.FormatString = "n0"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "March"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "April"
        Me.GridColumn4.DisplayFormat.FormatString = "n0"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "April"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "May"
        Me.GridColumn5.DisplayFormat.FormatString = "n0"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "May"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "June"
        Me.GridColumn6.DisplayFormat.FormatString = "n0"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "June"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "July"
        Me.GridColumn7.DisplayFormat.FormatString = "n0"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "July"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "August"
        Me.GridColumn8.DisplayFormat.FormatString = "n0"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "August"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "September"
        Me.GridColumn9.DisplayFormat.FormatString = "n0"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "September"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "October"
        Me.GridColumn10.DisplayFormat.FormatString = "n0"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "October"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "November"
        Me.GridColumn11.DisplayFormat.FormatString = "n0"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "November"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "December"
        Me.GridColumn12.DisplayFormat.FormatString = "n0"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "December"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Total"
        Me.GridColumn13.DisplayFormat.FormatString = "n0"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "TotalVolume"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(33, 161)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(94, 18)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Volumes (kgs)"
        '
        'GcRevenueMonthly
        '
        Me.GcRevenueMonthly.Location = New System.Drawing.Point(33, 299)
        Me.GcRevenueMonthly.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GcRevenueMonthly.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GcRevenueMonthly.MainView = Me.GridView5
        Me.GcRevenueMonthly.Name = "GcRevenueMonthly"
        Me.GcRevenueMonthly.Size = New System.Drawing.Size(1148, 71)
        Me.GcRevenueMonthly.TabIndex = 10
        Me.GcRevenueMonthly.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26})
        Me.GridView5.GridControl = Me.GcRevenueMonthly
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsSelection.MultiSelect = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "January"
        Me.GridColumn14.FieldName = "January"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "February"
        Me.GridColumn15.FieldName = "February"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "March"
        Me.GridColumn16.FieldName = "March"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "April"
        Me.GridColumn17.FieldName = "April"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "May"
        Me.GridColumn18.FieldName = "May"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 4
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "June"
        Me.GridColumn19.FieldName = "June"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "July"
        Me.GridColumn20.FieldName = "July"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 6
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "August"
        Me.GridColumn21.FieldName = "August"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 7
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "September"
        Me.GridColumn22.FieldName = "September"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 8
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "October"
        Me.GridColumn23.FieldName = "October"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 9
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "November"
        Me.GridColumn24.FieldName = "November"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 10
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "December"
        Me.GridColumn25.FieldName = "December"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 11
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Total"
        Me.GridColumn26.FieldName = "TotalRevenue"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 12
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(33, 275)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(137, 18)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Booking Revenue (£)"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.Appearance.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 60)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1293, 846)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.cmbYear)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.GcCostsMonthly)
        Me.XtraTabPage1.Controls.Add(Me.btnRefreshSummary)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.gcBookingsMonthly)
        Me.XtraTabPage1.Controls.Add(Me.GcRevenueMonthly)
        Me.XtraTabPage1.Controls.Add(Me.gcVolumesMonthly)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage1.Text = "Yearly Summary"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(989, 24)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(39, 24)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Year"
        '
        'cmbYear
        '
        Me.cmbYear.EditValue = "2024"
        Me.cmbYear.Location = New System.Drawing.Point(1059, 21)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYear.Properties.Appearance.Options.UseFont = True
        Me.cmbYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYear.Properties.Items.AddRange(New Object() {"2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026"})
        Me.cmbYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbYear.Size = New System.Drawing.Size(122, 30)
        Me.cmbYear.TabIndex = 14
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(33, 389)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(139, 18)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Operational Costs (£)"
        '
        'GcCostsMonthly
        '
        Me.GcCostsMonthly.Location = New System.Drawing.Point(33, 413)
        Me.GcCostsMonthly.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.GcCostsMonthly.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GcCostsMonthly.MainView = Me.GridView6
        Me.GcCostsMonthly.Name = "GcCostsMonthly"
        Me.GcCostsMonthly.Size = New System.Drawing.Size(1148, 71)
        Me.GcCostsMonthly.TabIndex = 12
        Me.GcCostsMonthly.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView6.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView6.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView6.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView6.Appearance.Row.Options.UseFont = True
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39})
        Me.GridView6.GridControl = Me.GcCostsMonthly
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsBehavior.Editable = False
        Me.GridView6.OptionsSelection.MultiSelect = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "January"
        Me.GridColumn27.FieldName = "January"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "February"
        Me.GridColumn28.FieldName = "February"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "March"
        Me.GridColumn29.FieldName = "March"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "April"
        Me.GridColumn30.FieldName = "April"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 3
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "May"
        Me.GridColumn31.FieldName = "May"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "June"
        Me.GridColumn32.FieldName = "June"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 5
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "July"
        Me.GridColumn33.FieldName = "July"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 6
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "August"
        Me.GridColumn34.FieldName = "August"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 7
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "September"
        Me.GridColumn35.FieldName = "September"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 8
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "October"
        Me.GridColumn36.FieldName = "October"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 9
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "November"
        Me.GridColumn37.FieldName = "November"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 10
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "December"
        Me.GridColumn38.FieldName = "December"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 11
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Total"
        Me.GridColumn39.FieldName = "TotalCosts"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 12
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Controls.Add(Me.BtnPrintCost)
        Me.XtraTabPage2.Controls.Add(Me.BtnPrintRevenue)
        Me.XtraTabPage2.Controls.Add(Me.BtnRefreshProfitAnalysis)
        Me.XtraTabPage2.Controls.Add(Me.DtToDate)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage2.Controls.Add(Me.cboPeriod)
        Me.XtraTabPage2.Controls.Add(Me.Label1)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage2.Controls.Add(Me.DtFromDate)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage2.Text = "Revenue/Costs"
        '
        'BtnPrintCost
        '
        Me.BtnPrintCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintCost.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintCost.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrintCost.Appearance.Options.UseFont = True
        Me.BtnPrintCost.Appearance.Options.UseForeColor = True
        Me.BtnPrintCost.Location = New System.Drawing.Point(861, 719)
        Me.BtnPrintCost.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnPrintCost.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnPrintCost.Name = "BtnPrintCost"
        Me.BtnPrintCost.Size = New System.Drawing.Size(157, 35)
        Me.BtnPrintCost.TabIndex = 18
        Me.BtnPrintCost.Text = "Print/Export"
        '
        'BtnPrintRevenue
        '
        Me.BtnPrintRevenue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintRevenue.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintRevenue.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrintRevenue.Appearance.Options.UseFont = True
        Me.BtnPrintRevenue.Appearance.Options.UseForeColor = True
        Me.BtnPrintRevenue.Location = New System.Drawing.Point(327, 719)
        Me.BtnPrintRevenue.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnPrintRevenue.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnPrintRevenue.Name = "BtnPrintRevenue"
        Me.BtnPrintRevenue.Size = New System.Drawing.Size(157, 35)
        Me.BtnPrintRevenue.TabIndex = 17
        Me.BtnPrintRevenue.Text = "Print/Export"
        '
        'BtnRefreshProfitAnalysis
        '
        Me.BtnRefreshProfitAnalysis.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshProfitAnalysis.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshProfitAnalysis.Appearance.Options.UseFont = True
        Me.BtnRefreshProfitAnalysis.Appearance.Options.UseForeColor = True
        Me.BtnRefreshProfitAnalysis.Location = New System.Drawing.Point(593, 21)
        Me.BtnRefreshProfitAnalysis.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshProfitAnalysis.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshProfitAnalysis.Name = "BtnRefreshProfitAnalysis"
        Me.BtnRefreshProfitAnalysis.Size = New System.Drawing.Size(140, 35)
        Me.BtnRefreshProfitAnalysis.TabIndex = 16
        Me.BtnRefreshProfitAnalysis.Text = "Refresh"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.BtnExpandAllRevenue)
        Me.XtraTabPage3.Controls.Add(Me.cboCustomerRevenuePeriod)
        Me.XtraTabPage3.Controls.Add(Me.BtnPrint)
        Me.XtraTabPage3.Controls.Add(Me.GcInvoicedRevenue)
        Me.XtraTabPage3.Controls.Add(Me.BtnRefreshTotalRevenue)
        Me.XtraTabPage3.Controls.Add(Me.DeRevenueTo)
        Me.XtraTabPage3.Controls.Add(Me.DeRevenueFrom)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage3.Controls.Add(Me.ComboBoxEdit1)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage3.Controls.Add(Me.LookUpCustomer)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage3.Text = "Customer Revenue (By Invoiced Date)"
        '
        'BtnExpandAllRevenue
        '
        Me.BtnExpandAllRevenue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnExpandAllRevenue.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpandAllRevenue.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnExpandAllRevenue.Appearance.Options.UseFont = True
        Me.BtnExpandAllRevenue.Appearance.Options.UseForeColor = True
        Me.BtnExpandAllRevenue.Location = New System.Drawing.Point(116, 742)
        Me.BtnExpandAllRevenue.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnExpandAllRevenue.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnExpandAllRevenue.Name = "BtnExpandAllRevenue"
        Me.BtnExpandAllRevenue.Size = New System.Drawing.Size(157, 35)
        Me.BtnExpandAllRevenue.TabIndex = 26
        Me.BtnExpandAllRevenue.Text = "Expand All"
        '
        'cboCustomerRevenuePeriod
        '
        Me.cboCustomerRevenuePeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomerRevenuePeriod.Items.AddRange(New Object() {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER", "CUSTOM"})
        Me.cboCustomerRevenuePeriod.Location = New System.Drawing.Point(776, 16)
        Me.cboCustomerRevenuePeriod.MaxDropDownItems = 11
        Me.cboCustomerRevenuePeriod.Name = "cboCustomerRevenuePeriod"
        Me.cboCustomerRevenuePeriod.Size = New System.Drawing.Size(212, 21)
        Me.cboCustomerRevenuePeriod.TabIndex = 19
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrint.Appearance.Options.UseFont = True
        Me.BtnPrint.Appearance.Options.UseForeColor = True
        Me.BtnPrint.Location = New System.Drawing.Point(831, 742)
        Me.BtnPrint.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnPrint.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(157, 35)
        Me.BtnPrint.TabIndex = 15
        Me.BtnPrint.Text = "Print/Export"
        '
        'GcInvoicedRevenue
        '
        Me.GcInvoicedRevenue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GcInvoicedRevenue.Location = New System.Drawing.Point(116, 73)
        Me.GcInvoicedRevenue.MainView = Me.GridView7
        Me.GcInvoicedRevenue.Name = "GcInvoicedRevenue"
        Me.GcInvoicedRevenue.Size = New System.Drawing.Size(872, 651)
        Me.GcInvoicedRevenue.TabIndex = 14
        Me.GcInvoicedRevenue.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Appearance.GroupRow.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView7.Appearance.GroupRow.Options.UseFont = True
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.InvoicedDate, Me.CustomerName, Me.BookingKey, Me.CustomerReference, Me.LocalAmount})
        Me.GridView7.GridControl = Me.GcInvoicedRevenue
        Me.GridView7.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LocalAmount", Nothing, "    {0:0.00}")})
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.Editable = False
        Me.GridView7.OptionsView.ColumnAutoWidth = False
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.OptionsView.ShowIndicator = False
        '
        'InvoicedDate
        '
        Me.InvoicedDate.Caption = "Marked as Invoiced Date"
        Me.InvoicedDate.FieldName = "InvoiceDate"
        Me.InvoicedDate.MinWidth = 80
        Me.InvoicedDate.Name = "InvoicedDate"
        Me.InvoicedDate.Visible = True
        Me.InvoicedDate.VisibleIndex = 0
        Me.InvoicedDate.Width = 150
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer"
        Me.CustomerName.FieldName = "Name"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 1
        Me.CustomerName.Width = 250
        '
        'BookingKey
        '
        Me.BookingKey.AppearanceCell.Options.UseTextOptions = True
        Me.BookingKey.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BookingKey.Caption = "Booking No"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "BookingKey", "{0}")})
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 2
        Me.BookingKey.Width = 88
        '
        'CustomerReference
        '
        Me.CustomerReference.Caption = "Customer Reference"
        Me.CustomerReference.FieldName = "CustomerReference"
        Me.CustomerReference.Name = "CustomerReference"
        Me.CustomerReference.Visible = True
        Me.CustomerReference.VisibleIndex = 3
        Me.CustomerReference.Width = 200
        '
        'LocalAmount
        '
        Me.LocalAmount.Caption = "Amount"
        Me.LocalAmount.FieldName = "LocalAmount"
        Me.LocalAmount.Name = "LocalAmount"
        Me.LocalAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LocalAmount", "{0:0.00}")})
        Me.LocalAmount.Visible = True
        Me.LocalAmount.VisibleIndex = 4
        Me.LocalAmount.Width = 76
        '
        'BtnRefreshTotalRevenue
        '
        Me.BtnRefreshTotalRevenue.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshTotalRevenue.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshTotalRevenue.Appearance.Options.UseFont = True
        Me.BtnRefreshTotalRevenue.Appearance.Options.UseForeColor = True
        Me.BtnRefreshTotalRevenue.Location = New System.Drawing.Point(566, 15)
        Me.BtnRefreshTotalRevenue.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshTotalRevenue.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshTotalRevenue.Name = "BtnRefreshTotalRevenue"
        Me.BtnRefreshTotalRevenue.Size = New System.Drawing.Size(136, 33)
        Me.BtnRefreshTotalRevenue.TabIndex = 11
        Me.BtnRefreshTotalRevenue.Text = "Refresh"
        '
        'DeRevenueTo
        '
        Me.DeRevenueTo.EditValue = Nothing
        Me.DeRevenueTo.Location = New System.Drawing.Point(884, 43)
        Me.DeRevenueTo.Name = "DeRevenueTo"
        Me.DeRevenueTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRevenueTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRevenueTo.Size = New System.Drawing.Size(102, 20)
        Me.DeRevenueTo.TabIndex = 6
        '
        'DeRevenueFrom
        '
        Me.DeRevenueFrom.EditValue = Nothing
        Me.DeRevenueFrom.Location = New System.Drawing.Point(776, 43)
        Me.DeRevenueFrom.Name = "DeRevenueFrom"
        Me.DeRevenueFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRevenueFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeRevenueFrom.Size = New System.Drawing.Size(102, 20)
        Me.DeRevenueFrom.TabIndex = 5
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(719, 17)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(43, 18)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "Period"
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.EditValue = "INVOICED REVENUE"
        Me.ComboBoxEdit1.Enabled = False
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(116, 45)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"BOOKINGS", "BOOKINGS COMPLETED", "BOOKINGS INVOICED"})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(386, 20)
        Me.ComboBoxEdit1.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(36, 46)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(53, 18)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Filter By"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(36, 15)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 18)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Customer"
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.Location = New System.Drawing.Point(116, 14)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCustomer.Properties.DropDownRows = 40
        Me.LookUpCustomer.Properties.NullText = ""
        Me.LookUpCustomer.Size = New System.Drawing.Size(386, 20)
        Me.LookUpCustomer.TabIndex = 0
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.DtTo)
        Me.XtraTabPage4.Controls.Add(Me.DtFrom)
        Me.XtraTabPage4.Controls.Add(Me.BtnExpandAll)
        Me.XtraTabPage4.Controls.Add(Me.BtnPrintVehicleAnalysis)
        Me.XtraTabPage4.Controls.Add(Me.BtnRefreshVehicleAnalysis)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage4.Controls.Add(Me.CboVehiclePeriod)
        Me.XtraTabPage4.Controls.Add(Me.Label2)
        Me.XtraTabPage4.Controls.Add(Me.gcVehicleRevenue)
        Me.XtraTabPage4.Controls.Add(Me.LookUpVehicles)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage4.Text = "Vehicle Revenue (By Delivery Date)"
        '
        'DtTo
        '
        Me.DtTo.EditValue = Nothing
        Me.DtTo.Location = New System.Drawing.Point(897, 44)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTo.Size = New System.Drawing.Size(100, 20)
        Me.DtTo.TabIndex = 27
        '
        'DtFrom
        '
        Me.DtFrom.EditValue = Nothing
        Me.DtFrom.Location = New System.Drawing.Point(785, 44)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtFrom.Size = New System.Drawing.Size(100, 20)
        Me.DtFrom.TabIndex = 26
        '
        'BtnExpandAll
        '
        Me.BtnExpandAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnExpandAll.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpandAll.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnExpandAll.Appearance.Options.UseFont = True
        Me.BtnExpandAll.Appearance.Options.UseForeColor = True
        Me.BtnExpandAll.Location = New System.Drawing.Point(107, 715)
        Me.BtnExpandAll.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnExpandAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnExpandAll.Name = "BtnExpandAll"
        Me.BtnExpandAll.Size = New System.Drawing.Size(157, 35)
        Me.BtnExpandAll.TabIndex = 25
        Me.BtnExpandAll.Text = "Expand All"
        '
        'BtnPrintVehicleAnalysis
        '
        Me.BtnPrintVehicleAnalysis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintVehicleAnalysis.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintVehicleAnalysis.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrintVehicleAnalysis.Appearance.Options.UseFont = True
        Me.BtnPrintVehicleAnalysis.Appearance.Options.UseForeColor = True
        Me.BtnPrintVehicleAnalysis.Location = New System.Drawing.Point(840, 715)
        Me.BtnPrintVehicleAnalysis.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnPrintVehicleAnalysis.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnPrintVehicleAnalysis.Name = "BtnPrintVehicleAnalysis"
        Me.BtnPrintVehicleAnalysis.Size = New System.Drawing.Size(157, 35)
        Me.BtnPrintVehicleAnalysis.TabIndex = 24
        Me.BtnPrintVehicleAnalysis.Text = "Print/Export"
        '
        'BtnRefreshVehicleAnalysis
        '
        Me.BtnRefreshVehicleAnalysis.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshVehicleAnalysis.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshVehicleAnalysis.Appearance.Options.UseFont = True
        Me.BtnRefreshVehicleAnalysis.Appearance.Options.UseForeColor = True
        Me.BtnRefreshVehicleAnalysis.Location = New System.Drawing.Point(566, 15)
        Me.BtnRefreshVehicleAnalysis.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshVehicleAnalysis.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshVehicleAnalysis.Name = "BtnRefreshVehicleAnalysis"
        Me.BtnRefreshVehicleAnalysis.Size = New System.Drawing.Size(136, 33)
        Me.BtnRefreshVehicleAnalysis.TabIndex = 23
        Me.BtnRefreshVehicleAnalysis.Text = "Refresh"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(36, 18)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(47, 18)
        Me.LabelControl14.TabIndex = 20
        Me.LabelControl14.Text = "Vehicle"
        '
        'CboVehiclePeriod
        '
        Me.CboVehiclePeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboVehiclePeriod.Items.AddRange(New Object() {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER", "CUSTOM"})
        Me.CboVehiclePeriod.Location = New System.Drawing.Point(785, 17)
        Me.CboVehiclePeriod.MaxDropDownItems = 11
        Me.CboVehiclePeriod.Name = "CboVehiclePeriod"
        Me.CboVehiclePeriod.Size = New System.Drawing.Size(212, 21)
        Me.CboVehiclePeriod.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(719, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 18)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Period"
        '
        'gcVehicleRevenue
        '
        Me.gcVehicleRevenue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcVehicleRevenue.Location = New System.Drawing.Point(21, 70)
        Me.gcVehicleRevenue.MainView = Me.GridView8
        Me.gcVehicleRevenue.Name = "gcVehicleRevenue"
        Me.gcVehicleRevenue.Size = New System.Drawing.Size(1003, 639)
        Me.gcVehicleRevenue.TabIndex = 1
        Me.gcVehicleRevenue.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        '
        'GridView8
        '
        Me.GridView8.Appearance.GroupRow.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView8.Appearance.GroupRow.Options.UseFont = True
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.VehicleReg, Me.TripKey, Me.DeliverDate, Me.CollectTown, Me.DeliverTown, Me.VehicleCustomer, Me.ActualAmount})
        Me.GridView8.GridControl = Me.gcVehicleRevenue
        Me.GridView8.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualRate", Nothing, "        (Trip Revenue:  {0:#0.00})")})
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridView8.OptionsView.ColumnAutoWidth = False
        Me.GridView8.OptionsView.ShowFooter = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.OptionsView.ShowIndicator = False
        '
        'VehicleReg
        '
        Me.VehicleReg.Caption = "Vehicle Reg"
        Me.VehicleReg.FieldName = "VehicleReg"
        Me.VehicleReg.Name = "VehicleReg"
        Me.VehicleReg.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "VehicleReg", "{0}")})
        Me.VehicleReg.Visible = True
        Me.VehicleReg.VisibleIndex = 0
        '
        'TripKey
        '
        Me.TripKey.Caption = "Trip ID"
        Me.TripKey.FieldName = "TripKey"
        Me.TripKey.Name = "TripKey"
        Me.TripKey.Visible = True
        Me.TripKey.VisibleIndex = 1
        '
        'DeliverDate
        '
        Me.DeliverDate.Caption = "Deliver Date"
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 2
        Me.DeliverDate.Width = 100
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "CollectTown"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 3
        Me.CollectTown.Width = 200
        '
        'DeliverTown
        '
        Me.DeliverTown.Caption = "Deliver Town"
        Me.DeliverTown.FieldName = "DeliverTown"
        Me.DeliverTown.Name = "DeliverTown"
        Me.DeliverTown.Visible = True
        Me.DeliverTown.VisibleIndex = 4
        Me.DeliverTown.Width = 200
        '
        'VehicleCustomer
        '
        Me.VehicleCustomer.Caption = "Customer"
        Me.VehicleCustomer.FieldName = "Customer"
        Me.VehicleCustomer.Name = "VehicleCustomer"
        Me.VehicleCustomer.Visible = True
        Me.VehicleCustomer.VisibleIndex = 5
        Me.VehicleCustomer.Width = 250
        '
        'ActualAmount
        '
        Me.ActualAmount.Caption = "Revenue"
        Me.ActualAmount.FieldName = "ActualRate"
        Me.ActualAmount.Name = "ActualAmount"
        Me.ActualAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualRate", "{0:#0.00}")})
        Me.ActualAmount.Visible = True
        Me.ActualAmount.VisibleIndex = 6
        '
        'LookUpVehicles
        '
        Me.LookUpVehicles.Location = New System.Drawing.Point(107, 18)
        Me.LookUpVehicles.Name = "LookUpVehicles"
        Me.LookUpVehicles.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookUpVehicles.Properties.Appearance.Options.UseFont = True
        Me.LookUpVehicles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpVehicles.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VehicleKey", "ID", 10, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VehicleReg", "Vehicle Reg", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpVehicles.Properties.DropDownRows = 20
        Me.LookUpVehicles.Properties.NullText = ""
        Me.LookUpVehicles.Size = New System.Drawing.Size(210, 22)
        Me.LookUpVehicles.TabIndex = 0
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage5.Controls.Add(Me.GridControl1)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.PageVisible = False
        Me.XtraTabPage5.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage5.Text = "Vehicles Activity Summary"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.DateTimePicker2)
        Me.PanelControl1.Controls.Add(Me.BtnRefreshTrips)
        Me.PanelControl1.Controls.Add(Me.ComboBox1)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.DateTimePicker1)
        Me.PanelControl1.Location = New System.Drawing.Point(-1, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1292, 63)
        Me.PanelControl1.TabIndex = 25
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(1176, 34)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(101, 20)
        Me.DateTimePicker2.TabIndex = 23
        '
        'BtnRefreshTrips
        '
        Me.BtnRefreshTrips.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshTrips.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshTrips.Appearance.Options.UseFont = True
        Me.BtnRefreshTrips.Appearance.Options.UseForeColor = True
        Me.BtnRefreshTrips.Location = New System.Drawing.Point(813, 6)
        Me.BtnRefreshTrips.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshTrips.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshTrips.Name = "BtnRefreshTrips"
        Me.BtnRefreshTrips.Size = New System.Drawing.Size(136, 33)
        Me.BtnRefreshTrips.TabIndex = 24
        Me.BtnRefreshTrips.Text = "Refresh"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER", "CUSTOM"})
        Me.ComboBox1.Location = New System.Drawing.Point(1065, 5)
        Me.ComboBox1.MaxDropDownItems = 11
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(212, 21)
        Me.ComboBox1.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(992, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 21)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Period"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(1065, 34)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(101, 20)
        Me.DateTimePicker1.TabIndex = 20
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(-1, 60)
        Me.GridControl1.MainView = Me.GridView9
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1292, 722)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn40, Me.GridColumn41, Me.GridColumn45, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44})
        Me.GridView9.GridControl = Me.GridControl1
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsView.ColumnAutoWidth = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Vehicle"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 0
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Total Trips"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Current Trips"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Total Loads"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 3
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Weight"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 4
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Revenue"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 5
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.GridControl3)
        Me.XtraTabPage6.Controls.Add(Me.GridControl2)
        Me.XtraTabPage6.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.PageVisible = False
        Me.XtraTabPage6.Size = New System.Drawing.Size(1291, 818)
        Me.XtraTabPage6.Text = "Invoicing"
        '
        'GridControl3
        '
        Me.GridControl3.Location = New System.Drawing.Point(3, 418)
        Me.GridControl3.MainView = Me.GridView11
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(745, 306)
        Me.GridControl3.TabIndex = 28
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11})
        '
        'GridView11
        '
        Me.GridView11.GridControl = Me.GridControl3
        Me.GridView11.Name = "GridView11"
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(3, 69)
        Me.GridControl2.MainView = Me.GridView10
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(745, 343)
        Me.GridControl2.TabIndex = 27
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView10})
        '
        'GridView10
        '
        Me.GridView10.GridControl = Me.GridControl2
        Me.GridView10.Name = "GridView10"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.DateTimePicker3)
        Me.PanelControl2.Controls.Add(Me.BtnRefreshInvoice)
        Me.PanelControl2.Controls.Add(Me.ComboBox2)
        Me.PanelControl2.Controls.Add(Me.Label4)
        Me.PanelControl2.Controls.Add(Me.DateTimePicker4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1291, 63)
        Me.PanelControl2.TabIndex = 26
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(1176, 34)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(101, 20)
        Me.DateTimePicker3.TabIndex = 23
        '
        'BtnRefreshInvoice
        '
        Me.BtnRefreshInvoice.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshInvoice.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshInvoice.Appearance.Options.UseFont = True
        Me.BtnRefreshInvoice.Appearance.Options.UseForeColor = True
        Me.BtnRefreshInvoice.Location = New System.Drawing.Point(813, 6)
        Me.BtnRefreshInvoice.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshInvoice.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshInvoice.Name = "BtnRefreshInvoice"
        Me.BtnRefreshInvoice.Size = New System.Drawing.Size(136, 33)
        Me.BtnRefreshInvoice.TabIndex = 24
        Me.BtnRefreshInvoice.Text = "Refresh"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER", "CUSTOM"})
        Me.ComboBox2.Location = New System.Drawing.Point(1065, 5)
        Me.ComboBox2.MaxDropDownItems = 11
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(212, 21)
        Me.ComboBox2.TabIndex = 22
        Me.ComboBox2.Text = "CUSTOM"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(992, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 21)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Period"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(1065, 34)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(101, 20)
        Me.DateTimePicker4.TabIndex = 20
        '
        'FFinancial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1293, 906)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IconOptions.Icon = CType(resources.GetObject("FFinancial.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.BELTARA.My.Resources.Resources.dalrivio_text
        Me.Name = "FFinancial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "`"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GcTotalRevenue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GcTotalCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBookingsMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVolumesMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcRevenueMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.cmbYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcCostsMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.GcInvoicedRevenue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRevenueTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRevenueTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRevenueFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeRevenueFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.XtraTabPage4.PerformLayout()
        CType(Me.DtTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVehicleRevenue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpVehicles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
