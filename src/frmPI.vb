''' <summary>
''' Window class whose constructor only sets the title text to Tachometer Input.
''' </summary>
Public Class frmPI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Tachometer Input"
    End Sub
End Class
