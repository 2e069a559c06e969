Partial Class frmCT2
    Inherits System.Windows.Forms.Form

    Friend WithEvents R5P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R113P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R113P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P3 As Logistic.Controls.TextBoxEx
End Class
