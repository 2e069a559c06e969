Partial Class frmEUR
    Inherits System.Windows.Forms.Form

    Friend WithEvents R11P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlEUR As System.Windows.Forms.Panel
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmdPrethodni As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSledeci As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojBIS As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlEURDrugaStrana As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Line30 As Logistic.Controls.Line
    Friend WithEvents RB2P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents Line29 As Logistic.Controls.Line
    Friend WithEvents RB2P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB2P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB2P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents RB2P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
End Class
