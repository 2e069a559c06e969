Namespace MsgBox

    ''' <summary>
    ''' Prostor imena za poruke korisniku. LogisticPodesavanje (frmVerzija) ga uvozi, a iz njega
    ''' ništa ne poziva; ova klasa je tu samo da uvoz ima šta da nađe.
    ''' </summary>
    Public NotInheritable Class Poruka

        Private Sub New()
        End Sub

    End Class

End Namespace
