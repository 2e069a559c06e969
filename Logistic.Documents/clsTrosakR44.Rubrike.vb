Partial Public Class clsTrosakR44

#Region "Podaci"
    Private _Sifra As String = ""
    ''' <summary>
    ''' Iznos is the working amount and can be reassigned through its setter. OrigIznos is a
    ''' separate value that the Iznos setter never updates, so the two diverge once Iznos changes.
    ''' </summary>
    Private _Iznos As Decimal
    Private _OrigIznos As Decimal
    ''' <summary>
    ''' CarPor and TipTroska are plain integers with no range check, and this class gives their
    ''' values no meaning of its own.
    ''' </summary>
    Private _CarPor As Integer
    Private _TipTroska As Integer
    ''' <summary>
    ''' False by default, and it stays False for objects built with the parameterless constructor.
    ''' </summary>
    Private _Rasporedjeni As Boolean

    Public Property Sifra() As String
        Get
            Return _Sifra
        End Get
        Set(ByVal value As String)
            _Sifra = value
        End Set
    End Property
    Public Property Iznos() As Decimal
        Get
            Return _Iznos
        End Get
        Set(ByVal value As Decimal)
            _Iznos = value
        End Set
    End Property
    Public Property OrigIznos() As Decimal
        Get
            Return _OrigIznos
        End Get
        Set(ByVal value As Decimal)
            _OrigIznos = value
        End Set
    End Property
    Public Property CarPor() As Integer
        Get
            Return _CarPor
        End Get
        Set(ByVal value As Integer)
            _CarPor = value
        End Set
    End Property
    Public Property TipTroska() As Integer
        Get
            Return _TipTroska
        End Get
        Set(ByVal value As Integer)
            _TipTroska = value
        End Set
    End Property
    Public Property Rasporedjeni() As Boolean
        Get
            Return _Rasporedjeni
        End Get
        Set(ByVal value As Boolean)
            _Rasporedjeni = value
        End Set
    End Property
#End Region

End Class
