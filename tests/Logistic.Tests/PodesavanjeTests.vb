Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Ovi testovi menjaju tekući folder procesa i test bazu (restore, attach), pa ne smeju
''' da rade uporedo sa drugim testovima.
''' </summary>
<CollectionDefinition("Podesavanje", DisableParallelization:=True)>
Public Class PodesavanjeKolekcija
End Class

''' <summary>
''' Poslovi programa LogisticPodesavanje (004) kroz njegovu formu, kao što bi ih radio korisnik: forma
''' se pokreće iz foldera bin/ sa ../Pomocni/DBSetup.xml, dugmad se pritiskaju, a dijalozi (poruke,
''' izbor fajla, frmFajloviDB, frmVerzija) dobijaju odgovore redom kojim se pojavljuju.
''' </summary>
<Collection("Podesavanje")>
Public Class PodesavanjeTests
    Implements IDisposable

    ''' <summary>
    ''' The text txtPassword shows while no new password is typed. UnesiLozinku expects focus to
    ''' clear it, and cmdReset must bring it back.
    ''' </summary>
    Private Const LOZINKA_PLACEHOLDER As String = "[Za promenu lozinke kliknite ovde!]"

    ''' <summary>
    ''' LogisticPodesavanje.exe: pored testova ako ga projekat testova kopira, inače iz bin/ u korenu.
    ''' </summary>
    Private Shared ReadOnly _program As Assembly = UcitajProgram()

    ''' <summary>
    ''' Captured before the constructor moves into _bin. Dispose restores it.
    ''' </summary>
    Private ReadOnly _stariFolder As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' A unique temp root for each test instance, so tests never share DBSetup.xml or backup files.
    ''' </summary>
    Private ReadOnly _koren As String = Path.Combine(Path.GetTempPath(), "podesavanje_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _bin As String = Path.Combine(_koren, "bin")
    Private ReadOnly _dbSetup As String = Path.Combine(_koren, "Pomocni", "DBSetup.xml")

    ''' <summary>
    ''' DBSetup.xml must exist and the current folder must be bin before any form is created,
    ''' because the program finds the file relative to the current folder. Povezi connects the test
    ''' code to the database again once the folder has changed.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(_bin)
        Directory.CreateDirectory(Path.GetDirectoryName(_dbSetup))
        UpisiDBSetup("127.0.0.1", TestBaza.Naziv)
        Directory.SetCurrentDirectory(_bin)
        TestBaza.Povezi()
    End Sub

    ''' <summary>
    ''' The process leaves _koren before deleting it. The connection is reset in case a test
    ''' repointed the shared settings. An IOException from a file still held open is ignored, so
    ''' leftover temp files do not fail a test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(_stariFolder)
        TestBaza.Povezi()
        Try
            Directory.Delete(_koren, True)
        Catch ex As IOException
        End Try
    End Sub

#Region "Poslovi"

    <Fact>
    Public Sub IzmenaKonekcije_SnimaDBSetupIPoveziSeNaNovuBazu()
        ' Points the saved settings at a database that does not exist, so the form opens with its
        ' warning label shown.
        UpisiDBSetup("127.0.0.1", "nema_te_baze")
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      Assert.True(Kontrola(Of Label)(forma, "lblUpozorenjeBaza").Visible)

                      Kontrola(Of TextBox)(forma, "txtBaza").Text = TestBaza.Naziv
                      ' Password and confirmation match, so the save passes the password check.
                      UnesiLozinku(forma, "logistic", "logistic")

                      ' One Yes answer for the single message box the save is expected to show.
                      ' Dijalozi is created on the STA thread, so its timer ticks there.
                      Dim d As New Dijalozi(Dijalozi.Da)
                      Try
                          ' Dispose sits in Finally so the timer stops even when the click throws,
                          ' and it cannot answer dialogs from later forms.
                          Pritisni(forma, "cmdSnimiParametre")
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Equal({"Info: Promene uspešno snimljene!"}, d.Poruke.ToArray())
                      Assert.False(Kontrola(Of Label)(forma, "lblUpozorenjeBaza").Visible)
                      Assert.EndsWith(TestBaza.Naziv, Kontrola(Of TextBox)(forma, "txtDataFajl").Text)
                      Assert.False(Kontrola(Of Control)(forma, "cmdReset").Enabled)
                  End Using
              End Sub)

        ' After the form closes, both the saved file and the process-wide settings in
        ' GeneralFunctions must name the test database.
        Dim xml As New Xml.XmlDocument()
        xml.Load(_dbSetup)
        Assert.Equal(TestBaza.Naziv, xml.SelectSingleNode("BazaPodataka/Baza").InnerText)
        Assert.Equal("logistic", xml.SelectSingleNode("BazaPodataka/Password").InnerText)
        Assert.Equal(TestBaza.Naziv, GeneralFunctions.NazivBaze)
    End Sub

    <Fact>
    Public Sub IzmenaKonekcije_RazlicitaPotvrdaLozinkeNeSnima()
        Dim pre As String = File.ReadAllText(_dbSetup)
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' Editing a connection field enables the confirmation box. The mismatched
                      ' confirmation below must block the save.
                      Kontrola(Of TextBox)(forma, "txtServer").Text = "drugi.server"
                      UnesiLozinku(forma, "logistic", "logistik")

                      Dim d As New Dijalozi(Dijalozi.Da)
                      Try
                          Pritisni(forma, "cmdSnimiParametre")
                      Finally
                          d.Dispose()
                      End Try

                      Assert.Equal({"Upozorenje: Lozinka i potvrda lozinke moraju biti identične!"}, d.Poruke.ToArray())
                  End Using
              End Sub)
        ' The file text is unchanged and the global server still holds its original value, so
        ' nothing was saved or reconnected.
        Assert.Equal(pre, File.ReadAllText(_dbSetup))
        Assert.Equal("127.0.0.1", GeneralFunctions.NazivServera)
    End Sub

    <Fact>
    Public Sub IzmenaKonekcije_ResetVracaSnimljeneParametre()
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' The confirmation box is disabled until a connection field changes, as the
                      ' next two asserts check.
                      Assert.False(Kontrola(Of Control)(forma, "txtPassPotvrda").Enabled)
                      Kontrola(Of TextBox)(forma, "txtServer").Text = "drugi.server"
                      Assert.True(Kontrola(Of Control)(forma, "txtPassPotvrda").Enabled)

                      ' Reset must restore the saved server, bring back the password placeholder
                      ' and disable itself again.
                      Pritisni(forma, "cmdReset")

                      Assert.Equal("127.0.0.1", Kontrola(Of TextBox)(forma, "txtServer").Text)
                      Assert.Equal(LOZINKA_PLACEHOLDER, Kontrola(Of TextBox)(forma, "txtPassword").Text)
                      Assert.False(Kontrola(Of Control)(forma, "cmdReset").Enabled)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub LokacijaFajlova_PrikazujeDataFolderILogServera()
        ' Read from the server before the form opens. The form must show this folder followed
        ' directly by the database name.
        Dim dataFolder As String = CStr(DBPristup.VratiVrednost("SELECT @@datadir"))
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      Assert.Equal(dataFolder & TestBaza.Naziv, Kontrola(Of TextBox)(forma, "txtDataFajl").Text)
                      ' ib_logfile0 is InnoDB's redo log file, taken here as the server's log
                      ' path.
                      Assert.EndsWith("ib_logfile0", Kontrola(Of TextBox)(forma, "txtLogFajl").Text)
                      Assert.False(Kontrola(Of Label)(forma, "lblUpozorenjeBaza").Visible)
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub LokacijaFajlova_ServerKojiNeOdgovaraPrikazujeCrvenoUpozorenje()
        ' The .invalid top-level domain never resolves, so the connection fails.
        UpisiDBSetup("nepostojeci.server.invalid", TestBaza.Naziv)
        NaSTA(Sub()
                  ' No answers are queued, so any dialog would be cancelled and logged as
                  ' unexpected. Assert.Empty proves the failed connection shows only the red
                  ' label, never a message box.
                  Dim d As New Dijalozi()
                  Try
                      Using forma As Form = NovaForma()
                          forma.Show()
                          Assert.True(Kontrola(Of Label)(forma, "lblUpozorenjeBaza").Visible)
                          Assert.Equal("", Kontrola(Of TextBox)(forma, "txtDataFajl").Text)
                      End Using
                  Finally
                      d.Dispose()
                  End Try
                  Assert.Empty(d.Poruke)
              End Sub)
    End Sub

    <Fact>
    Public Sub Backup_PraviDumpFajlBaze()
        Dim bak As String = Path.Combine(_koren, "rezerva.bak")
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' Answers are used in order of appearance: the file dialog gets the path and
                      ' Save, then Yes closes the success message.
                      Dim d As New Dijalozi(Dijalozi.Fajl(bak), Dijalozi.Da)
                      Try
                          Pritisni(forma, "cmdBackup")
                      Finally
                          d.Dispose()
                      End Try
                      Assert.Equal({"Backup: BACKUP baze podataka je uspešno obavljen!"}, d.Poruke.ToArray())
                  End Using
              End Sub)
        ' The backup is a text SQL dump, so it must contain both the table definition and its
        ' rows.
        Dim sadrzaj As String = File.ReadAllText(bak)
        Assert.Contains("CREATE TABLE `OsnovnaPodesavanja`", sadrzaj)
        Assert.Contains("INSERT INTO `OsnovnaPodesavanja`", sadrzaj)
    End Sub

    <Fact>
    Public Sub Restore_VracaBazuIzRezervneKopije()
        Dim bak As String = Path.Combine(_koren, "rezerva.bak")
        ' The backup is made directly, before the data changes, so the restore has a known earlier
        ' state to return to.
        Dim admin As New clsDBAdminUser()
        admin.BackUpBazePodataka(TestBaza.Naziv, bak)
        Dim adresa As String = CStr(DBPristup.VratiVrednost("SELECT EPDAdresa FROM OsnovnaPodesavanja"))
        Try
            ' Both changes come after the backup, so a working restore must undo the new value and
            ' drop the extra table.
            DBPristup.IzvrsiKomandu("UPDATE OsnovnaPodesavanja SET EPDAdresa = @Adresa", "@Adresa", "izmenjeno")
            DBPristup.IzvrsiKomandu("CREATE TABLE ViskaTabela (ID INT)")

            NaSTA(Sub()
                      Using forma As Form = NovaForma()
                          forma.Show()
                          UnesiLozinku(forma, "logistic", "logistic")
                          ' Four answers in order: confirm, choose the backup file, press cmdOk on
                          ' the next dialog, then Yes. Only the last recorded message is asserted.
                          Dim d As New Dijalozi(Dijalozi.Da, Dijalozi.Fajl(bak), Dijalozi.Dugme("cmdOk"), Dijalozi.Da)
                          Try
                              Pritisni(forma, "cmdRestore")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal("Restore: RESTORE baze podataka je uspešno obavljen!", d.Poruke.Last())
                      End Using
                  End Sub)

            Assert.Equal(adresa, CStr(DBPristup.VratiVrednost("SELECT EPDAdresa FROM OsnovnaPodesavanja")))
            Assert.Equal(0, CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = @Baza AND TABLE_NAME = 'ViskaTabela'", "@Baza", TestBaza.Naziv)))
        Finally
            DBPristup.IzvrsiKomandu("DROP TABLE IF EXISTS ViskaTabela")
            DBPristup.IzvrsiKomandu("UPDATE OsnovnaPodesavanja SET EPDAdresa = @Adresa", "@Adresa", adresa)
        End Try
    End Sub

    <Fact>
    Public Sub Restore_BezPotvrdeLozinkeNeRadiNista()
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' No password is entered. Exactly one message is expected, and it is
                      ' compared by its prefix only.
                      Dim d As New Dijalozi(Dijalozi.Da)
                      Try
                          Pritisni(forma, "cmdRestore")
                      Finally
                          d.Dispose()
                      End Try
                      Assert.Single(d.Poruke)
                      Assert.StartsWith("Obaveštenje: Morate uneti lozinku za logovanje na SQL server", d.Poruke(0))
                  End Using
              End Sub)
    End Sub

    <Fact>
    Public Sub Attach_DodajeBazuNaServerIzFajla()
        ' The file is a dump made by the backup routine. Its .mdf name is only the path given to
        ' the file dialog.
        Dim bak As String = Path.Combine(_koren, "baza.mdf")
        Dim admin As New clsDBAdminUser()
        admin.BackUpBazePodataka(TestBaza.Naziv, bak)
        Try
            ' The test database is dropped so attach has something to add. ClearAllPools discards
            ' pooled connections to the dropped database, so later queries open fresh ones.
            DBPristup.IzvrsiKomandu("DROP DATABASE `" & TestBaza.Naziv & "`")
            MySqlConnector.MySqlConnection.ClearAllPools()

            NaSTA(Sub()
                      Using forma As Form = NovaForma()
                          forma.Show()
                          UnesiLozinku(forma, "logistic", "logistic")
                          ' Path for the file dialog, Cancel for the second dialog, Yes for the
                          ' success message.
                          Dim d As New Dijalozi(Dijalozi.Fajl(bak), Dijalozi.Otkazi, Dijalozi.Da)
                          Try
                              Pritisni(forma, "cmdAttachDB")
                          Finally
                              d.Dispose()
                          End Try
                          Assert.Equal({"Backup: Fajlovi baze podataka uspešno dodati na server!"}, d.Poruke.ToArray())
                      End Using
                  End Sub)

            Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM OsnovnaPodesavanja")))
        Finally
            ' If the attach failed and the database is still gone, it is rebuilt from the same
            ' dump so later tests have their database.
            If Not BazaPostoji(TestBaza.Naziv) Then admin.RestoreBazePodataka(TestBaza.Naziv, bak, "", "")
        End Try
    End Sub

    <Fact>
    Public Sub Attach_PostojecaBazaOstajeNetaknuta()
        Dim bak As String = Path.Combine(_koren, "baza.mdf")
        ' This content would drop a table if run. The database already exists, so attach must
        ' refuse, and the row count afterwards proves the file was never run.
        File.WriteAllText(bak, "DROP TABLE OsnovnaPodesavanja;")
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      UnesiLozinku(forma, "logistic", "logistic")
                      Dim d As New Dijalozi(Dijalozi.Fajl(bak), Dijalozi.Otkazi, Dijalozi.Da)
                      Try
                          Pritisni(forma, "cmdAttachDB")
                      Finally
                          d.Dispose()
                      End Try
                      Assert.Equal({"Greška: Baza podataka " & TestBaza.Naziv & " već postoji na serveru!"}, d.Poruke.ToArray())
                  End Using
              End Sub)
        Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM OsnovnaPodesavanja")))
    End Sub

    <Fact>
    Public Sub ResetAktivacije_BriseActvKey()
        ' A dummy key in the current folder, so the first reset has a file to delete.
        File.WriteAllText(Path.Combine(_bin, "actv.key"), "x")
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' Four Yes answers, a confirmation and a result message for each click. The
                      ' second click reports not activated because the file is already gone.
                      Dim d As New Dijalozi(Dijalozi.Da, Dijalozi.Da, Dijalozi.Da, Dijalozi.Da)
                      Try
                          Pritisni(forma, "cmdBrisiRegistraciju")
                          Pritisni(forma, "cmdBrisiRegistraciju")
                      Finally
                          d.Dispose()
                      End Try
                      Assert.Equal({"Potvrdi: Resetujete aktivaciju programa?", "Poruka: Deaktivacija završena!", _
                                    "Potvrdi: Resetujete aktivaciju programa?", "Poruka: Program nije aktiviran!"}, d.Poruke.ToArray())
                  End Using
              End Sub)
        Assert.False(File.Exists(Path.Combine(_bin, "actv.key")))
    End Sub

    <Fact>
    Public Sub Verzija_PrikazujeDatumeFajlovaISifarnika()
        ' Set by the dialog handler on the STA thread and read only after NaSTA has joined that
        ' thread.
        Dim tekst As String = ""
        NaSTA(Sub()
                  Using forma As Form = NovaForma()
                      forma.Show()
                      ' Reads the version text from the dialog, then closes it with its OK button.
                      Dim d As New Dijalozi(Sub(f)
                                                tekst = Kontrola(Of RichTextBox)(f, "rchVerzijaPrograma").Text
                                                Pritisni(f, "cmdOk")
                                            End Sub)
                      Try
                          Pritisni(forma, "cmdVerzija")
                      Finally
                          d.Dispose()
                      End Try
                  End Using
              End Sub)
        Assert.Contains("Logistic.General.dll", tekst)
        Assert.Contains("Verzija šifarnika:", tekst)
        Assert.Contains("Carinska tarifa", tekst)
        ' The tariff date comes from the database and must appear in dd.MM.yyyy form.
        Dim datum As Date = CDate(DBPristup.VratiVrednost("SELECT Datum FROM DatumSifarnika WHERE Naziv = 'Carinska tarifa'"))
        Assert.Contains(datum.ToString("dd.MM.yyyy"), tekst)
    End Sub

    <Fact>
    Public Sub Installer_UpisujeParametreUDBSetup()
        ' The installer writes DBSetup.xml in ../Pomocni next to the program, outside _koren. The
        ' existing folder, file and registry key are recorded here and put back in Finally.
        Dim exeFolder As String = Path.GetDirectoryName(_program.Location)
        Dim pomocni As String = Path.Combine(exeFolder, "..", "Pomocni")
        Dim fajl As String = Path.Combine(pomocni, "DBSetup.xml")
        Dim folderPostojao As Boolean = Directory.Exists(pomocni)
        Dim kljucPostojao As Boolean = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Logistic manager 2007") IsNot Nothing
        Dim postojao As Boolean = File.Exists(fajl)
        Dim pre As String = If(postojao, File.ReadAllText(fajl), "")
        Directory.CreateDirectory(pomocni)
        ' Starts from a copy of the test settings so every field asserted below must come from
        ' Install.
        File.Copy(_dbSetup, fajl, True)
        Try
            ' Created through reflection. Option Strict Off allows the late-bound Context, Install
            ' and Dispose calls on Object.
            Dim inst As Object = Activator.CreateInstance(_program.GetType("LogisticPodesavanje.Installer1", True))
            ' InstallContext is found in the installer base type's assembly, so no compile-time
            ' reference is needed. It is built with no log file and "Key=Value" parameters.
            Dim tipKonteksta As Type = inst.GetType().BaseType.Assembly.GetType("System.Configuration.Install.InstallContext", True)
            inst.Context = Activator.CreateInstance(tipKonteksta, New Object() {Nothing, _
                New String() {"NazivServera=srv.lokal", "NazivBaze=baza1", "Username=korisnik1", "Password=tajna1"}})
            Try
                inst.Install(New Hashtable())
            Catch ex As Exception When ex.GetType().Name = "InstallException"
                ' Upis u registar (HKLM) ide posle DBSetup.xml; bez prava na HKLM samo on ne uspeva.
            End Try
            inst.Dispose()

            Dim xml As New Xml.XmlDocument()
            xml.Load(fajl)
            Assert.Equal("srv.lokal", xml.SelectSingleNode("BazaPodataka/Server").InnerText)
            Assert.Equal("baza1", xml.SelectSingleNode("BazaPodataka/Baza").InnerText)
            Assert.Equal("korisnik1", xml.SelectSingleNode("BazaPodataka/Username").InnerText)
            Assert.Equal("tajna1", xml.SelectSingleNode("BazaPodataka/Password").InnerText)
        Finally
            ' Puts back the earlier file, or deletes the copy if none existed.
            If postojao Then File.WriteAllText(fajl, pre) Else File.Delete(fajl)
            If Not folderPostojao Then Directory.Delete(pomocni)
            ' With False, DeleteSubKey does not throw if the key is already missing.
            If Not kljucPostojao Then Microsoft.Win32.Registry.LocalMachine.DeleteSubKey("Software\Logistic manager 2007", False)
        End Try
    End Sub

