''' <summary>
''' Dugme sa zaobljenim okvirom (Curvature), ikonom (Icon u veličini IconSize) i tekstom. Pod
''' mišem ima boje BackColorOvr/ForeColorOvr/BorderColorOvr, pritisnuto BackColorButtonDown.
''' Enter i razmak ga pritiskaju kao obično dugme.
''' </summary>
Public Class ButtonEx
    Inherits Control
    Implements IButtonControl

#Region "Polja"
    ''' <summary>
    ''' Background while the left button is held; in OnPaint it takes precedence over the hover
    ''' colors.
    ''' </summary>
    Private _backColorButtonDown As Color = Color.LightSteelBlue
    ''' <summary>
    ''' The hover colors apply only while the control is enabled and not pressed.
    ''' </summary>
    Private _backColorOvr As Color = Color.SteelBlue
    Private _borderColor As Color = Color.SlateGray
    Private _borderColorOvr As Color = Color.LightSlateGray
    Private _foreColorOvr As Color = Color.WhiteSmoke
    ''' <summary>
    ''' None skips the outline; any other value draws it.
    ''' </summary>
    Private _borderStyle As BorderStyle = BorderStyle.FixedSingle
    ''' <summary>
    ''' Corner radius handed to ZaobljenPravougaonik when the outline path is built.
    ''' </summary>
    Private _curvature As Integer = 4
    Private _defaulSize As Size = Size.Empty
    Private _dropDownMenu As ContextMenu
    Private _icon As Icon
    ''' <summary>
    ''' Upper bound for the icon; OnPaint also caps both sides at the height of the inner area.
    ''' </summary>
    Private _iconSize As Size = New Size(32, 32)
    Private _imageAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private _textAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private _style As ButtonStyle = ButtonStyle.Normal
    Private _dialogResult As DialogResult = DialogResult.None
    ''' <summary>
    ''' Set on mouse enter and cleared on leave; together with _pritisnuto it picks the paint
    ''' colors.
    ''' </summary>
    Private _misIznad As Boolean = False
    ''' <summary>
    ''' True from a left mouse down until the next mouse up or mouse leave.
    ''' </summary>
    Private _pritisnuto As Boolean = False
    ''' <summary>
    ''' Set through NotifyDefault; like focus, it draws the border 2 pixels wide.
    ''' </summary>
    Private _podrazumevano As Boolean = False
#End Region

    Public Sub New()
        ' With UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer, OnPaint draws everything
        ' without flicker. ResizeRedraw repaints on each resize, which the rounded path needs
        ' because it depends on the size.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        ' StandardClick raises Click from the mouse, and Selectable lets the button take focus so
        ' the key handling below reaches it.
        SetStyle(ControlStyles.StandardClick Or ControlStyles.Selectable, True)
        BackColor = Color.LightSteelBlue
        ForeColor = Color.MidnightBlue
        Size = New Size(80, 24)
    End Sub

#Region "Osobine"
    Public Property BackColorButtonDown() As Color
        Get
            Return _backColorButtonDown
        End Get
        Set(ByVal value As Color)
            _backColorButtonDown = value
            ' Each visual setter calls Invalidate so the change shows on the next paint.
            Invalidate()
        End Set
    End Property

    Public Property BackColorOvr() As Color
        Get
            Return _backColorOvr
        End Get
        Set(ByVal value As Color)
            _backColorOvr = value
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

    Public Property BorderColorOvr() As Color
        Get
            Return _borderColorOvr
        End Get
        Set(ByVal value As Color)
            _borderColorOvr = value
            Invalidate()
        End Set
    End Property

    Public Property ForeColorOvr() As Color
        Get
            Return _foreColorOvr
        End Get
        Set(ByVal value As Color)
            _foreColorOvr = value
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

    Public Property Curvature() As Integer
        Get
            Return _curvature
        End Get
        Set(ByVal value As Integer)
            _curvature = value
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

    ''' <summary>Meni koji se otvara ispod dugmeta posle klika.</summary>
    Public Property DropDownMenu() As ContextMenu
        Get
            Return _dropDownMenu
        End Get
        Set(ByVal value As ContextMenu)
            _dropDownMenu = value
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

    Public Property ImageAlign() As ContentAlignment
        Get
            Return _imageAlign
        End Get
        Set(ByVal value As ContentAlignment)
            _imageAlign = value
            Invalidate()
        End Set
    End Property

    Public Property TextAlign() As ContentAlignment
        Get
            Return _textAlign
        End Get
        Set(ByVal value As ContentAlignment)
            _textAlign = value
            Invalidate()
        End Set
    End Property

    Public Property Style() As ButtonStyle
        Get
            Return _style
        End Get
        Set(ByVal value As ButtonStyle)
            _style = value
            Invalidate()
        End Set
    End Property

    Public Property DialogResult() As DialogResult Implements IButtonControl.DialogResult
        Get
            Return _dialogResult
        End Get
        Set(ByVal value As DialogResult)
            ' OnClick hands this value to the form when it is not None.
            _dialogResult = value
        End Set
    End Property
#End Region

