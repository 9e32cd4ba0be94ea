''' <summary>
''' An empty Windows form that only sets its window caption to "Debug".
''' </summary>
Public Class frmCommDebug
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Debug"
    End Sub
End Class
