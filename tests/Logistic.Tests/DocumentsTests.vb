Imports Xunit
Imports Logistic.Documents
Imports Logistic.General

''' <summary>
''' Logistic.Documents: pravila na koja se oslanjaju forme i clsProracun (sume naimenovanja,
''' dogadjaji pri dodavanju i brisanju, duboka kopija za obracun dazbina, XML uvoz/izvoz kakav
''' radi frmPregled).
''' </summary>
Public Class DocumentsTests

#Region "Pomocne"
    ''' <summary>
    ''' Builds a declaration whose items carry the given prices in RUB42P1. The item made by the
    ''' constructor gets cene(0), and every further price adds a new item numbered 2, 3, and so on.
    ''' At least one price must be passed, because cene(0) is read without a check.
    ''' </summary>
    Private Shared Function NovaDeklaracija(ParamArray cene() As Decimal) As clsDeklaracija
        Dim jci As New clsDeklaracija(40, True)
        jci.BrojDokumenta = "JCI-1"
        jci.Naimenovanja(0).RUB42P1 = cene(0)
        For i As Integer = 1 To cene.Length - 1
            Dim n As New clsNaimenovanje(True)
            n.RedniBroj = i + 1
            n.RUB42P1 = cene(i)
            jci.Naimenovanja.Add(n)
        Next
        Return jci
    End Function
#End Region

#Region "Sume"
    <Fact>
    Public Sub Sume_SabirajuRubrikeSvihNaimenovanja()
        Dim jci As clsDeklaracija = NovaDeklaracija(100D, 200D, 300D)
        jci.Naimenovanja(0).RUB31P1 = 2 : jci.Naimenovanja(0).RUB35P1 = 10.5D : jci.Naimenovanja(0).RUB38P1 = 9D
        jci.Naimenovanja(1).RUB31P1 = 3 : jci.Naimenovanja(1).RUB35P1 = 4.25D : jci.Naimenovanja(1).RUB38P1 = 4D
        jci.Naimenovanja(2).RUB31P1 = 5 : jci.Naimenovanja(2).RUB35P1 = 1D : jci.Naimenovanja(2).RUB38P1 = 0.5D

        ' Each sum adds one column over all three items: packages 2+3+5=10, gross
        ' 10.5+4.25+1=15.75, net 9+4+0.5=13.5 and price 100+200+300=600.
        Assert.Equal(10, jci.SumaBrojKoleta())
        Assert.Equal(15.75D, jci.SumaBrutoMasa())
        Assert.Equal(13.5D, jci.SumaNetoMasa())
        Assert.Equal(600D, jci.SumaCenaNaimenovanja())
    End Sub

    <Fact>
    Public Sub AdjustR42R22Values_CeneNaimenovanjaDajuZbirR22()
        Dim jci As clsDeklaracija = NovaDeklaracija(100D, 200D, 300D)
        jci.RUB22P2 = 660D

        Dim proracun As New Logistic.Biznis.clsProracun
        ' The item prices total 600 and the target RUB22P2 is 660, so each price is scaled by
        ' 660/600=1.1. That turns 100, 200 and 300 into 110, 220 and 330, and the new prices again
        ' add up to RUB22P2.
        proracun.AdjustR42R22Values(jci)

        Assert.Equal(110D, jci.Naimenovanja(0).RUB42P1)
        Assert.Equal(220D, jci.Naimenovanja(1).RUB42P1)
        Assert.Equal(330D, jci.Naimenovanja(2).RUB42P1)
        Assert.Equal(660D, jci.SumaCenaNaimenovanja())
    End Sub

    <Fact>
    Public Sub ObradiTroskove_RaspodeljujeZbirniTrosakIPuniSumeTroskova()
        Dim jci As clsDeklaracija = NovaDeklaracija(400D, 800D)
        jci.RUB22P2 = 1200D
        Dim pi As New clsPrilozeneIsprave
        ' Zbirni "S" marks C01 as a cost to be split across all items, while C02 has an empty flag
        ' and stays only on the item it is attached to.
        pi.Sifra = "C01" : pi.Iznos = "300" : pi.Zbirni = "S"
        jci.Naimenovanja(0).PrilozeneIsprave.Add(pi)
        Dim pi2 As New clsPrilozeneIsprave
        pi2.Sifra = "C02" : pi2.Iznos = "50" : pi2.Zbirni = ""
        jci.Naimenovanja(1).PrilozeneIsprave.Add(pi2)

        Dim ds As New DSTroskoviR44
        ' Each pair is a cost code and its CarPor value. C01 (1) is expected in the customs sums
        ' and C02 (2) in the tax sums, as the assertions below show.
        For Each t In New Object()() {New Object() {"C01", 1}, New Object() {"C02", 2}}
            Dim r As DSTroskoviR44.TroskoviR44Row = ds.TroskoviR44.NewTroskoviR44Row()
            r.Sifra = CStr(t(0)) : r.Naziv = "" : r.Tip = 2 : r.DodOdb = 1 : r.CarPor = CInt(t(1))
            ds.TroskoviR44.AddTroskoviR44Row(r)
        Next
        Dim sif As New Logistic.Biznis.clsSifarnik
        sif.TroskoviR44 = ds
        Dim proracun As New Logistic.Biznis.clsProracun
        proracun.Sifarnici = sif

        ' The shared cost of 300 is split by each item's share of the 1200 total price:
        ' 300*400/1200=100 and 300*800/1200=200. The second argument is passed through unchanged,
        ' and these assertions do not depend on it.
        proracun.ObradiTroskove(jci, 117D)

        Assert.Equal(100D, jci.Naimenovanja(0).SumaTroskovaCarina())
        Assert.Equal(200D, jci.Naimenovanja(1).SumaTroskovaCarina())
        ' Only the second item has the non-shared C02 cost of 50, so its tax sum is 50 and the
        ' first item's tax sum stays 0.
        Assert.Equal(50D, jci.Naimenovanja(1).SumaTroskovaPorez())
        Assert.Equal(0D, jci.Naimenovanja(0).SumaTroskovaPorez())
        ' DajTroskove returns the share of the split C01 cost that landed on this item, not the
        ' original 300.
        Assert.Equal(200D, jci.Naimenovanja(1).DajTroskove("C01"))

        ' Resetting clears the costs that were distributed, so a second run of ObradiTroskove does
        ' not add to old totals.
        jci.ResetujTroskoveZaNaimenovanja()
        Assert.Equal(0D, jci.Naimenovanja(1).SumaTroskovaCarina())
    End Sub
