Partial Class frmPregled
    Inherits System.Windows.Forms.Form

End Class
