Imports Xunit
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Obrasci kako ih korisnik koristi: dugmad dodatnih listova EUR-CN i vrste posla CMR i FBL u
''' prozoru novog dokumenta (baza logistic_test).
''' </summary>
Public Class DokumentaUITests

    ''' <summary>
    ''' Instance members of any visibility, but no static ones. VB compiles controls declared
    ''' WithEvents as properties, so the helpers below find controls with GetProperty and need
    ''' NonPublic to reach Friend declarations.
    ''' </summary>
    Private Const Sve As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>
    ''' Reads a form member by name and casts it to T. A misspelled name makes GetProperty return
    ''' Nothing, so the test fails with a NullReferenceException at GetValue rather than an
    ''' assertion message.
    ''' </summary>
    Private Shared Function Polje(Of T)(ByVal frm As Form, ByVal ime As String) As T
        Return CType(frm.GetType().GetProperty(ime, Sve).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>
    ''' Finds the module type by its full name in the assembly that holds frmEURCN. Every shared
    ''' field the tests read or write is reached through this type with GetField and a Nothing
    ''' target, because those fields are static.
    ''' </summary>
    Private Shared Function Deljeno() As Type
        Return GetType(LogisticPro2.frmEURCN).Assembly.GetType("LogisticPro2.SharedModule._Shared")
    End Function

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so this setup runs before every
    ''' test. The connection is opened first because the settings and codebooks loaded next are read
    ''' from the database. The user and unit "001" match the OrgJedID the tests give their
    ''' documents.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
        Deljeno().GetField("OsnovnaPodesavanja").SetValue(Nothing, New clsPodesavanjeUser().UcitajOsnovnaPodesavanja())
        Deljeno().GetField("Sifarnici").SetValue(Nothing, New clsSifarnikUser().UcitajSifarnike())
        Deljeno().GetField("UlogovaniKorisnik").SetValue(Nothing, New clsKorisnik With {.KorisnikID = "test", .OrgJedID = "001", .Ime = "Test", .Prezime = "Korisnik"})
        Deljeno().GetField("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = "001"})
    End Sub

    <Fact>
    Public Sub FrmEURCN_DugmadNaDnu_DodajuIListajuListove()
        ' The document is not saved here. The final assertion reloads it by eurcn.BrojDokumenta
        ' after the form has saved it through SnimiEURCN.
        Dim eurcn As New clsEURCN With {.Opis = "EURCN dugmad", .OrgJedID = "001", .Postupak = 204, .Datum = Date.Now}
        Using frm As New LogisticPro2.frmEURCN
            frm.EURCN = eurcn
            ' Show creates the form and its controls before any button is clicked or field is
            ' written.
            frm.Show()
            ' The assertions trace the flow. cmdDodaj adds a sheet, and the text goes into that
            ' sheet's R16P1. cmdPrvi moves back, so the counter reads "1 od 2". cmdSledeci returns
            ' to the added sheet, whose field must still hold "list 1".
            Polje(Of IButtonControl)(frm, "cmdDodaj").PerformClick()
            Polje(Of Control)(frm, "R16P1").Text = "list 1"
            Polje(Of IButtonControl)(frm, "cmdPrvi").PerformClick()
            Assert.Equal("1 od 2", Polje(Of Control)(frm, "txtBrojBIS").Text)
            Polje(Of IButtonControl)(frm, "cmdSledeci").PerformClick()
            Assert.Equal("list 1", Polje(Of Control)(frm, "R16P1").Text)
            ' SnimiEURCN is called through reflection with the Sve flags so that a non-public
            ' method can be reached. An exception thrown inside it arrives wrapped in
            ' TargetInvocationException.
            frm.GetType().GetMethod("SnimiEURCN", Sve).Invoke(frm, Nothing)
            frm.Close()
        End Using
        ' The added sheet is stored as the first element of EURCNBIS, and its R16P1 field is
        ' stored as RUB6P1.
        Assert.Equal("list 1", New clsEURCNUser().UcitajEURCN(eurcn.BrojDokumenta).EURCNBIS(0).RUB6P1)
    End Sub

    ''' <summary>EUR-CN iz liste: izvoz u XML (kao frmPregled.EksportujDokument) i uvoz kroz frmPregled.ImportujEURCN.</summary>
    <Fact>
    Public Sub EURCN_UvozIzXML_NoviBrojIListovi()
        ' RUB8P1 holds a CR LF pair so the last assertions can check that the line break survives
        ' the XML round trip and the import.
        Dim eurcn As New clsEURCN With {.Opis = "EURCN uvoz", .OrgJedID = "001", .Postupak = 204, .Datum = Date.Now, .RUB8P1 = "red 1" & vbCrLf & "red 2"}
        eurcn.EURCNBIS.Add(New clsEURCNBIS With {.RedniBroj = 1, .RUB6P1 = "list"})
        ' The document is saved first and then serialized from a fresh load. The XML therefore
        ' carries exactly what the database returned, including the assigned number.
        Call New clsEURCNUser().SnimiEURCN(eurcn)
        Dim fajl As String = IO.Path.GetTempFileName()
        Using pisac As New IO.StreamWriter(fajl)
            Call New Xml.Serialization.XmlSerializer(GetType(clsEURCN)).Serialize(pisac, New clsEURCNUser().UcitajEURCN(eurcn.BrojDokumenta))
        End Using
        ' The shared ArrayList is read before the import. The import is expected to append the
        ' form it opens, which is why its last element is taken afterwards.
        Dim otvoreni As ArrayList = CType(Deljeno().GetField("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
        Using pregled As New LogisticPro2.frmPregled
            ' ImportujEURCN takes the file path. frmPregled is disposed right after the call,
            ' while the opened document form stays in the shared list.
            pregled.GetType().GetMethod("ImportujEURCN", Sve).Invoke(pregled, New Object() {fajl})
        End Using
        ' The cast throws InvalidCastException if the last opened form is not a frmEURCN.
        Dim frm As LogisticPro2.frmEURCN = CType(otvoreni(otvoreni.Count - 1), LogisticPro2.frmEURCN)
        Dim uvezen As clsEURCN = New clsEURCNUser().UcitajEURCN(frm.EURCN.BrojDokumenta)
        ' Closing and removing the form keeps the shared list from holding it into later tests,
        ' which also read the list's last element.
        frm.Close()
        otvoreni.Remove(frm)
        ' The import must give the document a new number rather than reuse the exported one. It
        ' must also set VrstaDokumentaID to 11 and keep the text and sheet values.
        Assert.NotEqual(eurcn.BrojDokumenta, uvezen.BrojDokumenta)
        Assert.Equal(11, uvezen.VrstaDokumentaID)
        Assert.Equal("red 1" & vbCrLf & "red 2", uvezen.RUB8P1)
        Assert.Equal("list", uvezen.EURCNBIS(0).RUB6P1)
    End Sub

    ''' <summary>Uvoz sažete deklaracije kroz frmPregled.ImportujSazetu: spisak vozila nije u XML-u, pa ni oznaka.</summary>
    <Fact>
    Public Sub Sazeta_UvozIzXML_BezSpiskaVozila()
        ' The source object has SpecifikacijaVozila = True and is never saved. After the import
        ' the test expects this flag to be False.
        Dim sd As New clsSazetaDeklaracija(True) With {.Opis = "SD uvoz", .OrgJedID = "001", .SpecifikacijaVozila = True}
        Dim fajl As String = IO.Path.GetTempFileName()
        Using pisac As New IO.StreamWriter(fajl)
            ' The extra type array tells XmlSerializer to accept clsSazetaNaimenovanje objects
            ' inside the graph, in addition to the declared clsSazetaDeklaracija.
            Call New Xml.Serialization.XmlSerializer(GetType(clsSazetaDeklaracija), New Type() {GetType(clsSazetaNaimenovanje)}).Serialize(pisac, sd)
        End Using
        Dim otvoreni As ArrayList = CType(Deljeno().GetField("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
        Using pregled As New LogisticPro2.frmPregled
            pregled.GetType().GetMethod("ImportujSazetu", Sve).Invoke(pregled, New Object() {fajl})
        End Using
        Dim frm As LogisticPro2.frmSazetaDeklaracija = CType(otvoreni(otvoreni.Count - 1), LogisticPro2.frmSazetaDeklaracija)
        ' The number is read before Close, and the document is then reloaded from the database by
        ' that number.
        Dim broj As String = frm.SazetaDeklaracija.BrojDokumenta
        frm.Close()
        otvoreni.Remove(frm)
        Assert.False(New clsSazetaUser().UcitajSazetuDeklaraciju(broj).SpecifikacijaVozila)
    End Sub

    ''' <summary>Novi dokument iz pregleda: vrste posla CMR i FBL, svaka sa postupkom i vrstom dokumenta.</summary>
    <Fact>
    Public Sub NoviDokument_NudiCMRIFBL()
        ' This is the same codebook object the constructor stored in the shared field.
        Dim sifarnici As Logistic.Biznis.clsSifarnik = CType(Deljeno().GetField("Sifarnici").GetValue(Nothing), Logistic.Biznis.clsSifarnik)
        Using frm As New LogisticPro2.frmNoviDokument
            ' Show is called first so the combo boxes are created and bound before any value is
            ' selected.
            frm.Show()
            Dim posao As ComboBox = Polje(Of ComboBox)(frm, "cmbPosaoVrsta")
            ' For each of the two business-type values, the test checks three things: the combo
            ' accepts the value as SelectedValue, the codebook maps it to the same document-type
            ' value, and choosing it leaves a procedure selected in cmbPostupak.
            For Each vrsta As Integer In New Integer() {5, 9}
                posao.SelectedValue = vrsta
                Assert.Equal(vrsta, CInt(posao.SelectedValue))
                Assert.Equal(vrsta, sifarnici.VrstaDokumentaZaPosao(vrsta))
                Assert.NotNull(Polje(Of ComboBox)(frm, "cmbPostupak").SelectedValue)
            Next
        End Using
    End Sub

    ''' <summary>Uvoz JCI iz Intermex XML-a kroz frmPregled.ImportujJCIIMX: svaka dažbina rubrike 47 u svoj red obračuna.</summary>
    <Fact>
    Public Sub IntermexJCI_Uvoz_DazbineUSvojeRedove()
        ' These are the header elements the import reads. All are present but most are empty; only
        ' r03_a, r03_b, r05, r06 and the multi-line r14 carry values, with lines separated by LF
        ' only.
        Dim jci As String = "<r01_a/><r01_b/><r02/><r02_id/><r03_a>1</r03_a><r03_b>1</r03_b><r05>1</r05><r06>1</r06><r07/><r08_pib/><r08/><r08_id/><r14>" & vbLf & "Primalac" & vbLf & "Adresa</r14><r14_pib/>" & _
            "<r15/><r15_a/><r18_a/><r18_b/><r19/><r20_paritet/><r20_mesto/><r20_sifra/><r22_valuta/><r22_iznos/><r23/><r24/><r25/><r29/><r48/><r49/><r50/><r51/><r52/><r54/><r_a/><r_c/>"
        ' One item carries two levies in its r47_dazbine list: code 01 on base 1000 at rate 10,
        ' and code 08 on base 1100 at rate 20.
        Dim stavka As String = "<naimenovanje><r32>1</r32><r31/><r31_trg/><r33_tar_ozn>870190500000</r33_tar_ozn><r33_jed_mere/><r33_rezim/><r33_namena/><r34_a/><r35/><r37_a>4000</r37_a>" & _
            "<r38/><r40/><r41/><r42/><r43/><r46/><r44spec/><r47_dazbine>" & _
            "<dazbina><vrsta>01</vrsta><osnovica>1000</osnovica><stopa>10</stopa><nac_plac>1</nac_plac></dazbina>" & _
            "<dazbina><vrsta>08</vrsta><osnovica>1100</osnovica><stopa>20</stopa><nac_plac>1</nac_plac></dazbina></r47_dazbine></naimenovanje>"
        Dim doc As New Xml.XmlDocument
        ' The header and item are wrapped in a JCI element under the root. The parsed XmlDocument
        ' itself, not a file, is handed to ImportujJCIIMX.
        doc.LoadXml("<Intermex_CAR4><JCI>" & jci & stavka & "</JCI></Intermex_CAR4>")
        Dim otvoreni As ArrayList = CType(Deljeno().GetField("ListaOtvorenihDokumenata").GetValue(Nothing), ArrayList)
        Using pregled As New LogisticPro2.frmPregled
            pregled.GetType().GetMethod("ImportujJCIIMX", Sve).Invoke(pregled, New Object() {doc})
        End Using
        Dim frm As LogisticPro2.frmJCI = CType(otvoreni(otvoreni.Count - 1), LogisticPro2.frmJCI)
        Dim broj As String = frm.JCI.BrojDokumenta
        frm.Close()
        otvoreni.Remove(frm)
        Dim obracuni As clsObracunDazbina() = New clsJCIUser().OtvoriDeklraciju(broj).Naimenovanja(0).Obracuni
        ' The document is deleted before the assertions so a failing assertion does not leave it
        ' in the database. The calculation rows are already held in obracuni.
        Call New clsPregledDokumenataUser().ObrisiDokument(broj, 1)
        ' Each levy lands in its own row, in order. The row after them keeps an empty Vrsta, so no
        ' third levy was produced.
        Assert.Equal({"01", "08", ""}, obracuni.Take(3).Select(Function(o) o.Vrsta).ToArray())
        Assert.Equal({"1000", "1100"}, obracuni.Take(2).Select(Function(o) o.Osnovica).ToArray())
        ' Stopa is stored as text in the current culture's "n" format, so the expected 20 is
        ' formatted the same way instead of written as a literal.
        Assert.Equal(20D.ToString("n"), obracuni(1).Stopa)
    End Sub

    ''' <summary>Podvrsta posla koja još nema postupak: lista postupaka je prazna i otvara se (novi dokument, podešavanje rubrika).</summary>
    <Fact>
    Public Sub NoviDokument_PodvrstaBezPostupkaOtvaraPraznuListu()
        Dim sifarnici As Logistic.Biznis.clsSifarnik = CType(Deljeno().GetField("Sifarnici").GetValue(Nothing), Logistic.Biznis.clsSifarnik)
        ' Sub-type 13 under business type 2 is added only to the in-memory codebook from the
        ' constructor. No procedure row refers to it, which is the case this test needs.
        Dim podvrsta As DataRow = sifarnici.VrstaPosla.PosaoPodvrsta.NewRow()
        podvrsta("PodvrstaID") = 13 : podvrsta("PosaoVrstaID") = 2 : podvrsta("Naziv") = "Privremeni uvoz" : podvrsta("NazivID") = "13 - Privremeni uvoz"
        sifarnici.VrstaPosla.PosaoPodvrsta.Rows.Add(podvrsta)
        Try
            ' Both forms go through the same steps, and Using frm disposes each one at the end of
            ' its pass.
            For Each frm As Form In New Form() {New LogisticPro2.frmNoviDokument, New LogisticPro2.frmPodesavanjeRubrika}
                Using frm
                    frm.Show()
                    Polje(Of ComboBox)(frm, "cmbPosaoVrsta").SelectedValue = 2
                    Polje(Of ComboBox)(frm, "cmbPosaoPodvrsta").SelectedValue = 13
                    Dim postupak As ComboBox = Polje(Of ComboBox)(frm, "cmbPostupak")
                    ' A sub-type with no procedure must give an empty list, not one filled with
                    ' another sub-type's procedures.
                    Assert.Equal(0, postupak.Items.Count)
                    Try
                        ' The DropDown handler is called directly with an empty event. The test
                        ' passes as long as the handler does not throw.
                        frm.GetType().GetMethod("cmbPostupak_DropDown", Sve).Invoke(frm, New Object() {postupak, EventArgs.Empty})
                    Catch ex As Reflection.TargetInvocationException
                        ' This rethrows the handler's own exception with its original stack trace,
                        ' so the test output shows where the handler failed instead of the
                        ' reflection wrapper.
                        Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                    End Try
                End Using
            Next
        Finally
            ' The shared codebook outlives this test, so the temporary row is removed even when an
            ' assertion fails.
            sifarnici.VrstaPosla.PosaoPodvrsta.Rows.Remove(podvrsta)
        End Try
    End Sub

End Class
