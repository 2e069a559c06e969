''' <summary>Naslovna traka: prelaz StartColor - EndColor sleva nadesno i naslov Title belim slovima.</summary>
Public Class HeaderEx
    Inherits Control

    Private _startColor As Color = Color.FromArgb(89, 135, 214)
    Private _endColor As Color = Color.FromArgb(3, 56, 148)
    Private _title As String = ""

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        ' The header is not selectable and is out of the tab order, so clicking it never takes
        ' focus.
        SetStyle(ControlStyles.Selectable, False)
        TabStop = False
        ForeColor = Color.White
        Height = 21
    End Sub

    Public Property StartColor() As Color
        Get
            Return _startColor
        End Get
        Set(ByVal value As Color)
            _startColor = value
            ' Each setter invalidates, so a change shows on the next paint.
            Invalidate()
        End Set
    End Property

    Public Property EndColor() As Color
        Get
            Return _endColor
        End Get
        Set(ByVal value As Color)
            _endColor = value
            Invalidate()
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As Rectangle = ClientRectangle
        ' LinearGradientBrush throws for a rectangle with zero width or height, which occurs while
        ' the control is collapsed.
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        Using cetka As New Drawing2D.LinearGradientBrush(r, _startColor, _endColor, Drawing2D.LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(cetka, r)
        End Using
        ' With no title, only the gradient is painted.
        If String.IsNullOrEmpty(_title) Then Exit Sub
        Using cetka As New SolidBrush(ForeColor)
            Using sf As New StringFormat()
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                ' The text area starts 4 px from the left and spans the full height, so
                ' LineAlignment centres the title vertically, and a title that is too wide ends in
                ' an ellipsis. Example: on a 200 × 21 bar the text area is 196 × 21 at x = 4.
                e.Graphics.DrawString(_title, Font, cetka, New RectangleF(4, 0, r.Width - 4, r.Height), sf)
            End Using
        End Using
    End Sub

End Class
