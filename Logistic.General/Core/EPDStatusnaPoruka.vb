''' <summary>
''' Statusna poruka koju vraća NAP servis carine (Message/MessageType i MessageData).
''' </summary>
Public Class EPDStatusnaPoruka

#Region "Podaci"

    ''' <summary>
    ''' Text fields start as empty strings rather than Nothing, so a status message filled only in
    ''' part reads "" for every field that was not assigned.
    ''' </summary>
    Private _TipPoruke As String = ""
    Private _IDPoruke As String = ""
    Private _IDPaketa As String = ""
    ''' <summary>
    ''' Nullable, so it stays Nothing until assigned. Check HasValue before reading Value, which
    ''' throws InvalidOperationException when empty.
    ''' </summary>
    Private _DatumPoruke As Date?
    ''' <summary>
    ''' Rezultat and the three error fields are independent strings. Nothing here ties them
    ''' together, so an instance can carry error text alongside any Rezultat value.
    ''' </summary>
    Private _Rezultat As String = ""
    Private _SifraGreske As String = ""
    Private _TipGreske As String = ""
    Private _OpisGreske As String = ""

#End Region

#Region "Properties"

    Public Property TipPoruke() As String
        Get
            Return _TipPoruke
        End Get
        Set(ByVal value As String)
            _TipPoruke = value
        End Set
    End Property

    Public Property IDPoruke() As String
        Get
            Return _IDPoruke
        End Get
        Set(ByVal value As String)
            _IDPoruke = value
        End Set
    End Property

    Public Property IDPaketa() As String
        Get
            Return _IDPaketa
        End Get
        Set(ByVal value As String)
            _IDPaketa = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the date again. There is no conversion or time-zone handling; the
    ''' value is stored exactly as given.
    ''' </summary>
    Public Property DatumPoruke() As Date?
        Get
            Return _DatumPoruke
        End Get
        Set(ByVal value As Date?)
            _DatumPoruke = value
        End Set
    End Property

    Public Property Rezultat() As String
        Get
            Return _Rezultat
        End Get
        Set(ByVal value As String)
            _Rezultat = value
        End Set
    End Property

    Public Property SifraGreske() As String
        Get
            Return _SifraGreske
        End Get
        Set(ByVal value As String)
            _SifraGreske = value
        End Set
    End Property

    Public Property TipGreske() As String
        Get
            Return _TipGreske
        End Get
        Set(ByVal value As String)
            _TipGreske = value
        End Set
    End Property

    Public Property OpisGreske() As String
        Get
            Return _OpisGreske
        End Get
        Set(ByVal value As String)
            _OpisGreske = value
        End Set
    End Property

#End Region

End Class
