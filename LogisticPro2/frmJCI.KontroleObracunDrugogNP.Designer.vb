Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R247P27 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P32 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P37 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P42 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P43 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P18 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P38 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P46 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P45 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P20 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P25 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P15 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P40 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P30 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P35 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P10 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P41 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P36 As Logistic.Controls.TextBoxEx
    Friend WithEvents R247P31 As Logistic.Controls.TextBoxEx
End Class
