''' <summary>
''' A plain Windows form whose constructor only sets its caption to "About".
''' </summary>
Public Class frmAbout1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "About"
    End Sub
End Class
