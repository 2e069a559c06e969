Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R147P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P38 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P23 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P33 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P28 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P34 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P29 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P39 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P14 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P24 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P19 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P44 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P11 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P16 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P21 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P26 As Logistic.Controls.TextBoxEx
End Class
