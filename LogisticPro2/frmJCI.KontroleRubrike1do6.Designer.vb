Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line79 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents R15P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents R17P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents R45P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R46P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents R42P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R41P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R43P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents R37P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R39P1 As Logistic.Controls.TextBoxEx
End Class
