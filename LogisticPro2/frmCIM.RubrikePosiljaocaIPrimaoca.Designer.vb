Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    Friend WithEvents R1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R11P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P7 As Logistic.Controls.TextBoxEx
End Class
