' Engineering-page handlers for a detector form that send user settings to a device over Modbus
' and reload them on request. Each submit handler checks the engineering password and copies combo
' indexes and text box values into the shared buffers gIntValStruc, gRealValStruc or
' gUnsignLongValStruc. It writes each buffer with function code 16 and calls MDINGN.WriteFlash
' only after every write has succeeded. Because the buffers are shared, a write sends whatever
' slots 0 to count-1 hold, so handlers that set only some slots first read the block with function
' code 3. Refresh buttons and the auto-refresh timer all go through ReadOnce, and
' MDINGN.RunTopTimer is switched off while Timer1 polls.
Partial Public Class frmDetector1
    Inherits Form

    ''' <summary>
    ''' Writes the whole alarm table as one block of integers and one block of reals, then commits
    ''' both to flash.
    ''' </summary>
    Private Sub btnSubmitArm_Click(sender As Object, e As System.EventArgs) Handles btnSubmitArm.Click
        ' A text box that does not convert to a number jumps to SubmitArmError, which beeps and
        ' stops before the block holding that value is written or anything is saved to flash.
        On Error GoTo SubmitArmError
        ' Nothing is read or sent unless the password check passes; the handler then waits 100 ms
        ' before any bus traffic.
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Threading.Thread.Sleep(100)

        ' After this point the cursor goes back to Default on every exit: each failed write, the
        ' error label and the normal end.
        Me.Cursor = Cursors.WaitCursor

        ' Sixteen alarm rows take four slots each: source, action delay, action and message. Row n
        ' uses slots 4(n-1) to 4(n-1)+3, so row 3 fills 8 to 11 and row 16 fills 60 to 63, 64
        ' slots in all. An unselected combo gives SelectedIndex -1, which goes into its slot as
        ' is.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' Delay text is converted implicitly to the slot's type, and an empty box fails the same
        ' way as non-numeric text.
        gIntValStruc.IntVal(1) = txtActionDelay1.Text
        gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = cbxMSG1.SelectedIndex
        gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = txtActionDelay2.Text
        gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = cbxMSG2.SelectedIndex
        gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = txtActionDelay3.Text
        gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = cbxMSG3.SelectedIndex
        gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = txtActionDelay4.Text
        gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = cbxMSG4.SelectedIndex
        gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = txtActionDelay5.Text
        gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = cbxMSG5.SelectedIndex
        gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = txtActionDelay6.Text
        gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = cbxMSG6.SelectedIndex
        gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = txtActionDelay7.Text
        gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = cbxMSG7.SelectedIndex
        gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = txtActionDelay8.Text
        gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = cbxMSG8.SelectedIndex
        gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = txtActionDelay9.Text
        gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = cbxMSG9.SelectedIndex
        gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = txtActionDelay10.Text
        gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = cbxMSG10.SelectedIndex
        gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = txtActionDelay11.Text
        gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = cbxMSG11.SelectedIndex
        gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = txtActionDelay12.Text
        gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = cbxMSG12.SelectedIndex
        gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = txtActionDelay13.Text
        gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = cbxMSG13.SelectedIndex
        gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = txtActionDelay14.Text
        gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = cbxMSG14.SelectedIndex
        gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = txtActionDelay15.Text
        gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = cbxMSG15.SelectedIndex
        gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = txtActionDelay16.Text
        gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = cbxMSG16.SelectedIndex

        ' Function code 16 writes multiple holding registers from 2241, and the count of 64
        ' matches the slots filled above. On failure the handler beeps and returns before any real
        ' values are copied, so nothing is flashed.
        If Not MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each row has three reals: set point, clear point and hold value. Row n uses slots 3(n-1)
        ' to 3(n-1)+2, so row 16 fills 45 to 47, 48 slots in all, matching the count written from
        ' 4361.
        gRealValStruc.RealVal(0) = txtSetPoint1.Text
        gRealValStruc.RealVal(1) = txtClearPoint1.Text
        gRealValStruc.RealVal(2) = txtHoldValue1.Text
        gRealValStruc.RealVal(3) = txtSetPoint2.Text
        gRealValStruc.RealVal(4) = txtClearPoint2.Text
        gRealValStruc.RealVal(5) = txtHoldValue2.Text
        gRealValStruc.RealVal(6) = txtSetPoint3.Text
        gRealValStruc.RealVal(7) = txtClearPoint3.Text
        gRealValStruc.RealVal(8) = txtHoldValue3.Text
        gRealValStruc.RealVal(9) = txtSetPoint4.Text
        gRealValStruc.RealVal(10) = txtClearPoint4.Text
        gRealValStruc.RealVal(11) = txtHoldValue4.Text
        gRealValStruc.RealVal(12) = txtSetPoint5.Text
        gRealValStruc.RealVal(13) = txtClearPoint5.Text
        gRealValStruc.RealVal(14) = txtHoldValue5.Text
        gRealValStruc.RealVal(15) = txtSetPoint6.Text
        gRealValStruc.RealVal(16) = txtClearPoint6.Text
        gRealValStruc.RealVal(17) = txtHoldValue6.Text
        gRealValStruc.RealVal(18) = txtSetPoint7.Text
        gRealValStruc.RealVal(19) = txtClearPoint7.Text
        gRealValStruc.RealVal(20) = txtHoldValue7.Text
        gRealValStruc.RealVal(21) = txtSetPoint8.Text
        gRealValStruc.RealVal(22) = txtClearPoint8.Text
        gRealValStruc.RealVal(23) = txtHoldValue8.Text
        gRealValStruc.RealVal(24) = txtSetPoint9.Text
        gRealValStruc.RealVal(25) = txtClearPoint9.Text
        gRealValStruc.RealVal(26) = txtHoldValue9.Text
        gRealValStruc.RealVal(27) = txtSetPoint10.Text
        gRealValStruc.RealVal(28) = txtClearPoint10.Text
        gRealValStruc.RealVal(29) = txtHoldValue10.Text
        gRealValStruc.RealVal(30) = txtSetPoint11.Text
        gRealValStruc.RealVal(31) = txtClearPoint11.Text
        gRealValStruc.RealVal(32) = txtHoldValue11.Text
        gRealValStruc.RealVal(33) = txtSetPoint12.Text
        gRealValStruc.RealVal(34) = txtClearPoint12.Text
        gRealValStruc.RealVal(35) = txtHoldValue12.Text
        gRealValStruc.RealVal(36) = txtSetPoint13.Text
        gRealValStruc.RealVal(37) = txtClearPoint13.Text
        gRealValStruc.RealVal(38) = txtHoldValue13.Text
        gRealValStruc.RealVal(39) = txtSetPoint14.Text
        gRealValStruc.RealVal(40) = txtClearPoint14.Text
        gRealValStruc.RealVal(41) = txtHoldValue14.Text
        gRealValStruc.RealVal(42) = txtSetPoint15.Text
        gRealValStruc.RealVal(43) = txtClearPoint15.Text
        gRealValStruc.RealVal(44) = txtHoldValue15.Text
        gRealValStruc.RealVal(45) = txtSetPoint16.Text
        gRealValStruc.RealVal(46) = txtClearPoint16.Text
        gRealValStruc.RealVal(47) = txtHoldValue16.Text

        Threading.Thread.Sleep(50)
        ' If this second write fails, the integer block sent above stays in the device's
        ' registers, but WriteFlash is not called.
        If Not MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' This is reached only when both blocks were written, and it is the handler's only commit
        ' to flash.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default
        Exit Sub

