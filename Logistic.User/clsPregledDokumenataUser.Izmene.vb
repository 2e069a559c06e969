Imports Logistic.Data
Imports MySqlConnector

''' <summary>
''' Izmene zaglavlja dokumenta iz glavnog prozora (opis i pozicija, carinska oznaka, KC status i
''' datum) i brisanje dokumenta, u registru dokumenata (tabela Dokumentacija).
''' </summary>
Partial Public Class clsPregledDokumenataUser

#Region "Izmene"

    Public Sub IzmeniOpisIPoziciju(ByVal BrojDokumenta As String, ByVal Opis As String, ByVal Pozicija As String)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET Opis = @Opis, Pozicija = @Pozicija, DatumIzmene = NOW() WHERE BrojDokumenta = @BrojDokumenta", _
                                "@Opis", Opis, "@Pozicija", Pozicija, "@BrojDokumenta", BrojDokumenta)
    End Sub

    ''' <summary>Carinska oznaka je carinski broj i datum, zapisani kao "broj/dd.MM.yyyy".</summary>
    Public Sub IzmeniCarinskuOznaku(ByVal BrojDokumenta As String, ByVal CarinskiBroj As String, ByVal Datum As Date)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET CarinskaOznaka = @CarinskaOznaka, DatumIzmene = NOW() WHERE BrojDokumenta = @BrojDokumenta", _
                                "@CarinskaOznaka", CarinskiBroj.Trim & "/" & Datum.ToString("dd.MM.yyyy"), "@BrojDokumenta", BrojDokumenta)
    End Sub

    ''' <summary>KC status: 0 bez KC, 1 KC nije dostavljen (rok teče), 2 KC dostavljen.</summary>
    Public Sub IzmeniKCStatus(ByVal BrojDokumenta As String, ByVal KCStatus As Integer)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET KCStatus = @KCStatus, DatumIzmene = NOW() WHERE BrojDokumenta = @BrojDokumenta", _
                                "@KCStatus", KCStatus, "@BrojDokumenta", BrojDokumenta)
    End Sub

    Public Sub IzmeniKCDatum(ByVal BrojDokumenta As String, ByVal KCDatum As Date)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET KCDatum = @KCDatum, DatumIzmene = NOW() WHERE BrojDokumenta = @BrojDokumenta", _
                                "@KCDatum", KCDatum.Date, "@BrojDokumenta", BrojDokumenta)
    End Sub

    ''' <summary>
    ''' Briše dokument iz registra; JCI (VrstaDokumentaID 1) i sa zaglavljem, naimenovanjima,
    ''' obračunom i priloženim ispravama.
    ''' </summary>
    Public Sub ObrisiDokument(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                If VrstaDokumentaID = 1 Then
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NaimPrilozeneIsprave WHERE BrojDeklaracije = @Broj", "@Broj", BrojDokumenta)
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaObracun WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                End If
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                tr.Commit()
            End Using
        End Using
    End Sub

#End Region

End Class
