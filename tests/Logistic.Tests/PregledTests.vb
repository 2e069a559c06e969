Imports System.IO
Imports System.Reflection
Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2

''' <summary>
''' Start programa iza provere aktivacije, prijava i glavni prozor (frmPregled) nad bazom
''' logistic_test: preduzeće, organizaciona jedinica i administrator se snimaju kao u
''' frmInicijalizacija, dokumenta se upisuju u registar Dokumentacija. Test na kraju vraća
''' podešavanja i briše svoje redove.
''' </summary>
Public Class PregledTests
    Implements IDisposable

    ''' <summary>
    ''' The test unit codes and document numbers all begin with T8, so the LIKE 'T8%' delete in
    ''' Ocisti removes every seeded document. Unit rows are deleted by exact code.
    ''' </summary>
    Private Const SifraOJ As String = "T81"
    Private Const SifraDrugeOJ As String = "T82"
    ''' <summary>
    ''' The first value is the administrator's KorisnikID. The second owns T81-JCI-2, but the
    ''' constructor never inserts a Korisnik row for it; only the frmKorisnici test creates that
    ''' user, and Ocisti removes it.
    ''' </summary>
    Private Const JMBG As String = "0101990710081"
    Private Const DrugiJMBG As String = "0202990710082"

    ''' <summary>
    ''' These hold the three settings captured before the constructor overwrites them. Dispose
    ''' writes them back to OsnovnaPodesavanja row 1.
    ''' </summary>
    Private ReadOnly _stariPIB As String
    Private ReadOnly _stariNaziv As String
    Private ReadOnly _stariSamoKorisnik As Boolean

    ''' <summary>
    ''' xUnit creates a new instance for every Fact, so each test gets this seed and its own
    ''' Dispose. The order matters: connect, load settings so _Shared holds them, capture the old
    ''' values, remove leftovers, then seed.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
        Pokretanje.UcitajPodesavanja()
        Dim p As clsOsnovnaPodesavanja = Podesavanja()
        _stariPIB = p.PIBPreduzeca
        _stariNaziv = p.NazivPreduzeca
        _stariSamoKorisnik = p.SamoKorisnikPregled
        ' Removes rows left by a run that never reached Dispose, so the inserts below do not run
        ' into existing keys.
        Ocisti()

        ' Prvi start: preduzeće, lokalna OJ i administrator, kako ih snima frmInicijalizacija.
        p.NazivPreduzeca = "Test špedicija d.o.o."
        p.PIBPreduzeca = "101234567"
        Dim oj As New clsOrgJed
        oj.OrgJedID = SifraOJ
        oj.Naziv = "Carinska ispostava test"
        oj.Mesto = "Beograd"
        Dim admin As New clsKorisnik
        admin.KorisnikID = JMBG
        admin.KorisnickoIme = "test.admin"
        admin.Lozinka = "Tajna1"
        admin.Ime = "Petar"
        admin.Prezime = "Petrović"
        admin.OrgJedID = SifraOJ
        ' One call saves the company settings, the first unit and the administrator together, the
        ' same way the first-start form does. The login test relies on this administrator getting
        ' role 0.
        Call New clsPodesavanjeUser().SnimiInicijalnaPodesavanja(p, oj, admin)

        Dim drugaOJ As New clsOrgJed
        drugaOJ.OrgJedID = SifraDrugeOJ
        drugaOJ.Naziv = "Druga"
        drugaOJ.Mesto = "Niš"
        ' The second unit exists only to own T82-JCI-1. That document must stay out of every list
        ' for a user of T81.
        Call New clsOrgJedUser().InsertOrgJed(drugaOJ)

        ' The arguments are number, VrstaDokumentaID, unit, user, date, description and EPD
        ' status. The default period keeps today, -1 and -2 days and drops the -100 day document.
        ' Only JCI-1 has EPD status 1. JCI-2 belongs to the second user, and only SD-1 has type 2.
        DodajDokument("T81-JCI-1", 1, SifraOJ, JMBG, Date.Today, "Traktor", 1)
        DodajDokument("T81-JCI-2", 1, SifraOJ, DrugiJMBG, Date.Today.AddDays(-2), "Kafa", 0)
        DodajDokument("T81-SD-1", 2, SifraOJ, JMBG, Date.Today.AddDays(-1), "Sažeta", 0)
        DodajDokument("T81-JCI-STARI", 1, SifraOJ, JMBG, Date.Today.AddDays(-100), "Stari", 0)
        DodajDokument("T82-JCI-1", 1, SifraDrugeOJ, JMBG, Date.Today, "Druga OJ", 0)
    End Sub

    ''' <summary>
    ''' Runs after every test. It deletes the seeded rows, writes the three captured settings
    ''' straight to the database row, and removes any actv.key the activation test left in the
    ''' working directory.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ocisti()
        DBPristup.IzvrsiKomandu("UPDATE OsnovnaPodesavanja SET PIBPreduzeca = @PIB, NazivPreduzeca = @Naziv, SamoKorisnikPregled = @Samo WHERE OsnovnaPodesavanjaID = 1", _
                                "@PIB", _stariPIB, "@Naziv", _stariNaziv, "@Samo", _stariSamoKorisnik)
        If File.Exists("actv.key") Then File.Delete("actv.key")
    End Sub

#Region "Pomoćno"

    ''' <summary>
    ''' Documents are removed first, then users, then units. Documents saved through clsJCIUser or
    ''' the shipment-list class can have other numbers, so the tests that create them delete them in
    ''' their own Finally blocks.
    ''' </summary>
    Private Shared Sub Ocisti()
        DBPristup.IzvrsiKomandu("DELETE FROM Dokumentacija WHERE BrojDokumenta LIKE 'T8%'")
        DBPristup.IzvrsiKomandu("DELETE FROM Korisnik WHERE KorisnikID IN (@A, @B)", "@A", JMBG, "@B", DrugiJMBG)
        DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID IN (@A, @B)", "@A", SifraOJ, "@B", SifraDrugeOJ)
    End Sub

    ''' <summary>
    ''' TipDokumenta is fixed at 1 and Pozicija at 'P1'. IzvrsiKomandu receives the parameters as
    ''' alternating name and value arguments.
    ''' </summary>
    Private Shared Sub DodajDokument(ByVal broj As String, ByVal vrsta As Integer, ByVal oj As String, ByVal korisnik As String, ByVal datum As Date, ByVal opis As String, ByVal epdStatus As Integer)
        DBPristup.IzvrsiKomandu("INSERT INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, Pozicija, Datum, OrgJedID, KorisnikID, EPDStatus) " & _
                                "VALUES (@Broj, @Vrsta, 1, @Opis, 'P1', @Datum, @OJ, @Korisnik, @EPD)", _
                                "@Broj", broj, "@Vrsta", vrsta, "@Opis", opis, "@Datum", datum, "@OJ", oj, "@Korisnik", korisnik, "@EPD", epdStatus)
    End Sub

    ''' <summary>Modul _Shared programa (Friend) kroz refleksiju.</summary>
    Private Shared Function Deljeno(ByVal ime As String) As Object
        ' GetField finds static fields whether public or not. If the name does not exist, GetField
        ' returns Nothing and the GetValue call throws NullReferenceException.
        Return GetType(frmPregled).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField(ime, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function

    Private Shared Function Podesavanja() As clsOsnovnaPodesavanja
        ' This is the settings object the program itself reads from _Shared. Tests change
        ' properties on it to steer frmPregled and reset them in Finally.
        Return CType(Deljeno("OsnovnaPodesavanja"), clsOsnovnaPodesavanja)
    End Function

    ''' <summary>
    ''' Finds a non-public instance method whose parameter types exactly match the runtime types of
    ''' the arguments. A Nothing argument therefore fails at GetType, an Integer argument matches
    ''' only an Integer parameter, and public methods are not found. Sub methods return Nothing.
    ''' </summary>
    Friend Shared Function Pozovi(ByVal frm As frmPregled, ByVal ime As String, ByVal ParamArray argumenti() As Object) As Object
        Try
            Return GetType(frmPregled).GetMethod(ime, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, argumenti.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(frm, argumenti)
        Catch ex As TargetInvocationException
            ' Rethrows the inner exception with its own stack trace, so Assert.Throws sees
            ' DataValidationException rather than the reflection wrapper. The Return below is
            ' never reached.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>Kontrola prozora (Friend WithEvents) kroz refleksiju.</summary>
    Friend Shared Function Kontrola(ByVal frm As Form, ByVal ime As String) As Object
        ' A VB WithEvents control is a property wrapping a hidden field, hence GetProperty. The
        ' result is Object, so calls such as Kontrola(...).Text bind late.
        Return frm.GetType().GetProperty(ime, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm, Nothing)
    End Function

    Friend Shared Function Polje(ByVal frm As frmPregled, ByVal ime As String) As Object
        ' Reads only non-public instance fields. PostaviPolje below writes the same way and
        ' bypasses any code that would normally run when the value changes.
        Return GetType(frmPregled).GetField(ime, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    Friend Shared Sub PostaviPolje(ByVal frm As frmPregled, ByVal ime As String, ByVal vrednost As Object)
        GetType(frmPregled).GetField(ime, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, vrednost)
    End Sub

    ''' <summary>Glavni prozor sa prijavljenim administratorom.</summary>
    Private Shared Function PrijavljenPregled() As frmPregled
        ' The form is created but never shown. Logging in through PrijaviKorisnika with the seeded
        ' credentials sets UlogovaniKorisnik and UlogovanaOrgJed in _Shared. The caller owns and
        ' disposes the form.
        Dim frm As New frmPregled
        Pozovi(frm, "PrijaviKorisnika", "test.admin", "Tajna1")
        Return frm
    End Function

    Private Shared Function Brojevi(ByVal frm As frmPregled) As String()
        ' Reads DefaultView, so a RowFilter set by the quick filter box is applied. The numbers
        ' are sorted so assertions do not depend on grid order; for example T81-JCI-1, T81-JCI-2
        ' and T81-SD-1 come out in that order.
        Dim tabela As DataTable = CType(Polje(frm, "_Dokumentacija"), DataTable)
        Return tabela.DefaultView.Cast(Of DataRowView).Select(Function(r) CStr(r("BrojDokumenta"))).OrderBy(Function(b) b).ToArray()
    End Function

#End Region

#Region "Aktivacija i prijava"

    ''' <summary>
    ''' Provera aktivacije odbija: bez actv.key, izmišljen kod koji se ne dešifruje, i ispravno
    ''' šifrovan kod za drugo preduzeće (skraćeni PIB) ili drugi računar (otisak).
    ''' </summary>
    <Fact>
    Public Sub ProveriAktivaciju_BezKljucaIliSaTudjimKodom_Odbija()
        Dim modul As Type = GetType(frmPregled).Assembly.GetType("LogisticPro2.SharedModule._Shared")
        Dim svi As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static
        ' Sets up the key object and the machine fingerprint in _Shared, because ProveriAktivaciju
        ' reads both from there.
        modul.GetField("sKey", svi).SetValue(Nothing, New LogisticPro2.Encryption.Data(CStr(Deljeno("sKeyString"))))
        modul.GetField("FingerPrint", svi).SetValue(Nothing, Pokretanje.IzracunajFingerPrint())
        ' Uses the program's own Encrypt, so the codes written below have the form
        ' ProveriAktivaciju can decrypt. Only the PIB or fingerprint part is varied.
        Dim sifruj = Function(tekst As String) CStr(modul.GetMethod("Encrypt", svi).Invoke(Nothing, New Object() {tekst}))

        If File.Exists("actv.key") Then File.Delete("actv.key")
        ' Case one: no key file at all.
        Assert.False(Pokretanje.ProveriAktivaciju())

        File.WriteAllText("actv.key", "0123456789ABCDEF0123456789ABCDEF")
        ' Case two: a file whose text does not decrypt.
        Assert.False(Pokretanje.ProveriAktivaciju())

        ' PIB 101234567 daje skraćeni PIB 11357: kod za drugo preduzeće se odbija.
        File.WriteAllText("actv.key", sifruj("99999" & "01" & "001" & Pokretanje.IzracunajFingerPrint()))
        ' Case three: a code for another company, with this machine's fingerprint.
        Assert.False(Pokretanje.ProveriAktivaciju())

        ' Case four: the matching shortened PIB and the same fields, but a made-up fingerprint
        ' part in place of this machine's.
        File.WriteAllText("actv.key", sifruj("11357" & "01" & "001" & "DRUGIRACUNAR0000"))
        Assert.False(Pokretanje.ProveriAktivaciju())
        ' Kod se dešifruje; odbijen je zbog otiska računara.
        Assert.Equal("1135701001DRUGIRACUNAR0000", CStr(modul.GetMethod("Decrypt", svi).Invoke(Nothing, New Object() {File.ReadAllText("actv.key")})))
    End Sub

    <Fact>
    Public Sub Prijava_AdministratorIzInicijalizacije_PostavljaKorisnikaIOrgJed()
        ' Uses the login helper, then checks the shared state it set and the labels it filled.
        Using frm As frmPregled = PrijavljenPregled()
            Dim korisnik As clsKorisnik = CType(Deljeno("UlogovaniKorisnik"), clsKorisnik)
            Dim orgJed As clsOrgJed = CType(Deljeno("UlogovanaOrgJed"), clsOrgJed)
            Assert.Equal(JMBG, korisnik.KorisnikID)
            Assert.Equal(0, korisnik.Uloga)
            Assert.Equal(SifraOJ, orgJed.OrgJedID)
            ' The status panel shows the full name with the "Korisnik: " prefix, and the next
            ' panel shows the company name saved in the constructor.
            Assert.Equal("Korisnik: Petar Petrović", Kontrola(frm, "pnlUlogovaniKorisnik").Text)
            Assert.Equal("Test špedicija d.o.o.", Kontrola(frm, "pnlPreduzece").Text)
            ' Role 0 enables the administration menu.
            Assert.True(Kontrola(frm, "mnuAdministracija").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Prijava_PogresnaLozinka_DataValidationException()
        Using frm As New frmPregled
            ' A wrong password and an unknown user name raise the same exception type. Only the
            ' first message is checked, and it does not say which part was wrong.
            Dim ex As DataValidationException = Assert.Throws(Of DataValidationException)(Sub() Pozovi(frm, "PrijaviKorisnika", "test.admin", "pogresna"))
            Assert.Equal("Pogrešno korisničko ime ili lozinka!", ex.Message)
            Assert.Throws(Of DataValidationException)(Sub() Pozovi(frm, "PrijaviKorisnika", "nepostoji", "Tajna1"))
        End Using
    End Sub

    ''' <summary>
    ''' Otvaranje glavnog prozora: Load traži prijavu (frmPrijava, ovde je popunjava tajmer), pa
    ''' lista pokazuje dokumenta organizacione jedinice korisnika. Drugi dijalog se beleži i zatvara.
    ''' Bez adrese CD servisa: razmena (zajednički menadžer) se ne pokreće.
    ''' </summary>
    <Fact>
    Public Sub Load_PrijavaKrozFormu_PrikazujeDokumenta()
        ' Collects the titles of any other modal dialogs the timer has to cancel. The test expects
        ' none.
        Dim drugi As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, including inside the modal loop that Load
        ' starts for the login form. That is how it can fill the login form while frm.Show() is
        ' still blocked.
        Dim tajmer As New Timer With {.Interval = 100}
        AddHandler tajmer.Tick, Sub()
                                    ' Works on a snapshot, because clicking Ok closes the login
                                    ' form and changes OpenForms during the loop.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If TypeOf f Is frmPrijava Then
                                            ' Modalna je i pre nego što se prikaže; dugme radi tek na vidljivoj formi.
                                            If Not f.Visible Then Continue For
                                            Kontrola(f, "txtKorisnickoIme").Text = "test.admin"
                                            Kontrola(f, "txtLozinka").Text = "Tajna1"
                                            Kontrola(f, "cmdOk").PerformClick()
                                        ElseIf f.Modal AndAlso f.DialogResult = DialogResult.None Then
                                            drugi.Add(f.Text)
                                            f.DialogResult = DialogResult.Cancel
                                        End If
                                    Next
                                End Sub
        ' Keeps the exchange address so the Finally block can put it back for later tests.
        Dim cdAdresa As String = Podesavanja().CDExchangeURL
        Podesavanja().CDExchangeURL = ""
        Try
            tajmer.Start()
            Using frm As New frmPregled
                Try
                    ' Zaostali WM_QUIT bi ShowDialog prijave odmah završio (vidi NaloziTests.Dijalozi).
                    Application.DoEvents()
                    ' Show raises Load, which opens the login form. The timer answers it.
                    frm.Show()
                    ' Processes the messages left after login, so the list is filled before the
                    ' checks.
                    Application.DoEvents()
                    Assert.Empty(drugi)
                    Assert.Equal(JMBG, CType(Deljeno("UlogovaniKorisnik"), clsKorisnik).KorisnikID)
                    ' Only the three T81 documents inside the default period are listed.
                    ' T81-JCI-STARI is too old, and T82-JCI-1 belongs to another unit.
                    Assert.Equal(New String() {"T81-JCI-1", "T81-JCI-2", "T81-SD-1"}, Brojevi(frm))
                    ' The count label includes two trailing spaces, and the comparison is exact.
                    Assert.Equal("Stavki: 3  ", Kontrola(frm, "lblRBStavka").Text)
                Finally
                    ' Closes the form even when an assertion fails; Using then disposes it.
                    frm.Close()
                End Try
            End Using
        Finally
            ' Stops the timer before disposing it, so no tick runs against forms that are already
            ' closed.
            tajmer.Stop()
            tajmer.Dispose()
            Podesavanja().CDExchangeURL = cdAdresa
        End Try
    End Sub

#End Region

#Region "Prvi start i administracija"

    ''' <summary>
    ''' frmInicijalizacija: šifra OJ od dva znaka se odbija porukom; posle ispravke isti Ok snima
    ''' podatke i zatvara formu (da ostane otvorena, treći korak bi pritisnuo Izlaz).
    ''' </summary>
    <Fact>
    Public Sub Inicijalizacija_PosleOdbijenePorukeOkSnimaIZatvara()
        ' poruke holds the texts of the message boxes answered so far. korak counts Ok attempts,
        ' and a new attempt starts only after the previous attempt's message has been answered.
        Dim poruke As New List(Of String)
        Dim korak As Integer = 0
        Using frm As New frmInicijalizacija
            Dim tajmer As New Timer With {.Interval = 100}
            AddHandler tajmer.Tick, Sub()
                                        ' Any visible modal form other than frm is taken to be the
                                        ' program's message box.
                                        Dim poruka As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot frm AndAlso f.Visible AndAlso f.Modal)
                                        If poruka IsNot Nothing Then
                                            ' Reads the private msgbox_text field of the message
                                            ' form through reflection, then closes it with OK.
                                            poruke.Add(CStr(poruka.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(poruka)))
                                            poruka.DialogResult = DialogResult.OK
                                        ElseIf frm.Visible AndAlso poruke.Count = korak Then
                                            korak += 1
                                            ' Steps 1 and 2 press Ok; only step 3 presses Izlaz.
                                            Dim dugme As String = If(korak > 2, "cmdIzlaz", "cmdOk")
                                            For Each polje As String() In {({"txtNazivPreduzeca", "Test špedicija d.o.o."}), ({"txtPIBPreduzeca", "101234567"}), ({"txtNazivOJ", "Prva"}), _
                                                                          ({"txtSifraOJ", If(korak = 1, "T8", "T84")}), ({"txtMestoOJ", "Beograd"}), ({"txtImeAdmin", "Ana"}), _
                                                                          ({"txtPassAdmin", "Tajna2"}), ({"txtPassAdminPotvrda", "Tajna2"}), ({"txtJMBG", "0404990710084"}), ({"txtUserNameAdmin", "prvi.admin"})}
                                                Kontrola(frm, polje(0)).Text = polje(1)
                                            Next
                                            ' Posts the click, so the tick handler returns before
                                            ' the button opens a modal message.
                                            frm.BeginInvoke(New MethodInvoker(Sub() Kontrola(frm, dugme).PerformClick()))
                                        End If
                                    End Sub
            Try
                tajmer.Start()
                ' Zaostali WM_QUIT bi ShowDialog odmah završio (vidi NaloziTests.Dijalozi).
                Application.DoEvents()
                ' ShowDialog returns OK only when the successful save closes the form.
                Assert.Equal(DialogResult.OK, frm.ShowDialog())
                Assert.Equal("Morate uneti šifru organizacione jedinice!", poruke(0))
                ' Exactly two messages: the rejection and the one after saving.
                Assert.Equal(2, poruke.Count)
                ' The administrator row carries T84, which proves the second attempt's data was
                ' saved.
                Assert.Equal("T84", CStr(DBPristup.VratiVrednost("SELECT OrgJedID FROM Korisnik WHERE KorisnickoIme = 'prvi.admin'")))
            Finally
                tajmer.Dispose()
                ' WM_QUIT koji ostavlja kraj modalnog dijaloga ne sme da završi dijalog sledećeg testa.
                Application.DoEvents()
                ' Neither T84 nor this user ID is covered by Ocisti, so they are deleted here
                ' explicitly.
                DBPristup.IzvrsiKomandu("DELETE FROM Korisnik WHERE KorisnikID = '0404990710084'")
                DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'T84'")
            End Try
        End Using
    End Sub

    ''' <summary>frmInicijalizacija: lozinka sa razmakom na kraju koji potvrda nema ne snima se, jer se prijava njome ne bi uspela.</summary>
    <Fact>
    Public Sub Inicijalizacija_LozinkaRazlicitaOdPotvrdeSamoZaRazmakSeNeSnima()
        ' Dijalozi answers dialogs with OK and records their texts in Poruke, each prefixed by its
        ' kind as the assertions show.
        Using frm As New frmInicijalizacija, d As New PregledMeniTests.Dijalozi(DialogResult.OK)
            Try
                ' The password ends with a space and the confirmation does not. That is the only
                ' difference between them.
                For Each polje As String() In {({"txtNazivPreduzeca", "Test špedicija d.o.o."}), ({"txtPIBPreduzeca", "101234567"}), ({"txtNazivOJ", "Prva"}), ({"txtSifraOJ", "T84"}), ({"txtMestoOJ", "Beograd"}), _
                                              ({"txtImeAdmin", "Ana"}), ({"txtPassAdmin", "Tajna2 "}), ({"txtPassAdminPotvrda", "Tajna2"}), ({"txtJMBG", "0404990710084"}), ({"txtUserNameAdmin", "prvi.admin"})}
                    Kontrola(frm, polje(0)).Text = polje(1)
                Next
                Call New ControlsTests.Klikac().Klikni(Kontrola(frm, "cmdOk"))
                ' The only dialog is the validation message, so no success message follows.
                Assert.Equal({"Provera: Morate uneti istu vrednost za lozinku u oba polja (lozinka i potvrda)!"}, d.Poruke.ToArray())
                ' No row was written for the new user name.
                Assert.Null(DBPristup.VratiVrednost("SELECT Lozinka FROM Korisnik WHERE KorisnickoIme = 'prvi.admin'"))
            Finally
                DBPristup.IzvrsiKomandu("DELETE FROM Korisnik WHERE KorisnikID = '0404990710084'")
                DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'T84'")
            End Try
        End Using
    End Sub

    ''' <summary>frmOrgJedinice: klik mišem na Novi otvara unos, pa Snimi upisuje novu jedinicu.</summary>
    <Fact>
    Public Sub OrgJedinice_KlikNaNoviPaSnimiUpisujeJedinicu()
        Using frm As New frmOrgJedinice
            Dim mis As New ControlsTests.Klikac()
            Try
                ' Showing the form and processing messages lets it lay out before the buttons are
                ' clicked.
                frm.Show()
                Application.DoEvents()
                mis.Klikni(Kontrola(frm, "cmdNovi"))
                ' Clicking Novi switches the form into entry mode and enables Snimi.
                Assert.True(Kontrola(frm, "cmdSnimi").Enabled)
                Kontrola(frm, "txtSifraOJ").Text = "T84"
                Kontrola(frm, "txtNazivOJ").Text = "Nova"
                Kontrola(frm, "txtMestoOJ").Text = "Niš"
                Using d As New PregledMeniTests.Dijalozi(DialogResult.OK)
                    mis.Klikni(Kontrola(frm, "cmdSnimi"))
                    Assert.Equal({"Poruka: Snimanje uspešno!"}, d.Poruke.ToArray())
                End Using
                ' The unit was written with the entered name.
                Assert.Equal("Nova", CStr(DBPristup.VratiVrednost("SELECT Naziv FROM OrgJed WHERE OrgJedID = 'T84'")))
            Finally
                ' Processes pending messages before Using disposes the form.
                Application.DoEvents()
                DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'T84'")
            End Try
        End Using
    End Sub

    ''' <summary>frmKorisnici: novi korisnik, unet posle izabranog, ne dobija pristupni kod izabranog.</summary>
    <Fact>
    Public Sub Korisnici_NoviPosleIzabranogSeSnimaBezNjegovogPristupnogKoda()
        ' Gives the administrator an access code, so the selected row shows a non-empty value that
        ' a new user could wrongly inherit.
        DBPristup.IzvrsiKomandu("UPDATE Korisnik SET PristupniKod = 'PK-81' WHERE KorisnikID = @ID", "@ID", JMBG)
        ' Novi korisnik dobija OJ prijavljenog administratora.
        PrijavljenPregled().Dispose()
        Using frm As New frmKorisnici
            Dim mis As New ControlsTests.Klikac()
            frm.Show()
            Application.DoEvents()
            Dim grid As DataGrid = Kontrola(frm, "dtgKorisnik")
            Dim korisnici As DataView = CType(grid.DataSource, DataTable).DefaultView
            ' Selects the administrator's row by its index in the default view. FindIndex returns
            ' -1 if the row is missing.
            grid.CurrentRowIndex = korisnici.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CStr(r("KorisnikID")) = JMBG)
            ' Selecting the row copies its access code into the edit box.
            Assert.Equal("PK-81", Kontrola(frm, "txtPristupniKod").Text)
            ' After Novi, the fields still hold the selected row's values until the new user is
            ' saved.
            mis.Klikni(Kontrola(frm, "cmdNovi"))
            For Each polje As String() In {({"txtIme", "Ana"}), ({"txtPrezime", "Anić"}), ({"txtJMBG", DrugiJMBG}), ({"txtUserName", "ana.anic"}), ({"txtPass", "Tajna3"}), ({"txtPassPotvrda", "Tajna3"})}
                Kontrola(frm, polje(0)).Text = polje(1)
            Next
            ' Chooses the second entry of the role list for the new user.
            CType(Kontrola(frm, "cboUloga"), ComboBox).SelectedIndex = 1
            Using d As New PregledMeniTests.Dijalozi(DialogResult.OK)
                mis.Klikni(Kontrola(frm, "cmdSnimi"))
                Assert.Equal({"Poruka: Snimanje uspešno!"}, d.Poruke.ToArray())
            End Using
            ' The new user's stored access code is empty, not the administrator's PK-81.
            Assert.Equal("", CStr(DBPristup.VratiVrednost("SELECT PristupniKod FROM Korisnik WHERE KorisnikID = @ID", "@ID", DrugiJMBG)))
        End Using
    End Sub

#End Region

#Region "Lista dokumenata"

    <Fact>
    Public Sub UcitajDokumenta_PeriodOrgJedIVrstaIzStabla()
        Using frm As frmPregled = PrijavljenPregled()
            ' This first load uses the default period, the user's unit and the default tree node.
            Pozovi(frm, "UcitajDokumenta")
            ' Dokument stariji od perioda (PregledInterval dana) i dokument druge OJ se ne vide.
            Assert.Equal(New String() {"T81-JCI-1", "T81-JCI-2", "T81-SD-1"}, Brojevi(frm))

            ' Čvor "Sažeta deklaracija" (VrstaDokumentaID 2).
            Kontrola(frm, "trwGlavna").SelectedNode = Kontrola(frm, "trwGlavna").Nodes(0).Nodes(1)
            ' Only SD-1 has VrstaDokumentaID 2.
            Pozovi(frm, "UcitajDokumenta")
            Assert.Equal(New String() {"T81-SD-1"}, Brojevi(frm))

            ' Period unazad do starog dokumenta.
            Kontrola(frm, "trwGlavna").SelectedNode = Kontrola(frm, "trwGlavna").Nodes(0).Nodes(0)
            ' Today minus 120 days reaches back past the document dated 100 days ago. T82-JCI-1
            ' stays hidden because of its unit.
            Kontrola(frm, "dtDatumOD").Value = Date.Today.AddDays(-120)
            Pozovi(frm, "UcitajDokumenta")
            Assert.Equal(New String() {"T81-JCI-1", "T81-JCI-2", "T81-JCI-STARI"}, Brojevi(frm))
        End Using
    End Sub

    <Fact>
    Public Sub UcitajDokumenta_SamoKorisnikPregled_SamoSvojaDokumenta()
        Using frm As frmPregled = PrijavljenPregled()
            ' The flag is read when the list loads, so it is set on the shared settings after
            ' login and before loading, and reset in Finally.
            Podesavanja().SamoKorisnikPregled = True
            Try
                Pozovi(frm, "UcitajDokumenta")
                ' T81-JCI-2 belongs to the second user, so only the administrator's two documents
                ' within the period remain.
                Assert.Equal(New String() {"T81-JCI-1", "T81-SD-1"}, Brojevi(frm))
            Finally
                Podesavanja().SamoKorisnikPregled = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UcitajDokumenta_UslovPretrageIBrziFilter()
        Using frm As frmPregled = PrijavljenPregled()
            ' Uslov kakav gradi frmFilter (kolona operator N'vrednost').
            PostaviPolje(frm, "_filter", "Opis LIKE N'%traktor%'")
            ' View type 1 applies the _filter condition to the query.
            PostaviPolje(frm, "_VrstaPregleda", 1)
            Pozovi(frm, "UcitajDokumenta")
            ' Only JCI-1 has a description containing "traktor".
            Assert.Equal(New String() {"T81-JCI-1"}, Brojevi(frm))

            ' View type 0 ignores _filter even though it is still set, so all three documents in
            ' the period return.
            PostaviPolje(frm, "_VrstaPregleda", 0)
            Pozovi(frm, "UcitajDokumenta")
            Assert.Equal(3, Brojevi(frm).Length)

            ' Setting the quick filter text narrows the already loaded view without a new
            ' UcitajDokumenta call. "kafa" matches only JCI-2, whose description is Kafa.
            Kontrola(frm, "txtFilter").Text = "kafa"
            Assert.Equal(New String() {"T81-JCI-2"}, Brojevi(frm))
            Kontrola(frm, "txtFilter").Text = ""
            ' Clearing the box restores all three rows.
            Assert.Equal(3, Brojevi(frm).Length)
        End Using
    End Sub

    <Fact>
    Public Sub VratiSliku_IkonaEPDStatusaIKC()
        Using frm As frmPregled = PrijavljenPregled()
            Pozovi(frm, "UcitajDokumenta")
            Dim tabela As DataTable = CType(Polje(frm, "_Dokumentacija"), DataTable)
            Dim oznacen As DataRow = tabela.Select("BrojDokumenta = 'T81-JCI-1'")(0)
            Dim neoznacen As DataRow = tabela.Select("BrojDokumenta = 'T81-JCI-2'")(0)
            ' VratiSliku takes a column name and a row. It returns an image for EPD status 1
            ' (JCI-1) and Nothing for status 0 (JCI-2).
            Assert.NotNull(Pozovi(frm, "VratiSliku", "colEPD", oznacen))
            Assert.Null(Pozovi(frm, "VratiSliku", "colEPD", neoznacen))

            ' The status and a future date are set only on the in-memory row and never saved. With
            ' them, the KC column returns an image.
            neoznacen("KCStatus") = 1
            neoznacen("KCDatum") = Date.Today.AddDays(5)
            Assert.NotNull(Pozovi(frm, "VratiSliku", "colKCStatus", neoznacen))
        End Using
    End Sub

#End Region

#Region "Otvaranje dokumenta"

    ''' <summary>JCI iz liste se otvara u svom obrascu i upisuje u listu otvorenih dokumenata.</summary>
    <Fact>
    Public Sub OtvoriDokument_JCI_OtvaraObrazacSaDeklaracijom()
        ' SnimiDeklaraciju assigns the document number used below. That number is not covered by
        ' Ocisti, so Finally deletes it.
        Dim jci As New Logistic.Documents.clsDeklaracija(40, True)
        jci.VrstaDokumentaID = 1
        Call New clsJCIUser().SnimiDeklaraciju(jci)
        ' The program adds each opened document form to this shared list, so its count shows
        ' whether the form was registered.
        Dim otvoreni As ArrayList = CType(Deljeno("ListaOtvorenihDokumenata"), ArrayList)
        Try
            ' Obrazac JCI radi sa šifarnicima: koraci starta posle provere aktivacije.
            Assert.True(Pokretanje.PokreniPosleAktivacije())
            Using frm As frmPregled = PrijavljenPregled()
                ' The document number and type 1 select the JCI form.
                Pozovi(frm, "OtvoriDokument", jci.BrojDokumenta, 1)
                Assert.Equal(1, otvoreni.Count)
                Dim obrazac As Object = otvoreni(0)
                Assert.Equal("frmJCI", obrazac.GetType().Name)
                ' Reads the form's JCI object by late binding and compares its number.
                Assert.Equal(jci.BrojDokumenta, obrazac.JCI.BrojDokumenta)
                CType(obrazac, Form).Close()
            End Using
        Finally
            ' Empties the shared list, so later tests do not see this form, even after a failed
            ' assertion.
            otvoreni.Clear()
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

#End Region

#Region "Izmene zaglavlja i brisanje"

    <Fact>
    Public Sub IzmeneZaglavlja_UpisujuSeURegistar()
        Dim user As New clsPregledDokumenataUser
        ' Each call changes one part of the seeded JCI-1 header row.
        user.IzmeniOpisIPoziciju("T81-JCI-1", "Traktor polovan", "P9")
        user.IzmeniCarinskuOznaku("T81-JCI-1", "C 1234", New Date(2026, 3, 5))
        user.IzmeniKCStatus("T81-JCI-1", 2)

        ' Reads through the vDokumentacija view, which combines the customs mark and its date.
        Dim red As DataRow = DBPristup.VratiTabelu("SELECT * FROM vDokumentacija WHERE BrojDokumenta = 'T81-JCI-1'").Rows(0)
        Assert.Equal("Traktor polovan", red("Opis"))
        Assert.Equal("P9", red("Pozicija"))
        ' The mark and its date are joined by a slash, with the date written as day.month.year.
        Assert.Equal("C 1234/05.03.2026", red("CarinskaOznaka"))
        Assert.Equal(2, CInt(red("KCStatus")))
    End Sub

    ''' <summary>
    ''' Opis i pozicija iz liste: Snimi u dijalogu pita "Snimate izmene?" (poruka koju dijalog poseduje), Yes snima.
    ''' Dijalog ostaje neoslobođen; kad ga GC skupi, nijedan prozor se ne raspoređuje na niti finalizera (program je
    ''' tu padao). Fontovi dijaloga ostaju živi, da bi bez ispravke test pao na proveri, a ne rušenjem procesa.
    ''' </summary>
    <Fact>
    Public Sub IzmeniOpisIPoziciju_NeoslobodjenDijalogSeNeRasporedjujeNaNitiFinalizera()
        ' niti receives the thread ID of every Layout event on the main form and the dialogs.
        ' Every one must be the test thread.
        Dim niti As New List(Of Integer)
        Dim fontovi As New List(Of Font)
        Dim zapis As LayoutEventHandler = Sub(s, e) niti.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        Using frm As frmPregled = PrijavljenPregled()
            Dim grid As DataGridView = Kontrola(frm, "dtgvDokumentacija")
            ' A form that is never shown has no BindingContext. Giving the grid one makes it bind
            ' and create rows, so CurrentCell can be set.
            grid.BindingContext = New BindingContext
            Pozovi(frm, "UcitajDokumenta")
            ' Selects a cell in JCI-1's row; IzmeniOpisIPoziciju works on the selected document.
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("BrojDokumenta")) = "T81-JCI-1").Cells(4)
            AddHandler frm.Layout, zapis
            Dim izmeni = Sub()
                             ' The two results answer the dialogs in order: None for the edit
                             ' dialog, Yes for the confirmation.
                             Using d As New PregledMeniTests.Dijalozi(DialogResult.None, DialogResult.Yes)
                                 ' Runs for every dialog. It hooks Layout, keeps the controls'
                                 ' fonts, and for the edit form enters the new text and posts a
                                 ' click on Snimi after the form is running.
                                 d.Popuni = Sub(f)
                                                AddHandler f.Layout, zapis
                                                fontovi.AddRange(f.Controls.Cast(Of Control)().Select(Function(c) c.Font))
                                                If TypeOf f Is frmOpisIzmena Then
                                                    Kontrola(f, "txtOpis").Text = "Traktor polovan"
                                                    f.BeginInvoke(New MethodInvoker(Sub() Kontrola(f, "cmdSnimi").PerformClick()))
                                                End If
                                            End Sub
                                 Pozovi(frm, "IzmeniOpisIPoziciju")
                                 ' The first record is the edit dialog's title; the second is the
                                 ' confirmation answered Yes.
                                 Assert.Equal({"IZMENA OPISA I POZICIJE ZA DOKUMENT: ", "Potvrdi: Snimate izmene?"}, d.Poruke.ToArray())
                             End Using
                         End Sub
            ' Running inside the lambda and then dropping it leaves the dialog unreachable.
            ' Collect plus WaitForPendingFinalizers then runs its finalizers now, so any layout
            ' they trigger happens on the finalizer thread and is recorded in niti.
            izmeni()
            izmeni = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' The Yes answer saved the description to the register.
            Assert.Equal("Traktor polovan", CStr(DBPristup.VratiVrednost("SELECT Opis FROM Dokumentacija WHERE BrojDokumenta = 'T81-JCI-1'")))
        End Using
        ' Checked after the main form is disposed, so layout raised while it closed is included.
        Assert.All(niti, Sub(n) Assert.Equal(Threading.Thread.CurrentThread.ManagedThreadId, n))
    End Sub

    ''' <summary>JCI snimljen kroz clsJCIUser se briše sa zaglavljem, naimenovanjima, specifikacijama i redom registra.</summary>
    <Fact>
    Public Sub ObrisiDokument_JCI_BriseSveDeloveDokumenta()
        Dim jci As New Logistic.Documents.clsDeklaracija(40, True)
        jci.VrstaDokumentaID = 1
        jci.Opis = "Za brisanje"
        Call New clsJCIUser().SnimiDeklaraciju(jci)
        Dim broj As String = jci.BrojDokumenta
        Try
            ' Saving the JCI also creates one naimenovanje row.
            Assert.Equal(1, DBPristup.VratiTabelu("SELECT * FROM DeklaracijaNaimenovanje WHERE BrojDokumenta = @B", "@B", broj).Rows.Count)
            ' Specification rows are keyed by BrojDeklaracije rather than BrojDokumenta and are
            ' inserted by hand for this check.
            DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaVozila (BrojDeklaracije, RedniBroj) VALUES (@B, 1)", "@B", broj)
            DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RedniBroj) VALUES (@B, 1)", "@B", broj)

            ' The type argument 1 tells ObrisiDokument which tables belong to the document.
            Call New clsPregledDokumenataUser().ObrisiDokument(broj, 1)

            For Each tabela As String In New String() {"Deklaracija", "DeklaracijaNaimenovanje", "Dokumentacija"}
                Assert.Equal(0, DBPristup.VratiTabelu("SELECT * FROM " & tabela & " WHERE BrojDokumenta = @B", "@B", broj).Rows.Count)
            Next
            For Each tabela As String In New String() {"SpecifikacijaVozila", "SpecifikacijaIsprava"}
                Assert.Equal(0, DBPristup.VratiTabelu("SELECT * FROM " & tabela & " WHERE BrojDeklaracije = @B", "@B", broj).Rows.Count)
            Next
        Finally
            ' Cleans up if an assertion failed. After a passing run, the document is already gone.
            Call New clsPregledDokumenataUser().ObrisiDokument(broj, 1)
        End Try
    End Sub

    ''' <summary>Opis i pozicija izmenjeni iz liste stižu u zaglavlje JCI, iz kog ga otvara obrazac.</summary>
    <Fact>
    Public Sub IzmeniOpisIPoziciju_StizeUZaglavljeDokumenta()
        Dim jci As New Logistic.Documents.clsDeklaracija(40, True)
        jci.VrstaDokumentaID = 1
        jci.Opis = "Traktor"
        Call New clsJCIUser().SnimiDeklaraciju(jci)
        Try
            ' The edit goes through the list's user class, not through clsJCIUser.
            Call New clsPregledDokumenataUser().IzmeniOpisIPoziciju(jci.BrojDokumenta, "Traktor polovan", "P9")

            ' Reopening through the JCI class shows whether the edit reached the declaration
            ' header, not just the register.
            Dim otvoren As Logistic.Documents.clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal("Traktor polovan", otvoren.Opis)
            Assert.Equal("P9", otvoren.Pozicija)
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    ''' <summary>Spisak pošiljke obrisan iz liste nestaje sa svim stranama; JCI više nema vezan spisak.</summary>
    <Fact>
    Public Sub ObrisiDokument_SpisakPosiljke_BriseStrane()
        ' Type 4 and the original JCI-1 number link the list to the seeded document.
        Dim sp As New Logistic.Documents.clsSpisakPosiljke With {.BrojOriginalDokumenta = "T81-JCI-1", .OrgJedID = SifraOJ, .VrstaDokumentaID = 4, .Datum = Date.Now}
        Dim user As New clsSpisakPosiljkeUser
        ' Saves two pages for the same original document. SnimiSpisakPosiljke assigns
        ' sp.BrojDokumenta, which is used below.
        user.SnimiSpisakPosiljke(New Logistic.Documents.SpisakPosiljkeCollection From {sp, New Logistic.Documents.clsSpisakPosiljke With {.BrojOriginalDokumenta = "T81-JCI-1"}})
        Try
            ' Deleting by the list's number with type 4 must remove every page, not just the
            ' first.
            Call New clsPregledDokumenataUser().ObrisiDokument(sp.BrojDokumenta, 4)

            Assert.Equal(0, DBPristup.VratiTabelu("SELECT * FROM SpisakPosiljke WHERE BrojDokumenta = @B", "@B", sp.BrojDokumenta).Rows.Count)
            ' The JCI no longer reports a linked list number.
            Assert.Equal("", user.UcitajBrojSPZaDeklaraciju("T81-JCI-1"))
        Finally
            ' Deletes by original number, which covers every page even if the delete under test
            ' failed.
            DBPristup.IzvrsiKomandu("DELETE FROM SpisakPosiljke WHERE BrojOriginalDokumenta = 'T81-JCI-1'")
        End Try
    End Sub

    <Fact>
    Public Sub ObrisiDokument_BrisiIzRegistra()
        ' Deleting SD-1 with type 2 removes only that register row; JCI-1 is still there.
        Call New clsPregledDokumenataUser().ObrisiDokument("T81-SD-1", 2)
        Assert.Equal(0, DBPristup.VratiTabelu("SELECT * FROM Dokumentacija WHERE BrojDokumenta = 'T81-SD-1'").Rows.Count)
        Assert.Equal(1, DBPristup.VratiTabelu("SELECT * FROM Dokumentacija WHERE BrojDokumenta = 'T81-JCI-1'").Rows.Count)
    End Sub

#End Region

End Class
