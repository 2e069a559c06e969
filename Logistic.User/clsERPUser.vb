Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Interna razmena sa ERP-om: primaoci dokumenata i naloga (organizacione jedinice) i dokumenti
''' označeni za slanje (tabela ERPDokument, Poslat = 0 dok ih prenos ne pošalje).
''' </summary>
Partial Public Class clsERPUser

#Region "Primaoci"

    ''' <summary>
    ''' A new clsOrgJedUser is created on every call. No instance or state is kept here.
    ''' </summary>
    Public Function UcitajOrgJedinice() As DSOrgJed
        Return New clsOrgJedUser().UcitajOrgJedinice()
    End Function

    Public Function UcitajPrimaoceZaNalog(ByVal NalogID As String) As DSERPPrimalac
        Dim ds As New DSERPPrimalac
        ' This filters only by NalogID, so every recipient attached to the order is returned,
        ' whatever document the row may also carry.
        DBPristup.PopuniTabelu(ds.vERPPrimalac, "SELECT OrgJedID, Naziv, Mesto FROM vERPPrimalac WHERE NalogID = @NalogID ORDER BY OrgJedID", "@NalogID", NalogID)
        Return ds
    End Function

    Public Function UcitajPrimaoceZaDokument(ByVal BrojDokumenta As String) As DSERPPrimalac
        Dim ds As New DSERPPrimalac
        ' Document-level recipients are the rows with an empty NalogID. Rows that belong to an
        ' order are excluded even when they carry the same BrojDokumenta.
        DBPristup.PopuniTabelu(ds.vERPPrimalac, "SELECT OrgJedID, Naziv, Mesto FROM vERPPrimalac WHERE BrojDokumenta = @Broj AND NalogID = '' ORDER BY OrgJedID", "@Broj", BrojDokumenta)
        Return ds
    End Function

    ''' <summary>Ista organizaciona jedinica se ne dodaje dva puta.</summary>
    Public Sub SnimiPrimaocaZaNalog(ByVal NalogID As String, ByVal OrgJedID As String)
        ' The INSERT ... SELECT FROM DUAL WHERE NOT EXISTS form skips duplicates inside a single
        ' statement, without needing a unique key. Example: calling twice with the same order and
        ' unit leaves one row.
        DBPristup.IzvrsiKomandu("INSERT INTO ERPPrimalac (NalogID, OrgJedID) SELECT @NalogID, @OrgJedID FROM DUAL" & _
                                " WHERE NOT EXISTS (SELECT 1 FROM ERPPrimalac WHERE NalogID = @NalogID AND OrgJedID = @OrgJedID)", "@NalogID", NalogID, "@OrgJedID", OrgJedID)
    End Sub

    Public Sub SnimiPrimaocaZaDokument(ByVal BrojDokumenta As String, ByVal OrgJedID As String, ByVal VrstaDokumenta As Integer)
        ' The duplicate check ignores VrstaDokumenta, so a repeat call with another type keeps the
        ' first row's type. The same unit can still be an order recipient and a document recipient
        ' at the same time.
        DBPristup.IzvrsiKomandu("INSERT INTO ERPPrimalac (BrojDokumenta, VrstaDokumenta, OrgJedID) SELECT @Broj, @Vrsta, @OrgJedID FROM DUAL" & _
                                " WHERE NOT EXISTS (SELECT 1 FROM ERPPrimalac WHERE BrojDokumenta = @Broj AND NalogID = '' AND OrgJedID = @OrgJedID)", _
                                "@Broj", BrojDokumenta, "@Vrsta", VrstaDokumenta, "@OrgJedID", OrgJedID)
    End Sub

#End Region

