Partial Public Class clsEURBIS
    Inherits clsDodatniList

#Region "Rubrike"
    ''' <summary>
    ''' Every backing string starts as "", so a newly created sheet reads empty text in all thirteen
    ''' fields rather than Nothing; a caller can still store Nothing through a setter, and that
    ''' Nothing then comes back unchanged from the getter.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB1P5 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    Private _RUB2P5 As String = ""
    Private _RUB2P6 As String = ""
    ''' <summary>
    ''' The two RUBSIG fields sit outside the numbered groups but behave like the others: plain text
    ''' with an empty default and no link to any other field.
    ''' </summary>
    Private _RUBSIG1 As String = ""
    Private _RUBSIG2 As String = ""

    ''' <summary>
    ''' Each property reads and writes only its own backing field, with no validation, trimming,
    ''' length check or change notification, so values can be set in any order and setting one never
    ''' alters another.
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
    ''' <summary>
    ''' RUB2 has six parts while RUB1 has five, so any code that builds these property names from a
    ''' group and part number has to allow for RUB2P6 and stop RUB1 at P5.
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
    ''' Setting RUBSIG1 leaves RUBSIG2 untouched; the pair shares a prefix but nothing in this class
    ''' copies or checks one against the other.
    ''' </summary>
    Public Property RUBSIG1() As String
        Get
            Return _RUBSIG1
        End Get
        Set(ByVal value As String)
            _RUBSIG1 = value
        End Set
    End Property
    Public Property RUBSIG2() As String
        Get
            Return _RUBSIG2
        End Get
        Set(ByVal value As String)
            _RUBSIG2 = value
        End Set
    End Property
#End Region

End Class