#End Region

#Region "Dogadjaji"
    <Fact>
    Public Sub Naimenovanja_DodavanjeIBrisanjeJavljajuDeklaracija()
        Dim jci As clsDeklaracija = NovaDeklaracija(1D)
        Dim dodata As New List(Of clsNaimenovanje)
        Dim obrisana As New List(Of clsNaimenovanje)
        ' The handlers are attached after NovaDeklaracija, so the item it created raises no event
        ' and appears in neither list.
        AddHandler jci.DodatoNaimenovanje, Sub(s, e) dodata.Add(e.Naimenovanje)
        AddHandler jci.ObrisanoNaimenovanje, Sub(s, e) obrisana.Add(e.Naimenovanje)

        Dim n2 As New clsNaimenovanje(True)
        jci.Naimenovanja.Add(n2)
        Dim n0 As New clsNaimenovanje(True)
        ' After Insert(0) the order is n0, the first item, n2, so RemoveAt(2) below removes n2 and
        ' Remove(n0) removes the new first item.
        jci.Naimenovanja.Insert(0, n0)
        jci.Naimenovanja.RemoveAt(2)
        jci.Naimenovanja.Remove(n0)

        Assert.Equal(New clsNaimenovanje() {n2, n0}, dodata.ToArray())
        Assert.Equal(New clsNaimenovanje() {n2, n0}, obrisana.ToArray())
        Assert.Equal(1, jci.Naimenovanja.Count)
    End Sub

    <Fact>
    Public Sub SpisakPosiljke_JavljaStranuIMesto()
        Dim lista As New SpisakPosiljkeCollection
        Dim dogadjaji As New List(Of String)
        ' The sender is the item itself and the second argument is its index, so each entry reads
        ' as sign, RedniBroj, "@" and position.
        AddHandler lista.ItemAdded, Sub(s, i) dogadjaji.Add("+" & CType(s, clsSpisakPosiljke).RedniBroj & "@" & i)
        AddHandler lista.ItemRemoved, Sub(s, i) dogadjaji.Add("-" & CType(s, clsSpisakPosiljke).RedniBroj & "@" & i)

        Dim s1 As New clsSpisakPosiljke : s1.RedniBroj = 1
        Dim s2 As New clsSpisakPosiljke : s2.RedniBroj = 2
        lista.Add(s1)
        lista.Add(s2)
        lista.RemoveAt(0)
        lista.Insert(0, s1)

        ' RemoveAt(0) reports s1 at index 0, and re-inserting it at 0 reports the same position
        ' again.
        Assert.Equal(New String() {"+1@0", "+2@1", "-1@0", "+1@0"}, dogadjaji.ToArray())
    End Sub
