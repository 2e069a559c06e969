''' <summary>
''' Jedna dazbina iz obracuna (lista dazbina clsProracun.ListaDazbina). Stoji u imenskom prostoru
''' Logistic.Biznis, gde je traze clsProracun i frmListaCarinskihDazbina; Biznis zavisi od ovog sklopa.
''' </summary>
Namespace Global.Logistic.Biznis

''' <summary>
''' The class holds seven values, each set independently through a plain property. None is computed
''' from another, and nothing checks them against each other.
''' </summary>
Public Class clsCarinskaDazbina

#Region "Podaci"
    ''' <summary>
    ''' String fields start as empty strings and numeric ones at zero. An unset NaimBr or Iznos
    ''' therefore reads 0 and cannot be told apart from an assigned zero.
    ''' </summary>
    Private _BrojJCI As String = ""
    Private _NaimBr As Integer
    Private _Sifra As String = ""
    Private _Opis As String = ""
    ''' <summary>
    ''' Stopa, Osnovica and Iznos are Decimal, which keeps base-10 fractions exact instead of
    ''' rounding them as Double would.
    ''' </summary>
    Private _Stopa As Decimal
    Private _Osnovica As Decimal
    Private _Iznos As Decimal

    Public Property BrojJCI() As String
        Get
            Return _BrojJCI
        End Get
        Set(ByVal value As String)
            _BrojJCI = value
        End Set
    End Property
    Public Property NaimBr() As Integer
        Get
            Return _NaimBr
        End Get
        Set(ByVal value As Integer)
            _NaimBr = value
        End Set
    End Property
    Public Property Sifra() As String
        Get
            Return _Sifra
        End Get
        Set(ByVal value As String)
            _Sifra = value
        End Set
    End Property
    Public Property Opis() As String
        Get
            Return _Opis
        End Get
        Set(ByVal value As String)
            _Opis = value
        End Set
    End Property
    Public Property Stopa() As Decimal
        Get
            Return _Stopa
        End Get
        Set(ByVal value As Decimal)
            _Stopa = value
        End Set
    End Property
    Public Property Osnovica() As Decimal
        Get
            Return _Osnovica
        End Get
        Set(ByVal value As Decimal)
            _Osnovica = value
        End Set
    End Property
    Public Property Iznos() As Decimal
        Get
            Return _Iznos
        End Get
        Set(ByVal value As Decimal)
            _Iznos = value
        End Set
    End Property
#End Region

End Class

End Namespace
