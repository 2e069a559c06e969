Imports Xunit
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' JCI: snimanje i otvaranje deklaracije sa naimenovanjima (clsJCIUser), dodavanje naimenovanja
''' na mesto, dažbine po postupku i pravila obračuna clsProracun nad stopama iz db/data.sql.
''' </summary>
Public Class JCITests

#Region "Pomocne"
    ''' <summary>
    ''' Builds an unsaved declaration with BrojNaimenovanja items. Item values scale with i: item 2
    ''' gets RUB35P1 20, RUB38P1 18 and RUB42P1 2000. Every item has tariff 09012100 with addition
    ''' 0000 and StopaCarine 10. RUB23P1 = 117.15 is what the tests pass to ObracunajDazbine as the
    ''' exchange rate.
    ''' </summary>
    Private Shared Function NovaDeklaracija(ByVal BrojNaimenovanja As Integer) As clsDeklaracija
        Dim jci As New clsDeklaracija(40, True)
        jci.Posao = 2
        jci.OrgJedID = "001"
        jci.KorisnikID = "test"
        jci.VrstaDokumentaID = 1
        jci.TipDokumenta = TipDokumenta.JCI
        jci.Datum = Date.Now
        jci.Opis = "Test JCI"
        jci.RUB2P2 = "Prodavac d.o.o."
        jci.RUB8P1 = "100000001"
        jci.RUB8P2 = "Uvoznik d.o.o."
        jci.RUB16P1 = "CN"
        jci.RUB22P1 = "EUR"
        jci.RUB23P1 = 117.15D
        jci.RUBDJP3 = 2
        For i As Integer = 1 To BrojNaimenovanja
            Dim n As clsNaimenovanje
            If i = 1 Then
                ' The first item is already there after construction, so it is filled in place.
                ' Later items are created, numbered i and appended.
                n = jci.Naimenovanja(0)
            Else
                n = New clsNaimenovanje(True)
                n.RedniBroj = i
                jci.Naimenovanja.Add(n)
            End If
            n.RUB31P4 = "Roba " & i.ToString
            n.RUB33P1 = "09012100"
            n.RUB33P2 = "0000"
            n.RUB33P5I = "P10"
            n.RUB34P1 = ""
            n.RUB35P1 = 10D * i
            n.RUB38P1 = 9D * i
            n.RUB42P1 = 1000D * i
            n.StopaCarine = 10D
        Next
        Return jci
    End Function
