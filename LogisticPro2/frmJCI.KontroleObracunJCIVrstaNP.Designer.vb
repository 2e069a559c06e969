Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R47P44 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P11 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P16 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P21 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P26 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P31 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P36 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P41 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P10 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P35 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P30 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P40 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P15 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P25 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P20 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P45 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P46 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line56 As Logistic.Controls.Line
    Friend WithEvents Line57 As Logistic.Controls.Line
    Friend WithEvents Line58 As Logistic.Controls.Line
    Friend WithEvents Line59 As Logistic.Controls.Line
    Friend WithEvents Line60 As Logistic.Controls.Line
    Friend WithEvents Line61 As Logistic.Controls.Line
    Friend WithEvents Line63 As Logistic.Controls.Line
    Friend WithEvents Line65 As Logistic.Controls.Line
End Class
