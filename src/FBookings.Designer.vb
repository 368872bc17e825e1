<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FBookings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBookings))
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnResetToAll = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpCustomer = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DtToDate = New System.Windows.Forms.DateTimePicker()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtFromDate = New System.Windows.Forms.DateTimePicker()
        Me.btnAddbooking = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefreshList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcBookings = New DevExpress.XtraGrid.GridControl()
        Me.cmBookings = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNewBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDeleteBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Hazardous = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Revenue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PackageQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cube = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CountryOfDespatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CountryOfDestinationKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BtnRestoreColumns = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveColumns = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInvoicing = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.RgSearch = New DevExpress.XtraEditors.RadioGroup()
        Me.TxtSearchKey = New DevExpress.XtraEditors.TextEdit()
        Me.BtnPrintGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnShowIncompleteBookings = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmBookings.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.RgSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearchKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.BtnResetToAll)
        Me.TopPanel.Controls.Add(Me.LookUpCustomer)
        Me.TopPanel.Controls.Add(Me.LabelControl2)
        Me.TopPanel.Controls.Add(Me.DtToDate)
        Me.TopPanel.Controls.Add(Me.cboPeriod)
        Me.TopPanel.Controls.Add(Me.Label1)
        Me.TopPanel.Controls.Add(Me.DtFromDate)
        Me.TopPanel.Controls.Add(Me.btnAddbooking)
        Me.TopPanel.Controls.Add(Me.btnRefreshList)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1365, 60)
        Me.TopPanel.TabIndex = 1
        '
        'BtnResetToAll
        '
        Me.BtnResetToAll.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetToAll.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnResetToAll.Appearance.Options.UseFont = True
        Me.BtnResetToAll.Appearance.Options.UseForeColor = True
        Me.BtnResetToAll.Location = New System.Drawing.Point(498, 17)
        Me.BtnResetToAll.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnResetToAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnResetToAll.Name = "BtnResetToAll"
        Me.BtnResetToAll.Size = New System.Drawing.Size(84, 22)
        Me.BtnResetToAll.TabIndex = 14
        Me.BtnResetToAll.Text = "Reset To All"
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.Location = New System.Drawing.Point(242, 17)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 7, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.LookUpCustomer.Properties.DropDownRows = 20
        Me.LookUpCustomer.Properties.NullText = ""
        Me.LookUpCustomer.Size = New System.Drawing.Size(250, 22)
        Me.LookUpCustomer.TabIndex = 13
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(163, 20)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Text = "Customer/s"
        '
        'DtToDate
        '
        Me.DtToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtToDate.Location = New System.Drawing.Point(1260, 31)
        Me.DtToDate.Name = "DtToDate"
        Me.DtToDate.Size = New System.Drawing.Size(93, 20)
        Me.DtToDate.TabIndex = 11
        '
        'cboPeriod
        '
        Me.cboPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPeriod.Location = New System.Drawing.Point(1164, 6)
        Me.cboPeriod.MaxDropDownItems = 11
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.Size = New System.Drawing.Size(189, 21)
        Me.cboPeriod.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1119, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Period"
        '
        'DtFromDate
        '
        Me.DtFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFromDate.Location = New System.Drawing.Point(1164, 31)
        Me.DtFromDate.Name = "DtFromDate"
        Me.DtFromDate.Size = New System.Drawing.Size(93, 20)
        Me.DtFromDate.TabIndex = 8
        '
        'btnAddbooking
        '
        Me.btnAddbooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddbooking.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddbooking.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAddbooking.Appearance.Options.UseFont = True
        Me.btnAddbooking.Appearance.Options.UseForeColor = True
        Me.btnAddbooking.Location = New System.Drawing.Point(838, 10)
        Me.btnAddbooking.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnAddbooking.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAddbooking.Name = "btnAddbooking"
        Me.btnAddbooking.Size = New System.Drawing.Size(122, 36)
        Me.btnAddbooking.TabIndex = 3
        Me.btnAddbooking.Text = "Add Booking"
        '
        'btnRefreshList
        '
        Me.btnRefreshList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshList.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshList.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRefreshList.Appearance.Options.UseFont = True
        Me.btnRefreshList.Appearance.Options.UseForeColor = True
        Me.btnRefreshList.Location = New System.Drawing.Point(981, 10)
        Me.btnRefreshList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshList.Name = "btnRefreshList"
        Me.btnRefreshList.Size = New System.Drawing.Size(122, 36)
        Me.btnRefreshList.TabIndex = 2
        Me.btnRefreshList.Text = "Refresh List"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Bookings"
        '
        'gcBookings
        '
        Me.gcBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcBookings.ContextMenuStrip = Me.cmBookings
        Me.gcBookings.Location = New System.Drawing.Point(3, 66)
        Me.gcBookings.MainView = Me.GridView1
        Me.gcBookings.Name = "gcBookings"
        Me.gcBookings.Size = New System.Drawing.Size(1359, 669)
        Me.gcBookings.TabIndex = 2
        Me.gcBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'cmBookings
        '
        Me.cmBookings.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.cmBookings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewBooking, Me.mnuViewBooking, Me.ToolStripMenuItem1, Me.MnuDeleteBooking})
        Me.cmBookings.Name = "ContextMenuStrip1"
        Me.cmBookings.Size = New System.Drawing.Size(172, 76)
        '
        'mnuNewBooking
        '
        Me.mnuNewBooking.Name = "mnuNewBooking"
        Me.mnuNewBooking.Size = New System.Drawing.Size(171, 22)
        Me.mnuNewBooking.Text = "New Booking"
        '
        'mnuViewBooking
        '
        Me.mnuViewBooking.Name = "mnuViewBooking"
        Me.mnuViewBooking.Size = New System.Drawing.Size(171, 22)
        Me.mnuViewBooking.Text = "View/Edit Booking"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 6)
        '
        'MnuDeleteBooking
        '
        Me.MnuDeleteBooking.Name = "MnuDeleteBooking"
        Me.MnuDeleteBooking.Size = New System.Drawing.Size(171, 22)
        Me.MnuDeleteBooking.Text = "Delete Booking"
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Teal
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Hazardous, Me.BookingKey, Me.Status, Me.CustomerReference, Me.CustomerName, Me.Revenue, Me.Cost, Me.PL, Me.CollectName, Me.CollectTown, Me.DeliverName, Me.DeliverTown, Me.PackageQuantity, Me.Weight, Me.Deck, Me.Cube, Me.CountryOfDespatch, Me.CountryOfDestinationKey, Me.BookingDate})
        Me.GridView1.GridControl = Me.gcBookings
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Hazardous
        '
        Me.Hazardous.Caption = "HZ"
        Me.Hazardous.FieldName = "Hazardous"
        Me.Hazardous.Name = "Hazardous"
        Me.Hazardous.Visible = True
        Me.Hazardous.VisibleIndex = 0
        Me.Hazardous.Width = 25
        '
        'BookingKey
        '
        Me.BookingKey.Caption = "ID"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 1
        Me.BookingKey.Width = 50
        '
        'Status
        '
        Me.Status.Caption = "S"
        Me.Status.FieldName = "StatusKey"
        Me.Status.Name = "Status"
        Me.Status.Visible = True
        Me.Status.VisibleIndex = 2
        Me.Status.Width = 27
        '
        'CustomerReference
        '
        Me.CustomerReference.AppearanceCell.Options.UseTextOptions = True
        Me.CustomerReference.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CustomerReference.Caption = "Cus Ref"
        Me.CustomerReference.FieldName = "CustomerReference"
        Me.CustomerReference.Name = "CustomerReference"
        Me.CustomerReference.Visible = True
        Me.CustomerReference.VisibleIndex = 3
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer Name"
        Me.CustomerName.FieldName = "CustomerName"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 4
        Me.CustomerName.Width = 200
        '
        'Revenue
        '
        Me.Revenue.AppearanceCell.Options.UseTextOptions = True
        Me.Revenue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Revenue.AppearanceHeader.Options.UseTextOptions = True
        Me.Revenue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Revenue.Caption = "Rev"
        Me.Revenue.FieldName = "Revenue"
        Me.Revenue.Name = "Revenue"
        Me.Revenue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Revenue", "{0:0.00}")})
        Me.Revenue.Visible = True
        Me.Revenue.VisibleIndex = 5
        Me.Revenue.Width = 65
        '
        'Cost
        '
        Me.Cost.AppearanceCell.Options.UseTextOptions = True
        Me.Cost.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cost.AppearanceHeader.Options.UseTextOptions = True
        Me.Cost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cost.Caption = "Cost"
        Me.Cost.FieldName = "Cost"
        Me.Cost.Name = "Cost"
        Me.Cost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cost", "{0:0.00}")})
        Me.Cost.Visible = True
        Me.Cost.VisibleIndex = 6
        Me.Cost.Width = 65
        '
        'PL
        '
        Me.PL.AppearanceCell.Options.UseTextOptions = True
        Me.PL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PL.AppearanceHeader.Options.UseTextOptions = True
        Me.PL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PL.Caption = "P/L"
        Me.PL.FieldName = "PL"
        Me.PL.Name = "PL"
        Me.PL.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PL", "{0:0.00}")})
        Me.PL.UnboundExpression = "[Revenue] + [Cost]"
        Me.PL.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.PL.Visible = True
        Me.PL.VisibleIndex = 7
        Me.PL.Width = 65
        '
        'CollectName
        '
        Me.CollectName.Caption = "Collect Name"
        Me.CollectName.FieldName = "CollectName"
        Me.CollectName.Name = "CollectName"
        Me.CollectName.Visible = True
        Me.CollectName.VisibleIndex = 8
        Me.CollectName.Width = 200
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "Collect Town"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 9
        Me.CollectTown.Width = 120
        '
        'DeliverName
        '
        Me.DeliverName.Caption = "Deliver Name"
        Me.DeliverName.FieldName = "DeliverName"
        Me.DeliverName.Name = "DeliverName"
        Me.DeliverName.Visible = True
        Me.DeliverName.VisibleIndex = 10
        Me.DeliverName.Width = 200
        '
        'DeliverTown
        '
        Me.DeliverTown.Caption = "Deliver Town"
        Me.DeliverTown.FieldName = "DeliverTown"
        Me.DeliverTown.Name = "DeliverTown"
        Me.DeliverTown.Visible = True
        Me.DeliverTown.VisibleIndex = 11
        Me.DeliverTown.Width = 120
        '
        'PackageQuantity
        '
        Me.PackageQuantity.Caption = "Items"
        Me.PackageQuantity.FieldName = "PackageQuantity"
        Me.PackageQuantity.Name = "PackageQuantity"
        Me.PackageQuantity.Visible = True
        Me.PackageQuantity.VisibleIndex = 12
        Me.PackageQuantity.Width = 50
        '
        'Weight
        '
        Me.Weight.AppearanceCell.Options.UseTextOptions = True
        Me.Weight.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Weight.AppearanceHeader.Options.UseTextOptions = True
        Me.Weight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 13
        Me.Weight.Width = 65
        '
        'Deck
        '
        Me.Deck.AppearanceCell.Options.UseTextOptions = True
        Me.Deck.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Deck.AppearanceHeader.Options.UseTextOptions = True
        Me.Deck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Deck.Caption = "Deck"
        Me.Deck.FieldName = "DeckMetres"
        Me.Deck.Name = "Deck"
        Me.Deck.Visible = True
        Me.Deck.VisibleIndex = 14
        Me.Deck.Width = 50
        '
        'Cube
        '
        Me.Cube.AppearanceCell.Options.UseTextOptions = True
        Me.Cube.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cube.AppearanceHeader.Options.UseTextOptions = True
        Me.Cube.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cube.Caption = "Cube"
        Me.Cube.FieldName = "Volume"
        Me.Cube.Name = "Cube"
        Me.Cube.Visible = True
        Me.Cube.VisibleIndex = 15
        Me.Cube.Width = 50
        '
        'CountryOfDespatch
        '
        Me.CountryOfDespatch.Caption = "O"
        Me.CountryOfDespatch.FieldName = "OriginCustomsCode"
        Me.CountryOfDespatch.Name = "CountryOfDespatch"
        Me.CountryOfDespatch.Visible = True
        Me.CountryOfDespatch.VisibleIndex = 16
        Me.CountryOfDespatch.Width = 30
        '
        'CountryOfDestinationKey
        '
        Me.CountryOfDestinationKey.Caption = "D"
        Me.CountryOfDestinationKey.FieldName = "DestinationCustomsCode"
        Me.CountryOfDestinationKey.Name = "CountryOfDestinationKey"
        Me.CountryOfDestinationKey.Visible = True
        Me.CountryOfDestinationKey.VisibleIndex = 17
        Me.CountryOfDestinationKey.Width = 30
        '
        'BookingDate
        '
        Me.BookingDate.Caption = "Booked On"
        Me.BookingDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.BookingDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BookingDate.FieldName = "EntryCreatedOn"
        Me.BookingDate.Name = "BookingDate"
        Me.BookingDate.Visible = True
        Me.BookingDate.VisibleIndex = 18
        Me.BookingDate.Width = 120
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "icon_bookings_red.png")
        Me.ImageCollection1.Images.SetKeyName(1, "icon_bookings_orange.png")
        Me.ImageCollection1.Images.SetKeyName(2, "icon_bookings_yellow.png")
        Me.ImageCollection1.Images.SetKeyName(3, "icon_bookings.png")
        Me.ImageCollection1.Images.SetKeyName(4, "icon_bookings_teal.png")
        Me.ImageCollection1.Images.SetKeyName(5, "icon_bookings_blue.png")
        Me.ImageCollection1.Images.SetKeyName(6, "warning_16x16.png")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 769)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1365, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BackColor = System.Drawing.Color.Silver
        Me.StatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(136, 17)
        Me.StatusLabel1.Text = "Total Bookings Showing:"
        '
        'BtnRestoreColumns
        '
        Me.BtnRestoreColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRestoreColumns.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRestoreColumns.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRestoreColumns.Appearance.Options.UseBackColor = True
        Me.BtnRestoreColumns.Appearance.Options.UseFont = True
        Me.BtnRestoreColumns.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BtnRestoreColumns.Location = New System.Drawing.Point(1122, 741)
        Me.BtnRestoreColumns.Name = "BtnRestoreColumns"
        Me.BtnRestoreColumns.Size = New System.Drawing.Size(121, 23)
        Me.BtnRestoreColumns.TabIndex = 20
        Me.BtnRestoreColumns.Text = "Restore Columns"
        '
        'btnSaveColumns
        '
        Me.btnSaveColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveColumns.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSaveColumns.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveColumns.Appearance.Options.UseBackColor = True
        Me.btnSaveColumns.Appearance.Options.UseFont = True
        Me.btnSaveColumns.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnSaveColumns.Location = New System.Drawing.Point(1249, 741)
        Me.btnSaveColumns.Name = "btnSaveColumns"
        Me.btnSaveColumns.Size = New System.Drawing.Size(104, 23)
        Me.btnSaveColumns.TabIndex = 19
        Me.btnSaveColumns.Text = "Save Columns"
        '
        'BtnInvoicing
        '
        Me.BtnInvoicing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnInvoicing.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnInvoicing.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInvoicing.Appearance.Options.UseBackColor = True
        Me.BtnInvoicing.Appearance.Options.UseFont = True
        Me.BtnInvoicing.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BtnInvoicing.Location = New System.Drawing.Point(498, 741)
        Me.BtnInvoicing.Name = "BtnInvoicing"
        Me.BtnInvoicing.Size = New System.Drawing.Size(93, 23)
        Me.BtnInvoicing.TabIndex = 21
        Me.BtnInvoicing.Text = "Invoicing"
        '
        'BtnSearch
        '
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnSearch.Appearance.Options.UseFont = True
        Me.BtnSearch.Appearance.Options.UseForeColor = True
        Me.BtnSearch.Location = New System.Drawing.Point(334, 741)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(75, 23)
        Me.BtnSearch.TabIndex = 28
        Me.BtnSearch.Text = "Find"
        '
        'RgSearch
        '
        Me.RgSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RgSearch.Location = New System.Drawing.Point(6, 740)
        Me.RgSearch.Name = "RgSearch"
        Me.RgSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RgSearch.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.RgSearch.Properties.Appearance.Options.UseFont = True
        Me.RgSearch.Properties.Appearance.Options.UseForeColor = True
        Me.RgSearch.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Booking No"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Customer Ref")})
        Me.RgSearch.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.RgSearch.Size = New System.Drawing.Size(228, 25)
        Me.RgSearch.TabIndex = 27
        '
        'TxtSearchKey
        '
        Me.TxtSearchKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSearchKey.Location = New System.Drawing.Point(246, 741)
        Me.TxtSearchKey.Name = "TxtSearchKey"
        Me.TxtSearchKey.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearchKey.Properties.Appearance.Options.UseFont = True
        Me.TxtSearchKey.Size = New System.Drawing.Size(82, 22)
        Me.TxtSearchKey.TabIndex = 26
        '
        'BtnPrintGrid
        '
        Me.BtnPrintGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintGrid.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPrintGrid.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintGrid.Appearance.Options.UseBackColor = True
        Me.BtnPrintGrid.Appearance.Options.UseFont = True
        Me.BtnPrintGrid.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BtnPrintGrid.Location = New System.Drawing.Point(631, 741)
        Me.BtnPrintGrid.Name = "BtnPrintGrid"
        Me.BtnPrintGrid.Size = New System.Drawing.Size(178, 23)
        Me.BtnPrintGrid.TabIndex = 29
        Me.BtnPrintGrid.Text = "Print/Export Grid Data"
        '
        'BtnShowIncompleteBookings
        '
        Me.BtnShowIncompleteBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnShowIncompleteBookings.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnShowIncompleteBookings.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShowIncompleteBookings.Appearance.Options.UseBackColor = True
        Me.BtnShowIncompleteBookings.Appearance.Options.UseFont = True
        Me.BtnShowIncompleteBookings.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.BtnShowIncompleteBookings.Location = New System.Drawing.Point(825, 741)
        Me.BtnShowIncompleteBookings.Name = "BtnShowIncompleteBookings"
        Me.BtnShowIncompleteBookings.Size = New System.Drawing.Size(178, 23)
        Me.BtnShowIncompleteBookings.TabIndex = 30
        Me.BtnShowIncompleteBookings.Text = "Show Active Bookings"
        '
        'FBookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1365, 791)
        Me.Controls.Add(Me.BtnShowIncompleteBookings)
        Me.Controls.Add(Me.BtnPrintGrid)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.RgSearch)
        Me.Controls.Add(Me.TxtSearchKey)
        Me.Controls.Add(Me.BtnInvoicing)
        Me.Controls.Add(Me.BtnRestoreColumns)
        Me.Controls.Add(Me.btnSaveColumns)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.gcBookings)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FBookings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDALRIVIOBookings"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmBookings.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.RgSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearchKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBookings As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmBookings As ContextMenuStrip
    Friend WithEvents mnuViewBooking As ToolStripMenuItem
    Friend WithEvents mnuNewBooking As ToolStripMenuItem
    Friend WithEvents btnAddbooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefreshList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BookingKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Deck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cube As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents CustomerReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents BtnRestoreColumns As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveColumns As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel1 As ToolStripStatusLabel
    Friend WithEvents CountryOfDespatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CountryOfDestinationKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PackageQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BookingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DtToDate As DateTimePicker
    Friend WithEvents cboPeriod As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DtFromDate As DateTimePicker
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Hazardous As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpCustomer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BtnResetToAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Revenue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnInvoicing As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RgSearch As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TxtSearchKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents MnuDeleteBooking As ToolStripMenuItem
    Friend WithEvents BtnPrintGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnShowIncompleteBookings As DevExpress.XtraEditors.SimpleButton
End Class