#End Region

#Region "Kopija"
    <Fact>
    Public Sub Kopiraj_DubokaKopijaBezDogadjajaOriginala()
        Dim jci As clsDeklaracija = NovaDeklaracija(100D, 200D)
        jci.RUB2P2 = "Prodavac"
        jci.Naimenovanja(0).Obracuni(0).Vrsta = "01"
        Dim pi As New clsPrilozeneIsprave : pi.Sifra = "F01" : pi.OriginalDok = "11/2024"
        jci.Naimenovanja(0).PrilozeneIsprave.Add(pi)
        Dim brojDogadjaja As Integer = 0
        ' The handler sits on the original. It must not fire when items are added to the copy,
        ' which shows the copy's list does not share the original's events.
        AddHandler jci.DodatoNaimenovanje, Sub(s, e) brojDogadjaja += 1

        ' Every later change is made on the copy: a header field, an item field, a row in the
        ' Obracuni array, an attached document and the item list itself. Each assertion then
        ' checks that the original kept its value.
        Dim k As clsDeklaracija = jci.Kopiraj()
        k.RUB2P2 = "Drugi"
        k.Naimenovanja(0).RUB42P1 = 999D
        k.Naimenovanja(0).Obracuni(0).Vrsta = "09"
        k.Naimenovanja(0).PrilozeneIsprave(0).OriginalDok = "22/2024"
        k.Naimenovanja.Add(New clsNaimenovanje(True))

        Assert.Equal("Prodavac", jci.RUB2P2)
        Assert.Equal(100D, jci.Naimenovanja(0).RUB42P1)
        Assert.Equal("01", jci.Naimenovanja(0).Obracuni(0).Vrsta)
        Assert.Equal("11/2024", jci.Naimenovanja(0).PrilozeneIsprave(0).OriginalDok)
        Assert.Equal(2, jci.Naimenovanja.Count)
        Assert.Equal(0, brojDogadjaja)
        Assert.Equal(3, k.Naimenovanja.Count)
        Assert.Equal(300D, jci.SumaCenaNaimenovanja())
    End Sub

    <Fact>
    Public Sub KopirajPodatke_ZadrzavaRedniBrojNaimenovanja()
        Dim jci As clsDeklaracija = NovaDeklaracija(100D, 200D)
        jci.Naimenovanja(1).RUB31P4 = "KAFA"
        Dim pi As New clsPrilozeneIsprave : pi.Sifra = "F01" : pi.NaimRBr = 2
        jci.Naimenovanja(1).PrilozeneIsprave.Add(pi)

        ' Kopija gives a separate object, so copying into the first item does not touch the
        ' attached documents of the second.
        jci.Naimenovanja(0).KopirajPodatke(jci.Naimenovanja(1).Kopija())

        Assert.Equal(1, jci.Naimenovanja(0).RedniBroj)
        Assert.Equal("KAFA", jci.Naimenovanja(0).RUB31P4)
        Assert.Equal(200D, jci.Naimenovanja(0).RUB42P1)
        ' The copied documents are renumbered to the target's RedniBroj (1), while the source
        ' item's document keeps NaimRBr 2.
        Assert.Equal(1, jci.Naimenovanja(0).PrilozeneIsprave(0).NaimRBr)
        Assert.Equal(2, jci.Naimenovanja(1).PrilozeneIsprave(0).NaimRBr)
    End Sub

    <Fact>
    Public Sub OcistiISortirajObracune_PrazniRedoviNaKraj()
        Dim n As New clsNaimenovanje(True)
        n.Obracuni(0).Vrsta = "09" : n.Obracuni(0).Iznos = "5"
        n.Obracuni(2).Vrsta = "01"
        ' Rows with a Vrsta are sorted by it, and empty rows move to the end; the array keeps its
        ' fixed length of 9.
        n.SortirajObracune()
        Assert.Equal(New String() {"01", "09", "", "", "", "", "", "", ""}, n.Obracuni.Select(Function(o) o.Vrsta).ToArray())

        ' Clearing keeps all 9 rows and only empties their fields, so code that indexes
        ' Obracuni(0..8) keeps working.
        n.OcistiObracune()
        Assert.Equal(9, n.Obracuni.Length)
        Assert.True(n.Obracuni.All(Function(o) o.Vrsta = "" AndAlso o.Iznos = ""))
    End Sub
