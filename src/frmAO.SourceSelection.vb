' Keeps the analog output fields for outputs 1 to 3 in step with the chosen source and
' measurement, and switches manual value entry on or off for outputs 1 to 3. Each output pairs a
' source combo with a measurement combo. Source index 0 is a placeholder, and index n maps to slot
' n − 1 of the global per-source tables. Default units and types come from the gM1..gM4 tables.
' LEVEL sources then take units from gMeasurementUnit1–4 after ReadLevelUnit. NITUSPRO sources
' read two register blocks into the shared gIntValStruc, set the shared measurement-type and unit
' combos, rebuild gMeasurementUnit1–4 for that slot, and show the chosen measurement. Output 3
' refreshes when its measurement changes, and outputs 1 and 2 refresh when their source changes.
Option Explicit On

Imports System.Threading

Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes output 3's unit and output type when its measurement changes. It works only once
    ''' the port is open and ReadTab1 is set. On the first pass it can load the stored measurement
    ''' from the device, and then it runs the same source-driven lookup as outputs 1 and 2.
    ''' </summary>
    Private Sub cbxMeasurementID3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementID3.SelectedIndexChanged

        ' With no open port, or ReadTab1 False, no field is touched and only the cursor is
        ' restored.
        If (gCommPortOpen = False) Or (ReadTab1 = False) Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' GotTab3 is set before the read because assigning cbxMeasurementID3.SelectedIndex below
        ' raises this same event again, and that nested call then skips the read. GotTab3 stays
        ' True even if the read fails, so later changes do not repeat it.
        If (ReadTab3 = False) And (GotTab3 = False) Then
            GotTab3 = True
            ' Reads two values starting at address 82 into the shared gIntValStruc. IntVal(1)
            ' becomes output 3's measurement index, so it must be a valid item index or setting
            ' SelectedIndex throws ArgumentOutOfRangeException.
            Dim ReadOK As Boolean = MDINGN.ModbusRead(82, 2, 3, gInttype, gSwapByte)
            If ReadOK = True Then
                cbxMeasurementID3.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                ' On a failed read it beeps, restores the cursor and leaves output 3's fields as
                ' they were.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
        End If


        ' Index 0 is the placeholder entry and -1 means nothing is selected, so both show N/A.
        ' Otherwise index n reads table slot n − 1; for example, index 3 reads gM1Unit1(2).
        If (cbxSourceID3.SelectedIndex <= 0) Then

            txtEU3.Text = "N/A"
            txtOutputType3.Text = "N/A"
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Else
            ' Default unit and type come from the gM1..gM4 tables. With no Case Else, a
            ' measurement index outside 0–4 leaves both text boxes unchanged.
            Select Case (cbxMeasurementID3.SelectedIndex)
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

            If (cbxSourceID3.SelectedIndex <= 0) Then
                Exit Sub
            End If

            ' VB's And evaluates both operands, so the left test does not guard the gApplication
            ' access; the outer index check does. For LEVEL and NITUSPRO sources, the values
            ' written just above are replaced below.
            If (cbxSourceID3.SelectedIndex <> 0) And (gApplication(cbxSourceID3.SelectedIndex - 1) = LEVEL) Then
                ' ReadLevelUnit receives the combo index itself, not slot n − 1, while the tables
                ' read after it are indexed by slot.
                ReadLevelUnit(cbxSourceID3.SelectedIndex, Me)
                ' For LEVEL sources the output type is always "Level", and the unit comes from the
                ' gMeasurementUnit table matching the measurement.
                Select Case (cbxMeasurementID3.SelectedIndex)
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
            ElseIf (cbxSourceID3.SelectedIndex <> 0) And (gApplication(cbxSourceID3.SelectedIndex - 1) = NITUSPRO) Then
                ' Blocks the UI thread for 10 ms before each bus read.
                Thread.Sleep(10)

                ' Addresses 50108 and 50104 are fixed, so every NITUSPRO source gets the same
                ' device values; only the table slot written below depends on the source. Both
                ' reads fill the shared gIntValStruc, so IntVal(1) to IntVal(4) must be used
                ' before the second read overwrites them.
                Dim ReadOK As Boolean = MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte)

                If (ReadOK = True) Then
                    ' A raw 255 selects the last item, so with eight items it becomes index 7. Any
                    ' other value must be a valid index, or ComboBox.SelectedIndex throws
                    ' ArgumentOutOfRangeException. All three outputs share these four combos, so
                    ' the latest NITUSPRO read decides their contents.
                    If (gIntValStruc.IntVal(1) = 255) Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If
                    If (gIntValStruc.IntVal(2) = 255) Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If
                    If (gIntValStruc.IntVal(3) = 255) Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If
                    If (gIntValStruc.IntVal(4) = 255) Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If
                Else
                    ' If the first read fails, the second read and the unit rebuild are skipped.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If


                Thread.Sleep(10)
                ' From this read, IntVal(0) sets the density unit combo and IntVal(1) sets the
                ' detector length unit combo.
                Dim ReadOK2 As Boolean = MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte)

                If (ReadOK2 = True) Then

                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)

                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' On the NITUSPRO path the cursor is restored only after both reads succeed.
                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' Each measurement's unit follows its type. Index 1 takes the density unit text
                ' and index 6 gives N/A. Any other index, including 0 and the last item chosen for
                ' 255 unless that is 6, takes the detector length unit. For example, type 1 gives
                ' cbxDensityUnit.Text and type 3 gives cbxDetectorLengthUnit.Text.
                If (cbxMeasurementType1.SelectedIndex = 1) Then
                    gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType1.SelectedIndex <> 6) Then
                    gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = "N/A"
                End If


                If (cbxMeasurementType2.SelectedIndex = 1) Then
                    gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType2.SelectedIndex <> 6) Then
                    gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType3.SelectedIndex = 1) Then
                    gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType3.SelectedIndex <> 6) Then
                    gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType4.SelectedIndex = 1) Then
                    gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType4.SelectedIndex <> 6) Then
                    gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = "N/A"
                End If

                ' Shows output 3's chosen measurement using the units rebuilt just above. The type
                ' text is taken from the matching shared measurement-type combo.
                Select Case (cbxMeasurementID3.SelectedIndex)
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
    End Sub
    ''' <summary>
    ''' Only manual index 5 enables typing a value and adds the asterisk to the label. Every other
    ''' index, including -1, disables the box and restores the plain label.
    ''' </summary>
    Private Sub cbxManual1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxManual1.SelectedIndexChanged
        If (cbxManual1.SelectedIndex <> 5) Then
            txtManualValue1.Enabled = False
            lblPresentValue1.Text = "Present Value"
        Else
            txtManualValue1.Enabled = True
            lblPresentValue1.Text = "Present Value*"
        End If
    End Sub
    ''' <summary>
    ''' Follows the same index-5 rule as output 1, applied to output 2's value box and label.
    ''' </summary>
    Private Sub cbxManual2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxManual2.SelectedIndexChanged
        If (cbxManual2.SelectedIndex <> 5) Then
            txtManualValue2.Enabled = False
            lblPresentValue2.Text = "Present Value"
        Else
            txtManualValue2.Enabled = True
            lblPresentValue2.Text = "Present Value*"
        End If
    End Sub
    ''' <summary>
    ''' Follows the same index-5 rule as output 1, applied to output 3's value box and label.
    ''' </summary>
    Private Sub cbxManual3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxManual3.SelectedIndexChanged
        If (cbxManual3.SelectedIndex <> 5) Then
            txtManualValue3.Enabled = False
            lblPresentValue3.Text = "Present Value"
        Else
            txtManualValue3.Enabled = True
            lblPresentValue3.Text = "Present Value*"

        End If
    End Sub

    ''' <summary>
    ''' Output 1 refreshes when its source changes, not when its measurement changes. Index 0 or -1
    ''' returns early. There is no gCommPortOpen or ReadTab1 check as in the output 3 handler, so
    ''' the Modbus reads run whenever a source with application 2 is picked.
    ''' </summary>
    Private Sub cbxSourceID1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID1.SelectedIndexChanged
        ' Unlike the output 3 handler, index 0 or -1 here writes nothing, so the previous unit and
        ' type stay on screen.
        If (cbxSourceID1.SelectedIndex <= 0) Then
            Exit Sub

        Else

            ' Case Else covers a measurement index of -1, so both text boxes are written for every
            ' source above 0.
            Select Case (cbxMeasurementID1.SelectedIndex)
                Case 0
                    txtEU1.Text = "N/A"
                    txtOutputType1.Text = "N/A"
                Case 1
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
                Case Else
                    txtEU1.Text = "N/A"
                    txtOutputType1.Text = "N/A"
            End Select


            ' As in output 3, And evaluates both sides; the early exit above is what keeps the
            ' slot index at 0 or higher.
            If (cbxSourceID1.SelectedIndex <> 0) And (gApplication(cbxSourceID1.SelectedIndex - 1) = LEVEL) Then


                ' The raw combo index is passed here, while the gMeasurementUnit tables below are
                ' read at slot n − 1.
                ReadLevelUnit(cbxSourceID1.SelectedIndex, Me)

                Select Case (cbxMeasurementID1.SelectedIndex)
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
            ElseIf (cbxSourceID1.SelectedIndex <> 0) And (gApplication(cbxSourceID1.SelectedIndex - 1) = NITUSPRO) Then

                ' Blocks the UI thread for 10 ms before each of the two reads.
                Thread.Sleep(10)
                ' This uses the same fixed addresses as output 3, independent of the chosen
                ' source, and the results land in the shared gIntValStruc.
                Dim ReadOK As Boolean = MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte)

                If (ReadOK = True) Then
                    ' 255 maps to the last list item, and any other value must be a valid index of
                    ' that combo.
                    If (gIntValStruc.IntVal(1) = 255) Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If
                    If (gIntValStruc.IntVal(2) = 255) Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If
                    If (gIntValStruc.IntVal(3) = 255) Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If
                    If (gIntValStruc.IntVal(4) = 255) Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If
                Else
                    ' A failed read leaves the defaults written by the first Select Case on
                    ' screen.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If


                Thread.Sleep(10)
                ' This second read overwrites gIntValStruc, so the measurement types above have
                ' already been copied out.
                Dim ReadOK2 As Boolean = MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte)

                If (ReadOK2 = True) Then

                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)

                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' The unit rules match output 3: type 1 takes the density unit, type 6 gives N/A,
                ' and anything else takes the detector length unit. The result is stored in output
                ' 1's source slot.
                If (cbxMeasurementType1.SelectedIndex = 1) Then
                    gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType1.SelectedIndex <> 6) Then
                    gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = "N/A"
                End If


                If (cbxMeasurementType2.SelectedIndex = 1) Then
                    gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType2.SelectedIndex <> 6) Then
                    gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType3.SelectedIndex = 1) Then
                    gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType3.SelectedIndex <> 6) Then
                    gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType4.SelectedIndex = 1) Then
                    gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType4.SelectedIndex <> 6) Then
                    gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = "N/A"
                End If

                ' Displays output 1's measurement from the units rebuilt just above.
                Select Case (cbxMeasurementID1.SelectedIndex)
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
        End If


    End Sub
    ''' <summary>
    ''' Same steps as output 1, written to output 2's fields. Index 0 or -1 returns early.
    ''' </summary>
    Private Sub cbxSourceID2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID2.SelectedIndexChanged
        ' Index 0 or -1 leaves output 2's previous unit and type in place.
        If (cbxSourceID2.SelectedIndex <= 0) Then
            Exit Sub

        Else

            ' Default unit and type come from the gM1..gM4 tables at slot n − 1, for example
            ' gM2Unit1(0) for source index 1 with measurement 2.
            Select Case (cbxMeasurementID2.SelectedIndex)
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
                Case Else
                    txtEU2.Text = "N/A"
                    txtOutputType2.Text = "N/A"
            End Select

            ' LEVEL sources override the defaults just written, and the early exit above keeps the
            ' slot index at 0 or higher.
            If (cbxSourceID2.SelectedIndex <> 0) And (gApplication(cbxSourceID2.SelectedIndex - 1) = LEVEL) Then


                ' The raw combo index goes to ReadLevelUnit, while the tables read after it use
                ' slot n − 1.
                ReadLevelUnit(cbxSourceID2.SelectedIndex, Me)

                Select Case (cbxMeasurementID2.SelectedIndex)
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
            ElseIf (cbxSourceID2.SelectedIndex <> 0) And (gApplication(cbxSourceID2.SelectedIndex - 1) = NITUSPRO) Then


                ' Blocks the UI thread for 10 ms before the read.
                Thread.Sleep(10)
                ' This reads the same fixed registers as outputs 1 and 3, and it resets the shared
                ' measurement-type combos those outputs also display.
                Dim ReadOK As Boolean = MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte)

                If (ReadOK = True) Then
                    ' 255 selects the last item, and other values must be valid indexes or
                    ' SelectedIndex throws.
                    If (gIntValStruc.IntVal(1) = 255) Then
                        cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                    Else
                        cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                    End If
                    If (gIntValStruc.IntVal(2) = 255) Then
                        cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                    Else
                        cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                    End If
                    If (gIntValStruc.IntVal(3) = 255) Then
                        cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                    Else
                        cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                    End If
                    If (gIntValStruc.IntVal(4) = 255) Then
                        cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                    Else
                        cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If


                Thread.Sleep(10)
                ' Unit indexes for density and detector length come from IntVal(0) and IntVal(1)
                ' of this second read.
                Dim ReadOK2 As Boolean = MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte)

                If (ReadOK2 = True) Then

                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)

                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' The type-to-unit rules match outputs 1 and 3, and they rebuild
                ' gMeasurementUnit1–4 for output 2's source slot.
                If (cbxMeasurementType1.SelectedIndex = 1) Then
                    gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType1.SelectedIndex <> 6) Then
                    gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = "N/A"
                End If


                If (cbxMeasurementType2.SelectedIndex = 1) Then
                    gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType2.SelectedIndex <> 6) Then
                    gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType3.SelectedIndex = 1) Then
                    gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType3.SelectedIndex <> 6) Then
                    gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = "N/A"
                End If

                If (cbxMeasurementType4.SelectedIndex = 1) Then
                    gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
                ElseIf (cbxMeasurementType4.SelectedIndex <> 6) Then
                    gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
                Else
                    gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = "N/A"
                End If

                ' Shows output 2's measurement using the rebuilt unit, with the type text taken
                ' from the matching shared combo.
                Select Case (cbxMeasurementID2.SelectedIndex)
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


        End If
    End Sub

End Class
