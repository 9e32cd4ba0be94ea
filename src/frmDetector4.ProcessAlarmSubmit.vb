' Sends operator-entered settings for the detector's alarms, its two analog-input pages (D and R)
' and its HV-control page to the device through MDINGN, and drives manual and timed re-reads
' through ReadOnce. Every submit handler follows the same order: engineering password check, fill
' the shared buffers gIntValStruc, gRealValStruc or gUnsignLongValStruc, call ModbusWrite with
' function 16 for each block, then call WriteFlash only if every write succeeded. A failed write
' or a text conversion error beeps, restores the cursor and returns without flashing. Auto refresh
' swaps MDINGN.RunTopTimer for the form's Timer1. The cancel buttons stop both before disposing
' the form.
Option Strict On
Option Explicit On
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    '---------- frmDetector page ----------
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' With On Error GoTo, a text box that CInt or CSng cannot convert (empty or
        ' non-numeric) ends the submit before the next write, and nothing is flashed.
        On Error GoTo InvalidInput
        ' When the password check fails the handler returns before the wait cursor is set, so
        ' there is no cursor to restore.
        If Not MDINGN.CheckEngPassword Then Exit Sub
        ' Blocks the UI thread for 100 ms before any buffer is filled or sent.
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Four integer slots per alarm, in the order source, action delay, action, message, so
        ' alarm n starts at slot 4*(n-1). For example, alarm 9 uses slots 32 to 35. Sixteen alarms
        ' give 64 slots, which is the &H40 count in the write below. A combo box with nothing
        ' selected contributes -1.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt accepts decimal text and rounds it, with ties going to the even number, so "2.5" is
        ' sent as 2 and "3.5" as 4.
        gIntValStruc.IntVal(1) = CInt(txtActionDelay1.Text)
        gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = cbxMSG1.SelectedIndex
        gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(txtActionDelay2.Text)
        gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = cbxMSG2.SelectedIndex
        gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = CInt(txtActionDelay3.Text)
        gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = cbxMSG3.SelectedIndex
        gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = CInt(txtActionDelay4.Text)
        gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = cbxMSG4.SelectedIndex
        gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = CInt(txtActionDelay5.Text)
        gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = cbxMSG5.SelectedIndex
        gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = CInt(txtActionDelay6.Text)
        gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = cbxMSG6.SelectedIndex
        gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = CInt(txtActionDelay7.Text)
        gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = cbxMSG7.SelectedIndex
        gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = CInt(txtActionDelay8.Text)
        gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = cbxMSG8.SelectedIndex

        ' Alarms 9 to 16 continue the same four-slot pattern from slot 32.
        gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = CInt(txtActionDelay9.Text)
        gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = cbxMSG9.SelectedIndex
        gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = CInt(txtActionDelay10.Text)
        gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = cbxMSG10.SelectedIndex
        gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = CInt(txtActionDelay11.Text)
        gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = cbxMSG11.SelectedIndex
        gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = CInt(txtActionDelay12.Text)
        gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = cbxMSG12.SelectedIndex
        gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = CInt(txtActionDelay13.Text)
        gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = cbxMSG13.SelectedIndex
        gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = CInt(txtActionDelay14.Text)
        gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = cbxMSG14.SelectedIndex
        gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = CInt(txtActionDelay15.Text)
        gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = cbxMSG15.SelectedIndex
        gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = CInt(txtActionDelay16.Text)
        gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = cbxMSG16.SelectedIndex

        ' Writes all 64 integer slots with Modbus function 16 (write multiple registers), starting
        ' at register 2241. On failure the real block is not built or sent and nothing is flashed.
        If Not MDINGN.ModbusWrite(2241, &H40, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Three real slots per alarm, in the order set point, clear point, hold value, so alarm n
        ' starts at slot 3*(n-1). Alarm 9, for example, starts at slot 24. Sixteen alarms give 48
        ' slots, which is the &H30 count in the write below.
        gRealValStruc.RealVal(0) = CSng(txtSetPoint1.Text)
        gRealValStruc.RealVal(1) = CSng(txtClearPoint1.Text)
        gRealValStruc.RealVal(2) = CSng(txtHoldValue1.Text)
        gRealValStruc.RealVal(3) = CSng(txtSetPoint2.Text)
        gRealValStruc.RealVal(4) = CSng(txtClearPoint2.Text)
        gRealValStruc.RealVal(5) = CSng(txtHoldValue2.Text)
        gRealValStruc.RealVal(6) = CSng(txtSetPoint3.Text)
        gRealValStruc.RealVal(7) = CSng(txtClearPoint3.Text)
        gRealValStruc.RealVal(8) = CSng(txtHoldValue3.Text)
        gRealValStruc.RealVal(9) = CSng(txtSetPoint4.Text)
        gRealValStruc.RealVal(10) = CSng(txtClearPoint4.Text)
        gRealValStruc.RealVal(11) = CSng(txtHoldValue4.Text)
        gRealValStruc.RealVal(12) = CSng(txtSetPoint5.Text)
        gRealValStruc.RealVal(13) = CSng(txtClearPoint5.Text)
        gRealValStruc.RealVal(14) = CSng(txtHoldValue5.Text)
        gRealValStruc.RealVal(15) = CSng(txtSetPoint6.Text)
        gRealValStruc.RealVal(16) = CSng(txtClearPoint6.Text)
        gRealValStruc.RealVal(17) = CSng(txtHoldValue6.Text)
        gRealValStruc.RealVal(18) = CSng(txtSetPoint7.Text)
        gRealValStruc.RealVal(19) = CSng(txtClearPoint7.Text)
        gRealValStruc.RealVal(20) = CSng(txtHoldValue7.Text)
        gRealValStruc.RealVal(21) = CSng(txtSetPoint8.Text)
        gRealValStruc.RealVal(22) = CSng(txtClearPoint8.Text)
        gRealValStruc.RealVal(23) = CSng(txtHoldValue8.Text)

        gRealValStruc.RealVal(24) = CSng(txtSetPoint9.Text)
        gRealValStruc.RealVal(25) = CSng(txtClearPoint9.Text)
        gRealValStruc.RealVal(26) = CSng(txtHoldValue9.Text)
        gRealValStruc.RealVal(27) = CSng(txtSetPoint10.Text)
        gRealValStruc.RealVal(28) = CSng(txtClearPoint10.Text)
        gRealValStruc.RealVal(29) = CSng(txtHoldValue10.Text)
        gRealValStruc.RealVal(30) = CSng(txtSetPoint11.Text)
        gRealValStruc.RealVal(31) = CSng(txtClearPoint11.Text)
        gRealValStruc.RealVal(32) = CSng(txtHoldValue11.Text)
        gRealValStruc.RealVal(33) = CSng(txtSetPoint12.Text)
        gRealValStruc.RealVal(34) = CSng(txtClearPoint12.Text)
        gRealValStruc.RealVal(35) = CSng(txtHoldValue12.Text)
        gRealValStruc.RealVal(36) = CSng(txtSetPoint13.Text)
        gRealValStruc.RealVal(37) = CSng(txtClearPoint13.Text)
        gRealValStruc.RealVal(38) = CSng(txtHoldValue13.Text)
        gRealValStruc.RealVal(39) = CSng(txtSetPoint14.Text)
        gRealValStruc.RealVal(40) = CSng(txtClearPoint14.Text)
        gRealValStruc.RealVal(41) = CSng(txtHoldValue14.Text)
        gRealValStruc.RealVal(42) = CSng(txtSetPoint15.Text)
        gRealValStruc.RealVal(43) = CSng(txtClearPoint15.Text)
        gRealValStruc.RealVal(44) = CSng(txtHoldValue15.Text)
        gRealValStruc.RealVal(45) = CSng(txtSetPoint16.Text)
        gRealValStruc.RealVal(46) = CSng(txtClearPoint16.Text)
        gRealValStruc.RealVal(47) = CSng(txtHoldValue16.Text)

        ' A conversion error in the real fields above jumps to InvalidInput after the integer
        ' block has already been written, so the device then holds the new integers but they are
        ' not flashed.
        System.Threading.Thread.Sleep(50)
        ' Sends the 48 real slots from register 4361. A failure here also leaves the integer block
        ' written and not flashed.
        If Not MDINGN.ModbusWrite(4361, &H30, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Reached only after both writes succeed. The result of WriteFlash is not checked, so the
        ' cursor is reset whatever it does.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
' Also entered on any run-time error after the password check, including conversion errors. Writes
' that already succeeded stay on the device and are not flashed.
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    Private Sub TabPage13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub
    ''' <summary>
    ''' The AID and AIR refresh buttons both call the same ReadOnce used by every other refresh path
    ''' in this form.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub
    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub
    ''' <summary>
    ''' Submits the D analog-input page as a read-modify-write of 8 integers at 2001, then a write
    ''' of 5 reals at 4001, then a flash.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput
        If Not MDINGN.CheckEngPassword Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Slots 1 and 3 are not set here but lie inside the 8 sent, so the block is read first and
        ' they go back with the device's own values.
        If Not MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        ' Slot map for this block: 0 input type, 2 engineering unit, 4 manual, 5 in calibration, 6
        ' calibration point, 7 flow time unit. Each value is the combo box's list index, so the
        ' order of a box's items decides the number sent.
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex
        ' Writes back all 8 slots, the 6 set above plus slots 1 and 3 as read from the device.
        If Not MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' All five real slots are filled from text, so unlike the R page no read of the real block
        ' comes first.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltD.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltD.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValueD.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValueD.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueD.Text)
        System.Threading.Thread.Sleep(50)
        ' Five reals from register 4001. The integer block at 2001 was already written if this
        ' fails.
        If Not MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Submits the R analog-input page using the same sequence as the D page, but with the integer
    ''' block at 2011 and the real block at 4033.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput
        If Not MDINGN.CheckEngPassword Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Same layout as the D page, with slot 7 holding the RTD wire type instead of the flow
        ' time unit. Slots 1 and 3 again go back as read from the device.
        If Not MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        ' Same slot map as the D page, except that slot 7 takes the RTD wire type selection.
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex
        If Not MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Slots 2 and 3 are not set for this page, but the write sends 5, so the block is read
        ' first and they keep the device's own values.
        If Not MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) Then GoTo InvalidInput
        ' Only slots 0, 1 and 4 come from the page. A bad entry here jumps to InvalidInput after
        ' the integer block at 2011 has been written.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)
        System.Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stops continuous reading, disables the data-rate timer, sets the freeze check box and clears
    ''' gRefresh before disposing the form. Unlike Button1 and Button3, this handler leaves
    ''' Timer1.Enabled as it was.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Dispose()
    End Sub
    ''' <summary>
    ''' Same shutdown sequence as btnCancelD, for the R page.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Dispose()
    End Sub


    Private Sub GroupBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Submits HV-control values in three separate writes: 3 reals at 4545, 1 integer at 2376 and 2
    ''' unsigned longs at 4521. Only after all three succeed is the device flashed.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        ' Answering No returns before the password prompt. Only Yes goes on to the password check
        ' and the writes.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", _
                    MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If Not MDINGN.CheckEngPassword Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Slots 0 to 2 of the real buffer hold the last HV control value, the last HV step and the
        ' last temperature, in that order.
        gRealValStruc.RealVal(0) = CSng(txtLasHVControl1.Text)
        gRealValStruc.RealVal(1) = CSng(txtLastHVStep1.Text)
        gRealValStruc.RealVal(2) = CSng(txtLastTemp.Text)
        If Not MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' A bad entry in txtLastTC reaches InvalidInput after the three reals have already been
        ' written to the device.
        gIntValStruc.IntVal(0) = CInt(txtLastTC.Text)
        If Not MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' CULng rejects negative or non-numeric text, which ends the submit before this
        ' write.
        gUnsignLongValStruc.LongVal(0) = CULng(txtWCount1.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtMinWCount1.Text)
        ' Sends both unsigned-long slots from register 4521 using gULongType. This is the only
        ' write in this file that uses the unsigned-long buffer.
        If Not MDINGN.ModbusWrite(4521, &H2, 16, gULongType, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub



    '-------- end of frmDetector page -------
    '---------- frmDetector page ----------

    Private Sub TabPage16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    ''' <summary>
    ''' The D and S refresh buttons also re-read through ReadOnce directly, without the error
    ''' suppression that AutoRefresh adds.
    ''' </summary>
    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    Private Sub txtHVMonitor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHVMonitor1.TextChanged

    End Sub

    ''' <summary>
    ''' chkAuto1 and chkAuto2 both drive the same Timer1. The box clicked last sets its interval
    ''' (3000 ms here, 5000 ms there), and unchecking either box stops the timer and clears
    ''' gRefresh.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        Select Case chkAuto1.Checked
            Case True
                Timer1.Interval = 3000
                Timer1.Enabled = True
                ' While auto refresh is on, MDINGN.RunTopTimer is disabled so that only Timer1
                ' triggers reads. Every path that turns auto refresh off enables RunTopTimer
                ' again.
                MDINGN.RunTopTimer.Enabled = False
                gRefresh = True
                ' Setting Checked in code does not raise Click, so the Case False branch does not
                ' run here; Timer1 and RunTopTimer are restored in this block. AutoRefresh
                ' below still runs once.
                If Not gErrDesc = vbNullString Then
                    gRefresh = False
                    chkAuto1.Checked = False
                    Timer1.Enabled = False
                    MDINGN.RunTopTimer.Enabled = True
                End If
                AutoRefresh()
            Case False
                Timer1.Enabled = False
                gRefresh = False
                MDINGN.RunTopTimer.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' Same as chkAuto1, but with a 5000 ms interval, and it is chkAuto2 that is unchecked when
    ''' gErrDesc is not empty.
    ''' </summary>
    Private Sub chkAuto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto2.Click
        Select Case chkAuto2.Checked
            Case True
                Timer1.Interval = 5000
                Timer1.Enabled = True
                MDINGN.RunTopTimer.Enabled = False
                gRefresh = True
                ' A non-empty gErrDesc rolls back the settings just made, in the same way as the
                ' chkAuto1 handler.
                If Not gErrDesc = vbNullString Then
                    gRefresh = False
                    chkAuto2.Checked = False
                    Timer1.Enabled = False
                    MDINGN.RunTopTimer.Enabled = True
                End If
                AutoRefresh()
            Case False
                Timer1.Enabled = False
                gRefresh = False
                MDINGN.RunTopTimer.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Each tick reads once through AutoRefresh at the interval set by whichever auto check box was
    ''' clicked last.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub
    ''' <summary>
    ''' With On Error Resume Next, an exception raised by ReadOnce during a timer tick is absorbed
    ''' here and the sub simply ends, so a failing read does not stop later ticks.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        ReadOnce()
    End Sub
    ''' <summary>
    ''' Same shutdown as the page cancel buttons, plus disabling Timer1 so that no auto-refresh tick
    ''' runs once Dispose has started.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Dispose()
    End Sub
    ''' <summary>
    ''' Identical to Button3_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Dispose()
    End Sub

    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the engineering-unit list for the selected D input type. The position of each item
    ''' is the index that btnSubmitAID writes to integer slot 2, so for Pressure "BAR_G" is sent as
    ''' 2. Adding or reordering items changes the values sent to the device. An index outside 0 to
    ''' 5, including -1, matches no case, leaving both boxes enabled and the unit list unchanged.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        ' Both boxes are enabled first, and each case then disables what it does not use. The
        ' flow-unit text is reset to "Not Used" here, and only the Flow case replaces it.
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"

        Select Case cboInputTypeD.SelectedIndex
            ' The unit list is not cleared for Setpoint, so cboEUD keeps the items from the
            ' previous input type behind its disabled "Not Used" text.
            Case 0 'Setpoint
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            Case 1 'Temperature
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                cboEUD.Text = "°F"
                cbxFlowTimeUnitD.Enabled = False

            Case 2 'Pressure
                cboEUD.Items.Clear()
                cboEUD.Items.Add("PSI_G")
                cboEUD.Items.Add("KPA_G")
                cboEUD.Items.Add("BAR_G")
                cboEUD.Items.Add("PASCAL_G")

                cboEUD.Text = "PSI_G"
                cbxFlowTimeUnitD.Enabled = False

            ' Flow is the only input type that leaves the flow-time-unit box enabled and fills it.
            ' Its default "Minutes" is item 1.
            Case 3 'Flow
                cboEUD.Items.Clear()
                cboEUD.Items.Add("US Gallon")
                cboEUD.Items.Add("UK Gallon")
                cboEUD.Items.Add("Cubic cm")
                cboEUD.Items.Add("Cubic metre")
                cboEUD.Items.Add("Cubic inch")
                cboEUD.Items.Add("Cubic feet")
                cboEUD.Items.Add("Cubic yard")
                cboEUD.Items.Add("Custom Units")
                cboEUD.Text = "US Gallon"
                cbxFlowTimeUnitD.Items.Clear()
                cbxFlowTimeUnitD.Items.Add("seconds")
                cbxFlowTimeUnitD.Items.Add("Minutes")
                cbxFlowTimeUnitD.Items.Add("Hours")
                cbxFlowTimeUnitD.Items.Add("Days")
                cbxFlowTimeUnitD.Items.Add("Weeks")
                cbxFlowTimeUnitD.Items.Add("Months")
                cbxFlowTimeUnitD.Items.Add("Year")
                cbxFlowTimeUnitD.Text = "Minutes"
            ' Density offers the longest unit list, sixteen items, and "g/cc" at position 0 is the
            ' default.
            Case 4 'Density
                cboEUD.Items.Clear()
                cboEUD.Items.Add("g/cc")
                cboEUD.Items.Add("lb/US gal")
                cboEUD.Items.Add("lb/UK gal")
                cboEUD.Items.Add("lb/cu ft")
                cboEUD.Items.Add("ston/cu yd")
                cboEUD.Items.Add("lton/cu yd")
                cboEUD.Items.Add("g/l")
                cboEUD.Items.Add("oz/cu in")
                cboEUD.Items.Add("lb/cu in")
                cboEUD.Items.Add("g/cu in")
                cboEUD.Items.Add("lb/cu yd")
                cboEUD.Items.Add("kg/cu m")
                cboEUD.Items.Add("deg API")
                cboEUD.Items.Add("degBaum lt")
                cboEUD.Items.Add("degBaum hv")
                cboEUD.Items.Add("degree Twaddle")
                cboEUD.Text = "g/cc"
                cbxFlowTimeUnitD.Enabled = False
            Case 5 'Others
                ' EU is filled for Others, and its index is written by btnSubmitAID.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False
        End Select

    End Sub


End Class
