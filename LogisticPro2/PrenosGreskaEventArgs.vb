''' <summary>Greška u prenosu (EPD, NAP): kratak opis za poruku korisniku i detalji (Info) za log.</summary>
Public Class PrenosGreskaEventArgs
    Inherits EventArgs

    Private _Opis As String
    Private _Info As String

    Public Sub New(ByVal Opis As String, ByVal Info As String)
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
