''' <summary>
''' Polje za štampu na EditorSurface: pravougaonik sa tekstom rubrike. Mišem se prevlači (sva
''' izabrana polja zajedno), a za donji desni ugao menja veličinu. Položaj i veličina čitaju se
''' i zadaju i u milimetrima ekrana (LeftInMilimeters ...), po rezoluciji ekrana.
''' </summary>
Public Class PrintField
    Inherits Control

    ''' <summary>
    ''' Side, in pixels, of the square resize handle in the bottom-right corner. It is also the
    ''' smallest width or height a mouse resize allows.
    ''' </summary>
    Private Const Rucica As Integer = 6
    Private _selected As Boolean = False
    Private _textAlign As ContentAlignment = ContentAlignment.MiddleLeft
    Private _pocetakMisa As Point
    Private _menjaVelicinu As Boolean = False
    ''' <summary>
    ''' Becomes True once the current press has moved or resized something, so OnMouseUp raises
    ''' FieldMoved only for a real change.
    ''' </summary>
    Private _pomereno As Boolean = False

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, True)
        BackColor = Color.FromArgb(227, 239, 255)
        ForeColor = Color.MidnightBlue
        Size = New Size(80, 18)
    End Sub

#Region "Osobine"
    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            _selected = value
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

    Public ReadOnly Property Surface() As EditorSurface
        Get
            ' Returns Nothing when the field is not placed directly on an EditorSurface, and the
            ' mouse code then acts on this field alone.
            Return TryCast(Parent, EditorSurface)
        End Get
    End Property
#End Region

#Region "Milimetri"
    Private Function DpiX() As Single
        Using g As Graphics = CreateGraphics()
            Return g.DpiX
        End Using
    End Function

    Private Function DpiY() As Single
        Using g As Graphics = CreateGraphics()
            Return g.DpiY
        End Using
    End Function

    Private Shared Function UMilimetre(ByVal piksela As Integer, ByVal dpi As Single) As Decimal
        ' Converts pixels to millimetres rounded to two decimals: 80 px at 96 DPI gives 80 × 25.4
        ' / 96 = 21.17 mm.
        Return Math.Round(CDec(piksela) * 25.4D / CDec(dpi), 2)
    End Function

    Private Shared Function UPiksele(ByVal milimetara As Decimal, ByVal dpi As Single) As Integer
        ' Converts millimetres back to whole pixels: 21.17 mm at 96 DPI gives 80.01, which rounds
        ' to 80 px.
        Return CInt(Math.Round(milimetara / 25.4D * CDec(dpi)))
    End Function

    Public Property LeftInMilimeters() As Decimal
        Get
            Return UMilimetre(Left, DpiX())
        End Get
        Set(ByVal value As Decimal)
            Left = UPiksele(value, DpiX())
        End Set
    End Property

    Public Property TopInMilimeters() As Decimal
        Get
            Return UMilimetre(Top, DpiY())
        End Get
        Set(ByVal value As Decimal)
            Top = UPiksele(value, DpiY())
        End Set
    End Property

    Public Property WidthInMilimeters() As Decimal
        Get
            Return UMilimetre(Width, DpiX())
        End Get
        Set(ByVal value As Decimal)
            ' Width and height never drop below 1 px, while left and top have no lower limit.
            Width = Math.Max(1, UPiksele(value, DpiX()))
        End Set
    End Property

    Public Property HeightInMilimeters() As Decimal
        Get
            Return UMilimetre(Height, DpiY())
        End Get
        Set(ByVal value As Decimal)
            Height = Math.Max(1, UPiksele(value, DpiY()))
        End Set
    End Property
#End Region

#Region "Mis i tastatura"
    Private Function NaRucici(ByVal p As Point) As Boolean
        ' True inside the bottom-right Rucica × Rucica square. For an 80 × 18 field that means X ≥
        ' 74 and Y ≥ 12.
        Return p.X >= Width - Rucica AndAlso p.Y >= Height - Rucica
    End Function

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim povrsina As EditorSurface = Surface
        If povrsina IsNot Nothing Then
            ' Ctrl adds this field to the group. A plain click on an unselected field makes it the
            ' only selection. A plain click on a field already selected keeps the group and only
            ' makes this field primary, so a group drag can start from any member.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                povrsina.SelectField(Me, True)
            ElseIf Not _selected Then
                povrsina.SelectField(Me, False)
            Else
                povrsina.SelectedFieldInGroup = Me
            End If
        Else
            Selected = True
        End If
        _pocetakMisa = e.Location
        ' A press on the handle starts a resize of this field only, and a press anywhere else
        ' starts a move.
        _menjaVelicinu = NaRucici(e.Location)
        _pomereno = False
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If e.Button = MouseButtons.Left AndAlso _selected Then
            ' While moving, the field travels with the cursor, so offsets stay measured from the
            ' press point. A resize does not move the field, so the press point advances after
            ' each step. Example: a press at (75, 15) on an 80 × 18 field, then a move to (78,
            ' 16), gives a size of 83 × 19.
            Dim dx As Integer = e.X - _pocetakMisa.X
            Dim dy As Integer = e.Y - _pocetakMisa.Y
            If dx = 0 AndAlso dy = 0 Then Exit Sub
            _pomereno = True
            If _menjaVelicinu Then
                ' Size is kept at least Rucica, so the handle stays inside the field and can be
                ' grabbed again.
                Size = New Size(Math.Max(Rucica, Width + dx), Math.Max(Rucica, Height + dy))
                _pocetakMisa = e.Location
            ElseIf Surface IsNot Nothing Then
                ' Moves every selected field, this one included, by the same offset.
                Surface.PomeriIzabrana(dx, dy)
            Else
                Location = New Point(Left + dx, Top + dy)
            End If
        Else
            ' With no drag under way, the cursor shows whether a press here would resize or move.
            Cursor = If(NaRucici(e.Location), Cursors.SizeNWSE, Cursors.SizeAll)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' FieldMoved is raised once per drag or resize, not on every mouse move.
        If _pomereno AndAlso Surface IsNot Nothing Then Surface.JaviPomeranje(Me)
        _pomereno = False
        _menjaVelicinu = False
    End Sub

    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        Select Case keyData And Keys.KeyCode
            ' Otherwise arrow keys are used for focus navigation and would never reach OnKeyDown.
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Return True
        End Select
        Return MyBase.IsInputKey(keyData)
    End Function

    ''' <summary>Strelice pomeraju izabrana polja za jedan piksel, sa Shift menjaju veličinu.</summary>
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' A KeyDown handler that sets Handled stops the arrow-key handling below.
        If e.Handled OrElse Surface Is Nothing Then Exit Sub
        Dim dx As Integer = 0, dy As Integer = 0
        Select Case e.KeyCode
            Case Keys.Left : dx = -1
            Case Keys.Right : dx = 1
            Case Keys.Up : dy = -1
            Case Keys.Down : dy = 1
            Case Else : Exit Sub
        End Select
        ' Shift resizes every selected field by one pixel, with a 1 px minimum, which is smaller
        ' than the mouse minimum of Rucica. For example, Shift+Left makes an 80 px wide field 79
        ' px wide. FieldMoved follows every press.
        If e.Shift Then
            For Each polje As PrintField In Surface.SelectedFields
                polje.Size = New Size(Math.Max(1, polje.Width + dx), Math.Max(1, polje.Height + dy))
            Next
        Else
            Surface.PomeriIzabrana(dx, dy)
        End If
        Surface.JaviPomeranje(Me)
        e.Handled = True
    End Sub
#End Region

#Region "Crtanje"
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        Using sf As StringFormat = FormatTeksta(_textAlign)
            sf.FormatFlags = StringFormatFlags.NoWrap
            sf.Trimming = StringTrimming.EllipsisCharacter
            Using cetka As New SolidBrush(ForeColor)
                e.Graphics.DrawString(Text, Font, cetka, New RectangleF(1, 1, Width - 2, Height - 2), sf)
            End Using
        End Using
        Using olovka As New Pen(If(_selected, Color.RoyalBlue, Color.DarkGray))
            If Not _selected Then olovka.DashStyle = Drawing2D.DashStyle.Dot
            e.Graphics.DrawRectangle(olovka, r)
        End Using
        If _selected Then
            ' The primary field's handle is RoyalBlue and other selected handles are SteelBlue,
            ' which is why EditorSurface repaints both fields when the primary changes.
            Dim boja As Color = If(Surface IsNot Nothing AndAlso Surface.SelectedFieldInGroup Is Me, Color.RoyalBlue, Color.SteelBlue)
            Using cetka As New SolidBrush(boja)
                e.Graphics.FillRectangle(cetka, Width - Rucica, Height - Rucica, Rucica, Rucica)
            End Using
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub
#End Region

End Class
