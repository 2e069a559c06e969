''' <summary>
''' Dodatni list dokumenta (CT-2, DCV, EUR.1): broj dokumenta kome pripada i redni broj lista.
''' </summary>
Public MustInherit Class clsDodatniList

#Region "Podaci"
    Private _BrojDokumenta As String = ""
    Private _RedniBroj As Integer

    Public Property BrojDokumenta() As String
        Get
            Return _BrojDokumenta
        End Get
        Set(ByVal value As String)
            _BrojDokumenta = value
        End Set
    End Property
    Public Property RedniBroj() As Integer
        Get
            Return _RedniBroj
        End Get
        Set(ByVal value As Integer)
            _RedniBroj = value
        End Set
    End Property
#End Region

End Class
