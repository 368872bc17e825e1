Partial Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTrips))
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LookUpCustomer = New DevExpress.XtraEditors.LookUpEdit()
        Me.BtnPrintShuntList = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnResetToAll = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CbDirection = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtToDate = New System.Windows.Forms.DateTimePicker()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtFromDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefreshLoadList = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tlVehicles = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.cmTreeview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuVehicleLoadReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVehicleTripReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuReAssignTripToAnotherVehicle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHaulierStatistics = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSubContractorCosts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSubContractorTripReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTripManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTripComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPasteLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTripList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSendTripToVehicle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.gcLoads = New DevExpress.XtraGrid.GridControl()
        Me.cmGridview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuViewBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuViewLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAssignToNewTrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssignToThirdPartyTrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAssignToExisting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRemoveFromTrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAssignToUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintHaulageNote = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEmailHaulageNote = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTracking = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoadCollected = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoadDelivered = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LoadHazard = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailSent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleReg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadHaulier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadUnitTrailerNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadCollectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadCollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadCollectPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadCollectOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MobileStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadDeliverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadDeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadDeliverPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cube = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Tripkey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerContact = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Instructions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InstructionsEdited = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Origin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Destination = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnSaveColumns = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.BtnRestoreColumns = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearchKey = New DevExpress.XtraEditors.TextEdit()
        Me.RgSearch = New DevExpress.XtraEditors.RadioGroup()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintRateDiscrepancy = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintGrid = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.tlVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmTreeview.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmGridview.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearchKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.LookUpCustomer)
        Me.TopPanel.Controls.Add(Me.BtnPrintShuntList)
        Me.TopPanel.Controls.Add(Me.BtnResetToAll)
        Me.TopPanel.Controls.Add(Me.LabelControl3)
        Me.TopPanel.Controls.Add(Me.LabelControl2)
        Me.TopPanel.Controls.Add(Me.CbDirection)
        Me.TopPanel.Controls.Add(Me.dtToDate)
        Me.TopPanel.Controls.Add(Me.cboPeriod)
        Me.TopPanel.Controls.Add(Me.Label1)
        Me.TopPanel.Controls.Add(Me.dtFromDate)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Controls.Add(Me.btnRefreshLoadList)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.SkinMaskColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1353, 60)
        Me.TopPanel.TabIndex = 0
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.Location = New System.Drawing.Point(287, 30)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 7, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCustomer.Properties.DropDownRows = 20
        Me.LookUpCustomer.Properties.LookAndFeel.SkinMaskColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LookUpCustomer.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookUpCustomer.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LookUpCustomer.Properties.NullText = ""
        Me.LookUpCustomer.Size = New System.Drawing.Size(266, 22)
        Me.LookUpCustomer.TabIndex = 26
        '
        'BtnPrintShuntList
        '
        Me.BtnPrintShuntList.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintShuntList.Appearance.Options.UseFont = True
        Me.BtnPrintShuntList.Location = New System.Drawing.Point(445, 6)
        Me.BtnPrintShuntList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnPrintShuntList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnPrintShuntList.Name = "BtnPrintShuntList"
        Me.BtnPrintShuntList.Size = New System.Drawing.Size(108, 22)
        Me.BtnPrintShuntList.TabIndex = 16
        Me.BtnPrintShuntList.Text = "Print Shunt List"
        '
        'BtnResetToAll
        '
        Me.BtnResetToAll.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetToAll.Appearance.Options.UseFont = True
        Me.BtnResetToAll.Location = New System.Drawing.Point(559, 30)
        Me.BtnResetToAll.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnResetToAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnResetToAll.Name = "BtnResetToAll"
        Me.BtnResetToAll.Size = New System.Drawing.Size(84, 22)
        Me.BtnResetToAll.TabIndex = 15
        Me.BtnResetToAll.Text = "Reset To All"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(220, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "Customer"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(220, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Direction"
        '
        'CbDirection
        '
        Me.CbDirection.EditValue = "ALL"
        Me.CbDirection.Location = New System.Drawing.Point(287, 7)
        Me.CbDirection.Name = "CbDirection"
        Me.CbDirection.Properties.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.CbDirection.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.CbDirection.Properties.Appearance.Options.UseBackColor = True
        Me.CbDirection.Properties.Appearance.Options.UseForeColor = True
        Me.CbDirection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CbDirection.Properties.Items.AddRange(New Object() {"ALL", "EXPORT SHUNTS", "IMPORT SHUNTS"})
        Me.CbDirection.Properties.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.CbDirection.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbDirection.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CbDirection.Size = New System.Drawing.Size(137, 20)
        Me.CbDirection.TabIndex = 8
        '
        'dtToDate
        '
        Me.dtToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtToDate.Location = New System.Drawing.Point(1248, 31)
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.Size = New System.Drawing.Size(93, 20)
        Me.dtToDate.TabIndex = 7
        '
        'cboPeriod
        '
        Me.cboPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPeriod.Location = New System.Drawing.Point(1152, 7)
        Me.cboPeriod.MaxDropDownItems = 11
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.Size = New System.Drawing.Size(189, 21)
        Me.cboPeriod.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1107, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Period"
        '
        'dtFromDate
        '
        Me.dtFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFromDate.Location = New System.Drawing.Point(1152, 31)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Size = New System.Drawing.Size(93, 20)
        Me.dtFromDate.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(148, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "TRIPS/LOADS"
        '
        'btnRefreshLoadList
        '
        Me.btnRefreshLoadList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshLoadList.Appearance.BackColor = System.Drawing.Color.Gray
        Me.btnRefreshLoadList.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLoadList.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRefreshLoadList.Appearance.Options.UseBackColor = True
        Me.btnRefreshLoadList.Appearance.Options.UseFont = True
        Me.btnRefreshLoadList.Appearance.Options.UseForeColor = True
        Me.btnRefreshLoadList.Location = New System.Drawing.Point(905, 12)
        Me.btnRefreshLoadList.LookAndFeel.SkinMaskColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnRefreshLoadList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshLoadList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshLoadList.Name = "btnRefreshLoadList"
        Me.btnRefreshLoadList.Size = New System.Drawing.Size(168, 37)
        Me.btnRefreshLoadList.TabIndex = 0
        Me.btnRefreshLoadList.Text = "&Refresh Load List"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.SplitContainer1)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 60)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1353, 673)
        Me.PanelControl2.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tlVehicles)
        Me.SplitContainer1.Panel1MinSize = 20
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gcLoads)
        Me.SplitContainer1.Size = New System.Drawing.Size(1349, 669)
        Me.SplitContainer1.SplitterDistance = 149
        Me.SplitContainer1.TabIndex = 0
        '
        'tlVehicles
        '
        Me.tlVehicles.Appearance.Caption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.tlVehicles.Appearance.Caption.Options.UseForeColor = True
        Me.tlVehicles.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1})
        Me.tlVehicles.ContextMenuStrip = Me.cmTreeview
        Me.tlVehicles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlVehicles.Location = New System.Drawing.Point(0, 0)
        Me.tlVehicles.Name = "tlVehicles"
        Me.tlVehicles.OptionsBehavior.Editable = False
        Me.tlVehicles.OptionsFind.AlwaysVisible = True
        Me.tlVehicles.OptionsFind.Behavior = DevExpress.XtraEditors.FindPanelBehavior.Search
        Me.tlVehicles.OptionsMenu.EnableColumnMenu = False
        Me.tlVehicles.OptionsMenu.EnableNodeMenu = False
        Me.tlVehicles.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.tlVehicles.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.tlVehicles.OptionsView.ShowIndicator = False
        Me.tlVehicles.Size = New System.Drawing.Size(149, 669)
        Me.tlVehicles.StateImageList = Me.ImageCollection1
        Me.tlVehicles.TabIndex = 0
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeListColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeListColumn1.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TreeListColumn1.AppearanceHeader.Options.UseFont = True
        Me.TreeListColumn1.AppearanceHeader.Options.UseForeColor = True
        Me.TreeListColumn1.Caption = "Vehicle List"
        Me.TreeListColumn1.FieldName = "TreeListColumn1"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        '
        'cmTreeview
        '
        Me.cmTreeview.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.cmTreeview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVehicleLoadReport, Me.MnuVehicleTripReport, Me.ToolStripMenuItem11, Me.MnuReAssignTripToAnotherVehicle, Me.ToolStripMenuItem12, Me.mnuHaulierStatistics, Me.MnuSubContractorCosts, Me.mnuSubContractorTripReport, Me.ToolStripMenuItem2, Me.MnuTripManager, Me.mnuTripComplete, Me.ToolStripMenuItem1, Me.mnuPasteLoad, Me.ToolStripMenuItem3, Me.mnuPrint, Me.ToolStripMenuItem4, Me.MnuSendTripToVehicle})
        Me.cmTreeview.Name = "cmTreeview"
        Me.cmTreeview.Size = New System.Drawing.Size(243, 282)
        '
        'mnuVehicleLoadReport
        '
        Me.mnuVehicleLoadReport.Name = "mnuVehicleLoadReport"
        Me.mnuVehicleLoadReport.Size = New System.Drawing.Size(242, 22)
        Me.mnuVehicleLoadReport.Text = "Vehicle Load Report"
        '
        'MnuVehicleTripReport
        '
        Me.MnuVehicleTripReport.Name = "MnuVehicleTripReport"
        Me.MnuVehicleTripReport.Size = New System.Drawing.Size(242, 22)
        Me.MnuVehicleTripReport.Text = "Vehicle Trip Report"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(239, 6)
        '
        'MnuReAssignTripToAnotherVehicle
        '
        Me.MnuReAssignTripToAnotherVehicle.Name = "MnuReAssignTripToAnotherVehicle"
        Me.MnuReAssignTripToAnotherVehicle.Size = New System.Drawing.Size(242, 22)
        Me.MnuReAssignTripToAnotherVehicle.Text = "ReAssign Trip to another Vehicle"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(239, 6)
        '
        'mnuHaulierStatistics
        '
        Me.mnuHaulierStatistics.Name = "mnuHaulierStatistics"
        Me.mnuHaulierStatistics.Size = New System.Drawing.Size(242, 22)
        Me.mnuHaulierStatistics.Text = "Sub Contractor Report"
        '
        'MnuSubContractorCosts
        '
        Me.MnuSubContractorCosts.Name = "MnuSubContractorCosts"
        Me.MnuSubContractorCosts.Size = New System.Drawing.Size(242, 22)
        Me.MnuSubContractorCosts.Text = "Sub Contractor Costs"
        '
        'mnuSubContractorTripReport
        '
        Me.mnuSubContractorTripReport.Name = "mnuSubContractorTripReport"
        Me.mnuSubContractorTripReport.Size = New System.Drawing.Size(242, 22)
        Me.mnuSubContractorTripReport.Text = "Sub Contractor Trip Report"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(239, 6)
        '
        'MnuTripManager
        '
        Me.MnuTripManager.Name = "MnuTripManager"
        Me.MnuTripManager.Size = New System.Drawing.Size(242, 22)
        Me.MnuTripManager.Text = "Trip Manager"
        '
        'mnuTripComplete
        '
        Me.mnuTripComplete.Name = "mnuTripComplete"
        Me.mnuTripComplete.Size = New System.Drawing.Size(242, 22)
        Me.mnuTripComplete.Text = "Trip Complete"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(239, 6)
        '
        'mnuPasteLoad
        '
        Me.mnuPasteLoad.Name = "mnuPasteLoad"
        Me.mnuPasteLoad.Size = New System.Drawing.Size(242, 22)
        Me.mnuPasteLoad.Text = "Paste Load"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(239, 6)
        '
        'mnuPrint
        '
        Me.mnuPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTripList})
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(242, 22)
        Me.mnuPrint.Text = "Print"
        '
        'mnuTripList
        '
        Me.mnuTripList.Name = "mnuTripList"
        Me.mnuTripList.Size = New System.Drawing.Size(142, 22)
        Me.mnuTripList.Text = "Trip Manifest"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(239, 6)
        '
        'MnuSendTripToVehicle
        '
        Me.MnuSendTripToVehicle.Name = "MnuSendTripToVehicle"
        Me.MnuSendTripToVehicle.Size = New System.Drawing.Size(242, 22)
        Me.MnuSendTripToVehicle.Text = "Send Trip To Vehicle"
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
        Me.ImageCollection1.InsertImage(My.Resources.Resources.green_truck, "green_truck", GetType(My.Resources.Resources), 14)
        Me.ImageCollection1.Images.SetKeyName(14, "green_truck")
        Me.ImageCollection1.InsertImage(My.Resources.Resources.amber_truck, "amber_truck", GetType(My.Resources.Resources), 15)
        Me.ImageCollection1.Images.SetKeyName(15, "amber_truck")
        Me.ImageCollection1.InsertImage(My.Resources.Resources.red_truck, "red_truck", GetType(My.Resources.Resources), 16)
        Me.ImageCollection1.Images.SetKeyName(16, "red_truck")
        Me.ImageCollection1.Images.SetKeyName(17, "icon_bookings.png")
        Me.ImageCollection1.Images.SetKeyName(18, "icon_bookings_blue.png")
        Me.ImageCollection1.Images.SetKeyName(19, "icon_bookings_orange.png")
        Me.ImageCollection1.Images.SetKeyName(20, "icon_bookings_red.png")
        Me.ImageCollection1.Images.SetKeyName(21, "icon_bookings_teal.png")
        Me.ImageCollection1.Images.SetKeyName(22, "icon_bookings_yellow.png")
        '
        'gcLoads
        '
        Me.gcLoads.ContextMenuStrip = Me.cmGridview
        Me.gcLoads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoads.Location = New System.Drawing.Point(0, 0)
        Me.gcLoads.MainView = Me.GridView1
        Me.gcLoads.Name = "gcLoads"
        Me.gcLoads.Size = New System.Drawing.Size(1196, 669)
        Me.gcLoads.TabIndex = 1
        Me.gcLoads.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'cmGridview
        '
        Me.cmGridview.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.cmGridview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewBooking, Me.MnuViewLoad, Me.ToolStripMenuItem5, Me.mnuAssignToNewTrip, Me.mnuAssignToThirdPartyTrip, Me.mnuAssignToExisting, Me.ToolStripMenuItem10, Me.MnuRemoveFromTrip, Me.ToolStripMenuItem6, Me.MnuAssignToUnit, Me.ToolStripMenuItem7, Me.PrintToolStripMenuItem, Me.MnuEmail, Me.ToolStripMenuItem8, Me.MnuTracking})
        Me.cmGridview.Name = "cmGridview"
        Me.cmGridview.Size = New System.Drawing.Size(206, 254)
        '
        'mnuViewBooking
        '
        Me.mnuViewBooking.Name = "mnuViewBooking"
        Me.mnuViewBooking.Size = New System.Drawing.Size(205, 22)
        Me.mnuViewBooking.Text = "View Booking"
        '
        'MnuViewLoad
        '
        Me.MnuViewLoad.Name = "MnuViewLoad"
        Me.MnuViewLoad.Size = New System.Drawing.Size(205, 22)
        Me.MnuViewLoad.Text = "View Load"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(202, 6)
        '
        'mnuAssignToNewTrip
        '
        Me.mnuAssignToNewTrip.Name = "mnuAssignToNewTrip"
        Me.mnuAssignToNewTrip.Size = New System.Drawing.Size(205, 22)
        Me.mnuAssignToNewTrip.Text = "Assign to New Trip"
        '
        'mnuAssignToThirdPartyTrip
        '
        Me.mnuAssignToThirdPartyTrip.Name = "mnuAssignToThirdPartyTrip"
        Me.mnuAssignToThirdPartyTrip.Size = New System.Drawing.Size(205, 22)
        Me.mnuAssignToThirdPartyTrip.Text = "Assign to Third Party Trip"
        '
        'mnuAssignToExisting
        '
        Me.mnuAssignToExisting.Name = "mnuAssignToExisting"
        Me.mnuAssignToExisting.Size = New System.Drawing.Size(205, 22)
        Me.mnuAssignToExisting.Text = "Assign to Existing Trip"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(202, 6)
        '
        'MnuRemoveFromTrip
        '
        Me.MnuRemoveFromTrip.Name = "MnuRemoveFromTrip"
        Me.MnuRemoveFromTrip.Size = New System.Drawing.Size(205, 22)
        Me.MnuRemoveFromTrip.Text = "Remove From Trip"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(202, 6)
        '
        'MnuAssignToUnit
        '
        Me.MnuAssignToUnit.Name = "MnuAssignToUnit"
        Me.MnuAssignToUnit.Size = New System.Drawing.Size(205, 22)
        Me.MnuAssignToUnit.Text = "Assign to Unit"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(202, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintHaulageNote})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'mnuPrintHaulageNote
        '
        Me.mnuPrintHaulageNote.Name = "mnuPrintHaulageNote"
        Me.mnuPrintHaulageNote.Size = New System.Drawing.Size(147, 22)
        Me.mnuPrintHaulageNote.Text = "Haulage Note"
        '
        'MnuEmail
        '
        Me.MnuEmail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEmailHaulageNote})
        Me.MnuEmail.Name = "MnuEmail"
        Me.MnuEmail.Size = New System.Drawing.Size(205, 22)
        Me.MnuEmail.Text = "Email"
        '
        'MnuEmailHaulageNote
        '
        Me.MnuEmailHaulageNote.Name = "MnuEmailHaulageNote"
        Me.MnuEmailHaulageNote.Size = New System.Drawing.Size(147, 22)
        Me.MnuEmailHaulageNote.Text = "Haulage Note"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(202, 6)
        '
        'MnuTracking
        '
        Me.MnuTracking.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoadCollected, Me.MnuLoadDelivered})
        Me.MnuTracking.Name = "MnuTracking"
        Me.MnuTracking.Size = New System.Drawing.Size(205, 22)
        Me.MnuTracking.Text = "Tracking"
        '
        'MnuLoadCollected
        '
        Me.MnuLoadCollected.Name = "MnuLoadCollected"
        Me.MnuLoadCollected.Size = New System.Drawing.Size(153, 22)
        Me.MnuLoadCollected.Text = "Load Collected"
        '
        'MnuLoadDelivered
        '
        Me.MnuLoadDelivered.Name = "MnuLoadDelivered"
        Me.MnuLoadDelivered.Size = New System.Drawing.Size(153, 22)
        Me.MnuLoadDelivered.Text = "Load Delivered"
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Teal
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LoadHazard, Me.BookingStatus, Me.LoadStatus, Me.EmailSent, Me.VehicleReg, Me.LoadHaulier, Me.CustomerRate, Me.Rate, Me.LoadUnitTrailerNo, Me.CustomerName, Me.LoadCollectName, Me.LoadCollectTown, Me.LoadCollectPostcode, Me.LoadCollectOn, Me.MobileStatus, Me.LoadDeliverName, Me.LoadDeliverTown, Me.LoadDeliverPostcode, Me.DeliverDate, Me.Weight, Me.Cube, Me.Deck, Me.LoadKey, Me.BookingKey, Me.Tripkey, Me.CustomerRef, Me.CustomerContact, Me.Instructions, Me.InstructionsEdited, Me.Origin, Me.Destination})
        Me.GridView1.GridControl = Me.gcLoads
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'LoadHazard
        '
        Me.LoadHazard.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadHazard.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadHazard.AppearanceHeader.Options.UseFont = True
        Me.LoadHazard.AppearanceHeader.Options.UseForeColor = True
        Me.LoadHazard.Caption = "HZ"
        Me.LoadHazard.FieldName = "Hazardous"
        Me.LoadHazard.Name = "LoadHazard"
        Me.LoadHazard.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.LoadHazard.Visible = True
        Me.LoadHazard.VisibleIndex = 0
        Me.LoadHazard.Width = 25
        '
        'BookingStatus
        '
        Me.BookingStatus.Caption = "BS"
        Me.BookingStatus.FieldName = "StatusKey"
        Me.BookingStatus.Name = "BookingStatus"
        Me.BookingStatus.Visible = True
        Me.BookingStatus.VisibleIndex = 1
        Me.BookingStatus.Width = 28
        '
        'LoadStatus
        '
        Me.LoadStatus.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadStatus.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadStatus.AppearanceHeader.Options.UseFont = True
        Me.LoadStatus.AppearanceHeader.Options.UseForeColor = True
        Me.LoadStatus.Caption = "LS"
        Me.LoadStatus.FieldName = "LoadStatus"
        Me.LoadStatus.Name = "LoadStatus"
        Me.LoadStatus.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.LoadStatus.Visible = True
        Me.LoadStatus.VisibleIndex = 2
        Me.LoadStatus.Width = 28
        '
        'EmailSent
        '
        Me.EmailSent.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailSent.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.EmailSent.AppearanceHeader.Options.UseFont = True
        Me.EmailSent.AppearanceHeader.Options.UseForeColor = True
        Me.EmailSent.Caption = "Email"
        Me.EmailSent.FieldName = "EmailSent"
        Me.EmailSent.Name = "EmailSent"
        Me.EmailSent.Visible = True
        Me.EmailSent.VisibleIndex = 3
        Me.EmailSent.Width = 40
        '
        'VehicleReg
        '
        Me.VehicleReg.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleReg.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleReg.AppearanceHeader.Options.UseFont = True
        Me.VehicleReg.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleReg.Caption = "Vehicle"
        Me.VehicleReg.FieldName = "Vehicle"
        Me.VehicleReg.Name = "VehicleReg"
        Me.VehicleReg.Visible = True
        Me.VehicleReg.VisibleIndex = 4
        Me.VehicleReg.Width = 70
        '
        'LoadHaulier
        '
        Me.LoadHaulier.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadHaulier.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadHaulier.AppearanceHeader.Options.UseFont = True
        Me.LoadHaulier.AppearanceHeader.Options.UseForeColor = True
        Me.LoadHaulier.Caption = "Carrier"
        Me.LoadHaulier.FieldName = "Carrier"
        Me.LoadHaulier.Name = "LoadHaulier"
        Me.LoadHaulier.Visible = True
        Me.LoadHaulier.VisibleIndex = 5
        Me.LoadHaulier.Width = 200
        '
        'CustomerRate
        '
        Me.CustomerRate.AppearanceCell.Options.UseTextOptions = True
        Me.CustomerRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CustomerRate.AppearanceHeader.Options.UseTextOptions = True
        Me.CustomerRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CustomerRate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CustomerRate.Caption = "EDI Rate"
        Me.CustomerRate.FieldName = "CustomersRate"
        Me.CustomerRate.Name = "CustomerRate"
        Me.CustomerRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CustomersRate", "{0:0.00}")})
        Me.CustomerRate.Visible = True
        Me.CustomerRate.VisibleIndex = 6
        Me.CustomerRate.Width = 65
        '
        'Rate
        '
        Me.Rate.AppearanceCell.Options.UseTextOptions = True
        Me.Rate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Rate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Rate.AppearanceHeader.Options.UseFont = True
        Me.Rate.AppearanceHeader.Options.UseForeColor = True
        Me.Rate.AppearanceHeader.Options.UseTextOptions = True
        Me.Rate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Rate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Rate.Caption = "Rate"
        Me.Rate.FieldName = "ActualRate"
        Me.Rate.Name = "Rate"
        Me.Rate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualRate", "{0:0.00}")})
        Me.Rate.Visible = True
        Me.Rate.VisibleIndex = 7
        Me.Rate.Width = 65
        '
        'LoadUnitTrailerNo
        '
        Me.LoadUnitTrailerNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadUnitTrailerNo.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadUnitTrailerNo.AppearanceHeader.Options.UseFont = True
        Me.LoadUnitTrailerNo.AppearanceHeader.Options.UseForeColor = True
        Me.LoadUnitTrailerNo.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadUnitTrailerNo.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LoadUnitTrailerNo.Caption = "Unit Trailer"
        Me.LoadUnitTrailerNo.FieldName = "UnitTrailerNo"
        Me.LoadUnitTrailerNo.Name = "LoadUnitTrailerNo"
        Me.LoadUnitTrailerNo.Visible = True
        Me.LoadUnitTrailerNo.VisibleIndex = 8
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer"
        Me.CustomerName.FieldName = "CustomerName"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 9
        Me.CustomerName.Width = 200
        '
        'LoadCollectName
        '
        Me.LoadCollectName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadCollectName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadCollectName.AppearanceHeader.Options.UseFont = True
        Me.LoadCollectName.AppearanceHeader.Options.UseForeColor = True
        Me.LoadCollectName.Caption = "Collect Name"
        Me.LoadCollectName.FieldName = "CollectName"
        Me.LoadCollectName.Name = "LoadCollectName"
        Me.LoadCollectName.Visible = True
        Me.LoadCollectName.VisibleIndex = 10
        Me.LoadCollectName.Width = 200
        '
        'LoadCollectTown
        '
        Me.LoadCollectTown.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadCollectTown.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadCollectTown.AppearanceHeader.Options.UseFont = True
        Me.LoadCollectTown.AppearanceHeader.Options.UseForeColor = True
        Me.LoadCollectTown.Caption = "Collect Town"
        Me.LoadCollectTown.FieldName = "CollectTown"
        Me.LoadCollectTown.Name = "LoadCollectTown"
        Me.LoadCollectTown.Visible = True
        Me.LoadCollectTown.VisibleIndex = 11
        Me.LoadCollectTown.Width = 120
        '
        'LoadCollectPostcode
        '
        Me.LoadCollectPostcode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadCollectPostcode.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadCollectPostcode.AppearanceHeader.Options.UseFont = True
        Me.LoadCollectPostcode.AppearanceHeader.Options.UseForeColor = True
        Me.LoadCollectPostcode.Caption = "CPC"
        Me.LoadCollectPostcode.FieldName = "CollectPostcode"
        Me.LoadCollectPostcode.Name = "LoadCollectPostcode"
        Me.LoadCollectPostcode.Visible = True
        Me.LoadCollectPostcode.VisibleIndex = 12
        Me.LoadCollectPostcode.Width = 60
        '
        'LoadCollectOn
        '
        Me.LoadCollectOn.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadCollectOn.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadCollectOn.AppearanceHeader.Options.UseFont = True
        Me.LoadCollectOn.AppearanceHeader.Options.UseForeColor = True
        Me.LoadCollectOn.Caption = "Collect On"
        Me.LoadCollectOn.FieldName = "CollectDate"
        Me.LoadCollectOn.Name = "LoadCollectOn"
        Me.LoadCollectOn.Visible = True
        Me.LoadCollectOn.VisibleIndex = 13
        '
        'MobileStatus
        '
        Me.MobileStatus.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileStatus.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.MobileStatus.AppearanceHeader.Options.UseFont = True
        Me.MobileStatus.AppearanceHeader.Options.UseForeColor = True
        Me.MobileStatus.Caption = "MS"
        Me.MobileStatus.FieldName = "MobileStatus"
        Me.MobileStatus.Name = "MobileStatus"
        Me.MobileStatus.Width = 28
        '
        'LoadDeliverName
        '
        Me.LoadDeliverName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadDeliverName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadDeliverName.AppearanceHeader.Options.UseFont = True
        Me.LoadDeliverName.AppearanceHeader.Options.UseForeColor = True
        Me.LoadDeliverName.Caption = "Deliver Name"
        Me.LoadDeliverName.FieldName = "DeliverName"
        Me.LoadDeliverName.Name = "LoadDeliverName"
        Me.LoadDeliverName.Visible = True
        Me.LoadDeliverName.VisibleIndex = 14
        Me.LoadDeliverName.Width = 200
        '
        'LoadDeliverTown
        '
        Me.LoadDeliverTown.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadDeliverTown.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadDeliverTown.AppearanceHeader.Options.UseFont = True
        Me.LoadDeliverTown.AppearanceHeader.Options.UseForeColor = True
        Me.LoadDeliverTown.Caption = "Deliver Town"
        Me.LoadDeliverTown.FieldName = "DeliverTown"
        Me.LoadDeliverTown.Name = "LoadDeliverTown"
        Me.LoadDeliverTown.Visible = True
        Me.LoadDeliverTown.VisibleIndex = 15
        Me.LoadDeliverTown.Width = 120
        '
        'LoadDeliverPostcode
        '
        Me.LoadDeliverPostcode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadDeliverPostcode.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadDeliverPostcode.AppearanceHeader.Options.UseFont = True
        Me.LoadDeliverPostcode.AppearanceHeader.Options.UseForeColor = True
        Me.LoadDeliverPostcode.Caption = "DPC"
        Me.LoadDeliverPostcode.FieldName = "DeliverPostcode"
        Me.LoadDeliverPostcode.Name = "LoadDeliverPostcode"
        Me.LoadDeliverPostcode.Visible = True
        Me.LoadDeliverPostcode.VisibleIndex = 16
        Me.LoadDeliverPostcode.Width = 60
        '
        'DeliverDate
        '
        Me.DeliverDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliverDate.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.DeliverDate.AppearanceHeader.Options.UseFont = True
        Me.DeliverDate.AppearanceHeader.Options.UseForeColor = True
        Me.DeliverDate.Caption = "Deliver On"
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 17
        '
        'Weight
        '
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
        Me.Weight.VisibleIndex = 18
        Me.Weight.Width = 65
        '
        'Cube
        '
        Me.Cube.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cube.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Cube.AppearanceHeader.Options.UseFont = True
        Me.Cube.AppearanceHeader.Options.UseForeColor = True
        Me.Cube.AppearanceHeader.Options.UseTextOptions = True
        Me.Cube.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cube.Caption = "Cube"
        Me.Cube.FieldName = "Cube"
        Me.Cube.Name = "Cube"
        Me.Cube.Visible = True
        Me.Cube.VisibleIndex = 19
        Me.Cube.Width = 45
        '
        'Deck
        '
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
        Me.Deck.VisibleIndex = 20
        Me.Deck.Width = 45
        '
        'LoadKey
        '
        Me.LoadKey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadKey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LoadKey.AppearanceHeader.Options.UseFont = True
        Me.LoadKey.AppearanceHeader.Options.UseForeColor = True
        Me.LoadKey.AppearanceHeader.Options.UseTextOptions = True
        Me.LoadKey.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoadKey.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LoadKey.Caption = "Load ID"
        Me.LoadKey.FieldName = "LoadKey"
        Me.LoadKey.Name = "LoadKey"
        Me.LoadKey.Visible = True
        Me.LoadKey.VisibleIndex = 21
        Me.LoadKey.Width = 60
        '
        'BookingKey
        '
        Me.BookingKey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BookingKey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BookingKey.AppearanceHeader.Options.UseFont = True
        Me.BookingKey.AppearanceHeader.Options.UseForeColor = True
        Me.BookingKey.AppearanceHeader.Options.UseTextOptions = True
        Me.BookingKey.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BookingKey.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BookingKey.Caption = "Booking ID"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 22
        Me.BookingKey.Width = 60
        '
        'Tripkey
        '
        Me.Tripkey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tripkey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Tripkey.AppearanceHeader.Options.UseFont = True
        Me.Tripkey.AppearanceHeader.Options.UseForeColor = True
        Me.Tripkey.AppearanceHeader.Options.UseTextOptions = True
        Me.Tripkey.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Tripkey.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Tripkey.Caption = "Trip ID"
        Me.Tripkey.FieldName = "TripKey"
        Me.Tripkey.Name = "Tripkey"
        Me.Tripkey.Visible = True
        Me.Tripkey.VisibleIndex = 23
        Me.Tripkey.Width = 60
        '
        'CustomerRef
        '
        Me.CustomerRef.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerRef.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CustomerRef.AppearanceHeader.Options.UseFont = True
        Me.CustomerRef.AppearanceHeader.Options.UseForeColor = True
        Me.CustomerRef.Caption = "Reference"
        Me.CustomerRef.FieldName = "CustomerReference"
        Me.CustomerRef.Name = "CustomerRef"
        Me.CustomerRef.Visible = True
        Me.CustomerRef.VisibleIndex = 24
        '
        'CustomerContact
        '
        Me.CustomerContact.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerContact.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CustomerContact.AppearanceHeader.Options.UseFont = True
        Me.CustomerContact.AppearanceHeader.Options.UseForeColor = True
        Me.CustomerContact.Caption = "Customer Contact"
        Me.CustomerContact.FieldName = "CustomerContact"
        Me.CustomerContact.Name = "CustomerContact"
        Me.CustomerContact.Visible = True
        Me.CustomerContact.VisibleIndex = 25
        Me.CustomerContact.Width = 120
        '
        'Instructions
        '
        Me.Instructions.Caption = "Instructions"
        Me.Instructions.FieldName = "Instructions"
        Me.Instructions.Name = "Instructions"
        Me.Instructions.OptionsColumn.ShowInCustomizationForm = False
        Me.Instructions.UnboundExpression = "Replace([InstructionsEdited], Char(10), ' - ')"
        Me.Instructions.Width = 200
        '
        'InstructionsEdited
        '
        Me.InstructionsEdited.Caption = "Instructions"
        Me.InstructionsEdited.FieldName = "InstructionsEdited"
        Me.InstructionsEdited.Name = "InstructionsEdited"
        Me.InstructionsEdited.UnboundExpression = "Replace(Replace([Instructions], Char(13), ' * '), Char(10), ' - ')"
        Me.InstructionsEdited.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.InstructionsEdited.Visible = True
        Me.InstructionsEdited.VisibleIndex = 26
        Me.InstructionsEdited.Width = 200
        '
        'Origin
        '
        Me.Origin.Caption = "O"
        Me.Origin.FieldName = "OriginCustomsCode"
        Me.Origin.Name = "Origin"
        Me.Origin.Visible = True
        Me.Origin.VisibleIndex = 27
        Me.Origin.Width = 30
        '
        'Destination
        '
        Me.Destination.Caption = "D"
        Me.Destination.FieldName = "DestinationCustomsCode"
        Me.Destination.Name = "Destination"
        Me.Destination.Visible = True
        Me.Destination.VisibleIndex = 28
        Me.Destination.Width = 30
        '
        'btnSaveColumns
        '
        Me.btnSaveColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveColumns.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSaveColumns.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveColumns.Appearance.Options.UseBackColor = True
        Me.btnSaveColumns.Appearance.Options.UseFont = True
        Me.btnSaveColumns.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSaveColumns.Location = New System.Drawing.Point(1227, 734)
        Me.btnSaveColumns.Name = "btnSaveColumns"
        Me.btnSaveColumns.Size = New System.Drawing.Size(111, 23)
        Me.btnSaveColumns.TabIndex = 16
        Me.btnSaveColumns.Text = "Save Columns"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 762)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1353, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(118, 17)
        Me.StatusLabel1.Text = "Total Loads Showing:"
        '
        'BtnRestoreColumns
        '
        Me.BtnRestoreColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRestoreColumns.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRestoreColumns.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRestoreColumns.Appearance.Options.UseBackColor = True
        Me.BtnRestoreColumns.Appearance.Options.UseFont = True
        Me.BtnRestoreColumns.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnRestoreColumns.Location = New System.Drawing.Point(1095, 734)
        Me.BtnRestoreColumns.Name = "BtnRestoreColumns"
        Me.BtnRestoreColumns.Size = New System.Drawing.Size(126, 23)
        Me.BtnRestoreColumns.TabIndex = 18
        Me.BtnRestoreColumns.Text = "Restore Columns"
        '
        'TxtSearchKey
        '
        Me.TxtSearchKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSearchKey.Location = New System.Drawing.Point(317, 734)
        Me.TxtSearchKey.Name = "TxtSearchKey"
        Me.TxtSearchKey.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearchKey.Properties.Appearance.Options.UseFont = True
        Me.TxtSearchKey.Size = New System.Drawing.Size(82, 22)
        Me.TxtSearchKey.TabIndex = 23
        '
        'RgSearch
        '
        Me.RgSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RgSearch.Location = New System.Drawing.Point(4, 733)
        Me.RgSearch.Name = "RgSearch"
        Me.RgSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RgSearch.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.RgSearch.Properties.Appearance.Options.UseFont = True
        Me.RgSearch.Properties.Appearance.Options.UseForeColor = True
        Me.RgSearch.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Far
        Me.RgSearch.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Trip No"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Booking No"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Customer Ref")})
        Me.RgSearch.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RgSearch.Properties.ItemVertAlignment = DevExpress.XtraEditors.RadioItemVertAlignment.Center
        Me.RgSearch.Size = New System.Drawing.Size(299, 25)
        Me.RgSearch.TabIndex = 24
        '
        'BtnSearch
        '
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnSearch.Appearance.Options.UseFont = True
        Me.BtnSearch.Appearance.Options.UseForeColor = True
        Me.BtnSearch.Location = New System.Drawing.Point(406, 734)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(57, 23)
        Me.BtnSearch.TabIndex = 25
        Me.BtnSearch.Text = "Find"
        '
        'BtnPrintRateDiscrepancy
        '
        Me.BtnPrintRateDiscrepancy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintRateDiscrepancy.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPrintRateDiscrepancy.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintRateDiscrepancy.Appearance.Options.UseBackColor = True
        Me.BtnPrintRateDiscrepancy.Appearance.Options.UseFont = True
        Me.BtnPrintRateDiscrepancy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnPrintRateDiscrepancy.Location = New System.Drawing.Point(522, 734)
        Me.BtnPrintRateDiscrepancy.Name = "BtnPrintRateDiscrepancy"
        Me.BtnPrintRateDiscrepancy.Size = New System.Drawing.Size(209, 23)
        Me.BtnPrintRateDiscrepancy.TabIndex = 30
        Me.BtnPrintRateDiscrepancy.Text = "Print Rate Discrepancy List"
        '
        'BtnPrintGrid
        '
        Me.BtnPrintGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintGrid.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPrintGrid.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintGrid.Appearance.Options.UseBackColor = True
        Me.BtnPrintGrid.Appearance.Options.UseFont = True
        Me.BtnPrintGrid.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnPrintGrid.Location = New System.Drawing.Point(781, 734)
        Me.BtnPrintGrid.Name = "BtnPrintGrid"
        Me.BtnPrintGrid.Size = New System.Drawing.Size(178, 23)
        Me.BtnPrintGrid.TabIndex = 31
        Me.BtnPrintGrid.Text = "Print/Export Grid Data"
        '
        'FTrips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1353, 784)
        Me.Controls.Add(Me.BtnPrintGrid)
        Me.Controls.Add(Me.BtnPrintRateDiscrepancy)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.RgSearch)
        Me.Controls.Add(Me.TxtSearchKey)
        Me.Controls.Add(Me.BtnRestoreColumns)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnSaveColumns)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FTrips"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trips"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tlVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmTreeview.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmGridview.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearchKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
