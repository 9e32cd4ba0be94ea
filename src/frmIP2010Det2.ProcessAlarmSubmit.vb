' Sends edited detector settings to the device over Modbus and handles the form's refresh,
' auto-refresh and close buttons. Each submit handler asks for the engineering password and stages
' control values in the shared GlobalVar buffers. It then writes them one block at a time with
' function code 16 and calls MDINGN.WriteFlash only after every block has succeeded. A failed
' write or bad text beeps and returns without the flash save. The analog input submits first read
' the integer block back with function code 3, so slots without a control keep the device's
' values. Refresh buttons and Timer1 all go through ReadOnce, and the close buttons stop reading
' and timers before disposing the form.
Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

 
    ''' <summary>
    ''' Sends the 16 alarm definitions in two blocks: 64 integers (four per alarm) from register
    ''' 2241, then 48 reals (three per alarm) from 4361. Alarm n uses integer slots 4(n-1) to
    ''' 4(n-1)+3 and real slots 3(n-1) to 3(n-1)+2. For alarm 5 that is integers 16 to 19 and reals
    ''' 12 to 14, so the assignments must keep this order for each slot to land on the right
    ''' register offset.
    ''' </summary>
    Private Sub btnSubmitArm_Click(sender As System.Object, _
        e As System.EventArgs) _
        Handles btnSubmitArm.Click
        ' A delay, set point or clear point whose text does not convert jumps to SubmitArmError,
        ' which beeps and stops before that block is written or anything is saved to flash.
        On Error GoTo SubmitArmError

        ' A refused password leaves before the cursor changes or any buffer is touched.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        ' A 100 ms pause follows the password check, before the first Modbus call.
        System.Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        ' SelectedIndex is -1 when a combo box has nothing selected, and that -1 is staged as it
        ' is.
        GlobalVar.gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt rounds fractional text to the nearest integer, with halves going to the even value,
        ' so "2.5" is sent as 2; empty or non-numeric text raises an error.
        GlobalVar.gIntValStruc.IntVal(1) = CInt(txtActionDelay1.Text)
        GlobalVar.gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(3) = cbxMSG1.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(5) = CInt(txtActionDelay2.Text)
        GlobalVar.gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(7) = cbxMSG2.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(9) = CInt(txtActionDelay3.Text)
        GlobalVar.gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(11) = cbxMSG3.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(13) = CInt(txtActionDelay4.Text)
        GlobalVar.gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(15) = cbxMSG4.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(17) = CInt(txtActionDelay5.Text)
        GlobalVar.gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(19) = cbxMSG5.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(21) = CInt(txtActionDelay6.Text)
        GlobalVar.gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(23) = cbxMSG6.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(25) = CInt(txtActionDelay7.Text)
        GlobalVar.gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(27) = cbxMSG7.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(29) = CInt(txtActionDelay8.Text)
        GlobalVar.gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(31) = cbxMSG8.SelectedIndex


        GlobalVar.gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(33) = CInt(txtActionDelay9.Text)
        GlobalVar.gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(35) = cbxMSG9.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(37) = CInt(txtActionDelay10.Text)
        GlobalVar.gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(39) = cbxMSG10.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(41) = CInt(txtActionDelay11.Text)
        GlobalVar.gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(43) = cbxMSG11.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(45) = CInt(txtActionDelay12.Text)
        GlobalVar.gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(47) = cbxMSG12.SelectedIndex


        GlobalVar.gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(49) = CInt(txtActionDelay13.Text)
        GlobalVar.gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(51) = cbxMSG13.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(53) = CInt(txtActionDelay14.Text)
        GlobalVar.gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(55) = cbxMSG14.SelectedIndex


        GlobalVar.gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(57) = CInt(txtActionDelay15.Text)
        GlobalVar.gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(59) = cbxMSG15.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(61) = CInt(txtActionDelay16.Text)
        GlobalVar.gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(63) = cbxMSG16.SelectedIndex

        ' Writes the 64 staged integers starting at 2241. The reals below are not converted until
        ' this write returns True. A bad set point found later therefore leaves this integer block
        ' already on the device but not saved to flash.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' CSng reads the text in the current culture's number format, so the decimal separator the
        ' user types must match that culture.
        GlobalVar.gRealValStruc.RealVal(0) = CSng(txtSetPoint1.Text)
        GlobalVar.gRealValStruc.RealVal(1) = CSng(txtClearPoint1.Text)
        GlobalVar.gRealValStruc.RealVal(2) = CSng(txtHoldValue1.Text)

        GlobalVar.gRealValStruc.RealVal(3) = CSng(txtSetPoint2.Text)
        GlobalVar.gRealValStruc.RealVal(4) = CSng(txtClearPoint2.Text)
        GlobalVar.gRealValStruc.RealVal(5) = CSng(txtHoldValue2.Text)

        GlobalVar.gRealValStruc.RealVal(6) = CSng(txtSetPoint3.Text)
        GlobalVar.gRealValStruc.RealVal(7) = CSng(txtClearPoint3.Text)
        GlobalVar.gRealValStruc.RealVal(8) = CSng(txtHoldValue3.Text)

        GlobalVar.gRealValStruc.RealVal(9) = CSng(txtSetPoint4.Text)
        GlobalVar.gRealValStruc.RealVal(10) = CSng(txtClearPoint4.Text)
        GlobalVar.gRealValStruc.RealVal(11) = CSng(txtHoldValue4.Text)

        GlobalVar.gRealValStruc.RealVal(12) = CSng(txtSetPoint5.Text)
        GlobalVar.gRealValStruc.RealVal(13) = CSng(txtClearPoint5.Text)
        GlobalVar.gRealValStruc.RealVal(14) = CSng(txtHoldValue5.Text)

        GlobalVar.gRealValStruc.RealVal(15) = CSng(txtSetPoint6.Text)
        GlobalVar.gRealValStruc.RealVal(16) = CSng(txtClearPoint6.Text)
        GlobalVar.gRealValStruc.RealVal(17) = CSng(txtHoldValue6.Text)

        GlobalVar.gRealValStruc.RealVal(18) = CSng(txtSetPoint7.Text)
        GlobalVar.gRealValStruc.RealVal(19) = CSng(txtClearPoint7.Text)
        GlobalVar.gRealValStruc.RealVal(20) = CSng(txtHoldValue7.Text)

        GlobalVar.gRealValStruc.RealVal(21) = CSng(txtSetPoint8.Text)
        GlobalVar.gRealValStruc.RealVal(22) = CSng(txtClearPoint8.Text)
        GlobalVar.gRealValStruc.RealVal(23) = CSng(txtHoldValue8.Text)

        GlobalVar.gRealValStruc.RealVal(24) = CSng(txtSetPoint9.Text)
        GlobalVar.gRealValStruc.RealVal(25) = CSng(txtClearPoint9.Text)
        GlobalVar.gRealValStruc.RealVal(26) = CSng(txtHoldValue9.Text)

        GlobalVar.gRealValStruc.RealVal(27) = CSng(txtSetPoint10.Text)
        GlobalVar.gRealValStruc.RealVal(28) = CSng(txtClearPoint10.Text)
        GlobalVar.gRealValStruc.RealVal(29) = CSng(txtHoldValue10.Text)


        GlobalVar.gRealValStruc.RealVal(30) = CSng(txtSetPoint11.Text)
        GlobalVar.gRealValStruc.RealVal(31) = CSng(txtClearPoint11.Text)
        GlobalVar.gRealValStruc.RealVal(32) = CSng(txtHoldValue11.Text)

        GlobalVar.gRealValStruc.RealVal(33) = CSng(txtSetPoint12.Text)
        GlobalVar.gRealValStruc.RealVal(34) = CSng(txtClearPoint12.Text)
        GlobalVar.gRealValStruc.RealVal(35) = CSng(txtHoldValue12.Text)

        GlobalVar.gRealValStruc.RealVal(36) = CSng(txtSetPoint13.Text)
        GlobalVar.gRealValStruc.RealVal(37) = CSng(txtClearPoint13.Text)
        GlobalVar.gRealValStruc.RealVal(38) = CSng(txtHoldValue13.Text)

        GlobalVar.gRealValStruc.RealVal(39) = CSng(txtSetPoint14.Text)
        GlobalVar.gRealValStruc.RealVal(40) = CSng(txtClearPoint14.Text)
        GlobalVar.gRealValStruc.RealVal(41) = CSng(txtHoldValue14.Text)

        GlobalVar.gRealValStruc.RealVal(42) = CSng(txtSetPoint15.Text)
        GlobalVar.gRealValStruc.RealVal(43) = CSng(txtClearPoint15.Text)
        GlobalVar.gRealValStruc.RealVal(44) = CSng(txtHoldValue15.Text)

        GlobalVar.gRealValStruc.RealVal(45) = CSng(txtSetPoint16.Text)
        GlobalVar.gRealValStruc.RealVal(46) = CSng(txtClearPoint16.Text)
        GlobalVar.gRealValStruc.RealVal(47) = CSng(txtHoldValue16.Text)

        ' A 50 ms pause separates the integer write from the real write, as in the other submit
        ' handlers.
        System.Threading.Thread.Sleep(50)

        ' 48 reals is 16 alarms times three values each, starting at 4361.
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Reached only when both writes returned True. WriteFlash's result is not checked here, so
        ' the cursor returns to default either way.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default
        Exit Sub
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub TabPage13_Click(sender As System.Object, e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Both analog input refresh buttons just re-read through ReadOnce, the same routine the other
    ''' refresh buttons and Timer1 use.
    ''' </summary>
    Private Sub btnRefreshAID_Click(sender As System.Object, _
           e As System.EventArgs) _
           Handles btnRefreshAID.Click

        ReadOnce()

    End Sub

    Private Sub btnRefreshAIR_Click(sender As System.Object, _
           e As System.EventArgs) _
           Handles btnRefreshAIR.Click

        ReadOnce()

    End Sub

    ''' <summary>
    ''' Submits the first analog input: a read-modify-write of eight integers at 2001, then five
    ''' reals at 4001 taken entirely from this page, then a flash save.
    ''' </summary>
    Private Sub btnSubmitAID_Click(sender As System.Object, _
          e As System.EventArgs) _
          Handles btnSubmitAID.Click
        ' A failed ModbusRead is routed to the same label as bad text, so nothing is written when
        ' the current values cannot be fetched.
        On Error GoTo InvalidInput

        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        ' Each index is an offset from 2001 within the 8-value write, so every field must keep its
        ' index. Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        GlobalVar.gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        ' Slot 7 holds the flow time unit here, while the second input's submit puts its wire type
        ' in slot 7 of its own block.
        GlobalVar.gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex


        ' If this write fails, the reals below are never converted or sent.
        If MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' The five reals are not read back first, unlike the integer block. Every slot from 0 to 4
        ' comes from a text box, so all five must hold valid numbers. Otherwise the submit stops
        ' here, after the integer block at 2001 has already been written.
        GlobalVar.gRealValStruc.RealVal(0) = CSng(txtMinVoltD.Text)
        GlobalVar.gRealValStruc.RealVal(1) = CSng(txtMaxVoltD.Text)
        GlobalVar.gRealValStruc.RealVal(2) = CSng(txtMinValueD.Text)
        GlobalVar.gRealValStruc.RealVal(3) = CSng(txtMaxValueD.Text)
        GlobalVar.gRealValStruc.RealVal(4) = CSng(txtManualValueD.Text)

        System.Threading.Thread.Sleep(50)

        If MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) = False Then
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
    ''' Submits the second analog input to blocks 2011 and 4033. Unlike the first input's submit, it
    ''' reads both blocks before writing, so values without a control on this page keep what the
    ''' device returned.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(sender As System.Object, _
         e As System.EventArgs) _
         Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput

        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        ' Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        GlobalVar.gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex

        GlobalVar.gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        GlobalVar.gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex


        ' A failure here stops before the real block is read or written.
        If MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' Five values are written at 4033, so the manual value must stay at index 4 to land in the
        ' fifth register. Slots 2 and 3 (min and max value) are not on this page: they go back as
        ' read from the device.
        If MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) = False Then GoTo InvalidInput
        GlobalVar.gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        GlobalVar.gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)

        GlobalVar.gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)


        System.Threading.Thread.Sleep(50)

        ' A failure here leaves the integer block at 2011 already written, without a flash save.
        If MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) = False Then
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
    ''' Clears gReadContinue and gRefresh, stops dataRateTimer and checks freezePB before Dispose,
    ''' so those flags are already off when the form is released.
    ''' </summary>
    Private Sub btnCancelD_Click(sender As System.Object, _
          e As System.EventArgs) _
          Handles btnCancelD.Click

        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        GlobalVar.gRefresh = False
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The same shutdown sequence as btnCancelD_Click, for the other page's close button.
    ''' </summary>
    Private Sub btnCancelR_Click(sender As System.Object, _
          e As System.EventArgs) _
          Handles btnCancelR.Click

        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        GlobalVar.gRefresh = False
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Writes this page's settings in up to five blocks: three reals at 4545, one integer at 2376
    ''' and two unsigned longs at 4521. When bDetExist and bInterfacePROType are both True, it adds
    ''' five unsigned longs at 4529 and one real at 4551. Each block is converted and written before
    ''' the next is read from its text boxes, so an error partway leaves earlier blocks on the
    ''' device without the flash save.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(sender As System.Object, _
         e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        ' The warning comes before the password prompt, so answering No exits without asking for
        ' the password.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        GlobalVar.gRealValStruc.RealVal(0) = CSng(txtLasHV0Ctrl.Text)
        GlobalVar.gRealValStruc.RealVal(1) = CSng(txtLastHV0Step.Text)
        GlobalVar.gRealValStruc.RealVal(2) = CSng(txtLastTemp.Text)

        If MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(50)


        ' Only slot 0 is filled; the write below has a count of 1, so the other slots' leftover
        ' contents are not sent.
        GlobalVar.gIntValStruc.IntVal(0) = CInt(txtLastTC.Text)

        If MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' CULng rejects negative or non-numeric text, which ends the submit before this write.
        GlobalVar.gUnsignLongValStruc.LongVal(0) = CULng(txtWCount1.Text)
        GlobalVar.gUnsignLongValStruc.LongVal(1) = CULng(txtMinWCount1.Text)

        If MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The extra blocks are sent only when both flags are True; otherwise control goes straight
        ' to the flash save.
        If (bDetExist And bInterfacePROType) Then

            Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(50)

            ' Slots 0 and 1 are refilled here, over the two values sent to 4521; that write has
            ' already returned by this point.
            GlobalVar.gUnsignLongValStruc.LongVal(0) = CULng(txtLastAWinCnt0.Text)
            GlobalVar.gUnsignLongValStruc.LongVal(1) = CULng(txtLAstATailCnt0.Text)

            GlobalVar.gUnsignLongValStruc.LongVal(2) = CULng(txtLastAWinCnt1.Text)
            GlobalVar.gUnsignLongValStruc.LongVal(3) = CULng(txtLastATailCnt1.Text)

            GlobalVar.gUnsignLongValStruc.LongVal(4) = CULng(txtLastStabCnt.Text)

            If MDINGN.ModbusWrite(4529, 5, 16, gULongType, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(50)

            ' Slot 0 is refilled with a single value, and the count of 1 in the next write sends
            ' only this slot.
            GlobalVar.gRealValStruc.RealVal(0) = CSng(txtLasHV1Ctrl.Text)

            If MDINGN.ModbusWrite(4551, 1, 16, gRealtype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

        End If

        Cursor = Cursors.WaitCursor
        ' Reached only when every write attempted above returned True.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub TabPage16_Click(sender As System.Object, e As System.EventArgs) Handles TabPage16.Click

    End Sub

    ''' <summary>
    ''' Same single read as the other refresh buttons.
    ''' </summary>
    Private Sub btnRefreshD_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshS_Click_1(sender As System.Object, e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    Private Sub txtHVMonitor1_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Checking the box starts Timer1 at 3000 ms, turns off MDINGN.RunTopTimer and sets gRefresh;
    ''' unchecking it reverses all three. chkAuto2 shares Timer1 with a 5000 ms interval, so the box
    ''' checked last sets the period.
    ''' </summary>
    Private Sub chkAuto1_Click(sender As System.Object, _
        e As System.EventArgs) _
        Handles chkAuto1.Click
        With chkAuto1

            If .Checked Then

                Timer1.Interval = 3000
                Timer1.Enabled = True
                MDINGN.RunTopTimer.Enabled = False  'Turn off top run timer
                GlobalVar.gRefresh = True
                ' When this test on gErrDesc succeeds, the setup just made is undone and the box
                ' is unchecked. AutoRefresh below is still called once either way.
                If GlobalVar.gErrDesc IsNot String.Empty Then
                    GlobalVar.gRefresh = False
                    chkAuto1.Checked = False
                    Timer1.Enabled = False
                    MDINGN.RunTopTimer.Enabled = True
                End If

                AutoRefresh()
            Else
                Timer1.Enabled = False

                GlobalVar.gRefresh = False
                MDINGN.RunTopTimer.Enabled = True   'Turn on top run timer
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as chkAuto1_Click but with a 5000 ms period. Neither handler unchecks the other box, so
    ''' both can show as checked, and unchecking either one stops Timer1 for both.
    ''' </summary>
    Private Sub chkAuto2_Click(sender As System.Object, _
    e As System.EventArgs) _
    Handles chkAuto2.Click
        With chkAuto2

            If .Checked Then

                Timer1.Interval = 5000
                Timer1.Enabled = True
                MDINGN.RunTopTimer.Enabled = False  'Turn off top run timer
                GlobalVar.gRefresh = True
                If GlobalVar.gErrDesc IsNot String.Empty Then
                    GlobalVar.gRefresh = False
                    chkAuto2.Checked = False
                    Timer1.Enabled = False
                    MDINGN.RunTopTimer.Enabled = True
                End If

                AutoRefresh()
            Else
                Timer1.Enabled = False

                GlobalVar.gRefresh = False
                MDINGN.RunTopTimer.Enabled = True   'Turn on top run timer
            End If
        End With
    End Sub


    ''' <summary>
    ''' Each tick runs one read, at the interval the last checked box set.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, _
        e As System.EventArgs) _
        Handles Timer1.Tick
        AutoRefresh()
    End Sub

    ''' <summary>
    ''' On Error Resume Next drops any error raised inside ReadOnce and falls through to End Sub.
    ''' The Tick handler therefore never raises, and Timer1 keeps firing.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        ReadOnce()
    End Sub


    ''' <summary>
    ''' The same shutdown as the cancel buttons, with Timer1 also stopped before Dispose.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, _
    e As System.EventArgs) _
    Handles Button3.Click

        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        GlobalVar.gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Identical to Button3_Click: flags cleared, all three timers and displays stopped, then
    ''' Dispose.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, _
        e As System.EventArgs) _
        Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        GlobalVar.gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub


    Private Sub chkAuto1_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

    Private Sub chkAuto2_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
