<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FLoads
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLoads))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.DeDeliverDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GcLoadList = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuViewLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMarkAsDelivered = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LoadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DeDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeDeliverDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcLoadList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.DeDeliverDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1387, 61)
        Me.PanelControl1.TabIndex = 0
        '
        'DeDeliverDate
        '
        Me.DeDeliverDate.EditValue = Nothing
        Me.DeDeliverDate.Enabled = False
        Me.DeDeliverDate.Location = New System.Drawing.Point(228, 20)
        Me.DeDeliverDate.Name = "DeDeliverDate"
        Me.DeDeliverDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeDeliverDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeDeliverDate.Size = New System.Drawing.Size(130, 22)
        Me.DeDeliverDate.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(188, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Viewing Undelivered Loads For"
        '
        'GcLoadList
        '
        Me.GcLoadList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GcLoadList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GcLoadList.Location = New System.Drawing.Point(0, 67)
        Me.GcLoadList.MainView = Me.GridView1
        Me.GcLoadList.Name = "GcLoadList"
        Me.GcLoadList.Size = New System.Drawing.Size(1387, 732)
        Me.GcLoadList.TabIndex = 1
        Me.GcLoadList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewLoad, Me.MnuMarkAsDelivered})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 48)
        '
        'MnuViewLoad
        '
        Me.MnuViewLoad.Name = "MnuViewLoad"
        Me.MnuViewLoad.Size = New System.Drawing.Size(177, 22)
        Me.MnuViewLoad.Text = "View Booking/Load"
        '
        'MnuMarkAsDelivered
        '
        Me.MnuMarkAsDelivered.Name = "MnuMarkAsDelivered"
        Me.MnuMarkAsDelivered.Size = New System.Drawing.Size(177, 22)
        Me.MnuMarkAsDelivered.Text = "Mark As Delivered"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LoadStatus, Me.BookingKey, Me.LoadKey, Me.CustomerName, Me.CollectName, Me.CollectTown, Me.CollectPostcode, Me.DeliverName, Me.DeliverTown, Me.DeliverPostcode, Me.Weight, Me.LoadRate})
        Me.GridView1.GridControl = Me.GcLoadList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        '
        'LoadStatus
        '
        Me.LoadStatus.Caption = "S"
        Me.LoadStatus.FieldName = "LoadStatus"
        Me.LoadStatus.Name = "LoadStatus"
        Me.LoadStatus.Visible = True
        Me.LoadStatus.VisibleIndex = 0
        Me.LoadStatus.Width = 28
        '
        'BookingKey
        '
        Me.BookingKey.Caption = "Booking ID"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 1
        Me.BookingKey.Width = 70
        '
        'LoadKey
        '
        Me.LoadKey.Caption = "Load ID"
        Me.LoadKey.FieldName = "LoadKey"
        Me.LoadKey.Name = "LoadKey"
        Me.LoadKey.Visible = True
        Me.LoadKey.VisibleIndex = 2
        Me.LoadKey.Width = 60
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer"
        Me.CustomerName.FieldName = "CustomerName"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 3
        Me.CustomerName.Width = 200
        '
        'CollectName
        '
        Me.CollectName.Caption = "Collect Name"
        Me.CollectName.FieldName = "CollectName"
        Me.CollectName.Name = "CollectName"
        Me.CollectName.Visible = True
        Me.CollectName.VisibleIndex = 4
        Me.CollectName.Width = 200
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "Collect Town"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 5
        Me.CollectTown.Width = 150
        '
        'CollectPostcode
        '
        Me.CollectPostcode.Caption = "Collect Postcode"
        Me.CollectPostcode.FieldName = "CollectPostcode"
        Me.CollectPostcode.Name = "CollectPostcode"
        Me.CollectPostcode.Visible = True
        Me.CollectPostcode.VisibleIndex = 6
        '
        'DeliverName
        '
        Me.DeliverName.Caption = "Deliver Name"
        Me.DeliverName.FieldName = "DeliverName"
        Me.DeliverName.Name = "DeliverName"
        Me.DeliverName.Visible = True
        Me.DeliverName.VisibleIndex = 7
        Me.DeliverName.Width = 200
        '
        'DeliverTown
        '
        Me.DeliverTown.Caption = "Deliver Town"
        Me.DeliverTown.FieldName = "DeliverTown"
        Me.DeliverTown.Name = "DeliverTown"
        Me.DeliverTown.Visible = True
        Me.DeliverTown.VisibleIndex = 8
        Me.DeliverTown.Width = 150
        '
        'DeliverPostcode
        '
        Me.DeliverPostcode.Caption = "Deliver Postcode"
        Me.DeliverPostcode.FieldName = "DeliverPostcode"
        Me.DeliverPostcode.Name = "DeliverPostcode"
        Me.DeliverPostcode.Visible = True
        Me.DeliverPostcode.VisibleIndex = 9
        '
        'Weight
        '
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 10
        '
        'LoadRate
        '
        Me.LoadRate.Caption = "Load Rate"
        Me.LoadRate.FieldName = "ActualRate"
        Me.LoadRate.Name = "LoadRate"
        Me.LoadRate.Visible = True
        Me.LoadRate.VisibleIndex = 11
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Location = New System.Drawing.Point(1268, 814)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(92, 30)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "&Close"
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
        '
        'FLoads
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1387, 864)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GcLoadList)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FLoads.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FLoads"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loads"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DeDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeDeliverDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcLoadList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcLoadList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeDeliverDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BookingKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectPostcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverPostcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents MnuViewLoad As ToolStripMenuItem
    Friend WithEvents MnuMarkAsDelivered As ToolStripMenuItem
    Friend WithEvents LoadStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
End Class