#End Region

    <Fact>
    Public Sub SnimiOtvori_DeklaracijaSaTriNaimenovanjaVracaUneto()
        TestBaza.Povezi()
        Dim jci As clsDeklaracija = NovaDeklaracija(3)
        ' Item 2 gets a calculation row with a formatted amount and item 3 gets an attached
        ' document. The reload therefore checks both nested collections, not only the item fields.
        jci.Naimenovanja(1).Obracuni(0).Vrsta = "01"
        jci.Naimenovanja(1).Obracuni(0).Iznos = "23.430,00"
        Dim pi As New clsPrilozeneIsprave
        pi.Sifra = "380" : pi.BrojDok = "F-15/2026"
        jci.Naimenovanja(2).PrilozeneIsprave.Add(pi)
        Dim user As New clsJCIUser

        ' The number is read from jci after saving, so the save must fill BrojDokumenta on this
        ' object. The number starts with the unit, the current year and a dash.
        user.SnimiDeklaraciju(jci)
        Try
            Assert.StartsWith("001-" & Date.Now.Year.ToString & "-", jci.BrojDokumenta)
            Dim otvorena As clsDeklaracija = user.OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal("Uvoznik d.o.o.", otvorena.RUB8P2)
            Assert.Equal(117.15D, otvorena.RUB23P1)
            Assert.Equal(2, otvorena.RUBDJP3)
            Assert.Equal(3, otvorena.Naimenovanja.Count)
            Assert.Equal("Roba 3", otvorena.Naimenovanja(2).RUB31P4)
            Assert.Equal(2000D, otvorena.Naimenovanja(1).RUB42P1)
            Assert.Equal("23.430,00", otvorena.Naimenovanja(1).Obracuni(0).Iznos)
            Assert.Equal("F-15/2026", otvorena.Naimenovanja(2).PrilozeneIsprave(0).BrojDok)
            ' A reopened declaration must not be left in its loading state.
            Assert.False(otvorena.Ucitavanje)
        Finally
            ' Deleting in Finally removes this declaration from the test database even when an
            ' assertion fails.
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    <Fact>
    Public Sub OtvoriDeklraciju_NepostojeciBrojDajePoruku()
        TestBaza.Povezi()
        ' xUnit's Assert.Throws requires exactly DataValidationException, not a subclass. It
        ' returns the exception so its message can be checked.
        Dim ex = Assert.Throws(Of DataValidationException)(Function() New clsJCIUser().OtvoriDeklraciju("NEMA-0000"))
        Assert.Contains("ne postoji", ex.Message)
    End Sub

    <Fact>
    Public Sub InsertNaimenovanje_UmeceNaMestoIPomeraSledeca()
        TestBaza.Povezi()
        ' The declaration is saved with two items, Roba 1 and Roba 2, before a third is inserted
        ' between them.
        Dim jci As clsDeklaracija = NovaDeklaracija(2)
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Try
            Dim novo As New clsNaimenovanje(True)
            ' The new item asks for position 2. The reload shows it placed there, the former
            ' second item moved to third, and RUB5P1 following the new count of 3.
            novo.RedniBroj = 2
            novo.BrojDeklaracije = jci.BrojDokumenta
            novo.RUB31P4 = "Umetnuto"
            user.InsertNaimenovanje(novo, 0)

            Dim otvorena As clsDeklaracija = user.OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal(New String() {"Roba 1", "Umetnuto", "Roba 2"}, otvorena.Naimenovanja.Select(Function(n) n.RUB31P4).ToArray())
            Assert.Equal(3, otvorena.RUB5P1)

            ' Deleting the first item renumbers the rest from 1, so the inserted item becomes item
            ' 1.
            user.ObrisiNaimenovanje(otvorena.Naimenovanja(0), 0)
            otvorena = user.OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal(New Integer() {1, 2}, otvorena.Naimenovanja.Select(Function(n) n.RedniBroj).ToArray())
            Assert.Equal("Umetnuto", otvorena.Naimenovanja(0).RUB31P4)
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    <Fact>
    Public Sub ObracunajDazbine_CarinaIPDVPoStopamaIzSifarnika()
        TestBaza.Povezi()
        ' Sifarnici and PostupakDazbine must both be set before ObracunajDazbine. The later tests
        ' replace PostupakDazbine with rows built by Dazbine, so they control exactly which levies
        ' run.
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = New clsPodesavanjeRubrikaUser().UcitajDazbineZaPostupak(40)
        Dim jci As clsDeklaracija = NovaDeklaracija(1)

        ' The inputs come from NovaDeklaracija: RUB42P1 1000, StopaCarine 10 and exchange rate
        ' RUB23P1. The levy rows come from UcitajDazbineZaPostupak(40).
        proracun.ObracunajDazbine(jci, jci.RUB23P1)

        ' Carina 10% na 1000 EUR * 117,15; PDV 10% (P10) na osnovicu uvećanu za carinu.
        Dim carina As clsCarinskaDazbina = proracun.ListaDazbina.First(Function(d) d.Sifra = "01")
        Dim pdv As clsCarinskaDazbina = proracun.ListaDazbina.First(Function(d) d.Sifra = "09")
        Assert.Equal(117150D, carina.Osnovica)
        Assert.Equal(11715D, carina.Iznos)
        Assert.Equal(128865D, pdv.Osnovica)
        Assert.Equal(12886.5D, pdv.Iznos)
        ' Besides the summary list, the item's own calculation rows are filled in levy order: 01
        ' first, 09 second.
        Assert.Equal("01", jci.Naimenovanja(0).Obracuni(0).Vrsta)
        Assert.Equal("09", jci.Naimenovanja(0).Obracuni(1).Vrsta)
    End Sub

    ''' <summary>
    ''' Builds in-memory levy settings for PostupakID 40, one row per code in argument order. Each
    ''' row is computed, with all four display flags on, SamoPrvoNaim False and IznosDazbina 0.
    ''' </summary>
    Private Shared Function Dazbine(ByVal ParamArray sifre() As String) As DSPostupakDazbine
        Dim ds As New DSPostupakDazbine
        For Each sifra As String In sifre
            Dim red As DSPostupakDazbine.PostupakDazbineRow = ds.PostupakDazbine.NewPostupakDazbineRow()
            red.PostupakID = 40 : red.SifraDazbine = sifra : red.NazivDazbine = sifra : red.ObracunavaSe = True
            red.Vrsta = True : red.Osnovica = True : red.Stopa = True : red.Iznos = True : red.SamoPrvoNaim = False : red.IznosDazbina = 0
            ds.PostupakDazbine.AddPostupakDazbineRow(red)
        Next
        Return ds
    End Function

    <Fact>
    Public Sub ObracunajDazbine_AkcizaPoKilogramuUlaziUOsnovicuPDV()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = Dazbine("01", "10", "09")
        Dim jci As clsDeklaracija = NovaDeklaracija(1)
        ' K1 must exist in the excise codebook loaded into Sifarnici. Its per-kilogram amount
        ' applies to RUB38P1, which NovaDeklaracija sets to 9 for the first item.
        jci.Naimenovanja(0).SifraAkciza = "K1"

        proracun.ObracunajDazbine(jci, jci.RUB23P1)

        ' K1: 323,04 po kg neto mase (R38 = 9 kg); PDV na carinsku osnovicu + carinu + akcizu.
        Assert.Equal(2907.36D, proracun.ListaDazbina.First(Function(d) d.Sifra = "10").Iznos)
        ' The VAT base is 117,150 + 11,715 + 2,907.36 = 131,772.36.
        Assert.Equal(117150D + 11715D + 2907.36D, proracun.ListaDazbina.First(Function(d) d.Sifra = "09").Osnovica)
    End Sub

    <Fact>
    Public Sub ObracunajDazbine_PPDazbinaUmanjenaZaPovlasticuJednom()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = Dazbine("05")
        Dim jci As clsDeklaracija = NovaDeklaracija(1)
        ' Tariff 07020000 and preference P50 replace the defaults, so levy 05 comes from the
        ' codebook entry for this tariff.
        jci.Naimenovanja(0).RUB33P1 = "07020000"
        jci.Naimenovanja(0).RUB36P1 = "P50"

        ' 25 × 9 kg = 225, and halving it once gives 112.5. Applying the 50% a second time would
        ' give 56.25, which the assertion rules out.
        proracun.ObracunajDazbine(jci, jci.RUB23P1)

        ' PP dažbina 25 po kg neto mase (R38 = 9 kg), umanjena za povlasticu P50 (50%) jednom.
        Assert.Equal(112.5D, proracun.ListaDazbina.First(Function(d) d.Sifra = "05").Iznos)
    End Sub

    <Fact>
    Public Sub ObracunajDazbineDeduktivni_PDVNaNovuVrednost()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = Dazbine("09")
        Dim jci As clsDeklaracija = NovaDeklaracija(1)

        ' Only levy 09 is configured, so the item's single calculation row holds VAT. BrojKU 1000
        ' and CenaKU 2 supply the new value.
        proracun.ObracunajDazbineDeduktivni(jci, jci.RUB23P1, New clsPodaciDeduktivniMetod With {.BrojKU = 1000D, .CenaKU = 2D})

        ' Nova vrednost 1000 KU * 2 EUR * 117,15 = 234.300 i carina 5,15 po KU = 603.322,50; PDV 10% na njihov zbir.
        Assert.Equal((837622.5D).ToString("n"), jci.Naimenovanja(0).Obracuni(0).Osnovica)
        Assert.Equal((83762.25D).ToString("n"), jci.Naimenovanja(0).Obracuni(0).Iznos)
    End Sub

    <Fact>
    Public Sub ObracunajDazbine_SezonskaStopaSamoUSezoni()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = Dazbine("01", "02")
        ' A seasonal rate is added only to the in-memory codebook. Its tariff 090121000000 is
        ' RUB33P1 09012100 followed by RUB33P2 0000, the item's twelve-digit code.
        Dim sezona As DSSezonskeStope.SezonskeStopeRow = proracun.Sifarnici.SezonskeStope.SezonskeStope.NewSezonskeStopeRow()
        sezona.TarifniBroj = "090121000000" : sezona.RedniBroj = 0 : sezona.Stopa = 5D
        ' Dates are stored as yyyy-MM-dd text. A window from yesterday to tomorrow puts today
        ' inside the season.
        sezona.DatumOD = Date.Today.AddDays(-1).ToString("yyyy-MM-dd") : sezona.DatumDO = Date.Today.AddDays(1).ToString("yyyy-MM-dd")
        proracun.Sifarnici.SezonskeStope.SezonskeStope.AddSezonskeStopeRow(sezona)
        Dim jci As clsDeklaracija = NovaDeklaracija(1)

        proracun.ObracunajDazbine(jci, jci.RUB23P1)
        ' 5% of the customs base 117,150 gives 5,857.5 for levy 02.
        Assert.Equal(5857.5D, proracun.ListaDazbina.First(Function(d) d.Sifra = "02").Iznos)

        ' Moving the window to 30 through 10 days ago puts today outside it. The same proracun is
        ' reused, so the second run must rebuild ListaDazbina without 02.
        sezona.DatumOD = Date.Today.AddDays(-30).ToString("yyyy-MM-dd") : sezona.DatumDO = Date.Today.AddDays(-10).ToString("yyyy-MM-dd")
        proracun.ObracunajDazbine(jci, jci.RUB23P1)
        Assert.False(proracun.ListaDazbina.Any(Function(d) d.Sifra = "02"))
    End Sub

    <Fact>
    Public Sub ObracunajDazbine_PogresnaTarifnaOznakaDajePoruku()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = New clsPodesavanjeRubrikaUser().UcitajDazbineZaPostupak(40)
        Dim jci As clsDeklaracija = NovaDeklaracija(1)
        ' A tariff that is not in the codebook must stop the calculation with
        ' DataValidationException.
        jci.Naimenovanja(0).RUB33P1 = "99999999"

        Assert.Throws(Of DataValidationException)(Function() proracun.ObracunajDazbine(jci, jci.RUB23P1))
    End Sub

    <Fact>
    Public Sub ObracunajDazbine_BezKursaDajePoruku()
        TestBaza.Povezi()
        Dim proracun As New clsProracun
        proracun.Sifarnici = New clsSifarnikUser().UcitajSifarnike()
        proracun.PostupakDazbine = New clsPodesavanjeRubrikaUser().UcitajDazbineZaPostupak(40)

        ' An exchange rate of 0 is rejected. Assert.Throws(Of Exception) matches only an exception
        ' of exactly type Exception, so a DataValidationException here would fail the test.
        Dim ex = Assert.Throws(Of Exception)(Function() proracun.ObracunajDazbine(NovaDeklaracija(1), 0))
        Assert.Equal("Morate uneti kurs za valutu!", ex.Message)
    End Sub

    <Fact>
    Public Sub SnimiPostupakDazbine_IzmenaSeCitaPonovo()
        TestBaza.Povezi()
        Dim user As New clsPodesavanjeRubrikaUser
        Dim ds As DSPostupakDazbine = user.UcitajDazbineZaPostupak(40)
        Dim red As DSPostupakDazbine.PostupakDazbineRow = ds.PostupakDazbine.NewPostupakDazbineRow()
        ' Adds a row for levy 07 with Osnovica and Stopa off, SamoPrvoNaim on and IznosDazbina
        ' 300.
        red.PostupakID = 40 : red.SifraDazbine = "07" : red.NazivDazbine = "Obrada JCI" : red.ObracunavaSe = True
        red.Vrsta = True : red.Osnovica = False : red.Stopa = False : red.Iznos = True : red.SamoPrvoNaim = True : red.IznosDazbina = 300D
        ds.PostupakDazbine.AddPostupakDazbineRow(red)
        user.SnimiPostupakDazbine(ds)
        Try
            Dim ponovo As DSPostupakDazbine = user.UcitajDazbineZaPostupak(40)
            ' The reload must list the new 07 between the existing 01 and 09 and keep its amount
            ' of 300.
            Assert.Equal(New String() {"01", "07", "09"}, ponovo.PostupakDazbine.Select(Function(r) r.SifraDazbine).ToArray())
            Assert.Equal(300D, ponovo.PostupakDazbine.First(Function(r) r.SifraDazbine = "07").IznosDazbina)
        Finally
            ' The row is removed with direct SQL so the stored settings for PostupakID 40 stay as
            ' the other tests load them.
            Logistic.Data.DBPristup.IzvrsiKomandu("DELETE FROM PostupakDazbine WHERE PostupakID = 40 AND SifraDazbine = '07'")
        End Try
    End Sub

    <Fact>
    Public Sub Garancije_DodajIzmeniObrisi()
        TestBaza.Povezi()
        Dim user As New clsGarancijaUser
        Dim ds As DSGarancije = user.UcitajGaraciju()
        Dim red = ds.Garancija.NewGarancijaRow()
        red.TipGarancije = 1 : red.PIB = "100000001" : red.SifraCO = "10100" : red.BrojGarancije = "G-JCI-1" : red.Godina = "2026" : red.Opis = "" : red.Svrha = "Tranzit"
        ds.Garancija.AddGarancijaRow(red)
        user.SnimiGaranciju(ds)
        ' After SnimiGaranciju, the generated GarancijaID is in the same row. The test uses it to
        ' find the guarantee after the update and the delete.
        Dim id As Integer = red.GarancijaID
        Assert.True(id > 0)

        ' Changing the saved row and saving the same dataset again must update the existing
        ' guarantee, not add a new one.
        red.Svrha = "Skladište"
        user.SnimiGaranciju(ds)
        Assert.Equal("Skladište", user.UcitajGaraciju().Garancija.First(Function(g) g.GarancijaID = id).Svrha)

        user.ObrisiGaranciju(id)
        Assert.False(user.UcitajGaraciju().Garancija.Any(Function(g) g.GarancijaID = id))
    End Sub

