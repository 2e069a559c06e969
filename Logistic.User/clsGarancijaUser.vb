Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Garancije (tabela Garancija, DSGarancije) za frmIzborGarancije i frmGarancijaUnos.
''' </summary>
Partial Public Class clsGarancijaUser

#Region "Garancije"

    ''' <summary>
    ''' Fills the typed Garancija table with every guarantee, sorted by BrojGarancije. The rows come
    ''' back unchanged, so SnimiGaranciju later sends only what the form has edited.
    ''' </summary>
    Public Function UcitajGaraciju() As DSGarancije
        Dim ds As New DSGarancije
        DBPristup.PopuniTabelu(ds.Garancija, "SELECT GarancijaID, TipGarancije, PIB, SifraCO, BrojGarancije, Godina, Opis, Svrha FROM Garancija ORDER BY BrojGarancije")
        Return ds
    End Function

    ''' <summary>
    ''' Upisuje dodate, menja izmenjene i briše obrisane redove u jednoj transakciji.
    ''' </summary>
    Public Sub SnimiGaranciju(ByVal Garancije As DSGarancije)
        ' All inserts, updates and deletes share one connection and one transaction. An exception
        ' before Commit leaves the Using blocks without committing, so none of this call's changes
        ' are kept.
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                ' Unchanged rows match no Case and are skipped. A null TipGarancije is sent as 0,
                ' and other null columns are sent as "" through ToString.
                For Each red As DataRow In Garancije.Garancija.Rows
                    Select Case red.RowState
                        Case DataRowState.Added
                            ' The value IzvrsiInsert returns is written back into the row's
                            ' GarancijaID, so the row can be matched by that column on later
                            ' updates or deletes.
                            red("GarancijaID") = DBPristup.IzvrsiInsert(kon, tr, "INSERT INTO Garancija (TipGarancije, PIB, SifraCO, BrojGarancije, Godina, Opis, Svrha) " &
                                "VALUES (@Tip, @PIB, @SifraCO, @Broj, @Godina, @Opis, @Svrha)",
                                "@Tip", Vrednost(red, "TipGarancije", 0), "@PIB", red("PIB").ToString, "@SifraCO", red("SifraCO").ToString, "@Broj", red("BrojGarancije").ToString,
                                "@Godina", red("Godina").ToString, "@Opis", red("Opis").ToString, "@Svrha", red("Svrha").ToString)
                        Case DataRowState.Modified
                            DBPristup.IzvrsiKomandu(kon, tr, "UPDATE Garancija SET TipGarancije = @Tip, PIB = @PIB, SifraCO = @SifraCO, BrojGarancije = @Broj, Godina = @Godina, " &
                                "Opis = @Opis, Svrha = @Svrha WHERE GarancijaID = @ID",
                                "@Tip", Vrednost(red, "TipGarancije", 0), "@PIB", red("PIB").ToString, "@SifraCO", red("SifraCO").ToString, "@Broj", red("BrojGarancije").ToString,
                                "@Godina", red("Godina").ToString, "@Opis", red("Opis").ToString, "@Svrha", red("Svrha").ToString, "@ID", red("GarancijaID"))
                        Case DataRowState.Deleted
                            ' A deleted DataRow refuses reads of its current values, so the key is
                            ' taken from the Original version.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM Garancija WHERE GarancijaID = @ID", "@ID", red("GarancijaID", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
        ' This line is reached only after a successful Commit. It marks every row Unchanged and
        ' drops the deleted ones, so a second save does not repeat the same writes.
        Garancije.Garancija.AcceptChanges()
    End Sub

    Public Sub ObrisiGaranciju(ByVal GarancijaID As Integer)
        ' Deletes one guarantee directly by key, outside any DataSet and without a transaction.
        DBPristup.IzvrsiKomandu("DELETE FROM Garancija WHERE GarancijaID = @ID", "@ID", GarancijaID)
    End Sub

    ''' <summary>
    ''' Returns podrazumevana when the column holds DBNull, otherwise the stored value.
    ''' </summary>
    Private Shared Function Vrednost(ByVal red As DataRow, ByVal kolona As String, ByVal podrazumevana As Object) As Object
        If red.IsNull(kolona) Then Return podrazumevana
        Return red(kolona)
    End Function
#End Region

End Class
