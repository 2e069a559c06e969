''' <summary>
''' Prilozena isprava iz rubrike 44 jednog naimenovanja.
''' </summary>
Partial Public Class clsPrilozeneIsprave

    Public Function Kopija() As clsPrilozeneIsprave
        Return CType(Me.MemberwiseClone(), clsPrilozeneIsprave)
    End Function

End Class

Public Class PrilozeneIspraveCollection
    Inherits System.Collections.ObjectModel.Collection(Of clsPrilozeneIsprave)
End Class
