Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Organizacione jedinice.
''' </summary>
Partial Public Class clsOrgJedUser

#Region "Organizacione jedinice"

    ''' <summary>
    ''' Sifra je OrgJedID još jednom, za filter po šifri u pregledu.
    ''' </summary>
    Public Function UcitajOrgJedinice() As DSOrgJed
        Dim ds As New DSOrgJed
        ' Rows come ordered by key. The typed table ds.OrgJed must offer every selected column,
        ' including the Sifra alias.
        DBPristup.PopuniTabelu(ds.OrgJed, "SELECT OrgJedID, OrgJedID AS Sifra, Naziv, Mesto, OJNAPID, IsCurrent FROM OrgJed ORDER BY OrgJedID")
        Return ds
    End Function

    Public Sub InsertOrgJed(ByVal OrgJed As clsOrgJed)
        ' The caller supplies OrgJedID, so no key is generated here, and IsCurrent is written
        ' exactly as given.
        DBPristup.IzvrsiKomandu("INSERT INTO OrgJed (OrgJedID, Naziv, Mesto, OJNAPID, IsCurrent) VALUES (@OrgJedID, @Naziv, @Mesto, @OJNAPID, @IsCurrent)",
            "@OrgJedID", OrgJed.OrgJedID, "@Naziv", OrgJed.Naziv, "@Mesto", OrgJed.Mesto, "@OJNAPID", OrgJed.OJNAPID, "@IsCurrent", OrgJed.IsCurrent)
    End Sub

    Public Sub AzurirajOrgJed(ByVal OrgJed As clsOrgJed)
        ' OrgJedID only selects the row and cannot be changed through this update; an unknown key
        ' matches no row.
        DBPristup.IzvrsiKomandu("UPDATE OrgJed SET Naziv = @Naziv, Mesto = @Mesto, OJNAPID = @OJNAPID, IsCurrent = @IsCurrent WHERE OrgJedID = @OrgJedID",
            "@OrgJedID", OrgJed.OrgJedID, "@Naziv", OrgJed.Naziv, "@Mesto", OrgJed.Mesto, "@OJNAPID", OrgJed.OJNAPID, "@IsCurrent", OrgJed.IsCurrent)
    End Sub

#End Region

End Class
