Partial Public Class clsSazetaDeklaracija
    Inherits clsDokument

#Region "Zaglavlje"
    ''' <summary>
    ''' The header values start at 0 or False. The class derives from clsDokument, so these values
    ''' sit alongside whatever state that base type holds.
    ''' </summary>
    Private _EPDStatus As Integer
    Private _Izmena As Integer
    Private _SpecifikacijaVozila As Boolean
    Private _Ucitavanje As Boolean

    Public Property EPDStatus() As Integer
        Get
            Return _EPDStatus
        End Get
        Set(ByVal value As Integer)
            _EPDStatus = value
        End Set
    End Property
    Public Property Izmena() As Integer
        Get
            Return _Izmena
        End Get
        Set(ByVal value As Integer)
            _Izmena = value
        End Set
    End Property
    Public Property SpecifikacijaVozila() As Boolean
        Get
            Return _SpecifikacijaVozila
        End Get
        Set(ByVal value As Boolean)
            _SpecifikacijaVozila = value
        End Set
    End Property
    ''' <summary>
    ''' XmlIgnore keeps Ucitavanje out of XmlSerializer output and input, so its value is not
    ''' restored from saved XML. The other header properties are written and read back.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Ucitavanje() As Boolean
        Get
            Return _Ucitavanje
        End Get
        Set(ByVal value As Boolean)
            _Ucitavanje = value
        End Set
    End Property
#End Region

#Region "Rubrike"
    ''' <summary>
    ''' These fields use the same RUBnPm naming that clsNaimenovanje uses for _RUB33P1 and _RUB33P2.
    ''' Each one starts as "", so reading a field that was never set gives "" rather than Nothing.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    Private _RUB2P5 As String = ""
    Private _RUB2P6 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB3P2 As String = ""
    Private _RUB3P3 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB4P2 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB5P2 As String = ""
    Private _RUB6P1 As String = ""
    Private _RUB6P2 As String = ""
    Private _RUB6P3 As String = ""
    Private _RUB6P4 As String = ""
    Private _RUB6P5 As String = ""
    Private _RUB12P1 As String = ""
    Private _RUB12P2 As String = ""
    Private _RUB12P3 As String = ""
    Private _RUB12P4 As String = ""
    Private _RUBAP1 As String = ""
    Private _RUBAP2 As String = ""
    Private _RUBCP1 As String = ""

    ''' <summary>
    ''' The setters store the value exactly as given, with no trimming, no length limit and no
    ''' Nothing-to-"" conversion (unlike clsPoljeZaStampu.Data). A caller can therefore still put
    ''' Nothing here.
    ''' </summary>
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
    ''' <summary>
    ''' These are six independent fields under the 2 prefix. Setting one never changes another, so a
    ''' caller that fills them as a group must set each one.
    ''' </summary>
    Public Property RUB2P1() As String
        Get
            Return _RUB2P1
        End Get
        Set(ByVal value As String)
            _RUB2P1 = value
        End Set
    End Property
    Public Property RUB2P2() As String
        Get
            Return _RUB2P2
        End Get
        Set(ByVal value As String)
            _RUB2P2 = value
        End Set
    End Property
    Public Property RUB2P3() As String
        Get
            Return _RUB2P3
        End Get
        Set(ByVal value As String)
            _RUB2P3 = value
        End Set
    End Property
    Public Property RUB2P4() As String
        Get
            Return _RUB2P4
        End Get
        Set(ByVal value As String)
            _RUB2P4 = value
        End Set
    End Property
    Public Property RUB2P5() As String
        Get
            Return _RUB2P5
        End Get
        Set(ByVal value As String)
            _RUB2P5 = value
        End Set
    End Property
    Public Property RUB2P6() As String
        Get
            Return _RUB2P6
        End Get
        Set(ByVal value As String)
            _RUB2P6 = value
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer writes an empty string as an empty element and reads it back as "". A Nothing
    ''' value is left out, and on reading the field keeps its "" initializer, so Nothing does not
    ''' survive a round trip.
    ''' </summary>
    Public Property RUB3P1() As String
        Get
            Return _RUB3P1
        End Get
        Set(ByVal value As String)
            _RUB3P1 = value
        End Set
    End Property
    Public Property RUB3P2() As String
        Get
            Return _RUB3P2
        End Get
        Set(ByVal value As String)
            _RUB3P2 = value
        End Set
    End Property
    Public Property RUB3P3() As String
        Get
            Return _RUB3P3
        End Get
        Set(ByVal value As String)
            _RUB3P3 = value
        End Set
    End Property
    ''' <summary>
    ''' There are two fields under 4 and two under 5. Each is a public read-write property, which
    ''' XmlSerializer needs in order to include it.
    ''' </summary>
    Public Property RUB4P1() As String
        Get
            Return _RUB4P1
        End Get
        Set(ByVal value As String)
            _RUB4P1 = value
        End Set
    End Property
    Public Property RUB4P2() As String
        Get
            Return _RUB4P2
        End Get
        Set(ByVal value As String)
            _RUB4P2 = value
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
    Public Property RUB5P2() As String
        Get
            Return _RUB5P2
        End Get
        Set(ByVal value As String)
            _RUB5P2 = value
        End Set
    End Property
    ''' <summary>
    ''' These are five fields under 6. As everywhere in this class, the values are plain text with
    ''' no parsing or cross-checks between fields.
    ''' </summary>
    Public Property RUB6P1() As String
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As String)
            _RUB6P1 = value
        End Set
    End Property
    Public Property RUB6P2() As String
        Get
            Return _RUB6P2
        End Get
        Set(ByVal value As String)
            _RUB6P2 = value
        End Set
    End Property
    Public Property RUB6P3() As String
        Get
            Return _RUB6P3
        End Get
        Set(ByVal value As String)
            _RUB6P3 = value
        End Set
    End Property
    Public Property RUB6P4() As String
        Get
            Return _RUB6P4
        End Get
        Set(ByVal value As String)
            _RUB6P4 = value
        End Set
    End Property
    Public Property RUB6P5() As String
        Get
            Return _RUB6P5
        End Get
        Set(ByVal value As String)
            _RUB6P5 = value
        End Set
    End Property
    ''' <summary>
    ''' These are four fields under 12, followed by fields named with the letters A and C. The
    ''' letters belong to the names only; those fields are handled exactly like the numbered ones.
    ''' </summary>
    Public Property RUB12P1() As String
        Get
            Return _RUB12P1
        End Get
        Set(ByVal value As String)
            _RUB12P1 = value
        End Set
    End Property
    Public Property RUB12P2() As String
        Get
            Return _RUB12P2
        End Get
        Set(ByVal value As String)
            _RUB12P2 = value
        End Set
    End Property
    Public Property RUB12P3() As String
        Get
            Return _RUB12P3
        End Get
        Set(ByVal value As String)
            _RUB12P3 = value
        End Set
    End Property
    Public Property RUB12P4() As String
        Get
            Return _RUB12P4
        End Get
        Set(ByVal value As String)
            _RUB12P4 = value
        End Set
    End Property
    Public Property RUBAP1() As String
        Get
            Return _RUBAP1
        End Get
        Set(ByVal value As String)
            _RUBAP1 = value
        End Set
    End Property
    Public Property RUBAP2() As String
        Get
            Return _RUBAP2
        End Get
        Set(ByVal value As String)
            _RUBAP2 = value
        End Set
    End Property
    ''' <summary>
    ''' RUBCP1 is the last field. Like the rest, it is plain storage with no link to the items in
    ''' Naimenovanja.
    ''' </summary>
    Public Property RUBCP1() As String
        Get
            Return _RUBCP1
        End Get
        Set(ByVal value As String)
            _RUBCP1 = value
        End Set
    End Property
#End Region

End Class
