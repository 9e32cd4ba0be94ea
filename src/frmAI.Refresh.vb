' Reads one input channel's settings, calibration points, status word and live values from the
' device through MDINGN.ModbusRead and shows them on whichever of six tabs is selected. Each tab
' branch makes four reads in a fixed order, pausing 50 ms between them: eight integers of
' configuration, eleven reals of scaling and calibration, one integer status word, then the live
' reals. Each read is tested for success before the shared buffers gIntValStruc.IntVal or
' gRealValStruc.RealVal are copied into that tab's controls. Each copy therefore happens right
' after its own read and before the next read call. A failed read stops the branch at once, and
' the tab's Submit button is enabled only when all four reads succeed.
Partial Public Class frmAI
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Addresses follow a fixed stride per channel. For analog tab n, the configuration integers
    ''' start at 1 + 10·(n−1), the configuration reals at 3001 + 32·(n−1), the status word at 1 +
    ''' 5·(n−1) and the live reals at 3001 + 6·(n−1); for tab 4 that gives 31, 3097, 16 and 3019.
    ''' The fifth and sixth tabs repeat the same strides from 2001 and 4001, giving 2011, 4033, 2006
    ''' and 4007 for the sixth. The same address can be read with third argument 3 and with 4 and
    ''' land in different controls, so the address alone does not identify a value.
    ''' </summary>
    Private Sub RefreshOne()
        ' A device value outside a combo box's item range is skipped and execution goes on with
        ' the next line, leaving that box on its previous selection with no message. Any other
        ' runtime error, such as a failed read or port Close or Open, goes to RefreshFailed,
        ' which shows it unless auto refresh is on (a timed read only beeps, as AutoRefresh means).
        On Error GoTo RefreshFailed
        ' Every exit path from a selected tab resets the cursor to Default, including the error
        ' handler, so any new early Exit Sub must do the same.
        Cursor = Cursors.WaitCursor
        'AI 1
        If TabControl1.SelectedTab Is TabPage1 Then
            ' The eight integers map by position into the input type, other source, unit, other
            ' unit, manual, calibration, calibration point and flow time unit controls. Index
            ' values go straight into SelectedIndex, so each combo box's item order must match the
            ' numbers the device sends, with 0 selecting the first item.
            If MDINGN.ModbusRead(1, 8, 3, gInttype, gSwapByte) Then
                cboInputType1.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSource1.Text = gIntValStruc.IntVal(1)
                cboEU1.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEU1.Text = gIntValStruc.IntVal(3)
                cbxManual1.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibration1.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPoint1.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnit1.SelectedIndex = gIntValStruc.IntVal(7)

            Else
                ' Only a failure of this first read, and only on the first three tabs, also closes
                ' and reopens the serial port with a 100 ms gap. The later reads, and the first
                ' read on the other tabs, just beep, restore the cursor and leave. If Close or
                ' Open throws, control goes to the error handler instead.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' clear Modbus output buffer
                MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                ' The port is reopened before leaving so the next refresh can read again; the
                ' failed read itself is not retried here.
                MDINGN.MySerialPort.Open()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' This test sees whatever selection the box now holds, which is the previous one if
            ' the device value was out of range and skipped. Index 0 also meets the next test, so
            ' the flow unit text is set again there.
            If cboInputType1.SelectedIndex = 0 Then
                cboEU1.Text = "Not Used"
                cbxFlowTimeUnit1.Text = "Not Used"
            End If
            ' If Platform is Flow , EUMFlow
            If cboInputType1.SelectedIndex <> 3 Then
                ' The flow time unit text is covered for every input type except index 3; with
                ' type 2, for example, the device's flow unit index applied above ends up hidden
                ' behind this text.
                cbxFlowTimeUnit1.Text = "Not Used"
            End If

            ' These 50 ms pauses run on the calling thread, so one refresh blocks the form for at
            ' least 150 ms plus the time of the four reads.
            Threading.Thread.Sleep(50)
            ' Eleven reals, by position: min and max volt, min and max value, manual value, then
            ' three pairs of engineering-unit and raw calibration points (min, mid, max). A
            ' failure here leaves the integer controls already updated and everything below still
            ' showing the previous refresh.
            If MDINGN.ModbusRead(3001, 11, 3, gRealtype, gSwapByte) Then
                txtMinVolt1.Text = gRealValStruc.RealVal(0)
                txtMaxVolt1.Text = gRealValStruc.RealVal(1)
                txtMinValue1.Text = gRealValStruc.RealVal(2)
                txtMaxValue1.Text = gRealValStruc.RealVal(3)
                txtManualValue1.Text = gRealValStruc.RealVal(4)
                txtEUMinValue1.Text = gRealValStruc.RealVal(5)
                ' Raw calibration values are shown with exactly three decimals, so 4.0012 becomes
                ' "4.001" and 20 becomes "20.000". The other reals use the default conversion of
                ' the number to text.
                txtRawMinValue1.Text = Format(gRealValStruc.RealVal(6), "0.000")
                txtEUMidValue1.Text = gRealValStruc.RealVal(7)
                txtRawMidValue1.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValue1.Text = gRealValStruc.RealVal(9)
                txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            ' A single status word for this channel, whose bits are turned into a comma-separated
            ' text below.
            If MDINGN.ModbusRead(1, 1, 4, gInttype, gSwapByte) Then
                txtStatus1.Text = ""
                ' Bit 1 picks the leading word, so the text always starts with Manual or Live and
                ' the clearing above is overwritten either way; And yields a number that If treats
                ' as True when nonzero. For example 35 = 1 + 2 + 32 gives "Manual, In Calibration,
                ' High Alarm", and 0 gives just "Live".
                If gIntValStruc.IntVal(0) And 1 Then txtStatus1.Text = "Manual" Else txtStatus1.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatus1.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatus1.Text = txtStatus1.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatus1.Text = txtStatus1.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatus1.Text = txtStatus1.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatus1.Text = txtStatus1.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatus1.Text = txtStatus1.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatus1.Text = txtStatus1.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatus1.Text = txtStatus1.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatus1.Text = txtStatus1.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatus1.Text = txtStatus1.Text & ", Out of Range"
                ' Bit 2048 is tested last, after 16384, so 18432 = 16384 + 2048 reads "Live, Out
                ' of Range, Undefined". Bits 8, 256 and 2048 all add the same word, and bits 512,
                ' 1024 and 4096 add nothing.
                If gIntValStruc.IntVal(0) And 2048 Then txtStatus1.Text = txtStatus1.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            ' Three live reals at 3001 with argument 4: live value, current value and raw value,
            ' the raw one again with three decimals.
            If MDINGN.ModbusRead(3001, 3, 4, gRealtype, gSwapByte) Then
                txtLiveValue1.Text = gRealValStruc.RealVal(0)
                txtCurrentValue1.Text = gRealValStruc.RealVal(1)
                txtRawValue1.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' This is reached only after all four reads succeeded, so Submit becomes usable only
            ' with a full set of values on screen; nothing in this method disables it on a failed
            ' refresh.
            btnSubmitAI1.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub


            'AI2
        ElseIf TabControl1.SelectedTab Is TabPage2 Then

            ' The second tab uses the same sequence and field layout as the first, shifted by the
            ' channel strides to 11, 3033, 6 and 3007.
            If MDINGN.ModbusRead(11, 8, 3, gInttype, gSwapByte) Then
                cboInputType2.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSource2.Text = gIntValStruc.IntVal(1)
                cboEU2.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEU2.Text = gIntValStruc.IntVal(3)
                cbxManual2.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibration2.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPoint2.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnit2.SelectedIndex = gIntValStruc.IntVal(7)
                cbxFlowTimeUnit2.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' clear Modbus output buffer
                MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            If cboInputType2.SelectedIndex = 0 Then
                cboEU2.Text = "Not Used"
                cbxFlowTimeUnit2.Text = "Not Used"
            End If
            If cboInputType2.SelectedIndex <> 3 Then
                cbxFlowTimeUnit2.Text = "Not Used"
            End If

            Threading.Thread.Sleep(50)
            ' 3033 = 3001 + 32, one stride of eleven two-register reals past the first channel's
            ' block.
            If MDINGN.ModbusRead(3033, 11, 3, gRealtype, gSwapByte) Then
                txtMinVolt2.Text = gRealValStruc.RealVal(0)
                txtMaxVolt2.Text = gRealValStruc.RealVal(1)
                txtMinValue2.Text = gRealValStruc.RealVal(2)
                txtMaxValue2.Text = gRealValStruc.RealVal(3)
                txtManualValue2.Text = gRealValStruc.RealVal(4)
                txtEUMinValue2.Text = gRealValStruc.RealVal(5)

                txtRawMinValue2.Text = Format(gRealValStruc.RealVal(6), "0.000")

                txtEUMidValue2.Text = gRealValStruc.RealVal(7)
                txtRawMidValue2.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValue2.Text = gRealValStruc.RealVal(9)
                txtRawMaxValue2.Text = Format(gRealValStruc.RealVal(10), "0.000")

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Threading.Thread.Sleep(50)
            ' The status word is at 6, five above the first channel's 1.
            If MDINGN.ModbusRead(6, 1, 4, gInttype, gSwapByte) Then
                txtStatus2.Text = ""
                If gIntValStruc.IntVal(0) And 1 Then txtStatus2.Text = "Manual" Else txtStatus2.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatus2.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatus2.Text = txtStatus2.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatus2.Text = txtStatus2.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatus2.Text = txtStatus2.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatus2.Text = txtStatus2.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatus2.Text = txtStatus2.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatus2.Text = txtStatus2.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatus2.Text = txtStatus2.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatus2.Text = txtStatus2.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatus2.Text = txtStatus2.Text & ", Out of Range"
                If gIntValStruc.IntVal(0) And 2048 Then txtStatus2.Text = txtStatus2.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(3007, 3, 4, gRealtype, gSwapByte) Then
                txtLiveValue2.Text = gRealValStruc.RealVal(0)
                txtCurrentValue2.Text = gRealValStruc.RealVal(1)
                txtRawValue2.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            btnSubmitAI2.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
            'AI3
        ElseIf TabControl1.SelectedTab Is TabPage3 Then

            ' The third tab follows the same pattern at 21, 3065, 11 and 3013.
            If MDINGN.ModbusRead(21, 8, 3, gInttype, gSwapByte) Then
                cboInputType3.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSource3.Text = gIntValStruc.IntVal(1)
                cboEU3.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEU3.Text = gIntValStruc.IntVal(3)
                cbxManual3.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibration3.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPoint3.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnit3.SelectedIndex = gIntValStruc.IntVal(7)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' clear Modbus output buffer
                MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            If cboInputType3.SelectedIndex = 0 Then
                cboEU3.Text = "Not Used"
                cbxFlowTimeUnit3.Text = "Not Used"
            End If
            If cboInputType3.SelectedIndex <> 3 Then
                cbxFlowTimeUnit3.Text = "Not Used"
            End If

            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(3065, 11, 3, gRealtype, gSwapByte) Then
                txtMinVolt3.Text = gRealValStruc.RealVal(0)
                txtMaxVolt3.Text = gRealValStruc.RealVal(1)
                txtMinValue3.Text = gRealValStruc.RealVal(2)
                txtMaxValue3.Text = gRealValStruc.RealVal(3)
                txtManualValue3.Text = gRealValStruc.RealVal(4)
                txtEUMinValue3.Text = gRealValStruc.RealVal(5)

                txtRawMinValue3.Text = Format(gRealValStruc.RealVal(6), "0.000")

                txtEUMidValue3.Text = gRealValStruc.RealVal(7)
                txtRawMidValue3.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValue3.Text = gRealValStruc.RealVal(9)
                txtRawMaxValue3.Text = Format(gRealValStruc.RealVal(10), "0.000")

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(11, 1, 4, gInttype, gSwapByte) Then
                txtStatus3.Text = ""
                If gIntValStruc.IntVal(0) And 1 Then txtStatus3.Text = "Manual" Else txtStatus3.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatus3.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatus3.Text = txtStatus3.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatus3.Text = txtStatus3.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatus3.Text = txtStatus3.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatus3.Text = txtStatus3.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatus3.Text = txtStatus3.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatus3.Text = txtStatus3.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatus3.Text = txtStatus3.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatus3.Text = txtStatus3.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatus3.Text = txtStatus3.Text & ", Out of Range"
                If gIntValStruc.IntVal(0) And 2048 Then txtStatus3.Text = txtStatus3.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(3013, 3, 4, gRealtype, gSwapByte) Then
                txtLiveValue3.Text = gRealValStruc.RealVal(0)
                txtCurrentValue3.Text = gRealValStruc.RealVal(1)
                txtRawValue3.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            btnSubmitAI3.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
            'AI4
        ElseIf TabControl1.SelectedTab Is TabPage4 Then
            ' The fourth tab reads at 31, 3097, 16 and 3019; unlike the first three tabs, a failed
            ' first read here does not close and reopen the serial port.
            If MDINGN.ModbusRead(31, 8, 3, gInttype, gSwapByte) Then
                cboInputType4.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSource4.Text = gIntValStruc.IntVal(1)
                cboEU4.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEU4.Text = gIntValStruc.IntVal(3)
                cbxManual4.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibration4.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPoint4.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnit4.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If cboInputType4.SelectedIndex = 0 Then
                cboEU4.Text = "Not Used"
                cbxFlowTimeUnit4.Text = "Not Used"
            End If
            If cboInputType4.SelectedIndex <> 3 Then
                cbxFlowTimeUnit4.Text = "Not Used"
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(3097, 11, 3, gRealtype, gSwapByte) Then
                txtMinVolt4.Text = gRealValStruc.RealVal(0)
                txtMaxVolt4.Text = gRealValStruc.RealVal(1)
                txtMinValue4.Text = gRealValStruc.RealVal(2)
                txtMaxValue4.Text = gRealValStruc.RealVal(3)
                txtManualValue4.Text = gRealValStruc.RealVal(4)
                txtEUMinValue4.Text = gRealValStruc.RealVal(5)

                txtRawMinValue4.Text = Format(gRealValStruc.RealVal(6), "0.000")

                txtEUMidValue4.Text = gRealValStruc.RealVal(7)
                txtRawMidValue4.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValue4.Text = gRealValStruc.RealVal(9)
                txtRawMaxValue4.Text = Format(gRealValStruc.RealVal(10), "0.000")

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(16, 1, 4, gInttype, gSwapByte) Then
                txtStatus4.Text = ""
                If gIntValStruc.IntVal(0) And 1 Then txtStatus4.Text = "Manual" Else txtStatus4.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatus4.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatus4.Text = txtStatus4.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatus4.Text = txtStatus4.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatus4.Text = txtStatus4.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatus4.Text = txtStatus4.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatus4.Text = txtStatus4.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatus4.Text = txtStatus4.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatus4.Text = txtStatus4.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatus4.Text = txtStatus4.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatus4.Text = txtStatus4.Text & ", Out of Range"
                If gIntValStruc.IntVal(0) And 2048 Then txtStatus4.Text = txtStatus4.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(3019, 3, 4, gRealtype, gSwapByte) Then
                txtLiveValue4.Text = gRealValStruc.RealVal(0)
                txtCurrentValue4.Text = gRealValStruc.RealVal(1)
                txtRawValue4.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            btnSubmitAI4.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub


        ElseIf TabControl1.SelectedTab Is TabPage5 Then
            ' The fifth tab uses the analog layout from base addresses 2001 and 4001. Its
            ' configuration integers and status word both start at 2001, and its reals start at
            ' 4001 for both reads, told apart only by the third argument 3 or 4.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then
                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSourceD.Text = gIntValStruc.IntVal(1)
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEUD.Text = gIntValStruc.IntVal(3)
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If cboInputTypeD.SelectedIndex = 0 Then
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            If cboInputTypeD.SelectedIndex <> 3 Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) Then
                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                txtRawMinValueD.Text = Format(gRealValStruc.RealVal(6), "0.000")
                txtEUMidValueD.Text = gRealValStruc.RealVal(7)
                txtRawMidValueD.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValueD.Text = gRealValStruc.RealVal(9)
                txtRawMaxValueD.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) Then
                txtStatusD.Text = ""
                If gIntValStruc.IntVal(0) And 1 Then txtStatusD.Text = "Manual" Else txtStatusD.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatusD.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatusD.Text = txtStatusD.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatusD.Text = txtStatusD.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatusD.Text = txtStatusD.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatusD.Text = txtStatusD.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatusD.Text = txtStatusD.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatusD.Text = txtStatusD.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatusD.Text = txtStatusD.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatusD.Text = txtStatusD.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatusD.Text = txtStatusD.Text & ", Out of Range"
                If gIntValStruc.IntVal(0) And 2048 Then txtStatusD.Text = txtStatusD.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) Then
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
            ' RTD 
        ElseIf TabControl1.SelectedTab Is TabPage6 Then
            ' The sixth tab differs from the others in four ways. The eighth integer sets the wire
            ' type box instead of a flow time unit, and only the unit text is blanked for input
            ' type 0. Raw values show one decimal, and the live read returns two reals, live and
            ' raw, with no current value.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then
                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                txtInputOtherSourceR.Text = gIntValStruc.IntVal(1)
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                txtInputOtherEUR.Text = gIntValStruc.IntVal(3)
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If cboInputTypeR.SelectedIndex = 0 Then
                cboEUR.Text = "Not Used"
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)
                txtMinValueR.Text = gRealValStruc.RealVal(2)
                txtMaxValueR.Text = gRealValStruc.RealVal(3)
                txtManualValueR.Text = gRealValStruc.RealVal(4)
                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
                ' One decimal here, so 100.06 becomes "100.1".
                txtRawMinValueR.Text = Format(gRealValStruc.RealVal(6), "0.0")
                txtEUMidValueR.Text = gRealValStruc.RealVal(7)
                txtRawMidValueR.Text = Format(gRealValStruc.RealVal(8), "0.0")
                txtEUMaxValueR.Text = gRealValStruc.RealVal(9)
                txtRawMaxValueR.Text = Format(gRealValStruc.RealVal(10), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then
                txtStatusR.Text = ""
                If gIntValStruc.IntVal(0) And 1 Then txtStatusR.Text = "Manual" Else txtStatusR.Text = "Live"
                If gIntValStruc.IntVal(0) And 2 Then txtStatusR.Text &= ", In Calibration"
                If gIntValStruc.IntVal(0) And 4 Then txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
                If gIntValStruc.IntVal(0) And 8 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 16 Then txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
                If gIntValStruc.IntVal(0) And 32 Then txtStatusR.Text = txtStatusR.Text & ", High Alarm"
                If gIntValStruc.IntVal(0) And 64 Then txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
                If gIntValStruc.IntVal(0) And 128 Then txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
                If gIntValStruc.IntVal(0) And 256 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
                If gIntValStruc.IntVal(0) And 8192 Then txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
                If gIntValStruc.IntVal(0) And 16384 Then txtStatusR.Text = txtStatusR.Text & ", Out of Range"
                If gIntValStruc.IntVal(0) And 2048 Then txtStatusR.Text = txtStatusR.Text & ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            ' A count of 2 at 4007 = 4001 + 6 keeps the same stride as the live reads of the
            ' analog tabs but returns one value fewer.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Unlike the other branches this one has no Exit Sub; it falls through to the one
            ' after End If, which has the same effect.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default
        End If
        ' This keeps normal flow out of the handler below. A tab outside the six reaches here with
        ' no read and without the cursor reset that the branches do.
        Exit Sub

RefreshFailed:
        ' Resume Next continues with the statement after the one that threw, inside the same
        ' branch, so the remaining fields, the later reads and the Submit button are still
        ' handled.
        If TypeOf Err.GetException() Is System.ArgumentOutOfRangeException Then Resume Next
        ' Any other error ends the refresh here. Later fields keep their old values, the Submit
        ' button is not enabled by this call, and the serial port stays in whatever state the
        ' failing call left it.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        ' Err.Description is the text of the error that brought control here; with gRefresh set,
        ' the beep above is the only sign.
        If Not gRefresh Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)


    End Sub

End Class
