Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

End Class
