' Stand-in for the DevExpress WinForms suite, which can't be had here: only the types and members the program uses.
' This file: the form, container and editor controls (DevExpress.XtraEditors), each on the nearest Windows Forms
' control, plus XtraMessageBox, XtraOpenFileDialog, DXErrorProvider and the editors' view info.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum ImageAlignToText
        None = 0
        LeftTop = 1
        LeftCenter = 2
        LeftBottom = 3
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
    End Enum

    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
        BottomLeft = 8
        BottomRight = 9
    End Enum

    Public Enum LineLocation
        [Default] = 0
        None = 1
        First = 2
        Second = 3
    End Enum

    Public Enum PopupFilterMode
        [Default] = 0
        StartsWith = 1
        Contains = 2
    End Enum

    Public Enum RadioGroupItemsLayout
        [Default] = 0
        Column = 1
        Flow = 2
    End Enum

    Public Enum RadioItemHorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum RadioItemVertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum FormBorderEffect
        [Default] = 0
        None = 1
        Shadow = 2
        Glow = 3
    End Enum

    Public Enum FindPanelBehavior
        [Default] = 0
        Filter = 1
        Search = 2
    End Enum

    ''' <summary>Icon settings of an XtraForm: a non-empty Icon becomes the form's icon.</summary>
    Public Class FormIconOptions
        Private ReadOnly _owner As Form
        Private _icon As Icon
        Friend Sub New(owner As Form)
            _owner = owner
        End Sub
        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                If value IsNot Nothing Then _owner.Icon = value
            End Set
        End Property
        Public Property Image As Image
    End Class

    ''' <summary>A form with the suite's look-and-feel settings (plain values).</summary>
    Public Class XtraForm
        Inherits Form
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' FormBorderEffect is only stored in this stub and nothing draws a shadow or glow round
        ''' the form, which the suite's XtraForm does for Shadow and Glow.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect

        ''' <summary>A dialog that is never disposed is left alone by the finaliser: Mono's Dispose(False) would
        ''' unhook the form from its owner on the finaliser thread, away from the thread of the windows.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The suite's message box: shows a Windows Forms MessageBox.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        Public Shared Function Show(text As String) As DialogResult
            ' This stub's box is the plain system dialog with no skin, whereas the suite's
            ' XtraMessageBox is a form of its own painted in the current skin.
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>The suite's open-file dialog: hands on to a Windows Forms OpenFileDialog (which can't be inherited).</summary>
    Public Class XtraOpenFileDialog
        Inherits Component
        Private ReadOnly _dialog As New OpenFileDialog
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property FileName As String
            Get
                Return _dialog.FileName
            End Get
            Set(value As String)
                _dialog.FileName = value
            End Set
        End Property
        Public ReadOnly Property SafeFileName As String
            Get
                Return IO.Path.GetFileName(_dialog.FileName)
            End Get
        End Property
        Public Function ShowDialog() As DialogResult
            Return _dialog.ShowDialog()
        End Function
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _dialog.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Friend Module Skin
        ''' <summary>The border of a suite control as a Windows Forms border.</summary>
        Friend Function ToBorder(style As BorderStyles, defaultBorder As BorderStyle) As BorderStyle
            Select Case style
                Case BorderStyles.NoBorder
                    Return BorderStyle.None
                Case BorderStyles.Style3D
                    Return BorderStyle.Fixed3D
                Case BorderStyles.Default
                    Return defaultBorder
                Case Else
                    Return BorderStyle.FixedSingle
            End Select
        End Function

        Friend Function IsNull(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function
    End Module

    ''' <summary>A label (on Label); AutoSizeMode None keeps the designer's size.</summary>
    Public Class LabelControl
        Inherits Label
        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _border As BorderStyles = BorderStyles.Default

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, AddressOf ApplyAppearance
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = ToBorder(value, Windows.Forms.BorderStyle.None)
            End Set
        End Property

        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            If Appearance.Font IsNot Nothing Then Font = Appearance.Font
            If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            Dim v = If(Appearance.TextOptions.VAlignment = VertAlignment.Default, VertAlignment.Top, Appearance.TextOptions.VAlignment)
            Dim h = If(Appearance.TextOptions.HAlignment = HorzAlignment.Default, HorzAlignment.Near, Appearance.TextOptions.HAlignment)
            TextAlign = AlignOf(h, v)
        End Sub

        ''' <summary>Mono's Label leaves out a line taller than the label; the suite's label draws it, clipped.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If AutoSize OrElse Image IsNot Nothing OrElse Font.Height <= ClientSize.Height Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim a = CInt(TextAlign)
            Dim flags = TextFormatFlags.WordBreak Or If(UseMnemonic, TextFormatFlags.Default, TextFormatFlags.NoPrefix) Or
                        If((a And &H444) <> 0, TextFormatFlags.Right, If((a And &H222) <> 0, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), flags)
        End Sub

        Friend Shared Function AlignOf(h As HorzAlignment, v As VertAlignment) As ContentAlignment
            Dim col = If(h = HorzAlignment.Center, 1, If(h = HorzAlignment.Far, 2, 0))
            Dim row = If(v = VertAlignment.Center, 1, If(v = VertAlignment.Bottom, 2, 0))
            Dim table = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                         ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                         ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return table(row * 3 + col)
        End Function
    End Class

    ''' <summary>A clickable link label (on Label).</summary>
    Public Class HyperlinkLabelControl
        Inherits LabelControl
        Public Sub New()
            Cursor = Cursors.Hand
        End Sub
        ''' <summary>
        ''' LineColor and LineLocation are only stored in this stub and no underline is drawn, while
        ''' the suite's hyperlink label underlines its link text by them.
        ''' </summary>
        Public Property LineColor As Color = Color.Empty
        Public Property LineLocation As LineLocation
    End Class

    ''' <summary>Image settings of a SimpleButton: Image, or ImageIndex into ImageList.</summary>
    Public Class SimpleButtonImageOptions
        Private ReadOnly _owner As SimpleButton
        Private _image As Image, _index As Integer = -1, _list As Object
        Private _align As ImageAlignToText, _location As ImageLocation
        Friend Sub New(owner As SimpleButton)
            _owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : _owner.ApplyImage()
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value : _owner.ApplyImage()
            End Set
        End Property
        Public Property ImageList As Object
            Get
                Return _list
            End Get
            Set(value As Object)
                _list = value : _owner.ApplyImage()
            End Set
        End Property
        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return _align
            End Get
            Set(value As ImageAlignToText)
                _align = value : _owner.ApplyImage()
            End Set
        End Property
        Public Property Location As ImageLocation
            Get
                Return _location
            End Get
            Set(value As ImageLocation)
                _location = value : _owner.ApplyImage()
            End Set
        End Property
        ''' <summary>
        ''' ImageToTextIndent is stored but never read in this stub, so the gap between image and
        ''' text stays the Button's own; the suite's button uses it as that gap.
        ''' </summary>
        Public Property ImageToTextIndent As Integer = -1

        ''' <summary>The image to show: Image, else ImageList's image at ImageIndex.</summary>
        Friend Function Current() As Image
            If _image IsNot Nothing Then Return _image
            If _index < 0 OrElse _list Is Nothing Then Return Nothing
            If TypeOf _list Is ImageCollection Then Return DirectCast(_list, ImageCollection).Images(_index)
            If TypeOf _list Is ImageList Then
                Dim il = DirectCast(_list, ImageList)
                Return If(_index < il.Images.Count, il.Images(_index), Nothing)
            End If
            Return Nothing
        End Function
    End Class

    ''' <summary>A push button (on Button).</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
            AddHandler Appearance.Changed, AddressOf ApplyAppearance
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        ''' <summary>
        ''' ButtonStyle is only stored in this stub and does not change the button's border, as it
        ''' does on the suite's SimpleButton.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles = BorderStyles.Default

        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            If Appearance.Font IsNot Nothing Then Font = Appearance.Font
            If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            Dim h = If(Appearance.TextOptions.HAlignment = HorzAlignment.Default, HorzAlignment.Center, Appearance.TextOptions.HAlignment)
            TextAlign = LabelControl.AlignOf(h, VertAlignment.Center)
        End Sub

        ''' <summary>A button in a dark skin of its own gets the skin's dark face and light text (the designers
        ''' choose their text colours for it).</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If LookAndFeel.UseDefaultLookAndFeel OrElse Not LookAndFeel.SkinName.Contains("Dark") Then Return
            If Appearance.BackColor.IsEmpty Then BackColor = Color.FromArgb(45, 45, 48)
            If Appearance.ForeColor.IsEmpty Then ForeColor = Color.Gainsboro
        End Sub

        Friend Sub ApplyImage()
            If ImageOptions Is Nothing Then Return
            Image = ImageOptions.Current()
            If ImageOptions.Location = ImageLocation.MiddleCenter Then
                ImageAlign = ContentAlignment.MiddleCenter
                TextImageRelation = TextImageRelation.Overlay
            ElseIf ImageOptions.ImageToTextAlignment = ImageAlignToText.LeftCenter Then
                ImageAlign = ContentAlignment.MiddleLeft
                TextImageRelation = TextImageRelation.ImageBeforeText
            Else
                ImageAlign = ContentAlignment.MiddleCenter
                TextImageRelation = If(String.IsNullOrEmpty(Text), TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
            End If
        End Sub
    End Class

    ''' <summary>A panel (on Panel); border and back colour from the suite's settings.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As BorderStyles = BorderStyles.Default

        Public Sub New()
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, AddressOf ApplyAppearance
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = ToBorder(value, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            If Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
        End Sub

        ' A maximized form shown inside the panel fills it, as under .NET (Mono leaves it at its own size).
        ' It is not auto-sized then (under Mono an AutoSize form, FTrips, would grow back without end).
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            For Each c As Control In Controls
                Dim f = TryCast(c, Form)
                If f IsNot Nothing AndAlso Not f.TopLevel AndAlso f.WindowState = FormWindowState.Maximized AndAlso f.Bounds <> DisplayRectangle Then
                    f.AutoSize = False
                    f.Bounds = DisplayRectangle
                End If
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is Form Then PerformLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption bar at its top (on Panel): Text is the caption.</summary>
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property CaptionFont As Font
            Get
                Return If(AppearanceCaption.Font, Font)
            End Get
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return CaptionFont.Height + 8
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = ClientRectangle
                Dim h = CaptionHeight
                Return New Rectangle(r.X + 2, r.Y + h, Math.Max(0, r.Width - 4), Math.Max(0, r.Height - h - 2))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            Dim h = CaptionHeight
            Dim barColor = ControlPaint.Dark(BackColor, 0.05F)
            Using b As New SolidBrush(barColor)
                e.Graphics.FillRectangle(b, New Rectangle(0, 0, r.Width, h))
            End Using
            Dim fore = If(AppearanceCaption.ForeColor.IsEmpty, ForeColor, AppearanceCaption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Rectangle(6, 0, r.Width - 12, h), fore,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Dim borderColor = If(AppearanceCaption.BorderColor.IsEmpty, SystemColors.ControlDark, AppearanceCaption.BorderColor)
            Using p As New Pen(borderColor)
                e.Graphics.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
                e.Graphics.DrawLine(p, 0, h, r.Width - 1, h)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A text editor (on TextBox). EditValue is what was assigned, or the typed text.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements IPropertiesOwner

        Private ReadOnly _props As RepositoryItemTextEdit
        Private _editValue As Object
        Private _settingText As Boolean

        Public Sub New()
            _props = CreateProperties()
            _props.Owner = Me
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property

        Public Shadows Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                ' Setting EditValue raises no EditValueChanged in this stub, since the class has
                ' no such event, unlike the suite's editors. Only the TextBox's TextChanged
                ' follows, from the text that ShowEditValue writes.
                _editValue = ConvertEditValue(value)
                ShowEditValue()
            End Set
        End Property

        ''' <summary>Setting Text sets EditValue (the text, or its parsed value for a numeric mask).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If _props Is Nothing Then
                    MyBase.Text = value
                Else
                    EditValue = TextToValue(If(value, ""))
                End If
            End Set
        End Property

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If IsNull(a) AndAlso IsNull(b) Then Return (a Is Nothing) = (b Is Nothing)
            If IsNull(a) OrElse IsNull(b) Then Return False
            Return a.Equals(b)
        End Function

        ''' <summary>Shows the current EditValue as text without changing it.</summary>
        Protected Sub ShowEditValue()
            _settingText = True
            Try
                MyBase.Text = FormatEditValue(_editValue)
            Finally
                _settingText = False
            End Try
        End Sub

        ''' <summary>Sets the text box's own read-only state (Properties.ReadOnly is unchanged).</summary>
        Protected Sub SetTextBoxReadOnly(value As Boolean)
            MyBase.ReadOnly = value
        End Sub

        Protected Overridable Function ConvertEditValue(value As Object) As Object
            Return value
        End Function

        Protected Overridable Function FormatEditValue(value As Object) As String
            If IsNull(value) Then Return ""
            If _props.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(_props.DisplayFormat.FormatString) Then
                Return _props.DisplayFormat.GetDisplayText(value)
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The value for typed text: the text itself, or a Decimal under a numeric mask.</summary>
        Protected Overridable Function TextToValue(text As String) As Object
            Dim kind = _props.MaskKind()
            If kind = "numeric" OrElse kind = "integer" Then
                Dim d As Decimal
                If Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
                Dim sig = CStr(_props.MaskSettings.Get("MaskManagerSignature"))
                If sig IsNot Nothing AndAlso sig.Replace(" ", "").IndexOf("allowNull=False", StringComparison.OrdinalIgnoreCase) >= 0 Then Return 0D
                Return Nothing
            End If
            Return text
        End Function

        ''' <summary>Whether typed text is committed to EditValue at once (True) or on leaving (False).</summary>
        Protected Overridable ReadOnly Property CommitsWhileTyping As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _settingText AndAlso _props IsNot Nothing AndAlso CommitsWhileTyping Then _editValue = TextToValue(MyBase.Text)
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse MyBase.ReadOnly Then Return
            Dim kind = _props.MaskKind()
            If kind = "" Then Return
            Dim c = e.KeyChar
            If _props.CharacterCasing = CharacterCasing.Upper Then c = Char.ToUpper(c)
            If _props.CharacterCasing = CharacterCasing.Lower Then c = Char.ToLower(c)
            Dim t = MyBase.Text
            Dim start = Math.Min(SelectionStart, t.Length)
            Dim candidate = t.Substring(0, start) & c & t.Substring(Math.Min(t.Length, start + SelectionLength))
            If Not MaskAccepts(kind, candidate) Then e.Handled = True
        End Sub

        Private Function MaskAccepts(kind As String, candidate As String) As Boolean
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            Select Case kind
                Case "integer"
                    Return Regex.IsMatch(candidate, "^-?\d*$")
                Case "numeric"
                    Return Regex.IsMatch(candidate, "^-?\d*(" & Regex.Escape(nf.NumberDecimalSeparator) & "\d*)?$")
                Case "regex"
                    Dim pattern = _props.RegexPattern()
                    If String.IsNullOrEmpty(pattern) Then Return True
                    Try
                        ' This stub checks each keystroke against the whole pattern. With the
                        ' pattern \d{3}, typing "1" tests "1" against "^(?:\d{3})$", finds no
                        ' match, and refuses the key. The suite's regular-expression mask accepts
                        ' text that can still grow into a match.
                        Return Regex.IsMatch(candidate, "^(?:" & pattern & ")$")
                    Catch ex As ArgumentException
                        Return True
                    End Try
            End Select
            Return True
        End Function

        Protected Overridable Sub OnPropertiesChanged() Implements IPropertiesOwner.OnPropertiesChanged
            Dim a = _props.Appearance
            If a.Font IsNot Nothing Then Font = a.Font
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            TextAlign = a.HorizontalAlignment(HorzAlignment.Near)
            CharacterCasing = _props.CharacterCasing
            PasswordChar = _props.PasswordChar
            MaxLength = If(_props.MaxLength > 0, _props.MaxLength, 32767)
            MyBase.ReadOnly = _props.ReadOnly
            If _props.ReadOnly AndAlso a.BackColor.IsEmpty Then BackColor = SystemColors.Window
            MyBase.BorderStyle = ToBorder(_props.BorderStyle, Windows.Forms.BorderStyle.Fixed3D)
        End Sub
    End Class

    ''' <summary>A multi-line text editor (on a multi-line TextBox).</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            WordWrap = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A date editor: a TextBox with a button that drops down a calendar. EditValue is a Date or Nothing;
    ''' text is shown and parsed in the machine culture (day-first under en-GB).</summary>
    Public Class DateEdit
        Inherits TextEdit

        Private ReadOnly _button As New Button With {.Width = 18, .TabStop = False, .Image = ArrowImage(),
                                                     .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Default}
        Private _popup As Form

        Public Sub New()
            AddHandler _button.Click, Sub() ShowPopup()
        End Sub

        Private Shared Function ArrowImage() As Image
            Dim bmp As New Bitmap(9, 5)
            Using g = Graphics.FromImage(bmp)
                g.FillPolygon(Brushes.Black, {New Point(0, 0), New Point(8, 0), New Point(4, 4)})
            End Using
            Return bmp
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function

        ' The drop-down button sits over the editor's right end as a sibling control (a text box does not
        ' show child controls under Mono).
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _button.Parent IsNot Nothing AndAlso _button.Parent IsNot Parent Then _button.Parent.Controls.Remove(_button)
            If Parent IsNot Nothing AndAlso _button.Parent Is Nothing Then
                Parent.Controls.Add(_button)
                _button.BringToFront()
            End If
            PlaceButton()
        End Sub

        Private Sub PlaceButton()
            Dim h = Math.Max(8, Height - 4)
            _button.SetBounds(Right - h - 2, Top + 2, h, h)
            _button.Anchor = Anchor
            _button.Visible = Visible
            _button.Enabled = Enabled AndAlso Not Properties.ReadOnly
        End Sub

        Protected Overrides Sub OnLocationChanged(e As EventArgs)
            MyBase.OnLocationChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _button.Parent?.Controls.Remove(_button)
                _button.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        ''' <summary>The date, or DateTime.MinValue when empty.</summary>
        <Browsable(False)>
        Public Property DateTime As DateTime
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), DateTime.MinValue)
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property

        Protected Overrides ReadOnly Property CommitsWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function ConvertEditValue(value As Object) As Object
            If IsNull(value) Then Return Nothing
            If TypeOf value Is Date Then Return value
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim()
                If s = "" Then Return Nothing
                Dim d As Date
                If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
                Return Nothing
            End If
            Try
                Return Convert.ToDateTime(value, CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                Return Nothing
            End Try
        End Function

        Protected Overrides Function TextToValue(text As String) As Object
            Return ConvertEditValue(text)
        End Function

        Protected Overrides Function FormatEditValue(value As Object) As String
            If Not TypeOf value Is Date Then Return ""
            Dim f = Properties.DisplayFormat
            If f.FormatType = FormatType.DateTime AndAlso Not String.IsNullOrEmpty(f.FormatString) Then Return f.GetDisplayText(value)
            Return CDate(value).ToString("d", CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Typed text is taken on leaving: a valid date becomes EditValue, empty text clears it,
        ''' anything else is put back to the current value.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            CommitText()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then CommitText()
            If e.KeyCode = Keys.Down AndAlso e.Alt Then ShowPopup() : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub CommitText()
            Dim typed = MyBase.Text
            If typed = FormatEditValue(EditValue) Then Return
            If typed.Trim() = "" Then
                EditValue = Nothing
            Else
                Dim d = ConvertEditValue(typed)
                If d IsNot Nothing Then EditValue = d Else ShowEditValue()
            End If
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Properties Is Nothing Then Return
            Dim noTyping = Properties.TextEditStyle <> TextEditStyles.Standard
            If noTyping Then
                SetTextBoxReadOnly(True)
                If Properties.Appearance.BackColor.IsEmpty Then BackColor = SystemColors.Window
            End If
            If EditValue IsNot Nothing Then ShowEditValue()
            PlaceButton()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Properties.TextEditStyle <> TextEditStyles.Standard AndAlso Not Properties.ReadOnly Then ShowPopup()
        End Sub

        Public Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            ClosePopup()
            Dim calendar As New MonthCalendar With {.MaxSelectionCount = 1, .Location = Point.Empty}
            If TypeOf EditValue Is Date Then calendar.SetDate(CDate(EditValue))
            _popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                    .TopMost = True, .Location = PointToScreen(New Point(0, Height)), .ClientSize = calendar.Size}
            _popup.Controls.Add(calendar)
            AddHandler calendar.DateSelected, Sub(s, ev)
                                                  EditValue = ev.Start.Date
                                                  ClosePopup()
                                              End Sub
            AddHandler _popup.Deactivate, Sub() ClosePopup()
            _popup.Show(FindForm())
            calendar.Focus()
        End Sub

        Private Sub ClosePopup()
            Dim p = _popup
            _popup = Nothing
            If p IsNot Nothing AndAlso Not p.IsDisposed Then p.Close()
        End Sub
    End Class

    ''' <summary>A drop-down list of items (on ComboBox). EditValue is the chosen item, or the typed text.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements IPropertiesOwner

        Private ReadOnly _props As New RepositoryItemComboBox

        Public Sub New()
            _props.Items.Target = Items
            _props.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _props
            End Get
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                If SelectedIndex >= 0 Then Return SelectedItem
                If String.IsNullOrEmpty(Text) Then Return Nothing
                Return Text
            End Get
            Set(value As Object)
                If IsNull(value) Then
                    SelectedIndex = -1
                    If DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = ""
                    Return
                End If
                Dim i = Items.IndexOf(value)
                If i < 0 Then
                    For j = 0 To Items.Count - 1
                        If String.Equals(Convert.ToString(Items(j)), Convert.ToString(value)) Then i = j : Exit For
                    Next
                End If
                If i >= 0 Then
                    SelectedIndex = i
                Else
                    SelectedIndex = -1
                    If DropDownStyle <> ComboBoxStyle.DropDownList Then MyBase.Text = Convert.ToString(value)
                End If
            End Set
        End Property

        ''' <summary>Setting Text chooses the item with that text, if there is one.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If Items Is Nothing Then
                    MyBase.Text = value
                Else
                    EditValue = value
                End If
            End Set
        End Property

        Private Sub OnPropertiesChanged() Implements IPropertiesOwner.OnPropertiesChanged
            Dim a = _props.Appearance
            If a.Font IsNot Nothing Then Font = a.Font
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            Dim style = If(_props.TextEditStyle = TextEditStyles.Standard AndAlso Not _props.ReadOnly, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If DropDownStyle <> style Then
                ' A list-only box shows no text outside its items: the value set before is chosen again.
                Dim value = EditValue
                DropDownStyle = style
                EditValue = value
            End If
        End Sub
    End Class

    ''' <summary>One row of a lookup's list, shown by its display text.</summary>
    Friend Class LookUpListItem
        Public ReadOnly Row As Object
        Public ReadOnly DisplayText As String
        Public Sub New(row As Object, text As String)
            Me.Row = row : DisplayText = text
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    ''' <summary>A lookup (on ComboBox) over Properties.DataSource (a DataTable): shows DisplayMember,
    ''' EditValue is the ValueMember of the chosen row; with no matching row it shows NullText.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Implements IPropertiesOwner

        Private ReadOnly _props As New RepositoryItemLookUpEdit
        Private ReadOnly _rows As New List(Of Object)
        Private _value As Object
        Private _updating As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event BeforePopup As EventHandler

        Public Sub New()
            _props.Owner = Me
            _props.DataChanged = AddressOf RebuildItems
            DropDownStyle = ComboBoxStyle.DropDown
            ShowValue()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return _props
            End Get
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim changed = Not TextEdit.SameValue(_value, value)
                _value = value
                ShowValue()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The display text; setting it chooses the row with that display text.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If _props Is Nothing Then MyBase.Text = value : Return
                Dim i = IndexOfText(value)
                If i >= 0 Then
                    EditValue = ValueOf(_rows(i))
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        ''' <summary>A field of the row that EditValue chooses (Nothing when none).</summary>
        Public Function GetColumnValue(fieldName As String) As Object
            Dim i = IndexOfValue(_value)
            If i < 0 Then Return Nothing
            Return FieldOf(_rows(i), fieldName)
        End Function

        Private Shared Function Rows(source As Object) As IEnumerable
            If source Is Nothing Then Return New Object() {}
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is DataSet Then
                Dim ds = DirectCast(source, DataSet)
                Return If(ds.Tables.Count > 0, CType(ds.Tables(0).DefaultView, IEnumerable), New Object() {})
            End If
            If TypeOf source Is IListSource Then Return DirectCast(source, IListSource).GetList()
            If TypeOf source Is IEnumerable AndAlso Not TypeOf source Is String Then Return DirectCast(source, IEnumerable)
            Return New Object() {}
        End Function

        Friend Shared Function FieldOf(row As Object, fieldName As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return row
            If TypeOf row Is DataRowView Then
                Dim drv = DirectCast(row, DataRowView)
                Dim col = drv.Row.Table.Columns(fieldName)
                Return If(col Is Nothing, Nothing, drv.Row(col))
            End If
            If TypeOf row Is DataRow Then
                Dim dr = DirectCast(row, DataRow)
                Dim col = dr.Table.Columns(fieldName)
                Return If(col Is Nothing, Nothing, dr(col))
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return p?.GetValue(row)
        End Function

        Private Function ValueOf(row As Object) As Object
            Return FieldOf(row, _props.ValueMember)
        End Function

        Private Function DisplayOf(row As Object) As String
            Dim v = FieldOf(row, _props.DisplayMember)
            Return If(IsNull(v), "", Convert.ToString(v, CultureInfo.CurrentCulture))
        End Function

        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If IsNull(a) OrElse IsNull(b) Then Return False
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            Return String.Equals(Convert.ToString(a, CultureInfo.CurrentCulture), Convert.ToString(b, CultureInfo.CurrentCulture))
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                   TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single
        End Function

        Private Function IndexOfValue(v As Object) As Integer
            If IsNull(v) Then Return -1
            For i = 0 To _rows.Count - 1
                If ValuesEqual(ValueOf(_rows(i)), v) Then Return i
            Next
            Return -1
        End Function

        Private Function IndexOfText(t As String) As Integer
            If String.IsNullOrEmpty(t) Then Return -1
            For i = 0 To _rows.Count - 1
                If String.Equals(DisplayOf(_rows(i)), t, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Sub RebuildItems()
            _updating = True
            Try
                BeginUpdate()
                Items.Clear()
                _rows.Clear()
                For Each r In Rows(_props.DataSource)
                    _rows.Add(r)
                    Items.Add(New LookUpListItem(r, DisplayOf(r)))
                Next
                EndUpdate()
            Finally
                _updating = False
            End Try
            ShowValue()
        End Sub

        ''' <summary>Shows the row that EditValue chooses, or NullText.</summary>
        Private Sub ShowValue()
            _updating = True
            Try
                Dim i = IndexOfValue(_value)
                If SelectedIndex <> i Then SelectedIndex = i
                If i < 0 Then MyBase.Text = _props.NullText
            Finally
                _updating = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _updating OrElse SelectedIndex < 0 OrElse SelectedIndex >= _rows.Count Then Return
            Dim v = ValueOf(_rows(SelectedIndex))
            If Not TextEdit.SameValue(v, _value) Then
                _value = v
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            RaiseEvent BeforePopup(Me, EventArgs.Empty)
            MyBase.OnDropDown(e)
        End Sub

        ''' <summary>Typed text is taken on leaving: a row's display text chooses it, empty text clears,
        ''' other text is kept only when AcceptEditorTextAsNewValue is True.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            Dim typed = MyBase.Text
            Dim current = IndexOfValue(_value)
            If Not (current >= 0 AndAlso typed = DisplayOf(_rows(current))) AndAlso typed <> _props.NullText Then
                Dim i = IndexOfText(typed)
                If i >= 0 Then
                    EditValue = ValueOf(_rows(i))
                ElseIf typed.Trim() = "" Then
                    EditValue = Nothing
                ElseIf _props.AcceptEditorTextAsNewValue = DefaultBoolean.True Then
                    EditValue = typed
                    MyBase.Text = typed
                Else
                    ShowValue()
                End If
            End If
            MyBase.OnValidating(e)
        End Sub

        Private Sub OnPropertiesChanged() Implements IPropertiesOwner.OnPropertiesChanged
            Dim a = _props.Appearance
            If a.Font IsNot Nothing Then Font = a.Font
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            MaxDropDownItems = Math.Max(1, Math.Min(100, _props.DropDownRows))
            Dim wanted = If(_props.TextEditStyle = TextEditStyles.Standard AndAlso Not _props.ReadOnly, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If DropDownStyle <> wanted Then DropDownStyle = wanted
            If SelectedIndex < 0 AndAlso DropDownStyle = ComboBoxStyle.DropDown Then
                _updating = True
                MyBase.Text = _props.NullText
                _updating = False
            End If
        End Sub
    End Class

    ''' <summary>A check box (on CheckBox). EditValue is the Boolean state.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements IPropertiesOwner

        Private ReadOnly _props As New RepositoryItemCheckEdit

        Public Sub New()
            _props.Owner = Me
            OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _props
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                If IsNull(value) Then
                    Checked = False
                ElseIf TypeOf value Is String Then
                    Dim s = CStr(value).Trim()
                    Checked = s.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse s = "1"
                Else
                    Checked = Convert.ToBoolean(value)
                End If
            End Set
        End Property

        Private Sub OnPropertiesChanged() Implements IPropertiesOwner.OnPropertiesChanged
            Dim a = _props.Appearance
            If a.Font IsNot Nothing Then Font = a.Font
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            Text = _props.Caption
            If _props.GlyphAlignment = HorzAlignment.Far Then
                CheckAlign = ContentAlignment.MiddleRight
                TextAlign = ContentAlignment.MiddleLeft
            Else
                CheckAlign = ContentAlignment.MiddleLeft
                TextAlign = ContentAlignment.MiddleLeft
            End If
            AutoCheck = False
        End Sub

        ''' <summary>Click is raised with the state before the click. The box flips afterwards only when the
        ''' handler neither showed a message (a modal loop, which runs the application's Idle) nor set the
        ''' state itself.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim before = Checked
            Dim modal = False
            Dim idle As EventHandler = Sub() modal = True
            AddHandler Application.Idle, idle
            Try
                MyBase.OnClick(e)
            Finally
                RemoveHandler Application.Idle, idle
            End Try
            If Not _props.ReadOnly AndAlso Not modal AndAlso Checked = before Then Checked = Not before
        End Sub
    End Class

    ''' <summary>A row of radio buttons (on Panel). SelectedIndex is kept apart from the items' values, which may
    ''' repeat: it follows EditValue only when EditValue is set (or the items change while it was so set).</summary>
    Public Class RadioGroup
        Inherits Panel
        Implements IPropertiesOwner

        Private ReadOnly _props As New RepositoryItemRadioGroup
        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _selected As Integer = -1
        Private _value As Object
        Private _indexFromValue As Boolean = True
        Private _updating As Boolean

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            _props.Owner = Me
            _props.Items.Changed = AddressOf ItemsChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return _props
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= _props.Items.Count Then value = -1
                _indexFromValue = False
                Dim changed = value <> _selected
                _selected = value
                _value = If(value >= 0, _props.Items(value).Value, Nothing)
                UpdateChecks()
                If changed Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                _indexFromValue = True
                Dim i = IndexOfValue(value)
                Dim changedIndex = i <> _selected
                _selected = i
                UpdateChecks()
                If changedIndex Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Function IndexOfValue(value As Object) As Integer
            For i = 0 To _props.Items.Count - 1
                Dim v = _props.Items(i).Value
                If (v Is Nothing AndAlso value Is Nothing) OrElse (v IsNot Nothing AndAlso v.Equals(value)) Then Return i
            Next
            Return -1
        End Function

        Private Sub ItemsChanged(structural As Boolean)
            If structural Then RebuildButtons()
            If _indexFromValue Then _selected = IndexOfValue(_value)
            If _selected >= _props.Items.Count Then _selected = -1
            UpdateChecks()
        End Sub

        Private Sub RebuildButtons()
            For Each b In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For i = 0 To _props.Items.Count - 1
                Dim index = i
                Dim rb As New RadioButton With {.Text = _props.Items(i).Description, .AutoCheck = False, .AutoSize = False, .TabStop = (i = 0)}
                AddHandler rb.Click, Sub()
                                         If Not _props.ReadOnly Then SelectedIndex = index
                                     End Sub
                _buttons.Add(rb)
                Controls.Add(rb)
            Next
            LayoutButtons()
        End Sub

        Private Sub UpdateChecks()
            _updating = True
            For i = 0 To _buttons.Count - 1
                _buttons(i).Checked = (i = _selected)
            Next
            _updating = False
        End Sub

        Private Sub LayoutButtons()
            If _buttons.Count = 0 Then Return
            Dim area = ClientRectangle
            If _props.ItemsLayout = RadioGroupItemsLayout.Flow Then
                Dim widths = _buttons.Select(Function(b) TextRenderer.MeasureText(b.Text, b.Font).Width + 24).ToList()
                Dim total = widths.Sum() + 6 * (widths.Count - 1)
                Dim x = If(_props.ItemHorzAlignment = RadioItemHorzAlignment.Far, Math.Max(2, area.Width - total - 2),
                           If(_props.ItemHorzAlignment = RadioItemHorzAlignment.Center, Math.Max(2, (area.Width - total) \ 2), 2))
                For i = 0 To _buttons.Count - 1
                    _buttons(i).SetBounds(x, 0, widths(i), area.Height)
                    x += widths(i) + 6
                Next
            Else
                Dim w = Math.Max(1, (area.Width - 4) \ _buttons.Count)
                For i = 0 To _buttons.Count - 1
                    _buttons(i).SetBounds(2 + i * w, 0, w, area.Height)
                Next
            End If
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            LayoutButtons()
        End Sub

        Private Sub OnPropertiesChanged() Implements IPropertiesOwner.OnPropertiesChanged
            Dim a = _props.Appearance
            If a.Font IsNot Nothing Then Font = a.Font
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            LayoutButtons()
        End Sub
    End Class

    ''' <summary>A picture (on PictureBox). EditValue is an Image or image bytes.</summary>
    Public Class PictureEdit
        Inherits PictureBox

        Private ReadOnly _props As New RepositoryItemPictureEdit
        Private _value As Object

        Public Sub New()
            SizeMode = PictureBoxSizeMode.CenterImage
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _props
            End Get
        End Property

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                MyBase.Image = ToImage(value)
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return MyBase.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Private Shared Function ToImage(value As Object) As Image
            If IsNull(value) Then Return Nothing
            If TypeOf value Is Image Then Return DirectCast(value, Image)
            If TypeOf value Is Byte() Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(DirectCast(value, Byte())))
                Catch ex As ArgumentException
                    Return Nothing
                End Try
            End If
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ViewInfo
    ''' <summary>Layout of a text cell being drawn; ContextImage is drawn at its left.</summary>
    Public Class TextEditViewInfo
        Public Property ContextImage As Image
        ''' <summary>
        ''' This stub leaves the body empty, so no layout is worked out; the suite's CalcViewInfo
        ''' computes the bounds of the cell's parts.
        ''' </summary>
        Public Sub CalcViewInfo()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider
    ''' <summary>The suite's error provider (on ErrorProvider).</summary>
    Public Class DXErrorProvider
        Inherits ErrorProvider
    End Class
End Namespace

Namespace DevExpress.XtraTab

    ''' <summary>Appearance of a tab page's header (plain values).</summary>
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    ''' <summary>A tab control (on TabControl); pages with PageVisible False are taken out of the tab row.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _allPages As New List(Of XtraTabPage)
        Private _syncing As Boolean

        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page Is Nothing OrElse _syncing Then Return
            If Not _allPages.Contains(page) Then _allPages.Add(page)
            page.OwnerTab = Me
            If Not page.PageVisible Then SyncPages()
        End Sub

        ''' <summary>Puts the visible pages in the tab row, in the order they were added.</summary>
        Friend Sub SyncPages()
            If _syncing Then Return
            _syncing = True
            Try
                Dim selected = SelectedTab
                For Each p In _allPages
                    ' This stub takes a hidden page out of the Windows Forms TabPages, so
                    ' TabPages.Count and page indexes leave it out. The suite's XtraTabControl
                    ' keeps hidden pages in TabPages and only hides their tab headers.
                    If Not p.PageVisible AndAlso TabPages.Contains(p) Then TabPages.Remove(p)
                Next
                Dim index = 0
                For Each p In _allPages
                    If p.PageVisible Then
                        If Not TabPages.Contains(p) Then TabPages.Insert(Math.Min(index, TabPages.Count), p)
                        index += 1
                    End If
                Next
                If selected IsNot Nothing AndAlso TabPages.Contains(selected) Then SelectedTab = selected
            Finally
                _syncing = False
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A tab page (on TabPage).</summary>
    Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend OwnerTab As XtraTabControl

        Public Shadows ReadOnly Property Appearance As New PageAppearance

        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If OwnerTab Is Nothing Then OwnerTab = TryCast(Parent, XtraTabControl)
                OwnerTab?.SyncPages()
            End Set
        End Property
    End Class

End Namespace
