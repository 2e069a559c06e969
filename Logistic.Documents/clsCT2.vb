''' <summary>
''' CT-2 (uverenje o poreklu) sa dodatnim listovima.
''' </summary>
Partial Public Class clsCT2

    Private _CT2BIS As New List(Of clsCT2BIS)

    Public Property CT2BIS() As List(Of clsCT2BIS)
        Get
            Return _CT2BIS
        End Get
        Set(ByVal value As List(Of clsCT2BIS))
            _CT2BIS = value
        End Set
    End Property

End Class
