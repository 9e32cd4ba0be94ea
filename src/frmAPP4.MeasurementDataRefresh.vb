' Polls a measuring device through MDINGN.ModbusRead and MDINGN.ModbusWrite, and shows the results
' on this form. Each read fills a shared buffer: integer values go to gIntValStruc, real values to
' gRealValStruc and status words to gUnsignLongValStruc, and the handler copies that buffer into
' controls right after the call. RefreshOneA and RefreshAction load configuration, live values and
' hold settings. RefreshOneA also builds unit labels and stores them in global unit arrays. Timer3
' drives AutoRefresh, which runs the lighter RefreshOne1 cycle while gRefresh stays True.
' btnSubmitAction_Click writes hold settings back and then calls WriteFlash. Each failed read
' beeps, restores the cursor and abandons the rest of that method.
Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

#Region " Configuration "

    ''' <summary>
    ''' Reads configuration, display decimals, four live values and high voltage status in order,
    ''' then builds unit labels from the combo box texts that those reads selected. Under On Error
    ''' Resume Next, an exception in one assignment skips only that line, for example a
    ''' SelectedIndex beyond a list's item count. Only a False result from ModbusRead ends the
    ''' method early, so controls filled before the failure keep their new values and the rest keep
    ''' their old ones.
    ''' </summary>
    Private Sub RefreshOneA()
        On Error Resume Next

        ReadAdditionalMeas()

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' Fourteen integers starting at register 2121 become SelectedIndex values by position, so
        ' IntVal(13), the last of them, picks the velocity unit. The unit label block at the end
        ' of this method reads the texts these selections produce.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then    '005/359 First Cmd for Application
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
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then    '015/370 First Cmd, Configuration
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        'Decimal to Display
        Dim uiD1 As Integer
        Dim uiD2 As Integer
        Dim uiD3 As Integer
        Dim uiD4 As Integer
        ' The four decimal counts must be read before the values at 4021, because ShowDecimal
        ' formats each value with its count. uiD1 to uiD4 pair with measurements 1 to 4 by
        ' position.
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then '012-013/369 Fifth Cmd for Measurements(first application read 1-4,M1-4; second read 8-11,M1-4;third write 1-4,default M1-M4)
            uiD1 = gIntValStruc.IntVal(0)
            uiD2 = gIntValStruc.IntVal(1)
            uiD3 = gIntValStruc.IntVal(2)
            uiD4 = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' For example, a RealVal(0) of 12.3456 with uiD1 = 2 is shown as "12.35".
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then    '006/349 Second Cmd for Measurements(first application read 1-4,M1-4; second read 5-8,M2-M8;third write 1-4,default M1-M4
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), uiD1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), uiD2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), uiD3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), uiD4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then    '014/370 First Cmd, Configuration
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Bit &H400 of the status word decides the label and gHVStable. A status of &H403 gives
        ' &H400 And &H403 = &H400, which is nonzero, so the control is shown as stable. A status
        ' of &H3 gives 0, so it is shown as not stable.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then    '004/027
            If (gUnsignLongValStruc.LongVal(0) And &H400) Then
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        ' For a LEVEL application, ReadLevelUnit is expected to fill slot 3 of gMeasurementUnit1
        ' to gMeasurementUnit4, and the labels copy those values. Every other application builds
        ' its labels from the combo boxes below.
        If gApplication(gApp - 1) = LEVEL Then
            ReadLevelUnit(gApp, Me)
            lblUnit1A.Text = gMeasurementUnit1(3)
            lblUnit2A.Text = gMeasurementUnit2(3)
            lblUnit3A.Text = gMeasurementUnit3(3)
            lblUnit4A.Text = gMeasurementUnit4(3)
        Else
            Dim isType As Boolean

            ' If the density unit combo is enabled, the label shows that density unit. Otherwise
            ' the label starts as the measurement name, and each later matching test overwrites
            ' it, so the last match wins.
            If cbxDensityUnit.Enabled Then
                lblUnit1A.Text = cbxDensityUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1A.Text
            Else
                lblUnit1A.Text = cbxPrimary.Text   '2011.04.18
                ' Like with asterisks matches the word anywhere in the text. For example, a
                ' primary text containing "Mass" fails the "*Volume*" test, passes the "*Mass*"
                ' test, and gets the mass volume unit and mass time unit joined by "/". A text
                ' containing both words also ends up with the mass units.
                isType = cbxPrimary.Text Like "*Volume*"
                If isType Then lblUnit1A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                isType = cbxPrimary.Text Like "*Mass*"
                If isType Then lblUnit1A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1A.Text
            End If
            ' Each finished label is stored in slot 3 of its gMeasurementUnit array, next to the
            ' type and unit kept in slot 3 of the matching gM type and gM unit arrays.
            gMeasurementUnit1(3) = lblUnit1A.Text

            If cbxDensityUnit2.Enabled Then
                ' Measurements 2 to 4 take their density unit from cbxDensityUnitOther, while
                ' measurement 1 uses cbxDensityUnit.
                lblUnit2A.Text = cbxDensityUnitOther.Text
                gM2type1(3) = cbxMeasurement2.Text
                gM2Unit1(3) = lblUnit2A.Text
            Else
                lblUnit2A.Text = cbxMeasurement2.Text   '2011.04.18
                ' Measurements 2 to 4 also treat "*Situ*" as volume flow. The pattern "Bulk Solids
                ' Flow" has no wildcard, so only that exact text matches it. Temperature and
                ' Velocity are compared for equality and take their own unit combos.
                isType = cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*"
                If isType Then lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                isType = cbxMeasurement2.Text Like "*Mass*"
                If isType Then lblUnit2A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                isType = cbxMeasurement2.Text Like "Bulk Solids Flow"
                If isType Then lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement2.Text = "Temperature" Then lblUnit2A.Text = cbxTempUnit.Text
                If cbxMeasurement2.Text = "Velocity" Then lblUnit2A.Text = cbxVelocityUnit.Text
                gM2type1(3) = cbxMeasurement2.Text
                gM2Unit1(3) = lblUnit2A.Text
            End If
            gMeasurementUnit2(3) = lblUnit2A.Text

            If cbxDensityUnit3.Enabled Then
                lblUnit3A.Text = cbxDensityUnitOther.Text
                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = lblUnit3A.Text
            Else
                lblUnit3A.Text = cbxMeasurement3.Text   '2011.04.18
                isType = cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*"
                If isType Then lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                isType = cbxMeasurement3.Text Like "*Mass*"
                If isType Then lblUnit3A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                isType = cbxMeasurement3.Text Like "Bulk Solids Flow"
                If isType Then lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement3.Text = "Temperature" Then lblUnit3A.Text = cbxTempUnit.Text
                If cbxMeasurement3.Text = "Velocity" Then lblUnit3A.Text = cbxVelocityUnit.Text
                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = lblUnit3A.Text
            End If
            gMeasurementUnit3(3) = lblUnit3A.Text

            If cbxDensityUnit4.Enabled Then
                lblUnit4A.Text = cbxDensityUnitOther.Text
                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = lblUnit4A.Text
            Else
                lblUnit4A.Text = cbxMeasurement4.Text   '2011.04.18
                isType = cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*"
                If isType Then lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                isType = cbxMeasurement4.Text Like "*Mass*"
                If isType Then lblUnit4A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                isType = cbxMeasurement4.Text Like "Bulk Solids Flow"
                If isType Then lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement4.Text = "Temperature" Then lblUnit4A.Text = cbxTempUnit.Text
                If cbxMeasurement4.Text = "Velocity" Then lblUnit4A.Text = cbxVelocityUnit.Text
                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = lblUnit4A.Text
            End If
            gMeasurementUnit4(3) = lblUnit4A.Text

            ' Measurement 1's label and globals are set again after measurements 2 to 4. In the
            ' Else path the label is restored from gMeasurementUnit1(3), which is the text stored
            ' just above, so the label built earlier stays the same.
            If cbxDensityUnit.Enabled Then

                lblUnit1A.Text = cbxDensityUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1A.Text
            Else

                lblUnit1A.Text = gMeasurementUnit1(3)
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1A.Text

            End If

        End If
    End Sub
    ''' <summary>
    ''' Maps a decimal count from 0 to 4 to a Format pattern with that many digits, rounding the
    ''' value. For example, 3.14159 with 3 gives "3.142". For any other count no Case matches and
    ''' the function returns Nothing, so the text box it feeds is left empty.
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
    End Function '2011.05.14
    ''' <summary>
    ''' Reads the hold types and hold values. On Error GoTo sends any exception to ReadFailed, which
    ''' beeps and resets the cursor but does not enable btnSubmitAction. The button is enabled only
    ''' when both reads finish without an exception.
    ''' </summary>
    Private Sub RefreshAction()
        On Error GoTo ReadFailed

        Me.Cursor = Cursors.WaitCursor
        'Hold Type
        If MDINGN.ModbusRead(2351, 4, 3, gInttype, gSwapByte) Then    '005/348 Third Cmd for Application
            ' Registers 2351 and 4501 are the blocks that btnSubmitAction_Click writes, so this
            ' refresh shows what the last submit stored.
            cbxHoldDensity.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHoldFlow.SelectedIndex = gIntValStruc.IntVal(1)
            cbxHoldMass.SelectedIndex = gIntValStruc.IntVal(2)
            cbxHoldTemp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' The hold values are converted straight to text rather than passed through ShowDecimal,
        ' so they are not rounded to a decimal count.
        If MDINGN.ModbusRead(4501, 4, 3, gRealtype, gSwapByte) Then    '009/348
            'Hold Value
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
    ''' Requires the engineer password. All four hold values must also be numeric; And evaluates
    ''' every test, and any non-numeric box stops the method with a beep before anything is written.
    ''' The reads share these same buffers, so each buffer is loaded immediately before its write.
    ''' </summary>
    Private Sub btnSubmitAction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmitAction.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then Exit Sub 'Engineer password
        If Not (IsNumeric(txtHoldDensity.Text) And IsNumeric(txtHoldFlow.Text) And IsNumeric(txtHoldMass.Text) And IsNumeric(txtHoldTemp.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        'Hold
        gIntValStruc.IntVal(0) = cbxHoldDensity.SelectedIndex
        ' A combo with no selection has SelectedIndex -1, and that value is written as it stands.
        gIntValStruc.IntVal(1) = cbxHoldFlow.SelectedIndex
        gIntValStruc.IntVal(2) = cbxHoldMass.SelectedIndex
        gIntValStruc.IntVal(3) = cbxHoldTemp.SelectedIndex

        If MDINGN.ModbusWrite(2351, 4, 16, gInttype, gSwapByte) Then    'Preset Multiple Registers(0x10) at address 2351
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        'Hold Values
        gRealValStruc.RealVal(0) = CType(txtHoldDensity.Text, Single)
        ' CType converts the text using the current culture, the same culture that IsNumeric used
        ' when it accepted the text.
        gRealValStruc.RealVal(1) = CType(txtHoldFlow.Text, Single)
        gRealValStruc.RealVal(2) = CType(txtHoldMass.Text, Single)
        gRealValStruc.RealVal(3) = CType(txtHoldTemp.Text, Single)

        If MDINGN.ModbusWrite(4501, 4, 16, gRealtype, gSwapByte) Then    'Preset Multiple Registers(0x10) at address 4501
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' WriteFlash runs only after both writes return True. A failed type write also skips the
        ' value write, so neither half is saved to flash.
        Me.Cursor = Cursors.WaitCursor
        'Write FLash
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any of the three current outputs enables the 4 and 20 reading boxes, and "None" disables
    ''' them. Any other text leaves them as they are.
    ''' </summary>
    Private Sub cbxMea1OutputSelection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxMea1OutputSelection.SelectedIndexChanged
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
    ''' RefreshOne runs first, then RefreshAction after a 10 ms pause. RefreshAction is what enables
    ''' btnSubmitAction once its reads succeed.
    ''' </summary>
    Private Sub btnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshData.Click
        RefreshOne()
        System.Threading.Thread.Sleep(10)
        RefreshAction()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        AutoRefresh()
    End Sub
    ''' <summary>
    ''' If MDINGN has no active MDI child, the form disposes itself, clears gRefresh and stops
    ''' Timer3. If gRefresh is False, only the timer is stopped. Otherwise one polling cycle runs.
    ''' Nothing in this file enables Timer3 again.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        If MDINGN.ActiveMdiChild Is Nothing Then
            Me.Dispose()
            gRefresh = False
            Timer3.Enabled = False
        Else
            If Not gRefresh Then
                Timer3.Enabled = False
            Else
                RefreshOne1()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs a shorter cycle: the value at 4155, the decimal counts, the four live values and the
    ''' high voltage status. gRefresh is checked at the start and between reads, so clearing it ends
    ''' the cycle at the next check.
    ''' </summary>
    Private Sub RefreshOne1()
        On Error Resume Next
        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim uiD1 As Integer
        Dim uiD2 As Integer
        Dim uiD3 As Integer
        Dim uiD4 As Integer
        Dim ulRead As ULong
        ' Only when this first read fails is the serial port closed, paused for 100 ms and opened
        ' again before the tick gives up. Later failures only beep.
        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then   '004/349
            ulRead = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            MDINGN.MySerialPort.Close()
            System.Threading.Thread.Sleep(100)
            MDINGN.MySerialPort.Open()
            Exit Sub
        End If
        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then '012-013/369 Fifth Cmd for Measurements(first application read 1-4,M1-4; second read 8-11,M1-4;third write 1-4,default M1-M4)
            uiD1 = gIntValStruc.IntVal(0)
            uiD2 = gIntValStruc.IntVal(1)
            uiD3 = gIntValStruc.IntVal(2)
            uiD4 = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then    '006/349
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), uiD1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), uiD2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), uiD3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), uiD4)
            ' When gHistLog is set, Log2 receives ulRead followed by the four raw values, not the
            ' rounded ones, separated by ", ". For example, "1500, 1.25, 20, 3.5, 0".
            If gHistLog Then
                Log2(ulRead & ", " & gRealValStruc.RealVal(0) & ", " & gRealValStruc.RealVal(1) & ", " & gRealValStruc.RealVal(2) & ", " & gRealValStruc.RealVal(3))
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Uses the same &H400 bit test as RefreshOneA, so both refresh paths keep gHVStable and
        ' the label in step.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then    '004/027
            If (gUnsignLongValStruc.LongVal(0) And &H400) Then
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
