''' <summary>
''' Trosak iz rubrike 44 raspodeljen na naimenovanje, u valuti fakture.
''' </summary>
Partial Public Class clsTrosakR44

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies Iznos into OrigIznos as well, e.g. 150.00 sets both to 150.00.
    ''' </summary>
    Public Sub New(ByVal Sifra As String, ByVal Iznos As Decimal, ByVal CarPor As Integer, ByVal TipTroska As Integer, ByVal Rasporedjeni As Boolean)
        _Sifra = Sifra
        _Iznos = Iznos
        _OrigIznos = Iznos
        _CarPor = CarPor
        _TipTroska = TipTroska
        _Rasporedjeni = Rasporedjeni
    End Sub

    ''' <summary>
    ''' This is a shallow copy, but every field is a value type or an immutable string, so edits to
    ''' the copy never reach the original.
    ''' </summary>
    Public Function Kopija() As clsTrosakR44
        Return CType(Me.MemberwiseClone(), clsTrosakR44)
    End Function

End Class
