' Sends the detector settings on this form to the device over Modbus, and reloads them when asked.
' The submit handler asks for the engineering password. It then fills the shared buffers
' gIntValStruc and gRealValStruc from the controls and writes seven register blocks in a fixed
' order. Every block reuses the buffers from slot 0, so each one is filled just before its own
' write. WriteFlash runs only after all seven writes succeed.
Imports ZENBEZO.GlobalVar

Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A failed write beeps, restores the cursor and returns at once. Blocks already sent stay on
    ''' the device, and later blocks and WriteFlash are skipped.
    ''' </summary>
    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click

        ' A runtime error, such as text that CInt or CSng cannot convert, beeps and exits before
        ' the block holding that field is written.
        On Error GoTo SubmitError

        If MDINGN.CheckEngPassword = False Then Exit Sub

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(txtDynamicTC.Text)
        ' Function code 16 is the Modbus write of multiple registers. The second argument equals
        ' the number of buffer slots just filled: here 2 for slots 0 and 1, sent from 2141.
        If MDINGN.ModbusWrite(2141, 2, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
        End If
        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        ' The third value of this seven-value block is always sent as 0 and comes from no control.
        gIntValStruc.IntVal(2) = 0
        gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
        gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(txtLastTC.Text)
        gIntValStruc.IntVal(6) = CInt(txtCALSTDTime.Text)
        If MDINGN.ModbusWrite(2371, 7, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
        End If

        gRealValStruc.RealVal(0) = CSng(txtHVValue0.Text)
        gRealValStruc.RealVal(1) = CSng(txtHVValue1.Text)
        If MDINGN.ModbusWrite(4541, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Threading.Thread.Sleep(50)
        End If

        gIntValStruc.IntVal(0) = CInt(txtDensityTC.Text)
        gIntValStruc.IntVal(1) = CInt(txtFlowTC.Text)
        ' A count of 2 sends only slots 0 and 1. The values left in slots 2 to 6 by the previous
        ' integer block fall outside this write.
        If MDINGN.ModbusWrite(2145, 2, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Threading.Thread.Sleep(50)
        End If

        gIntValStruc.IntVal(0) = CInt(txtMinThresholdHold.Text)
        gIntValStruc.IntVal(1) = CInt(txtMaxThresholdHold.Text)
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
        If MDINGN.ModbusWrite(2151, 3, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
        End If

        gRealValStruc.RealVal(0) = CSng(txtDynamicThreshold.Text)
        If MDINGN.ModbusWrite(4211, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
        End If

        gRealValStruc.RealVal(0) = CSng(txtSafeguardThreshold.Text)
        If MDINGN.ModbusWrite(4215, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
        End If

        ' Reached only when all seven block writes have succeeded.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default
        Exit Sub

SubmitError:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click

        ' Unlike submit, refresh asks for no password.
        ReadOnce()

    End Sub

End Class
