Partial Public Class clsPrilozeneIsprave

#Region "Podaci"
    ''' <summary>
    ''' RedniBroj numbers the document itself, while NaimRBr and BrojDeklaracije tie it to its item
    ''' and declaration. clsNaimenovanje.KopirajPodatke overwrites those two on every copied
    ''' document with the target item's values.
    ''' </summary>
    Private _RedniBroj As Integer
    Private _NaimRBr As Integer
    Private _BrojDeklaracije As String = ""
    ''' <summary>
    ''' clsNaimenovanje.BrojeviIsprava compares Sifra untrimmed with = against "F01" and "U01", so a
    ''' code with surrounding spaces does not match and the document drops out of those lists.
    ''' </summary>
    Private _Sifra As String = ""
    Private _Zbirni As String = ""
    ''' <summary>
    ''' BrojeviIsprava trims OriginalDok before use, skips blank values and lists each repeated
    ''' value once, in collection order. For example, " 12/A", "12/A" and "7" under F01 yield "12/A,
    ''' 7". OriginalDok must not be Nothing, because Trim is called on it.
    ''' </summary>
    Private _OriginalDok As String = ""
    Private _BrojDok As String = ""
    ''' <summary>
    ''' Datum, Godina and Iznos are kept as text. Nothing here parses or validates them, so whatever
    ''' format a caller writes is kept.
    ''' </summary>
    Private _Datum As String = ""
    Private _Godina As String = ""
    Private _CI As String = ""
    Private _PIB As String = ""
    Private _Proizvod As String = ""
    Private _Valuta As String = ""
    Private _Iznos As String = ""
    Private _VrstaIsprave As String = ""
    ''' <summary>
    ''' Izabrana is an Integer that starts at 0. Every value in this class is a string or an
    ''' integer, so the MemberwiseClone in Kopija gives a copy whose later property changes never
    ''' reach the source.
    ''' </summary>
    Private _Izabrana As Integer

    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            _RedniBroj = value
        End Set
    End Property
    Public Property NaimRBr() As Integer
        Get
            Return _NaimRBr
        End Get
        Set(ByVal value As Integer)
            _NaimRBr = value
        End Set
    End Property
    Public Property BrojDeklaracije() As String
        Get
            Return _BrojDeklaracije
        End Get
        Set(ByVal value As String)
            _BrojDeklaracije = value
        End Set
    End Property
    Public Property Sifra() As String
        Get
            Return _Sifra
        End Get
        Set(ByVal value As String)
            _Sifra = value
        End Set
    End Property
    Public Property Zbirni() As String
        Get
            Return _Zbirni
        End Get
        Set(ByVal value As String)
            _Zbirni = value
        End Set
    End Property
    Public Property OriginalDok() As String
        Get
            Return _OriginalDok
        End Get
        Set(ByVal value As String)
            _OriginalDok = value
        End Set
    End Property
    Public Property BrojDok() As String
        Get
            Return _BrojDok
        End Get
        Set(ByVal value As String)
            _BrojDok = value
        End Set
    End Property
    Public Property Datum() As String
        Get
            Return _Datum
        End Get
        Set(ByVal value As String)
            _Datum = value
        End Set
    End Property
    Public Property Godina() As String
        Get
            Return _Godina
        End Get
        Set(ByVal value As String)
            _Godina = value
        End Set
    End Property
    Public Property CI() As String
        Get
            Return _CI
        End Get
        Set(ByVal value As String)
            _CI = value
        End Set
    End Property
    Public Property PIB() As String
        Get
            Return _PIB
        End Get
        Set(ByVal value As String)
            _PIB = value
        End Set
    End Property
    Public Property Proizvod() As String
        Get
            Return _Proizvod
        End Get
        Set(ByVal value As String)
            _Proizvod = value
        End Set
    End Property
    Public Property Valuta() As String
        Get
            Return _Valuta
        End Get
        Set(ByVal value As String)
            _Valuta = value
        End Set
    End Property
    Public Property Iznos() As String
        Get
            Return _Iznos
        End Get
        Set(ByVal value As String)
            _Iznos = value
        End Set
    End Property
    Public Property VrstaIsprave() As String
        Get
            Return _VrstaIsprave
        End Get
        Set(ByVal value As String)
            _VrstaIsprave = value
        End Set
    End Property
    Public Property Izabrana() As Integer
        Get
            Return _Izabrana
        End Get
        Set(ByVal value As Integer)
            _Izabrana = value
        End Set
    End Property
#End Region

End Class
