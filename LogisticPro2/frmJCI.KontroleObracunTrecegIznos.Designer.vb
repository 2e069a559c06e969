Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R147P31 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P36 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P41 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P46 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P22 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P17 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P12 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents R347P23 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P33 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P28 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P34 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P29 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P39 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P14 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P24 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P19 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P44 As Logistic.Controls.TextBoxEx
End Class