#End Region

#Region "Osnovna i početna podešavanja (clsPodesavanjeUser)"

    <Fact>
    Public Sub OsnovnaPodesavanja_SnimljenaSeUcitavaju()
        Dim podUS As New clsPodesavanjeUser()
        ' The original settings are saved again in Finally, so the round trip leaves the database
        ' as it was.
        Dim staro As clsOsnovnaPodesavanja = podUS.UcitajOsnovnaPodesavanja()
        Try
            Dim novo As clsOsnovnaPodesavanja = podUS.UcitajOsnovnaPodesavanja()
            novo.SnimanjeInterval = 120
            novo.EPDTip = 0
            novo.Rubrika3 = True
            novo.PutanjaBackup = "/tmp/rezerve"
            podUS.SnimiOsnovnaPodesavanja(novo)

            Dim ucitano As clsOsnovnaPodesavanja = podUS.UcitajOsnovnaPodesavanja()
            Assert.Equal(120, ucitano.SnimanjeInterval)
            Assert.Equal(0, ucitano.EPDTip)
            Assert.True(ucitano.Rubrika3)
            Assert.Equal("/tmp/rezerve", ucitano.PutanjaBackup)
            ' A field left untouched must come back unchanged through the save and load.
            Assert.Equal(staro.EPDAdresa, ucitano.EPDAdresa)
        Finally
            podUS.SnimiOsnovnaPodesavanja(staro)
        End Try
    End Sub

    ''' <summary>
    ''' Each row breaks one field and expects that error number. Examples: row 2 uses an 8-digit PIB
    ''' and row 3 one with a letter; row 4 has a name of only a space, so whitespace counts as
    ''' empty; row 8 uses a 12-digit ID.
    ''' </summary>
    <Theory>
    <InlineData(1, "", "123456789", "Sed", "001", "Beograd", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(2, "Firma", "12345678", "Sed", "001", "Beograd", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(2, "Firma", "12345678A", "Sed", "001", "Beograd", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(3, "Firma", "123456789", " ", "001", "Beograd", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(4, "Firma", "123456789", "Sed", "", "Beograd", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(5, "Firma", "123456789", "Sed", "001", "", "Petar", "lozinka", "0101990710000", "admin")>
    <InlineData(6, "Firma", "123456789", "Sed", "001", "Beograd", "", "lozinka", "0101990710000", "admin")>
    <InlineData(7, "Firma", "123456789", "Sed", "001", "Beograd", "Petar", "", "0101990710000", "admin")>
    <InlineData(8, "Firma", "123456789", "Sed", "001", "Beograd", "Petar", "lozinka", "010199071000", "admin")>
    <InlineData(9, "Firma", "123456789", "Sed", "001", "Beograd", "Petar", "lozinka", "0101990710000", "")>
    Public Sub InicijalnaPodesavanja_NeispravnoPoljeDajeBrojGreske(ByVal broj As Integer, ByVal naziv As String, ByVal pib As String,
                                                                  ByVal nazivOJ As String, ByVal sifraOJ As String, ByVal mestoOJ As String,
                                                                  ByVal ime As String, ByVal lozinka As String, ByVal jmbg As String, ByVal korIme As String)
        Dim pod As New clsOsnovnaPodesavanja With {.NazivPreduzeca = naziv, .PIBPreduzeca = pib}
        Dim oj As New clsOrgJed With {.Naziv = nazivOJ, .OrgJedID = sifraOJ, .Mesto = mestoOJ}
        Dim kor As New clsKorisnik With {.Ime = ime, .Lozinka = lozinka, .KorisnikID = jmbg, .KorisnickoIme = korIme, .OrgJedID = sifraOJ}

        ' Call is needed to invoke a method on a New expression inside a statement lambda.
        Dim ex As DataValidationException = Assert.Throws(Of DataValidationException)(Sub() Call New clsPodesavanjeUser().SnimiInicijalnaPodesavanja(pod, oj, kor))
        Assert.Equal(broj, ex.BrojGreske)
        ' No user with that ID may exist afterwards, so a failed validation saves nothing.
        Assert.Equal(0, CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM Korisnik WHERE KorisnikID = @ID", "@ID", jmbg)))
    End Sub

    <Fact>
    Public Sub InicijalnaPodesavanja_SnimaPreduzeceOrgJedIAdministratora()
        Dim podUS As New clsPodesavanjeUser()
        Dim staro As clsOsnovnaPodesavanja = podUS.UcitajOsnovnaPodesavanja()
        Try
            Dim pod As clsOsnovnaPodesavanja = podUS.UcitajOsnovnaPodesavanja()
            pod.NazivPreduzeca = "Špedicija d.o.o."
            pod.AdresaPreduzeca = "Glavna 1"
            pod.PIBPreduzeca = "123456789"
            Dim oj As New clsOrgJed With {.Naziv = "Sedište", .OrgJedID = "T01", .Mesto = "Beograd"}
            Dim kor As New clsKorisnik With {.Ime = "Petar", .Prezime = "Petrović", .Lozinka = "lozinka", .KorisnikID = "0101990710000", _
                                             .KorisnickoIme = "petar", .OrgJedID = "T01"}

            podUS.SnimiInicijalnaPodesavanja(pod, oj, kor)

            Assert.Equal("123456789", podUS.UcitajOsnovnaPodesavanja().PIBPreduzeca)
            Assert.Equal("Špedicija d.o.o.", podUS.UcitajOsnovnaPodesavanja().NazivPreduzeca)
            Dim korisnik As DataRow = DBPristup.VratiTabelu("SELECT * FROM vKorisnik WHERE KorisnikID = '0101990710000'").Rows(0)
            ' Role 0 is expected for the user saved by the initial setup.
            Assert.Equal(0, CInt(korisnik("Uloga")))
            Assert.Equal("T01", CStr(korisnik("OrgJedID")))
            Assert.Equal("Petar Petrović", CStr(korisnik("ImePrezime")))
            Assert.True(CBool(DBPristup.VratiVrednost("SELECT IsCurrent FROM OrgJed WHERE OrgJedID = 'T01'")))
        Finally
            ' The saved user, organisational unit and settings are removed or put back whatever
            ' the asserts did.
            DBPristup.IzvrsiKomandu("DELETE FROM Korisnik WHERE KorisnikID = '0101990710000'")
            DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'T01'")
            podUS.SnimiOsnovnaPodesavanja(staro)
        End Try
    End Sub

#End Region

#Region "Pomoćno"

    Private Shared Function UcitajProgram() As Assembly
        ' Looks next to the test binaries first, then in bin three levels up.
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim exe As String = Path.Combine(folder, "LogisticPodesavanje.exe")
        If Not File.Exists(exe) Then exe = Path.GetFullPath(Path.Combine(folder, "..", "..", "..", "bin", "LogisticPodesavanje.exe"))

        ' Ono što program nosi uz sebe (npr. System.Resources.Extensions za slike u .resx) a testovi ne.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender As Object, e As ResolveEventArgs) As Assembly
                Dim dll As String = Path.Combine(Path.GetDirectoryName(exe), New AssemblyName(e.Name).Name & ".dll")
                Return If(File.Exists(dll), Assembly.LoadFrom(dll), Nothing)
            End Function
        Return Assembly.LoadFrom(exe)
    End Function

    Private Shared Function NovaForma() As Form
        ' A new frmPodesavanje on each call. With throwOnError True, a missing type fails at once.
        Return CType(Activator.CreateInstance(_program.GetType("LogisticPodesavanje.frmPodesavanje", True)), Form)
    End Function

    Private Shared Function BazaPostoji(ByVal baza As String) As Boolean
        ' The database is cleared in the connection string, so the connection opens even after the
        ' test database was dropped.
        Dim builder As New MySqlConnector.MySqlConnectionStringBuilder(DBPristup.ConnString) With {.Database = ""}
        Using kon As New MySqlConnector.MySqlConnection(builder.ConnectionString)
            kon.Open()
            Return CInt(DBPristup.VratiVrednost(kon, Nothing, "SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = @Baza", "@Baza", baza)) > 0
        End Using
    End Function

    Private Sub UpisiDBSetup(ByVal server As String, ByVal baza As String)
        ' Values are put into the XML as they are, so callers must pass text without markup
        ' characters.
        File.WriteAllText(_dbSetup, "<BazaPodataka><Server>" & server & "</Server><Baza>" & baza & "</Baza>" & _
                                    "<Username>logistic</Username><Password>logistic</Password></BazaPodataka>")
    End Sub

    ''' <summary>Korisnik klikne u polje lozinke (placeholder nestaje), pa kuca lozinku i potvrdu.</summary>
    Private Shared Sub UnesiLozinku(ByVal forma As Form, ByVal lozinka As String, ByVal potvrda As String)
        Dim txtPassword As TextBox = Kontrola(Of TextBox)(forma, "txtPassword")
        ' Focusing the box and pumping messages lets the form clear its placeholder. The assert
        ' checks that before typing.
        forma.ActiveControl = txtPassword
        Application.DoEvents()
        Assert.Equal("", txtPassword.Text)
        txtPassword.Text = lozinka
        Kontrola(Of TextBox)(forma, "txtPassPotvrda").Text = potvrda
    End Sub

    Private Shared Function Kontrola(Of T As Control)(ByVal forma As Control, ByVal ime As String) As T
        ' Searches all nested controls. Single throws if the name is missing or appears more than
        ' once.
        Return CType(forma.Controls.Find(ime, True).Single(), T)
    End Function

    Private Shared Sub Pritisni(ByVal forma As Control, ByVal ime As String)
        ' PerformClick raises the click the way the button itself would when pressed.
        CType(Kontrola(Of Control)(forma, ime), IButtonControl).PerformClick()
    End Sub

    ''' <summary>WinForms na svojoj STA niti; izuzetak iz nje se baca dalje.</summary>
    Private Shared Sub NaSTA(ByVal akcija As Action)
        ' An exception from the thread is stored and thrown again on the caller through
        ' ExceptionDispatchInfo, which keeps its original stack, so xUnit reports the real
        ' failure.
        Dim greska As Exception = Nothing
        Dim nit As New Thread(Sub()
                                  Try
                                      akcija()
                                  Catch ex As Exception
                                      greska = ex
                                  End Try
                              End Sub)
        nit.SetApartmentState(ApartmentState.STA)
        nit.Start()
        ' Nit koja čeka obrađuje svoje poruke: njeni prozori (npr. vlasnik clipboard-a pod X11) moraju da odgovaraju.
        Dim kraj As Date = Date.Now.AddMinutes(2)
        While Not nit.Join(20) AndAlso Date.Now < kraj
            Application.DoEvents()
        End While
        Assert.True(nit.Join(0), "Forma nije završila posao za 2 minuta.")
        If greska IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(greska).Throw()
    End Sub

    ''' <summary>
    ''' Odgovara na modalne dijaloge svoje niti redom kojim se pojavljuju i beleži poruke ("naslov: tekst").
    ''' Dijalog za koji nema odgovora se otkazuje i beleži kao neočekivan.
    ''' </summary>
    Private Class Dijalozi
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer ticks on the thread that created it, the STA thread, and a modal
        ''' dialog's message loop keeps it ticking while ShowDialog blocks.
        ''' </summary>
        Private WithEvents _tajmer As New Windows.Forms.Timer With {.Interval = 100}
        Private ReadOnly _odgovori As New Queue(Of Action(Of Form))
        ''' <summary>
        ''' Each dialog is answered once, even though it stays open over several ticks.
        ''' </summary>
        Private ReadOnly _obradjeni As New HashSet(Of Form)
        ''' <summary>
        ''' "title: text" for each message box, plus an entry for each dialog that had no answer
        ''' left.
        ''' </summary>
        Public ReadOnly Poruke As New List(Of String)

        Public Shared ReadOnly Da As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
        Public Shared ReadOnly Otkazi As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

        Public Shared Function Dugme(ByVal ime As String) As Action(Of Form)
            Return Sub(f) Pritisni(f, ime)
        End Function

        ''' <summary>Dijalog za izbor fajla: upiše putanju u polje za ime fajla i pritisne Save/Open.</summary>
        Public Shared Function Fajl(ByVal putanja As String) As Action(Of Form)
            Return Sub(f)
                       ' The first drop-down combo box is taken as the file name box, and the
                       ' first button labelled Save or Open confirms it.
                       f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = putanja
                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                   End Sub
        End Function

        Public Sub New(ByVal ParamArray odgovori() As Action(Of Form))
            For Each odgovor As Action(Of Form) In odgovori
                _odgovori.Enqueue(odgovor)
            Next
            Application.DoEvents()
            _tajmer.Start()
        End Sub

        Private Sub _tajmer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _tajmer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Skips non-modal forms such as the main form, forms owned by another thread, and
                ' dialogs already handled.
                If Not f.Modal OrElse f.InvokeRequired OrElse _obradjeni.Contains(f) Then Continue For
                _obradjeni.Add(f)

                ' Message boxes are recognised by their private msgbox_text field. Other dialogs
                ' are not recorded but still use up an answer.
                Dim tekst As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If tekst IsNot Nothing Then Poruke.Add(f.Text & ": " & CStr(tekst.GetValue(f)))

                ' With no answers left, the dialog is cancelled and logged instead of left open,
                ' so an extra dialog shows up in the Poruke check rather than hanging the test.
                If _odgovori.Count = 0 Then
                    Poruke.Add("Neočekivan dijalog: " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                Else
                    _odgovori.Dequeue()(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the ticks. Answers still queued are dropped without notice.
            _tajmer.Dispose()
        End Sub
    End Class

#End Region

End Class
