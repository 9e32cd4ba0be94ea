''' <summary>
''' An empty Windows form that only sets its caption to "Digital Input".
''' </summary>
Public Class frmDI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Digital Input"
    End Sub
End Class
