Imports Logistic.Documents

''' <summary>
''' CMR u bazi: zaglavlje u tabeli CMR, red u registru Dokumentacija (VrstaDokumentaID 5).
''' </summary>
Partial Public Class clsCMRUser

    Public Sub SnimiCMR(ByVal CMR As clsCMR)
        clsObrazacBaza.Snimi("CMR", 5, CMR, Nothing, Nothing, CMR.RUB2P2, CMR.RUB1P2)
    End Sub

    Public Function UcitajCMR(ByVal BrojDokumenta As String) As clsCMR
        Return clsObrazacBaza.Ucitaj(Of clsCMR)("CMR", BrojDokumenta)
    End Function

    ''' <summary>Broj CMR-a napravljenog iz JCI, ili "" kada ga nema.</summary>
    Public Function UcitajBrojCMRZaDeklaraciju(ByVal BrojDeklaracije As String) As String
        Return clsObrazacBaza.BrojZaDeklaraciju("CMR", BrojDeklaracije)
    End Function

End Class
