''' <summary>
''' Organizaciona jedinica (šifra od 3 znaka). IsCurrent označava lokalnu jedinicu.
''' </summary>
Public Class clsOrgJed

#Region "Podaci"

    ''' <summary>
    ''' The three-character length from the summary is not enforced; the setter accepts any string.
    ''' </summary>
    Private _OrgJedID As String = ""
    Private _Naziv As String = ""
    Private _Mesto As String = ""
    ''' <summary>
    ''' Kept separately from OrgJedID, so the two identifiers can differ for the same unit.
    ''' </summary>
    Private _OJNAPID As String = ""
    ''' <summary>
    ''' False by default, and each instance holds its own flag, so nothing in this class stops
    ''' several units from being marked current at once.
    ''' </summary>
    Private _IsCurrent As Boolean

#End Region

#Region "Properties"

    Public Property OrgJedID() As String
        Get
            Return _OrgJedID
        End Get
        Set(ByVal value As String)
            _OrgJedID = value
        End Set
    End Property

    Public Property Naziv() As String
        Get
            Return _Naziv
        End Get
        Set(ByVal value As String)
            _Naziv = value
        End Set
    End Property

    Public Property Mesto() As String
        Get
            Return _Mesto
        End Get
        Set(ByVal value As String)
            _Mesto = value
        End Set
    End Property

    Public Property OJNAPID() As String
        Get
            Return _OJNAPID
        End Get
        Set(ByVal value As String)
            _OJNAPID = value
        End Set
    End Property

    Public Property IsCurrent() As Boolean
        Get
            Return _IsCurrent
        End Get
        Set(ByVal value As Boolean)
            _IsCurrent = value
        End Set
    End Property

#End Region

End Class
