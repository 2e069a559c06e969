''' <summary>
''' Plain data holder with five String properties, a Decimal Bruto and an Integer PackNo, and no
''' logic or validation.
''' </summary>
Public Class PrethodnaIsprava

    Public Property PrevCO() As String
    Public Property DocCode() As String
    Public Property DocNo() As String
    Public Property DocYear() As String
    Public Property ItemNo() As String
    Public Property Bruto() As Decimal
    Public Property PackNo() As Integer

End Class
