Partial Public Class clsDCV
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' Each of the 36 backing fields in this region is a String initialised to "". A freshly built
    ''' clsDCV therefore answers every RUB property with an empty string rather than Nothing, so
    ''' callers can trim, concatenate or compare values without a null check. The fields are private
    ''' to clsDCV, so they are storage separate from the same-named RUB fields of clsDeklaracija,
    ''' even though both classes derive from clsDokument.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    ''' <summary>
    ''' RUB2 is the widest group here, with six suffixes P1 to P6. Each suffix is its own field, and
    ''' nothing in this class joins them into one value or checks that they are filled together.
    ''' </summary>
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    Private _RUB2P5 As String = ""
    Private _RUB2P6 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB5P2 As String = ""
    Private _RUB6P1 As String = ""
    ''' <summary>
    ''' From RUB7 to RUB9 the groups mix lettered pairs with a trailing P1: A1/A2, B1/B2 and, for
    ''' RUB7 only, C1/C2. The class keeps every pair as two unrelated strings, so any rule that the
    ''' 1 and 2 halves of a letter belong together must be enforced by the code that fills them.
    ''' </summary>
    Private _RUB7A1 As String = ""
    Private _RUB7A2 As String = ""
    Private _RUB7B1 As String = ""
    Private _RUB7B2 As String = ""
    Private _RUB7C1 As String = ""
    Private _RUB7C2 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB8A1 As String = ""
    Private _RUB8A2 As String = ""
    Private _RUB8B1 As String = ""
    Private _RUB8B2 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB9A1 As String = ""
    Private _RUB9A2 As String = ""
    Private _RUB9B1 As String = ""
    Private _RUB9B2 As String = ""
    Private _RUB9P1 As String = ""
    ''' <summary>
    ''' RUB10 carries four P-suffixed fields, and this class imposes no length limit on any of them.
    ''' </summary>
    Private _RUB10P1 As String = ""
    Private _RUB10P2 As String = ""
    Private _RUB10P3 As String = ""
    Private _RUB10P4 As String = ""
    ''' <summary>
    ''' RUBSBP1 uses a letter tag instead of a group number but is stored and exposed exactly like
    ''' the numbered fields.
    ''' </summary>
    Private _RUBSBP1 As String = ""

    ''' <summary>
    ''' Every property in this region is a bare pass-through: the getter returns its backing field
    ''' and the setter stores the incoming value with no trimming, case change, length check or
    ''' validation. Assigning Nothing overwrites the "" default, and the getter then returns
    ''' Nothing, so the empty-string guarantee lasts only until a caller sets Nothing.
    ''' </summary>
    Public Property RUB1P1() As String
        Get
            Return _RUB1P1
        End Get
        Set(ByVal value As String)
            ' The field keeps the same String reference the caller passed. Because .NET strings
            ' are immutable, nothing the caller does afterwards can alter the stored text.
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
    Public Property RUB3P1() As String
        Get
            Return _RUB3P1
        End Get
        Set(ByVal value As String)
            _RUB3P1 = value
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
    Public Property RUB6P1() As String
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As String)
            _RUB6P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB7A1 through RUB7C2 expose the lettered pairs of RUB7. Reading or writing one never
    ''' touches another, so clearing a pair means setting both halves.
    ''' </summary>
    Public Property RUB7A1() As String
        Get
            Return _RUB7A1
        End Get
        Set(ByVal value As String)
            _RUB7A1 = value
        End Set
    End Property
    Public Property RUB7A2() As String
        Get
            Return _RUB7A2
        End Get
        Set(ByVal value As String)
            _RUB7A2 = value
        End Set
    End Property
    Public Property RUB7B1() As String
        Get
            Return _RUB7B1
        End Get
        Set(ByVal value As String)
            _RUB7B1 = value
        End Set
    End Property
    Public Property RUB7B2() As String
        Get
            Return _RUB7B2
        End Get
        Set(ByVal value As String)
            _RUB7B2 = value
        End Set
    End Property
    Public Property RUB7C1() As String
        Get
            Return _RUB7C1
        End Get
        Set(ByVal value As String)
            _RUB7C1 = value
        End Set
    End Property
    Public Property RUB7C2() As String
        Get
            Return _RUB7C2
        End Get
        Set(ByVal value As String)
            _RUB7C2 = value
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
    ''' <summary>
    ''' RUB8 repeats the RUB7 layout without a C pair: A1, A2, B1, B2 and P1.
    ''' </summary>
    Public Property RUB8A1() As String
        Get
            Return _RUB8A1
        End Get
        Set(ByVal value As String)
            _RUB8A1 = value
        End Set
    End Property
    Public Property RUB8A2() As String
        Get
            Return _RUB8A2
        End Get
        Set(ByVal value As String)
            _RUB8A2 = value
        End Set
    End Property
    Public Property RUB8B1() As String
        Get
            Return _RUB8B1
        End Get
        Set(ByVal value As String)
            _RUB8B1 = value
        End Set
    End Property
    Public Property RUB8B2() As String
        Get
            Return _RUB8B2
        End Get
        Set(ByVal value As String)
            _RUB8B2 = value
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
    ''' <summary>
    ''' RUB9 has the same five-member shape as RUB8, with its own independent backing fields.
    ''' </summary>
    Public Property RUB9A1() As String
        Get
            Return _RUB9A1
        End Get
        Set(ByVal value As String)
            _RUB9A1 = value
        End Set
    End Property
    Public Property RUB9A2() As String
        Get
            Return _RUB9A2
        End Get
        Set(ByVal value As String)
            _RUB9A2 = value
        End Set
    End Property
    Public Property RUB9B1() As String
        Get
            Return _RUB9B1
        End Get
        Set(ByVal value As String)
            _RUB9B1 = value
        End Set
    End Property
    Public Property RUB9B2() As String
        Get
            Return _RUB9B2
        End Get
        Set(ByVal value As String)
            _RUB9B2 = value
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
    ''' RUB10P1 to RUB10P4 can only be set one property at a time. No member here assigns the whole
    ''' group in one step.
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
    Public Property RUB10P4() As String
        Get
            Return _RUB10P4
        End Get
        Set(ByVal value As String)
            _RUB10P4 = value
        End Set
    End Property
    ''' <summary>
    ''' RUBSBP1 ends the region. The DCVBIS list declared in the class's other partial part is not
    ''' referenced by any of these string fields, and none of them depend on it.
    ''' </summary>
    Public Property RUBSBP1() As String
        Get
            Return _RUBSBP1
        End Get
        Set(ByVal value As String)
            _RUBSBP1 = value
        End Set
    End Property
#End Region

End Class
