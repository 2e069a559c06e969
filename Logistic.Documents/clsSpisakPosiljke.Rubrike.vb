Partial Public Class clsSpisakPosiljke

#Region "Zaglavlje"
    Private _BrojDokumenta As String = ""
    Private _BrojOriginalDokumenta As String = ""
    Private _Datum As Date
    Private _Opis As String = ""
    Private _Pozicija As String = ""
    Private _Napomena As String = ""
    Private _Postupak As Integer
    Private _KorisnikID As String = ""
    Private _OrgJedID As String = ""
    Private _VrstaDokumentaID As Integer
    Private _TipDokumenta As TipDokumenta = TipDokumenta.Lokalni
    Private _RedniBroj As Integer

    Public Property BrojDokumenta() As String
        Get
            Return _BrojDokumenta
        End Get
        Set(ByVal value As String)
            _BrojDokumenta = value
        End Set
    End Property
    Public Property BrojOriginalDokumenta() As String
        Get
            Return _BrojOriginalDokumenta
        End Get
        Set(ByVal value As String)
            _BrojOriginalDokumenta = value
        End Set
    End Property
    Public Property Datum() As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            _Datum = value
        End Set
    End Property
    Public Property Opis() As String
        Get
            Return _Opis
        End Get
        Set(ByVal value As String)
            _Opis = value
        End Set
    End Property
    Public Property Pozicija() As String
        Get
            Return _Pozicija
        End Get
        Set(ByVal value As String)
            _Pozicija = value
        End Set
    End Property
    Public Property Napomena() As String
        Get
            Return _Napomena
        End Get
        Set(ByVal value As String)
            _Napomena = value
        End Set
    End Property
    Public Property Postupak() As Integer
        Get
            Return _Postupak
        End Get
        Set(ByVal value As Integer)
            _Postupak = value
        End Set
    End Property
    Public Property KorisnikID() As String
        Get
            Return _KorisnikID
        End Get
        Set(ByVal value As String)
            _KorisnikID = value
        End Set
    End Property
    Public Property OrgJedID() As String
        Get
            Return _OrgJedID
        End Get
        Set(ByVal value As String)
            _OrgJedID = value
        End Set
    End Property
    Public Property VrstaDokumentaID() As Integer
        Get
            Return _VrstaDokumentaID
        End Get
        Set(ByVal value As Integer)
            _VrstaDokumentaID = value
        End Set
    End Property
    Public Property TipDokumenta() As TipDokumenta
        Get
            Return _TipDokumenta
        End Get
        Set(ByVal value As TipDokumenta)
            _TipDokumenta = value
        End Set
    End Property
    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            _RedniBroj = value
        End Set
    End Property
#End Region

#Region "Rubrike"
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB1P5 As String = ""
    Private _RUB1P6 As String = ""
    Private _RUB1P7 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB7P2 As String = ""
    Private _RUB7P3 As String = ""

    Public Property RUB1P1() As String
        Get
            Return _RUB1P1
        End Get
        Set(ByVal value As String)
            _RUB1P1 = value
        End Set
    End Property
    Public Property RUB1P2() As String
        Get
            Return _RUB1P2
        End Get
        Set(ByVal value As String)
            _RUB1P2 = value
        End Set
    End Property
    Public Property RUB1P3() As String
        Get
            Return _RUB1P3
        End Get
        Set(ByVal value As String)
            _RUB1P3 = value
        End Set
    End Property
    Public Property RUB1P4() As String
        Get
            Return _RUB1P4
        End Get
        Set(ByVal value As String)
            _RUB1P4 = value
        End Set
    End Property
    Public Property RUB1P5() As String
        Get
            Return _RUB1P5
        End Get
        Set(ByVal value As String)
            _RUB1P5 = value
        End Set
    End Property
    Public Property RUB1P6() As String
        Get
            Return _RUB1P6
        End Get
        Set(ByVal value As String)
            _RUB1P6 = value
        End Set
    End Property
    Public Property RUB1P7() As String
        Get
            Return _RUB1P7
        End Get
        Set(ByVal value As String)
            _RUB1P7 = value
        End Set
    End Property
    Public Property RUB2P1() As String
        Get
            Return _RUB2P1
        End Get
        Set(ByVal value As String)
            _RUB2P1 = value
        End Set
    End Property
    Public Property RUB3P1() As String
        Get
            Return _RUB3P1
        End Get
        Set(ByVal value As String)
            _RUB3P1 = value
        End Set
    End Property
    Public Property RUB4P1() As String
        Get
            Return _RUB4P1
        End Get
        Set(ByVal value As String)
            _RUB4P1 = value
        End Set
    End Property
    Public Property RUB5P1() As String
        Get
            Return _RUB5P1
        End Get
        Set(ByVal value As String)
            _RUB5P1 = value
        End Set
    End Property
    Public Property RUB6P1() As String
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As String)
            _RUB6P1 = value
        End Set
    End Property
    Public Property RUB7P1() As String
        Get
            Return _RUB7P1
        End Get
        Set(ByVal value As String)
            _RUB7P1 = value
        End Set
    End Property
    Public Property RUB7P2() As String
        Get
            Return _RUB7P2
        End Get
        Set(ByVal value As String)
            _RUB7P2 = value
        End Set
    End Property
    Public Property RUB7P3() As String
        Get
            Return _RUB7P3
        End Get
        Set(ByVal value As String)
            _RUB7P3 = value
        End Set
    End Property
#End Region

End Class
