Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents Line66 As Logistic.Controls.Line
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents R14P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14P4_2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents R14P4_1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14PP As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlBIS As System.Windows.Forms.Panel
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents BR8P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents BR8P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents BR8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents BR1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents BR1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents BR1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents BR3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents BR3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents Line71 As Logistic.Controls.Line
    Friend WithEvents Line72 As Logistic.Controls.Line
    Friend WithEvents Line73 As Logistic.Controls.Line
    Friend WithEvents BR1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line80 As Logistic.Controls.Line
    Friend WithEvents Label193 As Label
    Friend WithEvents BRAP2 As Logistic.Controls.TextBoxEx
    Friend WithEvents BRAP1 As Logistic.Controls.TextBoxEx
End Class