' This label is also reached when a real text box fails to convert after the integer block has
' already been written.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub TabPage13_Click(sender As Object, e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Both analog-input refresh buttons reload the form through the same ReadOnce that auto
    ''' refresh uses.
    ''' </summary>
    Private Sub btnRefreshAID_Click(sender As Object, e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(sender As Object, e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub

    Private Sub btnSubmitAID_Click(sender As Object, e As System.EventArgs) Handles btnSubmitAID.Click
        ' Conversion errors and a failed read of the integer block both land at InvalidInput,
        ' which beeps and shows no message.
        On Error GoTo InvalidInput
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Only slots 0, 2 and 4 to 7 are set here. All eight registers from 2001 are written, so
        ' the block is read first and slots 1 and 3 go back with the device's own values.
        If Not MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        ' These slots take combo positions, and their meaning depends on the list built in
        ' cboInputTypeD_SelectedIndexChanged. For example, a value of 2 in slot 2 means BAR_G
        ' under input type 2 but Cubic cm under type 3.
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex

        ' All eight slots go back to 2001, including the two kept from the read.
        If Not MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' All five real slots are set from text here, so, unlike the R tab, no read is needed
        ' before writing from 4001.
        gRealValStruc.RealVal(0) = txtMinVoltD.Text
        gRealValStruc.RealVal(1) = txtMaxVoltD.Text
        gRealValStruc.RealVal(2) = txtMinValueD.Text
        gRealValStruc.RealVal(3) = txtMaxValueD.Text
        gRealValStruc.RealVal(4) = txtManualValueD.Text

        Threading.Thread.Sleep(50)
        ' A failure here leaves the integer block written but not flashed.
        If Not MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Flash is saved only once both blocks have been written.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnSubmitAIR_Click(sender As Object, e As System.EventArgs) Handles btnSubmitAIR.Click
        ' A failed read of either block, as well as any text that will not convert, ends at
        ' InvalidInput.
        On Error GoTo InvalidInput
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' Same layout as the D tab, written from 2011. Slots 1 and 3 likewise keep the device's
        ' own values, read just before.
        If Not MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        ' On this tab slot 7 holds the RTD wire type, where the D tab holds the flow time unit;
        ' the other slots line up.
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex

        ' The handler touches four blocks in order: it reads and writes the integers at 2011, then
        ' reads and writes the reals at 4033. A failure partway leaves the earlier writes on the
        ' device but not flashed.
        If Not MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Five reals are written from 4033 but only slots 0, 1 and 4 are set here. Slots 2 and 3
        ' (min and max value, not on this page) keep the device's own values, read just before.
        If Not MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) Then GoTo InvalidInput
        ' Only these three real slots come from text boxes; slots 2 and 3 stay as the read just
        ' filled them.
        gRealValStruc.RealVal(0) = txtMinVoltR.Text
        gRealValStruc.RealVal(1) = txtMaxVoltR.Text
        gRealValStruc.RealVal(4) = txtManualValueR.Text

        Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        ' Reached only after both writes succeed.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears gReadContinue and gRefresh, stops dataRateTimer and checks freezePB before disposing
    ''' the form, so the shared read flags are off once the form is gone. Timer1 is not stopped
    ''' here, while Button1 and Button3 stop it.
    ''' </summary>
    Private Sub btnCancelD_Click(sender As Object, e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown as btnCancelD_Click, for the R tab.
    ''' </summary>
    Private Sub btnCancelR_Click(sender As Object, e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub btnSubmitHVC_Click(sender As Object, e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput

        ' The user must answer Yes before the password is even checked; No returns at once with
        ' nothing sent.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Three reals go to 4545, one integer to 2376 and two unsigned longs to 4521, each block
        ' written separately with a 50 ms gap. Every slot written is filled from a text box, so no
        ' block is read first.
        gRealValStruc.RealVal(0) = txtLasHVControl1.Text
        gRealValStruc.RealVal(1) = txtLastHVStep1.Text
        gRealValStruc.RealVal(2) = txtLastTemp.Text

        If Not MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(50)
        gIntValStruc.IntVal(0) = txtLastTC.Text

        ' With a count of 1, only slot 0 of the integer buffer is sent.
        If Not MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(50)
        ' Text that does not convert to LongVal's type jumps to InvalidInput, after the real and
        ' integer blocks have already been written.
        gUnsignLongValStruc.LongVal(0) = txtWCount1.Text
        gUnsignLongValStruc.LongVal(1) = txtMinWCount1.Text


        If Not MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Flash is written only after all three blocks are on the device. A failure at the second
        ' or third step leaves the earlier blocks written but not flashed.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TabPage16_Click(sender As Object, e As System.EventArgs) Handles TabPage16.Click

    End Sub

    Private Sub btnRefreshD_Click(sender As Object, e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Another refresh button wired to the same ReadOnce.
    ''' </summary>
    Private Sub btnRefreshS_Click_1(sender As Object, e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    Private Sub txtHVMonitor1_TextChanged(sender As Object, e As System.EventArgs) Handles txtHVMonitor1.TextChanged

    End Sub

    ''' <summary>
    ''' Checking the box makes Timer1 poll every 3000 ms and hands refreshing over from
    ''' MDINGN.RunTopTimer, which stays off while Timer1 runs. If gErrDesc already holds an error,
    ''' the setup is undone at once: the box is unchecked, Timer1 is stopped and RunTopTimer is
    ''' turned back on. AutoRefresh still runs once in both cases.
    ''' </summary>
    Private Sub chkAuto1_Click(sender As Object, e As System.EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked Then
            Timer1.Interval = 3000
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                chkAuto1.Checked = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
            End If
            AutoRefresh()
        Else
            ' Unchecking hands polling back to RunTopTimer.
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as chkAuto1_Click but with a 5000 ms interval. Both boxes drive the same Timer1, so the
    ''' box clicked last sets the interval.
    ''' </summary>
    Private Sub chkAuto2_Click(sender As Object, e As System.EventArgs) Handles chkAuto2.Click
        If chkAuto2.Checked Then
            Timer1.Interval = 5000
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                chkAuto2.Checked = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
            End If
            AutoRefresh()
        Else
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each tick, 3 or 5 seconds apart depending on which box set the interval, runs one read.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub
    Private Sub AutoRefresh()
        ' Errors raised by ReadOnce are ignored, so a failed read on a timer tick does not
        ' propagate out of the tick handler.
        On Error Resume Next
        ReadOnce()

    End Sub

    ''' <summary>
    ''' Same shutdown as the cancel buttons, and it also stops Timer1 before disposing the form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Identical to Button3_Click.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub chkAuto2_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAuto2.CheckedChanged

    End Sub

    Private Sub chkAuto1_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the unit lists to match the chosen input type. Both combos are enabled first and
    ''' the flow time unit is reset to Not Used, then each case disables what its type does not use.
    ''' Only type 3 keeps cbxFlowTimeUnitD enabled and refills its list; the other types leave its
    ''' items as they were.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged

        cboEUD.Enabled = True


        cbxFlowTimeUnitD.Enabled = True

        cbxFlowTimeUnitD.Text = "Not Used"
        ' For any index outside 0 to 5, such as -1 when nothing is selected, no case matches, so
        ' both combos stay enabled and cboEUD keeps its items.
        Select Case cboInputTypeD.SelectedIndex
            ' Type 0 disables both combos and sets only their text, leaving cboEUD's items from
            ' the previous type in place.
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"


            Case 1
                ' Clearing before adding keeps the list from growing on each change. Each item's
                ' position is the value btnSubmitAID_Click writes, so here °C is 0 and °F is 1.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                cboEUD.Text = "°F"
                cbxFlowTimeUnitD.Enabled = False

            Case 2
                cboEUD.Items.Clear()
                cboEUD.Items.Add("PSI_G")
                cboEUD.Items.Add("KPA_G")
                cboEUD.Items.Add("BAR_G")
                cboEUD.Items.Add("PASCAL_G")
                cboEUD.Text = "PSI_G"
                cbxFlowTimeUnitD.Enabled = False

            Case 3
                ' Type 3 offers eight volume units and seven time units, with US Gallon and
                ' Minutes as the defaults.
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

            Case 4
                ' Sixteen density units fill positions 0 to 15, with g/cc first as the default.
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

            ' Type 5 fills two speed units, with ft/s set below as the default.
            Case 5
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")

                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False

        End Select


    End Sub

End Class
