Imports Logistic.Controls

Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R247P7 As TextBoxEx
    Friend WithEvents R247P12 As TextBoxEx
    Friend WithEvents R247P17 As TextBoxEx
    Friend WithEvents R247P22 As TextBoxEx
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents R447P5 As TextBoxEx
    Friend WithEvents R447P20 As TextBoxEx
    Friend WithEvents R447P17 As TextBoxEx
    Friend WithEvents R447P23 As TextBoxEx
    Friend WithEvents R447P8 As TextBoxEx
    Friend WithEvents R447P14 As TextBoxEx
    Friend WithEvents R447P11 As TextBoxEx
    Friend WithEvents R447P2 As TextBoxEx
    Friend WithEvents R447P26 As TextBoxEx
    Friend WithEvents R447P6 As TextBoxEx
    Friend WithEvents R447P21 As TextBoxEx
    Friend WithEvents R447P18 As TextBoxEx
    Friend WithEvents R447P24 As TextBoxEx
    Friend WithEvents R447P9 As TextBoxEx
    Friend WithEvents R447P15 As TextBoxEx
    Friend WithEvents R447P12 As TextBoxEx
    Friend WithEvents R447P3 As TextBoxEx
End Class
