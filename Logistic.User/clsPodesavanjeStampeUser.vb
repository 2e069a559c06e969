Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Šabloni štampe obrazaca (PodesavanjeStampa, jedan ObrazacID ima više šablona, Standard = 1 je
''' podrazumevani) i njihova polja (RubrikeStampa: pozicija i veličina u stotim delovima inča, font,
''' uravnanje).
''' </summary>
Partial Public Class clsPodesavanjeStampeUser

    ''' <summary>
    ''' Shared column list for field queries; the trailing space lets callers append a WHERE clause
    ''' directly.
    ''' </summary>
    Private Const SelectRubrike As String = "SELECT RubrikaID, PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, Uravnanje, StilFonta FROM RubrikeStampa "

#Region "Učitavanje"

    Public Function UcitajRubrikeStampa(ByVal PodesavanjeID As Integer) As DSRubrikeStampa
        Dim ds As New DSRubrikeStampa
        ' Fields of one template in RubrikaID order, the same order NovoPodesavanjeStampe copies
        ' them in.
        DBPristup.PopuniTabelu(ds.RubrikeStampa, SelectRubrike & "WHERE PodesavanjeID = @PodesavanjeID ORDER BY RubrikaID", "@PodesavanjeID", PodesavanjeID)
        Return ds
    End Function

    Public Function UcitajPodesavanjaStampe(ByVal ObrazacID As Integer) As DSPodesavanjeStampa
        Dim ds As New DSPodesavanjeStampa
        ' Every template of the form, lowest key first; SnimiPodesavanjaStampe writes back only
        ' edits to these rows.
        DBPristup.PopuniTabelu(ds.PodesavanjeStampa, "SELECT PodesavanjeID, ObrazacID, Naziv, Standard, Korisnik, Stampac FROM PodesavanjeStampa " &
            "WHERE ObrazacID = @ObrazacID ORDER BY PodesavanjeID", "@ObrazacID", ObrazacID)
        Return ds
    End Function

    ''' <summary>
    ''' Standardni šablon obrasca; bez njega prvi šablon obrasca, a bez šablona -1.
    ''' </summary>
    Public Function UcitajDefaultPodesavanjeID(ByVal ObrazacID As Integer) As Integer
        ' Standard DESC puts a template marked 1 first, and PodesavanjeID breaks ties. Example:
        ' templates 5 (Standard 0) and 7 (Standard 1) give 7; with only 5 and 9, both Standard 0,
        ' the result is 5.
        Dim id As Object = DBPristup.VratiVrednost("SELECT PodesavanjeID FROM PodesavanjeStampa WHERE ObrazacID = @ObrazacID " &
            "ORDER BY Standard DESC, PodesavanjeID LIMIT 1", "@ObrazacID", ObrazacID)
        ' Covers both an absent result and a database null; -1 tells the caller the form has no
        ' template.
        If id Is Nothing OrElse IsDBNull(id) Then Return -1
        Return CInt(id)
    End Function
#End Region

