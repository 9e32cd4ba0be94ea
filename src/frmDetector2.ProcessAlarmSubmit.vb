' Handlers here copy the form's alarm, analog-input and high-voltage settings into the shared
' global buffers gIntValStruc, gRealValStruc and gUnsignLongValStruc. They send them through
' MDINGN.ModbusWrite, naming each block by a start address and a count. Every submit handler first
' passes MDINGN.CheckEngPassword and calls MDINGN.WriteFlash only after all its writes return
' True; any failure or runtime error beeps and restores the cursor instead. Where a page lacks
' controls for some slots, the block is read into the buffer first so those slots go back
' unchanged. Refresh buttons and Timer1 reload through ReadOnce.
Imports System.IO.Ports
Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

#Region "Read Write Process"

    ''' <summary>
    ''' Sends the 16 alarm rows as two blocks: four integers per row to 2241 and three reals per row
    ''' to 4361. Row n fills IntVal(4(n-1)) through IntVal(4(n-1)+3) and RealVal(3(n-1)) through
    ''' RealVal(3(n-1)+2). For row 3 that is integer slots 8 to 11 and real slots 6 to 8, and the
    ''' last row ends at 63 and 47, which is why the counts are 64 and 48. No read precedes either
    ''' write because every slot is filled here.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click

        ' An empty or non-numeric delay or point box makes the conversion fail and jumps to
        ' SubmitArmError, which beeps and stops before that block is written or flash is saved.
        On Error GoTo SubmitArmError
        ' A failed password check leaves before the cursor changes, so there is nothing to
        ' restore.
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)  'add this due to Modbus cannot response quick enough

        Me.Cursor = Cursors.WaitCursor

        ' A combo box with no selection has SelectedIndex -1, and that value is sent as it is.
        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' CInt rounds a decimal delay to the nearest integer, with halves going to the even
        ' neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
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

        ' The integer block goes out first. If a point box below then fails to convert, these 64
        ' registers are already on the device while WriteFlash is skipped.
        If MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' All 48 real slots are assigned before the write below, so values left in the shared
        ' buffer by other handlers are not sent.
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


        System.Threading.Thread.Sleep(50)  'add this due to Modbus cannot response quick enough
        If MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Flash is saved only after both blocks were accepted. An error that WriteFlash raises
        ' without handling it also lands at SubmitArmError.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub
