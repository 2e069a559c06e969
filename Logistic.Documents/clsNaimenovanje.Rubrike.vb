Partial Public Class clsNaimenovanje

#Region "Podaci"
    ''' <summary>
    ''' _RedniBroj has no initialiser, so it starts at 0, and a value of 0 cannot be told apart from
    ''' one that was never set.
    ''' </summary>
    Private _RedniBroj As Integer
    ''' <summary>
    ''' The string fields in this region start as "", while the numeric and Boolean fields take
    ''' their type defaults of 0 and False.
    ''' </summary>
    Private _BrojDeklaracije As String = ""
    Private _MRN As String = ""
    ''' <summary>
    ''' _Izabran is an Integer, not a Boolean, so any integer value can be stored; this class never
    ''' checks or limits its range.
    ''' </summary>
    Private _Izabran As Integer
    ''' <summary>
    ''' _ImaEUR and _SpecEUR are separate fields, and nothing in this class ties them together, so
    ''' setting one never updates the other.
    ''' </summary>
    Private _ImaEUR As Boolean
    ''' <summary>
    ''' _SpecEUR has no initialiser, so it holds the default value of TipSpecifikacijeEUR until one
    ''' is assigned.
    ''' </summary>
    Private _SpecEUR As TipSpecifikacijeEUR
    ''' <summary>
    ''' SpecifikacijaIsprava and SpecifikacijaR44 are independent flags; both can be True at once,
    ''' because nothing here makes them exclusive.
    ''' </summary>
    Private _SpecifikacijaIsprava As Boolean
    Private _SpecifikacijaR44 As Boolean
    ''' <summary>
    ''' _StopaCarine is a Decimal, so a value such as 7.5 is kept exactly as 7.5 with no binary
    ''' rounding, and the setter applies no conversion.
    ''' </summary>
    Private _StopaCarine As Decimal
    Private _SifraAkciza As String = ""
    ''' <summary>
    ''' _KorigovanaCena is stored apart from _ObracunajKorigovanu: setting the flag neither computes
    ''' nor clears the price, and setting the price does not set the flag.
    ''' </summary>
    Private _KorigovanaCena As Decimal
    Private _ObracunajKorigovanu As Boolean
    ''' <summary>
    ''' _BrutoTemp is a plain Decimal like the others, starting at 0 and changed only through its
    ''' setter.
    ''' </summary>
    Private _BrutoTemp As Decimal

    ''' <summary>
    ''' Every property in both regions passes straight through to its backing field with no
    ''' validation, so negative numbers, Nothing strings and any integer value are accepted as they
    ''' are.
    ''' </summary>
    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            _RedniBroj = value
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
    Public Property MRN() As String
        Get
            Return _MRN
        End Get
        Set(ByVal value As String)
            _MRN = value
        End Set
    End Property
    Public Property Izabran() As Integer
        Get
            Return _Izabran
        End Get
        Set(ByVal value As Integer)
            _Izabran = value
        End Set
    End Property
    Public Property ImaEUR() As Boolean
        Get
            Return _ImaEUR
        End Get
        Set(ByVal value As Boolean)
            _ImaEUR = value
        End Set
    End Property
    Public Property SpecEUR() As TipSpecifikacijeEUR
        Get
            Return _SpecEUR
        End Get
        Set(ByVal value As TipSpecifikacijeEUR)
            _SpecEUR = value
        End Set
    End Property
    Public Property SpecifikacijaIsprava() As Boolean
        Get
            Return _SpecifikacijaIsprava
        End Get
        Set(ByVal value As Boolean)
            _SpecifikacijaIsprava = value
        End Set
    End Property
    Public Property SpecifikacijaR44() As Boolean
        Get
            Return _SpecifikacijaR44
        End Get
        Set(ByVal value As Boolean)
            _SpecifikacijaR44 = value
        End Set
    End Property
    Public Property StopaCarine() As Decimal
        Get
            Return _StopaCarine
        End Get
        Set(ByVal value As Decimal)
            _StopaCarine = value
        End Set
    End Property
    Public Property SifraAkciza() As String
        Get
            Return _SifraAkciza
        End Get
        Set(ByVal value As String)
            _SifraAkciza = value
        End Set
    End Property
    Public Property KorigovanaCena() As Decimal
        Get
            Return _KorigovanaCena
        End Get
        Set(ByVal value As Decimal)
            _KorigovanaCena = value
        End Set
    End Property
    Public Property ObracunajKorigovanu() As Boolean
        Get
            Return _ObracunajKorigovanu
        End Get
        Set(ByVal value As Boolean)
            _ObracunajKorigovanu = value
        End Set
    End Property
    Public Property BrutoTemp() As Decimal
        Get
            Return _BrutoTemp
        End Get
        Set(ByVal value As Decimal)
            _BrutoTemp = value
        End Set
    End Property
#End Region

#Region "Rubrike"
    ''' <summary>
    ''' _RUB31P1 is an Integer, while the other three RUB31 parts are strings; within this region
    ''' the numbering goes from 31 to 33 and from 43 to 45.
    ''' </summary>
    Private _RUB31P1 As Integer
    Private _RUB31P2 As String = ""
    Private _RUB31P3 As String = ""
    Private _RUB31P4 As String = ""
    Private _RUB33P1 As String = ""
    Private _RUB33P2 As String = ""
    Private _RUB33P3 As String = ""
    Private _RUB33P4I As String = ""
    Private _RUB33P4II As String = ""
    Private _RUB33P5I As String = ""
    Private _RUB33P5II As String = ""
    Private _RUB34P1 As String = ""
    Private _RUB34P2 As String = ""
    ''' <summary>
    ''' The numeric fields in this region default to 0: the Decimals _RUB35P1, _RUB38P1, _RUB41P1,
    ''' _RUB42P1, _RUB45P1 and _RUB46P1, and the Integers _RUB31P1, _RUB40P5 and _RUB43P1. A freshly
    ''' created item therefore reads zero in them rather than an empty value.
    ''' </summary>
    Private _RUB35P1 As Decimal
    Private _RUB36P1 As String = ""
    Private _RUB37P1I As String = ""
    Private _RUB37P1II As String = ""
    Private _RUB37P2 As String = ""
    Private _RUB38P1 As Decimal
    Private _RUB39P1 As String = ""
    Private _RUB39P2 As String = ""
    Private _RUB40P1 As String = ""
    Private _RUB40P2 As String = ""
    Private _RUB40P3 As String = ""
    Private _RUB40P4 As String = ""
    ''' <summary>
    ''' _RUB40P5 is the only Integer in RUB40; parts P1 to P4 of that group are strings.
    ''' </summary>
    Private _RUB40P5 As Integer
    Private _RUB41P1 As Decimal
    Private _RUB42P1 As Decimal
    Private _RUB43P1 As Integer
    Private _RUB45P1 As Decimal
    Private _RUB46P1 As Decimal
    ''' <summary>
    ''' _RUB47Ukupno is text, not a Decimal, so it is never summed or refreshed from the other
    ''' amounts in this class; it changes only when its setter is called.
    ''' </summary>
    Private _RUB47Ukupno As String = ""

    Public Property RUB31P1() As Integer
        Get
            Return _RUB31P1
        End Get
        Set(ByVal value As Integer)
            _RUB31P1 = value
        End Set
    End Property
    Public Property RUB31P2() As String
        Get
            Return _RUB31P2
        End Get
        Set(ByVal value As String)
            _RUB31P2 = value
        End Set
    End Property
    Public Property RUB31P3() As String
        Get
            Return _RUB31P3
        End Get
        Set(ByVal value As String)
            _RUB31P3 = value
        End Set
    End Property
    Public Property RUB31P4() As String
        Get
            Return _RUB31P4
        End Get
        Set(ByVal value As String)
            _RUB31P4 = value
        End Set
    End Property
    Public Property RUB33P1() As String
        Get
            Return _RUB33P1
        End Get
        Set(ByVal value As String)
            _RUB33P1 = value
        End Set
    End Property
    Public Property RUB33P2() As String
        Get
            Return _RUB33P2
        End Get
        Set(ByVal value As String)
            _RUB33P2 = value
        End Set
    End Property
    Public Property RUB33P3() As String
        Get
            Return _RUB33P3
        End Get
        Set(ByVal value As String)
            _RUB33P3 = value
        End Set
    End Property
    Public Property RUB33P4I() As String
        Get
            Return _RUB33P4I
        End Get
        Set(ByVal value As String)
            _RUB33P4I = value
        End Set
    End Property
    Public Property RUB33P4II() As String
        Get
            Return _RUB33P4II
        End Get
        Set(ByVal value As String)
            _RUB33P4II = value
        End Set
    End Property
    Public Property RUB33P5I() As String
        Get
            Return _RUB33P5I
        End Get
        Set(ByVal value As String)
            _RUB33P5I = value
        End Set
    End Property
    Public Property RUB33P5II() As String
        Get
            Return _RUB33P5II
        End Get
        Set(ByVal value As String)
            _RUB33P5II = value
        End Set
    End Property
    Public Property RUB34P1() As String
        Get
            Return _RUB34P1
        End Get
        Set(ByVal value As String)
            _RUB34P1 = value
        End Set
    End Property
    Public Property RUB34P2() As String
        Get
            Return _RUB34P2
        End Get
        Set(ByVal value As String)
            _RUB34P2 = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal values such as 1234.56 pass through unchanged, and no rounding to a fixed number of
    ''' places happens in this class.
    ''' </summary>
    Public Property RUB35P1() As Decimal
        Get
            Return _RUB35P1
        End Get
        Set(ByVal value As Decimal)
            _RUB35P1 = value
        End Set
    End Property
    Public Property RUB36P1() As String
        Get
            Return _RUB36P1
        End Get
        Set(ByVal value As String)
            _RUB36P1 = value
        End Set
    End Property
    Public Property RUB37P1I() As String
        Get
            Return _RUB37P1I
        End Get
        Set(ByVal value As String)
            _RUB37P1I = value
        End Set
    End Property
    Public Property RUB37P1II() As String
        Get
            Return _RUB37P1II
        End Get
        Set(ByVal value As String)
            _RUB37P1II = value
        End Set
    End Property
    Public Property RUB37P2() As String
        Get
            Return _RUB37P2
        End Get
        Set(ByVal value As String)
            _RUB37P2 = value
        End Set
    End Property
    Public Property RUB38P1() As Decimal
        Get
            Return _RUB38P1
        End Get
        Set(ByVal value As Decimal)
            _RUB38P1 = value
        End Set
    End Property
    Public Property RUB39P1() As String
        Get
            Return _RUB39P1
        End Get
        Set(ByVal value As String)
            _RUB39P1 = value
        End Set
    End Property
    Public Property RUB39P2() As String
        Get
            Return _RUB39P2
        End Get
        Set(ByVal value As String)
            _RUB39P2 = value
        End Set
    End Property
    Public Property RUB40P1() As String
        Get
            Return _RUB40P1
        End Get
        Set(ByVal value As String)
            _RUB40P1 = value
        End Set
    End Property
    Public Property RUB40P2() As String
        Get
            Return _RUB40P2
        End Get
        Set(ByVal value As String)
            _RUB40P2 = value
        End Set
    End Property
    Public Property RUB40P3() As String
        Get
            Return _RUB40P3
        End Get
        Set(ByVal value As String)
            _RUB40P3 = value
        End Set
    End Property
    Public Property RUB40P4() As String
        Get
            Return _RUB40P4
        End Get
        Set(ByVal value As String)
            _RUB40P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB40P5 takes an Integer, so it cannot hold a fractional part, unlike the Decimal properties
    ''' on either side of it.
    ''' </summary>
    Public Property RUB40P5() As Integer
        Get
            Return _RUB40P5
        End Get
        Set(ByVal value As Integer)
            _RUB40P5 = value
        End Set
    End Property
    Public Property RUB41P1() As Decimal
        Get
            Return _RUB41P1
        End Get
        Set(ByVal value As Decimal)
            _RUB41P1 = value
        End Set
    End Property
    Public Property RUB42P1() As Decimal
        Get
            Return _RUB42P1
        End Get
        Set(ByVal value As Decimal)
            _RUB42P1 = value
        End Set
    End Property
    Public Property RUB43P1() As Integer
        Get
            Return _RUB43P1
        End Get
        Set(ByVal value As Integer)
            _RUB43P1 = value
        End Set
    End Property
    Public Property RUB45P1() As Decimal
        Get
            Return _RUB45P1
        End Get
        Set(ByVal value As Decimal)
            _RUB45P1 = value
        End Set
    End Property
    Public Property RUB46P1() As Decimal
        Get
            Return _RUB46P1
        End Get
        Set(ByVal value As Decimal)
            _RUB46P1 = value
        End Set
    End Property
    ''' <summary>
    ''' Last member; like the other string properties, it returns "" until it is set, and returns
    ''' Nothing if Nothing is assigned.
    ''' </summary>
    Public Property RUB47Ukupno() As String
        Get
            Return _RUB47Ukupno
        End Get
        Set(ByVal value As String)
            _RUB47Ukupno = value
        End Set
    End Property
#End Region

End Class
