Partial Class MDINGN
    Inherits System.Windows.Forms.Form

End Class
