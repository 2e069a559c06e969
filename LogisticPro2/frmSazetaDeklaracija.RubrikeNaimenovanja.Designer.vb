Partial Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P5 As Logistic.Controls.TextBoxEx

    Friend WithEvents R9P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents RBP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
End Class
