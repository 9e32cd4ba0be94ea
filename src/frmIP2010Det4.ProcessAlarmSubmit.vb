' Submit buttons copy control values into the shared buffers gIntValStruc, gRealValStruc and
' gUnsignLongValStruc and send them with MDINGN.ModbusWrite. Refresh buttons and Timer1 call
' ReadOnce, and close buttons stop polling and dispose the form. Each submit calls
' MDINGN.CheckEngPassword, fills one buffer, writes it with Modbus function 16 (write multiple
' registers), pauses, then fills and writes the next. MDINGN.WriteFlash runs only after every
' write has succeeded. Where a page covers only part of a block, the block is first read with
' function 3 (read holding registers) so the uncovered slots go back unchanged. The auto-refresh
' boxes hand polling back and forth between Timer1 and MDINGN.RunTopTimer.
Imports System.IO.Ports
Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends 16 alarm rows: four integers per row go to 64 registers from 2241, then three reals
    ''' per row go to 48 values from 4361, then flash is written. Both blocks are written whole with
    ''' no read first, so every row on the page overwrites the device.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' A failing statement, such as a conversion of a box that is not a number, jumps to
        ' SubmitArmError, which beeps and stops the sequence as a failed ModbusWrite does.
        On Error GoTo SubmitArmError

        ' A failed password check returns before the cursor changes or any buffer slot is touched.
        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        ' Blocks the UI thread for 100 ms before the first Modbus transaction.
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Row n (1 to 16) fills slots 4(n-1) to 4(n-1)+3 in the order source, delay, action,
        ' message. Row 3, for example, fills slots 8, 9, 10 and 11. A combo box with nothing
        ' selected contributes -1.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt rounds a fractional entry to the nearest integer, with halves going to the even
        ' one, so 2.5 gives 2. An empty or non-numeric box raises an error that lands on
        ' SubmitArmError before anything is sent.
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


        ' The count of 64 matches 16 rows of 4 slots, and function 16 sends them in one request.
        ' On failure nothing else is sent and flash is not written.
        If Not MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Row n fills real slots 3(n-1) to 3(n-1)+2 as set point, clear point and hold value. Row
        ' 16 ends at slot 47, hence the count of 48 below. A bad entry here errors after the
        ' integer block has already been written.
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

        Threading.Thread.Sleep(50)
        ' If this write fails, the integer block is already on the device but WriteFlash is
        ' skipped.
        If Not MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Reached only when both writes succeeded; no return value is checked here.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
