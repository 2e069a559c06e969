Imports Xunit
Imports Logistic.Data
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Ostali obrasci (EUR.1, EUR-CN, CT-2, CIM, AWB, CMR, DCV, FBL, sažeta deklaracija, spisak
''' pošiljke) u bazi logistic_test: snimanje pa ponovno otvaranje sa onim što je upisano, listovi,
''' kopija (dokument bez broja dobija novi), izvoz i uvoz XML-a kako ga radi frmPregled, dokumenti
''' vezani za JCI i red u glavnoj listi (vDokumentacija).
''' </summary>
Public Class DokumentaTests

    Public Sub New()
        ' xUnit creates a new instance of the class for each test, so the test database connection
        ' is set up again before every test.
        TestBaza.Povezi()
    End Sub

#Region "Pomocne"
    Private Shared Function VrstaUListi(ByVal BrojDokumenta As String) As Integer
        ' Reads the document kind that the list view vDokumentacija shows for a number. CInt fails
        ' if the document has no row in the view.
        Return CInt(DBPristup.VratiVrednost("SELECT VrstaDokumentaID FROM vDokumentacija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta))
    End Function

    ''' <summary>Izvoz u XML pa uvoz, kao frmPregled (EksportujCT2 / ImportujX).</summary>
    Private Shared Function KrozXML(Of T)(ByVal Dokument As T, ParamArray Dodatni() As Type) As T
        ' Uses the same serializer setup as the export and import, so a returned document has
        ' already passed through XML once. Line breaks come back as LF.
        Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(T), Dodatni)
        Dim pisac As New IO.StringWriter
        ser.Serialize(pisac, Dokument)
        Return CType(ser.Deserialize(New IO.StringReader(pisac.ToString)), T)
    End Function

    ''' <summary>
    ''' Late-bound on Object, so any document class with Opis, Pozicija, OrgJedID, KorisnikID and
    ''' Datum can be filled by this one helper. A class lacking one of these members fails at run
    ''' time with a missing-member error.
    ''' </summary>
    Private Shared Sub Zaglavlje(ByVal Dok As Object, ByVal Opis As String)
        Dok.Opis = Opis
        Dok.Pozicija = "POZ-1"
        Dok.OrgJedID = "001"
        Dok.KorisnikID = "0101970710001"
        Dok.Datum = Date.Now
    End Sub
#End Region

    <Fact>
    Public Sub EUR_SnimljenSaDodatnimListom_OtvaraSeSaUpisanim_IVezanJeZaJCI()
        Dim eur As New clsEUR
        Zaglavlje(eur, "EUR test")
        eur.BrojOriginalDokumenta = "JCI-EUR-TEST"
        eur.RUB1P1 = "Izvoznik d.o.o." : eur.RUB8P1 = "1/Roba" & vbCrLf & "drugi red"
        Dim bis As New clsEURBIS
        bis.RUB1P1 = "nastavak"
        eur.EURBIS.Add(bis)

        Dim user As New clsEURUser
        ' Saving a document that has no number assigns one to eur.BrojDokumenta, and the
        ' assertions below depend on that.
        user.SnimiEUR(eur)
        Dim ucitan As clsEUR = user.UcitajEUR(eur.BrojDokumenta)

        Assert.False(String.IsNullOrEmpty(eur.BrojDokumenta))
        Assert.Equal("Izvoznik d.o.o.", ucitan.RUB1P1)
        ' The value with CR LF must come back identical from the database, unlike a trip through
        ' XML.
        Assert.Equal(eur.RUB8P1, ucitan.RUB8P1)
        Assert.Equal("nastavak", ucitan.EURBIS(0).RUB1P1)
        ' The lookup by JCI number uses BrojOriginalDokumenta. An unknown JCI gives an empty
        ' string, not Nothing and not an exception.
        Assert.Equal(eur.BrojDokumenta, user.UcitajBrojEURZaDeklaraciju("JCI-EUR-TEST"))
        Assert.Equal("", user.UcitajBrojEURZaDeklaraciju("JCI-KOGA-NEMA"))
        Assert.Equal(6, VrstaUListi(eur.BrojDokumenta))
    End Sub

    <Fact>
    Public Sub EURCN_DrugaStranaSeCuvaPoListovima()
        Dim eurcn As New clsEURCN
        Zaglavlje(eurcn, "EURCN test")
        eurcn.RUB0P1 = "CN-1"
        ' Two continuation sheets are added in order, and the assertion expects them back in the
        ' same order.
        For i As Integer = 1 To 2
            Dim bis As New clsEURCNBIS
            bis.RUB6P1 = "list " & i
            eurcn.EURCNBIS.Add(bis)
        Next

        Dim user As New clsEURCNUser
        user.SnimiEURCN(eurcn)
        Dim ucitan As clsEURCN = user.UcitajEURCN(eurcn.BrojDokumenta)

        Assert.Equal("CN-1", ucitan.RUB0P1)
        Assert.Equal(New String() {"list 1", "list 2"}, ucitan.EURCNBIS.Select(Function(b) b.RUB6P1).ToArray())
        Assert.Equal(11, VrstaUListi(eurcn.BrojDokumenta))
    End Sub

    <Fact>
    Public Sub CT2_IzvozIUvozXML_DajeNoviDokumentSaIstimListovima()
        Dim ct2 As New clsCT2
        Zaglavlje(ct2, "CT2 test")
        ct2.RUB6P1 = "prvi red" & vbCrLf & "drugi red"
        Dim bis As New clsCT2BIS
        bis.RUB12P3 = "12P3 lista"
        ct2.CT2BIS.Add(bis)
        Dim user As New clsCT2User
        user.SnimiCT2(ct2)

        Dim uvezen As clsCT2 = KrozXML(user.UcitajCT2(ct2.BrojDokumenta))
        ' Clearing the number on the document and on each sheet makes SnimiCT2 create a new
        ' document instead of overwriting the original.
        uvezen.BrojDokumenta = ""
        ' The trip through XML left only LF in the text, so CR LF is restored before saving;
        ' otherwise the comparison with ct2.RUB6P1 below would fail.
        uvezen.RUB6P1 = uvezen.RUB6P1.Replace(vbLf, vbCrLf)
        For Each b As clsCT2BIS In uvezen.CT2BIS
            b.BrojDokumenta = ""
        Next
        user.SnimiCT2(uvezen)
        Dim ucitan As clsCT2 = user.UcitajCT2(uvezen.BrojDokumenta)

        Assert.NotEqual(ct2.BrojDokumenta, uvezen.BrojDokumenta)
        Assert.Equal(ct2.RUB6P1, ucitan.RUB6P1)
        Assert.Equal("12P3 lista", ucitan.CT2BIS(0).RUB12P3)
        ' The sheets are saved under the new document's number, which proves they were renumbered
        ' along with the header.
        Assert.Equal(uvezen.BrojDokumenta, ucitan.CT2BIS(0).BrojDokumenta)
        Assert.Equal(10, VrstaUListi(uvezen.BrojDokumenta))
    End Sub

    <Fact>
    Public Sub CIM_KopijaBezBrojaDobijaNoviBroj_OriginalOstaje()
        Dim cim As New clsCIM
        Zaglavlje(cim, "CIM test")
        cim.RUB1P1 = "Posiljalac" : cim.RUB1P5 = "adresa"
        Dim user As New clsCIMUser
        user.SnimiCIM(cim)
        Dim prvi As String = cim.BrojDokumenta

        ' An empty number on the same object makes the next save insert a new CIM, while the row
        ' under the first number keeps "CIM test".
        cim.Opis = "CIM kopija" : cim.BrojDokumenta = ""
        user.SnimiCIM(cim)

        Assert.NotEqual(prvi, cim.BrojDokumenta)
        Assert.Equal("CIM test", user.UcitajCIM(prvi).Opis)
        Assert.Equal("adresa", user.UcitajCIM(cim.BrojDokumenta).RUB1P5)
        Assert.Equal(7, VrstaUListi(cim.BrojDokumenta))
    End Sub

    <Fact>
    Public Sub AWB_Napomena_SeCuvaIOznacavaUListi()
        Dim awb As New clsAWB
        Zaglavlje(awb, "AWB test")
        awb.ShipperR1 = "Shipper" : awb.HandInfoR1 = "handling"
        Dim user As New clsAWBUser
        user.SnimiAWB(awb)
        ' The second save keeps the number from the first one, so it updates the existing row
        ' instead of adding one.
        awb.Napomena = "napomena"
        user.SnimiAWB(awb)

        Dim ucitan As clsAWB = user.UcitajAWB(awb.BrojDokumenta)
        Assert.Equal("handling", ucitan.HandInfoR1)
        Assert.Equal("napomena", ucitan.Napomena)
        ' The list view keeps a 1 in its Napomena column for a document that has a note, not the
        ' note text itself.
        Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT Napomena FROM vDokumentacija WHERE BrojDokumenta = @Broj", "@Broj", awb.BrojDokumenta)))
    End Sub

    <Fact>
    Public Sub CMR_IzXML_SeSnimaINalaziZaSvojJCI()
        Dim cmr As New clsCMR
        Zaglavlje(cmr, "CMR test")
        cmr.BrojOriginalDokumenta = "JCI-CMR-TEST"
        cmr.RUB1P2 = "Posiljalac" : cmr.RUB2P2 = "Primalac"
        Dim uvezen As clsCMR = KrozXML(cmr)
        Dim user As New clsCMRUser
        ' The object comes straight from XML with no number set, so saving it creates a new CMR
        ' row.
        user.SnimiCMR(uvezen)

        Assert.Equal(uvezen.BrojDokumenta, user.UcitajBrojCMRZaDeklaraciju("JCI-CMR-TEST"))
        Assert.Equal("Primalac", user.UcitajCMR(uvezen.BrojDokumenta).RUB2P2)
        ' The list view takes the Primalac column from RUB2P2 of the CMR.
        Assert.Equal("Primalac", CStr(DBPristup.VratiVrednost("SELECT Primalac FROM vDokumentacija WHERE BrojDokumenta = @Broj", "@Broj", uvezen.BrojDokumenta)))
    End Sub

    <Fact>
    Public Sub DCV_ListoviSaIznosimaSeCuvajuPoRedu()
        Dim dcv As New clsDCV
        Zaglavlje(dcv, "DCV test")
        dcv.BrojOriginalDokumenta = "JCI-DCV-TEST"
        For i As Integer = 1 To 2
            Dim bis As New clsDCVBIS
            bis.RedniBroj = i
            ' The second sheet gets 1234.56*2=2469.12, so the assertion on DCVBIS(1) also checks
            ' that sheets are loaded in RedniBroj order.
            bis.RUB11A1 = 1234.56D * i
            dcv.DCVBIS.Add(bis)
        Next
        Dim user As New clsDCVUser
        user.SnimiDCV(dcv)

        ' The DCV is found only through the JCI number in BrojOriginalDokumenta, so this checks
        ' that link as well.
        Dim ucitan As clsDCV = user.UcitajDCV(user.UcitajBrojDCVZaDeklaraciju("JCI-DCV-TEST"))
        Assert.Equal(2, ucitan.DCVBIS.Count)
        Assert.Equal(2469.12D, ucitan.DCVBIS(1).RUB11A1)
        Assert.Equal(3, VrstaUListi(dcv.BrojDokumenta))
    End Sub

    <Fact>
    Public Sub FBL_SnimaSeIOtvara()
        Dim fbl As New clsFBL
        Zaglavlje(fbl, "FBL test")
        Dim user As New clsFBLUser
        Dim uvezen As clsFBL = KrozXML(fbl)
        user.SnimiFBL(uvezen)
        Dim broj As String = uvezen.BrojDokumenta
        Assert.Equal("POZ-1", user.UcitajFBL(broj).Pozicija)
        Assert.Equal(9, VrstaUListi(broj))
    End Sub

    <Fact>
    Public Sub Sazeta_NaimenovanjaSeDodajuIBrisuOdmah()
        Dim sd As New clsSazetaDeklaracija(True)
        Zaglavlje(sd, "SD test")
        sd.Postupak = 200
        sd.Naimenovanja(0).RUB8P1 = "prva roba"
        Dim user As New clsSazetaUser
        user.SnimiSazetuDeklaraciju(sd)

        Dim n As New clsSazetaNaimenovanje
        n.RedniBroj = 2 : n.BrojDeklaracije = sd.BrojDokumenta : n.RUB10P1 = 12.5D
        ' Items of a summary declaration are written to the database at once with the document's
        ' Izmena, without saving the whole declaration again.
        user.DodajNaimenovanje(n, sd.Izmena)
        Dim ucitana As clsSazetaDeklaracija = user.UcitajSazetuDeklaraciju(sd.BrojDokumenta)
        Assert.Equal(2, ucitana.Naimenovanja.Count)
        Assert.Equal("prva roba", ucitana.Naimenovanja(0).RUB8P1)
        Assert.Equal(12.5D, ucitana.Naimenovanja(1).RUB10P1)

        ' Deleting also takes effect at once: the reload right after it sees only the first item.
        user.ObrisiNaimenovanje(n, sd.Izmena)
        Assert.Equal(1, user.UcitajSazetuDeklaraciju(sd.BrojDokumenta).Naimenovanja.Count)
        Assert.True(user.ProveriDeklaraciju(sd.BrojDokumenta))
        Assert.Equal(2, VrstaUListi(sd.BrojDokumenta))
    End Sub

    ''' <summary>
    ''' EPD status sažete: otvorena pa poslata (status 3 upisuje razmena) zadržava 3 kad se snimi, a
    ''' kopija (dokument bez broja, kao KopirajDeklaraciju i uvoz) počinje od 0.
    ''' </summary>
    <Fact>
    Public Sub Sazeta_SnimanjeZadrzavaEPDStatus_KopijaPocinjeOdNule()
        Dim sd As New clsSazetaDeklaracija(True)
        Zaglavlje(sd, "SD EPD") : sd.Postupak = 200
        Dim user As New clsSazetaUser
        user.SnimiSazetuDeklaraciju(sd)
        ' This copy is loaded before status 3 is set, so it still holds the old EPDStatus when it
        ' is saved again.
        Dim otvorena As clsSazetaDeklaracija = user.UcitajSazetuDeklaraciju(sd.BrojDokumenta)
        Call New clsEPDUser().ObeleziZaEPD(sd.BrojDokumenta, 2, 3)

        ' Saving the stale copy must not overwrite status 3 that was written to the database after
        ' loading.
        user.SnimiSazetuDeklaraciju(otvorena)
        Dim kopija As clsSazetaDeklaracija = user.UcitajSazetuDeklaraciju(sd.BrojDokumenta)
        Assert.Equal(3, kopija.EPDStatus)
        ' A copy is made the same way as in the program: the source number goes to
        ' BrojOriginalDokumenta and the number is cleared, so the save creates a new document.
        kopija.BrojOriginalDokumenta = kopija.BrojDokumenta : kopija.BrojDokumenta = ""
        user.SnimiSazetuDeklaraciju(kopija)

        Assert.Equal(0, user.UcitajSazetuDeklaraciju(kopija.BrojDokumenta).EPDStatus)
        ' The original row keeps status 3 and the copy's row starts at 0, which shows the copy did
        ' not carry over the source's status.
        Assert.Equal(3, CInt(DBPristup.VratiVrednost("SELECT EPDStatus FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", sd.BrojDokumenta)))
        Assert.Equal(0, CInt(DBPristup.VratiVrednost("SELECT EPDStatus FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", kopija.BrojDokumenta)))
    End Sub

    <Fact>
    Public Sub SpisakPosiljke_StraneDeleBroj_IBriseSeSaJCI()
        Dim lista As New SpisakPosiljkeCollection
        For i As Integer = 1 To 2
            Dim sp As New clsSpisakPosiljke
            Zaglavlje(sp, "SP test")
            sp.BrojOriginalDokumenta = "JCI-SP-TEST"
            sp.RUB1P1 = "strana " & i
            ' Each page is a separate object in the collection, but saving gives them all one
            ' shared document number.
            lista.Add(sp)
        Next
        Dim user As New clsSpisakPosiljkeUser
        user.SnimiSpisakPosiljke(lista)

        Dim broj As String = user.UcitajBrojSPZaDeklaraciju("JCI-SP-TEST")
        Assert.Equal(lista(0).BrojDokumenta, lista(1).BrojDokumenta)
        Assert.Equal(New String() {"strana 1", "strana 2"}, user.UcitajSpisakPosiljke(broj).Select(Function(s) s.RUB1P1).ToArray())

        ' Deletion goes by the JCI number, and the test expects the call to return 3.
        Assert.Equal(3, user.ObrisiSpisakPosiljke("JCI-SP-TEST", 3))
        Assert.Equal("", user.UcitajBrojSPZaDeklaraciju("JCI-SP-TEST"))
        ' After deletion, loading by the old number must fail with DataValidationException rather
        ' than return an empty list.
        Assert.Throws(Of DataValidationException)(Function() user.UcitajSpisakPosiljke(broj))
    End Sub

    ''' <summary>
    ''' Kopija poslate JCI (kao Kopiraj u listi i u JCI: broj izvorne u BrojOriginalDokumenta, broj prazan)
    ''' počinje od EPD statusa 0 i dobija specifikacije vozila i prethodnih isprava izvorne.
    ''' </summary>
    <Fact>
    Public Sub JCI_KopijaPoslate_PocinjeOdNule_SaSpecifikacijama()
        Dim jci As New clsDeklaracija(40, True)
        Zaglavlje(jci, "JCI kopija") : jci.SpecifikacijaVozila = True : jci.Naimenovanja(0).SpecifikacijaIsprava = True
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        ' The specification rows are written with direct SQL, so the copy can only get them from
        ' the database under the source number.
        DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaVozila (BrojDeklaracije, RedniBroj, RegBroj) VALUES (@Broj, 1, 'BG123AA')", "@Broj", jci.BrojDokumenta)
        DBPristup.IzvrsiKomandu("INSERT INTO SpecifikacijaIsprava (BrojDeklaracije, RedniBroj, CarinskaIspostava) VALUES (@Broj, 1, '10100')", "@Broj", jci.BrojDokumenta)
        ' The source is marked as sent, and the copy below must still start from EPD status 0.
        Call New clsEPDUser().ObeleziZaEPD(jci.BrojDokumenta, 1, 3)

        Dim kopija As clsDeklaracija = user.OtvoriDeklraciju(jci.BrojDokumenta)
        kopija.BrojOriginalDokumenta = kopija.BrojDokumenta : kopija.BrojDokumenta = ""
        user.SnimiDeklaraciju(kopija)

        Assert.Equal(0, user.OtvoriDeklraciju(kopija.BrojDokumenta).EPDStatus)
        Assert.Equal("BG123AA", user.UcitajSpecifikacijuVozila(kopija.BrojDokumenta).SpecifikacijaVozila(0).RegBroj)
        ' The second argument to UcitajSpecifikacijuIsprava is the item number, here 1 to match
        ' the inserted row.
        Assert.Equal("10100", user.UcitajSpecifikacijuIsprava(kopija.BrojDokumenta, 1).SpecifikacijaIsprava(0).CarinskaIspostava)
    End Sub

    ''' <summary>Spisak pošiljke obrisan iz liste (ObrisiDokument, vrsta 4) skida oznaku spiska sa svog JCI.</summary>
    <Fact>
    Public Sub SpisakPosiljke_BrisanjeIzListe_OtkljucavaJCI()
        Dim jci As New clsDeklaracija(40, True)
        Zaglavlje(jci, "JCI sa SP") : jci.SpisakPosiljke = True
        Dim user As New clsJCIUser
        user.SnimiDeklaraciju(jci)
        Dim sp As New clsSpisakPosiljke
        Zaglavlje(sp, "SP za JCI") : sp.BrojOriginalDokumenta = jci.BrojDokumenta
        Call New clsSpisakPosiljkeUser().SnimiSpisakPosiljke(New SpisakPosiljkeCollection From {sp})

        ' Deleting from the list with kind 4 must also clear the SP flag on the linked JCI, both
        ' in the loaded object and in the SP column of Dokumentacija.
        Call New clsPregledDokumenataUser().ObrisiDokument(sp.BrojDokumenta, 4)
        Assert.False(user.OtvoriDeklraciju(jci.BrojDokumenta).SpisakPosiljke)
        Assert.Equal(0, CInt(DBPristup.VratiVrednost("SELECT SP FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", jci.BrojDokumenta)))
    End Sub

    <Fact>
    Public Sub Ucitavanje_DokumentaKogaNema_JavljaGresku()
        ' An unknown number makes loading throw DataValidationException instead of returning an
        ' empty document.
        Assert.Throws(Of DataValidationException)(Function() New clsCT2User().UcitajCT2("NEMA-TAKVOG"))
    End Sub

#Region "Obrasci (LogisticPro2)"
    ''' <summary>
    ''' Ono što program učita posle prijave: podešavanja, šifarnici, korisnik i org. jedinica
    ''' (polja modula _Shared, koji je Friend u LogisticPro2).
    ''' </summary>
    Friend Shared Sub PripremiProgram()
        TestBaza.Povezi()
        ' The module is reached through reflection from the frmCT2 assembly. Its fields are
        ' Shared, so SetValue gets Nothing as the target. The forms read these values when they
        ' build and save documents, so every form test calls this first.
        Dim modul As Type = GetType(LogisticPro2.frmCT2).Assembly.GetType("LogisticPro2.SharedModule._Shared")
        modul.GetField("OsnovnaPodesavanja").SetValue(Nothing, New clsPodesavanjeUser().UcitajOsnovnaPodesavanja())
        modul.GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        modul.GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001", .Ime = "Test", .Prezime = "Korisnik"})
        modul.GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = "001"})
    End Sub

    ''' <summary>
    ''' Instance, Public and NonPublic together reach Friend members and private handlers of the
    ''' forms.
    ''' </summary>
    Private Const Sve As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>Polje obrasca (Friend WithEvents) po imenu.</summary>
    Private Shared Function Polje(ByVal frm As Form, ByVal ime As String) As Control
        ' VB exposes Friend WithEvents controls as properties, so GetProperty finds them by name.
        ' A wrong name gives Nothing from GetProperty and fails on GetValue.
        Return CType(frm.GetType().GetProperty(ime, Sve).GetValue(frm, Nothing), Control)
    End Function

    ''' <summary>Polje koje obrazac pravi sam (frmCMR, frmDCV, frmFBL), po imenu.</summary>
    Private Shared Function NadjiPolje(ByVal frm As Form, ByVal ime As String) As Control
        ' Searches all nested containers and takes the first control with that name. If there is
        ' none, indexing the empty result throws.
        Return frm.Controls.Find(ime, True)(0)
    End Function

    Friend Shared Function Pozovi(ByVal frm As Object, ByVal metod As String, ByVal ParamArray argumenti() As Object) As Object
        Dim tip As Type = frm.GetType()
        Dim m As Reflection.MethodInfo = Nothing
        While m Is Nothing
            ' DeclaredOnly checks one type at a time, moving from the form class toward its base
            ' classes. If no class declares the method, tip becomes Nothing and the next GetMethod
            ' call throws.
            m = tip.GetMethod(metod, Sve Or Reflection.BindingFlags.DeclaredOnly)
            tip = tip.BaseType
        End While
        Return m.Invoke(frm, argumenti)
    End Function

    <Fact>
    Public Sub FrmCT2_PrvaStranaIDodatniList_SeSnimajuIOtvaraju()
        PripremiProgram()
        Dim ct2 As New clsCT2
        Zaglavlje(ct2, "CT2 obrazac") : ct2.Postupak = 205
        Using frm As New LogisticPro2.frmCT2
            frm.CT2 = ct2
            Polje(frm, "R1P1").Text = "Izvoznik"
            ' Adding a sheet also moves to it, so the counter reads "2 od 2" and R112P3 writes
            ' into the new sheet's RUB12P3.
            Pozovi(frm, "DodajNovuStranu")
            Polje(frm, "R112P3").Text = "list 1"
            Assert.Equal("2 od 2", Polje(frm, "txtBrojBIS").Text)
            ' Going back to the first sheet must keep the text typed into the second one, as the
            ' loaded CT2BIS(0) below shows.
            Pozovi(frm, "cmdPrvi_Click", frm, EventArgs.Empty)
            Assert.Equal("1 od 2", Polje(frm, "txtBrojBIS").Text)
            Pozovi(frm, "SnimiCT2")
        End Using

        Dim ucitan As clsCT2 = New clsCT2User().UcitajCT2(ct2.BrojDokumenta)
        Assert.Equal("Izvoznik", ucitan.RUB1P1)
        Assert.Equal("list 1", ucitan.CT2BIS(0).RUB12P3)
    End Sub

    <Fact>
    Public Sub FrmEURCN_DrugaStranaKaoListoviCT2()
        PripremiProgram()
        Dim eurcn As New clsEURCN
        Zaglavlje(eurcn, "EURCN obrazac") : eurcn.Postupak = 204
        Using frm As New LogisticPro2.frmEURCN
            frm.EURCN = eurcn
            Polje(frm, "R0P1").Text = "CN-2"
            ' After the sheet is added, R16P1 on the form fills RUB6P1 of that sheet.
            Pozovi(frm, "cmdDodaj_Click", frm, EventArgs.Empty)
            Polje(frm, "R16P1").Text = "roba na listu"
            Pozovi(frm, "SnimiEURCN")
        End Using

        Dim ucitan As clsEURCN = New clsEURCNUser().UcitajEURCN(eurcn.BrojDokumenta)
        Assert.Equal("CN-2", ucitan.RUB0P1)
        Assert.Equal("roba na listu", ucitan.EURCNBIS(0).RUB6P1)
    End Sub

    <Fact>
    Public Sub FrmCIM_PoljaR1SeUpisujuUDokument()
        PripremiProgram()
        Dim cim As New clsCIM
        Zaglavlje(cim, "CIM obrazac") : cim.Postupak = 202
        Using frm As New LogisticPro2.frmCIM
            frm.CIM = cim
            ' Each field gets its own name as text, so a swapped mapping between field and column
            ' would show in the loaded values.
            For Each ime As String In New String() {"R1P1", "R1P2", "R1P3", "R1P5"}
                Polje(frm, ime).Text = ime & " tekst"
            Next
            Pozovi(frm, "SnimiCIM")
        End Using

        Dim ucitan As clsCIM = New clsCIMUser().UcitajCIM(cim.BrojDokumenta)
        Assert.Equal("R1P1 tekst", ucitan.RUB1P1)
        Assert.Equal("R1P5 tekst", ucitan.RUB1P5)
    End Sub

    <Fact>
    Public Sub FrmEUR_IFrmAWB_SnimajuUpisano()
        PripremiProgram()
        Dim eur As New clsEUR
        Zaglavlje(eur, "EUR obrazac") : eur.Postupak = 201
        Using frm As New LogisticPro2.frmEUR
            frm.EUR = eur
            Polje(frm, "R8P1").Text = "roba EUR"
            Pozovi(frm, "SnimiEUR")
        End Using
        Dim awb As New clsAWB
        Zaglavlje(awb, "AWB obrazac") : awb.Postupak = 203
        Using frm As New LogisticPro2.frmAWB
            frm.AWB = awb
            Polje(frm, "ShipperR1").Text = "Shipper d.o.o."
            Pozovi(frm, "SnimiAWB")
        End Using

        Assert.Equal("roba EUR", New clsEURUser().UcitajEUR(eur.BrojDokumenta).RUB8P1)
        Assert.Equal("Shipper d.o.o.", New clsAWBUser().UcitajAWB(awb.BrojDokumenta).ShipperR1)
    End Sub

    ''' <summary>
    ''' EUR.1 sa popunjenim svim poljima obrasca, štampan kao iz programa (Štampaj, standardni šablon):
    ''' svako popunjeno polje ima mesto u šablonu i štampa se.
    ''' </summary>
    <Fact>
    Public Sub FrmEUR_StampaSvaPopunjenaPolja()
        PripremiProgram()
        Dim eur As New clsEUR
        Zaglavlje(eur, "EUR stampa") : eur.Postupak = 201
        Dim stampa As LogisticPro2.clsStampaDokumenta = Nothing
        Using frm As New LogisticPro2.frmEUR
            frm.EUR = eur
            ' The form is shown because a control of a form that was never displayed reports
            ' Visible as False, and no box would be filled.
            frm.Show()
            For Each kutija As Logistic.Controls.TextBoxEx In Polje(frm, "pnlEUR").Controls.OfType(Of Logistic.Controls.TextBoxEx)()
                ' Each visible box gets its own name as text, so every entry in the print data can
                ' be traced back to the field that filled it.
                If kutija.Visible Then kutija.Text = kutija.Name
            Next
            Using New NaloziTests.Dijalozi(NaloziTests.Dijalozi.Potvrdi,
                                                Sub(f)
                                                    ' The handler takes the print data from the print
                                                    ' form and closes it with Cancel, so nothing is
                                                    ' actually printed.
                                                    stampa = CType(f, LogisticPro2.frmStampa).StampaDokumenta
                                                    f.DialogResult = DialogResult.Cancel
                                                End Sub)
                Pozovi(frm, "StampajEUR")
            End Using
        End Using

        Dim popunjena = stampa.Podaci.Where(Function(p) p.Data <> "").ToList()
        Assert.Contains("R10P1", popunjena.Select(Function(p) p.Naziv))
        ' Every field with data must also be marked as printed, so no filled field of the form
        ' lacks a place in the template.
        Assert.Empty(popunjena.Where(Function(p) Not p.StampaSe).Select(Function(p) p.Naziv))
    End Sub

    ''' <summary>Kopija EUR.1 (Kopiraj, Da, Ok u dijalogu kopiranja) ostaje u postupku EUR.1 (201).</summary>
    <Fact>
    Public Sub FrmEUR_KopijaImaPostupakEUR1()
        PripremiProgram()
        Dim eur As New clsEUR
        Zaglavlje(eur, "EUR kopija") : eur.Postupak = 201
        Dim user As New clsEURUser
        user.SnimiEUR(eur)
        Dim original As String = eur.BrojDokumenta
        Using frm As New LogisticPro2.frmEUR
            frm.EUR = eur
            ' The dialog answers are Da and then Potvrdi, as a user would confirm copying.
            Using New NaloziTests.Dijalozi(NaloziTests.Dijalozi.Da, NaloziTests.Dijalozi.Potvrdi)
                Pozovi(frm, "KopirajEUR")
            End Using
        End Using

        ' KopirajEUR saves the copy into the same eur object under a new number, and the
        ' original's number stays as it was.
        Assert.NotEqual(original, eur.BrojDokumenta)
        Assert.Equal(201, user.UcitajEUR(eur.BrojDokumenta).Postupak)
    End Sub

    <Fact>
    Public Sub FrmCMR_FrmDCV_FrmFBL_PoljaIListoviSeSnimaju()
        PripremiProgram()
        Dim cmr As New clsCMR
        Zaglavlje(cmr, "CMR obrazac")
        Using frm As New LogisticPro2.frmCMR
            frm.CMR = cmr
            NadjiPolje(frm, "R1P2").Text = "Posiljalac"
            Pozovi(frm, "Snimi")
        End Using
        Dim dcv As New clsDCV
        Zaglavlje(dcv, "DCV obrazac")
        ' The DCV starts with one sheet, and cmdSledeci moves the form onto it before R11A1 is
        ' typed, so "125" lands in DCVBIS(0).
        dcv.DCVBIS.Add(New clsDCVBIS)
        Using frm As New LogisticPro2.frmDCV
            frm.DCV = dcv
            Pozovi(frm, "cmdSledeci_Click", frm, EventArgs.Empty)
            NadjiPolje(frm, "R11A1").Text = "125"
            Pozovi(frm, "Snimi")
        End Using
        Dim fbl As New clsFBL
        Zaglavlje(fbl, "FBL obrazac")
        Using frm As New LogisticPro2.frmFBL
            frm.FBL = fbl
            NadjiPolje(frm, "Pozicija").Text = "POZ-FBL"
            Pozovi(frm, "Snimi")
        End Using

        Assert.Equal("Posiljalac", New clsCMRUser().UcitajCMR(cmr.BrojDokumenta).RUB1P2)
        Assert.Equal(125D, New clsDCVUser().UcitajDCV(dcv.BrojDokumenta).DCVBIS(0).RUB11A1)
        Assert.Equal("POZ-FBL", New clsFBLUser().UcitajFBL(fbl.BrojDokumenta).Pozicija)
    End Sub

    <Fact>
    Public Sub FrmSazetaDeklaracija_R12P4SeSnima()
        PripremiProgram()
        Dim sd As New clsSazetaDeklaracija(True)
        Zaglavlje(sd, "SD obrazac") : sd.Postupak = 200 : sd.TipDokumenta = TipDokumenta.LokalniDokument
        Using frm As New LogisticPro2.frmSazetaDeklaracija
            frm.SazetaDeklaracija = sd
            Polje(frm, "R12P4").Text = "potpis"
            Pozovi(frm, "SnimiDeklaraciju")
        End Using
        Assert.Equal("potpis", New clsSazetaUser().UcitajSazetuDeklaraciju(sd.BrojDokumenta).RUB12P4)
    End Sub

    <Fact>
    Public Sub FrmSpisakPosiljke_StranaSeSnima()
        PripremiProgram()
        Dim lista As New SpisakPosiljkeCollection
        Dim sp As New clsSpisakPosiljke
        Zaglavlje(sp, "SP obrazac") : sp.RedniBroj = 1
        lista.Add(sp)
        Using frm As New LogisticPro2.frmSpisakPosiljke
            frm.ListaSpisakPosiljke = lista
            Polje(frm, "R1P1").Text = "posiljka 1"
            Pozovi(frm, "SnimiSpisakPosiljke")
        End Using
        Assert.Equal("posiljka 1", New clsSpisakPosiljkeUser().UcitajSpisakPosiljke(sp.BrojDokumenta)(0).RUB1P1)
    End Sub

    ''' <summary>
    ''' Priložene isprave stavke naloga: broj isprave upisan sa "|" ("1|2") se snima, a spisak
    ''' se ponovo otvara sa svim ispravama.
    ''' </summary>
    <Fact>
    Public Sub FrmIspraveSpecifikacija_BrojSaUspravnomCrtom_PonovoSeOtvara()
        Dim snimljeno As String
        Using frm As New LogisticPro2.frmIspraveSpecifikacija
            ' Entries are separated by "|" and each holds a code and a number joined by "#". Here
            ' the first row is A with 1 and the last is B with 3.
            frm.Isprave = "A#1|B#3|"
            frm.Show()
            ' The number of the first document itself contains "|", the same character that
            ' separates the entries.
            CType(Polje(frm, "dtgvIsprave"), DataGridView).Rows(0).Cells(1).Value = "1|2"
            Pozovi(frm, "PrenesiPodatke")
            snimljeno = frm.Isprave
        End Using
        Using frm As New LogisticPro2.frmIspraveSpecifikacija
            frm.Isprave = snimljeno
            frm.Show()
            Dim grid As DataGridView = CType(Polje(frm, "dtgvIsprave"), DataGridView)
            ' After reopening, the last row must still be B with 3, so the "|" inside the first
            ' number did not split the list into extra entries.
            Assert.Equal("B", CStr(grid.Rows(grid.Rows.Count - 1).Cells(0).Value))
            Assert.Equal("3", CStr(grid.Rows(grid.Rows.Count - 1).Cells(1).Value))
        End Using
    End Sub

    ''' <summary>
    ''' Snimanje koje ne uspe (baza na trenutak nedostupna) javlja grešku, a automatsko snimanje
    ''' obrasca (tajmer) radi i dalje.
    ''' </summary>
    <Fact>
    Public Sub Obrasci_NeuspeloSnimanje_AutomatskoSnimanjeSeNastavlja()
        PripremiProgram()
        Dim eurcn As New clsEURCN
        Zaglavlje(eurcn, "EURCN greska") : eurcn.Postupak = 204
        Dim cim As New clsCIM
        Zaglavlje(cim, "CIM greska") : cim.Postupak = 202
        Dim eur As New clsEUR
        Zaglavlje(eur, "EUR greska") : eur.Postupak = 201
        Dim awb As New clsAWB
        Zaglavlje(awb, "AWB greska") : awb.Postupak = 203
        Dim ct2 As New clsCT2
        Zaglavlje(ct2, "CT2 greska") : ct2.Postupak = 205
        Dim lista As New SpisakPosiljkeCollection
        Dim sp As New clsSpisakPosiljke
        Zaglavlje(sp, "SP greska") : sp.RedniBroj = 1
        lista.Add(sp)
        Using frmE As New LogisticPro2.frmEURCN, frmC As New LogisticPro2.frmCIM, frmU As New LogisticPro2.frmEUR,
              frmA As New LogisticPro2.frmAWB, frmT As New LogisticPro2.frmCT2, frmS As New LogisticPro2.frmSpisakPosiljke
            frmE.EURCN = eurcn
            frmC.CIM = cim
            frmU.EUR = eur
            frmA.AWB = awb
            frmT.CT2 = ct2
            frmS.ListaSpisakPosiljke = lista
            Try
                ' The connection is pointed at a database that does not exist, so every save below
                ' fails.
                GeneralFunctions.Inicijalizacija("127.0.0.1", "nema_te_baze", "logistic", "logistic")
                ' Six confirmations are prepared, one for each form's error message.
                Using dijalozi As New NaloziTests.Dijalozi(Enumerable.Repeat(NaloziTests.Dijalozi.Potvrdi, 6).ToArray())
                    Pozovi(frmE, "SnimiEURCN")
                    Pozovi(frmC, "SnimiCIM")
                    Pozovi(frmU, "SnimiEUR")
                    Pozovi(frmA, "SnimiAWB")
                    Pozovi(frmT, "SnimiCT2")
                    Pozovi(frmS, "SnimiSpisakPosiljke")
                    ' Each failed save must show exactly one message.
                    Assert.Equal(6, dijalozi.Poruke.Count)
                End Using
            Finally
                ' The test database is reconnected in Finally so the timer checks below and the
                ' following tests do not run against the missing database.
                TestBaza.Povezi()
            End Try
            For Each frm As Form In New Form() {frmE, frmC, frmU, frmA, frmT, frmS}
                ' The autosave timer is read from the private field of each form and must still be
                ' enabled after its save failed.
                Dim tajmer As Windows.Forms.Timer = CType(frm.GetType().GetField("_timerSnimanje", Sve).GetValue(frm), Windows.Forms.Timer)
                Assert.True(tajmer.Enabled, frm.Name)
                ' Each timer is stopped so it does not fire after the test ends, when the forms
                ' are disposed.
                tajmer.Stop()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' F2 u polju druge strane EUR.1 sa šifarnikom zemalja (šifra i naziv u poljima druge strane):
    ''' izabrana zemlja se upisuje u ta polja i u list.
    ''' </summary>
    <Fact>
    Public Sub FrmEUR_F2NaDrugojStrani_UpisujeSifruINaziv()
        PripremiProgram()
        ' The row links field RB2P1 of procedure 201 to a code list, with its code going to RB2P1
        ' and its name to RB2P2. It is deleted in Finally so other tests never see it.
        DBPristup.IzvrsiKomandu("INSERT INTO PodesavanjeRubrika (PostupakID, Oznaka, DuzinaTeksta, SifarnikTip, Sifra, Naziv) " &
                                "VALUES (201, 'RB2P1', 2, 2, 'RB2P1', 'RB2P2')")
        Try
            Dim eur As New clsEUR
            Zaglavlje(eur, "EUR F2") : eur.Postupak = 201
            eur.EURBIS.Add(New clsEURBIS)
            Using frm As New LogisticPro2.frmEUR
                frm.EUR = eur
                ' Moving to the added sheet first means the chosen country is also written into
                ' EURBIS(0).
                Pozovi(frm, "cmdSledeci_Click", frm, EventArgs.Empty)
                Using New NaloziTests.Dijalozi(Sub(f)
                                                   CType(f.Controls.Find("txtSifra", True)(0), TextBox).Text = "DE"
                                                   ' In the code-list form, typing DE and pressing
                                                   ' Enter picks that entry and closes the form.
                                                   Pozovi(f, "frmSifarnik_KeyDown", f, New KeyEventArgs(Keys.Enter))
                                               End Sub)
                    ' F2 is sent to the sheet's key handler with RB2P1 as the sender, so the
                    ' handler knows which field asked for the code list.
                    Pozovi(frm, "EURBIS_KeyDown", Polje(frm, "RB2P1"), New KeyEventArgs(Keys.F2))
                End Using
                Assert.Equal("DE", Polje(frm, "RB2P1").Text)
                Assert.Equal("Nemačka", Polje(frm, "RB2P2").Text)
                Assert.Equal("Nemačka", eur.EURBIS(0).RUB2P2)
            End Using
        Finally
            DBPristup.IzvrsiKomandu("DELETE FROM PodesavanjeRubrika WHERE PostupakID = 201 AND Oznaka = 'RB2P1'")
        End Try
    End Sub
#End Region

End Class
