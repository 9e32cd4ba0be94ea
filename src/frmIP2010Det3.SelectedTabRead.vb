Imports System.Net.IPAddress
Imports System.Math

Partial Public Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the settings or live values shown on whichever tab of TabControl2 is selected, one
    ''' Modbus request at a time. The first failed request beeps, restores the cursor and leaves the
    ''' method. Fields filled by earlier requests then show new values, while later fields keep what
    ''' they showed before. That tab's submit button is not enabled by this call. A selected tab
    ''' with no branch here only gets the cursor reset at the end.
    ''' </summary>
    Private Sub ReadOnce()
        ' Any runtime error is skipped and execution carries on with the next statement. A
        ' register value outside a combo box's item range, or text that cannot be converted for a
        ' bit test, leaves that one control unchanged instead of stopping the read.
        On Error Resume Next
        ' The wait cursor is set before the selected tab is tested, so it shows during every
        ' branch. Each failure path sets Default itself before Exit Sub, because leaving early
        ' skips the reset at the bottom of the method. A successful branch resets it near its own
        ' end, and the reset after the tab tests repeats that.
        Me.Cursor = Cursors.WaitCursor
        ' Tabs are compared by reference with Is, so at most one branch runs per call. Each branch
        ' sends its reads in the order written and stops at the first one that returns False. The
        ' order of reads therefore decides which fields can be left showing old values after a
        ' failure: earlier reads in a branch are always refreshed first.
        If TabControl2.SelectedTab Is TabPage2 Then
            ' The fourth argument picks the buffer that is filled: 2 for gIntValStruc, 0 for
            ' gRealValStruc, 4 for gUnsignLongValStruc. The second argument is the number of
            ' values. Addresses across this method line up as one register per integer and two per
            ' real or unsigned long. Values are copied out straight after each call, before the
            ' next read fills the same buffer again.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) Then 'DYNAMIC TRACKING
                ' The register value is used directly as the list position, so 0 selects the first
                ' item and 1 the second. A value at or beyond the item count raises an error that
                ' is skipped. The combo then keeps its earlier selection, while the text box on
                ' the next line still updates.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' IntVal(1) is register 2142. The integer becomes its decimal text by implicit
                ' conversion, so 25 shows as "25". No range check is made before display.
                txtDynamicTC.Text = gIntValStruc.IntVal(1)
            Else
                ' This failure path is repeated after every read in the method. Resetting the
                ' cursor here matters because Exit Sub skips the reset at the bottom. The beep is
                ' the only sign of the failure, since no message or status text is set on any
                ' failure path.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Keeps a short gap between consecutive requests on the serial link; the reads below
            ' are spaced by the same 10 ms pause.
            Threading.Thread.Sleep(10)
            ' Two integers at 2145 and 2146 are read. Registers 2143 and 2144, between this block
            ' and the previous one, are not read anywhere in this method.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) Then 'DENSITY, FLOW TIME CONSTANT
                ' IntVal(0) is register 2145 and IntVal(1) below is 2146, both shown as plain
                ' decimal text.
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                ' If this read fails, the dynamic tracking combo and time constant already show
                ' the values read just above. The density and flow boxes keep whatever they showed
                ' before.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Three integers at 2151, 2152 and 2153 are read. The first two fill text boxes and
            ' the third picks the X-ray threshold item. Registers 2147 to 2150 are skipped by this
            ' method.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) Then 'DYNAMIC THRESHOLD HOLD
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                ' Register 2153. An out-of-range index here is skipped like any other, so the two
                ' hold text boxes above still show their new values.
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' One real at 4211; the safeguard threshold below starts two registers after 4213, at
            ' 4215.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) Then 'DYNAMIC THRESHOLD
                ' The fourth argument selects the real buffer, so the value comes from
                ' gRealValStruc and not gIntValStruc. The number becomes text by the default
                ' conversion, which follows the current culture for the decimal separator. For
                ' example, 0.5 may show as "0.5" or "0,5".
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Registers 4213 and 4214, which lie between the two thresholds, are not read anywhere
            ' in this method.
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) Then 'SAFEGUARD THRESHOLD
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Seven integers span 2371 to 2377, and IntVal(2), register 2373, is not shown.
            ' IntVal(5) is register 2376, which the diagnostics tab reads on its own as the last
            ' TC.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) Then 'HV0, HV1,wire type
                ' Register 2371. The diagnostics tab reads this register again, together with
                ' 2372, to decide the asterisk on its HV 1 labels.
                cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
                ' Register 2372. It is the value behind the HV 2 label asterisk on the diagnostics
                ' tab.
                cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
                ' IntVal(3) is register 2374. The RTD tab writes the same combo from register
                ' 2018, so whichever tab was read last decides what the combo shows.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)

                ' IntVal(4) is register 2375, used as a list position like the other combo values.
                cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4)
                ' Register 2376, shown as the decimal text of the integer.
                txtLastTC.Text = gIntValStruc.IntVal(5)
                ' Register 2377, the last of the seven integers in this block.
                txtCALSTDTime.Text = gIntValStruc.IntVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Seven reals at two registers each cover 4541 to 4554. RealVal(2) starts at 4545,
            ' where the diagnostics tab's HV control block begins. RealVal(5) starts at 4541 + 2 ×
            ' 5 = 4551.
            If MDINGN.ModbusRead(4541, 7, 3, gRealtype, gSwapByte) Then 'Live HV0, HV1
                ' Registers 4541 and 4543 hold the live values for the two HV channels. Both are
                ' filled even when the second channel is absent, because this block read is not
                ' gated by the two flags.
                txtHVValue0.Text = gRealValStruc.RealVal(0)
                ' RealVal(1) is register 4543. Without the second channel its label is disabled
                ' further down, but this box is still filled.
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                ' Register 4545. The diagnostics tab shows the same register as txtLasHVControl1D.
                txtLasHV0Ctrl.Text = gRealValStruc.RealVal(2)
                ' RealVal(3) at 4547 and RealVal(4) at 4549 also appear on the diagnostics tab, as
                ' txtLastHV0StepD and txtLastTempD, from its four-value read starting at 4545.
                txtLastHV0Step.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)
                ' Register 4551. When both flags are set, the separate read of 4551 further down
                ' writes this box again, so it is filled from two reads of the same register.
                txtLasHV1Ctrl.Text = gRealValStruc.RealVal(5)
                ' Register 4553 is the last real of the block. It is written again under the
                ' flags, like the box above.
                txtAGCHVStabThres.Text = gRealValStruc.RealVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' The two count registers are unsigned longs two addresses apart: 4523 here and 4521
            ' below. They match LongVal(1) and LongVal(0) of the single read of 4521 on the
            ' diagnostics tab.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) Then 'THRESHOLD, MIN COUNT,LAST EVENT COUNT
                ' One unsigned long spanning two registers is read from 4523 into
                ' gUnsignLongValStruc. The count is shown as decimal text.
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) Then 'THRESHOLD, WELL COUNT,LAST EVENT COUNT
                ' Register 4521 is read as a single unsigned long. The diagnostics tab gets this
                ' pair with one two-value request; here each value has its own request and its own
                ' failure exit.
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ''2011-14-7 for interface pro INIT trap
            If bDetExist And bInterfacePROType Then
                ' The second detector channel is read only when both flags are set.
                Threading.Thread.Sleep(10)
                ' Five unsigned longs cover 4529 to 4538.
                If MDINGN.ModbusRead(4529, 5, 3, gULongType, gSwapByte) Then 'Last Event
                    ' Register 4529. The other values follow at two-register steps, 4531, 4533,
                    ' 4535 and 4537, so LongVal(4) is 4529 + 2 × 4 = 4537.
                    txtLastAWinCnt0.Text = gUnsignLongValStruc.LongVal(0)
                    txtLAstATailCnt0.Text = gUnsignLongValStruc.LongVal(1)
                    ' LongVal(2) at 4533 and LongVal(3) at 4535 hold the second channel's pair,
                    ' matching LongVal(0) and LongVal(1) for the first.
                    txtLastAWinCnt1.Text = gUnsignLongValStruc.LongVal(2)
                    txtLastATailCnt1.Text = gUnsignLongValStruc.LongVal(3)
                    ' Register 4537, the last value of the event block.
                    txtLastStabCnt.Text = gUnsignLongValStruc.LongVal(4)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(10)
                ' Four unsigned longs cover 4561 to 4568.
                If MDINGN.ModbusRead(4561, 4, 3, gULongType, gSwapByte) Then ''AGC Fast
                    ' Registers 4561, 4563, 4565 and 4567 fill the four AGC boxes in that order.
                    txtAGCFastHVThres.Text = gUnsignLongValStruc.LongVal(0)
                    txtAGCLowEvtLimit.Text = gUnsignLongValStruc.LongVal(1)
                    txtAGCTime.Text = gUnsignLongValStruc.LongVal(2)
                    ' Register 4567. If this request fails, none of the four AGC boxes changes,
                    ' because the values are copied only on success.
                    txtAGCExtraWinCnt.Text = gUnsignLongValStruc.LongVal(3)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(10)
                ' Two reals at 4551 and 4553 are the same registers as RealVal(5) and RealVal(6)
                ' of the 4541 block: 4541 + 2 × 5 = 4551 and 4541 + 2 × 6 = 4553. txtLasHV1Ctrl
                ' and txtAGCHVStabThres are therefore written twice from the same addresses.
                If MDINGN.ModbusRead(4551, 2, 3, gRealtype, gSwapByte) Then ''HV1
                    txtLasHV1Ctrl.Text = gRealValStruc.RealVal(0)
                    ' Register 4553. This is the last read on this tab, so once it succeeds every
                    ' field of the tab has been refreshed.
                    txtAGCHVStabThres.Text = gRealValStruc.RealVal(1)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            Else
                ' Without a second channel the HV1 and AGC fields are not read, so their labels
                ' and cbxHV1 are disabled. The text left in those boxes comes from the 4541 block
                ' or from an earlier read.
                lblLasHV1Ctrl.Enabled = False
                ' Only labels and cbxHV1 are changed here. The matching text boxes are left
                ' enabled and keep their contents.
                lblLastATailCnt0.Enabled = False
                lblLAstATailCnt1.Enabled = False
                lblLastAWinCnt0.Enabled = False
                lblLastAWinCnt1.Enabled = False
                lblLastStabCnt.Enabled = False
                lblForceHV1.Enabled = False
                cbxHV1.Enabled = False
                lblHVValue1.Enabled = False
                lblAGCTime.Enabled = False
                lblAGCFastHVThres.Enabled = False
                lblAGCLowEvtLimit.Enabled = False
                lblAGCExtraWinCnt.Enabled = False
                lblAGCHVStabThres.Enabled = False
            End If
            ' This point is reached only when every read above succeeded. The cursor is reset
            ' before the buttons are enabled.
            Me.Cursor = Cursors.Default
            ' Submit buttons are enabled only after every read on this tab succeeded, since each
            ' failure path exits before this point.
            btnSubmitHVC.Enabled = True
            ' Both submit buttons are enabled together on the same success path. They are not
            ' enabled when the tab is read only partly.
            btnSubmitDet.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage3 Then
            ' Eleven integer settings span 2121 to 2131, one register each, mapped in order onto
            ' the input and unit combo boxes.
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) Then 'SENSOR INPUT1-6,EU1-5,HV Setting, temp wire, X ray threshold
                ' Registers 2121 to 2131 map in order, from IntVal(0) at 2121 for the density
                ' input to IntVal(10) at 2131 for the pressure unit. Each index is applied on its
                ' own, so one out-of-range value leaves only that combo unchanged.
                cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
                cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
                cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
                cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
                ' IntVal(4) to IntVal(7) are registers 2125 to 2128, the volume and time units for
                ' flow and mass.
                cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
                cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
                cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
                cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
                ' IntVal(8) to IntVal(10) are registers 2129 to 2131, the temperature, density and
                ' pressure units.
                cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(9)
                cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Five reals at two registers each cover 4201 to 4210; the next block read starts at
            ' 4211.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) Then 'Manual Density, Temp Press,Flow,Mass rate
                ' Register 4201. The other four follow at 4203, 4205, 4207 and 4209.
                txtManualDensity.Text = gRealValStruc.RealVal(0)
                txtManualTemp.Text = gRealValStruc.RealVal(1)
                txtManualPressure.Text = gRealValStruc.RealVal(2)
                txtManualFlow.Text = gRealValStruc.RealVal(3)
                ' RealVal(4) is 4201 + 2 × 4 = 4209, the last real of the block.
                txtManualMass.Text = gRealValStruc.RealVal(4)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' The third argument is 4 for the live readings and 3 for the stored settings
            ' throughout this method. 4007 is the first live value of the RTD input, the same
            ' start as the RTD tab's live read.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then 'RTD value for RTD selected as Temp
                ' A single live real from 4007 is shown here in txtRTDTemp. The RTD tab puts the
                ' same register into txtLiveValueR.
                txtRTDTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Register 2013 is IntVal(2) of the RTD tab's block at 2011, the value that tab uses
            ' as cboEUR's index. The unit label here therefore follows the same setting.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then 'RTD/Temp Unit
                ' Only 0 and 1 change the label; any other value leaves the previous unit text.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        ' 0 shows Fahrenheit.
                        lblRTDUnit.Text = "°F"
                    ' 1 shows Celsius.
                    Case 1
                        lblRTDUnit.Text = "°C"
                End Select
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            ' The RTD parameter branch enables this same button, so TabPage3 and TabPage5 share
            ' btnSubmitDet1.
            btnSubmitDet1.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage5 Then
            'RTD parameter
            RefreshOne()
            ' The cursor is reset and btnSubmitDet1 enabled once RefreshOne returns; nothing here
            ' checks whether its reads succeeded.
            Me.Cursor = Cursors.Default
            ' This is the same btnSubmitDet1 that the TabPage3 branch enables after its own reads
            ' succeed.
            btnSubmitDet1.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage14 Then 'RVN
            ' Eight integers from 2001, one register each; IntVal(1) and IntVal(3) are not shown.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then 'INPUT TYPE, EU
                ' Register 2001. The shown values come from 2001, 2003, 2005, 2006, 2007 and 2008
                ' in that order; 2002 and 2004 are read but not shown.
                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                ' IntVal(4) to IntVal(7) are registers 2005 to 2008. Each is used directly as a
                ' list position.
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Overrides the shown text after the indices are set. Input type 0 shows "Not Used"
            ' for both the unit and the flow time unit. Any type other than 3 shows "Not Used" for
            ' the flow time unit, so the second check also covers type 0 for that box.
            If cboInputTypeD.SelectedIndex = 0 Then
                ' The test reads SelectedIndex after it was set above. If that assignment failed,
                ' the previous selection decides. For type 0, both boxes get "Not Used" here, and
                ' the next check sets the flow time unit again.
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            ' For example, type 3 keeps the item chosen by IntVal(7), while type 1 or 2 replaces
            ' only the flow time unit text and leaves cboEUD on its register item.
            If cboInputTypeD.SelectedIndex <> 3 Then
                ' Type 3 is the only input type for which cbxFlowTimeUnitD keeps its
                ' register-driven item.
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            Threading.Thread.Sleep(10)
            ' Eleven reals cover 4001 to 4022. Raw values are rounded to three decimals, so
            ' 1.23456 shows as "1.235". The other values use the default number-to-text
            ' conversion.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) Then 'FLOAT PARAMETER
                ' Register 4001. The remaining reals follow two registers apart, up to RealVal(10)
                ' at 4001 + 2 × 10 = 4021.
                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                ' RealVal(4) is register 4009, the manual value, shown with the default conversion
                ' like the limits above it.
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' Register 4013. "0.000" always gives three decimals and at least one digit before
                ' the point, so 0.5 shows as "0.500" and 12 as "12.000".
                txtRawMinValueD.Text = Format(gRealValStruc.RealVal(6), "0.000")
                txtEUMidValueD.Text = gRealValStruc.RealVal(7)
                ' Register 4017, in the same three-decimal form. The third raw point at 4021 below
                ' is formatted the same way.
                txtRawMidValueD.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValueD.Text = gRealValStruc.RealVal(9)
                txtRawMaxValueD.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' This is the input's status word. Bit 1 chooses between "Manual" and "Live", which
            ' always comes first. Each other tested bit appends ", " and its label in the order of
            ' the checks, not in bit order. For example 19 (1 + 2 + 16) gives "Manual, In
            ' Calibration, Low Alarm" and 0 gives "Live". 18432 (2048 + 16384) gives "Live, Out of
            ' Range, Undefined". Bits not tested here add nothing.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) Then 'ANALOG INPUT  STATUS
                ' The box is cleared first, but the If just below always assigns "Manual" or
                ' "Live". The box is therefore never left empty after a successful read.
                txtStatusD.Text = ""
                ' IntVal(0) is tested once per bit with And. Any number of flags can be set at
                ' once, and each one adds its own label.
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And 4) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", I/O Failed"
                End If
                ' Bit 8 is one of three bits labelled "Undefined", with 256 and 2048. For example,
                ' 264 (8 + 256) gives "Live, Undefined, Undefined".
                If (gIntValStruc.IntVal(0) And 8) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 16) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 32) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 64) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 128) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                ' The checks run 8192, then 16384, then 2048. For 26624 (2048 + 8192 + 16384), the
                ' text is "Live, Use Default Value, Out of Range, Undefined". Bits 512, 1024 and
                ' 4096 have no check.
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Three live reals sit at 4001, 4003 and 4005. The RTD input's live values follow at
            ' 4007, which is 4001 + 2 × 3.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) Then
                ' Registers 4001 and 4003 are the same addresses as the settings read above, but
                ' fetched with function code 4 instead of 3.
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                ' Register 4005 is rounded to three decimals, the same form as the raw calibration
                ' points.
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                ' Here the cursor is reset before the beep, the reverse of the other failure
                ' paths. Either order leaves the same state before Exit Sub.
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If
            ' This point is reached only after all four reads of this branch succeeded.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage15 Then 'RTD
            ' Eight integers from 2011; IntVal(1) and IntVal(3) are not shown. IntVal(7) sets the
            ' same cbxRTDWireType that the HV tab sets from register 2374.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then 'INPUT TYPE, EU
                ' Register 2011. The shown values come from 2011, 2013, 2015, 2016, 2017 and 2018;
                ' 2012 and 2014 are read but not shown.
                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                ' IntVal(4) to IntVal(6) are registers 2015 to 2017, in the same positions as the
                ' density input's block at 2001.
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
                ' Register 2018. The HV tab writes the same combo from 2374, so the tab read last
                ' decides what it shows.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' For type 0, only the unit box is replaced. This branch has no flow time unit box.
            If cboInputTypeR.SelectedIndex = 0 Then
                cboEUR.Text = "Not Used"
            End If
            Threading.Thread.Sleep(10)
            ' Eleven reals from 4033, and RealVal(2) and RealVal(3) are not shown. Raw values are
            ' rounded to one decimal, so 108.46 shows as "108.5".
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then 'FLOAT PARAMETER
                ' Registers 4033 and 4035. RealVal(2) and RealVal(3), at 4037 and 4039, are
                ' skipped, and RealVal(4) is 4033 + 2 × 4 = 4041.
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)
                ' RealVal(4) at 4041 is the manual value, and RealVal(5) at 4043 is the first
                ' engineering-unit point.
                txtManualValueR.Text = gRealValStruc.RealVal(4)
                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
                ' The raw points sit at 4045, 4049 and 4053, and all three are shown with one
                ' decimal. "0.0" always keeps one digit before the point, so 0.04 shows as "0.0".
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
            Threading.Thread.Sleep(10)
            ' Same status decoding as the density input, here for register 2006.
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then 'ANALOG INPUT  STATUS
                ' Register 2006 is read with function code 4. The density input's settings block
                ' at 2001 also covers address 2006, but under code 3, for cboInCalibrationD.
                txtStatusR.Text = ""
                ' For example, 17 (1 + 16) gives "Manual, Low Alarm", and 4 gives "Live, I/O
                ' Failed".
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And 4) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
                End If
                If (gIntValStruc.IntVal(0) And 8) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 16) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 32) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 64) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 128) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Two live reals at 4007 and 4009.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then
                ' Register 4007, which TabPage3 also reads, into txtRTDTemp.
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                ' Register 4009, shown with one decimal like this input's raw calibration points.
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' This point is reached only after all four reads of this branch succeeded.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage16 Then
            ' When the acquisition period register reads 1, both count labels get a trailing
            ' asterisk. Any other value removes it, so the marker follows the last successful
            ' read.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then 'ACQUISITION PERIOD
                ' Only exactly 1 adds the marker. Any other value, such as 0 or 2, shows the plain
                ' labels.
                If gIntValStruc.IntVal(0) = 1 Then
                    ' The diagnostics branch sets Label248 and Label231 the same way, so both tabs
                    ' agree after either one reads register 2040.
                    Label248.Text = "Data Count*"
                    Label231.Text = "CAL/STD Count/sec*"
                Else
                    Label248.Text = "Data Count"
                    Label231.Text = "CAL/STD Count/sec"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' index counts the set bits of a register, and index1 numbers each bit as it is
            ' listed. Both are reset before each register is decoded.
            Dim index As Integer = 0
            ' Both counters are declared at branch level so every count-then-list decode below can
            ' reuse them. Each decode zeroes both before its first pass.
            Dim index1 As Integer = 0
            ' The wait cursor is already set from the start of the method. This assignment repeats
            ' it before the long series of reads.
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen reals span 4171 to 4198, and RealVal(7), (8) and (12) are not shown.
            ' RealVal(12) starts at 4171 + 2 × 12 = 4195, the register the diagnostics tab reads
            ' as the stable HV step. RealVal(4) and (11) belong to the second channel and are
            ' shown only when both flags are set. Otherwise those boxes keep their previous text.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
                ' Register 4171, which the diagnostics tab also reads alone as its first real.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                ' RealVal(1) and RealVal(2) are registers 4173 and 4175.
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                ' Register 4177. The second channel's monitor, at 4179, is RealVal(4) and is
                ' written only under the flags below.
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                ' RealVal(5) and RealVal(6) are registers 4181 and 4183, both written whatever the
                ' flags.
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                ' RealVal(9) is 4171 + 2 × 9 = 4189. RealVal(10), at 4191, follows on the next
                ' line.
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                ' RealVal(13) is register 4197, the last pair of the block.
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)
                If bDetExist And bInterfacePROType Then
                    ' RealVal(4) is register 4179 and RealVal(11) is register 4193.
                    txtHVMonitor1.Text = gRealValStruc.RealVal(4)
                    txtHV1AutoControl.Text = gRealValStruc.RealVal(11)
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' A failure of this read also closes the serial port, waits 100 ms and opens it
                ' again before leaving. The other reads on this tab only beep and leave.
                MDINGN.MySerialPort.Close()
                ' The port is closed, 100 ms passes, and the same MySerialPort object is opened
                ' again. An error from Close or Open is skipped, so Exit Sub still runs in either
                ' case.
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Version text is two digits, a dot, three digits, then two registers taken as
            ' character codes. For example 2, 15, 65 and 66 give "02.015AB".
            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) Then
                ' Registers 2901 and 2902 give the numbers, and 2903 and 2904 give the characters.
                ' If Chr raises an error for a code it cannot map, the whole assignment is skipped
                ' and txtIBPVersion keeps its earlier text.
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & (Chr(gIntValStruc.IntVal(2))) & (Chr(gIntValStruc.IntVal(3)))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Twenty registers hold one character code each. The loop runs for index 0 through 19,
            ' exactly the twenty values read. A zero code still appends a character.
            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) Then
                ' The box is cleared before the loop, so the twenty characters replace the earlier
                ' text instead of adding to it.
                txtCompileDTIBP.Text = ""
                index = 0
                Do
                    ' Registers 2905 to 2924 supply the codes, and Int leaves a whole number
                    ' unchanged. If Chr fails on one code, only that append is skipped. The
                    ' increment below still runs, so that character is dropped and the rest
                    ' follow.
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & (Chr(Int(gIntValStruc.IntVal(index))))
                    index = index + 1
                Loop Until index > 19
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            index = 0
            index1 = 0
            ' Decoded in two passes. The first counts the set bits so each entry can show its
            ' position out of the total, and the second lists them. Both passes must test the same
            ' bits, or the "of" totals disagree. For example 5 lists "hardware init error  (1 of
            ' 2)" and "DAC related error  (2 of 2)". Only bits up to 1048576 are decoded.
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then 'system status summary
                ' The raw value is written as decimal text first. The stability labels after this
                ' list read it back from the text box.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
                ' The first pass covers 21 bits, 1 through 1048576 (2 to the 0th through 2 to the
                ' 20th). For 1536 (512 + 1024), index ends at 2.
                If (gUnsignLongValStruc.LongVal(0) And 1) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 4) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 8) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 16) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 32) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 64) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 128) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 256) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 512) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 1024) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2048) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 4096) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 8192) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 16384) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 32768) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 65536) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 131072) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 262144) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 524288) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 1048576) <> 0 Then
                    ' After this test, index is final. The second pass uses it as the "of" total
                    ' in every entry.
                    index = index + 1
                End If
                ' A value of 0 gives the single entry "None". A nonzero value with only bits above
                ' 1048576 set leaves the list empty. The SelectedIndex = 0 below then raises an
                ' error that On Error Resume Next skips.
                cbxSystemStatusSummary.Items.Clear()
                ' Zero is the only value that adds "None". Since no bit test matches 0, "None" is
                ' then the only item.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    cbxSystemStatusSummary.Text = "None"
                End If
                ' index1 counts up as entries are added, so the first matching bit is "1 of" and
                ' the next "2 of". For 1536, the list is "software related error  (1 of 2)" then
                ' "HV ctl stable  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(0) And 1) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("hardware init error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "hardware init error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "I2C related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 4) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "DAC related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 8) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 16) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 32) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "SPI related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 64) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "internal AD related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 128) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("UART related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "UART related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 256) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "CPLD related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 512) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("software related error" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "software related error" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 1024) <> 0 Then
                    index1 = index1 + 1
                    ' Bit 1024 is listed here. The stability labels below test 524288 and 1048576,
                    ' the bits listed as "HV ctl 1 stable" and "HV ctl 2 stable".
                    cbxSystemStatusSummary.Items.Add("HV ctl stable" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2048) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("power down" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "power down" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 4096) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "X-ray active" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 8192) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 16384) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "cal or std done" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 32768) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "cal or std pending" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 65536) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("count underrange" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "count underrange" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 131072) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("count overrange" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "count overrange" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 262144) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("high voltage control hold" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "high voltage control hold" & " " & " (" & index1 & " of " & index & ")"
                End If

                If (gUnsignLongValStruc.LongVal(0) And 524288) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 1 stable" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "HV ctl 1 stable" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 1048576) <> 0 Then
                    index1 = index1 + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 2 stable" & " " & " (" & index1 & " of " & index & ")")
                    cbxSystemStatusSummary.Text = "HV ctl 2 stable" & " " & " (" & index1 & " of " & index & ")"
                End If
                ' Each matching bit also set Text; selecting item 0 replaces that with the first
                ' entry. Every decoded list below ends the same way.
                cbxSystemStatusSummary.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The text box holds the value as decimal text, which is converted back to a number
            ' for the And; any nonzero result counts as True. Bit 524288 is the one listed as "HV
            ' ctl 1 stable". For example "524288" shows stable and "1048576" shows not stable.
            If txtSystemStatusSummary.Text And 524288 Then
                ' At this point the text still holds the 4137 reading. The 4131 block read further
                ' down then replaces it, so these labels and the final text box come from two
                ' separate reads.
                lblHV0Status.ForeColor = Color.DarkGreen
                lblHV0Status.Text = "High Voltage Control 1 is stable"
            Else
                ' Both branches set colour and text, so neither state carries over from an earlier
                ' read.
                lblHV0Status.ForeColor = Color.Red
                lblHV0Status.Text = "*** High Voltage Control 1 is not stable ***"
            End If
            ' The second channel's status line is shown only when both flags are set. Otherwise it
            ' is blanked so no earlier status stays visible.
            If bDetExist And bInterfacePROType Then
                ' Same test for bit 1048576. For 1572864 (524288 + 1048576), both labels show
                ' stable.
                If txtSystemStatusSummary.Text And 1048576 Then
                    lblHV1Status.ForeColor = Color.DarkGreen
                    lblHV1Status.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Status.ForeColor = Color.Red
                    lblHV1Status.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                ' Only the text is blanked. The colour from an earlier read stays, but there is no
                ' text to show it.
                lblHV1Status.Text = ""
            End If
            Threading.Thread.Sleep(10)
            ' Twenty integers span 2081 to 2100. IntVal(19) is register 2100, which the
            ' diagnostics tab reads alone for the HV control TC.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) Then 'power type and CPLD config
                ' Values other than those listed leave the previous text in place.
                Select Case gIntValStruc.IntVal(0)
                    ' Register 2081, the first of the twenty integers. 0, 1, 2 and 255 are the
                    ' only values with a label.
                    Case 0
                        txtPowerType.Text = "Remote Transmitter"
                    Case 1
                        txtPowerType.Text = "One Power Supply"
                    Case 2
                        txtPowerType.Text = "Dual Power Supply"
                    Case 255
                        txtPowerType.Text = "Error"
                End Select
                ' Register 2082 uses the same four-case pattern. IntVal(2), at 2083, is not shown.
                Select Case gIntValStruc.IntVal(1)
                    Case 0
                        txtPrempType.Text = "InterfacePRO"
                    Case 1
                        txtPrempType.Text = "PVT"
                    Case 2
                        txtPrempType.Text = "NaI"
                    Case 255
                        txtPrempType.Text = "Error"
                End Select
                ' CPLD flags are in IntVal(3). Bits 1 to 16 are listed when set, but 32 and 64 are
                ' listed when clear. "None" is added only when both 32 and 64 are set, even if
                ' lower bits add entries as well. For example 96 gives just "None". A value of 0
                ' gives "Under Voltage  (1 of 2)" and "Over Voltage  (2 of 2)". A value of 97
                ' gives "None" then "SW1  (1 of 1)".
                index = 0
                ' Both counters still hold the totals from the summary list, so they are zeroed
                ' before this decode.
                index1 = 0
                ' Register 2084 carries these flags. IntVal(4), at 2085, holds the CPLD version
                ' shown below.
                If (gIntValStruc.IntVal(3) And 1) <> 0 Then
                    index = index + 1
                End If
                If (gIntValStruc.IntVal(3) And 2) <> 0 Then
                    index = index + 1
                End If

                If (gIntValStruc.IntVal(3) And 4) <> 0 Then
                    index = index + 1
                End If

                If (gIntValStruc.IntVal(3) And 8) <> 0 Then
                    index = index + 1
                End If
                If (gIntValStruc.IntVal(3) And 16) <> 0 Then
                    index = index + 1
                End If
                ' This inverted test must stay in step with the one in the listing pass below so
                ' the count agrees.
                If (gIntValStruc.IntVal(3) And 32) = 0 Then
                    ' For 35 (1 + 2 + 32), the count reaches 3: bits 1 and 2 are set, and bit 64
                    ' is clear.
                    index = index + 1
                End If
                If (gIntValStruc.IntVal(3) And 64) = 0 Then
                    index = index + 1
                End If

                ' The list is rebuilt from empty on every successful read, so entries never pile
                ' up across reads.
                cbxCPLDStatus.Items.Clear()
                ' In Visual Basic the <> comparisons are evaluated before And, so both bits must
                ' be set for "None".
                If (gIntValStruc.IntVal(3) And 32) <> 0 And (gIntValStruc.IntVal(3) And 64) <> 0 Then
                    ' For 96, both bits are set, no lower bit is set and neither inverted test
                    ' adds anything, so "None" is the only item.
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If
                ' For 35, the list is "SW1  (1 of 3)", "SW2  (2 of 3)" and "Over Voltage  (3 of
                ' 3)". There is no "None" because bit 64 is clear.
                If (gIntValStruc.IntVal(3) And 1) <> 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("SW1" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "SW1" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gIntValStruc.IntVal(3) And 2) <> 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("SW2" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "SW2" & " " & " (" & index1 & " of " & index & ")"
                End If

                If (gIntValStruc.IntVal(3) And 4) <> 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("SW4" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "SW3" & " " & " (" & index1 & " of " & index & ")"
                End If

                If (gIntValStruc.IntVal(3) And 8) <> 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("SW8" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "SW8" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gIntValStruc.IntVal(3) And 16) <> 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("Power Board PG" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "Power Board PG" & " " & " (" & index1 & " of " & index & ")"
                End If
                ' This is the inverted test: a clear bit 32 adds "Under Voltage", and a clear bit
                ' 64 below adds "Over Voltage".
                If (gIntValStruc.IntVal(3) And 32) = 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("Under Voltage" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "Under Voltage" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gIntValStruc.IntVal(3) And 64) = 0 Then
                    index1 = index1 + 1
                    cbxCPLDStatus.Items.Add("Over Voltage" & " " & " (" & index1 & " of " & index & ")")
                    cbxCPLDStatus.Text = "Over Voltage" & " " & " (" & index1 & " of " & index & ")"
                End If
                ' Item 0 is "None" when both bits 32 and 64 are set. Otherwise it is the first
                ' entry listed, in the order of the checks.
                cbxCPLDStatus.SelectedIndex = 0
                ' Register 2085, shown as a decimal integer.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Nineteen unsigned longs, two registers each, span 4131 to 4168. LongVal(3) starts at
            ' 4131 + 2 × 3 = 4137, the summary register read above, so txtSystemStatusSummary is
            ' replaced by this later reading. LongVal(8) to (10) and (14) are not shown.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) Then 'system status?
                ' Registers 4131, 4133 and 4135 hold the three error words, which are decoded
                ' further down from their text boxes.
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                ' LongVal(4) to LongVal(7) are registers 4139, 4141, 4143 and 4145.
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                ' LongVal(11) is 4131 + 2 × 11 = 4153. LongVal(12) and LongVal(13) follow at 4155
                ' and 4157.
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
                ' LongVal(15) to LongVal(18) are 4161, 4163, 4165 and 4167, the last pairs of the
                ' block.
                txtAccWC1.Text = gUnsignLongValStruc.LongVal(15)
                txtAccTC1.Text = gUnsignLongValStruc.LongVal(16)
                txtAccWC2.Text = gUnsignLongValStruc.LongVal(17)
                txtAccTC2.Text = gUnsignLongValStruc.LongVal(18)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The three error words are decoded from their text boxes, so every bit test converts
            ' the decimal text back to a number.
            index = 0
            ' Both counters still hold the CPLD totals, so they are zeroed again here.
            index1 = 0
            ' The first pass covers 32 bits, 1 through 2147483648 (2 to the 0th through 2 to the
            ' 31st). For 3, index ends at 2.
            If (txtSysyemErr1.Text And 1) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 2) <> 0 Then
                index = index + 1
            End If

            If (txtSysyemErr1.Text And 4) <> 0 Then
                index = index + 1
            End If

            If (txtSysyemErr1.Text And 8) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 16) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 32) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 64) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 128) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 256) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 512) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 1024) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 2048) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 4096) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 8192) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 16384) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 32768) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 65536) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 131072) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 262144) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 524288) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 1048576) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 2097152) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 4194304) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 8388608) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 16777216) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 33554432) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 67108864) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 134217728) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 268435456) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 536870912) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 1073741824) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr1.Text And 2147483648) <> 0 Then
                index = index + 1
            End If

            ' Every bit from 1 to 2147483648 has a label here, so a nonzero value always gives at
            ' least one entry.
            cbxSysyemErr1.Items.Clear()
            ' The text is compared with 0 as a number, so "0" adds "None", which is then the only
            ' item.
            If txtSysyemErr1.Text = 0 Then
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If
            ' For 3, the list is "init PLL error  (1 of 2)" then "init peripheral bus error  (2 of
            ' 2)".
            If (txtSysyemErr1.Text And 1) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init PLL error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init PLL error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 2) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init peripheral bus error" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSysyemErr1.Text And 4) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init memory accelerator module error" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSysyemErr1.Text And 8) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init memeory map error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init memeory map error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 16) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init GPIO error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init GPIO error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 32) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init timer error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init timer error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 64) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init I2C error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init I2C error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 128) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 256) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init timer 0 start error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 512) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 1024) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init UART error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init UART error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 2048) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init PWM error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init PWM error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 4096) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init start PWM error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init start PWM error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 8192) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init SPI error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init SPI error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 16384) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init external ADC error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init external ADC error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 32768) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init internal ADC error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init internal ADC error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 65536) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 131072) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C address write error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C address write error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 262144) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C address write no ack error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 524288) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C address read error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C address read error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 1048576) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 2097152) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C write data error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C write data error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 4194304) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C read data error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C read data error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 8388608) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 16777216) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C cannot start error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 33554432) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C cannot change state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 67108864) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "I2C cannot stop error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 134217728) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 268435456) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 536870912) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 1073741824) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr1.Text And 2147483648) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr1.Text = "DAC output high voltage error" & " " & " (" & index1 & " of " & index & ")"
            End If

            ' Item 0 is "None" for 0. Otherwise it is the entry for the lowest set bit, since the
            ' checks run from bit 1 upward.
            cbxSysyemErr1.SelectedIndex = 0

            ' System error word 2 decodes bits 1 to 67108864; higher bits are neither counted nor
            ' listed.
            index = 0
            ' Both counters still hold the totals for the first error word, so they are zeroed
            ' before the second.
            index1 = 0
            ' The first pass covers 27 bits, 1 through 67108864 (2 to the 0th through 2 to the
            ' 26th).
            If (txtSysyemErr2.Text And 1) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 2) <> 0 Then
                index = index + 1
            End If

            If (txtSysyemErr2.Text And 4) <> 0 Then
                index = index + 1
            End If

            If (txtSysyemErr2.Text And 8) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 16) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 32) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 64) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 128) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 256) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 512) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 1024) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 2048) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 4096) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 8192) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 16384) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 32768) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 65536) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 131072) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 262144) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 524288) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 1048576) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 2097152) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 4194304) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 8388608) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 16777216) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 33554432) <> 0 Then
                index = index + 1
            End If
            If (txtSysyemErr2.Text And 67108864) <> 0 Then
                index = index + 1
            End If

            ' A nonzero value with only bits above 67108864 set leaves the list empty. The
            ' SelectedIndex = 0 below then raises an error that On Error Resume Next skips.
            cbxSysyemErr2.Items.Clear()
            ' Same numeric comparison with 0 as for the first error word.
            If txtSysyemErr2.Text = 0 Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If
            ' For 6 (2 + 4), the list is "PreAmp board under-voltage error  (1 of 2)" and "PreAmp
            ' board over-voltage error  (2 of 2)". Bit 1 is clear, so it adds nothing.
            If (txtSysyemErr2.Text And 1) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 2) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSysyemErr2.Text And 4) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSysyemErr2.Text And 8) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "power supply board type invalid error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 16) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 32) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI transmit time out error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 64) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 128) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 256) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 512) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 1024) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 2048) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 4096) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 8192) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 16384) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 32768) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("detector length invalid error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "detector length invalid error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 65536) <> 0 Then
                index1 = index1 + 1
                ' This label, and a few others below, ends with a space, so its entry shows three
                ' spaces before the bracket. For example, 65536 gives "UART transmitter empty
                ' timeout error   (1 of 1)".
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error " & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error " & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 131072) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 262144) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error " & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error " & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 524288) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error " & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error " & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 1048576) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 2097152) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error " & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error " & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 4194304) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD sequence error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 8388608) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD error byte set error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 16777216) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 33554432) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSysyemErr2.Text And 67108864) <> 0 Then
                index1 = index1 + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error" & " " & " (" & index1 & " of " & index & ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error" & " " & " (" & index1 & " of " & index & ")"
            End If
            ' Item 0 is the entry for the lowest labelled bit that is set, or "None" for 0.
            cbxSysyemErr2.SelectedIndex = 0
            ' The software error word decodes bits 1 to 2048 only, with the same empty-list case
            ' for higher bits.
            index = 0
            ' Both counters are reset before the third error word.
            index1 = 0
            ' Twelve bits are counted, 1 through 2048 (2 to the 0th through 2 to the 11th). For
            ' 3072 (1024 + 2048), index ends at 2.
            If (txtSoftwareErr.Text And 1) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 2) <> 0 Then
                index = index + 1
            End If

            If (txtSoftwareErr.Text And 4) <> 0 Then
                index = index + 1
            End If

            If (txtSoftwareErr.Text And 8) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 16) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 32) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 64) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 128) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 256) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 512) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 1024) <> 0 Then
                index = index + 1
            End If
            If (txtSoftwareErr.Text And 2048) <> 0 Then
                index = index + 1
            End If

            cbxSoftwareErr.Items.Clear()
            ' Same numeric comparison with 0. "None" is then the only item, since no bit test
            ' matches 0.
            If txtSoftwareErr.Text = 0 Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If
            If (txtSoftwareErr.Text And 1) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 2) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSoftwareErr.Text And 4) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size" & " " & " (" & index1 & " of " & index & ")"
            End If

            If (txtSoftwareErr.Text And 8) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 16) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "DAC invalid channel error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 32) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("RTD state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "RTD state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 64) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 128) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 256) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 512) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "AD7792 top level state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 1024) <> 0 Then
                index1 = index1 + 1
                ' For 3072, the list is "X-ray safeguard state error  (1 of 2)" and "dynamic
                ' tracking state error  (2 of 2)".
                cbxSoftwareErr.Items.Add("X-ray safeguard state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            If (txtSoftwareErr.Text And 2048) <> 0 Then
                index1 = index1 + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error" & " " & " (" & index1 & " of " & index & ")")
                cbxSoftwareErr.Text = "dynamic tracking state error" & " " & " (" & index1 & " of " & index & ")"
            End If
            cbxSoftwareErr.SelectedIndex = 0
            ' This branch enables no submit button. It only resets the cursor after the last
            ' decode.
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage17 Then
            ' Several registers here are also part of larger blocks read on other tabs. 4195 is
            ' RealVal(12) of the 4171 block, 4545 is RealVal(2) of the 4541 block, and 2376 is
            ' IntVal(5) of the 2371 block.
            Me.Cursor = Cursors.WaitCursor
            ' Same register and same two label texts as on the status tab. The wait cursor is set
            ' again just before, as on that tab.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then 'ACQUISITION PERIOD
                If gIntValStruc.IntVal(0) = 1 Then
                    Label248.Text = "Data Count*"
                    Label231.Text = "CAL/STD Count/sec*"
                Else
                    Label248.Text = "Data Count"
                    Label231.Text = "CAL/STD Count/sec"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Only this first read at 4171 cycles the serial port on failure; the full 14-value
            ' read of the same block further down does not.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) Then ' IBP
                ' Only RealVal(0), register 4171, is read here. The 14-value read further down
                ' writes txtRTDTempD again from the same register.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Register 2100 with function code 4. This is the same address and code as IntVal(19)
            ' of the status tab's 2081 block, and both write txtHVControlTC.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) Then
                txtHVControlTC.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Two unsigned longs at 4521 and 4523.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) Then
                ' 4521 goes into txtWCount1D and 4523 into txtMinWCount1D. The HV tab reads this
                ' pair one value at a time; here one request returns both.
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)

            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) Then 'Last TC
                ' Register 2376 alone, shown as decimal text.
                txtLastTCD.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) Then 'Stable HV step
                ' Register 4195 is RealVal(12) of the 4171 block. The status tab reads that value
                ' but does not show it.
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Four reals at 4545, 4547, 4549 and 4551. The last is the same HV control 2 register
            ' the HV tab reads at 4551.
            If MDINGN.ModbusRead(4545, 4, 3, gRealtype, gSwapByte) Then 'HV control 1 and 2
                ' RealVal(0) to RealVal(3) are registers 4545, 4547, 4549 and 4551.
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHV0StepD.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
                txtLasHVControl2D.Text = gRealValStruc.RealVal(3)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Together with the next line, these two pauses give 20 ms before the block read,
            ' instead of the usual 10.
            Threading.Thread.Sleep(10)
            Threading.Thread.Sleep(10)

            ' Same 14-value block and mapping as on the status tab; a failure here only beeps and
            ' leaves.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
                ' RealVal(4) and RealVal(11) of this block fill the second-channel boxes only
                ' under the flags. Otherwise those boxes keep their earlier text.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)
                If bDetExist And bInterfacePROType Then
                    txtHVMonitor1.Text = gRealValStruc.RealVal(4)
                    txtHV1AutoControl.Text = gRealValStruc.RealVal(11)
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' gApp is 1 only around the reads at 3081 and 3109. It is put back to 3 on both the
            ' success and failure paths of each. Any new exit between these points must restore it
            ' too.
            gApp = 1
            ' Register 3081 is read while gApp is 1.
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) Then 'CPU TEMP
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 3
                Exit Sub
            End If
            ' gApp is put back straight after the read and before the pause. The 4131 and 2371
            ' reads that follow therefore run with gApp at 3, like the rest of the method.
            gApp = 3
            Threading.Thread.Sleep(10)
            ' Same block and mapping as on the status tab. Here, however, the three error words
            ' are not decoded into their combo boxes, and cbxSystemStatusSummary is not rebuilt;
            ' those lists change only when the status tab is read.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) Then 'system status?
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
                txtAccWC1.Text = gUnsignLongValStruc.LongVal(15)
                txtAccTC1.Text = gUnsignLongValStruc.LongVal(16)
                txtAccWC2.Text = gUnsignLongValStruc.LongVal(17)
                txtAccTC2.Text = gUnsignLongValStruc.LongVal(18)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' Same bit test as on the status tab: 524288 is control 1 stable and 1048576 control 2
            ' stable. The value comes from LongVal(3) of the 4131 block just read.
            If (txtSystemStatusSummary.Text And 524288) Then
                ' 524288 alone shows control 1 stable. 1048576 alone shows control 1 not stable
                ' here, while the second label below shows stable when both flags are set.
                lblHV0Diag.ForeColor = Color.DarkGreen
                lblHV0Diag.Text = "High Voltage Control 1 is stable"
            Else
                lblHV0Diag.ForeColor = Color.Red
                lblHV0Diag.Text = "*** High Voltage Control 1 is not stable ***"
            End If
            If bDetExist And bInterfacePROType Then
                If (txtSystemStatusSummary.Text And 1048576) Then
                    lblHV1Diag.ForeColor = Color.DarkGreen
                    lblHV1Diag.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Diag.ForeColor = Color.Red
                    lblHV1Diag.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                ' As on the status tab, only the text is blanked.
                lblHV1Diag.Text = ""
            End If
            Threading.Thread.Sleep(10)
            ' The second-channel labels are enabled or disabled on every read of this tab,
            ' following the two flags.
            If bDetExist And bInterfacePROType Then
                ' Only these two labels change. The matching text boxes are neither enabled nor
                ' disabled here.
                lblHVMonitor1.Enabled = True
                lblHV1Control.Enabled = True
            Else
                lblHVMonitor1.Enabled = False
                lblHV1Control.Enabled = False
            End If
            ' These are the first two integers of the 2371 block, the registers behind cbxHV0 and
            ' cbxHV1 on the HV tab. A value of 1 marks the matching monitor and control labels
            ' with an asterisk.
            If MDINGN.ModbusRead(2371, 2, 3, gInttype, gSwapByte) Then 'HV monitor & control units
                ' Register 2371. Register 2372, on the next test, drives the HV 2 labels. Their
                ' text is set even while the labels are disabled above.
                If gIntValStruc.IntVal(0) = 1 Then
                    lblHVMonitor0.Text = "HV Monitor Voltage 1*"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)*"
                Else
                    lblHVMonitor0.Text = "HV Monitor Voltage 1"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)"
                End If
                If gIntValStruc.IntVal(1) = 1 Then
                    lblHVMonitor1.Text = "HV Monitor Voltage 2*"
                    lblHV1Control.Text = "HV 2 Volt(Auto Control)*"
                Else
                    lblHVMonitor1.Text = "HV Monitor Voltage 2"
                    lblHV1Control.Text = "HV 2 Volt(Auto Control)"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' gApp is set again for the 3109 read only. The 2371 read just above ran with 3.
            gApp = 1
            Threading.Thread.Sleep(10)
            ' Three unsigned longs from 3109: a summary word whose bits are labelled SYS INIT and
            ' RUNTIME, then the init and runtime words. Each is decoded with the same
            ' count-then-list pattern.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) Then 'diag, SysInit, Runtime error code
                ' These counters are declared inside this If block, so they are separate from the
                ' ones in the status-tab branch.
                Dim index As Integer = 0

                ' Both counters start at 0 for the summary word and are zeroed again before each
                ' of the two words that follow.
                Dim index1 As Integer = 0
                ' Only bits 1 and 2 are decoded. A nonzero value with only higher bits set leaves
                ' the list empty, and the SelectedIndex = 0 error is skipped.
                If (gUnsignLongValStruc.LongVal(0) And 1) <> 0 Then
                    ' For 3, index ends at 2, and the list is "SYS INIT  (1 of 2)" then "RUNTIME
                    ' (2 of 2)".
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2) <> 0 Then
                    index = index + 1
                End If
                cbxSysErrStatus.Items.Clear()

                ' Zero is the only summary value that adds "None", and it is then the only item.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 1) <> 0 Then
                    index1 = index1 + 1
                    cbxSysErrStatus.Items.Add("SYS INIT" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysErrStatus.Text = "SYS INIT" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And 2) <> 0 Then
                    index1 = index1 + 1
                    cbxSysErrStatus.Items.Add("RUNTIME" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysErrStatus.Text = "RUNTIME" & " " & " (" & index1 & " of " & index & ")"
                End If
                cbxSysErrStatus.SelectedIndex = 0
                index = 0
                index1 = 0
                ' LongVal(1), registers 3111 and 3112, is the init word. Four bits are decoded, 1
                ' through 8.
                If (gUnsignLongValStruc.LongVal(1) And 1) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And 2) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And 4) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And 8) <> 0 Then
                    index = index + 1
                End If
                cbxSysInitErrStatus.Items.Clear()
                ' Zero adds "None" as the only item, as for the summary word.
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"
                End If
                ' For 5 (1 + 4), the list is "MCF54451 INIT  (1 of 2)" and "SYS INIT  (2 of 2)".
                ' "SYS INIT" also names bit 1 of the summary word above.
                If (gUnsignLongValStruc.LongVal(1) And 1) <> 0 Then
                    index1 = index1 + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And 2) <> 0 Then
                    index1 = index1 + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And 4) <> 0 Then
                    index1 = index1 + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysInitErrStatus.Text = "SYS INIT" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And 8) <> 0 Then
                    index1 = index1 + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET" & " " & " (" & index1 & " of " & index & ")")
                    cbxSysInitErrStatus.Text = "SCAN DET" & " " & " (" & index1 & " of " & index & ")"
                End If
                ' An init word with only bits above 8 set leaves the list empty. The error from
                ' selecting item 0 is then skipped like the others.
                cbxSysInitErrStatus.SelectedIndex = 0
                index = 0
                index1 = 0
                ' LongVal(2), registers 3113 and 3114, is the runtime word. Six bits are counted,
                ' 1 through 32.
                If (gUnsignLongValStruc.LongVal(2) And 1) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And 2) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And 4) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And 8) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And 16) <> 0 Then
                    index = index + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And 32) <> 0 Then
                    index = index + 1
                End If
                ' Bits 1 to 32 are decoded; any higher bit is ignored.
                cbxRunTimeErrStatus.Items.Clear()
                ' Zero adds "None" as the only item.
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"
                End If
                ' For 40 (8 + 32), the list is "RT MEAS  (1 of 2)" and "RT COM  (2 of 2)". A value
                ' of 64 leaves the list empty.
                If (gUnsignLongValStruc.LongVal(2) And 1) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And 2) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And 4) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And 8) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And 16) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT" & " " & " (" & index1 & " of " & index & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And 32) <> 0 Then
                    index1 = index1 + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM" & " " & " (" & index1 & " of " & index & ")")
                    cbxRunTimeErrStatus.Text = "RT COM" & " " & " (" & index1 & " of " & index & ")"
                End If
                cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' gApp goes back to 3 on this failure path before leaving, matching the success
                ' path below.
                gApp = 3
                Exit Sub
            End If
            ' Restored on the success path, matching the failure path above.
            gApp = 3
            ' The branch resets the cursor on success, and the reset after End If repeats it.
            Me.Cursor = Cursors.Default
        End If
        ' Also resets the cursor for tabs that have no branch above.
        Me.Cursor = Cursors.Default
    End Sub
End Class
