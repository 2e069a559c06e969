Imports Logistic.Documents

''' <summary>
''' DCV u bazi: zaglavlje u tabeli DCV, listovi u DCVBIS, red u registru Dokumentacija (VrstaDokumentaID 3).
''' </summary>
Partial Public Class clsDCVUser

    Public Sub SnimiDCV(ByVal DCV As clsDCV)
        clsObrazacBaza.Snimi("DCV", 3, DCV, "DCVBIS", DCV.DCVBIS, DCV.RUB2P2, DCV.RUB1P2)
    End Sub

    Public Function UcitajDCV(ByVal BrojDokumenta As String) As clsDCV
        Dim DCV As clsDCV = clsObrazacBaza.Ucitaj(Of clsDCV)("DCV", BrojDokumenta)
        DCV.DCVBIS = clsObrazacBaza.UcitajListove(Of clsDCVBIS)("DCVBIS", BrojDokumenta)
        Return DCV
    End Function

    ''' <summary>Broj DCV-a napravljenog iz JCI, ili "" kada ga nema.</summary>
    Public Function UcitajBrojDCVZaDeklaraciju(ByVal BrojDeklaracije As String) As String
        Return clsObrazacBaza.BrojZaDeklaraciju("DCV", BrojDeklaracije)
    End Function

End Class
