Imports Logistic.Controls

Partial Class frmEURCN
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Line28 As Line
    Friend WithEvents Label55 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents R1P3 As TextBoxEx
    Friend WithEvents R1P2 As TextBoxEx
    Friend WithEvents R2P3 As TextBoxEx
    Friend WithEvents R2P2 As TextBoxEx
    Friend WithEvents R2P1 As TextBoxEx
    Friend WithEvents Label32 As Label
    Friend WithEvents Line24 As Line
    Friend WithEvents R0P1 As TextBoxEx
    Friend WithEvents R4P4 As TextBoxEx
    Friend WithEvents R4P3 As TextBoxEx
    Friend WithEvents R4P2 As TextBoxEx
    Friend WithEvents R4P1 As TextBoxEx
    Friend WithEvents R5P6 As TextBoxEx
    Friend WithEvents R5P5 As TextBoxEx
    Friend WithEvents R5P4 As TextBoxEx
    Friend WithEvents R5P3 As TextBoxEx
    Friend WithEvents R5P2 As TextBoxEx
    Friend WithEvents R5P1 As TextBoxEx
    Friend WithEvents R11P1 As TextBoxEx
    Friend WithEvents R10P1 As TextBoxEx
    Friend WithEvents R9P1 As TextBoxEx
    Friend WithEvents R7P1 As TextBoxEx
    Friend WithEvents R6P1 As TextBoxEx
End Class
