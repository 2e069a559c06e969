Partial Class frmCT2
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents Line26 As Logistic.Controls.Line
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents R1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents R4P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P3 As Logistic.Controls.TextBoxEx
#End Region
End Class
