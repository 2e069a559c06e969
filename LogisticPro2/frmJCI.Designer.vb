Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents R54P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R54P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R54P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R54P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R54P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents R28P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R28P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents R24P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R24P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R22P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R22P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents R23P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents R20P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents R20P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R20P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line28 As Logistic.Controls.Line
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents R16P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R16P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
