Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Nalog spoljnoj službi u bazi: zaglavlje (NalogSS), priložene isprave (NalogSSIsprave) i uz nalog
''' specifikacije prethodnih isprava (SpecIspravaNalogSS) i vozila (SpecVozilaNalogSS).
''' Kolone tabela nose imena kolona DataSet-a, pa se upisuju po imenu.
''' </summary>
Partial Public Class clsNalogSSUser

#Region "Nalog"

    ''' <summary>
    ''' Snima nalog. Nalog bez broja dobija novi broj (OJ-godina-redni broj) i upisuje se ceo.
    ''' Postojeći nalog: komercijala (OJKom) snima sve, carinski referent (OJCar) samo svoju
    ''' primedbu, izvršilac (OJIzvrs) samo svoju. Snimljen nalog čeka slanje u ERP (AzuriranERP = 0).
    ''' </summary>
    Public Sub SnimiNalogSS(ByVal Nalog As DSNalogSS, ByVal OrgJedID As String)
        ' Only the first NalogSS row is used as the order header.
        Dim red As DSNalogSS.NalogSSRow = Nalog.NalogSS(0)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            ' Numbering, header replacement and the attachment list share one transaction. A
            ' failure before Commit leaves the previous version of the order in place.
            Using tr As MySqlTransaction = kon.BeginTransaction()
                If String.IsNullOrEmpty(red.BrojNaloga) Then
                    ' The new number is written back into the DataSet row, so the caller sees it
                    ' after saving. It is computed inside the same transaction from the current
                    ' maximum.
                    red.BrojNaloga = NoviBrojNaloga(kon, tr, OrgJedID)
                ElseIf OrgJedID <> red.OJKom AndAlso OrgJedID = red.OJCar Then
                    ' Branch order matters here. A unit that equals OJKom never reaches these
                    ' partial updates, even if it is also OJCar or OJIzvrs. A unit that equals
                    ' both OJCar and OJIzvrs gets only the PrimedbaCR update.
                    DBPristup.IzvrsiKomandu(kon, tr, "UPDATE NalogSS SET PrimedbaCR = @Primedba, AzuriranERP = 0 WHERE BrojNaloga = @Broj", "@Primedba", red.PrimedbaCR, "@Broj", red.BrojNaloga)
                    ' Committing and leaving here skips the full rewrite below. Any other header
                    ' fields or attachments this unit changed are not saved.
                    tr.Commit()
                    Exit Sub
                ElseIf OrgJedID <> red.OJKom AndAlso OrgJedID = red.OJIzvrs Then
                    DBPristup.IzvrsiKomandu(kon, tr, "UPDATE NalogSS SET PrimedbaIzvrsilac = @Primedba, AzuriranERP = 0 WHERE BrojNaloga = @Broj", "@Primedba", red.PrimedbaIzvrsilac, "@Broj", red.BrojNaloga)
                    tr.Commit()
                    Exit Sub
                End If

                ' The header is replaced, not updated. The row is deleted and reinserted from the
                ' non-null DataSet columns, so a column left null takes its database default
                ' instead of keeping the old value.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NalogSS WHERE BrojNaloga = @Broj", "@Broj", red.BrojNaloga)
                ' Resetting AzuriranERP puts the order back into the result of UcitajNalogeSSZaERP
                ' until ObeleziPoslatERP sets it to 1.
                red.AzuriranERP = 0
                UpisiRed(kon, tr, "NalogSS", red)
                ' Attachments are also deleted and rewritten, so rows removed from the DataSet
                ' disappear from the database.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NalogSSIsprave WHERE BrojNaloga = @Broj", "@Broj", red.BrojNaloga)
                Dim rb As Integer = 1
                For Each isprava As DSNalogSS.NalogSSIspraveRow In Nalog.NalogSSIsprave
                    ' Rows marked Deleted are skipped because their fields cannot be read. The
                    ' remaining rows are renumbered without gaps. For example, three rows with the
                    ' middle one deleted are saved as RedniBroj 1 and 2.
                    If isprava.RowState = DataRowState.Deleted Then Continue For
                    isprava.BrojNaloga = red.BrojNaloga
                    isprava.RedniBroj = rb
                    UpisiRed(kon, tr, "NalogSSIsprave", isprava)
                    rb += 1
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>Nalog sa priloženim ispravama; Nothing kad naloga nema.</summary>
    Public Function UcitajNalogSS(ByVal BrojNaloga As String) As DSNalogSS
        Dim ds As New DSNalogSS
        DBPristup.PopuniTabelu(ds.NalogSS, "SELECT * FROM NalogSS WHERE BrojNaloga = @Broj", "@Broj", BrojNaloga)
        ' The method returns Nothing before loading attachments when no header matches, so callers
        ' must check the result.
        If ds.NalogSS.Count = 0 Then Return Nothing
        DBPristup.PopuniTabelu(ds.NalogSSIsprave, "SELECT * FROM NalogSSIsprave WHERE BrojNaloga = @Broj ORDER BY RedniBroj", "@Broj", BrojNaloga)
        ' AcceptChanges marks all loaded rows Unchanged. Later RowState checks then see only the
        ' edits made after loading.
        ds.AcceptChanges()
        Return ds
    End Function

    Public Function DajStatusERP(ByVal BrojNaloga As String) As Integer
        ' A missing order and a null ERPStatus both report 0.
        Dim status As Object = DBPristup.VratiVrednost("SELECT ERPStatus FROM NalogSS WHERE BrojNaloga = @Broj", "@Broj", BrojNaloga)
        If status Is Nothing OrElse status Is DBNull.Value Then Return 0
        Return CInt(status)
    End Function

    Public Sub SnimiStatusNaloga(ByVal BrojNaloga As String, ByVal Status As NalogSS.EnumStatusNaloga)
        ' The enum is stored as its integer value. AzuriranERP is not touched, so this change
        ' alone does not queue the order for ERP again.
        DBPristup.IzvrsiKomandu("UPDATE NalogSS SET StatusNaloga = @Status WHERE BrojNaloga = @Broj", "@Status", CInt(Status), "@Broj", BrojNaloga)
    End Sub

    Public Sub SnimiBrojJCI(ByVal BrojNaloga As String, ByVal BrojJCI As String)
        ' Only the JCI number changes; AzuriranERP keeps its current value.
        DBPristup.IzvrsiKomandu("UPDATE NalogSS SET BrojJCI = @BrojJCI WHERE BrojNaloga = @Broj", "@BrojJCI", BrojJCI, "@Broj", BrojNaloga)
    End Sub

    ''' <summary>Broj novog naloga: šifra OJ, godina i redni broj u godini (npr. 001-2026-00012).</summary>
    Private Function NoviBrojNaloga(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal OrgJedID As String) As String
        ' An empty or Nothing OrgJedID falls back to "000". The year comes from the local clock at
        ' save time.
        Dim prefiks As String = IIf(String.IsNullOrEmpty(OrgJedID), "000", OrgJedID) & "-" & Date.Now.Year.ToString & "-"
        ' SUBSTRING starts one character past the prefix, so only the trailing sequence digits are
        ' cast and MAX compares numbers, not text. With a 9-character prefix and an existing
        ' number ending in 00012, the tail 00012 casts to 12.
        Dim poslednji As Object = DBPristup.VratiVrednost(kon, tr, "SELECT MAX(CAST(SUBSTRING(BrojNaloga, @Duzina + 1) AS UNSIGNED)) FROM NalogSS WHERE BrojNaloga LIKE @Prefiks",
            "@Duzina", prefiks.Length, "@Prefiks", prefiks & "%")
        Dim rb As Integer = 1
        ' With no matching number the query gives NULL and the sequence starts at 1. Otherwise the
        ' next value is the maximum plus one, so 12 becomes 13 and is padded to 00013.
        If poslednji IsNot Nothing AndAlso poslednji IsNot DBNull.Value Then rb = CInt(poslednji) + 1
        Return prefiks & rb.ToString("00000")
    End Function

#End Region

#Region "ERP"

    ''' <summary>
    ''' Nalozi jedinice koje prenos šalje u ERP, sa ulogom jedinice (Kom, Car, Izvrs): izmenjeni ovde (AzuriranERP = 0) i
    ''' potvrđeni ili stornirani u komercijali čiji status ERP još nema (ERPStatus = StatusNaloga + 1 kad ga ima).
    ''' </summary>
    Public Function UcitajNalogeSSZaERP(ByVal OrgJedID As String) As DataTable
        ' The CASE picks the role in order, so a unit that is both OJKom and OJCar is reported as
        ' Kom. The second condition keeps returning status 1 or 2 orders to the commercial unit
        ' until ERPStatus equals StatusNaloga + 1; for example, status 2 keeps appearing until
        ' ERPStatus is 3. A NULL ERPStatus makes that comparison unknown, so that branch does not
        ' select the order.
        Return DBPristup.VratiTabelu("SELECT BrojNaloga, StatusNaloga, ERPStatus, AzuriranERP," & _
            " CASE WHEN OJKom = @OJ THEN 'Kom' WHEN OJCar = @OJ THEN 'Car' ELSE 'Izvrs' END AS Uloga FROM NalogSS" & _
            " WHERE (OJKom = @OJ OR OJCar = @OJ OR OJIzvrs = @OJ)" & _
            " AND (AzuriranERP = 0 OR (OJKom = @OJ AND StatusNaloga IN (1, 2) AND ERPStatus <> StatusNaloga + 1)) ORDER BY BrojNaloga", "@OJ", OrgJedID)
    End Function

    Public Sub ObeleziPoslatERP(ByVal BrojNaloga As String, ByVal ERPStatus As Integer)
        ' Setting AzuriranERP to 1 together with ERPStatus removes the order from
        ' UcitajNalogeSSZaERP once ERPStatus matches StatusNaloga + 1.
        DBPristup.IzvrsiKomandu("UPDATE NalogSS SET ERPStatus = @Status, AzuriranERP = 1 WHERE BrojNaloga = @Broj", "@Status", ERPStatus, "@Broj", BrojNaloga)
    End Sub

    ''' <summary>Nalog primljen iz ERP-a zamenjuje lokalni, sa statusom koji ERP javlja.</summary>
    Public Sub SnimiPrimljeniNalogSS(ByVal Nalog As DSNalogSS, ByVal Status As NalogSS.EnumStatusNaloga)
        With Nalog.NalogSS(0)
            ' ERPStatus is set to Status + 1, matching the test in UcitajNalogeSSZaERP, so a
            ' received order is not sent back to ERP.
            .StatusNaloga = Status
            .ERPStatus = CInt(Status) + 1
            ' Passing OJKom as the unit forces the full-rewrite branch of SnimiNalogSS. That save
            ' resets AzuriranERP to 0, and ObeleziPoslatERP then sets it back to 1 in a separate
            ' statement after the transaction.
            SnimiNalogSS(Nalog, .OJKom)
            ObeleziPoslatERP(.BrojNaloga, .ERPStatus)
        End With
    End Sub

