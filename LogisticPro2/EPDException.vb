''' <summary>Greška slanja isprave carini: opis greške (Opis, i poruka izuzetka) i poslati dokument (Info).</summary>
Public Class EPDException
    Inherits Exception

    Private _Opis As String
    Private _Info As String

    Public Sub New(ByVal Opis As String, ByVal Info As String)
        MyBase.New(Opis)
        _Opis = Opis
        _Info = Info
    End Sub

    Public ReadOnly Property Opis() As String
        Get
            Return _Opis
        End Get
    End Property

    Public ReadOnly Property Info() As String
        Get
            Return _Info
        End Get
    End Property

End Class
