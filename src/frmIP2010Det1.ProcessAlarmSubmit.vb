' Event handlers for a device setup form: they copy form values into shared global buffers, send
' them to the device with MDINGN.ModbusWrite, and save to flash. They also refresh the form, run a
' timed auto refresh and close the form. Each submit handler follows the same order: engineering
' password check, wait cursor, fill gIntValStruc, gRealValStruc or gUnsignLongValStruc starting at
' slot 0, write that block, then fill and write the next block. The same buffers are reused for
' every block, so a block must be written before the next one is filled. MDINGN.WriteFlash is
' reached only after every write in that handler has succeeded; some handlers first read a block
' with function 3 so that slots the form does not set keep the device's values.
Option Strict On

Imports System.Threading
Imports System.Math
Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends sixteen alarm entries. The first block is 64 integers, four per alarm (source, delay,
    ''' action, message), starting at address 2241. The second is 48 reals, three per alarm (set
    ''' point, clear point, hold value), starting at 4361. Alarm n uses integer slots (n-1)*4 to
    ''' (n-1)*4+3 and real slots (n-1)*3 to (n-1)*3+2. For alarm 5 that is integer slots 16 to 19
    ''' and real slots 12 to 14.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' A text that CInt or CSng cannot convert jumps to SubmitArmError, which beeps and stops
        ' before that block is written or anything is saved to flash.
        On Error GoTo SubmitArmError

        ' The password is checked before the cursor changes or any buffer is touched, so a refused
        ' password leaves the form and the device unchanged.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' SelectedIndex is -1 when a combo box has no selection, and that -1 is sent as is.
        ' Nothing here checks the range.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt rounds decimal text to the nearest even integer, so "2.5" becomes 2 and "3.5"
        ' becomes 4. Empty or non-numeric text raises the error that jumps to SubmitArmError.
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

        ' The count of 64 must match the highest filled slot plus one (63 + 1). If it were
        ' smaller, the last alarm's fields would not be sent. On failure the handler exits before
        ' the real block is built, so the device keeps its old set points and nothing is flashed.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' By the time these conversions run, the integer block has already reached the device. A
        ' bad number here stops the handler with the new integers in device memory but not saved
        ' to flash.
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

        Thread.Sleep(50)

        ' 48 reals, three for each of the 16 alarms. Like the integer write, a failure beeps,
        ' restores the cursor and skips the flash save.
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' This call is reached only when both writes returned True. Its result is not checked, and
        ' the cursor is reset whatever it does.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

        Exit Sub
