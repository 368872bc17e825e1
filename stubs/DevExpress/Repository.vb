' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: the editors' settings objects (DevExpress.XtraEditors.Repository) and their item types
' (DevExpress.XtraEditors.Controls, .Mask, .ButtonPanel, .ButtonsPanelControl).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        NoBorder = 0
        Simple = 1
        Flat = 2
        HotFlat = 3
        UltraFlat = 4
        Style3D = 5
        Office2003 = 6
        [Default] = 7
    End Enum

    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ellipsis = 6
        Plus = 7
        Minus = 8
        Undo = 9
        Redo = 10
        OK = 11
        Delete = 12
        DropDown = 13
        Combo = 14
        Clear = 15
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum CheckBoxStyle
        [Default] = 0
        Style5 = 5
        Style7 = 7
        SvgToggle1 = 100
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

    ''' <summary>A button of a button edit (the drop-down arrow of a combo, lookup or date edit).</summary>
    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
        Public Shadows Sub AddRange(buttons As EditorButton())
            MyBase.AddRange(buttons)
        End Sub
    End Class

    ''' <summary>A column of a lookup's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width : Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible
            Me.Alignment = alignment : Me.SortOrder = sortOrder : Me.AllowSort = allowSort
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
        Public Shadows Sub AddRange(columns As LookUpColumnInfo())
            MyBase.AddRange(columns)
        End Sub
    End Class

    ''' <summary>An option of a RadioGroup: a value (need not be unique) and its text.</summary>
    Public Class RadioGroupItem
        Private _value As Object
        Friend Owner As RadioGroupItemCollection
        Public Sub New(value As Object, description As String)
            _value = value : Me.Description = description
        End Sub
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v
                Owner?.OnChanged(False)
            End Set
        End Property
        Public Property Description As String
    End Class

    ''' <summary>
    ''' Items can only be added through AddRange here, and there is no Add, Remove or Clear, while
    ''' DevExpress's RadioGroupItemCollection offers all of these.
    ''' </summary>
    Public Class RadioGroupItemCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of RadioGroupItem)
        ''' <summary>Called with True when items are added or removed, False when a value changes.</summary>
        Friend Changed As Action(Of Boolean)

        Friend Sub OnChanged(structure_ As Boolean)
            Changed?.Invoke(structure_)
        End Sub

        Public Sub AddRange(items As RadioGroupItem())
            For Each it In items
                it.Owner = Me
                _list.Add(it)
            Next
            OnChanged(True)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As RadioGroupItem
            Get
                Return _list(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>The items of a ComboBoxEdit: the combo box's own item list.</summary>
    Public Class ComboBoxItemCollection
        Friend Target As ComboBox.ObjectCollection
        ''' <summary>
        ''' The items are not stored in this collection; they are passed straight to the WinForms
        ''' ComboBox item list held in Target. DevExpress's ComboBoxItemCollection keeps the items
        ''' itself.
        ''' </summary>
        Public Sub AddRange(items As Object())
            Target.AddRange(items)
        End Sub
    End Class

    ''' <summary>Check box glyph options (a plain value).</summary>
    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
    End Enum

    ''' <summary>The classic mask settings (MaskType and EditMask).</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType = MaskType.None
        Public Property EditMask As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    ''' <summary>A button of a button panel.</summary>
    Public Interface IBaseButton
        ReadOnly Property Properties As BaseButtonProperties
        ReadOnly Property Caption As String
    End Interface

    Public Class BaseButtonProperties
        Private _visible As Boolean = True
        Friend Changed As Action
        Public Property Caption As String
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    ''' <summary>Image settings of a button-panel button (plain values).</summary>
    Public Class ButtonImageOptions
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum CalendarView
        [Default] = 0
        Classic = 1
        Vista = 2
        TouchUI = 3
        Fluent = 4
    End Enum

    ''' <summary>Implemented by the editors, told when a setting of their Properties changes.</summary>
    Friend Interface IPropertiesOwner
        Sub OnPropertiesChanged()
    End Interface

    ''' <summary>Settings shared by all editors.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend Owner As IPropertiesOwner
        Private _readOnly As Boolean

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
        End Sub

        Protected Friend Sub OnChanged()
            Owner?.OnPropertiesChanged()
        End Sub

        Public Property Name As String
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property BeepOnError As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so every setter that calls OnChanged reaches the
        ''' owning editor straight away, even between the designer's BeginInit and EndInit calls.
        ''' DevExpress treats the item as loading until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Name/value mask settings, as the designer's MaskSettings.Set calls give them.</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Changed As Action
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
            Changed?.Invoke()
        End Sub
        Friend Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _casing As CharacterCasing = CharacterCasing.Normal
        Private _password As Char
        Private _maxLength As Integer
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default

        Public Sub New()
            MaskSettings.Changed = AddressOf OnChanged
        End Sub

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value : OnChanged()
            End Set
        End Property
        Public Property PasswordChar As Char
            Get
                Return _password
            End Get
            Set(value As Char)
                _password = value : OnChanged()
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnChanged()
            End Set
        End Property
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value : OnChanged()
            End Set
        End Property

        ''' <summary>The kind of mask in force: "numeric", "integer", "regex" or "".</summary>
        Friend Function MaskKind() As String
            If Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric Then
                Return If(IsIntegerMask(Mask.EditMask), "integer", "numeric")
            ElseIf Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx OrElse Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular Then
                Return "regex"
            End If
            Dim manager = TryCast(MaskSettings.Get("MaskManagerType"), Type)
            If manager Is GetType(DevExpress.Data.Mask.NumericMaskManager) Then
                Return If(IsIntegerMask(CStr(MaskSettings.Get("mask"))), "integer", "numeric")
            ElseIf manager Is GetType(DevExpress.Data.Mask.RegularMaskManager) Then
                Return "regex"
            End If
            Return ""
        End Function

        Friend Function RegexPattern() As String
            If Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx OrElse Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular Then Return Mask.EditMask
            Return CStr(MaskSettings.Get("mask"))
        End Function

        Private Shared Function IsIntegerMask(m As String) As Boolean
            If String.IsNullOrEmpty(m) Then Return False
            m = m.Trim()
            Return m.Equals("d", StringComparison.OrdinalIgnoreCase) OrElse m.EndsWith("0") AndAlso (m.StartsWith("n", StringComparison.OrdinalIgnoreCase) OrElse m.StartsWith("d", StringComparison.OrdinalIgnoreCase) OrElse m.StartsWith("f", StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As DevExpress.XtraEditors.Controls.TextEditStyles
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
            Get
                Return _style
            End Get
            Set(value As DevExpress.XtraEditors.Controls.TextEditStyles)
                _style = value : OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>Settings of the time part of a date edit's calendar (plain values).</summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _dataSource As Object, _display As String = "", _value As String = "", _null As String = "[EditValue is null]"
        Private _rows As Integer = 7
        Friend DataChanged As Action

        Public ReadOnly Property Columns As New DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
        Public Property PopupFilterMode As PopupFilterMode = PopupFilterMode.Default
        Public Property PopupSizeable As Boolean = True
        Public Property AcceptEditorTextAsNewValue As DefaultBoolean = DefaultBoolean.Default

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : DataChanged?.Invoke()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "") : DataChanged?.Invoke()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = If(value, "") : DataChanged?.Invoke()
            End Set
        End Property
        Public Property NullText As String
            Get
                Return _null
            End Get
            Set(value As String)
                _null = If(value, "") : OnChanged()
            End Set
        End Property
        Public Property DropDownRows As Integer
            Get
                Return _rows
            End Get
            Set(value As Integer)
                _rows = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = "Check", _glyph As HorzAlignment = HorzAlignment.Default
        Public ReadOnly Property CheckBoxOptions As New DevExpress.XtraEditors.Controls.CheckBoxOptions
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property
        Public Property GlyphAlignment As HorzAlignment
            Get
                Return _glyph
            End Get
            Set(value As HorzAlignment)
                _glyph = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private _layout As RadioGroupItemsLayout, _h As RadioItemHorzAlignment, _v As RadioItemVertAlignment
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.RadioGroupItemCollection
        Public Property ItemsLayout As RadioGroupItemsLayout
            Get
                Return _layout
            End Get
            Set(value As RadioGroupItemsLayout)
                _layout = value : OnChanged()
            End Set
        End Property
        Public Property ItemHorzAlignment As RadioItemHorzAlignment
            Get
                Return _h
            End Get
            Set(value As RadioItemHorzAlignment)
                _h = value : OnChanged()
            End Set
        End Property
        Public Property ItemVertAlignment As RadioItemVertAlignment
            Get
                Return _v
            End Get
            Set(value As RadioItemVertAlignment)
                _v = value : OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>The image shown while a picture edit has none (plain value).</summary>
    Public Class InitialImageOptions
        Public Property Image As Image
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property ShowCameraMenuItem As DevExpress.XtraEditors.Controls.CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
        Public ReadOnly Property InitialImageOptions As New InitialImageOptions
    End Class

End Namespace
