<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XInvoiceList
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim StoredProcQuery1 As DevExpress.DataAccess.Sql.StoredProcQuery = New DevExpress.DataAccess.Sql.StoredProcQuery()
        Dim QueryParameter1 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.hdr6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.det1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.det2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.det3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.det4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.det5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.det6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.sqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.CustomerKey = New DevExpress.XtraReports.Parameters.Parameter()
        Me.CompanyName = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrLabel5
        '
        Me.XrLabel5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?CompanyName")})
        Me.XrLabel5.Font = New DevExpress.Drawing.DXFont("Arial", 16.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(169.7917!, 20.83333!)
        Me.XrLabel5.Multiline = True
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(371.9584!, 23.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "XrLabel5"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'label2
        '
        Me.label2.Font = New DevExpress.Drawing.DXFont("Arial", 12.75!)
        Me.label2.LocationFloat = New DevExpress.Utils.PointFloat(223.9583!, 55.29167!)
        Me.label2.Multiline = True
        Me.label2.Name = "label2"
        Me.label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label2.SizeF = New System.Drawing.SizeF(267.7083!, 21.95834!)
        Me.label2.StylePriority.UseFont = False
        Me.label2.StylePriority.UseTextAlignment = False
        Me.label2.Text = "Uninvoiced Bookings"
        Me.label2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'hdr1
        '
        Me.hdr1.LocationFloat = New DevExpress.Utils.PointFloat(2.25!, 120.8333!)
        Me.hdr1.Multiline = True
        Me.hdr1.Name = "hdr1"
        Me.hdr1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr1.SizeF = New System.Drawing.SizeF(76.9!, 15.33334!)
        Me.hdr1.Text = "Booking No"
        '
        'hdr2
        '
        Me.hdr2.LocationFloat = New DevExpress.Utils.PointFloat(85.0!, 120.8333!)
        Me.hdr2.Multiline = True
        Me.hdr2.Name = "hdr2"
        Me.hdr2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr2.SizeF = New System.Drawing.SizeF(150.0!, 15.33334!)
        Me.hdr2.Text = "Customer Ref"
        '
        'hdr3
        '
        Me.hdr3.LocationFloat = New DevExpress.Utils.PointFloat(241.0!, 120.8333!)
        Me.hdr3.Multiline = True
        Me.hdr3.Name = "hdr3"
        Me.hdr3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr3.SizeF = New System.Drawing.SizeF(150.0!, 15.33334!)
        Me.hdr3.Text = "Collect Town"
        '
        'hdr4
        '
        Me.hdr4.LocationFloat = New DevExpress.Utils.PointFloat(397.0!, 120.8333!)
        Me.hdr4.Multiline = True
        Me.hdr4.Name = "hdr4"
        Me.hdr4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr4.SizeF = New System.Drawing.SizeF(150.0!, 15.33334!)
        Me.hdr4.Text = "Deliver Town"
        '
        'hdr5
        '
        Me.hdr5.LocationFloat = New DevExpress.Utils.PointFloat(553.0!, 120.8333!)
        Me.hdr5.Multiline = True
        Me.hdr5.Name = "hdr5"
        Me.hdr5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr5.SizeF = New System.Drawing.SizeF(85.0!, 15.33334!)
        Me.hdr5.Text = "Deliver Date"
        '
        'hdr6
        '
        Me.hdr6.LocationFloat = New DevExpress.Utils.PointFloat(644.0!, 120.8333!)
        Me.hdr6.Multiline = True
        Me.hdr6.Name = "hdr6"
        Me.hdr6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.hdr6.SizeF = New System.Drawing.SizeF(69.0!, 15.33334!)
        Me.hdr6.StylePriority.UseTextAlignment = False
        Me.hdr6.Text = "Amount"
        Me.hdr6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'line1
        '
        Me.line1.BorderWidth = 2.0!
        Me.line1.LocationFloat = New DevExpress.Utils.PointFloat(1.208369!, 138.25!)
        Me.line1.Name = "line1"
        Me.line1.SizeF = New System.Drawing.SizeF(711.7916!, 7.916702!)
        Me.line1.StylePriority.UseBorderWidth = False
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.label2, Me.hdr1, Me.hdr2, Me.hdr3, Me.hdr4, Me.hdr5, Me.hdr6, Me.line1})
        Me.TopMargin.HeightF = 146.1667!
        Me.TopMargin.Name = "TopMargin"
        '
        'det1
        '
        Me.det1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[BookingKey]")})
        Me.det1.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det1.LocationFloat = New DevExpress.Utils.PointFloat(2.25!, 0!)
        Me.det1.Multiline = True
        Me.det1.Name = "det1"
        Me.det1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det1.SizeF = New System.Drawing.SizeF(76.9!, 18.12499!)
        Me.det1.StylePriority.UseFont = False
        Me.det1.Text = "det1"
        '
        'det2
        '
        Me.det2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CustomerReference]")})
        Me.det2.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det2.LocationFloat = New DevExpress.Utils.PointFloat(85.0!, 0!)
        Me.det2.Multiline = True
        Me.det2.Name = "det2"
        Me.det2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det2.SizeF = New System.Drawing.SizeF(150.0!, 18.12499!)
        Me.det2.StylePriority.UseFont = False
        Me.det2.Text = "det2"
        '
        'det3
        '
        Me.det3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CollectTown]")})
        Me.det3.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det3.LocationFloat = New DevExpress.Utils.PointFloat(241.0!, 0!)
        Me.det3.Multiline = True
        Me.det3.Name = "det3"
        Me.det3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det3.SizeF = New System.Drawing.SizeF(150.0!, 18.12499!)
        Me.det3.StylePriority.UseFont = False
        Me.det3.Text = "det3"
        '
        'det4
        '
        Me.det4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DeliverTown]")})
        Me.det4.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det4.LocationFloat = New DevExpress.Utils.PointFloat(397.0!, 0!)
        Me.det4.Multiline = True
        Me.det4.Name = "det4"
        Me.det4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det4.SizeF = New System.Drawing.SizeF(150.0!, 18.12499!)
        Me.det4.StylePriority.UseFont = False
        Me.det4.Text = "det4"
        '
        'det5
        '
        Me.det5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DeliverDate]")})
        Me.det5.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det5.LocationFloat = New DevExpress.Utils.PointFloat(553.0!, 0!)
        Me.det5.Multiline = True
        Me.det5.Name = "det5"
        Me.det5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det5.SizeF = New System.Drawing.SizeF(85.0!, 18.12499!)
        Me.det5.StylePriority.UseFont = False
        Me.det5.Text = "det5"
        Me.det5.TextFormatString = "{0:d}"
        '
        'det6
        '
        Me.det6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[LocalAmount]")})
        Me.det6.Font = New DevExpress.Drawing.DXFont("Arial", 9.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.det6.LocationFloat = New DevExpress.Utils.PointFloat(644.0!, 0!)
        Me.det6.Multiline = True
        Me.det6.Name = "det6"
        Me.det6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.det6.SizeF = New System.Drawing.SizeF(69.0!, 18.12499!)
        Me.det6.StylePriority.UseFont = False
        Me.det6.StylePriority.UseTextAlignment = False
        Me.det6.Text = "det6"
        Me.det6.TextFormatString = "{0:n2}"
        Me.det6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'line2
        '
        Me.line2.BorderColor = System.Drawing.Color.Gray
        Me.line2.ForeColor = System.Drawing.Color.DarkGray
        Me.line2.LocationFloat = New DevExpress.Utils.PointFloat(1.040014!, 20.87498!)
        Me.line2.Name = "line2"
        Me.line2.SizeF = New System.Drawing.SizeF(711.7916!, 2.12501!)
        Me.line2.StylePriority.UseBorderColor = False
        Me.line2.StylePriority.UseForeColor = False
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.det1, Me.det2, Me.det3, Me.det4, Me.det5, Me.det6, Me.line2})
        Me.Detail.HeightF = 23.0!
        Me.Detail.Name = "Detail"
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(11.625!, 9.041659!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(99.8333!, 23.95833!)
        Me.XrLabel1.Text = "Date Printed:"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(111.4583!, 9.041659!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(1.208369!, 3.833326!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(711.7916!, 2.083333!)
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrPageInfo1, Me.XrLine1})
        Me.BottomMargin.Name = "BottomMargin"
        '
        'label3
        '
        Me.label3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Name]")})
        Me.label3.Font = New DevExpress.Drawing.DXFont("Arial", 10.75!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 0!)
        Me.label3.Multiline = True
        Me.label3.Name = "label3"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(400.0!, 18.12496!)
        Me.label3.StylePriority.UseFont = False
        Me.label3.Text = "label3"
        '
        'line3
        '
        Me.line3.LocationFloat = New DevExpress.Utils.PointFloat(1.208369!, 18.12496!)
        Me.line3.Name = "line3"
        Me.line3.SizeF = New System.Drawing.SizeF(711.7916!, 5.833372!)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.line3, Me.label3})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Name", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.HeightF = 23.95833!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(597.0!, 3.749974!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(45.00067!, 14.29167!)
        Me.XrLabel2.Text = "Total"
        '
        'label13
        '
        Me.label13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "sumSum([LocalAmount])")})
        Me.label13.Font = New DevExpress.Drawing.DXFont("Arial", 9.75!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.label13.LocationFloat = New DevExpress.Utils.PointFloat(644.0!, 3.749974!)
        Me.label13.Multiline = True
        Me.label13.Name = "label13"
        Me.label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label13.SizeF = New System.Drawing.SizeF(69.0!, 15.08335!)
        Me.label13.StylePriority.UseFont = False
        Me.label13.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label13.Summary = XrSummary1
        Me.label13.Text = "label13"
        Me.label13.TextFormatString = "{0:n2}"
        Me.label13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.label13})
        Me.GroupFooter1.HeightF = 28.04165!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'sqlDataSource1
        '
        Me.sqlDataSource1.ConnectionName = "DALRIVIOSydetix_Connection"
        Me.sqlDataSource1.Name = "sqlDataSource1"
        StoredProcQuery1.Name = "DALRIVIO_Select_Booking_InvoicesV2"
        QueryParameter1.Name = "@CustomerKey"
        QueryParameter1.Type = GetType(DevExpress.DataAccess.Expression)
        QueryParameter1.Value = New DevExpress.DataAccess.Expression("?CustomerKey", GetType(Integer))
        StoredProcQuery1.Parameters.Add(QueryParameter1)
        StoredProcQuery1.StoredProcName = "DALRIVIO_Select_Booking_InvoicesV2"
        Me.sqlDataSource1.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {StoredProcQuery1})
        '
        'CustomerKey
        '
        Me.CustomerKey.Description = "CustomerKey"
        Me.CustomerKey.Name = "CustomerKey"
        Me.CustomerKey.Type = GetType(Integer)
        '
        'CompanyName
        '
        Me.CompanyName.Description = "CompanyName"
        Me.CompanyName.Name = "CompanyName"
        '
        'XInvoiceList
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.Detail, Me.BottomMargin, Me.GroupHeader1, Me.GroupFooter1})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.sqlDataSource1})
        Me.DataMember = "DALRIVIO_Select_Booking_InvoicesV2"
        Me.DataSource = Me.sqlDataSource1
        Me.Font = New DevExpress.Drawing.DXFont("Arial", 9.75!)
        Me.Margins = New DevExpress.Drawing.DXMargins(52.0!, 52.0!, 146.0!, 100.0!)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.CustomerKey, Me.CompanyName})
        Me.Version = "20.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents hdr6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents det1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents det2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents det3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents det4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents det5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents det6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents sqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents CustomerKey As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents CompanyName As DevExpress.XtraReports.Parameters.Parameter
End Class
