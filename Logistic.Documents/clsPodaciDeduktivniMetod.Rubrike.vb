Partial Public Class clsPodaciDeduktivniMetod

#Region "Podaci"
    ''' <summary>
    ''' The three Decimal values start at zero, so an unset value and a real zero look the same. The
    ''' setters store any value, negative included, and nothing here is checked or derived.
    ''' </summary>
    Private _BrojKU As Decimal
    Private _CenaKU As Decimal
    Private _MPCena As Decimal

    Public Property BrojKU() As Decimal
        Get
            Return _BrojKU
        End Get
        Set(ByVal value As Decimal)
            _BrojKU = value
        End Set
    End Property
    Public Property CenaKU() As Decimal
        Get
            Return _CenaKU
        End Get
        Set(ByVal value As Decimal)
            _CenaKU = value
        End Set
    End Property
    Public Property MPCena() As Decimal
        Get
            Return _MPCena
        End Get
        Set(ByVal value As Decimal)
            _MPCena = value
        End Set
    End Property
#End Region

End Class
