Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.Documents

''' <summary>
''' JCI u bazi: zaglavlje (Deklaracija), naimenovanja (DeklaracijaNaimenovanje), obračun rubrike 47
''' (DeklaracijaObracun), priložene isprave (NaimPrilozeneIsprave), red u registru dokumenata
''' (Dokumentacija) i specifikacije vozila i prethodnih isprava. Kolone nose imena svojstava
''' klasa (RUBxPy ...), pa se upisuju i čitaju po imenu.
''' </summary>
Partial Public Class clsJCIUser

#Region "Deklaracija"

    ''' <summary>
    ''' Snima celu deklaraciju u jednoj transakciji; deklaracija bez broja dobija novi broj.
    ''' Naimenovanja, obračun i isprave se upisuju iznova.
    ''' </summary>
    Public Sub SnimiDeklaraciju(ByVal JCI As clsDeklaracija)
        ' Every statement below runs on this one connection and transaction, so a failure at any
        ' step before Commit leaves the stored declaration as it was.
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Nova deklaracija (kopija, uvoz) počinje od EPD statusa 0; kopija (BrojOriginalDokumenta) dobija i
                ' specifikacije vozila i prethodnih isprava izvorne, za oznake koje nosi.
                Dim Izvor As String = ""
                ' An empty number marks a declaration that was never saved. It gets a fresh number
                ' from NoviBrojDokumenta inside this transaction and EPD status 0, and its
                ' BrojOriginalDokumenta becomes the source for copying specifications. When the
                ' declaration already has a number, Izvor stays "", so later saves copy nothing.
                If String.IsNullOrEmpty(JCI.BrojDokumenta) Then
                    JCI.BrojDokumenta = clsObrazacBaza.NoviBrojDokumenta(kon, tr, JCI.OrgJedID)
                    JCI.EPDStatus = 0
                    Izvor = JCI.BrojOriginalDokumenta
                End If
                Dim Broj As String = JCI.BrojDokumenta
                ' The source's vehicle rows are duplicated under the new number, keeping their
                ' RedniBroj. This happens only when the copy has the SpecifikacijaVozila flag set.
                If Izvor <> "" AndAlso JCI.SpecifikacijaVozila Then DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO SpecifikacijaVozila (BrojDeklaracije, RedniBroj, RegBroj, RegBrojPrikolice, Zemlja) " &
                    "SELECT @Broj, RedniBroj, RegBroj, RegBrojPrikolice, Zemlja FROM SpecifikacijaVozila WHERE BrojDeklaracije = @Izvor", "@Broj", Broj, "@Izvor", Izvor)

                ' The header is rewritten by delete and then insert; for a brand-new number the
                ' delete finds nothing. UpisiRed fills the columns from the object's properties by
                ' name, and Nothing adds no extra columns.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                clsObrazacBaza.UpisiRed(kon, tr, "Deklaracija", JCI, Nothing)

                ' Attached documents, calculations and items are all removed and then written
                ' again from the object, so an item dropped from JCI.Naimenovanja disappears from
                ' the database. These deletes do not touch SpecifikacijaVozila or
                ' SpecifikacijaIsprava rows.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NaimPrilozeneIsprave WHERE BrojDeklaracije = @Broj", "@Broj", Broj)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaObracun WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                For Each n As clsNaimenovanje In JCI.Naimenovanja
                    ' Each item is stamped with the declaration number first, because
                    ' UpisiNaimenovanje reads the number from the item.
                    n.BrojDeklaracije = Broj
                    UpisiNaimenovanje(kon, tr, n)
                    ' For a copy, the source's document-specification rows are copied for each
                    ' item that carries the SpecifikacijaIsprava flag. The source item is
                    ' IzvorniRedniBroj when it is above 0, otherwise the item's own RedniBroj, and
                    ' the new rows get the current RedniBroj in both RBNaimenovanje and
                    ' Naimenovanje. Example: a source item 3 now placed at position 2 selects
                    ' RBNaimenovanje 3 from the source and writes 2.
                    If Izvor <> "" AndAlso n.SpecifikacijaIsprava Then DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje, Naimenovanje, " &
                        "RedniBroj, CarinskaIspostava, VrstaIsprave, BrojIsprave, Godina, BrutoMasa, BrojKoleta, MRN) SELECT @Broj, @Novi, @Novi, RedniBroj, " &
                        "CarinskaIspostava, VrstaIsprave, BrojIsprave, Godina, BrutoMasa, BrojKoleta, MRN FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Izvor AND RBNaimenovanje = @RB",
                        "@Broj", Broj, "@Izvor", Izvor, "@RB", IIf(n.IzvorniRedniBroj > 0, n.IzvorniRedniBroj, n.RedniBroj), "@Novi", n.RedniBroj)
                Next

                ' Registar dokumenata: rubrika 2 je pošiljalac (izvoznik), rubrika 8 primalac (uvoznik).
                ' EPD i KC status postojećeg dokumenta menja lista dokumenata, pa ih snimanje ne dira.
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, Pozicija, Primalac, Posiljalac, " &
                    "BrojNaimenovanja, Datum, SifraPosla, OrgJedID, KorisnikID, CI, Napomena, SP, EPDStatus, KCStatus, KCDatum) VALUES (@Broj, @Vrsta, @Tip, @Opis, " &
                    "@Pozicija, @Primalac, @Posiljalac, @BrojNaim, @Datum, COALESCE((SELECT Sifra FROM Postupak WHERE PostupakID = @Postupak), ''), @OrgJedID, @KorisnikID, " &
                    "@CI, @Napomena, @SP, @EPDStatus, @KCStatus, @KCDatum) ON DUPLICATE KEY UPDATE TipDokumenta = @Tip, Opis = @Opis, Pozicija = @Pozicija, " &
                    "Primalac = @Primalac, Posiljalac = @Posiljalac, BrojNaimenovanja = @BrojNaim, DatumIzmene = NOW(), SifraPosla = VALUES(SifraPosla), CI = @CI, " &
                    "Napomena = @Napomena, SP = @SP",
                    "@Broj", Broj, "@Vrsta", JCI.VrstaDokumentaID, "@Tip", CInt(JCI.TipDokumenta), "@Opis", JCI.Opis, "@Pozicija", JCI.Pozicija,
                    "@Primalac", JCI.RUB8P2, "@Posiljalac", JCI.RUB2P2, "@BrojNaim", JCI.Naimenovanja.Count, "@Datum", IIf(JCI.Datum = Date.MinValue, Date.Now, JCI.Datum),
                    "@Postupak", JCI.Postupak, "@OrgJedID", JCI.OrgJedID, "@KorisnikID", JCI.KorisnikID, "@CI", JCI.RUBAP1,
                    "@Napomena", IIf(String.IsNullOrEmpty(JCI.Napomena), 0, 1), "@SP", IIf(JCI.SpisakPosiljke, 1, 0), "@EPDStatus", JCI.EPDStatus,
                    "@KCStatus", JCI.KCStatus, "@KCDatum", IIf(JCI.KCDatum = Date.MinValue, Nothing, JCI.KCDatum))
                ' Header, items, copied specifications and the Dokumentacija row all commit
                ' together. In the register upsert, an existing row keeps its Datum, OrgJedID,
                ' KorisnikID, EPD and KC fields and gets DatumIzmene = NOW(). SifraPosla becomes
                ' '' when Postupak matches no PostupakID, Napomena is stored only as 1 or 0 for
                ' present or absent, and a Datum equal to Date.MinValue is replaced by the current
                ' time.
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Učitava deklaraciju sa svim naimenovanjima, obračunom i ispravama (ime kakvo pozivaoci koriste).
    ''' </summary>
    Public Function OtvoriDeklraciju(ByVal BrojDokumenta As String) As clsDeklaracija
        ' A missing header stops the load with DataValidationException code 1 before anything else
        ' is read.
        Dim zaglavlje As DataTable = DBPristup.VratiTabelu("SELECT * FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
        If zaglavlje.Rows.Count = 0 Then Throw New DataValidationException("Deklaracija " & BrojDokumenta & " ne postoji!", 1)

        Dim JCI As New clsDeklaracija
        ' Ucitavanje stays True while properties are filled from rows, and it is set back to False
        ' only after Naimenovanja has been assigned.
        JCI.Ucitavanje = True
        clsObrazacBaza.ProcitajRed(zaglavlje.Rows(0), JCI)
        ' The register is read after the header, so its EPDStatus, KCStatus and KCDatum overwrite
        ' header columns of the same name, if there are any. With no register row, the header
        ' values remain.
        Dim registar As DataTable = DBPristup.VratiTabelu("SELECT EPDStatus, KCStatus, KCDatum FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
        If registar.Rows.Count > 0 Then clsObrazacBaza.ProcitajRed(registar.Rows(0), JCI)

        ' Calculations and attached documents for all items are fetched once, then split per item
        ' in memory with DataTable.Select instead of one query per item.
        Dim obracuni As DataTable = DBPristup.VratiTabelu("SELECT * FROM DeklaracijaObracun WHERE BrojDokumenta = @Broj ORDER BY NaimRBr, RedniBroj", "@Broj", BrojDokumenta)
        Dim isprave As DataTable = DBPristup.VratiTabelu("SELECT * FROM NaimPrilozeneIsprave WHERE BrojDeklaracije = @Broj ORDER BY NaimRBr, RedniBroj", "@Broj", BrojDokumenta)
        Dim lista As New NamenovanjeCollection
        For Each red As DataRow In DBPristup.VratiTabelu("SELECT * FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta).Rows
            Dim n As New clsNaimenovanje
            clsObrazacBaza.ProcitajRed(red, n)
            n.BrojDeklaracije = BrojDokumenta
            ' RedniBroj is 1-based and maps to slot RedniBroj-1 of the fixed Obracuni array, and
            ' rows that fall outside the array are ignored. Example: RedniBroj 1 fills
            ' Obracuni(0), while RedniBroj 0 is dropped.
            For Each o As DataRow In obracuni.Select("NaimRBr = " & n.RedniBroj)
                Dim i As Integer = CInt(o("RedniBroj")) - 1
                If i >= 0 AndAlso i < n.Obracuni.Length Then clsObrazacBaza.ProcitajRed(o, n.Obracuni(i))
            Next
            ' Documents are appended in the RedniBroj order the query sorted them in.
            For Each p As DataRow In isprave.Select("NaimRBr = " & n.RedniBroj)
                Dim pi As New clsPrilozeneIsprave
                clsObrazacBaza.ProcitajRed(p, pi)
                n.PrilozeneIsprave.Add(pi)
            Next
            lista.Add(n)
        Next
        ' A declaration with no stored items still comes back with one empty item numbered 1, so
        ' callers always receive at least one item.
        If lista.Count = 0 Then
            Dim n As New clsNaimenovanje(True)
            n.RedniBroj = 1
            n.BrojDeklaracije = BrojDokumenta
            lista.Add(n)
        End If
        JCI.Naimenovanja = lista
        JCI.Ucitavanje = False
        Return JCI
    End Function

    ''' <summary>
    ''' True kada deklaracija sa tim brojem postoji u bazi.
    ''' </summary>
    Public Function ProveriDeklaraciju(ByVal BrojDokumenta As String) As Boolean
        ' A null or empty number returns False without querying the database.
        If String.IsNullOrEmpty(BrojDokumenta) Then Return False
        Return CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)) > 0
    End Function

    ''' <summary>
    ''' Upisuje kontrolni broj (RA_3) i vraća novu vrednost brojača izmena deklaracije.
    ''' </summary>
    Public Function SnimiBrojKontrolnikZaJCI(ByVal BrojDokumenta As String, ByVal BrojKontrolnik As String) As Integer
        ' The update, the register date and the read-back share one transaction, so the value read
        ' is the Izmena this call just incremented.
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' The database itself raises Izmena by 1; no value is passed in. Example: a stored
                ' 4 becomes 5, and 5 is returned.
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET BrojKontrolnik = @BK, Izmena = Izmena + 1 WHERE BrojDokumenta = @Broj", "@BK", BrojKontrolnik, "@Broj", BrojDokumenta)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET DatumKontrolnik = NOW() WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                Dim izmena As Object = DBPristup.VratiVrednost(kon, tr, "SELECT Izmena FROM Deklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
                tr.Commit()
                ' When no declaration has that number, or when Izmena is null, the method returns
                ' 0.
                If izmena Is Nothing OrElse izmena Is DBNull.Value Then Return 0
                Return CInt(izmena)
            End Using
        End Using
    End Function
#End Region

#Region "Naimenovanja"

    ''' <summary>
    ''' Dodaje naimenovanje na njegovo mesto (RedniBroj); naimenovanja iza njega pomera za jedno.
    ''' </summary>
    Public Sub InsertNaimenovanje(ByVal Naimenovanje As clsNaimenovanje, ByVal Izmena As Integer)
        ' If the item's declaration has no number yet, nothing is stored and the call returns
        ' without writing.
        If String.IsNullOrEmpty(Naimenovanje.BrojDeklaracije) Then Exit Sub
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Items at RedniBroj and above first move up by one, freeing that slot for the new
                ' item. Their calculations, documents and specifications move with them.
                PomeriNaimenovanja(kon, tr, Naimenovanje.BrojDeklaracije, Naimenovanje.RedniBroj, 1)
                UpisiNaimenovanje(kon, tr, Naimenovanje)
                ' RUB5P1 is recounted from the table after the insert, and Izmena takes the
                ' caller's value. Example: with items 1 to 3, inserting at 2 turns the old 2 and 3
                ' into 3 and 4, the new item becomes 2, and RUB5P1 becomes 4.
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET RUB5P1 = (SELECT COUNT(*) FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj), Izmena = @Izmena WHERE BrojDokumenta = @Broj",
                    "@Broj", Naimenovanje.BrojDeklaracije, "@Izmena", Izmena)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Briše naimenovanje sa obračunom i ispravama; naimenovanja iza njega pomera za jedno nazad.
    ''' </summary>
    Public Sub ObrisiNaimenovanje(ByVal Naimenovanje As clsNaimenovanje, ByVal Izmena As Integer)
        If String.IsNullOrEmpty(Naimenovanje.BrojDeklaracije) Then Exit Sub
        Dim Broj As String = Naimenovanje.BrojDeklaracije
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' The item's child rows are removed before the item itself, all keyed by its
                ' current RedniBroj.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NaimPrilozeneIsprave WHERE BrojDeklaracije = @Broj AND NaimRBr = @RB", "@Broj", Broj, "@RB", Naimenovanje.RedniBroj)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaObracun WHERE BrojDokumenta = @Broj AND NaimRBr = @RB", "@Broj", Broj, "@RB", Naimenovanje.RedniBroj)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Broj AND RBNaimenovanje = @RB", "@Broj", Broj, "@RB", Naimenovanje.RedniBroj)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj AND RedniBroj = @RB", "@Broj", Broj, "@RB", Naimenovanje.RedniBroj)
                ' Only the items after the deleted one move down, closing the gap. Example: with
                ' items 1 to 4, deleting 2 turns 3 and 4 into 2 and 3, and RUB5P1 becomes 3.
                PomeriNaimenovanja(kon, tr, Broj, Naimenovanje.RedniBroj + 1, -1)
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Deklaracija SET RUB5P1 = (SELECT COUNT(*) FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @Broj), Izmena = @Izmena WHERE BrojDokumenta = @Broj",
                    "@Broj", Broj, "@Izmena", Izmena)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Shifts item numbers from OdRB upward by Pomak, both in the item table and in the three
    ''' tables that refer to items by number, so the links survive renumbering. It runs only inside
    ''' the caller's transaction.
    ''' </summary>
    Private Sub PomeriNaimenovanja(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal Broj As String, ByVal OdRB As Integer, ByVal Pomak As Integer)
        ' When numbers move up, the highest is updated first; when they move down, the lowest is.
        ' That way no row is given a number another row still holds at that moment. Example:
        ' moving 2 and 3 up by one changes 3 to 4 before 2 to 3.
        Dim redosled As String = IIf(Pomak > 0, "DESC", "ASC")
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE DeklaracijaNaimenovanje SET RedniBroj = RedniBroj + @Pomak WHERE BrojDokumenta = @Broj AND RedniBroj >= @OdRB ORDER BY RedniBroj " & redosled,
            "@Pomak", Pomak, "@Broj", Broj, "@OdRB", OdRB)
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE DeklaracijaObracun SET NaimRBr = NaimRBr + @Pomak WHERE BrojDokumenta = @Broj AND NaimRBr >= @OdRB",
            "@Pomak", Pomak, "@Broj", Broj, "@OdRB", OdRB)
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE NaimPrilozeneIsprave SET NaimRBr = NaimRBr + @Pomak WHERE BrojDeklaracije = @Broj AND NaimRBr >= @OdRB",
            "@Pomak", Pomak, "@Broj", Broj, "@OdRB", OdRB)
        ' SpecifikacijaIsprava holds the item number in both RBNaimenovanje and Naimenovanje, so
        ' both columns shift.
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE SpecifikacijaIsprava SET RBNaimenovanje = RBNaimenovanje + @Pomak, Naimenovanje = Naimenovanje + @Pomak WHERE BrojDeklaracije = @Broj AND RBNaimenovanje >= @OdRB",
            "@Pomak", Pomak, "@Broj", Broj, "@OdRB", OdRB)
    End Sub

    ''' <summary>
    ''' Writes one item and its children using the item's current BrojDeklaracije and RedniBroj. The
    ''' dictionaries add the key columns that link each row to its declaration and its item.
    ''' </summary>
    Private Sub UpisiNaimenovanje(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal n As clsNaimenovanje)
        Dim Broj As String = n.BrojDeklaracije
        clsObrazacBaza.UpisiRed(kon, tr, "DeklaracijaNaimenovanje", n, New Dictionary(Of String, Object) From {{"BrojDokumenta", Broj}})
        ' Empty slots are skipped, but the slot index still gives RedniBroj i+1, so positions
        ' survive a save and reload. Example: Obracuni(2) is stored as 3 even when Obracuni(1) is
        ' Nothing.
        For i As Integer = 0 To n.Obracuni.Length - 1
            Dim o As clsObracunDazbina = n.Obracuni(i)
            If o Is Nothing Then Continue For
            clsObrazacBaza.UpisiRed(kon, tr, "DeklaracijaObracun", o, New Dictionary(Of String, Object) From {{"BrojDokumenta", Broj}, {"NaimRBr", n.RedniBroj}, {"RedniBroj", i + 1}})
        Next
        ' Attached documents are renumbered 1, 2, and so on in list order on every write, whatever
        ' numbers they had before.
        Dim rb As Integer = 1
        For Each pi As clsPrilozeneIsprave In n.PrilozeneIsprave
            clsObrazacBaza.UpisiRed(kon, tr, "NaimPrilozeneIsprave", pi, New Dictionary(Of String, Object) From {{"BrojDeklaracije", Broj}, {"NaimRBr", n.RedniBroj}, {"RedniBroj", rb}})
            rb += 1
        Next
    End Sub
