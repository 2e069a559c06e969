Imports Logistic.Data

Partial Public Class clsPregledDokumenataUser

#Region "Specifikacija izvoza"

    ''' <summary>
    ''' Izveštaj o izvoznim pošiljkama za date JCI (brojevi odvojeni zarezom): po deklaraciji vozilo,
    ''' vrsta i carinska oznaka, datum, broj koleta, bruto masa, naziv robe, zemlja kupca i fakture
    ''' (priložene isprave F01). RB je redni broj u izveštaju.
    ''' </summary>
    Public Function UcitajSpecifikacijuIzvoz(ByVal BrojeviDeklaracija As String) As DataTable
        Dim parametri As New List(Of Object)
        Dim imena As New List(Of String)
        For Each broj As String In BrojeviDeklaracija.Split(","c)
            If broj.Trim = "" Then Continue For
            imena.Add("@B" & imena.Count)
            parametri.Add(imena(imena.Count - 1))
            parametri.Add(broj.Trim)
        Next
        If imena.Count = 0 Then imena.Add("''")

        Dim tabela As DataTable = DBPristup.VratiTabelu(
            "SELECT 0 AS RB, d.RUB18P1 AS BrojVozila, CONCAT(d.RUB1P1, ' ', d.RUB1P2) AS DokumentSifra, dk.CarinskaOznaka, dk.Datum, d.RUB6P1, " &
            "(SELECT COALESCE(SUM(n.RUB35P1), 0) FROM DeklaracijaNaimenovanje n WHERE n.BrojDokumenta = d.BrojDokumenta) AS Bruto, " &
            "(SELECT COALESCE(GROUP_CONCAT(n.RUB31P4 ORDER BY n.RedniBroj SEPARATOR ', '), '') FROM DeklaracijaNaimenovanje n WHERE n.BrojDokumenta = d.BrojDokumenta) AS OpisRobe, " &
            "d.RUB17P1, (SELECT GROUP_CONCAT(DISTINCT p.OriginalDok SEPARATOR ', ') FROM NaimPrilozeneIsprave p WHERE p.BrojDeklaracije = d.BrojDokumenta AND p.Sifra = 'F01') AS Fakture " &
            "FROM Deklaracija d JOIN Dokumentacija dk ON dk.BrojDokumenta = d.BrojDokumenta " &
            "WHERE d.BrojDokumenta IN (" & String.Join(", ", imena) & ") ORDER BY dk.Datum, d.BrojDokumenta", parametri.ToArray())

        tabela.Columns("RB").ReadOnly = False
        For i As Integer = 0 To tabela.Rows.Count - 1
            tabela.Rows(i)("RB") = i + 1
        Next
        Return tabela
    End Function

#End Region

End Class
