Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R31P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Line34 As Logistic.Controls.Line
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents R32P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R44P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line74 As Logistic.Controls.Line
    Friend WithEvents Line75 As Logistic.Controls.Line
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents R53P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R52P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R52P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R52P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R52P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents R50P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P6 As Logistic.Controls.TextBoxEx
End Class