#Region "Obrasci (LogisticPro2)"
    ''' <summary>
    ''' Ono što program učita posle prijave: baza, šifarnici, podešavanja, korisnik i org. jedinica
    ''' (polja modula _Shared, koji je Friend u LogisticPro2).
    ''' </summary>
    Private Shared Sub PripremiProgram()
        ' Order matters: the connection is opened before settings and codebooks are read from it,
        ' and the shared fields are set before the caller creates any form.
        TestBaza.Povezi()
        LogisticPro2.Pokretanje.UcitajPodesavanja()
        Dim modul As Type = GetType(LogisticPro2.frmJCI).Assembly.GetType("LogisticPro2.SharedModule._Shared")
        modul.GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        modul.GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001"})
        modul.GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = "001"})
    End Sub

    ''' <summary>
    ''' Reads a control property by name and casts it to T. Taking Object lets it work both on the
    ''' tested forms and on the dialog forms passed to callbacks.
    ''' </summary>
    Private Shared Function Kontrola(Of T)(ByVal frm As Object, ByVal ime As String) As T
        Return CType(frm.GetType().GetProperty(ime, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>
    ''' The overload is chosen from the arguments' runtime types, so no argument may be Nothing.
    ''' With no arguments, the parameterless overload is chosen. If nothing matches, GetMethod
    ''' returns Nothing and Invoke then throws NullReferenceException.
    ''' </summary>
    Private Shared Function Pozovi(ByVal frm As Object, ByVal metod As String, ByVal ParamArray argumenti() As Object) As Object
        Dim tipovi() As Type = argumenti.Select(Function(a) a.GetType()).ToArray()
        Return frm.GetType().GetMethod(metod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, tipovi, Nothing).Invoke(frm, argumenti)
    End Function

    <Fact>
    Public Sub FrmJCI_UnosTriNaimenovanjaSnimanjeIPonovnoOtvaranje()
        PripremiProgram()
        ' RUB8P2 and the first item's RUB31P4 are emptied before saving, so the values checked
        ' after reopening can only have come from the form.
        Dim jci As clsDeklaracija = NovaDeklaracija(1)
        jci.RUB8P2 = ""
        jci.Naimenovanja(0).RUB31P4 = ""
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Try
            Using frm As New LogisticPro2.frmJCI
                frm.JCI = jci
                frm.Show()
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R8P2").Text = "Uvoznik iz obrasca"
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R31P4").Text = "Prvo naimenovanje"
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R35P1").Text = "12"
                Assert.True(frm.NijeSnimljen)

                ' Two added items bring the count to 3. After PrikaziPodatkeBIS(2), the assertions
                ' show R131P4 writing to item 2, and R231P4 and MRN2 writing to item 3.
                Pozovi(frm, "DodajNaimenovanje")
                Pozovi(frm, "DodajNaimenovanje")
                Assert.Equal(3, frm.JCI.Naimenovanja.Count)
                Pozovi(frm, "PrikaziPodatkeBIS", 2)
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R131P4").Text = "Drugo naimenovanje"
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R231P4").Text = "Trece naimenovanje"
                Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "MRN2").Text = "26RS000000000001"

                ' SnimiDeklaraciju returns True on success and clears NijeSnimljen.
                Assert.True(frm.SnimiDeklaraciju())
                Assert.False(frm.NijeSnimljen)
            End Using

            Dim otvorena As clsDeklaracija = user.OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal("Uvoznik iz obrasca", otvorena.RUB8P2)
            Assert.Equal(New String() {"Prvo naimenovanje", "Drugo naimenovanje", "Trece naimenovanje"}, otvorena.Naimenovanja.Select(Function(n) n.RUB31P4).ToArray())
            Assert.Equal(12D, otvorena.Naimenovanja(0).RUB35P1)
            Assert.Equal("26RS000000000001", otvorena.Naimenovanja(2).MRN)
            Using frm As New LogisticPro2.frmJCI
                frm.JCI = otvorena
                frm.Show()
                Assert.Equal("Uvoznik iz obrasca", Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R8P2").Text)
                Assert.Equal("Prvo naimenovanje", Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R31P4").Text)
                ' Loading a saved declaration into a new form must not mark it as changed.
                Assert.False(frm.NijeSnimljen)
            End Using
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    <Fact>
    Public Sub FrmJCI_PoljaSeUpisujuURubrikeKaoUPrikazu()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(1)
        Using frm As New LogisticPro2.frmJCI
            frm.JCI = jci
            frm.Show()
            Assert.False(frm.NijeSnimljen)

            ' Typing updates the declaration at once, without saving. The pairs do not match by
            ' name: RDP2 fills RUBDJP3, RDP3 fills RUBDJP2, R14P4_1 fills RUB14P4, R37P3 fills the
            ' item's RUB37P2, and R47P7 fills the base of the item's second calculation row.
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "RDP2").Text = "5"
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "RDP3").Text = "BG"
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R14P4_1").Text = "Zastupnik"
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R37P3").Text = "000"
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R47P7").Text = "117.150,00"

            Assert.Equal(5, jci.RUBDJP3)
            Assert.Equal("BG", jci.RUBDJP2)
            Assert.Equal("Zastupnik", jci.RUB14P4)
            Assert.Equal("000", jci.Naimenovanja(0).RUB37P2)
            Assert.Equal("117.150,00", jci.Naimenovanja(0).Obracuni(1).Osnovica)
            Assert.True(frm.NijeSnimljen)
        End Using
    End Sub

    ''' <summary>Jedinica TN i prazna neto masa: izlazak iz mase i iz jedinice prazni dopunsku količinu (kao KG).</summary>
    <Fact>
    Public Sub FrmJCI_TonePraznaMasaPrazniKolicinu()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI
            frm.JCI = NovaDeklaracija(1)
            frm.Show()
            Dim jedinica As Logistic.Controls.TextBoxEx = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R33P3")
            Dim masa As Logistic.Controls.TextBoxEx = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R38P1")
            Dim kolicina As Logistic.Controls.TextBoxEx = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R41P1")
            jedinica.Text = "TN"
            masa.Text = ""
            kolicina.Text = "1"
            ' The Leave handler is called directly with the field as sender. Whether it is the
            ' mass field or the unit field, R41P1 must be emptied when the unit is TN and the mass
            ' is empty.
            Pozovi(frm, "JCI_Leave", masa, EventArgs.Empty)
            Assert.Equal("", kolicina.Text)
            kolicina.Text = "1"
            Pozovi(frm, "JCI_Leave", jedinica, EventArgs.Empty)
            Assert.Equal("", kolicina.Text)
        End Using
    End Sub

    ''' <summary>Isto na dodatnom listu: jedinica TN i prazna bruto masa ne ruše izlazak iz polja.</summary>
    <Fact>
    Public Sub FrmJCI_BISTonePraznaMasaNeRusiIzlazak()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI
            frm.JCI = NovaDeklaracija(2)
            frm.Show()
            Pozovi(frm, "PrikaziPodatkeBIS", 2)
            Dim jedinica As Logistic.Controls.TextBoxEx = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R133P3")
            Dim masa As Logistic.Controls.TextBoxEx = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R138P1")
            jedinica.Text = "TN"
            masa.Text = ""
            ' Leaving both fields with TN and an empty mass must not throw. A mass of 2500 with TN
            ' then gives 2500 / 1000 = 2.5 in R141P1. The expected value goes through ToString, so
            ' the decimal separator follows the current culture.
            Pozovi(frm, "BIS_Leave", masa, EventArgs.Empty)
            Pozovi(frm, "BIS_Leave", jedinica, EventArgs.Empty)
            masa.Text = "2500"
            Pozovi(frm, "BIS_Leave", masa, EventArgs.Empty)
            Assert.Equal((2.5).ToString(), Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R141P1").Text)
        End Using
    End Sub

    ''' <summary>Strana 0 u polju za broj strane: poruka da nema tog dodatnog lista.</summary>
    <Fact>
    Public Sub FrmJCI_StranaNulaDajePoruku()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI
            frm.JCI = NovaDeklaracija(2)
            frm.Show()
            ' Sheet 0 does not exist, so entering it must produce a message containing "Ne postoji
            ' BIS" instead of showing a page.
            Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "txtBrojBIS").Text = "0"
            Using d As New NaloziTests.Dijalozi(NaloziTests.Dijalozi.Potvrdi)
                Pozovi(frm, "PrikaziObrazacZaUnetuVrednost")
                Assert.Contains(d.Poruke, Function(p) p.Contains("Ne postoji BIS"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FrmJCI_BrisanjeNaimenovanjaBriseIzBazeIPrenumerise()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(3)
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Try
            Using frm As New LogisticPro2.frmJCI
                frm.JCI = user.OtvoriDeklraciju(jci.BrojDokumenta)
                frm.Show()
                ' Specification rows are inserted straight into the table for items 2 and 3 of the
                ' saved declaration, so the delete can be checked against stored rows.
                Logistic.Data.DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje, RedniBroj, BrojIsprave) VALUES (@Broj, 2, 1, '22222'), (@Broj, 3, 1, '33333')", "@Broj", jci.BrojDokumenta)
                ' Removing an item from the list is enough to delete it in the database, with no
                ' save call. The form then shows the new count 002 in R5P1.
                frm.JCI.Naimenovanja.RemoveAt(1)
                Assert.Equal("002", Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R5P1").Text)
            End Using
            Dim otvorena As clsDeklaracija = user.OtvoriDeklraciju(jci.BrojDokumenta)
            Assert.Equal(New String() {"Roba 1", "Roba 3"}, otvorena.Naimenovanja.Select(Function(n) n.RUB31P4).ToArray())
            Assert.Equal(New Integer() {1, 2}, otvorena.Naimenovanja.Select(Function(n) n.RedniBroj).ToArray())
            ' The former item 3 is now item 2 and keeps 33333. The rows of the deleted item 2
            ' (22222) are gone, and nothing is left under number 3.
            Assert.Equal(New String() {"33333"}, user.UcitajSpecifikacijuIsprava(jci.BrojDokumenta, 2).SpecifikacijaIsprava.Select(Function(r) r.BrojIsprave).ToArray())
            Assert.Equal(0, user.UcitajSpecifikacijuIsprava(jci.BrojDokumenta, 3).SpecifikacijaIsprava.Count)
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Kopiraj u JCI bez neizabranog naimenovanja: preostalo naimenovanje dobija specifikaciju prethodnih
    ''' isprava svog naimenovanja u izvornoj JCI, pod svojim brojem u kopiji.
    ''' </summary>
    <Fact>
    Public Sub FrmJCI_KopijaBezNaimenovanjaNosiSpecifikacijuSvogNaimenovanja()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(3)
        ' Item 3 is flagged as having a specification, matching the row inserted for it below.
        jci.Naimenovanja(2).SpecifikacijaIsprava = True
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        ' kopija stays empty until a copy exists, so the Finally deletes a copy only when one was
        ' made.
        Dim kopija As String = ""
        Try
            Logistic.Data.DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje, RedniBroj, BrojIsprave) VALUES (@Broj, 2, 1, '22222'), (@Broj, 3, 1, '33333')", "@Broj", jci.BrojDokumenta)
            Using frm As New LogisticPro2.frmJCI, d As New PregledMeniTests.Dijalozi(DialogResult.Yes, DialogResult.OK)
                frm.JCI = user.OtvoriDeklraciju(jci.BrojDokumenta)
                frm.Show()
                ' Izabran = 0 leaves item 2 out of the copy. Source item 3 therefore becomes item
                ' 2 in the copy and must carry 33333 under that number.
                frm.JCI.Naimenovanja(1).Izabran = 0
                Pozovi(frm, "KopirajDeklaraciju")
                kopija = frm.JCI.BrojDokumenta
            End Using
            Assert.NotEqual(jci.BrojDokumenta, kopija)
            Assert.Equal(New String() {"33333"}, user.UcitajSpecifikacijuIsprava(kopija, 2).SpecifikacijaIsprava.Select(Function(r) r.BrojIsprave).ToArray())
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
            If kopija <> "" Then Call New clsPregledDokumenataUser().ObrisiDokument(kopija, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Nimen.: neoznačena naimenovanja (2. i 3. od četiri) se brišu sa svojom specifikacijom isprava,
    ''' a zadržana nose svoju pod novim brojem.
    ''' </summary>
    <Fact>
    Public Sub FrmJCI_IzborNaimenovanjaBriseSpecifikacijuIzbacenih()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(4)
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Try
            Logistic.Data.DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje, RedniBroj, BrojIsprave) VALUES (@Broj, 2, 1, '22222'), (@Broj, 3, 1, '33333'), (@Broj, 4, 1, '44444')", "@Broj", jci.BrojDokumenta)
            Using frm As New LogisticPro2.frmJCI, d As New PregledMeniTests.Dijalozi(DialogResult.OK, DialogResult.Yes)
                ' The callback acts only on the item-selection dialog. It checks the first and
                ' last of the four items and confirms with OK.
                d.Popuni = Sub(f)
                               If Not TypeOf f Is LogisticPro2.frmIzborNaimenovanja Then Exit Sub
                               For i As Integer = 0 To 3
                                   Kontrola(Of CheckedListBox)(f, "lstNaimenovanja").SetItemChecked(i, i = 0 OrElse i = 3)
                               Next
                               Kontrola(Of Button)(f, "cmdOk").PerformClick()
                           End Sub
                frm.JCI = user.OtvoriDeklraciju(jci.BrojDokumenta)
                frm.Show()
                Pozovi(frm, "PrikaziIzborNaimenovanja")
                ' Unchecked items 2 and 3 leave the form's list before saving. The stored result
                ' is Roba 1 and Roba 4, with 44444 renumbered under 2.
                Assert.Equal(2, frm.JCI.Naimenovanja.Count)
                Assert.True(frm.SnimiDeklaraciju())
            End Using
            Assert.Equal(New String() {"Roba 1", "Roba 4"}, user.OtvoriDeklraciju(jci.BrojDokumenta).Naimenovanja.Select(Function(n) n.RUB31P4).ToArray())
            Assert.Equal(New String() {"44444"}, user.UcitajSpecifikacijuIsprava(jci.BrojDokumenta, 2).SpecifikacijaIsprava.Select(Function(r) r.BrojIsprave).ToArray())
            ' No specification row is left under any number other than 2, so the rows of the
            ' dropped items, 22222 and 33333, were deleted with them.
            Assert.Equal(0, CInt(Logistic.Data.DBPristup.VratiVrednost("SELECT COUNT(*) FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Broj AND RBNaimenovanje <> 2", "@Broj", jci.BrojDokumenta)))
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub

    <Fact>
    Public Sub FrmJCI_OdustanakOdIzboraNaimenovanjaZadrzavaSva()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI, d As New PregledMeniTests.Dijalozi(DialogResult.OK, DialogResult.No)
            ' The helper is built with DialogResult.OK and DialogResult.No. In that setup the
            ' unchecked second item is not dropped, and both items keep Izabran = 1.
            d.Popuni = Sub(f)
                           If Not TypeOf f Is LogisticPro2.frmIzborNaimenovanja Then Exit Sub
                           Kontrola(Of CheckedListBox)(f, "lstNaimenovanja").SetItemChecked(1, False)
                           Kontrola(Of Button)(f, "cmdOk").PerformClick()
                       End Sub
            frm.JCI = NovaDeklaracija(2)
            frm.Show()
            Pozovi(frm, "PrikaziIzborNaimenovanja")
            Assert.Equal(New Integer() {1, 1}, frm.JCI.Naimenovanja.Select(Function(n) n.Izabran).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub FrmJCI_TasteriF4DatumIF8Zakljucavanje()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI
            frm.JCI = NovaDeklaracija(1)
            frm.Show()
            Dim r54p2 = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R54P2")
            ' F4 writes today's date as dd.MM.yyyy into both the field and RUB54P2.
            Pozovi(frm, "JCI_KeyDown", r54p2, New KeyEventArgs(Keys.F4))
            Assert.Equal(Date.Now.ToString("dd.MM.yyyy"), r54p2.Text)
            Assert.Equal(Date.Now.ToString("dd.MM.yyyy"), frm.JCI.RUB54P2)

            Dim r8p2 = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R8P2")
            ' F8 locks the field, marking both the control and its clsPoljeOpis tag as blocked.
            Pozovi(frm, "JCI_KeyDown", r8p2, New KeyEventArgs(Keys.F8))
            Assert.True(r8p2.Blokirano)
            Assert.Equal(1, CType(r8p2.Tag, clsPoljeOpis).Blokirano)
        End Using
    End Sub

    <Fact>
    Public Sub FrmJCI_ProveraTekstaDozvoljavaSamoNasaSlova()
        PripremiProgram()
        Using frm As New LogisticPro2.frmJCI
            ' The result is False for text made of local letters and True for text with
            ' guillemets. True therefore marks text that contains a character outside the allowed
            ' set.
            Assert.False(CBool(Pozovi(frm, "ProveriKaraktereTeksta", "Čokolada, šećer i đumbir - Žabalj")))
            Assert.True(CBool(Pozovi(frm, "ProveriKaraktereTeksta", "Kafa « pržena »")))
        End Using
    End Sub

    <Fact>
    Public Sub FrmPregledNaimenovanja_IzmenaUTabeliSeVracaUNaimenovanja()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(2)
        Using frm As New LogisticPro2.frmPregledNaimenovanja
            frm.JCI = jci
            ' The grid's DataSource is a DataTable built from the items. Row 1 corresponds to item
            ' 2.
            Dim tabela As DataTable = CType(Kontrola(Of DataGridView)(frm, "dtgvNaimenovanja").DataSource, DataTable)
            tabela.Rows(1)("Cena") = 2500D
            tabela.Rows(1)("TrgovackiNaziv") = "Ispravljen naziv"
            ' Snimi writes the table back: Cena into RUB42P1 and TrgovackiNaziv into RUB31P4. The
            ' untouched item 1 keeps 1000.
            Pozovi(frm, "Snimi")
        End Using
        Assert.Equal(2500D, jci.Naimenovanja(1).RUB42P1)
        Assert.Equal("Ispravljen naziv", jci.Naimenovanja(1).RUB31P4)
        Assert.Equal(1000D, jci.Naimenovanja(0).RUB42P1)
    End Sub

    <Fact>
    Public Sub FrmPregledNaimenovanja_PraznaCelijaSeSnimaKaoPrazna()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(2)
        Using frm As New LogisticPro2.frmPregledNaimenovanja
            frm.JCI = jci
            Dim tabela As DataTable = CType(Kontrola(Of DataGridView)(frm, "dtgvNaimenovanja").DataSource, DataTable)
            ' Obrisane ćelije zemlje porekla i dopunske jedinice u gridu su DBNull.
            tabela.Rows(0)("ZP") = DBNull.Value
            tabela.Rows(0)("DopJedinica") = DBNull.Value
            tabela.Rows(1)("Cena") = 2500D
            Pozovi(frm, "Snimi")
        End Using
        ' DBNull cells come back as an empty string in RUB34P1 and as zero in RUB41P1. The edited
        ' price in row 1 is still saved.
        Assert.Equal("", jci.Naimenovanja(0).RUB34P1)
        Assert.Equal(0D, jci.Naimenovanja(0).RUB41P1)
        Assert.Equal(2500D, jci.Naimenovanja(1).RUB42P1)
    End Sub

    <Fact>
    Public Sub FrmKalkulatorAkcizeAlkohol_PraznoPoljeRacunaNulu()
        ' This test runs the calculator without PripremiProgram, so no database or shared fields
        ' are set up.
        Using frm As New LogisticPro2.frmKalkulatorAkcizeAlkohol
            Dim kolicina As TextBox = Kontrola(Of TextBox)(frm, "txtKolicina")
            kolicina.Text = "12"
            Kontrola(Of TextBox)(frm, "txtAklohol").Text = "40"
            Kontrola(Of TextBox)(frm, "txtPakovanje").Text = "1"
            ' Quantity 12, strength 40 and packaging 1 must give 4.8. The result is read back with
            ' CDec, so it must parse as a number in the current culture.
            Pozovi(frm, "txt_Leave", kolicina, EventArgs.Empty)
            Assert.Equal(4.8D, CDec(Kontrola(Of TextBox)(frm, "txtIznosAkcize").Text))
            ' Obrisana količina: iznos je nula, ne prethodni.
            kolicina.Text = ""
            Pozovi(frm, "txt_Leave", kolicina, EventArgs.Empty)
            Assert.Equal(0D, CDec(Kontrola(Of TextBox)(frm, "txtIznosAkcize").Text))
        End Using
    End Sub

    <Fact>
    Public Sub FrmObracunDazbina_ObracunPunjenjeRubrike47()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(2)
        ' RUB22P2 is set to the sum of item prices, 1000 + 2000 = 3000.
        jci.RUB22P2 = jci.SumaCenaNaimenovanja

        Using frm As New LogisticPro2.frmObracunDazbina
            ' The form gets a copy made by Kopiraj. The later check that jci's item 2 still has an
            ' empty Vrsta shows the calculation left the original untouched.
            frm.JCI = jci.Kopiraj()
            frm.Show()
            Pozovi(frm, "IzvrsiObracun")

            Dim n2 As clsNaimenovanje = frm.JCI.Naimenovanja(1)
            Assert.Equal("01", n2.Obracuni(0).Vrsta)
            Assert.Equal("09", n2.Obracuni(1).Vrsta)
            Assert.Contains("Naimenovanje broj 2", Kontrola(Of RichTextBox)(frm, "rchTroskovi").Text)
            ' R47P1 shows the first levy code of the displayed item. Selecting index 1 in
            ' cboNaimenovanja then shows item 2's RUB46P1 in "n" format.
            Assert.Equal("01", Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "R47P1").Text)
            Assert.Equal("", jci.Naimenovanja(1).Obracuni(0).Vrsta)
            Kontrola(Of ComboBox)(frm, "cboNaimenovanja").SelectedIndex = 1
            Assert.Equal(n2.RUB46P1.ToString("n"), Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "txtStatistickaVrednost").Text)
            frm.DialogResult = DialogResult.OK
        End Using
    End Sub

    <Fact>
    Public Sub FrmObracunDazbina_IzborAkcizeBezIzboraOstavljaSifru()
        PripremiProgram()
        Using frm As New LogisticPro2.frmObracunDazbina
            frm.JCI = NovaDeklaracija(1)
            frm.JCI.Naimenovanja(0).SifraAkciza = "A1"
            frm.Show()
            Using d As New NaloziTests.Dijalozi(Sub(f)
                                                    ' The chooser callback enters a code that is not in
                                                    ' the codebook and calls PrebaciPodatke. The code
                                                    ' already on the item, A1, must remain in both the
                                                    ' field and the item.
                                                    f.Controls.Find("txtSifra", True)(0).Text = "ZZZZ"
                                                    f.GetType().GetMethod("PrebaciPodatke", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
                                                End Sub)
                Pozovi(frm, "IzaberiAkcizu")
            End Using
            Assert.Equal("A1", Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "txtSifraAkciza").Text)
            Assert.Equal("A1", frm.JCI.Naimenovanja(0).SifraAkciza)
        End Using
    End Sub

    <Fact>
    Public Sub FrmNalogCarinjenje_DodajStavkeDodajeUnetBrojStavki()
        PripremiProgram()
        Dim ds As DSNalogCarinjenje = NaloziTests.NovaSpecifikacija()
        Try
            Using frm As New LogisticPro2.frmNalogCarinjenje
                frm.Nalog = ds
                ' The Load handler is called directly because this form is never shown.
                Pozovi(frm, "frmNalogCarinjenje_Load", frm, EventArgs.Empty)
                Using d As New NaloziTests.Dijalozi(Sub(f)
                                                        ' The number dialog receives 3 and is confirmed, so
                                                        ' three items must be added to the order's dataset.
                                                        f.Controls.Find("txtBrojStavki", True)(0).Text = "3"
                                                        CType(f.Controls.Find("cmdOK", True)(0), IButtonControl).PerformClick()
                                                    End Sub)
                    Pozovi(frm, "DodajViseStavki")
                End Using
                Assert.Equal(3, ds.NalogCarinjenjeStavka.Count)
            End Using
        Finally
            ' The order created by NaloziTests.NovaSpecifikacija is removed by its NalogID even
            ' when the test fails.
            NaloziTests.ObrisiSpecifikaciju(ds.NalogCarinjenje(0).NalogID)
        End Try
    End Sub

    <Fact>
    Public Sub FrmDodajStavkeBroj_BrojVeciOdIntegeraDajePoruku()
        PripremiProgram()
        Using frm As New LogisticPro2.frmDodajStavkeBroj
            frm.Show()
            ' 99999999999 is larger than Integer.MaxValue (2,147,483,647). The message must
            ' mention 500, and the dialog must not close with OK.
            Kontrola(Of TextBox)(frm, "txtBrojStavki").Text = "99999999999"
            Using d As New NaloziTests.Dijalozi(NaloziTests.Dijalozi.Potvrdi)
                Pozovi(frm, "PotvrdiUnos")
                Assert.Contains(d.Poruke, Function(p) p.Contains("500"))
            End Using
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub FrmIzborGarancije_PosleFilteraBezRedovaBiraDruguGaranciju()
        PripremiProgram()
        Dim user As New clsGarancijaUser
        Dim ds As DSGarancije = user.UcitajGaraciju()
        For Each broj As String In {"T3-G1", "T3-G2"}
            ' Two guarantees with numbers starting T3-G are added to the rows UcitajGaraciju
            ' returned, and all are saved together.
            ds.Garancija.AddGarancijaRow(ds.Garancija.NewGarancijaRow())
            With ds.Garancija(ds.Garancija.Count - 1)
                .TipGarancije = 1 : .PIB = "100000001" : .SifraCO = "10100" : .BrojGarancije = broj : .Godina = "2026" : .Opis = "" : .Svrha = "Tranzit"
            End With
        Next
        user.SnimiGaranciju(ds)
        Try
            Using frm As New LogisticPro2.frmIzborGarancije
                frm.Show()
                Dim filter = Kontrola(Of Logistic.Controls.TextBoxEx)(frm, "txtBrojFilter")
                ' Filter T3-GX matches no row. Pressing Up while nothing matches is the case under
                ' test.
                filter.Text = "T3-GX"
                Pozovi(frm, "txtTipFilter_KeyDown", filter, New KeyEventArgs(Keys.Up))
                filter.Text = "T3-G"
                ' With the filter text back to T3-G, row index 1 is selected, and PrebaciPodatke
                ' must return the second guarantee, T3-G2.
                Kontrola(Of Logistic.Controls.DataGridEx)(frm, "dtgGarancije").CurrentRowIndex = 1
                Pozovi(frm, "PrebaciPodatke")
                Assert.Equal("T3-G2", frm.BrojGarancije)
            End Using
        Finally
            ' Cleanup uses the T3-G prefix to remove both guarantees.
            Logistic.Data.DBPristup.IzvrsiKomandu("DELETE FROM Garancija WHERE BrojGarancije LIKE 'T3-G%'")
        End Try
    End Sub

    <Fact>
    Public Sub FrmSpecifikacije_RedoviDodatiSaNoviSeSnimajuRedom()
        PripremiProgram()
        Const Broj As String = "T3-SPEC-1"
        Try
            Using frm As New LogisticPro2.frmSpecifikacijaVozila
                frm.BrojDeklaracije = Broj
                frm.Show()
                For Each reg As String In {"BG123AA", "NS456BB"}
                    ' Each cmdNovi click adds a row whose cell becomes current, so the value goes
                    ' into the new row. The reload expects the rows in the order they were typed.
                    Kontrola(Of Button)(frm, "cmdNovi").PerformClick()
                    Kontrola(Of DataGridView)(frm, "dtgvVozila").CurrentCell.Value = reg
                Next
                Kontrola(Of Button)(frm, "cmdSnimi").PerformClick()
            End Using
            Using frm As New LogisticPro2.frmSpecfikacijaPrethodnihIsprava
                frm.BrojDeklaracije = Broj
                frm.Show()
                For Each ci As String In {"10100", "10200"}
                    Kontrola(Of Button)(frm, "cmdNovi").PerformClick()
                    Kontrola(Of DataGridView)(frm, "dtgvIsprave").CurrentCell.Value = ci
                Next
                Kontrola(Of Button)(frm, "cmdSnimi").PerformClick()
            End Using
            Dim user As New clsJCIUser
            Assert.Equal(New String() {"BG123AA", "NS456BB"}, user.UcitajSpecifikacijuVozila(Broj).SpecifikacijaVozila.Select(Function(r) r.RegBroj).ToArray())
            ' The prior-document rows are read back for item 1.
            Assert.Equal(New String() {"10100", "10200"}, user.UcitajSpecifikacijuIsprava(Broj, 1).SpecifikacijaIsprava.Select(Function(r) r.CarinskaIspostava).ToArray())
        Finally
            Logistic.Data.DBPristup.IzvrsiKomandu("DELETE FROM SpecifikacijaVozila WHERE BrojDeklaracije = @Broj", "@Broj", Broj)
            Logistic.Data.DBPristup.IzvrsiKomandu("DELETE FROM SpecifikacijaIsprava WHERE BrojDeklaracije = @Broj", "@Broj", Broj)
        End Try
    End Sub

    <Fact>
    Public Sub FrmPrilozeneIsprave_KopiraneIspraveSeNalepljujuUDruguDeklaraciju()
        PripremiProgram()
        ' The shared copy list is reset so documents copied by an earlier test cannot be pasted
        ' here.
        GetType(LogisticPro2.frmJCI).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("ListaKopiranihIsprava").SetValue(Nothing, Nothing)
        Dim izvor As clsDeklaracija = NovaDeklaracija(1)
        Using frm As New LogisticPro2.frmPrilozeneIsprave
            frm.Naimenovanje = izvor.Naimenovanja(0)
            frm.JCI = izvor
            frm.Show()
            For Each sifra As String In {"380", "271"}
                Kontrola(Of Button)(frm, "cmdNovi").PerformClick()
                Kontrola(Of DataGridView)(frm, "dtgvIsprave").CurrentCell.Value = sifra
            Next
            ' cmdKopiraj puts both documents into the shared copy list, and cmdOk writes the grid
            ' into the source item.
            Kontrola(Of Button)(frm, "cmdKopiraj").PerformClick()
            Kontrola(Of Button)(frm, "cmdOk").PerformClick()
        End Using
        Assert.Equal(New String() {"380", "271"}, izvor.Naimenovanja(0).PrilozeneIsprave.Select(Function(p) p.Sifra).ToArray())

        Dim cilj As clsDeklaracija = NovaDeklaracija(1)
        Using frm As New LogisticPro2.frmPrilozeneIsprave
            frm.Naimenovanje = cilj.Naimenovanja(0)
            frm.JCI = cilj
            frm.Show()
            Using d As New NaloziTests.Dijalozi(Sub(f)
                                                    ' In the paste chooser, the callback marks entry 1,
                                                    ' the second copied document, and picks it. Only 271
                                                    ' therefore reaches the target item.
                                                    Pozovi(f, "ObeleziStavku", 1)
                                                    Pozovi(f, "IzaberiIspravu")
                                                End Sub)
                Kontrola(Of Button)(frm, "cmdNalepi").PerformClick()
            End Using
            Kontrola(Of Button)(frm, "cmdOk").PerformClick()
        End Using
        Assert.Equal(New String() {"271"}, cilj.Naimenovanja(0).PrilozeneIsprave.Select(Function(p) p.Sifra).ToArray())
    End Sub

    ''' <summary>Nalepi bez kopiranih isprava: razmak u praznom spisku ne menja ništa.</summary>
    <Fact>
    Public Sub FrmKopiranjeIsprava_RazmakBezKopiranihIspravaNeRusi()
        PripremiProgram()
        Dim lista As Reflection.FieldInfo = GetType(LogisticPro2.frmJCI).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField("ListaKopiranihIsprava")
        lista.SetValue(Nothing, Nothing)
        Using frm As New LogisticPro2.frmKopiranjeIsprava
            frm.Show()
            ' Space on an empty copy list must not throw and must leave the shared list as
            ' Nothing.
            Pozovi(frm, "frmKopiranjeNaimenovanja_KeyDown", frm, New KeyEventArgs(Keys.Space))
            Assert.Null(lista.GetValue(Nothing))
        End Using
    End Sub

    ''' <summary>Rubrika 44 bez tekućeg reda: dva izbora rešenja KC (F4) daju jedan red sa rešenjem.</summary>
    <Fact>
    Public Sub FrmPrilozeneIsprave_DvaIzboraResenjaKCDajuJedanRed()
        PripremiProgram()
        Using frm As New LogisticPro2.frmPrilozeneIsprave
            frm.Naimenovanje = New clsNaimenovanje
            frm.PIB = "101987654"
            frm.Postupak = "40"
            frm.Show()
            ' Each cmdResenjeKC click opens a chooser, and this callback selects its first row and
            ' presses Enter. Two picks with no current row in the grid must give one row, not two,
            ' and no message.
            Dim izbor As Action(Of Form) = Sub(kc)
                                               Dim grid As DataGridView = Kontrola(Of DataGridView)(kc, "dtgvSifarnik")
                                               grid.CurrentCell = grid.Rows(0).Cells(0)
                                               Pozovi(kc, "frmSifarnikKC_KeyDown", kc, New KeyEventArgs(Keys.Enter))
                                           End Sub
            Using d As New NaloziTests.Dijalozi(izbor, izbor)
                Kontrola(Of Button)(frm, "cmdResenjeKC").PerformClick()
                Kontrola(Of Button)(frm, "cmdResenjeKC").PerformClick()
                Assert.Empty(d.Poruke)
            End Using
            Assert.Equal(1, Kontrola(Of DataGridView)(frm, "dtgvIsprave").Rows.Count)
            Assert.Equal("148-01-2026", CStr(Kontrola(Of DataGridView)(frm, "dtgvIsprave").Rows(0).Cells("BrojDok").Value))
        End Using
    End Sub

    ''' <summary>Brisanje naimenovanja koje baza ne primi: naimenovanje se vraća, a brojevi ostaju 1, 2, 3.</summary>
    <Fact>
    Public Sub FrmJCI_NeuspeloBrisanjeNaimenovanjaVracaBrojeve()
        PripremiProgram()
        Dim jci As clsDeklaracija = NovaDeklaracija(3)
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Try
            Using frm As New LogisticPro2.frmJCI
                frm.JCI = user.OtvoriDeklraciju(jci.BrojDokumenta)
                frm.Show()
                Dim veza As String = Logistic.Data.DBPristup.ConnString
                ' Only the database name is changed, to one that does not exist, so the delete
                ' triggered by RemoveAt fails in the database.
                Logistic.Data.DBPristup.ConnString = New MySqlConnector.MySqlConnectionStringBuilder(veza) With {.Database = "nema_baze"}.ConnectionString
                Try
                    Using d As New NaloziTests.Dijalozi(NaloziTests.Dijalozi.Potvrdi)
                        frm.JCI.Naimenovanja.RemoveAt(1)
                        ' Exactly one message is shown for the failed delete.
                        Assert.Single(d.Poruke)
                    End Using
                Finally
                    ' The real connection string is restored before the outer Finally deletes the
                    ' declaration.
                    Logistic.Data.DBPristup.ConnString = veza
                End Try
                ' The removed item is put back, and the numbers stay 1, 2, 3 instead of being
                ' renumbered to 1, 2.
                Assert.Equal(New String() {"Roba 1", "Roba 2", "Roba 3"}, frm.JCI.Naimenovanja.Select(Function(n) n.RUB31P4).ToArray())
                Assert.Equal(New Integer() {1, 2, 3}, frm.JCI.Naimenovanja.Select(Function(n) n.RedniBroj).ToArray())
            End Using
        Finally
            Call New clsPregledDokumenataUser().ObrisiDokument(jci.BrojDokumenta, 1)
        End Try
    End Sub
#End Region

End Class