#Region "Snimanje"

    ''' <summary>
    ''' Novi šablon za obrazac sa poljima šablona IzPodesavanjaID (polja obrasca su ista za sve
    ''' njegove šablone). Vraća PodesavanjeID novog šablona.
    ''' </summary>
    Public Function NovoPodesavanjeStampe(ByVal ObrazacID As Integer, ByVal Naziv As String, ByVal IzPodesavanjaID As Integer) As Integer
        Dim novoID As Integer
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' The copy is never the standard template (Standard 0) and has no user (NULL). The
                ' printer comes from the source template, or is empty when IzPodesavanjaID matches
                ' nothing. IzvrsiInsert's result becomes the new PodesavanjeID used below.
                novoID = DBPristup.IzvrsiInsert(kon, tr, "INSERT INTO PodesavanjeStampa (ObrazacID, Naziv, Standard, Korisnik, Stampac) " &
                    "SELECT @ObrazacID, @Naziv, 0, NULL, COALESCE((SELECT Stampac FROM PodesavanjeStampa WHERE PodesavanjeID = @IzID), '')",
                    "@ObrazacID", ObrazacID, "@Naziv", Naziv, "@IzID", IzPodesavanjaID)
                ' Copies every field of the source into the new template inside the same
                ' transaction. ORDER BY RubrikaID makes the copies receive keys in the source
                ' order. A source without fields yields a template with none.
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, Uravnanje, StilFonta) " &
                    "SELECT @NovoID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, Uravnanje, StilFonta FROM RubrikeStampa " &
                    "WHERE PodesavanjeID = @IzID ORDER BY RubrikaID", "@NovoID", novoID, "@IzID", IzPodesavanjaID)
                ' Template and fields commit together, so a failure leaves neither behind.
                tr.Commit()
            End Using
        End Using
        Return novoID
    End Function

    ''' <summary>
    ''' Upisuje izmenjene šablone (naziv, standard, korisnici, štampač).
    ''' </summary>
    Public Sub SnimiPodesavanjaStampe(ByVal Podesavanja As DSPodesavanjeStampa)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Only Modified rows are written here. New templates come from
                ' NovoPodesavanjeStampe and deletions from ObrisiPodesavanjeStampe.
                For Each red As DSPodesavanjeStampa.PodesavanjeStampaRow In Podesavanja.PodesavanjeStampa
                    If red.RowState = DataRowState.Modified Then
                        ' A null Korisnik is sent as DBNull, while a null Stampac becomes an empty
                        ' string. Stampac is tested through the untyped indexer because the typed
                        ' property cannot be read while the column is null.
                        DBPristup.IzvrsiKomandu(kon, tr, "UPDATE PodesavanjeStampa SET Naziv = @Naziv, Standard = @Standard, Korisnik = @Korisnik, Stampac = @Stampac " &
                            "WHERE PodesavanjeID = @PodesavanjeID", "@Naziv", red.Naziv, "@Standard", red.Standard,
                            "@Korisnik", If(red.IsKorisnikNull, CObj(DBNull.Value), red.Korisnik), "@Stampac", If(IsDBNull(red("Stampac")), "", red.Stampac),
                            "@PodesavanjeID", red.PodesavanjeID)
                    End If
                Next
                tr.Commit()
            End Using
        End Using
        Podesavanja.PodesavanjeStampa.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Upisuje dodata i izmenjena polja šablona i briše obrisana.
    ''' </summary>
    Public Sub SnimiRubrikeStampa(ByVal Rubrike As DSRubrikeStampa)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                For Each red As DSRubrikeStampa.RubrikeStampaRow In Rubrike.RubrikeStampa
                    Select Case red.RowState
                        Case DataRowState.Added
                            ' The key generated by the database is written back into RubrikaID, so
                            ' after AcceptChanges the row can later be updated or deleted by that
                            ' key.
                            red.RubrikaID = DBPristup.IzvrsiInsert(kon, tr, "INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, Uravnanje, StilFonta) " &
                                "VALUES (@PodesavanjeID, @Oznaka, @Polja, @ZnakSpajanje, @PozicijaX, @PozicijaY, @Sirina, @Visina, @NazivFonta, @VelicinaFonta, @Uravnanje, @StilFonta)",
                                ParametriRubrike(red))
                        Case DataRowState.Modified
                            ' Uses the same name/value list as the insert, with @RubrikaID
                            ' appended for the WHERE clause.
                            DBPristup.IzvrsiKomandu(kon, tr, "UPDATE RubrikeStampa SET PodesavanjeID = @PodesavanjeID, Oznaka = @Oznaka, Polja = @Polja, ZnakSpajanje = @ZnakSpajanje, " &
                                "PozicijaX = @PozicijaX, PozicijaY = @PozicijaY, Sirina = @Sirina, Visina = @Visina, NazivFonta = @NazivFonta, VelicinaFonta = @VelicinaFonta, " &
                                "Uravnanje = @Uravnanje, StilFonta = @StilFonta WHERE RubrikaID = @RubrikaID",
                                ParametriRubrike(red).Concat(New Object() {"@RubrikaID", red.RubrikaID}).ToArray())
                        Case DataRowState.Deleted
                            ' Deleted rows expose only original values, so the key is read from
                            ' DataRowVersion.Original.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM RubrikeStampa WHERE RubrikaID = @RubrikaID",
                                "@RubrikaID", red("RubrikaID", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
        ' States are cleared only after a successful commit; on failure the table keeps its
        ' pending changes.
        Rubrike.RubrikeStampa.AcceptChanges()
    End Sub

    Private Shared Function ParametriRubrike(ByVal red As DSRubrikeStampa.RubrikeStampaRow) As Object()
        ' A flat name, value, name, value array in the form IzvrsiKomandu and IzvrsiInsert take.
        ' Insert and update both use it, so their parameters stay identical.
        Return New Object() {"@PodesavanjeID", red.PodesavanjeID, "@Oznaka", red.Oznaka, "@Polja", red.Polja, "@ZnakSpajanje", red.ZnakSpajanje,
            "@PozicijaX", red.PozicijaX, "@PozicijaY", red.PozicijaY, "@Sirina", red.Sirina, "@Visina", red.Visina,
            "@NazivFonta", red.NazivFonta, "@VelicinaFonta", red.VelicinaFonta, "@Uravnanje", red.Uravnanje, "@StilFonta", red.StilFonta}
    End Function

    ''' <summary>
    ''' Briše šablon i njegova polja.
    ''' </summary>
    Public Sub ObrisiPodesavanjeStampe(ByVal PodesavanjeID As Integer)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Fields are deleted before the template, so no field row is left pointing to a
                ' missing template. An unknown PodesavanjeID deletes nothing.
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM RubrikeStampa WHERE PodesavanjeID = @PodesavanjeID", "@PodesavanjeID", PodesavanjeID)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM PodesavanjeStampa WHERE PodesavanjeID = @PodesavanjeID", "@PodesavanjeID", PodesavanjeID)
                tr.Commit()
            End Using
        End Using
    End Sub
#End Region

End Class
