Imports System.Drawing.Printing

''' <summary>
''' Štampa na štampač (ne pregled). Obrasci crtaju u stotim delovima inča od ivice papira (PageUnit
''' Display). Pod Mono-om (libgdiplus, CUPS) crtanje teksta na štampač meša tačke i stote delove inča,
''' pa tekst ne bi stao u svoje polje: tamo se strana crta na sliku od 200 tačaka po inču, isto kao u
''' pregledu, i slika ide na štampač. Na Windows-u štampa ide pravo na štampač.
''' </summary>
Public Class clsKontrolerStampe
    Inherits PrintController

    Private Const TackaPoIncu As Integer = 200
    Private Shared ReadOnly _Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private ReadOnly _Stampac As New StandardPrintController
    Private _Strana As Graphics
    Private _Slika As Bitmap
    Private _Crtanje As Graphics

    Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        _Stampac.OnStartPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        _Strana = _Stampac.OnStartPage(document, e)
        If Not _Mono Then Return _Strana
        _Slika = New Bitmap(CInt(e.PageBounds.Width * TackaPoIncu / 100), CInt(e.PageBounds.Height * TackaPoIncu / 100))
        _Slika.SetResolution(TackaPoIncu, TackaPoIncu)
        _Crtanje = Graphics.FromImage(_Slika)
        _Crtanje.Clear(Color.White)
        _Crtanje.PageUnit = GraphicsUnit.Pixel
        _Crtanje.ScaleTransform(TackaPoIncu / 100.0F, TackaPoIncu / 100.0F)
        Return _Crtanje
    End Function

    Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
        If _Slika IsNot Nothing Then
            _Crtanje.Dispose()
            _Strana.DrawImage(_Slika, New Rectangle(0, 0, e.PageBounds.Width, e.PageBounds.Height))
            _Slika.Dispose()
            _Slika = Nothing
        End If
        _Stampac.OnEndPage(document, e)
    End Sub

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        _Stampac.OnEndPrint(document, e)
    End Sub

End Class
