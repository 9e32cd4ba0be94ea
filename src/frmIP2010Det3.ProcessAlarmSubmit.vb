' Lets an engineer send the form's alarm, analog-input and high-voltage settings to the device,
' reread values, auto-refresh, and close the form. Each submit handler checks the engineering
' password, fills the shared global buffers (gIntValStruc, gRealValStruc, gUnsignLongValStruc)
' from the controls, sends each buffer as one block through MDINGN.ModbusWrite, and then calls
' MDINGN.WriteFlash. Some blocks are first read with MDINGN.ModbusRead so that slots with no
' control on the page keep their device values. Because the buffers are shared, each block must be
' filled right before its own write. Refreshes and Timer1 ticks call ReadOnce, and the close
' buttons stop the polling flags and timers before disposing the form.
Imports System.Threading

Partial Public Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

#Region " Form Member Variable Initialization"

#End Region

#Region "Form Submit Data Function Implementation"

    ''' <summary>
    ''' Packs 16 alarm rows into two blocks. Each row's four integers (source, delay, action,
    ''' message) go to IntVal(4*(row-1)+k), and 64 integers are written starting at 2241. Each row's
    ''' three reals (set, clear, hold) go to RealVal(3*(row-1)+k), and 48 reals are written starting
    ''' at 4361. For example, row 5's delay lands in IntVal(17) and row 5's hold value in
    ''' RealVal(14). Flash is saved only if both writes succeed.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' A text box that does not convert to a number jumps to SubmitArmError, which beeps and
        ' stops before that block is written or anything is saved to flash.
        On Error GoTo SubmitArmError
        ' Runs before the cursor changes, so a refused password leaves the form untouched and
        ' nothing is sent.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' SelectedIndex is -1 when no item is chosen, and that -1 is sent as is; no check stops
        ' it.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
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

        ' The third argument is 16 on every write and 3 on every read. If this write fails, the
        ' handler beeps and restores the cursor, and the real block and flash save are never
        ' reached.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The integer block has already gone to the device at this point. A bad number in any of
        ' these boxes lands at SubmitArmError with the integers written but WriteFlash not called.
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

        ' Row 16 fills the last three slots, 45 to 47, which matches the count of 48 in the write
        ' below.
        gRealValStruc.RealVal(45) = txtSetPoint16.Text
        gRealValStruc.RealVal(46) = txtClearPoint16.Text
        gRealValStruc.RealVal(47) = txtHoldValue16.Text
        Thread.Sleep(50)
        ' Sends all 48 reals. Every slot was just set from the page, so no read is needed
        ' beforehand.
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Save data to flash
        MDINGN.WriteFlash()
        ' This Exit Sub keeps the success path from falling into the error label below it.
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached only through On Error. It beeps and resets the cursor without touching the device again.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TabPage13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Both analog refresh buttons delegate to ReadOnce, the same routine used by the other refresh
    ''' buttons and by Timer1.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub


    ''' <summary>
    ''' Writes the D input's settings. The 8-integer block at 2001 is read, edited and written back,
    ''' then five reals go to 4001, then flash is saved. A failed read jumps to InvalidInput, so
    ''' nothing is written.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        ' These assignments must come after the read, because the read refills all eight slots.
        ' Slots 1 and 3 keep the device values only because they are never assigned here.
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex

        ' Writes all 8 integers back, including the two read-through slots.
        If MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' All five reals come from the page, so, unlike the R handler, no read precedes this
        ' write.
        gRealValStruc.RealVal(0) = txtMinVoltD.Text
        gRealValStruc.RealVal(1) = txtMaxVoltD.Text
        gRealValStruc.RealVal(2) = txtMinValueD.Text
        gRealValStruc.RealVal(3) = txtMaxValueD.Text
        gRealValStruc.RealVal(4) = txtManualValueD.Text
        Thread.Sleep(50)

        ' A failure here leaves the integer block already changed on the device while skipping
        ' WriteFlash.
        If MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Save data to flash
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same flow as the D handler, but with blocks 2011 and 4033. The last integer slot is the RTD
    ''' wire type, and the real block is also read first, because two of its slots have no control
    ''' here.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        ' These must follow the read at 2011, or the read would overwrite them with device values.
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex

        If MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Slots 2 and 3 (min and max value) are not on this page: they go back as read from the
        ' device.
        If MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) = False Then GoTo InvalidInput
        ' The read at 4033 refills gRealValStruc, so these three assignments have to come after
        ' it.
        gRealValStruc.RealVal(0) = txtMinVoltR.Text
        gRealValStruc.RealVal(1) = txtMaxVoltR.Text
        gRealValStruc.RealVal(4) = txtManualValueR.Text
        Thread.Sleep(50)

        ' Writes all five reals, with slots 2 and 3 unchanged from the read.
        If MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Save data to flash
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears gReadContinue and gRefresh, stops dataRateTimer and checks freezePB before disposing.
    ''' Unlike Button1 and Button3, it leaves Timer1 as it is.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown steps as btnCancelD, also without touching Timer1.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

