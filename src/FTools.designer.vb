<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTools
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTools))
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BtnDistanceLookup = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.TxtTotalEventsShown = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPrintExport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefreshList = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupEventTypes = New DevExpress.XtraEditors.LookUpEdit()
        Me.DtToDate = New System.Windows.Forms.DateTimePicker()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.DtFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GcEventList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EventType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDistanceLookupPostcode = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtEstimatedTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLongtitudeTo = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLatitudeTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPostcodeTo = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDistance = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLongtitudeFrom = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLatitudeFrom = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPostcodeFrom = New DevExpress.XtraEditors.TextEdit()
        Me.BtnGeocodeLookup = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.TxtTotalEventsShown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEventTypes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcEventList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TxtEstimatedTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLongtitudeTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLatitudeTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostcodeTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDistance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLongtitudeFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLatitudeFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPostcodeFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.LabelControl2)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1172, 60)
        Me.TopPanel.TabIndex = 8
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 25)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Tools"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BtnDistanceLookup
        '
        Me.BtnDistanceLookup.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDistanceLookup.Appearance.Options.UseFont = True
        Me.BtnDistanceLookup.Enabled = False
        Me.BtnDistanceLookup.Location = New System.Drawing.Point(113, 199)
        Me.BtnDistanceLookup.Name = "BtnDistanceLookup"
        Me.BtnDistanceLookup.Size = New System.Drawing.Size(258, 34)
        Me.BtnDistanceLookup.TabIndex = 3
        Me.BtnDistanceLookup.Text = "Distance Lookup (Geocode)"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 71)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1156, 595)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Controls.Add(Me.TxtTotalEventsShown)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage1.Controls.Add(Me.BtnPrintExport)
        Me.XtraTabPage1.Controls.Add(Me.BtnRefreshList)
        Me.XtraTabPage1.Controls.Add(Me.LookupEventTypes)
        Me.XtraTabPage1.Controls.Add(Me.DtToDate)
        Me.XtraTabPage1.Controls.Add(Me.cboPeriod)
        Me.XtraTabPage1.Controls.Add(Me.DtFromDate)
        Me.XtraTabPage1.Controls.Add(Me.Label1)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.GcEventList)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1150, 564)
        Me.XtraTabPage1.Text = "Events"
        '
        'TxtTotalEventsShown
        '
        Me.TxtTotalEventsShown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtTotalEventsShown.Location = New System.Drawing.Point(171, 513)
        Me.TxtTotalEventsShown.Name = "TxtTotalEventsShown"
        Me.TxtTotalEventsShown.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalEventsShown.Properties.Appearance.Options.UseFont = True
        Me.TxtTotalEventsShown.Size = New System.Drawing.Size(86, 26)
        Me.TxtTotalEventsShown.TabIndex = 19
        '
        'LabelControl15
        '
        Me.LabelControl15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.Location = New System.Drawing.Point(16, 516)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(140, 19)
        Me.LabelControl15.TabIndex = 18
        Me.LabelControl15.Text = "Total Events Shown"
        '
        'BtnPrintExport
        '
        Me.BtnPrintExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrintExport.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintExport.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnPrintExport.Appearance.Options.UseFont = True
        Me.BtnPrintExport.Appearance.Options.UseForeColor = True
        Me.BtnPrintExport.Location = New System.Drawing.Point(986, 511)
        Me.BtnPrintExport.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnPrintExport.Name = "BtnPrintExport"
        Me.BtnPrintExport.Size = New System.Drawing.Size(143, 35)
        Me.BtnPrintExport.TabIndex = 17
        Me.BtnPrintExport.Text = "Print/Export"
        '
        'BtnRefreshList
        '
        Me.BtnRefreshList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRefreshList.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefreshList.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnRefreshList.Appearance.Options.UseFont = True
        Me.BtnRefreshList.Appearance.Options.UseForeColor = True
        Me.BtnRefreshList.Location = New System.Drawing.Point(670, 16)
        Me.BtnRefreshList.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRefreshList.Name = "BtnRefreshList"
        Me.BtnRefreshList.Size = New System.Drawing.Size(143, 35)
        Me.BtnRefreshList.TabIndex = 16
        Me.BtnRefreshList.Text = "Refresh List"
        '
        'LookupEventTypes
        '
        Me.LookupEventTypes.Location = New System.Drawing.Point(121, 20)
        Me.LookupEventTypes.Margin = New System.Windows.Forms.Padding(2)
        Me.LookupEventTypes.Name = "LookupEventTypes"
        Me.LookupEventTypes.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookupEventTypes.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.LookupEventTypes.Properties.Appearance.Options.UseFont = True
        Me.LookupEventTypes.Properties.Appearance.Options.UseForeColor = True
        Me.LookupEventTypes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEventTypes.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EventTypeKey", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EventDescription", "Event Type"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsCurrent", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookupEventTypes.Properties.DropDownRows = 20
        Me.LookupEventTypes.Properties.NullText = ""
        Me.LookupEventTypes.Size = New System.Drawing.Size(376, 26)
        Me.LookupEventTypes.TabIndex = 15
        '
        'DtToDate
        '
        Me.DtToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtToDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtToDate.Location = New System.Drawing.Point(1036, 35)
        Me.DtToDate.Name = "DtToDate"
        Me.DtToDate.Size = New System.Drawing.Size(93, 23)
        Me.DtToDate.TabIndex = 14
        '
        'cboPeriod
        '
        Me.cboPeriod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPeriod.Location = New System.Drawing.Point(914, 10)
        Me.cboPeriod.MaxDropDownItems = 11
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.Size = New System.Drawing.Size(215, 24)
        Me.cboPeriod.TabIndex = 13
        Me.cboPeriod.Text = "ALL"
        '
        'DtFromDate
        '
        Me.DtFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtFromDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFromDate.Location = New System.Drawing.Point(914, 35)
        Me.DtFromDate.Name = "DtFromDate"
        Me.DtFromDate.Size = New System.Drawing.Size(93, 23)
        Me.DtFromDate.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(845, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 18)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Period"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(16, 23)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 20)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Event Type"
        '
        'GcEventList
        '
        Me.GcEventList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GcEventList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GcEventList.Location = New System.Drawing.Point(13, 73)
        Me.GcEventList.MainView = Me.GridView1
        Me.GcEventList.Margin = New System.Windows.Forms.Padding(2)
        Me.GcEventList.Name = "GcEventList"
        Me.GcEventList.Size = New System.Drawing.Size(1124, 434)
        Me.GcEventList.TabIndex = 0
        Me.GcEventList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.EventID, Me.EventDate, Me.EventDescription, Me.EventBy, Me.EventReference, Me.Comment, Me.EventType})
        Me.GridView1.DetailHeight = 227
        Me.GridView1.FixedLineWidth = 1
        Me.GridView1.GridControl = Me.GcEventList
        Me.GridView1.Name = "GridView1"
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
        Me.EventDescription.Width = 200
        '
        'EventBy
        '
        Me.EventBy.Caption = "Event By"
        Me.EventBy.FieldName = "EventBy"
        Me.EventBy.Name = "EventBy"
        Me.EventBy.Visible = True
        Me.EventBy.VisibleIndex = 3
        Me.EventBy.Width = 200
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
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage2.Controls.Add(Me.BtnDistanceLookupPostcode)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage2.Controls.Add(Me.TxtEstimatedTime)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage2.Controls.Add(Me.TxtLongtitudeTo)
        Me.XtraTabPage2.Controls.Add(Me.TxtLatitudeTo)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage2.Controls.Add(Me.TxtPostcodeTo)
        Me.XtraTabPage2.Controls.Add(Me.TxtDistance)
        Me.XtraTabPage2.Controls.Add(Me.TxtLongtitudeFrom)
        Me.XtraTabPage2.Controls.Add(Me.TxtLatitudeFrom)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage2.Controls.Add(Me.TxtPostcodeFrom)
        Me.XtraTabPage2.Controls.Add(Me.BtnGeocodeLookup)
        Me.XtraTabPage2.Controls.Add(Me.BtnDistanceLookup)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1150, 564)
        Me.XtraTabPage2.Text = "Tools"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(665, 199)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(242, 68)
        Me.SimpleButton1.TabIndex = 34
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'BtnDistanceLookupPostcode
        '
        Me.BtnDistanceLookupPostcode.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDistanceLookupPostcode.Appearance.Options.UseFont = True
        Me.BtnDistanceLookupPostcode.Location = New System.Drawing.Point(113, 288)
        Me.BtnDistanceLookupPostcode.Name = "BtnDistanceLookupPostcode"
        Me.BtnDistanceLookupPostcode.Size = New System.Drawing.Size(258, 34)
        Me.BtnDistanceLookupPostcode.TabIndex = 33
        Me.BtnDistanceLookupPostcode.Text = "Distance Lookup (Postcode)"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(355, 414)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl14.TabIndex = 32
        Me.LabelControl14.Text = "(hh:mm:ss)"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(112, 414)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl13.TabIndex = 31
        Me.LabelControl13.Text = "Estimated Time"
        '
        'TxtEstimatedTime
        '
        Me.TxtEstimatedTime.Location = New System.Drawing.Point(254, 411)
        Me.TxtEstimatedTime.Name = "TxtEstimatedTime"
        Me.TxtEstimatedTime.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEstimatedTime.Properties.Appearance.Options.UseFont = True
        Me.TxtEstimatedTime.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtEstimatedTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtEstimatedTime.Properties.ReadOnly = True
        Me.TxtEstimatedTime.Size = New System.Drawing.Size(95, 22)
        Me.TxtEstimatedTime.TabIndex = 30
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(445, 123)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl12.TabIndex = 29
        Me.LabelControl12.Text = "Destination"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(445, 93)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl11.TabIndex = 28
        Me.LabelControl11.Text = "Start Point"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(355, 375)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl10.TabIndex = 27
        Me.LabelControl10.Text = "(miles)"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(112, 375)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(87, 16)
        Me.LabelControl9.TabIndex = 26
        Me.LabelControl9.Text = "Total Distance"
        '
        'TxtLongtitudeTo
        '
        Me.TxtLongtitudeTo.Location = New System.Drawing.Point(915, 120)
        Me.TxtLongtitudeTo.Name = "TxtLongtitudeTo"
        Me.TxtLongtitudeTo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLongtitudeTo.Properties.Appearance.Options.UseFont = True
        Me.TxtLongtitudeTo.Properties.ReadOnly = True
        Me.TxtLongtitudeTo.Size = New System.Drawing.Size(133, 22)
        Me.TxtLongtitudeTo.TabIndex = 25
        '
        'TxtLatitudeTo
        '
        Me.TxtLatitudeTo.Location = New System.Drawing.Point(665, 120)
        Me.TxtLatitudeTo.Name = "TxtLatitudeTo"
        Me.TxtLatitudeTo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLatitudeTo.Properties.Appearance.Options.UseFont = True
        Me.TxtLatitudeTo.Properties.ReadOnly = True
        Me.TxtLatitudeTo.Size = New System.Drawing.Size(133, 22)
        Me.TxtLatitudeTo.TabIndex = 24
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(824, 123)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl7.TabIndex = 23
        Me.LabelControl7.Text = "longitude"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(589, 123)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl8.TabIndex = 22
        Me.LabelControl8.Text = "latitude"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(39, 77)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(136, 16)
        Me.LabelControl6.TabIndex = 21
        Me.LabelControl6.Text = "Postcode (Destination)"
        '
        'TxtPostcodeTo
        '
        Me.TxtPostcodeTo.Location = New System.Drawing.Point(181, 74)
        Me.TxtPostcodeTo.Name = "TxtPostcodeTo"
        Me.TxtPostcodeTo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPostcodeTo.Properties.Appearance.Options.UseFont = True
        Me.TxtPostcodeTo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPostcodeTo.Size = New System.Drawing.Size(100, 22)
        Me.TxtPostcodeTo.TabIndex = 1
        '
        'TxtDistance
        '
        Me.TxtDistance.Location = New System.Drawing.Point(254, 372)
        Me.TxtDistance.Name = "TxtDistance"
        Me.TxtDistance.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDistance.Properties.Appearance.Options.UseFont = True
        Me.TxtDistance.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtDistance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtDistance.Properties.ReadOnly = True
        Me.TxtDistance.Size = New System.Drawing.Size(95, 22)
        Me.TxtDistance.TabIndex = 19
        '
        'TxtLongtitudeFrom
        '
        Me.TxtLongtitudeFrom.Location = New System.Drawing.Point(915, 90)
        Me.TxtLongtitudeFrom.Name = "TxtLongtitudeFrom"
        Me.TxtLongtitudeFrom.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLongtitudeFrom.Properties.Appearance.Options.UseFont = True
        Me.TxtLongtitudeFrom.Properties.ReadOnly = True
        Me.TxtLongtitudeFrom.Size = New System.Drawing.Size(133, 22)
        Me.TxtLongtitudeFrom.TabIndex = 18
        '
        'TxtLatitudeFrom
        '
        Me.TxtLatitudeFrom.Location = New System.Drawing.Point(665, 90)
        Me.TxtLatitudeFrom.Name = "TxtLatitudeFrom"
        Me.TxtLatitudeFrom.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLatitudeFrom.Properties.Appearance.Options.UseFont = True
        Me.TxtLatitudeFrom.Properties.ReadOnly = True
        Me.TxtLatitudeFrom.Size = New System.Drawing.Size(133, 22)
        Me.TxtLatitudeFrom.TabIndex = 17
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(824, 93)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl5.TabIndex = 16
        Me.LabelControl5.Text = "longitude"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(589, 93)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl4.TabIndex = 15
        Me.LabelControl4.Text = "latitude"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(39, 47)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(129, 16)
        Me.LabelControl3.TabIndex = 14
        Me.LabelControl3.Text = "Postcode (Start Point)"
        '
        'TxtPostcodeFrom
        '
        Me.TxtPostcodeFrom.Location = New System.Drawing.Point(181, 44)
        Me.TxtPostcodeFrom.Name = "TxtPostcodeFrom"
        Me.TxtPostcodeFrom.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPostcodeFrom.Properties.Appearance.Options.UseFont = True
        Me.TxtPostcodeFrom.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPostcodeFrom.Size = New System.Drawing.Size(100, 22)
        Me.TxtPostcodeFrom.TabIndex = 0
        '
        'BtnGeocodeLookup
        '
        Me.BtnGeocodeLookup.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGeocodeLookup.Appearance.Options.UseFont = True
        Me.BtnGeocodeLookup.Location = New System.Drawing.Point(119, 108)
        Me.BtnGeocodeLookup.Name = "BtnGeocodeLookup"
        Me.BtnGeocodeLookup.Size = New System.Drawing.Size(162, 34)
        Me.BtnGeocodeLookup.TabIndex = 2
        Me.BtnGeocodeLookup.Text = "Geocode Lookup"
        '
        'FTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1172, 705)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IconOptions.Icon = CType(resources.GetObject("FTools.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = My.Resources.Resources.dalrivio_text
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tools"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.TxtTotalEventsShown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEventTypes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcEventList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.TxtEstimatedTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLongtitudeTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLatitudeTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostcodeTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDistance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLongtitudeFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLatitudeFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPostcodeFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnDistanceLookup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GcEventList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EventReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LookupEventTypes As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DtToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents DtFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnRefreshList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EventDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnGeocodeLookup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtLongtitudeTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLatitudeTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPostcodeTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDistance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLongtitudeFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLatitudeFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPostcodeFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEstimatedTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnDistanceLookupPostcode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrintExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtTotalEventsShown As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
