Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents R231P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents R231P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R244P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R344P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R331P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R331P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R331P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R332P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents R331P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents R147P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P12 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P17 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P22 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P27 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P32 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P37 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P42 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P43 As Logistic.Controls.TextBoxEx
    Friend WithEvents R147P18 As Logistic.Controls.TextBoxEx
End Class