#Region "IButtonControl"
    ''' <summary>
    ''' The form calls this when the button becomes or stops being its default button; the repaint
    ''' switches the border width between 1 and 2.
    ''' </summary>
    Public Sub NotifyDefault(ByVal value As Boolean) Implements IButtonControl.NotifyDefault
        _podrazumevano = value
        Invalidate()
    End Sub

    Public Sub PerformClick() Implements IButtonControl.PerformClick
        ' Calls OnClick directly, so DialogResult and the drop-down menu behave as they do for a
        ' mouse click.
        If CanSelect OrElse (Enabled AndAlso Visible) Then OnClick(EventArgs.Empty)
    End Sub
#End Region

#Region "Mis i tastatura"
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        Dim forma As Form = FindForm()
        ' This is set before the Click handlers run, and a None value leaves the form's
        ' DialogResult untouched.
        If forma IsNot Nothing AndAlso _dialogResult <> DialogResult.None Then forma.DialogResult = _dialogResult
        MyBase.OnClick(e)
        ' The menu opens after the Click handlers, with its top-left corner at the button's
        ' bottom-left corner.
        If _dropDownMenu IsNot Nothing Then _dropDownMenu.Show(Me, New Point(0, Height))
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        _misIznad = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        _misIznad = False
        ' Leaving also clears the pressed state, so dragging out with the button held shows the
        ' normal colors again.
        _pritisnuto = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            _pritisnuto = True
            ' Taking focus on press draws the focused border and sends later keys to this button.
            Focus()
            Invalidate()
        End If
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        _pritisnuto = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        ' Treating Enter and Space as input keys keeps them from being handled as dialog keys, so
        ' they reach OnKeyDown and OnKeyUp.
        If keyData = Keys.Enter OrElse keyData = Keys.Space Then Return True
        Return MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
        MyBase.OnKeyUp(e)
        ' Space clicks on release.
        If e.KeyCode = Keys.Space Then PerformClick()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' Enter clicks on press, unless a KeyDown subscriber set Handled to suppress it.
        If e.KeyCode = Keys.Enter AndAlso Not e.Handled Then PerformClick()
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        ' A focus change alters the border width, so the button repaints.
        Invalidate()
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        MyBase.OnLostFocus(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub
#End Region

#Region "Crtanje"
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Width - 1 and Height - 1 keep the right and bottom strokes of the outline inside the
        ' client area.
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        Dim pozadina As Color = BackColor
        Dim tekst As Color = ForeColor
        Dim okvir As Color = _borderColor
        ' Pressed takes precedence over hover and changes only the background; hover changes the
        ' text and border colors as well.
        If _pritisnuto Then
            pozadina = _backColorButtonDown
        ElseIf _misIznad AndAlso Enabled Then
            pozadina = _backColorOvr
            tekst = _foreColorOvr
            okvir = _borderColorOvr
        End If
        ' Clearing to the parent's color fills the corners that lie outside the rounded path.
        If Parent IsNot Nothing Then g.Clear(Parent.BackColor)
        Using put As Drawing2D.GraphicsPath = ZaobljenPravougaonik(r, _curvature)
            Using cetka As New SolidBrush(pozadina)
                g.FillPath(cetka, put)
            End Using
            If _borderStyle <> BorderStyle.None Then
                Using olovka As New Pen(okvir, If(Focused OrElse _podrazumevano, 2, 1))
                    g.DrawPath(olovka, put)
                End Using
            End If
        End Using

        ' The inner area is 3 pixels in from the left and right and 2 from the top and bottom.
        Dim prostor As Rectangle = Rectangle.Inflate(ClientRectangle, -3, -2)
        If _icon IsNot Nothing Then
            ' For example, with IconSize 32x32 on the default 80x24 button, the inner height is
            ' 20, so the icon is drawn at 20x20.
            Dim vel As New Size(Math.Min(_iconSize.Width, prostor.Height), Math.Min(_iconSize.Height, prostor.Height))
            Dim poz As Point
            If Text = "" Then
                ' With no text the icon is centered. On the default 80x24 button the inner area is
                ' 74x20, so a 20x20 icon lands at (3 + 27, 2 + 0) = (30, 2).
                poz = New Point(prostor.X + (prostor.Width - vel.Width) \ 2, prostor.Y + (prostor.Height - vel.Height) \ 2)
            Else
                poz = New Point(prostor.X, prostor.Y + (prostor.Height - vel.Height) \ 2)
                ' With text, the icon sits at the left, and the text area shrinks by the icon
                ' width plus a 2-pixel gap, never below zero width.
                prostor = New Rectangle(prostor.X + vel.Width + 2, prostor.Y, Math.Max(0, prostor.Width - vel.Width - 2), prostor.Height)
            End If
            g.DrawIcon(_icon, New Rectangle(poz, vel))
        End If
        If Text <> "" Then
            ' Disabled text is always drawn in GrayText, whatever the hover state.
            Using cetka As New SolidBrush(If(Enabled, tekst, SystemColors.GrayText))
                Using sf As StringFormat = FormatTeksta(_textAlign)
                    g.DrawString(Text, Font, cetka, prostor, sf)
                End Using
            End Using
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The painted text comes from Text, so any change to it repaints.
        Invalidate()
    End Sub
#End Region

End Class
