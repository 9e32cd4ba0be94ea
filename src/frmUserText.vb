''' <summary>
''' A plain form whose constructor only sets its window caption.
''' </summary>
Public Class frmUserText
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "User Text Message"
    End Sub
End Class
