<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTripSchedule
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DtFromDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DtToDate = New System.Windows.Forms.DateTimePicker()
        Me.btnRefreshList = New DevExpress.XtraEditors.SimpleButton()
        Me.gcTrips = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TripKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TripStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleReg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DriverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Carrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalLoads = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadsDelivered = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TripInstructions = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.gcTrips, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(150, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Trip Schedule"
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.btnRefreshList)
        Me.TopPanel.Controls.Add(Me.DtToDate)
        Me.TopPanel.Controls.Add(Me.LabelControl3)
        Me.TopPanel.Controls.Add(Me.DtFromDate)
        Me.TopPanel.Controls.Add(Me.LabelControl2)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1291, 60)
        Me.TopPanel.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(850, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl2.Text = "From"
        '
        'DtFromDate
        '
        Me.DtFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFromDate.Location = New System.Drawing.Point(888, 20)
        Me.DtFromDate.Name = "DtFromDate"
        Me.DtFromDate.Size = New System.Drawing.Size(93, 20)
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(995, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 16)
        Me.LabelControl3.Text = "To"
        '
        'DtToDate
        '
        Me.DtToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtToDate.Location = New System.Drawing.Point(1017, 20)
        Me.DtToDate.Name = "DtToDate"
        Me.DtToDate.Size = New System.Drawing.Size(93, 20)
        '
        'btnRefreshList
        '
        Me.btnRefreshList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshList.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshList.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnRefreshList.Appearance.Options.UseFont = True
        Me.btnRefreshList.Appearance.Options.UseForeColor = True
        Me.btnRefreshList.Location = New System.Drawing.Point(1139, 12)
        Me.btnRefreshList.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshList.Name = "btnRefreshList"
        Me.btnRefreshList.Size = New System.Drawing.Size(122, 36)
        Me.btnRefreshList.TabIndex = 1
        Me.btnRefreshList.Text = "Refresh List"
        '
        'gcTrips
        '
        Me.gcTrips.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcTrips.Location = New System.Drawing.Point(3, 66)
        Me.gcTrips.MainView = Me.GridView1
        Me.gcTrips.Name = "gcTrips"
        Me.gcTrips.Size = New System.Drawing.Size(1285, 683)
        Me.gcTrips.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TripKey, Me.TripStartDate, Me.VehicleReg, Me.DriverName, Me.Carrier, Me.TotalLoads, Me.LoadsDelivered, Me.Weight, Me.TripInstructions})
        Me.GridView1.GridControl = Me.gcTrips
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'TripKey
        '
        Me.TripKey.Caption = "Trip No"
        Me.TripKey.FieldName = "TripKey"
        Me.TripKey.Name = "TripKey"
        Me.TripKey.Visible = True
        Me.TripKey.VisibleIndex = 0
        Me.TripKey.Width = 60
        '
        'TripStartDate
        '
        Me.TripStartDate.Caption = "Start Date"
        Me.TripStartDate.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.TripStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TripStartDate.FieldName = "TripStartDate"
        Me.TripStartDate.Name = "TripStartDate"
        Me.TripStartDate.Visible = True
        Me.TripStartDate.VisibleIndex = 1
        Me.TripStartDate.Width = 90
        '
        'VehicleReg
        '
        Me.VehicleReg.Caption = "Vehicle"
        Me.VehicleReg.FieldName = "VehicleReg"
        Me.VehicleReg.Name = "VehicleReg"
        Me.VehicleReg.Visible = True
        Me.VehicleReg.VisibleIndex = 2
        Me.VehicleReg.Width = 100
        '
        'DriverName
        '
        Me.DriverName.Caption = "Driver"
        Me.DriverName.FieldName = "DriverName"
        Me.DriverName.Name = "DriverName"
        Me.DriverName.Visible = True
        Me.DriverName.VisibleIndex = 3
        Me.DriverName.Width = 150
        '
        'Carrier
        '
        Me.Carrier.Caption = "Carrier"
        Me.Carrier.FieldName = "Carrier"
        Me.Carrier.Name = "Carrier"
        Me.Carrier.Visible = True
        Me.Carrier.VisibleIndex = 4
        Me.Carrier.Width = 200
        '
        'TotalLoads
        '
        Me.TotalLoads.Caption = "Loads"
        Me.TotalLoads.FieldName = "TotalLoads"
        Me.TotalLoads.Name = "TotalLoads"
        Me.TotalLoads.Visible = True
        Me.TotalLoads.VisibleIndex = 5
        Me.TotalLoads.Width = 60
        '
        'LoadsDelivered
        '
        Me.LoadsDelivered.Caption = "Delivered"
        Me.LoadsDelivered.FieldName = "LoadsDelivered"
        Me.LoadsDelivered.Name = "LoadsDelivered"
        Me.LoadsDelivered.Visible = True
        Me.LoadsDelivered.VisibleIndex = 6
        Me.LoadsDelivered.Width = 70
        '
        'Weight
        '
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 7
        Me.Weight.Width = 70
        '
        'TripInstructions
        '
        Me.TripInstructions.Caption = "Instructions"
        Me.TripInstructions.FieldName = "TripInstructions"
        Me.TripInstructions.Name = "TripInstructions"
        Me.TripInstructions.Visible = True
        Me.TripInstructions.VisibleIndex = 8
        Me.TripInstructions.Width = 350
        '
        'FTripSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1291, 752)
        Me.Controls.Add(Me.gcTrips)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FTripSchedule"
        Me.Text = "Trip Schedule"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.gcTrips, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnRefreshList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcTrips As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TripKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TripStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleReg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DriverName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Carrier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalLoads As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadsDelivered As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TripInstructions As DevExpress.XtraGrid.Columns.GridColumn
End Class
