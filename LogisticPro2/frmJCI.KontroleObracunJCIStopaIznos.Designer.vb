Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R47P22 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P27 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P32 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P37 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P42 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P43 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P18 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P38 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P23 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P33 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P28 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P34 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P29 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P39 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P14 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P24 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P19 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P4 As Logistic.Controls.TextBoxEx
End Class
