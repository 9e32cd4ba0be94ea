' Refreshes the controls on whichever page of TabControl2 is selected by reading blocks of device
' registers through MDINGN.ModbusRead and copying each result out of the shared globals
' gIntValStruc, gRealValStruc or gUnsignLongValStruc. Each tab branch runs its reads in a fixed
' order with a 10 ms pause between requests and stops at the first failed read with a beep. Status
' words are turned into readable text, either a comma list or a drop-down of "(k of n)" entries.
' The code also sets the global gHVStable and enables a tab's submit button only after every read
' in that branch has succeeded.
Partial Public Class frmDetector4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its whole effect is on the form's controls, the
    ''' gHVStable and gApp globals and, on two failure paths, the MDINGN serial port. Only the
    ''' branch matching TabControl2.SelectedTab runs. If no listed page is selected, the method only
    ''' toggles the cursor. All work is synchronous on the calling thread, so the form does not
    ''' repaint or respond until the last read returns.
    ''' </summary>
    Private Sub ReadOnce()
        ' With Resume Next, any runtime error is skipped and execution continues at the following
        ' statement. This covers a register value outside a combo box's item range, CLng on text
        ' that is not a number, and SelectedIndex = 0 on an empty list. In each case the control
        ' keeps its old value and no error reaches the caller, so a wrong display can appear
        ' without any message.
        On Error Resume Next
        ' The wait cursor is set before the first request. Every Exit Sub path below resets it to
        ' Default before leaving, and the final line of the method resets it on the normal path.
        ' Any new early exit must do the same, or the wait cursor stays on screen.
        Me.Cursor = Cursors.WaitCursor
        ' This tab reads nine separate register blocks. The values from each block go straight
        ' into text boxes or into combo box SelectedIndex values. btnSubmitHVC and btnSubmitDet
        ' are enabled only if all nine reads succeed.
        If TabControl2.SelectedTab Is TabPage2 Then
            ' Every call follows the same pattern: start address, number of values, then 3 or 4,
            ' then the value type and the gSwapByte flag. The inline comments mark the 3 calls as
            ' R/W and the 4 calls as read-only, matching Modbus function codes 3 (holding
            ' registers) and 4 (input registers). A True return is the only check made before the
            ' matching global array is read. Each value type has its own array: gInttype gives
            ' IntVal, gRealtype gives RealVal, and gULongType gives LongVal.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) = True Then
                ' The raw register value is used directly as a list position. For example, 2
                ' selects the third item. This only works while the combo box items are kept in
                ' the device's numbering order. A value past the end of the list raises an error
                ' that On Error Resume Next skips, leaving the previous selection showing.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                txtDynamicTC.Text = gIntValStruc.IntVal(1)
            Else
                ' Failure handling is the same in every block: a system beep, the default cursor,
                ' and an immediate return. Controls filled by earlier successful reads keep their
                ' new values, later ones keep whatever they showed before, and the submit buttons
                ' stay in their prior enabled state.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Spaces consecutive requests by 10 ms. A full refresh of this tab therefore blocks
            ' for at least 80 ms of sleeping plus the time of nine round trips.
            System.Threading.Thread.Sleep(10)
            ' Two integer values starting at 2145, mapped in order to the density and flow
            ' time-constant boxes.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) = True Then
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            ' Three values: IntVal(0) and IntVal(1) go to the threshold-hold text boxes, and
            ' IntVal(2) selects the X-ray threshold item.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) = True Then
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            System.Threading.Thread.Sleep(10)
            ' Reads a single float into RealVal(0). The values at 4211 and 4215 are fetched in two
            ' requests rather than one block, so each needs its own success check and pause.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Seven integers are read, but IntVal(2) is never displayed. cbxRTDWireType is also
            ' set by the TabPage15 branch from a different block, so whichever tab was refreshed
            ' last decides what it shows.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) = True Then  'R/W, int32
                cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
                cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)
                cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4) 'R/W, int32
                txtLastTC.Text = gIntValStruc.IntVal(5)
                txtCALSTDTime.Text = gIntValStruc.IntVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Five consecutive floats from 4541 fill the HV value, last HV control, last HV step
            ' and last temperature boxes in order.
            If MDINGN.ModbusRead(4541, 5, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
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
            ' The unsigned-long type puts its result in gUnsignLongValStruc.LongVal. Here 4523 is
            ' read before 4521, each as a single value, and the TabPage17 branch later reads both
            ' in one two-value request starting at 4521.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) = True Then 'R/W, long
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) = True Then 'R/W, long
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Reached only when all nine reads succeeded. This is the only place this branch
            ' enables its two submit buttons.
            Me.Cursor = Cursors.Default
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage3 Then
            ' TabPage3 pulls eleven integers in one request and assigns them in index order to
            ' eleven combo boxes. Reordering these lines would shift every selection by the wrong
            ' index.
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) = True Then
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

            ' Five manual-value floats start at 4201 and map in order to the density, temperature,
            ' pressure, flow and mass boxes.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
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
            ' Uses function 4, the read-only table, so address 4007 here is not the same register
            ' as a function-3 read at that number. The TabPage15 branch reads from 4007 with
            ' function 4 as well.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
                txtRTDTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' The unit label changes only for 0 (°F) or 1 (°C). Any other value leaves the label
            ' showing the previous unit, because there is no Case Else.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then 'R/W, int32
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
            btnSubmitDet1.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage5 Then 'Maintenance
            ' The maintenance page is filled entirely by RefreshOne. Afterwards the cursor is
            ' reset and btnSubmitDet1 is enabled whatever RefreshOne did.
            RefreshOne()
            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True
        ElseIf TabControl2.SelectedTab Is TabPage14 Then 'Input Density
            ' Eight integers are read from 2001, but only indices 0, 2, 4, 5, 6 and 7 are shown.
            ' Indices 1 and 3 are skipped.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = True Then  'int32, R/W
                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)  'int32, R/W
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Overrides the displayed text after the selections are set. When the input type index
            ' is 0, both the EU and flow-time-unit boxes read "Not Used". When the index is 1, 2
            ' or anything other than 3, the flow-time-unit box still reads "Not Used", so that box
            ' shows a real unit only for input type 3.
            If cboInputTypeD.SelectedIndex = 0 Then
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            If cboInputTypeD.SelectedIndex <> 3 Then cbxFlowTimeUnitD.Text = "Not Used"

            System.Threading.Thread.Sleep(10)
            ' Eleven floats from 4001 fill the scaling, manual and calibration fields. Only the
            ' three raw calibration values are passed through Format "0.000", which rounds to
            ' three decimals, so 1.23456 shows as "1.235". The other values use the default
            ' conversion to string.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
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

            System.Threading.Thread.Sleep(10)
            ' Same start number as the R/W block above, but read with function 4. It returns a
            ' status word from the read-only table, not the input type.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) = True Then  'int32, Read Only
                ' Builds a comma-separated status text. Bit &H1 chooses "Manual" or "Live" as the
                ' first word, and each other set bit appends its label in the order tested. For
                ' example, &H3 gives "Manual, In Calibration", &H24 gives "Live, I/O Failed, High
                ' Alarm", and 0 gives "Live".
                txtStatusD.Text = ""
                If gIntValStruc.IntVal(0) And &H1 Then txtStatusD.Text = "Manual" Else txtStatusD.Text = "Live"
                If gIntValStruc.IntVal(0) And &H2 Then txtStatusD.Text = txtStatusD.Text & ", " & "In Calibration"
                If gIntValStruc.IntVal(0) And &H4 Then txtStatusD.Text = txtStatusD.Text & ", " & "I/O Failed"
                ' "Undefined" is appended for each of &H8, &H100 and &H800, so it can appear more
                ' than once. &H800 is tested last, after &H4000, so its label comes at the end of
                ' the text.
                If gIntValStruc.IntVal(0) And &H8 Then txtStatusD.Text = txtStatusD.Text & ", " & "Undefined"
                If gIntValStruc.IntVal(0) And &H10 Then txtStatusD.Text = txtStatusD.Text & ", " & "Low Alarm"
                If gIntValStruc.IntVal(0) And &H20 Then txtStatusD.Text = txtStatusD.Text & ", " & "High Alarm"
                If gIntValStruc.IntVal(0) And &H40 Then txtStatusD.Text = txtStatusD.Text & ", " & "Fault Low Alarm"
                If gIntValStruc.IntVal(0) And &H80 Then txtStatusD.Text = txtStatusD.Text & ", " & "Fault High Alarm"
                If gIntValStruc.IntVal(0) And &H100 Then txtStatusD.Text = txtStatusD.Text & ", " & "Undefined"
                If gIntValStruc.IntVal(0) And &H2000 Then txtStatusD.Text = txtStatusD.Text & ", " & "Use Default Value"
                If gIntValStruc.IntVal(0) And &H4000 Then txtStatusD.Text = txtStatusD.Text & ", " & "Out of Range"
                If gIntValStruc.IntVal(0) And &H800 Then txtStatusD.Text = txtStatusD.Text & ", " & "Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Three read-only floats: live value, current value, and the raw value shown with
            ' three decimals.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' btnSubmitAID is enabled only after all four density-input reads succeed.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage15 Then 'Input RTD
            ' TabPage15 uses the same layout as the density tab, starting at 2011. Here IntVal(7)
            ' drives cbxRTDWireType, which the TabPage2 branch also sets.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = True Then  'int32, R/W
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
            ' Only the EU box gets the "Not Used" override on this tab. It has no flow-time-unit
            ' box.
            If cboInputTypeR.SelectedIndex = 0 Then cboEUR.Text = "Not Used"

            System.Threading.Thread.Sleep(10)
            ' Eleven floats from 4033. RealVal(2) and RealVal(3) are read but not displayed. The
            ' raw calibration values use "0.0", one decimal, so 102.46 shows as "102.5".
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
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
            ' The RTD status word at 2006 is decoded with the same bit-to-label rules as the
            ' density status, into txtStatusR.
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) = True Then  'int32, Read Only
                txtStatusR.Text = ""
                If gIntValStruc.IntVal(0) And &H1 Then txtStatusR.Text = "Manual" Else txtStatusR.Text = "Live"
                If gIntValStruc.IntVal(0) And &H2 Then txtStatusR.Text = txtStatusR.Text & ", " & "In Calibration"
                If gIntValStruc.IntVal(0) And &H4 Then txtStatusR.Text = txtStatusR.Text & ", " & "I/O Failed"
                If gIntValStruc.IntVal(0) And &H8 Then txtStatusR.Text = txtStatusR.Text & ", " & "Undefined"
                If gIntValStruc.IntVal(0) And &H10 Then txtStatusR.Text = txtStatusR.Text & ", " & "Low Alarm"
                If gIntValStruc.IntVal(0) And &H20 Then txtStatusR.Text = txtStatusR.Text & ", " & "High Alarm"
                If gIntValStruc.IntVal(0) And &H40 Then txtStatusR.Text = txtStatusR.Text & ", " & "Fault Low Alarm"
                If gIntValStruc.IntVal(0) And &H80 Then txtStatusR.Text = txtStatusR.Text & ", " & "Fault High Alarm"
                If gIntValStruc.IntVal(0) And &H100 Then txtStatusR.Text = txtStatusR.Text & ", " & "Undefined"
                If gIntValStruc.IntVal(0) And &H2000 Then txtStatusR.Text = txtStatusR.Text & ", " & "Use Default Value"
                If gIntValStruc.IntVal(0) And &H4000 Then txtStatusR.Text = txtStatusR.Text & ", " & "Out of Range"
                If gIntValStruc.IntVal(0) And &H800 Then txtStatusR.Text = txtStatusR.Text & ", " & "Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Two read-only floats starting at the same 4007 address used by the TabPage3 branch:
            ' the live value and the raw value at one decimal.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' btnSubmitAIR is enabled only after all four RTD reads succeed.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default

        ElseIf TabControl2.SelectedTab Is TabPage16 Then
            ' When the integer at 2040 equals 1, an asterisk is added to two count labels. Any
            ' other value shows the plain labels. TabPage17 repeats this same read and label
            ' logic.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then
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

            ' These counters hold the bit totals for the system status drop-down. They are reset
            ' to 0 at 367 before use.
            Dim cnt1 As Integer = 0
            Dim cnt2 As Integer = 0
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen read-only floats starting at 4171. Indices 4, 7, 8, 11 and 12 are read but
            ' not shown.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then  'Read Only, Float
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
                ' Only this read's failure path, and the first read in TabPage17, also recycles
                ' the link. It closes MDINGN.MySerialPort, waits 100 ms and reopens it before
                ' returning. Errors from Close or Open are skipped by On Error Resume Next.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Builds a version string from four registers: a two-digit number, a dot, a
            ' three-digit number, then two characters from their character codes. For example, 1,
            ' 5, 65, 66 gives "01.005AB".
            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) = True Then 'int32, Read Only
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." &
                                     Format(gIntValStruc.IntVal(1), "000") &
                                     Chr(gIntValStruc.IntVal(2)) &
                                     Chr(gIntValStruc.IntVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Twenty registers each hold one character code. The text is cleared, then Chr of each
            ' value is appended in order, so the string is always 20 characters long whatever the
            ' values are.
            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) = True Then 'int32, Read Only
                txtCompileDTIBP.Text = ""
                For cnt1 = 0 To 19
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(cnt1))
                Next
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            cnt1 = 0
            cnt2 = 0
            System.Threading.Thread.Sleep(10)
            ' Decoded in two passes. The first counts the set bits among &H1 to &H8000 into cnt1.
            ' The second adds one drop-down item per set bit, numbered with cnt2, so the user sees
            ' "k of n". For example, &H1005 gives three items: "hardware init error (1 of 3)",
            ' "DAC related error (2 of 3)" and "X-ray active (3 of 3)".
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then 'Read Only, unsigned long
                ' The raw value is stored as decimal text because the stability check below reads
                ' it back with CLng. Changing this box's display format would break that check.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
                If gUnsignLongValStruc.LongVal(0) And &H1 Then cnt1 = cnt1 + 1 'hardware init error
                If gUnsignLongValStruc.LongVal(0) And &H2 Then cnt1 = cnt1 + 1 'I2C related error
                If gUnsignLongValStruc.LongVal(0) And &H4 Then cnt1 = cnt1 + 1 'DAC related error
                If gUnsignLongValStruc.LongVal(0) And &H8 Then cnt1 = cnt1 + 1 'PREAMP board related error
                If gUnsignLongValStruc.LongVal(0) And &H10 Then cnt1 = cnt1 + 1 'Power Supply board error
                If gUnsignLongValStruc.LongVal(0) And &H20 Then cnt1 = cnt1 + 1 'SPI related error

                If gUnsignLongValStruc.LongVal(0) And &H40 Then cnt1 = cnt1 + 1 'internal AD related error
                If gUnsignLongValStruc.LongVal(0) And &H80 Then cnt1 = cnt1 + 1 'UART related error
                If gUnsignLongValStruc.LongVal(0) And &H100 Then cnt1 = cnt1 + 1 'CPLD related error
                If gUnsignLongValStruc.LongVal(0) And &H200 Then cnt1 = cnt1 + 1 'software related error
                If gUnsignLongValStruc.LongVal(0) And &H400 Then cnt1 = cnt1 + 1 'HV ctl stable
                If gUnsignLongValStruc.LongVal(0) And &H800 Then cnt1 = cnt1 + 1 'power down
                If gUnsignLongValStruc.LongVal(0) And &H1000 Then cnt1 = cnt1 + 1 'X-ray active
                If gUnsignLongValStruc.LongVal(0) And &H2000 Then cnt1 = cnt1 + 1 'dynamic tracking active
                If gUnsignLongValStruc.LongVal(0) And &H4000 Then cnt1 = cnt1 + 1 'cal or std done
                If gUnsignLongValStruc.LongVal(0) And &H8000 Then cnt1 = cnt1 + 1 'cal or std pending

                ' The list is rebuilt from empty each time. "None" is added only when the whole
                ' value is 0. If only bits above &H8000 are set, no item is added and
                ' SelectedIndex = 0 fails silently under On Error Resume Next.
                Me.cbxSystemStatusSummary.Items.Clear()
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    Me.cbxSystemStatusSummary.Items.Add("None")
                    Me.cbxSystemStatusSummary.Text = "None"
                End If

                ' Each block appends its item and sets Text. Text ends up holding the last
                ' matching label until SelectedIndex = 0 at the end switches the display to the
                ' first item.
                If gUnsignLongValStruc.LongVal(0) And &H1 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("hardware init error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "hardware init error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H2 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("I2C related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "I2C related error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H4 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("DAC related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "DAC related error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H8 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "PREAMP board related error  (" & cnt2 & " of " & cnt1 & ")"
                End If

                If gUnsignLongValStruc.LongVal(0) And &H10 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "Power Supply board error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H20 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("SPI related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "SPI related error  (" & cnt2 & " of " & cnt1 & ")"
                End If

                If gUnsignLongValStruc.LongVal(0) And &H40 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("internal AD related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "internal AD related error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H80 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("UART related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "UART related error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H100 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("CPLD related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "CPLD related error  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H200 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("software related error  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "software related error  (" & cnt2 & " of " & cnt1 & ")"
                End If


                If gUnsignLongValStruc.LongVal(0) And &H400 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "HV ctl stable  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H800 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("power down  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "power down  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H1000 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("X-ray active  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "X-ray active  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H2000 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "dynamic tracking active  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H4000 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("cal or std done  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "cal or std done  (" & cnt2 & " of " & cnt1 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H8000 Then
                    cnt2 = cnt2 + 1
                    Me.cbxSystemStatusSummary.Items.Add("cal or std pending  (" & cnt2 & " of " & cnt1 & ")")
                    Me.cbxSystemStatusSummary.Text = "cal or std pending  (" & cnt2 & " of " & cnt1 & ")"
                End If
                ' Selects the first entry, either "None" or the lowest set bit, so the collapsed
                ' drop-down always shows the first item rather than the last one added.
                cbxSystemStatusSummary.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Bit &H400 of the summary just read decides the global gHVStable and the colour and
            ' text of lblHVControl1. The value is parsed back from the text box, so this check
            ' must stay after the 4137 read and before the 4131 block overwrites that box.
            If (CLng(txtSystemStatusSummary.Text) And &H400) <> 0 Then
                gHVStable = True
                lblHVControl1.ForeColor = Color.DarkGreen
                lblHVControl1.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl1.ForeColor = Color.Red
                lblHVControl1.Text = "*** High Voltage Control is not stable ***"
            End If

            System.Threading.Thread.Sleep(10)
            ' Twenty read-only integers from 2081. IntVal(0) selects the power type text,
            ' IntVal(1) the preamp type, IntVal(3) holds the CPLD status bits, IntVal(4) the CPLD
            ' version and IntVal(19) the HV control time constant. The other indices are not
            ' shown.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) = True Then  'int32, Read Only
                ' Only 0, 1, 2 and 255 have text. Any other code leaves txtPowerType showing its
                ' previous content. The same applies to txtPrempType below.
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

                Dim cnt_T As Integer = 0
                Dim cnt_E As Integer = 0
                ' Bits &H1 to &H10 count when set. &H20 (under voltage) and &H40 (over voltage)
                ' are active low, so they count when clear. Example: &H61 gives "None" then "SW1 (1
                ' of 1)", while 0 gives two entries, Under Voltage and Over Voltage.
                If gIntValStruc.IntVal(3) And &H1 Then cnt_T = cnt_T + 1 'SW1
                If gIntValStruc.IntVal(3) And &H2 Then cnt_T = cnt_T + 1 'SW2
                If gIntValStruc.IntVal(3) And &H4 Then cnt_T = cnt_T + 1 'SW4
                If gIntValStruc.IntVal(3) And &H8 Then cnt_T = cnt_T + 1 'SW8
                If gIntValStruc.IntVal(3) And &H10 Then cnt_T = cnt_T + 1 'Power Board PG
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then cnt_T = cnt_T + 1 'Under Voltage Alarm the bit is active low
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then cnt_T = cnt_T + 1 'Over Voltage Alarm the bit is active low

                ' "None" is added only when both active-low voltage bits are 1. In every other
                ' case at least one of the Under Voltage or Over Voltage items is added, so this
                ' list is never empty when SelectedIndex = 0 runs.
                Me.cbxCPLDStatus.Items.Clear()
                If (gIntValStruc.IntVal(3) And &H20) <> 0 And (gIntValStruc.IntVal(3) And &H40) <> 0 Then
                    Me.cbxCPLDStatus.Items.Add("None")
                    Me.cbxCPLDStatus.Text = "None"
                End If

                If gIntValStruc.IntVal(3) And &H1 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("SW1  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "SW1  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If gIntValStruc.IntVal(3) And &H2 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("SW2  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "SW2  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If gIntValStruc.IntVal(3) And &H4 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("SW4  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "SW3  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If gIntValStruc.IntVal(3) And &H8 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("SW8  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "SW8  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If gIntValStruc.IntVal(3) And &H10 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("Power Board PG  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "Power Board PG  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If (gIntValStruc.IntVal(3) And &H20) = 0 Then '0 enabled, 1 disabled
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("Under Voltage  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "Under Voltage  (" & cnt_E & " of " & cnt_T & ")"
                End If

                If (gIntValStruc.IntVal(3) And &H40) = 0 Then
                    cnt_E = cnt_E + 1
                    Me.cbxCPLDStatus.Items.Add("Over Voltage  (" & cnt_E & " of " & cnt_T & ")")
                    Me.cbxCPLDStatus.Text = "Over Voltage  (" & cnt_E & " of " & cnt_T & ")"
                End If
                ' Shows the first CPLD entry. With the voltage bits normal, that is "None" even
                ' when switch bits follow it in the list.
                cbxCPLDStatus.SelectedIndex = 0

                ' The CPLD version and HV control time constant are shown as plain integers from
                ' the same 20-value block.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Fourteen unsigned longs from 4131 fill the error, summary and count boxes.
            ' LongVal(3) overwrites txtSystemStatusSummary after the HV check above has already
            ' used the 4137 value. Indices 8, 9 and 10 are not shown.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) = True Then 'Read Only, unsigned long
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

            ' The three error words are decoded from their text boxes, not from the struct. They
            ' depend on the 4131 read above having succeeded, since a failed read returns before
            ' this point.
            Dim cnt22 As Integer = 0
            Dim cnt21 As Integer = 0
            ' The first pass counts set bits &H1 through &H80000000 into cnt21. The listing pass
            ' below then numbers each item with cnt22 against that total.
            If CLng(txtSysyemErr1.Text) And &H1 Then cnt21 = cnt21 + 1 'init PLL error
            If CLng(txtSysyemErr1.Text) And &H2 Then cnt21 = cnt21 + 1 'init peripheral bus error
            If CLng(txtSysyemErr1.Text) And &H4 Then cnt21 = cnt21 + 1 'init memory accelerator module error
            If CLng(txtSysyemErr1.Text) And &H8 Then cnt21 = cnt21 + 1 'init memeory map error
            If CLng(txtSysyemErr1.Text) And &H10 Then cnt21 = cnt21 + 1 'init GPIO error
            If CLng(txtSysyemErr1.Text) And &H20 Then cnt21 = cnt21 + 1 'init timer error

            If CLng(txtSysyemErr1.Text) And &H40 Then cnt21 = cnt21 + 1 'init I2C error
            If CLng(txtSysyemErr1.Text) And &H80 Then cnt21 = cnt21 + 1 'init vector interrupt controller error
            If CLng(txtSysyemErr1.Text) And &H100 Then cnt21 = cnt21 + 1 'init timer 0 start error
            If CLng(txtSysyemErr1.Text) And &H200 Then cnt21 = cnt21 + 1 'init timer 0 match register setup error
            If CLng(txtSysyemErr1.Text) And &H400 Then cnt21 = cnt21 + 1 'init UART error
            If CLng(txtSysyemErr1.Text) And &H800 Then cnt21 = cnt21 + 1 'init PWM error
            If CLng(txtSysyemErr1.Text) And &H1000 Then cnt21 = cnt21 + 1 'init start PWM error
            If CLng(txtSysyemErr1.Text) And &H2000 Then cnt21 = cnt21 + 1 'init SPI error
            If CLng(txtSysyemErr1.Text) And &H4000 Then cnt21 = cnt21 + 1 'init external ADC error
            If CLng(txtSysyemErr1.Text) And &H8000 Then cnt21 = cnt21 + 1 'init internal ADC error
            If CLng(txtSysyemErr1.Text) And &H10000 Then cnt21 = cnt21 + 1 'init DAC startup 3 trial error
            If CLng(txtSysyemErr1.Text) And &H20000 Then cnt21 = cnt21 + 1 'I2C address write error
            If CLng(txtSysyemErr1.Text) And &H40000 Then cnt21 = cnt21 + 1 'I2C address write no ack error

            If CLng(txtSysyemErr1.Text) And &H80000 Then cnt21 = cnt21 + 1 'I2C address read error
            If CLng(txtSysyemErr1.Text) And &H100000 Then cnt21 = cnt21 + 1 'I2C address read and receive no ack error
            If CLng(txtSysyemErr1.Text) And &H200000 Then cnt21 = cnt21 + 1 'I2C write data error
            If CLng(txtSysyemErr1.Text) And &H400000 Then cnt21 = cnt21 + 1 'I2C read data error
            If CLng(txtSysyemErr1.Text) And &H800000 Then cnt21 = cnt21 + 1 'I2C DAC startup one or more trial error
            If CLng(txtSysyemErr1.Text) And &H1000000 Then cnt21 = cnt21 + 1 'I2C cannot start error
            If CLng(txtSysyemErr1.Text) And &H2000000 Then cnt21 = cnt21 + 1 'I2C cannot change state error
            If CLng(txtSysyemErr1.Text) And &H4000000 Then cnt21 = cnt21 + 1 'I2C cannot stop error
            If CLng(txtSysyemErr1.Text) And &H8000000 Then cnt21 = cnt21 + 1 'DAC channel 0 count out of range error
            If CLng(txtSysyemErr1.Text) And &H10000000 Then cnt21 = cnt21 + 1 'DAC channel 0 count write read mismatch error
            If CLng(txtSysyemErr1.Text) And &H20000000 Then cnt21 = cnt21 + 1 'DAC channel 1 count out of range error
            If CLng(txtSysyemErr1.Text) And &H40000000 Then cnt21 = cnt21 + 1 'DAC channel 1 count write read mismatch error
            ' The L suffix makes the mask the positive Long 2147483648, so only bit 31 is tested.
            ' Without it, &H80000000 is the Integer -2147483648, which widens to a mask with every
            ' upper bit of the Long set.
            If CLng(txtSysyemErr1.Text) And &H80000000L Then cnt21 = cnt21 + 1 'DAC output high voltage error

            Me.cbxSysyemErr1.Items.Clear()
            ' CDbl is used for the zero test while the bit tests use CLng. Both parse the same
            ' decimal text, so "0" gives the single "None" item.
            If CDbl(txtSysyemErr1.Text) = 0 Then
                Me.cbxSysyemErr1.Items.Add("None")
                Me.cbxSysyemErr1.Text = "None"
            End If
            ' The listing pass mirrors the counting pass bit for bit. Adding a new bit means
            ' adding it in both passes, or the "of n" total will not match the number of items.
            If CLng(txtSysyemErr1.Text) And &H1 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init PLL error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init PLL error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H2 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init peripheral bus error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init peripheral bus error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H4 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init memory accelerator module error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H8 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init memeory map error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init memeory map error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H10 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init GPIO error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init GPIO error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H20 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init timer error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init timer error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H40 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init I2C error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init I2C error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H80 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init vector interrupt controller error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H100 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init timer 0 start error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init timer 0 start error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H200 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H400 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init UART error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init UART error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H800 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init PWM error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init PWM error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H1000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init start PWM error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init start PWM error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H2000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init SPI error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init SPI error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H4000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init external ADC error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init external ADC error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H8000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init internal ADC error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init internal ADC error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H10000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H20000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address write error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C address write error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H40000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C address write no ack error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H80000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address read error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C address read error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H100000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H200000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C write data error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C write data error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H400000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C read data error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C read data error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H800000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H1000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot start error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot start error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H2000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot change state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H4000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "I2C cannot stop error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H8000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H10000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H20000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H40000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr1.Text) And &H80000000L Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr1.Text = "DAC output high voltage error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            ' Shows the first error item. If only untested bits were set, the list is empty and
            ' this assignment fails silently.
            cbxSysyemErr1.SelectedIndex = 0

            ' The counters are reset and reused for the second error word, which has 27 tested
            ' bits from &H1 to &H4000000.
            cnt21 = 0
            cnt22 = 0
            If CLng(txtSysyemErr2.Text) And &H1 Then cnt21 = cnt21 + 1 'PreAmp board type invalid error
            If CLng(txtSysyemErr2.Text) And &H2 Then cnt21 = cnt21 + 1 'PreAmp board under-voltage error
            If CLng(txtSysyemErr2.Text) And &H4 Then cnt21 = cnt21 + 1 'PreAmp board over-voltage error
            If CLng(txtSysyemErr2.Text) And &H8 Then cnt21 = cnt21 + 1 'power supply board type invalid error
            If CLng(txtSysyemErr2.Text) And &H10 Then cnt21 = cnt21 + 1 'power supply board IO expander write range error
            If CLng(txtSysyemErr2.Text) And &H20 Then cnt21 = cnt21 + 1 'SPI transmit time out error
            If CLng(txtSysyemErr2.Text) And &H40 Then cnt21 = cnt21 + 1 'SPI transmit FIFO full time out error
            If CLng(txtSysyemErr2.Text) And &H80 Then cnt21 = cnt21 + 1 'SPI receive FIFO empty time out error
            If CLng(txtSysyemErr2.Text) And &H100 Then cnt21 = cnt21 + 1 'SPI ADC write read mismatch error
            If CLng(txtSysyemErr2.Text) And &H200 Then cnt21 = cnt21 + 1 'SPI ADC data ready timeout error
            If CLng(txtSysyemErr2.Text) And &H400 Then cnt21 = cnt21 + 1 'SPI ADC zero calibration timeout
            If CLng(txtSysyemErr2.Text) And &H800 Then cnt21 = cnt21 + 1 'SPI ADC full scale calibration timeout error
            If CLng(txtSysyemErr2.Text) And &H1000 Then cnt21 = cnt21 + 1 'internal AD detector length 1 timeout error
            If CLng(txtSysyemErr2.Text) And &H2000 Then cnt21 = cnt21 + 1 'internal AD detector length 2 timeout error
            If CLng(txtSysyemErr2.Text) And &H4000 Then cnt21 = cnt21 + 1 'internal AD Vdc monitor timeout error
            If CLng(txtSysyemErr2.Text) And &H8000 Then cnt21 = cnt21 + 1 'detector length invalid error
            If CLng(txtSysyemErr2.Text) And &H10000 Then cnt21 = cnt21 + 1 'UART transmitter empty timeout error
            If CLng(txtSysyemErr2.Text) And &H20000 Then cnt21 = cnt21 + 1 'UART transmit buffer overflow error
            If CLng(txtSysyemErr2.Text) And &H40000 Then cnt21 = cnt21 + 1 'UART invalid interrupt error

            If CLng(txtSysyemErr2.Text) And &H80000 Then cnt21 = cnt21 + 1 'UART receive buffer overrun error
            If CLng(txtSysyemErr2.Text) And &H100000 Then cnt21 = cnt21 + 1 'CPLD read data ready high timeout error
            If CLng(txtSysyemErr2.Text) And &H200000 Then cnt21 = cnt21 + 1 'CPLD read data ready low timeout error
            If CLng(txtSysyemErr2.Text) And &H400000 Then cnt21 = cnt21 + 1 'CPLD sequence error
            If CLng(txtSysyemErr2.Text) And &H800000 Then cnt21 = cnt21 + 1 'CPLD error byte set error
            If CLng(txtSysyemErr2.Text) And &H1000000 Then cnt21 = cnt21 + 1 'CPLD IBP undervoltage error
            If CLng(txtSysyemErr2.Text) And &H2000000 Then cnt21 = cnt21 + 1 'CPLD IBP overvoltage error
            If CLng(txtSysyemErr2.Text) And &H4000000 Then cnt21 = cnt21 + 1 'CPLD power supply board power error

            ' The second error list is cleared and rebuilt the same way: "None" only for 0,
            ' otherwise one numbered item per set bit.
            Me.cbxSysyemErr2.Items.Clear()
            If CDbl(txtSysyemErr2.Text) = 0 Then
                Me.cbxSysyemErr2.Items.Add("None")
                Me.cbxSysyemErr2.Text = "None"
            End If
            If CLng(txtSysyemErr2.Text) And &H1 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H2 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H4 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H8 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "power supply board type invalid error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H10 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H20 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI transmit time out error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H40 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H80 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H100 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H200 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H400 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H800 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H1000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H2000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H4000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H8000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("detector length invalid error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "detector length invalid error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H10000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H20000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H40000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "UART invalid interrupt error   (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H80000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H100000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H200000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H400000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD sequence error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD sequence error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H800000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD error byte set error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H1000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H2000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSysyemErr2.Text) And &H4000000 Then
                cnt22 = cnt22 + 1
                Me.cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSysyemErr2.Text = "CPLD power supply board power error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            ' Displays the first entry of the second error list.
            cbxSysyemErr2.SelectedIndex = 0

            ' The software error word uses twelve bits, &H1 through &H800, counted and listed with
            ' the same two-pass scheme.
            cnt21 = 0
            cnt22 = 0
            If CLng(txtSoftwareErr.Text) And &H1 Then cnt21 = cnt21 + 1 'I2C send invalid slave write address
            If CLng(txtSoftwareErr.Text) And &H2 Then cnt21 = cnt21 + 1 'I2C send invalid slave read address
            If CLng(txtSoftwareErr.Text) And &H4 Then cnt21 = cnt21 + 1 'I2C transmit buffer invalid size
            If CLng(txtSoftwareErr.Text) And &H8 Then cnt21 = cnt21 + 1 'I2C receive buffer invalid size
            If CLng(txtSoftwareErr.Text) And &H10 Then cnt21 = cnt21 + 1 'DAC invalid channel error
            If CLng(txtSoftwareErr.Text) And &H20 Then cnt21 = cnt21 + 1 'RTD state error
            If CLng(txtSoftwareErr.Text) And &H40 Then cnt21 = cnt21 + 1 'AD7792 channel invalid error
            If CLng(txtSoftwareErr.Text) And &H80 Then cnt21 = cnt21 + 1 'AD7792 zero calibration state error
            If CLng(txtSoftwareErr.Text) And &H100 Then cnt21 = cnt21 + 1 'AD7792 full calibration state error
            If CLng(txtSoftwareErr.Text) And &H200 Then cnt21 = cnt21 + 1 'AD7792 top level state error
            If CLng(txtSoftwareErr.Text) And &H400 Then cnt21 = cnt21 + 1 'X-ray safeguard state error
            If CLng(txtSoftwareErr.Text) And &H800 Then cnt21 = cnt21 + 1 'dynamic tracking state error

            Me.cbxSoftwareErr.Items.Clear()
            If CDbl(txtSoftwareErr.Text) = 0 Then
                Me.cbxSoftwareErr.Items.Add("None")
                Me.cbxSoftwareErr.Text = "None"
            End If
            If CLng(txtSoftwareErr.Text) And &H1 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H2 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H4 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H8 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H10 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "DAC invalid channel error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H20 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("RTD state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "RTD state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H40 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H80 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H100 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H200 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "AD7792 top level state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H400 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "X-ray safeguard state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            If CLng(txtSoftwareErr.Text) And &H800 Then
                cnt22 = cnt22 + 1
                Me.cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & cnt22 & " of " & cnt21 & ")")
                Me.cbxSoftwareErr.Text = "dynamic tracking state error  (" & cnt22 & " of " & cnt21 & ")"
            End If
            ' Displays the first software error entry.
            cbxSoftwareErr.SelectedIndex = 0

            ' This branch enables no submit button. It only displays values.
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage17 Then
            ' TabPage17 fills the diagnostic page. It shares several controls with TabPage16,
            ' including txtRTDTempD, the count boxes, the error text boxes and Label248/Label231,
            ' so those controls show whichever tab was refreshed last.
            Me.Cursor = Cursors.WaitCursor
            ' Same asterisk rule as at 306: a value of 1 at 2040 marks both count labels.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then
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

            ' A one-value read of 4171 whose failure path recycles the serial port. The full
            ' 14-value read at 1148 fetches the same start address again and overwrites
            ' txtRTDTempD.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' A single read-only integer for the HV control time constant, the same box the
            ' TabPage16 branch fills from IntVal(19).
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) = True Then 'int32, Read Only
                txtHVControlTC.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' Two unsigned longs from 4521 fill txtWCount1D and txtMinWCount1D. These match
            ' TabPage2, which reads 4521 and 4523 separately into txtWCount1 and txtMinWCount1.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) = True Then 'R/W, long
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' 2376 is 2371 + 5, the same value TabPage2 shows in txtLastTC from IntVal(5) of its
            ' seven-integer block at 2371.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) = True Then 'int32, R/W
                txtLastTCD.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' A single read-only float shown as the stable HV step.
            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) = True Then 'read only, Float
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' 4545 matches RealVal(2) of the TabPage2 block at 4541, so the floats here sit two
            ' addresses apart. The three values mirror txtLasHVControl1, txtLastHVStep1 and
            ' txtLastTemp.
            If MDINGN.ModbusRead(4545, 3, 3, gRealtype, gSwapByte) = True Then 'R/W, Float
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHVStep1D.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' The full block fills the same nine boxes as TabPage16. Its failure path does not
            ' recycle the serial port.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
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

            ' gApp is set to 1 just around this read and the 3109 block below, then set back to 4
            ' on both success and failure. Any new exit added while it is 1 must also restore 4.
            gApp = 1
            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) = True Then 'Read Only, Float
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 4
                Exit Sub
            End If
            ' Restored after the CPU temperature read so the reads that follow run with gApp at 4.
            gApp = 4
            System.Threading.Thread.Sleep(10)
            ' Same 14-value block and mapping as the TabPage16 read at 4131. Here LongVal(3) is
            ' the only source of the summary used by the stability check below.
            If MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte) = True Then 'Read Only, unsigned long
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

            ' Bit &H400 sets gHVStable and this tab's own label, lblHVControl, not lblHVControl1.
            ' The global therefore reflects whichever of the two tabs was refreshed last.
            If (CLng(txtSystemStatusSummary.Text) And &H400) <> 0 Then
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

            System.Threading.Thread.Sleep(10)
            ' A value of 1 in the first integer at 2371, the same one TabPage2 shows as cbxHV0,
            ' adds an asterisk to the two HV labels.
            If MDINGN.ModbusRead(2371, 1, 3, gInttype, gSwapByte) = True Then  'int32, R/W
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

            ' gApp goes back to 1 for the 3109 read. The restore happens at 1333 on failure and at
            ' 1336 on success.
            gApp = 1
            System.Threading.Thread.Sleep(10)
            ' Three unsigned longs, each decoded with the count-then-list scheme into its own
            ' drop-down. LongVal(0) uses two bits, LongVal(1) four bits, and LongVal(2) six bits.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) = True Then 'Read Only, unsigned long
                Dim cnt11 As Integer = 0
                Dim cnt12 As Integer = 0
                If gUnsignLongValStruc.LongVal(0) And &H1 Then cnt11 = cnt11 + 1 'SYS INIT
                If gUnsignLongValStruc.LongVal(0) And &H2 Then cnt11 = cnt11 + 1 'RUNTIME

                Me.cbxSysErrStatus.Items.Clear()
                ' "None" only when the whole word is 0. A word with only untested bits set leaves
                ' the list empty.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    Me.cbxSysErrStatus.Items.Add("None")
                    Me.cbxSysErrStatus.Text = "None"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H1 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysErrStatus.Items.Add("SYS INIT  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysErrStatus.Text = "SYS INIT  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(0) And &H2 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysErrStatus.Items.Add("RUNTIME  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysErrStatus.Text = "RUNTIME  (" & cnt12 & " of " & cnt11 & ")"
                End If
                cbxSysErrStatus.SelectedIndex = 0

                ' The counters are reset before the second word. Without the reset, its "of n"
                ' totals would include the first word's bits.
                cnt11 = 0
                cnt12 = 0

                '0x1 MCF54451 INIT
                '0x2 SCAN SYSCFG
                '0x4 SYS INIT
                '0x8 SCAN DET
                If gUnsignLongValStruc.LongVal(1) And &H1 Then cnt11 = cnt11 + 1 'MCF54451 INIT
                If gUnsignLongValStruc.LongVal(1) And &H2 Then cnt11 = cnt11 + 1 'SCAN SYSCFG
                If gUnsignLongValStruc.LongVal(1) And &H4 Then cnt11 = cnt11 + 1 'SYS INIT 
                If gUnsignLongValStruc.LongVal(1) And &H8 Then cnt11 = cnt11 + 1 'SCAN DET 

                ' For example, LongVal(1) = &H5 gives "MCF54451 INIT (1 of 2)" and "SYS INIT (2 of
                ' 2)", and the first of these is selected.
                Me.cbxSysInitErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    Me.cbxSysInitErrStatus.Items.Add("None")
                    Me.cbxSysInitErrStatus.Text = "None"
                End If
                If gUnsignLongValStruc.LongVal(1) And &H1 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(1) And &H2 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(1) And &H4 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SYS INIT  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysInitErrStatus.Text = "SYS INIT  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(1) And &H8 Then
                    cnt12 = cnt12 + 1
                    Me.cbxSysInitErrStatus.Items.Add("SCAN DET  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxSysInitErrStatus.Text = "SCAN DET  (" & cnt12 & " of " & cnt11 & ")"
                End If
                cbxSysInitErrStatus.SelectedIndex = 0

                ' The counters are reset again for the runtime word, whose six bits &H1 to &H20
                ' are listed in the same order they are counted.
                cnt11 = 0
                cnt12 = 0
                If gUnsignLongValStruc.LongVal(2) And &H1 Then cnt11 = cnt11 + 1 'RT DIAG
                If gUnsignLongValStruc.LongVal(2) And &H2 Then cnt11 = cnt11 + 1 'RT INPUTSCAN
                If gUnsignLongValStruc.LongVal(2) And &H4 Then cnt11 = cnt11 + 1 'RT DET COM
                If gUnsignLongValStruc.LongVal(2) And &H8 Then cnt11 = cnt11 + 1 'RT MEAS
                If gUnsignLongValStruc.LongVal(2) And &H10 Then cnt11 = cnt11 + 1 'RT OUTPUT
                If gUnsignLongValStruc.LongVal(2) And &H20 Then cnt11 = cnt11 + 1 'RT COM 

                Me.cbxRunTimeErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    Me.cbxRunTimeErrStatus.Items.Add("None")
                    Me.cbxRunTimeErrStatus.Text = "None"
                End If

                If gUnsignLongValStruc.LongVal(2) And &H1 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT DIAG  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(2) And &H2 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(2) And &H4 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT DET COM  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(2) And &H8 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT MEAS  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(2) And &H10 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & cnt12 & " of " & cnt11 & ")"
                End If
                If gUnsignLongValStruc.LongVal(2) And &H20 Then
                    cnt12 = cnt12 + 1
                    Me.cbxRunTimeErrStatus.Items.Add("RT COM  (" & cnt12 & " of " & cnt11 & ")")
                    Me.cbxRunTimeErrStatus.Text = "RT COM  (" & cnt12 & " of " & cnt11 & ")"
                End If
                cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 4
                Exit Sub
            End If
            ' The success path restores gApp to 4 before returning the cursor to Default.
            gApp = 4
            Me.Cursor = Cursors.Default
        End If

        ' Covers the case where no listed page is selected. It also resets the cursor after any
        ' branch that finished normally.
        Me.Cursor = Cursors.Default
    End Sub


End Class
