' Fills in engineering-unit choices and shows the unit and output type of the measurement picked
' for a source on tabs 1 and 2. The tab 3 handler rebuilds the unit list whenever the output type
' changes. The two measurement-ID handlers read a starting selection from the device through
' MDINGN.ModbusRead once per tab, then look the source up in shared per-source arrays. For LEVEL
' and NITUSPRO sources they refresh the units from the device. The tab 2 handler does nothing
' until ReadTab1 is True, so tab 1 must be read first.
Imports System.Threading
Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

#Region "      Tab 3      "
    ''' <summary>
    ''' Clears and refills cboEU3 with the units for the chosen output type, then assigns Text to
    ''' pick a default entry. Output-type text that matches no Case leaves the old items in place.
    ''' </summary>
    Private Sub cboOutputType3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOutputType3.SelectedIndexChanged
        ' Applied before the Select, so the box is enabled even when the output type matches no
        ' Case.
        cboEU3.Enabled = True
        Select Case cboOutputType3.Text
            Case "Temperature"
                ' Each list is cleared first, so switching types never mixes units from two lists.
                ' Each list also starts with a "None" or "Not Used" entry at index 0.
                cboEU3.Items.Clear()
                cboEU3.Items.Add("None")
                cboEU3.Items.Add("°C")
                cboEU3.Items.Add("°F")
                cboEU3.Items.Add("°R")
                cboEU3.Items.Add("°K")
                ' Each case ends by assigning Text, which selects its default entry; for
                ' Temperature that is °F.
                cboEU3.Text = "°F"

            Case "Pressure"
                cboEU3.Items.Clear()
                cboEU3.Items.Add("None")
                cboEU3.Items.Add("Psia")
                cboEU3.Items.Add("Psig")
                cboEU3.Items.Add("Kpa")
                cboEU3.Items.Add("Bar")
                cboEU3.Items.Add("Pascal")
                cboEU3.Text = "Psig"

            Case "Flow"
                cboEU3.Items.Clear()

                cboEU3.Items.Add("None")
                cboEU3.Items.Add("US Gallon")
                cboEU3.Items.Add("UK Gallon")
                cboEU3.Items.Add("Cubic cm")
                cboEU3.Items.Add("Cubic metre")
                cboEU3.Items.Add("Cubic inch")
                cboEU3.Items.Add("Cubic feet")
                cboEU3.Items.Add("Cubic yard")
                ' "Custom Units" is the last Flow entry, at index 8.
                cboEU3.Items.Add("Custom Units")
                cboEU3.Text = "US Gallon"

            Case "Density"
                cboEU3.Items.Clear()
                cboEU3.Items.Add("None")

                cboEU3.Items.Add("g/cc")
                cboEU3.Items.Add("lb/US gal")
                cboEU3.Items.Add("lb/UK gal")
                cboEU3.Items.Add("lb/cu ft")
                cboEU3.Items.Add("ston/cu yd")
                cboEU3.Items.Add("lton/cu yd")
                cboEU3.Items.Add("g/l")
                cboEU3.Items.Add("oz/cu in")
                cboEU3.Items.Add("lb/cu in")
                cboEU3.Items.Add("g/cu in")
                cboEU3.Items.Add("lb/cu yd")
                cboEU3.Items.Add("kg/cu m")
                cboEU3.Items.Add("deg API")
                cboEU3.Items.Add("degBaum lt")
                cboEU3.Items.Add("degBaum hv")
                cboEU3.Items.Add("degree Twaddle")

                cboEU3.Text = "g/cc"

            Case "Other"
                cboEU3.Enabled = True
                cboEU3.Items.Clear()
                ' "Not Used" takes index 0, so the 32 messages gTextMsg(0) to gTextMsg(31) sit one
                ' place higher: gTextMsg(5) ends up at item index 6.
                cboEU3.Items.Add("Not Used")
                cboEU3.Items.Add(gTextMsg(0))
                cboEU3.Items.Add(gTextMsg(1))
                cboEU3.Items.Add(gTextMsg(2))
                cboEU3.Items.Add(gTextMsg(3))
                cboEU3.Items.Add(gTextMsg(4))
                cboEU3.Items.Add(gTextMsg(5))
                cboEU3.Items.Add(gTextMsg(6))
                cboEU3.Items.Add(gTextMsg(7))
                cboEU3.Items.Add(gTextMsg(8))
                cboEU3.Items.Add(gTextMsg(9))
                cboEU3.Items.Add(gTextMsg(10))
                cboEU3.Items.Add(gTextMsg(11))
                cboEU3.Items.Add(gTextMsg(12))
                cboEU3.Items.Add(gTextMsg(13))
                cboEU3.Items.Add(gTextMsg(14))
                cboEU3.Items.Add(gTextMsg(15))
                cboEU3.Items.Add(gTextMsg(16))
                cboEU3.Items.Add(gTextMsg(17))
                cboEU3.Items.Add(gTextMsg(18))
                cboEU3.Items.Add(gTextMsg(19))
                cboEU3.Items.Add(gTextMsg(20))
                cboEU3.Items.Add(gTextMsg(21))
                cboEU3.Items.Add(gTextMsg(22))
                cboEU3.Items.Add(gTextMsg(23))
                cboEU3.Items.Add(gTextMsg(24))
                cboEU3.Items.Add(gTextMsg(25))
                cboEU3.Items.Add(gTextMsg(26))
                cboEU3.Items.Add(gTextMsg(27))
                cboEU3.Items.Add(gTextMsg(28))
                cboEU3.Items.Add(gTextMsg(29))
                cboEU3.Items.Add(gTextMsg(30))
                cboEU3.Items.Add(gTextMsg(31))

                ' Unlike the unit lists, the Other list defaults to its placeholder entry, not to
                ' a unit.
                cboEU3.Text = "Not Used"
        End Select
    End Sub
