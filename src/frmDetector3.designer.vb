Partial Class frmDetector3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dataRateTimer As System.Windows.Forms.Timer
    Friend WithEvents freezePB As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            GlobalVar.gReadContinue = False
            Me.dataRateTimer.Enabled = False
            Me.freezePB.Checked = True
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
