Partial Class frmDetector2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            gReadContinue = False
            dataRateTimer.Enabled = False
            freezePB.Checked = True
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dataRateTimer As System.Windows.Forms.Timer
    Friend WithEvents freezePB As System.Windows.Forms.RadioButton
End Class
