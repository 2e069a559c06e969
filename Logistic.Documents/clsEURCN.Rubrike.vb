Partial Public Class clsEURCN
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' All 46 backing fields are strings initialised to "", so a new document reads empty text
    ''' everywhere; this class does no numeric parsing or formatting, and anything stored comes back
    ''' exactly as it was given.
    ''' </summary>
    Private _RUB0P1 As String = ""
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    ''' <summary>
    ''' Group 3 holds two runs of five, P1 to P5 and P11 to P15, with no P6 to P10, so a loop over
    ''' part numbers 1 to 15 that builds names would ask for members that this class does not have.
    ''' </summary>
    Private _RUB3P1 As String = ""
    Private _RUB3P2 As String = ""
    Private _RUB3P3 As String = ""
    Private _RUB3P4 As String = ""
    Private _RUB3P5 As String = ""
    Private _RUB3P11 As String = ""
    Private _RUB3P12 As String = ""
    Private _RUB3P13 As String = ""
    Private _RUB3P14 As String = ""
    Private _RUB3P15 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB4P2 As String = ""
    Private _RUB4P3 As String = ""
    Private _RUB4P4 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB5P2 As String = ""
    Private _RUB5P3 As String = ""
    Private _RUB5P4 As String = ""
    Private _RUB5P5 As String = ""
    Private _RUB5P6 As String = ""
    ''' <summary>
    ''' Groups 6 to 12 each consist of one field, P1, unlike the multi-part groups around them.
    ''' </summary>
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB10P1 As String = ""
    Private _RUB11P1 As String = ""
    Private _RUB12P1 As String = ""
    ''' <summary>
    ''' RUB13 has five parts and RUB14 has seven, which makes RUB14 the group with the most parts in
    ''' this class.
    ''' </summary>
    Private _RUB13P1 As String = ""
    Private _RUB13P2 As String = ""
    Private _RUB13P3 As String = ""
    Private _RUB13P4 As String = ""
    Private _RUB13P5 As String = ""
    Private _RUB14P1 As String = ""
    Private _RUB14P2 As String = ""
    Private _RUB14P3 As String = ""
    Private _RUB14P4 As String = ""
    Private _RUB14P5 As String = ""
    Private _RUB14P6 As String = ""
    Private _RUB14P7 As String = ""

    ''' <summary>
    ''' Each property body only returns or assigns its backing field, with no validation, trimming
    ''' or notification, so setting order does not matter, and assigning Nothing replaces the ""
    ''' default with Nothing.
    ''' </summary>
    Public Property RUB0P1() As String
        Get
            Return _RUB0P1
        End Get
        Set(ByVal value As String)
            _RUB0P1 = value
        End Set
    End Property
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
    ''' <summary>
    ''' RUB3P1 to RUB3P5 and RUB3P11 to RUB3P15 are independent fields; writing RUB3P1 leaves
    ''' RUB3P11 untouched even though the names share a prefix.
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
    Public Property RUB3P4() As String
        Get
            Return _RUB3P4
        End Get
        Set(ByVal value As String)
            _RUB3P4 = value
        End Set
    End Property
    Public Property RUB3P5() As String
        Get
            Return _RUB3P5
        End Get
        Set(ByVal value As String)
            _RUB3P5 = value
        End Set
    End Property
    ''' <summary>
    ''' This is the first property of the second group 3 run; the jump from P5 to P11 is part of the
    ''' public name, so renumbering either run changes the names that other code reads and writes.
    ''' </summary>
    Public Property RUB3P11() As String
        Get
            Return _RUB3P11
        End Get
        Set(ByVal value As String)
            _RUB3P11 = value
        End Set
    End Property
    Public Property RUB3P12() As String
        Get
            Return _RUB3P12
        End Get
        Set(ByVal value As String)
            _RUB3P12 = value
        End Set
    End Property
    Public Property RUB3P13() As String
        Get
            Return _RUB3P13
        End Get
        Set(ByVal value As String)
            _RUB3P13 = value
        End Set
    End Property
    Public Property RUB3P14() As String
        Get
            Return _RUB3P14
        End Get
        Set(ByVal value As String)
            _RUB3P14 = value
        End Set
    End Property
    Public Property RUB3P15() As String
        Get
            Return _RUB3P15
        End Get
        Set(ByVal value As String)
            _RUB3P15 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB4 has four parts, each a separate string with its own empty default and no dependence on
    ''' the others.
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
    ''' <summary>
    ''' RUB5 has six parts, and like the rest of the class they are text, so a numeric entry such as
    ''' 12.50 is kept as the literal string "12.50" and is never rounded or reformatted here.
    ''' </summary>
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
    Public Property RUB5P3() As String
        Get
            Return _RUB5P3
        End Get
        Set(ByVal value As String)
            _RUB5P3 = value
        End Set
    End Property
    Public Property RUB5P4() As String
        Get
            Return _RUB5P4
        End Get
        Set(ByVal value As String)
            _RUB5P4 = value
        End Set
    End Property
    Public Property RUB5P5() As String
        Get
            Return _RUB5P5
        End Get
        Set(ByVal value As String)
            _RUB5P5 = value
        End Set
    End Property
    Public Property RUB5P6() As String
        Get
            Return _RUB5P6
        End Get
        Set(ByVal value As String)
            _RUB5P6 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB6P1 through RUB12P1 are single-part groups, each one plain string that is stored and
    ''' returned unchanged.
    ''' </summary>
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
    Public Property RUB10P1() As String
        Get
            Return _RUB10P1
        End Get
        Set(ByVal value As String)
            _RUB10P1 = value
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
    ''' <summary>
    ''' RUB13P1 to RUB13P5 are five independent strings; nothing here combines them or requires them
    ''' to be filled together.
    ''' </summary>
    Public Property RUB13P1() As String
        Get
            Return _RUB13P1
        End Get
        Set(ByVal value As String)
            _RUB13P1 = value
        End Set
    End Property
    Public Property RUB13P2() As String
        Get
            Return _RUB13P2
        End Get
        Set(ByVal value As String)
            _RUB13P2 = value
        End Set
    End Property
    Public Property RUB13P3() As String
        Get
            Return _RUB13P3
        End Get
        Set(ByVal value As String)
            _RUB13P3 = value
        End Set
    End Property
    Public Property RUB13P4() As String
        Get
            Return _RUB13P4
        End Get
        Set(ByVal value As String)
            _RUB13P4 = value
        End Set
    End Property
    Public Property RUB13P5() As String
        Get
            Return _RUB13P5
        End Get
        Set(ByVal value As String)
            _RUB13P5 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB14P1 to RUB14P7 follow the same pattern: seven unrelated string slots with "" defaults.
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
    Public Property RUB14P6() As String
        Get
            Return _RUB14P6
        End Get
        Set(ByVal value As String)
            _RUB14P6 = value
        End Set
    End Property
    ''' <summary>
    ''' Last member of the region; any field added after it needs both a backing field with an ""
    ''' initialiser and a pass-through property, or a fresh instance would read Nothing from it
    ''' instead of empty text.
    ''' </summary>
    Public Property RUB14P7() As String
        Get
            Return _RUB14P7
        End Get
        Set(ByVal value As String)
            _RUB14P7 = value
        End Set
    End Property
#End Region

End Class
