Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R35P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents R38P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents R27P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R26P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R25P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents R21P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R21P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R21P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents R18P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R19P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R18P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R18P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents R30P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R29P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R31P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R31P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R31P2 As Logistic.Controls.TextBoxEx
End Class
