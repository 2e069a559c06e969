Imports Logistic.Data
Imports Logistic.General

Partial Public Class clsKomintentUser

#Region "Crna lista - održavanje"

    ''' <summary>
    ''' Tabela "CrnaLista" (PIB, Naziv, Status) za frmCrnaLista.
    ''' </summary>
    Public Function UcitajCrnuListu() As DataTable
        Dim tabela As New DataTable("CrnaLista")
        ' Returns what PopuniTabelu gives for a new CrnaLista table, with the rows ordered by
        ' Naziv.
        Return DBPristup.PopuniTabelu(tabela, "SELECT PIB, Naziv, Status FROM CrnaLista ORDER BY Naziv")
    End Function

    ''' <summary>
    ''' Upisuje dodate, menja izmenjene i briše obrisane redove, sve u jednoj transakciji. Izmena i
    ''' brisanje nalaze red po PIB-u pre izmene. PIB i status (1 siva, 2 crna lista) su obavezni.
    ''' </summary>
    Public Sub SnimiCrnuListu(ByVal CrnaLista As DataTable)
        ' One transaction covers every row. A validation exception thrown partway through the loop
        ' skips Commit, so rows already written during this call are not kept.
        Using kon As MySqlConnector.MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlConnector.MySqlTransaction = kon.BeginTransaction()
                For Each red As DataRow In CrnaLista.Rows
                    If red.RowState = DataRowState.Added OrElse red.RowState = DataRowState.Modified Then
                        ' Only added and modified rows are checked. A PIB made only of spaces
                        ' counts as missing and raises code 1, and a null Status raises code 2
                        ' with the PIB in the message.
                        If red.IsNull("PIB") OrElse red("PIB").ToString.Trim = "" Then Throw New DataValidationException("Morate uneti PIB firme!", 1)
                        If red.IsNull("Status") Then Throw New DataValidationException("Morate odabrati status firme (" & red("PIB").ToString & ")!", 2)
                    End If
                    Select Case red.RowState
                        Case DataRowState.Added
                            DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO CrnaLista (PIB, Naziv, Status) VALUES (@PIB, @Naziv, @Status)",
                                "@PIB", red("PIB").ToString.Trim, "@Naziv", red("Naziv").ToString, "@Status", red("Status"))
                        Case DataRowState.Modified
                            ' Matching on the Original PIB lets the user change a firm's PIB
                            ' itself. The new value is trimmed, just as on insert.
                            DBPristup.IzvrsiKomandu(kon, tr, "UPDATE CrnaLista SET PIB = @PIB, Naziv = @Naziv, Status = @Status WHERE PIB = @StariPIB",
                                "@PIB", red("PIB").ToString.Trim, "@Naziv", red("Naziv").ToString, "@Status", red("Status"),
                                "@StariPIB", red("PIB", DataRowVersion.Original))
                        Case DataRowState.Deleted
                            ' A deleted row exposes only its Original version, so the key is read
                            ' from there.
                            DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM CrnaLista WHERE PIB = @PIB", "@PIB", red("PIB", DataRowVersion.Original))
                    End Select
                Next
                tr.Commit()
            End Using
        End Using
        ' This runs only after Commit and resets the row states, so the same edits are not sent
        ' twice.
        CrnaLista.AcceptChanges()
    End Sub

#End Region

End Class
