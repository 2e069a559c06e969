Imports System.Drawing.Printing
Imports System.Reflection
Imports Xunit
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2

''' <summary>
''' Štampa obrazaca: šablon uređen u frmPodesavanjeStampe i snimljen, dokument preslikan na polja
''' šablona (clsStampaDokumenta), strana nacrtana u pregledu (frmStampa) i grupna štampa JCI sa BIS
''' stranama (DeclarationPrintMapper, frmGrupnaStampa).
''' </summary>
Public Class StampanjeTests

    Private Const EUR As Integer = 8

    Public Sub New()
        TestBaza.Povezi()
        Pokretanje.UcitajPodesavanja()
    End Sub

    Private Shared Function Clan(Of T)(ByVal objekat As Object, ByVal ime As String) As T
        Const Sve As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
        Dim osobina As PropertyInfo = objekat.GetType().GetProperty(ime, Sve)
        If osobina IsNot Nothing Then Return CType(osobina.GetValue(objekat, Nothing), T)
        Return CType(objekat.GetType().GetField(ime, Sve).GetValue(objekat), T)
    End Function

    Private Shared Sub Klik(ByVal forma As Form, ByVal obrada As String)
        forma.GetType().GetMethod(obrada, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(forma, New Object() {forma, EventArgs.Empty})
    End Sub

    ''' <summary>Strane dokumenta nacrtane u pregled, kako ih crta PrintPreviewControl.</summary>
    Private Shared Function Strane(ByVal dokument As PrintDocument) As PreviewPageInfo()
        Dim kontroler As New PreviewPrintController
        dokument.PrintController = kontroler
        dokument.Print()
        Return kontroler.GetPreviewPageInfo()
    End Function

    ''' <summary>Ima li tamnih tačaka u pravougaoniku zadatom u stotim delovima inča.</summary>
    Friend Shared Function ImaTeksta(ByVal strana As PreviewPageInfo, ByVal x As Integer, ByVal y As Integer, ByVal sirina As Integer, ByVal visina As Integer) As Boolean
        Using slika As New Bitmap(strana.Image)
            Dim k As Double = slika.Width / strana.PhysicalSize.Width
            For i As Integer = CInt(x * k) To Math.Min(slika.Width - 1, CInt((x + sirina) * k))
                For j As Integer = CInt(y * k) To Math.Min(slika.Height - 1, CInt((y + visina) * k))
                    Dim boja As Color = slika.GetPixel(i, j)
                    If boja.A > 0 AndAlso boja.GetBrightness() < 0.5 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    Private Shared Function PoljaEUR() As PoljaZaStampuCollection
        Dim polja As New PoljaZaStampuCollection
        polja.Add(New clsPoljeZaStampu("R1P1", "IZVOZNIK DOO"))
        polja.Add(New clsPoljeZaStampu("R2P1", "PRIMALAC GMBH"))
        polja.Add(New clsPoljeZaStampu("NemaUSablonu", "X"))
        Return polja
    End Function

    ''' <summary>
    ''' Polja izabrana na površini uređivača i poravnata po gornjoj ivici uzora (cmdGore) posle Snimi
    ''' stoje u bazi na novom mestu, i štampaju se tamo.
    ''' </summary>
    <Fact>
    Public Sub PodesavanjeStampe_PoravnatoPoljeSeSnimaIStampaNaNovomMestu()
        Dim user As New clsPodesavanjeStampeUser
        Dim id As Integer = user.NovoPodesavanjeStampe(EUR, "Test poravnanja", user.UcitajDefaultPodesavanjeID(EUR))
        Try
            Using frm As New frmPodesavanjeStampe
                frm.Show()
                Clan(Of ComboBox)(frm, "cboObrazac").SelectedValue = EUR
                Dim sabloni As DSPodesavanjeStampa = Clan(Of DSPodesavanjeStampa)(frm, "_objDSPodesavanjeStampe")
                Dim red As Integer = sabloni.PodesavanjeStampa.Rows.IndexOf(sabloni.PodesavanjeStampa.First(Function(p) p.PodesavanjeID = id))
                Clan(Of DataGrid)(frm, "dtgPodesavanja").CurrentRowIndex = red

                Dim povrsina As EditorSurface = Clan(Of EditorSurface)(frm, "editStampa")
                Dim uzor As PrintField = povrsina.Fields.First(Function(p) p.Text = "R1P1")
                Dim polje As PrintField = povrsina.Fields.First(Function(p) p.Text = "R2P1")
                povrsina.SelectField(polje, False)
                povrsina.SelectField(uzor, True)
                Klik(frm, "cmdGore_Click")
                Assert.Equal(uzor.Top, polje.Top)
                Klik(frm, "cmdSnimi_Click")
            End Using

            Dim r2p1 As DSRubrikeStampa.RubrikeStampaRow = user.UcitajRubrikeStampa(id).RubrikeStampa.First(Function(r) r.Oznaka = "R2P1")
            Assert.InRange(r2p1.PozicijaY, 24, 28)
            Dim stampa As New clsStampaDokumenta(New clsEUR, PoljaEUR(), "", id)
            Assert.Equal(CSng(r2p1.PozicijaY), stampa.Podaci.First(Function(p) p.Naziv = "R2P1").PozicijaY)
            Assert.NotEqual(CSng(r2p1.PozicijaY), CSng(user.UcitajRubrikeStampa(user.UcitajDefaultPodesavanjeID(EUR)).RubrikeStampa.First(Function(r) r.Oznaka = "R2P1").PozicijaY))
        Finally
            user.ObrisiPodesavanjeStampe(id)
        End Try
    End Sub

    ''' <summary>
    ''' Standardni šablon EUR.1: polje dobija mesto, font i uravnanje svog reda i štampa se; polje bez
    ''' reda u šablonu se ne štampa.
    ''' </summary>
    <Fact>
    Public Sub StampaDokumenta_PoljaEURDobijajuRasporedStandardnogSablona()
        Dim user As New clsPodesavanjeStampeUser
        Dim stampa As New clsStampaDokumenta(New clsEUR, PoljaEUR(), "PDF", user.UcitajDefaultPodesavanjeID(EUR))

        Dim r1p1 As clsPoljeZaStampu = stampa.Podaci.First(Function(p) p.Naziv = "R1P1")
        Assert.True(r1p1.StampaSe)
        Assert.Equal(New Single() {2, 26, 370, 18, 11}, New Single() {r1p1.PozicijaX, r1p1.PozicijaY, r1p1.Sirina, r1p1.Visina, r1p1.VelicinaFonta})
        Assert.Equal(StringAlignment.Near, r1p1.UravnanjeFonta)
        Assert.False(stampa.Podaci.First(Function(p) p.Naziv = "NemaUSablonu").StampaSe)
        Assert.Equal("PDF", stampa.Stampac)
    End Sub

    ''' <summary>
    ''' Pregled u frmStampa crta tekst polja na mestu iz šablona (stoti delovi inča od ivice papira), a
    ''' mesto bez polja ostaje prazno.
    ''' </summary>
    <Fact>
    Public Sub Stampa_PregledCrtaPoljeNaMestuIzSablona()
        Dim user As New clsPodesavanjeStampeUser
        Using frm As New frmStampa
            frm.StampaDokumenta = New clsStampaDokumenta(New clsEUR, PoljaEUR(), New PrinterSettings().PrinterName, user.UcitajDefaultPodesavanjeID(EUR))
            Dim str As PreviewPageInfo() = Strane(Clan(Of PrintPreviewControl)(frm, "PrnPrw").Document)

            Assert.Single(str)
            Assert.True(ImaTeksta(str(0), 2, 26, 370, 18))
            Assert.True(ImaTeksta(str(0), 2, 140, 370, 18))
            Assert.False(ImaTeksta(str(0), 2, 60, 370, 8))
        End Using
    End Sub

    ''' <summary>
    ''' Sažeta deklaracija sa 40 naimenovanja: stavke se prelamaju na više strana (ListePodataka), svaka
    ''' stavka je tačno na jednoj, a pregled ima stranu po listi.
    ''' </summary>
    <Fact>
    Public Sub Stampa_SazetaSaCetrdesetNaimenovanjaIdeNaViseStrana()
        Dim sd As New clsSazetaDeklaracija
        For i As Integer = 1 To 40
            Dim n As New clsSazetaNaimenovanje
            n.RedniBroj = i
            n.BrojRedova = 1
            n.MRN = ""
            sd.Naimenovanja.Add(n)
        Next
        Dim stampa As New clsStampaDokumenta(sd, New PoljaZaStampuCollection, New PrinterSettings().PrinterName, New clsPodesavanjeStampeUser().UcitajDefaultPodesavanjeID(3))

        Assert.True(stampa.ListePodataka.Count > 1)
        Assert.Equal("1", stampa.ListePodataka(0).First(Function(p) p.Naziv = "R7P1").Data)
        Assert.Equal(40, stampa.ListePodataka.Sum(Function(l) l.Where(Function(p) p.Naziv = "R7P1").Count()))
        Using frm As New frmStampa
            frm.StampaDokumenta = stampa
            Assert.Equal(stampa.ListePodataka.Count, Strane(Clan(Of PrintPreviewControl)(frm, "PrnPrw").Document).Length)
        End Using
    End Sub

    ''' <summary>Posle pregleda dokumenta na više strana, na prvoj strani dugmad za prvu i prethodnu stranu nisu dostupna.</summary>
    <Fact>
    Public Sub Stampa_NaPrvojStraniNemaPrethodne()
        Dim sd As New clsSazetaDeklaracija
        For i As Integer = 1 To 40
            sd.Naimenovanja.Add(New clsSazetaNaimenovanje With {.RedniBroj = i, .BrojRedova = 1, .MRN = ""})
        Next
        Using frm As New frmStampa
            frm.StampaDokumenta = New clsStampaDokumenta(sd, New PoljaZaStampuCollection, New PrinterSettings().PrinterName, New clsPodesavanjeStampeUser().UcitajDefaultPodesavanjeID(3))
            Assert.True(Strane(Clan(Of PrintPreviewControl)(frm, "PrnPrw").Document).Length > 1)
            Assert.False(Clan(Of Control)(frm, "cmdPrethodni").Enabled)
            Assert.False(Clan(Of Control)(frm, "cmdPrvi").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Grupna štampa JCI sa pet naimenovanja: glavni list (prvo naimenovanje) i dve BIS strane po tri
    ''' naimenovanja, svaka nacrtana kao svoja strana u frmGrupnaStampa.
    ''' </summary>
    <Fact>
    Public Sub GrupnaStampa_JCISaPetNaimenovanjaImaTriStrane()
        Dim user As New clsPodesavanjeStampeUser
        Dim jci As New clsDeklaracija
        jci.BrojDokumenta = "T-1"
        For i As Integer = 1 To 5
            Dim n As New clsNaimenovanje
            n.RedniBroj = i
            jci.Naimenovanja.Add(n)
        Next
        Dim mapper As New DeclarationPrintMapper(user.UcitajDefaultPodesavanjeID(1), user.UcitajDefaultPodesavanjeID(2))
        Dim dokumenti As List(Of clsDokumentZaStampu) = mapper.MapirajJCI(jci)
        Assert.Equal(3, dokumenti.Count)

        Using frm As New frmGrupnaStampa
            frm.DokumentiZaStampu = dokumenti
            frm.NazivStampaca = New PrinterSettings().PrinterName
            Assert.Equal(3, Strane(Clan(Of PrintPreviewControl)(frm, "PrnPrw").Document).Length)
        End Using
    End Sub

End Class
