<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FUpdate))
        Me.WBAnnouncements = New System.Windows.Forms.WebBrowser()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'WBAnnouncements
        '
        Me.WBAnnouncements.Location = New System.Drawing.Point(11, 11)
        Me.WBAnnouncements.Margin = New System.Windows.Forms.Padding(2)
        Me.WBAnnouncements.MinimumSize = New System.Drawing.Size(13, 13)
        Me.WBAnnouncements.Name = "WBAnnouncements"
        Me.WBAnnouncements.Size = New System.Drawing.Size(900, 738)
        Me.WBAnnouncements.TabIndex = 13
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Location = New System.Drawing.Point(769, 764)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(103, 33)
        Me.BtnClose.TabIndex = 14
        Me.BtnClose.Text = "&Close"
        '
        'FUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 815)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.WBAnnouncements)
        Me.IconOptions.Icon = CType(resources.GetObject("FUpdate.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update News"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WBAnnouncements As WebBrowser
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
End Class
