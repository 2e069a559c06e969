Partial Public Class clsDCVBIS
    Inherits clsDodatniList

#Region "Rubrike"
    ''' <summary>
    ''' Every Decimal backing field in this region has no initialiser and so starts at 0D. A value
    ''' that was never filled therefore cannot be told apart from one explicitly set to zero; code
    ''' that needs that difference has to track it outside this class. Each clsDCVBIS held in
    ''' clsDCV.DCVBIS owns its own copy of all these fields, so changing one instance leaves the
    ''' others untouched.
    ''' </summary>
    Private _RUB11A1 As Decimal
    Private _RUB11A2 As Decimal
    Private _RUB11A3 As Decimal
    ''' <summary>
    ''' RUB11, RUB13 and RUB17 are laid out as letters A to C crossed with suffixes 1 to 3, nine
    ''' Decimals each. The class only stores the cells and computes no row or column total. Any sum
    ''' such as RUB11A1 + RUB11B1 + RUB11C1 is the caller's job and is not refreshed when a cell
    ''' changes.
    ''' </summary>
    Private _RUB11B1 As Decimal
    Private _RUB11B2 As Decimal
    Private _RUB11B3 As Decimal
    Private _RUB11C1 As Decimal
    Private _RUB11C2 As Decimal
    Private _RUB11C3 As Decimal
    ''' <summary>
    ''' RUB12 has only the P1 to P3 suffixes, the same 1–3 numbering the lettered blocks use.
    ''' Nothing here ties RUB12P1 to RUB11A1 or to any other field with the same suffix.
    ''' </summary>
    Private _RUB12P1 As Decimal
    Private _RUB12P2 As Decimal
    Private _RUB12P3 As Decimal
    Private _RUB13A1 As Decimal
    Private _RUB13A2 As Decimal
    Private _RUB13A3 As Decimal
    Private _RUB13B1 As Decimal
    Private _RUB13B2 As Decimal
    Private _RUB13B3 As Decimal
    Private _RUB13C1 As Decimal
    Private _RUB13C2 As Decimal
    Private _RUB13C3 As Decimal
    ''' <summary>
    ''' RUB14 is the largest block. It has a fourth letter D beside A to C, giving twelve Decimals.
    ''' </summary>
    Private _RUB14A1 As Decimal
    Private _RUB14A2 As Decimal
    Private _RUB14A3 As Decimal
    Private _RUB14B1 As Decimal
    Private _RUB14B2 As Decimal
    Private _RUB14B3 As Decimal
    Private _RUB14C1 As Decimal
    Private _RUB14C2 As Decimal
    Private _RUB14C3 As Decimal
    Private _RUB14D1 As Decimal
    Private _RUB14D2 As Decimal
    Private _RUB14D3 As Decimal
    ''' <summary>
    ''' RUB15, RUB16 and RUB18 to RUB24 each hold a P1–P3 triplet of Decimals, and every member of a
    ''' triplet is stored independently.
    ''' </summary>
    Private _RUB15P1 As Decimal
    Private _RUB15P2 As Decimal
    Private _RUB15P3 As Decimal
    Private _RUB16P1 As Decimal
    Private _RUB16P2 As Decimal
    Private _RUB16P3 As Decimal
    Private _RUB17A1 As Decimal
    Private _RUB17A2 As Decimal
    Private _RUB17A3 As Decimal
    Private _RUB17B1 As Decimal
    Private _RUB17B2 As Decimal
    Private _RUB17B3 As Decimal
    Private _RUB17C1 As Decimal
    Private _RUB17C2 As Decimal
    Private _RUB17C3 As Decimal
    ''' <summary>
    ''' RUB17P1 is a String initialised to "" in the middle of the Decimal RUB17 block. Unlike its
    ''' neighbours, it reads as an empty string rather than 0 when unset, and any number placed in
    ''' it stays as text.
    ''' </summary>
    Private _RUB17P1 As String = ""
    Private _RUB18P1 As Decimal
    Private _RUB18P2 As Decimal
    Private _RUB18P3 As Decimal
    Private _RUB19P1 As Decimal
    Private _RUB19P2 As Decimal
    Private _RUB19P3 As Decimal
    Private _RUB20P1 As Decimal
    Private _RUB20P2 As Decimal
    Private _RUB20P3 As Decimal
    ''' <summary>
    ''' RUB21N1 is the text member of group RUB21, beside the three Decimal RUB21P fields, and it
    ''' defaults to "".
    ''' </summary>
    Private _RUB21N1 As String = ""
    Private _RUB21P1 As Decimal
    Private _RUB21P2 As Decimal
    Private _RUB21P3 As Decimal
    Private _RUB22P1 As Decimal
    Private _RUB22P2 As Decimal
    Private _RUB22P3 As Decimal
    Private _RUB23P1 As Decimal
    Private _RUB23P2 As Decimal
    Private _RUB23P3 As Decimal
    Private _RUB24P1 As Decimal
    Private _RUB24P2 As Decimal
    Private _RUB24P3 As Decimal
    ''' <summary>
    ''' RUBIznosValuta and RUBKursValuta are Strings, not Decimals, so whatever is put in them is
    ''' kept as text in the caller's own format. This class never parses them or checks them against
    ''' the Decimal fields.
    ''' </summary>
    Private _RUBIznosValuta As String = ""
    Private _RUBKursValuta As String = ""
    ''' <summary>
    ''' RUBNP1 to RUBNP3 are Integers that start at 0 and hold whole numbers only. A caller holding
    ''' a Decimal must convert it before assigning, because nothing in this class converts or
    ''' rounds.
    ''' </summary>
    Private _RUBNP1 As Integer
    Private _RUBNP2 As Integer
    Private _RUBNP3 As Integer
    ''' <summary>
    ''' RUBRedniBroj is a String, so if instances are ordered by it the comparison is textual and
    ''' "10" sorts before "2". This class does not assign, renumber or sort it.
    ''' </summary>
    Private _RUBRedniBroj As String = ""
    ''' <summary>
    ''' RUBSB2 closes the list of backing fields and, like the other strings here, starts as "".
    ''' </summary>
    Private _RUBSB2 As String = ""

    ''' <summary>
    ''' Each property in this region is a pass-through with no validation, so negative values, zero
    ''' and any scale are stored as given. Decimal keeps the scale it was given: assigning 1.50D and
    ''' reading it back still formats as "1.50", while 1.5D formats as "1.5". No rounding to a fixed
    ''' number of places happens here.
    ''' </summary>
    Public Property RUB11A1() As Decimal
        Get
            Return _RUB11A1
        End Get
        Set(ByVal value As Decimal)
            _RUB11A1 = value
        End Set
    End Property
    Public Property RUB11A2() As Decimal
        Get
            Return _RUB11A2
        End Get
        Set(ByVal value As Decimal)
            _RUB11A2 = value
        End Set
    End Property
    Public Property RUB11A3() As Decimal
        Get
            Return _RUB11A3
        End Get
        Set(ByVal value As Decimal)
            _RUB11A3 = value
        End Set
    End Property
    Public Property RUB11B1() As Decimal
        Get
            Return _RUB11B1
        End Get
        Set(ByVal value As Decimal)
            _RUB11B1 = value
        End Set
    End Property
    Public Property RUB11B2() As Decimal
        Get
            Return _RUB11B2
        End Get
        Set(ByVal value As Decimal)
            _RUB11B2 = value
        End Set
    End Property
    Public Property RUB11B3() As Decimal
        Get
            Return _RUB11B3
        End Get
        Set(ByVal value As Decimal)
            _RUB11B3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB11C1 to RUB11C3 finish the RUB11 block. Setting a C cell does not update the A or B
    ''' cells.
    ''' </summary>
    Public Property RUB11C1() As Decimal
        Get
            Return _RUB11C1
        End Get
        Set(ByVal value As Decimal)
            _RUB11C1 = value
        End Set
    End Property
    Public Property RUB11C2() As Decimal
        Get
            Return _RUB11C2
        End Get
        Set(ByVal value As Decimal)
            _RUB11C2 = value
        End Set
    End Property
    Public Property RUB11C3() As Decimal
        Get
            Return _RUB11C3
        End Get
        Set(ByVal value As Decimal)
            _RUB11C3 = value
        End Set
    End Property
    ''' <summary>
    ''' The RUB12 getters return the stored Decimal unchanged, with no formatting or rounding
    ''' applied.
    ''' </summary>
    Public Property RUB12P1() As Decimal
        Get
            Return _RUB12P1
        End Get
        Set(ByVal value As Decimal)
            _RUB12P1 = value
        End Set
    End Property
    Public Property RUB12P2() As Decimal
        Get
            Return _RUB12P2
        End Get
        Set(ByVal value As Decimal)
            _RUB12P2 = value
        End Set
    End Property
    Public Property RUB12P3() As Decimal
        Get
            Return _RUB12P3
        End Get
        Set(ByVal value As Decimal)
            _RUB12P3 = value
        End Set
    End Property
    Public Property RUB13A1() As Decimal
        Get
            Return _RUB13A1
        End Get
        Set(ByVal value As Decimal)
            _RUB13A1 = value
        End Set
    End Property
    Public Property RUB13A2() As Decimal
        Get
            Return _RUB13A2
        End Get
        Set(ByVal value As Decimal)
            _RUB13A2 = value
        End Set
    End Property
    Public Property RUB13A3() As Decimal
        Get
            Return _RUB13A3
        End Get
        Set(ByVal value As Decimal)
            _RUB13A3 = value
        End Set
    End Property
    Public Property RUB13B1() As Decimal
        Get
            Return _RUB13B1
        End Get
        Set(ByVal value As Decimal)
            _RUB13B1 = value
        End Set
    End Property
    Public Property RUB13B2() As Decimal
        Get
            Return _RUB13B2
        End Get
        Set(ByVal value As Decimal)
            _RUB13B2 = value
        End Set
    End Property
    Public Property RUB13B3() As Decimal
        Get
            Return _RUB13B3
        End Get
        Set(ByVal value As Decimal)
            _RUB13B3 = value
        End Set
    End Property
    Public Property RUB13C1() As Decimal
        Get
            Return _RUB13C1
        End Get
        Set(ByVal value As Decimal)
            _RUB13C1 = value
        End Set
    End Property
    Public Property RUB13C2() As Decimal
        Get
            Return _RUB13C2
        End Get
        Set(ByVal value As Decimal)
            _RUB13C2 = value
        End Set
    End Property
    Public Property RUB13C3() As Decimal
        Get
            Return _RUB13C3
        End Get
        Set(ByVal value As Decimal)
            _RUB13C3 = value
        End Set
    End Property
    ''' <summary>
    ''' The RUB14 properties come in rows A to D. Adding another row means writing three backing
    ''' fields and three properties by hand, since nothing here generates them.
    ''' </summary>
    Public Property RUB14A1() As Decimal
        Get
            Return _RUB14A1
        End Get
        Set(ByVal value As Decimal)
            _RUB14A1 = value
        End Set
    End Property
    Public Property RUB14A2() As Decimal
        Get
            Return _RUB14A2
        End Get
        Set(ByVal value As Decimal)
            _RUB14A2 = value
        End Set
    End Property
    Public Property RUB14A3() As Decimal
        Get
            Return _RUB14A3
        End Get
        Set(ByVal value As Decimal)
            _RUB14A3 = value
        End Set
    End Property
    Public Property RUB14B1() As Decimal
        Get
            Return _RUB14B1
        End Get
        Set(ByVal value As Decimal)
            _RUB14B1 = value
        End Set
    End Property
    Public Property RUB14B2() As Decimal
        Get
            Return _RUB14B2
        End Get
        Set(ByVal value As Decimal)
            _RUB14B2 = value
        End Set
    End Property
    Public Property RUB14B3() As Decimal
        Get
            Return _RUB14B3
        End Get
        Set(ByVal value As Decimal)
            _RUB14B3 = value
        End Set
    End Property
    Public Property RUB14C1() As Decimal
        Get
            Return _RUB14C1
        End Get
        Set(ByVal value As Decimal)
            _RUB14C1 = value
        End Set
    End Property
    Public Property RUB14C2() As Decimal
        Get
            Return _RUB14C2
        End Get
        Set(ByVal value As Decimal)
            _RUB14C2 = value
        End Set
    End Property
    Public Property RUB14C3() As Decimal
        Get
            Return _RUB14C3
        End Get
        Set(ByVal value As Decimal)
            _RUB14C3 = value
        End Set
    End Property
    ''' <summary>
    ''' The D row exists only in RUB14; the other lettered blocks stop at C.
    ''' </summary>
    Public Property RUB14D1() As Decimal
        Get
            Return _RUB14D1
        End Get
        Set(ByVal value As Decimal)
            _RUB14D1 = value
        End Set
    End Property
    Public Property RUB14D2() As Decimal
        Get
            Return _RUB14D2
        End Get
        Set(ByVal value As Decimal)
            _RUB14D2 = value
        End Set
    End Property
    Public Property RUB14D3() As Decimal
        Get
            Return _RUB14D3
        End Get
        Set(ByVal value As Decimal)
            _RUB14D3 = value
        End Set
    End Property
    Public Property RUB15P1() As Decimal
        Get
            Return _RUB15P1
        End Get
        Set(ByVal value As Decimal)
            _RUB15P1 = value
        End Set
    End Property
    Public Property RUB15P2() As Decimal
        Get
            Return _RUB15P2
        End Get
        Set(ByVal value As Decimal)
            _RUB15P2 = value
        End Set
    End Property
    Public Property RUB15P3() As Decimal
        Get
            Return _RUB15P3
        End Get
        Set(ByVal value As Decimal)
            _RUB15P3 = value
        End Set
    End Property
    Public Property RUB16P1() As Decimal
        Get
            Return _RUB16P1
        End Get
        Set(ByVal value As Decimal)
            _RUB16P1 = value
        End Set
    End Property
    Public Property RUB16P2() As Decimal
        Get
            Return _RUB16P2
        End Get
        Set(ByVal value As Decimal)
            _RUB16P2 = value
        End Set
    End Property
    Public Property RUB16P3() As Decimal
        Get
            Return _RUB16P3
        End Get
        Set(ByVal value As Decimal)
            _RUB16P3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB17A1 to RUB17C3 mirror the layout of RUB11 and RUB13, and are independent of the text
    ''' field RUB17P1.
    ''' </summary>
    Public Property RUB17A1() As Decimal
        Get
            Return _RUB17A1
        End Get
        Set(ByVal value As Decimal)
            _RUB17A1 = value
        End Set
    End Property
    Public Property RUB17A2() As Decimal
        Get
            Return _RUB17A2
        End Get
        Set(ByVal value As Decimal)
            _RUB17A2 = value
        End Set
    End Property
    Public Property RUB17A3() As Decimal
        Get
            Return _RUB17A3
        End Get
        Set(ByVal value As Decimal)
            _RUB17A3 = value
        End Set
    End Property
    Public Property RUB17B1() As Decimal
        Get
            Return _RUB17B1
        End Get
        Set(ByVal value As Decimal)
            _RUB17B1 = value
        End Set
    End Property
    Public Property RUB17B2() As Decimal
        Get
            Return _RUB17B2
        End Get
        Set(ByVal value As Decimal)
            _RUB17B2 = value
        End Set
    End Property
    Public Property RUB17B3() As Decimal
        Get
            Return _RUB17B3
        End Get
        Set(ByVal value As Decimal)
            _RUB17B3 = value
        End Set
    End Property
    Public Property RUB17C1() As Decimal
        Get
            Return _RUB17C1
        End Get
        Set(ByVal value As Decimal)
            _RUB17C1 = value
        End Set
    End Property
    Public Property RUB17C2() As Decimal
        Get
            Return _RUB17C2
        End Get
        Set(ByVal value As Decimal)
            _RUB17C2 = value
        End Set
    End Property
    Public Property RUB17C3() As Decimal
        Get
            Return _RUB17C3
        End Get
        Set(ByVal value As Decimal)
            _RUB17C3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB17P1 is a String, so assigning Nothing replaces the "" default and the getter then
    ''' returns Nothing. Its Decimal siblings cannot hold Nothing: assigning Nothing to them in VB
    ''' stores 0.
    ''' </summary>
    Public Property RUB17P1() As String
        Get
            Return _RUB17P1
        End Get
        Set(ByVal value As String)
            _RUB17P1 = value
        End Set
    End Property
    Public Property RUB18P1() As Decimal
        Get
            Return _RUB18P1
        End Get
        Set(ByVal value As Decimal)
            _RUB18P1 = value
        End Set
    End Property
    Public Property RUB18P2() As Decimal
        Get
            Return _RUB18P2
        End Get
        Set(ByVal value As Decimal)
            _RUB18P2 = value
        End Set
    End Property
    Public Property RUB18P3() As Decimal
        Get
            Return _RUB18P3
        End Get
        Set(ByVal value As Decimal)
            _RUB18P3 = value
        End Set
    End Property
    Public Property RUB19P1() As Decimal
        Get
            Return _RUB19P1
        End Get
        Set(ByVal value As Decimal)
            _RUB19P1 = value
        End Set
    End Property
    Public Property RUB19P2() As Decimal
        Get
            Return _RUB19P2
        End Get
        Set(ByVal value As Decimal)
            _RUB19P2 = value
        End Set
    End Property
    Public Property RUB19P3() As Decimal
        Get
            Return _RUB19P3
        End Get
        Set(ByVal value As Decimal)
            _RUB19P3 = value
        End Set
    End Property
    Public Property RUB20P1() As Decimal
        Get
            Return _RUB20P1
        End Get
        Set(ByVal value As Decimal)
            _RUB20P1 = value
        End Set
    End Property
    Public Property RUB20P2() As Decimal
        Get
            Return _RUB20P2
        End Get
        Set(ByVal value As Decimal)
            _RUB20P2 = value
        End Set
    End Property
    Public Property RUB20P3() As Decimal
        Get
            Return _RUB20P3
        End Get
        Set(ByVal value As Decimal)
            _RUB20P3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB21N1 behaves like RUB17P1: the text is stored as given, and Nothing is accepted.
    ''' </summary>
    Public Property RUB21N1() As String
        Get
            Return _RUB21N1
        End Get
        Set(ByVal value As String)
            _RUB21N1 = value
        End Set
    End Property
    Public Property RUB21P1() As Decimal
        Get
            Return _RUB21P1
        End Get
        Set(ByVal value As Decimal)
            _RUB21P1 = value
        End Set
    End Property
    Public Property RUB21P2() As Decimal
        Get
            Return _RUB21P2
        End Get
        Set(ByVal value As Decimal)
            _RUB21P2 = value
        End Set
    End Property
    Public Property RUB21P3() As Decimal
        Get
            Return _RUB21P3
        End Get
        Set(ByVal value As Decimal)
            _RUB21P3 = value
        End Set
    End Property
    Public Property RUB22P1() As Decimal
        Get
            Return _RUB22P1
        End Get
        Set(ByVal value As Decimal)
            _RUB22P1 = value
        End Set
    End Property
    Public Property RUB22P2() As Decimal
        Get
            Return _RUB22P2
        End Get
        Set(ByVal value As Decimal)
            _RUB22P2 = value
        End Set
    End Property
    Public Property RUB22P3() As Decimal
        Get
            Return _RUB22P3
        End Get
        Set(ByVal value As Decimal)
            _RUB22P3 = value
        End Set
    End Property
    Public Property RUB23P1() As Decimal
        Get
            Return _RUB23P1
        End Get
        Set(ByVal value As Decimal)
            _RUB23P1 = value
        End Set
    End Property
    Public Property RUB23P2() As Decimal
        Get
            Return _RUB23P2
        End Get
        Set(ByVal value As Decimal)
            _RUB23P2 = value
        End Set
    End Property
    Public Property RUB23P3() As Decimal
        Get
            Return _RUB23P3
        End Get
        Set(ByVal value As Decimal)
            _RUB23P3 = value
        End Set
    End Property
    Public Property RUB24P1() As Decimal
        Get
            Return _RUB24P1
        End Get
        Set(ByVal value As Decimal)
            _RUB24P1 = value
        End Set
    End Property
    Public Property RUB24P2() As Decimal
        Get
            Return _RUB24P2
        End Get
        Set(ByVal value As Decimal)
            _RUB24P2 = value
        End Set
    End Property
    Public Property RUB24P3() As Decimal
        Get
            Return _RUB24P3
        End Get
        Set(ByVal value As Decimal)
            _RUB24P3 = value
        End Set
    End Property
    ''' <summary>
    ''' The value comes back exactly as stored, with no trimming or number formatting applied.
    ''' </summary>
    Public Property RUBIznosValuta() As String
        Get
            Return _RUBIznosValuta
        End Get
        Set(ByVal value As String)
            _RUBIznosValuta = value
        End Set
    End Property
    ''' <summary>
    ''' RUBKursValuta is kept independent of RUBIznosValuta; setting one never changes the other.
    ''' </summary>
    Public Property RUBKursValuta() As String
        Get
            Return _RUBKursValuta
        End Get
        Set(ByVal value As String)
            _RUBKursValuta = value
        End Set
    End Property
    ''' <summary>
    ''' Only Int32 values fit. A caller converting a larger number with CInt gets an
    ''' OverflowException before this setter runs.
    ''' </summary>
    Public Property RUBNP1() As Integer
        Get
            Return _RUBNP1
        End Get
        Set(ByVal value As Integer)
            _RUBNP1 = value
        End Set
    End Property
    Public Property RUBNP2() As Integer
        Get
            Return _RUBNP2
        End Get
        Set(ByVal value As Integer)
            _RUBNP2 = value
        End Set
    End Property
    Public Property RUBNP3() As Integer
        Get
            Return _RUBNP3
        End Get
        Set(ByVal value As Integer)
            _RUBNP3 = value
        End Set
    End Property
    ''' <summary>
    ''' Any string is accepted, including "" or Nothing, so uniqueness of RUBRedniBroj across the
    ''' DCVBIS list is not enforced here.
    ''' </summary>
    Public Property RUBRedniBroj() As String
        Get
            Return _RUBRedniBroj
        End Get
        Set(ByVal value As String)
            _RUBRedniBroj = value
        End Set
    End Property
    ''' <summary>
    ''' RUBSB2 is the last property of the region and is a plain text pass-through like the other
    ''' strings.
    ''' </summary>
    Public Property RUBSB2() As String
        Get
            Return _RUBSB2
        End Get
        Set(ByVal value As String)
            _RUBSB2 = value
        End Set
    End Property
#End Region

End Class
