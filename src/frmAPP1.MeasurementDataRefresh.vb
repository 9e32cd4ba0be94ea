' Reads instrument settings and live readings through MDINGN.ModbusRead and copies each result
' into this form's combo boxes, text boxes and labels. After each successful read, the code takes
' the values from the shared structures gIntValStruc, gRealValStruc or gUnsignLongValStruc, so
' each result is used before the next read overwrites it. RefreshOneA does the full load and then
' works out a unit label for each of four measurements, keeping them in global arrays.
' RefreshAction loads the four hold settings and only then enables btnSubmitAction, whose handler
' writes them back and calls WriteFlash. Timer3 drives AutoRefresh, which runs the lighter
' RefreshOne1 poll while gRefresh stays set.
Imports System.Threading
Imports Nini.Config
Imports System.Windows.Forms.DataVisualization
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With On Error Resume Next, a runtime error such as an out-of-range SelectedIndex skips only
    ''' that line. A failed Modbus read beeps, restores the cursor and leaves, so the controls
    ''' filled by later reads keep their old contents.
    ''' </summary>
    Private Sub RefreshOneA()
        On Error Resume Next

        ReadAdditionalMeas()

        Me.Cursor = Cursors.WaitCursor

        Thread.Sleep(10)
        ' Reads 14 integers starting at 2121. Indexes 0–10 and 13 go to the combo boxes in order.
        ' Indexes 11 and 12 are read but not used here.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) = True Then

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

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then

            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Decimal-place counts for the four measurements. They must be read before the values at
        ' 4021, because ShowDecimal needs them to format those values.
        Dim dP1, dP2, dP3, dP4 As Integer
        Dim isVolume As Boolean
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then
            dP1 = gIntValStruc.IntVal(0)
            dP2 = gIntValStruc.IntVal(1)
            dP3 = gIntValStruc.IntVal(2)
            dP4 = gIntValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Four real values, each formatted with its own count. For example, RealVal(0) = 12.3456
        ' with dP1 = 2 shows "12.35".
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then

            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), dP1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), dP2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), dP3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), dP4)


        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) = True Then

            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then

            ' And 1024 keeps only bit 10. Any nonzero result counts as True. For example, 1536
            ' (1024 + 512) gives stable and 512 gives not stable. The shared flag gHVStable
            ' follows the label.
            If gUnsignLongValStruc.LongVal(0) And 1024 Then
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


        ' gApp is 1-based, hence gApp - 1. For a level application the units come from
        ' ReadLevelUnit through gMeasurementUnit1–4, and the unit derivation below is skipped.
        If gApplication(gApp - 1) = LEVEL Then ' level sensor only
            Call ReadLevelUnit(gApp, Me)
            lblUnit1A.Text = gMeasurementUnit1(0)
            lblUnit2A.Text = gMeasurementUnit2(0)
            lblUnit3A.Text = gMeasurementUnit3(0)
            lblUnit4A.Text = gMeasurementUnit4(0)
            Exit Sub
        End If


        ' An enabled density-unit box decides unit 1 directly. Otherwise the text starts as the
        ' primary measurement name and is replaced when it names a flow or mass quantity.
        If cbxDensityUnit.Enabled = True Then
            lblUnit1A.Text = cbxDensityUnit.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1A.Text
        Else
            lblUnit1A.Text = cbxPrimary.Text
            lblCALUnit.Text = lblUnit1A.Text
            lblSTDUnit.Text = lblUnit1A.Text
            ' The two calibration labels get a fixed g/cc only when STD_CAL_InUSU is False.
            ' Otherwise they keep their current text.
            If Variables.STD_CAL_InUSU = False Then
                lblCAL1Unit.Text = "g/cc"
                lblCAL2Unit.Text = "g/cc"
            End If


            ' The Mass test runs after the Volume test, so a name matching both ends with the mass
            ' units. For example, a flow volume unit "m3" and time unit "h" give "m3/h".
            isVolume = cbxPrimary.Text Like "*Volume*"
            If isVolume = True Then
                lblUnit1A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            isVolume = cbxPrimary.Text Like "*Mass*"
            If isVolume = True Then
                lblUnit1A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1A.Text
        End If

        ' gMeasurementUnit1(0) keeps this derived unit so the final step of this method can put it
        ' back on label 1.
        gMeasurementUnit1(0) = lblUnit1A.Text

        ' Measurements 2–4 follow the same pattern. An enabled box selects the shared
        ' cbxDensityUnitOther text; otherwise later matches override earlier ones. "*Situ*" counts
        ' as volume flow, and exact "Temperature" and "Velocity" names take the temperature or
        ' velocity unit.
        If cbxDensityUnit2.Enabled = True Then
            lblUnit2A.Text = cbxDensityUnitOther.Text
            gM2type1(0) = cbxMeasurement2.Text
            gM2Unit1(0) = lblUnit2A.Text
        Else
            lblUnit2A.Text = cbxMeasurement2.Text
            isVolume = cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*"
            If isVolume = True Then
                lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            isVolume = cbxMeasurement2.Text Like "*Mass*"
            If isVolume = True Then
                lblUnit2A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            ' The pattern has no wildcards, so it matches only the exact text "Bulk Solids Flow".
            isVolume = cbxMeasurement2.Text Like "Bulk Solids Flow"
            If isVolume = True Then
                lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement2.Text = "Temperature" Then
                lblUnit2A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement2.Text = "Velocity" Then
                lblUnit2A.Text = cbxVelocityUnit.Text
            End If
            gM2type1(0) = cbxMeasurement2.Text
            gM2Unit1(0) = lblUnit2A.Text
        End If

        ' Each measurement's type and unit go to gMNtype1(0) and gMNUnit1(0), and the unit alone
        ' goes to gMeasurementUnitN(0).
        gMeasurementUnit2(0) = lblUnit2A.Text

        If cbxDensityUnit3.Enabled = True Then
            lblUnit3A.Text = cbxDensityUnitOther.Text
            gM3type1(0) = cbxMeasurement3.Text
            gM3Unit1(0) = lblUnit3A.Text
        Else
            lblUnit3A.Text = cbxMeasurement3.Text
            isVolume = cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*"
            If isVolume = True Then
                lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            isVolume = cbxMeasurement3.Text Like "*Mass*"
            If isVolume = True Then
                lblUnit3A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            isVolume = cbxMeasurement3.Text Like "Bulk Solids Flow"
            If isVolume = True Then
                lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement3.Text = "Temperature" Then
                lblUnit3A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement3.Text = "Velocity" Then
                lblUnit3A.Text = cbxVelocityUnit.Text
            End If
            gM3type1(0) = cbxMeasurement3.Text
            gM3Unit1(0) = lblUnit3A.Text
        End If

        gMeasurementUnit3(0) = lblUnit3A.Text

        If cbxDensityUnit4.Enabled = True Then
            lblUnit4A.Text = cbxDensityUnitOther.Text
            gM4type1(0) = cbxMeasurement4.Text
            gM4Unit1(0) = lblUnit4A.Text
        Else
            lblUnit4A.Text = cbxMeasurement4.Text
            isVolume = cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*"
            If isVolume = True Then
                lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            isVolume = cbxMeasurement4.Text Like "*Mass*"
            If isVolume = True Then
                lblUnit4A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            isVolume = cbxMeasurement4.Text Like "Bulk Solids Flow"
            If isVolume = True Then
                lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement4.Text = "Temperature" Then
                lblUnit4A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement4.Text = "Velocity" Then
                lblUnit4A.Text = cbxVelocityUnit.Text
            End If
            gM4type1(0) = cbxMeasurement4.Text
            gM4Unit1(0) = lblUnit4A.Text
        End If

        gMeasurementUnit4(0) = lblUnit4A.Text
        ' This resets label 1 after the other three are done. In the Else branch it restores the
        ' unit derived above and kept in gMeasurementUnit1(0).
        If cbxDensityUnit.Enabled = True Then
            lblUnit1A.Text = cbxDensityUnit.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1A.Text
        Else
            lblUnit1A.Text = gMeasurementUnit1(0)
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1A.Text
        End If


    End Sub

    ''' <summary>
    ''' Values 0–4 of dPlace pick a format, and Format rounds to that many places: 3.14159 with 3
    ''' gives "3.142". Any other value matches no Case, so the function returns Nothing and the text
    ''' box shows empty.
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
    ''' Uses On Error GoTo rather than Resume Next, so any runtime error jumps straight to
    ''' ReadFailed. btnSubmitAction is enabled only when both reads succeed, so the button becomes
    ''' usable only after the hold values have been loaded.
    ''' </summary>
    Private Sub RefreshAction()

        On Error GoTo ReadFailed

        Me.Cursor = Cursors.WaitCursor


        If MDINGN.ModbusRead(2351, 4, 3, gInttype, gSwapByte) = True Then

            cbxHoldDensity.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHoldFlow.SelectedIndex = gIntValStruc.IntVal(1)
            cbxHoldMass.SelectedIndex = gIntValStruc.IntVal(2)
            cbxHoldTemp.SelectedIndex = gIntValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4501, 4, 3, gRealtype, gSwapByte) = True Then

            ' The Single values are converted to text implicitly, without the decimal-place
            ' formatting used for the measurement values.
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

' Reached only through an error, since the success path exits just above.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Requires the engineering password first. All four text boxes are checked as numeric before
    ''' anything is sent. The integer selections are written to 2351, then the real values to 4501,
    ''' the same addresses RefreshAction reads. A failed integer write means the real values are
    ''' never written.
    ''' </summary>
    Private Sub btnSubmitAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAction.Click

        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' And does not short-circuit, so all four IsNumeric checks run every time. One failing box
        ' is enough to stop the submit.
        If Not (IsNumeric(txtHoldDensity.Text) And IsNumeric(txtHoldFlow.Text) And IsNumeric(txtHoldMass.Text) And IsNumeric(txtHoldTemp.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A combo box with no selection has SelectedIndex -1, and that value is sent unchanged.
        gIntValStruc.IntVal(0) = cbxHoldDensity.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHoldFlow.SelectedIndex
        gIntValStruc.IntVal(2) = cbxHoldMass.SelectedIndex
        gIntValStruc.IntVal(3) = cbxHoldTemp.SelectedIndex


        If MDINGN.ModbusWrite(2351, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)

        ' Text is converted to Single implicitly. Each box was checked as numeric before any
        ' write was sent.
        gRealValStruc.RealVal(0) = txtHoldDensity.Text
        gRealValStruc.RealVal(1) = txtHoldFlow.Text
        gRealValStruc.RealVal(2) = txtHoldMass.Text
        gRealValStruc.RealVal(3) = txtHoldTemp.Text

        If MDINGN.ModbusWrite(4501, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor


        ' Runs only after both writes succeed, so a partial write never reaches WriteFlash.
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default


    End Sub


    ''' <summary>
    ''' Any of the three current outputs enables both reading boxes for measurement 1, and "None"
    ''' disables them. Any other text leaves their state unchanged.
    ''' </summary>
    Private Sub cbxMea1OutputSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMea1OutputSelection.SelectedIndexChanged
        Dim whichMeaSelection As String
        whichMeaSelection = cbxMea1OutputSelection.Text
        Select Case whichMeaSelection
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
    ''' Runs RefreshOne and then, after a short pause, RefreshAction, which also reloads the hold
    ''' settings.
    ''' </summary>
    Private Sub btnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshData.Click
        RefreshOne()
        Thread.Sleep(10)
        RefreshAction()
    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        AutoRefresh()

    End Sub

    ''' <summary>
    ''' If MDINGN has no active MDI child, this form disposes itself, clears gRefresh and stops
    ''' Timer3. Clearing gRefresh elsewhere also stops the timer on the next tick.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next

        If MDINGN.ActiveMdiChild Is Nothing Then
            Me.Dispose()
            gRefresh = False
            Timer3.Enabled = False
            Exit Sub
        End If

        If Not gRefresh Then
            Timer3.Enabled = False
            Exit Sub
        End If

        RefreshOne1()

    End Sub
    ''' <summary>
    ''' gRefresh is checked again between reads, so clearing it stops a poll partway through. The
    ''' code read first at 4155 is used only in the history log line.
    ''' </summary>
    Private Sub RefreshOne1()
        On Error Resume Next

        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim dP1, dP2, dP3, dP4 As Integer
        Dim mCode As ULong

        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) = True Then

            mCode = gUnsignLongValStruc.LongVal(0)

        Else
            ' Only a failure of this first read closes the serial port and, after 100 ms, reopens
            ' it. Later failures in the poll only beep and exit.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            MDINGN.MySerialPort.Close()
            Thread.Sleep(100)
            MDINGN.MySerialPort.Open()

            Exit Sub
        End If

        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then
            dP1 = gIntValStruc.IntVal(0)
            dP2 = gIntValStruc.IntVal(1)
            dP3 = gIntValStruc.IntVal(2)
            dP4 = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then

            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), dP1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), dP2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), dP3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), dP4)
            ' The log gets the raw, unformatted values separated by commas. For example, code 5
            ' with readings 1.2, 3.4, 5.6 and 7.8 gives "5, 1.2, 3.4, 5.6, 7.8".
            If gHistLog = True Then
                Call Log2(CStr(mCode) & ", " & CStr(gRealValStruc.RealVal(0)) & ", " & CStr(gRealValStruc.RealVal(1)) & ", " & CStr(gRealValStruc.RealVal(2)) & ", " & CStr(gRealValStruc.RealVal(3)))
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

        Thread.Sleep(10)
        ' Uses the same bit-10 test as RefreshOneA, so both refresh paths set gHVStable and the
        ' label the same way.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then

            If gUnsignLongValStruc.LongVal(0) And 1024 Then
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


End Class