#End Region

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Asks for confirmation before the password and stops only on No. It then writes up to five
    ''' blocks in order: 3 reals at 4545, 1 integer at 2376, 2 unsigned longs at 4521, and, when
    ''' both flags below are set, 5 unsigned longs at 4529 and 1 real at 4551. Any failed write
    ''' stops the sequence and skips WriteFlash.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = txtLasHV0Ctrl.Text
        gRealValStruc.RealVal(1) = txtLastHV0Step.Text
        gRealValStruc.RealVal(2) = txtLastTemp.Text

        If MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(50)

        ' Only slot 0 is sent, since the write count is 1; the other integer slots keep whatever
        ' earlier handlers left.
        gIntValStruc.IntVal(0) = txtLastTC.Text
        If MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)

        ' Converted from text like the other boxes, so a value that does not fit the slot's type
        ' jumps to InvalidInput.
        gUnsignLongValStruc.LongVal(0) = txtWCount1.Text
        gUnsignLongValStruc.LongVal(1) = txtMinWCount1.Text
        If MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both flags must be true. Otherwise only the first three blocks are written before the
        ' flash save.
        If bDetExist And bInterfacePROType Then

            Me.Cursor = Cursors.WaitCursor
            Thread.Sleep(50)
            ' Slots 0 and 1 are reused here, which is only safe because the 4521 write above has
            ' already completed.
            gUnsignLongValStruc.LongVal(0) = txtLastAWinCnt0.Text
            gUnsignLongValStruc.LongVal(1) = txtLAstATailCnt0.Text

            gUnsignLongValStruc.LongVal(2) = txtLastAWinCnt1.Text
            gUnsignLongValStruc.LongVal(3) = txtLastATailCnt1.Text
            gUnsignLongValStruc.LongVal(4) = txtLastStabCnt.Text

            If MDINGN.ModbusWrite(4529, 5, 16, gULongType, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Thread.Sleep(50)
            ' RealVal(0) is reused after the 4545 write, and only this one slot is sent.
            gRealValStruc.RealVal(0) = txtLasHV1Ctrl.Text

            If MDINGN.ModbusWrite(4551, 1, 16, gRealtype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If


        Me.Cursor = Cursors.WaitCursor
        ' Save data to flash
        MDINGN.WriteFlash()
        ' Reached after the flash save whether or not the conditional blocks ran.
        Me.Cursor = Cursors.Default
        Exit Sub
InvalidInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TabPage16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    ''' <summary>
    ''' Refreshes through ReadOnce, like the other refresh buttons.
    ''' </summary>
    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Refreshes through ReadOnce.
    ''' </summary>
    Private Sub btnRefreshS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    Private Sub txtHVMonitor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Hands polling from MDINGN.RunTopTimer to Timer1 at 3000 ms and sets gRefresh. If the
    ''' gErrDesc test is true, every one of those steps is reverted and the box is unchecked.
    ''' AutoRefresh still runs once in either case.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked = True Then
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
            ' Gives an immediate read, so the first update does not wait a full interval.
            AutoRefresh()

        Else
            ' Unchecking stops Timer1 and turns MDINGN.RunTopTimer back on.
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same as chkAuto1 but with 5000 ms. Both boxes share Timer1, so the last box checked sets the
    ''' interval, and unchecking either box stops Timer1 even if the other is still checked.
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
    ''' Runs every 3000 or 5000 ms, depending on which auto box last set the interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub

    ''' <summary>
    ''' Thin wrapper, so that the timer and the auto boxes share one call to ReadOnce.
    ''' </summary>
    Private Sub AutoRefresh()
        ReadOnce()
    End Sub
    ''' <summary>
    ''' Same shutdown as the cancel buttons, and also stops Timer1 so no auto-refresh tick runs
    ''' after Dispose.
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
    ''' Identical to Button3: it clears the polling flags, stops both timers and disposes the form.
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
    ''' The auto-refresh logic lives in chkAuto1_Click, so this handler has nothing to do.
    ''' </summary>
    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub
End Class
