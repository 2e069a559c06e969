''' <summary>
''' Nalog spoljnoj službi: StatusNaloga u tabeli NalogSS. Samo kreiran nalog se menja i snima.
''' </summary>
Public Class NalogSS

    Public Enum EnumStatusNaloga As Integer
        Kreiran = 0
    End Enum

End Class