#End Region

#Region "Specifikacije isprava i vozila"

    Public Function UcitajSpecifikacijuIsprava(ByVal BrojNaloga As String) As DSSpecIspravaNalogSS
        Dim ds As New DSSpecIspravaNalogSS
        DBPristup.PopuniTabelu(ds.SpecIspravaNalogSS, "SELECT * FROM SpecIspravaNalogSS WHERE BrojNaloga = @Broj ORDER BY RedniBroj", "@Broj", BrojNaloga)
        ' All loaded rows start as Unchanged. An order without a specification gives an empty
        ' table, not Nothing.
        ds.AcceptChanges()
        Return ds
    End Function

    Public Function UcitajSpecifikacijuVozila(ByVal BrojNaloga As String) As DSSpecVozilaNalogSS
        Dim ds As New DSSpecVozilaNalogSS
        DBPristup.PopuniTabelu(ds.SpecVozilaNalogSS, "SELECT * FROM SpecVozilaNalogSS WHERE BrojNaloga = @Broj ORDER BY RedniBroj", "@Broj", BrojNaloga)
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>Zamenjuje specifikaciju isprava naloga redovima iz DataSet-a (redni brojevi 1, 2, ...).</summary>
    Public Sub SnimiSpecifikacijuIsprava(ByVal BrojNaloga As String, ByVal Specifikacija As DSSpecIspravaNalogSS)
        ' Both public savers delegate to SnimiSpecifikaciju. It takes the table name and writes
        ' the DataTable's columns under the same names.
        SnimiSpecifikaciju("SpecIspravaNalogSS", BrojNaloga, Specifikacija.SpecIspravaNalogSS)
    End Sub

    Public Sub SnimiSpecifikacijuVozila(ByVal BrojNaloga As String, ByVal Specifikacija As DSSpecVozilaNalogSS)
        SnimiSpecifikaciju("SpecVozilaNalogSS", BrojNaloga, Specifikacija.SpecVozilaNalogSS)
    End Sub

    Private Sub SnimiSpecifikaciju(ByVal Tabela As String, ByVal BrojNaloga As String, ByVal Redovi As DataTable)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' The whole specification is deleted and rewritten in one transaction. BrojNaloga
                ' comes from the parameter, not from the rows.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM " & Tabela & " WHERE BrojNaloga = @Broj", "@Broj", BrojNaloga)
                Dim rb As Integer = 1
                For Each red As DataRow In Redovi.Rows
                    If red.RowState = DataRowState.Deleted Then Continue For
                    ' Every remaining row is stamped with the given order number and a fresh
                    ' RedniBroj, overwriting the values it held.
                    red("BrojNaloga") = BrojNaloga
                    red("RedniBroj") = rb
                    UpisiRed(kon, tr, Tabela, red)
                    rb += 1
                Next
                tr.Commit()
            End Using
        End Using
        ' AcceptChanges runs only after Commit, and it removes the Deleted rows from the table. If
        ' the save throws, the rows keep their pending state.
        Redovi.AcceptChanges()
    End Sub

#End Region

#Region "Pomocne"

    ''' <summary>INSERT reda u tabelu istog imena kolona; Null kolone se ne upisuju (uzimaju podrazumevanu vrednost).</summary>
    Friend Shared Sub UpisiRed(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal Tabela As String, ByVal red As DataRow)
        Dim kolone As New List(Of String)
        Dim parametri As New List(Of Object)
        For Each kolona As DataColumn In red.Table.Columns
            If red.IsNull(kolona) Then Continue For
            kolone.Add(kolona.ColumnName)
            parametri.Add("@" & kolona.ColumnName)
            ' parametri alternates parameter names and values. Each parameter is named after its
            ' column, so column Opis becomes @Opis. Null columns are left out and take the
            ' database default.
            parametri.Add(red(kolona))
        Next
        Dim sql As String = "INSERT INTO " & Tabela & " (`" & String.Join("`, `", kolone) & "`) VALUES (@" & String.Join(", @", kolone) & ")"
        DBPristup.IzvrsiKomandu(kon, tr, sql, parametri.ToArray())
    End Sub

#End Region

End Class
