Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R37P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R37P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line38 As Logistic.Controls.Line
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents R34P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R36P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R34P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents R33P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P4I As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P5I As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P4II As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P5II As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Line37 As Logistic.Controls.Line
    Friend WithEvents Line39 As Logistic.Controls.Line
    Friend WithEvents Line40 As Logistic.Controls.Line
    Friend WithEvents Line41 As Logistic.Controls.Line
    Friend WithEvents Line42 As Logistic.Controls.Line
    Friend WithEvents Line44 As Logistic.Controls.Line
    Friend WithEvents Line45 As Logistic.Controls.Line
    Friend WithEvents Line46 As Logistic.Controls.Line
    Friend WithEvents Line51 As Logistic.Controls.Line
    Friend WithEvents Line52 As Logistic.Controls.Line
    Friend WithEvents Line53 As Logistic.Controls.Line
    Friend WithEvents R40P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R40P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R40P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R40P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R40P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label67 As System.Windows.Forms.Label
End Class
