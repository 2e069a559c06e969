Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Šifarnici: učitavanje u clsSifarnik iz baze logistic_test (db/data.sql), pravila clsSifarnik na
''' koja se oslanja obračun (stopa po zemlji sporazuma, PDV, akciza, sezonska stopa) i poslovi
''' šifarnika kroz Logistic.User. Testovi koji upisuju brišu svoje redove.
''' </summary>
Public Class SifarniciTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for every Fact, so this constructor runs before
    ''' each test and each one starts with a connection to the test database.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
    End Sub

#Region "Učitavanje"

    <Fact>
    Public Sub UcitajSifarnike_PuniSveSifarnikeIzBaze()
        ' A single call loads every code list into one clsSifarnik. The assertions below each
        ' probe one lookup, so a failure points at the table behind that lookup.
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()

        ' The lookup gets the lower-case code "rs" and must still return the name. The second
        ' argument, 2, picks the code-list type that the code belongs to.
        Assert.Equal("Srbija", sif.VratiNazivZaSifru("rs", 2))
        Assert.Equal("Jedinice mere", sif.VratiNazivZaTipSifarnika(10))
        Assert.True(sif.ProveriJM("KG"))
        Assert.False(sif.ProveriJM("XX"))
        Assert.True(sif.ProveriZemlju("DE"))
        Assert.True(sif.ProveriZemljuEU("DE"))
        Assert.False(sif.ProveriZemljuEU("RS"))
        Assert.True(sif.ProveriZemljuEAEU1("RU"))
        Assert.True(sif.ProveriZemljuEAEU2("AM"))
        ' VrstaDokumentaZaPosao returns a number, but the in-memory PosaoZaPostupak returns the
        ' text "2". The database variant tested in VratiPosaoZaPostupak_IzBaze returns an Integer,
        ' so callers must compare against the matching type.
        Assert.Equal(1, sif.VrstaDokumentaZaPosao(2))
        Assert.Equal("IMA", sif.SifraZaPostupak(40))
        Assert.Equal("2", sif.PosaoZaPostupak(40))
        Assert.True(sif.ProveriPostupak(10))
        Assert.Equal("C4", sif.SifraDokumentaZaPostupak(40))
        ' The PIB lookup returns a whole komintent object, and only its Naziv is checked here.
        Assert.Equal("Beo Import d.o.o.", sif.KomintentZaPIB("101987654").Naziv)
        Assert.Equal(20D, sif.VratiStopuZaSifruPoreza("P20"))
        ' Tariff-keyed lookups take the 12-digit code without spaces, unlike the spaced
        ' TarifnaOznaka column read in IzborTBKC_OpsegTarifnihBrojeva.
        Assert.Equal(25D, sif.PPDazbinaZaTBroj("070200000000"))
        Assert.Equal(2.9D, sif.NaknadaRezerveZaTBroj("271012410000"))
        Assert.Equal(10D, sif.NaknadaEEZaTBroj("847130000000"))
        Assert.Equal(30.36D, sif.NaknadaEkoTaksuZaTBroj("870323199000"))
        Assert.True(sif.DerivatNafte("271012410000"))
        ' The quota rate is keyed by both the tariff code and a quota code, so the same tariff can
        ' carry different rates under different quotas.
        Assert.Equal(5D, sif.KvotaStopaZaTB("070200000000", "TRK1"))
        ' The second argument selects which document entry is returned for the tariff.
        Assert.Equal("Fitosanitarni sertifikat", sif.IspraveZaTB("070200000000", 2))
    End Sub

    ''' <summary>
    ''' Pregledi ostaju skraćeni na redove sa vrednošću i njihova zaglavlja, jer ih učitavač
    ''' postavlja posle osnovnih šifarnika.
    ''' </summary>
    <Fact>
    Public Sub UcitajSifarnike_PreglediIAneksiSuSkraceni()
        ' A fresh load is used, so the DefaultView filters counted below are the ones the loader
        ' sets, not filters left behind by another test.
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()

        ' Paradajz, i nova vozila sa tri zaglavlja iznad.
        Assert.Equal(5, sif.PPDazbinePregled.vPPDazbine.DefaultView.Count)
        ' The seasonal overview shows only one row, so no header rows are counted for it, unlike
        ' the excise and tax overviews.
        Assert.Equal(1, sif.SezonskeStopePregled.vSezonskeStope.DefaultView.Count)
        ' Kafa, pivo i benzin sa svojim zaglavljima.
        Assert.Equal(7, sif.AkcizePregled.vAkcize.DefaultView.Count)
        ' Each annex has its own view. 01A shows four rows, 03A shows one and 12V shows none, so
        ' an annex with no data must still load as an empty view.
        Assert.Equal(4, sif.AneksEU01A.EUPovlastica.DefaultView.Count)
        Assert.Equal(1, sif.AneksEU03A.EUPovlastica.DefaultView.Count)
        Assert.Equal(0, sif.AneksEU12V.EUPovlastica.DefaultView.Count)
    End Sub

