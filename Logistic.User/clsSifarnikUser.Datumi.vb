Imports Logistic.Data

Partial Public Class clsSifarnikUser

#Region "Datumi šifarnika"

    ''' <summary>
    ''' Datumi poslednjeg ažuriranja šifarnika (tabela DatumSifarnika), red po šifarniku, za prikaz u
    ''' "O programu".
    ''' </summary>
    Public Function UcitajDatumeSifarnika() As String
        Dim tekst As String = ""

        For Each red As DataRow In DBPristup.VratiTabelu("SELECT Naziv, Datum FROM DatumSifarnika ORDER BY DatumSifarnikaID").Rows
            tekst &= "    " & red("Naziv") & vbTab & vbTab & CDate(red("Datum")).ToString("dd.MM.yyyy") & vbNewLine
        Next

        Return tekst
    End Function

#End Region

End Class
