Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Specifikacija za carinjenje (nalog za carinjenje) u bazi: zaglavlje (NalogCarinjenje) i stavke
''' (NalogCarinjenjeStavka). NalogID je tekst; nalog spoljnoj službi ga čuva kao BrojSpecifikacije.
''' </summary>
Partial Public Class clsNalogUser

    ''' <summary>
    ''' Snima zaglavlje i sve stavke; nalog sa praznim NalogID dobija novi broj
    ''' (OJ-S-godina-redni broj), koji ostaje u redu DataSet-a.
    ''' </summary>
    Public Sub SnimiNalog(ByVal Nalog As DSNalogCarinjenje)
        Dim red As DSNalogCarinjenje.NalogCarinjenjeRow = Nalog.NalogCarinjenje(0)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            Using tr As MySqlTransaction = kon.BeginTransaction()
                If String.IsNullOrEmpty(red.NalogID) Then red.NalogID = NoviNalogID(kon, tr, red.OrgJed)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NalogCarinjenje WHERE NalogID = @ID", "@ID", red.NalogID)
                clsNalogSSUser.UpisiRed(kon, tr, "NalogCarinjenje", red)
                DBPristup.IzvrsiKomandu(kon, tr, "DELETE FROM NalogCarinjenjeStavka WHERE NalogID = @ID", "@ID", red.NalogID)
                Dim rb As Integer = 1
                For Each stavka As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In Nalog.NalogCarinjenjeStavka
                    If stavka.RowState = DataRowState.Deleted Then Continue For
                    stavka.NalogID = red.NalogID
                    stavka.RedniBroj = rb
                    clsNalogSSUser.UpisiRed(kon, tr, "NalogCarinjenjeStavka", stavka)
                    rb += 1
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Zaglavlje i stavke naloga; Sortiraj daje stavke po tarifnoj oznaci, inače po rednom broju.
    ''' </summary>
    Public Function UcitajNalog(ByVal NalogID As String, ByVal Sortiraj As Boolean) As DSNalogCarinjenje
        Dim ds As New DSNalogCarinjenje
        DBPristup.PopuniTabelu(ds.NalogCarinjenje, "SELECT * FROM NalogCarinjenje WHERE NalogID = @ID", "@ID", NalogID)
        If ds.NalogCarinjenje.Count = 0 Then Throw New Exception("Specifikacija " & NalogID & " ne postoji!")
        DBPristup.PopuniTabelu(ds.NalogCarinjenjeStavka, "SELECT * FROM NalogCarinjenjeStavka WHERE NalogID = @ID ORDER BY " &
                               IIf(Sortiraj, "TarifnaOznaka, RedniBroj", "RedniBroj"), "@ID", NalogID)
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>Broj naloga spoljnoj službi za koji je vezana specifikacija; "" kad ga nema.</summary>
    Public Function DajBrojNalogaSS(ByVal NalogID As String) As String
        Dim broj As Object = DBPristup.VratiVrednost("SELECT BrojNaloga FROM NalogSS WHERE BrojSpecifikacije = @ID LIMIT 1", "@ID", NalogID)
        If broj Is Nothing OrElse broj Is DBNull.Value Then Return ""
        Return CStr(broj)
    End Function

    Public Sub SnimiBrojJCI(ByVal NalogID As String, ByVal BrojJCI As String)
        DBPristup.IzvrsiKomandu("UPDATE NalogCarinjenje SET BrojJCI = @BrojJCI WHERE NalogID = @ID", "@BrojJCI", BrojJCI, "@ID", NalogID)
    End Sub

    Private Function NoviNalogID(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal OrgJedID As String) As String
        Dim prefiks As String = IIf(String.IsNullOrEmpty(OrgJedID), "000", OrgJedID) & "-S" & Date.Now.Year.ToString & "-"
        Dim poslednji As Object = DBPristup.VratiVrednost(kon, tr, "SELECT MAX(CAST(SUBSTRING(NalogID, @Duzina + 1) AS UNSIGNED)) FROM NalogCarinjenje WHERE NalogID LIKE @Prefiks",
            "@Duzina", prefiks.Length, "@Prefiks", prefiks & "%")
        Dim rb As Integer = 1
        If poslednji IsNot Nothing AndAlso poslednji IsNot DBNull.Value Then rb = CInt(poslednji) + 1
        Return prefiks & rb.ToString("00000")
    End Function

End Class
