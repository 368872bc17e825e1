<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSettings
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
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CboDefaultBookingViewer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CboPrintingOrientation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTripRangeDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CboFirstDayOfWeek = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PnlTopPanelColor = New DevExpress.XtraEditors.PanelControl()
        Me.BtnTopPanelColor = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.CboSkinName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CboDefaultBookingViewer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPrintingOrientation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTripRangeDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFirstDayOfWeek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlTopPanelColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkinName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.BtnSave)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1291, 60)
        Me.TopPanel.TabIndex = 0
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.Location = New System.Drawing.Point(1129, 12)
        Me.BtnSave.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnSave.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(132, 36)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "Save Settings"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Settings"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.CboDefaultBookingViewer)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.CboPrintingOrientation)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.TxtTripRangeDays)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.CboFirstDayOfWeek)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.PnlTopPanelColor)
        Me.GroupControl1.Controls.Add(Me.BtnTopPanelColor)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.CboSkinName)
        Me.GroupControl1.Location = New System.Drawing.Point(22, 80)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(460, 250)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "User Preferences"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(15, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Default Booking Viewer"
        '
        'CboDefaultBookingViewer
        '
        Me.CboDefaultBookingViewer.Location = New System.Drawing.Point(185, 36)
        Me.CboDefaultBookingViewer.Name = "CboDefaultBookingViewer"
        Me.CboDefaultBookingViewer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboDefaultBookingViewer.Properties.Items.AddRange(New Object() {"SIMPLE (Single Item)", "COMPLEX (Multiple Items)"})
        Me.CboDefaultBookingViewer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboDefaultBookingViewer.Size = New System.Drawing.Size(250, 20)
        Me.CboDefaultBookingViewer.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 72)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(137, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Default Printing Orientation"
        '
        'CboPrintingOrientation
        '
        Me.CboPrintingOrientation.Location = New System.Drawing.Point(185, 68)
        Me.CboPrintingOrientation.Name = "CboPrintingOrientation"
        Me.CboPrintingOrientation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboPrintingOrientation.Properties.Items.AddRange(New Object() {"PORTRAIT", "LANDSCAPE"})
        Me.CboPrintingOrientation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboPrintingOrientation.Size = New System.Drawing.Size(250, 20)
        Me.CboPrintingOrientation.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(15, 104)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Trip Range (Days)"
        '
        'TxtTripRangeDays
        '
        Me.TxtTripRangeDays.Location = New System.Drawing.Point(185, 100)
        Me.TxtTripRangeDays.Name = "TxtTripRangeDays"
        Me.TxtTripRangeDays.Size = New System.Drawing.Size(60, 20)
        Me.TxtTripRangeDays.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(15, 136)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "First Day of Week"
        '
        'CboFirstDayOfWeek
        '
        Me.CboFirstDayOfWeek.Location = New System.Drawing.Point(185, 132)
        Me.CboFirstDayOfWeek.Name = "CboFirstDayOfWeek"
        Me.CboFirstDayOfWeek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboFirstDayOfWeek.Properties.Items.AddRange(New Object() {"SUNDAY", "MONDAY", "TUESDAY", "WEDNESDAY", "THURSDAY", "FRIDAY", "SATURDAY"})
        Me.CboFirstDayOfWeek.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboFirstDayOfWeek.Size = New System.Drawing.Size(150, 20)
        Me.CboFirstDayOfWeek.TabIndex = 7
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(15, 168)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Top Panel Colour"
        '
        'PnlTopPanelColor
        '
        Me.PnlTopPanelColor.Appearance.Options.UseBackColor = True
        Me.PnlTopPanelColor.Location = New System.Drawing.Point(185, 164)
        Me.PnlTopPanelColor.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PnlTopPanelColor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PnlTopPanelColor.Name = "PnlTopPanelColor"
        Me.PnlTopPanelColor.Size = New System.Drawing.Size(60, 20)
        Me.PnlTopPanelColor.TabIndex = 9
        '
        'BtnTopPanelColor
        '
        Me.BtnTopPanelColor.Location = New System.Drawing.Point(255, 162)
        Me.BtnTopPanelColor.Name = "BtnTopPanelColor"
        Me.BtnTopPanelColor.Size = New System.Drawing.Size(80, 23)
        Me.BtnTopPanelColor.TabIndex = 10
        Me.BtnTopPanelColor.Text = "Change"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(15, 200)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl7.TabIndex = 11
        Me.LabelControl7.Text = "Skin"
        '
        'CboSkinName
        '
        Me.CboSkinName.Location = New System.Drawing.Point(185, 196)
        Me.CboSkinName.Name = "CboSkinName"
        Me.CboSkinName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboSkinName.Properties.Items.AddRange(New Object() {"DevExpress Style", "DevExpress Dark Style", "Office 2019 Colorful", "Office 2019 Black", "Office 2019 White", "Basic"})
        Me.CboSkinName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboSkinName.Size = New System.Drawing.Size(250, 20)
        Me.CboSkinName.TabIndex = 12
        '
        'FSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1291, 752)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FSettings"
        Me.Text = "Settings"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CboDefaultBookingViewer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPrintingOrientation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTripRangeDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFirstDayOfWeek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlTopPanelColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkinName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboDefaultBookingViewer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboPrintingOrientation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTripRangeDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboFirstDayOfWeek As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnlTopPanelColor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnTopPanelColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboSkinName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
