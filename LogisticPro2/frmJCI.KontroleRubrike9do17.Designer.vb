Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R15P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R17P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R15P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents R17P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents R11P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R12P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R10P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R13P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents R10P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents R9P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R9P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RAP2 As Logistic.Controls.TextBoxEx
    Friend WithEvents RAP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RAP3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line25 As Logistic.Controls.Line
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Line29 As Logistic.Controls.Line
    Friend WithEvents Line30 As Logistic.Controls.Line
    Friend WithEvents Line31 As Logistic.Controls.Line
    Friend WithEvents Line32 As Logistic.Controls.Line
    Friend WithEvents Line54 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
