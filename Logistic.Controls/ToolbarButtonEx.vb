''' <summary>
''' Dugme na ToolBarEx: slika (Image ili Icon u veličini IconSize) iznad teksta. Stilovi ToggleButton,
''' Statičko i SimpleWithText na klik menjaju Pushed pre nego što stigne Click; pritisnuto (Pushed)
''' dugme je u boji ClickColor.
''' Razdvojnici (ButtonStyle.Separator ...) crtaju samo uspravnu liniju i ne reaguju na klik.
''' </summary>
Public Class ToolbarButtonEx
    Inherits Control

#Region "Polja"
    Private _backColor2 As Color = Color.White
    Private _foreColor2 As Color = Color.White
    Private _borderColor As Color = Color.LightSlateGray
    Private _clickColor As Color = Color.LightSteelBlue
    Private _hoverColor As Color = Color.LightSteelBlue
    Private _borderStyle As BorderStyle = BorderStyle.None
    ''' <summary>
    ''' Image box size used when no Icon is set; OnPaint shrinks it to fit the button.
    ''' </summary>
    Private _defaulSize As Size = New Size(32, 32)
    Private _icon As Icon
    Private _iconSize As Size = New Size(32, 32)
    Private _image As Image
    Private _pushed As Boolean = False
    Private _style As ButtonStyle = ButtonStyle.Normal
    Private _misIznad As Boolean = False
    Private _pritisnuto As Boolean = False
#End Region

    Public Sub New()
        ' SupportsTransparentBackColor lets BackColor be Transparent, which then becomes the upper
        ' end of the background gradient.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        ' With Selectable off and TabStop off, clicking the button does not take focus away from
        ' the field being edited.
        SetStyle(ControlStyles.Selectable, False)
        ' StandardClick makes the base Control raise Click on mouse release, which runs the toggle
        ' in OnClick.
        SetStyle(ControlStyles.StandardClick, True)
        TabStop = False
        Size = New Size(52, 56)
    End Sub

#Region "Osobine"
    Public Property BackColor2() As Color
        Get
            Return _backColor2
        End Get
        Set(ByVal value As Color)
            _backColor2 = value
            Invalidate()
        End Set
    End Property

    Public Property ForeColor2() As Color
        Get
            Return _foreColor2
        End Get
        Set(ByVal value As Color)
            _foreColor2 = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    Public Property ClickColor() As Color
        Get
            Return _clickColor
        End Get
        Set(ByVal value As Color)
            _clickColor = value
            Invalidate()
        End Set
    End Property

    Public Property HoverColor() As Color
        Get
            Return _hoverColor
        End Get
        Set(ByVal value As Color)
            _hoverColor = value
            Invalidate()
        End Set
    End Property

    Public Property BorderStyle() As BorderStyle
        Get
            Return _borderStyle
        End Get
        Set(ByVal value As BorderStyle)
            _borderStyle = value
            Invalidate()
        End Set
    End Property

    Public Property DefaulSize() As Size
        Get
            Return _defaulSize
        End Get
        Set(ByVal value As Size)
            _defaulSize = value
        End Set
    End Property

    Public Property Icon() As Icon
        Get
            Return _icon
        End Get
        Set(ByVal value As Icon)
            _icon = value
            Invalidate()
        End Set
    End Property

    Public Property IconSize() As Size
        Get
            Return _iconSize
        End Get
        Set(ByVal value As Size)
            _iconSize = value
            Invalidate()
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            Invalidate()
        End Set
    End Property

    Public Property Pushed() As Boolean
        Get
            Return _pushed
        End Get
        Set(ByVal value As Boolean)
            _pushed = value
            Invalidate()
        End Set
    End Property

    Public Property Style() As ButtonStyle
        Get
            Return _style
        End Get
        Set(ByVal value As ButtonStyle)
            _style = value
            ' Separators always get the default cursor, while other styles keep whatever Cursor is
            ' current, so switching back from a separator does not restore a previous cursor.
            Cursor = If(JeRazdvojnik(value), Cursors.Default, Cursor)
            Invalidate()
        End Set
    End Property
#End Region

#Region "Mis"
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        If JeRazdvojnik(_style) Then Exit Sub
        ' Pushed is flipped before MyBase.OnClick, so Click handlers already see the new state;
        ' the field is set directly, and the next line repaints.
        If _style = ButtonStyle.ToggleButton OrElse _style = ButtonStyle.Statičko OrElse _style = ButtonStyle.SimpleWithText Then _pushed = Not _pushed
        Invalidate()
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        _misIznad = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        _misIznad = False
        ' Leaving clears the pressed look, so dragging off with the button still held does not
        ' stay painted as clicked.
        _pritisnuto = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        ' Only the left button gives the pressed look, but any button repaints.
        If e.Button = MouseButtons.Left Then _pritisnuto = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        ' Any release clears the pressed look, whichever button was held.
        _pritisnuto = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub
#End Region

#Region "Crtanje"
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        Dim r As Rectangle = ClientRectangle
        ' A LinearGradientBrush cannot be built on an empty rectangle.
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        Using cetka As New Drawing2D.LinearGradientBrush(r, BackColor, _backColor2, Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(cetka, r)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' One pixel smaller than the control, because DrawRectangle draws its right and bottom
        ' edges one pixel outside the given size.
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        If JeRazdvojnik(_style) Then
            Using olovka As New Pen(_borderColor)
                ' The separator line is centered and keeps 4 pixels free at the top and bottom.
                Dim x As Integer = Width \ 2
                g.DrawLine(olovka, x, 4, x, Height - 5)
            End Using
            Exit Sub
        End If

        ' The click fill wins over the hover fill; a disabled button gets neither and shows only
        ' the gradient.
        If Enabled AndAlso (_pushed OrElse _pritisnuto) Then
            Using cetka As New SolidBrush(_clickColor)
                g.FillRectangle(cetka, r)
            End Using
        ElseIf Enabled AndAlso _misIznad Then
            Using cetka As New SolidBrush(_hoverColor)
                g.FillRectangle(cetka, r)
            End Using
        End If
        ' The border appears when BorderStyle is set, or when an enabled button is hovered or
        ' pushed; holding the mouse down alone does not draw it.
        If _borderStyle <> BorderStyle.None OrElse (Enabled AndAlso (_misIznad OrElse _pushed)) Then
            Using olovka As New Pen(_borderColor)
                g.DrawRectangle(olovka, r)
            End Using
        End If

        ' Space reserved for the caption at the bottom; with no text the image is centered in the
        ' full height.
        Dim visinaTeksta As Integer = If(Text = "", 0, Font.Height + 2)
        Dim vel As Size = If(_icon IsNot Nothing, _iconSize, _defaulSize)
        ' The image box is clamped to at least 1 pixel and to the free area: a 52x56 button with
        ' Font.Height 13 reserves 15 for text, so a 32x32 icon stays 32x32 (limits 48 and 37) and
        ' lands at x 10, y 4.
        vel = New Size(Math.Min(vel.Width, Math.Max(1, Width - 4)), Math.Min(vel.Height, Math.Max(1, Height - visinaTeksta - 4)))
        Dim slika As New Rectangle((Width - vel.Width) \ 2, Math.Max(2, (Height - visinaTeksta - vel.Height) \ 2), vel.Width, vel.Height)
        ' Icon wins over Image and is drawn the same way whether or not the button is enabled.
        If _icon IsNot Nothing Then
            g.DrawIcon(_icon, slika)
        ElseIf _image IsNot Nothing Then
            If Enabled Then
                g.DrawImage(_image, slika)
            Else
                ' The greyed image is drawn at its own size from the box's top-left corner, not
                ' scaled into the box.
                ControlPaint.DrawImageDisabled(g, _image, slika.X, slika.Y, BackColor)
            End If
        End If
        If Text <> "" Then
            Dim boja As Color = If(Enabled, ForeColor, SystemColors.GrayText)
            Using cetka As New SolidBrush(boja)
                Using sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Far
                    ' The caption is centered and bottom-aligned in an area ending 2 pixels above
                    ' the bottom, matching the 2 added to the reserved text height.
                    g.DrawString(Text, Font, cetka, New RectangleF(0, 0, Width, Height - 2), sf)
                End Using
            End Using
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The caption is drawn in OnPaint, so each text change needs a repaint.
        Invalidate()
    End Sub
#End Region

End Class
