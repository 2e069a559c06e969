Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.Documents

''' <summary>
''' Sažeta deklaracija u bazi: zaglavlje (SazetaDeklaracija), naimenovanja (SazetaNaimenovanje) i
''' red u registru Dokumentacija (VrstaDokumentaID 2).
''' </summary>
Partial Public Class clsSazetaUser

    ''' <summary>
    ''' Snima celu deklaraciju u jednoj transakciji; deklaracija bez broja dobija novi broj.
    ''' </summary>
    Public Sub SnimiSazetuDeklaraciju(ByVal Sazeta As clsSazetaDeklaracija)
        ' The connection and the transaction cover numbering, both delete-and-reinsert passes, the
        ' registry row and the status update. The Commit at the end makes them take effect
        ' together. If any step throws, the transaction is disposed before Commit and rolls back.
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Nova deklaracija (kopija, uvoz) počinje od EPD statusa 0; postojeća zadržava status koji je upisala razmena sa EPD.
                If String.IsNullOrEmpty(Sazeta.BrojDokumenta) Then
                    ' The new number is drawn inside the same transaction, using the declaration's
                    ' OrgJedID. It is written into the object itself, so the caller holds the
                    ' assigned number once the save returns.
                    Sazeta.BrojDokumenta = clsObrazacBaza.NoviBrojDokumenta(kon, tr, Sazeta.OrgJedID)
                    Sazeta.EPDStatus = 0
                Else
                    ' For a saved declaration the status comes from the stored registry row, not
                    ' from the object in memory. If(..., 0) turns a Nothing result into 0.
                    Sazeta.EPDStatus = CInt(If(DBPristup.VratiVrednost(kon, tr, "SELECT EPDStatus FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", Sazeta.BrojDokumenta), 0))
                End If
                Dim Broj As String = Sazeta.BrojDokumenta
                ' 0 means the kind is not set, so the declaration defaults to 2, the kind this
                ' class uses for its registry row.
                If Sazeta.VrstaDokumentaID = 0 Then Sazeta.VrstaDokumentaID = 2

                ' The header and the items are replaced by delete-then-insert on the number.
                ' Saving twice yields the same rows, not duplicates. Items removed from the
                ' collection disappear, because the full item set is rewritten each time.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SazetaDeklaracija WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                clsObrazacBaza.UpisiRed(kon, tr, "SazetaDeklaracija", Sazeta, Nothing)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                For Each n As clsSazetaNaimenovanje In Sazeta.Naimenovanja
                    n.BrojDeklaracije = Broj
                    ' The queries here key items by the BrojDokumenta column, while the item
                    ' carries the number in BrojDeklaracije. The column value is therefore passed
                    ' separately in the dictionary.
                    clsObrazacBaza.UpisiRed(kon, tr, "SazetaNaimenovanje", n, New Dictionary(Of String, Object) From {{"BrojDokumenta", Broj}})
                Next

                ' The registry row is written after the items, so the count passed is the final
                ' item count. RUB2P1 and RUB1P1 are passed as they stand.
                clsObrazacBaza.UpisiRegistar(kon, tr, 2, Sazeta, Sazeta.Naimenovanja.Count, Sazeta.RUB2P1, Sazeta.RUB1P1)
                ' This runs after UpisiRegistar, so the stored status ends up as the value chosen
                ' above. For example, a new copy gets 0, and an existing declaration that had 3
                ' keeps 3.
                DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET EPDStatus = @EPDStatus WHERE BrojDokumenta = @Broj", "@EPDStatus", Sazeta.EPDStatus, "@Broj", Broj)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Učitava deklaraciju sa svim naimenovanjima; deklaracija bez naimenovanja dobija jedno prazno.
    ''' </summary>
    Public Function UcitajSazetuDeklaraciju(ByVal BrojDokumenta As String) As clsSazetaDeklaracija
        Dim Sazeta As clsSazetaDeklaracija = clsObrazacBaza.Ucitaj(Of clsSazetaDeklaracija)("SazetaDeklaracija", BrojDokumenta)
        ' Ucitavanje is True only while the items are built and attached. It is set back to False
        ' before the object is returned.
        Sazeta.Ucitavanje = True
        Dim lista As New SazetaNaimenovanjaCollection
        ' Items come back in RedniBroj order. Each one gets its BrojDeklaracije from the argument
        ' rather than relying on what the row read fills.
        For Each red As DataRow In DBPristup.VratiTabelu("SELECT * FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta).Rows
            Dim n As New clsSazetaNaimenovanje
            clsObrazacBaza.ProcitajRed(red, n)
            n.BrojDeklaracije = BrojDokumenta
            lista.Add(n)
        Next
        ' A declaration with no stored items gets one blank item numbered 1, so callers always
        ' receive at least one item. That item exists only in memory until the declaration is
        ' saved.
        If lista.Count = 0 Then
            Dim n As New clsSazetaNaimenovanje
            n.RedniBroj = 1
            n.BrojDeklaracije = BrojDokumenta
            lista.Add(n)
        End If
        Sazeta.Naimenovanja = lista
        Sazeta.Ucitavanje = False
        Return Sazeta
    End Function

    ''' <summary>
    ''' True kada sažeta deklaracija sa tim brojem postoji u bazi.
    ''' </summary>
    Public Function ProveriDeklaraciju(ByVal BrojDokumenta As String) As Boolean
        If String.IsNullOrEmpty(BrojDokumenta) Then Return False
        ' Only the header table is checked, so a declaration counts as existing even with no
        ' stored items.
        Return CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM SazetaDeklaracija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)) > 0
    End Function

    ''' <summary>
    ''' Upisuje novo naimenovanje (na njegov RedniBroj) i brojač izmena deklaracije.
    ''' </summary>
    Public Sub DodajNaimenovanje(ByVal Naimenovanje As clsSazetaNaimenovanje, ByVal Izmena As Integer)
        ' Without a declaration number nothing is written, and the call returns without an error.
        If String.IsNullOrEmpty(Naimenovanje.BrojDeklaracije) Then Exit Sub
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Deleting on the number and RedniBroj before inserting makes this an upsert.
                ' Adding at an occupied position replaces that item.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj AND RedniBroj = @RB",
                    "@Broj", Naimenovanje.BrojDeklaracije, "@RB", Naimenovanje.RedniBroj)
                clsObrazacBaza.UpisiRed(kon, tr, "SazetaNaimenovanje", Naimenovanje, New Dictionary(Of String, Object) From {{"BrojDokumenta", Naimenovanje.BrojDeklaracije}})
                OsveziBrojNaimenovanja(kon, tr, Naimenovanje.BrojDeklaracije, Izmena)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Briše naimenovanje iz baze i upisuje brojač izmena deklaracije.
    ''' </summary>
    Public Sub ObrisiNaimenovanje(ByVal Naimenovanje As clsSazetaNaimenovanje, ByVal Izmena As Integer)
        If String.IsNullOrEmpty(Naimenovanje.BrojDeklaracije) Then Exit Sub
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Only this position is removed and the other items keep their numbers. For
                ' example, deleting item 2 of 3 leaves items 1 and 3.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj AND RedniBroj = @RB",
                    "@Broj", Naimenovanje.BrojDeklaracije, "@RB", Naimenovanje.RedniBroj)
                OsveziBrojNaimenovanja(kon, tr, Naimenovanje.BrojDeklaracije, Izmena)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Add and delete both call this on their own connection and transaction. That way the COUNT
    ''' sees their uncommitted insert or delete. For example, 3 items with one deleted gives
    ''' BrojNaimenovanja 2.
    ''' </summary>
    Private Sub OsveziBrojNaimenovanja(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal Broj As String, ByVal Izmena As Integer)
        ' Izmena is stored exactly as the caller passes it; nothing here increments it.
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE SazetaDeklaracija SET Izmena = @Izmena WHERE BrojDokumenta = @Broj", "@Izmena", Izmena, "@Broj", Broj)
        ' The item count is recomputed from the table rather than adjusted by one. DatumIzmene
        ' takes the database server's NOW().
        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET BrojNaimenovanja = (SELECT COUNT(*) FROM SazetaNaimenovanje WHERE BrojDokumenta = @Broj), " &
            "DatumIzmene = NOW() WHERE BrojDokumenta = @Broj", "@Broj", Broj)
    End Sub

End Class
