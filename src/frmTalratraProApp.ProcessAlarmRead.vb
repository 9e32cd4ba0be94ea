Imports System.IO.Ports
Imports System.Threading


Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the measurement panel with four device reads in a fixed order: decimal counts,
    ''' measurement types, measured values, then the two unit selections. The unit labels are worked
    ''' out from the combo selections at the end, so they are updated only when all four reads
    ''' return True.
    ''' </summary>
    Public Sub RefreshMeasurementDataAction()
        ' Under On Error Resume Next, a SelectedIndex assignment outside the combo's item range
        ' raises an error that is skipped. That combo keeps its previous selection and the method
        ' carries on.
        On Error Resume Next
        Dim VarIndex As Integer
        Dim VarIndex1 As Integer
        Dim VarIndex2 As Integer
        Dim VarIndex3 As Integer

        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)

        ' Function code 3 requests four holding registers starting at 2051. Their values are later
        ' passed to ShowDecimal with the matching measured value from the 4021 read.
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
            ' The four values are copied into locals because each later read also returns its
            ' result through gIntValStruc. They are only used after the 50108 and 4021 reads have
            ' run.
            VarIndex = gIntValStruc.IntVal(0)
            VarIndex1 = gIntValStruc.IntVal(1)
            VarIndex2 = gIntValStruc.IntVal(2)
            VarIndex3 = gIntValStruc.IntVal(3)
        Else
            ' When a read returns False, the remaining blocks and the unit labels are not updated
            ' and the cursor is restored.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        ' Five values are read from 50108, but slot 0 is not used. Slots 1 to 4 drive measurement
        ' type combos 1 to 4.
        If MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte) Then

            ' A raw value of &HFF (255) selects the combo's last item, not index 255. For example,
            ' a combo with eight items gets SelectedIndex 7. Any other value is used directly as
            ' the index.
            If gIntValStruc.IntVal(1) = &HFF Then
                cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
            Else
                cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
            End If

            If gIntValStruc.IntVal(2) = &HFF Then
                cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
            Else
                cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
            End If

            If gIntValStruc.IntVal(3) = &HFF Then
                cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
            Else
                cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
            End If

            If gIntValStruc.IntVal(4) = &HFF Then
                cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
            Else
                cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
            End If
            ' Each text box copies the combo's displayed text after the selection above. A skipped
            ' out-of-range assignment therefore shows the previous type.
            txtSelectionM1.Text = cbxMeasurementType1.Text
            txtSelectionM2.Text = cbxMeasurementType2.Text
            txtSelectionM3.Text = cbxMeasurementType3.Text
            txtSelectionM4.Text = cbxMeasurementType4.Text
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        ' Function code 4 is the Modbus read input registers request, unlike the function code 3
        ' reads around it. RealVal(n) is formatted with the decimal count read into the matching
        ' local from slot n of the 2051 block.
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
            txtMea1Value.Text = ShowDecimal(gRealValStruc.RealVal(0), VarIndex)
            txtMea2Value.Text = ShowDecimal(gRealValStruc.RealVal(1), VarIndex1)
            txtMea3Value.Text = ShowDecimal(gRealValStruc.RealVal(2), VarIndex2)
            txtMea4Value.Text = ShowDecimal(gRealValStruc.RealVal(3), VarIndex3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' This read must come before the label logic below, because the labels copy the text of
        ' cbxDensityUnit and cbxDetectorLengthUnit.
        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The cursor is restored here because no more device reads follow.
        Cursor = Cursors.Default
        ' Type index 1 takes the density unit text, index 6 shows N/A, and every other index takes
        ' the detector length unit text. For example, index 3 shows the length unit. An &HFF value
        ' mapped to a last item other than 1 or 6 also falls to the length unit.
        If cbxMeasurementType1.SelectedIndex = 1 Then
            lblUnit1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType1.SelectedIndex = 6 Then
            lblUnit1.Text = "N/A"
        Else
            lblUnit1.Text = cbxDetectorLengthUnit.Text
        End If
        If cbxMeasurementType2.SelectedIndex = 1 Then
            lblUnit2.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType2.SelectedIndex = 6 Then
            lblUnit2.Text = "N/A"
        Else
            lblUnit2.Text = cbxDetectorLengthUnit.Text
        End If
        If cbxMeasurementType3.SelectedIndex = 1 Then
            lblUnit3.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType3.SelectedIndex = 6 Then
            lblUnit3.Text = "N/A"
        Else
            lblUnit3.Text = cbxDetectorLengthUnit.Text
        End If
        If cbxMeasurementType4.SelectedIndex = 1 Then
            lblUnit4.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType4.SelectedIndex = 6 Then
            lblUnit4.Text = "N/A"
        Else
            lblUnit4.Text = cbxDetectorLengthUnit.Text
        End If

    End Sub

    ''' <summary>
    ''' Sends the four hold selections and then the four hold values in two separate writes, and
    ''' saves them to flash only if both writes return True.
    ''' </summary>
    Private Sub btnSubmitAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAction.Click
        On Error Resume Next
        ' The comparison with Not True is a comparison with False, so the submit stops when
        ' CheckEngPassword returns False.
        If MDINGN.CheckEngPassword = Not True Then
            Exit Sub
        End If

        Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor

        ' Each hold combo's SelectedIndex is copied into integer slots 0 to 3 and sent to 2351
        ' with function code 16, the Modbus write multiple registers request.
        gIntValStruc.IntVal(0) = cbxHoldDensity.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHoldFlow.SelectedIndex
        gIntValStruc.IntVal(2) = cbxHoldMass.SelectedIndex
        gIntValStruc.IntVal(3) = cbxHoldTemp.SelectedIndex
        ' The empty Then branch means a True result simply falls through to the value block.
        If MDINGN.ModbusWrite(2351, 4, 16, gInttype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' Clearing Err here means the check below only sees errors from the four conversions.
        Err.Clear()
        ' If the text does not convert, for example "abc", CSng raises an error that Resume Next
        ' skips. That slot keeps whatever the buffer held before, and the check after all four
        ' conversions stops the submit.
        gRealValStruc.RealVal(0) = CSng(txtHoldDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtHoldFlow.Text)
        gRealValStruc.RealVal(2) = CSng(txtHoldMass.Text)
        gRealValStruc.RealVal(3) = CSng(txtHoldTemp.Text)
        ' Stopping here happens after the 2351 block has already been written. This click does not
        ' save that block to flash.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The four values go to 4501 with function code 16, in the same order as the hold combos
        ' above.
        If MDINGN.ModbusWrite(4501, 4, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only after both writes returned True and all four conversions
        ' succeeded.
        Call MDINGN.WriteFlash()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Index 0 disables the density value box. The box's text is still converted and sent by
    ''' btnSubmitAction_Click, so non-numeric text in a disabled box still stops the submit.
    ''' </summary>
    Private Sub cbxHoldDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldDensity.SelectedIndexChanged

        If cbxHoldDensity.SelectedIndex = 0 Then
            txtHoldDensity.Enabled = False
        Else
            txtHoldDensity.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the density handler: index 0 disables the flow value box.
    ''' </summary>
    Private Sub cbxHoldFlow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldFlow.SelectedIndexChanged

        If cbxHoldFlow.SelectedIndex = 0 Then
            txtHoldFlow.Enabled = False
        Else
            txtHoldFlow.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the mass value box.
    ''' </summary>
    Private Sub cbxHoldMass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldMass.SelectedIndexChanged

        If cbxHoldMass.SelectedIndex = 0 Then
            txtHoldMass.Enabled = False
        Else
            txtHoldMass.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the temperature value box.
    ''' </summary>
    Private Sub cbxHoldTemp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldTemp.SelectedIndexChanged

        If cbxHoldTemp.SelectedIndex = 0 Then
            txtHoldTemp.Enabled = False
        Else
            txtHoldTemp.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Rereads the alarm tables from the device on demand.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click

        ReadAlm()

    End Sub
    ''' <summary>
    ''' Loads sixteen alarm rows from three reads: integer settings, real thresholds, and a status
    ''' bit mask. btnSubmitArm is enabled only after all three complete without error.
    ''' </summary>
    Private Sub ReadAlm()
        ' With On Error GoTo, any runtime error jumps to ReadFailed, such as an out-of-range
        ' SelectedIndex from bad device data. That path disables btnSubmitArm. A read that returns
        ' False instead leaves btnSubmitArm as it was.
        On Error GoTo ReadFailed
        Cursor = Cursors.WaitCursor

        ' The 64 integer values hold four per alarm in the order source, delay, action, setup.
        ' Alarm n uses slots 4(n-1) to 4(n-1)+3.
        If MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then
            ' For example, alarm 5 starts at slot 16, so its source is slot 16, delay 17, action
            ' 18 and setup 19.
            cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The delay is shown as the raw integer in text form, with no scaling.
            txtActionDelay1.Text = CStr(gIntValStruc.IntVal(1))
            cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxSetup1.SelectedIndex = gIntValStruc.IntVal(3)

            cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            txtActionDelay2.Text = CStr(gIntValStruc.IntVal(5))
            cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            cbxSetup2.SelectedIndex = gIntValStruc.IntVal(7)

            cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            txtActionDelay3.Text = CStr(gIntValStruc.IntVal(9))
            cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            cbxSetup3.SelectedIndex = gIntValStruc.IntVal(11)

            cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            txtActionDelay4.Text = CStr(gIntValStruc.IntVal(13))
            cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            cbxSetup4.SelectedIndex = gIntValStruc.IntVal(15)

            cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            txtActionDelay5.Text = CStr(gIntValStruc.IntVal(17))
            cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            cbxSetup5.SelectedIndex = gIntValStruc.IntVal(19)

            cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            txtActionDelay6.Text = CStr(gIntValStruc.IntVal(21))
            cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            cbxSetup6.SelectedIndex = gIntValStruc.IntVal(23)

            cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            txtActionDelay7.Text = CStr(gIntValStruc.IntVal(25))
            cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            cbxSetup7.SelectedIndex = gIntValStruc.IntVal(27)

            cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            txtActionDelay8.Text = CStr(gIntValStruc.IntVal(29))
            cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            cbxSetup8.SelectedIndex = gIntValStruc.IntVal(31)

            cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            txtActionDelay9.Text = CStr(gIntValStruc.IntVal(33))
            cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            cbxSetup9.SelectedIndex = gIntValStruc.IntVal(35)

            cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            txtActionDelay10.Text = CStr(gIntValStruc.IntVal(37))
            cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            cbxSetup10.SelectedIndex = gIntValStruc.IntVal(39)

            cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            txtActionDelay11.Text = CStr(gIntValStruc.IntVal(41))
            cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            cbxSetup11.SelectedIndex = gIntValStruc.IntVal(43)

            cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            txtActionDelay12.Text = CStr(gIntValStruc.IntVal(45))
            cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            cbxSetup12.SelectedIndex = gIntValStruc.IntVal(47)

            cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            txtActionDelay13.Text = CStr(gIntValStruc.IntVal(49))
            cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            cbxSetup13.SelectedIndex = gIntValStruc.IntVal(51)

            cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            txtActionDelay14.Text = CStr(gIntValStruc.IntVal(53))
            cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            cbxSetup14.SelectedIndex = gIntValStruc.IntVal(55)

            cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            txtActionDelay15.Text = CStr(gIntValStruc.IntVal(57))
            cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            cbxSetup15.SelectedIndex = gIntValStruc.IntVal(59)

            cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            txtActionDelay16.Text = CStr(gIntValStruc.IntVal(61))
            cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            cbxSetup16.SelectedIndex = gIntValStruc.IntVal(63)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        ' The 48 real values hold three per alarm in the order set point, clear point, hold value.
        ' Alarm n starts at slot 3(n-1), so alarm 10 uses slots 27, 28 and 29.
        If MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
            txtSetPoint1.Text = CStr(gRealValStruc.RealVal(0))
            txtClearPoint1.Text = CStr(gRealValStruc.RealVal(1))
            txtHoldValue1.Text = CStr(gRealValStruc.RealVal(2))

            txtSetPoint2.Text = CStr(gRealValStruc.RealVal(3))
            txtClearPoint2.Text = CStr(gRealValStruc.RealVal(4))
            txtHoldValue2.Text = CStr(gRealValStruc.RealVal(5))

            txtSetPoint3.Text = CStr(gRealValStruc.RealVal(6))
            txtClearPoint3.Text = CStr(gRealValStruc.RealVal(7))
            txtHoldValue3.Text = CStr(gRealValStruc.RealVal(8))

            txtSetPoint4.Text = CStr(gRealValStruc.RealVal(9))
            txtClearPoint4.Text = CStr(gRealValStruc.RealVal(10))
            txtHoldValue4.Text = CStr(gRealValStruc.RealVal(11))

            txtSetPoint5.Text = CStr(gRealValStruc.RealVal(12))
            txtClearPoint5.Text = CStr(gRealValStruc.RealVal(13))
            txtHoldValue5.Text = CStr(gRealValStruc.RealVal(14))

            txtSetPoint6.Text = CStr(gRealValStruc.RealVal(15))
            txtClearPoint6.Text = CStr(gRealValStruc.RealVal(16))
            txtHoldValue6.Text = CStr(gRealValStruc.RealVal(17))

            txtSetPoint7.Text = CStr(gRealValStruc.RealVal(18))
            txtClearPoint7.Text = CStr(gRealValStruc.RealVal(19))
            txtHoldValue7.Text = CStr(gRealValStruc.RealVal(20))

            txtSetPoint8.Text = CStr(gRealValStruc.RealVal(21))
            txtClearPoint8.Text = CStr(gRealValStruc.RealVal(22))
            txtHoldValue8.Text = CStr(gRealValStruc.RealVal(23))

            txtSetPoint9.Text = CStr(gRealValStruc.RealVal(24))
            txtClearPoint9.Text = CStr(gRealValStruc.RealVal(25))
            txtHoldValue9.Text = CStr(gRealValStruc.RealVal(26))

            txtSetPoint10.Text = CStr(gRealValStruc.RealVal(27))
            txtClearPoint10.Text = CStr(gRealValStruc.RealVal(28))
            txtHoldValue10.Text = CStr(gRealValStruc.RealVal(29))

            txtSetPoint11.Text = CStr(gRealValStruc.RealVal(30))
            txtClearPoint11.Text = CStr(gRealValStruc.RealVal(31))
            txtHoldValue11.Text = CStr(gRealValStruc.RealVal(32))

            txtSetPoint12.Text = CStr(gRealValStruc.RealVal(33))
            txtClearPoint12.Text = CStr(gRealValStruc.RealVal(34))
            txtHoldValue12.Text = CStr(gRealValStruc.RealVal(35))

            txtSetPoint13.Text = CStr(gRealValStruc.RealVal(36))
            txtClearPoint13.Text = CStr(gRealValStruc.RealVal(37))
            txtHoldValue13.Text = CStr(gRealValStruc.RealVal(38))

            txtSetPoint14.Text = CStr(gRealValStruc.RealVal(39))
            txtClearPoint14.Text = CStr(gRealValStruc.RealVal(40))
            txtHoldValue14.Text = CStr(gRealValStruc.RealVal(41))

            txtSetPoint15.Text = CStr(gRealValStruc.RealVal(42))
            txtClearPoint15.Text = CStr(gRealValStruc.RealVal(43))
            txtHoldValue15.Text = CStr(gRealValStruc.RealVal(44))

            txtSetPoint16.Text = CStr(gRealValStruc.RealVal(45))
            txtClearPoint16.Text = CStr(gRealValStruc.RealVal(46))
            txtHoldValue16.Text = CStr(gRealValStruc.RealVal(47))

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        ' Function code 4 reads one unsigned value into gUIntValStruc, not gIntValStruc. Each of
        ' its low sixteen bits is one alarm's status.
        If MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then
            ' Bit k-1 belongs to alarm k. For example, a value of 5 (binary 101) shows alarms 1
            ' and 3 as Set and the rest as Clear.
            If (gUIntValStruc.IntVal(0) And 1UL) <> 0UL Then
                txtAlarmStatus1.Text = "Set"
            Else
                txtAlarmStatus1.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2UL) <> 0UL Then
                txtAlarmStatus2.Text = "Set"
            Else
                txtAlarmStatus2.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4UL) <> 0UL Then
                txtAlarmStatus3.Text = "Set"
            Else
                txtAlarmStatus3.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8UL) <> 0UL Then
                txtAlarmStatus4.Text = "Set"
            Else
                txtAlarmStatus4.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16UL) <> 0UL Then
                txtAlarmStatus5.Text = "Set"
            Else
                txtAlarmStatus5.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 32UL) <> 0UL Then
                txtAlarmStatus6.Text = "Set"
            Else
                txtAlarmStatus6.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 64UL) <> 0UL Then
                txtAlarmStatus7.Text = "Set"
            Else
                txtAlarmStatus7.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 128UL) <> 0UL Then
                txtAlarmStatus8.Text = "Set"
            Else
                txtAlarmStatus8.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 256UL) <> 0UL Then
                txtAlarmStatus9.Text = "Set"
            Else
                txtAlarmStatus9.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 512UL) <> 0UL Then
                txtAlarmStatus10.Text = "Set"
            Else
                txtAlarmStatus10.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 1024UL) <> 0UL Then
                txtAlarmStatus11.Text = "Set"
            Else
                txtAlarmStatus11.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 2048UL) <> 0UL Then
                txtAlarmStatus12.Text = "Set"
            Else
                txtAlarmStatus12.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 4096UL) <> 0UL Then
                txtAlarmStatus13.Text = "Set"
            Else
                txtAlarmStatus13.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 8192UL) <> 0UL Then
                txtAlarmStatus14.Text = "Set"
            Else
                txtAlarmStatus14.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And 16384UL) <> 0UL Then
                txtAlarmStatus15.Text = "Set"
            Else
                txtAlarmStatus15.Text = "Clear"
            End If
            ' 32768 is bit 15, the last one tested. Bits above it do not affect any status box.
            If (gUIntValStruc.IntVal(0) And 32768UL) <> 0UL Then
                txtAlarmStatus16.Text = "Set"
            Else
                txtAlarmStatus16.Text = "Clear"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' This point is reached only when all three reads returned True and no error jumped to
        ' ReadFailed.
        Cursor = Cursors.Default
        btnSubmitArm.Enabled = True
        Exit Sub
' Leaving btnSubmitArm disabled after an error keeps a submit from starting on a partly loaded
' screen.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
        btnSubmitArm.Enabled = False
    End Sub

    ''' <summary>
    ''' Updates alarm 1's unit label from the source combo's displayed text. The handler also runs
    ''' when ReadAlm sets SelectedIndex, so a refresh updates the label too.
    ''' </summary>
    Private Sub cbxSourceID1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID1.SelectedIndexChanged

        Select Case cbxSourceID1.Text

            Case "Measurement #1"
                ' gApp is used as a 1-based index into the per-measurement unit arrays, so gApp 1
                ' reads element 0.
                lblAlmUnit1.Text = gMeasurementUnit1(gApp - 1)

            Case "Measurement #2"
                lblAlmUnit1.Text = gMeasurementUnit2(gApp - 1)

            Case "Measurement #3"
                lblAlmUnit1.Text = gMeasurementUnit3(gApp - 1)

            Case "Measurement #4"
                lblAlmUnit1.Text = gMeasurementUnit4(gApp - 1)

            ' Text matching none of these cases leaves the label unchanged.
            Case "None"
                lblAlmUnit1.Text = "N/A"

        End Select

    End Sub

    ''' <summary>
    ''' Same mapping as alarm 1, applied to alarm 2's source combo and unit label.
    ''' </summary>
    Private Sub cbxSourceID2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID2.SelectedIndexChanged

        Select Case cbxSourceID2.Text

            Case "Measurement #1"
                lblAlmUnit2.Text = gMeasurementUnit1(gApp - 1)

            Case "Measurement #2"
                lblAlmUnit2.Text = gMeasurementUnit2(gApp - 1)

            Case "Measurement #3"
                lblAlmUnit2.Text = gMeasurementUnit3(gApp - 1)

            Case "Measurement #4"
                lblAlmUnit2.Text = gMeasurementUnit4(gApp - 1)

            Case "None"
                lblAlmUnit2.Text = "N/A"

        End Select

    End Sub

End Class
