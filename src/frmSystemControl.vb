''' <summary>
''' Window class whose constructor only sets the title text to System Control.
''' </summary>
Public Class frmSystemControl
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "System Control"
    End Sub
End Class
