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

        Friend Const InvalidRowHandle As Integer = Integer.MinValue
        Private _mainView As BaseView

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
                Return True
            End Get
        End Property

        ''' <summary>The bound data; a table gets the view's expression columns before the grid binds it.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                TryCast(_mainView, GridView)?.AddExpressionColumns(TryCast(value, DataTable))
                MyBase.DataSource = value
            End Set
        End Property

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            TryCast(_mainView, GridView)?.SyncColumns()
            MyBase.OnDataSourceChanged(e)
        End Sub
    End Class

    ''' <summary>A summary of a column's values (plain values for now).</summary>
    Public Class GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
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
        Private _fixed As FixedStyle, _unboundType As UnboundColumnType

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
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property GroupIndex As Integer = -1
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
        Private _syncing As Boolean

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
                AddHandler newGrid.CellMouseClick, AddressOf Grid_CellMouseClick
                AddHandler newGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                AddHandler newGrid.SelectionChanged, AddressOf Grid_SelectionChanged
                AddHandler newGrid.Click, AddressOf Grid_Click
                AddHandler newGrid.DoubleClick, AddressOf Grid_DoubleClick
                AddHandler newGrid.MouseDown, AddressOf Grid_MouseDown
                AddHandler newGrid.MouseUp, AddressOf Grid_MouseUp
                ApplyOptions()
                SyncColumns()
            End If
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
            Dim ds = Grid?.DataSource
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable)
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView).Table
            If TypeOf ds Is DataSet AndAlso DirectCast(ds, DataSet).Tables.Count > 0 Then Return DirectCast(ds, DataSet).Tables(0)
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
                    Dim unbound = (gc.UnboundType <> UnboundColumnType.Bound AndAlso (dataColumn Is Nothing OrElse dataColumn.Expression = "")) OrElse String.IsNullOrEmpty(gc.FieldName)
                    dgc.Name = If(gc.Name <> "", gc.Name, gc.FieldName)
                    If dgc.DataPropertyName <> If(unbound, "", gc.FieldName) Then dgc.DataPropertyName = If(unbound, "", gc.FieldName)
                    dgc.HeaderText = If(gc.Caption <> "", gc.Caption, gc.FieldName)
                    dgc.MinimumWidth = Math.Max(2, Math.Min(gc.MinWidth, gc.Width))
                    dgc.Width = Math.Max(dgc.MinimumWidth, gc.Width)
                    dgc.FillWeight = Math.Max(1, gc.Width)
                    dgc.Resizable = If(gc.OptionsColumn.FixedWidth, DataGridViewTriState.False, DataGridViewTriState.True)
                    dgc.SortMode = If(TypeOf dgc Is DataGridViewTextBoxColumn, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    dgc.Frozen = False
                    Dim cellStyle = dgc.DefaultCellStyle
                    cellStyle.Format = If(gc.DisplayFormat.FormatType = FormatType.None, "", gc.DisplayFormat.FormatString)
                    cellStyle.FormatProvider = CultureInfo.CurrentCulture
                    If gc.AppearanceCell.TextOptions.HAlignment <> HorzAlignment.Default Then cellStyle.Alignment = ToCellAlignment(gc.AppearanceCell.TextOptions.HAlignment)
                    If Not gc.AppearanceCell.ForeColor.IsEmpty Then cellStyle.ForeColor = gc.AppearanceCell.ForeColor
                    If gc.AppearanceCell.Font IsNot Nothing Then cellStyle.Font = gc.AppearanceCell.Font
                    If gc.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap Then cellStyle.WrapMode = DataGridViewTriState.True
                    Dim headerStyle = dgc.HeaderCell.Style
                    If gc.AppearanceHeader.Font IsNot Nothing Then headerStyle.Font = gc.AppearanceHeader.Font
                    If Not gc.AppearanceHeader.ForeColor.IsEmpty Then headerStyle.ForeColor = gc.AppearanceHeader.ForeColor
                    If gc.AppearanceHeader.TextOptions.HAlignment <> HorzAlignment.Default Then headerStyle.Alignment = ToCellAlignment(gc.AppearanceHeader.TextOptions.HAlignment)
                    If gc.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap Then headerStyle.WrapMode = DataGridViewTriState.True
                    dgc.Visible = gc.Visible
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
                End If
                ' Left-fixed columns stay in view while scrolling sideways.
                For Each gc In ordered
                    If gc.Visible AndAlso gc.Fixed = FixedStyle.Left Then _map(gc).Frozen = True
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        ''' <summary>An unbound column's expression ("[Revenue] + [Cost]") is computed by a column added to the
        ''' table about to be bound, whose expression syntax reads such a sum alike; an expression it can't read
        ''' stays blank.</summary>
        Friend Sub AddExpressionColumns(table As DataTable)
            If table Is Nothing Then Return
            For Each gc In Columns
                If gc.UnboundType = UnboundColumnType.Bound OrElse gc.UnboundExpression = "" OrElse String.IsNullOrEmpty(gc.FieldName) OrElse table.Columns.Contains(gc.FieldName) Then Continue For
                Dim type As Type = GetType(Object)
                Select Case gc.UnboundType
                    Case UnboundColumnType.Integer : type = GetType(Integer)
                    Case UnboundColumnType.Decimal : type = GetType(Decimal)
                    Case UnboundColumnType.DateTime : type = GetType(DateTime)
                    Case UnboundColumnType.String : type = GetType(String)
                    Case UnboundColumnType.Boolean : type = GetType(Boolean)
                End Select
                Try
                    table.Columns.Add(gc.FieldName, type, gc.UnboundExpression)
                    If _map.ContainsKey(gc) Then _map(gc).DataPropertyName = gc.FieldName
                Catch ex As Exception
                End Try
            Next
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
            If Appearance.Row.Font IsNot Nothing Then cells.Font = Appearance.Row.Font
            If Not Appearance.Row.ForeColor.IsEmpty Then cells.ForeColor = Appearance.Row.ForeColor
            If Not Appearance.FocusedRow.BackColor.IsEmpty Then cells.SelectionBackColor = Appearance.FocusedRow.BackColor
            If Not Appearance.FocusedRow.ForeColor.IsEmpty Then cells.SelectionForeColor = Appearance.FocusedRow.ForeColor
        End Sub

#End Region

#Region "Rows and cells"

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Grid Is Nothing, 0, Grid.Rows.Count)
            End Get
        End Property

        Private Function IsValidRow(rowHandle As Integer) As Boolean
            Return Grid IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < Grid.Rows.Count
        End Function

        ''' <summary>The focused row: the current row of the grid, or the first row when none is current.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If Grid Is Nothing OrElse Grid.Rows.Count = 0 Then Return GridControl.InvalidRowHandle
                Dim r = Grid.CurrentCellAddress.Y
                Return If(r >= 0 AndAlso r < Grid.Rows.Count, r, 0)
            End Get
            Set(value As Integer)
                If Not IsValidRow(value) Then Return
                Dim cell = Grid.Rows(value).Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                If cell IsNot Nothing Then Grid.CurrentCell = cell
                If Not Grid.MultiSelect Then Grid.ClearSelection()
                Grid.Rows(value).Selected = True
            End Set
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not IsValidRow(rowHandle) OrElse fieldName Is Nothing Then Return Nothing
            Dim row = Grid.Rows(rowHandle)
            Dim item = row.DataBoundItem
            If TypeOf item Is DataRowView Then
                Dim drv = DirectCast(item, DataRowView)
                Dim col = drv.Row.Table.Columns(fieldName)
                If col IsNot Nothing Then Return drv.Row(col)
            ElseIf item IsNot Nothing Then
                Dim p = TypeDescriptor.GetProperties(item).Find(fieldName, True)
                If p IsNot Nothing Then Return p.GetValue(item)
            End If
            Dim gc = Columns.ColumnByFieldName(fieldName)
            Dim dgc As DataGridViewColumn = Nothing
            If gc IsNot Nothing AndAlso _map.TryGetValue(gc, dgc) Then Return row.Cells(dgc.Index).Value
            Return Nothing
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column.FieldName))
        End Function

        ''' <summary>The selected rows in ascending order (the focused row when selection is single).</summary>
        Public Function GetSelectedRows() As Integer()
            If Grid Is Nothing OrElse Grid.Rows.Count = 0 Then Return New Integer() {}
            Dim rows = Grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
            If rows.Length = 0 AndAlso Not OptionsSelection.MultiSelect Then Return New Integer() {FocusedRowHandle}
            Return rows
        End Function

        Public Sub ClearSelection()
            Grid?.ClearSelection()
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsValidRow(rowHandle) Then Return
            Dim item = Grid.Rows(rowHandle).DataBoundItem
            If TypeOf item Is DataRowView Then
                DirectCast(item, DataRowView).Delete()
            ElseIf item Is Nothing Then
                Grid.Rows.RemoveAt(rowHandle)
            End If
        End Sub

        Public Sub MakeRowVisible(rowHandle As Integer)
            If Not IsValidRow(rowHandle) Then Return
            If Not Grid.Rows(rowHandle).Displayed Then
                Try
                    Grid.FirstDisplayedScrollingRowIndex = rowHandle
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        ''' <summary>Groups are not built yet: these do nothing.</summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Sub CollapseAllGroups()
        End Sub

        ''' <summary>Groups are not built yet: there is no group summary value.</summary>
        Public Function GetGroupSummaryValue(rowHandle As Integer, item As DevExpress.XtraGrid.GridGroupSummaryItem) As Object
            Return Nothing
        End Function

        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo
            If Grid Is Nothing Then Return info
            Dim h = Grid.HitTest(pt.X, pt.Y)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    info.HitTest = GridHitTest.RowCell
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
            Return info
        End Function

#End Region

#Region "Layout save and restore"

        ''' <summary>Writes each column's FieldName, Visible, VisibleIndex and Width to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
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

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If RowStyleEvent Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim args As New RowStyleEventArgs(e.RowIndex, New AppearanceObject)
            RaiseEvent RowStyle(Me, args)
            If Not args.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = args.Appearance.ForeColor
            If Not args.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = args.Appearance.BackColor
            If args.Appearance.Font IsNot Nothing Then e.CellStyle.Font = args.Appearance.Font
        End Sub

        ''' <summary>Raises CustomDrawCell for a cell, then draws what the handler left: its text in the
        ''' appearance it set and the ContextImage at the left.</summary>
        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If CustomDrawCellEvent Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim column = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If column Is Nothing OrElse TypeOf Grid.Columns(e.ColumnIndex) IsNot DataGridViewTextBoxColumn Then Return
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Using back As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor))
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            Dim look As New AppearanceObject With {
                .Font = If(e.CellStyle.Font, Grid.Font),
                .ForeColor = If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)}
            Dim viewInfo As New DevExpress.XtraEditors.ViewInfo.TextEditViewInfo
            Dim args As New RowCellCustomDrawEventArgs(e.Graphics, e.CellBounds, look, e.RowIndex, column,
                                                       GetRowCellValue(e.RowIndex, column.FieldName), Convert.ToString(e.FormattedValue),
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

        Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim location = Grid.PointToClient(Control.MousePosition)
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, location.X, location.Y, e.Delta), e.RowIndex))
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim now = FocusedRowHandle
            If now = _lastFocused Then Return
            Dim prev = _lastFocused
            _lastFocused = now
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, now))
        End Sub

        Private Sub Grid_SelectionChanged(sender As Object, e As EventArgs)
            If OptionsSelection.MultiSelect Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Private Sub Grid_Click(sender As Object, e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Private Sub Grid_DoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        ''' <summary>A right click on a row focuses it first (so a context menu acts on that row).</summary>
        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then
                Dim h = Grid.HitTest(e.X, e.Y)
                If h.RowIndex >= 0 AndAlso Not Grid.Rows(h.RowIndex).Selected Then FocusedRowHandle = h.RowIndex
            End If
            RaiseEvent MouseDown(Me, e)
        End Sub

        Private Sub Grid_MouseUp(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

#End Region

    End Class

End Namespace
