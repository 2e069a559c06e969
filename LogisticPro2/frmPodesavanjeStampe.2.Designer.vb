Partial Class frmPodesavanjeStampe
    Inherits System.Windows.Forms.Form

End Class
