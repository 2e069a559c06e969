Partial Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Line29 As Logistic.Controls.Line
    Friend WithEvents Line30 As Logistic.Controls.Line
    Friend WithEvents txtKontrolnik As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPozicija As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJNalogNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJNalogSifra As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJFilijalaSifra As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrtaRobe As Logistic.Controls.TextBoxEx
    Friend WithEvents txtParitet As Logistic.Controls.TextBoxEx
    Friend WithEvents txtParitetMesto As Logistic.Controls.TextBoxEx
    Friend WithEvents txtValuta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtIznos As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBruto As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNeto As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrstaPakovanja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojPakovanja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrikolica As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrstaPrevSredstvo As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZemljaPrevSredstvo As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrevSredstvo As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrimedbaFilijala As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZP As Logistic.Controls.TextBoxEx
End Class
