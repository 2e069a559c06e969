Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Ugovori sa komintentima (samo pregled): lista ugovora i jedan ugovor sa cenama, kamatama,
''' organizacionim jedinicama i vrstama usluga.
''' </summary>
Partial Public Class clsUgovoriUser

    ''' <summary>Svi ugovori, novije potpisani prvi; tabela se zove "Ugovor" (stil mreže na listi).</summary>
    Public Function UcitajUgovore() As DataTable
        Dim tabela As New DataTable("Ugovor")
        Return DBPristup.PopuniTabelu(tabela, "SELECT UgovorID, TipUgovoraID, TipSK, BrojUgovora, DelvBr, PIB, KomintentNaziv, KomintentMesto, OrgJedNaziv, " &
                                      "DatumPotpisivanja, DatumVazenja, Granicni FROM Ugovor ORDER BY DatumPotpisivanja DESC, UgovorID DESC")
    End Function

    Public Function DajUgovor(ByVal UgovorID As Integer) As DSUgovor
        Dim ds As New DSUgovor
        DBPristup.PopuniTabelu(ds.Ugovor, "SELECT * FROM Ugovor WHERE UgovorID = @ID", "@ID", UgovorID)
        DBPristup.PopuniTabelu(ds.UgovorCene, "SELECT * FROM UgovorCene WHERE UgovorID = @ID ORDER BY SifraUsluge", "@ID", UgovorID)
        DBPristup.PopuniTabelu(ds.UgovorenaKamata, "SELECT * FROM UgovorenaKamata WHERE UgovorID = @ID ORDER BY `OD`", "@ID", UgovorID)
        DBPristup.PopuniTabelu(ds.Ugovor_OrgJed, "SELECT * FROM Ugovor_OrgJed WHERE UgovorID = @ID ORDER BY OrgJedID", "@ID", UgovorID)
        DBPristup.PopuniTabelu(ds.Ugovor_VrstaUsluge, "SELECT * FROM Ugovor_VrstaUsluge WHERE UgovorID = @ID ORDER BY VrstaUslugeID", "@ID", UgovorID)
        ds.AcceptChanges()
        Return ds
    End Function

End Class
