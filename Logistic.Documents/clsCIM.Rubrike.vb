Partial Public Class clsCIM
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' Each backing field starts as "", so every getter on a new instance returns an empty string
    ''' rather than Nothing. A setter given Nothing stores Nothing, and the matching getter then
    ''' returns it.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB1P5 As String = ""
    Private _RUB1P6 As String = ""
    Private _RUB1P7 As String = ""
    Private _RUB1P8 As String = ""
    Private _RUB1P9 As String = ""
    ''' <summary>
    ''' Groups differ in size. RUB1, RUB4 and RUB51 have parts P1 to P9, RUB12 and RUB20 have P1 to
    ''' P8, and RUB16 has P1 to P7. Code that walks a group must use that group's own count.
    ''' </summary>
    Private _RUB2P1 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB4P2 As String = ""
    Private _RUB4P3 As String = ""
    Private _RUB4P4 As String = ""
    Private _RUB4P5 As String = ""
    Private _RUB4P6 As String = ""
    Private _RUB4P7 As String = ""
    Private _RUB4P8 As String = ""
    Private _RUB4P9 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB9P1 As String = ""
    ''' <summary>
    ''' RUB10 has three parts, P1 to P3. Nothing links them, so filling P3 with P1 empty is stored
    ''' as given.
    ''' </summary>
    Private _RUB10P1 As String = ""
    Private _RUB10P2 As String = ""
    Private _RUB10P3 As String = ""
    Private _RUB11P1 As String = ""
    ''' <summary>
    ''' RUB12P1 through RUB12P8 are eight separate fields. No array, list or indexer groups them, so
    ''' code that processes the group must name each property.
    ''' </summary>
    Private _RUB12P1 As String = ""
    Private _RUB12P2 As String = ""
    Private _RUB12P3 As String = ""
    Private _RUB12P4 As String = ""
    Private _RUB12P5 As String = ""
    Private _RUB12P6 As String = ""
    Private _RUB12P7 As String = ""
    Private _RUB12P8 As String = ""
    Private _RUB13P1 As String = ""
    ''' <summary>
    ''' RUB14 has only P1 and P2. Code that expects a third part for this group will find no such
    ''' property.
    ''' </summary>
    Private _RUB14P1 As String = ""
    Private _RUB14P2 As String = ""
    Private _RUB15P1 As String = ""
    Private _RUB16P1 As String = ""
    Private _RUB16P2 As String = ""
    Private _RUB16P3 As String = ""
    Private _RUB16P4 As String = ""
    Private _RUB16P5 As String = ""
    Private _RUB16P6 As String = ""
    Private _RUB16P7 As String = ""
    ''' <summary>
    ''' RUB17P1 and RUB18P1 are single-part groups, each with one field.
    ''' </summary>
    Private _RUB17P1 As String = ""
    Private _RUB18P1 As String = ""
    ''' <summary>
    ''' RUB20 runs from P1 to P8, one part fewer than RUB1 and RUB4.
    ''' </summary>
    Private _RUB20P1 As String = ""
    Private _RUB20P2 As String = ""
    Private _RUB20P3 As String = ""
    Private _RUB20P4 As String = ""
    Private _RUB20P5 As String = ""
    Private _RUB20P6 As String = ""
    Private _RUB20P7 As String = ""
    Private _RUB20P8 As String = ""
    Private _RUB21P1 As String = ""
    Private _RUB22P1 As String = ""
    Private _RUB23P1 As String = ""
    ''' <summary>
    ''' RUB24 has six parts, P1 to P6.
    ''' </summary>
    Private _RUB24P1 As String = ""
    Private _RUB24P2 As String = ""
    Private _RUB24P3 As String = ""
    Private _RUB24P4 As String = ""
    Private _RUB24P5 As String = ""
    Private _RUB24P6 As String = ""
    Private _RUB25P1 As String = ""
    ''' <summary>
    ''' RUB26, RUB27 and RUB28 each have four parts, P1 to P4. They are stored independently and
    ''' never copied between groups here.
    ''' </summary>
    Private _RUB26P1 As String = ""
    Private _RUB26P2 As String = ""
    Private _RUB26P3 As String = ""
    Private _RUB26P4 As String = ""
    Private _RUB27P1 As String = ""
    Private _RUB27P2 As String = ""
    Private _RUB27P3 As String = ""
    Private _RUB27P4 As String = ""
    Private _RUB28P1 As String = ""
    Private _RUB28P2 As String = ""
    Private _RUB28P3 As String = ""
    Private _RUB28P4 As String = ""
    Private _RUB29P1 As String = ""
    ''' <summary>
    ''' RUB30 has two parts. After RUB30 the next group in this class is RUB50, so there are no
    ''' members for group numbers 31 to 49.
    ''' </summary>
    Private _RUB30P1 As String = ""
    Private _RUB30P2 As String = ""
    Private _RUB50P1 As String = ""
    ''' <summary>
    ''' RUB51 has nine parts, like RUB1 and RUB4. After RUB51 the next group is RUB56.
    ''' </summary>
    Private _RUB51P1 As String = ""
    Private _RUB51P2 As String = ""
    Private _RUB51P3 As String = ""
    Private _RUB51P4 As String = ""
    Private _RUB51P5 As String = ""
    Private _RUB51P6 As String = ""
    Private _RUB51P7 As String = ""
    Private _RUB51P8 As String = ""
    Private _RUB51P9 As String = ""
    Private _RUB56P1 As String = ""
    Private _RUB57P1 As String = ""
    ''' <summary>
    ''' RUB57 has three parts, P1 to P3, and the last groups, RUB58 and RUB59, each have a single
    ''' part.
    ''' </summary>
    Private _RUB57P2 As String = ""
    Private _RUB57P3 As String = ""
    Private _RUB58P1 As String = ""
    Private _RUB59P1 As String = ""

    ''' <summary>
    ''' Each property's getter returns its own field, and its setter overwrites only that field.
    ''' Nothing trims, validates, converts or raises a notification, so the stored text is exactly
    ''' what the caller assigned.
    ''' </summary>
    Public Property RUB1P1() As String
        Get
            Return _RUB1P1
        End Get
        Set(ByVal value As String)
            _RUB1P1 = value
        End Set
    End Property
    ''' <summary>
    ''' Setting RUB1P2 leaves RUB1P1 and RUB1P3 through RUB1P9 unchanged, because no property here
    ''' writes to another's field.
    ''' </summary>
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
    Public Property RUB1P8() As String
        Get
            Return _RUB1P8
        End Get
        Set(ByVal value As String)
            _RUB1P8 = value
        End Set
    End Property
    Public Property RUB1P9() As String
        Get
            Return _RUB1P9
        End Get
        Set(ByVal value As String)
            _RUB1P9 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB2P1 and RUB3P1 are single-part groups. Their values are stored and returned unchanged,
    ''' like every other part.
    ''' </summary>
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
    ''' <summary>
    ''' RUB4P1 starts the second nine-part group. Its parts P1 to P9 mirror the RUB1 layout in count
    ''' only, and no code here copies values between RUB1 and RUB4.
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
    Public Property RUB4P3() As String
        Get
            Return _RUB4P3
        End Get
        Set(ByVal value As String)
            _RUB4P3 = value
        End Set
    End Property
    Public Property RUB4P4() As String
        Get
            Return _RUB4P4
        End Get
        Set(ByVal value As String)
            _RUB4P4 = value
        End Set
    End Property
    Public Property RUB4P5() As String
        Get
            Return _RUB4P5
        End Get
        Set(ByVal value As String)
            _RUB4P5 = value
        End Set
    End Property
    Public Property RUB4P6() As String
        Get
            Return _RUB4P6
        End Get
        Set(ByVal value As String)
            _RUB4P6 = value
        End Set
    End Property
    Public Property RUB4P7() As String
        Get
            Return _RUB4P7
        End Get
        Set(ByVal value As String)
            _RUB4P7 = value
        End Set
    End Property
    Public Property RUB4P8() As String
        Get
            Return _RUB4P8
        End Get
        Set(ByVal value As String)
            _RUB4P8 = value
        End Set
    End Property
    Public Property RUB4P9() As String
        Get
            Return _RUB4P9
        End Get
        Set(ByVal value As String)
            _RUB4P9 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB5P1 through RUB9P1 are five consecutive single-part groups, each with one independent
    ''' field.
    ''' </summary>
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
    Public Property RUB8P1() As String
        Get
            Return _RUB8P1
        End Get
        Set(ByVal value As String)
            _RUB8P1 = value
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
    ''' <summary>
    ''' RUB10P1 is the first of three RUB10 parts. Reading it on a new instance gives "".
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
    Public Property RUB10P3() As String
        Get
            Return _RUB10P3
        End Get
        Set(ByVal value As String)
            _RUB10P3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB11P1 is a single-part group and keeps whatever text the caller assigns.
    ''' </summary>
    Public Property RUB11P1() As String
        Get
            Return _RUB11P1
        End Get
        Set(ByVal value As String)
            _RUB11P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB12P1 begins the eight-part RUB12 group, and its setter affects only _RUB12P1.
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
    Public Property RUB12P5() As String
        Get
            Return _RUB12P5
        End Get
        Set(ByVal value As String)
            _RUB12P5 = value
        End Set
    End Property
    Public Property RUB12P6() As String
        Get
            Return _RUB12P6
        End Get
        Set(ByVal value As String)
            _RUB12P6 = value
        End Set
    End Property
    Public Property RUB12P7() As String
        Get
            Return _RUB12P7
        End Get
        Set(ByVal value As String)
            _RUB12P7 = value
        End Set
    End Property
    Public Property RUB12P8() As String
        Get
            Return _RUB12P8
        End Get
        Set(ByVal value As String)
            _RUB12P8 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB13P1 is a single-part group with no related parts.
    ''' </summary>
    Public Property RUB13P1() As String
        Get
            Return _RUB13P1
        End Get
        Set(ByVal value As String)
            _RUB13P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB14P1 and RUB14P2 are the whole RUB14 group.
    ''' </summary>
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
    ''' <summary>
    ''' RUB15P1 is a single-part group.
    ''' </summary>
    Public Property RUB15P1() As String
        Get
            Return _RUB15P1
        End Get
        Set(ByVal value As String)
            _RUB15P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB16P1 begins the seven-part RUB16 group, which ends at RUB16P7.
    ''' </summary>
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
    Public Property RUB16P3() As String
        Get
            Return _RUB16P3
        End Get
        Set(ByVal value As String)
            _RUB16P3 = value
        End Set
    End Property
    Public Property RUB16P4() As String
        Get
            Return _RUB16P4
        End Get
        Set(ByVal value As String)
            _RUB16P4 = value
        End Set
    End Property
    Public Property RUB16P5() As String
        Get
            Return _RUB16P5
        End Get
        Set(ByVal value As String)
            _RUB16P5 = value
        End Set
    End Property
    Public Property RUB16P6() As String
        Get
            Return _RUB16P6
        End Get
        Set(ByVal value As String)
            _RUB16P6 = value
        End Set
    End Property
    Public Property RUB16P7() As String
        Get
            Return _RUB16P7
        End Get
        Set(ByVal value As String)
            _RUB16P7 = value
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
    Public Property RUB18P1() As String
        Get
            Return _RUB18P1
        End Get
        Set(ByVal value As String)
            _RUB18P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB20P1 begins the eight-part RUB20 group. Values are stored as text, so numeric content
    ''' must be parsed by the caller before any arithmetic.
    ''' </summary>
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
    Public Property RUB20P4() As String
        Get
            Return _RUB20P4
        End Get
        Set(ByVal value As String)
            _RUB20P4 = value
        End Set
    End Property
    Public Property RUB20P5() As String
        Get
            Return _RUB20P5
        End Get
        Set(ByVal value As String)
            _RUB20P5 = value
        End Set
    End Property
    Public Property RUB20P6() As String
        Get
            Return _RUB20P6
        End Get
        Set(ByVal value As String)
            _RUB20P6 = value
        End Set
    End Property
    Public Property RUB20P7() As String
        Get
            Return _RUB20P7
        End Get
        Set(ByVal value As String)
            _RUB20P7 = value
        End Set
    End Property
    Public Property RUB20P8() As String
        Get
            Return _RUB20P8
        End Get
        Set(ByVal value As String)
            _RUB20P8 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB21P1, RUB22P1 and RUB23P1 are single-part groups.
    ''' </summary>
    Public Property RUB21P1() As String
        Get
            Return _RUB21P1
        End Get
        Set(ByVal value As String)
            _RUB21P1 = value
        End Set
    End Property
    Public Property RUB22P1() As String
        Get
            Return _RUB22P1
        End Get
        Set(ByVal value As String)
            _RUB22P1 = value
        End Set
    End Property
    Public Property RUB23P1() As String
        Get
            Return _RUB23P1
        End Get
        Set(ByVal value As String)
            _RUB23P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB24P1 begins the six-part RUB24 group.
    ''' </summary>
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
    Public Property RUB24P3() As String
        Get
            Return _RUB24P3
        End Get
        Set(ByVal value As String)
            _RUB24P3 = value
        End Set
    End Property
    Public Property RUB24P4() As String
        Get
            Return _RUB24P4
        End Get
        Set(ByVal value As String)
            _RUB24P4 = value
        End Set
    End Property
    Public Property RUB24P5() As String
        Get
            Return _RUB24P5
        End Get
        Set(ByVal value As String)
            _RUB24P5 = value
        End Set
    End Property
    Public Property RUB24P6() As String
        Get
            Return _RUB24P6
        End Get
        Set(ByVal value As String)
            _RUB24P6 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB25P1 is a single-part group placed between the six-part RUB24 and the four-part RUB26.
    ''' </summary>
    Public Property RUB25P1() As String
        Get
            Return _RUB25P1
        End Get
        Set(ByVal value As String)
            _RUB25P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB26P1 begins the first of three consecutive four-part groups, RUB26 to RUB28.
    ''' </summary>
    Public Property RUB26P1() As String
        Get
            Return _RUB26P1
        End Get
        Set(ByVal value As String)
            _RUB26P1 = value
        End Set
    End Property
    Public Property RUB26P2() As String
        Get
            Return _RUB26P2
        End Get
        Set(ByVal value As String)
            _RUB26P2 = value
        End Set
    End Property
    Public Property RUB26P3() As String
        Get
            Return _RUB26P3
        End Get
        Set(ByVal value As String)
            _RUB26P3 = value
        End Set
    End Property
    Public Property RUB26P4() As String
        Get
            Return _RUB26P4
        End Get
        Set(ByVal value As String)
            _RUB26P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB27P1 through RUB27P4 are independent of RUB26 and RUB28 despite sharing the same part
    ''' count.
    ''' </summary>
    Public Property RUB27P1() As String
        Get
            Return _RUB27P1
        End Get
        Set(ByVal value As String)
            _RUB27P1 = value
        End Set
    End Property
    Public Property RUB27P2() As String
        Get
            Return _RUB27P2
        End Get
        Set(ByVal value As String)
            _RUB27P2 = value
        End Set
    End Property
    Public Property RUB27P3() As String
        Get
            Return _RUB27P3
        End Get
        Set(ByVal value As String)
            _RUB27P3 = value
        End Set
    End Property
    Public Property RUB27P4() As String
        Get
            Return _RUB27P4
        End Get
        Set(ByVal value As String)
            _RUB27P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB28P1 begins the last four-part group, with parts up to RUB28P4.
    ''' </summary>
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
    Public Property RUB28P3() As String
        Get
            Return _RUB28P3
        End Get
        Set(ByVal value As String)
            _RUB28P3 = value
        End Set
    End Property
    Public Property RUB28P4() As String
        Get
            Return _RUB28P4
        End Get
        Set(ByVal value As String)
            _RUB28P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB29P1 is a single-part group, followed by the two-part RUB30.
    ''' </summary>
    Public Property RUB29P1() As String
        Get
            Return _RUB29P1
        End Get
        Set(ByVal value As String)
            _RUB29P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB30P1 and RUB30P2 complete the run of groups numbered 1 to 30 in this class.
    ''' </summary>
    Public Property RUB30P1() As String
        Get
            Return _RUB30P1
        End Get
        Set(ByVal value As String)
            _RUB30P1 = value
        End Set
    End Property
    Public Property RUB30P2() As String
        Get
            Return _RUB30P2
        End Get
        Set(ByVal value As String)
            _RUB30P2 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB50P1 is a single-part group and the first group after RUB30.
    ''' </summary>
    Public Property RUB50P1() As String
        Get
            Return _RUB50P1
        End Get
        Set(ByVal value As String)
            _RUB50P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB51P1 begins the nine-part RUB51 group, which ends at RUB51P9.
    ''' </summary>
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
    Public Property RUB51P7() As String
        Get
            Return _RUB51P7
        End Get
        Set(ByVal value As String)
            _RUB51P7 = value
        End Set
    End Property
    Public Property RUB51P8() As String
        Get
            Return _RUB51P8
        End Get
        Set(ByVal value As String)
            _RUB51P8 = value
        End Set
    End Property
    Public Property RUB51P9() As String
        Get
            Return _RUB51P9
        End Get
        Set(ByVal value As String)
            _RUB51P9 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB56P1 is a single-part group and the first after RUB51.
    ''' </summary>
    Public Property RUB56P1() As String
        Get
            Return _RUB56P1
        End Get
        Set(ByVal value As String)
            _RUB56P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB57P1 begins the three-part RUB57 group.
    ''' </summary>
    Public Property RUB57P1() As String
        Get
            Return _RUB57P1
        End Get
        Set(ByVal value As String)
            _RUB57P1 = value
        End Set
    End Property
    Public Property RUB57P2() As String
        Get
            Return _RUB57P2
        End Get
        Set(ByVal value As String)
            _RUB57P2 = value
        End Set
    End Property
    Public Property RUB57P3() As String
        Get
            Return _RUB57P3
        End Get
        Set(ByVal value As String)
            _RUB57P3 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB58P1 and RUB59P1 are single-part groups.
    ''' </summary>
    Public Property RUB58P1() As String
        Get
            Return _RUB58P1
        End Get
        Set(ByVal value As String)
            _RUB58P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB59P1 is the last property in this block. Like all the others, it is a plain read/write
    ''' pass-through to its own empty-initialised field.
    ''' </summary>
    Public Property RUB59P1() As String
        Get
            Return _RUB59P1
        End Get
        Set(ByVal value As String)
            _RUB59P1 = value
        End Set
    End Property
#End Region

End Class
