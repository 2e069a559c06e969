Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    Friend WithEvents R26P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R27P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R27P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R27P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R28P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R28P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R28P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R26P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R27P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R28P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R21P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R50P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R56P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R57P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R57P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R58P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R59P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R29P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P5 As Logistic.Controls.TextBoxEx
End Class
