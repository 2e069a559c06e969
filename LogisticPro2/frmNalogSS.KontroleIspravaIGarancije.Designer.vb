Partial Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTarifnaOznaka As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivZP As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZO As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZONaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrimedbaIzvrsilac As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNapomena As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrilozeneIsprave As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJFilijalaNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJIzvrsilacNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJIzvrsilac As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPostupakNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrethIsprava1 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrethIsprava2 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrethIsprava3 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrethIsprava4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtPostupak As Logistic.Controls.TextBoxEx
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtBrojGarancije As Logistic.Controls.TextBoxEx
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtSifraGarancije As Logistic.Controls.TextBoxEx
    Friend WithEvents Label57 As Label
    Friend WithEvents txtPIBGarancija As Logistic.Controls.TextBoxEx
End Class
