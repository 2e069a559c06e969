Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    Friend WithEvents R20P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R30P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R30P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R8P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R15P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P8 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P9 As Logistic.Controls.TextBoxEx
    Friend WithEvents R22P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R23P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R26P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R26P2 As Logistic.Controls.TextBoxEx
End Class
