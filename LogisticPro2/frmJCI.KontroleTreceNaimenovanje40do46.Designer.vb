Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents R233P4I As Logistic.Controls.TextBoxEx
    Friend WithEvents R233P5I As Logistic.Controls.TextBoxEx
    Friend WithEvents R233P4II As Logistic.Controls.TextBoxEx
    Friend WithEvents R233P5II As Logistic.Controls.TextBoxEx
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Line100 As Logistic.Controls.Line
    Friend WithEvents Line101 As Logistic.Controls.Line
    Friend WithEvents Line102 As Logistic.Controls.Line
    Friend WithEvents Line103 As Logistic.Controls.Line
    Friend WithEvents Line104 As Logistic.Controls.Line
    Friend WithEvents Line105 As Logistic.Controls.Line
    Friend WithEvents Line106 As Logistic.Controls.Line
    Friend WithEvents R340P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R340P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R340P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R340P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R343P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R341P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R342P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R340P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Line108 As Logistic.Controls.Line
    Friend WithEvents Line109 As Logistic.Controls.Line
    Friend WithEvents R346P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R345P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Line110 As Logistic.Controls.Line
    Friend WithEvents Line111 As Logistic.Controls.Line
    Friend WithEvents R240P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R240P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R240P3 As Logistic.Controls.TextBoxEx
End Class
