Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R137P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R134P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents R137P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line82 As Logistic.Controls.Line
    Friend WithEvents Line83 As Logistic.Controls.Line
    Friend WithEvents Line85 As Logistic.Controls.Line
    Friend WithEvents Line43 As Logistic.Controls.Line
    Friend WithEvents Line84 As Logistic.Controls.Line
    Friend WithEvents Line86 As Logistic.Controls.Line
    Friend WithEvents Line87 As Logistic.Controls.Line
    Friend WithEvents Line88 As Logistic.Controls.Line
    Friend WithEvents Line89 As Logistic.Controls.Line
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents R145P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R146P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents R140P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R142P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R141P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R143P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R140P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R140P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R140P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R140P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label89 As Label
    Friend WithEvents Line90 As Logistic.Controls.Line
    Friend WithEvents Line95 As Logistic.Controls.Line
    Friend WithEvents Line96 As Logistic.Controls.Line
    Friend WithEvents Line97 As Logistic.Controls.Line
    Friend WithEvents R144P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label121 As Label
    Friend WithEvents R231P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R231P2 As Logistic.Controls.TextBoxEx
End Class
