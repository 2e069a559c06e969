Imports System.Collections.ObjectModel

''' <summary>
''' Traka sa dugmadima ToolbarButtonEx. Pozadina je prelaz BackColor - BackColor2 (preko njega
''' slika Image/BackgroundImage), donja ivica dve linije LineColor i LineColor2. Vidljiva dugmad
''' iz Buttons ređaju se s leva nadesno; sakriveno dugme ne ostavlja prazninu.
''' </summary>
Public Class ToolBarEx
    Inherits Panel

    Private _backColor2 As Color = Color.White
    Private _lineColor As Color = Color.SteelBlue
    Private _lineColor2 As Color = Color.Lavender
    Private _image As Image
    ''' <summary>
    ''' Setting ButtonSize neither invalidates nor re-lays out the bar; OnLayout places buttons by
    ''' each button's own Width.
    ''' </summary>
    Private _buttonSize As Size = New Size(52, 56)
    ''' <summary>
    ''' The collection gets this bar so that InsertItem and RemoveItem can add and remove the
    ''' buttons as child controls of this panel.
    ''' </summary>
    Private ReadOnly _buttons As New ToolbarButtonCollection(Me)

    Public Sub New()
        ' UserPaint with AllPaintingInWmPaint leaves all background drawing to OnPaintBackground,
        ' and ResizeRedraw repaints on every resize so the gradient and the bottom lines follow
        ' the new height.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Dock = DockStyle.Top
        ' The default button height of 56 leaves the last two rows (56 and 57) for the two bottom
        ' lines drawn in OnPaintBackground.
        Height = 58
    End Sub

#Region "Osobine"
    Public ReadOnly Property Buttons() As ToolbarButtonCollection
        Get
            Return _buttons
        End Get
    End Property

    Public Property BackColor2() As Color
        Get
            Return _backColor2
        End Get
        Set(ByVal value As Color)
            _backColor2 = value
            Invalidate()
        End Set
    End Property

    Public Property LineColor() As Color
        Get
            Return _lineColor
        End Get
        Set(ByVal value As Color)
            _lineColor = value
            Invalidate()
        End Set
    End Property

    Public Property LineColor2() As Color
        Get
            Return _lineColor2
        End Get
        Set(ByVal value As Color)
            _lineColor2 = value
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

    Public Property ButtonSize() As Size
        Get
            Return _buttonSize
        End Get
        Set(ByVal value As Size)
            _buttonSize = value
        End Set
    End Property
#End Region

#Region "Raspored i crtanje"
    Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
        MyBase.OnLayout(levent)
        ' With no buttons the base layout is all that runs.
        If _buttons.Count = 0 Then Exit Sub
        ' x accumulates widths of visible buttons only, so hidden ones leave no gap: widths 52,
        ' hidden, 40 give positions 0 and 52, all at the top edge.
        Dim x As Integer = 0
        For Each dugme As ToolbarButtonEx In _buttons
            If dugme.Visible Then
                dugme.Location = New Point(x, 0)
                x += dugme.Width
            End If
        Next
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        Dim r As Rectangle = ClientRectangle
        ' A LinearGradientBrush cannot be built on an empty rectangle, which happens while the
        ' panel is collapsed or minimized.
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        Using cetka As New Drawing2D.LinearGradientBrush(r, BackColor, _backColor2, Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(cetka, r)
        End Using
        ' Image takes precedence over BackgroundImage; either one is stretched over the whole
        ' client area on top of the gradient.
        Dim slika As Image = If(_image, BackgroundImage)
        If slika IsNot Nothing Then e.Graphics.DrawImage(slika, r)
        Using olovka As New Pen(_lineColor)
            ' Bottom is exclusive, so Bottom - 1 is the last visible row: with Height 58 the lines
            ' are rows 56 and 57.
            e.Graphics.DrawLine(olovka, 0, r.Bottom - 2, r.Right, r.Bottom - 2)
        End Using
        Using olovka As New Pen(_lineColor2)
            e.Graphics.DrawLine(olovka, 0, r.Bottom - 1, r.Right, r.Bottom - 1)
        End Using
    End Sub
#End Region

End Class

''' <summary>Dugmad trake; dodato dugme postaje i kontrola trake.</summary>
Public Class ToolbarButtonCollection
    Inherits Collection(Of ToolbarButtonEx)

    Private ReadOnly _traka As ToolBarEx

    ''' <summary>
    ''' Only code in this assembly can create the collection, so each collection belongs to exactly
    ''' one bar.
    ''' </summary>
    Friend Sub New(ByVal traka As ToolBarEx)
        _traka = traka
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ToolbarButtonEx)
        MyBase.InsertItem(index, item)
        ' The Contains check keeps a button that is already a child of the bar from being added
        ' twice; PerformLayout positions the new button at once.
        If Not _traka.Controls.Contains(item) Then _traka.Controls.Add(item)
        _traka.PerformLayout()
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        ' The item is read before removal because afterwards the index no longer refers to it.
        Dim item As ToolbarButtonEx = Me(index)
        MyBase.RemoveItem(index)
        _traka.Controls.Remove(item)
    End Sub
End Class
