Partial Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtgvStavke As DataGridView
    Friend WithEvents cmnuStavke As ContextMenuStrip
    Friend WithEvents cmnuKopiraj As ToolStripMenuItem
    Friend WithEvents cmnuNalepi As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtBrojFaktureFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtRBFaktureFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSifraFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTOznakaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZPFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtJMFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCenaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTezinaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKolFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKolicinaFilterUk As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTezinaFilterUk As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCenaFilterUk As Logistic.Controls.TextBoxEx
    Friend WithEvents Label14 As Label
    Friend WithEvents cmdResetFilter As Logistic.Controls.ButtonEx
    Friend WithEvents txtEURFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdExport As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKontrola As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator5 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents NalepiRedToolStripMenuItem As ToolStripSeparator
    Friend WithEvents cmnuSnimiUSifarnik As ToolStripMenuItem
    Friend WithEvents cmnuNalepiStavku As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents cmnuObrisiStavke As ToolStripMenuItem
    Friend WithEvents Separator6 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIsprave As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents cmnuDodajStavke As ToolStripMenuItem
    Friend WithEvents cmdProveriTekst As Logistic.Controls.ButtonEx
    Friend WithEvents cmdTroskovi As Logistic.Controls.ToolbarButtonEx
End Class
