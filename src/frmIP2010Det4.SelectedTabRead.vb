' Reads the detector's configuration and status over Modbus and shows it on the form, choosing
' which register blocks to fetch by the page currently selected in TabControl2. Each block is read
' with MDINGN.ModbusRead into a shared global buffer (gIntValStruc, gRealValStruc or
' gUnsignLongValStruc, matching the type argument), and each branch copies those values into text
' boxes, combo boxes and labels right after the call. Reads run in a fixed order with 10 ms pauses
' between them, and the first failed read beeps, restores the cursor and abandons the rest of the
' page, so earlier fields show new values while later ones keep their old contents. Status and
' error words are unpacked bit by bit into drop-down lists whose entries are numbered "n of
' total". On the settings, measurement-unit and analog-input pages, the submit buttons are enabled
' only after every read succeeds; the second diagnostic page switches GlobalVar.gApp to 1 around
' two reads and back to 4 on every way out.
Imports System.Math
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

#Region "Function Procedures"
    ''' <summary>
    ''' Runs one read pass for whichever page is selected: TabControl2.SelectedTab is compared with
    ''' TabPage2, 3, 5, 14, 15, 16 and 17 in that order, and only the first match runs. Any other
    ''' page does nothing except set the wait cursor and reset it at the end. Integer values take
    ''' one register each, while reals and unsigned longs take two. For example, LongVal(3) of a
    ''' block starting at 4131 comes from register 4131 + 3×2 = 4137, and the two-integer read at
    ''' 2141 covers 2141 and 2142.
    ''' </summary>
    Private Sub ReadOnce()
        'Main Entry for read all values from Detector

        On Error Resume Next
        ' The wait cursor stays on for the whole pass. Every failure branch resets it before Exit
        ' Sub, and the statement at the very end of the method resets it for the branches that run
        ' to completion.
        Me.Cursor = Cursors.WaitCursor
        If TabControl2.SelectedTab Is TabPage2 Then '' Setting Tab
            ' The arguments are start address, number of values, a table selector (3 or 4), the
            ' value type and gSwapByte. Here two integers from 2141 and 2142 fill IntVal(0) and
            ' IntVal(1). A True return means the buffer for that type holds the new values.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) Then
                ' The raw device integer is used directly as the list position, so device value 0
                ' selects the first item. A value with no matching item raises an error that On
                ' Error Resume Next skips, and the previous selection stays.
                Me.cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                '' Dynamic tracking time constants
                Me.txtDynamicTC.Text = CStr(gIntValStruc.IntVal(1))
            Else
                ' This failure pattern is the same throughout: beep, restore the cursor and leave.
                ' No later block on this page is read, and the submit buttons at the end of the
                ' branch are not enabled. The fields filled by earlier successful reads keep their
                ' new values.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If


            ' A 10 ms pause separates each request from the next one on the same link. Every pair
            ' of consecutive reads in this method is spaced the same way, except where a branch
            ' goes straight to another read without a pause.
            System.Threading.Thread.Sleep(10)

            ' Two integers from 2145 and 2146 fill the density and flow time-constant boxes, in
            ' that order.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) Then
                '' Density Threshold time constants
                Me.txtDensityTC.Text = CStr(gIntValStruc.IntVal(0))
                '' Flow Threshold time constants
                Me.txtFlowTC.Text = CStr(gIntValStruc.IntVal(1))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Three integers from 2151 to 2153. The first two are hold values shown as plain
            ' numbers, and the third is a list position for the X-ray threshold combo box.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) Then
                Me.txtMinThresholdHold.Text = CStr(gIntValStruc.IntVal(0))
                Me.txtMaxThresholdHold.Text = CStr(gIntValStruc.IntVal(1))
                '' X-ray disable level
                Me.cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' A single real occupies two registers, so this read covers 4211 and 4212. CStr shows
            ' the full value without rounding, unlike the fields further down that use Format.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) Then
                Me.txtDynamicThreshold.Text = CStr(gRealValStruc.RealVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Another single real, at 4215 and 4216. Two registers separate it from the previous
            ' read, which ended at 4212.
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) Then
                Me.txtSafeguardThreshold.Text = CStr(gRealValStruc.RealVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Seven integers from 2371 to 2377. IntVal(5) comes from register 2376, the same
            ' register the second diagnostic page reads alone into txtLastTCD. The first two
            ' values also drive the starred HV labels on that page.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) Then
                Me.cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
                Me.cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
                Me.cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)
                Me.cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4)
                Me.txtLastTC.Text = CStr(gIntValStruc.IntVal(5))
                Me.txtCALSTDTime.Text = CStr(gIntValStruc.IntVal(6))

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Seven reals cover registers 4541 to 4554. RealVal(2) starts at 4541 + 2×2 = 4545,
            ' which is where the second diagnostic page starts its own four-real read, so
            ' txtLastHV0Step and txtLastTemp there come from the same registers.
            If MDINGN.ModbusRead(4541, 7, 3, gRealtype, gSwapByte) Then
                Me.txtHVValue0.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtHVValue1.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtLasHV0Ctrl.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtLastHV0Step.Text = CStr(gRealValStruc.RealVal(3))
                Me.txtLastTemp.Text = CStr(gRealValStruc.RealVal(4))
                Me.txtLasHV1Ctrl.Text = CStr(gRealValStruc.RealVal(5))
                Me.txtAGCHVStabThres.Text = CStr(gRealValStruc.RealVal(6))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)


            ' The unsigned long at 4523 is read before the one at 4521. The second diagnostic page
            ' reads both in one call from 4521, where LongVal(1) lands on 4521 + 1×2 = 4523.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) Then
                Me.txtMinWCount1.Text = CStr(gUnsignLongValStruc.LongVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' No pause follows this read before the dual-channel test; the pause is placed inside
            ' that block instead.
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) Then
                Me.txtWCount1.Text = CStr(gUnsignLongValStruc.LongVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            ' The extra second-channel reads happen only when both flags are True. VB's And on
            ' Booleans evaluates both operands, which has no side effect here. When the test
            ' fails, the Else part greys out the matching labels instead of reading anything.
            If bDetExist And bInterfacePROType Then
                System.Threading.Thread.Sleep(10)
                ' Five unsigned longs from 4529 to 4538: window and tail counts for each channel,
                ' then the stabilisation count.
                If MDINGN.ModbusRead(4529, 5, 3, gULongType, gSwapByte) Then
                    Me.txtLastAWinCnt0.Text = CStr(gUnsignLongValStruc.LongVal(0))
                    Me.txtLAstATailCnt0.Text = CStr(gUnsignLongValStruc.LongVal(1))
                    Me.txtLastAWinCnt1.Text = CStr(gUnsignLongValStruc.LongVal(2))
                    Me.txtLastATailCnt1.Text = CStr(gUnsignLongValStruc.LongVal(3))
                    Me.txtLastStabCnt.Text = CStr(gUnsignLongValStruc.LongVal(4))
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default 'Set the cursor back to the default
                    Exit Sub

                End If
                System.Threading.Thread.Sleep(10)

                ' Four unsigned longs from 4561 to 4568 fill the AGC threshold, limit, time and
                ' extra-window boxes.
                If MDINGN.ModbusRead(4561, 4, 3, gULongType, gSwapByte) Then
                    Me.txtAGCFastHVThres.Text = CStr(gUnsignLongValStruc.LongVal(0))
                    Me.txtAGCLowEvtLimit.Text = CStr(gUnsignLongValStruc.LongVal(1))
                    Me.txtAGCTime.Text = CStr(gUnsignLongValStruc.LongVal(2))
                    Me.txtAGCExtraWinCnt.Text = CStr(gUnsignLongValStruc.LongVal(3))
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default 'Set the cursor back to the default
                    Exit Sub

                End If
                System.Threading.Thread.Sleep(10)

                ' Two reals at 4551 to 4554. These are the same registers as RealVal(5) and
                ' RealVal(6) of the 4541 block (4541 + 5×2 = 4551), so the two boxes are written a
                ' second time from those registers.
                If MDINGN.ModbusRead(4551, 2, 3, gRealtype, gSwapByte) Then
                    Me.txtLasHV1Ctrl.Text = CStr(gRealValStruc.RealVal(0))
                    Me.txtAGCHVStabThres.Text = CStr(gRealValStruc.RealVal(1))
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default 'Set the cursor back to the default
                    Exit Sub
                End If

            Else
                ' On single-channel hardware, the second-channel and AGC labels and the HV1 combo
                ' box are disabled. The text boxes beside them keep whatever they showed before,
                ' because nothing is read for them.
                Me.lblLasHV1Ctrl.Enabled = False
                Me.lblLastATailCnt0.Enabled = False
                Me.lblLAstATailCnt1.Enabled = False
                Me.lblLastAWinCnt0.Enabled = False
                Me.lblLastAWinCnt1.Enabled = False
                Me.lblLastStabCnt.Enabled = False
                Me.lblForceHV1.Enabled = False
                Me.cbxHV1.Enabled = False
                Me.lblHVValue1.Enabled = False
                Me.lblAGCTime.Enabled = False
                Me.lblAGCFastHVThres.Enabled = False
                Me.lblAGCLowEvtLimit.Enabled = False
                Me.lblAGCExtraWinCnt.Enabled = False
                Me.lblAGCHVStabThres.Enabled = False
            End If


            ' These lines run only after every read on the page returned True. A failure anywhere
            ' above exits first and leaves both submit buttons in their previous state.
            Me.Cursor = Cursors.Default
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True


        ElseIf TabControl2.SelectedTab Is TabPage3 Then '' Measurement Unit Tab

            ' Eleven integers from 2121 to 2131. Each one is a list position for an input-source
            ' or unit combo box, in the order density, temperature, pressure, flow, flow volume
            ' and time units, mass volume and time units, temperature, density and pressure units.
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) Then
                Me.cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
                Me.cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
                Me.cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
                Me.cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
                Me.cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
                Me.cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
                Me.cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
                Me.cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
                Me.cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
                Me.cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(9)
                Me.cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Five reals from 4201 to 4210 hold the manual values for density, temperature,
            ' pressure, flow and mass.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) Then
                Me.txtManualDensity.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtManualTemp.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtManualPressure.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtManualFlow.Text = CStr(gRealValStruc.RealVal(3))
                Me.txtManualMass.Text = CStr(gRealValStruc.RealVal(4))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Selector 4 at 4007 reads the same address as the live RTD block on the RTD
            ' analog-input page. Only the first real is needed here, to show the current RTD
            ' temperature.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
                Me.txtRTDTemp.Text = CStr(gRealValStruc.RealVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                ' Device value 0 shows °F and 1 shows °C. Any other value matches no Case, so the
                ' label keeps its previous text.
                Select Case (gIntValStruc.IntVal(0))
                    Case 0
                        Me.lblRTDUnit.Text = "°F"
                    Case 1
                        Me.lblRTDUnit.Text = "°C"

                End Select


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            ' Enabled only after all four reads on this page succeeded.
            btnSubmitDet1.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage5 Then '' Tabs for Diagnostic
            ' The diagnostic page is filled by RefreshOne. This branch checks no result from it,
            ' so the cursor reset and the enabled button follow whatever RefreshOne did.
            RefreshOne()

            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage14 Then '' Tabs for AI, Density
            ' Eight integers from 2001 to 2008 configure the density analog input. Positions 0, 2,
            ' 4, 5, 6 and 7 feed the six combo boxes.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) Then
                Me.cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                Me.cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                Me.cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                Me.cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                Me.cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                Me.cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            ' Input type position 0 overrides the displayed text of the unit and flow-time combo
            ' boxes with "Not Used", after the device values were applied to them.
            If Me.cboInputTypeD.SelectedIndex = 0 Then
                Me.cboEUD.Text = "Not Used"

                Me.cbxFlowTimeUnitD.Text = "Not Used"
            End If

            ' The flow-time unit applies only to input type position 3. Every other type shows
            ' "Not Used", so type 0 reaches the same result by both tests, and type 3 keeps the
            ' index set from the device.
            If Me.cboInputTypeD.SelectedIndex <> 3 Then

                Me.cbxFlowTimeUnitD.Text = "Not Used"
            End If
            System.Threading.Thread.Sleep(10)
            ' Eleven reals from 4001 to 4022 hold the voltage span, value span, manual value and
            ' three calibration points. Each point is an engineering-unit value followed by the
            ' raw reading taken at that point.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) Then
                Me.txtMinVoltD.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtMaxVoltD.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtMinValueD.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtMaxValueD.Text = CStr(gRealValStruc.RealVal(3))
                Me.txtManualValueD.Text = CStr(gRealValStruc.RealVal(4))
                Me.txtEUMinValueD.Text = CStr(gRealValStruc.RealVal(5))
                '' If the input value type has more than three digit and smaller than 1000 then print
                ''here only display three digit after .
                Me.txtRawMinValueD.Text = Format(gRealValStruc.RealVal(6), "0.000")


                Me.txtEUMidValueD.Text = CStr(gRealValStruc.RealVal(7))  '' EU Value for Mid Calibration Point
                ' Raw readings are shown with Format "0.000", which rounds to three decimals and
                ' pads with zeros. For example, 1.23456 shows as "1.235" and 0.5 as "0.500". The
                ' engineering-unit values use CStr and show all digits.
                Me.txtRawMidValueD.Text = Format(gRealValStruc.RealVal(8), "0.000")     '' RAW value as Mid cal point input

                Me.txtEUMaxValueD.Text = CStr(gRealValStruc.RealVal(9))
                Me.txtRawMaxValueD.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Address 2001 was read above with selector 3 as eight configuration integers. With
            ' selector 4 it returns a status word, so the third argument chooses which register
            ' table the address refers to.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) Then
                ' The box is cleared first so that each pass rebuilds the status text from this
                ' word alone.
                Me.txtStatusD.Text = ""
                '' Manual mode
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    Me.txtStatusD.Text = "Manual"
                Else
                    Me.txtStatusD.Text = "Live"
                End If
                ' Bit 0 chose between "Manual" and "Live". Each higher flag that is set appends ",
                ' " and its name, so the text always starts with the mode.
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", In Calibration"
                End If

                If (gIntValStruc.IntVal(0) And 4) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", I/O Failed"
                End If

                If (gIntValStruc.IntVal(0) And 8) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Undefined"
                End If

                If (gIntValStruc.IntVal(0) And 16) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 32) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", High Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 64) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Fault Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 128) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Use Default Value"
                End If

                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Out of Range"
                End If

                ' Bit 11 (2048) is tested after bit 14, so its text comes last. For example,
                ' 0x4811 (16384+2048+16+1) shows "Manual, Low Alarm, Out of Range, Undefined".
                ' Bits 3, 8 and 11 all produce the same "Undefined" text, so two of them set would
                ' show it twice.
                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then
                    Me.txtStatusD.Text = Me.txtStatusD.Text & ", Undefined"
                End If


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' Three reals from 4001 to 4006 with selector 4 hold the live value, the current value
            ' and the raw value. The raw value uses the same three-decimal format as the
            ' calibration raws above.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) Then

                Me.txtLiveValueD.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtCurrentValueD.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")  '' RAW value of last cal

            Else
                ' On this failure path the cursor is reset twice; the outcome is the same as on
                ' the other failure paths.
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub

            End If
            ' The analog-input submit button is enabled only after all four reads on the density
            ' page succeeded.
            Me.btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage15 Then '' Tab for AI, RTD

            ' Eight integers from 2011 to 2018 configure the RTD input. IntVal(7) sets
            ' cbxRTDWireType, the same combo box the settings page fills from position 3 of its
            ' 2371 block, so the last page read decides what it shows.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) Then
                Me.cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)
                Me.cboEUR.SelectedIndex = gIntValStruc.IntVal(2)
                Me.cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)
                Me.cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)
                Me.cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)
                Me.cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            ' Only the unit combo box is affected here; the RTD page has no flow-time unit to
            ' blank.
            If Me.cboInputTypeR.SelectedIndex = 0 Then
                Me.cboEUR.Text = "Not Used"
            End If

            System.Threading.Thread.Sleep(10)

            ' Eleven reals from 4033 to 4054 use the same layout as the density block at 4001. The
            ' raw calibration readings are rounded to one decimal with "0.0", for example 100.04
            ' shows as "100.0" and 99.96 as "100.0".
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) Then
                Me.txtMinVoltR.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtMaxVoltR.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtManualValueR.Text = CStr(gRealValStruc.RealVal(4))
                Me.txtEUMinValueR.Text = CStr(gRealValStruc.RealVal(5))
                Me.txtRawMinValueR.Text = Format(gRealValStruc.RealVal(6), "0.0")

                Me.txtEUMidValueR.Text = CStr(gRealValStruc.RealVal(7))
                Me.txtRawMidValueR.Text = Format(gRealValStruc.RealVal(8), "0.0")

                Me.txtEUMaxValueR.Text = CStr(gRealValStruc.RealVal(9))
                Me.txtRawMaxValueR.Text = Format(gRealValStruc.RealVal(10), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub

            End If
            System.Threading.Thread.Sleep(10)

            ' The RTD status word at 2006 uses the same bit layout and the same text building as
            ' the density status at 2001. For example, 0x0005 shows "Manual, I/O Failed".
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) Then
                Me.txtStatusR.Text = ""
                '' Manual mode
                If (gIntValStruc.IntVal(0) And 1) <> 0 Then
                    Me.txtStatusR.Text = "Manual"
                Else
                    Me.txtStatusR.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And 2) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", In Calibration"
                End If

                If (gIntValStruc.IntVal(0) And 4) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", I/O Failed"
                End If

                If (gIntValStruc.IntVal(0) And 8) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Undefined"
                End If

                If (gIntValStruc.IntVal(0) And 16) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 32) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", High Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 64) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Fault Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And 128) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And 256) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And 8192) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Use Default Value"
                End If

                If (gIntValStruc.IntVal(0) And 16384) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Out of Range"
                End If

                If (gIntValStruc.IntVal(0) And 2048) <> 0 Then
                    Me.txtStatusR.Text = Me.txtStatusR.Text & ", Undefined"
                End If


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub

            End If

            System.Threading.Thread.Sleep(10)

            ' Two reals from 4007 to 4010: the live RTD value and its raw value, the raw one
            ' formatted to one decimal like the calibration raws.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) Then


                Me.txtLiveValueR.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0") '' RAW value place holder

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub

            End If

            Me.btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage16 Then
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then
                ' A value of exactly 1 in register 2040 adds an asterisk to both count labels. Any
                ' other value, including 0, shows the plain text.
                If gIntValStruc.IntVal(0) = 1 Then
                    Me.Label248.Text = "Data Count*"
                    Me.Label231.Text = "CAL/STD Count/sec*"
                Else
                    Me.Label248.Text = "Data Count"
                    Me.Label231.Text = "CAL/STD Count/sec"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Val counts the flags that are set (the total), and Val1 numbers them as they are
            ' listed. The same pair is reused for every mask on this page and reset to zero before
            ' each one.
            Dim Val As Integer = 0
            Dim Val1 As Integer = 0
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen reals span registers 4171 to 4198. Positions 4 and 11 belong to the second
            ' HV channel and are shown only on dual-channel hardware; on single-channel hardware
            ' those two boxes keep their previous text.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
                Me.txtRTDTempD.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtAIRaw.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtIBPTemp.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtHVMonitor0.Text = CStr(gRealValStruc.RealVal(3))
                Me.txtDACOutput0.Text = CStr(gRealValStruc.RealVal(5))
                Me.txtDACOutput1.Text = CStr(gRealValStruc.RealVal(6))
                Me.txtBatteryVotage.Text = CStr(gRealValStruc.RealVal(9))
                Me.txtHV0AutoControl.Text = CStr(gRealValStruc.RealVal(10))
                Me.txtIBPTempStable.Text = CStr(gRealValStruc.RealVal(13))
                If bDetExist And bInterfacePROType Then
                    Me.txtHVMonitor1.Text = CStr(gRealValStruc.RealVal(4))
                    Me.txtHV1AutoControl.Text = CStr(gRealValStruc.RealVal(11))
                End If
            Else
                ' Only this read closes the serial port, waits 100 ms and reopens it before giving
                ' up. The other failures on this page just beep and exit.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)


            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) Then
                ' The version is built from four integers: major padded to two digits, a dot,
                ' minor padded to three digits, then two registers taken as character codes. For
                ' example, 1, 23, 97 and 98 produce "01.023ab".
                Me.txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)


            ' Twenty integers from 2905 to 2924, each taken as one character code, make up the
            ' build text.
            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) Then
                Me.txtCompileDTIBP.Text = ""
                Val = 0
                ' The loop runs for Val = 0 to 19, so exactly twenty characters are appended in
                ' register order, starting from an empty box.
                Do
                    Me.txtCompileDTIBP.Text = Me.txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(Val))
                    Val = Val + 1
                Loop While Val <= 19
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            Val = 0
            Val1 = 0

            ' A single unsigned long at 4137 holds the system status summary. It is unpacked in
            ' two passes: the first counts set bits 0 to 20, and the second lists them with their
            ' position among that total.
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
                ' The number is stored as decimal text, and the HV stability tests further down
                ' parse it back with CLng. For example, bits 19 and 20 both set give the text
                ' "1572864".
                Me.txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
                ''Fault Status Flags
                '' Bit 0 set indicates hardware init error (red)
                If (gUnsignLongValStruc.LongVal(0) And &H1) <> 0 Then
                    ' Counting pass: each set bit among bits 0 to 20 adds one to Val. Bits above
                    ' 20 are neither counted nor listed.
                    Val = Val + 1
                End If
                '' Bit 1 set indicated I2C related error
                If (gUnsignLongValStruc.LongVal(0) And &H2) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 2 set indicates DAC related error
                If (gUnsignLongValStruc.LongVal(0) And &H4) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 3 set indicates PREAMP board related error
                If (gUnsignLongValStruc.LongVal(0) And &H8) <> 0 Then
                    Val = Val + 1
                End If

                '' Bit 4 set indicates Power Supply board related error
                If (gUnsignLongValStruc.LongVal(0) And &H10) <> 0 Then
                    Val = Val + 1
                End If
                ' Bit 5 is counted like the others; the listing pass names it "SPI related error".
                If (gUnsignLongValStruc.LongVal(0) And &H20) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 6 set indicates internal AD related error
                If (gUnsignLongValStruc.LongVal(0) And &H40) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 7 set indicates UART related error
                If (gUnsignLongValStruc.LongVal(0) And &H80) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 8 set indicates CPLD related error
                If (gUnsignLongValStruc.LongVal(0) And &H100) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 9 set indicates software related error (red)
                If (gUnsignLongValStruc.LongVal(0) And &H200) <> 0 Then
                    Val = Val + 1
                End If
                ''---------
                '' Bit 10 set indicates HV control stable
                If (gUnsignLongValStruc.LongVal(0) And &H400) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 11 set indicates power down
                If (gUnsignLongValStruc.LongVal(0) And &H800) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 12 set indicates X-ray active
                If (gUnsignLongValStruc.LongVal(0) And &H1000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 13 set indicates dynamic tracking active
                If (gUnsignLongValStruc.LongVal(0) And &H2000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 14 set indicates CAL/STD is done
                If (gUnsignLongValStruc.LongVal(0) And &H4000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 15 set indicates CAL/STD is pending
                If (gUnsignLongValStruc.LongVal(0) And &H8000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 16 set indicates count underrange
                If (gUnsignLongValStruc.LongVal(0) And &H10000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 17 set indicates count overrange
                If (gUnsignLongValStruc.LongVal(0) And &H20000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 18 set indicates high voltage control is on hold
                If (gUnsignLongValStruc.LongVal(0) And &H40000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 19 set indicates HV control 1 is stable
                If (gUnsignLongValStruc.LongVal(0) And &H80000) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 20 set indicates HV control 2 is stable
                If (gUnsignLongValStruc.LongVal(0) And &H100000) <> 0 Then
                    Val = Val + 1
                End If
                ' Listing pass: each set bit adds an item "name  (k of n)" in bit order and
                ' overwrites the combo box's Text with it, so Text briefly shows the last flag
                ' until the index is set below.
                Me.cbxSystemStatusSummary.Items.Clear()
                ' A value of zero lists the single item "None". None of the bit tests below match
                ' a zero value, so "None" is then the only entry.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    Me.cbxSystemStatusSummary.Items.Add("None")
                    Me.cbxSystemStatusSummary.Text = "None"
                End If
                ' Worked example: value 5 has bits 0 and 2 set, so Val is 2, and the list becomes
                ' "hardware init error  (1 of 2)" followed by "DAC related error  (2 of 2)".
                If ((gUnsignLongValStruc.LongVal(0) And &H1) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("hardware init error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "hardware init error  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H2) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("I2C related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "I2C related error  (" & Val1 & " of " & Val & ")"


                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H4) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("DAC related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "DAC related error  (" & Val1 & " of " & Val & ")"


                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H8) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "PREAMP board related error  (" & Val1 & " of " & Val & ")"


                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H10) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "Power Supply board error  (" & Val1 & " of " & Val & ")"

                End If

                If ((gUnsignLongValStruc.LongVal(0) And &H20) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("SPI related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "SPI related error  (" & Val1 & " of " & Val & ")"


                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H40) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("internal AD related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "internal AD related error  (" & Val1 & " of " & Val & ")"


                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H80) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("UART related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "UART related error  (" & Val1 & " of " & Val & ")"

                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H100) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("CPLD related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "CPLD related error  (" & Val1 & " of " & Val & ")"

                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H200) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("software related error  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "software related error  (" & Val1 & " of " & Val & ")"

                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H400) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "HV ctl stable  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H800) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("power down  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "power down  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H1000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("X-ray active  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "X-ray active  (" & Val1 & " of " & Val & ")"
                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H2000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "dynamic tracking active  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H4000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("cal or std done  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "cal or std done  (" & Val1 & " of " & Val & ")"
                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H8000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("cal or std pending  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "cal or std pending  (" & Val1 & " of " & Val & ")"
                End If

                If ((gUnsignLongValStruc.LongVal(0) And &H10000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("count underrange  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "count underrange  (" & Val1 & " of " & Val & ")"
                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H20000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("count overrange  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "count overrange  (" & Val1 & " of " & Val & ")"
                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H40000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("high voltage control hold  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "high voltage control hold  (" & Val1 & " of " & Val & ")"
                End If

                If ((gUnsignLongValStruc.LongVal(0) And &H80000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("HV ctl 1 stable  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "HV ctl 1 stable  (" & Val1 & " of " & Val & ")"
                End If


                If ((gUnsignLongValStruc.LongVal(0) And &H100000) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSystemStatusSummary.Items.Add("HV ctl 2 stable  (" & Val1 & " of " & Val & ")")
                    Me.cbxSystemStatusSummary.Text = "HV ctl 2 stable  (" & Val1 & " of " & Val & ")"
                End If

                ' Selecting position 0 shows the first listed flag, or "None". If only bits above
                ' 20 were set, the list is empty, and the error from this assignment is skipped by
                ' On Error Resume Next.
                Me.cbxSystemStatusSummary.SelectedIndex = 0
                ''----------------------------------------------------------------
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If


            ''Bit 19
            If (CLng(Me.txtSystemStatusSummary.Text) And &H80000) <> 0 Then
                ' This test uses the summary text from the single read at 4137, not the later
                ' block. Bit 19 is &H80000 = 524288, so a summary of 524288 shows the green
                ' "stable" message and a summary of 0 shows the red one.
                Me.lblHV0Status.ForeColor = Color.DarkGreen
                Me.lblHV0Status.Text = "High Voltage Control 1 is stable"

            Else
                Me.lblHV0Status.ForeColor = Color.Red
                Me.lblHV0Status.Text = "*** High Voltage Control 1 is not stable ***"

            End If

            ''Bit 20
            If bDetExist And bInterfacePROType Then
                ' Bit 20 is &H100000 = 1048576, and it is tested only on dual-channel hardware.
                If (CLng(Me.txtSystemStatusSummary.Text) And &H100000) <> 0 Then
                    Me.lblHV1Status.ForeColor = Color.DarkGreen
                    Me.lblHV1Status.Text = "High Voltage Control 2 is stable"

                Else
                    Me.lblHV1Status.ForeColor = Color.Red
                    Me.lblHV1Status.Text = "*** High Voltage Control 2 is not stable ***"

                End If
            Else
                ' On single-channel hardware the second HV status label is blanked instead of
                ' showing a red warning.
                Me.lblHV1Status.Text = ""
            End If

            System.Threading.Thread.Sleep(10)

            ' Twenty integers from 2081 to 2100. IntVal(19) comes from register 2081 + 19 = 2100,
            ' the same register the second diagnostic page reads alone into txtHVControlTC.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) Then
                ' Power-supply type codes 0, 1, 2 and 255 map to text. Any other code matches no
                ' Case and leaves the box unchanged. The preamp type below follows the same rule.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        Me.txtPowerType.Text = "Remote Transmitter"
                    Case 1
                        Me.txtPowerType.Text = "One Power Supply"
                    Case 2
                        Me.txtPowerType.Text = "Dual Power Supply"
                    Case 255
                        Me.txtPowerType.Text = "Error"

                End Select

                Select Case gIntValStruc.IntVal(1)
                    Case 0
                        Me.txtPrempType.Text = "InterfacePRO"
                    Case 1
                        Me.txtPrempType.Text = "PVT"
                    Case 2
                        Me.txtPrempType.Text = "NaI"
                    Case 255
                        Me.txtPrempType.Text = "Error"

                End Select

                ' CPLD status is IntVal(3). Bits 0 to 4 count when set, but bits 5 and 6 count
                ' when clear, because those two voltage flags are treated as good when set.
                Val = 0 '' Total
                Val1 = 0 ''Bad
                '' IBCS SW1
                If (gIntValStruc.IntVal(3) And &H1) <> 0 Then
                    Val = Val + 1
                End If

                ''SW2
                If (gIntValStruc.IntVal(3) And &H2) <> 0 Then
                    Val = Val + 1
                End If

                ''SW4
                If (gIntValStruc.IntVal(3) And &H4) <> 0 Then
                    Val = Val + 1
                End If

                '' SW8
                If (gIntValStruc.IntVal(3) And &H8) <> 0 Then
                    Val = Val + 1
                End If

                ''Power PG
                If (gIntValStruc.IntVal(3) And &H10) <> 0 Then
                    Val = Val + 1
                End If

                ''12 v under-voltage
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then
                    Val = Val + 1
                End If

                ''12 v over-voltage
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then
                    Val = Val + 1
                End If

                Me.cbxCPLDStatus.Items.Clear()

                ' "None" is added when both voltage bits are set, for example IntVal(3) = 0x60
                ' gives Val 0 and a list holding only "None".
                If (gIntValStruc.IntVal(3) And &H20) <> 0 And (gIntValStruc.IntVal(3) And &H40) <> 0 Then
                    Me.cbxCPLDStatus.Items.Add("None")
                    Me.cbxCPLDStatus.Text = "None"
                End If

                ''SW1
                If (gIntValStruc.IntVal(3) And &H1) <> 0 Then
                    ' Worked example: IntVal(3) = 0x21 has bit 0 set and bit 6 clear, so Val is 2
                    ' and the list reads "SW1  (1 of 2)" then "Over Voltage  (2 of 2)".
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("SW1  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "SW1  (" & Val1 & " of " & Val & ")"
                End If

                ''SW2
                If (gIntValStruc.IntVal(3) And &H2) <> 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("SW2  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "SW2  (" & Val1 & " of " & Val & ")"
                End If

                ''SW4
                If (gIntValStruc.IntVal(3) And &H4) <> 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("SW4  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "SW3  (" & Val1 & " of " & Val & ")"
                End If

                '' SW8
                If (gIntValStruc.IntVal(3) And &H8) <> 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("SW8  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "SW8  (" & Val1 & " of " & Val & ")"
                End If

                ''Power PG
                If (gIntValStruc.IntVal(3) And &H10) <> 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("Power Board PG  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "Power Board PG  (" & Val1 & " of " & Val & ")"
                End If

                ''12 v under-voltage
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("Under Voltage  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "Under Voltage  (" & Val1 & " of " & Val & ")"
                End If

                ''12 v over-voltage
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then
                    Val1 = Val1 + 1
                    Me.cbxCPLDStatus.Items.Add("Over Voltage  (" & Val1 & " of " & Val & ")")
                    Me.cbxCPLDStatus.Text = "Over Voltage  (" & Val1 & " of " & Val & ")"
                End If


                ' Position 0 shows the first entry. If the value produced no entry at all, the
                ' error from this assignment is skipped, as with the other lists.
                Me.cbxCPLDStatus.SelectedIndex = 0

                ' The CPLD version comes from IntVal(4) and the HV control time constant from
                ' IntVal(19), register 2100.
                Me.txtCPLDVersion.Text = CStr(gIntValStruc.IntVal(4))
                Me.txtHVControlTC.Text = CStr(gIntValStruc.IntVal(19))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Nineteen unsigned longs span 4131 to 4168. LongVal(3) is register 4131 + 3×2 = 4137,
            ' so the summary box is rewritten from the same register read alone above. The HV
            ' status labels were already set from the earlier read.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) Then
                Me.txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                Me.txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                Me.txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                Me.txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                Me.txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                Me.txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                Me.txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                Me.txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)

                Me.txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)

                Me.txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                Me.txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
                Me.txtAccWC1.Text = gUnsignLongValStruc.LongVal(15)
                Me.txtAccTC1.Text = gUnsignLongValStruc.LongVal(16)
                Me.txtAccWC2.Text = gUnsignLongValStruc.LongVal(17)
                Me.txtAccTC2.Text = gUnsignLongValStruc.LongVal(18)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            ' System error word 1 is a full 32-bit mask read back from its text box with CLng.
            ' Every one of bits 0 to 31 is counted, then listed in bit order.
            Val = 0
            Val1 = 0

            If (CLng(Me.txtSysyemErr1.Text) And &H1) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H2) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H4) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H10) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H20) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H40) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H80) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H100) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H200) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H400) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H800) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H1000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H2000) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H4000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H10000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H20000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H40000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H80000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H100000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H200000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H400000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H800000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H1000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H2000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H4000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H10000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H20000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H40000000) <> 0 Then
                Val = Val + 1

            End If

            ' The L suffix makes the bit-31 mask the positive Long 2147483648. Written without it,
            ' &H80000000 is the negative Integer -2147483648.
            If (CLng(Me.txtSysyemErr1.Text) And &H80000000L) <> 0 Then
                Val = Val + 1

            End If

            Me.cbxSysyemErr1.Items.Clear()
            ' CDbl of the text tests for zero, so "0" lists only "None". Because all 32 bits are
            ' tested below, any nonzero value produces at least one entry.
            If CDbl(Me.txtSysyemErr1.Text) = 0 Then
                Me.cbxSysyemErr1.Items.Add("None")
                Me.cbxSysyemErr1.Text = "None"
            End If
            ' Worked example: a value of 3 gives Val 2, so "init PLL error  (1 of 2)" and "init
            ' peripheral bus error  (2 of 2)" are listed.
            If (CLng(Me.txtSysyemErr1.Text) And &H1) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init PLL error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init PLL error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H2) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init peripheral bus error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init peripheral bus error  (" & Val1 & " of " & Val & ")"
            End If


            If (CLng(Me.txtSysyemErr1.Text) And &H4) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init memory accelerator module error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init memeory map error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init memeory map error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H10) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init GPIO error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init GPIO error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H20) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init timer error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init timer error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H40) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init I2C error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init I2C error  (" & Val1 & " of " & Val & ")"

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H80) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init vector interrupt controller error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H100) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init timer 0 start error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init timer 0 start error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H200) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H400) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init UART error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init UART error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H800) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init PWM error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init PWM error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H1000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init start PWM error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init start PWM error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H2000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init SPI error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init SPI error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H4000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init external ADC error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init external ADC error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init internal ADC error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init internal ADC error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H10000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & Val1 & " of " & Val & ")"
            End If


            If (CLng(Me.txtSysyemErr1.Text) And &H20000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address write error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C address write error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H40000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C address write no ack error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H80000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address read error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C address read error  (" & Val1 & " of " & Val & ")"

            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H100000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H200000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C write data error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C write data error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H400000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C read data error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C read data error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H800000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H1000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot start error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot start error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H2000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot change state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H4000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot stop error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H8000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H10000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H20000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr1.Text) And &H40000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr1.Text) And &H80000000L) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr1.Text = "DAC output high voltage error  (" & Val1 & " of " & Val & ")"
            End If
            ' The first entry, or "None", becomes the visible selection for error word 1.
            Me.cbxSysyemErr1.SelectedIndex = 0

            ' System error word 2 uses bits 0 to 26 (masks &H1 to &H4000000), counted and listed
            ' the same way as word 1. Bits 27 and above are ignored.
            Val = 0 '' Total
            Val1 = 0 ''Bad
            If (CLng(Me.txtSysyemErr2.Text) And &H1) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H2) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H4) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H8) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H10) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H20) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H40) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H80) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H100) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H200) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H400) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H800) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H1000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H2000) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H4000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H8000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H10000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H20000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H40000) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H80000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H100000) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H200000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H400000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H800000) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H1000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H2000000) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H4000000) <> 0 Then
                Val = Val + 1

            End If
            Me.cbxSysyemErr2.Items.Clear()
            ' Zero lists only "None". A value whose set bits all lie above bit 26 leaves the list
            ' empty, and the index assignment below then errors and is skipped.
            If CDbl(Me.txtSysyemErr2.Text) = 0 Then
                Me.cbxSysyemErr2.Items.Add("None")
                Me.cbxSysyemErr2.Text = "None"
            End If
            ' Worked example: a value of 6 (bits 1 and 2) lists "PreAmp board under-voltage error
            ' (1 of 2)" and "PreAmp board over-voltage error  (2 of 2)".
            If (CLng(Me.txtSysyemErr2.Text) And &H1) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H2) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & Val1 & " of " & Val & ")"

            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H4) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H8) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "power supply board type invalid error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H10) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H20) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI transmit time out error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H40) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H80) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H100) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H200) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & Val1 & " of " & Val & ")"

            End If


            If (CLng(Me.txtSysyemErr2.Text) And &H400) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H800) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H1000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H2000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H4000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H8000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("detector length invalid error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "detector length invalid error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H10000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H20000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H40000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "UART invalid interrupt error   (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H80000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H100000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H200000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H400000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD sequence error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD sequence error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H800000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD error byte set error  (" & Val1 & " of " & Val & ")"
            End If
            If (CLng(Me.txtSysyemErr2.Text) And &H1000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H2000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSysyemErr2.Text) And &H4000000) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & Val1 & " of " & Val & ")")
                Me.cbxSysyemErr2.Text = "CPLD power supply board power error  (" & Val1 & " of " & Val & ")"


            End If
            ' Shows the first decoded entry of error word 2.
            Me.cbxSysyemErr2.SelectedIndex = 0

            ' The software error word uses bits 0 to 11 (masks &H1 to &H800), with the same two
            ' passes.
            Val = 0 '' Total
            Val1 = 0 ''Bad

            If (CLng(Me.txtSoftwareErr.Text) And &H1) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H2) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H4) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H8) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H10) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H20) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H40) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H80) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H100) <> 0 Then
                Val = Val + 1

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H200) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H400) <> 0 Then
                Val = Val + 1

            End If
            If (CLng(Me.txtSoftwareErr.Text) And &H800) <> 0 Then
                Val = Val + 1

            End If
            Me.cbxSoftwareErr.Items.Clear()
            ' As with the other words, a zero value lists only "None".
            If CDbl(Me.txtSoftwareErr.Text) = 0 Then
                Me.cbxSoftwareErr.Items.Add("None")
                Me.cbxSoftwareErr.Text = "None"
            End If

            ' Worked example: a value of 0x410 (bits 4 and 10) lists "DAC invalid channel error
            ' (1 of 2)" then "X-ray safeguard state error  (2 of 2)".
            If (CLng(Me.txtSoftwareErr.Text) And &H1) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H2) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H4) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H8) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H10) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "DAC invalid channel error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H20) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("RTD state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "RTD state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H40) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & Val1 & " of " & Val & ")"

            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H80) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H100) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H200) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "AD7792 top level state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H400) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "X-ray safeguard state error  (" & Val1 & " of " & Val & ")"
            End If

            If (CLng(Me.txtSoftwareErr.Text) And &H800) <> 0 Then
                Val1 = Val1 + 1
                Me.cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & Val1 & " of " & Val & ")")
                Me.cbxSoftwareErr.Text = "dynamic tracking state error  (" & Val1 & " of " & Val & ")"
            End If

            ' The software error list is the last step on this page. No submit button is enabled
            ' here, since this page only displays values.
            Me.cbxSoftwareErr.SelectedIndex = 0
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage17 Then
            Me.Cursor = Cursors.WaitCursor
            ' The same starred-label rule for register 2040 as on the first diagnostic page. Both
            ' pages write Label248 and Label231, so either page refreshes them.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 1 Then
                    Me.Label248.Text = "Data Count*"
                    Me.Label231.Text = "CAL/STD Count/sec*"
                Else
                    Me.Label248.Text = "Data Count"
                    Me.Label231.Text = "CAL/STD Count/sec"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Only the RTD temperature (the first real at 4171) is read here. A failed read closes
            ' the serial port, waits 100 ms and reopens it before exiting, as on the other
            ' diagnostic page.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) Then
                Me.txtRTDTempD.Text = CStr(gRealValStruc.RealVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Register 2100 read with selector 4 is the same register the first diagnostic page
            ' takes as IntVal(19) of its 2081 block.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) Then
                Me.txtHVControlTC.Text = CStr(gIntValStruc.IntVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)

            ' Two unsigned longs from 4521 to 4524 fill the window count and the minimum window
            ' count in one read, which the settings page fetches as two separate reads.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) Then
                Me.txtWCount1D.Text = CStr(gUnsignLongValStruc.LongVal(0))
                Me.txtMinWCount1D.Text = CStr(gUnsignLongValStruc.LongVal(1))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' The single integer at 2376 is position 5 of the settings page's 2371 block.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) Then
                Me.txtLastTCD.Text = CStr(gIntValStruc.IntVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Register 4195 is 4171 + 12×2, the slot of RealVal(12) in the fourteen-real block
            ' read below. That block does not display position 12, so this single read supplies
            ' it.
            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) Then
                Me.txtStableHVStep1.Text = CStr(gRealValStruc.RealVal(0))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Four reals from 4545 to 4552 match positions 2 to 5 of the settings page's 4541
            ' block: HV1 control, HV0 step, temperature and HV2 control.
            If MDINGN.ModbusRead(4545, 4, 3, gRealtype, gSwapByte) Then
                Me.txtLasHVControl1D.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtLastHV0StepD.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtLastTempD.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtLasHVControl2D.Text = CStr(gRealValStruc.RealVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

            ' The full fourteen-real block is read again. txtRTDTempD is rewritten with the newer
            ' reading, and the second-channel fields are filled only on dual-channel hardware. No
            ' pause precedes the gApp change that follows.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) Then
                Me.txtRTDTempD.Text = CStr(gRealValStruc.RealVal(0))
                Me.txtAIRaw.Text = CStr(gRealValStruc.RealVal(1))
                Me.txtIBPTemp.Text = CStr(gRealValStruc.RealVal(2))
                Me.txtHVMonitor0.Text = CStr(gRealValStruc.RealVal(3))
                Me.txtDACOutput0.Text = CStr(gRealValStruc.RealVal(5))
                Me.txtDACOutput1.Text = CStr(gRealValStruc.RealVal(6))
                Me.txtBatteryVotage.Text = CStr(gRealValStruc.RealVal(9))
                Me.txtHV0AutoControl.Text = CStr(gRealValStruc.RealVal(10))
                Me.txtIBPTempStable.Text = CStr(gRealValStruc.RealVal(13))

                If bDetExist And bInterfacePROType Then
                    Me.txtHVMonitor1.Text = CStr(gRealValStruc.RealVal(4))
                    Me.txtHV1AutoControl.Text = CStr(gRealValStruc.RealVal(11))
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If


            ' Each way out of the 3081 read puts gApp back to 4: the failure branch before Exit
            ' Sub and the statement right after the If.
            GlobalVar.gApp = 1 ''Set the application ID to write short integer values to the instrument

            ' One real at 3081 is read while gApp is 1 and fills the CPU temperature box.
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) Then
                Me.txtCPUTemp.Text = CStr(gRealValStruc.RealVal(0))


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                GlobalVar.gApp = 4
                Exit Sub
            End If
            GlobalVar.gApp = 4 ''Set back to normal
            System.Threading.Thread.Sleep(10)
            ' The same nineteen-long block as on the first diagnostic page refreshes the error
            ' words, summary and counters. Only the summary is decoded on this page, not the error
            ' words.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) Then
                Me.txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                Me.txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                Me.txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                Me.txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                Me.txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                Me.txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                Me.txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                Me.txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                Me.txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                Me.txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                Me.txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
                Me.txtAccWC1.Text = gUnsignLongValStruc.LongVal(15)
                Me.txtAccTC1.Text = gUnsignLongValStruc.LongVal(16)
                Me.txtAccWC2.Text = gUnsignLongValStruc.LongVal(17)
                Me.txtAccTC2.Text = gUnsignLongValStruc.LongVal(18)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)


            ' The HV stability labels use bit 19 (524288) and bit 20 (1048576) of the summary just
            ' read, with the same messages as the first diagnostic page but on separate labels.
            If (CLng(Me.txtSystemStatusSummary.Text) And &H80000) <> 0 Then
                Me.lblHV0Diag.ForeColor = Color.DarkGreen
                Me.lblHV0Diag.Text = "High Voltage Control 1 is stable"

            Else
                Me.lblHV0Diag.ForeColor = Color.Red
                Me.lblHV0Diag.Text = "*** High Voltage Control 1 is not stable ***"

            End If

            ''HV 1 control stable
            If bDetExist And bInterfacePROType Then
                If (CLng(Me.txtSystemStatusSummary.Text) And &H100000) <> 0 Then
                    Me.lblHV1Diag.ForeColor = Color.DarkGreen
                    Me.lblHV1Diag.Text = "High Voltage Control 2 is stable"

                Else
                    Me.lblHV1Diag.ForeColor = Color.Red
                    Me.lblHV1Diag.Text = "*** High Voltage Control 2 is not stable ***"

                End If
            Else
                Me.lblHV1Diag.Text = ""

            End If
            System.Threading.Thread.Sleep(10)

            ' The second-channel monitor and control labels are enabled or disabled on every pass,
            ' so they follow the current hardware flags.
            If bDetExist And bInterfacePROType Then
                Me.lblHVMonitor1.Enabled = True
                Me.lblHV1Control.Enabled = True
            Else
                Me.lblHVMonitor1.Enabled = False
                Me.lblHV1Control.Enabled = False

            End If


            ' Two integers at 2371 and 2372. A value of exactly 1 in either one stars that
            ' channel's monitor and control labels, and any other value shows plain text.
            If MDINGN.ModbusRead(2371, 2, 3, gInttype, gSwapByte) Then
                If gIntValStruc.IntVal(0) = 1 Then
                    Me.lblHVMonitor0.Text = "HV Monitor Voltage 1*"
                    Me.lblHV0Control.Text = "HV 1 Volt(Auto Control)*"
                Else
                    Me.lblHVMonitor0.Text = "HV Monitor Voltage 1"
                    Me.lblHV0Control.Text = "HV 1 Volt(Auto Control)"
                End If
                If gIntValStruc.IntVal(1) = 1 Then
                    Me.lblHVMonitor1.Text = "HV Monitor Voltage 2*"
                    Me.lblHV1Control.Text = "HV 2 Volt(Auto Control)*"
                Else
                    Me.lblHVMonitor1.Text = "HV Monitor Voltage 2"
                    Me.lblHV1Control.Text = "HV 2 Volt(Auto Control)"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                Exit Sub
            End If

            ' gApp is set to 1 again for the 3109 read. Both the failure branch and the normal end
            ' of the branch set it back to 4.
            GlobalVar.gApp = 1

            System.Threading.Thread.Sleep(10)


            ' Three unsigned longs from 3109 to 3114: a two-bit summary, four init flags and six
            ' runtime flags, each decoded into its own list by the count-then-list pattern.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) Then
                ' These locals are declared inside the If and belong to this branch only; the Val
                ' and Val1 of the first diagnostic page are in a different block.
                Dim Val As Integer = 0
                Dim Val1 As Integer = 0

                If (gUnsignLongValStruc.LongVal(0) And &H1) <> 0 Then
                    Val = Val + 1
                End If
                '' Bit 1 set indicated runtime
                If (gUnsignLongValStruc.LongVal(0) And &H2) <> 0 Then
                    Val = Val + 1
                End If

                Me.cbxSysErrStatus.Items.Clear()
                ' A zero summary lists only "None". Values 1, 2 and 3 give one or two entries, for
                ' example 3 gives "SYS INIT  (1 of 2)" and "RUNTIME  (2 of 2)".
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    Me.cbxSysErrStatus.Items.Add("None")
                    Me.cbxSysErrStatus.Text = "None"
                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H1) <> 0) Then
                    Val1 = Val1 + 1

                    Me.cbxSysErrStatus.Items.Add("SYS INIT  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysErrStatus.Text = "SYS INIT  (" & Val1 & " of " & Val & ")"

                End If
                If ((gUnsignLongValStruc.LongVal(0) And &H2) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSysErrStatus.Items.Add("RUNTIME  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysErrStatus.Text = "RUNTIME  (" & Val1 & " of " & Val & ")"
                End If

                Me.cbxSysErrStatus.SelectedIndex = 0

                Val = 0
                Val1 = 0

                ''System Error Flags
                If (gUnsignLongValStruc.LongVal(1) And &H1) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H2) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H4) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(1) And &H8) <> 0 Then
                    Val = Val + 1
                End If

                Me.cbxSysInitErrStatus.Items.Clear()
                ' The init flag word works the same way over bits 0 to 3. For example, 0x9 lists
                ' the MCF54451 INIT entry as 1 of 2 and "SCAN DET  (2 of 2)".
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    Me.cbxSysInitErrStatus.Items.Add("None")
                    Me.cbxSysInitErrStatus.Text = "None"
                End If
                If ((gUnsignLongValStruc.LongVal(1) And &H1) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(1) And &H2) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(1) And &H4) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SYS INIT  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysInitErrStatus.Text = "SYS INIT  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(1) And &H8) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SCAN DET  (" & Val1 & " of " & Val & ")")
                    Me.cbxSysInitErrStatus.Text = "SCAN DET  (" & Val1 & " of " & Val & ")"
                End If

                Me.cbxSysInitErrStatus.SelectedIndex = 0

                Val = 0
                Val1 = 0

                ' The runtime flag word covers bits 0 to 5, from "RT DIAG" up to "RT COM". A value
                ' with set bits only above bit 5 lists nothing.
                If (gUnsignLongValStruc.LongVal(2) And &H1) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H2) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H4) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H8) <> 0 Then
                    Val = Val + 1
                End If
                If (gUnsignLongValStruc.LongVal(2) And &H10) <> 0 Then
                    Val = Val + 1
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H20) <> 0 Then
                    Val = Val + 1
                End If

                Me.cbxRunTimeErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    Me.cbxRunTimeErrStatus.Items.Add("None")
                    Me.cbxRunTimeErrStatus.Text = "None"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H1) <> 0) Then
                    Val1 = Val1 + 1

                    Me.cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT DIAG  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H2) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H4) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT DET COM  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H8) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT MEAS  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H10) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & Val1 & " of " & Val & ")"
                End If
                If ((gUnsignLongValStruc.LongVal(2) And &H20) <> 0) Then
                    Val1 = Val1 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT COM  (" & Val1 & " of " & Val & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT COM  (" & Val1 & " of " & Val & ")"
                End If

                ' Shows the first runtime entry. Any error from an empty list is skipped, and gApp
                ' is still restored just after.
                Me.cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default 'Set the cursor back to the default
                GlobalVar.gApp = 4
                Exit Sub
            End If
            GlobalVar.gApp = 4
            Me.Cursor = Cursors.Default 'Set the cursor back to the default

        End If
        ' This final reset covers any path that reaches the end of the method, including a
        ' selected page that matches none of the branches.
        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
