' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: DevExpress.Utils (appearance holders, images, flyout panel, behaviours), DevExpress.LookAndFeel,
' DevExpress.Data, DevExpress.Drawing, DevExpress.Images and DevExpress.XtraBars.Docking2010.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    ''' <summary>Format string and kind of a displayed value.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        ''' <summary>Formats a value with FormatString (as String.Format "{0:fmt}" does).</summary>
        Friend Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Dim f = FormatString
            If Not f.Contains("{") Then f = "{0:" & f & "}"
            Try
                Return String.Format(Globalization.CultureInfo.CurrentCulture, f, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _h As HorzAlignment, _v As VertAlignment, _w As WordWrap
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : Owner?.OnChanged()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value : Owner?.OnChanged()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _w
            End Get
            Set(value As WordWrap)
                _w = value : Owner?.OnChanged()
            End Set
        End Property
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Font, colours and text options of one element; raises Changed so its control can apply them.</summary>
    Public Class AppearanceObject
        Private _font As Font, _fore As Color = Color.Empty, _back As Color = Color.Empty, _back2 As Color = Color.Empty, _border As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions With {.Owner = Me}
        Public Event Changed As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value : OnChanged()
            End Set
        End Property

        Friend Function HorizontalAlignment(defaultH As HorzAlignment) As HorizontalAlignment
            Dim h = If(TextOptions.HAlignment = HorzAlignment.Default, defaultH, TextOptions.HAlignment)
            Return If(h = HorzAlignment.Center, Windows.Forms.HorizontalAlignment.Center, If(h = HorzAlignment.Far, Windows.Forms.HorizontalAlignment.Right, Windows.Forms.HorizontalAlignment.Left))
        End Function
    End Class

    ''' <summary>A float point as the report designer writes it.</summary>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    ''' <summary>The designer's serialized image stream; the stand-in keeps no image data.</summary>
    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>The images of an ImageCollection, by index and (case-insensitive) key.</summary>
    Public Class ImageCollectionImages
        Implements IEnumerable
        Private ReadOnly _owner As ImageCollection
        Private ReadOnly _images As New List(Of Image)
        Private ReadOnly _keys As New List(Of String)

        Friend Sub New(owner As ImageCollection)
            _owner = owner
        End Sub

        Friend ReadOnly Property Count As Integer
            Get
                Return _images.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                If index < 0 OrElse index >= _images.Count Then Return Nothing
                Return _images(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As Image
            Get
                Dim i = IndexOfKey(key)
                Return If(i < 0, Nothing, _images(i))
            End Get
        End Property

        Private Function IndexOfKey(key As String) As Integer
            If key Is Nothing Then Return -1
            For i = 0 To _keys.Count - 1
                If String.Equals(_keys(i), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Names the image at index; a missing image becomes a blank placeholder.</summary>
        Public Sub SetKeyName(index As Integer, name As String)
            While _images.Count <= index
                _images.Add(_owner.CreateBlank())
                _keys.Add("")
            End While
            _keys(index) = name
        End Sub

        Friend Sub Insert(index As Integer, image As Image, key As String)
            index = Math.Max(0, Math.Min(index, _images.Count))
            _images.Insert(index, If(image, _owner.CreateBlank()))
            _keys.Insert(index, key)
        End Sub

        Private Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _images.GetEnumerator()
        End Function
    End Class

    ''' <summary>Images by index and key. Without the designer's image data each named key gets a blank image.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
            Images = New ImageCollectionImages(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Images As ImageCollectionImages
        ''' <summary>
        ''' ImageSize is fixed at 16x16 in this stub, and every blank image and the ImageList from
        ''' ToImageList use that size. In the suite's ImageCollection, ImageSize is a property that
        ''' can be set.
        ''' </summary>
        Friend ReadOnly ImageSize As New Size(16, 16)
        ''' <summary>Accepted and ignored (Nothing when the form's .resx has no stream).</summary>
        Public Property ImageStream As ImageCollectionStreamer

        Friend Function CreateBlank() As Image
            Return New Bitmap(Math.Max(1, ImageSize.Width), Math.Max(1, ImageSize.Height))
        End Function

        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer)
            Images.Insert(index, image, name)
        End Sub

        Public Sub InsertGalleryImage(name As String, galleryUri As String, image As Image, index As Integer)
            Images.Insert(index, image, name)
        End Sub

        ''' <summary>A WinForms ImageList holding the same images (for controls that need one).</summary>
        Friend Function ToImageList() As ImageList
            Dim list As New ImageList With {.ImageSize = ImageSize, .ColorDepth = ColorDepth.Depth32Bit}
            For Each img As Image In Images
                list.Images.Add(img)
            Next
            Return list
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Button of a flyout panel's button panel.</summary>
    Public Class PeekFormButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton

        ''' <summary>The designer's 14-argument form: only the caption is used.</summary>
        Public Sub New(caption As String, arg1 As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions,
                       style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, width As Integer, arg6 As Boolean,
                       arg7 As Object, arg8 As Boolean, arg9 As Boolean, arg10 As Boolean, tag As Object, groupIndex As Integer, arg13 As Boolean)
            Properties = New DevExpress.XtraEditors.ButtonPanel.BaseButtonProperties With {.Caption = caption, .Visible = True}
        End Sub

        Public ReadOnly Property Properties As DevExpress.XtraEditors.ButtonPanel.BaseButtonProperties Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton.Properties

        Public ReadOnly Property Caption As String Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton.Caption
            Get
                Return Properties.Caption
            End Get
        End Property
    End Class

    Public Class FlyoutPanelButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As DevExpress.XtraEditors.ButtonPanel.IBaseButton
    End Class

    Public Delegate Sub FlyoutPanelButtonClickEventHandler(sender As Object, e As FlyoutPanelButtonClickEventArgs)

    Public Class FlyoutPanelOptions
        Public Property AnchorType As DevExpress.Utils.Win.PopupToolWindowAnchor = DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft
        Public Property CloseOnOuterClick As Boolean
    End Class

    Public Class FlyoutPanelBeakPanelOptions
        Public Property BackColor As Color = Color.Empty
    End Class

    ''' <summary>The buttons of a flyout's button panel; looked up by caption or index.</summary>
    Public Class FlyoutPanelButtonCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton)
        Friend Changed As Action

        Public Sub AddRange(buttons As DevExpress.XtraEditors.ButtonPanel.IBaseButton())
            For Each b In buttons
                _list.Add(b)
                b.Properties.Changed = Changed
            Next
            Changed?.Invoke()
        End Sub

        Default Public ReadOnly Property Item(caption As String) As DevExpress.XtraEditors.ButtonPanel.IBaseButton
            Get
                Return _list.FirstOrDefault(Function(b) b.Caption = caption)
            End Get
        End Property

        Private Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class FlyoutPanelButtonOptions
        Private _updates As Integer
        Friend Changed As Action
        Public Sub New()
            Buttons.Changed = AddressOf OnChanged
        End Sub
        Public ReadOnly Property Buttons As New FlyoutPanelButtonCollection
        Private _show As Boolean, _height As Integer = 30
        Public Property ShowButtonPanel As Boolean
            Get
                Return _show
            End Get
            Set(value As Boolean)
                _show = value : OnChanged()
            End Set
        End Property
        Public Property ButtonPanelHeight As Integer
            Get
                Return _height
            End Get
            Set(value As Integer)
                _height = value : OnChanged()
            End Set
        End Property
        Public Property ButtonPanelContentAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Sub BeginUpdate()
            _updates += 1
        End Sub
        Public Sub EndUpdate()
            _updates = Math.Max(0, _updates - 1)
            OnChanged()
        End Sub
        Private Sub OnChanged()
            If _updates = 0 Then Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>A panel hidden until ShowPopup, shown over its owner control with a row of buttons at its top.</summary>
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize, IMessageFilter

        Private ReadOnly _buttonBar As New Panel
        Private _filterOn As Boolean

        Public Sub New()
            Appearance = New AppearanceObject
            AddHandler Appearance.Changed, Sub() If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            OptionsButtonPanel.Changed = AddressOf BuildButtons
            BorderStyle = BorderStyle.FixedSingle
            Visible = False
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakPanelOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Public Property OwnerControl As Control

        Public Event ButtonClick As FlyoutPanelButtonClickEventHandler

        Private Sub BuildButtons()
            For Each old As Control In _buttonBar.Controls.Cast(Of Control)().ToList()
                old.Dispose()
            Next
            If Not OptionsButtonPanel.ShowButtonPanel Then
                If Controls.Contains(_buttonBar) Then Controls.Remove(_buttonBar)
                Return
            End If
            For Each b As DevExpress.XtraEditors.ButtonPanel.IBaseButton In OptionsButtonPanel.Buttons
                If Not b.Properties.Visible Then Continue For
                Dim btn As New Button With {.Text = b.Caption, .Tag = b}
                Dim captured = b
                AddHandler btn.Click, Sub() RaiseEvent ButtonClick(Me, New FlyoutPanelButtonClickEventArgs(captured))
                _buttonBar.Controls.Add(btn)
            Next
            If Not Controls.Contains(_buttonBar) Then Controls.Add(_buttonBar)
            _buttonBar.BringToFront()
            LayoutButtonBar()
        End Sub

        ''' <summary>The button row fills the top padding the designer leaves for it; buttons are centred.</summary>
        Private Sub LayoutButtonBar()
            Dim h = OptionsButtonPanel.ButtonPanelHeight
            _buttonBar.SetBounds(0, 0, ClientSize.Width, h)
            Dim buttons = _buttonBar.Controls.Cast(Of Control)().ToList()
            Dim widths = buttons.Select(Function(b) Math.Max(75, TextRenderer.MeasureText(b.Text, b.Font).Width + 20)).ToList()
            Dim x = Math.Max(2, (ClientSize.Width - (widths.Sum() + 6 * Math.Max(0, widths.Count - 1))) \ 2)
            Dim bh = Math.Max(20, h - 10)
            For i = 0 To buttons.Count - 1
                buttons(i).SetBounds(x, (h - bh) \ 2, widths(i), bh)
                x += widths(i) + 6
            Next
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Controls.Contains(_buttonBar) Then LayoutButtonBar()
        End Sub

        Public Sub ShowPopup()
            Dim owner = If(OwnerControl, Parent)
            If owner IsNot Nothing AndAlso Parent IsNot Nothing Then
                Dim ownerRect = Parent.RectangleToClient(owner.RectangleToScreen(owner.ClientRectangle))
                ' This stub places the panel by AnchorType only for Center. Every other anchor,
                ' including Top, Bottom, Left, Right and Manual, puts it at the owner's top-left
                ' corner in the parent's coordinates. The suite's flyout positions the panel for
                ' each anchor.
                Select Case Options.AnchorType
                    Case DevExpress.Utils.Win.PopupToolWindowAnchor.Center
                        Location = New Point(ownerRect.X + (ownerRect.Width - Width) \ 2, ownerRect.Y + (ownerRect.Height - Height) \ 2)
                    Case Else
                        Location = ownerRect.Location
                End Select
            End If
            Visible = True
            BringToFront()
            If Options.CloseOnOuterClick AndAlso Not _filterOn Then
                Application.AddMessageFilter(Me)
                _filterOn = True
            End If
        End Sub

        Public Sub HidePopup()
            Visible = False
            If _filterOn Then
                Application.RemoveMessageFilter(Me)
                _filterOn = False
            End If
        End Sub

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Const WM_LBUTTONDOWN As Integer = &H201, WM_RBUTTONDOWN As Integer = &H204
            If (m.Msg = WM_LBUTTONDOWN OrElse m.Msg = WM_RBUTTONDOWN) AndAlso Visible AndAlso IsHandleCreated Then
                If Not RectangleToScreen(ClientRectangle).Contains(Control.MousePosition) Then HidePopup()
            End If
            Return False
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If _filterOn Then Application.RemoveMessageFilter(Me) : _filterOn = False
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The content panel of a FlyoutPanel.</summary>
    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property FlyoutPanel As FlyoutPanel
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    ''' <summary>Drawing helpers over a Graphics.</summary>
    Public Class GraphicsCache
        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub
        Private ReadOnly Property Graphics As Graphics
        Public Function GetGradientBrush(rect As Rectangle, color1 As Color, color2 As Color, mode As Drawing2D.LinearGradientMode) As Brush
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return New SolidBrush(color1)
            Return New Drawing2D.LinearGradientBrush(rect, color1, color2, mode)
        End Function
        Public Sub FillRectangle(brush As Brush, rect As Rectangle)
            Graphics.FillRectangle(brush, rect)
        End Sub
        Public Sub DrawImage(image As Image, rect As Rectangle)
            Graphics.DrawImage(image, rect)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Win
    Public Enum PopupToolWindowAnchor
        TopLeft = 0
        Center = 1
        Top = 2
        Bottom = 3
        Left = 4
        Right = 5
        Manual = 6
    End Enum
End Namespace

Namespace DevExpress.Utils.Behaviors
    ''' <summary>Holds the behaviours attached in the designer; it attaches none.</summary>
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum

    ''' <summary>Skin settings: plain values.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property SkinMaskColor As Color = Color.Empty
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

    Public Enum UnboundColumnType
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        DateTime = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public Sub New(action As System.ComponentModel.CollectionChangeAction, controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub
        Public ReadOnly Property Action As System.ComponentModel.CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)
End Namespace

Namespace DevExpress.Data.Mask
    ''' <summary>Names the numeric mask kind in MaskSettings.</summary>
    Public Class NumericMaskManager
    End Class
    ''' <summary>Names the regular-expression mask kind in MaskSettings.</summary>
    Public Class RegularMaskManager
    End Class
End Namespace

Namespace DevExpress.Drawing
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum

    Public Enum DXGraphicsUnit
        World = 0
        Display = 1
        Pixel = 2
        Point = 3
        Inch = 4
        Document = 5
        Millimeter = 6
    End Enum

    Public Class DXFontAdditionalProperty
        Public Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
    End Class

    ''' <summary>A report font: name, size and style.</summary>
    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.New(name, size, style, DXGraphicsUnit.Point)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit)
            Me.Name = name : Me.Size = size : Me.Style = style : Me.Unit = unit
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit, additionalProperties As DXFontAdditionalProperty())
            Me.New(name, size, style, unit)
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
        Public ReadOnly Property Unit As DXGraphicsUnit
    End Class

    Public Class DXMargins
        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class
End Namespace

Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        A3 = 8
        A4 = 9
        A5 = 11
    End Enum
End Namespace

Namespace DevExpress.Images
    ''' <summary>The suite's built-in images: each is a blank 16x16 placeholder here.</summary>
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache
        Public Function GetImage(path As String) As Image
            Return New Bitmap(16, 16)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton = 0
        CheckButton = 1
    End Enum
End Namespace
