Partial Public Class clsObracunDazbina

#Region "Podaci"
    ''' <summary>
    ''' All five values are text and start as "", so a fresh row is empty; clsNaimenovanje treats a
    ''' row whose trimmed Vrsta is "" as unused, and SortirajObracune moves such rows to the end.
    ''' </summary>
    Private _Vrsta As String = ""
    Private _Osnovica As String = ""
    Private _Stopa As String = ""
    Private _Iznos As String = ""
    Private _NacinPlacanja As String = ""

    ''' <summary>
    ''' The setter stores the value as given, with no trimming. Vrsta must not be Nothing when
    ''' SortirajObracune runs, because that method calls Trim on every row.
    ''' </summary>
    Public Property Vrsta() As String
        Get
            Return _Vrsta
        End Get
        Set(ByVal value As String)
            _Vrsta = value
        End Set
    End Property
    Public Property Osnovica() As String
        Get
            Return _Osnovica
        End Get
        Set(ByVal value As String)
            _Osnovica = value
        End Set
    End Property
    Public Property Stopa() As String
        Get
            Return _Stopa
        End Get
        Set(ByVal value As String)
            _Stopa = value
        End Set
    End Property
    Public Property Iznos() As String
        Get
            Return _Iznos
        End Get
        Set(ByVal value As String)
            _Iznos = value
        End Set
    End Property
    Public Property NacinPlacanja() As String
        Get
            Return _NacinPlacanja
        End Get
        Set(ByVal value As String)
            _NacinPlacanja = value
        End Set
    End Property
#End Region

End Class
