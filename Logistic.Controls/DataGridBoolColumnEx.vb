''' <summary>
''' Kolona sa kvadratićem za polja 0/1 iz baze: svaka vrednost različita od nule (ili True) je
''' čekirana, nula i False nisu, a prazno polje je neodređeno.
''' </summary>
Public Class DataGridBoolColumnEx
    Inherits DataGridBoolColumn

    Public Sub New()
        MyBase.New()
        AllowNull = False
    End Sub

    Protected Overrides Function GetColumnValueAtRow(ByVal lm As CurrencyManager, ByVal row As Integer) As Object
        Dim vrednost As Object = MyBase.GetColumnValueAtRow(lm, row)
        If vrednost Is Nothing OrElse vrednost Is DBNull.Value Then Return DBNull.Value
        If TypeOf vrednost Is Boolean Then Return vrednost
        Try
            Return Convert.ToDecimal(vrednost) <> 0D
        Catch ex As Exception
            Return vrednost
        End Try
    End Function

End Class
