''' <summary>
''' Empty window, opened as an MDI child by MDINGN's test button.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Test"
    End Sub
End Class
