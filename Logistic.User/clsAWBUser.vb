Imports Logistic.Documents

''' <summary>
''' AWB u bazi: zaglavlje u tabeli AWB, red u registru Dokumentacija (VrstaDokumentaID 8).
''' </summary>
Partial Public Class clsAWBUser

    Public Sub SnimiAWB(ByVal AWB As clsAWB)
        clsObrazacBaza.Snimi("AWB", 8, AWB, Nothing, Nothing, AWB.ConsigneeR1, AWB.ShipperR1)
    End Sub

    Public Function UcitajAWB(ByVal BrojDokumenta As String) As clsAWB
        Return clsObrazacBaza.Ucitaj(Of clsAWB)("AWB", BrojDokumenta)
    End Function

End Class
