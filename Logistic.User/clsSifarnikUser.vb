Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Šifarnici iz baze: puni tipizirane DataSet-ove i slaže ih u Logistic.Biznis.clsSifarnik.
''' </summary>
Partial Public Class clsSifarnikUser

#Region "Učitavanje svih šifarnika"

    ''' <summary>
    ''' Pravi novi clsSifarnik sa svim šifarnicima. Setteri pregleda skraćuju svoj skup prema
    ''' osnovnom, pa se PPDazbine, SezonskeStope i Akcize postavljaju pre svojih pregleda.
    ''' </summary>
    Public Function UcitajSifarnike() As Logistic.Biznis.clsSifarnik
        ' Each call builds a new clsSifarnik and loads every set with its own query, so the result
        ' reflects the database at call time.
        Dim sif As New Logistic.Biznis.clsSifarnik

        With sif
            .VrstaPosla = UcitajVrstePosla()
            .Postupci = UcitajPostupke()
            ' Popuni returns the base DataSet type, so CType restores the typed one. The table
            ' name has to match a table inside that DataSet, because Tables(name) yields Nothing
            ' for an unknown name.
            .CarinskaTarifa = CType(Popuni(New DSTarifa, "vCarinskaTarifa", "SELECT * FROM vCarinskaTarifa ORDER BY CTID"), DSTarifa)
            .Sifarnik = UcitajSifarnik()
            .KoletarnaTaksa = CType(Popuni(New DSKoletarnaTaksa, "KoletarnaTaksa", "SELECT RedniBroj, OD, DO, NaSvakih, Iznos FROM KoletarnaTaksa ORDER BY RedniBroj"), DSKoletarnaTaksa)
            .Povlastice = CType(Popuni(New DSPovlastice, "Povlastice", "SELECT Sifra, Naziv, Procenat, Stopa FROM Povlastica ORDER BY Sifra"), DSPovlastice)
            .TroskoviR44 = CType(Popuni(New DSTroskoviR44, "TroskoviR44", "SELECT Sifra, Naziv, Tip, DodOdb, CarPor FROM TroskoviR44 ORDER BY Sifra"), DSTroskoviR44)
            .PPDazbine = CType(Popuni(New DSPPDazbine, "PPDazbine", "SELECT TarifniBroj, Iznos, JM FROM PPDazbina ORDER BY TarifniBroj"), DSPPDazbine)
            ' The dates are formatted in SQL as year-month-day text with dashes, so DatumOD and
            ' DatumDO arrive as strings, not dates.
            .SezonskeStope = CType(Popuni(New DSSezonskeStope, "SezonskeStope", "SELECT TarifniBroj, RedniBroj, DATE_FORMAT(DatumOD, '%Y-%m-%d') AS DatumOD, DATE_FORMAT(DatumDO, '%Y-%m-%d') AS DatumDO, Stopa FROM SezonskaStopa ORDER BY TarifniBroj, DatumOD"), DSSezonskeStope)
            .Akcize = CType(Popuni(New DSAkcize, "Akciza", "SELECT Sifra, Naziv, Iznos, Procenat, JM FROM Akciza ORDER BY Sifra"), DSAkcize)
            .Porezi = CType(Popuni(New DSPorezi, "Porez", "SELECT Sifra, Naziv, Iznos FROM Porez ORDER BY Sifra"), DSPorezi)
            ' PovlasticaStopa gets an empty DataSet; nothing is read from the database for it.
            .PovlasticaStopa = New DSPovlasticaStopa
            .CTPosOzn = CType(Popuni(New DSCTPosebneOznake, "CTPosebneOznake", "SELECT TarifniBroj, Oznaka FROM CTPosebneOznake"), DSCTPosebneOznake)
            .NaknadaRezerve = CType(Popuni(New DSNaknadaRezerve, "NaknadaRezerve", "SELECT TarifniBroj, Iznos, JM FROM NaknadaRezerve"), DSNaknadaRezerve)
            .NaknadaEE = CType(Popuni(New DSNaknadaEE, "NaknadaEE", "SELECT TarifniBroj, Iznos, JM FROM NaknadaEE"), DSNaknadaEE)
            .NaknadaEkoTaksa = CType(Popuni(New DSNaknadaEkoTaksa, "NaknadaEkoTaksa", "SELECT TarifniBroj, Iznos, JM FROM NaknadaEkoTaksa"), DSNaknadaEkoTaksa)
            .Adresar = PopuniAdresar()
            .Otrovi = CType(Popuni(New DSOtrovi, "Otrov", "SELECT TarifniBroj, Naziv FROM Otrov ORDER BY TarifniBroj"), DSOtrovi)
            .ZemljeEU = CType(Popuni(New DSZemljeEU, "vZemljeEU", "SELECT Sifra, Naziv FROM vZemljeEU ORDER BY Sifra"), DSZemljeEU)
            .ZemljeEAEU = CType(Popuni(New DSZemljeEAEU, "ZemljeEAEU", "SELECT Zemlja, Sifra, Naziv FROM ZemljeEAEU ORDER BY Sifra, Zemlja"), DSZemljeEAEU)
            ' Organizational units are loaded by clsOrgJedUser rather than through Popuni.
            .OrgJedinice = New clsOrgJedUser().UcitajOrgJedinice()
            .Kvote = CType(Popuni(New DSKvote, "Kvota", "SELECT RBKvota, TarifniBroj, Drzava, Povlastica, Stopa FROM Kvota ORDER BY RBKvota"), DSKvote)

            ' Pregledi tek posle svojih osnovnih skupova.
            .PPDazbinePregled = CType(Popuni(New DSPPDazbinePregled, "vPPDazbine", "SELECT * FROM vPPDazbine ORDER BY CTID"), DSPPDazbinePregled)
            ' This is assigned after SezonskeStope, following the rule in the summary above.
            .SezonskeStopePregled = CType(Popuni(New DSSezonskeStopePregled, "vSezonskeStope", "SELECT * FROM vSezonskeStope ORDER BY CTID"), DSSezonskeStopePregled)
            ' This is assigned after Akcize, following the same rule.
            .AkcizePregled = UcitajAkcizePregled()

            ' Each annex runs a separate query over the whole tariff, so the eleven assignments
            ' issue eleven tariff reads.
            .AneksEU00I = UcitajEUPovlasticu("EU00I")
            .AneksEU01A = UcitajEUPovlasticu("EU01A")
            .AneksEU01B = UcitajEUPovlasticu("EU01B")
            .AneksEU01V = UcitajEUPovlasticu("EU01V")
            .AneksEU03A = UcitajEUPovlasticu("EU03A")
            .AneksEU03B = UcitajEUPovlasticu("EU03B")
            .AneksEU03V = UcitajEUPovlasticu("EU03V")
            .AneksEU03G = UcitajEUPovlasticu("EU03G")
            .AneksEU12V = UcitajEUPovlasticu("EU12V")
            .AneksEU21P = UcitajEUPovlasticu("EU21P")
            .AneksEU05R = UcitajEUPovlasticu("EU05R")
        End With

        Return sif
    End Function

#End Region

#Region "Pojedinačni šifarnici"

    Public Function PopuniAdresar() As DSAdresar
        ' This is public and is also used by the full load. Partners are ordered by Naziv.
        Return CType(Popuni(New DSAdresar, "Komintent", "SELECT KomintentID, Naziv, Adresa, PostBroj, Mesto, Telefon, Email, PIB, Kontakt, MaticniBroj, ZiroRacun, ZP FROM Komintent ORDER BY Naziv"), DSAdresar)
    End Function

    Public Function UcitajKodeksSifara() As DSKodeksSifara
        ' Rows are ordered by KodeksSifaraID, not by Sifra.
        Return CType(Popuni(New DSKodeksSifara, "vKodeksSifara", "SELECT Sifra, Vrednost, RedniBroj FROM vKodeksSifara ORDER BY KodeksSifaraID"), DSKodeksSifara)
    End Function

    ''' <summary>
    ''' Vrsta posla (PosaoVrstaID) kojoj postupak pripada; 0 kada postupka nema.
    ''' </summary>
    Public Function VratiPosaoZaPostupak(ByVal PostupakID As Integer) As Integer
        Dim posao As Object = DBPristup.VratiVrednost("SELECT PosaoVrstaID FROM Postupak WHERE PostupakID = @PostupakID", "@PostupakID", PostupakID)
        ' A missing row (Nothing) and a null column (DBNull) both give 0. For example, a
        ' PostupakID absent from Postupak returns 0.
        If posao Is Nothing OrElse posao Is DBNull.Value Then Return 0
        Return CInt(posao)
    End Function

    Private Function UcitajSifarnik() As DSSifarnik
        Dim ds As New DSSifarnik
        ' One DataSet gets two tables: the entries, ordered by type and code, and the list of
        ' types.
        DBPristup.PopuniTabelu(ds.Sifarnik, "SELECT SifarnikTip, Sifra, Vrednost, Napomena FROM Sifarnik ORDER BY SifarnikTip, Sifra")
        DBPristup.PopuniTabelu(ds.SifarnikTip, "SELECT SifarnikTip, Naziv FROM SifarnikTip ORDER BY SifarnikTip")
        Return ds
    End Function

    Private Function UcitajVrstePosla() As DSPosao
        Dim ds As New DSPosao
        DBPristup.PopuniTabelu(ds.PosaoVrsta, "SELECT PosaoVrstaID, Naziv, VrstaDokumentaID FROM PosaoVrsta ORDER BY PosaoVrstaID")
        ' NazivID is a display column built in SQL. For example, PodvrstaID 3 named X gives "3 -
        ' X". In the next query, Sifra 40, PostupakID 7 and name N give "(40) 7 N".
        DBPristup.PopuniTabelu(ds.PosaoPodvrsta, "SELECT PodvrstaID, PosaoVrstaID, Naziv, CONCAT(PodvrstaID, ' - ', Naziv) AS NazivID FROM PosaoPodvrsta ORDER BY PosaoVrstaID, PodvrstaID")
        DBPristup.PopuniTabelu(ds.PosaoPostupak, "SELECT PostupakID, PodvrstaID, Sifra, PostupakNaziv, CONCAT('(', Sifra, ') ', PostupakID, ' ', PostupakNaziv) AS NazivID FROM Postupak ORDER BY PostupakID")
        Return ds
    End Function

    Private Function UcitajPostupke() As DataTable
        ' This uses an untyped table named Postupak, and the result of PopuniTabelu is returned
        ' directly.
        Dim tabela As New DataTable("Postupak")
        Return DBPristup.PopuniTabelu(tabela, "SELECT PostupakID, Sifra, PostupakNaziv, PosaoVrstaID, PodvrstaID FROM Postupak ORDER BY PostupakID")
    End Function

    Private Function UcitajAkcizePregled() As DSAkcizePregled
        Dim ds As New DSAkcizePregled
        ' Only tariff lines with a non-empty excise code are kept, and only those with RedniBroj 0
        ' or ExBroj other than '00'. For example, TB 2203 with ExBroj '00' and RedniBroj 0 gives
        ' '220300'. The same line with RedniBroj 2 is left out.
        DBPristup.PopuniTabelu(ds.AkcizeTB, "SELECT CONCAT(TB, ExBroj) AS TB FROM vCarinskaTarifa WHERE SifraAkciza <> '' AND (RedniBroj = 0 OR ExBroj <> '00') ORDER BY CTID")
        DBPristup.PopuniTabelu(ds.vAkcize, "SELECT * FROM vAkcize ORDER BY CTID")
        Return ds
    End Function

    ''' <summary>
    ''' Cela tarifa za jedan aneks: EUPovlastica ostaje samo u redovima tog aneksa (Brisi = 1 na
    ''' svim redovima), a clsSifarnik zadržava njih i njihova zaglavlja.
    ''' </summary>
    Private Function UcitajEUPovlasticu(ByVal Povlastica As String) As DSEUPovlastica
        ' Every tariff row is returned. EUPovlastica keeps its value only when it equals the
        ' requested annex and is '' otherwise. For example, an EU01A row read for EU01B gets ''.
        ' Brisi is 1 on every row.
        Return CType(Popuni(New DSEUPovlastica, "EUPovlastica", "SELECT CTID, TB, ExBroj, RedniBroj, TarifnaOznaka, Naimenovanje, IF(EUPovlastica = @Povlastica, EUPovlastica, '') AS EUPovlastica, EUPovlasticaIznos, 1 AS Brisi FROM vCarinskaTarifa ORDER BY CTID", "@Povlastica", Povlastica), DSEUPovlastica)
    End Function

    ''' <summary>
    ''' This fills the named table of the given DataSet and returns that same DataSet. Callers can
    ''' therefore construct, fill and cast in one expression. The parameters pass through unchanged
    ''' as name/value pairs.
    ''' </summary>
    Private Function Popuni(ByVal ds As DataSet, ByVal tabela As String, ByVal sql As String, ByVal ParamArray parametri() As Object) As DataSet
        DBPristup.PopuniTabelu(ds.Tables(tabela), sql, parametri)
        Return ds
    End Function

#End Region

End Class
