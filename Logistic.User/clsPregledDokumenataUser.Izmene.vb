Imports Logistic.Data
Imports MySqlConnector

''' <summary>
''' Izmene zaglavlja dokumenta iz glavnog prozora (opis i pozicija, carinska oznaka, KC status i
''' datum) i brisanje dokumenta, u registru dokumenata (tabela Dokumentacija); opis i pozicija i u
''' zaglavlju dokumenta.
''' </summary>
Partial Public Class clsPregledDokumenataUser

#Region "Izmene"

    Public Sub IzmeniOpisIPoziciju(ByVal BrojDokumenta As String, ByVal Opis As String, ByVal Pozicija As String)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET Opis = @Opis, Pozicija = @Pozicija, DatumIzmene = NOW() WHERE BrojDokumenta = @BrojDokumenta", _
                                "@Opis", Opis, "@Pozicija", Pozicija, "@BrojDokumenta", BrojDokumenta)
        ' Isti opis i pozicija u zaglavlju dokumenta (poslednja tabela u mapi).
        Dim tabele(,) As String = TabeleDokumenta(CInt(DBPristup.VratiVrednost("SELECT VrstaDokumentaID FROM Dokumentacija WHERE BrojDokumenta = @BrojDokumenta", "@BrojDokumenta", BrojDokumenta)))
        Dim z As Integer = tabele.GetUpperBound(0)
        If z >= 0 Then DBPristup.IzvrsiKomandu("UPDATE " & tabele(z, 0) & " SET Opis = @Opis, Pozicija = @Pozicija WHERE " & tabele(z, 1) & " = @BrojDokumenta", _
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
    ''' Tabele dokumenta po vrsti (VrstaDokumentaID: 1 JCI, 2 sažeta, 3 DCV, 4 spisak pošiljke, 5 CMR, 6 EUR, 7 CIM,
    ''' 8 AWB, 9 FBL, 10 CT2, 11 EUR CN) sa kolonom broja dokumenta; listovi i stavke pre zaglavlja.
    ''' </summary>
    Private Shared Function TabeleDokumenta(ByVal VrstaDokumentaID As Integer) As String(,)
        Select Case VrstaDokumentaID
            Case 1 : Return New String(,) {{"SpecifikacijaIsprava", "BrojDeklaracije"}, {"SpecifikacijaVozila", "BrojDeklaracije"}, {"NaimPrilozeneIsprave", "BrojDeklaracije"}, {"DeklaracijaObracun", "BrojDokumenta"}, {"DeklaracijaNaimenovanje", "BrojDokumenta"}, {"Deklaracija", "BrojDokumenta"}}
            Case 2 : Return New String(,) {{"SazetaNaimenovanje", "BrojDokumenta"}, {"SazetaDeklaracija", "BrojDokumenta"}}
            Case 3 : Return New String(,) {{"DCVBIS", "BrojDokumenta"}, {"DCV", "BrojDokumenta"}}
            Case 4 : Return New String(,) {{"SpisakPosiljke", "BrojDokumenta"}}
            Case 5 : Return New String(,) {{"CMR", "BrojDokumenta"}}
            Case 6 : Return New String(,) {{"EURBIS", "BrojDokumenta"}, {"EUR", "BrojDokumenta"}}
            Case 7 : Return New String(,) {{"CIM", "BrojDokumenta"}}
            Case 8 : Return New String(,) {{"AWB", "BrojDokumenta"}}
            Case 9 : Return New String(,) {{"FBL", "BrojDokumenta"}}
            Case 10 : Return New String(,) {{"CT2BIS", "BrojDokumenta"}, {"CT2", "BrojDokumenta"}}
            Case 11 : Return New String(,) {{"EURCNBIS", "BrojDokumenta"}, {"EURCN", "BrojDokumenta"}}
        End Select
        Return New String(-1, 1) {}
    End Function

    ''' <summary>Briše dokument sa svim njegovim delovima i njegov red u registru, u jednoj transakciji.</summary>
    Public Sub ObrisiDokument(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer)
        Dim tabele(,) As String = TabeleDokumenta(VrstaDokumentaID)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Spisak pošiljke: JCI na koji pokazuje više nema spisak (kao "Briši SP" u JCI).
                If VrstaDokumentaID = 4 Then
                    DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET SpisakPosiljke = 0 WHERE BrojDokumenta IN (SELECT BrojOriginalDokumenta FROM SpisakPosiljke WHERE BrojDokumenta = @Broj)", "@Broj", BrojDokumenta)
                    DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET SP = 0 WHERE BrojDokumenta IN (SELECT BrojOriginalDokumenta FROM SpisakPosiljke WHERE BrojDokumenta = @Broj)", "@Broj", BrojDokumenta)
                End If
                For i As Integer = 0 To tabele.GetUpperBound(0)
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM " & tabele(i, 0) & " WHERE " & tabele(i, 1) & " = @Broj", "@Broj", BrojDokumenta)
                Next
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                tr.Commit()
            End Using
        End Using
    End Sub

#End Region

End Class
