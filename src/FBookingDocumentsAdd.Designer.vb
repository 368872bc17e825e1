<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBookingDocumentsAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBookingDocumentsAdd))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpDocumentType = New DevExpress.XtraEditors.LookUpEdit()
        Me.TxtFilename = New DevExpress.XtraEditors.TextEdit()
        Me.BtnSelectFile = New DevExpress.XtraEditors.SimpleButton()
        Me.MeComments = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraOpenFileDialog1 = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAddDocumentType = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBookingKey = New DevExpress.XtraEditors.TextEdit()
        CType(Me.LookUpDocumentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFilename.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBookingKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(20, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Document Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(20, 75)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(20, 16)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "File"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(20, 109)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Comments"
        '
        'LookUpDocumentType
        '
        Me.LookUpDocumentType.Location = New System.Drawing.Point(115, 38)
        Me.LookUpDocumentType.Name = "LookUpDocumentType"
        Me.LookUpDocumentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpDocumentType.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LookUpDocumentType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DocumentTypeKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.LookUpDocumentType.Properties.DropDownRows = 20
        Me.LookUpDocumentType.Properties.NullText = ""
        Me.LookUpDocumentType.Properties.PopupSizeable = False
        Me.LookUpDocumentType.Size = New System.Drawing.Size(275, 20)
        Me.LookUpDocumentType.TabIndex = 4
        '
        'TxtFilename
        '
        Me.TxtFilename.Location = New System.Drawing.Point(115, 73)
        Me.TxtFilename.Name = "TxtFilename"
        Me.TxtFilename.Size = New System.Drawing.Size(345, 20)
        Me.TxtFilename.TabIndex = 5
        '
        'BtnSelectFile
        '
        Me.BtnSelectFile.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelectFile.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnSelectFile.Appearance.Options.UseFont = True
        Me.BtnSelectFile.Appearance.Options.UseForeColor = True
        Me.BtnSelectFile.Location = New System.Drawing.Point(475, 71)
        Me.BtnSelectFile.Name = "BtnSelectFile"
        Me.BtnSelectFile.Size = New System.Drawing.Size(84, 23)
        Me.BtnSelectFile.TabIndex = 6
        Me.BtnSelectFile.Text = "Select"
        '
        'MeComments
        '
        Me.MeComments.EditValue = "Document uploaded manually"
        Me.MeComments.Location = New System.Drawing.Point(115, 109)
        Me.MeComments.Name = "MeComments"
        Me.MeComments.Size = New System.Drawing.Size(345, 110)
        Me.MeComments.TabIndex = 7
        '
        'XtraOpenFileDialog1
        '
        Me.XtraOpenFileDialog1.FileName = "XtraOpenFileDialog1"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Appearance.Options.UseForeColor = True
        Me.BtnClose.Location = New System.Drawing.Point(471, 243)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(84, 34)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "&Cancel"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.Appearance.Options.UseForeColor = True
        Me.BtnSave.Location = New System.Drawing.Point(314, 243)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(128, 34)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "&Save to Booking"
        '
        'BtnAddDocumentType
        '
        Me.BtnAddDocumentType.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddDocumentType.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnAddDocumentType.Appearance.Options.UseFont = True
        Me.BtnAddDocumentType.Appearance.Options.UseForeColor = True
        Me.BtnAddDocumentType.Location = New System.Drawing.Point(401, 37)
        Me.BtnAddDocumentType.Name = "BtnAddDocumentType"
        Me.BtnAddDocumentType.Size = New System.Drawing.Size(59, 23)
        Me.BtnAddDocumentType.TabIndex = 11
        Me.BtnAddDocumentType.Text = "Add"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(21, 9)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Booking No"
        '
        'TxtBookingKey
        '
        Me.TxtBookingKey.Location = New System.Drawing.Point(115, 9)
        Me.TxtBookingKey.Name = "TxtBookingKey"
        Me.TxtBookingKey.Properties.ReadOnly = True
        Me.TxtBookingKey.Size = New System.Drawing.Size(90, 20)
        Me.TxtBookingKey.TabIndex = 13
        '
        'FBookingDocumentsAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 295)
        Me.Controls.Add(Me.TxtBookingKey)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.BtnAddDocumentType)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.MeComments)
        Me.Controls.Add(Me.BtnSelectFile)
        Me.Controls.Add(Me.TxtFilename)
        Me.Controls.Add(Me.LookUpDocumentType)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FBookingDocumentsAdd.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FBookingDocumentsAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Booking Documents (Add)"
        CType(Me.LookUpDocumentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFilename.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBookingKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpDocumentType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TxtFilename As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSelectFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MeComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraOpenFileDialog1 As DevExpress.XtraEditors.XtraOpenFileDialog
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddDocumentType As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBookingKey As DevExpress.XtraEditors.TextEdit
End Class
