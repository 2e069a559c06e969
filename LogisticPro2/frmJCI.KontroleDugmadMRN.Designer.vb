Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdEUR As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdCopyN1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPasteN1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPasteN2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdCopyN2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdCopyN3 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPasteN3 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdInsertN1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdDelN1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdInsertN2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdDelN2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdInsertN3 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdDelN3 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdInsert As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPaste As Logistic.Controls.ButtonEx
    Friend WithEvents cmdCopy As Logistic.Controls.ButtonEx
    Friend WithEvents cmdDel As Logistic.Controls.ButtonEx
    Friend WithEvents Line47 As Logistic.Controls.Line
    Friend WithEvents Line48 As Logistic.Controls.Line
    Friend WithEvents Line49 As Logistic.Controls.Line
    Friend WithEvents Line50 As Logistic.Controls.Line
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents cmdNaimenovanja As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents cmdProveriTekst As Logistic.Controls.ButtonEx
    Friend WithEvents MRN1 As Logistic.Controls.TextBoxEx
    Friend WithEvents MRN3 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Line33 As Logistic.Controls.Line
    Friend WithEvents MRN As Logistic.Controls.TextBoxEx
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents MRN2 As Logistic.Controls.TextBoxEx
    Friend WithEvents Separator4 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBarcode As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents R54P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents Label210 As System.Windows.Forms.Label
End Class
