Partial Public Class clsCT2BIS
    Inherits clsDodatniList

#Region "Rubrike"
    ''' <summary>
    ''' The fields cover only numbers 6 to 13, with the same names and part counts as the matching
    ''' fields of clsCT2: one part for 6 to 11, seven for 12 and five for 13, 18 in total. Numbers 1
    ''' to 5 have no field here. Each field starts as an empty string, so an unset property reads ""
    ''' rather than Nothing.
    ''' </summary>
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB10P1 As String = ""
    Private _RUB11P1 As String = ""
    ''' <summary>
    ''' RUB12P1 to RUB12P7 are independent strings. Nothing here orders, joins or checks them.
    ''' </summary>
    Private _RUB12P1 As String = ""
    Private _RUB12P2 As String = ""
    Private _RUB12P3 As String = ""
    Private _RUB12P4 As String = ""
    Private _RUB12P5 As String = ""
    Private _RUB12P6 As String = ""
    Private _RUB12P7 As String = ""
    ''' <summary>
    ''' The five number-13 fields end the list and match clsCT2's RUB13P1 to RUB13P5 by name.
    ''' </summary>
    Private _RUB13P1 As String = ""
    Private _RUB13P2 As String = ""
    Private _RUB13P3 As String = ""
    Private _RUB13P4 As String = ""
    Private _RUB13P5 As String = ""

    ''' <summary>
    ''' Every property forwards to its field with no validation, trimming or event. Each clsCT2BIS
    ''' object held in a clsCT2.CT2BIS list keeps its own values, separate from the parent clsCT2's
    ''' properties of the same name.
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
    ''' <summary>
    ''' RUB12P1 opens the seven-part group. Setting one part leaves the others as they were.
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
    ''' <summary>
    ''' This is the last property. Together with the others it gives 18 RUB properties, the same
    ''' names a caller finds on clsCT2 from RUB6P1 to RUB13P5.
    ''' </summary>
    Public Property RUB13P5() As String
        Get
            Return _RUB13P5
        End Get
        Set(ByVal value As String)
            _RUB13P5 = value
        End Set
    End Property
#End Region

End Class
