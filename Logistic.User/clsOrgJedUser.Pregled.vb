Imports Logistic.Data
Imports Logistic.General

Partial Public Class clsOrgJedUser

#Region "Organizaciona jedinica prijavljenog korisnika"

    ''' <summary>Organizaciona jedinica po šifri, ili Nothing kada je nema.</summary>
    Public Function UcitajOrgJed(ByVal OrgJedID As String) As clsOrgJed
        ' Looks the unit up by its key through a parameterized query; only the first returned row
        ' is read below.
        Dim t As DataTable = DBPristup.VratiTabelu("SELECT OrgJedID, Naziv, Mesto, OJNAPID, IsCurrent FROM OrgJed WHERE OrgJedID = @OrgJedID", "@OrgJedID", OrgJedID)
        ' An unknown key returns Nothing instead of an empty object, so callers must check the
        ' result before using it.
        If t.Rows.Count = 0 Then Return Nothing

        Dim OrgJed As New clsOrgJed
        With OrgJed
            .OrgJedID = t.Rows(0)("OrgJedID")
            .Naziv = t.Rows(0)("Naziv")
            .Mesto = t.Rows(0)("Mesto")
            .OJNAPID = t.Rows(0)("OJNAPID")
            ' IsCurrent goes through CBool, while the other columns are assigned as they come.
            .IsCurrent = CBool(t.Rows(0)("IsCurrent"))
        End With
        Return OrgJed
    End Function

#End Region

End Class
