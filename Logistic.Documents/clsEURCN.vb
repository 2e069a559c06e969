''' <summary>
''' EUR-CN sa dodatnim listovima (druga strana forme).
''' </summary>
Partial Public Class clsEURCN

    Private _EURCNBIS As New List(Of clsEURCNBIS)

    Public Property EURCNBIS() As List(Of clsEURCNBIS)
        Get
            Return _EURCNBIS
        End Get
        Set(ByVal value As List(Of clsEURCNBIS))
            _EURCNBIS = value
        End Set
    End Property

End Class
