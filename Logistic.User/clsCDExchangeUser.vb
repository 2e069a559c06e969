Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Razmena carinskih dokumenata (CD exchange): vrsta dokumenta po postupku i važenje lokalnih JCI i
''' sažetih deklaracija. Promene važenja čekaju u tabeli CDRazmena dok ih razmena ne pošalje servisu.
''' </summary>
Partial Public Class clsCDExchangeUser

    ''' <summary>1 izvoz (partner iz rubrike 2), 2 uvoz (rubrika 8), 3 ostalo (rubrika 14), po vrsti posla postupka.</summary>
    Public Function GetCustDocType(ByVal Postupak As Integer) As Integer
        Dim vrsta As Object = DBPristup.VratiVrednost("SELECT PosaoVrstaID FROM Postupak WHERE PostupakID = @Postupak", "@Postupak", Postupak)
        If vrsta Is Nothing OrElse IsDBNull(vrsta) Then Return 3
        Select Case CInt(vrsta)
            Case 1
                Return 1
            Case 2
                Return 2
            Case Else
                Return 3
        End Select
    End Function

    ''' <summary>Dokument je nevažeći (poništen).</summary>
    Public Sub CancelCustDoc(ByVal BrojDokumenta As String)
        PostaviVazenje(BrojDokumenta, 0)
    End Sub

    ''' <summary>Dokument je ponovo važeći.</summary>
    Public Sub ConfirmCustDoc(ByVal BrojDokumenta As String)
        PostaviVazenje(BrojDokumenta, 1)
    End Sub

    Private Sub PostaviVazenje(ByVal BrojDokumenta As String, ByVal Vazeci As Integer)
        If DBPristup.VratiVrednost("SELECT COUNT(*) FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta) = 0 Then
            Throw New DataValidationException("Dokument " & BrojDokumenta & " ne postoji!", 0)
        End If
        DBPristup.IzvrsiKomandu("INSERT INTO CDRazmena (BrojDokumenta, Vazeci, Poslat, DatumIzmene) VALUES (@Broj, @Vazeci, 0, NOW())" & _
                                " ON DUPLICATE KEY UPDATE Vazeci = @Vazeci, Poslat = 0, DatumIzmene = NOW()", "@Broj", BrojDokumenta, "@Vazeci", Vazeci)
    End Sub

    ''' <summary>Promene važenja koje servis još nije primio (BrojDokumenta, Vazeci).</summary>
    Public Function UcitajNeposlatePromene() As DataTable
        Return DBPristup.VratiTabelu("SELECT BrojDokumenta, Vazeci FROM CDRazmena WHERE Poslat = 0 AND Vazeci IS NOT NULL ORDER BY DatumIzmene")
    End Function

    Public Sub ObeleziPromenuPoslatom(ByVal BrojDokumenta As String)
        DBPristup.IzvrsiKomandu("UPDATE CDRazmena SET Poslat = 1 WHERE BrojDokumenta = @Broj", "@Broj", BrojDokumenta)
    End Sub

End Class
