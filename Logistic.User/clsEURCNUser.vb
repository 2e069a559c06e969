Imports Logistic.Documents

''' <summary>
''' EURCN u bazi: zaglavlje u tabeli EURCN, listovi u EURCNBIS, red u registru Dokumentacija (VrstaDokumentaID 11).
''' </summary>
Partial Public Class clsEURCNUser

    Public Sub SnimiEURCN(ByVal EURCN As clsEURCN)
        clsObrazacBaza.Snimi("EURCN", 11, EURCN, "EURCNBIS", EURCN.EURCNBIS, EURCN.RUB2P1, EURCN.RUB1P1)
    End Sub

    Public Function UcitajEURCN(ByVal BrojDokumenta As String) As clsEURCN
        Dim EURCN As clsEURCN = clsObrazacBaza.Ucitaj(Of clsEURCN)("EURCN", BrojDokumenta)
        EURCN.EURCNBIS = clsObrazacBaza.UcitajListove(Of clsEURCNBIS)("EURCNBIS", BrojDokumenta)
        Return EURCN
    End Function

End Class
