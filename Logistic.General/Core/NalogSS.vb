''' <summary>
''' Nalog spoljnoj službi: StatusNaloga u tabeli NalogSS. Samo kreiran nalog se menja i snima;
''' potvrđen, storniran i pregledan nalog se iz liste naloga samo menja statusom.
''' </summary>
Public Class NalogSS

    Public Enum EnumStatusNaloga As Integer
        Kreiran = 0
        Potvrdjen = 1
        Storniran = 2
        Pregledan = 3
    End Enum

End Class
