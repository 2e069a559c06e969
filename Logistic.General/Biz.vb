Namespace Global.Logistic

    ''' <summary>
    ''' Osnova poslovnih klasa: nosi matični broj korisnika programa za koga klasa radi.
    ''' Bez argumenta izvedene klase predaju ApBrojKr (nije zadat).
    ''' </summary>
    Public Class Biz

        Public Const ApBrojKr As String = ""

        Private _MatBrojKr As String

        Public Sub New(ByVal MatBrojKr As String)
            _MatBrojKr = MatBrojKr
        End Sub

        Public ReadOnly Property MatBrojKr() As String
            Get
                Return _MatBrojKr
            End Get
        End Property

    End Class

End Namespace
