' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: reports (DevExpress.XtraReports) and their data sources (DevExpress.DataAccess). A report's SQL data
' source runs its stored procedure through System.Data.SqlClient with the report's parameter values, on the
' connection string that its ConnectionName names in the configuration's connectionStrings, or else on the
' program's own LiveConnectionString setting. CreateDocument lays out the bands with their labels' values (top
' margin, page header, then per group its header, detail rows and footer with summaries, then page footer and
' bottom margin); no renderer is rebuilt: the preview is a plain window of labels placed as the designer placed
' them, one page long, with the visible parameters' values above it. Print sends nothing to a printer.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.Drawing
Imports DevExpress.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.DataAccess
    ''' <summary>An expression given as a query parameter's value ("?ParameterName": a report parameter).</summary>
    Public Class Expression
        Public Sub New(expressionString As String, resultType As Type)
            Me.ExpressionString = expressionString : Me.ResultType = resultType
        End Sub
        Public ReadOnly Property ExpressionString As String
        Public ReadOnly Property ResultType As Type
    End Class
End Namespace

Namespace DevExpress.DataAccess.Sql

    Public Class QueryParameter
        Public Sub New()
        End Sub
        Public Sub New(name As String, type As Type, value As Object)
            Me.Name = name : Me.Type = type : Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Type As Type
        Public Property Value As Object
    End Class

    Public Class SqlQuery
        Public Property Name As String
    End Class

    Public Class StoredProcQuery
        Inherits SqlQuery
        Public Property StoredProcName As String
        Public ReadOnly Property Parameters As New List(Of QueryParameter)
    End Class

    Public Class SqlQueryCollection
        Inherits List(Of SqlQuery)
        Public Shadows Sub AddRange(queries As SqlQuery())
            MyBase.AddRange(queries)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As SqlQuery
            Get
                Return Me.FirstOrDefault(Function(q) String.Equals(q.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>A report's SQL data source: its stored procedure queries, run on the connection it names.</summary>
    Public Class SqlDataSource
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub New(connectionName As String)
            Me.ConnectionName = connectionName
        End Sub
        Public Property ConnectionName As String
        Public Property Name As String
        Public Property ResultSchemaSerializable As String
        Public ReadOnly Property Queries As New SqlQueryCollection

        ''' <summary>The connection string: the configuration's connection string of that name (or one whose
        ''' name ends with "." and that name, as settings name them), else the program's settings' value of
        ''' that name, else the program's LiveConnectionString setting. settingsAssembly: the program's.</summary>
        Friend Function ConnectionString(settingsAssembly As Reflection.Assembly) As String
            For Each entry As ConnectionStringSettings In ConfigurationManager.ConnectionStrings
                If entry.Name = ConnectionName OrElse entry.Name.EndsWith("." & ConnectionName) Then Return entry.ConnectionString
            Next
            Dim settingsType = settingsAssembly?.GetTypes().FirstOrDefault(Function(t) GetType(ApplicationSettingsBase).IsAssignableFrom(t) AndAlso
                                                                                 t.GetProperty("Default", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static) IsNot Nothing)
            If settingsType Is Nothing Then Throw New InvalidOperationException("The connection " & ConnectionName & " is not in the configuration.")
            Dim settings = DirectCast(settingsType.GetProperty("Default", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
            Dim name = If(settings.Properties(ConnectionName) IsNot Nothing, ConnectionName, "LiveConnectionString")
            Return CStr(settings(name))
        End Function

        ''' <summary>Runs the query named dataMember (or the first) with the report's parameter values and
        ''' returns its rows.</summary>
        Friend Function Fetch(dataMember As String, parameters As DevExpress.XtraReports.Parameters.ParameterCollection,
                              settingsAssembly As Reflection.Assembly) As DataTable
            Dim query = TryCast(If(Queries(If(dataMember, "")), Queries.FirstOrDefault()), StoredProcQuery)
            Dim table As New DataTable
            If query Is Nothing Then Return table
            Using connection As New SqlConnection(ConnectionString(settingsAssembly)),
                  command As New SqlCommand(query.StoredProcName, connection) With {.CommandType = CommandType.StoredProcedure}
                For Each p In query.Parameters
                    Dim value = p.Value
                    Dim expression = TryCast(value, DevExpress.DataAccess.Expression)
                    If expression IsNot Nothing Then
                        value = DevExpress.XtraReports.UI.ReportExpressions.Evaluate(expression.ExpressionString, Nothing, parameters, Nothing)
                        If value IsNot Nothing AndAlso expression.ResultType IsNot Nothing AndAlso TypeOf value Is IConvertible Then
                            value = Convert.ChangeType(value, expression.ResultType, CultureInfo.CurrentCulture)
                        End If
                    End If
                    command.Parameters.AddWithValue(p.Name, If(value, DBNull.Value))
                Next
                Using adapter As New SqlDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraReports.Parameters

    ''' <summary>A report parameter. Until a value is given it holds the designer's ValueInfo as its Type.</summary>
    Public Class Parameter
        Inherits Component
        Private _value As Object
        Private _hasValue As Boolean

        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property ValueInfo As String
        Public Property Visible As Boolean = True

        Public Property Value As Object
            Get
                If _hasValue OrElse ValueInfo Is Nothing Then Return _value
                Try
                    Return Convert.ChangeType(ValueInfo, Type, CultureInfo.InvariantCulture)
                Catch ex As Exception
                    Return ValueInfo
                End Try
            End Get
            Set(value As Object)
                _value = value
                _hasValue = True
            End Set
        End Property
    End Class

    ''' <summary>A report's parameters, by index or name.</summary>
    Public Class ParameterCollection
        Inherits List(Of Parameter)
        Public Shadows Sub AddRange(parameters As Parameter())
            MyBase.AddRange(parameters)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum SummaryRunning
        None = 0
        Group = 1
        Page = 2
        Report = 3
    End Enum

    Public Enum PageBreak
        None = 0
        BeforeBand = 1
        AfterBand = 2
        BeforeBandExceptFirstEntry = 3
        AfterBandExceptLastEntry = 4
    End Enum

    Public Enum XRColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Class ExpressionBinding
        Public Sub New(propertyName As String, expression As String)
            Me.New("BeforePrint", propertyName, expression)
        End Sub
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName : Me.PropertyName = propertyName : Me.Expression = expression
        End Sub
        Public ReadOnly Property EventName As String
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property Expression As String
    End Class

    Public Class ExpressionBindingCollection
        Inherits List(Of ExpressionBinding)
        Public Shadows Sub AddRange(bindings As ExpressionBinding())
            MyBase.AddRange(bindings)
        End Sub
    End Class

    ''' <summary>The expressions the program's reports bind: "[Field]", "?Parameter" and "sumSum([Field])"
    ''' (also sumCount, sumAvg, sumMin, sumMax) over the rows the summary runs on.</summary>
    Friend Module ReportExpressions
        Friend Function Evaluate(expression As String, row As DataRow, parameters As DevExpress.XtraReports.Parameters.ParameterCollection,
                                 summaryRows As IList(Of DataRow)) As Object
            Dim text = If(expression, "").Trim()
            If text.StartsWith("?") Then
                Dim p = parameters?(text.Substring(1))
                Return p?.Value
            End If
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                Return FieldValue(row, text.Substring(1, text.Length - 2))
            End If
            Dim open = text.IndexOf("(")
            If open > 0 AndAlso text.EndsWith(")") AndAlso text.StartsWith("sum", StringComparison.OrdinalIgnoreCase) Then
                Dim inner = text.Substring(open + 1, text.Length - open - 2).Trim()
                Dim values = If(summaryRows, New List(Of DataRow)).Select(Function(r) Evaluate(inner, r, parameters, Nothing)).
                             Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
                Select Case text.Substring(0, open).ToLowerInvariant()
                    Case "sumsum" : Return values.Sum(Function(v) Convert.ToDecimal(v))
                    Case "sumcount" : Return values.Count
                    Case "sumavg" : Return If(values.Count = 0, Nothing, CObj(values.Average(Function(v) Convert.ToDecimal(v))))
                    Case "summin" : Return values.Min()
                    Case "summax" : Return values.Max()
                End Select
            End If
            ' Any other expression, such as arithmetic or a function call, is returned as its own
            ' text in this stub; DevExpress evaluates its whole expression language.
            Return expression
        End Function

        Private Function FieldValue(row As DataRow, field As String) As Object
            If row Is Nothing OrElse Not row.Table.Columns.Contains(field) Then Return Nothing
            Return If(IsDBNull(row(field)), Nothing, row(field))
        End Function
    End Module

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseForeColor As Boolean = True
    End Class

    Public Class XRSummary
        Public Property Running As SummaryRunning
    End Class

    Public Class XRControlCollection
        Inherits List(Of XRControl)
        Public Shadows Sub AddRange(controls As XRControl())
            MyBase.AddRange(controls)
        End Sub
    End Class

    ''' <summary>A report element: position, size, text and style.</summary>
    Public Class XRControl
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Font As DXFont
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Single
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft
        Public Property Visible As Boolean = True
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property Controls As New XRControlCollection
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
        Public Property TextFormatString As String
        Public Property Summary As XRSummary
        Public ReadOnly Property ExpressionBindings As New ExpressionBindingCollection
    End Class

    Public Class XRLine
        Inherits XRControl
    End Class

    Public Class XRPageInfo
        Inherits XRControl
        Public Property PageInfo As PageInfo
        Public Property TextFormatString As String
    End Class

    Public Class Band
        Inherits XRControl
        Public Property HeightF As Single
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class GroupField
        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName : Me.SortOrder = sortOrder
        End Sub
        Public Sub New(fieldName As String)
            Me.New(fieldName, XRColumnSortOrder.Ascending)
        End Sub
        Public ReadOnly Property FieldName As String
        Public ReadOnly Property SortOrder As XRColumnSortOrder
    End Class

    Public Class GroupFieldCollection
        Inherits List(Of GroupField)
        Public Shadows Sub AddRange(fields As GroupField())
            MyBase.AddRange(fields)
        End Sub
    End Class

    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly Property GroupFields As New GroupFieldCollection
    End Class

    Public Class GroupFooterBand
        Inherits Band
        ''' <summary>
        ''' CreateDocument never reads this, so no page break follows a group here; DevExpress
        ''' breaks the page as this value says.
        ''' </summary>
        Public Property PageBreak As PageBreak
    End Class

    Public Class BandCollection
        Inherits List(Of Band)
        Public Shadows Sub AddRange(bands As Band())
            MyBase.AddRange(bands)
        End Sub
    End Class

    Public Class ComponentCollection
        Inherits List(Of IComponent)
        Public Shadows Sub AddRange(components As IComponent())
            MyBase.AddRange(components)
        End Sub
    End Class

    ''' <summary>One printed element: its text (Nothing for a line), place (in report units, 1/100 inch) and style.</summary>
    Friend Class PrintedItem
        Friend Text As String
        Friend Bounds As RectangleF
        Friend Font As DXFont
        Friend Alignment As TextAlignment
        Friend Color As Color
    End Class

    ''' <summary>One printed band: its name (the designer's band name), height and elements.</summary>
    Friend Class PrintedBand
        Friend Name As String
        Friend Height As Single
        Friend ReadOnly Items As New List(Of PrintedItem)
    End Class

    ''' <summary>A report: its bands, data source, page settings and parameters. CreateDocument fetches its rows
    ''' and lays out its bands.</summary>
    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property ComponentStorage As New ComponentCollection
        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection
        Public Property DataMember As String
        Public Property DataSource As Object
        Public Property Font As DXFont
        Public Property Margins As DXMargins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As DXPaperKind
        Public Property Version As String
        Public Property RequestParameters As Boolean = True
        Public Property DisplayName As String

        ''' <summary>The printed bands of the last CreateDocument (Nothing before it).</summary>
        Friend Document As List(Of PrintedBand)

        ''' <summary>Fetches the rows (a SqlDataSource's procedure, or a DataTable given as DataSource) and lays
        ''' out the bands: top margin, report and page headers, each group's header, detail rows and footer,
        ''' then the footers and the bottom margin.</summary>
        Public Sub CreateDocument()
            Dim rows = FetchRows()
            Dim doc As New List(Of PrintedBand)
            Dim all = rows
            AddBands(Of TopMarginBand)(doc, Nothing, all)
            AddBands(Of ReportHeaderBand)(doc, Nothing, all)
            AddBands(Of PageHeaderBand)(doc, Nothing, all)
            ' Only the first group header is used, so rows are grouped on one level; DevExpress
            ' nests several group headers by their level.
            Dim header = Bands.OfType(Of GroupHeaderBand)().FirstOrDefault()
            Dim groups = If(header Is Nothing, New List(Of List(Of DataRow)) From {rows}, GroupRows(rows, header.GroupFields))
            For Each group In groups
                If header IsNot Nothing Then doc.Add(PrintBand(header, group.FirstOrDefault(), group, all))
                For Each row In group
                    AddBands(Of DetailBand)(doc, row, group)
                Next
                If header IsNot Nothing Then AddBands(Of GroupFooterBand)(doc, group.LastOrDefault(), group, all)
            Next
            AddBands(Of ReportFooterBand)(doc, rows.LastOrDefault(), all)
            AddBands(Of PageFooterBand)(doc, rows.LastOrDefault(), all)
            AddBands(Of BottomMarginBand)(doc, rows.LastOrDefault(), all)
            Document = doc
        End Sub

        Private Sub AddBands(Of T As Band)(doc As List(Of PrintedBand), row As DataRow, groupRows As IList(Of DataRow), Optional allRows As IList(Of DataRow) = Nothing)
            For Each band In Bands.OfType(Of T)()
                doc.Add(PrintBand(band, row, groupRows, If(allRows, groupRows)))
            Next
        End Sub

        Private Function FetchRows() As List(Of DataRow)
            Dim table As DataTable = Nothing
            If TypeOf DataSource Is DevExpress.DataAccess.Sql.SqlDataSource Then
                table = DirectCast(DataSource, DevExpress.DataAccess.Sql.SqlDataSource).Fetch(DataMember, Parameters, [GetType]().Assembly)
            ElseIf TypeOf DataSource Is DataTable Then
                table = DirectCast(DataSource, DataTable)
            End If
            Return If(table Is Nothing, New List(Of DataRow), table.Rows.Cast(Of DataRow)().ToList())
        End Function

        ''' <summary>The rows in groups of equal group-field values, the groups sorted as the fields ask.</summary>
        Private Shared Function GroupRows(rows As List(Of DataRow), fields As GroupFieldCollection) As List(Of List(Of DataRow))
            Dim known = fields.Where(Function(f) rows.Count > 0 AndAlso rows(0).Table.Columns.Contains(f.FieldName)).ToList()
            Dim sorted As IEnumerable(Of DataRow) = rows
            For i = known.Count - 1 To 0 Step -1
                Dim field = known(i)
                Dim key As Func(Of DataRow, Object) = Function(r) If(IsDBNull(r(field.FieldName)), Nothing, r(field.FieldName))
                If field.SortOrder = XRColumnSortOrder.Ascending Then
                    sorted = sorted.OrderBy(key, Comparer(Of Object).Default)
                ElseIf field.SortOrder = XRColumnSortOrder.Descending Then
                    sorted = sorted.OrderByDescending(key, Comparer(Of Object).Default)
                End If
            Next
            Dim groups As New List(Of List(Of DataRow))
            Dim lastKey As String = Nothing
            For Each row In sorted
                Dim rowKey = String.Join(ChrW(0), known.Select(Function(f) Convert.ToString(row(f.FieldName))))
                If groups.Count = 0 OrElse rowKey <> lastKey Then groups.Add(New List(Of DataRow))
                groups(groups.Count - 1).Add(row)
                lastKey = rowKey
            Next
            Return groups
        End Function

        ''' <summary>A band with its controls' values for one row; summaries run over the group's or all rows.</summary>
        Private Function PrintBand(band As Band, row As DataRow, groupRows As IList(Of DataRow), allRows As IList(Of DataRow)) As PrintedBand
            Dim printed As New PrintedBand With {.Name = band.Name, .Height = band.HeightF}
            For Each c In band.Controls.Where(Function(x) x.Visible)
                Dim item As New PrintedItem With {.Bounds = New RectangleF(c.LocationFloat.X, c.LocationFloat.Y, c.SizeF.Width, c.SizeF.Height),
                                                  .Font = If(c.Font, Font), .Alignment = c.TextAlignment,
                                                  .Color = If(c.ForeColor.IsEmpty, Color.Black, c.ForeColor)}
                If TypeOf c Is XRLine Then
                    item.Color = If(c.BorderColor.IsEmpty, If(c.ForeColor.IsEmpty, Color.Black, c.ForeColor), c.BorderColor)
                ElseIf TypeOf c Is XRPageInfo Then
                    item.Text = PageInfoText(DirectCast(c, XRPageInfo))
                ElseIf TypeOf c Is XRLabel Then
                    item.Text = LabelText(DirectCast(c, XRLabel), row, groupRows, allRows)
                Else
                    item.Text = c.Text
                End If
                printed.Items.Add(item)
            Next
            Return printed
        End Function

        Private Function LabelText(label As XRLabel, row As DataRow, groupRows As IList(Of DataRow), allRows As IList(Of DataRow)) As String
            Dim binding = label.ExpressionBindings.FirstOrDefault(Function(b) b.PropertyName = "Text")
            If binding Is Nothing Then Return label.Text
            ' A Page running summary falls through to all rows here, since the document is one
            ' page; DevExpress sums only each page's rows.
            Dim summaryRows = If(label.Summary IsNot Nothing AndAlso label.Summary.Running = SummaryRunning.Group, groupRows, allRows)
            Dim value = ReportExpressions.Evaluate(binding.Expression, row, Parameters, summaryRows)
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(label.TextFormatString) Then Return Convert.ToString(value, CultureInfo.CurrentCulture)
            Return String.Format(CultureInfo.CurrentCulture, label.TextFormatString, value)
        End Function

        Private Shared Function PageInfoText(info As XRPageInfo) As String
            Dim format = If(String.IsNullOrEmpty(info.TextFormatString), Nothing, info.TextFormatString)
            Select Case info.PageInfo
                Case PageInfo.DateTime
                    Return If(format Is Nothing, Date.Now.ToString(CultureInfo.CurrentCulture), String.Format(CultureInfo.CurrentCulture, format, Date.Now))
                Case PageInfo.Number
                    ' The page number is always 1 and the total always 1 here; DevExpress prints
                    ' each page's own number and the real page count.
                    Return If(format Is Nothing, "1", String.Format(format, 1))
                Case PageInfo.NumberOfTotal
                    Return If(format Is Nothing, "1 / 1", String.Format(format, 1, 1))
                Case PageInfo.UserName
                    Return Environment.UserName
                Case Else
                    Return info.Text
            End Select
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Previews or prints a report. The preview is a plain window; printing sends nothing to a printer.</summary>
    Public Class ReportPrintTool
        Implements IDisposable
        Private ReadOnly _report As XtraReport

        Public Sub New(report As XtraReport)
            _report = report
        End Sub

        Public Sub New(report As XtraReport, unused As Boolean)
            Me.New(report)
        End Sub

        Public ReadOnly Property Report As XtraReport
            Get
                Return _report
            End Get
        End Property

        Public ReadOnly Property PrinterSettings As New Global.System.Drawing.Printing.PrinterSettings

        ''' <summary>Builds the document if it has not been built: the printer itself is not reached.</summary>
        Public Sub Print()
            If _report.Document Is Nothing Then _report.CreateDocument()
        End Sub

        Public Sub Print(printerName As String)
            PrinterSettings.PrinterName = printerName
            Print()
        End Sub

        Public Sub ShowPreview()
            ReportPreview.Open(_report, False)
        End Sub

        Public Sub ShowPreviewDialog()
            ReportPreview.Open(_report, True)
        End Sub

        Public Sub ShowRibbonPreview()
            ' The ribbon preview opens the same plain window as ShowPreview in this stub;
            ' DevExpress shows its ribbon preview.
            ShowPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The plain preview window: the visible parameters, then one white page of the printed bands,
    ''' each a panel named for its band holding a label per element (a line is a thin panel).</summary>
    Friend Module ReportPreview
        Private Const Scale As Single = 0.96F      ' report units (1/100 inch) to pixels at 96 dpi

        Friend Sub Open(report As XtraReport, modal As Boolean)
            If report.Document Is Nothing Then report.CreateDocument()
            Dim pageWidth = CInt(If(report.PageWidth > 0, report.PageWidth, 827) * Scale)
            Dim left = CInt(If(report.Margins?.Left, 0) * Scale)
            Dim form As New Form With {.Text = "Print Preview", .StartPosition = FormStartPosition.CenterScreen,
                                       .Size = New Size(pageWidth + 60, 900), .BackColor = Color.Gray}
            Dim page As New FlowLayoutPanel With {.Name = "Page", .FlowDirection = FlowDirection.TopDown, .WrapContents = False,
                                                  .AutoSize = True, .BackColor = Color.White, .Margin = New Padding(10),
                                                  .Padding = New Padding(0, 0, 0, 10)}
            For Each printed In report.Document
                Dim bandPanel As New Panel With {.Name = printed.Name, .Size = New Size(pageWidth, CInt(printed.Height * Scale)),
                                                 .Margin = Padding.Empty, .BackColor = Color.White}
                For Each item In printed.Items
                    Dim bounds As New Rectangle(left + CInt(item.Bounds.X * Scale), CInt(item.Bounds.Y * Scale),
                                                Math.Max(1, CInt(item.Bounds.Width * Scale)), Math.Max(1, CInt(item.Bounds.Height * Scale)))
                    If item.Text Is Nothing Then
                        bandPanel.Controls.Add(New Panel With {.Bounds = New Rectangle(bounds.X, bounds.Y + bounds.Height \ 2, bounds.Width, 1), .BackColor = item.Color})
                    Else
                        ' A label shows at least one line of its font (mono's Label draws no line that would be cut).
                        Dim font = ToFont(item.Font)
                        bounds.Height = Math.Max(bounds.Height, font.Height + 1)
                        bandPanel.Controls.Add(New Label With {.Bounds = bounds, .Text = item.Text, .ForeColor = item.Color, .Font = font,
                                                               .TextAlign = ToAlignment(item.Alignment), .UseMnemonic = False})
                    End If
                Next
                bandPanel.Height = Math.Max(bandPanel.Height, bandPanel.Controls.Cast(Of Control)().Select(Function(c) c.Bottom).DefaultIfEmpty(0).Max())
                page.Controls.Add(bandPanel)
            Next
            Dim scroller As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            scroller.Controls.Add(page)
            form.Controls.Add(scroller)
            ' Visible parameters are only shown, and RequestParameters is never read; in
            ' DevExpress, with RequestParameters set, the preview lets the user enter visible
            ' parameters' values before the document is built.
            Dim shown = report.Parameters.Where(Function(p) p.Visible).Select(Function(p) If(p.Description, p.Name) & ": " & ValueText(p.Value))
            If shown.Any() Then
                form.Controls.Add(New Label With {.Name = "Parameters", .Dock = DockStyle.Top, .Height = 26, .BackColor = Color.WhiteSmoke,
                                                  .TextAlign = ContentAlignment.MiddleLeft, .UseMnemonic = False,
                                                  .Text = "  " & String.Join("     ", shown)})
            End If
            If modal Then
                form.ShowDialog()
                form.Dispose()
            Else
                form.Show()
            End If
        End Sub

        Private Function ValueText(value As Object) As String
            If TypeOf value Is Date Then Return DirectCast(value, Date).ToString("d", CultureInfo.CurrentCulture)
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Private Function ToFont(font As DXFont) As Font
            If font Is Nothing Then Return New Font("Arial", 9.75F)
            Dim style = CType(CInt(font.Style), FontStyle)
            Return New Font(font.Name, font.Size, style, GraphicsUnit.Point)
        End Function

        Private Function ToAlignment(alignment As TextAlignment) As ContentAlignment
            Dim value = CInt(alignment)
            ' Both enumerations number the nine places 1, 2, 4, 16, 32, 64, 256, 512, 1024.
            Return If([Enum].IsDefined(GetType(ContentAlignment), value), CType(value, ContentAlignment), ContentAlignment.TopLeft)
        End Function
    End Module

End Namespace
