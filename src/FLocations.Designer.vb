<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLocations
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
        Me.btnRefreshLists = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcCountries = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CountryKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FlagImage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CountryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IsoCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomsCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTowns = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TownName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.County = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Country = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PostcodeSector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridReference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.easting = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.northing = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.latitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.longitude = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nutsRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.gcCountries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTowns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.btnRefreshLists)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1559, 60)
        Me.TopPanel.TabIndex = 0
        '
        'btnRefreshLists
        '
        Me.btnRefreshLists.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshLists.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLists.Appearance.Options.UseFont = True
        Me.btnRefreshLists.Location = New System.Drawing.Point(1397, 12)
        Me.btnRefreshLists.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshLists.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshLists.Name = "btnRefreshLists"
        Me.btnRefreshLists.Size = New System.Drawing.Size(132, 36)
        Me.btnRefreshLists.TabIndex = 2
        Me.btnRefreshLists.Text = "Refresh List"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(101, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Locations"
        '
        'gcCountries
        '
        Me.gcCountries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcCountries.Location = New System.Drawing.Point(1006, 66)
        Me.gcCountries.MainView = Me.GridView1
        Me.gcCountries.Name = "gcCountries"
        Me.gcCountries.Size = New System.Drawing.Size(542, 751)
        Me.gcCountries.TabIndex = 1
        Me.gcCountries.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CountryKey, Me.FlagImage, Me.CountryName, Me.CurrencyName, Me.IsoCode, Me.CustomsCode, Me.EU})
        Me.GridView1.GridControl = Me.gcCountries
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'CountryKey
        '
        Me.CountryKey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountryKey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CountryKey.AppearanceHeader.Options.UseFont = True
        Me.CountryKey.AppearanceHeader.Options.UseForeColor = True
        Me.CountryKey.Caption = "ID"
        Me.CountryKey.FieldName = "CountryKey"
        Me.CountryKey.Name = "CountryKey"
        Me.CountryKey.OptionsColumn.FixedWidth = True
        Me.CountryKey.Visible = True
        Me.CountryKey.VisibleIndex = 0
        Me.CountryKey.Width = 30
        '
        'FlagImage
        '
        Me.FlagImage.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlagImage.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.FlagImage.AppearanceHeader.Options.UseFont = True
        Me.FlagImage.AppearanceHeader.Options.UseForeColor = True
        Me.FlagImage.Caption = "Flag"
        Me.FlagImage.FieldName = "FlagImage"
        Me.FlagImage.Name = "FlagImage"
        Me.FlagImage.Visible = True
        Me.FlagImage.VisibleIndex = 1
        Me.FlagImage.Width = 50
        '
        'CountryName
        '
        Me.CountryName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountryName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CountryName.AppearanceHeader.Options.UseFont = True
        Me.CountryName.AppearanceHeader.Options.UseForeColor = True
        Me.CountryName.Caption = "Name"
        Me.CountryName.FieldName = "CountryName"
        Me.CountryName.Name = "CountryName"
        Me.CountryName.Visible = True
        Me.CountryName.VisibleIndex = 2
        Me.CountryName.Width = 200
        '
        'CurrencyName
        '
        Me.CurrencyName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrencyName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CurrencyName.AppearanceHeader.Options.UseFont = True
        Me.CurrencyName.AppearanceHeader.Options.UseForeColor = True
        Me.CurrencyName.Caption = "Currency"
        Me.CurrencyName.FieldName = "CurrencyName"
        Me.CurrencyName.Name = "CurrencyName"
        Me.CurrencyName.Visible = True
        Me.CurrencyName.VisibleIndex = 3
        Me.CurrencyName.Width = 90
        '
        'IsoCode
        '
        Me.IsoCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsoCode.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.IsoCode.AppearanceHeader.Options.UseFont = True
        Me.IsoCode.AppearanceHeader.Options.UseForeColor = True
        Me.IsoCode.Caption = "ISO"
        Me.IsoCode.FieldName = "ISOCode"
        Me.IsoCode.Name = "IsoCode"
        Me.IsoCode.Visible = True
        Me.IsoCode.VisibleIndex = 4
        Me.IsoCode.Width = 35
        '
        'CustomsCode
        '
        Me.CustomsCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomsCode.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.CustomsCode.AppearanceHeader.Options.UseFont = True
        Me.CustomsCode.AppearanceHeader.Options.UseForeColor = True
        Me.CustomsCode.AppearanceHeader.Options.UseTextOptions = True
        Me.CustomsCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CustomsCode.Caption = "Customs Code"
        Me.CustomsCode.FieldName = "CustomsCode"
        Me.CustomsCode.Name = "CustomsCode"
        Me.CustomsCode.Visible = True
        Me.CustomsCode.VisibleIndex = 5
        Me.CustomsCode.Width = 70
        '
        'EU
        '
        Me.EU.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EU.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.EU.AppearanceHeader.Options.UseFont = True
        Me.EU.AppearanceHeader.Options.UseForeColor = True
        Me.EU.Caption = "EU"
        Me.EU.FieldName = "EU"
        Me.EU.Name = "EU"
        Me.EU.OptionsColumn.FixedWidth = True
        Me.EU.Visible = True
        Me.EU.VisibleIndex = 6
        Me.EU.Width = 35
        '
        'gcTowns
        '
        Me.gcTowns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcTowns.Location = New System.Drawing.Point(0, 66)
        Me.gcTowns.MainView = Me.GridView2
        Me.gcTowns.Name = "gcTowns"
        Me.gcTowns.Size = New System.Drawing.Size(1000, 751)
        Me.gcTowns.TabIndex = 2
        Me.gcTowns.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.ColumnPanelRowHeight = 40
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TownName, Me.County, Me.Country, Me.PostcodeSector, Me.GridReference, Me.easting, Me.northing, Me.latitude, Me.longitude, Me.Type, Me.nutsRegion})
        Me.GridView2.GridControl = Me.gcTowns
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'TownName
        '
        Me.TownName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TownName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TownName.AppearanceHeader.Options.UseFont = True
        Me.TownName.AppearanceHeader.Options.UseForeColor = True
        Me.TownName.AppearanceHeader.Options.UseTextOptions = True
        Me.TownName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TownName.Caption = "Town Name"
        Me.TownName.FieldName = "name"
        Me.TownName.Name = "TownName"
        Me.TownName.Visible = True
        Me.TownName.VisibleIndex = 0
        Me.TownName.Width = 180
        '
        'County
        '
        Me.County.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.County.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.County.AppearanceHeader.Options.UseFont = True
        Me.County.AppearanceHeader.Options.UseForeColor = True
        Me.County.Caption = "County"
        Me.County.FieldName = "county"
        Me.County.Name = "County"
        Me.County.Visible = True
        Me.County.VisibleIndex = 1
        Me.County.Width = 170
        '
        'Country
        '
        Me.Country.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Country.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Country.AppearanceHeader.Options.UseFont = True
        Me.Country.AppearanceHeader.Options.UseForeColor = True
        Me.Country.Caption = "Country"
        Me.Country.FieldName = "country"
        Me.Country.Name = "Country"
        Me.Country.Visible = True
        Me.Country.VisibleIndex = 2
        '
        'PostcodeSector
        '
        Me.PostcodeSector.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostcodeSector.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.PostcodeSector.AppearanceHeader.Options.UseFont = True
        Me.PostcodeSector.AppearanceHeader.Options.UseForeColor = True
        Me.PostcodeSector.AppearanceHeader.Options.UseTextOptions = True
        Me.PostcodeSector.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PostcodeSector.Caption = "Postcode Sector"
        Me.PostcodeSector.FieldName = "postcode_sector"
        Me.PostcodeSector.Name = "PostcodeSector"
        Me.PostcodeSector.Visible = True
        Me.PostcodeSector.VisibleIndex = 3
        '
        'GridReference
        '
        Me.GridReference.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridReference.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GridReference.AppearanceHeader.Options.UseFont = True
        Me.GridReference.AppearanceHeader.Options.UseForeColor = True
        Me.GridReference.AppearanceHeader.Options.UseTextOptions = True
        Me.GridReference.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridReference.Caption = "Grid Reference"
        Me.GridReference.FieldName = "grid_reference"
        Me.GridReference.Name = "GridReference"
        Me.GridReference.Visible = True
        Me.GridReference.VisibleIndex = 4
        '
        'easting
        '
        Me.easting.Caption = "easting"
        Me.easting.FieldName = "easting"
        Me.easting.Name = "easting"
        Me.easting.Visible = True
        Me.easting.VisibleIndex = 5
        Me.easting.Width = 65
        '
        'northing
        '
        Me.northing.Caption = "northing"
        Me.northing.FieldName = "northing"
        Me.northing.Name = "northing"
        Me.northing.Visible = True
        Me.northing.VisibleIndex = 6
        Me.northing.Width = 65
        '
        'latitude
        '
        Me.latitude.Caption = "latitude"
        Me.latitude.FieldName = "latitude"
        Me.latitude.Name = "latitude"
        Me.latitude.Visible = True
        Me.latitude.VisibleIndex = 7
        '
        'longitude
        '
        Me.longitude.Caption = "longitude"
        Me.longitude.FieldName = "longitude"
        Me.longitude.Name = "longitude"
        Me.longitude.Visible = True
        Me.longitude.VisibleIndex = 8
        '
        'Type
        '
        Me.Type.Caption = "Type"
        Me.Type.FieldName = "type"
        Me.Type.Name = "Type"
        Me.Type.Visible = True
        Me.Type.VisibleIndex = 9
        Me.Type.Width = 100
        '
        'nutsRegion
        '
        Me.nutsRegion.Caption = "nuts region"
        Me.nutsRegion.FieldName = "nuts_region"
        Me.nutsRegion.Name = "nutsRegion"
        Me.nutsRegion.Visible = True
        Me.nutsRegion.VisibleIndex = 10
        Me.nutsRegion.Width = 120
        '
        'FLocations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1559, 852)
        Me.Controls.Add(Me.gcTowns)
        Me.Controls.Add(Me.gcCountries)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FLocations"
        Me.Text = "frmDALRIVIOLocations"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.gcCountries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTowns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCountries As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcTowns As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TownName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents County As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Country As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefreshLists As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountryKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CountryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IsoCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomsCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostcodeSector As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FlagImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents easting As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents northing As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents latitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents longitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nutsRegion As DevExpress.XtraGrid.Columns.GridColumn
End Class
