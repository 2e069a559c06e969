Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Interni šifarnik roba (tarifna oznaka, naimenovanje, trgovački naziv, grupa).
''' </summary>
Partial Public Class clsInterniSifarnikUser

#Region "Interni šifarnik"

    ''' <summary>
    ''' Returns a new DSInterniSifarnik whose InterniSifarnikRoba table holds the whole internal
    ''' catalogue.
    ''' </summary>
    Public Function UcitajInterniSifarnik() As DSInterniSifarnik
        Dim ds As New DSInterniSifarnik
        ' Rows are sorted by Grupa and then by TarifnaOznaka, so all items of one group come
        ' together.
        DBPristup.PopuniTabelu(ds.InterniSifarnikRoba, "SELECT ISID, TarifnaOznaka, Naimenovanje, TrgovackiNaziv, Grupa FROM InterniSifarnikRoba ORDER BY Grupa, TarifnaOznaka")
        Return ds
    End Function

    ''' <summary>
    ''' ISID 0 upisuje novu stavku, inače menja postojeću.
    ''' </summary>
    Public Sub SnimiInterniSifarnik(ByVal TarifnaOznaka As String, ByVal Naimenovanje As String, ByVal TrgovackiNaziv As String, ByVal ISID As Integer, ByVal Grupa As String)
        ' An ISID of 0 marks a new item. The value IzvrsiInsert returns is not kept, so the caller
        ' learns the new ISID only by reloading.
        If ISID = 0 Then
            DBPristup.IzvrsiInsert("INSERT INTO InterniSifarnikRoba (TarifnaOznaka, Naimenovanje, TrgovackiNaziv, Grupa) VALUES (@TarifnaOznaka, @Naimenovanje, @TrgovackiNaziv, @Grupa)",
                "@TarifnaOznaka", TarifnaOznaka, "@Naimenovanje", Naimenovanje, "@TrgovackiNaziv", TrgovackiNaziv, "@Grupa", Grupa)
        Else
            ' Every editable column is overwritten. An ISID that matches no row changes nothing in
            ' the table.
            DBPristup.IzvrsiKomandu("UPDATE InterniSifarnikRoba SET TarifnaOznaka = @TarifnaOznaka, Naimenovanje = @Naimenovanje, TrgovackiNaziv = @TrgovackiNaziv, Grupa = @Grupa WHERE ISID = @ISID",
                "@TarifnaOznaka", TarifnaOznaka, "@Naimenovanje", Naimenovanje, "@TrgovackiNaziv", TrgovackiNaziv, "@Grupa", Grupa, "@ISID", ISID)
        End If
    End Sub

    Public Sub ObrisiInterniSifarnik(ByVal ISID As Integer)
        ' Removes a single item by key, outside any transaction.
        DBPristup.IzvrsiKomandu("DELETE FROM InterniSifarnikRoba WHERE ISID = @ISID", "@ISID", ISID)
    End Sub

#End Region

End Class
