Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Šifarnik robe jednog komintenta (po PIB-u).
''' </summary>
Partial Public Class clsSifarnikRobeUser

#Region "Šifarnik robe"

    Public Function UcitajSifarnik(ByVal PIB As String) As DSSifarnikRobeKomintent
        Dim ds As New DSSifarnikRobeKomintent
        ' Only goods with this PIB are returned, ordered by RobaID.
        DBPristup.PopuniTabelu(ds.SifarnikRobe, "SELECT RobaID, PIB, SifraRobe, NazivRobe, TarifnaOznaka, JM, ZemljaPorekla FROM SifarnikRobe WHERE PIB = @PIB ORDER BY RobaID", "@PIB", PIB)
        Return ds
    End Function

    ''' <summary>
    ''' Upisuje robu i vraća njen novi RobaID u red, da bi se kasnije mogla izmeniti ili obrisati.
    ''' </summary>
    Public Sub InsertRobaKomintent(ByVal Roba As DSSifarnikRobeKomintent.SifarnikRobeRow)
        ' Nothing for both connection arguments makes UpisiRobu insert outside any transaction.
        ' The returned ID is written back into the row.
        Roba.RobaID = UpisiRobu(Nothing, Nothing, Roba)
    End Sub

    ''' <summary>
    ''' Snima izmene (GetChanges): nove redove upisuje, izmenjene menja, obrisane briše.
    ''' </summary>
    Public Sub UpdateRobaKomintent(ByVal Izmene As DSSifarnikRobeKomintent)
        ' Inserts, updates and deletes share one transaction and are committed together after the
        ' loop.
        Using kon As MySqlConnector.MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlConnector.MySqlTransaction = kon.BeginTransaction()
                For Each Roba As DSSifarnikRobeKomintent.SifarnikRobeRow In Izmene.SifarnikRobe
                    ' RowState decides between insert, update and delete. Rows in other states
                    ' match no Case and are skipped.
                    Select Case Roba.RowState
                        Case DataRowState.Added
                            Roba.RobaID = UpisiRobu(kon, tr, Roba)
                        Case DataRowState.Modified
                            ' Values are read through the typed row properties. Unlike the KC
                            ' register, nothing here replaces nulls with "".
                            DBPristup.IzvrsiKomandu(kon, tr, "UPDATE SifarnikRobe SET PIB = @PIB, SifraRobe = @SifraRobe, NazivRobe = @NazivRobe, TarifnaOznaka = @TarifnaOznaka, " &
                                "JM = @JM, ZemljaPorekla = @ZemljaPorekla WHERE RobaID = @RobaID",
                                "@PIB", Roba.PIB, "@SifraRobe", Roba.SifraRobe, "@NazivRobe", Roba.NazivRobe, "@TarifnaOznaka", Roba.TarifnaOznaka,
                                "@JM", Roba.JM, "@ZemljaPorekla", Roba.ZemljaPorekla, "@RobaID", Roba.RobaID)
                        Case DataRowState.Deleted
                            ' A deleted row's current values cannot be read, so RobaID is taken
                            ' from the Original version.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SifarnikRobe WHERE RobaID = @RobaID", "@RobaID", Roba("RobaID", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Sub ObrisiRobaKomintent(ByVal RobaID As Integer)
        ' The delete runs at once on its own, outside any transaction.
        DBPristup.IzvrsiKomandu("DELETE FROM SifarnikRobe WHERE RobaID = @RobaID", "@RobaID", RobaID)
    End Sub

    Private Function UpisiRobu(ByVal kon As MySqlConnector.MySqlConnection, ByVal tr As MySqlConnector.MySqlTransaction, ByVal Roba As DSSifarnikRobeKomintent.SifarnikRobeRow) As Integer
        Dim sql As String = "INSERT INTO SifarnikRobe (PIB, SifraRobe, NazivRobe, TarifnaOznaka, JM, ZemljaPorekla) VALUES (@PIB, @SifraRobe, @NazivRobe, @TarifnaOznaka, @JM, @ZemljaPorekla)"
        ' These are flat name/value pairs for the six columns. Both IzvrsiInsert overloads get the
        ' same array, chosen by whether a connection is given.
        Dim parametri() As Object = {"@PIB", Roba.PIB, "@SifraRobe", Roba.SifraRobe, "@NazivRobe", Roba.NazivRobe, "@TarifnaOznaka", Roba.TarifnaOznaka,
            "@JM", Roba.JM, "@ZemljaPorekla", Roba.ZemljaPorekla}
        If kon Is Nothing Then Return DBPristup.IzvrsiInsert(sql, parametri)
        Return DBPristup.IzvrsiInsert(kon, tr, sql, parametri)
    End Function

#End Region

End Class
