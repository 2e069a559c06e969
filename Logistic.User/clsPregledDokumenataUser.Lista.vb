Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Pregled dokumenata glavnog prozora: lista iz pogleda vDokumentacija i liste ostalih grupa
''' (formulari, propisi, specifikacije, nalozi SS), NAP poruke dokumenta.
''' </summary>
Partial Public Class clsPregledDokumenataUser

#Region "Lista dokumenata"

    ''' <summary>
    ''' Dokumenta organizacione jedinice u periodu od-do (oba dana uključena) po vrsti datuma
    ''' (0 datum dokumenta, 1 datum KC). KorisnikID "" i VrstaDokumentaID 0 ne filtriraju.
    ''' Filter je SQL uslov nad kolonama pogleda (standardna i napredna pretraga).
    ''' </summary>
    Public Function UcitajDokumenta(ByVal VrstaDatuma As Integer, ByVal DatumOD As Date, ByVal DatumDO As Date, ByVal OrgJedID As String, _
                                    ByVal KorisnikID As String, ByVal VrstaDokumentaID As Integer, ByVal Filter As String) As DataTable
        Dim kolona As String = IIf(VrstaDatuma = 1, "KCDatum", "Datum")
        Dim sql As String = "SELECT * FROM vDokumentacija WHERE " & kolona & " >= @DatumOD AND " & kolona & " < @DatumDO AND OrgJedID = @OrgJedID"
        If KorisnikID <> "" Then sql &= " AND KorisnikID = @KorisnikID"
        If VrstaDokumentaID <> 0 Then sql &= " AND VrstaDokumentaID = @VrstaDokumentaID"
        If Filter <> "" Then sql &= " AND (" & Filter & ")"
        sql &= " ORDER BY Datum DESC, BrojDokumenta DESC"

        Return DBPristup.VratiTabelu(sql, "@DatumOD", DatumOD.Date, "@DatumDO", DatumDO.Date.AddDays(1), "@OrgJedID", OrgJedID, _
                                     "@KorisnikID", KorisnikID, "@VrstaDokumentaID", VrstaDokumentaID)
    End Function

#End Region

#Region "Ostale grupe"

    Public Function UcitajFormulare() As DSFormulari
        Dim ds As New DSFormulari
        DBPristup.PopuniTabelu(ds.Formulari, "SELECT FormularID, NazivFormulara FROM Formulari ORDER BY NazivFormulara")
        Return ds
    End Function

    Public Function UcitajPropise() As DSPropisi
        Dim ds As New DSPropisi
        DBPristup.PopuniTabelu(ds.Propisi, "SELECT PropisID, NazivPropisa, VrstaPropisaID, DatumOD, DatumDO, DatumIzmene, TipPropisa FROM Propisi ORDER BY NazivPropisa")
        Return ds
    End Function

    ''' <summary>Sadržaj propisa (PDF) kako je snimljen.</summary>
    Public Function UcitajPropisDATA(ByVal PropisID As Integer) As Byte()
        Return DBPristup.VratiVrednost("SELECT PropisDATA FROM Propisi WHERE PropisID = @PropisID", "@PropisID", PropisID)
    End Function

    ''' <summary>Novi propis (frmNoviPropis): naziv i sadržaj (PDF); vraća PropisID.</summary>
    Public Function SnimiPropis(ByVal NazivPropisa As String, ByVal PropisDATA() As Byte) As Integer
        Return DBPristup.IzvrsiInsert("INSERT INTO Propisi (NazivPropisa, PropisDATA) VALUES (@NazivPropisa, @PropisDATA)", "@NazivPropisa", NazivPropisa, "@PropisDATA", PropisDATA)
    End Function

    Public Function UcitajSpecifikacije(ByVal DatumOD As Date, ByVal DatumDO As Date) As DSNalozi
        Dim ds As New DSNalozi
        DBPristup.PopuniTabelu(ds.vNalogCarinjenje, "SELECT * FROM vNalogCarinjenje WHERE Datum >= @DatumOD AND Datum < @DatumDO ORDER BY Datum DESC", _
                               "@DatumOD", DatumOD.Date, "@DatumDO", DatumDO.Date.AddDays(1))
        Return ds
    End Function

    Public Function UcitajNalogeSS(ByVal DatumOD As Date, ByVal DatumDO As Date) As DSNaloziSS
        Dim ds As New DSNaloziSS
        DBPristup.PopuniTabelu(ds.vNalogSS, "SELECT * FROM vNalogSS WHERE DatumKreiranja >= @DatumOD AND DatumKreiranja < @DatumDO ORDER BY DatumKreiranja DESC", _
                               "@DatumOD", DatumOD.Date, "@DatumDO", DatumDO.Date.AddDays(1))
        Return ds
    End Function

    ''' <summary>NAP poruke jednog dokumenta, najnovije prve.</summary>
    Public Function UcitajNAPPoruke(ByVal BrojDokumenta As String) As DSDeklaracijaEPD
        Dim ds As New DSDeklaracijaEPD
        DBPristup.PopuniTabelu(ds.NAPPoruka, "SELECT * FROM NAPPoruka WHERE BrojDokumenta = @BrojDokumenta ORDER BY DatumKreiranja DESC", _
                               "@BrojDokumenta", BrojDokumenta)
        Return ds
    End Function

#End Region

End Class
