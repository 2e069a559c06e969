''' <summary>
''' EUR.1 (uverenje o poreklu) sa dodatnim listovima.
''' </summary>
Partial Public Class clsEUR

    Private _EURBIS As New List(Of clsEURBIS)

    Public Property EURBIS() As List(Of clsEURBIS)
        Get
            Return _EURBIS
        End Get
        Set(ByVal value As List(Of clsEURBIS))
            _EURBIS = value
        End Set
    End Property

End Class
