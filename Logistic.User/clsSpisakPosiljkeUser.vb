Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.Documents

''' <summary>
''' Spisak pošiljke u bazi: strane u tabeli SpisakPosiljke (isti BrojDokumenta, RedniBroj strane),
''' red u registru Dokumentacija (VrstaDokumentaID 4). Spisak je vezan za JCI preko BrojOriginalDokumenta.
''' </summary>
Partial Public Class clsSpisakPosiljkeUser

    ''' <summary>
    ''' Snima sve strane spiska; spisak bez broja dobija novi broj, koji dobija svaka strana.
    ''' </summary>
    Public Sub SnimiSpisakPosiljke(ByVal Lista As SpisakPosiljkeCollection)
        If Lista Is Nothing OrElse Lista.Count = 0 Then Exit Sub
        Dim prva As clsSpisakPosiljke = Lista(0)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                If String.IsNullOrEmpty(prva.BrojDokumenta) Then prva.BrojDokumenta = clsObrazacBaza.NoviBrojDokumenta(kon, tr, prva.OrgJedID)
                Dim Broj As String = prva.BrojDokumenta
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SpisakPosiljke WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                For i As Integer = 0 To Lista.Count - 1
                    Lista(i).BrojDokumenta = Broj
                    Lista(i).RedniBroj = i + 1
                    clsObrazacBaza.UpisiRed(kon, tr, "SpisakPosiljke", Lista(i), Nothing)
                Next
                clsObrazacBaza.UpisiRegistar(kon, tr, 4, prva, Lista.Count, "", "")
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Function UcitajSpisakPosiljke(ByVal BrojDokumenta As String) As SpisakPosiljkeCollection
        Dim lista As New SpisakPosiljkeCollection
        For Each red As DataRow In DBPristup.VratiTabelu("SELECT * FROM SpisakPosiljke WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta).Rows
            Dim sp As New clsSpisakPosiljke
            clsObrazacBaza.ProcitajRed(red, sp)
            lista.Add(sp)
        Next
        If lista.Count = 0 Then Throw New Logistic.General.DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 1)
        Return lista
    End Function

    ''' <summary>Broj spiska pošiljke vezanog za JCI, ili "" kada ga nema.</summary>
    Public Function UcitajBrojSPZaDeklaraciju(ByVal BrojDeklaracije As String) As String
        Return clsObrazacBaza.BrojZaDeklaraciju("SpisakPosiljke", BrojDeklaracije)
    End Function

    ''' <summary>
    ''' Briše spisak pošiljke vezan za JCI (strane i red registra) i skida oznaku spiska sa JCI;
    ''' vraća brojač izmena JCI koji je upisan.
    ''' </summary>
    Public Function ObrisiSpisakPosiljke(ByVal BrojDeklaracije As String, ByVal Izmena As Integer) As Integer
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Dokumentacija WHERE BrojDokumenta IN (SELECT BrojDokumenta FROM SpisakPosiljke WHERE BrojOriginalDokumenta = @Broj)",
                    "@Broj", BrojDeklaracije)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SpisakPosiljke WHERE BrojOriginalDokumenta = @Broj", "@Broj", BrojDeklaracije)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET SpisakPosiljke = 0, Izmena = @Izmena WHERE BrojDokumenta = @Broj", "@Izmena", Izmena, "@Broj", BrojDeklaracije)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET SP = 0 WHERE BrojDokumenta = @Broj", "@Broj", BrojDeklaracije)
                tr.Commit()
            End Using
        End Using
        Return Izmena
    End Function

End Class