#End Region

#Region "Pravila obračuna"

    <Fact>
    Public Sub CarinskaStopa_PoZemljiSporazuma()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()

        ' The base rate for the tariff is 12.5. The agreement variant then gives 0 for BA and US,
        ' and 12.5 for RU, which matches the base rate.
        Assert.Equal(12.5D, sif.CarinskaStopaZaTB("870323199000"))
        Assert.Equal(0D, sif.CarinskaStopaSporazum("870323199000", "BA"))
        Assert.Equal(12.5D, sif.CarinskaStopaSporazum("870323199000", "RU"))
        Assert.Equal(0D, sif.CarinskaStopaSporazum("870323199000", "US"))
        ' For the same tariff and US, the first agreement variant returns 0 and the second returns
        ' -1. Callers must pick the variant whose "no agreement" value they handle.
        Assert.Equal(-1D, sif.CarinskaStopaSporazum2("870323199000", "US"))
        Assert.Equal(30D, sif.CarinskaStopaProcenatEUZaTB("070200000000"))
        ' An unknown tariff throws. Assert.Throws(Of Exception) matches the exact type only, so
        ' this also fixes that the thrown type is plain Exception and not a subclass. The message
        ' carries the code in parentheses.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() sif.CarinskaStopaZaTB("999999999900"))
        Assert.Equal("Ne postoji tarifna oznaka! (999999999900)", ex.Message)
    End Sub

    <Fact>
    Public Sub Povlastica_PoZemlji_EUiKvota()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()

        ' For one tariff the preference code depends on origin: BA gives CF, DE gives the EU annex
        ' code and US gives an empty string.
        Assert.Equal("CF", sif.VratiPovlasticuZaTB("870323199000", "BA"))
        Assert.Equal("EU01A", sif.VratiPovlasticuZaTB("870323199000", "DE"))
        Assert.Equal("", sif.VratiPovlasticuZaTB("870323199000", "US"))
        ' Kvota za istu oznaku i zemlju menja povlasticu iz tarife.
        Assert.Equal("RUK1", sif.VratiPovlasticuZaTB("870323199000", "RU"))
        ' For an unknown tariff, VratiPovlasticuZaTB returns "" rather than throwing, unlike
        ' CarinskaStopaZaTB above.
        Assert.Equal("", sif.VratiPovlasticuZaTB("999999999900", "DE"))
    End Sub

    <Fact>
    Public Sub PDVIAkciza_ZaTarifnuOznaku()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()
        ' These are filled through ByRef by the four-argument AkcizaZaTBroj overload.
        Dim iznos, procenat As Decimal
        Dim jm As String = ""

        Assert.Equal(10D, sif.PDVStopaZaTB("070200000000"))
        ' This code differs from the tariff used elsewhere only in its last digit, and it gets 20
        ' against 10 for the produce tariff. VAT is therefore read per full code.
        Assert.Equal(20D, sif.PDVStopaZaTB("870323199001"))
        ' The one-argument overload takes a tariff code and returns the amount directly. The
        ' four-argument overload takes an excise code such as B1 and reports success as a Boolean.
        Assert.Equal(74.34D, sif.AkcizaZaTBroj("271012410000"))
        Assert.Equal("B1", sif.VratiSifruAkcizeZaTB("271012410000"))
        Assert.True(sif.AkcizaZaTBroj("B1", iznos, procenat, jm))
        Assert.Equal(74.34D, iznos)
        Assert.Equal("LI", jm)
        ' An unknown excise code returns False without throwing, whereas an unknown tariff in the
        ' one-argument overload throws, as the next line checks.
        Assert.False(sif.AkcizaZaTBroj("X9", iznos, procenat, jm))
        Assert.Throws(Of Exception)(Function() sif.AkcizaZaTBroj("999999999900"))
    End Sub

    <Fact>
    Public Sub VratiVrednostiZaTarifnuOznaku_UvozIzZemljeVanEU()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()
        ' These outputs are written through ByRef, so they start as empty strings rather than
        ' Nothing.
        Dim jm As String = "", rezim As String = "", porez As String = "", povlastica As String = "", akciza As String = ""
        Dim stopa As Decimal

        ' The call passes the tariff code, the argument 2 and origin BA. Unit, regime, tax code,
        ' rate, preference and excise come back through the ByRef parameters.
        sif.VratiVrednostiZaTarifnuOznaku("870323199000", 2, "BA", jm, rezim, porez, stopa, povlastica, akciza)

        Assert.Equal("KO", jm)
        Assert.Equal("P20", porez)
        ' The rate output is the base tariff rate, 12.5, not the BA agreement rate of 0 seen
        ' earlier. The preference CF is reported separately, so applying it is left to the caller.
        Assert.Equal(12.5D, stopa)
        Assert.Equal("CF", povlastica)
    End Sub

    ''' <summary>
    ''' Sezonska stopa važi od DatumOD do kraja dana DatumDO; van perioda je -1.
    ''' </summary>
    <Fact>
    Public Sub SezonskaStopa_PoDatumu()
        ' The object is built directly instead of loaded, so the seasonal rows can be dated
        ' relative to today and the test does not age.
        Dim sif As New Logistic.Biznis.clsSifarnik
        Dim ds As New DSSezonskeStope
        Dim red As DSSezonskeStope.SezonskeStopeRow = ds.SezonskeStope.NewSezonskeStopeRow
        red.TarifniBroj = "070200000000"
        red.RedniBroj = 0
        ' The first period runs from ten days ago up to today. Because the end date covers the
        ' whole day, today still falls inside and the lookup returns 30.
        red.DatumOD = Date.Today.AddDays(-10).ToString("yyyy-MM-dd")
        red.DatumDO = Date.Today.ToString("yyyy-MM-dd")
        red.Stopa = 30
        ds.SezonskeStope.AddSezonskeStopeRow(red)
        red = ds.SezonskeStope.NewSezonskeStopeRow
        red.TarifniBroj = "080810000000"
        red.RedniBroj = 0
        ' The second period starts tomorrow, so today is before DatumOD and the lookup returns -1.
        red.DatumOD = Date.Today.AddDays(1).ToString("yyyy-MM-dd")
        red.DatumDO = Date.Today.AddDays(30).ToString("yyyy-MM-dd")
        red.Stopa = 20
        ds.SezonskeStope.AddSezonskeStopeRow(red)
        ' Assigning the dataset replaces the seasonal rates, and the lookups below read only these
        ' two rows.
        sif.SezonskeStope = ds

        Assert.Equal(30D, sif.SezonskaStopaZaTBroj("070200000000"))
        Assert.Equal(-1D, sif.SezonskaStopaZaTBroj("080810000000"))
        ' A tariff with no row at all also gives -1, the same value as a date outside the period.
        Assert.Equal(-1D, sif.SezonskaStopaZaTBroj("090121000000"))
    End Sub

#End Region

#Region "Poslovi šifarnika"

    ''' <summary>
    ''' frmSifarnik: izbor iz opšteg šifarnika po tipu i početku šifre.
    ''' </summary>
    <Fact>
    Public Sub Sifarnik_FilterPoTipuISifri()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()
        ' A separate DataView is used so its RowFilter does not change the table's DefaultView,
        ' which other code reads.
        Dim dv As New DataView(sif.Sifarnik.Sifarnik)

        ' In a DataView filter, LIKE 'B*' is a prefix match; two type-2 codes starting with B are
        ' expected.
        dv.RowFilter = "SifarnikTip = 2 AND Sifra LIKE 'B*'"
        Assert.Equal(2, dv.Count)
        dv.RowFilter = "SifarnikTip = 3 AND Vrednost LIKE '*dolar*'"
        ' dv(0) assumes the filter matched at least one row; with no match this line throws before
        ' the assertion.
        Assert.Equal("USD", dv(0)("Sifra"))
    End Sub

    ''' <summary>
    ''' frmAdresar: novi komintent, izmena, brisanje; prazan naziv se ne snima.
    ''' </summary>
    <Fact>
    Public Sub Adresar_NoviIzmenaBrisanje()
        Dim u As New clsKomintentUser
        Dim k As New clsKomintent
        k.Naziv = "Test Adresar d.o.o."
        k.PIB = "100000001"
        k.Mesto = "Niš"
        k.Zemlja = "RS"
        ' A komintent with KomintentID 0 is inserted, and the save writes the new ID back into the
        ' object, as the next assertion checks.
        u.SnimiKomintenta(k)
        Try
            Assert.NotEqual(0, k.KomintentID)
            k.Mesto = "Subotica"
            ' The second save, now with a nonzero ID, updates the same row instead of inserting
            ' another one.
            u.SnimiKomintenta(k)
            Dim red As DSAdresar.KomintentRow = New clsSifarnikUser().PopuniAdresar().Komintent.First(Function(r) r.KomintentID = k.KomintentID)
            Assert.Equal("Subotica", red.Mesto)
            ' The Zemlja property is stored and read back through the adresar column ZP.
            Assert.Equal("RS", red.ZP)
        Finally
            ' Deletion sits in Finally, so the test row is removed even when an assertion fails,
            ' and later runs still see only the seed data.
            u.ObrisiKomintenta(k.KomintentID)
        End Try
        ' A fresh adresar load confirms the row is gone, not just a cached copy.
        Assert.False(New clsSifarnikUser().PopuniAdresar().Komintent.Any(Function(r) r.KomintentID = k.KomintentID))

        Dim bezNaziva As New clsKomintent
        bezNaziva.PIB = "100000002"
        ' An empty name is rejected with DataValidationException number 1 before anything is
        ' written, so this case needs no cleanup.
        Dim ex As DataValidationException = Assert.Throws(Of DataValidationException)(Sub() u.SnimiKomintenta(bezNaziva))
        Assert.Equal(1, ex.BrojGreske)
    End Sub

    <Fact>
    Public Sub Komintent_StatusCrneListe()
        Dim u As New clsKomintentUser
        ' The three PIBs map to blacklist statuses 0, 1 and 2 from the seed data.
        Assert.Equal(0, u.VratiStatusKomintentCrnaLista("101987654"))
        Assert.Equal(1, u.VratiStatusKomintentCrnaLista("109999998"))
        Assert.Equal(2, u.VratiStatusKomintentCrnaLista("109999999"))
    End Sub

    ''' <summary>
    ''' frmKursnaLista: lista za dan, snimanje nove liste (ID 0) i kurs valute sa najnovije liste.
    ''' </summary>
    <Fact>
    Public Sub KursnaLista_UcitavanjeISnimanjeNove()
        Dim u As New clsKursnaListaUser
        ' The time of day is part of the argument, and the list for that day is still found.
        Dim lista As DataTable = u.UcitajKursnuListu(#6/16/2025 8:00:00 AM#)
        Assert.Equal("KursnaLista", lista.TableName)
        Dim eur As DataRow = lista.Select("Valuta = 'EUR'")(0)
        Assert.Equal(117.15D, CDec(eur("Kurs")))
        ' KursnaListaID 1 is the seed list. Cleanup below keeps it and removes only lists with
        ' higher IDs.
        Assert.Equal(1, CInt(lista.Rows(0)("KursnaListaID")))
        ' Pre prve liste nema kursa.
        Assert.Equal(0D, CDec(u.UcitajKursnuListu(#1/1/2000#).Select("Valuta = 'EUR'")(0)("Kurs")))

        ' The latest list date is captured before saving, so the test can show the save created a
        ' newer list.
        Dim pre As Date = u.DajMaxDatumKursnaLista()
        eur("Kurs") = 117.2D
        ' AcceptChanges marks the edited row as unchanged. The new list still carries 117.2
        ' (checked below), so the save writes the table's current values, not only the pending
        ' changes.
        lista.AcceptChanges()
        ' ID 0 makes this a new list rather than an update of list 1.
        u.SnimiKursnuListu(lista, 0)
        Try
            Assert.True(u.DajMaxDatumKursnaLista() > pre)
            ' UcitajKursZaValutu reads from the newest list, so EUR gives the value just saved. An
            ' unknown currency gives 0 instead of throwing.
            Assert.Equal(117.2D, u.UcitajKursZaValutu("EUR"))
            Assert.Equal(0.7231D, u.UcitajKursZaValutu("JPY"))
            Assert.Equal(0D, u.UcitajKursZaValutu("XXX"))
        Finally
            ' Items are deleted before headers, so no item is left pointing to a removed list.
            DBPristup.IzvrsiKomandu("DELETE FROM KursnaListaStavka WHERE KursnaListaID > 1")
            DBPristup.IzvrsiKomandu("DELETE FROM KursnaLista WHERE KursnaListaID > 1")
        End Try
    End Sub

    ''' <summary>
    ''' frmSifarnikRobe: nova roba dobija RobaID, izmene idu kroz GetChanges, brisanje po RobaID;
    ''' kontrola (cmdKontrola) proverava JM i tarifnu oznaku.
    ''' </summary>
    <Fact>
    Public Sub SifarnikRobe_NovaIzmenaBrisanjeIKontrola()
        Dim u As New clsSifarnikRobeUser
        ' The seed data holds two goods rows for this PIB, and the count at the end must return to
        ' two.
        Dim ds As DSSifarnikRobeKomintent = u.UcitajSifarnik("101987654")
        Assert.Equal(2, ds.SifarnikRobe.Count)

        ' Every string column gets "" before the insert, so the new row holds no DBNull values.
        Dim roba As DSSifarnikRobeKomintent.SifarnikRobeRow = ds.SifarnikRobe.NewSifarnikRobeRow
        roba.RobaID = 0
        roba.PIB = "101987654"
        roba.SifraRobe = ""
        roba.NazivRobe = ""
        roba.TarifnaOznaka = ""
        roba.JM = ""
        roba.ZemljaPorekla = ""
        ' Inserting with RobaID 0 makes the database assign the ID and write it back into the row.
        u.InsertRobaKomintent(roba)
        Try
            Assert.NotEqual(0, roba.RobaID)
            ds.SifarnikRobe.AddSifarnikRobeRow(roba)
            ' The row is added and accepted so its state is Unchanged. The edits below then mark
            ' it Modified, and GetChanges returns just this row.
            ds.AcceptChanges()
            roba.SifraRobe = "PB-01"
            roba.NazivRobe = "Pivo u bocama"
            roba.TarifnaOznaka = "220300010000"
            roba.JM = "LI"
            ' Only the changed rows are passed, so the update touches the new row alone.
            u.UpdateRobaKomintent(ds.GetChanges())
            Dim ucitana As DSSifarnikRobeKomintent.SifarnikRobeRow = u.UcitajSifarnik("101987654").SifarnikRobe.First(Function(r) r.RobaID = roba.RobaID)
            Assert.Equal("PB-01", ucitana.SifraRobe)

            Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()
            Assert.True(sif.ProveriJM(ucitana.JM))
            Assert.True(sif.ProveriTarifnuOznaku(ucitana.TarifnaOznaka))
            Assert.True(sif.ProveriJMTarifniBroj(ucitana.JM, ucitana.TarifnaOznaka))
            ' LI is accepted as the unit for this tariff while KO is not, so ProveriJMTarifniBroj
            ' checks the unit against the tariff, not just that the unit exists.
            Assert.False(sif.ProveriJMTarifniBroj("KO", ucitana.TarifnaOznaka))
            Assert.False(sif.ProveriTarifnuOznaku("220300019900"))
        Finally
            ' The row is deleted by its ID in Finally, so the PIB's list is back to two rows even
            ' if an assertion fails.
            u.ObrisiRobaKomintent(roba.RobaID)
        End Try
        Assert.Equal(2, u.UcitajSifarnik("101987654").SifarnikRobe.Count)
    End Sub

    ''' <summary>
    ''' frmSifarnikKC: rešenja po PIB-u i postupku; nova stavka bez vrste i CI rešenja, izmena, brisanje.
    ''' </summary>
    <Fact>
    Public Sub SifarnikKC_NovaIzmenaBrisanje()
        Dim u As New clsSifarnikKCUser
        ' The procedure is passed as the text "40", not as a number.
        Dim ds As DSSifarnikKC = u.UcitajSifarnik("101987654", "40")
        Assert.Equal(2, ds.SifarnikKC.Count)
        ' Filteri forme rade LIKE i nad godinom i rednim brojem.
        ds.SifarnikKC.DefaultView.RowFilter = "Godina LIKE '2026*'"
        Assert.Equal(2, ds.SifarnikKC.DefaultView.Count)

        Dim novRed As DSSifarnikKC.SifarnikKCRow = ds.SifarnikKC.NewSifarnikKCRow
        With novRed
            .RID = 0
            .PIB = "101987654"
            .SifraRobe = ""
            .BrojResenja = ""
            .RedniBroj = 0
            .Godina = 0
            .Postupak = ""
            .TarifniBroj = ""
            .TrgNaziv = ""
            .StraniNaziv = ""
        End With
        ' The new row is inserted with an empty Postupak, so a query for procedure 40 would not
        ' include it yet.
        u.InsertRobaKomintent(novRed)
        Try
            Assert.NotEqual(0, novRed.RID)
            ds.SifarnikKC.AddSifarnikKCRow(novRed)
            ds.AcceptChanges()
            novRed.Postupak = "40"
            novRed.TarifniBroj = "2203000100"
            ' GetChanges returns a plain DataSet, hence the cast back to the typed DSSifarnikKC.
            u.UpdateSifarnikKC(CType(ds.GetChanges(), DSSifarnikKC))
            ' The count rises to 3 only after the update sets Postupak to "40", which shows the
            ' update reached the database.
            Assert.Equal(3, u.UcitajSifarnik("101987654", "40").SifarnikKC.Count)
        Finally
            u.ObrisiRobaKomintent(novRed.RID)
        End Try
        Assert.Equal(2, u.UcitajSifarnik("101987654", "40").SifarnikKC.Count)
    End Sub

    ''' <summary>
    ''' frmIzborTBKC: opseg tarifnih brojeva iz rešenja KC filtrira tarifu preko Convert(TB,System.Int64).
    ''' </summary>
    <Fact>
    Public Sub IzborTBKC_OpsegTarifnihBrojeva()
        Dim sif As Logistic.Biznis.clsSifarnik = New clsSifarnikUser().UcitajSifarnike()
        Dim dv As New DataView(sif.CarinskaTarifa.vCarinskaTarifa)
        ' Both sides are converted to Int64, so the range compares numbers rather than strings,
        ' and both bounds are inclusive.
        dv.RowFilter = "Convert(TB,System.Int64) >= Convert('0901000000',System.Int64) AND Convert(TB,System.Int64) <= Convert('0901229000',System.Int64)"

        Assert.Equal(2, dv.Count)
        ' Zaglavlje nema tarifnu oznaku i završava se dvotačkom, pa ga forma odbija.
        Assert.Equal("", dv(0)("TarifnaOznaka"))
        Assert.EndsWith(":", CStr(dv(0)("Naimenovanje")))
        Assert.Equal("0901 21 00 00", dv(1)("TarifnaOznaka"))
    End Sub

    ''' <summary>
    ''' frmInterniSifarnik: nova stavka (ISID 0), izmena, brisanje.
    ''' </summary>
    <Fact>
    Public Sub InterniSifarnik_NovaIzmenaBrisanje()
        Dim u As New clsInterniSifarnikUser
        ' ISID 0 means insert. The call returns no ID, so the new row is found again by its trade
        ' name.
        u.SnimiInterniSifarnik("847130000000", "Prenosne mašine", "Laptop 15", 0, "RAČUNARI")
        Dim red As DSInterniSifarnik.InterniSifarnikRobaRow = u.UcitajInterniSifarnik().InterniSifarnikRoba.First(Function(r) r.TrgovackiNaziv = "Laptop 15")
        Try
            ' Passing the existing ISID with the other fields unchanged turns the same call into
            ' an update of the trade name.
            u.SnimiInterniSifarnik(red.TarifnaOznaka, red.Naimenovanje, "Laptop 15 Pro", red.ISID, red.Grupa)
            Assert.Equal("Laptop 15 Pro", u.UcitajInterniSifarnik().InterniSifarnikRoba.First(Function(r) r.ISID = red.ISID).TrgovackiNaziv)
        Finally
            u.ObrisiInterniSifarnik(red.ISID)
        End Try
        ' After deletion the seed count of three rows must hold again.
        Assert.Equal(3, u.UcitajInterniSifarnik().InterniSifarnikRoba.Count)
    End Sub

    ''' <summary>
    ''' frmOJSifarnik / frmOrgJedinice: nova jedinica, izmena, i izbor po šifri.
    ''' </summary>
    <Fact>
    Public Sub OrgJedinice_NovaIzmenaIIzbor()
        Dim u As New clsOrgJedUser
        Dim oj As New clsOrgJed
        ' Unlike komintent and goods IDs, OrgJedID is chosen by the caller as text, so the test
        ' picks one unlikely to clash with seed data.
        oj.OrgJedID = "T99"
        oj.Naziv = "Test ispostava"
        oj.Mesto = "Horgoš"
        u.InsertOrgJed(oj)
        Try
            oj.Naziv = "Test ispostava Horgoš"
            u.AzurirajOrgJed(oj)
            Dim ds As DSOrgJed = u.UcitajOrgJedinice()
            ' The Sifra column in the view carries the OrgJedID set above.
            ds.OrgJed.DefaultView.RowFilter = "Sifra LIKE 'T9*'"
            Assert.Equal(1, ds.OrgJed.DefaultView.Count)
            ' A fresh code-list load is needed to see the renamed unit, since clsSifarnik holds
            ' what was read at load time.
            Assert.Equal("Test ispostava Horgoš", New clsSifarnikUser().UcitajSifarnike().NazivZaOJ("T99"))
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = @ID", "@ID", "T99")
        End Try
    End Sub

    ''' <summary>
    ''' frmKorisnici: snimanje naloga (nov pa izmena istog JMBG-a) i pregled sa imenom i prezimenom.
    ''' </summary>
    <Fact>
    Public Sub Korisnici_SnimanjeIPregled()
        Dim u As New clsKorisnikUser
        Dim k As New clsKorisnik
        ' The user key is a 13-digit string set by the caller. Saving twice with the same key
        ' should update rather than duplicate, which the single First lookup relies on.
        k.KorisnikID = "0101990710001"
        k.Ime = "Petar"
        k.Prezime = "Testić"
        k.KorisnickoIme = "ptestic"
        k.Lozinka = "lozinka"
        k.Uloga = 1
        u.SnimiKorisnika(k)
        Try
            k.Uloga = 3
            u.SnimiKorisnika(k)
            Dim red As DSKorisnik.vKorisnikRow = u.UcitajKorisnike().vKorisnik.First(Function(r) r.KorisnikID = k.KorisnikID)
            ' The view joins first and last name with one space into ImePrezime.
            Assert.Equal("Petar Testić", red.ImePrezime)
            Assert.Equal(3, red.Uloga)
        Finally
            ' The user row is removed directly with a parameterized command, as no delete method
            ' is called here.
            DBPristup.IzvrsiKomandu("DELETE FROM Korisnik WHERE KorisnikID = @ID", "@ID", k.KorisnikID)
        End Try
    End Sub

    ''' <summary>
    ''' frmKodeksSifara: kodeks šifara, grupe (RedniBroj 0) pa njihove šifre.
    ''' </summary>
    <Fact>
    Public Sub KodeksSifara_Ucitavanje()
        Dim ds As DSKodeksSifara = New clsSifarnikUser().UcitajKodeksSifara()
        ' Group rows come first with RedniBroj 0, followed by their codes, so row 1 is the first
        ' code of the first group.
        Assert.Equal(7, ds.vKodeksSifara.Count)
        Assert.Equal(0, ds.vKodeksSifara(0).RedniBroj)
        Assert.Equal("10", ds.vKodeksSifara(1).Sifra)
    End Sub

    ''' <summary>
    ''' frmJCI (promena postupka): vrsta posla za postupak.
    ''' </summary>
    <Fact>
    Public Sub VratiPosaoZaPostupak_IzBaze()
        Dim u As New clsSifarnikUser
        Assert.Equal(2, u.VratiPosaoZaPostupak(40))
        Assert.Equal(1, u.VratiPosaoZaPostupak(10))
        ' The database variant returns 0 for an unknown procedure instead of throwing.
        Assert.Equal(0, u.VratiPosaoZaPostupak(99))
    End Sub

    ''' <summary>
    ''' Podešavanje rubrika: bilo kom polju JCI postupka (ovde rubrika 18 za postupak 40) se u
    ''' frmPodesiRubriku, bez šifarnika, zadaju pravilnik, predefinisan tekst i kalkulator, snime se, i
    ''' JCI tog postupka ih nudi (F6 upisuje tekst).
    ''' </summary>
    <Fact>
    Public Sub PodesavanjeRubrika_PoljuJCISeZadajuPravilnikTekstIKalkulator()
        ' Program state the forms need is prepared before any form is opened.
        DokumentaTests.PripremiProgram()
        Try
            Using frm As New LogisticPro2.frmPodesavanjeRubrika
                frm.Show()
                ' Choosing business type 2 fills the procedure grid whose rows are the fields
                ' being configured.
                CType(PregledTests.Kontrola(frm, "cmbPosaoVrsta"), ComboBox).SelectedValue = 2
                Dim grid As DataGrid = CType(PregledTests.Kontrola(frm, "dtgPostupak"), DataGrid)
                Dim rubrike As DataTable = CType(grid.DataSource, DataTable)
                ' The grid's current row is moved to field R18P1, and the methods called below act
                ' on that row.
                grid.CurrentRowIndex = rubrike.Rows.IndexOf(rubrike.Select("Oznaka = 'R18P1'")(0))
                ' Dijalozi answers each dialog the form opens: it fills rules, text and calculator
                ' and closes with OK. It stays active only inside this Using block.
                Using New NaloziTests.Dijalozi(Sub(f)
                                                        CType(PregledTests.Kontrola(f, "txtPravilnik"), TextBox).Text = "Pravilo rubrike 18"
                                                        CType(PregledTests.Kontrola(f, "txtPredefinisanTekst"), TextBox).Text = "BG 123-AB"
                                                        CType(PregledTests.Kontrola(f, "cboKalkulator"), ComboBox).SelectedIndex = 1
                                                        f.DialogResult = DialogResult.OK
                                                    End Sub, NaloziTests.Dijalozi.Potvrdi)
                    ' These form methods are called by name. The first shows and edits the chosen
                    ' field; the second saves the settings to the database.
                    DokumentaTests.Pozovi(frm, "PrikaziPodatkeZaRubriku")
                    DokumentaTests.Pozovi(frm, "SnimiPodesavanjeRubrika")
                End Using
            End Using

            Using frm As New LogisticPro2.frmJCI
                ' The declaration uses procedure 40 and business type 2, the same pair the
                ' settings were saved under, so the form loads them.
                frm.JCI = New Logistic.Documents.clsDeklaracija(40, True) With {.Posao = 2, .OrgJedID = "001"}
                frm.Show()
                Dim r18 As Logistic.Controls.TextBoxEx = CType(PregledTests.Kontrola(frm, "R18P1"), Logistic.Controls.TextBoxEx)
                ' F6 on the field inserts its predefined text. The field's Tag holds the
                ' clsPoljeOpis with the saved rules and calculator.
                DokumentaTests.Pozovi(frm, "JCI_KeyDown", r18, New KeyEventArgs(Keys.F6))
                Assert.Equal("BG 123-AB", r18.Text)
                Assert.Equal("Pravilo rubrike 18", CType(r18.Tag, Logistic.Biznis.clsPoljeOpis).Pravilnik)
                Assert.Equal(1, CType(r18.Tag, Logistic.Biznis.clsPoljeOpis).Kalkulator)
            End Using
        Finally
            ' Saving changed a shared seed row, so Finally resets its text, rules and calculator
            ' to empty and 0 even if an assertion failed.
            DBPristup.IzvrsiKomandu("UPDATE PodesavanjeRubrika SET Tekst = '', Pravilnik = '', Kalkulator = 0 WHERE PostupakID = 40 AND Oznaka = 'R18P1'")
        End Try
    End Sub

#End Region

End Class
