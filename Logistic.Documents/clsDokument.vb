''' <summary>
''' Zaglavlje dokumenta (broj, datum, opis, pozicija, napomena, postupak, korisnik, org. jedinica, vrsta
''' i tip), isto za JCI, sažetu deklaraciju i ostale obrasce; kolone tabela i XML nose ova imena.
''' </summary>
Public MustInherit Class clsDokument

#Region "Zaglavlje"
    ''' <summary>
    ''' Each string field starts as "" rather than Nothing, so a new document reads back empty text.
    ''' The setters below store whatever they are given, Nothing included, with no trimming or
    ''' checks, so that guarantee lasts only until a caller assigns Nothing.
    ''' </summary>
    Private _BrojDokumenta As String = ""
    ''' <summary>
    ''' This field is kept apart from BrojDokumenta. Nothing in this class links the two, so setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Private _BrojOriginalDokumenta As String = ""
    ''' <summary>
    ''' This field keeps the default Date value until a caller sets it. No code here fills it in.
    ''' </summary>
    Private _Datum As Date
    Private _Opis As String = ""
    Private _Pozicija As String = ""
    Private _Napomena As String = ""
    ''' <summary>
    ''' Postupak and VrstaDokumentaID stay at 0 until assigned, and neither setter restricts the
    ''' range.
    ''' </summary>
    Private _Postupak As Integer
    Private _KorisnikID As String = ""
    Private _OrgJedID As String = ""
    Private _VrstaDokumentaID As Integer
    ''' <summary>
    ''' A new document is Lokalni until a caller sets another TipDokumenta.
    ''' </summary>
    Private _TipDokumenta As TipDokumenta = TipDokumenta.Lokalni

    ''' <summary>
    ''' Each property in this class passes straight through to its backing field. There is no
    ''' validation, change notification or side effect, so a derived form sees exactly what was last
    ''' stored.
    ''' </summary>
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
#End Region

End Class
