Partial Public Class frmEUR
    Inherits System.Windows.Forms.Form

    Friend WithEvents R6P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P3 As Logistic.Controls.TextBoxEx
End Class
