' Handles the configuration buttons and controls of frmDetector3. Each submit handler checks the
' engineering password, copies control values into the shared gIntValStruc, gRealValStruc or
' gUnsignLongValStruc buffers, and sends them with MDINGN.ModbusWrite using function code 16.
' MDINGN.WriteFlash is called only after every write in that handler has returned True. Some
' submits first load a block with ModbusRead function 3, so that slots with no control on the page
' go back unchanged. Refresh buttons and Timer1 ticks all go through ReadOnce, the auto-refresh
' boxes swap Timer1 in for MDINGN.RunTopTimer, and the close buttons stop reading and dispose the
' form.
Imports System.Threading
Imports System.IO.Ports

Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the 16 alarm rows in two blocks. The first block holds 64 integers, four per row in
    ''' the order source, action delay, action, message, so row n starts at slot 4*(n-1); row 3
    ''' fills slots 8 to 11. The second block holds 48 reals, three per row as set point, clear
    ''' point and hold value, so row n starts at slot 3*(n-1); row 3 fills slots 6 to 8. A combo
    ''' with nothing selected sends its SelectedIndex of -1.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' A text box that does not convert to a number sends control to SubmitArmError, which
        ' beeps and resets the cursor without sending any further Modbus write.
        On Error GoTo SubmitArmError
        Dim IntCount As Integer
        ' If the password is refused, the handler leaves before the cursor or the shared buffers
        ' are touched.
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
        ' The text is converted to Integer on assignment, so text with a fractional part is
        ' rounded by the conversion rather than rejected.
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

        ' If this write fails the handler stops here, before any real is taken from a text box, so
        ' the real block is not sent and flash is not saved.
        IntCount = 2241                    '2241-2304
        If MDINGN.ModbusWrite(IntCount, 64, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' By this point the integer block is already on the device. If a text box below fails to
        ' convert, control jumps to SubmitArmError, so those integers stay written while the reals
        ' are not sent and WriteFlash is not called.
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

        ' Pauses 50 ms between the two Modbus transactions on the same link.
        System.Threading.Thread.Sleep(50)

        ' The count of 48 matches the slots filled above, 0 through 47.
        IntCount = 4361                    '4361-4408
        If MDINGN.ModbusWrite(IntCount, 48, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' This is reached only after both blocks were accepted. The return value of WriteFlash is
        ' not used, and the cursor is reset afterwards either way.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default
        Exit Sub
' Any runtime error after On Error GoTo lands here, whether it comes from a failed conversion or
' is raised inside a Modbus call. The handler only beeps and resets the cursor, so any block
' already written stays in place.
SubmitArmError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TabPage13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage13.Click

    End Sub

    ''' <summary>
    ''' All the refresh buttons in this file, and the auto-refresh timer, reload the display through
    ''' the same ReadOnce call.
    ''' </summary>
    Private Sub btnRefreshAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAID.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAIR.Click
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Submits the D input page as a read-modify-write of the eight integers at 2001. The five
    ''' reals at 4001 are then written straight from text boxes with no prior read, because every
    ''' real slot on this page has a control.
    ''' </summary>
    Private Sub btnSubmitAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAID.Click
        On Error GoTo InvalidInput
        Dim IntCount As Integer
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Each slot lands on register 2001 plus its index; for example, slot 7 (flow time unit)
        ' goes to 2008. Slots 1 and 3 have no control: they go back as read from the device.
        If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeD.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUD.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualD.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationD.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointD.SelectedIndex
        gIntValStruc.IntVal(7) = cbxFlowTimeUnitD.SelectedIndex
        IntCount = 2001                    '2001-2008
        If MDINGN.ModbusWrite(IntCount, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' If one of these text boxes fails to convert, control jumps to InvalidInput after the
        ' integer block was already written, so flash is not saved.
        gRealValStruc.RealVal(0) = txtMinVoltD.Text
        gRealValStruc.RealVal(1) = txtMaxVoltD.Text
        gRealValStruc.RealVal(2) = txtMinValueD.Text
        gRealValStruc.RealVal(3) = txtMaxValueD.Text
        gRealValStruc.RealVal(4) = txtManualValueD.Text

        System.Threading.Thread.Sleep(50)

        IntCount = 4001                    '4001-4010
        If MDINGN.ModbusWrite(IntCount, 5, 16, gRealtype, gSwapByte) = False Then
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
    ''' Works like the D submit but for the R page, with integers at 2011 and reals at 4033. Here
    ''' slot 7 carries the RTD wire type instead of the flow time unit, and the real block is also
    ''' read before it is written.
    ''' </summary>
    Private Sub btnSubmitAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAIR.Click
        On Error GoTo InvalidInput
        Dim IntCount As Integer
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        ' Loads every integer slot from the device, so that slots 1 and 3, which have no control
        ' here, are written back unchanged.
        If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = False Then GoTo InvalidInput
        gIntValStruc.IntVal(0) = cboInputTypeR.SelectedIndex
        gIntValStruc.IntVal(2) = cboEUR.SelectedIndex
        gIntValStruc.IntVal(4) = cbxManualR.SelectedIndex
        gIntValStruc.IntVal(5) = cboInCalibrationR.SelectedIndex
        gIntValStruc.IntVal(6) = cbxCALPointR.SelectedIndex
        gIntValStruc.IntVal(7) = cbxRTDWireType.SelectedIndex
        IntCount = 2011                    '2011-2018
        If MDINGN.ModbusWrite(IntCount, 8, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Slots 2 and 3 (min and max value) are not on this page: they go back as read from the
        ' device.
        If MDINGN.ModbusRead(4033, 5, 3, gRealtype, gSwapByte) = False Then GoTo InvalidInput
        gRealValStruc.RealVal(0) = txtMinVoltR.Text
        gRealValStruc.RealVal(1) = txtMaxVoltR.Text
        gRealValStruc.RealVal(4) = txtManualValueR.Text

        System.Threading.Thread.Sleep(50)

        IntCount = 4033                    '4033-4042
        If MDINGN.ModbusWrite(IntCount, 5, 16, gRealtype, gSwapByte) = False Then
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
    ''' Stops reading before the form is disposed: gReadContinue and gRefresh are cleared,
    ''' dataRateTimer is stopped and freezePB is checked. Unlike Button1 and Button3, this handler
    ''' does not disable Timer1.
    ''' </summary>
    Private Sub btnCancelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelD.Click
        gReadContinue = 0
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = 0
        Me.Dispose()
    End Sub

    Private Sub btnCancelR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelR.Click
        gReadContinue = 0
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = 0
        Me.Dispose()
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Submits the high-voltage control values in three separate writes: three reals at 4545, one
    ''' integer at 2376 and two unsigned longs at 4521. A failure at any write stops the remaining
    ''' ones, leaving earlier writes on the device and flash unsaved.
    ''' </summary>
    Private Sub btnSubmitHVC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitHVC.Click
        On Error GoTo InvalidInput
        Dim IntCount As Integer

        ' Answering No exits before the password prompt, so nothing is sent.
        If MsgBox("Please Note: Change these parameters may cause system unstable, to continue???", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = txtLasHVControl1.Text
        gRealValStruc.RealVal(1) = txtLastHVStep1.Text
        gRealValStruc.RealVal(2) = txtLastTemp.Text

        IntCount = 4545                    '4545-4547
        If MDINGN.ModbusWrite(IntCount, 3, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' txtLastTC is converted to Integer here. A non-numeric entry jumps to InvalidInput after
        ' the reals at 4545 have already been written.
        gIntValStruc.IntVal(0) = txtLastTC.Text
        IntCount = 2376                     '2376
        If MDINGN.ModbusWrite(IntCount, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' Both counts go through the unsigned long buffer, and a non-numeric entry ends at
        ' InvalidInput after the first two writes have gone out.
        gUnsignLongValStruc.LongVal(0) = txtWCount1.Text
        gUnsignLongValStruc.LongVal(1) = txtMinWCount1.Text

        IntCount = 4521                    '4521-4522
        If MDINGN.ModbusWrite(IntCount, 2, 16, gULongType, gSwapByte) = False Then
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

    Private Sub TabPage16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage16.Click

    End Sub

    Private Sub btnRefreshD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshD.Click
        ReadOnce()
    End Sub

    Private Sub btnRefreshS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshS.Click
        ReadOnce()
    End Sub

    Private Sub txtHVMonitor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHVMonitor1.TextChanged

    End Sub

    ''' <summary>
    ''' Checking the box starts Timer1 polling every 3000 ms and disables MDINGN.RunTopTimer, so
    ''' this form's timer drives the reads. Unchecking stops Timer1 and re-enables RunTopTimer.
    ''' </summary>
    Private Sub chkAuto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.Click
        If chkAuto1.Checked = True Then
            Timer1.Interval = 3000
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
            ' When gErrDesc is not String.Empty, the setup above is undone and the box is
            ' unchecked. AutoRefresh below still runs once in both cases.
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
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
    ''' Same as chkAuto1 but with a 5000 ms interval. Both boxes share Timer1, so the interval from
    ''' whichever box was clicked last is the one in effect.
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
    ''' Each tick performs one read while an auto-refresh box keeps Timer1 enabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoRefresh()
    End Sub
    Private Sub AutoRefresh()
        ReadOnce()
    End Sub

    ''' <summary>
    ''' Same shutdown as the D and R cancel buttons, and it also disables Timer1 so no further tick
    ''' calls ReadOnce.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        gReadContinue = 0
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = 0
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gReadContinue = 0
        dataRateTimer.Enabled = False
        freezePB.Checked = True
        gRefresh = 0
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The check state is handled in chkAuto1_Click; this handler does nothing.
    ''' </summary>
    Private Sub chkAuto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the unit choices for the selected input type, and btnSubmitAID sends each item's
    ''' position as its value. For example, with input type 3 and Cubic metre chosen,
    ''' cboEUD.SelectedIndex is 3, so IntVal(2) and register 2003 receive 3; choosing Minutes in the
    ''' flow list sends 1 to 2008.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged

        ' Both lists are re-enabled and the flow unit is reset first, so each case only has to
        ' disable what it does not use. An index outside 0 to 5, such as -1, leaves both lists
        ' enabled with their old items.
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"

        Select Case (cboInputTypeD.SelectedIndex)            ' 2001
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"

            Case 1
                ' Each case clears the old items before adding its own, so the new list's indexes
                ' start at 0 and line up with the values the device receives.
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
                ' Setting Text to one of the added item strings selects that item, so a submit
                ' made without touching the combo sends index 0 here.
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
                cboEUD.Items.Add("Custom Units")            '  2007 - CustomEngUnitsD
                cboEUD.Text = "US Gallon"
                ' This is the only case that refills the flow time unit list and leaves it
                ' enabled. In every other case that list shows Not Used from the reset above.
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
            Case 5
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False
        End Select

    End Sub

End Class
