''' <summary>
''' Specifikacija vozila sažete deklaracije: ista lista kao kod JCI (tabela SpecifikacijaVozila,
''' po broju deklaracije), sa naslovom za sažetu.
''' </summary>
Public Class frmSpecifikacijaVozilaSD
    Inherits frmSpecifikacijaVozila

    Public Sub New()
        MyBase.New()
        Me.Text = "SPECIFIKACIJA VOZILA - SAŽETA DEKLARACIJA"
    End Sub

End Class
