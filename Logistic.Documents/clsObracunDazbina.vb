''' <summary>
''' Jedan red rubrike 47 (vrsta, osnovica, stopa, iznos, nacin placanja), kao tekst za obrazac.
''' </summary>
Partial Public Class clsObracunDazbina

    Public Function Kopija() As clsObracunDazbina
        Return CType(Me.MemberwiseClone(), clsObracunDazbina)
    End Function

End Class
