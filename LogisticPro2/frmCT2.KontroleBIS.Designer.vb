Partial Class frmCT2
    Inherits System.Windows.Forms.Form

    Friend WithEvents R112P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R112P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R113P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R111P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R110P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R19P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R17P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R18P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdPrethodni As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSledeci As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojBIS As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdDodaj As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOduzmi As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPoslednji As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrvi As Logistic.Controls.ButtonEx
    Friend WithEvents R13P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R113P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R113P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
