Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Podešavanje rubrika obrazaca po postupku (PodesavanjeRubrika) i dažbine koje se za postupak
''' obračunavaju (PostupakDazbine).
''' </summary>
Partial Public Class clsPodesavanjeRubrikaUser

#Region "Rubrike"

    Public Function UcitajPodesavanjeRubrika(ByVal PostupakID As Integer) As DSPodesavanjeRubrika
        Dim ds As New DSPodesavanjeRubrika
        ' Loads every rubric setting of one procedure, sorted by Oznaka; this dataset is what
        ' SnimiPodesavanjeRubrika later saves.
        DBPristup.PopuniTabelu(ds.PodesavanjeRubrika, "SELECT PodesavanjeRubrikaID, PostupakID, Oznaka, Blokirana, DuzinaTeksta, Tekst, SifarnikTip, Sifra, Naziv, Kalkulator, Pravilnik " &
            "FROM PodesavanjeRubrika WHERE PostupakID = @PostupakID ORDER BY Oznaka", "@PostupakID", PostupakID)
        Return ds
    End Function

    ''' <summary>
    ''' Upisuje dodate i izmenjene redove (po postupku i oznaci rubrike) i briše obrisane.
    ''' </summary>
    Public Sub SnimiPodesavanjeRubrika(ByVal Podesavanje As DSPodesavanjeRubrika)
        ' All row changes share one connection and transaction. If any command throws, the
        ' transaction is disposed without Commit and the work is rolled back, and AcceptChanges is
        ' never reached, so the dataset keeps its pending edits for another try.
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                For Each red As DataRow In Podesavanje.PodesavanjeRubrika.Rows
                    Select Case red.RowState
                        ' Added and Modified rows take the same upsert. A row is identified by
                        ' PostupakID and Oznaka, as the delete shows, so a duplicate key
                        ' overwrites the remaining columns instead of failing.
                        ' PodesavanjeRubrikaID is not sent.
                        Case DataRowState.Added, DataRowState.Modified
                            ' Text columns go through ToString, so a null text is sent as an empty
                            ' string rather than NULL. Null numeric columns are sent as 0 through
                            ' Vrednost.
                            DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO PodesavanjeRubrika (PostupakID, Oznaka, Blokirana, DuzinaTeksta, Tekst, SifarnikTip, Sifra, Naziv, Kalkulator, Pravilnik) " &
                                "VALUES (@PostupakID, @Oznaka, @Blokirana, @DuzinaTeksta, @Tekst, @SifarnikTip, @Sifra, @Naziv, @Kalkulator, @Pravilnik) ON DUPLICATE KEY UPDATE " &
                                "Blokirana = @Blokirana, DuzinaTeksta = @DuzinaTeksta, Tekst = @Tekst, SifarnikTip = @SifarnikTip, Sifra = @Sifra, Naziv = @Naziv, Kalkulator = @Kalkulator, Pravilnik = @Pravilnik",
                                "@PostupakID", red("PostupakID"), "@Oznaka", red("Oznaka").ToString, "@Blokirana", Vrednost(red, "Blokirana", 0),
                                "@DuzinaTeksta", Vrednost(red, "DuzinaTeksta", 0), "@Tekst", red("Tekst").ToString, "@SifarnikTip", Vrednost(red, "SifarnikTip", 0),
                                "@Sifra", red("Sifra").ToString, "@Naziv", red("Naziv").ToString, "@Kalkulator", Vrednost(red, "Kalkulator", 0), "@Pravilnik", red("Pravilnik").ToString)
                        ' A deleted row's current values cannot be read, so both key parts come
                        ' from DataRowVersion.Original.
                        Case DataRowState.Deleted
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM PodesavanjeRubrika WHERE PostupakID = @PostupakID AND Oznaka = @Oznaka",
                                "@PostupakID", red("PostupakID", DataRowVersion.Original), "@Oznaka", red("Oznaka", DataRowVersion.Original))
                    End Select
                Next
                ' Commit comes only after every row has been sent, so a save is either complete or
                ' absent.
                tr.Commit()
            End Using
        End Using
        ' Clears row states after the commit: deleted rows leave the table and the others become
        ' Unchanged, so the next save sends only newer edits.
        Podesavanje.PodesavanjeRubrika.AcceptChanges()
    End Sub
#End Region

#Region "Dažbine po postupku"

    Public Function UcitajDazbineZaPostupak(ByVal PostupakID As Integer) As DSPostupakDazbine
        Dim ds As New DSPostupakDazbine
        ' Dues of one procedure sorted by SifraDazbine; SnimiPostupakDazbine writes this dataset
        ' back.
        DBPristup.PopuniTabelu(ds.PostupakDazbine, "SELECT PostupakID, SifraDazbine, NazivDazbine, ObracunavaSe, Vrsta, Osnovica, Stopa, Iznos, SamoPrvoNaim, IznosDazbina " &
            "FROM PostupakDazbine WHERE PostupakID = @PostupakID ORDER BY SifraDazbine", "@PostupakID", PostupakID)
        Return ds
    End Function

    Public Sub SnimiPostupakDazbine(ByVal PostupakDazbine As DSPostupakDazbine)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            ' Same pattern as the rubric save: one transaction, an upsert for Added and Modified
            ' rows, a delete by original key, and AcceptChanges only after Commit.
            Using tr As MySqlTransaction = kon.BeginTransaction()
                For Each red As DataRow In PostupakDazbine.PostupakDazbine.Rows
                    Select Case red.RowState
                        Case DataRowState.Added, DataRowState.Modified
                            ' SifraDazbine and NazivDazbine are bound as @Sifra and @Naziv. Null
                            ' flag columns are sent as False and a null IznosDazbina as decimal 0.
                            DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO PostupakDazbine (PostupakID, SifraDazbine, NazivDazbine, ObracunavaSe, Vrsta, Osnovica, Stopa, Iznos, SamoPrvoNaim, IznosDazbina) " &
                                "VALUES (@PostupakID, @Sifra, @Naziv, @ObracunavaSe, @Vrsta, @Osnovica, @Stopa, @Iznos, @SamoPrvoNaim, @IznosDazbina) ON DUPLICATE KEY UPDATE " &
                                "NazivDazbine = @Naziv, ObracunavaSe = @ObracunavaSe, Vrsta = @Vrsta, Osnovica = @Osnovica, Stopa = @Stopa, Iznos = @Iznos, SamoPrvoNaim = @SamoPrvoNaim, IznosDazbina = @IznosDazbina",
                                "@PostupakID", red("PostupakID"), "@Sifra", red("SifraDazbine").ToString, "@Naziv", red("NazivDazbine").ToString,
                                "@ObracunavaSe", Vrednost(red, "ObracunavaSe", False), "@Vrsta", Vrednost(red, "Vrsta", False), "@Osnovica", Vrednost(red, "Osnovica", False),
                                "@Stopa", Vrednost(red, "Stopa", False), "@Iznos", Vrednost(red, "Iznos", False), "@SamoPrvoNaim", Vrednost(red, "SamoPrvoNaim", False),
                                "@IznosDazbina", Vrednost(red, "IznosDazbina", 0D))
                        Case DataRowState.Deleted
                            ' Deleted rows expose only their original values, so the key is read
                            ' with DataRowVersion.Original.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM PostupakDazbine WHERE PostupakID = @PostupakID AND SifraDazbine = @Sifra",
                                "@PostupakID", red("PostupakID", DataRowVersion.Original), "@Sifra", red("SifraDazbine", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
        PostupakDazbine.PostupakDazbine.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Returns the column value, or the given default when the column holds DBNull. For example, a
    ''' null DuzinaTeksta with default 0 is sent as 0. The default's type decides what reaches the
    ''' database for nulls.
    ''' </summary>
    Private Shared Function Vrednost(ByVal red As DataRow, ByVal kolona As String, ByVal podrazumevana As Object) As Object
        If red.IsNull(kolona) Then Return podrazumevana
        Return red(kolona)
    End Function
#End Region

End Class
