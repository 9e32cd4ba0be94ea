Partial Class frmSystemStatus
    Inherits System.Windows.Forms.Form

End Class
