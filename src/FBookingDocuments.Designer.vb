<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBookingDocuments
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
        Me.TxtBookingNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAzureDirectory = New DevExpress.XtraEditors.TextEdit()
        Me.GcDocuments = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DocumentKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AddedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnAddDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnOpenDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtBookingNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAzureDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TxtAzureDirectory)
        Me.PanelControl1.Controls.Add(Me.TxtCustomer)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TxtBookingNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(11, 4)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(838, 44)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(32, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Booking No"
        '
        'TxtBookingNo
        '
        Me.TxtBookingNo.Enabled = False
        Me.TxtBookingNo.Location = New System.Drawing.Point(109, 11)
        Me.TxtBookingNo.Name = "TxtBookingNo"
        Me.TxtBookingNo.Size = New System.Drawing.Size(100, 22)
        Me.TxtBookingNo.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(240, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Customer"
        '
        'TxtCustomer
        '
        Me.TxtCustomer.Enabled = False
        Me.TxtCustomer.Location = New System.Drawing.Point(306, 11)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.Size = New System.Drawing.Size(330, 22)
        Me.TxtCustomer.TabIndex = 3
        '
        'TxtAzureDirectory
        '
        Me.TxtAzureDirectory.Enabled = False
        Me.TxtAzureDirectory.Location = New System.Drawing.Point(660, 11)
        Me.TxtAzureDirectory.Name = "TxtAzureDirectory"
        Me.TxtAzureDirectory.Size = New System.Drawing.Size(80, 22)
        Me.TxtAzureDirectory.TabIndex = 4
        Me.TxtAzureDirectory.Visible = False
        '
        'GcDocuments
        '
        Me.GcDocuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GcDocuments.Location = New System.Drawing.Point(11, 53)
        Me.GcDocuments.MainView = Me.GridView1
        Me.GcDocuments.Name = "GcDocuments"
        Me.GcDocuments.Size = New System.Drawing.Size(838, 300)
        Me.GcDocuments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DocumentKey, Me.DocumentType, Me.FileName, Me.Comment, Me.AddedBy, Me.DateAdded})
        Me.GridView1.GridControl = Me.GcDocuments
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'DocumentKey
        '
        Me.DocumentKey.Caption = "ID"
        Me.DocumentKey.FieldName = "DocumentKey"
        Me.DocumentKey.Name = "DocumentKey"
        Me.DocumentKey.Visible = True
        Me.DocumentKey.VisibleIndex = 0
        Me.DocumentKey.Width = 50
        '
        'DocumentType
        '
        Me.DocumentType.Caption = "Document Type"
        Me.DocumentType.FieldName = "DocumentType"
        Me.DocumentType.Name = "DocumentType"
        Me.DocumentType.Visible = True
        Me.DocumentType.VisibleIndex = 1
        Me.DocumentType.Width = 140
        '
        'FileName
        '
        Me.FileName.Caption = "File Name"
        Me.FileName.FieldName = "FileName"
        Me.FileName.Name = "FileName"
        Me.FileName.Visible = True
        Me.FileName.VisibleIndex = 2
        Me.FileName.Width = 220
        '
        'Comment
        '
        Me.Comment.Caption = "Comment"
        Me.Comment.FieldName = "Comment"
        Me.Comment.Name = "Comment"
        Me.Comment.Visible = True
        Me.Comment.VisibleIndex = 3
        Me.Comment.Width = 200
        '
        'AddedBy
        '
        Me.AddedBy.Caption = "Added By"
        Me.AddedBy.FieldName = "AddedBy"
        Me.AddedBy.Name = "AddedBy"
        Me.AddedBy.Visible = True
        Me.AddedBy.VisibleIndex = 4
        Me.AddedBy.Width = 150
        '
        'DateAdded
        '
        Me.DateAdded.Caption = "Date Added"
        Me.DateAdded.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.DateAdded.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateAdded.FieldName = "DateAdded"
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Visible = True
        Me.DateAdded.VisibleIndex = 5
        Me.DateAdded.Width = 110
        '
        'BtnAddDocument
        '
        Me.BtnAddDocument.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddDocument.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddDocument.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnAddDocument.Appearance.Options.UseFont = True
        Me.BtnAddDocument.Appearance.Options.UseForeColor = True
        Me.BtnAddDocument.Location = New System.Drawing.Point(470, 365)
        Me.BtnAddDocument.Name = "BtnAddDocument"
        Me.BtnAddDocument.Size = New System.Drawing.Size(128, 34)
        Me.BtnAddDocument.Text = "&Add Document"
        '
        'BtnOpenDocument
        '
        Me.BtnOpenDocument.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOpenDocument.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpenDocument.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnOpenDocument.Appearance.Options.UseFont = True
        Me.BtnOpenDocument.Appearance.Options.UseForeColor = True
        Me.BtnOpenDocument.Location = New System.Drawing.Point(612, 365)
        Me.BtnOpenDocument.Name = "BtnOpenDocument"
        Me.BtnOpenDocument.Size = New System.Drawing.Size(128, 34)
        Me.BtnOpenDocument.Text = "&Open Document"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Appearance.Options.UseForeColor = True
        Me.BtnClose.Location = New System.Drawing.Point(755, 365)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(94, 34)
        Me.BtnClose.Text = "&Close"
        '
        'FBookingDocuments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 411)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnOpenDocument)
        Me.Controls.Add(Me.BtnAddDocument)
        Me.Controls.Add(Me.GcDocuments)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FBookingDocuments"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Booking Documents"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TxtBookingNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAzureDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBookingNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAzureDirectory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GcDocuments As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AddedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnAddDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnOpenDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
End Class