#End Region

#Region "XML"
    <Fact>
    Public Sub XmlSerializer_JCIUvozVracaNaimenovanjaObracuneIIsprave()
        Dim jci As clsDeklaracija = NovaDeklaracija(100D, 200D)
        jci.TipDokumenta = TipDokumenta.JCI
        jci.Datum = New Date(2024, 3, 5)
        jci.RUB23P1 = 117.25D
        jci.Naimenovanja(1).Obracuni(3).Iznos = "12,50"
        Dim pi As New clsPrilozeneIsprave : pi.Sifra = "F01" : pi.OriginalDok = "7/24" : pi.NaimRBr = 2
        jci.Naimenovanja(1).PrilozeneIsprave.Add(pi)

        ' Isti serijalizator kao frmPregled.ImportujJCI.
        Dim tipovi() As Type = {GetType(clsNaimenovanje), GetType(clsObracunDazbina), GetType(clsPrilozeneIsprave)}
        ' The item, tax-row and attached-document types are passed as extra types so the
        ' serializer can write and read the members that hold them.
        Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(clsDeklaracija), tipovi)
        Dim sw As New IO.StringWriter
        ser.Serialize(sw, jci)
        Dim uvezena As clsDeklaracija = CType(ser.Deserialize(New IO.StringReader(sw.ToString())), clsDeklaracija)

        ' TipDokumenta does not survive the round trip: a JCI comes back as Lokalni, which is what
        ' an import is expected to produce.
        Assert.Equal(TipDokumenta.Lokalni, uvezena.TipDokumenta)
        Assert.Equal(New Date(2024, 3, 5), uvezena.Datum)
        Assert.Equal(117.25D, uvezena.RUB23P1)
        Assert.Equal(2, uvezena.Naimenovanja.Count)
        Assert.Equal(9, uvezena.Naimenovanja(1).Obracuni.Length)
        ' Iznos is a string, so the decimal comma in "12,50" is kept as text and does not depend
        ' on the culture.
        Assert.Equal("12,50", uvezena.Naimenovanja(1).Obracuni(3).Iznos)
        Assert.Equal("7/24", uvezena.Naimenovanja(1).PrilozeneIsprave(0).OriginalDok)
        Assert.Equal(300D, uvezena.SumaCenaNaimenovanja())

        Dim dodato As Boolean = False
        AddHandler uvezena.DodatoNaimenovanje, Sub(s, e) dodato = True
        ' Adding an item to the deserialized document must still raise DodatoNaimenovanje, so the
        ' event wiring has to hold for objects built by the serializer.
        uvezena.Naimenovanja.Add(New clsNaimenovanje(True))
        Assert.True(dodato)
    End Sub

    <Fact>
    Public Sub XmlSerializer_OstaliDokumentiSaListovima()
        Dim eur As New clsEUR
        eur.RUB8P1 = "10/KONT" : eur.TipDokumenta = TipDokumenta.Pocetni
        Dim bis As New clsEURBIS : bis.RedniBroj = 1 : bis.RUB2P1 = "X"
        eur.EURBIS.Add(bis)
        Dim sd As New clsSazetaDeklaracija(True)
        sd.Naimenovanja(0).RUB9P3 = "prvi red" & vbCrLf & "drugi red"

        Dim eur2 As clsEUR = Kruzno(eur)
        Dim sd2 As clsSazetaDeklaracija = Kruzno(sd, GetType(clsSazetaNaimenovanje))

        Assert.Equal("10/KONT", eur2.RUB8P1)
        Assert.Equal("X", eur2.EURBIS(0).RUB2P1)
        Assert.Single(sd2.Naimenovanja)
        ' XML reading turns a CR LF pair into LF, so CRs are stripped before the comparison with
        ' the LF-only expected text.
        Assert.Equal("prvi red" & vbLf & "drugi red", sd2.Naimenovanja(0).RUB9P3.Replace(vbCr, ""))
    End Sub

    ''' <summary>
    ''' Serializes to a string and reads it back with the same serializer, so the result is a new
    ''' object graph and not the one passed in. The extra types are needed for documents whose lists
    ''' hold derived item types.
    ''' </summary>
    Private Shared Function Kruzno(Of T)(ByVal dok As T, ParamArray tipovi() As Type) As T
        Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(T), tipovi)
        Dim sw As New IO.StringWriter
        ser.Serialize(sw, dok)
        Return CType(ser.Deserialize(New IO.StringReader(sw.ToString())), T)
    End Function
#End Region

End Class