' Reached from any runtime error after On Error GoTo, mainly failed text conversions. Earlier
' blocks that were already written stay on the device unsaved.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TabPage13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Both refresh buttons on the analog input pages reload the form through ReadOnce, the same
    ''' call the auto refresh timer uses.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()

    End Sub

    ''' <summary>
    ''' Analog-input setup for the D input: six combo indices go to 2001 (slots 1 and 3 as read from
    ''' the device) and five reals go to 4001, then flash is saved. Failure handling is the same as
    ''' in btnSubmitArm_Click.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' The read fills gIntValStruc with all eight device values before six of them are
        ' overwritten. If the read fails, control goes to the InvalidInput label, which beeps and
        ' restores the cursor just like the write failure path.
        If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex

        If MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The real block is not read first: all five slots 0 to 4 come from text boxes, which
        ' matches the count of 5 in the write below.
        gRealValStruc.RealVal(0) = CSng(txtMinVoltD.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltD.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinValueD.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxValueD.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueD.Text)

        Thread.Sleep(50)

        If MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Flash is saved only when both the integer and the real writes have succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same sequence as btnSubmitAID_Click, using addresses 2011 and 4033. Slot 7 carries the RTD
    ''' wire type instead of the flow time unit. The page has no min/max value boxes: real slots 2
    ''' and 3 go back as read from the device.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput

        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If

        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' Same read-modify-write as the D page: the slots not set below (1 and 3) keep what the
        ' device returned.
        If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex

        If MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The read must follow the integer write and come before the text conversions. It loads
        ' slots 2 and 3 from the device, then slots 0, 1 and 4 are overwritten from the form. A
        ' failed conversion here leaves the integer block written but not flashed.
        If MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) = False Then GoTo InvalidInput
        gRealValStruc.RealVal(0) = CSng(txtMinVoltR.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxVoltR.Text)
        gRealValStruc.RealVal(4) = CSng(txtManualValueR.Text)

        Thread.Sleep(50)

        If MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Stops continuous reading and the data rate timer, checks the freeze box and clears gRefresh
    ''' before Dispose closes the form. That way no further reads are started for it.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Writes up to five blocks: three reals at 4545, one integer at 2376 and two unsigned longs at
    ''' 4521. When the condition below holds, it also writes five unsigned longs at 4529 and one
    ''' real at 4551, then saves flash. Each block refills its buffer from slot 0, so slot 0 of
    ''' gRealValStruc is overwritten between the first and last real writes.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        ' Only a No answer stops here. Yes goes on to the password check, so the user confirms
        ' before being asked for the password.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        gRealValStruc.RealVal(0) = CSng(txtLasHV0Ctrl.Text)
        gRealValStruc.RealVal(1) = CSng(txtLastHV0Step.Text)
        gRealValStruc.RealVal(2) = CSng(txtLastTemp.Text)

        If MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)
        ' CInt applies the same rounding rule as in the alarm handler. Bad text jumps to
        ' InvalidInput after the real block at 4545 has already been written.
        gIntValStruc.IntVal(0) = CInt(txtLastTC.Text)


        If MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)

        ' CULng raises an error for negative or non-numeric text, which leads to InvalidInput. For
        ' example, "-1" stops the handler with the 4545 and 2376 blocks written but not flashed.
        gUnsignLongValStruc.LongVal(0) = CULng(txtWCount1.Text)
        gUnsignLongValStruc.LongVal(1) = CULng(txtMinWCount1.Text)

        If MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) = False Then 'output Error
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Comparison binds before And, so this reads as bDetExist And (bInterfacePROType = True).
        ' Both flags must be True for the extra counters and the second control value to be sent.
        ' Otherwise flash is saved right after the 4521 write.
        If bDetExist And bInterfacePROType = True Then
            Me.Cursor = Cursors.WaitCursor
            Thread.Sleep(50)

            gUnsignLongValStruc.LongVal(0) = CULng(txtLastAWinCnt0.Text)
            gUnsignLongValStruc.LongVal(1) = CULng(txtLastATailCnt0.Text)
            gUnsignLongValStruc.LongVal(2) = CULng(txtLastAWinCnt1.Text)
            gUnsignLongValStruc.LongVal(3) = CULng(txtLastATailCnt1.Text)
            gUnsignLongValStruc.LongVal(4) = CULng(txtLastStabCnt.Text)

            If MDINGN.ModbusWrite(4529, 5, 16, gULongType, gSwapByte) = False Then 'output Error
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Thread.Sleep(50)

            ' Only slot 0 is sent (count 1), so the values left in slots 1 and 2 from the 4545
            ' write are not sent again.
            gRealValStruc.RealVal(0) = CSng(txtLasHV1Ctrl.Text)
            If MDINGN.ModbusWrite(4551, 1, 16, gRealtype, gSwapByte) = False Then 'output Error
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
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

    Private Sub TabPage16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()

    End Sub

    Private Sub btnRefreshS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub


    ''' <summary>
    ''' Checking the box polls every 3000 ms through Timer1 and turns off MDINGN.RunTopTimer, so
    ''' only one of the two timers drives reads. If gErrDesc is not String.Empty, these settings are
    ''' undone at once. AutoRefresh still runs once in either case.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked = True Then
            Timer1.Interval = 3000
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                ' Setting Checked from code does not raise Click, so this handler is not entered
                ' again. Only the empty CheckedChanged handler fires.
                chkAuto1.Checked = False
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
    ''' Same as chkAuto1 with a 5000 ms interval. Both boxes share Timer1, so the box checked last
    ''' sets the interval. Unchecking either box stops Timer1 and clears gRefresh even if the other
    ''' box is still checked.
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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub

    ''' <summary>
    ''' On Error Resume Next catches any error that ReadOnce lets escape, so the call is abandoned
    ''' at that point and no error is raised from a timer tick. The next tick simply tries again.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Same shutdown as the cancel buttons, and it also stops Timer1 so that no auto refresh tick
    ''' runs after the form is disposed.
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
    ''' Identical to Button3_Click: ends reading, stops both timers, sets the freeze box and
    ''' disposes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub chkAuto2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto2.CheckedChanged

    End Sub

    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub
End Class
