Partial Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents RCP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents R3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdSpecifikacijaVozila As Logistic.Controls.ButtonEx
    Friend WithEvents MRN As Logistic.Controls.TextBoxEx
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBarkod As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents R12P4 As Logistic.Controls.TextBoxEx
End Class
