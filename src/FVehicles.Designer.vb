<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FVehicles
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
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAddVehicle = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefreshLists = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcVehicles = New DevExpress.XtraGrid.GridControl()
        Me.CmVehicles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TmsAddVehicle = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMSEditVehicle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmMakeInActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmMakeActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.VehicleKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleReg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleMake = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleModel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Year = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleMPG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DefaultDriver = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Mobile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VehicleNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsVirtual = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsCurrent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbFilter = New System.Windows.Forms.ComboBox()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.gcVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmVehicles.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.CmbFilter)
        Me.TopPanel.Controls.Add(Me.BtnAddVehicle)
        Me.TopPanel.Controls.Add(Me.BtnRefreshLists)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1291, 60)
        Me.TopPanel.TabIndex = 0
        '
        'BtnAddVehicle
        '
        Me.BtnAddVehicle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddVehicle.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddVehicle.Appearance.Options.UseFont = True
        Me.BtnAddVehicle.Location = New System.Drawing.Point(968, 12)
        Me.BtnAddVehicle.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnAddVehicle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnAddVehicle.Name = "BtnAddVehicle"
        Me.BtnAddVehicle.Size = New System.Drawing.Size(144, 36)
        Me.BtnAddVehicle.TabIndex = 3
        Me.BtnAddVehicle.Text = "Add Vehicle"
        '
        'BtnRefreshLists
        '
        Me.BtnRefreshLists.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRefreshLists.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshLists.Appearance.Options.UseFont = True
        Me.BtnRefreshLists.Location = New System.Drawing.Point(1135, 12)
        Me.BtnRefreshLists.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnRefreshLists.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRefreshLists.Name = "BtnRefreshLists"
        Me.BtnRefreshLists.Size = New System.Drawing.Size(144, 36)
        Me.BtnRefreshLists.TabIndex = 2
        Me.BtnRefreshLists.Text = "Refresh List"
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
        Me.LabelControl1.Size = New System.Drawing.Size(85, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Vehicles"
        '
        'gcVehicles
        '
        Me.gcVehicles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcVehicles.ContextMenuStrip = Me.CmVehicles
        Me.gcVehicles.Location = New System.Drawing.Point(12, 66)
        Me.gcVehicles.MainView = Me.GridView1
        Me.gcVehicles.Name = "gcVehicles"
        Me.gcVehicles.Size = New System.Drawing.Size(1267, 616)
        Me.gcVehicles.TabIndex = 1
        Me.gcVehicles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'CmVehicles
        '
        Me.CmVehicles.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.CmVehicles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TmsAddVehicle, Me.TMSEditVehicle, Me.ToolStripMenuItem1, Me.TsmMakeInActive, Me.TsmMakeActive})
        Me.CmVehicles.Name = "CmVehicles"
        Me.CmVehicles.Size = New System.Drawing.Size(150, 98)
        '
        'TmsAddVehicle
        '
        Me.TmsAddVehicle.Name = "TmsAddVehicle"
        Me.TmsAddVehicle.Size = New System.Drawing.Size(149, 22)
        Me.TmsAddVehicle.Text = "Add Vehicle"
        '
        'TMSEditVehicle
        '
        Me.TMSEditVehicle.Name = "TMSEditVehicle"
        Me.TMSEditVehicle.Size = New System.Drawing.Size(149, 22)
        Me.TMSEditVehicle.Text = "Edit Vehicle"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(146, 6)
        '
        'TsmMakeInActive
        '
        Me.TsmMakeInActive.Name = "TsmMakeInActive"
        Me.TsmMakeInActive.Size = New System.Drawing.Size(149, 22)
        Me.TsmMakeInActive.Text = "Make InActive"
        '
        'TsmMakeActive
        '
        Me.TsmMakeActive.Name = "TsmMakeActive"
        Me.TsmMakeActive.Size = New System.Drawing.Size(149, 22)
        Me.TsmMakeActive.Text = "Make Active"
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Teal
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.VehicleKey, Me.VehicleReg, Me.VehicleMake, Me.VehicleModel, Me.VehicleType, Me.VehicleColor, Me.Year, Me.VehicleMPG, Me.DefaultDriver, Me.Mobile, Me.VehicleNotes, Me.IsVirtual, Me.IsCurrent})
        Me.GridView1.GridControl = Me.gcVehicles
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'VehicleKey
        '
        Me.VehicleKey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleKey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleKey.AppearanceHeader.Options.UseFont = True
        Me.VehicleKey.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleKey.Caption = "ID"
        Me.VehicleKey.FieldName = "VehicleKey"
        Me.VehicleKey.Name = "VehicleKey"
        Me.VehicleKey.Visible = True
        Me.VehicleKey.VisibleIndex = 0
        Me.VehicleKey.Width = 37
        '
        'VehicleReg
        '
        Me.VehicleReg.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleReg.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleReg.AppearanceHeader.Options.UseFont = True
        Me.VehicleReg.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleReg.Caption = "Reg No"
        Me.VehicleReg.FieldName = "VehicleReg"
        Me.VehicleReg.Name = "VehicleReg"
        Me.VehicleReg.Visible = True
        Me.VehicleReg.VisibleIndex = 1
        Me.VehicleReg.Width = 150
        '
        'VehicleMake
        '
        Me.VehicleMake.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleMake.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleMake.AppearanceHeader.Options.UseFont = True
        Me.VehicleMake.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleMake.Caption = "Make"
        Me.VehicleMake.FieldName = "VehicleMake"
        Me.VehicleMake.Name = "VehicleMake"
        Me.VehicleMake.Visible = True
        Me.VehicleMake.VisibleIndex = 2
        Me.VehicleMake.Width = 120
        '
        'VehicleModel
        '
        Me.VehicleModel.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleModel.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleModel.AppearanceHeader.Options.UseFont = True
        Me.VehicleModel.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleModel.Caption = "Model"
        Me.VehicleModel.FieldName = "VehicleModel"
        Me.VehicleModel.Name = "VehicleModel"
        Me.VehicleModel.Visible = True
        Me.VehicleModel.VisibleIndex = 3
        Me.VehicleModel.Width = 150
        '
        'VehicleType
        '
        Me.VehicleType.Caption = "Type"
        Me.VehicleType.FieldName = "VehicleTypeDescription"
        Me.VehicleType.Name = "VehicleType"
        Me.VehicleType.Visible = True
        Me.VehicleType.VisibleIndex = 4
        '
        'VehicleColor
        '
        Me.VehicleColor.Caption = "Colour"
        Me.VehicleColor.FieldName = "VehicleColor"
        Me.VehicleColor.Name = "VehicleColor"
        Me.VehicleColor.Visible = True
        Me.VehicleColor.VisibleIndex = 5
        '
        'Year
        '
        Me.Year.Caption = "Year "
        Me.Year.FieldName = "VehicleYear"
        Me.Year.Name = "Year"
        Me.Year.Visible = True
        Me.Year.VisibleIndex = 6
        Me.Year.Width = 60
        '
        'VehicleMPG
        '
        Me.VehicleMPG.AppearanceCell.Options.UseTextOptions = True
        Me.VehicleMPG.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.VehicleMPG.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleMPG.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleMPG.AppearanceHeader.Options.UseFont = True
        Me.VehicleMPG.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleMPG.AppearanceHeader.Options.UseTextOptions = True
        Me.VehicleMPG.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.VehicleMPG.Caption = "MPG"
        Me.VehicleMPG.FieldName = "VehicleMPG"
        Me.VehicleMPG.Name = "VehicleMPG"
        Me.VehicleMPG.Visible = True
        Me.VehicleMPG.VisibleIndex = 7
        Me.VehicleMPG.Width = 60
        '
        'DefaultDriver
        '
        Me.DefaultDriver.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultDriver.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.DefaultDriver.AppearanceHeader.Options.UseFont = True
        Me.DefaultDriver.AppearanceHeader.Options.UseForeColor = True
        Me.DefaultDriver.Caption = "Default Driver"
        Me.DefaultDriver.FieldName = "DriverName"
        Me.DefaultDriver.Name = "DefaultDriver"
        Me.DefaultDriver.Visible = True
        Me.DefaultDriver.VisibleIndex = 8
        Me.DefaultDriver.Width = 180
        '
        'Mobile
        '
        Me.Mobile.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobile.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Mobile.AppearanceHeader.Options.UseFont = True
        Me.Mobile.AppearanceHeader.Options.UseForeColor = True
        Me.Mobile.Caption = "Driver Mobile"
        Me.Mobile.FieldName = "Mobile"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.Visible = True
        Me.Mobile.VisibleIndex = 9
        Me.Mobile.Width = 120
        '
        'VehicleNotes
        '
        Me.VehicleNotes.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleNotes.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.VehicleNotes.AppearanceHeader.Options.UseFont = True
        Me.VehicleNotes.AppearanceHeader.Options.UseForeColor = True
        Me.VehicleNotes.Caption = "Notes"
        Me.VehicleNotes.FieldName = "Comment"
        Me.VehicleNotes.Name = "VehicleNotes"
        Me.VehicleNotes.Visible = True
        Me.VehicleNotes.VisibleIndex = 10
        Me.VehicleNotes.Width = 300
        '
        'IsVirtual
        '
        Me.IsVirtual.Caption = "IsVirtual"
        Me.IsVirtual.FieldName = "Virtual"
        Me.IsVirtual.Name = "IsVirtual"
        Me.IsVirtual.Visible = True
        Me.IsVirtual.VisibleIndex = 11
        '
        'IsCurrent
        '
        Me.IsCurrent.Caption = "Active"
        Me.IsCurrent.FieldName = "IsCurrent"
        Me.IsCurrent.Name = "IsCurrent"
        Me.IsCurrent.Visible = True
        Me.IsCurrent.VisibleIndex = 12
        '
        'CmbFilter
        '
        Me.CmbFilter.BackColor = System.Drawing.SystemColors.Window
        Me.CmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilter.FormattingEnabled = True
        Me.CmbFilter.Items.AddRange(New Object() {"ALL", "ACTIVE (YES)", "ACTIVE (NO)"})
        Me.CmbFilter.Location = New System.Drawing.Point(175, 18)
        Me.CmbFilter.Name = "CmbFilter"
        Me.CmbFilter.Size = New System.Drawing.Size(129, 21)
        Me.CmbFilter.TabIndex = 4
        '
        'FVehicles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1291, 752)
        Me.Controls.Add(Me.gcVehicles)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FVehicles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDALRIVIOVehicles"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.gcVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmVehicles.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcVehicles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VehicleKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleReg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleMake As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleModel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DefaultDriver As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Mobile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleMPG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnRefreshLists As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VehicleNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsVirtual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsCurrent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmVehicles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TmsAddVehicle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMSEditVehicle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnAddVehicle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VehicleType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VehicleColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Year As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsmMakeInActive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmMakeActive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbFilter As System.Windows.Forms.ComboBox
End Class
