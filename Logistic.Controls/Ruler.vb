''' <summary>
''' Lenjir u milimetrima iznad (HorizontalRuler) i levo od (VerticalRuler) površine za štampu.
''' Razmera je odnos ekrana i papira (0,9: milimetar papira je 0,9 mm na ekranu): kratka crta
''' svaki milimetar, srednja na 5, duga sa brojem na 10 milimetara papira.
''' </summary>
Public MustInherit Class RulerBase
    Inherits Control

    ''' <summary>
    ''' Screen-to-paper scale. At 1.0, one paper millimetre spans one millimetre at the screen DPI.
    ''' </summary>
    Private _razmera As Double = 1.0R

    Protected Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, False)
        TabStop = False
        BackColor = Color.White
        ForeColor = Color.DimGray
        Font = New Font("Tahoma", 6.75!)
    End Sub

    Public Property Razmera() As Double
        Get
            Return _razmera
        End Get
        Set(ByVal value As Double)
            _razmera = value
            Invalidate()
        End Set
    End Property

    Protected MustOverride ReadOnly Property Horizontalan() As Boolean

    ''' <summary>Piksela ekrana po milimetru papira.</summary>
    Public Function PikselaPoMilimetru(ByVal dpi As Single) As Double
        ' Example: 96 DPI and Razmera 0.9 give 96 / 25.4 × 0.9 ≈ 3.40 px per millimetre.
        Return dpi / 25.4R * _razmera
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        ' A horizontal ruler uses the horizontal DPI and a vertical ruler the vertical DPI.
        Dim korak As Double = PikselaPoMilimetru(If(Horizontalan, g.DpiX, g.DpiY))
        ' With a zero or negative step, no tick would ever pass the control's length, and the loop
        ' below could not end.
        If korak <= 0 Then Exit Sub
        Dim duzina As Integer = If(Horizontalan, Width, Height)
        Dim dubina As Integer = If(Horizontalan, Height, Width)
        Using olovka As New Pen(ForeColor)
            Using cetka As New SolidBrush(ForeColor)
                Dim mm As Integer = 0
                Do
                    ' Each position is rounded from mm × korak rather than summed, so rounding
                    ' errors do not build up. The loop stops at the first tick past the control's
                    ' length.
                    Dim poz As Integer = CInt(Math.Round(mm * korak))
                    If poz > duzina Then Exit Do
                    ' Ticks rise from the bottom edge of a horizontal ruler and from the right
                    ' edge of a vertical one. On a 20 px deep ruler they are 10 px long every 10
                    ' mm, 6 px every 5 mm and 4 px otherwise.
                    Dim crta As Integer = If(mm Mod 10 = 0, dubina \ 2, If(mm Mod 5 = 0, dubina \ 3, dubina \ 5))
                    If Horizontalan Then
                        g.DrawLine(olovka, poz, dubina - crta, poz, dubina)
                        ' Labels skip 0 and sit 1 px past their tick, along the top or left edge.
                        If mm Mod 10 = 0 AndAlso mm > 0 Then g.DrawString(mm.ToString(), Font, cetka, poz + 1, 0)
                    Else
                        g.DrawLine(olovka, dubina - crta, poz, dubina, poz)
                        If mm Mod 10 = 0 AndAlso mm > 0 Then g.DrawString(mm.ToString(), Font, cetka, 0, poz + 1)
                    End If
                    mm += 1
                Loop
            End Using
        End Using
    End Sub

End Class

Public Class HorizontalRuler
    Inherits RulerBase

    Protected Overrides ReadOnly Property Horizontalan() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Public Class VerticalRuler
    Inherits RulerBase

    Protected Overrides ReadOnly Property Horizontalan() As Boolean
        Get
            Return False
        End Get
    End Property
End Class
