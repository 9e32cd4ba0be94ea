Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

End Class
