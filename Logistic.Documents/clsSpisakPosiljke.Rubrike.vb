Partial Public Class clsSpisakPosiljke
    Inherits clsDokument

#Region "Zaglavlje"
    ''' <summary>
    ''' Integer, so a page whose number is never assigned reads 0; any value is accepted, negative
    ''' or duplicate.
    ''' </summary>
    Private _RedniBroj As Integer

    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            ' Stored as given; SpisakPosiljkeCollection does not renumber pages when it inserts or
            ' removes one, so RedniBroj can differ from the page's index there unless a handler of
            ' ItemAdded or ItemRemoved updates it.
            _RedniBroj = value
        End Set
    End Property
#End Region

#Region "Rubrike"
    ''' <summary>
    ''' Every rubric field starts as an empty string instead of Nothing, so a newly built page can
    ''' be read and concatenated without null checks. The setters below store whatever they are
    ''' given, Nothing included, so that holds only until a caller assigns Nothing.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB1P5 As String = ""
    Private _RUB1P6 As String = ""
    Private _RUB1P7 As String = ""
    ''' <summary>
    ''' RUB2P1 through RUB6P1 each have a single part, while RUB1 has seven (P1 to P7) and RUB7 has
    ''' three (P1 to P3). The suffixes are therefore not a uniform grid: there is no RUB2P2 and no
    ''' RUB7P4.
    ''' </summary>
    Private _RUB2P1 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB7P2 As String = ""
    Private _RUB7P3 As String = ""

    ''' <summary>
    ''' Each property passes straight through to its backing field, with no trimming, length check
    ''' or change notification. Any formatting or validation of rubric text has to happen outside
    ''' this class before the value is assigned.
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
    Public Property RUB7P2() As String
        Get
            Return _RUB7P2
        End Get
        Set(ByVal value As String)
            _RUB7P2 = value
        End Set
    End Property
    Public Property RUB7P3() As String
        Get
            Return _RUB7P3
        End Get
        Set(ByVal value As String)
            _RUB7P3 = value
        End Set
    End Property
#End Region

End Class
