Imports Logistic.Documents

''' <summary>
''' CT2 u bazi: zaglavlje u tabeli CT2, listovi u CT2BIS, red u registru Dokumentacija (VrstaDokumentaID 10).
''' </summary>
Partial Public Class clsCT2User

    Public Sub SnimiCT2(ByVal CT2 As clsCT2)
        clsObrazacBaza.Snimi("CT2", 10, CT2, "CT2BIS", CT2.CT2BIS, CT2.RUB2P1, CT2.RUB1P1)
    End Sub

    Public Function UcitajCT2(ByVal BrojDokumenta As String) As clsCT2
        Dim CT2 As clsCT2 = clsObrazacBaza.Ucitaj(Of clsCT2)("CT2", BrojDokumenta)
        CT2.CT2BIS = clsObrazacBaza.UcitajListove(Of clsCT2BIS)("CT2BIS", BrojDokumenta)
        Return CT2
    End Function

End Class
