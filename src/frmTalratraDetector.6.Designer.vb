Partial Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

End Class
