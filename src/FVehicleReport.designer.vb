<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FVehicleReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FVehicleReport))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Carrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleReg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Loadkey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TripNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Customer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cube = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActualRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TxtCarrier = New DevExpress.XtraEditors.TextEdit()
        Me.TxtVehicleReg = New DevExpress.XtraEditors.TextEdit()
        Me.LblCarrier = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefreshLoadList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.LblVehicle = New DevExpress.XtraEditors.LabelControl()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtCarrier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(0, 66)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1306, 550)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Carrier, Me.VehicleReg, Me.Loadkey, Me.TripNo, Me.Customer, Me.CustomerReference, Me.CollectTown, Me.CollectDate, Me.GridColumn6, Me.DeliverDate, Me.Weight, Me.Deck, Me.Cube, Me.ActualRate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualRate", Me.ActualRate, "{0:0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "LoadKey", Me.Loadkey, "{0}")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'Carrier
        '
        Me.Carrier.Caption = "Carrier"
        Me.Carrier.FieldName = "CarrierName"
        Me.Carrier.Name = "Carrier"
        Me.Carrier.Visible = True
        Me.Carrier.VisibleIndex = 0
        Me.Carrier.Width = 180
        '
        'VehicleReg
        '
        Me.VehicleReg.Caption = "Vehicle Reg"
        Me.VehicleReg.FieldName = "VehicleReg"
        Me.VehicleReg.Name = "VehicleReg"
        Me.VehicleReg.Visible = True
        Me.VehicleReg.VisibleIndex = 1
        '
        'Loadkey
        '
        Me.Loadkey.Caption = "Load No"
        Me.Loadkey.FieldName = "LoadKey"
        Me.Loadkey.Name = "Loadkey"
        Me.Loadkey.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "LoadKey", "{0}")})
        Me.Loadkey.Visible = True
        Me.Loadkey.VisibleIndex = 2
        Me.Loadkey.Width = 60
        '
        'TripNo
        '
        Me.TripNo.Caption = "Trip No"
        Me.TripNo.FieldName = "TripKey"
        Me.TripNo.Name = "TripNo"
        Me.TripNo.Visible = True
        Me.TripNo.VisibleIndex = 3
        Me.TripNo.Width = 60
        '
        'Customer
        '
        Me.Customer.Caption = "Customer"
        Me.Customer.FieldName = "Name"
        Me.Customer.Name = "Customer"
        Me.Customer.Visible = True
        Me.Customer.VisibleIndex = 4
        Me.Customer.Width = 180
        '
        'CustomerReference
        '
        Me.CustomerReference.AppearanceHeader.Options.UseTextOptions = True
        Me.CustomerReference.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CustomerReference.Caption = "Customer Reference"
        Me.CustomerReference.FieldName = "CustomerReference"
        Me.CustomerReference.Name = "CustomerReference"
        Me.CustomerReference.Visible = True
        Me.CustomerReference.VisibleIndex = 5
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "Collect Town"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 6
        Me.CollectTown.Width = 120
        '
        'CollectDate
        '
        Me.CollectDate.Caption = "Collect Date"
        Me.CollectDate.FieldName = "CollectDate"
        Me.CollectDate.Name = "CollectDate"
        Me.CollectDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.CollectDate.Visible = True
        Me.CollectDate.VisibleIndex = 7
        Me.CollectDate.Width = 85
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Deliver Town"
        Me.GridColumn6.FieldName = "DeliverTown"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        Me.GridColumn6.Width = 120
        '
        'DeliverDate
        '
        Me.DeliverDate.Caption = "Deliver Date"
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 9
        Me.DeliverDate.Width = 85
        '
        'Weight
        '
        Me.Weight.AppearanceHeader.Options.UseTextOptions = True
        Me.Weight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 10
        Me.Weight.Width = 55
        '
        'Deck
        '
        Me.Deck.AppearanceHeader.Options.UseTextOptions = True
        Me.Deck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Deck.Caption = "Deck"
        Me.Deck.FieldName = "Deck"
        Me.Deck.Name = "Deck"
        Me.Deck.Visible = True
        Me.Deck.VisibleIndex = 11
        Me.Deck.Width = 50
        '
        'Cube
        '
        Me.Cube.AppearanceHeader.Options.UseTextOptions = True
        Me.Cube.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cube.Caption = "Cube"
        Me.Cube.FieldName = "Cube"
        Me.Cube.Name = "Cube"
        Me.Cube.Visible = True
        Me.Cube.VisibleIndex = 12
        Me.Cube.Width = 50
        '
        'ActualRate
        '
        Me.ActualRate.AppearanceHeader.Options.UseTextOptions = True
        Me.ActualRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ActualRate.Caption = "Rate"
        Me.ActualRate.FieldName = "ActualRate"
        Me.ActualRate.Name = "ActualRate"
        Me.ActualRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualRate", "{0:0.00}")})
        Me.ActualRate.Visible = True
        Me.ActualRate.VisibleIndex = 13
        Me.ActualRate.Width = 70
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TxtCarrier)
        Me.PanelControl1.Controls.Add(Me.TxtVehicleReg)
        Me.PanelControl1.Controls.Add(Me.LblCarrier)
        Me.PanelControl1.Controls.Add(Me.btnRefreshLoadList)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.DateTimePicker2)
        Me.PanelControl1.Controls.Add(Me.cboPeriod)
        Me.PanelControl1.Controls.Add(Me.DateTimePicker1)
        Me.PanelControl1.Controls.Add(Me.LblVehicle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1306, 66)
        Me.PanelControl1.TabIndex = 1
        '
        'TxtCarrier
        '
        Me.TxtCarrier.Enabled = False
        Me.TxtCarrier.Location = New System.Drawing.Point(85, 34)
        Me.TxtCarrier.Name = "TxtCarrier"
        Me.TxtCarrier.Size = New System.Drawing.Size(342, 22)
        Me.TxtCarrier.TabIndex = 15
        '
        'TxtVehicleReg
        '
        Me.TxtVehicleReg.Enabled = False
        Me.TxtVehicleReg.Location = New System.Drawing.Point(85, 7)
        Me.TxtVehicleReg.Name = "TxtVehicleReg"
        Me.TxtVehicleReg.Size = New System.Drawing.Size(125, 22)
        Me.TxtVehicleReg.TabIndex = 14
        '
        'LblCarrier
        '
        Me.LblCarrier.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCarrier.Appearance.Options.UseFont = True
        Me.LblCarrier.Location = New System.Drawing.Point(24, 37)
        Me.LblCarrier.Name = "LblCarrier"
        Me.LblCarrier.Size = New System.Drawing.Size(40, 16)
        Me.LblCarrier.TabIndex = 13
        Me.LblCarrier.Text = "Carrier"
        '
        'btnRefreshLoadList
        '
        Me.btnRefreshLoadList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshLoadList.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLoadList.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnRefreshLoadList.Appearance.Options.UseFont = True
        Me.btnRefreshLoadList.Appearance.Options.UseForeColor = True
        Me.btnRefreshLoadList.Location = New System.Drawing.Point(883, 12)
        Me.btnRefreshLoadList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshLoadList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshLoadList.Name = "btnRefreshLoadList"
        Me.btnRefreshLoadList.Size = New System.Drawing.Size(146, 37)
        Me.btnRefreshLoadList.TabIndex = 12
        Me.btnRefreshLoadList.Text = "&Refresh Load List"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(922, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Period"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(1207, 35)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(93, 21)
        Me.DateTimePicker2.TabIndex = 10
        '
        'cboPeriod
        '
        Me.cboPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPeriod.Location = New System.Drawing.Point(1111, 8)
        Me.cboPeriod.MaxDropDownItems = 11
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.Size = New System.Drawing.Size(189, 21)
        Me.cboPeriod.TabIndex = 9
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(1111, 35)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(93, 21)
        Me.DateTimePicker1.TabIndex = 8
        '
        'LblVehicle
        '
        Me.LblVehicle.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVehicle.Appearance.Options.UseFont = True
        Me.LblVehicle.Location = New System.Drawing.Point(24, 10)
        Me.LblVehicle.Name = "LblVehicle"
        Me.LblVehicle.Size = New System.Drawing.Size(41, 16)
        Me.LblVehicle.TabIndex = 0
        Me.LblVehicle.Text = "Vehicle"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Appearance.Options.UseForeColor = True
        Me.BtnClose.Location = New System.Drawing.Point(1173, 632)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 37)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "Close"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrint.Appearance.Options.UseFont = True
        Me.BtnPrint.Appearance.Options.UseForeColor = True
        Me.BtnPrint.Location = New System.Drawing.Point(959, 632)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(180, 37)
        Me.BtnPrint.TabIndex = 7
        Me.BtnPrint.Text = "Print/Export Report"
        '
        'FVehicleReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1306, 678)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GridControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FVehicleReport.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FVehicleReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vehicle Activity Report"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TxtCarrier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Loadkey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Customer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Deck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cube As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActualRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblVehicle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TripNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefreshLoadList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblCarrier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCarrier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVehicleReg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VehicleReg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Carrier As DevExpress.XtraGrid.Columns.GridColumn
End Class
