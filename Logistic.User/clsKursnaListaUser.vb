Imports Logistic.Data

''' <summary>
''' Kursne liste: važeća lista za dan, unos nove liste i kurs valute sa najnovije liste.
''' </summary>
Partial Public Class clsKursnaListaUser

#Region "Kursna lista"

    ''' <summary>
    ''' Sve valute iz šifarnika (tip 3) sa kursom sa poslednje liste do datog trenutka; bez liste
    ''' kurs je 0, a KursnaListaID 0.
    ''' </summary>
    Public Function UcitajKursnuListu(ByVal Datum As Date) As DataTable
        Dim tabela As New DataTable("KursnaLista")
        Dim KursnaListaID As Object = DBPristup.VratiVrednost("SELECT KursnaListaID FROM KursnaLista WHERE Datum <= @Datum ORDER BY Datum DESC, KursnaListaID DESC LIMIT 1", "@Datum", Datum)
        If KursnaListaID Is Nothing OrElse KursnaListaID Is DBNull.Value Then KursnaListaID = 0

        Return DBPristup.PopuniTabelu(tabela, "SELECT s.Sifra AS Valuta, s.Vrednost AS Naziv, COALESCE(k.Kurs, 0) AS Kurs, COALESCE(k.VaziZa, 1) AS VaziZa, " &
            "CAST(@KursnaListaID AS SIGNED) AS KursnaListaID, COALESCE(k.RB, 0) AS RB " &
            "FROM Sifarnik s LEFT JOIN KursnaListaStavka k ON k.Valuta = s.Sifra AND k.KursnaListaID = @KursnaListaID " &
            "WHERE s.SifarnikTip = 3 ORDER BY COALESCE(k.RB, 999), s.Sifra", "@KursnaListaID", KursnaListaID)
    End Function

    ''' <summary>
    ''' KursnaListaID 0 snima listu kao novu, sa današnjim datumom; inače menja kurseve te liste.
    ''' Snimaju se svi redovi, bez obzira na RowState.
    ''' </summary>
    Public Sub SnimiKursnuListu(ByVal Lista As DataTable, ByVal KursnaListaID As Integer)
        Using kon As MySqlConnector.MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlConnector.MySqlTransaction = kon.BeginTransaction()
                If KursnaListaID = 0 Then
                    KursnaListaID = DBPristup.IzvrsiInsert(kon, tr, "INSERT INTO KursnaLista (Datum) VALUES (@Datum)", "@Datum", Date.Now)
                End If
                For Each red As DataRow In Lista.Rows
                    If red.RowState = DataRowState.Deleted Then Continue For
                    DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO KursnaListaStavka (KursnaListaID, Valuta, Kurs, VaziZa, RB) VALUES (@KursnaListaID, @Valuta, @Kurs, @VaziZa, @RB) " &
                        "ON DUPLICATE KEY UPDATE Kurs = @Kurs, VaziZa = @VaziZa, RB = @RB",
                        "@KursnaListaID", KursnaListaID, "@Valuta", red("Valuta"), "@Kurs", red("Kurs"), "@VaziZa", red("VaziZa"), "@RB", red("RB"))
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    Public Function DajMaxDatumKursnaLista() As Date
        Dim datum As Object = DBPristup.VratiVrednost("SELECT MAX(Datum) FROM KursnaLista")
        If datum Is Nothing OrElse datum Is DBNull.Value Then Return Date.MinValue
        Return CDate(datum)
    End Function

    ''' <summary>
    ''' Kurs za jednu jedinicu valute (Kurs / VaziZa) sa najnovije liste; 0 kada ga nema.
    ''' </summary>
    Public Function UcitajKursZaValutu(ByVal Valuta As String) As Decimal
        Dim kurs As Object = DBPristup.VratiVrednost("SELECT k.Kurs / k.VaziZa FROM KursnaListaStavka k JOIN KursnaLista l ON l.KursnaListaID = k.KursnaListaID " &
            "WHERE k.Valuta = @Valuta ORDER BY l.Datum DESC, l.KursnaListaID DESC LIMIT 1", "@Valuta", Valuta)
        If kurs Is Nothing OrElse kurs Is DBNull.Value Then Return 0
        Return CDec(kurs)
    End Function

#End Region

End Class
