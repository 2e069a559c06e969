Partial Class frmEUR
    Inherits System.Windows.Forms.Form

    Friend WithEvents RB2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Line17 As Logistic.Controls.Line
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents RB1P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents RBSIG1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RBSIG2 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents cmdDodaj As Logistic.Controls.ButtonEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
