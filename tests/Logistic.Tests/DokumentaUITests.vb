Imports Xunit
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Obrasci kako ih korisnik koristi: dugmad dodatnih listova EUR-CN i vrste posla CMR i FBL u
''' prozoru novog dokumenta (baza logistic_test).
''' </summary>
Public Class DokumentaUITests

    Private Const Sve As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    Private Shared Function Polje(Of T)(ByVal frm As Form, ByVal ime As String) As T
        Return CType(frm.GetType().GetProperty(ime, Sve).GetValue(frm, Nothing), T)
    End Function

    Private Shared Function Deljeno() As Type
        Return GetType(LogisticPro2.frmEURCN).Assembly.GetType("LogisticPro2.SharedModule._Shared")
    End Function

    Public Sub New()
        TestBaza.Povezi()
        Deljeno().GetField("OsnovnaPodesavanja").SetValue(Nothing, New clsPodesavanjeUser().UcitajOsnovnaPodesavanja())
        Deljeno().GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        Deljeno().GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001", .Ime = "Test", .Prezime = "Korisnik"})
        Deljeno().GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = "001"})
    End Sub

    <Fact>
    Public Sub FrmEURCN_DugmadNaDnu_DodajuIListajuListove()
        Dim eurcn As New clsEURCN With {.Opis = "EURCN dugmad", .OrgJedID = "001", .Postupak = 204, .Datum = Date.Now}
        Using frm As New LogisticPro2.frmEURCN
            frm.EURCN = eurcn
            frm.Show()
            Polje(Of IButtonControl)(frm, "cmdDodaj").PerformClick()
            Polje(Of Control)(frm, "R16P1").Text = "list 1"
            Polje(Of IButtonControl)(frm, "cmdPrvi").PerformClick()
            Assert.Equal("1 od 2", Polje(Of Control)(frm, "txtBrojBIS").Text)
            Polje(Of IButtonControl)(frm, "cmdSledeci").PerformClick()
            Assert.Equal("list 1", Polje(Of Control)(frm, "R16P1").Text)
            frm.GetType().GetMethod("SnimiEURCN", Sve).Invoke(frm, Nothing)
            frm.Close()
        End Using
        Assert.Equal("list 1", New clsEURCNUser().UcitajEURCN(eurcn.BrojDokumenta).EURCNBIS(0).RUB6P1)
    End Sub

    ''' <summary>EUR-CN iz liste: izvoz u XML (kao frmPregled.EksportujDokument) i uvoz kroz frmPregled.ImportujEURCN.</summary>
    <Fact>
    Public Sub EURCN_UvozIzXML_NoviBrojIListovi()
        Dim eurcn As New clsEURCN With {.Opis = "EURCN uvoz", .OrgJedID = "001", .Postupak = 204, .Datum = Date.Now, .RUB8P1 = "red 1" & vbCrLf & "red 2"}
        eurcn.EURCNBIS.Add(New clsEURCNBIS With {.RedniBroj = 1, .RUB6P1 = "list"})
        Call New clsEURCNUser().SnimiEURCN(eurcn)
        Dim fajl As String = IO.Path.GetTempFileName()
        Using pisac As New IO.StreamWriter(fajl)
            Call New Xml.Serialization.XmlSerializer(GetType(clsEURCN)).Serialize(pisac, New clsEURCNUser().UcitajEURCN(eurcn.BrojDokumenta))
        End Using
        Dim otvoreni As ArrayList = CType(Deljeno().GetField("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
        Using pregled As New LogisticPro2.frmPregled
            pregled.GetType().GetMethod("ImportujEURCN", Sve).Invoke(pregled, New Object() {fajl})
        End Using
        Dim frm As LogisticPro2.frmEURCN = CType(otvoreni(otvoreni.Count - 1), LogisticPro2.frmEURCN)
        Dim uvezen As clsEURCN = New clsEURCNUser().UcitajEURCN(frm.EURCN.BrojDokumenta)
        frm.Close()
        otvoreni.Remove(frm)
        Assert.NotEqual(eurcn.BrojDokumenta, uvezen.BrojDokumenta)
        Assert.Equal(11, uvezen.VrstaDokumentaID)
        Assert.Equal("red 1" & vbCrLf & "red 2", uvezen.RUB8P1)
        Assert.Equal("list", uvezen.EURCNBIS(0).RUB6P1)
    End Sub

    ''' <summary>Uvoz sažete deklaracije kroz frmPregled.ImportujSazetu: spisak vozila nije u XML-u, pa ni oznaka.</summary>
    <Fact>
    Public Sub Sazeta_UvozIzXML_BezSpiskaVozila()
        Dim sd As New clsSazetaDeklaracija(True) With {.Opis = "SD uvoz", .OrgJedID = "001", .SpecifikacijaVozila = True}
        Dim fajl As String = IO.Path.GetTempFileName()
        Using pisac As New IO.StreamWriter(fajl)
            Call New Xml.Serialization.XmlSerializer(GetType(clsSazetaDeklaracija), New Type() {GetType(clsSazetaNaimenovanje)}).Serialize(pisac, sd)
        End Using
        Dim otvoreni As ArrayList = CType(Deljeno().GetField("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
        Using pregled As New LogisticPro2.frmPregled
            pregled.GetType().GetMethod("ImportujSazetu", Sve).Invoke(pregled, New Object() {fajl})
        End Using
        Dim frm As LogisticPro2.frmSazetaDeklaracija = CType(otvoreni(otvoreni.Count - 1), LogisticPro2.frmSazetaDeklaracija)
        Dim broj As String = frm.SazetaDeklaracija.BrojDokumenta
        frm.Close()
        otvoreni.Remove(frm)
        Assert.False(New clsSazetaUser().UcitajSazetuDeklaraciju(broj).SpecifikacijaVozila)
    End Sub

    ''' <summary>Novi dokument iz pregleda: vrste posla CMR i FBL, svaka sa postupkom i vrstom dokumenta.</summary>
    <Fact>
    Public Sub NoviDokument_NudiCMRIFBL()
        Dim sifarnici As Logistic.Biznis.clsSifarnik = CType(Deljeno().GetField("Sifarnici").GetValue(Nothing), Logistic.Biznis.clsSifarnik)
        Using frm As New LogisticPro2.frmNoviDokument
            frm.Show()
            Dim posao As ComboBox = Polje(Of ComboBox)(frm, "cmbPosaoVrsta")
            For Each vrsta As Integer In New Integer() {5, 9}
                posao.SelectedValue = vrsta
                Assert.Equal(vrsta, CInt(posao.SelectedValue))
                Assert.Equal(vrsta, sifarnici.VrstaDokumentaZaPosao(vrsta))
                Assert.NotNull(Polje(Of ComboBox)(frm, "cmbPostupak").SelectedValue)
            Next
        End Using
    End Sub

End Class
