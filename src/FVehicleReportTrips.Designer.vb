<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FVehicleReportTrips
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FVehicleReportTrips))
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        TxtVehicleReg = New DevExpress.XtraEditors.TextEdit()
        btnRefreshTripList = New DevExpress.XtraEditors.SimpleButton()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        DateTimePicker2 = New DateTimePicker()
        cboPeriod = New ComboBox()
        DateTimePicker1 = New DateTimePicker()
        LblVehicle = New DevExpress.XtraEditors.LabelControl()
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        CmTrips = New ContextMenuStrip(components)
        MnuViewTrip = New ToolStripMenuItem()
        MnuTripComplete = New ToolStripMenuItem()
        ToolStripMenuItem1 = New ToolStripSeparator()
        MnuDeleteTrip = New ToolStripMenuItem()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        TripStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        TripNo = New DevExpress.XtraGrid.Columns.GridColumn()
        TotalLoads = New DevExpress.XtraGrid.Columns.GridColumn()
        LoadsDelivered = New DevExpress.XtraGrid.Columns.GridColumn()
        StartCollect = New DevExpress.XtraGrid.Columns.GridColumn()
        EndDeliver = New DevExpress.XtraGrid.Columns.GridColumn()
        Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Cube = New DevExpress.XtraGrid.Columns.GridColumn()
        Revenue = New DevExpress.XtraGrid.Columns.GridColumn()
        BtnClose = New DevExpress.XtraEditors.SimpleButton()
        ImageCollection1 = New DevExpress.Utils.ImageCollection(components)
        BtnCleanTrips = New DevExpress.XtraEditors.SimpleButton()
        BtnCleanHaulierTrips = New DevExpress.XtraEditors.SimpleButton()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(TxtVehicleReg.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CmTrips.SuspendLayout()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImageCollection1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Appearance.BackColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        PanelControl1.Appearance.Options.UseBackColor = True
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl1.Controls.Add(TxtVehicleReg)
        PanelControl1.Controls.Add(btnRefreshTripList)
        PanelControl1.Controls.Add(LabelControl4)
        PanelControl1.Controls.Add(DateTimePicker2)
        PanelControl1.Controls.Add(cboPeriod)
        PanelControl1.Controls.Add(DateTimePicker1)
        PanelControl1.Controls.Add(LblVehicle)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Location = New Point(0, 0)
        PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(855, 66)
        PanelControl1.TabIndex = 2
        ' 
        ' TxtVehicleReg
        ' 
        TxtVehicleReg.Enabled = False
        TxtVehicleReg.Location = New Point(85, 21)
        TxtVehicleReg.Name = "TxtVehicleReg"
        TxtVehicleReg.Size = New Size(242, 22)
        TxtVehicleReg.TabIndex = 14
        ' 
        ' btnRefreshTripList
        ' 
        btnRefreshTripList.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnRefreshTripList.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnRefreshTripList.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        btnRefreshTripList.Appearance.Options.UseFont = True
        btnRefreshTripList.Appearance.Options.UseForeColor = True
        btnRefreshTripList.Location = New Point(697, 13)
        btnRefreshTripList.LookAndFeel.SkinName = "DevExpress Dark Style"
        btnRefreshTripList.LookAndFeel.UseDefaultLookAndFeel = False
        btnRefreshTripList.Name = "btnRefreshTripList"
        btnRefreshTripList.Size = New Size(146, 37)
        btnRefreshTripList.TabIndex = 12
        btnRefreshTripList.Text = "&Refresh Trip List"
        ' 
        ' LabelControl4
        ' 
        LabelControl4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelControl4.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New Point(447, 15)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(36, 16)
        LabelControl4.TabIndex = 11
        LabelControl4.Text = "Period"
        LabelControl4.Visible = False
        ' 
        ' DateTimePicker2
        ' 
        DateTimePicker2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DateTimePicker2.Format = DateTimePickerFormat.[Short]
        DateTimePicker2.Location = New Point(589, 39)
        DateTimePicker2.Name = "DateTimePicker2"
        DateTimePicker2.Size = New Size(93, 20)
        DateTimePicker2.TabIndex = 10
        DateTimePicker2.Visible = False
        ' 
        ' cboPeriod
        ' 
        cboPeriod.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        cboPeriod.Location = New Point(493, 12)
        cboPeriod.MaxDropDownItems = 11
        cboPeriod.Name = "cboPeriod"
        cboPeriod.Size = New Size(189, 21)
        cboPeriod.TabIndex = 9
        cboPeriod.Visible = False
        ' 
        ' DateTimePicker1
        ' 
        DateTimePicker1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        DateTimePicker1.Format = DateTimePickerFormat.[Short]
        DateTimePicker1.Location = New Point(493, 39)
        DateTimePicker1.Name = "DateTimePicker1"
        DateTimePicker1.Size = New Size(93, 20)
        DateTimePicker1.TabIndex = 8
        DateTimePicker1.Visible = False
        ' 
        ' LblVehicle
        ' 
        LblVehicle.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblVehicle.Appearance.Options.UseFont = True
        LblVehicle.Location = New Point(24, 24)
        LblVehicle.Name = "LblVehicle"
        LblVehicle.Size = New Size(41, 16)
        LblVehicle.TabIndex = 0
        LblVehicle.Text = "Vehicle"
        ' 
        ' GridControl1
        ' 
        GridControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GridControl1.ContextMenuStrip = CmTrips
        GridControl1.Location = New Point(0, 72)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(855, 683)
        GridControl1.TabIndex = 3
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' 
        ' CmTrips
        ' 
        CmTrips.Items.AddRange(New ToolStripItem() {MnuViewTrip, MnuTripComplete, ToolStripMenuItem1, MnuDeleteTrip})
        CmTrips.Name = "CmTreeview"
        CmTrips.Size = New Size(150, 76)
        ' 
        ' MnuViewTrip
        ' 
        MnuViewTrip.Name = "MnuViewTrip"
        MnuViewTrip.Size = New Size(149, 22)
        MnuViewTrip.Text = "View Trip"
        ' 
        ' MnuTripComplete
        ' 
        MnuTripComplete.Name = "MnuTripComplete"
        MnuTripComplete.Size = New Size(149, 22)
        MnuTripComplete.Text = "Trip Complete"
        MnuTripComplete.Visible = False
        ' 
        ' ToolStripMenuItem1
        ' 
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New Size(146, 6)
        ' 
        ' MnuDeleteTrip
        ' 
        MnuDeleteTrip.Name = "MnuDeleteTrip"
        MnuDeleteTrip.Size = New Size(149, 22)
        MnuDeleteTrip.Text = "Delete Trip"
        ' 
        ' GridView1
        ' 
        GridView1.Appearance.HeaderPanel.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GridView1.Appearance.HeaderPanel.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        GridView1.Appearance.HeaderPanel.Options.UseFont = True
        GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        GridView1.AppearancePrint.HeaderPanel.Font = New Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        GridView1.ColumnPanelRowHeight = 40
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {TripStatus, TripNo, TotalLoads, LoadsDelivered, StartCollect, EndDeliver, Weight, Deck, Cube, Revenue})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        GridView1.OptionsView.ShowFooter = True
        GridView1.OptionsView.ShowGroupPanel = False
        ' 
        ' TripStatus
        ' 
        TripStatus.Caption = "S"
        TripStatus.FieldName = "TripStatus"
        TripStatus.Name = "TripStatus"
        TripStatus.Visible = True
        TripStatus.VisibleIndex = 0
        TripStatus.Width = 28
        ' 
        ' TripNo
        ' 
        TripNo.Caption = "Trip No"
        TripNo.FieldName = "TripKey"
        TripNo.Name = "TripNo"
        TripNo.Visible = True
        TripNo.VisibleIndex = 1
        TripNo.Width = 60
        ' 
        ' TotalLoads
        ' 
        TotalLoads.Caption = "Total Loads"
        TotalLoads.FieldName = "TotalLoads"
        TotalLoads.Name = "TotalLoads"
        TotalLoads.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalLoads", "{0000}")})
        TotalLoads.Visible = True
        TotalLoads.VisibleIndex = 2
        ' 
        ' LoadsDelivered
        ' 
        LoadsDelivered.Caption = "Loads Delivered"
        LoadsDelivered.FieldName = "LoadsDelivered"
        LoadsDelivered.Name = "LoadsDelivered"
        LoadsDelivered.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LoadsDelivered", "{0000}")})
        LoadsDelivered.Visible = True
        LoadsDelivered.VisibleIndex = 3
        ' 
        ' StartCollect
        ' 
        StartCollect.Caption = "First Collection"
        StartCollect.FieldName = "StartCollect"
        StartCollect.Name = "StartCollect"
        StartCollect.Visible = True
        StartCollect.VisibleIndex = 4
        ' 
        ' EndDeliver
        ' 
        EndDeliver.Caption = "Last Delivery"
        EndDeliver.FieldName = "EndDeliver"
        EndDeliver.Name = "EndDeliver"
        EndDeliver.Visible = True
        EndDeliver.VisibleIndex = 5
        ' 
        ' Weight
        ' 
        Weight.AppearanceHeader.Options.UseTextOptions = True
        Weight.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Weight.Caption = "Weight"
        Weight.FieldName = "Weight"
        Weight.Name = "Weight"
        Weight.Visible = True
        Weight.VisibleIndex = 6
        Weight.Width = 55
        ' 
        ' Deck
        ' 
        Deck.AppearanceHeader.Options.UseTextOptions = True
        Deck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Deck.Caption = "Deck"
        Deck.FieldName = "Deck"
        Deck.Name = "Deck"
        Deck.Visible = True
        Deck.VisibleIndex = 7
        Deck.Width = 50
        ' 
        ' Cube
        ' 
        Cube.AppearanceHeader.Options.UseTextOptions = True
        Cube.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Cube.Caption = "Cube"
        Cube.FieldName = "Cube"
        Cube.Name = "Cube"
        Cube.Visible = True
        Cube.VisibleIndex = 8
        Cube.Width = 50
        ' 
        ' Revenue
        ' 
        Revenue.AppearanceHeader.Options.UseTextOptions = True
        Revenue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Revenue.Caption = "Revenue"
        Revenue.FieldName = "Revenue"
        Revenue.Name = "Revenue"
        Revenue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Revenue", "{0:0.00}")})
        Revenue.Visible = True
        Revenue.VisibleIndex = 9
        Revenue.Width = 70
        ' 
        ' BtnClose
        ' 
        BtnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BtnClose.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnClose.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        BtnClose.Appearance.Options.UseFont = True
        BtnClose.Appearance.Options.UseForeColor = True
        BtnClose.Location = New Point(744, 761)
        BtnClose.Name = "BtnClose"
        BtnClose.Size = New Size(90, 37)
        BtnClose.TabIndex = 7
        BtnClose.Text = "Close"
        ' 
        ' ImageCollection1
        ' 
        ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        ImageCollection1.Images.SetKeyName(0, "truck_green.png")
        ImageCollection1.Images.SetKeyName(1, "truck_red.png")
        ImageCollection1.InsertGalleryImage("warning_16x16.png", "images/status/warning_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/status/warning_16x16.png"), 2)
        ImageCollection1.Images.SetKeyName(2, "warning_16x16.png")
        ImageCollection1.Images.SetKeyName(3, "icon_vehicles-blue.png")
        ImageCollection1.Images.SetKeyName(4, "icon_vehicles-green.png")
        ImageCollection1.Images.SetKeyName(5, "icon_vehicles-orange.png")
        ImageCollection1.Images.SetKeyName(6, "icon_vehicles-red.png")
        ImageCollection1.Images.SetKeyName(7, "icon_vehicles-yellow.png")
        ImageCollection1.Images.SetKeyName(8, "icon_trips_blue.png")
        ImageCollection1.Images.SetKeyName(9, "icon_trips_green.png")
        ImageCollection1.Images.SetKeyName(10, "icon_trips_orange.png")
        ImageCollection1.Images.SetKeyName(11, "icon_trips_red.png")
        ImageCollection1.Images.SetKeyName(12, "icon_trips_teal.png")
        ImageCollection1.Images.SetKeyName(13, "icon_trips_yellow.png")
        ' 
        ' BtnCleanTrips
        ' 
        BtnCleanTrips.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BtnCleanTrips.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCleanTrips.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        BtnCleanTrips.Appearance.Options.UseFont = True
        BtnCleanTrips.Appearance.Options.UseForeColor = True
        BtnCleanTrips.Location = New Point(12, 761)
        BtnCleanTrips.Name = "BtnCleanTrips"
        BtnCleanTrips.Size = New Size(178, 37)
        BtnCleanTrips.TabIndex = 8
        BtnCleanTrips.Text = "Clean Vehicle Trips"
        ' 
        ' BtnCleanHaulierTrips
        ' 
        BtnCleanHaulierTrips.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BtnCleanHaulierTrips.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnCleanHaulierTrips.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
        BtnCleanHaulierTrips.Appearance.Options.UseFont = True
        BtnCleanHaulierTrips.Appearance.Options.UseForeColor = True
        BtnCleanHaulierTrips.Location = New Point(222, 761)
        BtnCleanHaulierTrips.Name = "BtnCleanHaulierTrips"
        BtnCleanHaulierTrips.Size = New Size(178, 37)
        BtnCleanHaulierTrips.TabIndex = 9
        BtnCleanHaulierTrips.Text = "Clean Haulier Trips"
        ' 
        ' FVehicleReportTrips
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(855, 810)
        Controls.Add(BtnCleanHaulierTrips)
        Controls.Add(BtnCleanTrips)
        Controls.Add(BtnClose)
        Controls.Add(GridControl1)
        Controls.Add(PanelControl1)
        IconOptions.Image = My.Resources.Resources.dalrivio_text
        LookAndFeel.SkinName = "DevExpress Dark Style"
        LookAndFeel.UseDefaultLookAndFeel = False
        Name = "FVehicleReportTrips"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterParent
        Text = "Vehicle Trip Report"
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        PanelControl1.PerformLayout()
        CType(TxtVehicleReg.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CmTrips.ResumeLayout(False)
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(ImageCollection1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtVehicleReg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnRefreshTripList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents cboPeriod As ComboBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents LblVehicle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TripNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Deck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cube As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Revenue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalLoads As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadsDelivered As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents TripStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmTrips As ContextMenuStrip
    Friend WithEvents MnuTripComplete As ToolStripMenuItem
    Friend WithEvents StartCollect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDeliver As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents MnuDeleteTrip As ToolStripMenuItem
    Friend WithEvents MnuViewTrip As ToolStripMenuItem
    Friend WithEvents BtnCleanTrips As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCleanHaulierTrips As DevExpress.XtraEditors.SimpleButton
End Class
