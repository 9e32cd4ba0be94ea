Option Strict Off
Option Explicit On
Imports System.Threading.Thread
Partial Public Class frmDetector3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the registers for the tab selected in TabControl2 and fills that tab's controls. Each
    ''' read is checked, and the first failure beeps and returns. Tabs not listed here only get the
    ''' cursor reset.
    ''' </summary>
    Private Sub ReadOnce()

        ' Any runtime error is skipped and the next statement runs. A gauge value outside a
        ' combo's -1..Count-1 range, or a text box that will not convert to a number, leaves that
        ' one control as it was and never aborts the refresh.
        On Error Resume Next
        ' Every exit path, each failed read included, sets the cursor back to default before
        ' leaving.
        Me.Cursor = Cursors.WaitCursor

        ' The branches compare TabControl2.SelectedTab with each page in turn, and at most one
        ' branch runs per call, so a refresh reads only the registers behind the page on screen.
        ' Within a branch the reads run strictly one after another. Each result is copied into
        ' controls before the next call reuses the shared value buffers.
        If TabControl2.SelectedTab Is TabPage2 Then

            ' In every read in this method the fourth argument matches the buffer used afterwards.
            ' 2 fills gIntValStruc.IntVal, 0 fills gRealValStruc.RealVal and 4 fills
            ' gUnsignLongValStruc.LongVal. Changing one without the other reads the wrong buffer.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) Then
                ' Register values are used directly as list positions, so each combo's item order
                ' must follow the gauge's numbering. An out-of-range value throws, is skipped, and
                ' the box keeps its old selection.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' Under Option Strict Off the integer is converted to text implicitly, so a
                ' register value of 25 shows as "25", with no padding or units.
                txtDynamicTC.Text = gIntValStruc.IntVal(1)
            Else
                ' A failed read ends the whole refresh. Controls filled so far keep their new
                ' values, later ones keep their old ones, and this tab's submit buttons are not
                ' enabled.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Thread.Sleep blocks the calling thread for 10 ms between requests. Each Sleep in
            ' this method adds to the time the form stays unresponsive.
            Sleep(10)
            ' Two integers from 2145 and 2146. Density lands in IntVal(0) and flow in IntVal(1),
            ' replacing what the 2141 read left in the same buffer, so the earlier block must
            ' already be in its controls.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) Then
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' Three integers from 2151 to 2153. The minimum and maximum hold thresholds are shown
            ' as numbers, and the value at 2153 is used as the X-ray threshold's list position.
            ' Addresses 2143, 2144 and 2147 to 2150 lie between the blocks read on this page and
            ' are not requested.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) Then
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' A single real from 4211. Reals span two addresses, so this call covers 4211 and
            ' 4212. The safeguard threshold at 4211 + 2 × 2 = 4215 is fetched by its own call
            ' below.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) Then
                ' The real is converted to text implicitly, without rounding. The raw values on
                ' TabPage14 and TabPage15 go through Format instead.
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) Then
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' Seven consecutive integers, 2371 to 2377. Positions 0, 1, 3 and 4 are list positions
            ' for combos, and 5 and 6 are shown as numbers. TabPage17 reads 2371 and 2376 from
            ' this same range on their own.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) Then
                ' IntVal(2) is read but not mapped, so the wire type comes from IntVal(3).
                cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
                cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)
                cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4)
                txtLastTC.Text = gIntValStruc.IntVal(5)
                txtCALSTDTime.Text = gIntValStruc.IntVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' Five reals at two addresses each: HVValue0 at 4541, HVValue1 at 4543, then 4545,
            ' 4547 and 4549.
            If MDINGN.ModbusRead(4541, 5, 3, gRealtype, gSwapByte) Then
                txtHVValue0.Text = gRealValStruc.RealVal(0)
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                ' RealVal(2) to (4) fill this page's HV control, HV step and temperature boxes.
                ' TabPage17 shows the same three addresses in txtLasHVControl1D, txtLastHVStep1D
                ' and txtLastTempD.
                txtLasHVControl1.Text = gRealValStruc.RealVal(2)
                txtLastHVStep1.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' 4523 = 4521 + 2. The two counters read separately here come as one pair from 4521 on
            ' TabPage17.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) Then
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)

            ' This read runs after 4523 even though 4521 is the lower address. Each single-value
            ' read returns its number in LongVal(0), so the order only decides which of the two
            ' boxes has been refreshed when the second read fails.
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) Then
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            ' The submit buttons are enabled only after every read on this tab has succeeded.
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage3 Then

            ' Eleven consecutive integers from 2121 to 2131, each one a list position: the four
            ' input-source combos first, then the seven unit combos. Each value sits at
            ' IntVal(address − 2121); for example, the pressure unit at 2131 is IntVal(10).
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) Then
                cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
                cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
                cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
                cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
                cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
                cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
                cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
                cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
                cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(9)
                cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)

            ' Five reals from 4201, two addresses each, so the manual mass value is RealVal(4) at
            ' 4201 + 4 × 2 = 4209. The block ends at 4210, and the next real, 4211, is the dynamic
            ' threshold that TabPage2 reads.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) Then
                txtManualDensity.Text = gRealValStruc.RealVal(0)
                txtManualTemp.Text = gRealValStruc.RealVal(1)
                txtManualPressure.Text = gRealValStruc.RealVal(2)
                txtManualFlow.Text = gRealValStruc.RealVal(3)
                txtManualMass.Text = gRealValStruc.RealVal(4)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)
            ' Same address and third argument as the live value on TabPage15, so both tabs show
            ' the same reading.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
                txtRTDTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)
            ' Address 2013 with the third argument 3 is 2011 + 2, the value that TabPage15 reads
            ' as IntVal(2) of its 2011 block and places in cboEUR. Here it only chooses the unit
            ' label beside the RTD temperature read just before.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                ' Only 0 and 1 are mapped. Other values leave the previous unit text.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        ' Code 0 gives Fahrenheit and 1 gives Celsius. Because cboEUR takes the
                        ' same register as a list position, its first two items must follow this
                        ' order for both pages to show the same unit.
                        lblRTDUnit.Text = "°F"
                    Case 1
                        lblRTDUnit.Text = "°C"
                End Select
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            ' The TabPage5 branch also enables btnSubmitDet1, so a successful refresh of either
            ' page enables it. Nothing in this method sets it back to disabled.
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage5 Then

            ' RefreshOne's outcome is not checked, so btnSubmitDet1 is enabled whatever it did.
            RefreshOne()
            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True

            '' read data from raw val
        ElseIf TabControl2.SelectedTab Is TabPage14 Then

            ' Eight consecutive integers from 2001 to 2008. IntVal(0), (2), (4), (5), (6) and (7)
            ' set the six combos below. The input type is assigned first because the "Not Used"
            ' overrides after this block test its selection.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then

                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' These overrides must follow the SelectedIndex assignments above, which would
            ' otherwise replace the text. Type 0 hides both units, and any type other than 3 hides
            ' the flow time unit, so that unit shows only for type 3.
            If cboInputTypeD.SelectedIndex = 0 Then
                ' For an input type of 0, both the EU box and the flow time unit box are given
                ' "Not Used". For type 2, only the flow time unit is, and EU keeps the item chosen
                ' from IntVal(2). For type 3, both keep their register-driven selections.
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            If cboInputTypeD.SelectedIndex <> 3 Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            Sleep(10)

            ' Eleven reals from 4001, two addresses each, so the block spans 4001 to 4022 and
            ' RealVal(10), the raw maximum, starts at 4021. Buffer order: voltage range, value
            ' range, manual value, then the EU/raw pairs for the minimum, midpoint and maximum
            ' calibration points.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) Then

                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)

                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)

                txtManualValueD.Text = gRealValStruc.RealVal(4)

                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' Raw points are rounded to three decimals, so 1.23456 shows as "1.235". The EU
                ' values use the default conversion without rounding.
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
            Sleep(10)

            ' Address 2001 with third argument 4 returns this status word, not the configuration
            ' block read from 2001 with 3 above. The address and that argument together identify a
            ' value; the same holds for 4001.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) Then

                txtStatusD.Text = ""

                ' Bit 0 alone chooses "Manual" or "Live" and starts the text. Each other matched
                ' bit appends ", name" in code order, not bit order. Example: 0x0031 gives
                ' "Manual, Low Alarm, High Alarm". Bits 0x200, 0x400, 0x1000 and 0x8000 add
                ' nothing, and "Undefined" can appear up to three times.
                If (gIntValStruc.IntVal(0) And 1) Then
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If

                ' Each test relies on Option Strict Off. The And result is a number, nonzero only
                ' when that bit is set, and a nonzero number converts to True. For a status of 6,
                ' bit 0 is clear, 6 And 2 = 2 and 6 And 4 = 4, giving "Live, In Calibration, I/O
                ' Failed".
                If (gIntValStruc.IntVal(0) And 2) Then
                    txtStatusD.Text = txtStatusD.Text + ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And 4) Then
                    txtStatusD.Text = txtStatusD.Text + ", I/O Failed"
                End If
                If (gIntValStruc.IntVal(0) And 8) Then
                    txtStatusD.Text = txtStatusD.Text + ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 16) Then
                    txtStatusD.Text = txtStatusD.Text + ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 32) Then
                    txtStatusD.Text = txtStatusD.Text + ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 64) Then
                    txtStatusD.Text = txtStatusD.Text + ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 128) Then
                    txtStatusD.Text = txtStatusD.Text + ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) Then
                    txtStatusD.Text = txtStatusD.Text + ", Undefined"
                End If
                ' &H2000 (8192) and &H4000 (16384) are tested here, before &H800 (2048). A word of
                ' &H2802 therefore reads "Live, In Calibration, Use Default Value, Undefined".
                If (gIntValStruc.IntVal(0) And &H2000) Then
                    txtStatusD.Text = txtStatusD.Text + ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) Then
                    txtStatusD.Text = txtStatusD.Text + ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And &H800) Then
                    txtStatusD.Text = txtStatusD.Text + ", Undefined"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' Three reals from 4001 with the third argument 4: the live value, the current value
            ' and the raw value. The raw reading uses the same three-decimal format as the raw
            ' calibration points above, so they line up digit for digit.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) Then

                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")

            Else
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If

            ' btnSubmitAID is enabled only after all four reads on this page succeed. Any earlier
            ' failure exits with the button as it was.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
            ' Read data from deticator config
        ElseIf TabControl2.SelectedTab Is TabPage15 Then


            ' Eight integers from 2011 to 2018, mapped by the same positions as the 2001 block on
            ' TabPage14: input type at IntVal(0), EU at (2), manual at (4), the calibration flag
            ' at (5) and the calibration point at (6). Position (7), which feeds the flow time
            ' unit on TabPage14, feeds the RTD wire type here.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then

                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)

                ' cbxRTDWireType is also filled from 2371 on TabPage2, so it shows whichever of
                ' the two reads ran last.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Only the EU box is overridden for type 0; this tab has no flow time unit.
            If cboInputTypeR.SelectedIndex = 0 Then
                cboEUR.Text = "Not Used"
            End If

            Sleep(10)

            ' Eleven reals from 4033 to 4054. The manual value is at RealVal(4) and the EU/raw
            ' pairs are at (5) to (10), the same positions as in the 4001 block on TabPage14.
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)

                txtManualValueR.Text = gRealValStruc.RealVal(4)

                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
                ' Raw points on this tab keep one decimal, so 12.36 shows as "12.4".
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

            Sleep(10)

            ' The status word for this input is at 2006 with the third argument 4, five addresses
            ' after the status at 2001 on TabPage14. The If/Else below assigns the text on every
            ' successful read, so nothing from an earlier refresh survives.
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then

                txtStatusR.Text = ""

                ' Same decoding as the D status word above. Keep both lists in step when a bit
                ' changes.
                If (gIntValStruc.IntVal(0) And 1) Then
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If

                If (gIntValStruc.IntVal(0) And 2) Then
                    txtStatusR.Text = txtStatusR.Text + ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And 4) Then
                    txtStatusR.Text = txtStatusR.Text + ", I/O Failed"
                End If
                If (gIntValStruc.IntVal(0) And 8) Then
                    txtStatusR.Text = txtStatusR.Text + ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 16) Then
                    txtStatusR.Text = txtStatusR.Text + ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 32) Then
                    txtStatusR.Text = txtStatusR.Text + ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 64) Then
                    txtStatusR.Text = txtStatusR.Text + ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 128) Then
                    txtStatusR.Text = txtStatusR.Text + ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) Then
                    txtStatusR.Text = txtStatusR.Text + ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H2000) Then
                    txtStatusR.Text = txtStatusR.Text + ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) Then
                    txtStatusR.Text = txtStatusR.Text + ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And &H800) Then
                    txtStatusR.Text = txtStatusR.Text + ", Undefined"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' Two reals from 4007: the live value and the raw value. 4007 = 4001 + 3 × 2 comes
            ' directly after the three readings at 4001, 4003 and 4005 on TabPage14. The raw value
            ' keeps one decimal, like the raw points above.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Enabled only once the fourth read has succeeded. This method never disables the
            ' button again.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage16 Then

            ' A value of 1 in register 2040 adds an asterisk to both count labels. Any other value
            ' removes it, so a successful read never leaves a stale asterisk.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then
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
            Sleep(10)

            ' In a VB Dim list, As Integer applies to both names. iErrI holds the number of set
            ' bits in the word being decoded, and iErrJ the running position of each entry, shown
            ' as "(iErrJ of iErrI)". The same pair is reused for every list on this page.
            Dim iErrI, iErrJ As Integer

            iErrI = 0
            iErrJ = 0

            Me.Cursor = Cursors.WaitCursor

            ' Fourteen reals from 4171, covering 4171 to 4198. RealVal(12) starts at 4171 + 12 × 2
            ' = 4195, the address that TabPage17 reads separately into txtStableHVStep1.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then

                ' TabPage17 fills these same text boxes from the same block, so each box shows
                ' whichever of the two pages refreshed last.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)

            Else
                ' Only a failure of this 4171 read closes and reopens the serial port, with 100 ms
                ' between the two calls. Every other failed read leaves the port as it is.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            Sleep(10)

            ' Four integers from 2901 to 2904 with the third argument 4. The 2905 text block read
            ' next starts at the very next address.
            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) Then
                ' Two numbers padded to two and three digits, then two character codes. Example:
                ' 3, 7, 66, 32 gives "03.007B ".
                txtIBPVersion.Text = (Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3)))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) Then
                ' The box is emptied first because the loop only appends. Without this, each
                ' refresh would add another twenty characters after the previous ones.
                txtCompileDTIBP.Text = ""
                ' Twenty registers, one character code each, appended in order. A zero code is
                ' appended as a NUL character rather than ending the text.
                For iErrI = 0 To 19
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(iErrI))
                Next
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The For loop above leaves iErrI at 20, so both counters are zeroed before they count
            ' and number the status bits.
            iErrI = 0
            iErrJ = 0

            Sleep(10)

            ' 4137 = 4131 + 3 × 2, the same summary that the 4131 block below returns as
            ' LongVal(3).
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
                ' The summary is also stored in its text box, and the HV check after this block
                ' reads it back from there. A failed read exits before that check, so the check
                ' never runs on a value from an earlier refresh.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)

                ''------cbxSystemStatusSummary
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1 Then iErrI = iErrI + 1
                ' Together with the line above, these sixteen tests count the set bits among the
                ' low sixteen. For a summary of &H1001, bits 0x1 and 0x1000 are set, so iErrI ends
                ' at 2.
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H4 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H8 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H10 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H20 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H40 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H80 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H100 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H200 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H400 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H800 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1000 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2000 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H4000 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H8000 Then iErrI = iErrI + 1

                ' The count above must finish first, since each entry shows its position and the
                ' total. Example: a summary of 0x401 (1025) lists "hardware init error  (1 of 2)"
                ' then "HV ctl stable  (2 of 2)".
                cbxSystemStatusSummary.Items.Clear()
                ' "None" is added only when the whole value is zero. Bits above 0x8000 are neither
                ' counted nor listed.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    cbxSystemStatusSummary.Text = "None"
                End If
                ' Each entry also sets Text, so after the last one the box would show the highest
                ' set bit. The SelectedIndex = 0 after the list replaces that. For &H1001 the text
                ' passes through "X-ray active  (2 of 2)" and ends as "hardware init error  (1 of
                ' 2)".
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "hardware init error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H4 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H8 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H10 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H20 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H40 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H80 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H100 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H200 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "software related error  (" & iErrJ & " of " & iErrI & ")"
                End If
                ' Bit 0x400 is counted and numbered like the error bits, so a summary of exactly
                ' &H400 lists "HV ctl stable  (1 of 1)". The same bit sets the green banner below.
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H400 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H800 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("power down  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "power down  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1000 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2000 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H4000 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H8000 Then
                    iErrJ = iErrJ + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" & iErrJ & " of " & iErrI & ")")
                    cbxSystemStatusSummary.Text = "cal or std pending  (" & iErrJ & " of " & iErrI & ")"
                End If

                ' Shows the first entry: "None", or the lowest set bit. If no entry was added,
                ' setting index 0 throws, and On Error Resume Next leaves the box with no
                ' selection.
                cbxSystemStatusSummary.SelectedIndex = 0

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' High Voltage
            If CType(txtSystemStatusSummary.Text, Long) And &H400 Then
                ' Bit 0x400 of the status summary, listed above as "HV ctl stable", sets the
                ' global gHVStable and the banner. It is read back from the text box, so
                ' txtSystemStatusSummary must already hold this read's value.
                gHVStable = True
                lblHVControl1.ForeColor = Color.DarkGreen
                lblHVControl1.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl1.ForeColor = Color.Red
                lblHVControl1.Text = "*** High Voltage Control is not stable ***"
            End If


            Sleep(10)

            ' Twenty integers from 2081 to 2100 with the third argument 4. IntVal(0) and (1) are
            ' type codes, IntVal(3) holds the CPLD status bits, IntVal(4) goes to txtCPLDVersion
            ' and IntVal(19) to txtHVControlTC.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) Then

                ' Codes not listed here, such as 3 to 254, leave the previous text in place; there
                ' is no Case Else.
                Select Case gIntValStruc.IntVal(0) ' power type
                    Case 0
                        txtPowerType.Text = "Remote Transmitter"
                    Case 1
                        txtPowerType.Text = "One Power Supply"
                    Case 2
                        txtPowerType.Text = "Gamma Backscatter"
                    Case 255 ' EEPROMIllegalID
                        txtPowerType.Text = "Error"
                End Select

                ' Same as the power type: unlisted codes keep the old text.
                Select Case gIntValStruc.IntVal(1)  ' premp type
                    Case 0
                        ' Power type code 2 and premp type code 0 both show "Gamma Backscatter".
                        ' The two registers have separate numbering, so a code means different
                        ' things in each Select Case.
                        txtPrempType.Text = "Gamma Backscatter"
                    Case 1
                        txtPrempType.Text = "PVT"
                    Case 2
                        txtPrempType.Text = "NaI"
                    Case 255 ' EEPROMIllegalID
                        txtPrempType.Text = "Error"
                End Select

                ' Counters restart for the CPLD list, which decodes IntVal(3) of the 2081 block.
                iErrI = 0
                iErrJ = 0

                ' The switch and power-board bits count when set. With the two inverted voltage
                ' tests below, a value of &H60 counts nothing, while &H00 counts two.
                If CType(gIntValStruc.IntVal(3), Long) And &H1 Then iErrI = iErrI + 1 ' sw1
                If CType(gIntValStruc.IntVal(3), Long) And &H2 Then iErrI = iErrI + 1 ' sw2
                If CType(gIntValStruc.IntVal(3), Long) And &H4 Then iErrI = iErrI + 1 ' sw4
                If CType(gIntValStruc.IntVal(3), Long) And &H8 Then iErrI = iErrI + 1 ' sw8
                If CType(gIntValStruc.IntVal(3), Long) And &H10 Then iErrI = iErrI + 1 ' powerbrd pg
                ' Bits 0x20 and 0x40 count when clear, not when set. A CPLD value of 0x20 alone
                ' therefore gives one entry, "Over Voltage  (1 of 1)".
                If (CType(gIntValStruc.IntVal(3), Long) And &H20) = 0 Then iErrI = iErrI + 1 ' v under
                If (CType(gIntValStruc.IntVal(3), Long) And &H40) = 0 Then iErrI = iErrI + 1 ' v over

                ' Cleared first so that each refresh replaces the list rather than stacking
                ' entries onto the previous one.
                cbxCPLDStatus.Items.Clear()
                ' "None" depends only on both voltage bits being set. The switch and PG bits are
                ' listed without changing this test.
                If ((CType(gIntValStruc.IntVal(3), Long) And &H20) <> 0) And ((CType(gIntValStruc.IntVal(3), Long) And &H40) <> 0) Then
                    ' For &H61, both voltage bits and SW1 are set, so the list holds "None"
                    ' followed by "SW1  (1 of 1)", and index 0 shows "None".
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If

                If CType(gIntValStruc.IntVal(3), Long) And &H1 Then ' sw1
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("SW1  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "SW1  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gIntValStruc.IntVal(3), Long) And &H2 Then ' sw2
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("SW2  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "SW2  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gIntValStruc.IntVal(3), Long) And &H4 Then ' sw4
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("SW4  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "SW3  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gIntValStruc.IntVal(3), Long) And &H8 Then ' sw8
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("SW8  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "SW8  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gIntValStruc.IntVal(3), Long) And &H10 Then ' powerbrd pg
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("Power Board PG  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "Power Board PG  (" & iErrJ & " of " & iErrI & ")"
                End If
                ' Inverted test: the Under Voltage entry appears when bit 0x20 is clear. A CPLD
                ' value of 0 lists "Under Voltage  (1 of 2)" and then "Over Voltage  (2 of 2)".
                If (CType(gIntValStruc.IntVal(3), Long) And &H20) = 0 Then ' v under
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("Under Voltage  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "Under Voltage  (" & iErrJ & " of " & iErrI & ")"
                End If
                If (CType(gIntValStruc.IntVal(3), Long) And &H40) = 0 Then ' v over
                    iErrJ = iErrJ + 1
                    cbxCPLDStatus.Items.Add("Over Voltage  (" & iErrJ & " of " & iErrI & ")")
                    cbxCPLDStatus.Text = "Over Voltage  (" & iErrJ & " of " & iErrI & ")"
                End If

                ' Index 0 is "None" when both voltage bits are set. Otherwise it is the first
                ' switch, PG or voltage entry in code order.
                cbxCPLDStatus.SelectedIndex = 0

                ' The CPLD version is shown as the raw integer, while the IBP version above is
                ' built from four registers.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                ' IntVal(19) is register 2081 + 19 = 2100, the same value TabPage17 reads on its
                ' own into this text box.
                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Sleep(10)

            ' LongVal(0) to (2) are the three error words decoded below from their text boxes, and
            ' LongVal(3) is the status summary again. Each long spans two addresses, so 4131 + 3 ×
            ' 2 = 4137.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) Then
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                ' This overwrites the summary with the same register from the block read. The
                ' decoded list above came from the earlier single read of 4137.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                ' LongVal(4) to (7) and (11) to (13) are counts shown as plain numbers. Each long
                ' spans two addresses, so txtCountPerSec's LongVal(13) starts at 4131 + 13 × 2 =
                ' 4157.
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Counting pass. iErrI becomes the number of set bits among the 32 decoded below. It
            ' must be complete before the labelling pass, because every entry shows it as the
            ' total. Example: 0x00000005 gives iErrI = 2, then "init PLL error  (1 of 2)" and
            ' "init memory accelerator module error  (2 of 2)". A new bit needs a line in both
            ' passes or the numbering disagrees.
            iErrI = 0
            iErrJ = 0

            ''------cbxSysyemErr1
            If CType(txtSysyemErr1.Text, Long) And &H1 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H2 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H4 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H8 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H10 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H20 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H40 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H80 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H100 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H200 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H400 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H800 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H1000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H2000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H4000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H8000 Then iErrI = iErrI + 1

            ' Bits 16 to 30 use positive Integer masks, so each one widens to a Long holding just
            ' that bit. For &H10001, iErrI reaches 2: bit 0 and bit 16.
            If CType(txtSysyemErr1.Text, Long) And &H10000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H20000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H40000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H80000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H100000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H200000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H400000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H800000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H1000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H2000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H4000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H8000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H10000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H20000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr1.Text, Long) And &H40000000 Then iErrI = iErrI + 1
            ' The L suffix makes the mask the positive Long 2147483648, bit 31 only. An unsuffixed
            ' &H80000000 is the Integer -2147483648, which widens to a Long mask that also covers
            ' every bit above 31.
            If CType(txtSysyemErr1.Text, Long) And &H80000000L Then iErrI = iErrI + 1

            ' Cleared first so that a refresh rebuilds this list from the current word instead of
            ' appending to the previous entries.
            cbxSysyemErr1.Items.Clear()
            ' "None" appears only for a value of exactly zero.
            If CType(txtSysyemErr1.Text, Double) = 0 Then
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If

            ' The labelling pass converts the text box again rather than the buffer. It decodes
            ' whatever txtSysyemErr1 holds from the 4131 read above, so that read must stay before
            ' it.
            If CType(txtSysyemErr1.Text, Long) And &H1 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init PLL error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init PLL error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H2 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" & iErrJ & " of " & iErrI & ")"
            End If

            If CType(txtSysyemErr1.Text, Long) And &H4 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H8 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init memeory map error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init memeory map error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H10 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init GPIO error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H20 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init timer error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init timer error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H40 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init I2C error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init I2C error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H80 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H100 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H200 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H400 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init UART error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init UART error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H800 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init PWM error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init PWM error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H1000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init start PWM error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H2000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init SPI error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init SPI error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H4000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init external ADC error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H8000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" & iErrJ & " of " & iErrI & ")"
            End If
            ' Entries from bit 16 upward continue the same numbering. For &H10001 this entry reads
            ' "init DAC startup 3 trial error  (2 of 2)", after "init PLL error  (1 of 2)".
            If CType(txtSysyemErr1.Text, Long) And &H10000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H20000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C address write error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H40000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H80000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C address read error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H100000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H200000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C write data error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H400000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C read data error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H800000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H1000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H2000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H4000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H8000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H10000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H20000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr1.Text, Long) And &H40000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & iErrJ & " of " & iErrI & ")"
            End If
            ' Same Long literal as in the counting pass. Keep the two masks identical so the bit
            ' counted is the bit listed.
            If CType(txtSysyemErr1.Text, Long) And &H80000000L Then
                iErrJ = iErrJ + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" & iErrJ & " of " & iErrI & ")"
            End If

            ' Shows the first entry: "None" for zero, otherwise the lowest set bit.
            cbxSysyemErr1.SelectedIndex = 0
            '=========================================
            iErrI = 0
            iErrJ = 0

            ' The second error word decodes bits 0 to 26, up to 0x4000000. Higher bits are neither
            ' counted nor listed.
            If CType(txtSysyemErr2.Text, Long) And &H1 Then iErrI = iErrI + 1
            ' With the line above, this counting pass tests the same 27 masks, 0x1 to 0x4000000,
            ' that the labelling pass lists. The totals therefore match the number of entries.
            If CType(txtSysyemErr2.Text, Long) And &H2 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H4 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H8 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H10 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H20 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H40 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H80 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H100 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H200 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H400 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H800 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H1000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H2000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H4000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H8000 Then iErrI = iErrI + 1

            If CType(txtSysyemErr2.Text, Long) And &H10000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H20000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H40000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H80000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H100000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H200000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H400000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H800000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H1000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H2000000 Then iErrI = iErrI + 1
            If CType(txtSysyemErr2.Text, Long) And &H4000000 Then iErrI = iErrI + 1

            cbxSysyemErr2.Items.Clear()
            ' The zero test converts the text to Double, while the bit tests convert it to Long.
            ' For the whole-number text written from LongVal(1), both treat "0" as zero.
            If CType(txtSysyemErr2.Text, Double) = 0 Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If

            '--------cbxSysyemErr2
            If CType(txtSysyemErr2.Text, Long) And &H1 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & iErrJ & " of " & iErrI & ")"
            End If
            ' For &H6, the list becomes "PreAmp board under-voltage error  (1 of 2)" followed by
            ' "PreAmp board over-voltage error  (2 of 2)".
            If CType(txtSysyemErr2.Text, Long) And &H2 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H4 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H8 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H10 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H20 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H40 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H80 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H100 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H200 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H400 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H800 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H1000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H2000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H4000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H8000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H10000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H20000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H40000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H80000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & iErrJ & " of " & iErrI & ")"
            End If
            ' Bits 0x100000 to 0x4000000 are the CPLD entries. A word of &H300000 lists the two
            ' data-ready timeouts as 1 of 2 and 2 of 2.
            If CType(txtSysyemErr2.Text, Long) And &H100000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H200000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H400000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H800000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H1000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H2000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSysyemErr2.Text, Long) And &H4000000 Then
                iErrJ = iErrJ + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & iErrJ & " of " & iErrI & ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" & iErrJ & " of " & iErrI & ")"
            End If


            cbxSysyemErr2.SelectedIndex = 0

            '=========================================
            iErrI = 0
            iErrJ = 0

            ' The software error word decodes bits 0 to 11 only.
            If CType(txtSoftwareErr.Text, Long) And &H1 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H2 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H4 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H8 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H10 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H20 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H40 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H80 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H100 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H200 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H400 Then iErrI = iErrI + 1
            If CType(txtSoftwareErr.Text, Long) And &H800 Then iErrI = iErrI + 1

            ' Both passes test the same twelve masks, 0x1 to 0x800. A value of &H1000 produces
            ' neither "None" nor any entry, and the SelectedIndex = 0 at the end fails and is
            ' skipped, leaving the list empty.
            cbxSoftwareErr.Items.Clear()
            If CType(txtSoftwareErr.Text, Double) = 0 Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H1 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H2 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H4 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H8 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H10 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" & iErrJ & " of " & iErrI & ")"
            End If
            ' For &H30, the entries are "DAC invalid channel error  (1 of 2)" and "RTD state error
            ' (2 of 2)".
            If CType(txtSoftwareErr.Text, Long) And &H20 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("RTD state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "RTD state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H40 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H80 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H100 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H200 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H400 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" & iErrJ & " of " & iErrI & ")"
            End If
            If CType(txtSoftwareErr.Text, Long) And &H800 Then
                iErrJ = iErrJ + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & iErrJ & " of " & iErrI & ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" & iErrJ & " of " & iErrI & ")"
            End If

            cbxSoftwareErr.SelectedIndex = 0


            ' On success only the cursor is reset; this branch enables no button.
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage17 Then
            ' This page reads many of TabPage16's addresses into the same or D-suffixed controls,
            ' and adds the 3081 and 3109 reads. The three error words are decoded here only for
            ' the 3109 block.
            Me.Cursor = Cursors.WaitCursor

            ' Same labelling as on TabPage16; both tabs share Label248 and Label231.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then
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
            Sleep(10)

            ' One real from 4171 with the third argument 4, the RTD temperature. It is read on its
            ' own first, so a failure triggers the port reset before any of the longer reads are
            ' tried.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) Then

                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' Same port reset as on TabPage16, triggered here by the single-value read of
                ' 4171.
                MDINGN.MySerialPort.Close()
                Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            Sleep(10)

            ' txtHVControlTC is shared with TabPage16, which fills it from IntVal(19) of its 2081
            ' block. The box shows whichever page refreshed last.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) Then

                txtHVControlTC.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' Two longs from 4521. LongVal(1) is 4521 + 2 = 4523, the minimum count TabPage2 reads
            ' on its own.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) Then
                ' TabPage2 shows the same two addresses in txtWCount1 and txtMinWCount1. This page
                ' writes its own D-suffixed boxes.
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' 2376 = 2371 + 5, IntVal(5) of the TabPage2 block, so integer values sit one address
            ' apart.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) Then
                txtLastTCD.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' 4195 = 4171 + 12 × 2, the position of RealVal(12) in the fourteen-real block at 4171
            ' that this page reads a few steps later.
            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) Then
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' 4545 = 4541 + 2 × 2, so these three are RealVal(2) to (4) of the TabPage2 block at
            ' 4541.
            If MDINGN.ModbusRead(4545, 3, 3, gRealtype, gSwapByte) Then
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHVStep1D.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            ' This also rewrites txtRTDTempD from 4171, which was already read on its own above.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then

                ' txtAIRaw, txtIBPTemp and the other boxes from this block are the same controls
                ' that TabPage16 fills, so they show whichever page refreshed last.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' gApp is 1 only around this read and is set back to 3 on both of its paths. Any new
            ' exit between these lines must restore 3 as well.
            gApp = 1

            ' The reads from 3081 and 3109 are the only ones in this method made while gApp is 1.
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) Then
                txtCPUTemp.Text = gRealValStruc.RealVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 3
                Exit Sub
            End If
            gApp = 3
            Sleep(10)

            ' Same block and controls as on TabPage16. Here the three error words only fill their
            ' text boxes and are not decoded into lists.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) Then
                ' These are the text boxes that TabPage16 decodes into its lists. The combo lists
                ' beside them are rebuilt only by a TabPage16 refresh, not by this one.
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
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)
            ' High Voltage
            If CType(txtSystemStatusSummary.Text, Long) And &H400 Then
                ' Same rule as on TabPage16, but it writes lblHVControl instead of lblHVControl1.
                ' gHVStable ends up reflecting whichever tab was read last.
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If


            Sleep(10)

            ' Register 2371 is IntVal(0) of the TabPage2 block that sets cbxHV0. A value of 1
            ' stars both HV labels; any other value removes the star.
            If MDINGN.ModbusRead(2371, 1, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 1 Then
                    lblHVMonitor0.Text = "HV Monitor Voltage 1*"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)*"
                Else
                    lblHVMonitor0.Text = "HV Monitor Voltage 1"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Same bracket as above. Both the success and failure paths of the 3109 read must
            ' leave gApp at 3.
            gApp = 1
            ' The pause runs after gApp is set to 1, so gApp stays 1 for these 10 ms as well as
            ' during the read.
            Sleep(10)

            ' Three longs: LongVal(0) feeds cbxSysErrStatus, (1) cbxSysInitErrStatus and (2)
            ' cbxRunTimeErrStatus. Each is decoded count-first, then labelled.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) Then

                ' Declared inside this If block, so it does not clash with the pair declared in
                ' the TabPage16 branch.
                Dim iErrI, iErrJ As Integer

                iErrI = 0
                iErrJ = 0

                ''------cbxSysErrStatus
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1 Then iErrI = iErrI + 1
                ' With the line above, this counts bits 0x1 and 0x2. A word of 3 lists "SYS INIT
                ' (1 of 2)" and "RUNTIME  (2 of 2)".
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2 Then iErrI = iErrI + 1

                cbxSysErrStatus.Items.Clear()
                ' "None" for zero. Only bits 0x1 and 0x2 are decoded in this word.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H1 Then
                    iErrJ = iErrJ + 1
                    cbxSysErrStatus.Items.Add("SYS INIT  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysErrStatus.Text = "SYS INIT  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(0), Long) And &H2 Then
                    iErrJ = iErrJ + 1
                    cbxSysErrStatus.Items.Add("RUNTIME  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysErrStatus.Text = "RUNTIME  (" & iErrJ & " of " & iErrI & ")"
                End If

                ' A word with only higher bits set, such as 4, adds no entry and no "None".
                ' Setting index 0 then fails and is skipped, leaving the list empty.
                cbxSysErrStatus.SelectedIndex = 0

                iErrI = 0
                iErrJ = 0

                ''------cbxSysInitErrStatus
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H1 Then iErrI = iErrI + 1
                ' With the line above, these lines count four init bits. For &H5, the entries for
                ' 0x1 and 0x4 are listed as 1 of 2 and 2 of 2.
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H2 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H4 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H8 Then iErrI = iErrI + 1

                cbxSysInitErrStatus.Items.Clear()
                ' Init errors decode bits 0x1 to 0x8. "SYS INIT" also appears in the top-level
                ' list for its own bit 0x1.
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"
                End If

                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H1 Then
                    iErrJ = iErrJ + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H2 Then
                    iErrJ = iErrJ + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H4 Then
                    iErrJ = iErrJ + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysInitErrStatus.Text = "SYS INIT  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(1), Long) And &H8 Then
                    iErrJ = iErrJ + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET  (" & iErrJ & " of " & iErrI & ")")
                    cbxSysInitErrStatus.Text = "SCAN DET  (" & iErrJ & " of " & iErrI & ")"
                End If

                cbxSysInitErrStatus.SelectedIndex = 0

                iErrI = 0
                iErrJ = 0

                ''------cbxRunTimeErrStatus
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H1 Then iErrI = iErrI + 1
                ' With the line above, these lines count six runtime bits. For &H28, "RT MEAS  (1
                ' of 2)" and "RT COM  (2 of 2)" are listed.
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H2 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H4 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H8 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H10 Then iErrI = iErrI + 1
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H20 Then iErrI = iErrI + 1

                cbxRunTimeErrStatus.Items.Clear()
                ' Runtime errors decode bits 0x1 to 0x20.
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"
                End If

                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H1 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H2 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H4 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H8 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H10 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & iErrJ & " of " & iErrI & ")"
                End If
                If CType(gUnsignLongValStruc.LongVal(2), Long) And &H20 Then
                    iErrJ = iErrJ + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM  (" & iErrJ & " of " & iErrI & ")")
                    cbxRunTimeErrStatus.Text = "RT COM  (" & iErrJ & " of " & iErrI & ")"
                End If

                cbxRunTimeErrStatus.SelectedIndex = 0

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 3
                Exit Sub
            End If

            gApp = 3

            Me.Cursor = Cursors.Default
        End If

        ' Also reached when no listed tab is selected, so the wait cursor set at the top is
        ' cleared on every normal return.
        Me.Cursor = Cursors.Default
    End Sub

End Class
