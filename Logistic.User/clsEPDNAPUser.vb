Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' NAP razmena sa carinom: označavanje JCI za NAP (NAP = 1, NAPStatus KONT ili PROS), poništavanje i
''' beleženje poslatih poruka i odgovora carine (tabela NAPPoruka).
''' NAPStatus: KONT / PROS označen, POSLAT poslat i prihvaćen od servisa, ODBIJEN servis ga nije primio,
''' PRIMLJEN carina je potvrdila prijem (preuzeto iz odgovora).
''' </summary>
Partial Public Class clsEPDNAPUser

#Region "Označavanje"

    ''' <summary>
    ''' Status 11 kontrola (KONT), 12 prosleđivanje (PROS). Samo JCI, i samo korisnik sa brojem agenta
    ''' (DataValidationException).
    ''' </summary>
    Public Sub ObeleziZaEPD(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Status As Integer, ByVal BrojAgenta As String)
        If VrstaDokumentaID <> 1 Then Throw New DataValidationException("Za NAP se mogu označiti samo JCI!", 1)
        If BrojAgenta Is Nothing OrElse BrojAgenta.Trim = "" Then Throw New DataValidationException("Korisnik nema broj agenta, ne može označavati dokumente za NAP!", 2)
        Dim NAPStatus As String = IIf(Status = 12, "PROS", "KONT")
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                If DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET EPDStatus = @Status, NAP = 1, NAPStatus = @NAPStatus, NAPPoruka = '' WHERE BrojDokumenta = @Broj", _
                                           "@Status", Status, "@NAPStatus", NAPStatus, "@Broj", BrojDokumenta) = 0 Then
                    Throw New DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 0)
                End If
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET EPDStatus = @Status WHERE BrojDokumenta = @Broj", "@Status", Status, "@Broj", BrojDokumenta)
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Sub ResetujStatusNAP(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer)
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                If DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET EPDStatus = 0, NAP = 0, NAPStatus = '', NAPPoruka = '' WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta) = 0 Then
                    Throw New DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 0)
                End If
                If VrstaDokumentaID = 1 Then
                    DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET EPDStatus = 0 WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                End If
                tr.Commit()
            End Using
        End Using
    End Sub

#End Region

#Region "Razmena"

    ''' <summary>Označeni a još neposlati dokumenti (NAPStatus KONT ili PROS).</summary>
    Public Function UcitajDokumentaZaNAP() As DataTable
        Return DBPristup.VratiTabelu("SELECT BrojDokumenta, VrstaDokumentaID, EPDStatus, NAPStatus FROM Dokumentacija WHERE NAP = 1 AND NAPStatus IN ('KONT', 'PROS') ORDER BY BrojDokumenta")
    End Function

    ''' <summary>Poslata poruka i odgovor servisa na slanje (Rezultat OK ili ERROR).</summary>
    Public Sub SnimiSlanjeNAP(ByVal BrojDokumenta As String, ByVal Poruka As EPDStatusnaPoruka, ByVal Operacija As String)
        Dim NAPStatus As String = IIf(Poruka.Rezultat = "OK", "POSLAT", "ODBIJEN")
        Dim Opis As String = Poruka.OpisGreske
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO NAPPoruka (IDPoruke, BrojDokumenta, SifraPoruke, Operacija, Rezultat, Opis, DatumKreiranja) VALUES (@ID, @Broj, @Sifra, @Operacija, @Rezultat, @Opis, NOW())", _
                                        "@ID", Poruka.IDPoruke, "@Broj", BrojDokumenta, "@Sifra", Poruka.TipPoruke, "@Operacija", Operacija, "@Rezultat", Poruka.Rezultat, "@Opis", Opis)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET NAPStatus = @NAPStatus, NAPPoruka = @Opis, DatumSlanjaPoruke = NOW() WHERE BrojDokumenta = @Broj", _
                                        "@NAPStatus", NAPStatus, "@Opis", Opis, "@Broj", BrojDokumenta)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Odgovor carine preuzet sa servisa za ranije poslatu poruku (IDPoruke); vraća broj dokumenta,
    ''' ili "" kada poruka nije poslata iz ove baze. BrojKontrolnik je ID paketa, DatumKontrole datum odgovora.
    ''' </summary>
    Public Function SnimiOdgovorNAP(ByVal IDPoruke As String, ByVal Rezultat As String, ByVal Opis As String, ByVal BrojKontrolnik As String, ByVal DatumKontrole As Date?) As String
        Dim broj As Object = DBPristup.VratiVrednost("SELECT BrojDokumenta FROM NAPPoruka WHERE IDPoruke = @ID", "@ID", IDPoruke)
        If broj Is Nothing OrElse IsDBNull(broj) Then Return ""
        Dim NAPStatus As String = IIf(Rezultat = "OK", "PRIMLJEN", "ODBIJEN")
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE NAPPoruka SET Rezultat = @Rezultat, Opis = @Opis, DatumPreuzimanja = NOW() WHERE IDPoruke = @ID", _
                                        "@Rezultat", Rezultat, "@Opis", Opis, "@ID", IDPoruke)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET NAPStatus = @NAPStatus, NAPPoruka = @Opis, NAPBrojKontrolnik = @BK, NAPDatumKontrole = @DK, DatumPollingPoruke = NOW() WHERE BrojDokumenta = @Broj", _
                                        "@NAPStatus", NAPStatus, "@Opis", Opis, "@BK", BrojKontrolnik, "@DK", DatumKontrole, "@Broj", CStr(broj))
                tr.Commit()
            End Using
        End Using
        Return CStr(broj)
    End Function

#End Region

End Class
