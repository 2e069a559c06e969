Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    Friend WithEvents R17P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R18P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R14P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P6 As Logistic.Controls.TextBoxEx
End Class
