' Sends the detector setup shown on this form to the device and reloads it on request. Submit
' first passes MDINGN's engineering password check. It then copies text boxes and combo-box
' indexes into the shared gIntValStruc and gRealValStruc buffers and calls MDINGN.ModbusWrite
' seven times, each at its own hex address, with a count equal to the number of entries just
' filled. WriteFlash runs last. The buffers are reused, so each must be refilled right before its
' call. A failed write, or text that will not convert, beeps, restores the cursor and stops, so
' earlier writes are already sent and WriteFlash never runs. Refresh only calls ReadOnce.
Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet.Click
        ' CInt or CSng on empty or non-numeric text raises an error that lands on SubmitFailed,
        ' after any earlier blocks were already written.
        On Error GoTo SubmitFailed
        If Not (MDINGN.CheckEngPassword()) Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' The combo box's SelectedIndex is sent as the value itself, so a box with nothing chosen
        ' sends -1.
        gIntValStruc.IntVal(0) = cbxDynamicTracking.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(txtDynamicTC.Text)

        If Not (MDINGN.ModbusWrite(&H85D, 2, 16, gInttype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        gIntValStruc.IntVal(0) = cbxHV0.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHV1.SelectedIndex
        ' Entry 2 is always sent as 0, which keeps the other six values in their places within the
        ' seven-register block.
        gIntValStruc.IntVal(2) = 0
        gIntValStruc.IntVal(3) = cbxRTDWireType.SelectedIndex
        gIntValStruc.IntVal(4) = cbxCALSTDControl.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(txtLastTC.Text)
        gIntValStruc.IntVal(6) = CInt(txtCALSTDTime.Text)
        If Not (MDINGN.ModbusWrite(&H943, 7, 16, gInttype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)

        ' Float fields go through gRealValStruc and are written with gRealtype instead of
        ' gInttype.
        gRealValStruc.RealVal(0) = CSng(txtHVValue0.Text)
        gRealValStruc.RealVal(1) = CSng(txtHVValue1.Text)
        If Not (MDINGN.ModbusWrite(&H11BD, 2, 16, gRealtype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        gIntValStruc.IntVal(0) = CInt(txtDensityTC.Text)
        gIntValStruc.IntVal(1) = CInt(txtFlowTC.Text)
        If Not (MDINGN.ModbusWrite(&H861, 2, 16, gInttype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        gIntValStruc.IntVal(0) = CInt(txtMinThresholdHold.Text)
        gIntValStruc.IntVal(1) = CInt(txtMaxThresholdHold.Text)
        gIntValStruc.IntVal(2) = cbxXrayThreshold.SelectedIndex
        If Not (MDINGN.ModbusWrite(&H867, 3, 16, gInttype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)
        gRealValStruc.RealVal(0) = CSng(txtDynamicThreshold.Text)
        If Not (MDINGN.ModbusWrite(&H1073, 1, 16, gRealtype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(50)
        gRealValStruc.RealVal(0) = CSng(txtSafeguardThreshold.Text)
        If Not (MDINGN.ModbusWrite(&H1077, 1, 16, gRealtype, gSwapByte)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' This point is reached only after all seven writes returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' ReadOnce reloads the form's fields from the device, which replaces any unsent edits.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadOnce()
    End Sub

End Class
