Partial Public Class clsDeklaracija
    Inherits clsDokument

#Region "Zaglavlje"
    ''' <summary>
    ''' Among the header backing fields, only BrojKontrolnik has an initialiser. The Integers start
    ''' at 0, KCDatum at Date.MinValue and the Booleans at False, so a zero status or a False flag
    ''' may mean either never set or set to that value.
    ''' </summary>
    Private _Posao As Integer
    ''' <summary>
    ''' BrojKontrolnik starts as "", so it can be read as text before anything is assigned.
    ''' </summary>
    Private _BrojKontrolnik As String = ""
    ''' <summary>
    ''' EPDStatus, Izmena and KCStatus are plain Integers with no enumeration or range check. Any
    ''' Int32, including negatives, is stored, and interpreting the numbers is left to callers.
    ''' </summary>
    Private _EPDStatus As Integer
    Private _Izmena As Integer
    Private _KCStatus As Integer
    ''' <summary>
    ''' KCDatum is a value-type Date, so it can never be Nothing. Assigning Nothing in VB stores
    ''' Date.MinValue, which is also its starting value, so callers should treat Date.MinValue as
    ''' not set rather than as a real date.
    ''' </summary>
    Private _KCDatum As Date
    ''' <summary>
    ''' The three Boolean flags start as False and change only through their setters.
    ''' </summary>
    Private _SpecifikacijaVozila As Boolean
    Private _SpisakPosiljke As Boolean
    ''' <summary>
    ''' Ucitavanje is the backing field of the one property in this file marked XmlIgnore.
    ''' </summary>
    Private _Ucitavanje As Boolean

    ''' <summary>
    ''' Posao and the other header properties are pass-through accessors with no validation and no
    ''' change notification.
    ''' </summary>
    Public Property Posao() As Integer
        Get
            Return _Posao
        End Get
        Set(ByVal value As Integer)
            _Posao = value
        End Set
    End Property
    Public Property BrojKontrolnik() As String
        Get
            Return _BrojKontrolnik
        End Get
        Set(ByVal value As String)
            _BrojKontrolnik = value
        End Set
    End Property
    ''' <summary>
    ''' Status values are returned exactly as stored; no mapping to text happens here.
    ''' </summary>
    Public Property EPDStatus() As Integer
        Get
            Return _EPDStatus
        End Get
        Set(ByVal value As Integer)
            _EPDStatus = value
        End Set
    End Property
    ''' <summary>
    ''' Izmena is an independent Integer; nothing here increments it when other properties change.
    ''' </summary>
    Public Property Izmena() As Integer
        Get
            Return _Izmena
        End Get
        Set(ByVal value As Integer)
            _Izmena = value
        End Set
    End Property
    Public Property KCStatus() As Integer
        Get
            Return _KCStatus
        End Get
        Set(ByVal value As Integer)
            _KCStatus = value
        End Set
    End Property
    ''' <summary>
    ''' The Date is stored as given, including its Kind, with no conversion between local time and
    ''' UTC.
    ''' </summary>
    Public Property KCDatum() As Date
        Get
            Return _KCDatum
        End Get
        Set(ByVal value As Date)
            _KCDatum = value
        End Set
    End Property
    ''' <summary>
    ''' SpecifikacijaVozila and SpisakPosiljke carry no XmlIgnore, so XmlSerializer writes and reads
    ''' them, unlike Ucitavanje below.
    ''' </summary>
    Public Property SpecifikacijaVozila() As Boolean
        Get
            Return _SpecifikacijaVozila
        End Get
        Set(ByVal value As Boolean)
            _SpecifikacijaVozila = value
        End Set
    End Property
    Public Property SpisakPosiljke() As Boolean
        Get
            Return _SpisakPosiljke
        End Get
        Set(ByVal value As Boolean)
            _SpisakPosiljke = value
        End Set
    End Property
    ''' <summary>
    ''' XmlIgnore makes XmlSerializer skip Ucitavanje both when writing and when reading. After an
    ''' XML round trip the value is therefore back to False, whatever it was before; this flag's
    ''' value exists only on the in-memory object.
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
    ''' The Rubrike fields are mostly Strings initialised to "". The exceptions are RUB3P1, RUB3P2,
    ''' RUB5P1, RUB6P1 and RUBDJP3, which are Integers, and RUB22P2 and RUB23P1, which are Decimals.
    ''' Those seven read as 0 when unset instead of "", so code that tests whether a field is empty
    ''' must use the check that fits its type.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    Private _RUB2P5 As String = ""
    ''' <summary>
    ''' RUB3P1 and RUB3P2 are an Integer pair. Nothing enforces any relation between them, such as
    ''' one not exceeding the other.
    ''' </summary>
    Private _RUB3P1 As Integer
    Private _RUB3P2 As Integer
    Private _RUB4P1 As String = ""
    ''' <summary>
    ''' RUB5P1 and RUB6P1 are single Integers, each defaulting to 0.
    ''' </summary>
    Private _RUB5P1 As Integer
    Private _RUB6P1 As Integer
    ''' <summary>
    ''' From RUB7 on, the numbered groups are text fields with suffixes P1 upward, and group sizes
    ''' vary from one to five members up to RUB30.
    ''' </summary>
    Private _RUB7P1 As String = ""
    Private _RUB7P2 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB8P2 As String = ""
    Private _RUB8P3 As String = ""
    Private _RUB8P4 As String = ""
    Private _RUB8P5 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB9P2 As String = ""
    Private _RUB9P3 As String = ""
    Private _RUB10P1 As String = ""
    Private _RUB10P2 As String = ""
    Private _RUB11P1 As String = ""
    Private _RUB12P1 As String = ""
    Private _RUB13P1 As String = ""
    Private _RUB14P1 As String = ""
    Private _RUB14P2 As String = ""
    Private _RUB14P3 As String = ""
    Private _RUB14P4 As String = ""
    Private _RUB14P5 As String = ""
    ''' <summary>
    ''' RUB14PP sits beside RUB14P1 to RUB14P5 with a distinct suffix. It is its own field, not a
    ''' combination of the others.
    ''' </summary>
    Private _RUB14PP As String = ""
    Private _RUB15P1 As String = ""
    Private _RUB15P2 As String = ""
    Private _RUB15P3 As String = ""
    Private _RUB16P1 As String = ""
    Private _RUB16P2 As String = ""
    Private _RUB17P1 As String = ""
    Private _RUB17P2 As String = ""
    Private _RUB17P3 As String = ""
    Private _RUB18P1 As String = ""
    Private _RUB18P2 As String = ""
    Private _RUB18P3 As String = ""
    Private _RUB19P1 As String = ""
    Private _RUB20P1 As String = ""
    Private _RUB20P2 As String = ""
    Private _RUB20P3 As String = ""
    Private _RUB21P1 As String = ""
    Private _RUB21P2 As String = ""
    Private _RUB21P3 As String = ""
    ''' <summary>
    ''' Group RUB22 mixes types: RUB22P1 is text while RUB22P2 is a Decimal.
    ''' </summary>
    Private _RUB22P1 As String = ""
    Private _RUB22P2 As Decimal
    ''' <summary>
    ''' RUB23P1 is a single Decimal starting at 0D.
    ''' </summary>
    Private _RUB23P1 As Decimal
    Private _RUB24P1 As String = ""
    Private _RUB24P2 As String = ""
    Private _RUB25P1 As String = ""
    Private _RUB26P1 As String = ""
    Private _RUB27P1 As String = ""
    Private _RUB28P1 As String = ""
    Private _RUB28P2 As String = ""
    Private _RUB29P1 As String = ""
    Private _RUB30P1 As String = ""
    ''' <summary>
    ''' After RUB30 the numbering continues with RUB48, and the groups through RUB54 hold from one
    ''' to six text fields each.
    ''' </summary>
    Private _RUB48P1 As String = ""
    Private _RUB48P2 As String = ""
    Private _RUB48P3 As String = ""
    Private _RUB48P4 As String = ""
    Private _RUB48P5 As String = ""
    Private _RUB49P1 As String = ""
    Private _RUB49P2 As String = ""
    Private _RUB49P3 As String = ""
    Private _RUB49P4 As String = ""
    Private _RUB50P1 As String = ""
    Private _RUB50P2 As String = ""
    Private _RUB50P3 As String = ""
    Private _RUB50P4 As String = ""
    Private _RUB50P5 As String = ""
    Private _RUB50P6 As String = ""
    Private _RUB51P1 As String = ""
    Private _RUB51P2 As String = ""
    Private _RUB51P3 As String = ""
    Private _RUB51P4 As String = ""
    Private _RUB51P5 As String = ""
    Private _RUB51P6 As String = ""
    Private _RUB52P1 As String = ""
    Private _RUB52P2 As String = ""
    Private _RUB52P3 As String = ""
    Private _RUB52P4 As String = ""
    Private _RUB53P1 As String = ""
    Private _RUB54P1 As String = ""
    Private _RUB54P2 As String = ""
    Private _RUB54P3 As String = ""
    Private _RUB54P4 As String = ""
    Private _RUB54P5 As String = ""
    Private _RUB54P6 As String = ""
    ''' <summary>
    ''' RUBAP, RUBBP, RUBCP and RUBDJP are letter-tagged groups, stored the same way as the numbered
    ''' ones.
    ''' </summary>
    Private _RUBAP1 As String = ""
    Private _RUBAP2 As String = ""
    Private _RUBAP3 As String = ""
    Private _RUBBP1 As String = ""
    Private _RUBCP1 As String = ""
    Private _RUBCP2 As String = ""
    Private _RUBCP3 As String = ""
    Private _RUBDJP1 As String = ""
    Private _RUBDJP2 As String = ""
    ''' <summary>
    ''' RUBDJP3 is the only Integer in the RUBDJ group; its neighbours are Strings.
    ''' </summary>
    Private _RUBDJP3 As Integer
    Private _RUBDJP4 As String = ""
    Private _RUBDJP5 As String = ""

    ''' <summary>
    ''' Every property in this region returns its backing field and stores the assigned value
    ''' unchanged, with no trimming, length check or validation. Assigning Nothing to a String
    ''' property replaces the "" default, and later reads return Nothing.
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
    ''' RUB1P4 has no counterpart in clsDCV, whose RUB1 group stops at P3. The same-named members of
    ''' the two classes are separate storage in any case.
    ''' </summary>
    Public Property RUB1P4() As String
        Get
            Return _RUB1P4
        End Get
        Set(ByVal value As String)
            _RUB1P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB2 has five text members here, one fewer than the RUB2 group of clsDCV.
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
    ''' <summary>
    ''' This is an Integer property: assigning Nothing stores 0, so there is no way to leave it
    ''' empty.
    ''' </summary>
    Public Property RUB3P1() As Integer
        Get
            Return _RUB3P1
        End Get
        Set(ByVal value As Integer)
            _RUB3P1 = value
        End Set
    End Property
    Public Property RUB3P2() As Integer
        Get
            Return _RUB3P2
        End Get
        Set(ByVal value As Integer)
            _RUB3P2 = value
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
    ''' <summary>
    ''' RUB5P1 is numeric, so any leading zeros in a source value are lost once stored. If a caller
    ''' converts the text "007" to assign it, the property holds 7 and reads back as 7.
    ''' </summary>
    Public Property RUB5P1() As Integer
        Get
            Return _RUB5P1
        End Get
        Set(ByVal value As Integer)
            _RUB5P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB6P1 follows the same Integer rules as RUB5P1.
    ''' </summary>
    Public Property RUB6P1() As Integer
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As Integer)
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
    Public Property RUB8P1() As String
        Get
            Return _RUB8P1
        End Get
        Set(ByVal value As String)
            _RUB8P1 = value
        End Set
    End Property
    Public Property RUB8P2() As String
        Get
            Return _RUB8P2
        End Get
        Set(ByVal value As String)
            _RUB8P2 = value
        End Set
    End Property
    Public Property RUB8P3() As String
        Get
            Return _RUB8P3
        End Get
        Set(ByVal value As String)
            _RUB8P3 = value
        End Set
    End Property
    Public Property RUB8P4() As String
        Get
            Return _RUB8P4
        End Get
        Set(ByVal value As String)
            _RUB8P4 = value
        End Set
    End Property
    Public Property RUB8P5() As String
        Get
            Return _RUB8P5
        End Get
        Set(ByVal value As String)
            _RUB8P5 = value
        End Set
    End Property
    Public Property RUB9P1() As String
        Get
            Return _RUB9P1
        End Get
        Set(ByVal value As String)
            _RUB9P1 = value
        End Set
    End Property
    Public Property RUB9P2() As String
        Get
            Return _RUB9P2
        End Get
        Set(ByVal value As String)
            _RUB9P2 = value
        End Set
    End Property
    Public Property RUB9P3() As String
        Get
            Return _RUB9P3
        End Get
        Set(ByVal value As String)
            _RUB9P3 = value
        End Set
    End Property
    ''' <summary>
    ''' The RUB10 text properties pass values through unchanged.
    ''' </summary>
    Public Property RUB10P1() As String
        Get
            Return _RUB10P1
        End Get
        Set(ByVal value As String)
            _RUB10P1 = value
        End Set
    End Property
    Public Property RUB10P2() As String
        Get
            Return _RUB10P2
        End Get
        Set(ByVal value As String)
            _RUB10P2 = value
        End Set
    End Property
    Public Property RUB11P1() As String
        Get
            Return _RUB11P1
        End Get
        Set(ByVal value As String)
            _RUB11P1 = value
        End Set
    End Property
    Public Property RUB12P1() As String
        Get
            Return _RUB12P1
        End Get
        Set(ByVal value As String)
            _RUB12P1 = value
        End Set
    End Property
    Public Property RUB13P1() As String
        Get
            Return _RUB13P1
        End Get
        Set(ByVal value As String)
            _RUB13P1 = value
        End Set
    End Property
    Public Property RUB14P1() As String
        Get
            Return _RUB14P1
        End Get
        Set(ByVal value As String)
            _RUB14P1 = value
        End Set
    End Property
    Public Property RUB14P2() As String
        Get
            Return _RUB14P2
        End Get
        Set(ByVal value As String)
            _RUB14P2 = value
        End Set
    End Property
    Public Property RUB14P3() As String
        Get
            Return _RUB14P3
        End Get
        Set(ByVal value As String)
            _RUB14P3 = value
        End Set
    End Property
    Public Property RUB14P4() As String
        Get
            Return _RUB14P4
        End Get
        Set(ByVal value As String)
            _RUB14P4 = value
        End Set
    End Property
    Public Property RUB14P5() As String
        Get
            Return _RUB14P5
        End Get
        Set(ByVal value As String)
            _RUB14P5 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB14PP is read and written independently of RUB14P1 to RUB14P5.
    ''' </summary>
    Public Property RUB14PP() As String
        Get
            Return _RUB14PP
        End Get
        Set(ByVal value As String)
            _RUB14PP = value
        End Set
    End Property
    Public Property RUB15P1() As String
        Get
            Return _RUB15P1
        End Get
        Set(ByVal value As String)
            _RUB15P1 = value
        End Set
    End Property
    Public Property RUB15P2() As String
        Get
            Return _RUB15P2
        End Get
        Set(ByVal value As String)
            _RUB15P2 = value
        End Set
    End Property
    Public Property RUB15P3() As String
        Get
            Return _RUB15P3
        End Get
        Set(ByVal value As String)
            _RUB15P3 = value
        End Set
    End Property
    Public Property RUB16P1() As String
        Get
            Return _RUB16P1
        End Get
        Set(ByVal value As String)
            _RUB16P1 = value
        End Set
    End Property
    Public Property RUB16P2() As String
        Get
            Return _RUB16P2
        End Get
        Set(ByVal value As String)
            _RUB16P2 = value
        End Set
    End Property
    Public Property RUB17P1() As String
        Get
            Return _RUB17P1
        End Get
        Set(ByVal value As String)
            _RUB17P1 = value
        End Set
    End Property
    Public Property RUB17P2() As String
        Get
            Return _RUB17P2
        End Get
        Set(ByVal value As String)
            _RUB17P2 = value
        End Set
    End Property
    Public Property RUB17P3() As String
        Get
            Return _RUB17P3
        End Get
        Set(ByVal value As String)
            _RUB17P3 = value
        End Set
    End Property
    Public Property RUB18P1() As String
        Get
            Return _RUB18P1
        End Get
        Set(ByVal value As String)
            _RUB18P1 = value
        End Set
    End Property
    Public Property RUB18P2() As String
        Get
            Return _RUB18P2
        End Get
        Set(ByVal value As String)
            _RUB18P2 = value
        End Set
    End Property
    Public Property RUB18P3() As String
        Get
            Return _RUB18P3
        End Get
        Set(ByVal value As String)
            _RUB18P3 = value
        End Set
    End Property
    Public Property RUB19P1() As String
        Get
            Return _RUB19P1
        End Get
        Set(ByVal value As String)
            _RUB19P1 = value
        End Set
    End Property
    Public Property RUB20P1() As String
        Get
            Return _RUB20P1
        End Get
        Set(ByVal value As String)
            _RUB20P1 = value
        End Set
    End Property
    Public Property RUB20P2() As String
        Get
            Return _RUB20P2
        End Get
        Set(ByVal value As String)
            _RUB20P2 = value
        End Set
    End Property
    Public Property RUB20P3() As String
        Get
            Return _RUB20P3
        End Get
        Set(ByVal value As String)
            _RUB20P3 = value
        End Set
    End Property
    Public Property RUB21P1() As String
        Get
            Return _RUB21P1
        End Get
        Set(ByVal value As String)
            _RUB21P1 = value
        End Set
    End Property
    Public Property RUB21P2() As String
        Get
            Return _RUB21P2
        End Get
        Set(ByVal value As String)
            _RUB21P2 = value
        End Set
    End Property
    Public Property RUB21P3() As String
        Get
            Return _RUB21P3
        End Get
        Set(ByVal value As String)
            _RUB21P3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB22P1 is text even though its partner RUB22P2 is a Decimal, so the pair cannot be filled
    ''' from one value unless the caller converts it.
    ''' </summary>
    Public Property RUB22P1() As String
        Get
            Return _RUB22P1
        End Get
        Set(ByVal value As String)
            _RUB22P1 = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal keeps the scale it was given, so 12.30D reads back as 12.30. Nothing here rounds or
    ''' limits the number of decimal places.
    ''' </summary>
    Public Property RUB22P2() As Decimal
        Get
            Return _RUB22P2
        End Get
        Set(ByVal value As Decimal)
            _RUB22P2 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB23P1 defaults to 0D and accepts any Decimal, including negatives.
    ''' </summary>
    Public Property RUB23P1() As Decimal
        Get
            Return _RUB23P1
        End Get
        Set(ByVal value As Decimal)
            _RUB23P1 = value
        End Set
    End Property
    Public Property RUB24P1() As String
        Get
            Return _RUB24P1
        End Get
        Set(ByVal value As String)
            _RUB24P1 = value
        End Set
    End Property
    Public Property RUB24P2() As String
        Get
            Return _RUB24P2
        End Get
        Set(ByVal value As String)
            _RUB24P2 = value
        End Set
    End Property
    Public Property RUB25P1() As String
        Get
            Return _RUB25P1
        End Get
        Set(ByVal value As String)
            _RUB25P1 = value
        End Set
    End Property
    Public Property RUB26P1() As String
        Get
            Return _RUB26P1
        End Get
        Set(ByVal value As String)
            _RUB26P1 = value
        End Set
    End Property
    Public Property RUB27P1() As String
        Get
            Return _RUB27P1
        End Get
        Set(ByVal value As String)
            _RUB27P1 = value
        End Set
    End Property
    Public Property RUB28P1() As String
        Get
            Return _RUB28P1
        End Get
        Set(ByVal value As String)
            _RUB28P1 = value
        End Set
    End Property
    Public Property RUB28P2() As String
        Get
            Return _RUB28P2
        End Get
        Set(ByVal value As String)
            _RUB28P2 = value
        End Set
    End Property
    Public Property RUB29P1() As String
        Get
            Return _RUB29P1
        End Get
        Set(ByVal value As String)
            _RUB29P1 = value
        End Set
    End Property
    Public Property RUB30P1() As String
        Get
            Return _RUB30P1
        End Get
        Set(ByVal value As String)
            _RUB30P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB48P1 to RUB48P5 are independent strings; none is derived from another.
    ''' </summary>
    Public Property RUB48P1() As String
        Get
            Return _RUB48P1
        End Get
        Set(ByVal value As String)
            _RUB48P1 = value
        End Set
    End Property
    Public Property RUB48P2() As String
        Get
            Return _RUB48P2
        End Get
        Set(ByVal value As String)
            _RUB48P2 = value
        End Set
    End Property
    Public Property RUB48P3() As String
        Get
            Return _RUB48P3
        End Get
        Set(ByVal value As String)
            _RUB48P3 = value
        End Set
    End Property
    Public Property RUB48P4() As String
        Get
            Return _RUB48P4
        End Get
        Set(ByVal value As String)
            _RUB48P4 = value
        End Set
    End Property
    Public Property RUB48P5() As String
        Get
            Return _RUB48P5
        End Get
        Set(ByVal value As String)
            _RUB48P5 = value
        End Set
    End Property
    Public Property RUB49P1() As String
        Get
            Return _RUB49P1
        End Get
        Set(ByVal value As String)
            _RUB49P1 = value
        End Set
    End Property
    Public Property RUB49P2() As String
        Get
            Return _RUB49P2
        End Get
        Set(ByVal value As String)
            _RUB49P2 = value
        End Set
    End Property
    Public Property RUB49P3() As String
        Get
            Return _RUB49P3
        End Get
        Set(ByVal value As String)
            _RUB49P3 = value
        End Set
    End Property
    Public Property RUB49P4() As String
        Get
            Return _RUB49P4
        End Get
        Set(ByVal value As String)
            _RUB49P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB50 and RUB51 are six-member groups. Setting one suffix leaves the others as they were.
    ''' </summary>
    Public Property RUB50P1() As String
        Get
            Return _RUB50P1
        End Get
        Set(ByVal value As String)
            _RUB50P1 = value
        End Set
    End Property
    Public Property RUB50P2() As String
        Get
            Return _RUB50P2
        End Get
        Set(ByVal value As String)
            _RUB50P2 = value
        End Set
    End Property
    Public Property RUB50P3() As String
        Get
            Return _RUB50P3
        End Get
        Set(ByVal value As String)
            _RUB50P3 = value
        End Set
    End Property
    Public Property RUB50P4() As String
        Get
            Return _RUB50P4
        End Get
        Set(ByVal value As String)
            _RUB50P4 = value
        End Set
    End Property
    Public Property RUB50P5() As String
        Get
            Return _RUB50P5
        End Get
        Set(ByVal value As String)
            _RUB50P5 = value
        End Set
    End Property
    Public Property RUB50P6() As String
        Get
            Return _RUB50P6
        End Get
        Set(ByVal value As String)
            _RUB50P6 = value
        End Set
    End Property
    Public Property RUB51P1() As String
        Get
            Return _RUB51P1
        End Get
        Set(ByVal value As String)
            _RUB51P1 = value
        End Set
    End Property
    Public Property RUB51P2() As String
        Get
            Return _RUB51P2
        End Get
        Set(ByVal value As String)
            _RUB51P2 = value
        End Set
    End Property
    Public Property RUB51P3() As String
        Get
            Return _RUB51P3
        End Get
        Set(ByVal value As String)
            _RUB51P3 = value
        End Set
    End Property
    Public Property RUB51P4() As String
        Get
            Return _RUB51P4
        End Get
        Set(ByVal value As String)
            _RUB51P4 = value
        End Set
    End Property
    Public Property RUB51P5() As String
        Get
            Return _RUB51P5
        End Get
        Set(ByVal value As String)
            _RUB51P5 = value
        End Set
    End Property
    Public Property RUB51P6() As String
        Get
            Return _RUB51P6
        End Get
        Set(ByVal value As String)
            _RUB51P6 = value
        End Set
    End Property
    Public Property RUB52P1() As String
        Get
            Return _RUB52P1
        End Get
        Set(ByVal value As String)
            _RUB52P1 = value
        End Set
    End Property
    Public Property RUB52P2() As String
        Get
            Return _RUB52P2
        End Get
        Set(ByVal value As String)
            _RUB52P2 = value
        End Set
    End Property
    Public Property RUB52P3() As String
        Get
            Return _RUB52P3
        End Get
        Set(ByVal value As String)
            _RUB52P3 = value
        End Set
    End Property
    Public Property RUB52P4() As String
        Get
            Return _RUB52P4
        End Get
        Set(ByVal value As String)
            _RUB52P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB53P1 is the only member of its group.
    ''' </summary>
    Public Property RUB53P1() As String
        Get
            Return _RUB53P1
        End Get
        Set(ByVal value As String)
            _RUB53P1 = value
        End Set
    End Property
    Public Property RUB54P1() As String
        Get
            Return _RUB54P1
        End Get
        Set(ByVal value As String)
            _RUB54P1 = value
        End Set
    End Property
    Public Property RUB54P2() As String
        Get
            Return _RUB54P2
        End Get
        Set(ByVal value As String)
            _RUB54P2 = value
        End Set
    End Property
    Public Property RUB54P3() As String
        Get
            Return _RUB54P3
        End Get
        Set(ByVal value As String)
            _RUB54P3 = value
        End Set
    End Property
    Public Property RUB54P4() As String
        Get
            Return _RUB54P4
        End Get
        Set(ByVal value As String)
            _RUB54P4 = value
        End Set
    End Property
    Public Property RUB54P5() As String
        Get
            Return _RUB54P5
        End Get
        Set(ByVal value As String)
            _RUB54P5 = value
        End Set
    End Property
    Public Property RUB54P6() As String
        Get
            Return _RUB54P6
        End Get
        Set(ByVal value As String)
            _RUB54P6 = value
        End Set
    End Property
    ''' <summary>
    ''' RUBAP1 to RUBAP3 are text properties, and no relation to the numbered groups is enforced.
    ''' </summary>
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
    Public Property RUBAP3() As String
        Get
            Return _RUBAP3
        End Get
        Set(ByVal value As String)
            _RUBAP3 = value
        End Set
    End Property
    Public Property RUBBP1() As String
        Get
            Return _RUBBP1
        End Get
        Set(ByVal value As String)
            _RUBBP1 = value
        End Set
    End Property
    Public Property RUBCP1() As String
        Get
            Return _RUBCP1
        End Get
        Set(ByVal value As String)
            _RUBCP1 = value
        End Set
    End Property
    Public Property RUBCP2() As String
        Get
            Return _RUBCP2
        End Get
        Set(ByVal value As String)
            _RUBCP2 = value
        End Set
    End Property
    Public Property RUBCP3() As String
        Get
            Return _RUBCP3
        End Get
        Set(ByVal value As String)
            _RUBCP3 = value
        End Set
    End Property
    ''' <summary>
    ''' The RUBDJ group has five members, four of them text.
    ''' </summary>
    Public Property RUBDJP1() As String
        Get
            Return _RUBDJP1
        End Get
        Set(ByVal value As String)
            _RUBDJP1 = value
        End Set
    End Property
    Public Property RUBDJP2() As String
        Get
            Return _RUBDJP2
        End Get
        Set(ByVal value As String)
            _RUBDJP2 = value
        End Set
    End Property
    ''' <summary>
    ''' RUBDJP3 is an Integer, so reading it never yields "" or Nothing; an unset value reads as 0.
    ''' </summary>
    Public Property RUBDJP3() As Integer
        Get
            Return _RUBDJP3
        End Get
        Set(ByVal value As Integer)
            _RUBDJP3 = value
        End Set
    End Property
    Public Property RUBDJP4() As String
        Get
            Return _RUBDJP4
        End Get
        Set(ByVal value As String)
            _RUBDJP4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUBDJP5 is the last property in the region and behaves like the other text properties.
    ''' </summary>
    Public Property RUBDJP5() As String
        Get
            Return _RUBDJP5
        End Get
        Set(ByVal value As String)
            _RUBDJP5 = value
        End Set
    End Property
#End Region

End Class
