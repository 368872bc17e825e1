<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBookingEvents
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBookingEvents))
        Me.GcEventList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TxtBookingNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GcEventList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtBookingNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcEventList
        '
        Me.GcEventList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GcEventList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GcEventList.Location = New System.Drawing.Point(11, 53)
        Me.GcEventList.MainView = Me.GridView1
        Me.GcEventList.Margin = New System.Windows.Forms.Padding(2)
        Me.GcEventList.Name = "GcEventList"
        Me.GcEventList.Size = New System.Drawing.Size(1107, 418)
        Me.GcEventList.TabIndex = 1
        Me.GcEventList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.EventID, Me.EventDate, Me.EventDescription, Me.EventBy, Me.EventReference, Me.Comment, Me.EventType})
        Me.GridView1.DetailHeight = 227
        Me.GridView1.FixedLineWidth = 1
        Me.GridView1.GridControl = Me.GcEventList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        '
        'EventID
        '
        Me.EventID.Caption = "Event ID"
        Me.EventID.FieldName = "EventKey"
        Me.EventID.Name = "EventID"
        Me.EventID.Visible = True
        Me.EventID.VisibleIndex = 0
        Me.EventID.Width = 67
        '
        'EventDate
        '
        Me.EventDate.Caption = "Event Date"
        Me.EventDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.EventDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EventDate.FieldName = "EventDate"
        Me.EventDate.Name = "EventDate"
        Me.EventDate.Visible = True
        Me.EventDate.VisibleIndex = 1
        Me.EventDate.Width = 133
        '
        'EventDescription
        '
        Me.EventDescription.Caption = "Event Type"
        Me.EventDescription.FieldName = "EventDescription"
        Me.EventDescription.Name = "EventDescription"
        Me.EventDescription.Visible = True
        Me.EventDescription.VisibleIndex = 2
        Me.EventDescription.Width = 170
        '
        'EventBy
        '
        Me.EventBy.Caption = "Event By"
        Me.EventBy.FieldName = "EventBy"
        Me.EventBy.Name = "EventBy"
        Me.EventBy.Visible = True
        Me.EventBy.VisibleIndex = 3
        Me.EventBy.Width = 220
        '
        'EventReference
        '
        Me.EventReference.Caption = "Event Reference"
        Me.EventReference.FieldName = "EventReference"
        Me.EventReference.Name = "EventReference"
        Me.EventReference.Visible = True
        Me.EventReference.VisibleIndex = 4
        Me.EventReference.Width = 133
        '
        'Comment
        '
        Me.Comment.Caption = "Comment"
        Me.Comment.FieldName = "EventDesciption"
        Me.Comment.Name = "Comment"
        Me.Comment.Visible = True
        Me.Comment.VisibleIndex = 5
        Me.Comment.Width = 333
        '
        'EventType
        '
        Me.EventType.Caption = "Event Type"
        Me.EventType.FieldName = "EventType"
        Me.EventType.Name = "EventType"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Location = New System.Drawing.Point(991, 488)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(93, 35)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "&Close"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TxtBookingNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(11, 4)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1106, 44)
        Me.PanelControl1.TabIndex = 3
        '
        'TxtBookingNo
        '
        Me.TxtBookingNo.Enabled = False
        Me.TxtBookingNo.Location = New System.Drawing.Point(109, 11)
        Me.TxtBookingNo.Name = "TxtBookingNo"
        Me.TxtBookingNo.Size = New System.Drawing.Size(100, 22)
        Me.TxtBookingNo.TabIndex = 1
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
        'FBookingEvents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1130, 535)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GcEventList)
        Me.IconOptions.Icon = CType(resources.GetObject("FBookingEvents.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FBookingEvents"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Booking Events"
        CType(Me.GcEventList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TxtBookingNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcEventList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtBookingNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
