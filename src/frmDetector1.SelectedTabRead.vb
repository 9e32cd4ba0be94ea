' Reads the current settings and diagnostic words from the device through MDINGN.ModbusRead and
' writes them into the controls of whichever TabControl2 page is showing. Each call's results land
' in one of the shared global structures gIntValStruc, gRealValStruc or gUnsignLongValStruc,
' chosen by the type argument, and are copied into controls right away because the next call
' reuses that storage. Calls run one after another on the UI thread with 10 ms pauses between
' them. The first call that returns False beeps, restores the cursor and abandons the rest of the
' page. Diagnostic pages turn bitmask words into status strings or into drop-down lists numbered
' "n of m", and several configuration pages enable their submit button once every read on the page
' has succeeded.
Option Explicit On
Partial Public Class frmDetector1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one branch by comparing TabControl2.SelectedTab by reference (Is) with TabPage2, 3, 5,
    ''' 14, 15, 16 and 17. Nothing is returned. A caller can only see the outcome through the
    ''' cursor, a beep, the submit buttons and the control contents. If another page is selected, no
    ''' read is made and only the final cursor reset runs.
    ''' </summary>
    Private Sub ReadOnce()

        ' With Resume Next, any runtime exception is skipped and execution goes on at the next
        ' statement. Examples are a SelectedIndex beyond a combo's item count, a text box whose
        ' text will not convert to a number in a bitmask test, or a port that fails to reopen. The
        ' page can therefore end up partly filled without any message. Only a False result from
        ' ModbusRead stops the method early.
        On Error Resume Next
        ' Set once for every branch. Each early exit puts the cursor back to Default itself, and
        ' the reset at the very end covers branches that run to completion and tabs that match no
        ' branch.
        Me.Cursor = Cursors.WaitCursor
        ' The configuration page for dynamic tracking, thresholds, HV, RTD wiring and detector
        ' length takes eleven separate reads that mix integer, real and unsigned long types. Every
        ' read follows the same pattern: call, copy the indexed results into controls on True,
        ' otherwise fail out. Reads after a failed one are never attempted.
        If TabControl2.SelectedTab Is TabPage2 Then
            ' Arguments as used throughout: start address, number of values, a third argument that
            ' is 3 for the setting reads and 4 for the live and status reads elsewhere, the value
            ' type that decides which global structure receives results, and gSwapByte passed
            ' unchanged every time. Result index n is the n-th value counted from the start
            ' address.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) Then
                ' The device integer goes straight into SelectedIndex. A value outside 0 to
                ' Items.Count - 1 throws, the assignment does not happen, and the combo keeps its
                ' previous selection because the error is skipped.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' The Integer is turned into its decimal text by implicit conversion, so 25 shows
                ' as "25". Nothing checks the range here; the submit code, not shown, decides what
                ' it accepts back.
                txtDynamicTC.Text = gIntValStruc.IntVal(1)
            Else
                ' This failure path repeats after every read. The system beep sounds, the cursor
                ' returns to Default and the method exits. Controls filled by earlier reads in
                ' this call keep the new values, while controls not yet reached still show
                ' whatever they showed before.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Every pair of consecutive requests in this method is kept at least 10 ms apart.
            ' Thread.Sleep blocks the UI thread, so this page's ten pauses add at least 100 ms of
            ' unresponsive form on top of the transfer time.
            System.Threading.Thread.Sleep(10)

            ' This is a separate two-value request rather than a continuation of the previous one.
            ' Index 0 goes to the density box and index 1 to the flow box, so reordering these
            ' assignments would show each value in the other box.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) Then
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Three integers. The third one is a combo index, so it is limited to that combo's
            ' item count in the same way as the other SelectedIndex assignments.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) Then
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' This is the first read with gRealtype, so its results are read from
            ' gRealValStruc.RealVal and not from gIntValStruc. The structure read after each call
            ' must match the type argument given to it.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) Then
                ' The real value is assigned through default numeric-to-string conversion, with no
                ' fixed decimal count. Only the raw values on TabPage14 and TabPage15 use Format
                ' with a fixed pattern.
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' A single real read on its own even though its address is close to the previous one,
            ' so each threshold is one round trip with its own failure exit.
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) Then
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Seven integers from 2371, with index 2 not placed on this page. cbxRTDWireType is
            ' also set by TabPage15 from the last value of its 2011 block, so the page read most
            ' recently decides what that combo shows. Index 5 here is the value TabPage17 reads
            ' alone from 2376 into txtLastTCD, which is consistent with one address per integer.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) Then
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
            System.Threading.Thread.Sleep(10)

            ' Five reals from 4541. Indexes 2 to 4 are the same three fields TabPage17 reads as a
            ' block from 4545 into its D-suffixed boxes. That matches a spacing of two addresses
            ' per real value (4541 + 2 × 2 = 4545).
            If MDINGN.ModbusRead(4541, 5, 3, gRealtype, gSwapByte) Then
                txtHVValue0.Text = gRealValStruc.RealVal(0)
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                txtLasHVControl1.Text = gRealValStruc.RealVal(2)
                txtLastHVStep1.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Two unsigned-long reads are issued one value at a time, 4523 first and then 4521.
            ' TabPage17 gets both with one count-2 read from 4521, where LongVal(0) is the 4521
            ' field and LongVal(1) the 4523 field.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) Then
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) Then
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The length unit combo is set before the length value is shown, but nothing here
            ' converts the length between units. The box shows the real exactly as the device
            ' holds it.
            If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) Then
                cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The last read on this page. If it fails, every other field on the page has already
            ' been refreshed, but the submit buttons below are not enabled.
            If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) Then
                txtDetectorlength.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Reached only after all eleven reads returned True. Exit Sub leaves at once, so the
            ' shared cursor reset at the end of the method is not needed on this path.
            Me.Cursor = Cursors.Default
            ' Both submit buttons are enabled only on full success. A failed read leaves them in
            ' whatever state they had before this call.
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

            Exit Sub

        ElseIf TabControl2.SelectedTab Is TabPage3 Then

            ' One request fills all eleven combos of the inputs page, mapping IntVal(0) to
            ' IntVal(10) in order to input source and unit selections. A single out-of-range index
            ' only skips that one combo, because the error is passed over and the next assignment
            ' runs.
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

            System.Threading.Thread.Sleep(10)

            ' Five manual entry values come back as reals in the order density, temperature,
            ' pressure, flow, mass, and each goes into its matching text box.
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

            System.Threading.Thread.Sleep(10)

            ' A single real with third argument 4, unlike the two reads before it. TabPage15 reads
            ' the same first value at 4007 with the same argument into txtLiveValueR.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
                txtRTDTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The RTD temperature unit comes from a separate integer read so the label next to
            ' txtRTDTemp matches the device setting.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                ' Value 0 gives "°F" and 1 gives "°C". There is no Case Else, so any other value
                ' leaves lblRTDUnit showing its previous text.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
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
            ' The same btnSubmitDet1 button is also enabled by the TabPage5 branch.
            btnSubmitDet1.Enabled = True
            Exit Sub

        ElseIf TabControl2.SelectedTab Is TabPage5 Then

            ' This page's reading is delegated to RefreshOne. Unlike the other branches, the
            ' cursor reset and enabling btnSubmitDet1 happen unconditionally after it returns,
            ' whatever happened inside it.
            RefreshOne()
            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage14 Then

            ' The density input page (D-suffixed controls) starts with eight integers from 2001.
            ' Indexes 1 and 3 are not placed on this page. cboInputTypeD must be set before the
            ' "Not Used" overrides below, because they test its SelectedIndex.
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

            ' The overrides work on the index actually held by the combo. If the device value was
            ' out of range and the assignment was skipped, the previous selection decides. Input
            ' type 0 shows "Not Used" in both the unit and the flow time unit combos. Type 2 shows
            ' it only in the flow time unit combo. Type 3 keeps both device selections.
            If (cboInputTypeD.SelectedIndex = 0) Then
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            ' This runs after the check above, so for type 0 the flow time unit combo is set to
            ' "Not Used" twice, with the same result.
            If Not (cboInputTypeD.SelectedIndex = 3) Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            System.Threading.Thread.Sleep(10)

            ' Eleven reals from 4001 with third argument 3. The same start address is read again
            ' below with argument 4 and its results go into different fields (live, current, raw).
            ' The third argument therefore changes which values come back for the same address.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) Then
                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' Format with "0.000" rounds to exactly three decimals, so 0.12345 shows "0.123"
                ' and 2 shows "2.000". Only the raw calibration columns are formatted this way;
                ' the engineering-unit columns use default conversion.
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

            System.Threading.Thread.Sleep(10)

            ' A single status word for the density input, read with third argument 4, is turned
            ' into a comma-separated description in txtStatusD.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) Then
                ' The box is cleared first, but the next If always overwrites it with "Manual" or
                ' "Live", so the flags below always append to a fresh base.
                txtStatusD.Text = ""
                ' An Integer masked with And is nonzero when the bit is set, and If treats nonzero
                ' as True. Bit 0 picks "Manual" or "Live", then each other set bit appends its
                ' text in a fixed order. For example, 0x31 gives "Manual, Low Alarm, High Alarm".
                If (gIntValStruc.IntVal(0) And &H1) Then        ' manual
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If

                If (gIntValStruc.IntVal(0) And &H2) Then        ' in calibration mode
                    txtStatusD.Text = txtStatusD.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And &H4) Then        ' I/O failed
                    txtStatusD.Text = txtStatusD.Text & ", I/O Failed"
                End If
                ' Bits 0x8, 0x100 and 0x800 all append ", Undefined", so that word can appear more
                ' than once. Bits 0x200, 0x400, 0x1000 and those above 0x4000 are never tested and
                ' add nothing.
                If (gIntValStruc.IntVal(0) And &H8) Then        ' undefined
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H10) Then        ' low alarm
                    txtStatusD.Text = txtStatusD.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H20) Then        ' high alarm
                    txtStatusD.Text = txtStatusD.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H40) Then        ' fault low alarm
                    txtStatusD.Text = txtStatusD.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H80) Then        ' fault high alarm
                    txtStatusD.Text = txtStatusD.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H100) Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H2000) Then      ' use default value
                    txtStatusD.Text = txtStatusD.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) Then      ' out of range
                    txtStatusD.Text = txtStatusD.Text & ", Out of Range"
                End If
                ' 0x800 is tested after 0x2000 and 0x4000, so its text comes last even though it
                ' is the lower bit. The order of these blocks is the order of the phrases in the
                ' box.
                If (gIntValStruc.IntVal(0) And &H800) Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Three reals from 4001 with third argument 4: live, current and raw. Only the raw
            ' value gets the three-decimal format, matching the raw calibration columns above.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) Then             'read back 3 values Live, Current and Raw Density
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If
            ' Enabled only after all four reads on this page succeed. Any failed read exits before
            ' this line.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage15 Then
            ' The RTD input page (R-suffixed controls) reads eight integers from 2011 in the same
            ' layout as the density page, except that IntVal(7) goes into cbxRTDWireType. TabPage2
            ' also writes that combo.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then
                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Only the unit combo gets the "Not Used" override here. This page has no flow time
            ' unit and so no input-type-3 rule.
            If (cboInputTypeR.SelectedIndex = 0) Then
                cboEUR.Text = "Not Used"
            End If

            System.Threading.Thread.Sleep(10)
            ' Eleven reals from 4033 with third argument 3 and the same positions as the density
            ' block. Indexes 2 and 3 are not placed here. Raw values use "0.0", one decimal, so
            ' 101.26 shows "101.3", compared with three decimals on the density page.
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)
                txtManualValueR.Text = gRealValStruc.RealVal(4)
                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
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

            System.Threading.Thread.Sleep(10)
            ' This status word comes from 2006 and is decoded exactly like the density status
            ' above. Any change to the bit texts has to be made in both places to keep the two
            ' pages consistent.
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then
                txtStatusR.Text = ""
                ' Bit 0 set gives "Manual", clear gives "Live". For example, 0x6 gives "Live, In
                ' Calibration, I/O Failed".
                If (gIntValStruc.IntVal(0) And &H1) Then        ' manual
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If

                If (gIntValStruc.IntVal(0) And &H2) Then        ' in calibration mode
                    txtStatusR.Text = txtStatusR.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And &H4) Then        ' I/O failed
                    txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
                End If
                If (gIntValStruc.IntVal(0) And &H8) Then        ' undefined
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H10) Then        ' low alarm
                    txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H20) Then        ' high alarm
                    txtStatusR.Text = txtStatusR.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H40) Then        ' fault low alarm
                    txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H80) Then        ' fault high alarm

                    txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H100) Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H2000) Then      ' use default value
                    txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) Then      ' out of range
                    txtStatusR.Text = txtStatusR.Text & ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And &H800) Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Two reals from 4007 with third argument 4: the live value as read and the raw value
            ' rounded to one decimal. The first value is the same one TabPage3 shows in
            ' txtRTDTemp.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then 'read back Live and Raw values
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The RTD input submit button is enabled only when the whole page loaded.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage16 Then

            ' On the diagnostics page, a value of exactly 1 at 2040 adds an asterisk to both count
            ' captions, and any other value gives the plain captions. TabPage17 applies the same
            ' rule to the same labels.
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

            System.Threading.Thread.Sleep(10)

            ' i counts the set flags of one bitmask word and j numbers the entries as they are
            ' added. Both are reset before each word so every list reads "k of n" for its own
            ' word. They belong to this branch only; TabPage17 declares its own.
            Dim i, j As Int32
            i = 0
            j = 0
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen reals from 4171 with third argument 4. Indexes 4, 7, 8, 11 and 12 are not
            ' placed on this page. TabPage17 repeats this exact read into the same boxes.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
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
                ' Only on this read (and the first 4171 read on TabPage17) is the port closed and,
                ' after a 100 ms pause, reopened before exiting, so the next call uses a freshly
                ' opened port. If Open throws, the error is skipped and the port stays closed.
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) Then
                ' The version text is built from four integers: the first padded to two digits, a
                ' dot, the second padded to three digits, then the third and fourth each turned
                ' into one character by Chr. For example, 2, 17, 97, 98 gives "02.017ab".
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & _
                            Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Starts at 2901 + 4 = 2905, directly after the four version values, and reads twenty
            ' integers. Each value becomes one character through Chr and is appended in order, so
            ' 65, 66 gives "AB". A value of 0 becomes a NUL character in the text.
            If MDINGN.ModbusRead(2901 + 4, 20, 4, gInttype, gSwapByte) Then
                txtCompileDTIBP.Text = ""
                For i = 0 To 20 - 1
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(i))
                Next
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The For loop leaves i at 20. It is zeroed because the flag count below adds to it.
            i = 0

            System.Threading.Thread.Sleep(10)

            ' One unsigned long from 4137. Its decimal text in txtSystemStatusSummary is also the
            ' source for the HV-stable test further down, which converts the text back to a
            ' number.
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
                ' First pass: count the set bits among 0x1 to 0x8000 into i, so every entry below
                ' can show the total. For example, 0x1400 has bits 0x400 and 0x1000 set, giving i
                ' = 2.
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then        ' hardware init error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then        ' i2c related error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4) Then        ' dac related error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8) Then        ' PREAMP board related error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10) Then        ' Power Supply board error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20) Then        ' SPI related error
                    i = i + 1
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H40) Then        ' internal AD related error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80) Then        ' UART related error
                    i = i + 1
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H100) Then        ' CPLD related error
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H200) Then        ' SOFTWARE related error
                    i = i + 1
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H400) Then        ' HV control
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H800) Then        ' power down
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H1000) Then      ' xray active
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2000) Then     ' dynamic tracking active
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4000) Then     ' cal or std done
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8000) Then     ' cal or std pending
                    i = i + 1
                End If
                ' Second pass: clear the list, then add one "<name>  (j of i)" entry per set bit
                ' in the same bit order, so 0x1400 lists "HV ctl stable  (1 of 2)" and "X-ray
                ' active  (2 of 2)". "None" is added only when the whole value is 0.
                cbxSystemStatusSummary.Items.Clear()
                If (gUnsignLongValStruc.LongVal(0) = 0) Then
                    cbxSystemStatusSummary.Items.Add("None")
                    ' Setting Text on each added entry is overridden by the SelectedIndex = 0
                    ' assignment after the list is built, so the first entry, not the last, ends
                    ' up shown.
                    cbxSystemStatusSummary.Text = "None"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then   'hardware init error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "hardware init error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then   'i2c related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4) Then      'dac related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8) Then      'PREAMP board related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10) Then      'Power Supply board error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20) Then      'SPI related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H40) Then      'internal AD related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80) Then      'UART related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" & j & " of " & i & ")"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H100) Then      'CPLD related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H200) Then      'SOFTWARE related error
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "software related error  (" & j & " of " & i & ")"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H400) Then      'HV control stable
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H800) Then      'power down
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("power down  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "power down  (" & j & " of " & i & ")"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H1000) Then      'x-ray active
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2000) Then      'dynamic tracking active
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4000) Then      'cal or std done
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8000) Then      'cal or std pending
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" & j & " of " & i & ")")
                    cbxSystemStatusSummary.Text = "cal or std pending  (" & j & " of " & i & ")"
                End If
                ' Shows the first entry. If only bits above 0x8000 are set, the value is nonzero
                ' but no entry was added, so this assignment throws and the error is skipped,
                ' leaving an empty list.
                cbxSystemStatusSummary.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The text box is converted back to a number for the And. It still holds the 4137
            ' value written above, because the 4131 read that overwrites it comes later. Bit 0x400
            ' sets the shared gHVStable flag and a green or red message on lblHVControl1.
            If (txtSystemStatusSummary.Text And &H400) Then      'HV control stable
                gHVStable = True
                lblHVControl1.ForeColor = Color.DarkGreen
                lblHVControl1.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl1.ForeColor = Color.Red
                lblHVControl1.Text = "*** High Voltage Control is not stable ***"
            End If

            System.Threading.Thread.Sleep(10)

            ' Twenty integers from 2081 with third argument 4. IntVal(0) is decoded as the power
            ' type, IntVal(1) as the PREAMP type, IntVal(3) as CPLD bits, IntVal(4) as the CPLD
            ' version, and IntVal(19) goes to txtHVControlTC. 2081 + 19 = 2100 is the address
            ' TabPage17 reads alone into the same box.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) Then ' read the power type and PREAMP type
                ' The listed codes are 0, 1, 2 and 255, with 255 shown as "Error". There is no
                ' Case Else, so an unlisted code leaves the previous text in place. The PREAMP
                ' type below follows the same rule.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        txtPowerType.Text = "Remote Transmitter"
                    Case 1
                        txtPowerType.Text = "One Power Supply"
                    Case 2
                        txtPowerType.Text = "Gamma Backscatter"
                    Case 255
                        txtPowerType.Text = "Error"
                End Select

                Select Case gIntValStruc.IntVal(1)
                    Case 0
                        txtPrempType.Text = "Gamma Backscatter"
                    Case 1
                        txtPrempType.Text = "PVT"
                    Case 2
                        txtPrempType.Text = "NaI"
                    Case 255
                        txtPrempType.Text = "Error"
                End Select

                ' i and j are reset so the CPLD list counts only its own flags, not those of the
                ' status summary above.
                i = 0
                j = 0

                ' Bits 0x1 to 0x10 count when set, while 0x20 and 0x40 count when clear, so the
                ' voltage entries appear on a zero bit. 0x60 counts nothing (i = 0). 0x05 counts
                ' SW1, SW3, under voltage and over voltage (i = 4).
                If (gIntValStruc.IntVal(3) And &H1) Then        'SW1
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H2) Then        'SW2
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H4) Then        'SW3
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H8) Then        'SW8
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H10) Then        'power board pg
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then          'under voltage
                    i = i + 1
                End If
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then        'over voltage
                    i = i + 1
                End If

                cbxCPLDStatus.Items.Clear()

                ' "None" is added when both voltage bits are set. This test does not look at the
                ' lower five bits, so 0x60 gives "None" alone.
                If ((gIntValStruc.IntVal(3) And &H20) = &H20) And ((gIntValStruc.IntVal(3) And &H40) = &H40) Then
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If

                If (gIntValStruc.IntVal(3) And &H1) Then        'SW1
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW1  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "SW1  (" & j & " of " & i & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H2) Then        'SW2
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW2  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "SW2  (" & j & " of " & i & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H4) Then        'SW3
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW3  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "SW3  (" & j & " of " & i & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H8) Then        'SW8
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW8  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "SW8  (" & j & " of " & i & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H10) Then       'power board pg
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Power Board PG  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "Power Board PG  (" & j & " of " & i & ")"
                End If
                ' These two entries use the inverted sense from the counting pass, so they are
                ' added exactly when their bit is 0, which keeps j in step with i.
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then      'under voltage
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Under Voltage  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "Under Voltage  (" & j & " of " & i & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then      'over voltage
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Over Voltage  (" & j & " of " & i & ")")
                    cbxCPLDStatus.Text = "Over Voltage  (" & j & " of " & i & ")"
                End If

                ' The first list entry is shown. For a value like 0x00, where both voltage bits
                ' are clear, that is "Under Voltage  (1 of 2)".
                cbxCPLDStatus.SelectedIndex = 0

                ' The CPLD version is shown as a plain integer, with none of the padding used for
                ' the IBP version above.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Fourteen unsigned longs from 4131. Indexes 0 to 2 fill the three error boxes decoded
            ' below, and index 3 overwrites txtSystemStatusSummary after the HV test above has
            ' already used the 4137 value. Indexes 8 to 10 are not placed.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) Then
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

            ' The three error words below are decoded from their text boxes, not from
            ' gUnsignLongValStruc, so they depend on those boxes holding the numbers written just
            ' above.
            i = 0
            j = 0

            ' Error word 1 uses all 32 bits, 0x1 to 0x80000000. The same count-then-list scheme
            ' applies: i counts the set bits here, and the next pass adds "<name>  (j of i)"
            ' entries.
            If (txtSysyemErr1.Text And &H1) Then        'init pll error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H2) Then        'init peripheral bus error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H4) Then        'init memory accelerator module error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H8) Then        'init memory map error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H10) Then        'init GPIO error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H20) Then        'init timer error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H40) Then        'init I2C error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H80) Then        'init vector interrupt controller error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H100) Then        'init timer 0 start error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H200) Then        'init timer 0 match register setup error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H400) Then        'init UART error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H800) Then        'init PWM error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H1000) Then        'init start PWM error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H2000) Then        'init SPI error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H4000) Then        'init external ADC error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H8000) Then        'init internal ADC error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H10000) Then        'init DAC startup 3 trial error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H20000) Then        'I2C address write error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H40000) Then        'I2C address write no ack error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H80000) Then        'I2C address read error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H100000) Then        'I2C address read and receive no ack error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H200000) Then        'I2C write data error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H400000) Then        'I2C read data error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H800000) Then        'I2C DAC startup one or more trial error
                i = i + 1
            End If


            If (txtSysyemErr1.Text And &H1000000) Then        'I2C cannot start error
                i = i + 1
            End If


            If (txtSysyemErr1.Text And &H2000000) Then        'I2C cannot change state error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H4000000) Then        'I2C cannot stop error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H8000000) Then        'DAC channel 0 count out of range error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H10000000) Then        'DAC channel 0 count write read mismatch error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H20000000) Then        'DAC channel 1 count out of range error
                i = i + 1
            End If

            If (txtSysyemErr1.Text And &H40000000) Then        'DAC channel 1 count write read mismatch error
                i = i + 1
            End If

            ' The L suffix keeps the mask at the positive Long value 2147483648, bit 31 alone.
            ' Written as &H80000000, the literal would be the negative Integer -2147483648.
            If (txtSysyemErr1.Text And &H80000000L) Then        'DAC output high voltage error
                i = i + 1
            End If

            ' "None" appears only when the text converts to 0. For example, 0x60 lists "init timer
            ' error  (1 of 2)" and "init I2C error  (2 of 2)".
            cbxSysyemErr1.Items.Clear()
            If (txtSysyemErr1.Text = 0) Then
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If
            If (txtSysyemErr1.Text And &H1) Then   'init pll error
                j = j + 1
                cbxSysyemErr1.Items.Add("init PLL error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init PLL error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H2) Then 'init bus error
                j = j + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H4) Then  'init memory accelerator error
                j = j + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H8) Then 'init memory map error
                j = j + 1
                cbxSysyemErr1.Items.Add("init memeory map error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init memeory map error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H10) Then   'init gpio error
                j = j + 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init GPIO error  (" & j & " of " & i & ")"

            End If

            If (txtSysyemErr1.Text And &H20) Then 'init timer error
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init timer error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H40) Then   'init i2c error
                j = j + 1
                cbxSysyemErr1.Items.Add("init I2C error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init I2C error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H80) Then   'init vector interrupt controller error
                j = j + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H100) Then   'init timer 0 start error
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H200) Then   'init timer 0 match register error
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H400) Then  'init UART error
                j = j + 1
                cbxSysyemErr1.Items.Add("init UART error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init UART error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H800) Then  'init PWM error
                j = j + 1
                cbxSysyemErr1.Items.Add("init PWM error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init PWM error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H1000) Then  'init start PWM error
                j = j + 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init start PWM error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H2000) Then    'init spi error
                j = j + 1
                cbxSysyemErr1.Items.Add("init SPI error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init SPI error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H4000) Then    'init external ADC error
                j = j + 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init external ADC error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H8000) Then   'init internal ADC error
                j = j + 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H10000) Then   'init DAC startup 3 trial error
                j = j + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H20000) Then   'I2C address write error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C address write error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H40000) Then   'I2C address write no ack error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H80000) Then   'I2C address read error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C address read error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H100000) Then   'I2C address read and receive no ack error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H200000) Then   'I2C write data error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C write data error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr1.Text And &H400000) Then   'I2C read data error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C read data error  (" & j & " of " & i & ")"
            End If


            If (txtSysyemErr1.Text And &H800000) Then   'I2C DAC startup one or more trial error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H1000000) Then   'I2C cannot start error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr1.Text And &H2000000) Then   'I2C cannot change state error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H4000000) Then   'I2C cannot stop error
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H8000000) Then   'DAC channel 0 count out of range error
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H10000000) Then   'DAC channel 0 count write read mismatch error
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr1.Text And &H20000000) Then   'DAC channel 1 count out of range error
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr1.Text And &H40000000) Then   'DAC channel 1 count write read mismatch error
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr1.Text And &H80000000L) Then   'DAC output high voltage error
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & j & " of " & i & ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" & j & " of " & i & ")"
            End If

            ' Selects the first entry. Because all 32 bits are listed, a nonzero word always adds
            ' at least one entry here.
            cbxSysyemErr1.SelectedIndex = 0

            ' Error word 2 lists bits 0 to 26 (0x1 to 0x4000000). Bits above 0x4000000 are neither
            ' counted nor listed.
            i = 0
            j = 0

            If (txtSysyemErr2.Text And &H1) Then        'preamp board type invalid error
                i = i + 1
            End If

            If (txtSysyemErr2.Text And &H2) Then        'preamp board under-voltage error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H4) Then        'preamp board over-voltage error
                i = i + 1
            End If

            If (txtSysyemErr2.Text And &H8) Then        'power supply board type invalid error
                i = i + 1
            End If

            If (txtSysyemErr2.Text And &H10) Then        'power supply board IO expander write range error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H20) Then        'SPI transmit time out error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H40) Then        'SPI transmit FIFO full time out error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H80) Then        'SPI receive FIFO empty time out error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H100) Then        'SPI ADC write read mismatch error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H200) Then        'SPI ADC data ready timeout error
                i = i + 1
            End If

            If (txtSysyemErr2.Text And &H400) Then        'SPI ADC zero calibration timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H800) Then        'SPI ADC full scale calibration timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H1000) Then        'internal AD detector length 1 timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H2000) Then        'internal AD detector length 2 timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H4000) Then        'internal AD Vdc monitor timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H8000) Then        'detector length invalid error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H10000) Then        'UART transmitter empty timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H20000) Then        'UART transmit buffer overflow error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H40000) Then        'UART invalid interrupt error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H80000) Then        'UART receive buffer overrun error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H100000) Then        'CPLD read data ready high timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H200000) Then        'CPLD read data ready low timeout error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H400000) Then        'CPLD sequence error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H800000) Then        'CPLD error byte set error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H1000000) Then       'CPLD IBP undervoltage error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H2000000) Then       'CPLD IBP overvoltage error
                i = i + 1
            End If
            If (txtSysyemErr2.Text And &H4000000) Then       'power supply board power error
                i = i + 1
            End If

            ' Same listing pass. For example, 0x300000 lists the two CPLD data-ready timeout
            ' entries as "1 of 2" and "2 of 2".
            cbxSysyemErr2.Items.Clear()
            If (txtSysyemErr2.Text = 0) Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If

            If (txtSysyemErr2.Text And &H1) Then        'preamp board type invalid error
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H2) Then        'preamp board under-voltage error
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H4) Then        'preamp board over-voltage error
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H8) Then        'power supply board type invalid error
                j = j + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H10) Then        'power supply board IO expander write range error
                j = j + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H20) Then        'SPI transmit time out error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H40) Then        'SPI transmit FIFO full time out error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H80) Then        'SPI receive FIFO empty time out error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H100) Then        'SPI ADC write read mismatch error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H200) Then        'SPI ADC data ready timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H400) Then        'SPI ADC zero calibration timeout
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H800) Then        'SPI ADC full scale calibration timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H1000) Then        'internal AD detector length 1 timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H2000) Then        'internal AD detector length 2 timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H4000) Then        'internal AD Vdc monitor timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H8000) Then        'detector length invalid error
                j = j + 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H10000) Then        'UART transmitter empty timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H20000) Then        'UART transmit buffer overflow error
                j = j + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H40000) Then        'UART invalid interrupt error
                j = j + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H80000) Then        'UART receive buffer overrun error
                j = j + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H100000) Then        'CPLD read data ready high timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & j & " of " & i & ")"

            End If

            If (txtSysyemErr2.Text And &H200000) Then        'CPLD read data ready low timeout error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H400000) Then        'CPLD sequence error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H800000) Then        'CPLD error byte set error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H1000000) Then       'CPLD IBP undervoltage error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & j & " of " & i & ")"
            End If
            If (txtSysyemErr2.Text And &H2000000) Then    'CPLD IBP overvoltage error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & j & " of " & i & ")"
            End If

            If (txtSysyemErr2.Text And &H4000000) Then   'power supply board power error
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & j & " of " & i & ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" & j & " of " & i & ")"
            End If


            ' If only bits above 0x4000000 are set, the list stays empty and this assignment
            ' throws. The error is skipped.
            cbxSysyemErr2.SelectedIndex = 0

            ' The software error word lists bits 0 to 11 (0x1 to 0x800). Higher bits add nothing,
            ' which gives the same empty-list case as above.
            i = 0
            j = 0

            If (txtSoftwareErr.Text And &H1) Then        'I2C send invalid slave write address
                i = i + 1
            End If

            If (txtSoftwareErr.Text And &H2) Then        'I2C send invalid slave read address
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H4) Then        'I2C transmit buffer invalid size
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H8) Then        'I2C receive buffer invalid size
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H10) Then        'DAC invalid channel error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H20) Then        'RTD state error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H40) Then        'AD7792 channel invalid error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H80) Then        'AD7792 zero calibration state error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H100) Then        'AD7792 full calibration state error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H200) Then        'AD7792 top level state error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H400) Then        'X-ray safeguard state error
                i = i + 1
            End If
            If (txtSoftwareErr.Text And &H800) Then        'dynamic tracking state error
                i = i + 1
            End If

            ' "None" when the value is 0. Otherwise one numbered entry per listed bit, so 0x30
            ' gives "DAC invalid channel error  (1 of 2)" and "RTD state error  (2 of 2)".
            cbxSoftwareErr.Items.Clear()
            If (txtSoftwareErr.Text = 0) Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If

            If (txtSoftwareErr.Text And &H1) Then        'I2C send invalid slave write address
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & j & " of " & i & ")"
            End If

            If (txtSoftwareErr.Text And &H2) Then        'I2C send invalid slave read address
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H4) Then        'I2C transmit buffer invalid size
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H8) Then        'I2C receive buffer invalid size
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H10) Then        'DAC invalid channel error
                j = j + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H20) Then        'RTD state error
                j = j + 1
                cbxSoftwareErr.Items.Add("RTD state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "RTD state error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H40) Then        'AD7792 channel invalid error
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H80) Then        'AD7792 zero calibration state error
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H100) Then        'AD7792 full calibration state error
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H200) Then        'AD7792 top level state error
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H400) Then        'X-ray safeguard state error
                j = j + 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" & j & " of " & i & ")"
            End If
            If (txtSoftwareErr.Text And &H800) Then        'dynamic tracking state error
                j = j + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & j & " of " & i & ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" & j & " of " & i & ")"
            End If
            ' The first software error entry, or "None", is shown after the last list is built.
            cbxSoftwareErr.SelectedIndex = 0

            ' All reads succeeded on this page. No submit button belongs to it, so only the cursor
            ' is restored.
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage17 Then

            ' This live page repeats several TabPage16 reads (the 2040 flag, the 4171 block and
            ' the 4131 block) and adds HV history, CPU temperature and three controller error
            ' words. Its HV message goes to lblHVControl, not lblHVControl1.
            Me.Cursor = Cursors.WaitCursor

            ' data count rate
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then
                ' Same rule as the diagnostics page: exactly 1 adds the asterisk to both captions.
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

            System.Threading.Thread.Sleep(10)

            ' The first 4171 read takes one value and, on failure, resets the port like the
            ' TabPage16 read. The later 14-value read from 4171 writes txtRTDTempD again but does
            ' not reset the port on failure.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) Then
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' A single integer from 2100 into txtHVControlTC, the same value TabPage16 takes from
            ' index 19 of its 2081 block.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) Then
                txtHVControlTC.Text = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' One request for two unsigned longs from 4521. LongVal(0) goes to the count box and
            ' LongVal(1) to the minimum box, the same pair TabPage2 reads with two single
            ' requests.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) Then

                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The single integer at 2376 is the value TabPage2 reads as IntVal(5) of its 2371
            ' block.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) Then
                txtLastTCD.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) Then
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Three reals from 4545, the same three fields that TabPage2 reads as RealVal(2) to
            ' RealVal(4) of its 4541 block.
            If MDINGN.ModbusRead(4545, 3, 3, gRealtype, gSwapByte) Then
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHVStep1D.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Repeats the TabPage16 14-value read into the same boxes, overwriting txtRTDTempD
            ' from the single read above with a newer sample.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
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

            System.Threading.Thread.Sleep(10)

            ' One real from 3081 with third argument 4, shown with default numeric formatting.
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) Then
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The same 4131 block as TabPage16. Here its index 3 is written before the HV test
            ' below, so that test uses this value. This page shows the three error words only as
            ' numbers and does not build their lists.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) Then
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

            System.Threading.Thread.Sleep(10)

            ' The text is converted to a number. Bit 0x400 sets the shared gHVStable flag and a
            ' green or red message, the same rule as TabPage16 but on lblHVControl.
            If (txtSystemStatusSummary.Text And &H400) Then      'HV control stable
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

            System.Threading.Thread.Sleep(10)

            ' A first value of exactly 1 at 2371 adds an asterisk to both HV captions. TabPage2
            ' uses the same value as the cbxHV0 index.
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

            System.Threading.Thread.Sleep(10)

            ' Three unsigned longs from 3109 with third argument 4. Each of LongVal(0) to
            ' LongVal(2) is decoded into its own combo with the count-then-list scheme. This i and
            ' j are scoped to this If block.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) Then
                Dim i, j As Int32
                i = 0
                j = 0
                ' LongVal(0) lists two bits. A value of 3 gives "SYS INIT  (1 of 2)" and "RUNTIME
                ' (2 of 2)", and 0 gives "None".
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then        ' sys init
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then        ' runtime
                    i = i + 1
                End If

                cbxSysErrStatus.Items.Clear()
                If (gUnsignLongValStruc.LongVal(0) = 0) Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H1) Then   'sys init
                    j = j + 1
                    cbxSysErrStatus.Items.Add("SYS INIT  (" & j & " of " & i & ")")
                    cbxSysErrStatus.Text = "SYS INIT  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then   'runtime
                    j = j + 1
                    cbxSysErrStatus.Items.Add("RUNTIME  (" & j & " of " & i & ")")
                    cbxSysErrStatus.Text = "RUNTIME  (" & j & " of " & i & ")"
                End If
                ' If only bits above 0x2 are set, no entry was added and this assignment throws.
                ' The error is skipped, and the two combos below are still filled.
                cbxSysErrStatus.SelectedIndex = 0

                ' LongVal(1) lists four bits, 0x1 to 0x8. For example, 0xA gives "SCAN SYSCFG  (1
                ' of 2)" and "SCAN DET  (2 of 2)".
                i = 0
                j = 0
                If (gUnsignLongValStruc.LongVal(1) And &H1) Then        ' MCF54451 init
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H2) Then        ' scan syscfg
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H4) Then        ' sys init
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H8) Then        ' scan detector
                    i = i + 1
                End If

                cbxSysInitErrStatus.Items.Clear()
                If (gUnsignLongValStruc.LongVal(1) = 0) Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(1) And &H1) Then   'MCF54451 init
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & j & " of " & i & ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H2) Then   'scan syscfg
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & j & " of " & i & ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H4) Then      'sys init
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT  (" & j & " of " & i & ")")
                    cbxSysInitErrStatus.Text = "SYS INIT  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H8) Then      'scan detector
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET  (" & j & " of " & i & ")")
                    cbxSysInitErrStatus.Text = "SCAN DET  (" & j & " of " & i & ")"
                End If
                cbxSysInitErrStatus.SelectedIndex = 0

                ' LongVal(2) lists six bits, 0x1 to 0x20. For example, 0x21 gives "RT DIAG  (1 of
                ' 2)" and "RT COM  (2 of 2)".
                i = 0
                j = 0
                If (gUnsignLongValStruc.LongVal(2) And &H1) Then        ' runtime diags
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H2) Then        ' runtime inputscan
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H4) Then        ' RT_DET_COM
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H8) Then        ' RT_MEASURE
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H10) Then        ' RT_OUTPUT
                    i = i + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H20) Then        ' RT_COM
                    i = i + 1
                End If

                cbxRunTimeErrStatus.Items.Clear()
                If (gUnsignLongValStruc.LongVal(2) = 0) Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H1) Then   'runtime diags
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H2) Then   'runtime inputscan
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H4) Then      'RT_DET_COM
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H8) Then      'RT_MEASURE
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H10) Then      'RT_OUTPUT
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & j & " of " & i & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H20) Then        ' RT_COM
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM  (" & j & " of " & i & ")")
                    cbxRunTimeErrStatus.Text = "RT COM  (" & j & " of " & i & ")"
                End If
                ' Shows the first runtime entry, or "None" when the word is 0.
                cbxRunTimeErrStatus.SelectedIndex = 0


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' All reads on this page succeeded. Like TabPage16, no button is enabled.
            Me.Cursor = Cursors.Default
        End If
        ' Final reset for branches that run to their end, and for a selected tab that matches none
        ' of the branches, in which case nothing was read.
        Me.Cursor = Cursors.Default
    End Sub

End Class
