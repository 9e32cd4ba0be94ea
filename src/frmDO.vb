''' <summary>
''' An empty Windows form that only sets its caption to "Relay Output".
''' </summary>
Public Class frmDO
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Relay Output"
    End Sub
End Class
