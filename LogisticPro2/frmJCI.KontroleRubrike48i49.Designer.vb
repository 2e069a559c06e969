Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents Line67 As Logistic.Controls.Line
    Friend WithEvents Line68 As Logistic.Controls.Line
    Friend WithEvents Line69 As Logistic.Controls.Line
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Line76 As Logistic.Controls.Line
    Friend WithEvents Line77 As Logistic.Controls.Line
    Friend WithEvents Line78 As Logistic.Controls.Line
    Friend WithEvents RCP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RCP3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents RCP2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents RBP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents R48P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R49P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R48P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R48P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R48P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R48P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R49P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R49P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R49P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents R47P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P12 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P17 As Logistic.Controls.TextBoxEx
End Class
