Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R447P27 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents R447P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P10 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P16 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P19 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P22 As Logistic.Controls.TextBoxEx
    Friend WithEvents R447P25 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents R447P28 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents R147P10 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P35 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P30 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P40 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P15 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P25 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P20 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P45 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents R347P10 As Logistic.Controls.TextBoxEx

End Class
