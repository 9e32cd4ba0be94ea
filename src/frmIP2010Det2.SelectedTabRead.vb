Imports ZENBEZO.GlobalVar

Partial Public Class frmIP2010Det2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the device registers for whichever tab of TabControl2 is selected and fills that tab's
    ''' controls. If a read fails, the method beeps, restores the cursor and leaves. Controls filled
    ''' before the failure then show new values, and the rest keep what they showed before.
    ''' </summary>
    Private Sub ReadOnce()
        ' With Resume Next, any runtime error is skipped and the next statement runs, such as a
        ' SelectedIndex outside a combo's items or text that won't convert to a number. An error
        ' raised in an If condition continues with the first statement inside that If, so a bad
        ' value can still add an entry to a list below.
        On Error Resume Next

        ' i has two uses in this method. On TabPage16 it is the For loop index that builds the
        ' 20-character text. It is also the total number of set bits in each status list, shown as
        ' the second number of every "(j of i)" entry. Every use sets it to 0 first, so no count
        ' carries over between lists or between calls.
        Dim i As Integer
        ' j counts the entries added so far to the list being built. The nth set bit in test order
        ' therefore gets "(n of i)". It is reset together with i before every list, so each list
        ' numbers its entries from 1.
        Dim j As Integer

        ' Every Exit Sub below resets the cursor first. A new exit path has to do the same, or the
        ' wait cursor stays on the form.
        Me.Cursor = Cursors.WaitCursor

        ' Only the selected tab is read on each call. A tab that matches none of the branches
        ' falls through to the final cursor reset.
        If TabControl2.SelectedTab Is TabPage2 Then

            ' This code reads gIntValStruc after a call with 2 as the fourth argument,
            ' gRealValStruc after 0, and gUnsignLongValStruc after 4. Values are copied out before
            ' the next ModbusRead, because every later read takes its results from the same global
            ' structures.
            If My.Forms.MDINGN.ModbusRead(2141, 2, 3, gInttype, gSwapByte) = True Then

                ' If the device returns a value outside the combo's item range, this assignment
                ' throws. Resume Next skips it and the combo keeps its previous selection.
                cbxDynamicTracking.SelectedIndex = gIntValStruc.IntVal(0)
                ' Integers are assigned to Text directly, and VB converts them to their decimal
                ' string, so 45 shows as "45". Every text box in this method that is not filled
                ' through Format gets its text from the same implicit conversion, whether the
                ' value comes from gIntValStruc, gRealValStruc or gUnsignLongValStruc.
                txtDynamicTC.Text = gIntValStruc.IntVal(1)

            Else

                ' Most failure branches follow the same three steps: a system beep, the cursor set
                ' back to Default, and Exit Sub. Only the 4195 read on TabPage17 also shows a
                ' message, so in every other case the beep is the only sign that the tab was
                ' filled only in part.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            ' Sleep blocks the UI thread, so each pause adds 10 ms during which the form does not
            ' repaint. The same 10 ms gap sits between all the reads that follow.
            Threading.Thread.Sleep(10)

            ' The second read of TabPage2 runs after the 2141 values are already on screen. If it
            ' fails, cbxDynamicTracking and txtDynamicTC show new values, while txtDensityTC,
            ' txtFlowTC and everything below keep their old ones.
            If My.Forms.MDINGN.ModbusRead(2145, 2, 3, gInttype, gSwapByte) = True Then

                txtDensityTC.Text = gIntValStruc.IntVal(0)
                ' Both boxes are written one after the other with no check between them, so a
                ' successful read always updates the pair together.
                txtFlowTC.Text = gIntValStruc.IntVal(1)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' Three integers from 2151. The first two go to text boxes, which accept any number.
            ' The third is used as a zero-based combo index, so it is the only one of the three
            ' that can be rejected by the range check.
            If My.Forms.MDINGN.ModbusRead(2151, 3, 3, gInttype, gSwapByte) = True Then

                txtMinThresholdHold.Text = gIntValStruc.IntVal(0)
                txtMaxThresholdHold.Text = gIntValStruc.IntVal(1)
                cbxXrayThreshold.SelectedIndex = gIntValStruc.IntVal(2)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' 4211 and 4215 are read in two separate one-value calls. Each has its own 10 ms pause
            ' and its own failure exit, so txtDynamicThreshold can update even when the 4215 read
            ' fails.
            If My.Forms.MDINGN.ModbusRead(4211, 1, 3, gRealtype, gSwapByte) = True Then

                ' A real assigned to Text uses VB's default conversion for the current culture, so
                ' it shows as many decimals as the value needs, with no fixed format. This differs
                ' from the raw values on TabPage14 and TabPage15, which go through Format.
                txtDynamicThreshold.Text = gRealValStruc.RealVal(0)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            If My.Forms.MDINGN.ModbusRead(4215, 1, 3, gRealtype, gSwapByte) = True Then

                ' The 4215 value is the only one from its read and goes to txtSafeguardThreshold.
                ' If this read fails, the 4211 value above is already shown.
                txtSafeguardThreshold.Text = gRealValStruc.RealVal(0)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' Seven values are read here, but IntVal(2) is not shown on this tab.
            If My.Forms.MDINGN.ModbusRead(2371, 7, 3, gInttype, gSwapByte) = True Then

                ' cbxHV0 and cbxHV1 take IntVal(0) and IntVal(1) as zero-based indexes. TabPage17
                ' reads the same two values again at 2371 but only compares each with 1 to decide
                ' whether a label gets an asterisk.
                cbxHV0.SelectedIndex = gIntValStruc.IntVal(0)
                cbxHV1.SelectedIndex = gIntValStruc.IntVal(1)
                ' cbxRTDWireType is also filled on TabPage15, from IntVal(7) of the 2011 read.
                ' Whichever of the two tabs was read last decides what it shows.
                cbxRTDWireType.SelectedIndex = gIntValStruc.IntVal(3)
                ' IntVal(4) selects an item in cbxCALSTDControl. IntVal(5) and IntVal(6) are shown
                ' as plain numbers in the two text boxes below.
                cbxCALSTDControl.SelectedIndex = gIntValStruc.IntVal(4)
                txtLastTC.Text = gIntValStruc.IntVal(5)
                txtCALSTDTime.Text = gIntValStruc.IntVal(6)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' Seven reals from 4541, one per text box in read order. Indices 5 and 6 go to
            ' txtLasHV1Ctrl and txtAGCHVStabThres. The 4551 read further down overwrites these two
            ' boxes when both flags are set; without the flags they keep what this read gave them.
            If My.Forms.MDINGN.ModbusRead(4541, 7, 3, gRealtype, gSwapByte) = True Then

                txtHVValue0.Text = gRealValStruc.RealVal(0)
                txtHVValue1.Text = gRealValStruc.RealVal(1)
                txtLasHV0Ctrl.Text = gRealValStruc.RealVal(2)
                txtLastHV0Step.Text = gRealValStruc.RealVal(3)
                txtLastTemp.Text = gRealValStruc.RealVal(4)
                txtLasHV1Ctrl.Text = gRealValStruc.RealVal(5)
                ' This is the last real value from the 4541 read. The unsigned counts that follow
                ' come from gUnsignLongValStruc rather than gRealValStruc.
                txtAGCHVStabThres.Text = gRealValStruc.RealVal(6)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' 4523 and 4521 are read one value at a time here. TabPage17 reads both in one call at
            ' 4521.
            If My.Forms.MDINGN.ModbusRead(4523, 1, 3, gULongType, gSwapByte) = True Then

                ' Unsigned long values are shown as plain decimal numbers with no separators, so
                ' 70000 shows as "70000".
                txtMinWCount1.Text = gUnsignLongValStruc.LongVal(0)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' On TabPage2, the 4521 read is the last read that always runs. Every request after it
            ' is sent only when bDetExist and bInterfacePROType are both True.
            If My.Forms.MDINGN.ModbusRead(4521, 1, 3, gULongType, gSwapByte) = True Then

                txtWCount1.Text = gUnsignLongValStruc.LongVal(0)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If


            ' The second set of counts and AGC values is read only when both flags are set.
            ' Otherwise no request is sent for them, and their labels and cbxHV1 are disabled
            ' instead.
            If bDetExist And bInterfacePROType Then

                ' This pause sits inside the flag test. When the flags are not both set, the
                ' method goes straight from the 4521 read to disabling labels, with no extra
                ' delay.
                Threading.Thread.Sleep(10)

                ' Five unsigned values from 4529 fill the window, tail and stability count boxes
                ' in read order. A failure here stops the 4561 and 4551 reads from being sent.
                If My.Forms.MDINGN.ModbusRead(4529, 5, 3, gULongType, gSwapByte) = True Then

                    txtLastAWinCnt0.Text = gUnsignLongValStruc.LongVal(0)
                    txtLAstATailCnt0.Text = gUnsignLongValStruc.LongVal(1)
                    txtLastAWinCnt1.Text = gUnsignLongValStruc.LongVal(2)
                    txtLastATailCnt1.Text = gUnsignLongValStruc.LongVal(3)
                    txtLastStabCnt.Text = gUnsignLongValStruc.LongVal(4)

                Else

                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If

                Threading.Thread.Sleep(10)

                ' Four unsigned values from 4561 fill the AGC boxes in read order, each shown as a
                ' whole number.
                If My.Forms.MDINGN.ModbusRead(4561, 4, 3, gULongType, gSwapByte) = True Then

                    txtAGCFastHVThres.Text = gUnsignLongValStruc.LongVal(0)
                    txtAGCLowEvtLimit.Text = gUnsignLongValStruc.LongVal(1)
                    txtAGCTime.Text = gUnsignLongValStruc.LongVal(2)
                    txtAGCExtraWinCnt.Text = gUnsignLongValStruc.LongVal(3)

                Else

                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If

                Threading.Thread.Sleep(10)

                ' Two reals from 4551 are the last read on TabPage2 and run only on the flagged
                ' path.
                If My.Forms.MDINGN.ModbusRead(4551, 2, 3, gRealtype, gSwapByte) = True Then

                    ' On this path txtLasHV1Ctrl and txtAGCHVStabThres end up with the values of
                    ' the 4551 read, replacing what the 4541 read put in them above.
                    txtLasHV1Ctrl.Text = gRealValStruc.RealVal(0)
                    txtAGCHVStabThres.Text = gRealValStruc.RealVal(1)

                Else

                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End If

            Else

                ' Nothing in this method enables these controls again, so they stay disabled for
                ' later reads of this tab.
                lblLasHV1Ctrl.Enabled = False
                ' Disabling only greys these labels and cbxHV1. txtLasHV1Ctrl and
                ' txtAGCHVStabThres still hold the values written by the 4541 read above. The
                ' count and AGC text boxes keep whatever text they had, because no request for
                ' them was sent on this path.
                lblLastATailCnt0.Enabled = False
                lblLAstATailCnt1.Enabled = False
                lblLastAWinCnt0.Enabled = False
                lblLastAWinCnt1.Enabled = False
                lblLastStabCnt.Enabled = False
                ' cbxHV1 is disabled here after it was already given IntVal(1) of the 2371 read.
                ' It still shows that selection, but the user cannot change it.
                lblForceHV1.Enabled = False
                cbxHV1.Enabled = False
                lblHVValue1.Enabled = False
                lblAGCTime.Enabled = False
                lblAGCFastHVThres.Enabled = False
                lblAGCLowEvtLimit.Enabled = False
                lblAGCExtraWinCnt.Enabled = False
                lblAGCHVStabThres.Enabled = False

            End If

            ' The submit buttons are enabled only here, after every read for the tab has
            ' succeeded. A failed read leaves them as they were.
            Me.Cursor = Cursors.Default
            ' Both submit buttons are enabled together, whichever path the flag test took. The
            ' flags decide only which reads run and which labels are greyed.
            btnSubmitHVC.Enabled = True
            btnSubmitDet.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage3 Then

            ' Countinuing read the rest of the read only items on command parameters tab
            If My.Forms.MDINGN.ModbusRead(2121, 11, 3, gInttype, gSwapByte) = True Then

                ' Eleven integers from 2121 are each used as a zero-based combo index in read
                ' order. Resume Next skips each failing assignment on its own, so one out-of-range
                ' value leaves only its own combo unchanged, and the others still take their new
                ' index.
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

            Threading.Thread.Sleep(10)

            ' Five reals from 4201 fill the manual value boxes in read order. They are shown with
            ' the default conversion, with no rounding.
            If My.Forms.MDINGN.ModbusRead(4201, 5, 3, gRealtype, gSwapByte) = True Then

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

            Threading.Thread.Sleep(10)

            ' This read uses 4 as its third argument, where the two reads above use 3. Its single
            ' value goes to txtRTDTemp. TabPage15 reads two values from the same address with the
            ' same third argument.
            If My.Forms.MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then

                txtRTDTemp.Text = gRealValStruc.RealVal(0)

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' One integer from 2013 is used only to choose the unit text shown beside txtRTDTemp.
            ' It is not written to any text box.
            If My.Forms.MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then

                ' Any value other than 0 or 1 leaves lblRTDUnit with its previous text.
                Select Case gIntValStruc.IntVal(0)
                    Case 0 : lblRTDUnit.Text = "°F"
                    Case 1 : lblRTDUnit.Text = "°C"

                End Select

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            ' Unlike TabPage2, this tab enables only btnSubmitDet1, and only after all four reads
            ' have succeeded.
            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage5 Then
            ' TabPage5 reads through RefreshOne and then enables the same btnSubmitDet1 as
            ' TabPage3.
            RefreshOne()
            Me.Cursor = Cursors.Default
            btnSubmitDet1.Enabled = True

        ElseIf TabControl2.SelectedTab Is TabPage14 Then

            ' Eight integers from 2001. Indices 1 and 3 are not shown; the other six become
            ' zero-based combo indexes in the order listed.
            If My.Forms.MDINGN.ModbusRead(2001, 8, 3, gInttype, gSwapByte) = True Then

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

            ' These checks run after the selections above, so the "Not Used" text replaces what
            ' the read put there. Input type 0 blanks both the engineering unit and the flow time
            ' unit. Any type other than 3 also blanks the flow time unit, so only type 3 ever
            ' shows one.
            If cboInputTypeD.SelectedIndex = 0 Then
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            End If
            If cboInputTypeD.SelectedIndex <> 3 Then
                cbxFlowTimeUnitD.Text = "Not Used"
            End If

            ' The "Not Used" checks above send no request, so this pause is the only gap between
            ' the 2001 and 4001 reads.
            Threading.Thread.Sleep(10)
            ' Eleven reals from 4001: five single settings (indices 0 to 4), then three pairs of
            ' an engineering value and its raw value at indices 5 and 6, 7 and 8, and 9 and 10.
            If My.Forms.MDINGN.ModbusRead(4001, 11, 3, gRealtype, gSwapByte) = True Then

                txtMinVoltD.Text = gRealValStruc.RealVal(0)
                txtMaxVoltD.Text = gRealValStruc.RealVal(1)
                txtMinValueD.Text = gRealValStruc.RealVal(2)
                txtMaxValueD.Text = gRealValStruc.RealVal(3)
                txtManualValueD.Text = gRealValStruc.RealVal(4)
                txtEUMinValueD.Text = gRealValStruc.RealVal(5)
                ' Raw values are rounded to three decimals for display; for example 1.23456 shows
                ' as "1.235". The engineering values beside them are shown unformatted.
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

            Threading.Thread.Sleep(10)
            ' 2001 is read again, this time one value with 4 as the third argument, where the read
            ' above used 3 with eight values. Its IntVal(0) is decoded bit by bit into txtStatusD.
            If My.Forms.MDINGN.ModbusRead(2001, 1, 4, gInttype, gSwapByte) = True Then

                ' Bit &H1 picks "Manual" or "Live" as the first word, and each other tested bit
                ' that is set adds ", " and a name. For example &H11 gives "Manual, Low Alarm",
                ' and &H22 gives "Live, In Calibration, High Alarm".
                txtStatusD.Text = ""
                If (gIntValStruc.IntVal(0) And &H1) <> 0 Then     'Manual override
                    txtStatusD.Text = "Manual"
                Else
                    txtStatusD.Text = "Live"
                End If
                ' Each check after the first appends to the text already there, so with &H1 and
                ' &H2 both set the text is "Manual, In Calibration".
                If (gIntValStruc.IntVal(0) And &H2) <> 0 Then 'In Calibration
                    txtStatusD.Text = txtStatusD.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And &H4) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", I/O Failed"
                End If
                ' Bits &H8, &H100 and &H800 all add ", Undefined", so the text can hold that word
                ' up to three times. Bits &H200, &H400, &H1000 and &H8000 are not tested and add
                ' nothing.
                If (gIntValStruc.IntVal(0) And &H8) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H10) <> 0 Then    'Low Alarm
                    txtStatusD.Text = txtStatusD.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H20) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H40) <> 0 Then    'Fault Low Alarm
                    txtStatusD.Text = txtStatusD.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H80) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H100) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If
                ' The checks run in the order written, which is not bit order after &H100: &H2000
                ' and &H4000 come before &H800. For example, a value of &H4801 gives "Manual, Out
                ' of Range, Undefined".
                If (gIntValStruc.IntVal(0) And &H2000) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And &H800) <> 0 Then
                    txtStatusD.Text = txtStatusD.Text & ", Undefined"
                End If

            Else

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If


            Threading.Thread.Sleep(10)
            ' Three reals from 4001 with 4 as the third argument, where the calibration read above
            ' used 3 with eleven values. Index 0 goes to txtLiveValueD and index 1 to
            ' txtCurrentValueD.
            If My.Forms.MDINGN.ModbusRead(4001, 3, 4, gRealtype, gSwapByte) = True Then

                txtLiveValueD.Text = gRealValStruc.RealVal(0)
                txtCurrentValueD.Text = gRealValStruc.RealVal(1)
                ' Same three-decimal raw format as the calibration points above; the live and
                ' current values are shown unformatted.
                txtRawValueD.Text = Format(gRealValStruc.RealVal(2), "0.000")

            Else

                Me.Cursor = Cursors.Default
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            ' btnSubmitAID is enabled only after all four TabPage14 reads have succeeded. It is
            ' set before the cursor reset here; both run, so the order makes no difference.
            btnSubmitAID.Enabled = True
            Me.Cursor = Cursors.Default


        ElseIf TabControl2.SelectedTab Is TabPage15 Then
            ' Eight integers from 2011, used like TabPage14's 2001 read for indices 0, 2, 4, 5 and
            ' 6. Index 7 also sets cbxRTDWireType, and indices 1 and 3 are not shown.
            If My.Forms.MDINGN.ModbusRead(2011, 8, 3, gInttype, gSwapByte) = True Then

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

            ' Only input type 0 blanks the engineering unit on this tab; there is no flow time
            ' unit here.
            If cboInputTypeR.SelectedIndex = 0 Then
                cboEUR.Text = "Not Used"
            End If

            Threading.Thread.Sleep(10)
            ' Eleven reals from 4033 with the same index layout as TabPage14's 4001 read. The
            ' difference is that indices 2 and 3 have no box on this tab.
            If My.Forms.MDINGN.ModbusRead(4033, 11, 3, gRealtype, gSwapByte) = True Then
                txtMinVoltR.Text = gRealValStruc.RealVal(0)
                txtMaxVoltR.Text = gRealValStruc.RealVal(1)
                ' Indices 2 and 3 of this read are not shown on this tab.
                txtManualValueR.Text = gRealValStruc.RealVal(4)
                txtEUMinValueR.Text = gRealValStruc.RealVal(5)
                ' Raw values on this tab are rounded to one decimal, unlike the three decimals on
                ' TabPage14. For example 101.26 shows as "101.3".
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
            ' The status value for this tab comes from 2006, read as one value with 4 as the third
            ' argument. TabPage14 reads its status word from 2001 the same way.
            If My.Forms.MDINGN.ModbusRead(2006, 1, 4, gInttype, gSwapByte) = True Then

                ' Same bit layout and text rules as txtStatusD on TabPage14, including the
                ' repeated ", Undefined".
                txtStatusR.Text = ""
                If (gIntValStruc.IntVal(0) And &H1) <> 0 Then     'Manual override
                    txtStatusR.Text = "Manual"
                Else
                    txtStatusR.Text = "Live"
                End If
                If (gIntValStruc.IntVal(0) And &H2) <> 0 Then 'In Calibration
                    txtStatusR.Text = txtStatusR.Text & ", In Calibration"
                End If
                If (gIntValStruc.IntVal(0) And &H4) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", I/O Failed"
                End If
                ' As on TabPage14, &H8, &H100 and &H800 each add ", Undefined", and the checks for
                ' &H2000 and &H4000 come before &H800. So &H0808 gives "Live, Undefined,
                ' Undefined".
                If (gIntValStruc.IntVal(0) And &H8) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H10) <> 0 Then    'Low Alarm
                    txtStatusR.Text = txtStatusR.Text & ", Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H20) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H40) <> 0 Then    'Fault Low Alarm
                    txtStatusR.Text = txtStatusR.Text & ", Fault Low Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H80) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Fault High Alarm"
                End If
                If (gIntValStruc.IntVal(0) And &H100) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
                If (gIntValStruc.IntVal(0) And &H2000) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Use Default Value"
                End If
                If (gIntValStruc.IntVal(0) And &H4000) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Out of Range"
                End If
                If (gIntValStruc.IntVal(0) And &H800) <> 0 Then
                    txtStatusR.Text = txtStatusR.Text & ", Undefined"
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(10)
            ' Two reals from 4007 with 4 as the third argument. Index 0 goes to txtLiveValueR and
            ' index 1 to txtRawValueR at one decimal, like the calibration raw values on this tab.
            ' There is no current value box here, unlike TabPage14.
            If My.Forms.MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte) = True Then
                txtLiveValueR.Text = gRealValStruc.RealVal(0)
                txtRawValueR.Text = Format(gRealValStruc.RealVal(1), "0.0")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' btnSubmitAIR is enabled only after all four TabPage15 reads have succeeded.
            btnSubmitAIR.Enabled = True
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage16 Then
            ' TabPage16 and TabPage17 both start with this one-value 2040 read and set Label248
            ' and Label231 from it. Whichever of the two tabs was read last decides the label
            ' text.
            If My.Forms.MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then

                ' A value of 1 adds an asterisk to the two labels; any other value shows them
                ' plain. TabPage17 applies the same rule from the same read.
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
            ' i and j are cleared here and again before each list below. The For loop that builds
            ' the 20-character text uses i as its index.
            i = 0
            j = 0
            ' The wait cursor was already set at the top of the method. Setting it again here
            ' keeps it on for the long run of reads that follows.
            Me.Cursor = Cursors.WaitCursor
            ' Fourteen values are read. Indices 7, 8 and 12 are not shown, and 4 and 11 are shown
            ' only when both flags are set.
            If My.Forms.MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then
                txtRTDTempD.Text = gRealValStruc.RealVal(0)
                txtAIRaw.Text = gRealValStruc.RealVal(1)
                txtIBPTemp.Text = gRealValStruc.RealVal(2)
                txtHVMonitor0.Text = gRealValStruc.RealVal(3)
                txtDACOutput0.Text = gRealValStruc.RealVal(5)
                txtDACOutput1.Text = gRealValStruc.RealVal(6)
                txtBatteryVotage.Text = gRealValStruc.RealVal(9)
                txtHV0AutoControl.Text = gRealValStruc.RealVal(10)
                ' Without both flags, txtHVMonitor1 and txtHV1AutoControl are not updated and keep
                ' their previous text.
                If bDetExist And bInterfacePROType Then
                    txtHVMonitor1.Text = gRealValStruc.RealVal(4)
                    txtHV1AutoControl.Text = gRealValStruc.RealVal(11)
                End If
                txtIBPTempStable.Text = gRealValStruc.RealVal(13)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                ' Only a failed 4171 read closes and reopens the serial port before leaving, with
                ' a 100 ms gap between. Other failed reads leave the port as it is. If Close or
                ' Open throws, Resume Next skips it.
                My.Forms.MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                My.Forms.MDINGN.MySerialPort.Open()
                Exit Sub
            End If

            Threading.Thread.Sleep(10)
            ' Four integers from 2901 are combined into one version string. A failure leaves
            ' txtIBPVersion with its old text and stops the reads after it.
            If My.Forms.MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) = True Then
                ' The first value is padded to two digits and the second to three, and IntVal(2)
                ' and IntVal(3) each become one character. For example 1, 5, 65, 66 gives
                ' "01.005AB".
                txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") + "." + Format(gIntValStruc.IntVal(1), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(10)
            ' Twenty integers from 2905 become one character each in txtCompileDTIBP, in read
            ' order from IntVal(0) to IntVal(19).
            If My.Forms.MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) = True Then
                ' Cleared first because the loop appends. Each of the 20 values becomes one
                ' character, so the text always has 20 characters, including a Chr(0) for every
                ' zero value.
                txtCompileDTIBP.Text = ""
                ' The loop leaves i at 20. The status count that follows sets i back to 0 before
                ' it counts anything.
                For i = 0 To 19
                    txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(i))
                Next i
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'Begin read system status register  -----------------------------------------------------------------
            Threading.Thread.Sleep(10)
            ' i counts the set bits first so that each entry can be labelled "j of i". Both are
            ' reset before every list, because all the lists below share them.
            i = 0
            j = 0
            ' One unsigned value from 4137 is both shown as a number and decoded into
            ' cbxSystemStatusSummary. A failure leaves the previous list in place.
            If My.Forms.MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then
                ' The HV status labels after the list test this text box, not gUnsignLongValStruc.
                ' They therefore use the 4137 value, which is still in the box when they run,
                ' because the 4131 read that overwrites it comes later.
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)

                ' A nonzero result of And converts to True, so these tests need no "<> 0". Only
                ' bits &H1 to &H100000 are counted; higher bits are ignored here and in the list
                ' below.
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then i = i + 1
                ' Twenty-one bits, &H1 through &H100000, are counted, so i here is at most 21.
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H4) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H8) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H10) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H20) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H40) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H80) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H100) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H200) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H400) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H800) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H1000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H2000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H4000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H8000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H10000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H20000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H40000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H80000) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H100000) Then i = i + 1

                ' The list is rebuilt on every read. A value of 0 gives a single "None" entry, so
                ' SelectedIndex = 0 below has an item to select.
                cbxSystemStatusSummary.Items.Clear()
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    cbxSystemStatusSummary.Text = "None"
                End If

                ' Entries are added in bit order. For example &H5 gives "hardware init error  (1
                ' of 2)" and "DAC related error  (2 of 2)", and &H80400 gives "HV ctl stable  (1
                ' of 2)" and "HV ctl 1 stable  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then
                    ' j is raised before the text is built, so the first entry added shows "(1 of
                    ' i)" and the last one shows "(i of i)".
                    j = j + 1
                    ' CStr gives i and j without padding, so the tenth of twelve entries reads
                    ' "(10 of 12)". Every entry has two spaces before its opening bracket.
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "hardware init error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H40) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H100) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H200) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "software related error  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H400) Then
                    j = j + 1
                    ' &H400 is listed as "HV ctl stable" but plays no part in the HV labels below.
                    ' Those labels test only &H80000 and &H100000.
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H800) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("power down  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "power down  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H1000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "cal or std pending  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("count underrange  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "count underrange  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("count overrange  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "count overrange  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H40000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("high voltage control hold  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "high voltage control hold  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 1 stable  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "HV ctl 1 stable  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H100000) Then
                    j = j + 1
                    cbxSystemStatusSummary.Items.Add("HV ctl 2 stable  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSystemStatusSummary.Text = "HV ctl 2 stable  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                ' Each entry above also set Text, which would leave the last one showing;
                ' selecting index 0 shows the first instead. If only uncounted bits are set, the
                ' list is empty, this line throws, and Resume Next skips it.
                cbxSystemStatusSummary.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'End read system status register  -----------------------------------------------------------------
            'Begin read HV0 and HV1 stable bit setting on status screen
            If (txtSystemStatusSummary.Text And &H80000) Then
                ' The text box holds the 4137 value, and VB converts the text back to a number for
                ' the And. Bit &H80000 is the one listed above as "HV ctl 1 stable", and &H100000
                ' as "HV ctl 2 stable".
                lblHV0Status.ForeColor = Color.DarkGreen
                lblHV0Status.Text = "High Voltage Control 1 is stable"
            Else
                ' Red text with asterisks is used when &H80000 is clear. For example, a summary of
                ' &H100000 alone shows control 1 as not stable and, with both flags set, control 2
                ' as stable.
                lblHV0Status.ForeColor = Color.Red
                lblHV0Status.Text = "*** High Voltage Control 1 is not stable ***"
            End If
            ' And on two Booleans evaluates both flags and is True only when both are True. The
            ' same two-flag test gates every flag-dependent step in this method.
            If (bDetExist And bInterfacePROType) Then
                If (txtSystemStatusSummary.Text And &H100000) Then
                    lblHV1Status.ForeColor = Color.DarkGreen
                    lblHV1Status.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Status.ForeColor = Color.Red
                    lblHV1Status.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                ' Without both flags, the second HV status label is blanked rather than coloured.
                lblHV1Status.Text = ""
            End If

            'End Begin read HV0 and HV1 stable bit setting on status screen

            Threading.Thread.Sleep(10)
            ' Twenty integers from 2081, of which only indices 0, 1, 3, 4 and 19 are used.
            If My.Forms.MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte) = True Then
                ' Values that are not listed leave the box with its previous text; the same
                ' applies to the preamp type below.
                Select Case gIntValStruc.IntVal(0)
                    ' Only 0, 1, 2 and 255 are mapped to a text, so a value of 3 leaves
                    ' txtPowerType with what it showed before.
                    Case 0 : txtPowerType.Text = "Remote Transmitter"
                    Case 1 : txtPowerType.Text = "One Power Supply"
                    Case 2 : txtPowerType.Text = "Dual Power Supply"
                    Case 255 : txtPowerType.Text = "Error"
                End Select

                Select Case gIntValStruc.IntVal(1)
                    Case 0 : txtPrempType.Text = "InterfacePRO"
                    Case 1 : txtPrempType.Text = "PVT"
                    Case 2 : txtPrempType.Text = "NaI"
                    Case 255 : txtPrempType.Text = "Error"
                End Select

                ' The CPLD list uses the same i and j as the system status list, so both are
                ' cleared before counting IntVal(3).
                i = 0
                j = 0
                ' Bits &H20 and &H40 are counted when clear, not when set, and the matching
                ' entries below are added on a 0 bit. For example a value of &H41 gives i = 2,
                ' with "SW1  (1 of 2)" and "Under Voltage  (2 of 2)".
                If (gIntValStruc.IntVal(3) And &H1) <> 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H2) <> 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H4) <> 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H8) <> 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H10) <> 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then i = i + 1
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then i = i + 1

                ' Unlike the status list, "None" is added when the count is 0, not when the value
                ' is 0. A value of &H60 has bits set but counts none, so it shows "None". A value
                ' of 0 counts &H20 and &H40 as clear and gives "Under Voltage  (1 of 2)" and "Over
                ' Voltage  (2 of 2)".
                cbxCPLDStatus.Items.Clear()
                If i = 0 Then
                    cbxCPLDStatus.Items.Add("None")
                    cbxCPLDStatus.Text = "None"
                End If

                If (gIntValStruc.IntVal(3) And &H1) Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW1  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "SW1  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H2) <> 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW2  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "SW2  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H4) <> 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW4  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "SW3  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H8) <> 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("SW8  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "SW8  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H10) <> 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Power Board PG  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "Power Board PG  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H20) = 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Under Voltage  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "Under Voltage  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                If (gIntValStruc.IntVal(3) And &H40) = 0 Then
                    j = j + 1
                    cbxCPLDStatus.Items.Add("Over Voltage  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxCPLDStatus.Text = "Over Voltage  (" + CStr(j) + " of " + CStr(i) + ")"
                End If
                ' The list is never empty here: either i is 0 and "None" was added, or at least
                ' one entry was added for a counted bit. Index 0 is the "None" entry or the first
                ' entry in test order.
                cbxCPLDStatus.SelectedIndex = 0
                ' IntVal(4) and IntVal(19) come from the same 20-value read; the values in between
                ' are not shown.
                txtCPLDVersion.Text = gIntValStruc.IntVal(4)
                ' IntVal(19) goes to txtHVControlTC. TabPage17 fills the same box from its own
                ' one-value read at 2100.
                txtHVControlTC.Text = gIntValStruc.IntVal(19)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            ' txtSystemStatusSummary is overwritten here by LongVal(3). This happens after the HV
            ' status labels above were already set from the 4137 read.
            If My.Forms.MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) = True Then
                ' LongVal(0), LongVal(1) and LongVal(2) fill the three error text boxes. The lists
                ' that follow decode these boxes back into bits.
                txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
                txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
                txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
                txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(3)
                txtBaseCount.Text = gUnsignLongValStruc.LongVal(4)
                txtTopCount.Text = gUnsignLongValStruc.LongVal(5)
                txtDataCount.Text = gUnsignLongValStruc.LongVal(6)
                txtCenterCount.Text = gUnsignLongValStruc.LongVal(7)
                ' Indices 8, 9, 10 and 14 of this read are not shown.
                txtTopCountStable.Text = gUnsignLongValStruc.LongVal(11)
                txtFilterDataCount.Text = gUnsignLongValStruc.LongVal(12)
                txtCountPerSec.Text = gUnsignLongValStruc.LongVal(13)
                ' The four accumulated counts come from indices 15 to 18, the last four values of
                ' the 19-value read.
                txtAccWC1.Text = gUnsignLongValStruc.LongVal(15)
                txtAccTC1.Text = gUnsignLongValStruc.LongVal(16)
                txtAccWC2.Text = gUnsignLongValStruc.LongVal(17)
                txtAccTC2.Text = gUnsignLongValStruc.LongVal(18)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' From here on, the error lists are built from the text box contents, so every test
            ' converts the text back to a number.
            i = 0
            j = 0
            ' All 32 bits, &H1 through &H80000000, are counted for system error 1, so i can reach
            ' 32. Each line converts the text box contents back to a number before the And.
            If (txtSysyemErr1.Text And &H1) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H2) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H4) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H8) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H10) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H20) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H40) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H80) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H100) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H200) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H400) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H800) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H1000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H2000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H4000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H8000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H10000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H20000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H40000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H80000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H100000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H200000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H400000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H800000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H1000000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H2000000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H4000000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H8000000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H10000000) <> 0 Then i = i + 1
            If (txtSysyemErr1.Text And &H20000000) <> 0 Then i = i + 1
            ' Bits up to &H40000000 fit in a positive Integer literal, so only the top bit below
            ' needs the L suffix.
            If (txtSysyemErr1.Text And &H40000000) <> 0 Then i = i + 1
            ' Without the L suffix, &H80000000 is an Integer literal with the value -2147483648.
            ' The L makes it the Long 2147483648, so only the top bit of a 32-bit value is tested.
            If (txtSysyemErr1.Text And &H80000000L) <> 0 Then i = i + 1

            ' Same rules as the status list: "None" only for 0, one entry per set bit in bit
            ' order, then index 0 shown.
            cbxSysyemErr1.Items.Clear()
            ' The text is compared with 0 as a number, so "0" gives the "None" entry.
            If txtSysyemErr1.Text = 0 Then
                ' A text of "0" compares equal to 0, so the list gets one "None" entry. In that
                ' case the count above is also 0.
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If

            ' This test has no "<> 0", unlike the count lines, but a nonzero And result converts
            ' to True. Both forms hold for the same values, so the number of entries added matches
            ' i.
            If (txtSysyemErr1.Text And &H1) Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init PLL error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init PLL error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H2) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H4) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H8) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init memeory map error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init memeory map error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H10) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init GPIO error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H20) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init timer error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H40) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init I2C error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init I2C error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H80) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H100) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H200) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H400) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init UART error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init UART error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H800) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init PWM error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init PWM error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H1000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init start PWM error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H2000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init SPI error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init SPI error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H4000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init external ADC error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H8000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H10000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H20000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C address write error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H40000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H80000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C address read error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H100000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H200000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C write data error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H400000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C read data error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H800000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H1000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H2000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H4000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H8000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H10000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H20000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H40000000) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr1.Text And &H80000000L) <> 0 Then
                j = j + 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            ' Shows the first active error rather than the last one set through Text. If the list
            ' is empty, the throw is skipped by Resume Next.
            cbxSysyemErr1.SelectedIndex = 0


            'Begin read system error 2 register to determine which errors are active-----------------------
            i = 0
            ' System error 2 uses bits &H1 to &H4000000. Higher bits are neither counted nor
            ' listed, so the count stays correct only for this range.
            j = 0
            ' Twenty-seven bits, &H1 through &H4000000, are counted for system error 2, so i here
            ' is at most 27.
            If (txtSysyemErr2.Text And &H1) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H2) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H4) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H8) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H10) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H20) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H40) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H80) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H100) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H200) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H400) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H800) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H1000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H2000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H4000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H8000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H10000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H20000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H40000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H80000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H100000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H200000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H400000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H800000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H1000000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H2000000) <> 0 Then i = i + 1
            If (txtSysyemErr2.Text And &H4000000) <> 0 Then i = i + 1

            ' Same "None" and index 0 rules as the system error 1 list.
            cbxSysyemErr2.Items.Clear()
            ' With a value such as &H8000000, which is outside the counted range, i is 0 and the
            ' text is not 0. The list then gets no entry at all, and the SelectedIndex line at the
            ' end throws and is skipped.
            If txtSysyemErr2.Text = 0 Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If

            If (txtSysyemErr2.Text And &H1) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H2) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H4) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H8) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H10) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H20) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H40) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H80) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H100) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H200) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H400) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H800) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H1000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H2000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H4000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H8000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H10000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H20000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H40000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H80000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H100000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H200000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H400000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H800000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H1000000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H2000000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSysyemErr2.Text And &H4000000) <> 0 Then
                j = j + 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If
            ' cbxSysyemErr2 shows its first entry, or "None" for 0, in the same way as the system
            ' error 1 list.
            cbxSysyemErr2.SelectedIndex = 0

            'Begin read software error register to determine which errors are active-----------------------
            i = 0
            ' The software error register uses bits &H1 to &H800; higher bits are ignored.
            j = 0
            ' Twelve bits are counted for the software error register, so i is at most 12. For
            ' example, &H21 gives "I2C send invalid slave write address  (1 of 2)" and "RTD state
            ' error  (2 of 2)".
            If (txtSoftwareErr.Text And &H1) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H2) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H4) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H8) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H10) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H20) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H40) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H80) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H100) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H200) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H400) <> 0 Then i = i + 1
            If (txtSoftwareErr.Text And &H800) <> 0 Then i = i + 1

            cbxSoftwareErr.Items.Clear()
            ' "0" in txtSoftwareErr gives the single "None" entry. The count above is then 0 and
            ' no other entry is added.
            If txtSoftwareErr.Text = 0 Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If

            If (txtSoftwareErr.Text And &H1) Then
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H2) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H4) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H8) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H10) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H20) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("RTD state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "RTD state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H40) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H80) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H100) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H200) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H400) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            If (txtSoftwareErr.Text And &H800) <> 0 Then
                j = j + 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" + CStr(j) + " of " + CStr(i) + ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" + CStr(j) + " of " + CStr(i) + ")"
            End If

            ' Shows the first active software error, or "None" for 0.
            cbxSoftwareErr.SelectedIndex = 0
            ' TabPage16 enables no submit button. After all its reads and lists it only resets the
            ' cursor.
            Me.Cursor = Cursors.Default
        ElseIf TabControl2.SelectedTab Is TabPage17 Then
            ' As on TabPage16, the wait cursor is set again at the start of this tab's reads.
            Me.Cursor = Cursors.WaitCursor

            ' The same one-value 2040 read as on TabPage16, with the same asterisk rule for
            ' Label248 and Label231.
            If My.Forms.MDINGN.ModbusRead(2040, 1, 3, gInttype, gSwapByte) = True Then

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


            ' txtRTDTempD is written again by the 14-value 4171 read further down.
            If My.Forms.MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte) = True Then

                txtRTDTempD.Text = gRealValStruc.RealVal(0)

            Else

                ' As with the 4171 read on TabPage16, a failure here closes and reopens the serial
                ' port with a 100 ms gap.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                My.Forms.MDINGN.MySerialPort.Close()
                Threading.Thread.Sleep(100)
                My.Forms.MDINGN.MySerialPort.Open()
                Exit Sub

            End If

            Threading.Thread.Sleep(10)


            ' One integer from 2100, read with 4 as the third argument, goes to txtHVControlTC.
            ' TabPage16 fills this box from IntVal(19) of its 2081 read.
            If My.Forms.MDINGN.ModbusRead(2100, 1, 4, gInttype, gSwapByte) = True Then

                txtHVControlTC.Text = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)


            ' One read at 4521 fills both counts. Index 0 is shown where TabPage2 shows the 4521
            ' read, and index 1 where it shows the 4523 read.
            If My.Forms.MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte) = True Then

                ' LongVal(0) goes to txtWCount1D and LongVal(1) to txtMinWCount1D, both shown as
                ' whole numbers.
                txtWCount1D.Text = gUnsignLongValStruc.LongVal(0)
                txtMinWCount1D.Text = gUnsignLongValStruc.LongVal(1)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)


            ' One integer from 2376 is the only value of this read and goes to txtLastTCD.
            If My.Forms.MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte) = True Then

                txtLastTCD.Text = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)


            ' One real from 4195 goes to txtStableHVStep1. This is the only read whose failure
            ' path shows a message box.
            If My.Forms.MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte) = True Then

                txtStableHVStep1.Text = gRealValStruc.RealVal(0)

            Else
                ' Only this failure shows a message box. It reports gStartAddress + 1 and
                ' gFunctionCode as they stand after the failed call. MsgBox is modal, so the
                ' method waits here until the box is closed.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MsgBox("*** Invalid response, Modbus index = " + CStr(gStartAddress + 1) + ", Function Code = " + CStr(gFunctionCode) + " ***")
                Exit Sub

            End If

            Threading.Thread.Sleep(10)


            ' Four reals from 4545 fill the last HV control, step and temperature boxes of this
            ' tab in read order.
            If My.Forms.MDINGN.ModbusRead(4545, 4, 3, gRealtype, gSwapByte) = True Then

                txtLasHVControl1D.Text = gRealValStruc.RealVal(0)
                txtLastHV0StepD.Text = gRealValStruc.RealVal(1)
                txtLastTempD.Text = gRealValStruc.RealVal(2)
                txtLasHVControl2D.Text = gRealValStruc.RealVal(3)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(10)

            ' Same 14-value read and index use as TabPage16, but a failure here does not reset the
            ' serial port.
            If My.Forms.MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte) = True Then
                ' This second 4171 read overwrites txtRTDTempD, which the one-value 4171 read at
                ' the start of this tab already filled.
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

            Threading.Thread.Sleep(10)
            ' gApp is 1 only while the 3081 read runs, and is set back to 2 on both the success
            ' and the failure path. Any new exit between these lines must also set it to 2.
            gApp = 1
            'Begin read CPU temp.
            If My.Forms.MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte) = True Then
                ' The CPU temperature is a single real, shown with the default conversion.
                txtCPUTemp.Text = gRealValStruc.RealVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 2
                Exit Sub
            End If
            gApp = 2

            'End read CPU temp.

            Threading.Thread.Sleep(10)

            ' Same 19-value read as TabPage16, but this tab only fills the text boxes. The error
            ' lists are built only on TabPage16.
            If My.Forms.MDINGN.ModbusRead(4131, 19, 4, gULongType, gSwapByte) = True Then
                ' On this tab the 4131 values only fill text boxes. cbxSysyemErr1, cbxSysyemErr2
                ' and cbxSoftwareErr keep whatever lists TabPage16 last built.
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
            ' This pause comes before the HV label updates, which send no request. The next read,
            ' at 2371, follows a second pause after them.
            Threading.Thread.Sleep(10)

            'Begin read HV0 stable bit setting on status screen
            If (txtSystemStatusSummary.Text And &H80000) Then
                ' Same bits and texts as the TabPage16 status labels, using the summary value from
                ' the 4131 read just above.
                lblHV0Diag.ForeColor = Color.DarkGreen
                lblHV0Diag.Text = "High Voltage Control 1 is stable"
            Else
                lblHV0Diag.ForeColor = Color.Red
                lblHV0Diag.Text = "*** High Voltage Control 1 is not stable ***"
            End If
            If (bDetExist And bInterfacePROType) Then
                If (txtSystemStatusSummary.Text And &H100000) Then
                    lblHV1Diag.ForeColor = Color.DarkGreen
                    lblHV1Diag.Text = "High Voltage Control 2 is stable"
                Else
                    lblHV1Diag.ForeColor = Color.Red
                    lblHV1Diag.Text = "*** High Voltage Control 2 is not stable ***"
                End If
            Else
                ' lblHV1Diag is blanked here, but its ForeColor keeps whatever colour the last
                ' flagged run gave it.
                lblHV1Diag.Text = ""
            End If

            'End Begin read HV0 and HV1 stable bit setting on status screen
            Threading.Thread.Sleep(10)
            ' Unlike TabPage2, these two labels are enabled again whenever both flags are set.
            If (bDetExist And bInterfacePROType) Then
                lblHVMonitor1.Enabled = True
                lblHV1Control.Enabled = True
            Else
                ' These two labels follow the flags on every read of this tab. Their texts below
                ' are still set from the 2371 read even while they are disabled.
                lblHVMonitor1.Enabled = False
                lblHV1Control.Enabled = False
            End If
            ' Only two values are read. A 1 marks the matching HV monitor and control labels with
            ' an asterisk.
            If My.Forms.MDINGN.ModbusRead(2371, 2, 3, gInttype, gSwapByte) = True Then
                ' Only a value of exactly 1 adds the asterisk. A value of 0, or any other value,
                ' shows the plain text.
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

            ' gApp is 1 only around the 3109 read and is set back to 2 on both paths, as with the
            ' 3081 read above.
            gApp = 1
            ' gApp was set to 1 before this pause, so it is already 1 during the 10 ms wait as
            ' well as during the 3109 read.
            Threading.Thread.Sleep(10)
            ' Three values, each decoded into its own list with its own i and j. LongVal(0) uses 2
            ' bits, LongVal(1) uses 4 bits and LongVal(2) uses 6 bits; higher bits are ignored.
            If My.Forms.MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte) = True Then
                i = 0
                j = 0
                ' For example, LongVal(0) = 3 gives i = 2 and the entries "SYS INIT  (1 of 2)" and
                ' "RUNTIME  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(0) And &H1) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(0) And &H2) Then i = i + 1

                cbxSysErrStatus.Items.Clear()
                ' A value of 0 gives the single "None" entry that SelectedIndex = 0 below selects.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSysErrStatus.Items.Add("None")
                    cbxSysErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H1) Then
                    j = j + 1
                    cbxSysErrStatus.Items.Add("SYS INIT  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysErrStatus.Text = "SYS INIT  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(0) And &H2) Then
                    j = j + 1
                    cbxSysErrStatus.Items.Add("RUNTIME  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysErrStatus.Text = "RUNTIME  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                ' Shows the first active entry; an empty list makes this throw, and Resume Next
                ' skips it.
                cbxSysErrStatus.SelectedIndex = 0


                i = 0
                j = 0
                ' Four bits of LongVal(1) are counted. For example, &HA gives i = 2, with "SCAN
                ' SYSCFG  (1 of 2)" and "SCAN DET  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(1) And &H1) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(1) And &H2) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(1) And &H4) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(1) And &H8) Then i = i + 1

                cbxSysInitErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(1) = 0 Then
                    cbxSysInitErrStatus.Items.Add("None")
                    cbxSysInitErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(1) And &H1) Then
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysInitErrStatus.Text = "MCF54451 INIT  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(1) And &H2) Then
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(1) And &H4) Then
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SYS INIT  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysInitErrStatus.Text = "SYS INIT  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(1) And &H8) Then
                    j = j + 1
                    cbxSysInitErrStatus.Items.Add("SCAN DET  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxSysInitErrStatus.Text = "SCAN DET  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                ' As with the other lists, index 0 shows "None" for 0 or the first entry in test
                ' order.
                cbxSysInitErrStatus.SelectedIndex = 0

                i = 0
                j = 0
                ' Six bits of LongVal(2) are counted. For example, &H30 gives i = 2, with "RT
                ' OUTPUT  (1 of 2)" and "RT COM  (2 of 2)".
                If (gUnsignLongValStruc.LongVal(2) And &H1) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(2) And &H2) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(2) And &H4) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(2) And &H8) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(2) And &H10) Then i = i + 1
                If (gUnsignLongValStruc.LongVal(2) And &H20) Then i = i + 1

                cbxRunTimeErrStatus.Items.Clear()
                If gUnsignLongValStruc.LongVal(2) = 0 Then
                    cbxRunTimeErrStatus.Items.Add("None")
                    cbxRunTimeErrStatus.Text = "None"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H1) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT DIAG  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT DIAG  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H2) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H4) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT DET COM  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT DET COM  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H8) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT MEAS  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT MEAS  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H10) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT OUTPUT  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                If (gUnsignLongValStruc.LongVal(2) And &H20) Then
                    j = j + 1
                    cbxRunTimeErrStatus.Items.Add("RT COM  (" + CStr(j) + " of " + CStr(i) + ")")
                    cbxRunTimeErrStatus.Text = "RT COM  (" + CStr(j) + " of " + CStr(i) + ")"
                End If

                cbxRunTimeErrStatus.SelectedIndex = 0
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gApp = 2
                Exit Sub
            End If
            ' On success, gApp is also set back to 2 before the cursor reset, so both paths out of
            ' the 3109 read leave it at 2.
            gApp = 2

            ' TabPage17 enables no submit button. Its branch ends with the cursor reset, and the
            ' reset after the If chain runs again.
            Me.Cursor = Cursors.Default

        End If

        ' Reached on every path that does not exit early, including a selected tab that matches
        ' none of the branches.
        Me.Cursor = Cursors.Default

    End Sub

End Class
