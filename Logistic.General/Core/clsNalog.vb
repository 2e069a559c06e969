''' <summary>
''' Status i tip naloga (nalog spoljnoj službi i specifikacija za carinjenje). Nalog u radu (0) se
''' još menja i snima; lokalno kreiran nalog (1) je napravljen u ovom programu, a ne primljen razmenom.
''' </summary>
Public Class clsNalog

    Public Enum Status As Integer
        U_radu = 0
    End Enum

    Public Enum Tip As Integer
        Lokalno_kreiran = 1
    End Enum

End Class
