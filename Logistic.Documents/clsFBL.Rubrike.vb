''' <summary>
''' FBL (FIATA teretnica): samo zaglavlje dokumenta.
''' </summary>
Partial Public Class clsFBL
    Inherits clsDokument
End Class
