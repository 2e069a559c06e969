Imports Xunit
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.Biznis

''' <summary>
''' Šabloni štampe iz db/data.sql (svaki obrazac koji program štampa ima standardni šablon čija polja
''' staju na A4) i statusna poruka polja obrasca (clsPoljeOpis) po podešavanju rubrike.
''' </summary>
Public Class StampaTests

    Public Sub New()
        TestBaza.Povezi()
    End Sub

    ''' <summary>
    ''' ObrazacID koje program traži od frmIzborPodesavanjeStampa*: 1 JCI, 2 BIS, 3 sažeta, 4 DCV,
    ''' 6 DCV BIS, 7 spisak pošiljke, 8 EUR.1, 9 EUR.1 BIS, 10 CIM, 11 AWB, 15 EUR CN.
    ''' </summary>
    <Theory>
    <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(6)> <InlineData(7)>
    <InlineData(8)> <InlineData(9)> <InlineData(10)> <InlineData(11)> <InlineData(15)>
    Public Sub StandardniSablon_PostojiISvaPoljaStajuNaA4(ByVal obrazacID As Integer)
        Dim podesavanja As New DSPodesavanjeStampa
        DBPristup.PopuniTabelu(podesavanja.PodesavanjeStampa, "SELECT * FROM PodesavanjeStampa WHERE ObrazacID=@ObrazacID", "@ObrazacID", obrazacID)
        Dim standardni = podesavanja.PodesavanjeStampa.Where(Function(p) p.Standard = 1).ToList()
        Assert.Single(standardni)

        Dim rubrike As New DSRubrikeStampa
        DBPristup.PopuniTabelu(rubrike.RubrikeStampa, "SELECT * FROM RubrikeStampa WHERE PodesavanjeID=@ID", "@ID", standardni(0).PodesavanjeID)
        Assert.NotEqual(0, rubrike.RubrikeStampa.Count)
        For Each r As DSRubrikeStampa.RubrikeStampaRow In rubrike.RubrikeStampa
            Assert.InRange(r.PozicijaX + r.Sirina, 1, 827)
            Assert.InRange(r.PozicijaY + r.Visina, 1, 1169)
        Next
    End Sub

    ''' <summary>
    ''' JCI, BIS i sažeta štampaju i polja koja nisu na ekranu: broj dokumenta, PIB i kontrolni broj
    ''' prihvaćene deklaracije.
    ''' </summary>
    <Theory>
    <InlineData(1)> <InlineData(2)> <InlineData(3)>
    Public Sub StandardniSablonDeklaracije_ImaBrojDokumentaPIBIKontrolniBroj(ByVal obrazacID As Integer)
        Dim rubrike As New DSRubrikeStampa
        DBPristup.PopuniTabelu(rubrike.RubrikeStampa, "SELECT r.* FROM RubrikeStampa r JOIN PodesavanjeStampa p ON p.PodesavanjeID = r.PodesavanjeID WHERE p.ObrazacID=@ObrazacID AND p.Standard = 1", "@ObrazacID", obrazacID)
        Dim oznake = rubrike.RubrikeStampa.Select(Function(r) r.Oznaka).ToList()
        Assert.Contains("BrojDokumenta", oznake)
        Assert.Contains("PIB", oznake)
        Assert.Contains("KontrolniBroj", oznake)
    End Sub

    ''' <summary>
    ''' Polje podešeno kao u PodesiObrazacZaPostupak: statusna traka nabraja tastere koji u njemu rade,
    ''' F8 zaključavanje se vidi posle prebacivanja, a polje bez podešavanja nema poruku (frmCIM tada
    ''' prikazuje samo "(F4) - Adresar").
    ''' </summary>
    <Fact>
    Public Sub StatusnaPoruka_NabrajaTastereIzPodesavanjaRubrike()
        Dim rubrike As New DSPodesavanjeRubrika
        Dim red As DSPodesavanjeRubrika.PodesavanjeRubrikaRow = rubrike.PodesavanjeRubrika.NewPodesavanjeRubrikaRow()
        red.PostupakID = 40 : red.Oznaka = "R16P1" : red.SifarnikTip = 2 : red.Kalkulator = 1 : red.Sifra = "R16P1" : red.Naziv = "R16P2"
        rubrike.PodesavanjeRubrika.AddPodesavanjeRubrikaRow(red)

        Dim polje As New clsPoljeOpis
        With polje
            .DuzinaTeksta = red.DuzinaTeksta
            .PredefinisanTekst = red.Tekst
            .TipSifarnika = red.SifarnikTip
            .Blokirano = red.Blokirana
            .Sifra = red.Sifra
            .Naziv = red.Naziv
            .Kalkulator = red.Kalkulator
            .Pravilnik = red.Pravilnik
        End With
        Assert.Equal("(F2) - Šifarnik    (F3) - Kalkulator", polje.StatusnaPoruka)

        polje.Blokirano = TipZabrdne.Zakljucano
        Assert.EndsWith("(F8) - Otključaj polje", polje.StatusnaPoruka)

        Assert.Equal("", New clsPoljeOpis().StatusnaPoruka)
    End Sub

End Class
