' Fills whichever of the form's three analog tabs is selected by reading values from a device over
' Modbus. RefreshOne runs a fixed chain of ZENBEZO.MDINGN.ModbusRead calls for that tab and copies
' each result out of the shared gIntValStruc, gRealValStruc or gUIntValStruc buffers into combo
' boxes and text boxes. Any failed read beeps, restores the cursor and abandons the rest of the
' chain. It then builds the unit and output-type text from global per-source tables, and
' re-derives it for LEVEL or NITUSPRO sources after more reads. The measurement-type and unit
' combos are shared by all three tabs.
Option Explicit On
Imports System.Math

Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only on the tab selected in TabControl1; if none of TabPage1 to TabPage3 is selected,
    ''' no read happens and control drops to the end, which still enables btnSubmitAO. The method
    ''' returns nothing. Success shows only as filled controls, a set ReadTab flag and an enabled
    ''' Submit button. A failure leaves in place whatever the earlier successful reads already
    ''' wrote.
    ''' </summary>
    Private Sub RefreshOne()

        ' Holds the hex text of the three values that make up the HART ID on tab 3. Only indices 0
        ' to 2 are filled.
        Dim lstrHartIDSplit(3) As String

        ' Any runtime error, such as an out-of-range SelectedIndex or array index, ends the read
        ' the same way as a failed read: ReadFailed beeps and resets the cursor, so an error in a
        ' tab's settings read stops before Submit is enabled.
        On Error GoTo ReadFailed

        ' The wait cursor stays up across every read and pause below. Each exit path, including
        ' the error handler, sets it back to Cursors.Default, so any new early exit must do the
        ' same.
        Cursor = Cursors.WaitCursor

        ' Tab 1 reads in this order: ten integer settings from 62, eleven reals from 3145, one
        ' status word from 34, then two live reals from 3033. After that it derives the unit text,
        ' with 50 ms pauses between the reads.
        If TabControl1.SelectedTab Is TabPage1 Then
            'Analog 1
            If ZENBEZO.MDINGN.ModbusRead(62, 10, 3, gInttype, gSwapByte) Then

                ' Positions in IntVal are used as fixed offsets into this ten-value read. Position
                ' 1 drives the measurement combo, positions 3 to 7 drive the manual, calibration,
                ' calibration-point, mode and alarm-action combos, and position 0 is applied last.
                ' A value that is not a valid index for its combo ends the read at ReadFailed.
                cbxMeasurementID1.SelectedIndex = gIntValStruc.IntVal(1)
                cbxManual1.SelectedIndex = gIntValStruc.IntVal(3)
                cboInCalibration1.SelectedIndex = gIntValStruc.IntVal(4)
                cbxCALPoint1.SelectedIndex = gIntValStruc.IntVal(5)
                cbxMode1.SelectedIndex = gIntValStruc.IntVal(6)
                cbxAlarmAction1.SelectedIndex = gIntValStruc.IntVal(7)
                ' Source is assigned after the other combos. Its SelectedIndex chooses the table
                ' slot for the unit lookup further down, and 0 means no source.
                cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                ' Failure path used by every read: beep, restore the cursor and stop. Controls
                ' filled by earlier reads keep their new values, later ones keep their old values,
                ' and ReadTab1 is not set on this path.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Sleep blocks the calling thread. The three 50 ms pauses on this tab add at least 150
            ' ms of deliberate waiting to each refresh, and a NITUSPRO source adds two more 10 ms
            ' pauses.
            System.Threading.Thread.Sleep(50)
            ' Eleven reals are used. RealVal(0) to (4) fill the current range, the value range and
            ' the manual value, and RealVal(5) to (10) fill three EU/raw calibration pairs.
            If ZENBEZO.MDINGN.ModbusRead(3145, 11, 3, gRealtype, gSwapByte) Then

                ' Reals are assigned to Text by implicit conversion with no format. These fields
                ' show the default string form, while the raw calibration values use a fixed
                ' format.
                txtMinCurrent1.Text = gRealValStruc.RealVal(0)
                txtMaxCurrent1.Text = gRealValStruc.RealVal(1)
                txtMinValue1.Text = gRealValStruc.RealVal(2)
                txtMaxValue1.Text = gRealValStruc.RealVal(3)
                txtManualValue1.Text = gRealValStruc.RealVal(4)
                txtEUMinValue1.Text = gRealValStruc.RealVal(5)
                ' Format with "0.000" always gives three decimals: 4 shows as "4.000" and 12.34567
                ' as "12.346".
                txtRawMinValue1.Text = Format(gRealValStruc.RealVal(6), "0.000")
                txtEUMidValue1.Text = gRealValStruc.RealVal(7)
                txtRawMidValue1.Text = Format(gRealValStruc.RealVal(8), "0.000")
                txtEUMaxValue1.Text = gRealValStruc.RealVal(9)
                txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(10), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)
            ' A single status word is read here and decoded bit by bit into comma-separated text.
            If ZENBEZO.MDINGN.ModbusRead(34, 1, 4, gInttype, gSwapByte) Then

                txtStatus1.Text = ""
                ' Bit 1 picks the leading word (Hold when set, Live when clear), so the text never
                ' starts with a comma. Each other set bit appends its label in the order of these
                ' lines. For example, 49 = 1 + 16 + 32 gives "Hold, Low Alarm, High Alarm", and 0
                ' gives "Live".
                If CBool(gIntValStruc.IntVal(0) And 1) Then txtStatus1.Text = "Hold" Else txtStatus1.Text = "Live"
                If CBool(gIntValStruc.IntVal(0) And 2) Then txtStatus1.Text = txtStatus1.Text + ", In Calibration"
                If CBool(gIntValStruc.IntVal(0) And 4) Then txtStatus1.Text = txtStatus1.Text + ", I/O Failed"
                If CBool(gIntValStruc.IntVal(0) And 8) Then txtStatus1.Text = txtStatus1.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 16) Then txtStatus1.Text = txtStatus1.Text + ", Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 32) Then txtStatus1.Text = txtStatus1.Text + ", High Alarm"
                If CBool(gIntValStruc.IntVal(0) And 64) Then txtStatus1.Text = txtStatus1.Text + ", Fault Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 128) Then txtStatus1.Text = txtStatus1.Text + ", Fault High Alarm"
                ' Bits 8, 256 and 2048 all append the same "Undefined" label, so one status text
                ' can contain it up to three times.
                If CBool(gIntValStruc.IntVal(0) And 256) Then txtStatus1.Text = txtStatus1.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 8192) Then txtStatus1.Text = txtStatus1.Text + ", Use Default Value"
                If CBool(gIntValStruc.IntVal(0) And 16384) Then txtStatus1.Text = txtStatus1.Text + ", Out of Range"
                ' Bit 2048 is tested after 8192 and 16384, so its label lands last. For example,
                ' 18432 = 16384 + 2048 gives "Live, Out of Range, Undefined".
                If CBool(gIntValStruc.IntVal(0) And 2048) Then txtStatus1.Text = txtStatus1.Text + ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)

            ' Two live reals are read here. RealVal(0) is shown unformatted and RealVal(1) with
            ' three decimals.
            If ZENBEZO.MDINGN.ModbusRead(3033, 2, 4, gRealtype, gSwapByte) Then

                txtLiveValue1.Text = gRealValStruc.RealVal(0)
                txtCurrentValue1.Text = Format(gRealValStruc.RealVal(1), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' On tab 1 the flag and the Submit button are set before the source check, so they are
            ' set even when the source is 0 and the branch exits early. Tabs 2 and 3 set theirs
            ' only after that check.
            ReadTab1 = True
            btnSubmitAO.Enabled = True

            ' A source index n above 0 selects slot n - 1 of the gM*Unit1 and gM*type1 tables, and
            ' the measurement index 1 to 4 picks which table. For example, source 2 with
            ' measurement 3 shows gM3Unit1(1) and gM3type1(1). A measurement index outside 0 to 4
            ' leaves both text boxes unchanged. SelectedIndex -1 also takes the N/A path.
            If cbxSourceID1.SelectedIndex > 0 Then
                Select Case cbxMeasurementID1.SelectedIndex
                    Case 0
                        txtEU1.Text = "N/A"
                        txtOutputType1.Text = "N/A"
                    Case 1
                        ' The tables are zero-based per source, so source 1 uses slot 0.
                        txtEU1.Text = gM1Unit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = gM1type1(cbxSourceID1.SelectedIndex - 1)
                    Case 2
                        txtEU1.Text = gM2Unit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = gM2type1(cbxSourceID1.SelectedIndex - 1)
                    Case 3
                        txtEU1.Text = gM3Unit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = gM3type1(cbxSourceID1.SelectedIndex - 1)
                    Case 4
                        txtEU1.Text = gM4Unit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = gM4type1(cbxSourceID1.SelectedIndex - 1)
                End Select
            Else

                ' With no source, both boxes show N/A and the method ends here. This skips the
                ' LEVEL and NITUSPRO lookups, which index gApplication with source - 1.
                txtEU1.Text = "N/A"
                txtOutputType1.Text = "N/A"
                Cursor = Cursors.Default
                Exit Sub

            End If

            ' ReadTab1 and Submit are set again here. From this point the default unit text above
            ' stands unless the source's gApplication entry is LEVEL or NITUSPRO, in which case it
            ' is replaced.
            Cursor = Cursors.Default
            ReadTab1 = True
            btnSubmitAO.Enabled = True

            If cbxSourceID1.SelectedIndex <= 0 Then Exit Sub

            ' gApplication is indexed by source - 1, the same slot used for the unit tables. The
            ' LEVEL case takes its unit from the gMeasurementUnit arrays instead of gM*Unit1 and
            ' shows the fixed type Level.
            If cbxSourceID1.SelectedIndex <> 0 And gApplication(cbxSourceID1.SelectedIndex - 1) = LEVEL Then 'Level
                ReadLevelUnit(cbxSourceID1.SelectedIndex, Me) 'read level unit
                ' This Select runs after ReadLevelUnit returns, so it reads gMeasurementUnit1 to 4
                ' at slot source - 1 as they stand after that call.
                Select Case cbxMeasurementID1.SelectedIndex
                    Case 0
                        txtEU1.Text = "N/A"
                        txtOutputType1.Text = "N/A"
                    Case 1
                        txtEU1.Text = gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = "Level"
                    Case 2
                        txtEU1.Text = gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = "Level"
                    Case 3
                        txtEU1.Text = gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = "Level"
                    Case 4
                        txtEU1.Text = gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = "Level"
                End Select

            ElseIf cbxSourceID1.SelectedIndex <> 0 And gApplication(cbxSourceID1.SelectedIndex - 1) = NITUSPRO Then 'Density or temperature
                ' NITUSPRO sources need two more reads, 10 ms apart: five integers from 50108 for
                ' the four measurement types, then two from 50104 for the unit combos. If either
                ' fails, the method beeps and exits with txtEU1 still holding the default text set
                ' above.
                Threading.Thread.Sleep(10)
                If ZENBEZO.MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte) Then
                    ' IntVal(0) of this read is not assigned; IntVal(1) to (4) feed
                    ' cbxMeasurementType1 to 4. The value 255 selects the combo's last item
                    ' whatever its count, so with 8 items it gives SelectedIndex 7. Any other
                    ' value is used directly as the index.
                    If gIntValStruc.IntVal(1) = 255 Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If

                    If gIntValStruc.IntVal(2) = 255 Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If

                    If gIntValStruc.IntVal(3) = 255 Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If

                    If gIntValStruc.IntVal(4) = 255 Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If

                Else
                    ' A failure here still leaves ReadTab1 set and Submit enabled, because both
                    ' were set before this branch.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(10)
                'reading density and temperature unit
                If ZENBEZO.MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
                    ' Both unit combos are set straight from the read. Their Text then feeds the
                    ' unit arrays below.
                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Cursor = Cursors.Default

                ' Each measurement type maps to a unit string stored in slot source - 1. Type
                ' index 1 takes the density unit text, index 6 stores N/A, and any other index
                ' takes the detector-length unit text. For example, types 1, 3, 6 and 0 store
                ' density, detector-length, N/A and detector-length.
                If cbxMeasurementType1.SelectedIndex = 1 Then
                    gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType1.SelectedIndex <> 6 Then
                        gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType2.SelectedIndex = 1 Then
                    gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType2.SelectedIndex <> 6 Then
                        gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType3.SelectedIndex = 1 Then
                    gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType3.SelectedIndex <> 6 Then
                        gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType4.SelectedIndex = 1 Then
                    gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType4.SelectedIndex <> 6 Then
                        gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = "N/A"
                    End If
                End If

                ' Unlike the LEVEL case, the output type here is the Text of the matching
                ' measurement-type combo, so what txtOutputType1 shows depends on that combo's
                ' item list.
                Select Case cbxMeasurementID1.SelectedIndex
                    Case 0
                        txtEU1.Text = "N/A"
                        txtOutputType1.Text = "N/A"
                    Case 1
                        txtEU1.Text = gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = cbxMeasurementType1.Text

                    Case 2
                        txtEU1.Text = gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = cbxMeasurementType2.Text

                    Case 3
                        txtEU1.Text = gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = cbxMeasurementType3.Text

                    Case 4
                        txtEU1.Text = gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1)
                        txtOutputType1.Text = cbxMeasurementType4.Text
                End Select

            End If

        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            'Analog 2
            If ZENBEZO.MDINGN.ModbusRead(72, 10, 3, gInttype, gSwapByte) Then

                ' Tab 2 follows tab 1's sequence with its own registers: 72, 3175, 37 and 3041. It
                ' assigns the same IntVal positions except position 6, and no mode combo is set on
                ' this tab.
                cbxMeasurementID2.SelectedIndex = gIntValStruc.IntVal(1)
                cbxManual2.SelectedIndex = gIntValStruc.IntVal(3)
                cboInCalibration2.SelectedIndex = gIntValStruc.IntVal(4)
                cbxCALPoint2.SelectedIndex = gIntValStruc.IntVal(5)
                cbxAlarmAction2.SelectedIndex = gIntValStruc.IntVal(7)
                ' As on tab 1, the source combo is set last from IntVal(0).
                cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)
            ' Uses the same eleven-real layout as tab 1, with the raw calibration values shown to
            ' three decimals.
            If ZENBEZO.MDINGN.ModbusRead(3175, 11, 3, gRealtype, gSwapByte) Then

                txtMinCurrent2.Text = gRealValStruc.RealVal(0)
                txtMaxCurrent2.Text = gRealValStruc.RealVal(1)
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
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)
            ' The tab 2 status word uses the same bit labels and order as tab 1. For example, 6 =
            ' 2 + 4 gives "Live, In Calibration, I/O Failed".
            If ZENBEZO.MDINGN.ModbusRead(37, 1, 4, gInttype, gSwapByte) Then

                txtStatus2.Text = ""
                If CBool(gIntValStruc.IntVal(0) And 1) Then txtStatus2.Text = "Hold" Else txtStatus2.Text = "Live"
                If CBool(gIntValStruc.IntVal(0) And 2) Then txtStatus2.Text = txtStatus2.Text + ", In Calibration"
                If CBool(gIntValStruc.IntVal(0) And 4) Then txtStatus2.Text = txtStatus2.Text + ", I/O Failed"
                If CBool(gIntValStruc.IntVal(0) And 8) Then txtStatus2.Text = txtStatus2.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 16) Then txtStatus2.Text = txtStatus2.Text + ", Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 32) Then txtStatus2.Text = txtStatus2.Text + ", High Alarm"
                If CBool(gIntValStruc.IntVal(0) And 64) Then txtStatus2.Text = txtStatus2.Text + ", Fault Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 128) Then txtStatus2.Text = txtStatus2.Text + ", Fault High Alarm"
                If CBool(gIntValStruc.IntVal(0) And 256) Then txtStatus2.Text = txtStatus2.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 8192) Then txtStatus2.Text = txtStatus2.Text + ", Use Default Value"
                If CBool(gIntValStruc.IntVal(0) And 16384) Then txtStatus2.Text = txtStatus2.Text + ", Out of Range"
                If CBool(gIntValStruc.IntVal(0) And 2048) Then txtStatus2.Text = txtStatus2.Text + ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)

            ' A failure here exits before ReadTab2 is set or Submit is enabled.
            If ZENBEZO.MDINGN.ModbusRead(3041, 2, 4, gRealtype, gSwapByte) Then

                txtLiveValue2.Text = gRealValStruc.RealVal(0)
                txtCurrentValue2.Text = Format(gRealValStruc.RealVal(1), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Same table lookup as tab 1, keyed by cbxSourceID2 and cbxMeasurementID2.
            If cbxSourceID2.SelectedIndex > 0 Then

                Select Case cbxMeasurementID2.SelectedIndex
                    Case 0
                        txtEU2.Text = "N/A"
                        txtOutputType2.Text = "N/A"
                    Case 1
                        txtEU2.Text = gM1Unit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = gM1type1(cbxSourceID2.SelectedIndex - 1)
                    Case 2
                        txtEU2.Text = gM2Unit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = gM2type1(cbxSourceID2.SelectedIndex - 1)
                    Case 3
                        txtEU2.Text = gM3Unit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = gM3type1(cbxSourceID2.SelectedIndex - 1)
                    Case 4
                        txtEU2.Text = gM4Unit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = gM4type1(cbxSourceID2.SelectedIndex - 1)
                End Select
            Else
                ' This exit comes before ReadTab2 and btnSubmitAO are set. Unlike tab 1, a tab 2
                ' with no source does not enable Submit on its own.
                txtEU2.Text = "N/A"
                txtOutputType2.Text = "N/A"
                Cursor = Cursors.Default
                Exit Sub
            End If

            Cursor = Cursors.Default
            ReadTab2 = True
            btnSubmitAO.Enabled = True

            If cbxSourceID2.SelectedIndex <= 0 Then Exit Sub

            ' The LEVEL and NITUSPRO handling repeats tab 1's, with cbxSourceID2 - 1 as the array
            ' slot.
            If cbxSourceID2.SelectedIndex <> 0 And gApplication(cbxSourceID2.SelectedIndex - 1) = LEVEL Then
                ReadLevelUnit(cbxSourceID2.SelectedIndex, Me) 'read level unit
                Select Case cbxMeasurementID2.SelectedIndex
                    Case 0
                        txtEU2.Text = "N/A"
                        txtOutputType2.Text = "N/A"
                    Case 1
                        txtEU2.Text = gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = "Level"
                    Case 2
                        txtEU2.Text = gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = "Level"
                    Case 3
                        txtEU2.Text = gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = "Level"
                    Case 4
                        txtEU2.Text = gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = "Level"
                End Select

            ElseIf cbxSourceID2.SelectedIndex <> 0 And gApplication(cbxSourceID2.SelectedIndex - 1) = NITUSPRO Then 'Density or Temperature
                Threading.Thread.Sleep(10)
                ' This branch writes to the same cbxMeasurementType1 to 4, cbxDensityUnit and
                ' cbxDetectorLengthUnit controls as tab 1, so it replaces what a tab 1 refresh put
                ' there. The gMeasurementUnit arrays are keyed by source slot, so tabs with
                ' different sources keep separate entries.
                If ZENBEZO.MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte) Then
                    If gIntValStruc.IntVal(1) = 255 Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If

                    If gIntValStruc.IntVal(2) = 255 Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If

                    If gIntValStruc.IntVal(3) = 255 Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If

                    If gIntValStruc.IntVal(4) = 255 Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If

                Else

                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(10)
                'reading density and temperature unit

                If ZENBEZO.MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Cursor = Cursors.Default

                ' Same type-to-unit mapping as tab 1 (1 is density, 6 is N/A, anything else is
                ' detector length), stored at cbxSourceID2 - 1.
                If cbxMeasurementType1.SelectedIndex = 1 Then
                    gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType1.SelectedIndex <> 6 Then
                        gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType2.SelectedIndex = 1 Then
                    gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType2.SelectedIndex <> 6 Then
                        gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType3.SelectedIndex = 1 Then
                    gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType3.SelectedIndex <> 6 Then
                        gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType4.SelectedIndex = 1 Then
                    gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType4.SelectedIndex <> 6 Then
                        gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = "N/A"
                    End If
                End If

                ' The output type again comes from the shared measurement-type combo Text.
                Select Case cbxMeasurementID2.SelectedIndex
                    Case 0
                        txtEU2.Text = "N/A"
                        txtOutputType2.Text = "N/A"
                    Case 1
                        txtEU2.Text = gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = cbxMeasurementType1.Text

                    Case 2
                        txtEU2.Text = gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = cbxMeasurementType2.Text

                    Case 3
                        txtEU2.Text = gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = cbxMeasurementType3.Text

                    Case 4
                        txtEU2.Text = gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1)
                        txtOutputType2.Text = cbxMeasurementType4.Text
                End Select

            End If

        ElseIf TabControl1.SelectedTab Is TabPage3 Then

            'Analog 3
            If ZENBEZO.MDINGN.ModbusRead(82, 9, 3, gInttype, gSwapByte) Then

                ' Tab 3 reads nine integers rather than ten. It takes the alarm action from
                ' IntVal(6) and the mode from IntVal(7), which is the reverse of tab 1's
                ' positions.
                cbxMeasurementID3.SelectedIndex = gIntValStruc.IntVal(1)
                cbxManual3.SelectedIndex = gIntValStruc.IntVal(3)
                cboInCalibration3.SelectedIndex = gIntValStruc.IntVal(4)
                cbxCALPoint3.SelectedIndex = gIntValStruc.IntVal(5)
                cbxAlarmAction3.SelectedIndex = gIntValStruc.IntVal(6)
                cbxMode3.SelectedIndex = gIntValStruc.IntVal(7)
                cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(0)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)
            ' Eleven reals from 3205, in the same layout as the other tabs.
            If ZENBEZO.MDINGN.ModbusRead(3205, 11, 3, gRealtype, gSwapByte) Then

                txtMinCurrent3.Text = gRealValStruc.RealVal(0)
                txtMaxCurrent3.Text = gRealValStruc.RealVal(1)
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
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' This read happens only on tab 3: three unsigned values from 1008 via gUIntValStruc.
            ' There is no pause before it, unlike the 50 ms gaps around the other reads.
            If ZENBEZO.MDINGN.ModbusRead(1008, 3, 3, gUInttype, gSwapByte) Then

                ' Hex$ gives no leading zero, so 10 becomes "A". Each part goes through
                ' fnAppendZeroes with width 2 before the parts are joined.
                lstrHartIDSplit(0) = fnAppendZeroes(Hex$(gUIntValStruc.IntVal(0)), 2)
                lstrHartIDSplit(1) = fnAppendZeroes(Hex$(gUIntValStruc.IntVal(1)), 2)
                lstrHartIDSplit(2) = fnAppendZeroes(Hex$(gUIntValStruc.IntVal(2)), 2)
                ' The parts are joined with no separator. If each is two characters the ID has six
                ' hex digits, so "0A", "1B" and "FF" give "0A1BFF".
                txtHARTID.Text = lstrHartIDSplit(0) + lstrHartIDSplit(1) + lstrHartIDSplit(2)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)
            ' The tab 3 status word comes from 40 and is decoded like the other tabs.
            If ZENBEZO.MDINGN.ModbusRead(40, 1, 4, gInttype, gSwapByte) Then

                txtStatus3.Text = ""
                If CBool(gIntValStruc.IntVal(0) And 1) Then txtStatus3.Text = "Hold" Else txtStatus3.Text = "Live"
                If CBool(gIntValStruc.IntVal(0) And 2) Then txtStatus3.Text = txtStatus3.Text + ", In Calibration"
                If CBool(gIntValStruc.IntVal(0) And 4) Then txtStatus3.Text = txtStatus3.Text + ", I/O Failed"
                If CBool(gIntValStruc.IntVal(0) And 8) Then txtStatus3.Text = txtStatus3.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 16) Then txtStatus3.Text = txtStatus3.Text + ", Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 32) Then txtStatus3.Text = txtStatus3.Text + ", High Alarm"
                If CBool(gIntValStruc.IntVal(0) And 64) Then txtStatus3.Text = txtStatus3.Text + ", Fault Low Alarm"
                If CBool(gIntValStruc.IntVal(0) And 128) Then txtStatus3.Text = txtStatus3.Text + ", Fault High Alarm"
                If CBool(gIntValStruc.IntVal(0) And 256) Then txtStatus3.Text = txtStatus3.Text + ", Undefined"
                If CBool(gIntValStruc.IntVal(0) And 8192) Then txtStatus3.Text = txtStatus3.Text + ", Use Default Value"
                If CBool(gIntValStruc.IntVal(0) And 16384) Then txtStatus3.Text = txtStatus3.Text + ", Out of Range"
                If CBool(gIntValStruc.IntVal(0) And 2048) Then txtStatus3.Text = txtStatus3.Text + ", Undefined"
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(50)

            ' Live values come from 3049; a RealVal(1) of 2.5 shows as "2.500".
            If ZENBEZO.MDINGN.ModbusRead(3049, 2, 4, gRealtype, gSwapByte) Then

                txtLiveValue3.Text = gRealValStruc.RealVal(0)
                txtCurrentValue3.Text = Format(gRealValStruc.RealVal(1), "0.000")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Same unit lookup, keyed by cbxSourceID3 and cbxMeasurementID3. As on tab 2, a zero
            ' source exits before ReadTab3 is set.
            If cbxSourceID3.SelectedIndex > 0 Then
                Select Case cbxMeasurementID3.SelectedIndex
                    Case 0
                        txtEU3.Text = "N/A"
                        txtOutputType3.Text = "N/A"
                    Case 1
                        txtEU3.Text = gM1Unit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = gM1type1(cbxSourceID3.SelectedIndex - 1)
                    Case 2
                        txtEU3.Text = gM2Unit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = gM2type1(cbxSourceID3.SelectedIndex - 1)
                    Case 3
                        txtEU3.Text = gM3Unit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = gM3type1(cbxSourceID3.SelectedIndex - 1)
                    Case 4
                        txtEU3.Text = gM4Unit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = gM4type1(cbxSourceID3.SelectedIndex - 1)
                End Select
            Else
                txtEU3.Text = "N/A"
                txtOutputType3.Text = "N/A"
                Cursor = Cursors.Default
                Exit Sub
            End If

            Cursor = Cursors.Default
            ' ReadTab3 and Submit are set once the default unit text is in place. The LEVEL and
            ' NITUSPRO steps that follow can still fail and exit without undoing them.
            ReadTab3 = True
            btnSubmitAO.Enabled = True

            If cbxSourceID3.SelectedIndex <= 0 Then Exit Sub

            ' LEVEL handling is the same as on tabs 1 and 2.
            If cbxSourceID3.SelectedIndex <> 0 And gApplication(cbxSourceID3.SelectedIndex - 1) = LEVEL Then
                ReadLevelUnit(cbxSourceID3.SelectedIndex, Me)
                Select Case cbxMeasurementID3.SelectedIndex
                    Case 0
                        txtEU3.Text = "N/A"
                        txtOutputType3.Text = "N/A"
                    Case 1
                        txtEU3.Text = gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = "Level"
                    Case 2
                        txtEU3.Text = gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = "Level"
                    Case 3
                        txtEU3.Text = gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = "Level"
                    Case 4
                        txtEU3.Text = gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = "Level"
                End Select

            ElseIf cbxSourceID3.SelectedIndex <> 0 And gApplication(cbxSourceID3.SelectedIndex - 1) = NITUSPRO Then
                Threading.Thread.Sleep(10)
                ' Same NITUSPRO reads and shared combos, so a tab 3 refresh replaces the
                ' measurement types and units that any earlier tab loaded.
                If ZENBEZO.MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte) Then
                    If gIntValStruc.IntVal(1) = 255 Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If

                    If gIntValStruc.IntVal(2) = 255 Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If

                    If gIntValStruc.IntVal(3) = 255 Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If

                    If gIntValStruc.IntVal(4) = 255 Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If

                Else

                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Threading.Thread.Sleep(10)
                'reading density and temperature unit

                If ZENBEZO.MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Cursor = Cursors.Default

                ' The mapping is stored at cbxSourceID3 - 1. With source 3, type index 1 writes
                ' the density unit text to gMeasurementUnit1(2).
                If cbxMeasurementType1.SelectedIndex = 1 Then
                    gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType1.SelectedIndex <> 6 Then
                        gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType2.SelectedIndex = 1 Then
                    gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType2.SelectedIndex <> 6 Then
                        gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType3.SelectedIndex = 1 Then
                    gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType3.SelectedIndex <> 6 Then
                        gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = "N/A"
                    End If
                End If

                If cbxMeasurementType4.SelectedIndex = 1 Then
                    gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                Else
                    If cbxMeasurementType4.SelectedIndex <> 6 Then
                        gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                    Else
                        gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = "N/A"
                    End If
                End If

                ' The output type and unit follow the measurement index chosen by
                ' cbxMeasurementID3.
                Select Case cbxMeasurementID3.SelectedIndex
                    Case 0
                        txtEU3.Text = "N/A"
                        txtOutputType3.Text = "N/A"
                    Case 1
                        txtEU3.Text = gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = cbxMeasurementType1.Text

                    Case 2
                        txtEU3.Text = gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = cbxMeasurementType2.Text

                    Case 3
                        txtEU3.Text = gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = cbxMeasurementType3.Text

                    Case 4
                        txtEU3.Text = gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1)
                        txtOutputType3.Text = cbxMeasurementType4.Text
                End Select
            End If
        End If

        ' Reached after a completed LEVEL or NITUSPRO branch, after a source whose application is
        ' neither, or when no analog tab is selected. In each of these cases Submit is enabled and
        ' the cursor restored.
        btnSubmitAO.Enabled = True
        Cursor = Cursors.Default
        ' This Exit Sub keeps normal completion from falling into the handler's beep.
        Exit Sub

ReadFailed:
        ' Any runtime error lands here through On Error GoTo. The handler beeps and restores the
        ' cursor but leaves the ReadTab flags and btnSubmitAO as they were.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default

    End Sub

End Class
