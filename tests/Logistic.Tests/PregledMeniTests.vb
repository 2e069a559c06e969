Imports System.IO
Imports System.Reflection
Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2
' Pozovi, Kontrola, Polje i PostaviPolje: pomoćne metode testova glavnog prozora (PregledTests).
Imports Logistic.Tests.PregledTests

''' <summary>
''' Stavke menija i kontekstnog menija glavnog prozora (frmPregled): statusi naloga SS, otrovi,
''' NAP poruke izabranih JCI, kopiranje obrazaca, osvežavanje liste, brzi filter i pregled prometa.
''' Prijavljeni korisnik i OJ (T83) se postavljaju u _Shared; test briše svoje redove.
''' </summary>
Public Class PregledMeniTests
    Implements IDisposable

    Private Const SifraOJ As String = "T83"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this field holds the logged-in user that the
    ''' shared module had before this test, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly _stariKorisnik As Object
    Private ReadOnly _staraOJ As Object

    ''' <summary>
    ''' The order matters: connect, load settings, save the current shared user and OJ, delete
    ''' leftover T83 rows, and only then install the test user and OJ.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
        Pokretanje.UcitajPodesavanja()
        _stariKorisnik = Deljeno("UlogovaniKorisnik").GetValue(Nothing)
        _staraOJ = Deljeno("UlogovanaOrgJed").GetValue(Nothing)
        ' Deleting first clears rows left by an interrupted earlier run. Otherwise fixed keys such
        ' as T83-NSS-1 could collide on insert, and the count and lookup asserts could see extra
        ' rows.
        Ocisti()
        ' The KorisnikID is the same value that DodajDokument and the saved documents use.
        ' BrojAgenta "A-77" is the value the NAP test later expects as the SenderID in the written
        ' XML.
        Deljeno("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "0303990710083", .OrgJedID = SifraOJ, .BrojAgenta = "A-77"})
        Deljeno("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = SifraOJ, .Naziv = "Test"})
    End Sub

    ''' <summary>
    ''' Dispose undoes the constructor: it deletes the test rows, restores both shared fields, and
    ''' empties the open-document list.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ocisti()
        Deljeno("UlogovaniKorisnik").SetValue(Nothing, _stariKorisnik)
        Deljeno("UlogovanaOrgJed").SetValue(Nothing, _staraOJ)
        ' Several tests take the last element of ListaOtvorenihDokumenata as the form they just
        ' opened. Clearing the list keeps one test's forms from being read by the next test.
        CType(Deljeno("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList).Clear()
    End Sub

#Region "Pomoćno"

    ''' <summary>
    ''' Ocisti deletes by key prefix. Document tables match BrojDokumenta 'T83-%', NalogSS matches
    ''' BrojNaloga 'T83-%', and Propisi matches the name prefix 'T83 ' with a space, because the
    ''' regulation title used in NoviPropis_SnimaSeIPrikazujeUListi has no dash.
    ''' </summary>
    Private Shared Sub Ocisti()
        For Each tabela As String In New String() {"Dokumentacija", "Deklaracija", "DeklaracijaNaimenovanje", "DeklaracijaObracun", "EUR", "EURBIS", "SazetaDeklaracija", "SazetaNaimenovanje"}
            ' The table name is joined into the SQL text, but it only ever comes from the constant
            ' array above, so every statement has the same shape.
            DBPristup.IzvrsiKomandu("DELETE FROM " & tabela & " WHERE BrojDokumenta LIKE 'T83-%'")
        Next
        DBPristup.IzvrsiKomandu("DELETE FROM NalogSS WHERE BrojNaloga LIKE 'T83-%'")
        DBPristup.IzvrsiKomandu("DELETE FROM Propisi WHERE NazivPropisa LIKE 'T83 %'")
    End Sub

    ''' <summary>
    ''' Looks up the static field by name on LogisticPro2.SharedModule._Shared, in the assembly that
    ''' holds frmPregled, whether the field is public or not. If the name is wrong, GetField returns
    ''' Nothing, and the caller's GetValue or SetValue fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Deljeno(ByVal ime As String) As FieldInfo
        Return GetType(frmPregled).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField(ime, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    ''' <summary>
    ''' Inserts one Dokumentacija row with TipDokumenta fixed at 1. The caller supplies the number,
    ''' kind, description and date, and OrgJedID and KorisnikID match the user installed in the
    ''' constructor.
    ''' </summary>
    Private Shared Sub DodajDokument(ByVal broj As String, ByVal vrsta As Integer, ByVal opis As String, ByVal datum As Date)
        DBPristup.IzvrsiKomandu("INSERT INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, Datum, OrgJedID, KorisnikID) VALUES (@Broj, @Vrsta, 1, @Opis, @Datum, @OJ, '0303990710083')",
                                "@Broj", broj, "@Vrsta", vrsta, "@Opis", opis, "@Datum", datum, "@OJ", SifraOJ)
    End Sub

    ''' <summary>Glavni prozor (neprikazan) sa listom izabrane grupe levog panela (0 dokumenta, 4 nalozi SS).</summary>
    Private Shared Function Pregled(ByVal pogled As Integer) As frmPregled
        ' The window is created but never shown.
        Dim frm As New frmPregled
        Dim grid As DataGridView = Kontrola(frm, "dtgvDokumentacija")
        ' A form that is never shown gives its grid no BindingContext. Assigning one lets the
        ' DataGridView build rows from its data source, so Izaberi has rows to walk.
        grid.BindingContext = New BindingContext
        ' _Pogled must be set before PodesiGrid and UcitajPodatke run, because both are called
        ' after it for the chosen view. The tests use 0 for documents, 3 for regulations and 4 for
        ' SS orders.
        PostaviPolje(frm, "_Pogled", pogled)
        Pozovi(frm, "PodesiGrid")
        Pozovi(frm, "UcitajPodatke")
        Return frm
    End Function

    ''' <summary>
    ''' Izaberi clears the selection and then selects every row whose bound column text equals
    ''' vrednost. When several rows match, the last one ends up as the current cell. A DBNull in
    ''' that column makes CStr throw.
    ''' </summary>
    Private Shared Sub Izaberi(ByVal frm As frmPregled, ByVal kolona As String, ByVal vrednost As String)
        Dim grid As DataGridView = Kontrola(frm, "dtgvDokumentacija")
        grid.ClearSelection()
        For Each red As DataGridViewRow In grid.Rows
            If CStr(CType(red.DataBoundItem, DataRowView)(kolona)) = vrednost Then
                red.Selected = True
                grid.CurrentCell = red.Cells(0)
            End If
        Next
    End Sub

    ''' <summary>Odgovara na modalne dijaloge redom i beleži njihov tekst; dijalog bez odgovora se otkazuje.</summary>
    Friend Class Dijalozi
        Implements IDisposable

        ''' <summary>
        ''' A WinForms timer ticks on the UI thread. It fires while a ShowDialog modal loop is
        ''' pumping messages, and that is how each tick can find and answer the modal form that is
        ''' blocking the test.
        ''' </summary>
        Private WithEvents _tajmer As New Windows.Forms.Timer With {.Interval = 100}
        ''' <summary>
        ''' Answers are used in the order the dialogs appear. When the queue is empty, a dialog gets
        ''' Cancel.
        ''' </summary>
        Private ReadOnly _odgovori As New Queue(Of DialogResult)
        ''' <summary>
        ''' Holds every form already handled or already open when the object was built. A dialog
        ''' that stays in OpenForms until its loop exits is therefore answered only once.
        ''' </summary>
        Private ReadOnly _obradjeni As New HashSet(Of Form)
        ''' <summary>
        ''' Each entry has the form "Title: text". The text comes from a private msgbox_text field
        ''' when the form type has one, and is empty otherwise, for example "Upozorenje: Niste
        ''' izabrali nijedan JCI dokument!".
        ''' </summary>
        Public ReadOnly Poruke As New List(Of String)
        ''' <summary>
        ''' Keeps each answered dialog in order of appearance, so tests can inspect it after it
        ''' closes, for example Forme(1) as frmGrupnaStampa.
        ''' </summary>
        Public ReadOnly Forme As New List(Of Form)
        ''' <summary>Unos korisnika u dijalog pre odgovora (npr. tekst u polju dijaloga).</summary>
        Public Popuni As Action(Of Form) = Sub(f)
                                            End Sub

        ''' <summary>
        ''' The answers are queued and the forms already open are marked as seen before the timer
        ''' starts. The first tick therefore sees only dialogs opened after construction.
        ''' </summary>
        Public Sub New(ByVal ParamArray odgovori() As DialogResult)
            For Each odgovor As DialogResult In odgovori
                _odgovori.Enqueue(odgovor)
            Next
            _obradjeni.UnionWith(Application.OpenForms.Cast(Of Form)())
            ' Zaostali WM_QUIT bi ShowDialog odmah završio (vidi NaloziTests.Dijalozi).
            Application.DoEvents()
            _tajmer.Start()
        End Sub

        Private Sub _tajmer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _tajmer.Tick
            ' ToList takes a copy, so forms that open or close during Popuni or the answer do not
            ' break the enumeration.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Non-modal forms, such as the main window or opened documents, are never
                ' answered.
                If Not f.Modal OrElse _obradjeni.Contains(f) Then Continue For
                _obradjeni.Add(f)
                Forme.Add(f)
                Dim tekst As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Poruke.Add(f.Text & ": " & If(tekst Is Nothing, "", CStr(tekst.GetValue(f))))
                ' Popuni runs before DialogResult is set, so a test can fill fields that the
                ' dialog reads on close.
                Popuni(f)
                ' Setting DialogResult on a modal form ends its ShowDialog. A queued
                ' DialogResult.None leaves the dialog open, which lets a test's Popuni close it in
                ' its own way.
                f.DialogResult = If(_odgovori.Count = 0, DialogResult.Cancel, _odgovori.Dequeue())
            Next
        End Sub

        ''' <summary>
        ''' Once the timer stops, later dialogs are not answered. Each Using block must therefore
        ''' end only after the action that raises its dialogs has returned.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _tajmer.Stop()
            _tajmer.Dispose()
        End Sub
    End Class

#End Region

    ''' <summary>Potvrda, storno i "pregledan" snimaju status izabranog naloga SS i prikazuju ga u listi; meni liste naloga nudi samo stavke naloga.</summary>
    <Fact>
    Public Sub StatusNalogaSS_SnimaSeIPrikazujeUListi()
        ' The second order is a control row. After the three status clicks on the first order, it
        ' must still have StatusNaloga 0.
        DBPristup.IzvrsiKomandu("INSERT INTO NalogSS (BrojNaloga, Opis) VALUES ('T83-NSS-1', 'Nalog'), ('T83-NSS-2', 'Drugi')")
        Using frm As frmPregled = Pregled(4)
            Izaberi(frm, "BrojNaloga", "T83-NSS-1")
            Dim tabela As DataTable = CType(Polje(frm, "_NaloziSS"), DataTable)
            ' The row is taken before the clicks. Its asserts pass only if the menu handlers
            ' update this same row in _NaloziSS rather than a reloaded copy.
            Dim red As DataRow = tabela.Select("BrojNaloga = 'T83-NSS-1'")(0)
            ' Expected statuses: confirm 1, cancel 2, reviewed 3. Each one is checked in the
            ' database, in the list row, and through VratiSliku returning an image for the status
            ' column.
            For Each par As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {{"cmnuPotvrdiNalogSS", 1}, {"cmnuStornirajNalogSS", 2}, {"cmnuOznaciPregledanNalogSS", 3}}
                CType(Kontrola(frm, par.Key), ToolStripItem).PerformClick()
                Assert.Equal(par.Value, CInt(DBPristup.VratiVrednost("SELECT StatusNaloga FROM NalogSS WHERE BrojNaloga = 'T83-NSS-1'")))
                Assert.Equal(par.Value, CInt(red("StatusNaloga")))
                Assert.NotNull(Pozovi(frm, "VratiSliku", "colNalogSSStatus", red))
            Next
            Assert.Equal(0, CInt(DBPristup.VratiVrednost("SELECT StatusNaloga FROM NalogSS WHERE BrojNaloga = 'T83-NSS-2'")))

            ' The Opening handler is called directly because the context menu is never shown. In
            ' view 4 the order items must be available and document deletion must not be.
            Pozovi(frm, "cmnuGlavna_Opening", frm, New System.ComponentModel.CancelEventArgs)
            Assert.True(CType(Kontrola(frm, "cmnuPotvrdiNalogSS"), ToolStripItem).Available)
            Assert.False(CType(Kontrola(frm, "cmnuBrisiDokument"), ToolStripItem).Available)
        End Using
    End Sub

    ''' <summary>Šifarnik otrova se učitava sa ostalim šifarnicima; prozor traži po tarifnom broju i nazivu.</summary>
    <Fact>
    Public Sub Otrovi_SifarnikIzBazeIPretraga()
        ' The code lists, including poisons, must load successfully before frmOtrovi reads them.
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        Using frm As New frmOtrovi
            Dim tabela As DataTable = CType(Kontrola(frm, "dtgOtrovi"), DataGridView).DataSource
            ' With no search text, the view holds every row of Otrov.
            Assert.Equal(CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM Otrov")), tabela.DefaultView.Count)
            ' The text contains a space, yet exactly one row, tariff number 280610000000, must
            ' match. The search is therefore expected to find it despite the space.
            CType(Kontrola(frm, "txtTrazi"), TextBox).Text = "2806 10"
            Assert.Equal("280610000000", CStr(tabela.DefaultView(0)("TarifniBroj")))
            Assert.Equal(1, tabela.DefaultView.Count)
            ' Lowercase "živa" must bring up tariff number 280540100000 as the first row, so the
            ' search by name is checked as well.
            CType(Kontrola(frm, "txtTrazi"), TextBox).Text = "živa"
            Assert.Equal("280540100000", CStr(tabela.DefaultView(0)("TarifniBroj")))
        End Using
    End Sub

    ''' <summary>
    ''' JCI sa devet redova obračuna; clsNAPUtil čita XSL iz ../Pomocni pored programa, a izlaz testova je
    ''' drugi folder, pa se XSL kopira tamo. Vraća folder Pomocni kad ga je napravio, inače "".
    ''' </summary>
    Private Shared Function NapraviJCIZaNAP() As String
        ' Builds the JCI T83-JCI-1 with kind 1 and procedure 40, one item, and nine calculation
        ' rows with empty amounts and payment method 'G'.
        DodajDokument("T83-JCI-1", 1, "NAP", Date.Today)
        DBPristup.IzvrsiKomandu("INSERT INTO Deklaracija (BrojDokumenta, Postupak) VALUES ('T83-JCI-1', 40)")
        DBPristup.IzvrsiKomandu("INSERT INTO DeklaracijaNaimenovanje (BrojDokumenta, RedniBroj, RUB31P2) VALUES ('T83-JCI-1', 1, 'Roba')")
        For i As Integer = 1 To 9
            DBPristup.IzvrsiKomandu("INSERT INTO DeklaracijaObracun (BrojDokumenta, NaimRBr, RedniBroj, Vrsta, Osnovica, Iznos, NacinPlacanja) VALUES ('T83-JCI-1', 1, @RB, '', '', '', 'G')", "@RB", i)
        Next
        ' Pomocni is a sibling of the AppPutanja folder. If AppPutanja is R\t\b\d, Pomocni is
        ' R\t\b\Pomocni.
        Dim pomocni As String = Path.GetFullPath(Path.Combine(GeneralFunctions.AppPutanja, "..", "Pomocni"))
        Dim xsl As String = Path.Combine(pomocni, "DeclarationToNAPCusDec.xsl")
        ' If the XSL is already in place, "" is returned, so the caller does not delete a folder
        ' it did not create.
        If File.Exists(xsl) Then Return ""
        Directory.CreateDirectory(pomocni)
        ' The source is Pomocni three levels above AppPutanja; in the example, R\Pomocni.
        ' File.Copy throws if that file is absent.
        File.Copy(Path.Combine(pomocni, "..", "..", "..", "Pomocni", "DeclarationToNAPCusDec.xsl"), xsl)
        Return pomocni
    End Function

    ''' <summary>NAP poruka (CusDec) svake izabrane JCI se snima u svoj fajl; JCI koje nema javlja grešku, a ostale se snimaju.</summary>
    <Fact>
    Public Sub SnimiNAPPorukeJCI_FajlZaSvakuJCI()
        ' pomocni is "" unless NapraviJCIZaNAP created the folder.
        Dim pomocni As String = NapraviJCIZaNAP()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "T83-NAP")
        Directory.CreateDirectory(folder)
        Try
            ' One OK answer is queued, for the error about the missing document.
            Using frm As New frmPregled, d As New Dijalozi(DialogResult.OK)
                ' The missing number comes first. The assertions show that its error does not stop
                ' T83-JCI-1 from being written afterwards.
                Pozovi(frm, "SnimiNAPPorukeJCI", New List(Of String) From {"T83-NEMA", "T83-JCI-1"}, folder)
                Assert.Single(d.Poruke)
                Assert.StartsWith("Greška: Greška kod dokumenta broj: T83-NEMA", d.Poruke(0))
            End Using
            Dim xml As New Xml.XmlDocument
            xml.Load(Path.Combine(folder, "T83-JCI-1.xml"))
            ' SenderID comes from BrojAgenta of the user installed in the constructor.
            Assert.Equal("A-77", xml.SelectSingleNode("//CusDecMessage/Header/SenderDetails/IDAuthentication/SenderID").InnerText)
            Assert.Contains("T83-JCI-1", xml.SelectSingleNode("//CusDecMessage/Body").OuterXml)
            Assert.False(File.Exists(Path.Combine(folder, "T83-NEMA.xml")))
        Finally
            ' The output folder is always removed, and Pomocni is removed only when this test
            ' created it.
            Directory.Delete(folder, True)
            If pomocni <> "" Then Directory.Delete(pomocni, True)
        End Try
    End Sub

    ''' <summary>Štampa NAP poruka izabranih JCI otvara pregled štampe sa tekstom poruke; bez izabrane JCI samo upozorava.</summary>
    <Fact>
    Public Sub StampajNAPJCI_PregledStampePoruke()
        Dim pomocni As String = NapraviJCIZaNAP()
        Try
            Using frm As frmPregled = Pregled(0)
                ' With nothing selected, the command must raise only the warning and open no
                ' preview.
                CType(Kontrola(frm, "dtgvDokumentacija"), DataGridView).ClearSelection()
                Using d As New Dijalozi(DialogResult.OK)
                    CType(Kontrola(frm, "cmnuStampajNAPJCI"), ToolStripItem).PerformClick()
                    Assert.Equal(New String() {"Upozorenje: Niste izabrali nijedan JCI dokument!"}, d.Poruke.ToArray())
                End Using
                Izaberi(frm, "BrojDokumenta", "T83-JCI-1")
                ' The print preview is the single modal form here, and Cancel closes it. The form
                ' object stays usable afterwards for reading its Document.
                Using d As New Dijalozi(DialogResult.Cancel)
                    CType(Kontrola(frm, "cmnuStampajNAPJCI"), ToolStripItem).PerformClick()
                    Assert.Single(d.Forme)
                    Dim pregled As frmStampaTabele = CType(d.Forme(0), frmStampaTabele)
                    Dim strane As New List(Of String)
                    ' Each PrintPage event adds one entry, so a non-empty list means at least one
                    ' page was rendered. PreviewPrintController renders the pages without a
                    ' printer.
                    AddHandler pregled.Document.PrintPage, Sub(s, e) strane.Add("")
                    pregled.Document.PrintController = New Drawing.Printing.PreviewPrintController
                    pregled.Document.Print()
                    Assert.NotEmpty(strane)
                End Using
            End Using
        Finally
            If pomocni <> "" Then Directory.Delete(pomocni, True)
        End Try
    End Sub

    ''' <summary>Kopiranje EUR.1 iz liste: isti sadržaj pod novim brojem, kopija se otvara i lista je prikazuje.</summary>
    <Fact>
    Public Sub KopirajDokument_EUR_NoviBrojOtvaraSeIUListi()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        ' The asserts below read eur.BrojDokumenta, so SnimiEUR is relied on to write the assigned
        ' number back onto this object.
        Dim eur As New Logistic.Documents.clsEUR With {.Opis = "Original", .RUB2P1 = "Primalac EU", .OrgJedID = SifraOJ, .KorisnikID = "0303990710083", .Datum = Date.Now}
        Call New clsEURUser().SnimiEUR(eur)
        ' Yes answers the copy confirmation. No answers the next dialog that appears.
        Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.Yes, DialogResult.No)
            Izaberi(frm, "BrojDokumenta", eur.BrojDokumenta)
            CType(Kontrola(frm, "cmnuKopirajDokument"), ToolStripItem).PerformClick()
            Assert.Equal("Potvrdi: Da li ste sigurni da želite da kopirate dokument " & eur.BrojDokumenta & "?", d.Poruke(0))

            Dim otvoreni As ArrayList = CType(Deljeno("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
            ' The newest entry in the shared list is the copy's window. Members such as kopija.EUR
            ' are read late-bound through Object.
            Dim kopija As Object = otvoreni(otvoreni.Count - 1)
            Assert.Equal("frmEUR", kopija.GetType().Name)
            Dim broj As String = kopija.EUR.BrojDokumenta
            Assert.NotEqual(eur.BrojDokumenta, broj)
            Assert.Equal("Primalac EU", New clsEURUser().UcitajEUR(broj).RUB2P1)
            ' The list in the main window must already contain the copy's number, exactly once.
            Assert.Equal(1, CType(Polje(frm, "_Dokumentacija"), DataTable).Select("BrojDokumenta = '" & broj & "'").Length)
            CType(kopija, Form).Close()
            ' Close on a shown modeless form disposes it, so the copy's window does not linger
            ' into other tests.
            Assert.True(CType(kopija, Form).IsDisposed)
        End Using
    End Sub

    ''' <summary>Kad se obrazac otvoren iz liste zatvori (i snimi), lista se učitava ponovo.</summary>
    <Fact>
    Public Sub PrikaziObrazac_ZatvaranjeOsvezavaListu()
        DodajDokument("T83-DOK-1", 1, "Prvi", Date.Today)
        ' The second document is inserted after the list has loaded. It can appear only if closing
        ' the form reloads the list.
        Using frm As frmPregled = Pregled(0), obrazac As New Form
            Dim tabela As DataTable = CType(Polje(frm, "_Dokumentacija"), DataTable)
            DodajDokument("T83-DOK-2", 1, "Snimljen u obrascu", Date.Today)
            Pozovi(frm, "PrikaziObrazac", obrazac)
            obrazac.Close()
            ' NotSame requires a new DataTable instance, not an edit of the old one.
            Assert.NotSame(tabela, Polje(frm, "_Dokumentacija"))
            Assert.Equal(1, CType(Polje(frm, "_Dokumentacija"), DataTable).Select("BrojDokumenta = 'T83-DOK-2'").Length)
        End Using
    End Sub

    ''' <summary>Brzi filter važi za izabranu vrstu u stablu; izbor drugog čvora ga briše.</summary>
    <Fact>
    Public Sub BrziFilter_IzborUStabluGaBrise()
        DodajDokument("T83-DOK-1", 1, "Kafa", Date.Today)
        DodajDokument("T83-DOK-2", 1, "Čaj", Date.Today)
        Using frm As frmPregled = Pregled(0)
            ' Pregled never shows the form, so the flag is set directly before the filter and tree
            ' are exercised.
            PostaviPolje(frm, "_Inicijalizovano", True)
            Dim txtFilter As TextBox = Kontrola(frm, "txtFilter")
            ' Lowercase "kafa" must leave only the "Kafa" row out of the two, so the filter is
            ' checked as case-insensitive.
            txtFilter.Text = "kafa"
            Assert.Equal(1, CType(Polje(frm, "_Dokumentacija"), DataTable).DefaultView.Count)
            Dim stablo As TreeView = Kontrola(frm, "trwGlavna")
            ' Selecting the first child of the first root node must clear the filter text and
            ' bring back both rows.
            stablo.SelectedNode = stablo.Nodes(0).Nodes(0)
            Assert.Equal("", txtFilter.Text)
            Assert.Equal(2, CType(Polje(frm, "_Dokumentacija"), DataTable).DefaultView.Count)
        End Using
    End Sub

    ''' <summary>Pregled prometa: dokumenta OJ u periodu, svaki u svom redu, i broj po vrsti.</summary>
    <Fact>
    Public Sub PregledPrometa_DokumentaUPerioduIZbirPoVrsti()
        DodajDokument("T83-DOK-1", 1, "Traktor", Date.Today)
        DodajDokument("T83-DOK-2", 6, "Sertifikat", Date.Today)
        ' The year-old document lies outside the report period and must be left out of both the
        ' rows and the total.
        DodajDokument("T83-DOK-3", 1, "Stari", Date.Today.AddYears(-1))
        Using frm As New frmPregledPrometa
            Dim redovi As List(Of String) = frm.RedoviIzvestaja()
            Assert.Contains(redovi, Function(r) r.Contains("T83-DOK-1") AndAlso r.Contains("Traktor"))
            Assert.Contains(redovi, Function(r) r.Contains("T83-DOK-2"))
            Assert.DoesNotContain(redovi, Function(r) r.Contains("T83-DOK-3"))
            ' The report lists one count line per kind, such as "EUR.1: 1". Its last line is the
            ' total for the period: 2 here, with the year-old row excluded.
            Assert.Contains("EUR.1: 1", redovi)
            Assert.Equal("Ukupno dokumenata: 2", redovi(redovi.Count - 1))
        End Using
    End Sub

    ''' <summary>Informacije → Koletarna taksa otvara tabelu koletarne takse iz šifarnika.</summary>
    <Fact>
    Public Sub KoletarnaTaksa_MeniInformacijeOtvaraTabelu()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        ' No answers are queued, so the koletarna taksa window is cancelled once it has been
        ' captured.
        Using frm As New frmPregled, d As New Dijalozi()
            CType(Kontrola(frm, "mnuKoletarnaTaksa"), ToolStripItem).PerformClick()
            Assert.IsType(Of frmKoletarnaTaksa)(d.Forme.Single())
            ' The window's DataGrid must show every row of KoletarnaTaksa.
            Dim tabela As DataTable = CType(Kontrola(d.Forme(0), "dtgKoletarnaTaksa"), DataGrid).DataSource
            Assert.Equal(CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM KoletarnaTaksa")), tabela.Rows.Count)
        End Using
    End Sub

    ''' <summary>"Novi" u pregledu propisa: naziv i PDF iz frmNoviPropis postaju red tabele Propisi i lista ga prikazuje.</summary>
    <Fact>
    Public Sub NoviPropis_SnimaSeIPrikazujeUListi()
        ' View 3 is the regulations list. Popuni types the name before OK closes frmNoviPropis.
        Using frm As frmPregled = Pregled(3), d As New Dijalozi(DialogResult.OK)
            d.Popuni = Sub(f) CType(Kontrola(f, "txtNaziv"), TextBox).Text = "T83 Uredba o tranzitu"
            CType(Kontrola(frm, "mnuNovi"), ToolStripItem).PerformClick()
            Assert.IsType(Of frmNoviPropis)(d.Forme.Single())
            ' CInt(id) fails if no row with that name was saved.
            Dim id As Object = DBPristup.VratiVrednost("SELECT PropisID FROM Propisi WHERE NazivPropisa = 'T83 Uredba o tranzitu'")
            ' The data held in the dialog must equal what UcitajPropisDATA reads back for the new
            ' PropisID.
            Assert.Equal(CType(d.Forme(0), frmNoviPropis).PropisDATA, New clsPregledDokumenataUser().UcitajPropisDATA(CInt(id)))
            Assert.Equal(1, CType(Polje(frm, "_Propisi"), DataTable).Select("NazivPropisa = 'T83 Uredba o tranzitu'").Length)
        End Using
    End Sub

    ''' <summary>Kopija sažete deklaracije iz liste zadržava njenu vrstu posla i postupak.</summary>
    <Fact>
    Public Sub KopirajSazetu_ZadrzavaPostupak()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        Dim sd As New Logistic.Documents.clsSazetaDeklaracija(True) With {.Opis = "Sažeta", .Postupak = 200, .OrgJedID = SifraOJ, .KorisnikID = "0303990710083", .Datum = Date.Now}
        Call New clsSazetaUser().SnimiSazetuDeklaraciju(sd)
        ' Yes confirms the copy, and OK answers the dialog that follows.
        Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.Yes, DialogResult.OK)
            Izaberi(frm, "BrojDokumenta", sd.BrojDokumenta)
            CType(Kontrola(frm, "cmnuKopirajDokument"), ToolStripItem).PerformClick()
            Dim otvoreni As ArrayList = CType(Deljeno("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
            Dim kopija As frmSazetaDeklaracija = otvoreni(otvoreni.Count - 1)
            ' BrojOriginalDokumenta links the copy back to its source, while the copy is saved
            ' under its own number with procedure 200.
            Assert.Equal(sd.BrojDokumenta, kopija.SazetaDeklaracija.BrojOriginalDokumenta)
            Assert.Equal(200, New clsSazetaUser().UcitajSazetuDeklaraciju(kopija.SazetaDeklaracija.BrojDokumenta).Postupak)
            kopija.Close()
        End Using
    End Sub

    ''' <summary>Grupna štampa JCI prima raspon strana do broja listova izabranih JCI (glavni list i listovi BIS).</summary>
    <Fact>
    Public Sub GrupnaStampaJCI_RasponStranaDoBrojaListova()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        ' The JCI uses procedure 40, with items 2 to 4 added. Per the assert below, it must allow
        ' a maximum of two pages.
        Dim jci As New Logistic.Documents.clsDeklaracija(40, True) With {.VrstaDokumentaID = 1, .OrgJedID = SifraOJ, .KorisnikID = "0303990710083", .Datum = Date.Now}
        For rb As Integer = 2 To 4
            jci.Naimenovanja.Add(New Logistic.Documents.clsNaimenovanje(True) With {.RedniBroj = rb})
        Next
        Call New clsJCIUser().SnimiDeklaraciju(jci)
        ' Ok dijaloga se pritiska van tajmera, da upozorenje o rasponu dobije odgovor; odbijen raspon zatvara dijalog.
        Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.None, DialogResult.Cancel, DialogResult.Cancel)
            d.Popuni = Sub(f)
                           If Not TypeOf f Is frmIzborPodesavanjeStampaJCI Then Exit Sub
                           CType(Kontrola(f, "txtPageNumbers"), TextBox).Text = "2-2"
                           ' BeginInvoke runs the click after the current tick, inside the
                           ' dialog's own loop. Any range warning it raises is then answered by a
                           ' later tick. If OK does not accept the range, the dialog is cancelled
                           ' so ShowDialog returns.
                           f.BeginInvoke(New Action(Sub()
                                                        CType(Kontrola(f, "cmdOK"), IButtonControl).PerformClick()
                                                        If f.DialogResult <> DialogResult.OK Then f.DialogResult = DialogResult.Cancel
                                                    End Sub))
                       End Sub
            Izaberi(frm, "BrojDokumenta", jci.BrojDokumenta)
            CType(Kontrola(frm, "cmnuPrintGroup"), ToolStripItem).PerformClick()
            Assert.DoesNotContain(d.Poruke, Function(p) p.StartsWith("Upozorenje"))
            ' MaxPages bounds the range the dialog accepts, so "2-2" is within it and raises no
            ' warning.
            Assert.Equal(2, CType(d.Forme(0), frmIzborPodesavanjeStampaJCI).MaxPages)
            Dim stampa As frmGrupnaStampa = d.Forme(1)
            Assert.Equal("2-2", stampa.PageNumbers)
            ' Two print documents are expected: the main sheet and one BIS sheet.
            Assert.Equal(2, stampa.DokumentiZaStampu.Count)
        End Using
    End Sub

    ''' <summary>Grupna štampa sažetih deklaracija izabranih u listi: po jedan dokument za štampu iz SDPrintMapper-a.</summary>
    <Fact>
    Public Sub GrupnaStampa_SazeteKrozSDPrintMapper()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        Dim sd As New Logistic.Documents.clsSazetaDeklaracija(True) With {.Postupak = 200, .RUB1P1 = "Prevoznik T83", .OrgJedID = SifraOJ, .KorisnikID = "0303990710083", .Datum = Date.Now}
        Call New clsSazetaUser().SnimiSazetuDeklaraciju(sd)
        ' OK accepts the print settings, and Cancel closes the group print window.
        Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.OK, DialogResult.Cancel)
            Izaberi(frm, "BrojDokumenta", sd.BrojDokumenta)
            CType(Kontrola(frm, "cmnuPrintGroup"), ToolStripItem).PerformClick()
            Assert.IsType(Of frmIzborPodesavanjeStampa)(d.Forme(0))
            Dim dokument As clsDokumentZaStampu = CType(d.Forme(1), frmGrupnaStampa).DokumentiZaStampu.Single()
            ' The print fields come from the saved summary declaration, so its RUB1P1 value must
            ' appear among them.
            Assert.Contains(dokument.PoljaZaStampu.Cast(Of Logistic.Documents.clsPoljeZaStampu)(), Function(p) p.Data = "Prevoznik T83")
        End Using
    End Sub

    ''' <summary>Nova JCI iz glavnog prozora snima rubriku 1 (npr. "IM" "A") iz postupka.</summary>
    <Fact>
    Public Sub NovaJCI_SnimaRubriku1IzPostupka()
        Assert.True(Pokretanje.PokreniPosleAktivacije())
        Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.OK)
            ' Kind of business 2 and procedure 40 are picked before OK. The asserts expect box 1
            ' to be saved as "IM" and "A".
            d.Popuni = Sub(f)
                           CType(Kontrola(f, "cmbPosaoVrsta"), ComboBox).SelectedValue = 2
                           CType(Kontrola(f, "cmbPostupak"), ComboBox).SelectedValue = 40
                       End Sub
            CType(Kontrola(frm, "mnuNovi"), ToolStripItem).PerformClick()
            Dim otvoreni As ArrayList = CType(Deljeno("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
            Dim obrazac As frmJCI = otvoreni(otvoreni.Count - 1)
            ' The declaration is read back from the database, not from the open form, so the
            ' asserts check the saved values.
            Dim jci As Logistic.Documents.clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(obrazac.JCI.BrojDokumenta)
            Assert.Equal("IM", jci.RUB1P1)
            Assert.Equal("A", jci.RUB1P2)
            obrazac.Close()
        End Using
    End Sub

    ''' <summary>Označavanje za prosleđivanje i za kontrolu (EPD) preskače dokument već označen za NAP i ne menja mu status.</summary>
    <Fact>
    Public Sub OznaciProsledjivanje_DokumentZaNAPSePreskace()
        DodajDokument("T83-DOK-1", 1, "NAP", Date.Today)
        ' The document is already marked for NAP, with EPDStatus 11. That status must stay
        ' unchanged.
        DBPristup.IzvrsiKomandu("UPDATE Dokumentacija SET NAP = 1, EPDStatus = 11 WHERE BrojDokumenta = 'T83-DOK-1'")
        ' EPDTip is set on the shared settings object. Dispose does not restore this field.
        CType(Deljeno("OsnovnaPodesavanja").GetValue(Nothing), clsOsnovnaPodesavanja).EPDTip = 0
        ' Both menu items get a fresh window and fresh dialogs. Each must produce exactly one
        ' warning and write nothing.
        For Each meni As String In New String() {"mnuOznaciProsledjivanje", "mnuOznaciKontrola"}
            Using frm As frmPregled = Pregled(0), d As New Dijalozi(DialogResult.OK)
                Izaberi(frm, "BrojDokumenta", "T83-DOK-1")
                CType(Kontrola(frm, meni), ToolStripItem).PerformClick()
                Assert.Equal(New String() {"Upozorenje: Za EPD ne možete označavati dokument koji je već označen za NAP! Broj dokumenta: T83-DOK-1"}, d.Poruke.ToArray())
                Assert.Equal(11, CInt(DBPristup.VratiVrednost("SELECT EPDStatus FROM Dokumentacija WHERE BrojDokumenta = 'T83-DOK-1'")))
            End Using
        Next
    End Sub

    ''' <summary>Poruka NAP razmene o promeni statusa upisuje status, kontrolni broj i poruku u red dokumenta u listi.</summary>
    <Fact>
    Public Sub NAPPoruka_PromenjenStatusUpisujeSeURedListe()
        DodajDokument("T83-DOK-1", 1, "NAP", Date.Today)
        Using frm As frmPregled = Pregled(0)
            ' The message text is "PROMENJEN STATUS" followed directly by the document number,
            ' then the status, control number and message separated by "|". Here that gives KONT,
            ' KB-1 and "Kontrola u toku".
            Pozovi(frm, "NAPPorukaPrimljena", "PROMENJEN STATUST83-DOK-1|KONT|KB-1|Kontrola u toku")
            Dim red As DataRow = CType(Polje(frm, "_Dokumentacija"), DataTable).Select("BrojDokumenta = 'T83-DOK-1'")(0)
            Assert.Equal("KONT", CStr(red("NAPStatus")))
            Assert.Equal("KB-1", CStr(red("NAPBrojKontrolnik")))
            Assert.Equal("Kontrola u toku", CStr(red("NAPPoruka")))
        End Using
    End Sub

    ''' <summary>Poruka o promeni statusa dokumenta koji nije u listi ne menja listu i ne upisuje grešku.</summary>
    <Fact>
    Public Sub NAPPoruka_DokumentVanListeBezGreske()
        DodajDokument("T83-DOK-1", 1, "NAP", Date.Today)
        Using frm As frmPregled = Pregled(0)
            ' The error log in the current folder is read before the call. An unchanged log
            ' afterwards means nothing was written for the unknown number.
            Dim log As String = If(File.Exists("ErrorLog.txt"), File.ReadAllText("ErrorLog.txt"), "")
            Pozovi(frm, "NAPPorukaPrimljena", "PROMENJEN STATUST83-NEMA|KONT|KB-2|Nije u listi")
            Assert.Equal(log, If(File.Exists("ErrorLog.txt"), File.ReadAllText("ErrorLog.txt"), ""))
            ' CStr would throw on DBNull, so this also requires the existing row's NAPStatus to
            ' remain an empty string.
            Assert.Equal("", CStr(CType(Polje(frm, "_Dokumentacija"), DataTable).Select("BrojDokumenta = 'T83-DOK-1'")(0)("NAPStatus")))
        End Using
    End Sub

End Class