#Region "Dokumenti za ERP"

    ''' <summary>
    ''' Označava dokument za slanje u ERP i vraća novu oznaku izmene JCI (Izmena + 1). Ako je JCI u
    ''' međuvremenu izmenjena (druga Izmena u bazi), DataValidationException.
    ''' </summary>
    Public Function ObeleziDokumentZaERP(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Izmena As Integer) As Integer
        ' The version bump and the ERP mark share one transaction. If anything throws, the
        ' transaction is disposed without Commit and neither change persists.
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                ' Only JCI (type 1) carry the Izmena counter. For other types the check is skipped
                ' and the input value is returned unchanged.
                If VrstaDokumentaID = 1 Then
                    ' This is an optimistic concurrency check. Example: the caller loaded Izmena 4
                    ' and the row still has 4, so the row becomes 5 and 5 is returned. If another
                    ' user already saved 5, no row matches and the exception is thrown.
                    If DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET Izmena = Izmena + 1 WHERE BrojDokumenta = @Broj AND Izmena = @Izmena", "@Broj", BrojDokumenta, "@Izmena", Izmena) = 0 Then
                        Throw New DataValidationException("Deklaracija " & BrojDokumenta & " je u međuvremenu izmenjena ili ne postoji!", 1)
                    End If
                    ' The caller must keep this value as its current version; otherwise its next
                    ' call fails the check above.
                    Izmena += 1
                End If
                ' When the insert hits an existing key, the row is re-queued: Poslat goes back to
                ' 0 and DatumOznake is refreshed, even if the document was sent before.
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO ERPDokument (BrojDokumenta, VrstaDokumentaID, Poslat, DatumOznake) VALUES (@Broj, @Vrsta, 0, NOW())" & _
                                        " ON DUPLICATE KEY UPDATE VrstaDokumentaID = @Vrsta, Poslat = 0, DatumOznake = NOW()", "@Broj", BrojDokumenta, "@Vrsta", VrstaDokumentaID)
                tr.Commit()
            End Using
        End Using
        Return Izmena
    End Function

    ''' <summary>Dokumenti označeni a neposlati, sa podacima iz registra dokumenata.</summary>
    Public Function UcitajDokumenteZaERP() As DataTable
        ' The LEFT JOIN keeps marked documents that have no registry row; their registry columns
        ' come back as DBNull. The oldest marking comes first.
        Return DBPristup.VratiTabelu("SELECT e.BrojDokumenta, e.VrstaDokumentaID, d.Opis, d.Primalac, d.Posiljalac, d.Datum, d.OrgJedID, d.CarinskaOznaka" & _
                                     " FROM ERPDokument e LEFT JOIN Dokumentacija d ON d.BrojDokumenta = e.BrojDokumenta WHERE e.Poslat = 0 ORDER BY e.DatumOznake")
    End Function

    Public Sub ObeleziPoslatERP(ByVal BrojDokumenta As String)
        ' This only flags the row as sent. A later ObeleziDokumentZaERP sets Poslat back to 0.
        DBPristup.IzvrsiKomandu("UPDATE ERPDokument SET Poslat = 1, DatumSlanja = NOW() WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
    End Sub

    ''' <summary>
    ''' Dokument primljen iz ERP-a (XML kakav prenos šalje) ulazi u registar kao eksterni dokument jedinice
    ''' primaoca; ranije primljen se zamenjuje, a lokalni dokument istog broja ostaje (False).
    ''' </summary>
    Public Function SnimiPrimljeniDokument(ByVal Dokument As Xml.XmlDocument, ByVal OrgJedID As String) As Boolean
        Dim koren As Xml.XmlElement = Dokument.DocumentElement
        ' koren(naziv) is the first child element with that name. A missing element yields ""
        ' instead of Nothing.
        Dim vrednost = Function(naziv As String) If(koren(naziv) Is Nothing, "", koren(naziv).InnerText)
        Dim datum As Object = DBNull.Value
        ' An absent date stays DBNull, so COALESCE in the INSERT substitutes NOW(). A malformed
        ' date throws from XmlConvert before any database work starts.
        If vrednost("Datum") <> "" Then datum = Xml.XmlConvert.ToDateTime(vrednost("Datum"), Xml.XmlDateTimeSerializationMode.Unspecified)
        Using kon = DBPristup.OtvoriKonekciju()
            Using tr = kon.BeginTransaction()
                ' Only an earlier received copy (TipDokumenta 2) is deleted. A local document with
                ' the same number is left in place.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Dokumentacija WHERE BrojDokumenta = @Broj AND TipDokumenta = 2", "@Broj", vrednost("BrojDokumenta"))
                ' INSERT IGNORE skips the row when a local document still holds the key, giving 0
                ' affected rows. A missing VrstaDokumentaID makes CInt("") throw, which aborts the
                ' transaction before commit.
                Dim upisan As Integer = DBPristup.IzvrsiKomandu(kon, tr, "INSERT IGNORE INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, Primalac, Posiljalac, Datum, OrgJedID, CarinskaOznaka, XMLDokument)" & _
                                        " VALUES (@Broj, @Vrsta, 2, @Opis, @Primalac, @Posiljalac, COALESCE(@Datum, NOW()), @OrgJedID, @CarinskaOznaka, @XML)", _
                                        "@Broj", vrednost("BrojDokumenta"), "@Vrsta", CInt(vrednost("VrstaDokumentaID")), "@Opis", vrednost("Opis"), "@Primalac", vrednost("Primalac"), _
                                        "@Posiljalac", vrednost("Posiljalac"), "@Datum", datum, "@OrgJedID", OrgJedID, "@CarinskaOznaka", vrednost("CarinskaOznaka"), "@XML", Dokument.OuterXml)
                tr.Commit()
                ' True only when exactly one row was inserted. Returning after Commit still
                ' disposes the transaction and the connection through Using.
                Return upisan = 1
            End Using
        End Using
    End Function

#End Region

End Class
