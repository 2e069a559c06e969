''' <summary>
''' Jedno polje obrasca za stampu: naziv (oznaka rubrike), tekst i raspored iz podesavanja stampe.
''' </summary>
Public Class clsPoljeZaStampu

#Region "Polja"
    ''' <summary>
    ''' Naziv and Data start as "". Position and size start at zero. The font starts as Arial 8,
    ''' regular, with Near alignment, which is left for left-to-right text. StampaSe starts False.
    ''' </summary>
    Private _Naziv As String = ""
    Private _Data As String = ""
    Private _PozicijaX As Single
    Private _PozicijaY As Single
    Private _Sirina As Single
    Private _Visina As Single
    Private _NazivFonta As String = "Arial"
    Private _VelicinaFonta As Single = 8
    Private _UravnanjeFonta As StringAlignment = StringAlignment.Near
    Private _StilFonta As FontStyle = FontStyle.Regular
    Private _StampaSe As Boolean
#End Region

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Naziv is stored as passed, even Nothing, while a Nothing Data becomes "". After either
    ''' constructor, Data is never Nothing.
    ''' </summary>
    Public Sub New(ByVal Naziv As String, ByVal Data As String)
        _Naziv = Naziv
        _Data = If(Data, "")
    End Sub

#Region "Properties"
    Public Property Naziv() As String
        Get
            Return _Naziv
        End Get
        Set(ByVal value As String)
            _Naziv = value
        End Set
    End Property

    Public Property Data() As String
        Get
            Return _Data
        End Get
        Set(ByVal value As String)
            ' This follows the constructor's rule: Nothing becomes "", so callers can take
            ' Data.Length or concatenate Data without a null check.
            _Data = If(value, "")
        End Set
    End Property

    ''' <summary>
    ''' The layout values are Single and are not checked, so zero or negative sizes are stored as
    ''' given.
    ''' </summary>
    Public Property PozicijaX() As Single
        Get
            Return _PozicijaX
        End Get
        Set(ByVal value As Single)
            _PozicijaX = value
        End Set
    End Property

    Public Property PozicijaY() As Single
        Get
            Return _PozicijaY
        End Get
        Set(ByVal value As Single)
            _PozicijaY = value
        End Set
    End Property

    Public Property Sirina() As Single
        Get
            Return _Sirina
        End Get
        Set(ByVal value As Single)
            _Sirina = value
        End Set
    End Property

    Public Property Visina() As Single
        Get
            Return _Visina
        End Get
        Set(ByVal value As Single)
            _Visina = value
        End Set
    End Property

    Public Property NazivFonta() As String
        Get
            Return _NazivFonta
        End Get
        Set(ByVal value As String)
            _NazivFonta = value
        End Set
    End Property

    Public Property VelicinaFonta() As Single
        Get
            Return _VelicinaFonta
        End Get
        Set(ByVal value As Single)
            _VelicinaFonta = value
        End Set
    End Property

    Public Property UravnanjeFonta() As StringAlignment
        Get
            Return _UravnanjeFonta
        End Get
        Set(ByVal value As StringAlignment)
            _UravnanjeFonta = value
        End Set
    End Property

    ''' <summary>
    ''' FontStyle is a flags enum, so styles can be combined, for example Bold Or Underline.
    ''' </summary>
    Public Property StilFonta() As FontStyle
        Get
            Return _StilFonta
        End Get
        Set(ByVal value As FontStyle)
            _StilFonta = value
        End Set
    End Property

    Public Property StampaSe() As Boolean
        Get
            Return _StampaSe
        End Get
        Set(ByVal value As Boolean)
            _StampaSe = value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' This is a plain List with no added members, so fields keep insertion order and several fields
''' may share the same Naziv.
''' </summary>
Public Class PoljaZaStampuCollection
    Inherits List(Of clsPoljeZaStampu)
End Class
