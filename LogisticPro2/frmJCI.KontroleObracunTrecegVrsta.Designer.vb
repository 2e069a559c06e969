Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R347P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P11 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P16 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P21 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P26 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P31 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P36 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P41 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P46 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P38 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P18 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P43 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P42 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P37 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P32 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P27 As Logistic.Controls.TextBoxEx
    Friend WithEvents BRCP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents BRCP3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label189 As Label
    Friend WithEvents BRCP2 As Logistic.Controls.TextBoxEx
End Class
