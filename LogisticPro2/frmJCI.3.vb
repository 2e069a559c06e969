Partial Class frmJCI
    Inherits System.Windows.Forms.Form

End Class
