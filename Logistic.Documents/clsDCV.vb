''' <summary>
''' DCV (deklaracija o carinskoj vrednosti) sa dodatnim listovima.
''' </summary>
Partial Public Class clsDCV

    Private _DCVBIS As New List(Of clsDCVBIS)

    Public Property DCVBIS() As List(Of clsDCVBIS)
        Get
            Return _DCVBIS
        End Get
        Set(ByVal value As List(Of clsDCVBIS))
            _DCVBIS = value
        End Set
    End Property

End Class
