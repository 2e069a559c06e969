''' <summary>
''' Izgled dugmadi ButtonEx i ToolbarButtonEx, pod imenima koja obrasci koriste. Razdvojnici
''' (Separator, Space, Spacing, Divider, Razdvojnik, SeparatorButtonV, SeparatorMode, LineBegin)
''' se ne klikću, ToggleButton, Statičko i SimpleWithText menjaju Pushed na
''' svaki klik, ostali su obična dugmad.
''' </summary>
Public Enum ButtonStyle
    [Default]
    Normal
    Normal1
    Standard
    Button
    PushButton
    ToggleButton
    Flat
    Classic
    Rectangle
    Both
    Text
    TextOnly
    ImageOnly
    OnlyImage
    ImageAndText
    ImageText
    ImageMode
    TextAndImageMode
    ButtonWithTextAndIcon
    ImageWithNoBorderAndBackground
    SimpleWithText
    NetAqua2007
    VistaStyle
    WhiteBlue
    Yamaha
    Redovitost
    Statičko
    smallBox
    ''' <summary>
    ''' The eight values from Separator to LineBegin are exactly the ones JeRazdvojnik returns True
    ''' for; any new separator-like style must also be added to that Case list, or JeRazdvojnik
    ''' returns False for it.
    ''' </summary>
    Separator
    SeparatorMode
    SeparatorButtonV
    Razdvojnik
    Divider
    Space
    Spacing
    LineBegin
End Enum

''' <summary>Smer prelaza boja na PanelEx.</summary>
Public Enum LinearGradientMode
    ''' <summary>
    ''' The explicit values 0 to 3 equal those of System.Drawing.Drawing2D.LinearGradientMode, so a
    ''' value converts between the two enums by its number.
    ''' </summary>
    Horizontal = 0
    Vertical = 1
    ForwardDiagonal = 2
    BackwardDiagonal = 3
End Enum

Friend Module StilDugmeta
    ''' <summary>
    ''' Default and every style outside the eight listed give False.
    ''' </summary>
    Friend Function JeRazdvojnik(ByVal stil As ButtonStyle) As Boolean
        Select Case stil
            Case ButtonStyle.Separator, ButtonStyle.SeparatorMode, ButtonStyle.SeparatorButtonV, ButtonStyle.Razdvojnik,
                 ButtonStyle.Divider, ButtonStyle.Space, ButtonStyle.Spacing, ButtonStyle.LineBegin
                Return True
        End Select
        Return False
    End Function

    Friend Function ZaobljenPravougaonik(ByVal r As Rectangle, ByVal krivina As Integer) As Drawing2D.GraphicsPath
        Dim put As New Drawing2D.GraphicsPath()
        ' The corner diameter is twice krivina, capped by the shorter side so arcs on opposite
        ' sides cannot overlap; e.g. a 40x20 rectangle with krivina 15 gives d = min(30, 20) = 20,
        ' which makes fully round ends.
        Dim d As Integer = Math.Min(krivina * 2, Math.Min(r.Width, r.Height))
        ' A diameter of 0 or 1 (zero or negative krivina, or a rectangle at most one pixel thin)
        ' gives a plain rectangle instead of degenerate arcs.
        If d <= 1 Then
            put.AddRectangle(r)
            Return put
        End If
        ' The four arcs run clockwise from the top-left corner, with start angles 180, 270, 0 and
        ' 90 and a 90-degree sweep each; the path joins consecutive arcs with straight edges, and
        ' CloseFigure links the last arc back to the first.
        put.AddArc(r.X, r.Y, d, d, 180, 90)
        put.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        put.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        put.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        put.CloseFigure()
        Return put
    End Function

    ''' <summary>
    ''' Each call returns a new StringFormat, which the caller must dispose; the center values fall
    ''' to both Case Else branches.
    ''' </summary>
    Friend Function FormatTeksta(ByVal poravnanje As ContentAlignment) As StringFormat
        Dim sf As New StringFormat()
        Select Case poravnanje
            Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                sf.Alignment = StringAlignment.Near
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                sf.Alignment = StringAlignment.Far
            Case Else
                sf.Alignment = StringAlignment.Center
        End Select
        Select Case poravnanje
            Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                sf.LineAlignment = StringAlignment.Near
            Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                sf.LineAlignment = StringAlignment.Far
            Case Else
                sf.LineAlignment = StringAlignment.Center
        End Select
        Return sf
    End Function
End Module