' Any unhandled runtime error after On Error reaches this label, and it beeps just as a refused
' write does, so the user hears the same signal for both.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub TabPage13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' Reloads the controls through ReadOnce, the same routine Timer1 polls. Unlike AutoRefresh,
    ''' this handler has no error handler, so an error from ReadOnce is not suppressed here.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Submits one analog input as a read-modify-write of eight integers at 2001 followed by a
    ''' plain write of five reals at 4001. The read must come first because gIntValStruc is shared
    ''' with the other handlers. Without it, slots 1 and 3 would carry values left by an earlier
    ''' submit or read instead of the device's own.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)  'add this due to Modbus cannot response quick enough
        Me.Cursor = Cursors.WaitCursor

        ' Combo boxes send their SelectedIndex, so the item order in each list is the code the
        ' device receives. Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        ' The input type index also decides which list cboEUD holds, through
        ' cboInputTypeD_SelectedIndexChanged, so the code in slot 2 is read against the type in
        ' slot 0.
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex 'Input_Type
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex 'Eng_Unit

        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex 'Manual_Mode
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex 'Calibration
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex 'CALBRATION Point
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex 'Flow Time unit

        If MDINGN.ModbusWrite(2001, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' All five real slots are set from this page, so unlike the integer block no read is
        ' needed before this write.
        gRealValStruc.RealVal(0) = txtMinVoltD.Text
        gRealValStruc.RealVal(1) = txtMaxVoltD.Text
        gRealValStruc.RealVal(2) = txtMinValueD.Text
        gRealValStruc.RealVal(3) = txtMaxValueD.Text
        gRealValStruc.RealVal(4) = txtManualValueD.Text
        System.Threading.Thread.Sleep(50)  'add this due to Modbus cannot response quick enough
        ' If this write fails after the integer write succeeded, the integer block stays on the
        ' device but WriteFlash is skipped.
        If MDINGN.ModbusWrite(4001, 5, 16, gRealtype, gSwapByte) = False Then  'Analog_Input(1).Input_Voltage_MinValue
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
    ''' Same read-modify-write pattern as btnSubmitAID_Click for a second input, with its integer
    ''' block at 2011 and reals at 4033. Slot 7 carries the RTD wire type here. The real block is
    ''' also read first, because this page supplies only three of its five slots.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)  'add this due to Modbus cannot response quick enough
        Me.Cursor = Cursors.WaitCursor

        ' Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex 'Input_Type
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex 'Eng_Unit

        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex 'Manual_Mode
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex 'Calibration
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex 'CALBRATION Point
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex 'RTD wire type

        ' Only after this write succeeds is the real block read. A failed read there jumps to
        ' InvalidInput with these integers already written and flash not saved.
        If MDINGN.ModbusWrite(2011, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Slots 2 and 3 (min and max value) are not on this page: they go back as read from the
        ' device.
        If MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) = False Then GoTo InvalidInput
        gRealValStruc.RealVal(0) = txtMinVoltR.Text
        gRealValStruc.RealVal(1) = txtMaxVoltR.Text
        gRealValStruc.RealVal(4) = txtManualValueR.Text
        System.Threading.Thread.Sleep(50)  'add this due to Modbus cannot response quick enough
        If MDINGN.ModbusWrite(4033, 5, 16, gRealtype, gSwapByte) = False Then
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
    ''' Clears the continuous-read flag, stops dataRateTimer, checks freezePB and clears gRefresh
    ''' before disposing the form. Timer1 is left as it is here, while Button1 and Button3 also stop
    ''' it.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown steps as btnCancelD_Click, for the other page.
    ''' </summary>
    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Writes three separate blocks, each after a short pause: three reals at 4545, one integer at
    ''' 2376 and two unsigned longs at 4521. Flash is saved only if all three succeed. Every slot of
    ''' each block comes from the page, so nothing is read first. A later block failing leaves the
    ''' earlier ones written but flash unsaved.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput

        ' The warning prompt comes before the password check, so answering No never asks for the
        ' password.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)  'add this due to Modbus cannot response quick enough
        Me.Cursor = Cursors.WaitCursor

        ' The three text boxes fill RealVal 0 to 2, which matches the count of 3 in the write
        ' below.
        gRealValStruc.RealVal(0) = txtLasHVControl1.Text
        gRealValStruc.RealVal(1) = txtLastHVStep1.Text
        gRealValStruc.RealVal(2) = txtLastTemp.Text
        If MDINGN.ModbusWrite(4545, 3, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)  'add this due to Modbus cannot response quick enough
        ' The text is converted implicitly to an integer. A failed conversion ends the submit
        ' before this write.
        gIntValStruc.IntVal(0) = txtLastTC.Text
        If MDINGN.ModbusWrite(2376, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        System.Threading.Thread.Sleep(50)  'add this due to Modbus cannot response quick enough
        ' Both counts are converted implicitly. A failed conversion ends the submit before this
        ' write.
        gUnsignLongValStruc.LongVal(0) = txtWCount1.Text
        gUnsignLongValStruc.LongVal(1) = txtMinWCount1.Text
        If MDINGN.ModbusWrite(4521, 2, 16, gULongType, gSwapByte) = False Then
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

    Private Sub TabPage16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    ''' <summary>
    ''' Like the other refresh buttons, this makes one ReadOnce call with no error handler.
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
    ''' Auto refresh is driven by Click rather than CheckedChanged. When the user clicks a box with
    ''' AutoCheck on, Checked already holds the new state when Click is raised. Setting Checked in
    ''' code below raises only CheckedChanged, whose handler is empty, so this handler does not run
    ''' again.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked = True Then
            ' Both boxes share Timer1, so whichever was clicked last sets the interval. Checking
            ' box 2 after box 1 moves polling from 3 s to 5 s, and checking either box does not
            ' uncheck the other.
            Timer1.Interval = 3000
            Timer1.Enabled = True
            ' The main window's timer is stopped while this form polls and is re-enabled when
            ' auto refresh is turned off or cannot start.
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            ' A pending error description clears the refresh flag, unchecks the box, stops Timer1
            ' and restores the main window's timer, but the single read below still runs.
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                chkAuto1.Checked = False
                Timer1.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
            End If
            ' AutoRefresh is called directly so the page updates at once instead of after the
            ' first interval.
            AutoRefresh()
        Else
            ' Unchecking either box stops Timer1, clears gRefresh and hands polling back to
            ' RunTopTimer, even if the other box is still checked.
            Timer1.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as chkAuto1_Click, but with a 5000 ms interval.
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
    ''' With On Error Resume Next, an error raised inside ReadOnce returns here and execution
    ''' continues at End Sub. A failed poll is dropped instead of escaping the Tick handler, and
    ''' Timer1 tries again on its next tick.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        ReadOnce()

    End Sub

    ''' <summary>
    ''' Like btnCancelD_Click, but it also stops Timer1, so auto refresh ends before the form is
    ''' disposed.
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
    ''' Same shutdown as Button3_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = False
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = False
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

    Private Sub chkAuto2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the unit lists for the chosen input type. Because btnSubmitAID_Click sends
    ''' SelectedIndex, the order of each Items.Add is the code written to the device: for type 2,
    ''' picking BAR_G sends 2. Setting Text to one of the new items selects it, so each default has
    ''' a known index, for example °F is 1 and Minutes is 1.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        ' Both boxes are re-enabled first so each case only disables what it does not use. An
        ' index outside 0 to 5, such as -1, matches no case and leaves both enabled.
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"
        Select Case cboInputTypeD.SelectedIndex
            Case 0
                ' Type 0 uses neither unit list. cboEUD's items are not cleared here, so the
                ' previous type's units stay in it while it is disabled.
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            Case 1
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
                ' Type 3 is the only case here that leaves cbxFlowTimeUnitD enabled, and it
                ' refills that list so seconds is 0 and Year is 6.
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
                cboEUD.Items.Clear()
                ' The density list has 16 entries, so this type's unit codes run from 0 (g/cc) to
                ' 15 (degree Twaddle).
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
            ' The list is filled and ft/s (index 0) is the default.
            Case 5
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False
        End Select
    End Sub

#End Region

End Class
