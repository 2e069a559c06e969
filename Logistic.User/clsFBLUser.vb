Imports Logistic.Documents

''' <summary>
''' FBL u bazi: zaglavlje u tabeli FBL, red u registru Dokumentacija (VrstaDokumentaID 9).
''' </summary>
Partial Public Class clsFBLUser

    Public Sub SnimiFBL(ByVal FBL As clsFBL)
        clsObrazacBaza.Snimi("FBL", 9, FBL, Nothing, Nothing, "", "")
    End Sub

    Public Function UcitajFBL(ByVal BrojDokumenta As String) As clsFBL
        Return clsObrazacBaza.Ucitaj(Of clsFBL)("FBL", BrojDokumenta)
    End Function

End Class
