Public Class frmWriteFlash
    Private Sub frmWriteFlash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        MDINGN.Refresh()
    End Sub

    Private Sub frmWriteFlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The write is started from the timer so that the form and its wait text can appear before
        ' the blocking Modbus call.
        Timer1.Enabled = True
        Me.Left = MDINGN.Location.X + MDINGN.TreeView1.Width
        Me.Top = 200
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim tempApp As Integer
        ' While another exchange waits for its reply (its DoEvents runs this tick), the write waits for the next tick.
        If MDINGN.CommTimer.Enabled Then Exit Sub
        ' The timer is stopped first so that the write runs only once.
        Timer1.Enabled = False
        Me.TopMost = True
        Threading.Thread.Sleep(10)
        tempApp = gApp
        gApp = 1
        Me.Cursor = Cursors.WaitCursor
        ' ModbusWrite sends this value, so it must be set before the call.
        gUIntValStruc.IntVal(0) = 54321
        MDINGN.WriteMessage(Now() & "->  *****Write to Flash, Please wait...*****")
        Label1.Text = "*****Write to Flash, Please wait...*****"
        If MDINGN.ModbusWrite(228, 1, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Label1.Text = "Write to Flash Fail!!!"
            MDINGN.WriteMessage(Now() & "-> Write to Flash Fail!!!")
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label1.Text = "Write to Flash Successful!!!"
            MDINGN.WriteMessage(Now() & "-> Write to Flash Successful!!!")
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        ' gApp is restored on both success and failure.
        gApp = tempApp
        ' The form closes whatever the result. Disposing it also refreshes MDINGN.
        Me.Dispose()
    End Sub

    Private Sub frmWriteFlash_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Disposing the form takes its focus away and raises LostFocus again; that call must not
        ' dispose a second time.
        If Me.Disposing Or Me.IsDisposed Then Exit Sub
        Me.Dispose()
    End Sub

End Class
