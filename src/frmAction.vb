''' <summary>
''' A plain Windows form whose constructor only sets its caption to "Commands".
''' </summary>
Public Class frmAction
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Commands"
    End Sub
End Class
