Partial Class frmEURCN
    Inherits System.Windows.Forms.Form

    Friend WithEvents R3P15 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P14 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P13 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P12 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P11 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R3P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
