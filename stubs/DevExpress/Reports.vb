' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: reports (DevExpress.XtraReports) and their data sources (DevExpress.DataAccess). The report's parts
' hold the designer's values; no report is rendered or printed yet.
Imports System.ComponentModel
Imports DevExpress.Drawing
Imports DevExpress.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.DataAccess
    ''' <summary>An expression given as a query parameter's value.</summary>
    Public Class Expression
        Public Sub New(expressionString As String, resultType As Type)
            Me.ExpressionString = expressionString : Me.ResultType = resultType
        End Sub
        Friend ReadOnly ExpressionString As String
        Friend ReadOnly ResultType As Type
    End Class
End Namespace

Namespace DevExpress.DataAccess.Sql

    Public Class QueryParameter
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
    End Class

    ''' <summary>A report's SQL data source (plain values).</summary>
    Public Class SqlDataSource
        Inherits Component
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ConnectionName As String
        Public Property Name As String
        Public Property ResultSchemaSerializable As String
        Public ReadOnly Property Queries As New SqlQueryCollection
    End Class

End Namespace

Namespace DevExpress.XtraReports.Parameters

    ''' <summary>A report parameter.</summary>
    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property ValueInfo As String
        Public Property Visible As Boolean = True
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
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName : Me.PropertyName = propertyName : Me.Expression = expression
        End Sub
        Friend ReadOnly EventName As String
        Friend ReadOnly PropertyName As String
        Friend ReadOnly Expression As String
    End Class

    Public Class ExpressionBindingCollection
        Inherits List(Of ExpressionBinding)
        Public Shadows Sub AddRange(bindings As ExpressionBinding())
            MyBase.AddRange(bindings)
        End Sub
    End Class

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

    ''' <summary>A report element: position, size, text and style (plain values).</summary>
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

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class GroupField
        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName : Me.SortOrder = sortOrder
        End Sub
        Friend ReadOnly FieldName As String
        Friend ReadOnly SortOrder As XRColumnSortOrder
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

    ''' <summary>A report: its bands, data source, page settings and parameters (plain values).</summary>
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

        ''' <summary>Builds the report's pages (nothing is rendered by the stand-in).</summary>
        Public Sub CreateDocument()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Prints or previews a report (the stand-in does not print).</summary>
    Public Class ReportPrintTool
        Private ReadOnly _report As XtraReport

        Public Sub New(report As XtraReport, unused As Boolean)
            _report = report
        End Sub

        Public ReadOnly Property PrinterSettings As New Global.System.Drawing.Printing.PrinterSettings

        Public Sub Print()
        End Sub
    End Class

End Namespace
