''' <summary>
''' Business object with no members of its own; its constructor passes MatBrojKr, defaulting to
''' ApBrojKr, to Logistic.Biz.
''' </summary>
Public Class clsNalogZaOtpremu
	Inherits Logistic.Biz
#Region " Constructors "
	Public Sub New(Optional ByVal MatBrojKr As String = ApBrojKr)
		MyBase.New(MatBrojKr)
	End Sub
#End Region
End Class
