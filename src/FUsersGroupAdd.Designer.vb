<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FUsersGroupAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FUsersGroupAdd))
        TopPanel = New DevExpress.XtraEditors.PanelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        btnCancel = New DevExpress.XtraEditors.SimpleButton()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        TxtGroupName = New DevExpress.XtraEditors.TextEdit()
            CType(TopPanel, ComponentModel.ISupportInitialize).BeginInit()
            TopPanel.SuspendLayout()
            CType(TxtGroupName.Properties, ComponentModel.ISupportInitialize).BeginInit()
            SuspendLayout()
            ' 
            ' TopPanel
            ' 
            TopPanel.Appearance.BackColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
            TopPanel.Appearance.Options.UseBackColor = True
            TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            TopPanel.Controls.Add(LabelControl1)
            TopPanel.Dock = DockStyle.Top
            TopPanel.Location = New Point(0, 0)
            TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
            TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
            TopPanel.Name = "TopPanel"
            TopPanel.Size = New Size(380, 49)
            TopPanel.TabIndex = 2
            ' 
            ' LabelControl1
            ' 
            LabelControl1.Appearance.Font = New Font("Tahoma", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
            LabelControl1.Appearance.ForeColor = Color.Gray
            LabelControl1.Appearance.Options.UseFont = True
            LabelControl1.Appearance.Options.UseForeColor = True
            LabelControl1.Location = New Point(22, 12)
            LabelControl1.Name = "LabelControl1"
            LabelControl1.Size = New Size(129, 25)
            LabelControl1.TabIndex = 0
            LabelControl1.Text = "Users Group"
            ' 
            ' LabelControl2
            ' 
            LabelControl2.Appearance.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
            LabelControl2.Appearance.Options.UseFont = True
            LabelControl2.Location = New Point(22, 80)
            LabelControl2.Name = "LabelControl2"
            LabelControl2.Size = New Size(77, 16)
            LabelControl2.TabIndex = 3
            LabelControl2.Text = "Group Name"
            ' 
            ' btnCancel
            ' 
            btnCancel.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
            btnCancel.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
            btnCancel.Appearance.Options.UseFont = True
            btnCancel.Appearance.Options.UseForeColor = True
            btnCancel.Location = New Point(236, 137)
            btnCancel.Name = "btnCancel"
            btnCancel.Size = New Size(91, 32)
            btnCancel.TabIndex = 31
            btnCancel.Text = "&Cancel"
            ' 
            ' btnSave
            ' 
            btnSave.Appearance.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
            btnSave.Appearance.ForeColor = Color.FromArgb(CByte(164), CByte(214), CByte(81))
            btnSave.Appearance.Options.UseFont = True
            btnSave.Appearance.Options.UseForeColor = True
            btnSave.Location = New Point(116, 137)
            btnSave.Name = "btnSave"
            btnSave.Size = New Size(91, 32)
            btnSave.TabIndex = 30
            btnSave.Text = "&Save"
            ' 
            ' TxtGroupName
            ' 
            TxtGroupName.Location = New Point(116, 77)
            TxtGroupName.Name = "TxtGroupName"
            TxtGroupName.Properties.Appearance.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
            TxtGroupName.Properties.Appearance.Options.UseFont = True
            TxtGroupName.Properties.BeepOnError = False
            TxtGroupName.Properties.CharacterCasing = CharacterCasing.Upper
            TxtGroupName.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
            TxtGroupName.Properties.MaskSettings.Set("mask", "[A-Z]+")
            TxtGroupName.Properties.MaskSettings.Set("placeholder", CChar(" "))
            TxtGroupName.Size = New Size(211, 22)
            TxtGroupName.TabIndex = 4
            ' 
            ' FUsersGroupAdd
            ' 
            AutoScaleDimensions = New SizeF(6F, 13F)
            AutoScaleMode = AutoScaleMode.Font
            ClientSize = New Size(380, 191)
            Controls.Add(btnCancel)
            Controls.Add(btnSave)
            Controls.Add(TxtGroupName)
            Controls.Add(LabelControl2)
            Controls.Add(TopPanel)
            IconOptions.Icon = CType(resources.GetObject("FUsersGroupAdd.IconOptions.Icon"), Icon)
            Name = "FUsersGroupAdd"
            StartPosition = FormStartPosition.CenterScreen
            Text = "Add New User Group"
            CType(TopPanel, ComponentModel.ISupportInitialize).EndInit()
            TopPanel.ResumeLayout(False)
            TopPanel.PerformLayout()
            CType(TxtGroupName.Properties, ComponentModel.ISupportInitialize).EndInit()
            ResumeLayout(False)
            PerformLayout()
        End Sub

        Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
End Class
