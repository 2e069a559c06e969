''' <summary>Razdelnik panela čija je pozadina slika BackgroundImage razvučena po celoj dužini.</summary>
Public Class SplitterEx
    Inherits Splitter

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If BackgroundImage IsNot Nothing Then e.Graphics.DrawImage(BackgroundImage, ClientRectangle)
    End Sub

End Class
