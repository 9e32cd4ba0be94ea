''' <summary>
''' A plain Windows Forms window whose constructor only sets its title-bar caption.
''' </summary>
Public Class frmDetector
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Detector"
    End Sub
End Class
