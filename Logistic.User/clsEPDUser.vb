Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Elektronsko podnošenje isprava (EPD): lista dokumenata označenih za slanje, označavanje, učitavanje
''' JCI i sažete deklaracije za slanje i beleženje odgovora carine.
''' EPDStatus: 0 ništa, 1/11 za kontrolu, 2/12 za prosleđivanje (standard/sertifikat), 3/13 prihvaćen.
''' </summary>
Partial Public Class clsEPDUser

#Region "Lista za EPD"

    ''' <summary>JCI i sažete deklaracije označene za standardno slanje (EPDStatus 1, 2, 3); korID "" = svi korisnici.</summary>
    Public Function UcitajDeklaracijeZaEPDStandard(ByVal korID As String) As DSDokumentacija.vDokumentacijaDataTable
        Return UcitajListu("1, 2, 3", korID)
    End Function

    ''' <summary>Dokumenti označeni za slanje sa elektronskim potpisom (EPDStatus 11, 12, 13), bez NAP dokumenata.</summary>
    Public Function UcitajDeklaracijeZaEPDCert(ByVal korID As String) As DSDokumentacija.vDokumentacijaDataTable
        Return UcitajListu("11, 12, 13", korID)
    End Function

    Private Function UcitajListu(ByVal statusi As String, ByVal korID As String) As DSDokumentacija.vDokumentacijaDataTable
        Dim ds As New DSDokumentacija
        DBPristup.PopuniTabelu(ds.vDokumentacija, "SELECT * FROM vDokumentacija WHERE EPDStatus IN (" & statusi & ") AND NAP = 0 AND VrstaDokumentaID IN (1, 2)" & _
                               " AND (@KorisnikID = '' OR KorisnikID = @KorisnikID) ORDER BY BrojDokumenta", "@KorisnikID", korID)
        Return ds.vDokumentacija
    End Function

#End Region

#Region "Označavanje"

    ''' <summary>EPDStatus dokumenta u registru i na samoj ispravi (Deklaracija ili SazetaDeklaracija).</summary>
    Public Sub ObeleziZaEPD(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Status As Integer, Optional ByVal BrojAgenta As String = "")
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                If DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET EPDStatus = @Status WHERE BrojDokumenta = @Broj", "@Status", Status, "@Broj", BrojDokumenta) = 0 Then
                    Throw New DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 0)
                End If
                Select Case VrstaDokumentaID
                    Case 1
                        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET EPDStatus = @Status WHERE BrojDokumenta = @Broj", "@Status", Status, "@Broj", BrojDokumenta)
                    Case 2
                        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE SazetaDeklaracija SET EPDStatus = @Status WHERE BrojDokumenta = @Broj", "@Status", Status, "@Broj", BrojDokumenta)
                End Select
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>Beleži da je dokument poslat carini (Poslat) i kada.</summary>
    Public Sub ObeleziEPDPoslat(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Poslat As Integer)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET Poslat = @Poslat, DatumSlanjaPoruke = NOW() WHERE BrojDokumenta = @Broj AND VrstaDokumentaID = @Vrsta", _
                                "@Poslat", Poslat, "@Broj", BrojDokumenta, "@Vrsta", VrstaDokumentaID)
    End Sub

    ''' <summary>Poslata isprava i odgovor carine, za izveštaj o slanju (frmEPDIzvestaj).</summary>
    Public Sub SnimiEPDIzvestaj(ByVal BrojDokumenta As String, ByVal XMLDokument As String, ByVal XMLOdgovor As String)
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET XMLDokument = @Dokument, XMLOdgovor = @Odgovor WHERE BrojDokumenta = @Broj", _
                                "@Dokument", XMLDokument, "@Odgovor", XMLOdgovor, "@Broj", BrojDokumenta)
    End Sub

    ''' <summary>JCI koju je servis za razmenu carinskih dokumenata autorizovao pre slanja.</summary>
    Public Sub ObeleziJCIAutorizovan(ByVal BrojDokumenta As String)
        DBPristup.IzvrsiKomandu("INSERT INTO CDRazmena (BrojDokumenta, Autorizovan, DatumIzmene) VALUES (@Broj, 1, NOW())" & _
                                " ON DUPLICATE KEY UPDATE Autorizovan = 1, DatumIzmene = NOW()", "@Broj", BrojDokumenta)
    End Sub

#End Region

#Region "Učitavanje za slanje"

    ''' <summary>JCI sa naimenovanjima i obračunom (rubrika 47); kolone koje tipizirani DataSet nema dodaju se iz upita.</summary>
    Public Function UcitajDeklaracijuZaEPD(ByVal BrojDokumenta As String) As DSDeklaracijaEPD
        Dim ds As New DSDeklaracijaEPD
        DBPristup.PopuniTabelu(ds.Deklaracija, "SELECT * FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
        If ds.Deklaracija.Count = 0 Then Throw New DataValidationException("Deklaracija " & BrojDokumenta & " ne postoji!", 0)
        DBPristup.PopuniTabelu(ds.DeklaracijaNaimenovanje, "SELECT * FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta)
        DBPristup.PopuniTabelu(ds.DeklaracijaObracun, "SELECT * FROM DeklaracijaObracun WHERE BrojDokumenta = @Broj ORDER BY NaimRBr, RedniBroj", "@Broj", BrojDokumenta)
        Return ds
    End Function

    Public Function UcitajSazetuZaEPD(ByVal BrojDokumenta As String) As DSSazetaEPD
        Dim ds As New DSSazetaEPD
        DBPristup.PopuniTabelu(ds.SazetaDeklaracija, "SELECT * FROM SazetaDeklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
        If ds.SazetaDeklaracija.Count = 0 Then Throw New DataValidationException("Sažeta deklaracija " & BrojDokumenta & " ne postoji!", 0)
        DBPristup.PopuniTabelu(ds.SazetaNaimenovanje, "SELECT * FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta)
        Return ds
    End Function

#End Region

End Class
