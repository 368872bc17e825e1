<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDirectory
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDirectory))
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnResetToAll = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnNewEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefreshList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcDirectory = New DevExpress.XtraGrid.GridControl()
        Me.cmDirectory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAddDirectoryEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditDirectoryEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DirectoryKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DirectoryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Address1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Address2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Address3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Town = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.County = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PostCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Country = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Telephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCustomer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsSupplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsRoadCarrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsSeaCarrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CarrierNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCustomerFavorite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCollectFavorite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnSaveColumns = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.LookUpCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDirectory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmDirectory.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.BtnResetToAll)
        Me.TopPanel.Controls.Add(Me.LookUpCountry)
        Me.TopPanel.Controls.Add(Me.LabelControl2)
        Me.TopPanel.Controls.Add(Me.BtnNewEntry)
        Me.TopPanel.Controls.Add(Me.btnRefreshList)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1619, 60)
        Me.TopPanel.TabIndex = 0
        '
        'BtnResetToAll
        '
        Me.BtnResetToAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnResetToAll.Location = New System.Drawing.Point(1516, 34)
        Me.BtnResetToAll.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnResetToAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnResetToAll.Name = "BtnResetToAll"
        Me.BtnResetToAll.Size = New System.Drawing.Size(91, 23)
        Me.BtnResetToAll.TabIndex = 7
        Me.BtnResetToAll.Text = "Reset To All"
        '
        'LookUpCountry
        '
        Me.LookUpCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookUpCountry.Location = New System.Drawing.Point(1403, 8)
        Me.LookUpCountry.Name = "LookUpCountry"
        Me.LookUpCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryKey", "ID", 8, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryName", "Country", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCountry.Properties.NullText = ""
        Me.LookUpCountry.Size = New System.Drawing.Size(204, 22)
        Me.LookUpCountry.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(1353, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 16)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Country"
        '
        'BtnNewEntry
        '
        Me.BtnNewEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNewEntry.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNewEntry.Appearance.Options.UseFont = True
        Me.BtnNewEntry.Location = New System.Drawing.Point(1027, 12)
        Me.BtnNewEntry.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnNewEntry.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnNewEntry.Name = "BtnNewEntry"
        Me.BtnNewEntry.Size = New System.Drawing.Size(106, 36)
        Me.BtnNewEntry.TabIndex = 4
        Me.BtnNewEntry.Text = "New Entry"
        '
        'btnRefreshList
        '
        Me.btnRefreshList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshList.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshList.Appearance.Options.UseFont = True
        Me.btnRefreshList.Location = New System.Drawing.Point(1157, 12)
        Me.btnRefreshList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshList.Name = "btnRefreshList"
        Me.btnRefreshList.Size = New System.Drawing.Size(133, 36)
        Me.btnRefreshList.TabIndex = 2
        Me.btnRefreshList.Text = "Refresh List"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Directory"
        '
        'gcDirectory
        '
        Me.gcDirectory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcDirectory.ContextMenuStrip = Me.cmDirectory
        Me.gcDirectory.Location = New System.Drawing.Point(0, 60)
        Me.gcDirectory.MainView = Me.GridView1
        Me.gcDirectory.Name = "gcDirectory"
        Me.gcDirectory.Size = New System.Drawing.Size(1616, 794)
        Me.gcDirectory.TabIndex = 1
        Me.gcDirectory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'cmDirectory
        '
        Me.cmDirectory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAddDirectoryEntry, Me.MnuEditDirectoryEntry})
        Me.cmDirectory.Name = "ContextMenuStrip1"
        Me.cmDirectory.Size = New System.Drawing.Size(178, 48)
        '
        'MnuAddDirectoryEntry
        '
        Me.MnuAddDirectoryEntry.Name = "MnuAddDirectoryEntry"
        Me.MnuAddDirectoryEntry.Size = New System.Drawing.Size(177, 22)
        Me.MnuAddDirectoryEntry.Text = "Add Directory Entry"
        '
        'MnuEditDirectoryEntry
        '
        Me.MnuEditDirectoryEntry.Name = "MnuEditDirectoryEntry"
        Me.MnuEditDirectoryEntry.Size = New System.Drawing.Size(177, 22)
        Me.MnuEditDirectoryEntry.Text = "Edit Directory Entry"
        '
        'GridView1
        '
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DirectoryKey, Me.DirectoryName, Me.AccountNo, Me.Address1, Me.Address2, Me.Address3, Me.Town, Me.County, Me.PostCode, Me.Country, Me.Telephone, Me.IsCustomer, Me.IsSupplier, Me.IsAgent, Me.IsRoadCarrier, Me.IsSeaCarrier, Me.CustomerNotes, Me.CarrierNotes, Me.IsCustomerFavorite, Me.IsCollectFavorite})
        Me.GridView1.GridControl = Me.gcDirectory
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'DirectoryKey
        '
        Me.DirectoryKey.Caption = "ID"
        Me.DirectoryKey.FieldName = "DirectoryKey"
        Me.DirectoryKey.Name = "DirectoryKey"
        '
        'DirectoryName
        '
        Me.DirectoryName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectoryName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.DirectoryName.AppearanceHeader.Options.UseFont = True
        Me.DirectoryName.AppearanceHeader.Options.UseForeColor = True
        Me.DirectoryName.Caption = "Name"
        Me.DirectoryName.FieldName = "Name"
        Me.DirectoryName.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.DirectoryName.Name = "DirectoryName"
        Me.DirectoryName.OptionsColumn.FixedWidth = True
        Me.DirectoryName.Visible = True
        Me.DirectoryName.VisibleIndex = 0
        Me.DirectoryName.Width = 270
        '
        'AccountNo
        '
        Me.AccountNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountNo.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.AccountNo.AppearanceHeader.Options.UseFont = True
        Me.AccountNo.AppearanceHeader.Options.UseForeColor = True
        Me.AccountNo.Caption = "Account No"
        Me.AccountNo.FieldName = "AccountNo"
        Me.AccountNo.Name = "AccountNo"
        Me.AccountNo.Visible = True
        Me.AccountNo.VisibleIndex = 1
        Me.AccountNo.Width = 90
        '
        'Address1
        '
        Me.Address1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address1.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Address1.AppearanceHeader.Options.UseFont = True
        Me.Address1.AppearanceHeader.Options.UseForeColor = True
        Me.Address1.Caption = "Address 1"
        Me.Address1.FieldName = "Address1"
        Me.Address1.Name = "Address1"
        Me.Address1.Visible = True
        Me.Address1.VisibleIndex = 2
        Me.Address1.Width = 150
        '
        'Address2
        '
        Me.Address2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address2.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Address2.AppearanceHeader.Options.UseFont = True
        Me.Address2.AppearanceHeader.Options.UseForeColor = True
        Me.Address2.Caption = "Address 2"
        Me.Address2.FieldName = "Address2"
        Me.Address2.Name = "Address2"
        Me.Address2.Visible = True
        Me.Address2.VisibleIndex = 3
        Me.Address2.Width = 150
        '
        'Address3
        '
        Me.Address3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address3.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Address3.AppearanceHeader.Options.UseFont = True
        Me.Address3.AppearanceHeader.Options.UseForeColor = True
        Me.Address3.Caption = "Address 3"
        Me.Address3.FieldName = "Address3"
        Me.Address3.Name = "Address3"
        Me.Address3.Visible = True
        Me.Address3.VisibleIndex = 4
        Me.Address3.Width = 150
        '
        'Town
        '
        Me.Town.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Town.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Town.AppearanceHeader.Options.UseFont = True
        Me.Town.AppearanceHeader.Options.UseForeColor = True
        Me.Town.Caption = "Town"
        Me.Town.FieldName = "Town"
        Me.Town.Name = "Town"
        Me.Town.Visible = True
        Me.Town.VisibleIndex = 5
        Me.Town.Width = 140
        '
        'County
        '
        Me.County.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.County.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.County.AppearanceHeader.Options.UseFont = True
        Me.County.AppearanceHeader.Options.UseForeColor = True
        Me.County.Caption = "County"
        Me.County.FieldName = "County"
        Me.County.Name = "County"
        Me.County.Visible = True
        Me.County.VisibleIndex = 6
        Me.County.Width = 140
        '
        'PostCode
        '
        Me.PostCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostCode.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PostCode.AppearanceHeader.Options.UseFont = True
        Me.PostCode.AppearanceHeader.Options.UseForeColor = True
        Me.PostCode.Caption = "PostCode"
        Me.PostCode.FieldName = "PostCode"
        Me.PostCode.Name = "PostCode"
        Me.PostCode.OptionsColumn.FixedWidth = True
        Me.PostCode.Visible = True
        Me.PostCode.VisibleIndex = 7
        Me.PostCode.Width = 70
        '
        'Country
        '
        Me.Country.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Country.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Country.AppearanceHeader.Options.UseFont = True
        Me.Country.AppearanceHeader.Options.UseForeColor = True
        Me.Country.Caption = "Country"
        Me.Country.FieldName = "Country"
        Me.Country.Name = "Country"
        Me.Country.Visible = True
        Me.Country.VisibleIndex = 8
        Me.Country.Width = 100
        '
        'Telephone
        '
        Me.Telephone.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telephone.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Telephone.AppearanceHeader.Options.UseFont = True
        Me.Telephone.AppearanceHeader.Options.UseForeColor = True
        Me.Telephone.Caption = "Telephone"
        Me.Telephone.FieldName = "Telephone"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.Visible = True
        Me.Telephone.VisibleIndex = 9
        Me.Telephone.Width = 85
        '
        'IsCustomer
        '
        Me.IsCustomer.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCustomer.AppearanceCell.Options.UseForeColor = True
        Me.IsCustomer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsCustomer.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCustomer.AppearanceHeader.Options.UseFont = True
        Me.IsCustomer.AppearanceHeader.Options.UseForeColor = True
        Me.IsCustomer.Caption = "Customer"
        Me.IsCustomer.FieldName = "IsCustomer"
        Me.IsCustomer.Name = "IsCustomer"
        Me.IsCustomer.Visible = True
        Me.IsCustomer.VisibleIndex = 10
        '
        'IsSupplier
        '
        Me.IsSupplier.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsSupplier.AppearanceCell.Options.UseForeColor = True
        Me.IsSupplier.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsSupplier.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsSupplier.AppearanceHeader.Options.UseFont = True
        Me.IsSupplier.AppearanceHeader.Options.UseForeColor = True
        Me.IsSupplier.Caption = "Supplier"
        Me.IsSupplier.FieldName = "IsSupplier"
        Me.IsSupplier.Name = "IsSupplier"
        Me.IsSupplier.Visible = True
        Me.IsSupplier.VisibleIndex = 11
        '
        'IsAgent
        '
        Me.IsAgent.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsAgent.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsAgent.AppearanceHeader.Options.UseFont = True
        Me.IsAgent.AppearanceHeader.Options.UseForeColor = True
        Me.IsAgent.Caption = "Agent"
        Me.IsAgent.FieldName = "IsAgent"
        Me.IsAgent.Name = "IsAgent"
        '
        'IsRoadCarrier
        '
        Me.IsRoadCarrier.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsRoadCarrier.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsRoadCarrier.AppearanceHeader.Options.UseFont = True
        Me.IsRoadCarrier.AppearanceHeader.Options.UseForeColor = True
        Me.IsRoadCarrier.Caption = "Haulier"
        Me.IsRoadCarrier.FieldName = "IsRoadCarrier"
        Me.IsRoadCarrier.Name = "IsRoadCarrier"
        Me.IsRoadCarrier.Visible = True
        Me.IsRoadCarrier.VisibleIndex = 12
        '
        'IsSeaCarrier
        '
        Me.IsSeaCarrier.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsSeaCarrier.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsSeaCarrier.AppearanceHeader.Options.UseFont = True
        Me.IsSeaCarrier.AppearanceHeader.Options.UseForeColor = True
        Me.IsSeaCarrier.Caption = "SeaCarrier"
        Me.IsSeaCarrier.FieldName = "IsSeaCarrier"
        Me.IsSeaCarrier.Name = "IsSeaCarrier"
        '
        'CustomerNotes
        '
        Me.CustomerNotes.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerNotes.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CustomerNotes.AppearanceHeader.Options.UseFont = True
        Me.CustomerNotes.AppearanceHeader.Options.UseForeColor = True
        Me.CustomerNotes.Caption = "Customer Notes"
        Me.CustomerNotes.FieldName = "CustomerNotes"
        Me.CustomerNotes.Name = "CustomerNotes"
        '
        'CarrierNotes
        '
        Me.CarrierNotes.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CarrierNotes.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CarrierNotes.AppearanceHeader.Options.UseFont = True
        Me.CarrierNotes.AppearanceHeader.Options.UseForeColor = True
        Me.CarrierNotes.Caption = "Carrier Notes"
        Me.CarrierNotes.FieldName = "CarrierNotes"
        Me.CarrierNotes.Name = "CarrierNotes"
        '
        'IsCustomerFavorite
        '
        Me.IsCustomerFavorite.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCustomerFavorite.AppearanceCell.Options.UseForeColor = True
        Me.IsCustomerFavorite.AppearanceCell.Options.UseTextOptions = True
        Me.IsCustomerFavorite.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.IsCustomerFavorite.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsCustomerFavorite.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCustomerFavorite.AppearanceHeader.Options.UseFont = True
        Me.IsCustomerFavorite.AppearanceHeader.Options.UseForeColor = True
        Me.IsCustomerFavorite.AppearanceHeader.Options.UseTextOptions = True
        Me.IsCustomerFavorite.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.IsCustomerFavorite.Caption = "Customer Favorite"
        Me.IsCustomerFavorite.FieldName = "IsCustomerFavorite"
        Me.IsCustomerFavorite.Name = "IsCustomerFavorite"
        Me.IsCustomerFavorite.Visible = True
        Me.IsCustomerFavorite.VisibleIndex = 13
        '
        'IsCollectFavorite
        '
        Me.IsCollectFavorite.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCollectFavorite.AppearanceCell.Options.UseForeColor = True
        Me.IsCollectFavorite.AppearanceCell.Options.UseTextOptions = True
        Me.IsCollectFavorite.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.IsCollectFavorite.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsCollectFavorite.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsCollectFavorite.AppearanceHeader.Options.UseFont = True
        Me.IsCollectFavorite.AppearanceHeader.Options.UseForeColor = True
        Me.IsCollectFavorite.AppearanceHeader.Options.UseTextOptions = True
        Me.IsCollectFavorite.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.IsCollectFavorite.Caption = "Collect/Delivery Favorite"
        Me.IsCollectFavorite.FieldName = "IsCollectDeliveryFavorite"
        Me.IsCollectFavorite.Name = "IsCollectFavorite"
        Me.IsCollectFavorite.Visible = True
        Me.IsCollectFavorite.VisibleIndex = 14
        '
        'btnSaveColumns
        '
        Me.btnSaveColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveColumns.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSaveColumns.Appearance.Options.UseBackColor = True
        Me.btnSaveColumns.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSaveColumns.Location = New System.Drawing.Point(1504, 860)
        Me.btnSaveColumns.Name = "btnSaveColumns"
        Me.btnSaveColumns.Size = New System.Drawing.Size(93, 23)
        Me.btnSaveColumns.TabIndex = 17
        Me.btnSaveColumns.Text = "Save Columns"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 890)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1619, 22)
        Me.StatusStrip1.TabIndex = 18
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel1.Text = "Total Entries Showing: 0"
        '
        'FDirectory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1619, 912)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnSaveColumns)
        Me.Controls.Add(Me.gcDirectory)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FDirectory"
        Me.Text = "Directory"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.LookUpCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDirectory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmDirectory.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcDirectory As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DirectoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Address1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Address2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Address3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Town As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents County As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefreshList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Telephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCustomer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsSupplier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsRoadCarrier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsSeaCarrier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CarrierNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveColumns As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents DirectoryKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCustomerFavorite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCollectFavorite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnNewEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmDirectory As ContextMenuStrip
    Friend WithEvents MnuAddDirectoryEntry As ToolStripMenuItem
    Friend WithEvents MnuEditDirectoryEntry As ToolStripMenuItem
    Friend WithEvents Country As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BtnResetToAll As DevExpress.XtraEditors.SimpleButton
End Class
