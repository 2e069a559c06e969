Partial Class frmAWB
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExecDateR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ExecPlcR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents SignatureR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents SngShipperR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents OtherChrR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ReqFlightR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents IssuedBy As Logistic.Controls.TextBoxEx
    Friend WithEvents Line50 As Logistic.Controls.Line
    Friend WithEvents Label50 As Label
    Friend WithEvents AWBNum1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AWBNum2 As Logistic.Controls.TextBoxEx
    Friend WithEvents AWBNum3 As Logistic.Controls.TextBoxEx
    Friend WithEvents RCPR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents GrossR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label51 As Label
    Friend WithEvents DodatniTekst As Logistic.Controls.TextBoxEx
    Friend WithEvents Line51 As Logistic.Controls.Line
    Friend WithEvents ToolTip1 As ToolTip
End Class
