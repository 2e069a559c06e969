Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents BRAP3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R131P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R131P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R131P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R131P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Line81 As Logistic.Controls.Line
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents R132P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P4I As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P5I As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P4II As Logistic.Controls.TextBoxEx
    Friend WithEvents R133P5II As Logistic.Controls.TextBoxEx
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents R135P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R138P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R134P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R137P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R139P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R136P1 As Logistic.Controls.TextBoxEx
End Class
