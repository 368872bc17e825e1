<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTripManager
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTripNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtVehicleReg = New DevExpress.XtraEditors.TextEdit()
        Me.gcLoads = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LoadStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LoadKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Weight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Deck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cube = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActualRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtTripNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TxtVehicleReg)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TxtTripNumber)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1130, 66)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl1.Text = "Trip No"
        '
        'TxtTripNumber
        '
        Me.TxtTripNumber.Enabled = False
        Me.TxtTripNumber.Location = New System.Drawing.Point(85, 21)
        Me.TxtTripNumber.Name = "TxtTripNumber"
        Me.TxtTripNumber.Size = New System.Drawing.Size(100, 22)
        Me.TxtTripNumber.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(215, 24)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl2.Text = "Vehicle"
        '
        'TxtVehicleReg
        '
        Me.TxtVehicleReg.Enabled = False
        Me.TxtVehicleReg.Location = New System.Drawing.Point(270, 21)
        Me.TxtVehicleReg.Name = "TxtVehicleReg"
        Me.TxtVehicleReg.Size = New System.Drawing.Size(242, 22)
        Me.TxtVehicleReg.TabIndex = 2
        '
        'gcLoads
        '
        Me.gcLoads.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcLoads.Location = New System.Drawing.Point(0, 72)
        Me.gcLoads.MainView = Me.GridView1
        Me.gcLoads.Name = "gcLoads"
        Me.gcLoads.Size = New System.Drawing.Size(1130, 420)
        Me.gcLoads.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LoadStatus, Me.LoadKey, Me.BookingKey, Me.CustomerName, Me.CollectName, Me.CollectTown, Me.CollectDate, Me.DeliverName, Me.DeliverTown, Me.DeliverDate, Me.Weight, Me.Deck, Me.Cube, Me.ActualRate})
        Me.GridView1.GridControl = Me.gcLoads
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LoadStatus
        '
        Me.LoadStatus.Caption = "LS"
        Me.LoadStatus.FieldName = "LoadStatus"
        Me.LoadStatus.Name = "LoadStatus"
        Me.LoadStatus.Visible = True
        Me.LoadStatus.VisibleIndex = 0
        Me.LoadStatus.Width = 30
        '
        'LoadKey
        '
        Me.LoadKey.Caption = "Load No"
        Me.LoadKey.FieldName = "LoadKey"
        Me.LoadKey.Name = "LoadKey"
        Me.LoadKey.Visible = True
        Me.LoadKey.VisibleIndex = 1
        Me.LoadKey.Width = 60
        '
        'BookingKey
        '
        Me.BookingKey.Caption = "Booking No"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 2
        Me.BookingKey.Width = 75
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer"
        Me.CustomerName.FieldName = "CustomerName"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 3
        Me.CustomerName.Width = 160
        '
        'CollectName
        '
        Me.CollectName.Caption = "Collect Name"
        Me.CollectName.FieldName = "CollectName"
        Me.CollectName.Name = "CollectName"
        Me.CollectName.Visible = True
        Me.CollectName.VisibleIndex = 4
        Me.CollectName.Width = 160
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "Collect Town"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 5
        Me.CollectTown.Width = 100
        '
        'CollectDate
        '
        Me.CollectDate.Caption = "Collect Date"
        Me.CollectDate.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.CollectDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CollectDate.FieldName = "CollectDate"
        Me.CollectDate.Name = "CollectDate"
        Me.CollectDate.Visible = True
        Me.CollectDate.VisibleIndex = 6
        Me.CollectDate.Width = 80
        '
        'DeliverName
        '
        Me.DeliverName.Caption = "Deliver Name"
        Me.DeliverName.FieldName = "DeliverName"
        Me.DeliverName.Name = "DeliverName"
        Me.DeliverName.Visible = True
        Me.DeliverName.VisibleIndex = 7
        Me.DeliverName.Width = 160
        '
        'DeliverTown
        '
        Me.DeliverTown.Caption = "Deliver Town"
        Me.DeliverTown.FieldName = "DeliverTown"
        Me.DeliverTown.Name = "DeliverTown"
        Me.DeliverTown.Visible = True
        Me.DeliverTown.VisibleIndex = 8
        Me.DeliverTown.Width = 100
        '
        'DeliverDate
        '
        Me.DeliverDate.Caption = "Deliver Date"
        Me.DeliverDate.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DeliverDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 9
        Me.DeliverDate.Width = 80
        '
        'Weight
        '
        Me.Weight.Caption = "Weight"
        Me.Weight.FieldName = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.Visible = True
        Me.Weight.VisibleIndex = 10
        Me.Weight.Width = 60
        '
        'Deck
        '
        Me.Deck.Caption = "Deck"
        Me.Deck.FieldName = "Deck"
        Me.Deck.Name = "Deck"
        Me.Deck.Visible = True
        Me.Deck.VisibleIndex = 11
        Me.Deck.Width = 50
        '
        'Cube
        '
        Me.Cube.Caption = "Cube"
        Me.Cube.FieldName = "Cube"
        Me.Cube.Name = "Cube"
        Me.Cube.Visible = True
        Me.Cube.VisibleIndex = 12
        Me.Cube.Width = 50
        '
        'ActualRate
        '
        Me.ActualRate.Caption = "Rate"
        Me.ActualRate.FieldName = "ActualRate"
        Me.ActualRate.Name = "ActualRate"
        Me.ActualRate.Visible = True
        Me.ActualRate.VisibleIndex = 13
        Me.ActualRate.Width = 60
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Appearance.Options.UseForeColor = True
        Me.BtnClose.Location = New System.Drawing.Point(1019, 500)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 37)
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "&Close"
        '
        'FTripManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1130, 550)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.gcLoads)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FTripManager"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trip Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TxtTripNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVehicleReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTripNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVehicleReg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcLoads As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LoadStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BookingKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Deck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cube As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActualRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
End Class