#End Region


    ''' <summary>
    ''' Shows the engineering unit and output type of the measurement picked for the tab 1 source.
    ''' The first time it runs, it loads the stored selection from the device. For LEVEL and
    ''' NITUSPRO sources it then replaces the generic values with units refreshed from the device.
    ''' </summary>
    Private Sub cbxMeasurementID1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementID1.SelectedIndexChanged
        ' Every exit path from this handler restores the default cursor, including this early one
        ' when no port is open.
        If gCommPortOpen = False Then Me.Cursor = Cursors.Default : Exit Sub
        ' GotTab1 is set before the read so that the read happens only once. Setting SelectedIndex
        ' inside this block raises this event again, and the nested call skips the block and goes
        ' straight to the lookup.
        If ReadTab1 = False And GotTab1 = False Then
            GotTab1 = True
            ' Reads two registers starting at &H3E. After a True return, only the second word,
            ' IntVal(1), is used.
            If MDINGN.ModbusRead(&H3E, 2, 3, gInttype, gSwapByte) = True Then
                ' A device value outside the item range would make this assignment throw
                ' ArgumentOutOfRangeException.
                cbxMeasurementID1.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                ' On a failed read the handler only beeps and leaves. GotTab1 stays True, so later
                ' selection changes do not retry the read.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' Source index 0 means no source. Source n uses array slot n - 1; for example,
        ' SelectedIndex 3 reads gM1Unit1(2).
        Dim Index As Integer = cbxSourceID1.SelectedIndex

        ' With no source selected, both boxes show "N/A" and nothing else runs.
        If Index <= 0 Then txtEU1.Text = "N/A" : txtOutputType1.Text = "N/A" : Me.Cursor = Cursors.Default : Exit Sub
        ' Measurement indexes 1 to 4 pick the gM1 to gM4 arrays. Any other index, such as -1 when
        ' nothing is selected, leaves the boxes unchanged.
        Select Case cbxMeasurementID1.SelectedIndex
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
        End Select
        If cbxSourceID1.SelectedIndex <= 0 Then Exit Sub

        ' The exits above guarantee the source index is at least 1 here, so gApplication is read
        ' from slot 0 upward. A LEVEL source overwrites the generic values set just above.
        If Not (cbxSourceID1.SelectedIndex = 0) And gApplication(cbxSourceID1.SelectedIndex - 1) = LEVEL Then
            ' Receives the 1-based source index and this form. The gMeasurementUnit arrays are
            ' read only after it returns.
            ReadLevelUnit(cbxSourceID1.SelectedIndex, Me)
            Select Case cbxMeasurementID1.SelectedIndex
                Case 0
                    txtEU1.Text = "N/A"
                    txtOutputType1.Text = "N/A"
                Case 1
                    txtEU1.Text = gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1)
                    ' For LEVEL sources the output type is always the literal "Level"; only the
                    ' unit differs between measurements.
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
        ElseIf Not (cbxSourceID1.SelectedIndex = 0) And gApplication(cbxSourceID1.SelectedIndex - 1) = NITUSPRO Then
            ' A 10 ms pause comes before each of the two device reads in this branch.
            Thread.Sleep(10)
            ' Reads five registers from &HC3BC. Words 1 to 4 hold the type index for measurement
            ' slots 1 to 4; word 0 is not used here. The value 255 maps to the last list entry, so
            ' with eight items it selects index 7.
            If MDINGN.ModbusRead(&HC3BC, 5, 3, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(1) = 255 Then
                    ' These four type boxes are also written by the tab 2 handler, so they show
                    ' whichever source was read last.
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
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Reads two registers from &HC3B8: word 0 is the density unit index and word 1 is the
            ' detector length unit index.
            If MDINGN.ModbusRead(&HC3B8, 2, 3, gInttype, gSwapByte) = True Then
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' No more device reads follow, so the cursor is restored before the units are worked
            ' out.
            Me.Cursor = Cursors.Default
            ' Type index 1 takes the density unit, index 6 gives "N/A", and every other index,
            ' including 0, takes the detector length unit. For example, type 3 with length unit
            ' "m" stores "m".
            If cbxMeasurementType1.SelectedIndex = 1 Then
                ' The result is stored in the shared per-source slot, so later lookups for this
                ' source, from either tab, see it.
                gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType1.SelectedIndex = 6) Then
                gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit1(cbxSourceID1.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType2.SelectedIndex = 1 Then
                gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType2.SelectedIndex = 6) Then
                gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit2(cbxSourceID1.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType3.SelectedIndex = 1 Then
                gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType3.SelectedIndex = 6) Then
                gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit3(cbxSourceID1.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType4.SelectedIndex = 1 Then
                gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType4.SelectedIndex = 6) Then
                gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit4(cbxSourceID1.SelectedIndex - 1) = "N/A"
            End If

            ' Unlike the LEVEL branch, the output type shown is the text of the matching type box,
            ' not a fixed word.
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

    End Sub
    ''' <summary>
    ''' Does the same work as the tab 1 handler for tab 2, using the cbxSourceID2, txtEU2 and
    ''' txtOutputType2 controls and register &amp;H48. It exits at once unless the port is open and
    ''' ReadTab1 is True, so nothing happens here until tab 1 has been read.
    ''' </summary>
    Private Sub cbxMeasurementID2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementID2.SelectedIndexChanged
        If gCommPortOpen = False Or ReadTab1 = False Then Me.Cursor = Cursors.Default : Exit Sub
        ' ReadTab2 and GotTab2 guard the one-time read exactly as ReadTab1 and GotTab1 do on tab
        ' 1. GotTab2 is set before the read, so the re-raised event skips this block.
        If ReadTab2 = False And GotTab2 = False Then
            GotTab2 = True
            ' Reads two registers from &H48 and selects the measurement stored in the second word.
            If MDINGN.ModbusRead(&H48, 2, 3, gInttype, gSwapByte) = True Then
                cbxMeasurementID2.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                ' After a failure GotTab2 stays True, so no later change retries the read.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' As on tab 1, source n uses array slot n - 1, and index 0 or -1 shows "N/A" and returns.
        Dim Index As Integer = cbxSourceID2.SelectedIndex

        If Index <= 0 Then txtEU2.Text = "N/A" : txtOutputType2.Text = "N/A" : Me.Cursor = Cursors.Default : Exit Sub
        ' Fills the boxes from the gM1 to gM4 arrays. The LEVEL and NITUSPRO branches below may
        ' overwrite these values.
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

        If cbxSourceID2.SelectedIndex <= 0 Then Exit Sub
        ' The early exit leaves the index at 1 or more here, so the gApplication lookup uses a
        ' valid slot number.
        If Not (cbxSourceID2.SelectedIndex = 0) And gApplication(cbxSourceID2.SelectedIndex - 1) = LEVEL Then
            ' The unit arrays are read only after this call returns, just as on tab 1.
            ReadLevelUnit(cbxSourceID2.SelectedIndex, Me)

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
        ElseIf Not (cbxSourceID2.SelectedIndex = 0) And gApplication(cbxSourceID2.SelectedIndex - 1) = NITUSPRO Then
            Thread.Sleep(10)
            ' The register layout is the same as on tab 1: words 1 to 4 are type indexes, and 255
            ' selects the last entry.
            If MDINGN.ModbusRead(&HC3BC, 5, 3, gInttype, gSwapByte) = True Then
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
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            ' Word 0 selects the density unit and word 1 the detector length unit.
            If MDINGN.ModbusRead(&HC3B8, 2, 3, gInttype, gSwapByte) = True Then
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            ' The same rule as tab 1 applies: type 1 takes the density unit, type 6 gives "N/A",
            ' and anything else takes the detector length unit. The results are stored under tab
            ' 2's source slot.
            If cbxMeasurementType1.SelectedIndex = 1 Then
                gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType1.SelectedIndex = 6) Then
                gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit1(cbxSourceID2.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType2.SelectedIndex = 1 Then
                gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType2.SelectedIndex = 6) Then
                gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit2(cbxSourceID2.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType3.SelectedIndex = 1 Then
                gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType3.SelectedIndex = 6) Then
                gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit3(cbxSourceID2.SelectedIndex - 1) = "N/A"
            End If

            If cbxMeasurementType4.SelectedIndex = 1 Then
                gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf Not (cbxMeasurementType4.SelectedIndex = 6) Then
                gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit4(cbxSourceID2.SelectedIndex - 1) = "N/A"
            End If

            ' Shows the refreshed unit with the matching type box's text; an unmatched measurement
            ' index leaves the boxes as they are.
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

    End Sub

End Class
