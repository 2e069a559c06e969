Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R247P26 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P21 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P16 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P11 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P44 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P19 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P24 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P14 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P39 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P29 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P34 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P28 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P33 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P23 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label173 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents R247P2 As Logistic.Controls.TextBoxEx
End Class
