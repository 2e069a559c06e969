Partial Public Class clsSazetaNaimenovanje

#Region "Podaci"
    ''' <summary>
    ''' RedniBroj starts at 0. Only the clsSazetaDeklaracija(True) constructor numbers its first
    ''' item 1, and nothing here renumbers items after a removal.
    ''' </summary>
    Private _RedniBroj As Integer
    ''' <summary>
    ''' BrojRedova starts at 1, not 0, so a new item counts as one row until a caller sets it. The
    ''' setter accepts zero or negative values unchanged.
    ''' </summary>
    Private _BrojRedova As Integer = 1
    Private _BrojDeklaracije As String = ""
    Private _MRN As String = ""

    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            _RedniBroj = value
        End Set
    End Property
    Public Property BrojRedova() As Integer
        Get
            Return _BrojRedova
        End Get
        Set(ByVal value As Integer)
            _BrojRedova = value
        End Set
    End Property
    Public Property BrojDeklaracije() As String
        Get
            Return _BrojDeklaracije
        End Get
        Set(ByVal value As String)
            _BrojDeklaracije = value
        End Set
    End Property
    Public Property MRN() As String
        Get
            Return _MRN
        End Get
        Set(ByVal value As String)
            _MRN = value
        End Set
    End Property
#End Region

#Region "Rubrike"
    ''' <summary>
    ''' The text fields start as "" and use the same RUBnPm naming as the declaration. RUBBP1 sits
    ''' beside them, named with the letter B.
    ''' </summary>
    Private _RUB8P1 As String = ""
    Private _RUB8P2 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB9P2 As String = ""
    Private _RUB9P3 As String = ""
    ''' <summary>
    ''' RUB10P1 is the only Decimal among these fields and starts at 0, so an unset value and a real
    ''' zero look the same. In the text fields, "" marks an unset value instead.
    ''' </summary>
    Private _RUB10P1 As Decimal
    Private _RUB11P1 As String = ""
    Private _RUB11P2 As String = ""
    Private _RUB11P3 As String = ""
    Private _RUB11P4 As String = ""
    Private _RUB11P5 As String = ""
    Private _RUBBP1 As String = ""

    ''' <summary>
    ''' The setters store values as given, without trimming or Nothing checks.
    ''' </summary>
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
    ''' Decimal keeps values such as 0.1 exact, with no binary rounding. No scale or range is
    ''' enforced here.
    ''' </summary>
    Public Property RUB10P1() As Decimal
        Get
            Return _RUB10P1
        End Get
        Set(ByVal value As Decimal)
            _RUB10P1 = value
        End Set
    End Property
    ''' <summary>
    ''' These are five fields under 11; each is read and written on its own.
    ''' </summary>
    Public Property RUB11P1() As String
        Get
            Return _RUB11P1
        End Get
        Set(ByVal value As String)
            _RUB11P1 = value
        End Set
    End Property
    Public Property RUB11P2() As String
        Get
            Return _RUB11P2
        End Get
        Set(ByVal value As String)
            _RUB11P2 = value
        End Set
    End Property
    Public Property RUB11P3() As String
        Get
            Return _RUB11P3
        End Get
        Set(ByVal value As String)
            _RUB11P3 = value
        End Set
    End Property
    Public Property RUB11P4() As String
        Get
            Return _RUB11P4
        End Get
        Set(ByVal value As String)
            _RUB11P4 = value
        End Set
    End Property
    Public Property RUB11P5() As String
        Get
            Return _RUB11P5
        End Get
        Set(ByVal value As String)
            _RUB11P5 = value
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
#End Region

End Class
