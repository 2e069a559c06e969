''' <summary>
''' Panel sa prelazom boja BackColor - BackColor2 u smeru GradientMode (preko njega slika
''' BackgroundImage, ako je ima) i zaobljenim okvirom debljine BorderWidth u boji BorderColor.
''' </summary>
Public Class PanelEx
    Inherits Panel

    Private _backColor2 As Color = Color.White
    Private _borderColor As Color = Color.Gray
    Private _borderWidth As Integer = 1
    Private _curvature As Integer = 0
    Private _gradientMode As LinearGradientMode = LinearGradientMode.Vertical
    Private _borderStyle As BorderStyle = BorderStyle.None

    Public Sub New()
        ' With UserPaint and AllPaintingInWmPaint set, the gradient, image and border are all
        ' drawn in OnPaintBackground during WM_PAINT.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property BackColor2() As Color
        Get
            Return _backColor2
        End Get
        Set(ByVal value As Color)
            _backColor2 = value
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

    Public Property BorderWidth() As Integer
        Get
            Return _borderWidth
        End Get
        Set(ByVal value As Integer)
            _borderWidth = value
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

    Public Property GradientMode() As LinearGradientMode
        Get
            Return _gradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            _gradientMode = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Okvir crta sam panel (BorderColor, BorderWidth, Curvature), ne sistemski.</summary>
    Public Shadows Property BorderStyle() As BorderStyle
        Get
            Return _borderStyle
        End Get
        Set(ByVal value As BorderStyle)
            ' Any value other than None gives the same self-drawn border, and the hidden
            ' Panel.BorderStyle is never changed here.
            _borderStyle = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        Dim r As Rectangle = ClientRectangle
        ' LinearGradientBrush throws for an empty rectangle, so a zero-sized panel paints nothing.
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' The parent's colour fills the corners that fall outside the rounded path.
        If Parent IsNot Nothing Then e.Graphics.Clear(Parent.BackColor)
        ' The rectangle is one pixel narrower and shorter, so the path's right and bottom edges
        ' lie inside the client area.
        Dim okvir As New Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1)
        Using put As Drawing2D.GraphicsPath = ZaobljenPravougaonik(okvir, _curvature)
            ' The brush spans the full client rectangle while only the path is filled, so the
            ' gradient's end colours reach the panel's edges.
            Using cetka As New Drawing2D.LinearGradientBrush(r, BackColor, _backColor2, CType(_gradientMode, Drawing2D.LinearGradientMode))
                e.Graphics.FillPath(cetka, put)
            End Using
            If BackgroundImage IsNot Nothing Then
                ' The image is stretched over the whole client rectangle but clipped to the path,
                ' which keeps the rounded corners. The clip is reset afterwards so the border pen
                ' is not clipped.
                e.Graphics.SetClip(put)
                e.Graphics.DrawImage(BackgroundImage, r)
                e.Graphics.ResetClip()
            End If
            ' A border needs both a non-None style and a positive BorderWidth. Inset alignment
            ' keeps the stroke inside the path, so a 3 px border stays within the panel.
            If _borderStyle <> BorderStyle.None AndAlso _borderWidth > 0 Then
                Using olovka As New Pen(_borderColor, _borderWidth)
                    olovka.Alignment = Drawing2D.PenAlignment.Inset
                    e.Graphics.DrawPath(olovka, put)
                End Using
            End If
        End Using
    End Sub

End Class
