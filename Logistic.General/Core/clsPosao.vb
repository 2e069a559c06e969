''' <summary>
''' Vrsta posla (PosaoVrsta): 1 izvoz (prodaja), 2 uvoz (kupoprodaja).
''' </summary>
Public Class clsPosao

    Public Enum TipPosla As Integer
        prodaja = 1
        kupoprodaja = 2
    End Enum

End Class
