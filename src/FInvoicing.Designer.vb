<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FInvoicing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FInvoicing))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BookingKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CollectTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverTown = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DeliverDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Amount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CostRevenueKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMarkAsInvoiced = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnResetToAll = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpCustomer = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnGetCompletedBookings = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(3, 54)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1067, 602)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.BookingKey, Me.CustomerName, Me.CustomerReference, Me.CollectTown, Me.DeliverTown, Me.DeliverDate, Me.Amount, Me.CostRevenueKey})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'BookingKey
        '
        Me.BookingKey.Caption = "Booking"
        Me.BookingKey.FieldName = "BookingKey"
        Me.BookingKey.Name = "BookingKey"
        Me.BookingKey.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "BookingKey", "{0}")})
        Me.BookingKey.Visible = True
        Me.BookingKey.VisibleIndex = 0
        '
        'CustomerName
        '
        Me.CustomerName.Caption = "Customer"
        Me.CustomerName.FieldName = "Name"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.Visible = True
        Me.CustomerName.VisibleIndex = 1
        Me.CustomerName.Width = 250
        '
        'CustomerReference
        '
        Me.CustomerReference.Caption = "Reference"
        Me.CustomerReference.FieldName = "CustomerReference"
        Me.CustomerReference.Name = "CustomerReference"
        Me.CustomerReference.Visible = True
        Me.CustomerReference.VisibleIndex = 2
        Me.CustomerReference.Width = 90
        '
        'CollectTown
        '
        Me.CollectTown.Caption = "Collect"
        Me.CollectTown.FieldName = "CollectTown"
        Me.CollectTown.Name = "CollectTown"
        Me.CollectTown.Visible = True
        Me.CollectTown.VisibleIndex = 3
        Me.CollectTown.Width = 120
        '
        'DeliverTown
        '
        Me.DeliverTown.Caption = "Deliver"
        Me.DeliverTown.FieldName = "DeliverTown"
        Me.DeliverTown.Name = "DeliverTown"
        Me.DeliverTown.Visible = True
        Me.DeliverTown.VisibleIndex = 4
        Me.DeliverTown.Width = 120
        '
        'DeliverDate
        '
        Me.DeliverDate.Caption = "Deliver Date"
        Me.DeliverDate.FieldName = "DeliverDate"
        Me.DeliverDate.Name = "DeliverDate"
        Me.DeliverDate.Visible = True
        Me.DeliverDate.VisibleIndex = 5
        Me.DeliverDate.Width = 90
        '
        'Amount
        '
        Me.Amount.Caption = "Amount"
        Me.Amount.FieldName = "LocalAmount"
        Me.Amount.Name = "Amount"
        Me.Amount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LocalAmount", "{0:0.00}")})
        Me.Amount.Visible = True
        Me.Amount.VisibleIndex = 6
        '
        'CostRevenueKey
        '
        Me.CostRevenueKey.Caption = "CostRevenueKey"
        Me.CostRevenueKey.FieldName = "CostRevenueKey"
        Me.CostRevenueKey.Name = "CostRevenueKey"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Appearance.Options.UseForeColor = True
        Me.BtnClose.Location = New System.Drawing.Point(946, 699)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(101, 33)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "&Close"
        '
        'BtnMarkAsInvoiced
        '
        Me.BtnMarkAsInvoiced.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnMarkAsInvoiced.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarkAsInvoiced.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnMarkAsInvoiced.Appearance.Options.UseFont = True
        Me.BtnMarkAsInvoiced.Appearance.Options.UseForeColor = True
        Me.BtnMarkAsInvoiced.Enabled = False
        Me.BtnMarkAsInvoiced.Location = New System.Drawing.Point(502, 686)
        Me.BtnMarkAsInvoiced.Name = "BtnMarkAsInvoiced"
        Me.BtnMarkAsInvoiced.Size = New System.Drawing.Size(171, 33)
        Me.BtnMarkAsInvoiced.TabIndex = 2
        Me.BtnMarkAsInvoiced.Text = "3. Mark As Invoiced"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrint.Appearance.Options.UseFont = True
        Me.BtnPrint.Appearance.Options.UseForeColor = True
        Me.BtnPrint.Enabled = False
        Me.BtnPrint.Location = New System.Drawing.Point(279, 662)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(180, 33)
        Me.BtnPrint.TabIndex = 3
        Me.BtnPrint.Text = "2. Print Invoice List"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BtnResetToAll)
        Me.PanelControl1.Controls.Add(Me.LookUpCustomer)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1070, 48)
        Me.PanelControl1.TabIndex = 4
        '
        'BtnResetToAll
        '
        Me.BtnResetToAll.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetToAll.Appearance.Options.UseFont = True
        Me.BtnResetToAll.Location = New System.Drawing.Point(385, 12)
        Me.BtnResetToAll.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnResetToAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnResetToAll.Name = "BtnResetToAll"
        Me.BtnResetToAll.Size = New System.Drawing.Size(84, 22)
        Me.BtnResetToAll.TabIndex = 16
        Me.BtnResetToAll.Text = "Reset To All"
        '
        'LookUpCustomer
        '
        Me.LookUpCustomer.Location = New System.Drawing.Point(94, 12)
        Me.LookUpCustomer.Name = "LookUpCustomer"
        Me.LookUpCustomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpCustomer.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 7, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCustomer.Properties.DropDownRows = 15
        Me.LookUpCustomer.Properties.NullText = "ALL"
        Me.LookUpCustomer.Size = New System.Drawing.Size(275, 22)
        Me.LookUpCustomer.TabIndex = 14
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(23, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Customer"
        '
        'BtnGetCompletedBookings
        '
        Me.BtnGetCompletedBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnGetCompletedBookings.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGetCompletedBookings.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnGetCompletedBookings.Appearance.Options.UseFont = True
        Me.BtnGetCompletedBookings.Appearance.Options.UseForeColor = True
        Me.BtnGetCompletedBookings.Location = New System.Drawing.Point(23, 686)
        Me.BtnGetCompletedBookings.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnGetCompletedBookings.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnGetCompletedBookings.Name = "BtnGetCompletedBookings"
        Me.BtnGetCompletedBookings.Size = New System.Drawing.Size(203, 33)
        Me.BtnGetCompletedBookings.TabIndex = 15
        Me.BtnGetCompletedBookings.Text = "1. Get Completed Bookings"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(628, 631)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(121, 16)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Total Invoice Amount"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(111, 631)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(115, 16)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Bookings Completed"
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnExport.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnExport.Appearance.Options.UseFont = True
        Me.BtnExport.Appearance.Options.UseForeColor = True
        Me.BtnExport.Enabled = False
        Me.BtnExport.Location = New System.Drawing.Point(279, 705)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(180, 33)
        Me.BtnExport.TabIndex = 16
        Me.BtnExport.Text = "2. Export Invoice List"
        '
        'FInvoicing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1070, 750)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.BtnGetCompletedBookings)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnMarkAsInvoiced)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GridControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FInvoicing.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FInvoicing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoicing"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LookUpCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMarkAsInvoiced As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpCustomer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BookingKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Amount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CostRevenueKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CollectTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeliverTown As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnGetCompletedBookings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnResetToAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeliverDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
End Class
