' Reads device settings, live values and diagnostic words for whichever page of TabControl2 is
' showing, and writes them into that page's controls. Every value comes from MDINGN.ModbusRead. It
' returns True on success and leaves its results in the shared gIntValStruc, gRealValStruc or
' gUnsignLongValStruc arrays, chosen by the type argument, so each branch copies them out before
' the next read. The reads in a branch run in a fixed order with short sleeps between them. The
' first failed read beeps, restores the cursor and abandons the rest of that branch. Status words
' are decoded bit by bit, either into text boxes or into combo boxes that list each set bit as "(k
' of n)".
Imports System.IO.Ports
Imports System.Threading
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.FileIO
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Data.SqlTypes
Imports System.Net.Mail

Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one branch by comparing TabControl2.SelectedTab with TabPage2, 3, 5, 14, 15, 16 and 17
    ''' in turn. Each branch ends in Exit Sub, so at most one runs per call; a page that matches
    ''' none of them only gets its cursor reset at the end. The wait cursor is set on entry, and
    ''' every exit path, success or failure, sets it back to default. Submit buttons are enabled
    ''' only at the end of a fully successful branch, so a failed read leaves them as they were.
    ''' </summary>
    Private Sub ReadOnce()
        ' Number of tested bits that count as set in the status word being decoded. It is reset
        ' before each word so that the "of n" part of every entry shows that word's own total.
        Dim errcount As Integer
        ' Running position of the entry being added for the current word, from 1 up to errcount.
        ' For a word with two tested bits set, the entries read "(1 of 2)" and "(2 of 2)".
        Dim MaxErrcount As Integer

        ' Any runtime error is skipped and execution continues at the next statement. Examples are
        ' a SelectedIndex outside a combo's item range, or CLng on text that is not a number. A
        ' bad value therefore leaves that one control unchanged instead of stopping the whole
        ' refresh.
        On Error Resume Next

        ' Set before any request because the reads below block the UI thread; each branch restores
        ' it on every path out.
        Me.Cursor = Cursors.WaitCursor


        'read det1 shaper cal and detifier setup   data

        If TabControl2.SelectedTab Is TabPage2 Then
            ' In VB the = binds tighter than And, so this is bDetExist And (bInterfacePROType =
            ' True), which for Booleans is true only when both flags are set. The same form gates
            ' every second-channel control in this method.
            If bDetExist And bInterfacePROType = True Then
                txtHVValue1.Enabled = True
            Else
                txtHVValue1.Enabled = False
            End If

            ' Arguments are the start address, the number of values, the register table (3 or 4 as
            ' the inline comments give) and the value type. With gInttype the values arrive in
            ' gIntValStruc.IntVal, one per address, so IntVal(0) is 2141 and IntVal(1) is 2142.
            ' The first integer is used directly as a combo index, so the combo items must be in
            ' the device's code order.
            If MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) = True Then  '2141=DynamicTracking  2 registers start address=2141 3=holding registers  2=word, 0=device 3 ID
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' The integer is assigned straight to Text and shown in its default string form;
                ' no range check is made here.
                txtDynamicTC.Text = gIntValStruc.IntVal(1)

            Else
                ' On a failed read the branch stops here. Controls already filled keep their new
                ' values, later ones keep what they showed before, and btnSubmitHVC and
                ' btnSubmitDet are not enabled. Every read in this method fails the same way
                ' unless noted.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            ' Consecutive requests are separated by a 10 ms pause on the UI thread. A branch
            ' therefore blocks the form for at least the sum of these pauses plus each reply time.
            Thread.Sleep(10)
            ' Two integers, at 2145 and 2146, go to the density and flow time constant boxes in
            ' that order.
            If MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) = True Then  '2145=DensityTC  2 registers start address=2145 3=holding registers  2=word, 0=device 3 ID
                txtDensityTC.Text = gIntValStruc.IntVal(0)
                txtFlowTC.Text = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' Three integers from 2151. The first two are shown as numbers and the third drives
            ' the X-ray threshold combo's index.
            If MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) = True Then  '2151=threshold hold  3 registers start address=2151 3=holding registers  2=word, 0=device 3 ID
                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' With gRealtype the result lands in gRealValStruc.RealVal instead of the integer
            ' array. The float is assigned to Text in its default string form, with no fixed
            ' number of decimals.
            If MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) = True Then  '4211=Dynamic threshold 1 register start address=4211 3=holding registers  2=word, 0=device 3 ID
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' A one-value float read, so only RealVal(0) is meaningful here and the rest of the
            ' array is not used.
            If MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) = True Then  '4215=Safeguard Area threshold register 1 register start address=4215 3=holding registers  2=word, 0=device 3 ID
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Seven integers at 2371 to 2377, one address each. IntVal(5) is address 2376, the
            ' register TabPage17 reads alone into txtLastTCD. IntVal(3), at 2374, sets the same
            ' cbxRTDWireType that TabPage15 fills from its own block. IntVal(2) is not copied in
            ' this branch.
            If MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) = True Then ' 2371=hv control start address 7 registers start address=2371 3=holding registers  2=word, 0=device 3 ID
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

            Thread.Sleep(10)

            ' Five floats starting at 4541. Float addresses step by two per value. That is why
            ' txtLasHV0Ctrl (index 2, at 4545) is also the first value of the 4545 block that
            ' TabPage17 shows, and why the next block begins at 4551.
            If MDINGN.ModbusRead(4541, 5, 3, gRealtype, gSwapByte) = True Then  '4541=hv voltage CONTROL register start address 5 registers start address=4541 3=holding registers  2=word, 0=device 3 ID
                txtHVValue0.Text = gRealValStruc.RealVal(0)
                ' txtHVValue1 is filled even when the second channel is absent. Only its Enabled
                ' state, set at the top of this branch, depends on the two flags.
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                txtLasHV0Ctrl.Text = gRealValStruc.RealVal(2)
                txtLastHV0Step.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            Thread.Sleep(10)


            ' With gULongType the value arrives in gUnsignLongValStruc.LongVal. TabPage17 reads
            ' two values from 4521 in one request, getting the window count in LongVal(0) and this
            ' minimum window count in LongVal(1). So 32-bit values also step by two addresses, and
            ' 4523 is the second value of that pair.
            If MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) = True Then  '4523=min window count  1 register start address=4523 3=holding registers
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            Thread.Sleep(10)


            ' Read on its own after 4523, although both come back together in a single two-value
            ' request on TabPage17.
            If MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) = True Then  '4521=window count  1 register start address=4521 3=holding registers
                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Thread.Sleep(10)

            ' Integer unit code used as the index of cbxDetectorLengthUnit; the length itself
            ' follows as a float from 4095.
            If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) = True Then  ' 2036=detector length unit 1 registers
                cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' This is the last read done for every detector. A success here with the flags clear
            ' goes straight to disabling the second-channel controls.
            If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) = True Then  ' 4095=detector Length register start address=4095 3=holding registers  2=word, 0=device 3 ID 
                txtDetectorLength.Text = gRealValStruc.RealVal(0)


            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The three reads below run only when both flags are set. They fill the second
            ' high-voltage channel and automatic gain control boxes, which have no source
            ' otherwise.
            If bDetExist And bInterfacePROType = True Then
                Thread.Sleep(10)

                ' Five 32-bit values from 4529. At two addresses each they span 4529 to 4538 and
                ' are copied in register order, channel 0 pair, channel 1 pair, then the stability
                ' count.
                If MDINGN.ModbusRead(4529, 5, 3, gULongType, gSwapByte) = True Then  '4529=last agc
                    txtLastAWinCnt0.Text = gUnsignLongValStruc.LongVal(0)
                    txtLastATailCnt0.Text = gUnsignLongValStruc.LongVal(1)
                    txtLastAWinCnt1.Text = gUnsignLongValStruc.LongVal(2)
                    txtLastATailCnt1.Text = gUnsignLongValStruc.LongVal(3)
                    txtLastStabCnt.Text = gUnsignLongValStruc.LongVal(4)


                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If

                Thread.Sleep(10)

                ' Four 32-bit AGC values from 4561, copied in register order into the threshold,
                ' low event limit, time and extra window count boxes.
                If MDINGN.ModbusRead(4561, 4, 3, gULongType, gSwapByte) = True Then  '4561=AGC
                    txtAGCFastHVThres.Text = gUnsignLongValStruc.LongVal(0)
                    txtAGCLowEvtLimit.Text = gUnsignLongValStruc.LongVal(1)
                    txtAGCTime.Text = gUnsignLongValStruc.LongVal(2)
                    txtAGCExtraWinCnt.Text = gUnsignLongValStruc.LongVal(3)


                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If

                Thread.Sleep(10)

                ' Two floats at 4551 and 4553. The first continues the run of last-control values
                ' that begins at 4541, so it is also the fourth value of the 4545 block read on
                ' TabPage17.
                If MDINGN.ModbusRead(4551, 2, 3, gRealtype, gSwapByte) = True Then  '4551=last HV 2 control and AGC HV stable threshold  2 registers start address=4551 3=holding registers
                    txtLasHV1Ctrl.Text = gRealValStruc.RealVal(0)
                    txtAGCHVStabThres.Text = gRealValStruc.RealVal(1)


                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If
            Else
                ' Without the second channel, its labels and the HV1 combo are disabled and none
                ' of its registers are read. Their text boxes keep whatever they showed before.
                lblLasHV1Ctrl.Enabled = False
                lblLastATailCnt0.Enabled = False
                lblLastATailCnt1.Enabled = False
                lblLastAWinCnt0.Enabled = False
                lblLastAWinCnt1.Enabled = False
                lblLastStabCnt.Enabled = False
                lblForceHV1.Enabled = False
                cbxHV1.Enabled = False
                lblHVValue1.Enabled = False

            End If

            ' Reached only when every read above succeeded. The cursor is restored and both submit
            ' buttons become usable, so writing back is possible only after a complete load.
            Me.Cursor = Cursors.Default

            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

            ' Returns without testing the remaining tabs, so a page never triggers more than one
            ' branch.
            Exit Sub


        End If

        'read det1 Analog data   
        If TabControl2.SelectedTab Is TabPage3 Then

            ' Eleven integer codes starting at 2121. Each becomes the SelectedIndex of one
            ' input-source or unit combo in address order, IntVal(0) at 2121 through IntVal(10) at
            ' 2131.
            If MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) = True Then  '2121=analog input unit  11 registers start address=2121 3=holding registers  2=word, 0=device 3 ID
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
            Thread.Sleep(10)
            ' Five floats at 4201 to 4209, stepping two addresses per value, copied in the order
            ' density, temperature, pressure, flow, mass.
            If MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) = True Then  '4201=manual analog input data 5 registers start address=4201 3=holding registers  2=word, 0=device 3 ID
                'density, temperature, pressure, flow and mass data float pt 4 bytes read values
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
            Thread.Sleep(10)

            ' Function code 4 selects the input-register table. The same RTD float is read with a
            ' count of 2 on TabPage15, where it is index 0, followed by the raw value.
            If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then  '4007=RTD temperature 1 register 4=input registers
                txtRTDTemp.Text = gRealValStruc.RealVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            Thread.Sleep(10)

            ' Unit code for the RTD label: 0 gives °F, 1 gives °C. Any other code matches no case
            ' and leaves lblRTDUnit showing its previous text.
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then  ' 2013=RTD unit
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


            ' Reached only after all four reads succeed; only then is btnSubmitDet1 enabled.
            Me.Cursor = Cursors.Default

            btnSubmitDet1.Enabled = True
            Exit Sub
        End If

        ' TabPage5 hands all reading to RefreshOne. Its outcome is not checked here, so
        ' btnSubmitDet1 is enabled whatever that call did.
        If TabControl2.SelectedTab Is TabPage5 Then

            RefreshOne()

            Me.Cursor = Cursors.Default

            btnSubmitDet1.Enabled = True
            Exit Sub
        End If

        'read det1         
        If TabControl2.SelectedTab Is TabPage14 Then


            ' Eight integers from 2001 in the holding table. Indices 1 and 3 are not shown; the
            ' rest drive combo indices as marked.
            If MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = True Then '2001=analog input setup  8 registers start address=2001
                cboInputTypeD.SelectedIndex = gIntValStruc.IntVal(0)  'input type
                cboEUD.SelectedIndex = gIntValStruc.IntVal(2)  'EU
                cbxManualD.SelectedIndex = gIntValStruc.IntVal(4)  'manual Status
                cboInCalibrationD.SelectedIndex = gIntValStruc.IntVal(5)    'In Calibration
                cbxCALPointD.SelectedIndex = gIntValStruc.IntVal(6)    'Calibration Point
                cbxFlowTimeUnitD.SelectedIndex = gIntValStruc.IntVal(7)    'Flow Time Unit
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Runs after the indices are set, so these overrides win. Input type index 0 turns
            ' both EU and flow time unit into "Not Used". Any type other than index 3 turns the
            ' flow time unit into "Not Used", so for type 2 only the flow unit reads "Not Used".
            If cboInputTypeD.SelectedIndex = 0 Then
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            If cboInputTypeD.SelectedIndex <> 3 Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            Thread.Sleep(10)

            ' Eleven floats from 4001 in the holding table. The three raw calibration points use
            ' Format "0.000", so 1.23456 appears as 1.235, while the other values use default
            ' conversion.
            If MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) = True Then  '4001=analog input setup and calibration values  11 registers
                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' Only the raw points are given a fixed three decimals, which keeps the low, mid
                ' and high raw values aligned in width.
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

            Thread.Sleep(10)

            ' Same start address as the setup read above but function 4, so this reads a different
            ' register, the status word in the input table.
            If MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) = True Then  '2001=analog input status word   1 register 4=input registers
                ' Cleared first so the text reflects only this reading and never carries words
                ' from the last refresh.
                txtStatusD.Text = ""
                ' Bit &H1 chooses the base word: Manual when set, Live when clear. Each further
                ' set bit appends ", " and its name. A status of &H31 therefore reads "Manual, Low
                ' Alarm, High Alarm". Bits &H8, &H100 and &H800 each append "Undefined". Bits that
                ' are not tested here, such as &H200, &H400 and &H1000, add nothing.
                If (gIntValStruc.IntVal(0) And &H1I) <> 0 Then
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If

                ' Each test below uses the same IntVal(0) snapshot, so the order of the If blocks
                ' fixes the order of the names in the text.
                If (gIntValStruc.IntVal(0) And &H2I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", In Calibration"
                End If


                If (gIntValStruc.IntVal(0) And &H4I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", I/O Failed"
                End If

                If (gIntValStruc.IntVal(0) And &H8I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If

                If (gIntValStruc.IntVal(0) And &H10I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H20I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", High Alarm"
                End If


                If (gIntValStruc.IntVal(0) And &H40I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Fault Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H80I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Fault High Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H100I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If


                ' The &H2000 and &H4000 tests come before &H800, so with all three set "Use
                ' Default Value, Out of Range" appears before that "Undefined".
                If (gIntValStruc.IntVal(0) And &H2000I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Use Default Value"
                End If

                If (gIntValStruc.IntVal(0) And &H4000I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Out of Range"
                End If

                If (gIntValStruc.IntVal(0) And &H800I) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Three input-register floats from 4001: live, current and raw. Only the raw value is
            ' given three decimals.
            If MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) = True Then  '4001=analog input density value   read  3 registers start address 4001  4=input register   2=word, 0=device 3 ID
                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")
            Else
                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If
            ' Enabled only after the setup, calibration, status and live values were all read.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        'read  det1 analog input
        If TabControl2.SelectedTab Is TabPage15 Then


            ' Eight integers from 2011, laid out like the 2001 block. IntVal(7) sets
            ' cbxRTDWireType, the combo TabPage2 fills from address 2374.
            If MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = True Then '2011=analog input unit  8 registers start address=2011
                cboInputTypeR.SelectedIndex = gIntValStruc.IntVal(0)  'input type
                cboEUR.SelectedIndex = gIntValStruc.IntVal(2)  'EU
                cbxManualR.SelectedIndex = gIntValStruc.IntVal(4)  'manual Status
                cboInCalibrationR.SelectedIndex = gIntValStruc.IntVal(5)    'In Calibration
                cbxCALPointR.SelectedIndex = gIntValStruc.IntVal(6)    'Calibration Point
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(7)    'RTD Wire Type

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' This block has no flow time unit, so only EU is overridden to "Not Used" when the
            ' input type is index 0.
            If cboInputTypeR.SelectedIndex = 0 Then
                cboEUR.Text = "Not Used"
            End If

            Thread.Sleep(10)
            ' Eleven floats from 4033. Indices 2 and 3 are skipped. The raw calibration points use
            ' Format "0.0", so 101.27 shows as 101.3.
            If MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) = True Then  '4033=RTD analog input setup and calibration values  11 registers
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


            Thread.Sleep(10)


            ' RTD status word at input register 2006, decoded with the same bit tests and wording
            ' as the 2001 word. For example, &H5 gives "Manual, I/O Failed".
            If MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) = True Then  '2006=RTD input status word   1 register 4=input registers
                txtStatusR.Text = ""
                If (gIntValStruc.IntVal(0) And &H1I) <> 0 Then
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If

                If (gIntValStruc.IntVal(0) And &H2I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", In Calibration"
                End If


                If (gIntValStruc.IntVal(0) And &H4I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
                End If

                If (gIntValStruc.IntVal(0) And &H8I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If

                If (gIntValStruc.IntVal(0) And &H10I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H20I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", High Alarm"
                End If


                If (gIntValStruc.IntVal(0) And &H40I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H80I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
                End If

                If (gIntValStruc.IntVal(0) And &H100I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If


                If (gIntValStruc.IntVal(0) And &H2000I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
                End If

                If (gIntValStruc.IntVal(0) And &H4000I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Out of Range"
                End If

                If (gIntValStruc.IntVal(0) And &H800I) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)
            ' Two floats from 4007: live value, then raw value. The first is the same reading
            ' TabPage3 shows as txtRTDTemp.
            If MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) = True Then  '4007=RTD live and raw value  read  2 registers  4=input register
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' As with the other pages, the submit button becomes usable only after every read in
            ' the branch succeeded.
            btnSubmitAIR.Enabled = True

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'read det1 diagnostic data
        If TabControl2.SelectedTab Is TabPage16 Then

            ' Register 2040 equal to 1 adds an asterisk to the Data Count and CAL/STD count
            ' labels; any other value shows them plain. TabPage17 repeats this check.
            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then  '2040  1 register start address=2040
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
            Thread.Sleep(10)

            ' Loop index for assembling the compile date string from twenty registers.
            Dim i As Integer

            ' Counters start at zero here and are reset again before each status word below, so
            ' totals never mix between words.
            errcount = 0
            MaxErrcount = 0

            Me.Cursor = Cursors.WaitCursor
            ' Fourteen floats from 4171 in the input table. Indices 4, 7, 8, 11 and 12 are not
            ' shown in this branch. TabPage17 repeats this read and also uses 4 and 11 when the
            ' second channel exists.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then  ' 4171=detector diagnostic values  14 registers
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
                ' This read, and the first float read on TabPage17, respond to failure
                ' differently: they close MDINGN.MySerialPort, wait 100 ms and reopen it before
                ' returning. The next refresh then starts on a newly opened port.
                MDINGN.MySerialPort.Close()
                Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If


            Thread.Sleep(10)


            ' Four integers form the version. The first two are padded by Format to two and three
            ' digits, and the last two become characters through Chr. Values 2, 15, 65 and 66
            ' yield "02.015AB".
            If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) = True Then
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)

            ' Twenty integer registers, each holding one character code. The loop appends Chr of
            ' each in address order onto an emptied box, so text from an earlier refresh does not
            ' remain.
            If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) = True Then  '2905=ibp compile date  20 registers start address=2905 4=input registers  2=word, 0=device 3 ID
                txtCompileDTIBP.Text = ""
                For i = 0 To 19
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(i))
                Next i
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default

                Exit Sub
            End If


            Thread.Sleep(10)
            errcount = 0
            MaxErrcount = 0

            ' One 32-bit status word. Its number goes into txtSystemStatusSummary, and the word is
            ' then decoded twice: first to count set bits into errcount, then to list each set bit
            ' with its position.
            If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then  '4137=system status summary
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)

                ' CLng widens the value before masking. Bits &H1 through &H100000, 21 in all, are
                ' tested; set bits above those are neither counted nor listed.
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H200I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H400I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H800I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80000I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100000I) <> 0 Then
                    errcount = errcount + 1
                End If

                ' Cleared first so entries from the previous refresh do not pile up. "None" is
                ' added only when the whole word is zero.
                cbxSystemStatusSummary.Items.Clear()
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    cbxSystemStatusSummary.Text = "None"
                End If

                ' Second pass over the same bits in the same order. Each set bit adds an entry
                ' numbered by MaxErrcount against the total errcount, and also sets Text. A word
                ' of &H1400 lists "HV ctl stable (1 of 2)" then "X-ray active (2 of 2)".
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "hardware init error  (" & MaxErrcount & " of " & errcount & ")"
                End If

                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" & MaxErrcount & " of " & errcount & ")"
                End If

                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" & MaxErrcount & " of " & errcount & ")"
                End If

                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" & MaxErrcount & " of " & errcount & ")"
                End If

                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H200I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "software related error  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H400I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H800I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("power down  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "power down  (" & MaxErrcount & " of " & errcount & ")"
                End If

                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "cal or std pending  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("count underrange  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "count underrange  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("count overrange  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "count overrange  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("high voltage control hold  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "high voltage control hold  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 1 stable  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "HV ctl 1 stable  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100000I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 2 stable  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSystemStatusSummary.Text = "HV ctl 2 stable  (" & MaxErrcount & " of " & errcount & ")"
                End If


                ' Selects the first entry, so the closed combo shows the lowest set bit, or
                ' "None", rather than the last Text assigned. If only untested high bits are set,
                ' the list is empty and this assignment raises an error that On Error Resume Next
                ' passes over.
                cbxSystemStatusSummary.SelectedIndex = 0

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Reads the summary back from the text box filled from 4137. Bit &H80000 selects the
            ' green stable or red not-stable message for channel 1.
            If (CLng(txtSystemStatusSummary.Text) And &H80000I) <> 0 Then
                lblHV0Status.ForeColor = Color.DarkGreen
                lblHV0Status.Text = "High Voltage Control 1 is stable"
            Else
                lblHV0Status.ForeColor = Color.Red
                lblHV0Status.Text = "*** High Voltage Control 1 is not stable ***"
            End If
            ' Bit &H100000 is checked only when both flags are set. Otherwise the channel 2 label
            ' is emptied, so it shows no stale verdict.
            If bDetExist And bInterfacePROType = True Then
                If (CLng(txtSystemStatusSummary.Text) And &H100000I) <> 0 Then
                    lblHV1Status.ForeColor = Color.DarkGreen
                    lblHV1Status.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Status.ForeColor = Color.Red
                    lblHV1Status.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                lblHV1Status.Text = ""
            End If
            Thread.Sleep(10)

            ' Twenty integers from 2081 in the input table. This branch uses indices 0, 1, 3, 4
            ' and 19.
            If MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) = True Then
                ' Codes 0, 1, 2 and 255 have texts. Any other code matches no case and leaves
                ' txtPowerType as it was; the preamp code below follows the same rule.
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        txtPowerType.Text = "Remote Transmitter"
                    Case 1
                        txtPowerType.Text = "One Power Supply"
                    Case 2
                        txtPowerType.Text = "Dual Power Supply"
                    Case 255
                        txtPowerType.Text = "Error"
                End Select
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


                ' The CPLD word is IntVal(3). Bits &H1 to &H10 count when set, but &H20 and &H40
                ' count when clear. A word of &H60 therefore has no entries and shows "None",
                ' while &H00 lists Under Voltage (1 of 2) and Over Voltage (2 of 2).
                errcount = 0
                MaxErrcount = 0
                If (gIntValStruc.IntVal(3) And &H1I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H2I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H4I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H8I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H10I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H20I) = 0 Then
                    errcount = errcount + 1
                End If
                If (gIntValStruc.IntVal(3) And &H40I) = 0 Then
                    errcount = errcount + 1
                End If

                cbxCPLDStatus.Items.Clear()
                ' Here "None" depends on the counted total rather than on the raw word being zero,
                ' because of the two bits that count when clear.
                If errcount = 0 Then
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If
                If (gIntValStruc.IntVal(3) And &H1I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("SW1  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "SW1  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H2I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("SW2  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "SW2  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H4I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("SW4  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "SW3  (" & MaxErrcount & " of " & errcount & ")"

                End If
                If (gIntValStruc.IntVal(3) And &H8I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("SW8  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "SW8  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H10I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("Power Board PG  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "Power Board PG  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H20I) = 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("Under Voltage  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "Under Voltage  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (gIntValStruc.IntVal(3) And &H40I) = 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxCPLDStatus.Items.Add("Over Voltage  (" & MaxErrcount & " of " & errcount & ")")
                    cbxCPLDStatus.Text = "Over Voltage  (" & MaxErrcount & " of " & errcount & ")"
                End If

                ' Shows the first listed entry in the closed combo.
                cbxCPLDStatus.SelectedIndex = 0

                ' IntVal(4) is shown as a plain number. IntVal(19), at address 2100, is the same
                ' HV control time constant that TabPage17 reads alone from 2100.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)

                txtHVControlTC.Text = gIntValStruc.IntVal(19)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)



            ' Nineteen 32-bit values from 4131 in the input table. At two addresses per value,
            ' LongVal(3) sits at 4137, the summary word read earlier, so txtSystemStatusSummary is
            ' refreshed with it. Indices 8, 9, 10 and 14 are not shown.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) = True Then  '4131=system errors, status and counts  19 registers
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

            ' The first error word is decoded from its text box. CLng turns the digits back into a
            ' Long, and all 32 bits are tested, bit 0 through bit 31.
            errcount = 0
            MaxErrcount = 0
            If (CLng(txtSysyemErr1.Text) And &H1I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H2I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H4I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H8I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H10I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H20I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H40I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H80I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H100I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H200I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H400I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H800I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H1000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H2000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H4000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H8000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H10000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H20000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H40000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H80000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H100000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H200000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H400000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H800000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H1000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H2000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H4000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H8000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H10000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H20000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr1.Text) And &H40000000I) <> 0 Then
                errcount = errcount + 1
            End If
            ' Bit 31 uses a Long literal. &H80000000L is 2147483648, whereas an Integer literal
            ' with that pattern would be negative. Masking the Long from the text isolates just
            ' the top bit.
            If (CLng(txtSysyemErr1.Text) And &H80000000L) <> 0 Then
                errcount = errcount + 1
            End If

            cbxSysyemErr1.Items.Clear()
            ' A zero word gives a single "None" entry. CDbl parses the same text the masks use.
            If CDbl(txtSysyemErr1.Text) = 0.0 Then
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If
            ' Second pass in ascending bit order, numbering each entry against errcount. A word of
            ' &H80000001 lists "init PLL error (1 of 2)" and "DAC output high voltage error (2 of
            ' 2)".
            If (CLng(txtSysyemErr1.Text) And &H1I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init PLL error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init PLL error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H2I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H4I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H8I) <> 0 Then
                MaxErrcount = MaxErrcount + 1

                cbxSysyemErr1.Items.Add("init memeory map error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init memeory map error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H10I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init GPIO error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H20I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init timer error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init timer error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H40I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init I2C error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init I2C error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H80I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H100I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H200I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr1.Text) And &H400I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init UART error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init UART error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H800I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init PWM error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init PWM error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H1000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init start PWM error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H2000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init SPI error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init SPI error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H4000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init external ADC error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H8000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H10000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H20000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C address write error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H40000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr1.Text) And &H80000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C address read error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H100000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H200000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C write data error  (" & MaxErrcount & " of " & errcount & ")"

            End If


            If (CLng(txtSysyemErr1.Text) And &H400000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C read data error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H800000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H1000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H2000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H4000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H8000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H10000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H20000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr1.Text) And &H40000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr1.Text) And &H80000000L) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            ' First entry selected so the box shows the lowest-numbered error of this word.
            cbxSysyemErr1.SelectedIndex = 0

            ' The second error word tests 27 bits, &H1 through &H4000000. Higher bits are neither
            ' counted nor listed.
            errcount = 0
            MaxErrcount = 0
            If (CLng(txtSysyemErr2.Text) And &H1I) <> 0 Then
                errcount = errcount + 1

            End If
            If (CLng(txtSysyemErr2.Text) And &H2I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H4I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H8I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H10I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H20I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H40I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H80I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H100I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H200I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H400I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H800I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H1000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H2000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H4000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H8000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H10000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H20000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H40000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H80000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H100000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H200000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H400000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H800000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H1000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H2000000I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSysyemErr2.Text) And &H4000000I) <> 0 Then
                errcount = errcount + 1
            End If


            ' Same clear, "None" and numbering steps as the first error word, applied to
            ' txtSysyemErr2.
            cbxSysyemErr2.Items.Clear()
            If CDbl(txtSysyemErr2.Text) = 0.0 Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If

            ' A word of &H22 lists "PreAmp board under-voltage error (1 of 2)" and "SPI transmit
            ' time out error (2 of 2)".
            If (CLng(txtSysyemErr2.Text) And &H1I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And &H2I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSysyemErr2.Text) And &H4I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H8I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H10I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H20I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H40I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H80I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H100I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H200I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H400I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H800I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H1000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H2000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H4000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H8000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr2.Text) And &H10000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr2.Text) And &H20000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr2.Text) And &H40000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H80000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & MaxErrcount & " of " & errcount & ")"

            End If

            If (CLng(txtSysyemErr2.Text) And &H100000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H200000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H400000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H800000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H1000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H2000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSysyemErr2.Text) And &H4000000I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" & MaxErrcount & " of " & errcount & ")"

            End If

            ' First entry selected, as for the other lists.
            cbxSysyemErr2.SelectedIndex = 0

            ' The software error word tests 12 bits, &H1 through &H800, with its own fresh
            ' counters.
            errcount = 0
            MaxErrcount = 0

            If (CLng(txtSoftwareErr.Text) And &H1I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H2I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H4I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H8I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H10I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H20I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H40I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H80I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H100I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H200I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H400I) <> 0 Then
                errcount = errcount + 1
            End If
            If (CLng(txtSoftwareErr.Text) And &H800I) <> 0 Then
                errcount = errcount + 1
            End If


            cbxSoftwareErr.Items.Clear()

            If CDbl(txtSoftwareErr.Text) = 0.0 Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If
            ' A word of &H30 lists "DAC invalid channel error (1 of 2)" then "RTD state error (2
            ' of 2)".
            If (CLng(txtSoftwareErr.Text) And &H1I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And &H2I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & MaxErrcount & " of " & errcount & ")"
            End If
            If (CLng(txtSoftwareErr.Text) And &H4I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H8I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H10I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H20I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("RTD state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "RTD state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H40I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H80I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H100I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H200I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H400I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" & MaxErrcount & " of " & errcount & ")"

            End If
            If (CLng(txtSoftwareErr.Text) And &H800I) <> 0 Then
                MaxErrcount = MaxErrcount + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & MaxErrcount & " of " & errcount & ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" & MaxErrcount & " of " & errcount & ")"

            End If


            cbxSoftwareErr.SelectedIndex = 0

            ' The cursor is restored only after all three error words are listed.
            Me.Cursor = Cursors.Default

            Exit Sub
        End If

        ' TabPage17 shows a live diagnostic subset. Several values read on TabPage2 and TabPage16
        ' are read again here into this page's own controls, with the second-channel monitor
        ' values added when both flags are set.
        If TabControl2.SelectedTab Is TabPage17 Then
            Me.Cursor = Cursors.WaitCursor

            If MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then  '2040  1 register start address=2040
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
            Thread.Sleep(10)


            ' Only the first value at 4171 is read here, ahead of the full block. On failure the
            ' serial port is closed, paused 100 ms and reopened, just as on TabPage16.
            If MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) = True Then  '4171=RTD temperature 1 register 4=input registers
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MDINGN.MySerialPort.Close()
                Thread.Sleep(100)
                MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            Thread.Sleep(10)

            ' Single integer at 2100, the same value TabPage16 takes from IntVal(19) of its 2081
            ' block.
            If MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) = True Then '2100=hv control time const 1 register 4=input registers  2=word, 0=device 3 ID

                txtHVControlTC.Text = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)

            ' Two 32-bit values in one request: LongVal(0) from 4521 and LongVal(1) from 4523, the
            ' two addresses TabPage2 reads one at a time.
            If MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) = True Then  '4521=window count and min window count  2 registers start address=4521 3=holding registers
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Thread.Sleep(10)

            ' Address 2376 is IntVal(5) of the 2371 block that TabPage2 shows in txtLastTC.
            If MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) = True Then  ' 2376=last TC 1 register
                txtLastTCD.Text = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)

            If MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) = True Then  '4195=stable HV step 1 register 4=input registers
                txtStableHVStep1.Text = gRealValStruc.RealVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)

            ' Four floats from 4545 to 4551. They are indices 2 to 4 of TabPage2's 4541 block plus
            ' the first value of its 4551 block.
            If MDINGN.ModbusRead(4545, 4, 3, gRealtype, gSwapByte) = True Then  '4545=last hv control, step and temperature  4 registers start address=4545 3=holding registers
                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHV0StepD.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
                txtLasHVControl2D.Text = gRealValStruc.RealVal(3)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Thread.Sleep(10)


            ' Full fourteen-value read. It overwrites txtRTDTempD with the same reading the
            ' one-value probe just stored.
            If MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then  ' 4171=detector diagnostic values  14 registers
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)

                ' Indices 4 and 11 are copied only when both flags are set. Otherwise those two
                ' boxes keep earlier contents.
                If bDetExist And bInterfacePROType = True Then
                    txtHVMonitor1.Text = gRealValStruc.RealVal(4)
                    txtHV1AutoControl.Text = gRealValStruc.RealVal(11)

                End If

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Thread.Sleep(10)

            If MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) = True Then  '3081=CPU temperature 1 register 4=input registers
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Thread.Sleep(10)


            ' Same nineteen-value read as TabPage16. Here the error words are shown only as
            ' numbers and are not decoded into lists.
            If MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) = True Then  '4131=system errors, status and counts  19 registers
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


            Thread.Sleep(10)

            ' Same stability tests as TabPage16, written to this page's lblHV0Diag and lblHV1Diag.
            ' txtSystemStatusSummary was just refreshed from LongVal(3).
            If (CLng(txtSystemStatusSummary.Text) And &H80000I) <> 0 Then
                lblHV0Diag.ForeColor = Color.DarkGreen
                lblHV0Diag.Text = "High Voltage Control 1 is stable"
            Else
                lblHV0Diag.ForeColor = Color.Red
                lblHV0Diag.Text = "*** High Voltage Control 1 is not stable ***"
            End If

            If bDetExist And bInterfacePROType = True Then
                If (CLng(txtSystemStatusSummary.Text) And &H100000I) <> 0 Then
                    lblHV1Diag.ForeColor = Color.DarkGreen
                    lblHV1Diag.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Diag.ForeColor = Color.Red
                    lblHV1Diag.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                lblHV1Diag.Text = ""
            End If
            Thread.Sleep(10)

            ' The Enabled state of the channel 2 labels follows the two flags on every refresh, so
            ' it can change in either direction.
            If bDetExist And bInterfacePROType = True Then
                lblHVMonitor1.Enabled = True
                lblHV1Control.Enabled = True
            Else
                lblHVMonitor1.Enabled = False
                lblHV1Control.Enabled = False
            End If

            ' First two integers of the 2371 block, the values TabPage2 loads into cbxHV0 and
            ' cbxHV1. A value of 1 adds an asterisk to the matching monitor and control labels.
            If MDINGN.ModbusRead(2371, 2, 3, gInttype, gSwapByte) = True Then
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


            Thread.Sleep(10)

            ' Three 32-bit words from 3109: a summary with 2 tested bits, an initialisation word
            ' with 4 and a runtime word with 6. Each is listed in its own combo with the same
            ' count-then-list steps as on TabPage16.
            If MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) = True Then
                errcount = 0
                MaxErrcount = 0
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2I) <> 0 Then
                    errcount = errcount + 1
                End If

                cbxSysErrStatus.Items.Clear()
                ' As in the system summary, "None" is added only when the raw word is zero.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysErrStatus.Items.Add("SYS INIT  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysErrStatus.Text = "SYS INIT  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysErrStatus.Items.Add("RUNTIME  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysErrStatus.Text = "RUNTIME  (" & MaxErrcount & " of " & errcount & ")"
                End If
                cbxSysErrStatus.SelectedIndex = 0

                ' A value of &HA in LongVal(1) lists "SCAN SYSCFG (1 of 2)" and "SCAN DET (2 of
                ' 2)".
                errcount = 0
                MaxErrcount = 0
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H1I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H2I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H4I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H8I) <> 0 Then
                    errcount = errcount + 1
                End If
                cbxSysInitErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"

                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H1I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H2I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H4I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysInitErrStatus.Text = "SYS INIT  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(1)) And &H8I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET  (" & MaxErrcount & " of " & errcount & ")")
                    cbxSysInitErrStatus.Text = "SCAN DET  (" & MaxErrcount & " of " & errcount & ")"
                End If
                cbxSysInitErrStatus.SelectedIndex = 0

                ' A value of &H21 in LongVal(2) lists "RT DIAG (1 of 2)" and "RT COM (2 of 2)".
                errcount = 0
                MaxErrcount = 0
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H1I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H2I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H4I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H8I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H10I) <> 0 Then
                    errcount = errcount + 1
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H20I) <> 0 Then
                    errcount = errcount + 1
                End If
                cbxRunTimeErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"

                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H1I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H2I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H4I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H8I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H10I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT  (" & MaxErrcount & " of " & errcount & ")"
                End If
                If (CLng(gUnsignLongValStruc.LongVal(2)) And &H20I) <> 0 Then
                    MaxErrcount = MaxErrcount + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM  (" & MaxErrcount & " of " & errcount & ")")
                    cbxRunTimeErrStatus.Text = "RT COM  (" & MaxErrcount & " of " & errcount & ")"
                End If

                cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Reached only when the selected page matches none of the branches above. Nothing is read,
        ' and the wait cursor set on entry is cleared.
        Me.Cursor = Cursors.Default

    End Sub


End Class
