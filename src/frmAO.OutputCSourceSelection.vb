' When the third output's source selection changes, this handler fills the unit and output-type
' text boxes for that output, looking up per-source arrays with the chosen measurement slot (1 to
' 4). A generic lookup from the gM*Unit1/gM*type1 arrays runs first; sources whose gApplication
' entry is LEVEL or NITUSPRO then overwrite it from the gMeasurementUnit1..4 arrays. For NITUSPRO
' sources, two Modbus reads first load the four measurement types and the two unit selections into
' the form's combo boxes, and units derived from them are stored back into the shared
' gMeasurementUnit arrays before display. The two other handlers are empty.
Imports System.Threading
Partial Public Class frmAO

    ''' <summary>
    ''' Source item 0 is not a source, so every per-source array is read at SelectedIndex - 1; for
    ''' example, source item 3 reads array element 2.
    ''' </summary>
    Private Sub cbxSourceID3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSourceID3.SelectedIndexChanged
        ' Exiting on -1 (no selection) or 0 keeps every SelectedIndex - 1 below at 0 or more.
        If cbxSourceID3.SelectedIndex <= 0 Then Exit Sub
        ' Measurement slot 0, or any slot above 4, shows "N/A" in both boxes.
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
            Case Else
                txtEU3.Text = "N/A"
                txtOutputType3.Text = "N/A"
        End Select
        ' ReadLevelUnit gets the item index itself (not minus 1) and the form, and runs before the
        ' gMeasurementUnit arrays are read. This Select has no Case Else, so a slot above 4 keeps
        ' the "N/A" from the first Select.
        If ((cbxSourceID3.SelectedIndex <> 0) And (gApplication(cbxSourceID3.SelectedIndex - 1) = LEVEL)) Then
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
        ElseIf ((cbxSourceID3.SelectedIndex <> 0) And (gApplication(cbxSourceID3.SelectedIndex - 1) = NITUSPRO)) Then
            Dim Result As Boolean
            ' Each Modbus read is preceded by a 10 ms pause on the UI thread.
            Thread.Sleep(10)
            ' After a successful read, this handler takes IntVal(1) to IntVal(4) from gIntValStruc
            ' as the four measurement type indexes; IntVal(0) is not used here.
            Result = MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte)
            If Result = True Then
                ' The value 255 picks the combo's last item, so with 7 items it selects index 6;
                ' any other value is used directly as the index.
                If gIntValStruc.IntVal(1) = 255 Then
                    cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count() - 1
                Else
                    cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(1)
                End If
                If gIntValStruc.IntVal(2) = 255 Then
                    cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count() - 1
                Else
                    cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(2)
                End If
                If gIntValStruc.IntVal(3) = 255 Then
                    cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count() - 1
                Else
                    cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(3)
                End If
                If gIntValStruc.IntVal(4) = 255 Then
                    cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count() - 1
                Else
                    cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(4)
                End If
            Else
                ' On a failed read the form beeps, restores the cursor and stops. The text boxes
                ' keep the values from the first Select, and the gMeasurementUnit arrays are left
                ' as they were.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            Result = MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte)
            If Result = True Then
                ' IntVal(0) and IntVal(1) of this second read are the density unit and detector
                ' length unit combo indexes.
                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Cursor = Cursors.Default
            ' Type index 1 uses the density unit text, 6 gets "N/A", and any other index uses the
            ' detector length unit. For example, type 3 with length unit "m" stores "m". The value
            ' is saved per source in the shared array, not only shown.
            If cbxMeasurementType1.SelectedIndex = 1 Then
                gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf cbxMeasurementType1.SelectedIndex <> 6 Then
                gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit1(cbxSourceID3.SelectedIndex - 1) = "N/A"
            End If
            If cbxMeasurementType2.SelectedIndex = 1 Then
                gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf cbxMeasurementType2.SelectedIndex <> 6 Then
                gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit2(cbxSourceID3.SelectedIndex - 1) = "N/A"
            End If
            If cbxMeasurementType3.SelectedIndex = 1 Then
                gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf cbxMeasurementType3.SelectedIndex <> 6 Then
                gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit3(cbxSourceID3.SelectedIndex - 1) = "N/A"
            End If
            If cbxMeasurementType4.SelectedIndex = 1 Then
                gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDensityUnit.Text
            ElseIf cbxMeasurementType4.SelectedIndex <> 6 Then
                gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = cbxDetectorLengthUnit.Text
            Else
                gMeasurementUnit4(cbxSourceID3.SelectedIndex - 1) = "N/A"
            End If
            ' Unlike the LEVEL branch, the output type comes from the matching type combo's text,
            ' and the unit comes from the array just written.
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
    End Sub

    ''' <summary>
    ''' Empty handler; a text change here does nothing.
    ''' </summary>
    Private Sub txtEU1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEU1.TextChanged

    End Sub

    ''' <summary>
    ''' Empty handler; choosing a calibration point here does nothing.
    ''' </summary>
    Private Sub cbxCALPoint3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCALPoint3.SelectedIndexChanged

    End Sub

End Class
