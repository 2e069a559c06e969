Imports System.Reflection
Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Zajednički deo snimanja i učitavanja obrazaca (EUR, EUR-CN, CT-2, CIM, AWB, CMR, DCV, FBL,
''' sažeta deklaracija, spisak pošiljke). Kolone tabela nose imena svojstava klasa (RUBxPy ...),
''' pa se upisuju i čitaju po imenu (tako i JCI, clsJCIUser). Svaki dokument ima i red u registru Dokumentacija (glavna lista).
''' </summary>
Friend NotInheritable Class clsObrazacBaza

#Region "Dokument"

    ''' <summary>
    ''' Snima zaglavlje u Tabela i listove (dodatne strane) u TabelaListova u jednoj transakciji;
    ''' dokument bez broja dobija novi broj, koji dobijaju i njegovi listovi.
    ''' </summary>
    Public Shared Sub Snimi(ByVal Tabela As String, ByVal VrstaDokumentaID As Integer, ByVal Dok As Object,
                            ByVal TabelaListova As String, ByVal Listovi As IEnumerable, ByVal Primalac As String, ByVal Posiljalac As String)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            ' Header, sheets and register row are written in one transaction. A failure leaves the
            ' previous document, its sheets and its register entry unchanged.
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Dok is late-bound, so BrojDokumenta, OrgJedID and VrstaDokumentaID are resolved
                ' at run time on the object passed in. The new number is stored back on that
                ' object.
                If String.IsNullOrEmpty(Dok.BrojDokumenta) Then Dok.BrojDokumenta = NoviBrojDokumenta(kon, tr, Dok.OrgJedID)
                Dim Broj As String = Dok.BrojDokumenta
                ' A document that already has a kind keeps it; only 0 is replaced by the kind
                ' passed in.
                If Dok.VrstaDokumentaID = 0 Then Dok.VrstaDokumentaID = VrstaDokumentaID

                ' The header is replaced, not updated. Properties that UpisiRed skips (null
                ' values, Date.MinValue dates and non-simple types) end up with the column
                ' defaults.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM " & Tabela & " WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                UpisiRed(kon, tr, Tabela, Dok, Nothing)

                ' BrojListova counts the sheets written and is passed to the register as
                ' BrojNaimenovanja. When there is no sheet table it stays 0.
                Dim BrojListova As Integer = 0
                If TabelaListova IsNot Nothing Then
                    DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM " & TabelaListova & " WHERE BrojDokumenta = @Broj", "@Broj", Broj)
                    For Each l As Object In Listovi
                        BrojListova += 1
                        l.BrojDokumenta = Broj
                        ' Each sheet gets the document number and RedniBroj 1, 2, ... in
                        ' enumeration order. RedniBroj is supplied through Dodatne, which takes
                        ' precedence over any RedniBroj property on the sheet.
                        UpisiRed(kon, tr, TabelaListova, l, New Dictionary(Of String, Object) From {{"RedniBroj", BrojListova}})
                    Next
                End If

                ' The register is written last, so it receives the final number and the sheet
                ' count.
                UpisiRegistar(kon, tr, VrstaDokumentaID, Dok, BrojListova, Primalac, Posiljalac)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Red registra Dokumentacija za dokument (glavna lista); postojeći red se osvežava.
    ''' </summary>
    Public Shared Sub UpisiRegistar(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal VrstaDokumentaID As Integer, ByVal Dok As Object,
                                    ByVal BrojNaimenovanja As Integer, ByVal Primalac As String, ByVal Posiljalac As String)
        ' In the register, Napomena is only a flag: 1 when the document has a non-empty note, 0
        ' otherwise.
        Dim Napomena As Integer = IIf(String.IsNullOrEmpty(Dok.Napomena), 0, 1)
        ' The method updates first and inserts only when no row was changed. An existing register
        ' row therefore keeps its Datum, SifraPosla, OrgJedID and KorisnikID, and only the listed
        ' fields plus DatumIzmene are refreshed.
        Dim izmenjeno As Integer = DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Dokumentacija SET Opis = @Opis, Pozicija = @Pozicija, Primalac = @Primalac, " &
            "Posiljalac = @Posiljalac, BrojNaimenovanja = @BrojNaim, DatumIzmene = NOW(), Napomena = @Napomena, TipDokumenta = @Tip WHERE BrojDokumenta = @Broj",
            "@Opis", Dok.Opis, "@Pozicija", Dok.Pozicija, "@Primalac", Primalac, "@Posiljalac", Posiljalac, "@BrojNaim", BrojNaimenovanja,
            "@Napomena", Napomena, "@Tip", CInt(Dok.TipDokumenta), "@Broj", Dok.BrojDokumenta)
        If izmenjeno = 0 Then
            ' SifraPosla is looked up in Postupak by PostupakID and becomes '' when nothing
            ' matches. Datum falls back to the current time when the document date is
            ' Date.MinValue.
            DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, Pozicija, Primalac, Posiljalac, " &
                "BrojNaimenovanja, Datum, SifraPosla, OrgJedID, KorisnikID, Napomena) VALUES (@Broj, @Vrsta, @Tip, @Opis, @Pozicija, @Primalac, @Posiljalac, " &
                "@BrojNaim, @Datum, COALESCE((SELECT Sifra FROM Postupak WHERE PostupakID = @Postupak), ''), @OrgJedID, @KorisnikID, @Napomena)",
                "@Broj", Dok.BrojDokumenta, "@Vrsta", VrstaDokumentaID, "@Tip", CInt(Dok.TipDokumenta), "@Opis", Dok.Opis, "@Pozicija", Dok.Pozicija,
                "@Primalac", Primalac, "@Posiljalac", Posiljalac, "@BrojNaim", BrojNaimenovanja,
                "@Datum", IIf(CDate(Dok.Datum) = Date.MinValue, Date.Now, Dok.Datum), "@Postupak", Dok.Postupak,
                "@OrgJedID", Dok.OrgJedID, "@KorisnikID", Dok.KorisnikID, "@Napomena", Napomena)
        End If
    End Sub

    ''' <summary>
    ''' Učitava zaglavlje dokumenta; dokument koga nema javlja grešku.
    ''' </summary>
    Public Shared Function Ucitaj(Of T As New)(ByVal Tabela As String, ByVal BrojDokumenta As String) As T
        Dim zaglavlje As DataTable = DBPristup.VratiTabelu("SELECT * FROM " & Tabela & " WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
        ' A missing document raises DataValidationException with code 1 instead of returning
        ' Nothing. Only the first matching row is mapped.
        If zaglavlje.Rows.Count = 0 Then Throw New DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 1)
        Dim Dok As New T
        ' Only writable properties whose names match columns are filled. Other properties keep the
        ' values T's constructor gave them.
        ProcitajRed(zaglavlje.Rows(0), Dok)
        Return Dok
    End Function

    ''' <summary>
    ''' Listovi (dodatne strane) dokumenta po rednom broju.
    ''' </summary>
    Public Shared Function UcitajListove(Of T As New)(ByVal TabelaListova As String, ByVal BrojDokumenta As String) As List(Of T)
        Dim lista As New List(Of T)
        ' Sheets come back in the RedniBroj order written by Snimi. An unknown document gives an
        ' empty list, not an error.
        For Each red As DataRow In DBPristup.VratiTabelu("SELECT * FROM " & TabelaListova & " WHERE BrojDokumenta = @Broj ORDER BY RedniBroj", "@Broj", BrojDokumenta).Rows
            Dim l As New T
            ProcitajRed(red, l)
            lista.Add(l)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Broj dokumenta iz Tabela napravljenog za deklaraciju (BrojOriginalDokumenta), ili "" kada ga nema.
    ''' </summary>
    Public Shared Function BrojZaDeklaraciju(ByVal Tabela As String, ByVal BrojDeklaracije As String) As String
        ' When several documents were made for the same declaration, the newest by Datum is
        ' returned.
        Dim broj As Object = DBPristup.VratiVrednost("SELECT BrojDokumenta FROM " & Tabela & " WHERE BrojOriginalDokumenta = @Broj ORDER BY Datum DESC LIMIT 1",
            "@Broj", BrojDeklaracije)
        If broj Is Nothing OrElse broj Is DBNull.Value Then Return ""
        Return CStr(broj)
    End Function

    ''' <summary>
    ''' Broj novog dokumenta: šifra org. jedinice, godina i redni broj u godini (npr. 001-2026-000012),
    ''' iz istog niza kao JCI (registar Dokumentacija).
    ''' </summary>
    Public Shared Function NoviBrojDokumenta(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal OrgJedID As String) As String
        Dim prefiks As String = IIf(String.IsNullOrEmpty(OrgJedID), "000", OrgJedID) & "-" & Date.Now.Year.ToString & "-"
        Dim poslednji As Object = DBPristup.VratiVrednost(kon, tr, "SELECT MAX(CAST(SUBSTRING(BrojDokumenta, @Duzina + 1) AS UNSIGNED)) FROM Dokumentacija WHERE BrojDokumenta LIKE @Prefiks",
            "@Duzina", prefiks.Length, "@Prefiks", prefiks & "%")
        Dim rb As Integer = 1
        If poslednji IsNot Nothing AndAlso poslednji IsNot DBNull.Value Then rb = CInt(poslednji) + 1
        ' The scheme matches the order numbers in clsNalogSSUser, but the count runs over the
        ' Dokumentacija register and is padded to six digits. If the last sequence is 12, the next
        ' number ends in -000013.
        Return prefiks & rb.ToString("000000")
    End Function
#End Region

#Region "Redovi"

    ''' <summary>
    ''' Caches column names by table name for the life of the process. Each table is read once, so
    ''' columns added later are not seen until a restart.
    ''' </summary>
    Private Shared _KoloneTabela As New Dictionary(Of String, List(Of String))

    Private Shared Function KoloneTabele(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal Tabela As String) As List(Of String)
        ' The lock keeps concurrent callers from filling the shared dictionary at the same time.
        SyncLock _KoloneTabela
            If Not _KoloneTabela.ContainsKey(Tabela) Then
                Dim kolone As New List(Of String)
                ' LIMIT 0 returns no rows but still exposes the field names, read inside the
                ' caller's transaction.
                Using cmd As MySqlCommand = DBPristup.NovaKomanda(kon, tr, "SELECT * FROM " & Tabela & " LIMIT 0")
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        For i As Integer = 0 To rdr.FieldCount - 1
                            kolone.Add(rdr.GetName(i))
                        Next
                    End Using
                End Using
                _KoloneTabela(Tabela) = kolone
            End If
            Return _KoloneTabela(Tabela)
        End SyncLock
    End Function

    ''' <summary>
    ''' Upisuje red u tabelu: svaka kolona dobija vrednost istoimenog svojstva objekta, ili iz Dodatne.
    ''' </summary>
    Public Shared Sub UpisiRed(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal Tabela As String, ByVal Objekat As Object, ByVal Dodatne As Dictionary(Of String, Object))
        Dim imena As New List(Of String)
        Dim parametri As New List(Of Object)
        ' Columns come from the table and values from the object. Properties without a column are
        ' ignored, and columns without a usable property are left out of the INSERT.
        For Each kolona As String In KoloneTabele(kon, tr, Tabela)
            Dim vrednost As Object = Nothing
            If Dodatne IsNot Nothing AndAlso Dodatne.ContainsKey(kolona) Then
                ' Values from Dodatne are written as they are, without the filters applied to
                ' property values below.
                vrednost = Dodatne(kolona)
            Else
                ' Names match case-insensitively, so a column named rub1p2 matches a property
                ' named RUB1P2.
                Dim p As PropertyInfo = Objekat.GetType().GetProperty(kolona, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                If p Is Nothing OrElse Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Continue For
                vrednost = p.GetValue(Objekat, Nothing)
                If vrednost Is Nothing Then Continue For
                ' Enums are written as Int32. A Date.MinValue date counts as no date and its
                ' column is omitted. Any type other than String, Decimal, Date or a primitive is
                ' skipped.
                If vrednost.GetType().IsEnum Then vrednost = Convert.ToInt32(vrednost)
                If TypeOf vrednost Is Date AndAlso CDate(vrednost) = Date.MinValue Then Continue For
                If Not (TypeOf vrednost Is String OrElse vrednost.GetType().IsPrimitive OrElse TypeOf vrednost Is Decimal OrElse TypeOf vrednost Is Date) Then Continue For
            End If
            imena.Add(kolona)
            ' Parameters are numbered by position rather than named after columns. The VALUES list
            ' is rebuilt from the same count; for example, three kept columns give VALUES (@p1,
            ' @p2, @p3).
            parametri.Add("@p" & imena.Count.ToString)
            parametri.Add(vrednost)
        Next
        Dim sql As String = "INSERT INTO " & Tabela & " (" & String.Join(", ", imena.ToArray()) & ") VALUES (" &
            String.Join(", ", Enumerable.Range(1, imena.Count).Select(Function(i) "@p" & i.ToString).ToArray()) & ")"
        DBPristup.IzvrsiKomandu(kon, tr, sql, parametri.ToArray())
    End Sub

    ''' <summary>
    ''' Upisuje kolone reda u istoimena svojstva objekta koja se mogu menjati.
    ''' </summary>
    Public Shared Sub ProcitajRed(ByVal red As DataRow, ByVal Objekat As Object)
        For Each kolona As DataColumn In red.Table.Columns
            ' Null columns are skipped, so the matching properties keep their current values.
            If red.IsNull(kolona) Then Continue For
            Dim p As PropertyInfo = Objekat.GetType().GetProperty(kolona.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing OrElse Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 Then Continue For
            Dim tip As Type = p.PropertyType
            Dim vrednost As Object = red(kolona)
            ' Enum properties get the integer through Enum.ToObject. Simple types go through
            ' Convert.ChangeType with the invariant culture, so text and decimals do not depend on
            ' the machine's locale. Other property types are skipped.
            If tip.IsEnum Then
                vrednost = [Enum].ToObject(tip, Convert.ToInt32(vrednost))
            ElseIf tip Is GetType(String) OrElse tip.IsPrimitive OrElse tip Is GetType(Decimal) OrElse tip Is GetType(Date) Then
                vrednost = Convert.ChangeType(vrednost, tip, Globalization.CultureInfo.InvariantCulture)
            Else
                Continue For
            End If
            p.SetValue(Objekat, vrednost, Nothing)
        Next
    End Sub
#End Region

End Class
