''' <summary>
''' Korisnik programa. KorisnikID je JMBG; Uloga: 0 administrator, 1 korisnik, 2 ne radi, 3 napredni korisnik.
''' </summary>
Public Class clsKorisnik

#Region "Podaci"

    ''' <summary>
    ''' String fields start as empty strings, so ImePrezime and other readers get "" rather than
    ''' Nothing for a user that was never filled in.
    ''' </summary>
    Private _KorisnikID As String = ""
    Private _KorisnickoIme As String = ""
    ''' <summary>
    ''' Stored and returned exactly as assigned; this class applies no transformation to the value.
    ''' </summary>
    Private _Lozinka As String = ""
    Private _Ime As String = ""
    Private _Prezime As String = ""
    ''' <summary>
    ''' Defaults to 0 for a new instance. Per the class summary that is the administrator value, so
    ''' an object whose Uloga is never set carries that role.
    ''' </summary>
    Private _Uloga As Integer
    Private _OrgJedID As String = ""
    Private _BrojAgenta As String = ""
    Private _PristupniKod As String = ""
    Private _SNSertifikat As String = ""

#End Region

#Region "Properties"

    Public Property KorisnikID() As String
        Get
            Return _KorisnikID
        End Get
        Set(ByVal value As String)
            _KorisnikID = value
        End Set
    End Property

    Public Property KorisnickoIme() As String
        Get
            Return _KorisnickoIme
        End Get
        Set(ByVal value As String)
            _KorisnickoIme = value
        End Set
    End Property

    Public Property Lozinka() As String
        Get
            Return _Lozinka
        End Get
        Set(ByVal value As String)
            _Lozinka = value
        End Set
    End Property

    Public Property Ime() As String
        Get
            Return _Ime
        End Get
        Set(ByVal value As String)
            _Ime = value
        End Set
    End Property

    Public Property Prezime() As String
        Get
            Return _Prezime
        End Get
        Set(ByVal value As String)
            _Prezime = value
        End Set
    End Property

    ''' <summary>
    ''' Any integer is accepted; nothing limits it to the values listed in the summary.
    ''' </summary>
    Public Property Uloga() As Integer
        Get
            Return _Uloga
        End Get
        Set(ByVal value As Integer)
            _Uloga = value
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

    Public Property BrojAgenta() As String
        Get
            Return _BrojAgenta
        End Get
        Set(ByVal value As String)
            _BrojAgenta = value
        End Set
    End Property

    Public Property PristupniKod() As String
        Get
            Return _PristupniKod
        End Get
        Set(ByVal value As String)
            _PristupniKod = value
        End Set
    End Property

    Public Property SNSertifikat() As String
        Get
            Return _SNSertifikat
        End Get
        Set(ByVal value As String)
            _SNSertifikat = value
        End Set
    End Property

    Public ReadOnly Property ImePrezime() As String
        Get
            ' Trim drops the joining space when one part is empty, e.g. Ime "Ana" with Prezime ""
            ' gives "Ana", and both empty give "". The & operator treats a Nothing part as "", so
            ' no exception is thrown.
            Return (_Ime & " " & _Prezime).Trim()
        End Get
    End Property

#End Region

End Class
