' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: the tree list (DevExpress.XtraTreeList), a TreeView of unbound nodes that show their first column's
' value. A node shows its state image (StateImageList) or else its select image (SelectImageList). A double-click
' toggles the node under the mouse as the tree list does, and a node that the DoubleClick handler has just filled
' from empty is expanded, so a drill-down shows its new nodes.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Class TreeListAppearances
        Public ReadOnly Property Caption As New AppearanceObject
    End Class

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class TreeListOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property Behavior As DevExpress.XtraEditors.FindPanelBehavior
    End Class

    Public Class TreeListOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableNodeMenu As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    Public Class TreeListOptionsView
        Public Property ShowIndicator As Boolean = True
    End Class

    ''' <summary>The part of a tree list under a point.</summary>
    Public Enum HitInfoType
        None = 0
        Empty = 1
        Row = 2
        Cell = 3
        Button = 4
        StateImage = 5
        SelectImage = 6
    End Enum

    ''' <summary>What lies under a point of a tree list.</summary>
    Public Class TreeListHitInfo
        Public Property Node As TreeListNode
        Public Property HitInfoType As HitInfoType = HitInfoType.None
        Public Property Column As TreeListColumn
        Public Property MousePoint As Point

        Public ReadOnly Property InRow As Boolean
            Get
                Return Node IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitInfoType = HitInfoType.Cell
            End Get
        End Property
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeListNode
    End Class

    Public Delegate Sub NodeEventHandler(sender As Object, e As NodeEventArgs)

    Public Class BeforeExpandEventArgs
        Inherits NodeEventArgs
        Public Sub New(node As TreeListNode)
            MyBase.New(node)
        End Sub
        Public Property CanExpand As Boolean = True
    End Class

    Public Delegate Sub BeforeExpandEventHandler(sender As Object, e As BeforeExpandEventArgs)

    Public Class FocusedNodeChangedEventArgs
        Inherits NodeEventArgs
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            MyBase.New(node)
            Me.OldNode = oldNode
        End Sub
        Public ReadOnly Property OldNode As TreeListNode
    End Class

    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)

    ''' <summary>A tree (on TreeView) of unbound nodes.</summary>
    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Private _stateImages As Object
        Private _selectImages As Object
        Private _imageCounts As String = ""
        Private _stateCount As Integer
        Private _focused As TreeListNode
        Private _nextId As Integer

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            Nodes = New TreeListNodes(MyBase.Nodes, Me, Nothing)
            HideSelection = False
            FullRowSelect = True
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Appearance As New TreeListAppearances
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsFind As New TreeListOptionsFind
        Public ReadOnly Property OptionsMenu As New TreeListOptionsMenu
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView

        ''' <summary>The root nodes.</summary>
        Public Shadows ReadOnly Property Nodes As TreeListNodes

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Shadows Event BeforeExpand As BeforeExpandEventHandler
        Public Shadows Event AfterExpand As NodeEventHandler
        Public Shadows Event AfterCollapse As NodeEventHandler

        ''' <summary>The images for the nodes' StateImageIndex (an ImageCollection or ImageList).</summary>
        Public Shadows Property StateImageList As Object
            Get
                Return _stateImages
            End Get
            Set(value As Object)
                _stateImages = value
                RefreshImages()
            End Set
        End Property

        ''' <summary>The images for the nodes' ImageIndex and SelectImageIndex.</summary>
        Public Property SelectImageList As Object
            Get
                Return _selectImages
            End Get
            Set(value As Object)
                _selectImages = value
                RefreshImages()
            End Set
        End Property

        ''' <summary>The focused node (the selected node of the TreeView); setting it raises FocusedNodeChanged.</summary>
        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>Adds a node under parentNode (Nothing: a root node); nodeData holds its column values
        ''' (an array or a DataRow).</summary>
        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Return AppendNode(nodeData, parentNode, CheckState.Unchecked, Nothing)
        End Function

        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode, tag As Object) As TreeListNode
            Return AppendNode(nodeData, parentNode, CheckState.Unchecked, tag)
        End Function

        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode, checkState As CheckState, tag As Object) As TreeListNode
            Dim values = If(TryCast(nodeData, Object()), If(TryCast(nodeData, DataRow)?.ItemArray, New Object() {nodeData}))
            _nextId += 1
            ' An Indeterminate check state ends up as unchecked here, because a TreeNode is only
            ' checked or not, unlike the tree list, whose nodes keep all three check states.
            Dim node As New TreeListNode(values, _nextId - 1) With {.Tag = tag, .Checked = (checkState = CheckState.Checked)}
            If parentNode Is Nothing Then MyBase.Nodes.Add(node) Else parentNode.BaseNodes.Add(node)
            node.ShowImage()
            Return node
        End Function

        ''' <summary>Adds a node under the node with that Id (-1: a root node).</summary>
        Public Function AppendNode(nodeData As Object, parentNodeId As Integer) As TreeListNode
            Return AppendNode(nodeData, FindNodeByID(parentNodeId))
        End Function

        Public Function AppendNode(nodeData As Object, parentNodeId As Integer, imageIndex As Integer, selectImageIndex As Integer, stateImageIndex As Integer) As TreeListNode
            Return AppendNode(nodeData, parentNodeId, imageIndex, selectImageIndex, stateImageIndex, Nothing)
        End Function

        Public Function AppendNode(nodeData As Object, parentNodeId As Integer, imageIndex As Integer, selectImageIndex As Integer, stateImageIndex As Integer, tag As Object) As TreeListNode
            Dim node = AppendNode(nodeData, FindNodeByID(parentNodeId), tag)
            node.ImageIndex = imageIndex
            node.SelectImageIndex = selectImageIndex
            node.StateImageIndex = stateImageIndex
            Return node
        End Function

        ''' <summary>The node with that Id, or Nothing.</summary>
        Public Function FindNodeByID(id As Integer) As TreeListNode
            If id < 0 Then Return Nothing
            Return AllNodes(MyBase.Nodes).FirstOrDefault(Function(n) n.Id = id)
        End Function

        Private Shared Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeListNode)
            For Each n As TreeListNode In nodes
                Yield n
                For Each c In AllNodes(n.BaseNodes)
                    Yield c
                Next
            Next
        End Function

        Public Sub ClearNodes()
            MyBase.Nodes.Clear()
        End Sub

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
        End Sub

        ''' <summary>The node, column and part of a node under a point in client coordinates.</summary>
        Public Function CalcHitInfo(pt As Point) As TreeListHitInfo
            Dim info As New TreeListHitInfo With {.MousePoint = pt}
            If Not ClientRectangle.Contains(pt) Then Return info
            info.HitInfoType = HitInfoType.Empty
            Dim hit = HitTest(pt)
            Dim node = TryCast(hit.Node, TreeListNode)
            If node Is Nothing Then
                ' A point right of a node's text is still on its row.
                node = TryCast(GetNodeAt(0, pt.Y), TreeListNode)
                If node Is Nothing OrElse Not node.Bounds.IsEmpty AndAlso (pt.Y < node.Bounds.Top OrElse pt.Y >= node.Bounds.Bottom) Then Return info
            End If
            info.Node = node
            info.Column = If(Columns.Count > 0, Columns(0), Nothing)
            Select Case hit.Location
                Case TreeViewHitTestLocations.PlusMinus
                    info.HitInfoType = HitInfoType.Button
                Case TreeViewHitTestLocations.Image, TreeViewHitTestLocations.StateImage
                    info.HitInfoType = If(node.StateImageIndex >= 0, HitInfoType.StateImage, HitInfoType.SelectImage)
                Case TreeViewHitTestLocations.Indent
                    info.HitInfoType = HitInfoType.Row
                Case Else
                    info.HitInfoType = HitInfoType.Cell
            End Select
            Return info
        End Function

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            Dim node = CalcHitInfo(PointToClient(MousePosition)).Node
            Dim wasEmpty = node IsNot Nothing AndAlso node.BaseNodes.Count = 0
            MyBase.OnDoubleClick(e)
            If node IsNot Nothing AndAlso node.TreeView Is Me AndAlso wasEmpty AndAlso node.BaseNodes.Count > 0 Then node.Expand()
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            Dim old = _focused
            _focused = TryCast(e.Node, TreeListNode)
            If old IsNot _focused Then RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, _focused))
        End Sub

        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeExpand(e)
            Dim args As New BeforeExpandEventArgs(TryCast(e.Node, TreeListNode))
            RaiseEvent BeforeExpand(Me, args)
            If Not args.CanExpand Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnAfterExpand(e As TreeViewEventArgs)
            MyBase.OnAfterExpand(e)
            RaiseEvent AfterExpand(Me, New NodeEventArgs(TryCast(e.Node, TreeListNode)))
        End Sub

        Protected Overrides Sub OnAfterCollapse(e As TreeViewEventArgs)
            MyBase.OnAfterCollapse(e)
            RaiseEvent AfterCollapse(Me, New NodeEventArgs(TryCast(e.Node, TreeListNode)))
        End Sub

        Private Shared Function ImagesOf(source As Object) As List(Of Image)
            Dim list As New List(Of Image)
            If TypeOf source Is ImageCollection Then
                For Each img As Image In DirectCast(source, ImageCollection).Images
                    list.Add(img)
                Next
            ElseIf TypeOf source Is ImageList Then
                For Each img As Image In DirectCast(source, ImageList).Images
                    list.Add(img)
                Next
            End If
            Return list
        End Function

        ''' <summary>Gives the TreeView one image list: the state images, then the select images, then a blank
        ''' image for nodes that have none. Rebuilt when the lists' sizes change.</summary>
        Friend Sub EnsureImages()
            Dim stateImages = ImagesOf(_stateImages), selectImages = ImagesOf(_selectImages)
            Dim counts = stateImages.Count & "/" & selectImages.Count
            If counts = _imageCounts Then Return
            _imageCounts = counts
            _stateCount = stateImages.Count
            Dim list As New ImageList With {.ImageSize = New Size(16, 16), .ColorDepth = ColorDepth.Depth32Bit}
            For Each img In stateImages.Concat(selectImages)
                list.Images.Add(img)
            Next
            list.Images.Add(New Bitmap(list.ImageSize.Width, list.ImageSize.Height))
            ImageList = list
            ImageIndex = list.Images.Count - 1
            SelectedImageIndex = list.Images.Count - 1
        End Sub

        Private Sub RefreshImages()
            _imageCounts = ""
            For Each n In AllNodes(MyBase.Nodes)
                n.ShowImage()
            Next
        End Sub

        ''' <summary>The TreeView image index of a state image (-1: no such image).</summary>
        Friend Function StateImageAt(index As Integer) As Integer
            EnsureImages()
            Return If(index >= 0 AndAlso index < _stateCount, index, -1)
        End Function

        ''' <summary>The TreeView image index of a select image (-1: no such image).</summary>
        Friend Function SelectImageAt(index As Integer) As Integer
            EnsureImages()
            Return If(index >= 0 AndAlso _stateCount + index < BlankImageIndex, _stateCount + index, -1)
        End Function

        Friend ReadOnly Property BlankImageIndex As Integer
            Get
                Return If(ImageList Is Nothing, -1, ImageList.Images.Count - 1)
            End Get
        End Property

        Friend Sub ApplyColumnAppearance()
            If Columns.Count > 0 AndAlso Columns(0).AppearanceCell.Font IsNot Nothing Then Font = Columns(0).AppearanceCell.Font
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, unlike the tree list, which holds off
        ''' layout and updates between the two calls.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumn
        Inherits Component
        Friend Owner As DevExpress.XtraTreeList.TreeList

        Public Sub New()
            AddHandler AppearanceCell.Changed, Sub() Owner?.ApplyColumnAppearance()
        End Sub

        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        ''' <summary>The column's place among the tree's columns (the index of its values in a node).</summary>
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Columns.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits List(Of TreeListColumn)
        Private ReadOnly _owner As DevExpress.XtraTreeList.TreeList
        Friend Sub New(owner As DevExpress.XtraTreeList.TreeList)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Only AddRange ties columns to the tree: a column added through the List's own Add or
        ''' Insert keeps no Owner, so its AbsoluteIndex is -1 and its cell font never reaches the
        ''' tree, unlike the tree list, where every column in Columns belongs to it.
        ''' </summary>
        Public Shadows Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                c.Owner = _owner
            Next
            MyBase.AddRange(columns)
            _owner.ApplyColumnAppearance()
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>The child nodes of a tree or a node (on the TreeView's node collection).</summary>
    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)
        Private ReadOnly _nodes As TreeNodeCollection
        Private ReadOnly _tree As DevExpress.XtraTreeList.TreeList
        Private ReadOnly _parent As TreeListNode

        Friend Sub New(nodes As TreeNodeCollection, tree As DevExpress.XtraTreeList.TreeList, parent As TreeListNode)
            _nodes = nodes : _tree = tree : _parent = parent
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _nodes.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return If(index >= 0 AndAlso index < _nodes.Count, DirectCast(_nodes(index), TreeListNode), Nothing)
            End Get
        End Property

        Public ReadOnly Property FirstNode As TreeListNode
            Get
                Return Item(0)
            End Get
        End Property

        Public ReadOnly Property LastNode As TreeListNode
            Get
                Return Item(_nodes.Count - 1)
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return _parent
            End Get
        End Property

        ''' <summary>Appends a node with these values.</summary>
        Public Function Add(nodeData As Object) As TreeListNode
            Dim tree = If(_tree, TryCast(_parent?.TreeView, DevExpress.XtraTreeList.TreeList))
            If tree IsNot Nothing Then Return tree.AppendNode(nodeData, _parent)
            Dim node As New TreeListNode(If(TryCast(nodeData, Object()), New Object() {nodeData}), -1)
            _nodes.Add(node)
            Return node
        End Function

        Public Sub Remove(node As TreeListNode)
            _nodes.Remove(node)
        End Sub

        Public Sub Clear()
            _nodes.Clear()
        End Sub

        Public Function IndexOf(node As TreeListNode) As Integer
            Return _nodes.IndexOf(node)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return _nodes.Cast(Of TreeListNode)().ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A node of a TreeList (on TreeNode): its values per column; its text is its first value.</summary>
    Public Class TreeListNode
        Inherits TreeNode

        Private ReadOnly _values As Object()
        Private _stateImageIndex As Integer = -1
        Private _imageIndex As Integer = -1
        Private _selectImageIndex As Integer = -1

        Public Sub New(values As Object(), id As Integer)
            _values = values
            Me.Id = id
            Nodes = New TreeListNodes(MyBase.Nodes, Nothing, Me)
            Text = If(values.Length > 0, Convert.ToString(values(0)), "")
        End Sub

        ''' <summary>The node's number in its tree (AppendNode's parentNodeId).</summary>
        Public ReadOnly Property Id As Integer

        ''' <summary>The child nodes.</summary>
        Public Shadows ReadOnly Property Nodes As TreeListNodes

        Friend ReadOnly Property BaseNodes As TreeNodeCollection
            Get
                Return MyBase.Nodes
            End Get
        End Property

        Public ReadOnly Property TreeList As DevExpress.XtraTreeList.TreeList
            Get
                Return TryCast(TreeView, DevExpress.XtraTreeList.TreeList)
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(Parent, TreeListNode)
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return MyBase.Nodes.Count > 0
            End Get
        End Property

        ''' <summary>Whether the node's children show.</summary>
        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return IsSelected
            End Get
            Set(value As Boolean)
                ' Setting false does nothing in this stub, unlike the tree list, which takes the
                ' node out of the selection.
                If value AndAlso TreeView IsNot Nothing Then TreeView.SelectedNode = Me
            End Set
        End Property

        Private Function IndexOf(column As Object) As Integer
            If TypeOf column Is TreeListColumn Then Return DirectCast(column, TreeListColumn).AbsoluteIndex
            If TypeOf column Is String Then Return If(TreeList Is Nothing, -1, TreeList.Columns.FindIndex(Function(c) String.Equals(c.FieldName, CStr(column), StringComparison.OrdinalIgnoreCase)))
            Return CInt(column)
        End Function

        ''' <summary>The value of a column (by index, TreeListColumn or field name); Nothing for a column the node has no value for.</summary>
        Public Function GetValue(column As Object) As Object
            Dim i = IndexOf(column)
            Return If(i >= 0 AndAlso i < _values.Length, _values(i), Nothing)
        End Function

        Public Sub SetValue(column As Object, value As Object)
            Dim i = IndexOf(column)
            If i < 0 OrElse i >= _values.Length Then Return
            _values(i) = value
            If i = 0 Then Text = Convert.ToString(value)
        End Sub

        ''' <summary>The text a column shows for the node (by index, TreeListColumn or field name).</summary>
        Public Function GetDisplayText(column As Object) As String
            Return Convert.ToString(GetValue(column))
        End Function

        ''' <summary>The index of the node's image in the tree's StateImageList (-1: none).</summary>
        Public Shadows Property StateImageIndex As Integer
            Get
                Return _stateImageIndex
            End Get
            Set(value As Integer)
                _stateImageIndex = value
                ShowImage()
            End Set
        End Property

        ''' <summary>The index of the node's image in the tree's SelectImageList when not focused (-1: none).</summary>
        Public Shadows Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(value As Integer)
                _imageIndex = value
                ShowImage()
            End Set
        End Property

        ''' <summary>The index of the node's image in the tree's SelectImageList when focused (-1: none).</summary>
        Public Property SelectImageIndex As Integer
            Get
                Return _selectImageIndex
            End Get
            Set(value As Integer)
                _selectImageIndex = value
                ShowImage()
            End Set
        End Property

        ''' <summary>Shows the state image, or else the select images, or else the blank image.</summary>
        Friend Sub ShowImage()
            Dim tree = TreeList
            If tree Is Nothing Then Return
            Dim state = tree.StateImageAt(_stateImageIndex)
            Dim normal = If(state >= 0, state, tree.SelectImageAt(_imageIndex))
            Dim focused = If(state >= 0, state, tree.SelectImageAt(_selectImageIndex))
            MyBase.ImageIndex = If(normal >= 0, normal, tree.BlankImageIndex)
            MyBase.SelectedImageIndex = If(focused >= 0, focused, tree.BlankImageIndex)
        End Sub
    End Class

End Namespace
