Partial Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSkladiste4 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSkladiste1 As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdSpecifikacijaVozila As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSpecifikacijaIsprava As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSpecifikacija As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdJCI As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeniOJ As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents txtKorisnikPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKorisnikAdresa As Logistic.Controls.TextBoxEx
    Friend WithEvents txtUvoznikAdresa As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaTockovima As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojPrijave As Logistic.Controls.TextBoxEx
    Friend WithEvents Label66 As Label
    Friend WithEvents txtUvoznikPIB As Logistic.Controls.TextBoxEx
End Class
