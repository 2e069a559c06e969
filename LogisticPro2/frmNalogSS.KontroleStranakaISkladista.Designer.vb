Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtGodinaGarancije As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCIGarancija As Logistic.Controls.TextBoxEx
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtPrethIsprava5 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtNamenaUvoza As Logistic.Controls.TextBoxEx
    Friend WithEvents txtProdavacPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents txtProdavacNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtProdavacAdresa As Logistic.Controls.TextBoxEx
    Friend WithEvents txtProdavacZemlja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtUvoznikNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKorisnikNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKorisnikZemlja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtUvoznikZemlja As Logistic.Controls.TextBoxEx
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Line31 As Logistic.Controls.Line
    Friend WithEvents Line32 As Logistic.Controls.Line
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Line33 As Logistic.Controls.Line
    Friend WithEvents tTip As System.Windows.Forms.ToolTip
    Friend WithEvents txtJedinicaMere As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKolicina As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrstaSTP As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSkladiste2 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSkladiste3 As Logistic.Controls.TextBoxEx
End Class
