Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Rešenja carinskih organa (KC) po komintentu i postupku.
''' </summary>
Partial Public Class clsSifarnikKCUser

#Region "Rešenja KC"

    Public Function UcitajSifarnik(ByVal PIB As String, ByVal Postupak As String) As DSSifarnikKC
        Dim ds As New DSSifarnikKC
        ' Only rejections matching both PIB and Postupak are returned, ordered by RID.
        DBPristup.PopuniTabelu(ds.SifarnikKC, "SELECT RID, PIB, SifraRobe, BrojResenja, VrstaResenja, Godina, CIResenja, RedniBroj, Postupak, TarifniBroj, TrgNaziv, StraniNaziv " &
            "FROM SifarnikKC WHERE PIB = @PIB AND Postupak = @Postupak ORDER BY RID", "@PIB", PIB, "@Postupak", Postupak)
        Return ds
    End Function

    ''' <summary>
    ''' Upisuje rešenje i vraća njegov novi RID u red, da bi se kasnije moglo izmeniti ili obrisati.
    ''' </summary>
    Public Sub InsertRobaKomintent(ByVal Stavka As DSSifarnikKC.SifarnikKCRow)
        ' Passing Nothing for the connection and transaction makes UpisiStavku use the
        ' non-transactional insert. The ID it returns is written into the row.
        Stavka.RID = UpisiStavku(Nothing, Nothing, Stavka)
    End Sub

    ''' <summary>
    ''' Snima izmene (GetChanges): nove redove upisuje, izmenjene menja, obrisane briše.
    ''' </summary>
    Public Sub UpdateSifarnikKC(ByVal Izmene As DSSifarnikKC)
        ' The whole change set shares one transaction. A failing command skips Commit, and
        ' disposal rolls back every row already sent.
        Using kon As MySqlConnector.MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlConnector.MySqlTransaction = kon.BeginTransaction()
                For Each Stavka As DSSifarnikKC.SifarnikKCRow In Izmene.SifarnikKC
                    ' RowState chooses the command. Rows in any other state match no Case and are
                    ' skipped.
                    Select Case Stavka.RowState
                        Case DataRowState.Added
                            Stavka.RID = UpisiStavku(kon, tr, Stavka)
                        Case DataRowState.Modified
                            ' Parametri supplies the eleven column pairs and appends the "@RID"
                            ' pair through its ParamArray.
                            DBPristup.IzvrsiKomandu(kon, tr, "UPDATE SifarnikKC SET PIB = @PIB, SifraRobe = @SifraRobe, BrojResenja = @BrojResenja, VrstaResenja = @VrstaResenja, " &
                                "Godina = @Godina, CIResenja = @CIResenja, RedniBroj = @RedniBroj, Postupak = @Postupak, TarifniBroj = @TarifniBroj, TrgNaziv = @TrgNaziv, " &
                                "StraniNaziv = @StraniNaziv WHERE RID = @RID", Parametri(Stavka, "@RID", Stavka.RID))
                        Case DataRowState.Deleted
                            ' A deleted row's current values cannot be read, so the key comes from
                            ' DataRowVersion.Original.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM SifarnikKC WHERE RID = @RID", "@RID", Stavka("RID", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Sub ObrisiRobaKomintent(ByVal RID As Integer)
        ' This runs immediately on its own, outside any transaction.
        DBPristup.IzvrsiKomandu("DELETE FROM SifarnikKC WHERE RID = @RID", "@RID", RID)
    End Sub

    Private Function UpisiStavku(ByVal kon As MySqlConnector.MySqlConnection, ByVal tr As MySqlConnector.MySqlTransaction, ByVal Stavka As DSSifarnikKC.SifarnikKCRow) As Integer
        Dim sql As String = "INSERT INTO SifarnikKC (PIB, SifraRobe, BrojResenja, VrstaResenja, Godina, CIResenja, RedniBroj, Postupak, TarifniBroj, TrgNaziv, StraniNaziv) " &
            "VALUES (@PIB, @SifraRobe, @BrojResenja, @VrstaResenja, @Godina, @CIResenja, @RedniBroj, @Postupak, @TarifniBroj, @TrgNaziv, @StraniNaziv)"
        ' A Nothing connection selects the IzvrsiInsert overload without a transaction. Otherwise
        ' the insert joins the caller's transaction.
        If kon Is Nothing Then Return DBPristup.IzvrsiInsert(sql, Parametri(Stavka))
        Return DBPristup.IzvrsiInsert(kon, tr, sql, Parametri(Stavka))
    End Function

    ''' <summary>
    ''' Kolone koje novi red možda nema popunjene (VrstaResenja, CIResenja posle "Novi") idu kao "".
    ''' </summary>
    Private Function Parametri(ByVal Stavka As DSSifarnikKC.SifarnikKCRow, ByVal ParamArray dodatni() As Object) As Object()
        Dim lista As New List(Of Object)
        ' Builds a flat array of alternating names and values: "@PIB", value, "@SifraRobe", value,
        ' and so on, 22 elements in all. A null column is sent as "". For example, an empty
        ' CIResenja gives "@CIResenja", "".
        For Each kolona As String In New String() {"PIB", "SifraRobe", "BrojResenja", "VrstaResenja", "Godina", "CIResenja", "RedniBroj", "Postupak", "TarifniBroj", "TrgNaziv", "StraniNaziv"}
            lista.Add("@" & kolona)
            lista.Add(If(Stavka.IsNull(kolona), "", Stavka(kolona)))
        Next
        ' Extra pairs go after the columns. For example, "@RID", 17 makes 24 elements.
        lista.AddRange(dodatni)
        Return lista.ToArray()
    End Function

#End Region

End Class
