Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    Friend WithEvents R24P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R25P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R51P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlCIM As System.Windows.Forms.Panel
    Friend WithEvents cmdNapomena As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents R57P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
