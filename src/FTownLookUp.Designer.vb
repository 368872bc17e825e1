<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTownLookUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTownLookUp))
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
        CType(Me.gcTowns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcTowns
        '
        Me.gcTowns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTowns.Location = New System.Drawing.Point(0, 0)
        Me.gcTowns.MainView = Me.GridView2
        Me.gcTowns.Name = "gcTowns"
        Me.gcTowns.Size = New System.Drawing.Size(1096, 597)
        Me.gcTowns.TabIndex = 3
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
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        '
        'TownName
        '
        Me.TownName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TownName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TownName.AppearanceHeader.Options.UseFont = True
        Me.TownName.AppearanceHeader.Options.UseForeColor = True
        Me.TownName.AppearanceHeader.Options.UseTextOptions = True
        Me.TownName.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Wrap]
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
        Me.PostcodeSector.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Wrap]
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
        Me.GridReference.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Wrap]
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
        'FTownLookUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1096, 597)
        Me.Controls.Add(Me.gcTowns)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FTownLookUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Town LookUp"
        CType(Me.gcTowns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcTowns As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TownName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents County As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Country As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostcodeSector As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents easting As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents northing As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents latitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents longitude As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nutsRegion As DevExpress.XtraGrid.Columns.GridColumn
End Class
