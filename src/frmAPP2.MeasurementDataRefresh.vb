' Reads unit selections, measured values and status words from the device through
' MDINGN.ModbusRead and shows them on the form, and writes the hold settings back with
' MDINGN.ModbusWrite. Each read fills a shared global buffer (gIntValStruc, gRealValStruc or
' gUnsignLongValStruc), so a value must be copied out before the next read overwrites it, which
' makes the order of reads matter. The refresh button runs RefreshOne and then RefreshAction,
' while Timer3 drives AutoRefresh, which repeats the shorter cycle in RefreshOne1 until gRefresh
' is False. A failed read beeps, restores the default cursor and abandons the remaining steps.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Full refresh of the first measurement set: fills the unit and input combo boxes, formats the
    ''' four measured values with their configured decimal places and updates the high-voltage
    ''' label. It then derives the unit label for each measurement and stores type and unit at index
    ''' 1 of the shared gM1type1 to gM4Unit1 and gMeasurementUnit1 to 4 arrays.
    ''' </summary>
    Private Sub RefreshOneA()
        ' With Resume Next, a runtime error such as a register value outside a combo box's item
        ' range for SelectedIndex skips only that statement. Only a False return from a read stops
        ' the sequence.
        On Error Resume Next
        Dim Mea1Dec As Integer
        Dim Mea2Dec As Integer
        Dim Mea3Dec As Integer
        Dim Mea4Dec As Integer

        ReadAdditionalMeas()
        Me.Cursor = Cursors.WaitCursor

        Threading.Thread.Sleep(10)

        'read measurement
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            ' Buffer slots 0 to 10 and slot 13 map in order onto the combo boxes; slots 11 and 12
            ' of the 14 values read are not shown here.
            cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
            cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
            cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
            cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
            cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
            cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
            cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
            cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
            cbxDensityUnitOther.SelectedIndex = gIntValStruc.IntVal(9)
            cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)
            cbxVelocityUnit.SelectedIndex = gIntValStruc.IntVal(13)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Return
        End If
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            ' The decimal-place counts are copied to locals here because the next read overwrites
            ' gIntValStruc, and ShowDecimal needs them after the real values arrive.
            Mea1Dec = gIntValStruc.IntVal(0)
            Mea2Dec = gIntValStruc.IntVal(1)
            Mea3Dec = gIntValStruc.IntVal(2)
            Mea4Dec = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then ' read runtime parameters

            ' Example: RealVal(0) = 12.3456 with Mea1Dec = 2 is shown as "12.35".
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), Mea1Dec)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), Mea2Dec)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), Mea3Dec)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), Mea4Dec)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            ' This box's Enabled state, not changed in this method, decides below whether unit 1
            ' shows its text.
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then ' read status
            ' Bit 10 (mask &H400) of the status word sets gHVStable and the label colour and text;
            ' a word of &H401 has the bit set and reads stable, &H001 does not.
            If (gUnsignLongValStruc.LongVal(0) And &H400) <> 0 Then
                gHVStable = True
                lblHVControl.ForeColor = System.Drawing.Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = System.Drawing.Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' All device reads in this method are done at this point; the rest works from the combo
        ' box texts.
        Me.Cursor = Cursors.Default

        ' gApp is used as a 1-based index into gApplication. For LEVEL, ReadLevelUnit receives
        ' this form and the four labels are copied from gMeasurementUnit1 to 4 at index 1 instead
        ' of being derived from the combo boxes.
        If gApplication(gApp - 1) = LEVEL Then
            ReadLevelUnit(gApp, Me)
            lblUnit1A.Text = gMeasurementUnit1(1)
            lblUnit2A.Text = gMeasurementUnit2(1)
            lblUnit3A.Text = gMeasurementUnit3(1)
            lblUnit4A.Text = gMeasurementUnit4(1)
        Else
            ' An enabled density-unit box makes unit 1 that box's text. Otherwise the label starts
            ' as the primary selection's own text and is replaced by a flow or mass rate unit when
            ' that text contains Volume or Mass.
            If cbxDensityUnit.Enabled Then
                lblUnit1A.Text = cbxDensityUnit.Text
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1A.Text
            Else
                lblUnit1A.Text = cbxPrimary.Text
                If cbxPrimary.Text Like "*Volume*" Then
                    lblUnit1A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                ' Checked after Volume, so a text containing both words ends with the mass units;
                ' a mass unit "kg" and time unit "h" give "kg/h".
                If cbxPrimary.Text Like "*Mass*" Then
                    lblUnit1A.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1A.Text
            End If
            gMeasurementUnit1(1) = lblUnit1A.Text
            ' Measurements 2 to 4 follow the same rule with more cases and take the density unit
            ' from cbxDensityUnitOther. Volume or Situ in the text, or the exact text Bulk Solids
            ' Flow, gives the flow rate unit, Mass gives the mass rate unit, and Temperature and
            ' Velocity take their own unit boxes. Later matches override earlier ones, and text
            ' matching none of them is shown unchanged as the unit.
            If cbxDensityUnit2.Enabled Then
                lblUnit2A.Text = cbxDensityUnitOther.Text
                gM2type1(1) = cbxMeasurement2.Text
                gM2Unit1(1) = lblUnit2A.Text
            Else
                lblUnit2A.Text = cbxMeasurement2.Text
                If cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*" Then
                    lblUnit2A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement2.Text Like "*Mass*" Then
                    lblUnit2A.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                ' Like with no wildcard characters matches only the whole text, so this works as
                ' an equality test under the module's Option Compare setting.
                If cbxMeasurement2.Text Like "Bulk Solids Flow" Then
                    lblUnit2A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement2.Text = "Temperature" Then
                    lblUnit2A.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement2.Text = "Velocity" Then
                    lblUnit2A.Text = cbxVelocityUnit.Text
                End If
                gM2type1(1) = cbxMeasurement2.Text
                gM2Unit1(1) = lblUnit2A.Text
            End If
            gMeasurementUnit2(1) = lblUnit2A.Text
            ' Same derivation as for measurement 2, using cbxMeasurement3 and cbxDensityUnit3.
            If cbxDensityUnit3.Enabled Then
                lblUnit3A.Text = cbxDensityUnitOther.Text
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = lblUnit3A.Text
            Else
                lblUnit3A.Text = cbxMeasurement3.Text
                If cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*" Then
                    lblUnit3A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text Like "*Mass*" Then
                    lblUnit3A.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                If cbxMeasurement3.Text Like "Bulk Solids Flow" Then
                    lblUnit3A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text = "Temperature" Then
                    lblUnit3A.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement3.Text = "Velocity" Then
                    lblUnit3A.Text = cbxVelocityUnit.Text
                End If
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = lblUnit3A.Text
            End If
            gMeasurementUnit3(1) = lblUnit3A.Text
            ' Same derivation again, using cbxMeasurement4 and cbxDensityUnit4.
            If cbxDensityUnit4.Enabled Then
                lblUnit4A.Text = cbxDensityUnitOther.Text
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = lblUnit4A.Text
            Else
                lblUnit4A.Text = cbxMeasurement4.Text
                If cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*" Then
                    lblUnit4A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text Like "*Mass*" Then
                    lblUnit4A.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                If cbxMeasurement4.Text Like "Bulk Solids Flow" Then
                    lblUnit4A.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text = "Temperature" Then
                    lblUnit4A.Text = cbxTempUnit.Text
                End If

                If cbxMeasurement4.Text = "Velocity" Then
                    lblUnit4A.Text = cbxVelocityUnit.Text
                End If
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = lblUnit4A.Text
            End If
            gMeasurementUnit4(1) = lblUnit4A.Text

            ' Repeats the unit-1 assignment; in the disabled case the label is reset from
            ' gMeasurementUnit1(1), which already holds the value built above, so the result
            ' matches it.
            If cbxDensityUnit.Enabled Then
                lblUnit1A.Text = cbxDensityUnit.Text
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1A.Text
            Else
                lblUnit1A.Text = gMeasurementUnit1(1)
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1A.Text
            End If

        End If

    End Sub


    ''' <summary>
    ''' Formats a value with 0 to 4 fixed decimal places using the pattern for that count, rounding
    ''' the last digit, with the current culture's decimal separator. Any other dPlace matches no
    ''' case, so the function returns Nothing and the text box it is assigned to ends up empty.
    ''' </summary>
    Private Function ShowDecimal(ByVal meaValue As Single, ByVal dPlace As Integer) As String

        Select Case dPlace
            Case 0
                ShowDecimal = Format(meaValue, "0")
            Case 1
                ShowDecimal = Format(meaValue, "0.0")
            Case 2
                ShowDecimal = Format(meaValue, "0.00")
            Case 3
                ShowDecimal = Format(meaValue, "0.000")
            Case 4
                ShowDecimal = Format(meaValue, "0.0000")

        End Select

    End Function

    ''' <summary>
    ''' Loads the four hold selections and their four values, and enables the submit button only
    ''' after both reads succeed.
    ''' </summary>
    Private Sub RefreshAction()
        ' Any runtime error, such as an out-of-range SelectedIndex, jumps to ReadFailed, skipping
        ' the remaining assignments and leaving the submit button in its current state.
        On Error GoTo ReadFailed

        Me.Cursor = Cursors.WaitCursor
        'read measurement
        If MDINGN.ModbusRead(2351, 4, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            cbxHoldDensity.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHoldFlow.SelectedIndex = gIntValStruc.IntVal(1)
            cbxHoldMass.SelectedIndex = gIntValStruc.IntVal(2)
            cbxHoldTemp.SelectedIndex = gIntValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4501, 4, 3, gRealtype, gSwapByte) = True Then ' read runtime parameters
            ' The Single values are turned into text with the current culture, the same culture
            ' btnSubmitAction_Click uses to parse them back.
            txtHoldDensity.Text = gRealValStruc.RealVal(0)
            txtHoldFlow.Text = gRealValStruc.RealVal(1)
            txtHoldMass.Text = gRealValStruc.RealVal(2)
            txtHoldTemp.Text = gRealValStruc.RealVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        btnSubmitAction.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default


    End Sub


    ''' <summary>
    ''' Writes the hold settings. It requires the engineering password and rejects the whole submit
    ''' if any value text is not numeric. It writes the four selections to the address RefreshAction
    ''' reads them from, then the four values, and calls WriteFlash only when both writes return
    ''' True.
    ''' </summary>
    Private Sub btnSubmitAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAction.Click
        ' Errors skip single statements, while each write's success is still checked through its
        ' return value.
        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor


        If Not (IsNumeric(txtHoldDensity.Text) And IsNumeric(txtHoldFlow.Text) And IsNumeric(txtHoldMass.Text) And IsNumeric(txtHoldTemp.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The shared buffer is loaded just before the write that sends it; a read in between would
        ' overwrite these slots.
        gIntValStruc.IntVal(0) = cbxHoldDensity.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHoldFlow.SelectedIndex
        gIntValStruc.IntVal(2) = cbxHoldMass.SelectedIndex
        gIntValStruc.IntVal(3) = cbxHoldTemp.SelectedIndex

        ' If the selection write fails, the method returns before the values are written, so the
        ' device never receives the values without the selections.
        If MDINGN.ModbusWrite(2351, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' Text is converted to Single with the current culture. Text that is not numeric has
        ' already stopped the submit before anything was written.
        gRealValStruc.RealVal(0) = txtHoldDensity.Text
        gRealValStruc.RealVal(1) = txtHoldFlow.Text
        gRealValStruc.RealVal(2) = txtHoldMass.Text
        gRealValStruc.RealVal(3) = txtHoldTemp.Text

        If MDINGN.ModbusWrite(4501, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            ' Reached only after both writes have returned True.
            MDINGN.WriteFlash()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' "None" disables both txtM1Read4 and txtM1Read20; any of the three current outputs enables
    ''' them; any other text leaves them as they are.
    ''' </summary>
    Private Sub cbxMea1OutputSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMea1OutputSelection.SelectedIndexChanged
        Select Case cbxMea1OutputSelection.Text
            Case "None"
                txtM1Read4.Enabled = False
                txtM1Read20.Enabled = False
            Case "Current Output A"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
            Case "Current Output B"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
            Case "Current Output C"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' RefreshAction runs second, after a 10 ms pause, so the hold values are read once the
    ''' measurement refresh has finished.
    ''' </summary>
    Private Sub btnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshData.Click
        RefreshOne()
        Threading.Thread.Sleep(10)
        RefreshAction()


    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        AutoRefresh()
    End Sub

    ''' <summary>
    ''' If the parent form has no active MDI child, this form is disposed, gRefresh is cleared and
    ''' the timer stops. If gRefresh is False, only the timer is stopped. Otherwise one short
    ''' refresh cycle runs.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next

        If MDINGN.ActiveMdiChild Is Nothing Then
            Me.Dispose()
            gRefresh = False
            Timer3.Enabled = False
            Return
        End If
        If gRefresh = False Then
            Timer3.Enabled = False
            Exit Sub
        End If
        RefreshOne1()
    End Sub

    ''' <summary>
    ''' Short refresh for each timer tick: reads the status word for logging, the decimal counts,
    ''' the four values and the high-voltage status. gRefresh is checked again between reads, so
    ''' clearing it stops the cycle at the next check instead of finishing every read.
    ''' </summary>
    Private Sub RefreshOne1()
        On Error Resume Next
        Dim Mea1Dec As Integer
        Dim Mea2Dec As Integer
        Dim Mea3Dec As Integer
        Dim Mea4Dec As Integer
        Dim mStatus As ULong


        If gRefresh = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor


        'read measurement
        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True Then ' read master status
            mStatus = gUnsignLongValStruc.LongVal(0)

        Else
            ' A failed status read closes the serial port, waits 100 ms and reopens it before
            ' giving up on this tick; the next tick starts over on the reopened port.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            MDINGN.MySerialPort.Close()

            Threading.Thread.Sleep(100)
            MDINGN.MySerialPort.Open()

            Exit Sub
        End If


        If gRefresh = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then ' read runtime parameters
            ' Copied to locals before the next read overwrites gIntValStruc, as in RefreshOneA.
            Mea1Dec = gIntValStruc.IntVal(0)
            Mea2Dec = gIntValStruc.IntVal(1)
            Mea3Dec = gIntValStruc.IntVal(2)
            Mea4Dec = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then ' read 4 measurements
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), Mea1Dec)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), Mea2Dec)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), Mea3Dec)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), Mea4Dec)
            ' With gHistLog set, one comma-separated line goes to Log2: the status word read at
            ' 4155 followed by the four unrounded values, for example "5, 1.234567, 20.5, 0, 3.1".
            If gHistLog Then
                Log2(mStatus & ", " & gRealValStruc.RealVal(0) & ", " & gRealValStruc.RealVal(1) & ", " & _
                    gRealValStruc.RealVal(2) & ", " & gRealValStruc.RealVal(3))
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If gRefresh = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Same bit-10 stability test as in RefreshOneA, updating gHVStable and the label.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then ' read Hardware Variable Status
            If (gUnsignLongValStruc.LongVal(0) And &H400) <> 0 Then
                gHVStable = True
                lblHVControl.ForeColor = System.Drawing.Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = System.Drawing.Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
    End Sub

End Class
