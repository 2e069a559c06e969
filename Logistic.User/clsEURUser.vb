Imports Logistic.Documents

''' <summary>
''' EUR u bazi: zaglavlje u tabeli EUR, listovi u EURBIS, red u registru Dokumentacija (VrstaDokumentaID 6).
''' </summary>
Partial Public Class clsEURUser

    Public Sub SnimiEUR(ByVal EUR As clsEUR)
        clsObrazacBaza.Snimi("EUR", 6, EUR, "EURBIS", EUR.EURBIS, EUR.RUB2P1, EUR.RUB1P1)
    End Sub

    Public Function UcitajEUR(ByVal BrojDokumenta As String) As clsEUR
        Dim EUR As clsEUR = clsObrazacBaza.Ucitaj(Of clsEUR)("EUR", BrojDokumenta)
        EUR.EURBIS = clsObrazacBaza.UcitajListove(Of clsEURBIS)("EURBIS", BrojDokumenta)
        Return EUR
    End Function

    ''' <summary>Broj EUR-a napravljenog iz JCI, ili "" kada ga nema.</summary>
    Public Function UcitajBrojEURZaDeklaraciju(ByVal BrojDeklaracije As String) As String
        Return clsObrazacBaza.BrojZaDeklaraciju("EUR", BrojDeklaracije)
    End Function

End Class