' The Exit Sub above keeps the success path from falling into this handler, so only a raised error
' arrives here.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Empty; the Handles clause keeps it attached to TabPage13.Click.
    ''' </summary>
    Private Sub TabPage13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Does one ReadOnce on demand, whether or not Timer1 polling is on. Unlike AutoRefresh, no
    ''' Resume Next wraps the call.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Writes the D input: the integer block at 2001 by read-modify-write, then all five reals at
    ''' 4001 straight from the page, then flash.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' The integer block at 2001 and the reals at 4001 hold the settings for the D input; the R
        ' tab writes its own blocks at 2011 and 4033. Slots 1 and 3 have no control: they go back as
        ' read from the device.
        If Not MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex

        If Not MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' All five reals come from the page, so unlike the R tab no read precedes this write. A
        ' non-numeric box jumps to InvalidInput after the integer block is already written.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltD.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltD.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValueD.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValueD.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueD.Text)
        Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the D submit, but at 2011 and 4033. Both blocks are read first
    ''' because each has slots without controls.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' The R input keeps the same slot positions as the D input, except that slot 7 carries the
        ' RTD wire type instead of the flow time unit. Slots 1 and 3 go back as read from the
        ' device.
        If Not MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex

        If Not MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Slots 2 and 3 (min and max value) are not on this page: they go back as read from the
        ' device.
        If Not MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) Then GoTo InvalidInput
        ' The write below uses the same count of 5 as the read, so the whole read-back block goes
        ' out, including the slots left unchanged.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)
        Threading.Thread.Sleep(50)
        If Not MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears gReadContinue and gRefresh, stops dataRateTimer and checks freezePB before Dispose,
    ''' so the shared flags do not stay set after the form is gone.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown as btnCancelD.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Writes three reals at 4545, one integer at 2376 and two unsigned longs at 4521. When
    ''' bDetExist and bInterfacePROType are both true, it also writes five unsigned longs at 4529
    ''' and one real at 4551. Flash is written last.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        ' Answering No returns before the password prompt and before anything is sent.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CSng(txtLasHV0Ctrl.Text)
        gRealValStruc.RealVal(1) = CSng(txtLastHV0Step.Text)
        gRealValStruc.RealVal(2) = CSng(txtLastTemp.Text)
        If Not MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(50)

        ' Only slot 0 is filled, matching the count of 1 at 2376.
        gIntValStruc.IntVal(0) = CInt(txtLastTC.Text)
        If Not MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(50)
        ' CULng rejects a negative or non-numeric entry with an error, which lands on
        ' InvalidInput. The reals and the integer already sent stay on the device, and flash is
        ' not written.
        gUnsignLongValStruc.LongVal(0) = CULng(txtWCount1.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtMinWCount1.Text)
        If Not MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' And evaluates both flags, and the extra writes run only when both are True. Otherwise
        ' flash is written straight after the first three writes.
        If bDetExist And bInterfacePROType Then
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            gUnsignLongValStruc.LongVal(0) = CULng(txtLastAWinCnt0.Text)
            gUnsignLongValStruc.LongVal(1) = CULng(txtLAstATailCnt0.Text)
            gUnsignLongValStruc.LongVal(2) = CULng(txtLastAWinCnt1.Text)
            gUnsignLongValStruc.LongVal(3) = CULng(txtLastATailCnt1.Text)
            gUnsignLongValStruc.LongVal(4) = CULng(txtLastStabCnt.Text)

            ' The count of 5 covers slots 0 to 4 filled just above.
            If Not MDINGN.ModbusWrite(4529, 5, 16, gULongType, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)
            ' Slots 1 and 2 still hold the values sent to 4545, but the count of 1 below sends
            ' only slot 0.
            gRealValStruc.RealVal(0) = CSng(txtLasHV1Ctrl.Text)
            If Not MDINGN.ModbusWrite(4551, 1, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TabPage16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so this declaration alone attaches it to no event.
    ''' </summary>
    Private Sub txtHVMonitor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Turns 3-second polling on or off. chkAuto2 does the same at 5 seconds, and both drive the
    ''' same Timer1, so the box clicked last sets the interval.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        ' A CheckBox with AutoCheck toggles Checked before raising Click, so Checked here already
        ' holds the new state.
        If chkAuto1.Checked = True Then
            Timer1.Interval = 3000
            Timer1.Enabled = True
            ' The main form's RunTopTimer is paused while this form polls; the unchecked branch, or
            ' a pending error description, turns it back on.
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                ' Setting Checked in code raises CheckedChanged but not Click, so this does not
                ' re-enter the handler.
                chkAuto1.Checked = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
            End If
            ' Runs once even when the branch above has just turned polling off, which gives one
            ' read right away.
            AutoRefresh()
        Else
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works like chkAuto1 with a 5000 ms interval. It does not uncheck chkAuto1, so both boxes can
    ''' show checked while the later interval applies.
    ''' </summary>
    Private Sub chkAuto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto2.Click
        If chkAuto2.Checked = True Then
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
    ''' Each tick reads through AutoRefresh, so a read error raised on a tick does not propagate out
    ''' of the timer event.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub
    Private Sub AutoRefresh()
        ' An error that reaches this procedure from ReadOnce resumes at End Sub. The failed read
        ' is abandoned quietly and the next tick tries again.
        On Error Resume Next
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Unlike the D and R cancel buttons, this also stops Timer1 before disposing.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown as Button3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Empty; the polling logic lives in chkAuto1_Click, so a change to Checked made in code starts
    ''' or stops nothing.
    ''' </summary>
    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

End Class
