' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: the data grid (DevExpress.XtraGrid). GridControl is a DataGridView; its GridView keeps the suite's
' columns (bound by FieldName) and raises the view's events from the DataGridView's. Row handles are the
' DataGridView's row indexes.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid

    ''' <summary>The views of a grid, as the designer lists them.</summary>
    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
        Public Shadows Sub AddRange(views As BaseView())
            MyBase.AddRange(views)
        End Sub
    End Class

    ''' <summary>Editors kept by a grid for its columns (plain list).</summary>
    Public Class RepositoryItemCollection
        Inherits List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Shadows Sub AddRange(items As DevExpress.XtraEditors.Repository.RepositoryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    ''' <summary>The grid's record navigator (not shown; its settings are plain values).</summary>
    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    ''' <summary>A data grid (on DataGridView) showing its MainView's columns.</summary>
    Public Class GridControl
        Inherits DataGridView

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private _mainView As BaseView
        Private _source As Object
        ' Mono's grid clears its selection in Dispose before Control.Disposing is set.
        Friend BeingDisposed As Boolean

        Protected Overrides Sub Dispose(disposing As Boolean)
            BeingDisposed = True
            MyBase.Dispose(disposing)
        End Sub

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            EnableHeadersVisualStyles = False
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.FixedSingle
            RowHeadersWidth = 24
            ' Each grid keeps its own binding context, so two grids on one table keep their own positions.
            BindingContext = New BindingContext()
            AddHandler DataError, Sub(s, e) e.ThrowException = False
            ' Mono cannot format a NULL (DBNull) image: such a cell shows no image.
            AddHandler CellFormatting, Sub(s, e)
                                           If TypeOf e.Value Is DBNull AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
                                               e.Value = Nothing
                                               e.FormattingApplied = True
                                           End If
                                       End Sub
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                End If
            End Set
        End Property

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator

        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                ' Always True in this stub; in DevExpress this tells whether the printing library
                ' is available, so it can be False where that library is not deployed.
                Return True
            End Get
        End Property

        ''' <summary>The data the view shows. The grid binds to it, except while the view groups its rows:
        ''' then the view fills the grid's rows itself (group rows and the rows of expanded groups).</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Dim view = TryCast(_mainView, GridView)
                If view IsNot Nothing AndAlso view.GridControl Is Me Then view.Bind() Else BoundSource = value
            End Set
        End Property

        ''' <summary>What the DataGridView itself is bound to (Nothing while the view groups).</summary>
        Friend Property BoundSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                If MyBase.DataSource IsNot value Then MyBase.DataSource = value
            End Set
        End Property

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            TryCast(_mainView, GridView)?.SyncColumns()
            MyBase.OnDataSourceChanged(e)
        End Sub

        ''' <summary>Draws the view's footer (its columns' summaries) along the bottom of the rows.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TryCast(_mainView, GridView)?.PaintFooter(e.Graphics)
        End Sub
    End Class

    ''' <summary>A summary of a field's values (Sum, Count, ...), shown with its DisplayFormat ("{0:c2}").</summary>
    Public Class GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String

        ''' <summary>The text of a summary value: DisplayFormat applied to it, or the value itself.</summary>
        Friend Function Text(value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(DisplayFormat) Then Return Convert.ToString(value)
            Try
                Return String.Format(CultureInfo.CurrentCulture, DisplayFormat, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        ''' <summary>
        ''' The showInColumn argument is dropped in this stub, so a group summary shows only in the
        ''' group row's text; DevExpress keeps it as the column under which the summary appears in
        ''' the group footer.
        ''' </summary>
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInColumn As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridSummaryItemCollection
        Inherits List(Of GridSummaryItem)
        Public Shadows Sub AddRange(items As GridSummaryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum FixedStyle
        None = 0
        Left = 1
        Right = 2
    End Enum

    Public Class OptionsColumn
        Friend Changed As Action
        Private _fixedWidth As Boolean
        Public Property FixedWidth As Boolean
            Get
                Return _fixedWidth
            End Get
            Set(value As Boolean)
                _fixedWidth = value : Changed?.Invoke()
            End Set
        End Property
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property Printable As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>A grid column: FieldName names the data column it shows.</summary>
    Public Class GridColumn
        Inherits Component

        Friend View As GridView
        Private _caption As String = "", _fieldName As String = "", _name As String = ""
        Private _visible As Boolean, _visibleIndex As Integer = -1, _width As Integer = 75
        Private _fixed As FixedStyle, _unboundType As UnboundColumnType, _groupIndex As Integer = -1

        Public Sub New()
            OptionsColumn.Changed = AddressOf OnChanged
            AddHandler AppearanceCell.Changed, Sub() OnChanged()
            AddHandler AppearanceHeader.Changed, Sub() OnChanged()
        End Sub

        Private Sub OnChanged()
            View?.SyncColumns()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnChanged()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "") : OnChanged()
            End Set
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "") : OnChanged()
            End Set
        End Property

        ''' <summary>Showing a column puts it last (VisibleIndex); hiding it sets VisibleIndex -1.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                If value AndAlso _visibleIndex < 0 Then
                    _visibleIndex = If(View Is Nothing, 0, View.VisibleColumnCount() - 1)
                ElseIf Not value Then
                    _visibleIndex = -1
                End If
                OnChanged()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                _visible = _visibleIndex >= 0
                OnChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : OnChanged()
            End Set
        End Property

        Friend Sub KeepWidth(width As Integer)
            _width = width
        End Sub

        Public Property MinWidth As Integer = 20

        Public Property Fixed As FixedStyle
            Get
                Return _fixed
            End Get
            Set(value As FixedStyle)
                _fixed = value : OnChanged()
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType
            Get
                Return _unboundType
            End Get
            Set(value As UnboundColumnType)
                _unboundType = value : OnChanged()
            End Set
        End Property

        Public Property UnboundExpression As String = ""
        ''' <summary>
        ''' Stored but never read in this stub: no repository editor draws or edits the column's
        ''' cells, unlike DevExpress, where ColumnEdit sets the column's in-place editor.
        ''' </summary>
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem

        ''' <summary>Grouping by this column (0, 1, ... in order); -1 when the rows are not grouped by it.</summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value : View?.Bind()
            End Set
        End Property

        Public Property ToolTip As String = ""

        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New DevExpress.XtraGrid.GridSummaryItemCollection

        Public Overrides Function ToString() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function
    End Class

    ''' <summary>A view's columns, by index or FieldName.</summary>
    Public Class GridColumnCollection
        Implements IEnumerable(Of GridColumn)
        Private ReadOnly _view As GridView
        Private ReadOnly _list As New List(Of GridColumn)

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Function Add(column As GridColumn) As GridColumn
            If Not _list.Contains(column) Then
                _list.Add(column)
                column.View = _view
                _view.SyncColumns()
            End If
            Return column
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>The column with this FieldName (or, failing that, this Name); Nothing when none.</summary>
        Default Public ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Friend Function ColumnByFieldName(fieldName As String) As GridColumn
            Dim c = _list.FirstOrDefault(Function(x) String.Equals(x.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            If c Is Nothing Then c = _list.FirstOrDefault(Function(x) String.Equals(x.Name, fieldName, StringComparison.OrdinalIgnoreCase))
            Return c
        End Function

        Public Function GetEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a grid: which grid shows it.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value Is _grid Then Return
                Dim old = _grid
                _grid = value
                OnGridControlChanged(old, value)
            End Set
        End Property

        Protected MustOverride Sub OnGridControlChanged(oldGrid As GridControl, newGrid As GridControl)

        ''' <summary>
        ''' Both are empty in this stub, so every change made between BeginInit and EndInit reaches
        ''' the grid at once; DevExpress holds layout updates back until EndInit.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    ''' <summary>Drawing of a grid element; setting Handled skips the default drawing.</summary>
    Public Class CustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject)
            Me.Graphics = graphics : Me.Bounds = bounds : Me.Appearance = appearance
            Cache = New DevExpress.Utils.Drawing.GraphicsCache(graphics)
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub CustomDrawEventHandler(sender As Object, e As CustomDrawEventArgs)

    ''' <summary>Drawing of one cell: its value, text, appearance and view info.</summary>
    Public Class RowCellCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer,
                       column As GridColumn, cellValue As Object, displayText As String, cell As Object)
            MyBase.New(graphics, bounds, appearance)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText : Me.Cell = cell
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Cell As Object
    End Class

    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)

    ''' <summary>Drawing of a row-level element such as a group row; Info holds its layout.</summary>
    Public Class RowObjectCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, appearance As AppearanceObject, rowHandle As Integer, info As Object)
            MyBase.New(graphics, bounds, appearance)
            Me.RowHandle = rowHandle : Me.Info = info
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As Object
    End Class

    Public Delegate Sub RowObjectCustomDrawEventHandler(sender As Object, e As RowObjectCustomDrawEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Base.ViewInfo
    ''' <summary>What lies under a point of a view.</summary>
    Public Class BaseHitInfo
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Enum GridHitTest
        None = 0
        Row = 1
        RowCell = 2
        RowIndicator = 3
        Column = 4
        ColumnButton = 5
        EmptyRow = 6
        GroupPanel = 7
        Footer = 8
        RowGroupButton = 9
    End Enum

    Public Class GridHitInfo
        Inherits DevExpress.XtraGrid.Views.Base.ViewInfo.BaseHitInfo
        ''' <summary>
        ''' In this stub a hit carries only its HitTest kind; the DevExpress GridHitInfo also gives
        ''' the row handle and the column under the point.
        ''' </summary>
        Public Property HitTest As GridHitTest = GridHitTest.None
    End Class

    ''' <summary>The cell being drawn; ViewInfo is the editor layout whose ContextImage is drawn.</summary>
    Public Class GridCellInfo
        Friend Sub New(viewInfo As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)
            Me.ViewInfo = viewInfo
        End Sub
        Public ReadOnly Property ViewInfo As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo
    End Class

    ''' <summary>A group row being drawn.</summary>
    Public Class GridGroupRowInfo
        Public Property Column As GridColumn
        Public Property GroupText As String = ""
        Public Property GroupValueText As String = ""
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    ''' <summary>Base of the option groups: tells the view when a setting changes.</summary>
    Public MustInherit Class ViewOptionsBase
        Friend Changed As Action
        Protected Sub OnChanged()
            Changed?.Invoke()
        End Sub
    End Class

    Public Class GridOptionsBehavior
        Inherits ViewOptionsBase
        Private _editable As Boolean = True, _readOnly As Boolean
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value : OnChanged()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged()
            End Set
        End Property
        ''' <summary>
        ''' AllowAddRows, AllowDeleteRows and AlignGroupSummaryInGroupRow are plain values in this
        ''' stub and nothing reads them; the grid never lets the user add or delete rows, whatever
        ''' they are set to.
        ''' </summary>
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AlignGroupSummaryInGroupRow As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsMenu
        Inherits ViewOptionsBase
        Public Property ShowAutoFilterRowItem As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Inherits ViewOptionsBase
        Public Property ExpandAllGroups As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Inherits ViewOptionsBase
        Private _multi As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
            Get
                Return _multi
            End Get
            Set(value As Boolean)
                _multi = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Inherits ViewOptionsBase
        Private _autoWidth As Boolean = True, _indicator As Boolean = True, _headerAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnAutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value : OnChanged()
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return _indicator
            End Get
            Set(value As Boolean)
                _indicator = value : OnChanged()
            End Set
        End Property
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
            Get
                Return _headerAutoHeight
            End Get
            Set(value As DefaultBoolean)
                _headerAutoHeight = value : OnChanged()
            End Set
        End Property
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' ShowGroupPanel has no effect in this stub: no group panel is drawn and
        ''' CustomDrawGroupPanel is never raised, whereas DevExpress shows the panel above the
        ''' column headers while this is on.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ''' <summary>The appearances of a grid view's elements.</summary>
    Public Class GridViewAppearances
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Friend Iterator Function All() As IEnumerable(Of AppearanceObject)
            Yield FocusedRow
            Yield GroupRow
            Yield HeaderPanel
            Yield Row
        End Function
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    ''' <summary>The table view of a grid: columns, options and the row/cell members the program reads.</summary>
    Public Class GridView
        Inherits BaseView

        Private ReadOnly _map As New Dictionary(Of GridColumn, DataGridViewColumn)
        Private _lastFocused As Integer = GridControl.InvalidRowHandle
        ' Set when the program focuses InvalidRowHandle: no row is focused until a row is clicked or set.
        Private _noFocus As Boolean
        Private _syncing As Boolean
        ' While rows are grouped: the data rows in group order (a data row's handle is its index here),
        ' the groups (group i has handle -(i + 1)) and the top-level groups. Nothing when not grouped.
        Private _dataRows As List(Of DataRowView)
        Private _groups As List(Of GroupRow)
        Private _topGroups As List(Of GroupRow)

        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event CustomDrawGroupRow As RowObjectCustomDrawEventHandler
        Public Event CustomDrawGroupPanel As CustomDrawEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            For Each o As ViewOptionsBase In {OptionsBehavior, OptionsMenu, OptionsPrint, OptionsSelection, CType(OptionsView, ViewOptionsBase)}
                o.Changed = AddressOf ApplyOptions
            Next
            For Each a In Appearance.All()
                AddHandler a.Changed, Sub() ApplyOptions()
            Next
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property GroupSummary As New DevExpress.XtraGrid.GridSummaryItemCollection
        ''' <summary>
        ''' BorderStyle, ColumnPanelRowHeight, DetailHeight and FixedLineWidth are only stored in
        ''' this stub; in DevExpress they set the view's border, the height of the column header
        ''' panel, the height of detail views and the width of the line beside fixed columns.
        ''' </summary>
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property DetailHeight As Integer = 350
        Public Property FixedLineWidth As Integer = 2

        Private ReadOnly Property Grid As GridControl
            Get
                Return GridControl
            End Get
        End Property

#Region "Attaching to the grid"

        Protected Overrides Sub OnGridControlChanged(oldGrid As GridControl, newGrid As GridControl)
            If oldGrid IsNot Nothing Then
                RemoveHandler oldGrid.CellPainting, AddressOf Grid_CellPainting
                RemoveHandler oldGrid.CellFormatting, AddressOf Grid_CellFormatting
                RemoveHandler oldGrid.RowPostPaint, AddressOf Grid_RowPostPaint
                RemoveHandler oldGrid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
                RemoveHandler oldGrid.CellMouseClick, AddressOf Grid_CellMouseClick
                RemoveHandler oldGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                RemoveHandler oldGrid.SelectionChanged, AddressOf Grid_SelectionChanged
                RemoveHandler oldGrid.Click, AddressOf Grid_Click
                RemoveHandler oldGrid.DoubleClick, AddressOf Grid_DoubleClick
                RemoveHandler oldGrid.MouseDown, AddressOf Grid_MouseDown
                RemoveHandler oldGrid.MouseUp, AddressOf Grid_MouseUp
                For Each c In _map.Values
                    oldGrid.Columns.Remove(c)
                Next
                _map.Clear()
            End If
            If newGrid IsNot Nothing Then
                AddHandler newGrid.CellPainting, AddressOf Grid_CellPainting
                AddHandler newGrid.CellFormatting, AddressOf Grid_CellFormatting
                AddHandler newGrid.RowPostPaint, AddressOf Grid_RowPostPaint
                AddHandler newGrid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
                AddHandler newGrid.CellMouseClick, AddressOf Grid_CellMouseClick
                AddHandler newGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                AddHandler newGrid.SelectionChanged, AddressOf Grid_SelectionChanged
                AddHandler newGrid.Click, AddressOf Grid_Click
                AddHandler newGrid.DoubleClick, AddressOf Grid_DoubleClick
                AddHandler newGrid.MouseDown, AddressOf Grid_MouseDown
                AddHandler newGrid.MouseUp, AddressOf Grid_MouseUp
                ApplyOptions()
                Bind()
            End If
        End Sub

        ''' <summary>Shows the grid's data: bound to the grid, or, when a column has a GroupIndex, as group
        ''' rows and data rows that the view adds to the grid itself.</summary>
        Friend Sub Bind()
            If Grid Is Nothing Then Return
            _noFocus = False
            If BoundTable() IsNot Nothing AndAlso Columns.Any(Function(c) c.GroupIndex >= 0) Then
                _groups = New List(Of GroupRow) : _topGroups = Nothing
                Grid.BoundSource = Nothing
                SyncColumns()
                Regroup()
            Else
                If _groups IsNot Nothing Then
                    _groups = Nothing : _dataRows = Nothing : _topGroups = Nothing
                    Grid.Rows.Clear()
                End If
                Grid.BoundSource = Grid.DataSource
                SyncColumns()
            End If
            Grid.Invalidate()
        End Sub

        Friend Function VisibleColumnCount() As Integer
            Return Columns.Where(Function(c) c.Visible).Count()
        End Function

        Private Function DataColumnOf(column As GridColumn) As DataColumn
            Dim table = BoundTable()
            If table Is Nothing OrElse String.IsNullOrEmpty(column.FieldName) Then Return Nothing
            Return table.Columns(column.FieldName)
        End Function

        Private Function BoundTable() As DataTable
            Return BoundView()?.Table
        End Function

        ''' <summary>The rows of the grid's data source as a DataView (a table's default view).</summary>
        Private Function BoundView() As DataView
            Dim ds = Grid?.DataSource
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView)
            If TypeOf ds Is DataSet AndAlso DirectCast(ds, DataSet).Tables.Count > 0 Then Return DirectCast(ds, DataSet).Tables(0).DefaultView
            Return Nothing
        End Function

        Private Shared Function KindFor(dataColumn As DataColumn) As Type
            If dataColumn Is Nothing Then Return GetType(DataGridViewTextBoxColumn)
            If dataColumn.DataType Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(dataColumn.DataType) Then Return GetType(DataGridViewImageColumn)
            If dataColumn.DataType Is GetType(Boolean) Then Return GetType(DataGridViewCheckBoxColumn)
            Return GetType(DataGridViewTextBoxColumn)
        End Function

        ''' <summary>Brings the grid's columns in line with this view's columns.</summary>
        Friend Sub SyncColumns()
            If Grid Is Nothing OrElse _syncing Then Return
            _syncing = True
            Try
                For Each gc In _map.Keys.ToList()
                    If Not Columns.Contains(gc) Then
                        Grid.Columns.Remove(_map(gc))
                        _map.Remove(gc)
                    End If
                Next
                For Each gc In Columns
                    Dim dataColumn = DataColumnOf(gc)
                    Dim kind = KindFor(dataColumn)
                    Dim dgc As DataGridViewColumn = Nothing
                    If _map.TryGetValue(gc, dgc) AndAlso dgc.GetType() IsNot kind Then
                        Grid.Columns.Remove(dgc)
                        _map.Remove(gc)
                        dgc = Nothing
                    End If
                    If dgc Is Nothing Then
                        dgc = DirectCast(Activator.CreateInstance(kind), DataGridViewColumn)
                        dgc.Tag = gc
                        If TypeOf dgc Is DataGridViewImageColumn Then DirectCast(dgc, DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Zoom
                        _map(gc) = dgc
                        Grid.Columns.Add(dgc)
                    End If
                    ' An unbound column shows the data field of its name where there is one, else its expression.
                    Dim unbound = String.IsNullOrEmpty(gc.FieldName) OrElse (gc.UnboundType <> UnboundColumnType.Bound AndAlso dataColumn Is Nothing)
                    dgc.Name = If(gc.Name <> "", gc.Name, gc.FieldName)
                    If dgc.DataPropertyName <> If(unbound, "", gc.FieldName) Then dgc.DataPropertyName = If(unbound, "", gc.FieldName)
                    dgc.HeaderText = If(gc.Caption <> "", gc.Caption, gc.FieldName)
                    dgc.MinimumWidth = Math.Max(2, Math.Min(gc.MinWidth, gc.Width))
                    dgc.Width = Math.Max(dgc.MinimumWidth, gc.Width)
                    dgc.FillWeight = Math.Max(1, gc.Width)
                    dgc.Resizable = If(gc.OptionsColumn.FixedWidth, DataGridViewTriState.False, DataGridViewTriState.True)
                    ' Grouped rows keep their groups' order; an unbound column has no field to sort the data by.
                    dgc.SortMode = If(TypeOf dgc Is DataGridViewTextBoxColumn AndAlso _groups Is Nothing AndAlso Not unbound,
                                      DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    dgc.Frozen = False
                    Dim cellStyle = dgc.DefaultCellStyle
                    cellStyle.Format = If(gc.DisplayFormat.FormatType = FormatType.None, "", gc.DisplayFormat.FormatString)
                    cellStyle.FormatProvider = CultureInfo.CurrentCulture
                    ' Of AppearanceCell, only alignment, ForeColor, Font and word wrap reach the
                    ' cells in this stub; its BackColor is never applied, while DevExpress paints
                    ' the column's cells with it.
                    If gc.AppearanceCell.TextOptions.HAlignment <> HorzAlignment.Default Then cellStyle.Alignment = ToCellAlignment(gc.AppearanceCell.TextOptions.HAlignment)
                    If Not gc.AppearanceCell.ForeColor.IsEmpty Then cellStyle.ForeColor = gc.AppearanceCell.ForeColor
                    If gc.AppearanceCell.Font IsNot Nothing Then cellStyle.Font = gc.AppearanceCell.Font
                    If gc.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap Then cellStyle.WrapMode = DataGridViewTriState.True
                    Dim headerStyle = dgc.HeaderCell.Style
                    If gc.AppearanceHeader.Font IsNot Nothing Then headerStyle.Font = gc.AppearanceHeader.Font
                    If Not gc.AppearanceHeader.ForeColor.IsEmpty Then headerStyle.ForeColor = gc.AppearanceHeader.ForeColor
                    If gc.AppearanceHeader.TextOptions.HAlignment <> HorzAlignment.Default Then headerStyle.Alignment = ToCellAlignment(gc.AppearanceHeader.TextOptions.HAlignment)
                    If gc.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap Then headerStyle.WrapMode = DataGridViewTriState.True
                    ' A grouped column shows in its group rows instead.
                    dgc.Visible = gc.Visible AndAlso (_groups Is Nothing OrElse gc.GroupIndex < 0)
                Next
                ' Display order: visible columns by VisibleIndex, then the hidden ones.
                Dim ordered = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).
                                      Concat(Columns.Where(Function(c) Not c.Visible)).ToList()
                ' The columns are put in that order in the grid's collection itself (Mono's DataGridView does
                ' not keep DisplayIndex changes).
                Dim wanted = ordered.Select(Function(c) _map(c)).ToList()
                Dim current = Grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) wanted.Contains(c)).ToList()
                If Not current.SequenceEqual(wanted) Then
                    For Each dgc In wanted
                        Grid.Columns.Remove(dgc)
                    Next
                    For Each dgc In wanted
                        Grid.Columns.Add(dgc)
                    Next
                    ' Grouped rows lose their cells with the columns: they are filled again.
                    If _topGroups IsNot Nothing Then ShowGroupedRows()
                End If
                ' Left-fixed columns stay in view while scrolling sideways.
                For Each gc In ordered
                    ' DevExpress keeps Left columns at the left edge and Right columns at the
                    ' right edge, whatever their VisibleIndex. Here a Left column stays where
                    ' VisibleIndex puts it, and freezing a DataGridView column also freezes every
                    ' column before it. Right is ignored.
                    If gc.Visible AndAlso gc.Fixed = FixedStyle.Left Then _map(gc).Frozen = True
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Private Shared Function ToCellAlignment(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center
                    Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far
                    Return DataGridViewContentAlignment.MiddleRight
                Case Else
                    Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        ''' <summary>Applies the options and appearances to the grid.</summary>
        Private Sub ApplyOptions()
            If Grid Is Nothing Then Return
            Grid.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
            Grid.MultiSelect = OptionsSelection.MultiSelect
            Grid.RowHeadersVisible = OptionsView.ShowIndicator
            Grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Dim header = Grid.ColumnHeadersDefaultCellStyle
            If Appearance.HeaderPanel.Font IsNot Nothing Then header.Font = Appearance.HeaderPanel.Font
            If Not Appearance.HeaderPanel.ForeColor.IsEmpty Then header.ForeColor = Appearance.HeaderPanel.ForeColor
            If Not Appearance.HeaderPanel.BackColor.IsEmpty Then header.BackColor = Appearance.HeaderPanel.BackColor
            If Appearance.HeaderPanel.TextOptions.HAlignment <> HorzAlignment.Default Then header.Alignment = ToCellAlignment(Appearance.HeaderPanel.TextOptions.HAlignment)
            header.WrapMode = If(OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True OrElse Appearance.HeaderPanel.TextOptions.WordWrap = WordWrap.Wrap,
                                 DataGridViewTriState.True, DataGridViewTriState.False)
            Grid.ColumnHeadersHeightSizeMode = If(header.WrapMode = DataGridViewTriState.True, DataGridViewColumnHeadersHeightSizeMode.AutoSize, DataGridViewColumnHeadersHeightSizeMode.EnableResizing)
            Dim cells = Grid.DefaultCellStyle
            If Appearance.Row.Font IsNot Nothing Then cells.Font = Appearance.Row.Font : Grid.RowTemplate.Height = Math.Max(Grid.RowTemplate.Height, cells.Font.Height + 8)
            If Not Appearance.Row.ForeColor.IsEmpty Then cells.ForeColor = Appearance.Row.ForeColor
            If Not Appearance.FocusedRow.BackColor.IsEmpty Then cells.SelectionBackColor = Appearance.FocusedRow.BackColor
            If Not Appearance.FocusedRow.ForeColor.IsEmpty Then cells.SelectionForeColor = Appearance.FocusedRow.ForeColor
        End Sub

#End Region

#Region "Rows and cells"

        ''' <summary>The rows the grid shows (group rows and the rows of expanded groups when grouped).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Grid Is Nothing, 0, Grid.Rows.Count)
            End Get
        End Property

        ''' <summary>The number of data rows (grouped or not).</summary>
        Private Function DataRowCount() As Integer
            If Grid Is Nothing Then Return 0
            Return If(_groups Is Nothing, Grid.Rows.Count, _dataRows.Count)
        End Function

        ''' <summary>The handle of the row the grid shows at this index: the row index itself when not
        ''' grouped; else a data row's handle, or a group row's (negative).</summary>
        Private Function HandleAt(index As Integer) As Integer
            If Grid Is Nothing OrElse index < 0 OrElse index >= Grid.Rows.Count Then Return GridControl.InvalidRowHandle
            If _groups Is Nothing Then Return index
            Dim tag = Grid.Rows(index).Tag
            If TypeOf tag Is GroupRow Then Return DirectCast(tag, GroupRow).Handle
            Return CInt(tag)
        End Function

        ''' <summary>The grid row that shows this handle; -1 when none does (a row of a collapsed group).</summary>
        Private Function IndexOf(rowHandle As Integer) As Integer
            If Grid Is Nothing Then Return -1
            If _groups Is Nothing Then Return If(rowHandle >= 0 AndAlso rowHandle < Grid.Rows.Count, rowHandle, -1)
            For i = 0 To Grid.Rows.Count - 1
                If HandleAt(i) = rowHandle Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The focused row: the current row of the grid, or the first row when none is current; none once
        ''' InvalidRowHandle is set, until a row is set or clicked.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If _noFocus OrElse Grid Is Nothing OrElse Grid.Rows.Count = 0 Then Return GridControl.InvalidRowHandle
                Dim r = Grid.CurrentCellAddress.Y
                Return HandleAt(If(r >= 0 AndAlso r < Grid.Rows.Count, r, 0))
            End Get
            Set(value As Integer)
                _noFocus = value = GridControl.InvalidRowHandle
                If _noFocus Then Grid?.ClearSelection() : Grid_CurrentCellChanged(Me, EventArgs.Empty) : Return
                Dim index = IndexOf(value)
                If index < 0 Then Return
                Dim cell = Grid.Rows(index).Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                If cell IsNot Nothing Then Grid.CurrentCell = cell
                If Not Grid.MultiSelect Then Grid.ClearSelection()
                Grid.Rows(index).Selected = True
                Grid_CurrentCellChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The data row behind a handle (a DataRowView for a table), or Nothing.</summary>
        Private Function DataItem(rowHandle As Integer) As Object
            If Grid Is Nothing OrElse rowHandle < 0 Then Return Nothing
            If _groups IsNot Nothing Then Return If(rowHandle < _dataRows.Count, _dataRows(rowHandle), Nothing)
            Return If(rowHandle < Grid.Rows.Count, Grid.Rows(rowHandle).DataBoundItem, Nothing)
        End Function

        ''' <summary>A field of a row: the data field of that name, else the value of the unbound column of
        ''' that FieldName (its UnboundExpression over the row). A group row has its group's value.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Grid Is Nothing OrElse fieldName Is Nothing Then Return Nothing
            If _groups IsNot Nothing AndAlso rowHandle < 0 AndAlso rowHandle >= -_groups.Count Then
                Dim g = _groups(-rowHandle - 1)
                Return If(String.Equals(g.Column.FieldName, fieldName, StringComparison.OrdinalIgnoreCase), g.Value, Nothing)
            End If
            Dim item = DataItem(rowHandle)
            If TypeOf item Is DataRowView Then
                Dim drv = DirectCast(item, DataRowView)
                Dim col = drv.Row.Table.Columns(fieldName)
                If col IsNot Nothing Then Return drv.Row(col)
            ElseIf item IsNot Nothing Then
                Dim p = TypeDescriptor.GetProperties(item).Find(fieldName, True)
                If p IsNot Nothing Then Return p.GetValue(item)
            End If
            Dim gc = Columns.ColumnByFieldName(fieldName)
            If item IsNot Nothing AndAlso gc IsNot Nothing AndAlso gc.UnboundType <> UnboundColumnType.Bound AndAlso gc.UnboundExpression <> "" Then
                Return UnboundExpression.Evaluate(gc.UnboundExpression, Function(name) GetRowCellValue(rowHandle, name))
            End If
            Return Nothing
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column.FieldName))
        End Function

        ''' <summary>The selected rows in the grid's order (the focused row when selection is single).</summary>
        Public Function GetSelectedRows() As Integer()
            If Grid Is Nothing OrElse Grid.Rows.Count = 0 Then Return New Integer() {}
            Dim rows = Grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).Select(Function(i) HandleAt(i)).ToArray()
            If rows.Length = 0 AndAlso Not OptionsSelection.MultiSelect Then Return New Integer() {FocusedRowHandle}
            Return rows
        End Function

        Public Sub ClearSelection()
            Grid?.ClearSelection()
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim item = DataItem(rowHandle)
            ' Only a DataRowView is deleted in this stub; a row of any other data source stays in
            ' place, while DevExpress also removes items from list sources that allow it.
            If TypeOf item Is DataRowView Then
                DirectCast(item, DataRowView).Delete()
                If _groups IsNot Nothing Then Regroup()
            End If
        End Sub

        Public Sub MakeRowVisible(rowHandle As Integer)
            Dim index = IndexOf(rowHandle)
            If index < 0 Then Return
            If Not Grid.Rows(index).Displayed Then
                Try
                    Grid.FirstDisplayedScrollingRowIndex = index
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        ''' <summary>
        ''' This stub never reports GroupPanel or RowGroupButton: a click on a group row's expand
        ''' box counts as a Row hit, unlike DevExpress.
        ''' </summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo
            If Grid Is Nothing Then Return info
            Dim h = Grid.HitTest(pt.X, pt.Y)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    info.HitTest = If(HandleAt(h.RowIndex) < 0, GridHitTest.Row, GridHitTest.RowCell)
                Case DataGridViewHitTestType.RowHeader
                    info.HitTest = GridHitTest.RowIndicator
                Case DataGridViewHitTestType.ColumnHeader
                    info.HitTest = GridHitTest.Column
                Case DataGridViewHitTestType.TopLeftHeader
                    info.HitTest = GridHitTest.ColumnButton
                Case DataGridViewHitTestType.None
                    info.HitTest = If(Grid.ClientRectangle.Contains(pt), GridHitTest.EmptyRow, GridHitTest.None)
                Case Else
                    info.HitTest = GridHitTest.None
            End Select
            If OptionsView.ShowFooter AndAlso FooterBounds().Contains(pt) Then info.HitTest = GridHitTest.Footer
            Return info
        End Function

#End Region

#Region "Groups and summaries"

        ''' <summary>A group row: the rows that share one value of a grouping column.</summary>
        Private Class GroupRow
            Public Column As GridColumn
            Public Value As Object
            Public Level As Integer
            Public Handle As Integer
            Public Expanded As Boolean
            Public ReadOnly DataRows As New List(Of Integer)
            Public Children As List(Of GroupRow)
        End Class

        ''' <summary>Orders values as the grid sorts them: empty first, then by their own order or text.</summary>
        Private Shared ReadOnly ValueOrder As IComparer(Of Object) = Comparer(Of Object).Create(
            Function(a, b)
                Dim aEmpty = a Is Nothing OrElse TypeOf a Is DBNull, bEmpty = b Is Nothing OrElse TypeOf b Is DBNull
                If aEmpty OrElse bEmpty Then Return If(aEmpty, 0, 1) - If(bEmpty, 0, 1)
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
                Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
            End Function)

        ''' <summary>Sorts the data rows by the grouping columns (in GroupIndex order) and builds the groups,
        ''' all collapsed, as a grid shows newly grouped rows.</summary>
        Private Sub Regroup()
            Dim keys = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            Dim rows As IEnumerable(Of DataRowView) = BoundView().Cast(Of DataRowView)()
            For Each key In keys
                Dim field = key.FieldName
                Dim valueOf = Function(r As DataRowView) As Object
                                  Return If(r.Row.Table.Columns.Contains(field), r(field), Nothing)
                              End Function
                rows = If(TypeOf rows Is IOrderedEnumerable(Of DataRowView),
                          DirectCast(rows, IOrderedEnumerable(Of DataRowView)).ThenBy(valueOf, ValueOrder), rows.OrderBy(valueOf, ValueOrder))
            Next
            _dataRows = rows.ToList()
            _groups = New List(Of GroupRow)
            _topGroups = MakeGroups(Enumerable.Range(0, _dataRows.Count), keys, 0)
            ShowGroupedRows()
        End Sub

        ''' <summary>The groups of these data rows at one level, with their subgroups; group handles run
        ''' -1, -2, ... in the order the groups show.</summary>
        Private Function MakeGroups(rowHandles As IEnumerable(Of Integer), keys As List(Of GridColumn), level As Integer) As List(Of GroupRow)
            Dim result As New List(Of GroupRow)
            For Each h In rowHandles
                Dim value = GetRowCellValue(h, keys(level).FieldName)
                Dim g = result.LastOrDefault()
                If g Is Nothing OrElse ValueOrder.Compare(g.Value, value) <> 0 Then
                    g = New GroupRow With {.Column = keys(level), .Value = value, .Level = level}
                    result.Add(g)
                End If
                g.DataRows.Add(h)
            Next
            For Each g In result
                _groups.Add(g)
                g.Handle = -_groups.Count
                If level + 1 < keys.Count Then g.Children = MakeGroups(g.DataRows, keys, level + 1)
            Next
            Return result
        End Function

        ''' <summary>Fills the grid with the group rows and the rows of expanded groups.</summary>
        Private Sub ShowGroupedRows()
            Grid.Rows.Clear()
            AddGroupRows(_topGroups, False)
            Grid.Invalidate()
        End Sub

        Private Sub AddGroupRows(groups As List(Of GroupRow), expandAll As Boolean, Optional target As List(Of Object) = Nothing)
            For Each g In groups
                If target Is Nothing Then Grid.Rows(Grid.Rows.Add()).Tag = g Else target.Add(g)
                If Not (g.Expanded OrElse expandAll) Then Continue For
                If g.Children IsNot Nothing Then
                    AddGroupRows(g.Children, expandAll, target)
                    Continue For
                End If
                For Each h In g.DataRows
                    If target IsNot Nothing Then
                        target.Add(h)
                        Continue For
                    End If
                    Dim values(Grid.Columns.Count - 1) As Object
                    For Each pair In _map
                        values(pair.Value.Index) = GetRowCellValue(h, pair.Key.FieldName)
                    Next
                    Grid.Rows(Grid.Rows.Add(values)).Tag = h
                Next
            Next
        End Sub

        Public Sub ExpandAllGroups()
            SetExpanded(True)
        End Sub

        Public Sub CollapseAllGroups()
            SetExpanded(False)
        End Sub

        Private Sub SetExpanded(expanded As Boolean)
            If _groups Is Nothing Then Return
            For Each g In _groups
                g.Expanded = expanded
            Next
            ShowGroupedRows()
        End Sub

        ''' <summary>A summary of a field over some data rows (a Sum is a Decimal, a Count an Integer).</summary>
        Private Function Summarize(item As DevExpress.XtraGrid.GridSummaryItem, rowHandles As IEnumerable(Of Integer)) As Object
            Dim values = rowHandles.Select(Function(h) GetRowCellValue(h, item.FieldName)).ToList()
            Dim present = values.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
            Try
                Select Case item.SummaryType
                    Case SummaryItemType.Count
                        Return values.Count
                    Case SummaryItemType.Sum
                        Return present.Sum(Function(v) Convert.ToDecimal(v))
                    Case SummaryItemType.Average
                        Return If(present.Count = 0, Nothing, CObj(present.Average(Function(v) Convert.ToDecimal(v))))
                    Case SummaryItemType.Min
                        Return present.OrderBy(Function(v) v, ValueOrder).FirstOrDefault()
                    Case SummaryItemType.Max
                        Return present.OrderBy(Function(v) v, ValueOrder).LastOrDefault()
                End Select
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            End Try
            Return Nothing
        End Function

        ''' <summary>The value of a group summary over a group row's data rows (Nothing for another row).</summary>
        Public Function GetGroupSummaryValue(rowHandle As Integer, item As DevExpress.XtraGrid.GridGroupSummaryItem) As Object
            If _groups Is Nothing OrElse item Is Nothing OrElse rowHandle >= 0 OrElse rowHandle < -_groups.Count Then Return Nothing
            Return Summarize(item, _groups(-rowHandle - 1).DataRows)
        End Function

        ''' <summary>A group row's text: "Caption: value" and its group summaries.</summary>
        Private Function GroupText(g As GroupRow) As String
            Dim text = g.Column.ToString() & ": " & g.Column.DisplayFormat.GetDisplayText(g.Value)
            For Each item In GroupSummary
                text &= " " & item.Text(Summarize(item, g.DataRows))
            Next
            Return text
        End Function

        ''' <summary>The footer's text under a column: its summaries over all data rows.</summary>
        Private Function FooterText(column As GridColumn) As String
            Dim all = Enumerable.Range(0, DataRowCount()).ToList()
            Return String.Join(" ", column.Summary.Select(Function(item) item.Text(Summarize(item, all))))
        End Function

        ''' <summary>Where the footer is drawn: along the bottom of the rows, above a horizontal scroll bar.</summary>
        Private Function FooterBounds() As Rectangle
            Dim across = Grid.Controls.OfType(Of HScrollBar)().FirstOrDefault(Function(b) b.Visible)
            Dim down = Grid.Controls.OfType(Of VScrollBar)().FirstOrDefault(Function(b) b.Visible)
            Dim height = Grid.RowTemplate.Height + 4
            Dim bottom = Grid.ClientSize.Height - 1 - If(across Is Nothing, 0, across.Height)
            Return New Rectangle(1, bottom - height, Grid.ClientSize.Width - 2 - If(down Is Nothing, 0, down.Width), height)
        End Function

        ''' <summary>Draws the footer row when ShowFooter is on: each shown column's summaries.</summary>
        Friend Sub PaintFooter(g As Graphics)
            If Grid Is Nothing OrElse Not OptionsView.ShowFooter Then Return
            Dim area = FooterBounds()
            g.FillRectangle(SystemBrushes.Control, area)
            g.DrawLine(SystemPens.ControlDark, area.Left, area.Top, area.Right, area.Top)
            Using font As New Font(Grid.Font, FontStyle.Bold)
                For Each pair In _map
                    If Not pair.Value.Visible OrElse pair.Key.Summary.Count = 0 Then Continue For
                    Dim cell = Grid.GetColumnDisplayRectangle(pair.Value.Index, False)
                    If cell.Width <= 4 Then Continue For
                    Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or
                                If(pair.Key.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left)
                    TextRenderer.DrawText(g, FooterText(pair.Key), font, New Rectangle(cell.X + 2, area.Y, cell.Width - 4, area.Height), Grid.DefaultCellStyle.ForeColor, flags)
                Next
            End Using
        End Sub

        ''' <summary>The grid as printed: its printable shown columns and its rows as the grid shows them
        ''' (every group expanded when OptionsPrint.ExpandAllGroups is on), with the footer.</summary>
        Friend Function PrintTable() As DevExpress.XtraPrinting.PreviewTable
            Dim table As New DevExpress.XtraPrinting.PreviewTable With {.Font = If(Appearance.Row.Font, Grid.Font)}
            Dim printed = _map.Where(Function(p) p.Value.Visible AndAlso p.Key.OptionsColumn.Printable <> DefaultBoolean.False).
                               OrderBy(Function(p) p.Value.Index).Select(Function(p) p.Key).ToList()
            For Each c In printed
                table.Columns.Add(New DevExpress.XtraPrinting.PreviewColumn With {.Caption = c.ToString(), .Width = c.Width,
                                  .RightAligned = c.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far})
            Next
            Dim shown As New List(Of Object)
            If _groups Is Nothing Then
                shown.AddRange(Enumerable.Range(0, DataRowCount()).Cast(Of Object)())
            Else
                AddGroupRows(_topGroups, OptionsPrint.ExpandAllGroups, shown)
            End If
            For Each row In shown
                Dim g = TryCast(row, GroupRow)
                If g IsNot Nothing Then
                    table.Rows.Add(New DevExpress.XtraPrinting.PreviewRow With {.GroupText = GroupText(g), .Level = g.Level})
                Else
                    table.Rows.Add(New DevExpress.XtraPrinting.PreviewRow With {.Cells = printed.Select(Function(c) GetRowCellDisplayText(CInt(row), c)).ToArray()})
                End If
            Next
            If OptionsView.ShowFooter Then table.Footer = printed.Select(Function(c) FooterText(c)).ToArray()
            Return table
        End Function

#End Region

#Region "Layout save and restore"

        ''' <summary>Writes each column's FieldName, Visible, VisibleIndex and Width to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
            ' Only each column's Name, FieldName, Visible, VisibleIndex and Width are written, in
            ' an XML layout of this stub's own. DevExpress saves its own schema, which also holds
            ' the view's sorting, grouping, filtering and options.
            Dim doc As New XDocument(New XElement("GridLayout",
                Columns.Select(Function(c) New XElement("Column",
                    New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("Visible", c.Visible), New XAttribute("VisibleIndex", c.VisibleIndex),
                    New XAttribute("Width", c.Width)))))
            doc.Save(path)
        End Sub

        ''' <summary>Reads a file written by SaveLayoutToXml; columns are matched by name.</summary>
        Public Sub RestoreLayoutFromXml(path As String)
            Dim doc = XDocument.Load(path)
            For Each el In doc.Root.Elements("Column")
                Dim name = CStr(el.Attribute("Name"))
                Dim col = Columns.FirstOrDefault(Function(c) c.Name = name)
                If col Is Nothing Then col = Columns.ColumnByFieldName(CStr(el.Attribute("FieldName")))
                If col Is Nothing Then Continue For
                col.Width = CInt(el.Attribute("Width"))
                col.VisibleIndex = CInt(el.Attribute("VisibleIndex"))
            Next
        End Sub

#End Region

#Region "Events from the grid"

        ''' <summary>Gives a bound row's unbound cells their values, and a data row the style RowStyle sets.</summary>
        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim handle = HandleAt(e.RowIndex)
            If handle < 0 Then Return
            Dim column = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If _groups Is Nothing AndAlso column IsNot Nothing AndAlso Grid.Columns(e.ColumnIndex).DataPropertyName = "" Then
                e.Value = column.DisplayFormat.GetDisplayText(GetRowCellValue(handle, column.FieldName))
                e.FormattingApplied = True
            End If
            If RowStyleEvent Is Nothing Then Return
            Dim args As New RowStyleEventArgs(handle, New AppearanceObject)
            ' RowStyle is raised here once for each cell being formatted, not once per row, each
            ' time with a fresh appearance; only its ForeColor, BackColor and Font are applied to
            ' that cell.
            RaiseEvent RowStyle(Me, args)
            If Not args.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = args.Appearance.ForeColor
            If Not args.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = args.Appearance.BackColor
            If args.Appearance.Font IsNot Nothing Then e.CellStyle.Font = args.Appearance.Font
        End Sub

        ''' <summary>Raises CustomDrawCell for a cell, then draws what the handler left: its text in the
        ''' appearance it set and the ContextImage at the left.</summary>
        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim handle = HandleAt(e.RowIndex)
            If handle < 0 Then
                e.Handled = True ' a group row is drawn whole by Grid_RowPostPaint
                Return
            End If
            Dim column = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            If column IsNot Nothing AndAlso TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                ' A True/False field: a ticked or empty box.
                e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.Border)
                Dim ticked = GetRowCellValue(handle, column.FieldName)
                Dim box As New Rectangle(e.CellBounds.X + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Y + (e.CellBounds.Height - 13) \ 2, 13, 13)
                ControlPaint.DrawCheckBox(e.Graphics, box, If(TypeOf ticked Is Boolean AndAlso CBool(ticked), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                e.Handled = True
                Return
            End If
            If CustomDrawCellEvent Is Nothing Then Return
            ' In this stub CustomDrawCell is raised only for text columns; DevExpress raises it
            ' for every data cell, check box and image columns included.
            If column Is Nothing OrElse TypeOf Grid.Columns(e.ColumnIndex) IsNot DataGridViewTextBoxColumn Then Return
            Using back As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor))
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            Dim look As New AppearanceObject With {
                .Font = If(e.CellStyle.Font, Grid.Font),
                .ForeColor = If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)}
            Dim viewInfo As New DevExpress.XtraEditors.ViewInfo.TextEditViewInfo
            Dim args As New RowCellCustomDrawEventArgs(e.Graphics, e.CellBounds, look, handle, column,
                                                       GetRowCellValue(handle, column.FieldName), Convert.ToString(e.FormattedValue),
                                                       New GridCellInfo(viewInfo))
            Try
                RaiseEvent CustomDrawCell(Me, args)
            Catch ex As Exception
                Trace.WriteLine("CustomDrawCell: " & ex.Message)
            End Try
            If Not args.Handled Then
                Dim textRect = e.CellBounds
                textRect.Inflate(-2, 0)
                If viewInfo.ContextImage IsNot Nothing Then
                    Dim img = viewInfo.ContextImage
                    Dim h = Math.Min(img.Height, e.CellBounds.Height - 2)
                    Dim w = If(img.Height = 0, 0, img.Width * h \ Math.Max(1, img.Height))
                    e.Graphics.DrawImage(img, New Rectangle(textRect.X, e.CellBounds.Y + (e.CellBounds.Height - h) \ 2, w, h))
                    textRect = New Rectangle(textRect.X + w + 3, textRect.Y, Math.Max(0, textRect.Width - w - 3), textRect.Height)
                End If
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix
                Select Case e.CellStyle.Alignment
                    Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.BottomCenter
                        flags = flags Or TextFormatFlags.HorizontalCenter
                    Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.BottomRight
                        flags = flags Or TextFormatFlags.Right
                End Select
                Dim fore = If(look.ForeColor.IsEmpty, e.CellStyle.ForeColor, look.ForeColor)
                TextRenderer.DrawText(e.Graphics, If(args.DisplayText, ""), If(look.Font, Grid.Font), textRect, fore, flags)
                e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
            End If
            e.Handled = True
        End Sub

        ''' <summary>Raises RowClick; a left click on a group row also expands or collapses it.</summary>
        Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim handle = HandleAt(e.RowIndex)
            Dim location = Grid.PointToClient(Control.MousePosition)
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, location.X, location.Y, e.Delta), handle))
            ' In this stub any left click on a group row expands or collapses it; in DevExpress a
            ' single click on a group row focuses it, and the expand button or a double click
            ' toggles it.
            If handle < 0 AndAlso handle <> GridControl.InvalidRowHandle AndAlso e.Button = MouseButtons.Left Then
                Dim g = _groups(-handle - 1)
                g.Expanded = Not g.Expanded
                Grid.BeginInvoke(New MethodInvoker(Sub()
                                                       ShowGroupedRows()
                                                       FocusedRowHandle = g.Handle
                                                   End Sub))
            End If
        End Sub

        ''' <summary>Draws a group row across the grid: its expand box and its text, which CustomDrawGroupRow
        ''' may change (GridGroupRowInfo.GroupText) or draw itself (Handled).</summary>
        Private Sub Grid_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim handle = HandleAt(e.RowIndex)
            If handle >= 0 OrElse handle = GridControl.InvalidRowHandle Then Return
            Dim g = _groups(-handle - 1)
            Dim left = e.RowBounds.X + If(Grid.RowHeadersVisible, Grid.RowHeadersWidth, 0)
            Dim bounds As New Rectangle(left, e.RowBounds.Y, Math.Max(0, Grid.ClientSize.Width - left - 1), e.RowBounds.Height)
            Dim selected = Grid.Rows(e.RowIndex).Selected
            Dim look As New AppearanceObject With {
                .Font = If(Appearance.GroupRow.Font, Grid.Font),
                .ForeColor = If(selected, Grid.DefaultCellStyle.SelectionForeColor, If(Appearance.GroupRow.ForeColor.IsEmpty, Grid.DefaultCellStyle.ForeColor, Appearance.GroupRow.ForeColor)),
                .BackColor = If(selected, Grid.DefaultCellStyle.SelectionBackColor, If(Appearance.GroupRow.BackColor.IsEmpty, Color.Gainsboro, Appearance.GroupRow.BackColor))}
            Using back As New SolidBrush(look.BackColor)
                e.Graphics.FillRectangle(back, bounds)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, bounds.Left, bounds.Bottom - 1, bounds.Right, bounds.Bottom - 1)
            Dim box As New Rectangle(bounds.X + 6 + g.Level * 16, bounds.Y + (bounds.Height - 9) \ 2, 8, 8)
            Using pen As New Pen(look.ForeColor)
                e.Graphics.DrawRectangle(pen, box)
                e.Graphics.DrawLine(pen, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4)
                If Not g.Expanded Then e.Graphics.DrawLine(pen, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2)
            End Using
            Dim info As New GridGroupRowInfo With {.Column = g.Column, .GroupText = GroupText(g),
                                                   .GroupValueText = g.Column.DisplayFormat.GetDisplayText(g.Value)}
            Dim args As New RowObjectCustomDrawEventArgs(e.Graphics, bounds, look, handle, info)
            Try
                RaiseEvent CustomDrawGroupRow(Me, args)
            Catch ex As Exception
                Trace.WriteLine("CustomDrawGroupRow: " & ex.Message)
            End Try
            If Not args.Handled Then
                Dim textRect = Rectangle.FromLTRB(box.Right + 6, bounds.Top, bounds.Right, bounds.Bottom)
                TextRenderer.DrawText(e.Graphics, info.GroupText, look.Font, textRect, look.ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
            End If
        End Sub

        ''' <summary>A column the user widens or narrows keeps its new Width (as a saved layout writes it).</summary>
        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            Dim column = TryCast(e.Column.Tag, GridColumn)
            If Not _syncing AndAlso column IsNot Nothing Then column.KeepWidth(e.Column.Width)
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim now = FocusedRowHandle
            If now = _lastFocused Then Return
            Dim prev = _lastFocused
            _lastFocused = now
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, now))
        End Sub

        Private Sub Grid_SelectionChanged(sender As Object, e As EventArgs)
            ' Mono's grid also raises it while it is being disposed, which is no selection by a user.
            If OptionsSelection.MultiSelect AndAlso Not Grid.BeingDisposed Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Private Sub Grid_Click(sender As Object, e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Private Sub Grid_DoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        ''' <summary>A right click on a row focuses it first (so a context menu acts on that row); while no row is
        ''' focused, any click on a row focuses it.</summary>
        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            Dim h = Grid.HitTest(e.X, e.Y)
            If e.Button = MouseButtons.Right Then
                If h.RowIndex >= 0 AndAlso Not Grid.Rows(h.RowIndex).Selected Then FocusedRowHandle = HandleAt(h.RowIndex)
            ElseIf _noFocus AndAlso h.RowIndex >= 0 Then
                FocusedRowHandle = HandleAt(h.RowIndex)
            End If
            RaiseEvent MouseDown(Me, e)
        End Sub

        Private Sub Grid_MouseUp(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

#End Region

    End Class

    ''' <summary>Works out a column's UnboundExpression for one row: [Field] references, numbers, 'text',
    ''' + - * / and brackets, and the functions Replace(text, old, new) and Char(code). An empty field
    ''' gives an empty result; an expression it cannot read gives Nothing.</summary>
    Friend NotInheritable Class UnboundExpression
        Private ReadOnly _text As String
        Private ReadOnly _field As Func(Of String, Object)
        Private _at As Integer

        Private Sub New(text As String, field As Func(Of String, Object))
            _text = text : _field = field
        End Sub

        ''' <summary>
        ''' DevExpress evaluates its whole criteria language, with comparisons, Iif and many string,
        ''' date and math functions. This stub reads only the subset listed above and gives Nothing
        ''' for anything else, so an expression that works in DevExpress can show an empty cell
        ''' here.
        ''' </summary>
        Friend Shared Function Evaluate(text As String, field As Func(Of String, Object)) As Object
            Try
                Dim reader As New UnboundExpression(text, field)
                Dim value = reader.Sum()
                Return If(reader.Peek() = ChrW(0), value, Nothing)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse
                                       TypeOf ex Is OverflowException OrElse TypeOf ex Is DivideByZeroException
                Return Nothing
            End Try
        End Function

        Private Function Peek() As Char
            While _at < _text.Length AndAlso Char.IsWhiteSpace(_text(_at))
                _at += 1
            End While
            Return If(_at < _text.Length, _text(_at), ChrW(0))
        End Function

        Private Function Take(c As Char) As Boolean
            If Peek() <> c Then Return False
            _at += 1
            Return True
        End Function

        Private Function Sum() As Object
            Dim value = Product()
            Do
                If Take("+"c) Then
                    value = Apply("+"c, value, Product())
                ElseIf Take("-"c) Then
                    value = Apply("-"c, value, Product())
                Else
                    Return value
                End If
            Loop
        End Function

        Private Function Product() As Object
            Dim value = Term()
            Do
                If Take("*"c) Then
                    value = Apply("*"c, value, Term())
                ElseIf Take("/"c) Then
                    value = Apply("/"c, value, Term())
                Else
                    Return value
                End If
            Loop
        End Function

        Private Function Term() As Object
            Dim c = Peek()
            If Take("-"c) Then Return Apply("-"c, 0D, Term())
            If Take("("c) Then
                Dim inner = Sum()
                If Not Take(")"c) Then Throw New FormatException("')' expected")
                Return inner
            End If
            If Take("["c) Then
                Dim close = _text.IndexOf("]"c, _at)
                If close < 0 Then Throw New FormatException("']' expected")
                Dim field = _text.Substring(_at, close - _at)
                _at = close + 1
                Dim value = _field(field)
                Return If(TypeOf value Is DBNull, Nothing, value)
            End If
            If Take("'"c) Then
                Dim text As New Text.StringBuilder
                Do
                    If _at >= _text.Length Then Throw New FormatException("' expected")
                    If _text(_at) = "'"c AndAlso _at + 1 < _text.Length AndAlso _text(_at + 1) = "'"c Then
                        text.Append("'"c) : _at += 2
                    ElseIf _text(_at) = "'"c Then
                        _at += 1
                        Return text.ToString()
                    Else
                        text.Append(_text(_at)) : _at += 1
                    End If
                Loop
            End If
            Dim start = _at
            If Char.IsDigit(c) OrElse c = "."c Then
                While _at < _text.Length AndAlso (Char.IsDigit(_text(_at)) OrElse _text(_at) = "."c)
                    _at += 1
                End While
                Return Decimal.Parse(_text.Substring(start, _at - start), CultureInfo.InvariantCulture)
            End If
            While _at < _text.Length AndAlso Char.IsLetter(_text(_at))
                _at += 1
            End While
            Dim name = _text.Substring(start, _at - start)
            If name = "" OrElse Not Take("("c) Then Throw New FormatException("unexpected text at " & start)
            Dim args As New List(Of Object)
            If Not Take(")"c) Then
                Do
                    args.Add(Sum())
                Loop While Take(","c)
                If Not Take(")"c) Then Throw New FormatException("')' expected")
            End If
            Select Case name.ToLowerInvariant()
                Case "replace"
                    If args.Count <> 3 Then Throw New FormatException("Replace takes 3 arguments")
                    If args(0) Is Nothing Then Return Nothing
                    Return Convert.ToString(args(0)).Replace(Convert.ToString(args(1)), Convert.ToString(args(2)))
                Case "char"
                    If args.Count <> 1 OrElse args(0) Is Nothing Then Throw New FormatException("Char takes 1 argument")
                    Return ChrW(Convert.ToInt32(args(0))).ToString()
                Case Else
                    Throw New FormatException("unknown function " & name)
            End Select
        End Function

        Private Shared Function Apply(op As Char, a As Object, b As Object) As Object
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            If op = "+"c AndAlso (TypeOf a Is String OrElse TypeOf b Is String) Then Return Convert.ToString(a) & Convert.ToString(b)
            Dim x = Convert.ToDecimal(a), y = Convert.ToDecimal(b)
            Select Case op
                Case "+"c
                    Return x + y
                Case "-"c
                    Return x - y
                Case "*"c
                    Return x * y
                Case Else
                    Return x / y
            End Select
        End Function
    End Class

End Namespace
