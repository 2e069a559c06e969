Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R347P35 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P30 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P40 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P15 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P25 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P20 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R347P45 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line98 As Logistic.Controls.Line
    Friend WithEvents Line99 As Logistic.Controls.Line
    Friend WithEvents R237P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R237P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R233P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents R234P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R239P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R236P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R237P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R234P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents R233P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R233P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R238P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R235P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label137 As System.Windows.Forms.Label
End Class
