Imports Logistic.Documents

''' <summary>
''' CIM u bazi: zaglavlje u tabeli CIM, red u registru Dokumentacija (VrstaDokumentaID 7).
''' </summary>
Partial Public Class clsCIMUser

    Public Sub SnimiCIM(ByVal CIM As clsCIM)
        clsObrazacBaza.Snimi("CIM", 7, CIM, Nothing, Nothing, CIM.RUB4P1, CIM.RUB1P1)
    End Sub

    Public Function UcitajCIM(ByVal BrojDokumenta As String) As clsCIM
        Return clsObrazacBaza.Ucitaj(Of clsCIM)("CIM", BrojDokumenta)
    End Function

End Class
