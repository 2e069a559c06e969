Imports System.Drawing.Drawing2D

''' <summary>
''' Vodoravna ili uspravna linija debljine Sirina, u boji ForeColor i stilu Style, iscrtana
''' kroz sredinu kontrole.
''' </summary>
Public Class Line
    Inherits Control

    Private _horizontalna As Boolean = True
    ''' <summary>
    ''' A width below 1 is still painted with a 1 px pen, because of the Math.Max in OnPaint.
    ''' </summary>
    Private _sirina As Integer = 1
    Private _style As DashStyle = DashStyle.Solid

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, False)
        TabStop = False
    End Sub

    Public Property Horizontalna() As Boolean
        Get
            Return _horizontalna
        End Get
        Set(ByVal value As Boolean)
            _horizontalna = value
            Invalidate()
        End Set
    End Property

    Public Property Sirina() As Integer
        Get
            Return _sirina
        End Get
        Set(ByVal value As Integer)
            _sirina = value
            Invalidate()
        End Set
    End Property

    Public Property Style() As DashStyle
        Get
            Return _style
        End Get
        Set(ByVal value As DashStyle)
            _style = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using olovka As New Pen(ForeColor, Math.Max(1, _sirina))
            olovka.DashStyle = _style
            ' Tanka linija ide na ceo piksel, da je ne odseče ivica kontrole visoke jedan piksel.
            If _horizontalna Then
                ' For a 1 px line, the integer division picks the upper of the two middle rows:
                ' Height 1 gives y = 0 and Height 10 gives y = 4. Thicker pens use the exact
                ' centre: Height 10 gives y = 5, and a 4 px pen covers about 3 to 7.
                Dim y As Single = If(_sirina <= 1, (Height - 1) \ 2, Height / 2.0F)
                ' The line spans the whole width of the control, from x = 0 to Width.
                e.Graphics.DrawLine(olovka, 0, y, Width, y)
            Else
                ' The same rule applies to a vertical line, measured across Width.
                Dim x As Single = If(_sirina <= 1, (Width - 1) \ 2, Width / 2.0F)
                e.Graphics.DrawLine(olovka, x, 0, x, Height)
            End If
        End Using
    End Sub

End Class
