''' <summary>Natpis sa tankim okvirom u boji BorderColor (Transparent: bez okvira).</summary>
Public Class LabelEx
    Inherits Label

    Private _borderColor As Color = Color.DarkGray

    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Any fully transparent colour, Color.Transparent included, skips the border. The base
        ' label has already painted the background and text underneath it.
        If _borderColor.IsEmpty OrElse _borderColor.A = 0 Then Exit Sub
        Using olovka As New Pen(_borderColor)
            ' Width − 1 and Height − 1 keep the outline's right and bottom edges inside the client
            ' area.
            e.Graphics.DrawRectangle(olovka, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

End Class
