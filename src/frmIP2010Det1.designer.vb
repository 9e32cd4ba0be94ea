Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    Friend WithEvents dataRateTimer As System.Windows.Forms.Timer
    Friend WithEvents freezePB As System.Windows.Forms.RadioButton
    Private components As System.ComponentModel.IContainer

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

End Class