#End Region

#Region "Uneta naimenovanja"

    ''' <summary>
    ''' Ranije uneta naimenovanja (naimenovanje, trgovački naziv, tarifna oznaka, R33 iz poslednje
    ''' deklaracije u kojoj se javljaju) čiji trgovački naziv počinje filterom.
    ''' </summary>
    Public Function UcitajUnetaNaimenovanja(ByVal Filter As String) As DataTable
        Dim tabela As New DataTable("UnetaNaimenovanja")
        ' Returns one row for each distinct combination of RUB31P3, RUB31P4, RUB33P1 and RUB33P2,
        ' choosing the one with the highest NaimenovanjeID. The filter is a prefix of RUB31P4, so
        ' "ab" becomes "ab%". TarifnaOznaka joins RUB33P1 and RUB33P2.
        Return DBPristup.PopuniTabelu(tabela, "SELECT n.RUB31P3 AS Naimenovanje, n.RUB31P4 AS TrgNaziv, CONCAT(n.RUB33P1, n.RUB33P2) AS TarifnaOznaka, " &
            "n.RUB33P3, n.RUB33P4I, n.RUB33P4II, n.RUB33P5I, n.RUB33P5II, n.BrojDokumenta, n.RedniBroj FROM DeklaracijaNaimenovanje n " &
            "WHERE n.RUB31P4 LIKE @Filter AND n.NaimenovanjeID = (SELECT MAX(m.NaimenovanjeID) FROM DeklaracijaNaimenovanje m " &
            "WHERE m.RUB31P3 = n.RUB31P3 AND m.RUB31P4 = n.RUB31P4 AND m.RUB33P1 = n.RUB33P1 AND m.RUB33P2 = n.RUB33P2) ORDER BY n.RUB31P4",
            "@Filter", Filter & "%")
    End Function

    ''' <summary>
    ''' Priložene isprave jednog naimenovanja (kolone kao u NaimPrilozeneIsprave).
    ''' </summary>
    Public Function UcitajIspraveZaNaimenovanje(ByVal BrojDokumenta As String, ByVal RedniBroj As Integer) As DataTable
        Dim tabela As New DataTable("NaimPrilozeneIsprave")
        ' Rows are ordered by RedniBroj, the order UpisiNaimenovanje gave them when writing.
        Return DBPristup.PopuniTabelu(tabela, "SELECT * FROM NaimPrilozeneIsprave WHERE BrojDeklaracije = @Broj AND NaimRBr = @RB ORDER BY RedniBroj",
            "@Broj", BrojDokumenta, "@RB", RedniBroj)
    End Function
#End Region

#Region "Specifikacije"

    Public Function UcitajSpecifikacijuVozila(ByVal BrojDeklaracije As String) As DSSpecifikacijaVozila
        Dim ds As New DSSpecifikacijaVozila
        ' Returns the declaration's vehicles in RedniBroj order inside a new typed DataSet.
        DBPristup.PopuniTabelu(ds.SpecifikacijaVozila, "SELECT RedniBroj, BrojDeklaracije, RegBroj, RegBrojPrikolice, Zemlja FROM SpecifikacijaVozila " &
            "WHERE BrojDeklaracije = @Broj ORDER BY RedniBroj", "@Broj", BrojDeklaracije)
        Return ds
    End Function

    Public Sub ObrisiSpecifikacijuVozila(ByVal BrojDeklaracije As String)
        ' Removes every vehicle row of the declaration in one statement, without a transaction.
        DBPristup.IzvrsiKomandu("DELETE FROM SpecifikacijaVozila WHERE BrojDeklaracije = @Broj", "@Broj", BrojDeklaracije)
    End Sub

    ''' <summary>
    ''' Upisuje sve redove koji nisu obrisani, pod datim brojem deklaracije.
    ''' </summary>
    Public Sub SnimiSpecifikacijuVozila(ByVal BrojDeklaracije As String, ByVal Specifikacija As DSSpecifikacijaVozila)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Each row that is not deleted becomes an INSERT under the BrojDeklaracije
                ' argument, not under the row's own value. Nothing already stored is removed here;
                ' ObrisiSpecifikacijuVozila does that.
                For Each red As DataRow In Specifikacija.SpecifikacijaVozila.Rows
                    If red.RowState = DataRowState.Deleted Then Continue For
                    DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO SpecifikacijaVozila (BrojDeklaracije, RedniBroj, RegBroj, RegBrojPrikolice, Zemlja) VALUES (@Broj, @RB, @RegBroj, @RegBrojPrikolice, @Zemlja)",
                        "@Broj", BrojDeklaracije, "@RB", red("RedniBroj"), "@RegBroj", red("RegBroj").ToString, "@RegBrojPrikolice", red("RegBrojPrikolice").ToString, "@Zemlja", red("Zemlja").ToString)
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Function UcitajSpecifikacijuIsprava(ByVal BrojDeklaracije As String, ByVal RBNaimenovanje As Integer) As DSSpecifikacijaIsprava
        Dim ds As New DSSpecifikacijaIsprava
        ' Loads only the rows of one item, identified by RBNaimenovanje, in RedniBroj order.
        DBPristup.PopuniTabelu(ds.SpecifikacijaIsprava, "SELECT RedniBroj, BrojDeklaracije, RBNaimenovanje, Naimenovanje, CarinskaIspostava, VrstaIsprave, BrojIsprave, Godina, " &
            "BrutoMasa, BrojKoleta, MRN FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Broj AND RBNaimenovanje = @RB ORDER BY RedniBroj",
            "@Broj", BrojDeklaracije, "@RB", RBNaimenovanje)
        Return ds
    End Function

    Public Sub ObrisiSpecifikacijuIspravaZaNaimenovanje(ByVal BrojDeklaracije As String, ByVal RBNaimenovanje As Integer)
        ' Removes the specification rows of one item only, leaving the declaration's other items
        ' untouched.
        DBPristup.IzvrsiKomandu("DELETE FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Broj AND RBNaimenovanje = @RB", "@Broj", BrojDeklaracije, "@RB", RBNaimenovanje)
    End Sub

    ''' <summary>
    ''' Upisuje sve redove koji nisu obrisani; broj deklaracije i naimenovanja nosi svaki red.
    ''' </summary>
    Public Sub SnimiSpecifikacijuIsprava(ByVal Specifikacija As DSSpecifikacijaIsprava)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                For Each red As DataRow In Specifikacija.SpecifikacijaIsprava.Rows
                    If red.RowState = DataRowState.Deleted Then Continue For
                    ' Unlike the vehicle rows, the declaration number comes from each row here.
                    ' Null RBNaimenovanje and Naimenovanje default to 1, RedniBroj and BrojKoleta
                    ' to 0, and BrutoMasa to decimal 0, while null text columns become "".
                    DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje, Naimenovanje, RedniBroj, CarinskaIspostava, VrstaIsprave, " &
                        "BrojIsprave, Godina, BrutoMasa, BrojKoleta, MRN) VALUES (@Broj, @RBN, @Naim, @RB, @CI, @Vrsta, @BrojIsprave, @Godina, @Bruto, @Koleta, @MRN)",
                        "@Broj", red("BrojDeklaracije").ToString, "@RBN", Vrednost(red, "RBNaimenovanje", 1), "@Naim", Vrednost(red, "Naimenovanje", 1),
                        "@RB", Vrednost(red, "RedniBroj", 0), "@CI", red("CarinskaIspostava").ToString, "@Vrsta", red("VrstaIsprave").ToString,
                        "@BrojIsprave", red("BrojIsprave").ToString, "@Godina", red("Godina").ToString, "@Bruto", Vrednost(red, "BrutoMasa", 0D),
                        "@Koleta", Vrednost(red, "BrojKoleta", 0), "@MRN", red("MRN").ToString)
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns podrazumevana when the column holds DBNull, otherwise the column value.
    ''' SnimiSpecifikacijuIsprava uses it to fill the numeric defaults.
    ''' </summary>
    Private Shared Function Vrednost(ByVal red As DataRow, ByVal kolona As String, ByVal podrazumevana As Object) As Object
        If red.IsNull(kolona) Then Return podrazumevana
        Return red(kolona)
    End Function
#End Region

End Class
