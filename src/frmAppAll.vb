''' <summary>
''' A plain Windows form whose constructor only sets its caption to "Application".
''' </summary>
Public Class frmAppAll
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Application"
    End Sub
End Class
