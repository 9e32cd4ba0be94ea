Imports System
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Drawing
Imports System.Threading
Imports System.Media
Imports System.Drawing.Drawing2D


Partial Public Class frmDetector2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads from the device whatever the selected tab of TabControl2 shows and fills that tab's
    ''' controls. Reads run one after another. The first failed ModbusRead beeps, restores the
    ''' default cursor and leaves. Controls filled by earlier reads then keep their new values, and
    ''' the rest keep what they showed before.
    ''' </summary>
    Private Sub ReadOnce()
        ' Any runtime error below is skipped, and execution goes on with the next statement.
        ' Examples are a SelectedIndex outside a combo box's item range, or CLng on text that is
        ' not a number. The control involved keeps its previous value. An error raised while
        ' evaluating an If condition continues into that If's Then block.
        On Error Resume Next
        ' Every exit path below sets the cursor back to the default; keep that when adding an
        ' early Exit Sub.
        Me.Cursor = Cursors.WaitCursor

        'Setting TAB
        If TabControl2.SelectedTab Is TabPage2 Then
            ' Reads that pass 2 as the fourth argument take their results from
            ' gIntValStruc.IntVal. Reads that pass 0 use gRealValStruc.RealVal, and 4 uses
            ' gUnsignLongValStruc.LongVal; keep that pairing in new reads. The second argument is
            ' the number of values used afterwards. The shared buffer is copied into controls
            ' right after each read, before the next call.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) = True Then ' Dynamic Tracking / Dynamic TC
                ' SelectedIndex takes the device value as a list position, so each combo box's
                ' item order must follow the device's numbering.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' The second integer of the 2141 block, at 2142, becomes the text through an
                ' implicit Integer-to-String conversion with no format applied. A value of 25
                ' therefore shows as "25".
                txtDynamicTC.Text = gIntValStruc.IntVal(1)
            Else
                ' A failure of this first read leaves every control on TabPage2 exactly as it was
                ' before the call, because nothing on this tab has been written yet. The beep
                ' comes before the cursor reset and the exit.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Pauses 10 ms between consecutive requests. The calling thread is blocked for the
            ' whole routine, sleeps included.
            Thread.Sleep(10)
            ' Two integers from 2145: the density TC at 2145 and the flow TC at 2146. The
            ' addresses 2143 and 2144, between this block and the 2141 block, are not read on this
            ' tab.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) = True Then ' Density / Flow TC
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                ' Both values are plain integer text, like txtDynamicTC, so a device value of 0
                ' shows as "0".
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                ' A failure here leaves cbxDynamicTracking and txtDynamicTC holding the values
                ' just read from 2141. Every control filled by later reads keeps its older
                ' contents, so the tab can show a mix of new and old values.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The same 10 ms pause sits between every pair of requests on every tab, and none of
            ' them is skipped on the success path.
            Thread.Sleep(10)
            ' Three values: the minimum, the maximum, then the X-ray threshold selection.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) = True Then ' X-ray threshold 
                ' Minimum at 2151 and maximum at 2152, one address per integer. Each goes into its
                ' text box as plain integer text.
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                ' The selection at 2153 becomes a list position. A value past the last item raises
                ' an error that is skipped, so the combo box keeps its previous selection while
                ' the read itself still counts as a success.
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                ' From here a failure keeps the 2141 and 2145 values already shown, and the
                ' threshold boxes keep their older contents.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' A gRealtype read of one value. At two addresses per real it spans 4211–4212, so the
            ' next real read starts at 4215, and 4213–4214 are not read here.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) = True Then ' Dynamic Threshold
                ' Reals are turned into text with no format string, so the digits shown depend on
                ' the value and the current culture's decimal separator. This differs from the
                ' fixed "0.000" and "0.0" formats used for the raw values on TabPage14 and
                ' TabPage15.
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                ' A failure here keeps the three integer blocks (2141, 2145, 2151) on screen, but
                ' the dynamic threshold box keeps its old text.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' The safeguard threshold is one real at 4215–4216, written unformatted like the
            ' dynamic threshold.
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) = True Then ' Safeguard Threshold
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                ' Only the safeguard threshold and the HV block values stay stale when this read
                ' fails; the five earlier reads remain applied.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            '*** HV Control ***
            Thread.Sleep(10)
            ' Seven integers from 2371, one address per value. The wire type is at index 3 (2374)
            ' and the last TC at index 5 (2371 + 5 = 2376), which TabPage17 also reads alone.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) = True Then
                ' 2371 and 2372 become list positions for the two HV combo boxes. As with every
                ' SelectedIndex write in this routine, a value outside the list leaves the old
                ' selection in place.
                cbxHV0.SelectedIndex = gIntValStruc.IntVal(0) 'HV0
                cbxHV1.SelectedIndex = gIntValStruc.IntVal(1) 'HV1
                ' cbxRTDWireType is also set on TabPage15, from index 7 of the 2011 block (2018).
                ' Whichever tab was read last decides what it shows.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)
                ' Index 4 (2375) selects the CAL/STD control entry. Indices 5 and 6 (2376, 2377)
                ' are shown as plain integers.
                cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4)
                txtLastTC.Text = gIntValStruc.IntVal(5)
                ' The CAL/STD time is the last value of the seven-integer block, at 2371 + 6 =
                ' 2377.
                txtCALSTDTime.Text = gIntValStruc.IntVal(6)
            Else
                ' A failure here leaves the threshold values from the first five reads in place,
                ' but none of the HV controls or HV values updated.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Five reals from 4541, at two addresses per real value. Index 2 therefore sits at
            ' 4541 + 2 × 2 = 4545, where the three-value read on TabPage17 starts to fill the
            ' matching D fields.
            If MDINGN.ModbusRead(4541, 5, 3, gRealtype, gSwapByte) = True Then
                ' 4541 and 4543 are the two HV values. Each real occupies two addresses, which is
                ' why consecutive indices sit two addresses apart.
                txtHVValue0.Text = gRealValStruc.RealVal(0)
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                ' Indices 2–4 (4545, 4547, 4549) hold the last HV control value, the last HV step
                ' and the last temperature. TabPage17 shows the same three in its D fields.
                txtLasHVControl1.Text = gRealValStruc.RealVal(2)
                txtLastHVStep1.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)
            Else
                ' A failure here keeps the HV combo boxes and integer boxes from 2371 but leaves
                ' the five real HV boxes with their older text.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 4523 is the second unsigned long after 4521 (4521 + 1 × 2). TabPage17 gets both
            ' values with one two-value read from 4521.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) = True Then
                ' The unsigned long arrives in gUnsignLongValStruc.LongVal and is shown as its
                ' decimal text. At two addresses per value, 4523 covers 4523–4524.
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                ' Failing here leaves txtMinWCount1 and txtWCount1 both with their older values.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' The current count at 4521 is read after the minimum at 4523. A failure here
            ' therefore leaves the new minimum on screen beside the previous current count.
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) = True Then
                ' Shown as plain decimal text, like the minimum count.
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Reached only when every read on this tab succeeded. These two submit buttons are
            ' enabled nowhere else in this routine.
            Me.Cursor = Cursors.Default
            ' This routine never sets either button to False, so a failed read does not disable
            ' buttons that an earlier successful read enabled.
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

            'Temp pressure flow density
        ElseIf TabControl2.SelectedTab Is TabPage3 Then

            ' Eleven integer selections from 2121, one per combo box in the order shown.
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) = True Then
                ' 2121 through 2131 map in order onto the eleven combo boxes, index 0 at 2121 and
                ' index 10 at 2131. A value outside any one list leaves only that combo box
                ' unchanged; the assignments after it still run.
                cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
                cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
                cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
                cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
                ' Indices 4–7 (2125–2128) are the flow and mass unit pairs, each with its volume
                ' unit first and then its time unit.
                cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
                cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
                cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
                cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
                ' Indices 8–10 (2129–2131) are the temperature, density and pressure units, in
                ' that order.
                cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(9)
                cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)
            Else
                ' A failure of this first read on TabPage3 leaves every control on the tab
                ' unchanged.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Five reals from 4201: manual density, temperature, pressure, flow and mass at 4201,
            ' 4203, 4205, 4207 and 4209.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) = True Then
                ' Each manual value is written unformatted, so 0 shows as "0" rather than with
                ' fixed decimals.
                txtManualDensity.Text = gRealValStruc.RealVal(0)
                txtManualTemp.Text = gRealValStruc.RealVal(1)
                txtManualPressure.Text = gRealValStruc.RealVal(2)
                txtManualFlow.Text = gRealValStruc.RealVal(3)
                txtManualMass.Text = gRealValStruc.RealVal(4)
            Else
                ' A failure here leaves the eleven selections from 2121 already updated and the
                ' manual values as they were.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 4007 is index 3 of the 4001 input block read on TabPage14 (4001 + 3 × 2). It is also
            ' the first value of the two-value read on TabPage15.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
                ' The RTD temperature is written unformatted. TabPage15 shows the same 4007 value
                ' in txtLiveValueR, also unformatted.
                txtRTDTemp.Text = gRealValStruc.RealVal(0)
            Else
                ' A failure here keeps the selections and manual values already shown; only the
                ' RTD temperature and its unit label stay stale.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 2013 is index 2 of the 2011 block that fills cboEUR on TabPage15. A value of 0 shows
            ' °F and 1 shows °C; any other value leaves the label as it was.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
                ' The register at 2013 is read on its own rather than as part of the 2011 block,
                ' and only the unit label changes here.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        lblRTDUnit.Text = "°F"
                    Case 1
                        lblRTDUnit.Text = "°C"
                End Select
            Else
                ' The last read of TabPage3; failing here is the only way to reach the end of this
                ' tab's reads without btnSubmitDet1 being enabled after the first three succeeded.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            ' btnSubmitDet1 is enabled only after all four reads of this tab succeed, while
            ' TabPage5 enables the same button without any read of its own.
            btnSubmitDet1.Enabled = True

            'Diagnostic
        ElseIf TabControl2.SelectedTab Is TabPage5 Then

            ' No result of RefreshOne is checked before the cursor is restored and btnSubmitDet1
            ' is enabled. This is the same button that TabPage3 enables.
            Call RefreshOne()
            ' The cursor is reset directly after RefreshOne returns, whatever that routine did
            ' with it.
            Me.Cursor = Cursors.Default
            ' Enabled on every pass through this branch, since no outcome of RefreshOne is
            ' checked.
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage14 Then
            ' Eight integers from 2001. Index 0 is the input type and 2 the engineering unit.
            ' Indices 4–7 are manual, in calibration, CAL point and flow time unit.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = True Then
                ' Index 0 is at 2001, index 2 at 2003, and indices 4–7 at 2005–2008, one address
                ' per integer.
                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                ' If the unit value lies outside the list, the old selection stays. The Not Used
                ' override below can still replace the text for input type 0.
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                ' A failure here leaves every control on TabPage14 as it was, including the status
                ' box.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' These display overrides must follow the 2001 read, or it would overwrite them. Input
            ' type 0 shows "Not Used" for the unit. The flow time unit only applies to input type
            ' 3, so every other type, 0 included, shows "Not Used" there.
            If cboInputTypeD.SelectedIndex = 0 Then
                ' Example for input type 0: both the unit box and the flow time unit box show "Not
                ' Used". The second If then writes "Not Used" to the flow time unit again, which
                ' changes nothing visible.
                cboEUD.Text = "Not Used"
                ' Both tests read cboInputTypeD.SelectedIndex, so if the 2001 value could not be
                ' selected, the overrides follow the combo box's previous selection rather than
                ' the device value.
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            ' Example: input type 1 keeps its unit from 2003 but shows "Not Used" for the flow
            ' time unit. Input type 3 keeps both values read from the device.
            If cboInputTypeD.SelectedIndex <> 3 Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            Thread.Sleep(10)
            ' Eleven reals from 4001 in the order shown. The raw calibration points get three
            ' decimals here and one decimal on TabPage15.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) = True Then
                ' Indices 0–3 (4001, 4003, 4005, 4007) are the voltage span and the value span,
                ' shown unformatted.
                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                ' Index 4 (4009) is the manual value and index 5 (4011) the EU minimum. The EU
                ' points at indices 5, 7 and 9 are unformatted, while their raw partners get three
                ' decimals.
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' "0.000" always shows three decimals: 2.5 becomes "2.500" and 0 becomes "0.000".
                ' The mid and max raw values use the same format.
                txtRawMinValueD.Text = Format(gRealValStruc.RealVal(6), "0.000")
                txtEUMidValueD.Text = gRealValStruc.RealVal(7)
                txtRawMidValueD.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValueD.Text = gRealValStruc.RealVal(9)
                txtRawMaxValueD.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                ' A failure here keeps the selections from 2001 and any Not Used overrides, but
                ' leaves all eleven real boxes with their older text.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Status bit field for this input. Bit 0 picks the leading word, Manual or Live, and
            ' each further set bit appends ", text". Example: 18 (2 + 16) gives "Live, In
            ' Calibration, Low Alarm". Bit 2048 is tested last, so its text follows "Out of Range"
            ' when both bits are set. Bits not tested here add nothing.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) = True Then
                ' The status text is rebuilt from scratch on each successful read, so no flag from
                ' an earlier read survives.
                txtStatusD.Text = ""
                ' Bit 0 set gives "Manual", otherwise "Live". Example: 5 (1 + 4) gives "Manual,
                ' I/O Failed", and 0 gives just "Live".
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", In Calibration"
                If (gIntValStruc.IntVal(0) And 4) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", I/O Failed"
                ' Bits 3 (8), 8 (256) and 11 (2048) all add ", Undefined". A value of 264 (256 +
                ' 8) therefore gives "Live, Undefined, Undefined".
                If (gIntValStruc.IntVal(0) And 8) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Undefined"
                If (gIntValStruc.IntVal(0) And 16) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Low Alarm"
                If (gIntValStruc.IntVal(0) And 32) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", High Alarm"
                If (gIntValStruc.IntVal(0) And 64) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Fault Low Alarm"
                If (gIntValStruc.IntVal(0) And 128) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Fault High Alarm"
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Undefined"
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Use Default Value"
                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Out of Range"
                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then txtStatusD.Text = txtStatusD.Text + ", Undefined"
            Else
                ' A failure of the status read leaves txtStatusD with its previous text; the
                ' settings and calibration values above are already updated.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Live, current and raw values: three reals from 4001 in the input block, with the raw
            ' value to three decimals.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) = True Then
                ' With the 4 argument, 4001 gives the live value, 4003 the current value and 4005
                ' the raw value. These differ from the 4001 settings read with 3 above, so the
                ' third argument selects which register set is read.
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                ' The cursor is set back to default on this failure path as on the others, before
                ' the exit.
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' btnSubmitAID is enabled only when all four reads of this tab succeed, and nothing in
            ' this routine disables it.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage15 Then
            ' Same layout as the 2001 block on TabPage14, ten addresses higher. Index 7 here is
            ' the RTD wire type, where TabPage14 has a flow time unit.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = True Then
                ' Indices 0, 2, 4, 5, 6 and 7 come from 2011, 2013, 2015, 2016, 2017 and 2018.
                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                ' 2013 is the same register that sets lblRTDUnit on TabPage3; here it becomes a
                ' list position in cboEUR instead.
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
                ' This writes the combo box shared with TabPage2, where its value comes from 2374.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                ' A failure of this first read on TabPage15 leaves every control on the tab
                ' unchanged.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' On this tab only input type 0 gets "Not Used"; there is no flow time rule.
            If cboInputTypeR.SelectedIndex = 0 Then
                ' Example: input type 0 shows "Not Used" as the unit, and any other type keeps the
                ' unit from 2013. The test uses the combo box's selection, so an out-of-range
                ' input type is judged by the old selection.
                cboEUR.Text = "Not Used"
            End If
            Thread.Sleep(10)
            ' Same eleven-real layout as the 4001 block, sixteen values further on (4001 + 16 × 2
            ' = 4033).
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) = True Then
                ' Index 0 is 4033 and index 1 is 4035. The next control starts at index 4 (4041),
                ' the manual value.
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)
                txtManualValueR.Text = gRealValStruc.RealVal(4)
                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
                ' One decimal here: 12.34 becomes "12.3" and 7 becomes "7.0". TabPage14 shows the
                ' same kind of value with three decimals.
                txtRawMinValueR.Text = Format(gRealValStruc.RealVal(6), "0.0")
                txtEUMidValueR.Text = gRealValStruc.RealVal(7)
                txtRawMidValueR.Text = Format(gRealValStruc.RealVal(8), "0.0")
                txtEUMaxValueR.Text = gRealValStruc.RealVal(9)
                txtRawMaxValueR.Text = Format(gRealValStruc.RealVal(10), "0.0")
            Else
                ' A failure here keeps the selections from 2011 but leaves the voltage, manual and
                ' calibration boxes with older text.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Decoded exactly like the status at 2001 on TabPage14: same bits, same texts, same
            ' order.
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) = True Then
                ' Rebuilt from scratch like txtStatusD. Example: 33 (1 + 32) gives "Manual, High
                ' Alarm", and 0 gives "Live".
                txtStatusR.Text = ""
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", In Calibration"
                If (gIntValStruc.IntVal(0) And 4) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", I/O Failed"
                If (gIntValStruc.IntVal(0) And 8) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Undefined"
                If (gIntValStruc.IntVal(0) And 16) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Low Alarm"
                If (gIntValStruc.IntVal(0) And 32) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", High Alarm"
                If (gIntValStruc.IntVal(0) And 64) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Fault Low Alarm"
                If (gIntValStruc.IntVal(0) And 128) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Fault High Alarm"
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Undefined"
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Use Default Value"
                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Out of Range"
                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then txtStatusR.Text = txtStatusR.Text + ", Undefined"
            Else
                ' Failing here leaves txtStatusR as it was, while the settings and calibration
                ' values above are already new.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Live and raw values. 4007 is also the single RTD temperature read on TabPage3.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) = True Then
                ' 4007 holds the live value, written unformatted, and 4009 the raw value, shown to
                ' one decimal.
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                ' Only the live and raw boxes stay stale when this last read fails, and
                ' btnSubmitAIR is not enabled on this pass.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' btnSubmitAIR is enabled only after all four reads succeed. As with the other submit
            ' buttons, this routine never clears it.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage16 Then ' 5. Diagnostic (old diagnostic)
            ' A value of 1 in 2040 marks the Data Count and CAL/STD labels with an asterisk, and
            ' any other value clears the mark. TabPage17 does the same read.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then
                ' Any read value other than exactly 1, including 0 or 2, gives the unmarked
                ' labels.
                If gIntValStruc.IntVal(0) = 1 Then 'ONE
                    Label248.Text = "Data Count*"
                    Label231.Text = "CAL/STD Count/sec*"
                Else
                    Label248.Text = "Data Count"
                    Label231.Text = "CAL/STD Count/sec"
                End If
            Else
                ' A failure of this first read leaves every control on TabPage16 unchanged, and
                ' the port is not cycled.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Thread.Sleep(10)
            ' cc holds the number of set bits in a field and ii numbers each entry as it is added,
            ' giving the "(ii of cc)" texts. Both are reset before each field.
            Dim cc, ii As Integer
            ' cc and ii start at zero here. cc is then reused as the loop counter for 2905, which
            ' is why both are reset again before the 4137 decode.
            cc = 0
            ii = 0
            ' The wait cursor is set again; it has been the wait cursor since the start of the
            ' routine.
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen reals from 4171. Index 12 is the value TabPage17 reads alone from 4195
            ' (4171 + 12 × 2).
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then
                ' Index 0 (4171) is the RTD temperature, index 1 (4173) the raw analog input,
                ' index 2 (4175) the IBP temperature and index 3 (4177) the HV monitor.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                ' Indices 5 and 6 (4181, 4183) are the two DAC outputs. Index 9 (4189) is the
                ' battery voltage, 10 (4191) the HV auto control value and 13 (4197) the stable
                ' IBP temperature.
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' On this tab only a failure of this block read closes the port, waits 100 ms and
                ' opens it again before leaving. Errors from Close or Open are skipped by On Error
                ' Resume Next.
                MDINGN.MySerialPort.Close()
                ' Close and Open reuse the port object's existing settings, with the 100 ms pause
                ' between them. The port is reopened before this call exits, so the next read
                ' finds it open.
                Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Four integers from 2901 to 2904, one address each, all combined into the single
            ' version text.
            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) = True Then
                ' The version text is the first value to two digits, a dot, the second value to
                ' three digits, then the third and fourth values as characters. Example: 3, 12,
                ' 65, 66 gives "03.012AB".
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3))
            Else
                ' A failure here keeps the 4171 block values and the asterisk labels, but the
                ' version and compile texts stay as they were.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' Twenty integers, each turned into one character with Chr. Zero values are appended
            ' as characters too.
            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) = True Then
                ' The text is cleared, then built one character at a time from the twenty values
                ' at 2905 through 2924.
                txtCompileDTIBP.Text = ""
                ' The loop uses cc as its counter, so afterwards cc holds 20, not a bit count.
                For cc = 0 To 19 Step 1
                    ' Each value appends exactly one character. Example: 72 and 105 give "Hi", and
                    ' a 0 value appends a zero character rather than ending the text.
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text + Chr(gIntValStruc.IntVal(cc))
                Next
            Else
                ' Failing here leaves txtCompileDTIBP with its previous text and skips every
                ' status and error decode below.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' This reset is needed before the 4137 count. Without it, cc would start at 20 from
            ' the loop above and every "(n of total)" would be off by 20.
            cc = 0
            ii = 0
            Thread.Sleep(10)
            ' Status summary, bits 0–15. The first pass counts the set bits into cc so each entry
            ' can show "(n of total)". The second pass adds the entries in ascending bit order.
            ' Example: 1040 (1024 + 16) lists "Power Supply board error  (1 of 2)" and then "HV
            ' ctl stable  (2 of 2)". "None" is added only when the whole value is 0.
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then
                ' The raw value is also kept as text because the HV stability check below parses
                ' it back from this text box.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
                ' Sixteen tests, bits 0–15. Bits above 15 are neither counted nor listed.
                If (gUnsignLongValStruc.LongVal(0) And CLng(1)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(2)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(4)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(8)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(16)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(32)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(64)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(128)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(256)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(512)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(1024)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(2048)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(4096)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(8192)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(16384)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(32768)) <> 0 Then cc = cc + 1

                ' The list is rebuilt on every read. Each added entry also overwrites Text, but
                ' the SelectedIndex = 0 at the end shows the first entry: "None" or the lowest set
                ' bit.
                cbxSystemStatusSummary.Items.Clear()
                ' Zero gives the single entry "None". A nonzero value whose only set bits are
                ' above 15 adds no entry at all.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    cbxSystemStatusSummary.Text = "None"
                End If
                ' Entries are added from bit 0 upward, so ii runs from 1 to cc and the last entry
                ' always reads "(cc of cc)".
                If (gUnsignLongValStruc.LongVal(0) And CLng(1)) <> 0 Then
                    ii = ii + 1
                    ' The text added to Items and the text written to Text are built separately
                    ' but identically. Reword both together, or the displayed text and the list
                    ' entry will differ.
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" & ii & " of " & cc & ")")
                    ' Writing Text here does not select an item; the SelectedIndex = 0 after the
                    ' last test decides what is shown.
                    cbxSystemStatusSummary.Text = "hardware init error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(2)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(4)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(8)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" & ii & " of " & cc & ")"
                End If
                ' Bits 4–9 (16–512) name the power supply, SPI, internal AD, UART, CPLD and
                ' software conditions in that order.
                If (gUnsignLongValStruc.LongVal(0) And CLng(16)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(32)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(64)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(128)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(256)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(512)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "software related error  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(1024)) <> 0 Then
                    ii = ii + 1
                    ' Bit 10 (1024) is also the bit tested for HV stability just after this list
                    ' is built.
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(2048)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("power down  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "power down  (" & ii & " of " & cc & ")"
                End If
                ' Bits 12–15 (4096–32768) are X-ray active, dynamic tracking active, cal or std
                ' done and cal or std pending.
                If (gUnsignLongValStruc.LongVal(0) And CLng(4096)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(8192)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(16384)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(32768)) <> 0 Then
                    ii = ii + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" & ii & " of " & cc & ")")
                    cbxSystemStatusSummary.Text = "cal or std pending  (" & ii & " of " & cc & ")"
                End If
                ' When the list is empty (bits only above 15), the error this assignment raises is
                ' skipped and the combo box has no selected item.
                cbxSystemStatusSummary.SelectedIndex = 0
            Else
                ' Failing here leaves the summary box, its list and the HV stability label from
                ' the previous read.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Tested on the text written from the 4137 value rather than on the buffer. Bit 1024
            ' is the "HV ctl stable" bit listed above, and it also sets the shared gHVStable.
            If CLng(txtSystemStatusSummary.Text) And CLng(1024) Then
                ' The text holds the decimal value. Example: "1040" parses to 1040, and 1040 And
                ' 1024 is 1024, nonzero, so the label reads stable in dark green.
                gHVStable = True
                lblHVControl1.ForeColor = Color.DarkGreen
                lblHVControl1.Text = "High Voltage Control is stable"
            Else
                ' Example: 16 And 1024 is 0, giving the red not-stable message and gHVStable =
                ' False.
                gHVStable = False
                lblHVControl1.ForeColor = Color.Red
                lblHVControl1.Text = "*** High Voltage Control is not stable ***"
            End If

            Thread.Sleep(10)
            ' Twenty integers from 2081. Index 0 is the power type, 1 the preamp type, 3 the CPLD
            ' status and 4 the CPLD version. Index 19 is the HV control TC, the register 2100 that
            ' TabPage17 reads alone (2081 + 19). A type value without a listed case leaves its
            ' text as it was.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) = True Then
                ' Index 0 (2081) is the power type. Values 3–254 match no case and leave the text
                ' as it was.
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
                ' Index 1 (2082) is the preamp type, with the same 0, 1, 2 and 255 case layout as
                ' the power type but different texts.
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
                ' In the CPLD status value, bits 0–4 are listed when set, while bits 5 and 6 are
                ' listed when clear, as under- and over-voltage. Example: 96 (32 + 64) gives only
                ' "None". A value of 0 gives "Under Voltage  (1 of 2)" and "Over Voltage  (2 of
                ' 2)". A value of 97 gives "None" and then "SW1  (1 of 1)", because "None" depends
                ' on bits 5 and 6 alone.
                cc = 0
                ' The counting pass must use the same tests as the listing pass: bits 0–4 counted
                ' when set, bits 5 and 6 counted when clear.
                ii = 0
                If (gIntValStruc.IntVal(3) And 1) <> 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 2) <> 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 4) <> 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 8) <> 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 16) <> 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 32) = 0 Then cc = cc + 1
                If (gIntValStruc.IntVal(3) And 64) = 0 Then cc = cc + 1
                ' Cleared before rebuilding, so no entry from an earlier read remains.
                cbxCPLDStatus.Items.Clear()
                ' The comparisons bind tighter than And, so both bits must be set for "None".
                If (gIntValStruc.IntVal(3) And 32) = 32 And (gIntValStruc.IntVal(3) And 64) = 64 Then
                    ' Bits 5 and 6 both set is the only case with no voltage entry, and it adds
                    ' "None". The list therefore always has at least one entry.
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If
                If (gIntValStruc.IntVal(3) And 1) <> 0 Then
                    ii = ii + 1
                    ' Example: 19 (1 + 2 + 16) with bits 5 and 6 clear gives cc = 5: "SW1 (1 of
                    ' 5)", "SW2 (2 of 5)", "Power Board PG (3 of 5)", "Under Voltage (4 of 5)",
                    ' "Over Voltage (5 of 5)".
                    cbxCPLDStatus.Items.Add("SW1  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "SW1  (" & ii & " of " & cc & ")"

                End If
                If (gIntValStruc.IntVal(3) And 2) <> 0 Then
                    ii = ii + 1
                    cbxCPLDStatus.Items.Add("SW2  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "SW2  (" & ii & " of " & cc & ")"
                End If
                If (gIntValStruc.IntVal(3) And 4) <> 0 Then
                    ii = ii + 1
                    cbxCPLDStatus.Items.Add("SW4  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "SW3  (" & ii & " of " & cc & ")"
                End If
                If (gIntValStruc.IntVal(3) And 8) <> 0 Then
                    ii = ii + 1
                    cbxCPLDStatus.Items.Add("SW8  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "SW8  (" & ii & " of " & cc & ")"
                End If
                If (gIntValStruc.IntVal(3) And 16) <> 0 Then
                    ii = ii + 1
                    cbxCPLDStatus.Items.Add("Power Board PG  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "Power Board PG  (" & ii & " of " & cc & ")"
                End If
                If (gIntValStruc.IntVal(3) And 32) = 0 Then
                    ii = ii + 1
                    ' Under Voltage is listed when bit 5 (32) is clear, so a CPLD status of 0
                    ' still produces two entries.
                    cbxCPLDStatus.Items.Add("Under Voltage  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "Under Voltage  (" & ii & " of " & cc & ")"
                End If
                If (gIntValStruc.IntVal(3) And 64) = 0 Then
                    ii = ii + 1
                    cbxCPLDStatus.Items.Add("Over Voltage  (" & ii & " of " & cc & ")")
                    cbxCPLDStatus.Text = "Over Voltage  (" & ii & " of " & cc & ")"
                End If
                ' Always within range here, since the list has at least one entry. It shows "None"
                ' or the first listed entry.
                cbxCPLDStatus.SelectedIndex = 0
                ' Index 4 (2085) is the CPLD version as a plain integer, and index 19 (2100) is
                ' the HV control TC.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                ' A failure of the 2081 read leaves power type, preamp type, CPLD status, CPLD
                ' version and HV control TC all as they were.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Fourteen unsigned longs from 4131, two addresses each. Index 3 is 4131 + 3 × 2 =
            ' 4137, so txtSystemStatusSummary is rewritten here with a new reading of the register
            ' decoded above.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) = True Then
                ' Index 0 (4131) and 1 (4133) are the two system error fields and 2 (4135) the
                ' software error field. Each is decoded below from its text box.
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                ' This overwrite happens after the HV stability test above. The label therefore
                ' reflects the earlier 4137 read while the text box shows this later value.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                ' Indices 4–7 (4139–4145) are the base, top, data and center counts. Indices 11–13
                ' (4153–4157) are the stable top count, the filtered data count and the count per
                ' second.
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
            Else
                ' A failure here skips all three error decodes, so their combo boxes keep the
                ' lists from the previous read.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The three error fields below are decoded from the text boxes just filled, parsed
            ' back with CLng. A nonzero And result counts as True, so each line tests one bit. The
            ' 2147483648 mask is a Long literal and tests bit 31 of the unsigned value.
            cc = 0
            ' cc counts all 32 bits of the first system error field. The text is parsed afresh
            ' with CLng for every test.
            ii = 0
            ' Example: 3 gives 3 And 1 = 1 and 3 And 2 = 2, both nonzero, so cc becomes 2.
            If (CLng(txtSysyemErr1.Text) And 1) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 2) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 4) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 8) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 16) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 32) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 64) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 128) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 256) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 512) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 1024) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 2048) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 4096) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 8192) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 16384) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 32768) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 65536) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 131072) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 262144) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 524288) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 1048576) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 2097152) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 4194304) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 8388608) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 16777216) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 33554432) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 67108864) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 134217728) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 268435456) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 536870912) Then cc = cc + 1
            If (CLng(txtSysyemErr1.Text) And 1073741824) Then cc = cc + 1
            ' 2147483648 is beyond Integer range, so the literal is a Long and the And is done in
            ' Long. The decimal text of any unsigned 32-bit value fits in Long.
            If (CLng(txtSysyemErr1.Text) And 2147483648) Then cc = cc + 1

            cbxSysyemErr1.Items.Clear()
            ' "None" is added only when the whole value is 0, and the entries follow in ascending
            ' bit order. Example: 65600 (65536 + 64) gives "init I2C error  (1 of 2)" and "init
            ' DAC startup 3 trial error  (2 of 2)".
            If CDbl(txtSysyemErr1.Text) = 0 Then
                ' CDbl is used for the zero test while the bit tests use CLng. For the
                ' whole-number text written above, both give the same value.
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If
            ' Listing follows the same 32 bits in ascending order as the count above, so ii ends
            ' equal to cc.
            If (CLng(txtSysyemErr1.Text) And 1) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init PLL error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init PLL error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 2) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 4) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 8) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init memeory map error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init memeory map error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 16) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init GPIO error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 32) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init timer error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init timer error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 64) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init I2C error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init I2C error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 128) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 256) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 512) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 1024) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init UART error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init UART error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 2048) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init PWM error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init PWM error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 4096) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init start PWM error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 8192) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init SPI error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init SPI error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 16384) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init external ADC error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 32768) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 16 onward (65536 up) cover DAC startup, I2C transfer and DAC channel
            ' conditions. Each follows the same pattern of adding to Items and setting Text.
            If (CLng(txtSysyemErr1.Text) And 65536) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 131072) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C address write error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 262144) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 524288) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C address read error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 1048576) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 2097152) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C write data error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 4194304) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C read data error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 8388608) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 16777216) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 33554432) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 67108864) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 27–30 (134217728–1073741824) are the DAC channel 0 and 1 range and mismatch
            ' conditions, channel 0 first.
            If (CLng(txtSysyemErr1.Text) And 134217728) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 268435456) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 536870912) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And 1073741824) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & ii & " of " & cc & ")"
            End If
            ' Bit 31 gives the last entry. With only this bit set, the list holds "DAC output high
            ' voltage error  (1 of 1)".
            If (CLng(txtSysyemErr1.Text) And 2147483648) Then
                ii = ii + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & ii & " of " & cc & ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" & ii & " of " & cc & ")"
            End If
            ' Shows the first entry: "None" or the lowest set bit.
            cbxSysyemErr1.SelectedIndex = 0
            '***********************************************************************************************************
            cc = 0
            ii = 0
            ' Bits 0 to 26 are decoded here. The count and the list below must cover the same
            ' bits, or the totals in "(n of total)" no longer match the entries.
            If (CLng(txtSysyemErr2.Text) And 1) Then cc = cc + 1
            ' Example: 3 gives cc = 2, then lists the PreAmp type invalid and under-voltage
            ' entries as 1 of 2 and 2 of 2.
            If (CLng(txtSysyemErr2.Text) And 2) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 4) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 8) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 16) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 32) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 64) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 128) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 256) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 512) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 1024) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 2048) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 4096) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 8192) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 16384) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 32768) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 65536) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 131072) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 262144) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 524288) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 1048576) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 2097152) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 4194304) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 8388608) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 16777216) Then cc = cc + 1
            If (CLng(txtSysyemErr2.Text) And 33554432) Then cc = cc + 1
            ' Bit 26 (67108864) is the last one counted. Bits 27–31 of this field add to neither
            ' cc nor the list.
            If (CLng(txtSysyemErr2.Text) And 67108864) Then cc = cc + 1
            cbxSysyemErr2.Items.Clear()
            ' Zero adds "None". A nonzero value with set bits only in 27–31 leaves the list empty,
            ' and the error from SelectedIndex = 0 below is skipped.
            If CDbl(txtSysyemErr2.Text) = 0 Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If
            If (CLng(txtSysyemErr2.Text) And 1) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 2) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 4) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 8) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 4–11 (16–2048) cover the power supply IO expander, SPI timeouts and SPI ADC
            ' calibration conditions.
            If (CLng(txtSysyemErr2.Text) And 16) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 32) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 64) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 128) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 256) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 512) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 1024) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 2048) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 12–15 (4096–32768) are the internal AD timeouts and the detector length check.
            If (CLng(txtSysyemErr2.Text) And 4096) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 8192) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 16384) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 32768) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 16–19 (65536–524288) are the UART conditions. Some of these strings end with
            ' extra spaces, and both copies of each must match.
            If (CLng(txtSysyemErr2.Text) And 65536) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 131072) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 262144) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 524288) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & ii & " of " & cc & ")"
            End If
            ' Bits 20–26 (1048576–67108864) are the CPLD conditions, ending with the power supply
            ' board power entry.
            If (CLng(txtSysyemErr2.Text) And 1048576) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 2097152) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 4194304) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 8388608) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 16777216) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 33554432) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And 67108864) Then
                ii = ii + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & ii & " of " & cc & ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" & ii & " of " & cc & ")"
            End If
            ' Shows "None" or the entry for the lowest decoded set bit.
            cbxSysyemErr2.SelectedIndex = 0
            '************************************************************************************************
            cc = 0
            ' Reset again, because cc from the second error field would otherwise inflate these
            ' totals.
            ii = 0
            ' Bits 0 to 11 of the software error field; counting and listing cover the same twelve
            ' bits.
            If (CLng(txtSoftwareErr.Text) And 1) Then cc = cc + 1
            ' Example: 48 (16 + 32) gives cc = 2, then "DAC invalid channel error  (1 of 2)" and
            ' "RTD state error  (2 of 2)".
            If (CLng(txtSoftwareErr.Text) And 2) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 4) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 8) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 16) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 32) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 64) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 128) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 256) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 512) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 1024) Then cc = cc + 1
            If (CLng(txtSoftwareErr.Text) And 2048) Then cc = cc + 1
            ' Bits 12 and above add to neither cc nor the list, so a value with only such bits
            ' leaves the list empty.
            cbxSoftwareErr.Items.Clear()
            ' Zero gives "None" as the only entry.
            If CDbl(txtSoftwareErr.Text) = 0 Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If
            If (CLng(txtSoftwareErr.Text) And 1) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 2) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 4) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 8) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 16) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 32) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("RTD state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "RTD state error  (" & ii & " of " & cc & ")"
            End If
            ' Bits 6–9 (64–512) are the AD7792 entries; bits 10 and 11 are the X-ray safeguard and
            ' dynamic tracking state entries.
            If (CLng(txtSoftwareErr.Text) And 64) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 128) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 256) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 512) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 1024) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" & ii & " of " & cc & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And 2048) Then
                ii = ii + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & ii & " of " & cc & ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" & ii & " of " & cc & ")"
            End If
            ' Shows "None" or the entry for the lowest decoded set bit.
            cbxSoftwareErr.SelectedIndex = 0

            ' Reached only when every read on TabPage16 succeeded. No submit button is enabled for
            ' this tab.
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage17 Then ' Diagnostic
            ' Repeats part of TabPage16's reads, adding HV control history, the CPU temperature
            ' and the 3109 error fields.
            Me.Cursor = Cursors.WaitCursor

            ' Same 2040 read and label marks as on TabPage16. A failure here leaves TabPage17
            ' unchanged.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(0) = 1 Then 'ONE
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

            Thread.Sleep(10)
            ' A single-value read of 4171 comes first, and only its failure cycles the port. The
            ' fourteen-value read further down rewrites txtRTDTempD.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) = True Then
                ' If this read succeeds but the later fourteen-value read fails, txtRTDTempD keeps
                ' this value.
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' Same close, 100 ms wait and reopen as on TabPage16. No other failure on this tab
                ' does this.
                MDINGN.MySerialPort.Close()
                Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 2100 is index 19 of the 2081 block on TabPage16.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) = True Then
                ' Read with the 4 argument, the same as in the 2081 block on TabPage16.
                txtHVControlTC.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Two unsigned longs: 4521 is the current count and 4523 the minimum, matching the two
            ' separate reads on TabPage2.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) = True Then
                ' 4521 goes to the current count and 4523 to the minimum, the reverse of the order
                ' in which TabPage2 reads them.
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 2376 is index 5 of the 2371 block (2371 + 5), the same source as txtLastTC on
            ' TabPage2.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) = True Then
                ' Shown as a plain integer, like txtLastTC on TabPage2.
                txtLastTCD.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' 4195 is index 12 of the 4171 block (4171 + 12 × 2).
            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) = True Then
                ' The stable HV step, index 12 of the 4171 block, is shown only on this tab.
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' Indices 2–4 of the five-real 4541 block on TabPage2 (4541 + 2 × 2 = 4545).
            If MDINGN.ModbusRead(4545, 3, 3, gRealtype, gSwapByte) = True Then
                ' 4545, 4547 and 4549 in order, read with 3 like the 4541 block.
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHVStep1D.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' Same fourteen-real read as on TabPage16, but here a failure does not cycle the port.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then
                ' Index 0 overwrites the txtRTDTempD value just written from the single 4171 read.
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
                ' A failure here keeps the HV control history values above, but the fourteen
                ' diagnostic boxes keep their older text.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' gApp is 1 only while the 3081 read runs, and again from the 3109 read to the end of
            ' this branch. Every exit inside those spans sets it back to 2 first.
            gApp = 1
            ' gApp is set to 1 just before this read and back to 2 right after it, on both the
            ' success and the failure paths.
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) = True Then
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' Restored before leaving, so a failed CPU temperature read never leaves gApp at
                ' 1.
                gApp = 2
                Exit Sub
            End If
            ' From here until just before the 3109 read, gApp stays 2.
            gApp = 2
            Thread.Sleep(10)
            ' Same fourteen-long read as on TabPage16. On this tab the fields go only into their
            ' text boxes.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) = True Then
                ' Unlike on TabPage16, the three error fields are not decoded into lists here;
                ' only their text boxes change.
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                ' txtSystemStatusSummary gets index 3 (4137), which the HV stability test below
                ' parses.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
            Else
                ' A failure here also skips the HV stability test and the 3109 decode, so those
                ' controls keep their older contents.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' Bit 1024 of the 4137 value, which arrives here as index 3 of the 4131 block. This
            ' tab writes lblHVControl and TabPage16 writes lblHVControl1; both set gHVStable.
            If (CLng(txtSystemStatusSummary.Text) And 1024) Then
                ' Example: "1024" parses to 1024, and 1024 And 1024 is 1024, so the label reads
                ' stable. "0" gives the not-stable message.
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

            Thread.Sleep(10)
            ' 2371 is the register behind cbxHV0 on TabPage2. A value of 1 marks the HV 1 labels
            ' with an asterisk, and any other value clears the mark.
            If MDINGN.ModbusRead(2371, 1, 3, gInttype, gSwapByte) = True Then
                ' Only a value of exactly 1 marks the HV labels; any other value writes the plain
                ' texts.
                If gIntValStruc.IntVal(0) = 1 Then 'ONE
                    lblHVMonitor0.Text = "HV Monitor Voltage 1*"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)*"
                Else
                    lblHVMonitor0.Text = "HV Monitor Voltage 1"
                    lblHV0Control.Text = "HV 1 Volt(Auto Control)"
                End If
            Else
                ' Failing here exits before gApp is set to 1 for the 3109 read.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' gApp is 1 again from here. Both the 3109 failure path and the normal end of this
            ' branch set it back to 2.
            gApp = 1
            Thread.Sleep(10)
            ' Three unsigned longs from 3109: system error bits 0–1, init error bits 0–3 and
            ' runtime error bits 0–5. Each is listed with "(n of total)" numbering, and "None"
            ' when it is zero. "SYS INIT" appears in both of the first two lists, for different
            ' bits.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) = True Then
                ' This cc and ii belong to this block; the pair declared on TabPage16 is not in
                ' scope here.
                Dim ii, cc As Integer
                ' System error field at 3109: bit 0 gives SYS INIT and bit 1 gives RUNTIME.
                cc = 0
                ii = 0
                If (gUnsignLongValStruc.LongVal(0) And CLng(1)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(0) And CLng(2)) <> 0 Then cc = cc + 1
                cbxSysErrStatus.Items.Clear()
                ' Zero adds "None". A value with only bits above 1 set leaves this list empty.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If
                ' Example: 3 gives "SYS INIT  (1 of 2)" and then "RUNTIME  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(0) And CLng(1)) <> 0 Then
                    ii = ii + 1
                    cbxSysErrStatus.Items.Add("SYS INIT  (" & ii & " of " & cc & ")")
                    cbxSysErrStatus.Text = "SYS INIT  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And CLng(2)) <> 0 Then
                    ii = ii + 1
                    cbxSysErrStatus.Items.Add("RUNTIME  (" & ii & " of " & cc & ")")
                    cbxSysErrStatus.Text = "RUNTIME  (" & ii & " of " & cc & ")"
                End If
                cbxSysErrStatus.SelectedIndex = 0

                ' Reset before the init error field at 3111, index 1.
                cc = 0
                ii = 0
                ' Four bits, 0–3, counted and listed in the same order.
                If (gUnsignLongValStruc.LongVal(1) And CLng(1)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(1) And CLng(2)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(1) And CLng(4)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(1) And CLng(8)) <> 0 Then cc = cc + 1
                cbxSysInitErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"
                End If
                ' Example: 10 (2 + 8) gives "SCAN SYSCFG  (1 of 2)" and "SCAN DET  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(1) And CLng(1)) <> 0 Then
                    ii = ii + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & ii & " of " & cc & ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And CLng(2)) <> 0 Then
                    ii = ii + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & ii & " of " & cc & ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And CLng(4)) <> 0 Then
                    ii = ii + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT  (" & ii & " of " & cc & ")")
                    cbxSysInitErrStatus.Text = "SYS INIT  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(1) And CLng(8)) <> 0 Then
                    ii = ii + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET  (" & ii & " of " & cc & ")")
                    cbxSysInitErrStatus.Text = "SCAN DET  (" & ii & " of " & cc & ")"
                End If
                cbxSysInitErrStatus.SelectedIndex = 0

                ' Reset before the runtime error field at 3113, index 2.
                cc = 0
                ii = 0
                ' Six bits, 0–5, counted and listed in the same order.
                If (gUnsignLongValStruc.LongVal(2) And CLng(1)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(2) And CLng(2)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(2) And CLng(4)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(2) And CLng(8)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(2) And CLng(16)) <> 0 Then cc = cc + 1
                If (gUnsignLongValStruc.LongVal(2) And CLng(32)) <> 0 Then cc = cc + 1
                cbxRunTimeErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"
                End If
                ' Example: 40 (8 + 32) gives "RT MEAS  (1 of 2)" and "RT COM  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(2) And CLng(1)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And CLng(2)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And CLng(4)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And CLng(8)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And CLng(16)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & ii & " of " & cc & ")"
                End If
                If (gUnsignLongValStruc.LongVal(2) And CLng(32)) <> 0 Then
                    ii = ii + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM  (" & ii & " of " & cc & ")")
                    cbxRunTimeErrStatus.Text = "RT COM  (" & ii & " of " & cc & ")"
                End If
                ' Shows "None" or the entry for the lowest set bit. For an empty list, the
                ' selection error is skipped.
                cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' Restored before the early exit, so gApp is not left at 1.
                gApp = 2
                Exit Sub
            End If

            ' On the success path gApp goes back to 2 before the cursor is restored.
            gApp = 2
            ' The cursor is reset here, and again after the End If.
            Me.Cursor = Cursors.Default

        End If
        ' Also reached when the selected tab is none of those above, in which case nothing is
        ' read.
        Me.Cursor = Cursors.Default

    End Sub

End Class
