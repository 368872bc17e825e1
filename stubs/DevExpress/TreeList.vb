' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: the tree list (DevExpress.XtraTreeList), a TreeView whose nodes show their first column's value.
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

    ''' <summary>What lies under a point of a tree list.</summary>
    Public Class TreeListHitInfo
        Public Property Node As TreeListNode
    End Class

    ''' <summary>A tree (on TreeView). Nodes show their first value; StateImageIndex picks an image from StateImageList.</summary>
    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Private _stateImages As Object
        Private _imageCount As Integer = -1

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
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

        ''' <summary>The images for the nodes' StateImageIndex (an ImageCollection or ImageList).</summary>
        Public Shadows Property StateImageList As Object
            Get
                Return _stateImages
            End Get
            Set(value As Object)
                _stateImages = value
                _imageCount = -1
            End Set
        End Property

        ''' <summary>Adds a node under parentNode (Nothing: a root node); nodeData holds its column values.</summary>
        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Return AppendNode(nodeData, parentNode, CheckState.Unchecked, Nothing)
        End Function

        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode, checkState As CheckState, tag As Object) As TreeListNode
            Dim values = If(TryCast(nodeData, Object()), New Object() {nodeData})
            Dim node As New TreeListNode(values) With {.Tag = tag}
            If parentNode Is Nothing Then Nodes.Add(node) Else parentNode.Nodes.Add(node)
            Return node
        End Function

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
        End Sub

        Public Function CalcHitInfo(pt As Point) As TreeListHitInfo
            Return New TreeListHitInfo With {.Node = TryCast(GetNodeAt(pt), TreeListNode)}
        End Function

        ''' <summary>Gives the tree the state images (with a blank last image for nodes that have none).</summary>
        Friend Sub EnsureImages()
            Dim source = TryCast(_stateImages, ImageCollection)
            Dim count = If(source IsNot Nothing, source.Images.Count, If(TryCast(_stateImages, ImageList)?.Images.Count, -1))
            If count < 0 OrElse count = _imageCount Then Return
            _imageCount = count
            Dim list = If(source IsNot Nothing, source.ToImageList(), New ImageList With {.ImageSize = DirectCast(_stateImages, ImageList).ImageSize})
            If source Is Nothing Then
                For Each img As Image In DirectCast(_stateImages, ImageList).Images
                    list.Images.Add(img)
                Next
            End If
            list.Images.Add(New Bitmap(list.ImageSize.Width, list.ImageSize.Height))
            ImageList = list
            ImageIndex = list.Images.Count - 1
            SelectedImageIndex = list.Images.Count - 1
        End Sub

        Friend ReadOnly Property BlankImageIndex As Integer
            Get
                Return If(ImageList Is Nothing, -1, ImageList.Images.Count - 1)
            End Get
        End Property

        Friend Sub ApplyColumnAppearance()
            If Columns.Count > 0 AndAlso Columns(0).AppearanceCell.Font IsNot Nothing Then Font = Columns(0).AppearanceCell.Font
        End Sub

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
    End Class

    Public Class TreeListColumnCollection
        Inherits List(Of TreeListColumn)
        Private ReadOnly _owner As DevExpress.XtraTreeList.TreeList
        Friend Sub New(owner As DevExpress.XtraTreeList.TreeList)
            _owner = owner
        End Sub
        Public Shadows Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                c.Owner = _owner
            Next
            MyBase.AddRange(columns)
            _owner.ApplyColumnAppearance()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>A node of a TreeList (on TreeNode); its text is its first value.</summary>
    Public Class TreeListNode
        Inherits TreeNode

        Private ReadOnly _values As Object()
        Private _stateImageIndex As Integer = -1

        Public Sub New(values As Object())
            _values = values
            Text = If(values.Length > 0, Convert.ToString(values(0)), "")
        End Sub

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(Parent, TreeListNode)
            End Get
        End Property

        Public Function GetDisplayText(columnIndex As Integer) As String
            Return Convert.ToString(If(columnIndex >= 0 AndAlso columnIndex < _values.Length, _values(columnIndex), Nothing))
        End Function

        ''' <summary>The index of the node's image in the tree's StateImageList (-1: none).</summary>
        Public Shadows Property StateImageIndex As Integer
            Get
                Return _stateImageIndex
            End Get
            Set(value As Integer)
                _stateImageIndex = value
                Dim tree = TryCast(TreeView, DevExpress.XtraTreeList.TreeList)
                If tree Is Nothing Then Return
                tree.EnsureImages()
                Dim index = If(value >= 0 AndAlso value < tree.BlankImageIndex, value, tree.BlankImageIndex)
                ImageIndex = index
                SelectedImageIndex = index
            End Set
        End Property
    End Class

End Namespace
