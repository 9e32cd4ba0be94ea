' Reads the gauge's input configuration, measurement selections, live values and high-voltage
' status over Modbus into this setup form's controls, and writes input units and calibration
' tables back. Every exchange goes through MDINGN.ModbusRead or MDINGN.ModbusWrite, and values
' pass through the shared gIntValStruc.IntVal and gRealValStruc.RealVal buffers: a write fills the
' buffer first, and a read's buffer is consumed as soon as the call returns True. Each submit
' handler passes MDINGN.CheckEngPassword, checks its text input, performs its writes in order and
' calls MDINGN.WriteFlash only after all of them succeed. Tab changes pick which read routine
' runs, and RefreshOne turns the read selections into unit labels and the shared slot 3 of the gM
' arrays.
Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

#Region "3.7.0 Buttons"


#End Region


#Region "3.7.0 Functions"

    ''' <summary>
    ''' Refreshes the selection texts, the input and unit combo boxes, the four measurement values
    ''' and the high-voltage status, then derives the unit label for each of the four measurements.
    ''' The reads run in a fixed order. The unit labels come last because they are built from the
    ''' combo box text that the reads have just selected.
    ''' </summary>
    Private Sub RefreshOne()
        ' With Resume Next, a runtime error is skipped and the next line runs. For example, a
        ' device index outside a combo box's item range makes setting SelectedIndex throw; that
        ' one assignment is lost and the combo box keeps its old selection.
        On Error Resume Next

        ReadAdditionalMeas()

        ' gApp is one-based, so slot gApp - 1 of gApplication is checked. In the LEVEL
        ' application, all four selection boxes show the fixed text "Level" instead of the
        ' measurement combo boxes.
        If gApplication(gApp - 1) = LEVEL Then
            txtSelectionM1.Text = "Level"
            txtSelectionM2.Text = "Level"
            txtSelectionM3.Text = "Level"
            txtSelectionM4.Text = "Level"
        Else
            txtSelectionM1.Text = cbxPrimary.Text
            txtSelectionM2.Text = cbxMeasurement2.Text
            txtSelectionM3.Text = cbxMeasurement3.Text
            txtSelectionM4.Text = cbxMeasurement4.Text
        End If

        Threading.Thread.Sleep(10)
        ' The block holds 14 integers. Entries 0 to 10 map to the combo boxes in order, 11 and 12
        ' are not used here, and entry 13 is the velocity unit.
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
            ' A failed read beeps, restores the cursor and leaves the method. Every later read and
            ' the whole unit-label step are skipped, so those controls keep their previous
            ' contents.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then
            ' Each value is shown with four decimals, so 12.3456789 is displayed as 12.3457.
            txtMea1Value.Text = Format(gRealValStruc.RealVal(0), "0.0000")
            txtMea2Value.Text = Format(gRealValStruc.RealVal(1), "0.0000")
            txtMea3Value.Text = Format(gRealValStruc.RealVal(2), "0.0000")
            txtMea4Value.Text = Format(gRealValStruc.RealVal(3), "0.0000")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) = True Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then
            ' The If treats any nonzero result of the mask as True. A status of 1025 masks to 1024
            ' and counts as stable; 1023 masks to 0 and counts as not stable. The shared
            ' GlobalVar.gHVStable flag is updated together with the label.
            If gUnsignLongValStruc.LongVal(0) And 1024 Then
                GlobalVar.gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                GlobalVar.gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        ' In the LEVEL application, ReadLevelUnit fills the gMeasurementUnit arrays and the labels
        ' copy slot 3. Otherwise each unit is derived below from the form's own combo boxes and
        ' stored back into slot 3 of the matching gMeasurementUnit, gM type and gM unit arrays.
        If gApplication(gApp - 1) = LEVEL Then
            ReadLevelUnit(gApp, Me)
            lblUnit1.Text = gMeasurementUnit1(3)
            lblUnit2.Text = gMeasurementUnit2(3)
            lblUnit3.Text = gMeasurementUnit3(3)
            lblUnit4.Text = gMeasurementUnit4(3)
        Else
            ' An enabled density unit box means measurement 1 shows that density unit. Otherwise
            ' the label starts as the measurement name and is replaced when a pattern below
            ' matches.
            If cbxDensityUnit.Enabled = True Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1.Text
            Else
                lblUnit1.Text = cbxPrimary.Text
                ' Like with surrounding asterisks matches the text anywhere in the name. The
                ' checks run in sequence, so the last matching pattern wins: a name containing
                ' both Volume and Mass gets the mass unit. With volume unit "gal" and time unit
                ' "min", the label becomes "gal/min".
                If cbxPrimary.Text Like "*Volume*" = True Then lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxPrimary.Text Like "*Mass*" = True Then lblUnit1.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                ' Without wildcards, this Like matches only the exact text "Bulk Solids Flow".
                If cbxPrimary.Text Like "Bulk Solids Flow" = True Then lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1.Text
            End If
            gMeasurementUnit1(3) = lblUnit1.Text

            ' Measurements 2 to 4 decide by their own density unit boxes, cbxDensityUnit2, 3 and
            ' 4, but all three show the shared cbxDensityUnitOther text.
            If cbxDensityUnit2.Enabled = True Then
                lblUnit2.Text = cbxDensityUnitOther.Text
                gM2type1(3) = cbxMeasurement2.Text
                gM2Unit1(3) = lblUnit2.Text
            Else
                lblUnit2.Text = cbxMeasurement2.Text
                ' Unlike measurement 1, names containing "Situ" also take the flow volume/time
                ' unit. Temperature and Velocity are exact-name matches checked last, so they take
                ' precedence over the earlier pattern matches.
                If cbxMeasurement2.Text Like "*Volume*" = True Or cbxMeasurement2.Text Like "*Situ*" = True Then lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement2.Text Like "*Mass*" = True Then lblUnit2.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                If cbxMeasurement2.Text Like "Bulk Solids Flow" = True Then lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement2.Text = "Temperature" Then lblUnit2.Text = cbxTempUnit.Text
                If cbxMeasurement2.Text = "Velocity" Then lblUnit2.Text = cbxVelocityUnit.Text
                gM2type1(3) = cbxMeasurement2.Text
                gM2Unit1(3) = lblUnit2.Text
            End If
            gMeasurementUnit2(3) = lblUnit2.Text

            If cbxDensityUnit3.Enabled = True Then
                lblUnit3.Text = cbxDensityUnitOther.Text
                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = lblUnit3.Text
            Else
                lblUnit3.Text = cbxMeasurement3.Text
                If cbxMeasurement3.Text Like "*Volume*" = True Or cbxMeasurement3.Text Like "*Situ*" = True Then lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement3.Text Like "*Mass*" = True Then lblUnit3.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                If cbxMeasurement3.Text Like "Bulk Solids Flow" = True Then lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement3.Text = "Temperature" Then lblUnit3.Text = cbxTempUnit.Text
                If cbxMeasurement3.Text = "Velocity" Then lblUnit3.Text = cbxVelocityUnit.Text
                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = lblUnit3.Text
            End If
            gMeasurementUnit3(3) = lblUnit3.Text

            If cbxDensityUnit4.Enabled = True Then
                lblUnit4.Text = cbxDensityUnitOther.Text
                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = lblUnit4.Text
            Else
                lblUnit4.Text = cbxMeasurement4.Text
                If cbxMeasurement4.Text Like "*Volume*" = True Or cbxMeasurement4.Text Like "*Situ*" = True Then lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement4.Text Like "*Mass*" = True Then lblUnit4.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                If cbxMeasurement4.Text Like "Bulk Solids Flow" = True Then lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                If cbxMeasurement4.Text = "Temperature" Then lblUnit4.Text = cbxTempUnit.Text
                If cbxMeasurement4.Text = "Velocity" Then lblUnit4.Text = cbxVelocityUnit.Text
                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = lblUnit4.Text
            End If
            gMeasurementUnit4(3) = lblUnit4.Text


            ' Sets unit 1 and its gM1 slots once more after units 2 to 4. In the Else branch, the
            ' label takes the text stored in gMeasurementUnit1(3) above.
            If cbxDensityUnit.Enabled = True Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1.Text
            Else
                lblUnit1.Text = gMeasurementUnit1(3)
                gM1type1(3) = cbxPrimary.Text
                gM1Unit1(3) = lblUnit1.Text
            End If

        End If


    End Sub

    ''' <summary>
    ''' Switches between two polling sources. When checked, the MDINGN top timer stops, Timer3 runs
    ''' every 2000 ms (2 seconds), the refresh flag is set and RefreshOne1 runs once at once. When
    ''' unchecked, Timer3 stops, GlobalVar.gRefresh is cleared and the top timer resumes.
    ''' </summary>
    Private Sub chkAutot_Click(sender As Object, e As EventArgs) Handles chkAutoT.Click
        On Error Resume Next

        If chkAutoT.Checked = True Then
            MDINGN.RunTopTimer.Enabled = False
            Timer3.Interval = 2000
            Timer3.Enabled = True
            gRefresh = True
            RefreshOne1()
        Else
            Timer3.Enabled = False
            GlobalVar.gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
            ' The interval is reset to 2000 ms even while Timer3 is disabled, so the next enable
            ' starts from the same period.
            Timer3.Interval = 2000
        End If

    End Sub

    ''' <summary>
    ''' Each tab loads its own data from the device only when it is selected. Switching tabs is
    ''' therefore what refreshes that tab's controls.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged

        If TabControl2.SelectedTab Is Me.TabDensitySetup Then
            Call ReadOnce()
        ElseIf TabControl2.SelectedTab Is Me.TabInputConfig Then
            Call ReadInputConfig()
        ElseIf TabControl2.SelectedTab Is Me.TabTempComp Then
            Call ReadTempComp()
        ElseIf TabControl2.SelectedTab Is Me.TabAdditionMeas Then
            ' FreahFlag is True only while ReadAdditionalMeas and ReadOtherUnit run for this tab,
            ' and it is cleared right after them.
            FreahFlag = True
            ReadAdditionalMeas()
            ReadOtherUnit()
            FreahFlag = False
        ElseIf TabControl2.SelectedTab Is Me.TabGeneral Then
            Call ReadGeneral()
        ElseIf TabControl2.SelectedTab Is Me.TabLevelSetup Then
            Call ReadlevelSetup()
        End If

    End Sub

    ''' <summary>
    ''' Sends the two density calibration points and the slope. The engineering password gates the
    ''' whole handler; if it fails, nothing is checked or written.
    ''' </summary>
    Private Sub btnCALDataP_Click(sender As Object, e As EventArgs) Handles btnCALDataP.Click
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub

        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' The slot order must match the gauge layout from 4281: density, STD ratio and count for
        ' point 1, the same three for point 2, then the slope. A text box that CSng cannot convert
        ' stops the submit before anything is sent.
        If Not (IsNumeric(txtCALDensityP1.Text) AndAlso IsNumeric(txtCALSTDRatioP1.Text) AndAlso IsNumeric(txtCountP1.Text) AndAlso _
                IsNumeric(txtCALDensityP2.Text) AndAlso IsNumeric(txtCALSTDRatioP2.Text) AndAlso IsNumeric(txtCountP2.Text) AndAlso _
                IsNumeric(txtDensitySlope.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gRealValStruc.RealVal(0) = CSng(txtCALDensityP1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCALSTDRatioP1.Text)
        gRealValStruc.RealVal(2) = CSng(txtCountP1.Text)
        gRealValStruc.RealVal(3) = CSng(txtCALDensityP2.Text)
        gRealValStruc.RealVal(4) = CSng(txtCALSTDRatioP2.Text)
        gRealValStruc.RealVal(5) = CSng(txtCountP2.Text)
        gRealValStruc.RealVal(6) = CSng(txtDensitySlope.Text)
        ' Seven single-precision values go out from RealVal(0) to RealVal(6). If the write fails,
        ' the handler beeps and WriteFlash is not called.
        If MDINGN.ModbusWrite(4281, 7, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only after the calibration write has returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends the ten-point B calibration table behind the same engineering password check as the
    ''' density points.
    ''' </summary>
    Private Sub btnCALDataB_Click(sender As Object, e As EventArgs) Handles btnCALDataB.Click
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub

        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' There are ten points, each sent as a B value followed by its STD ratio. Point n goes to
        ' RealVal(2n-2) and RealVal(2n-1), so point 3 goes to 4 and 5, giving 20 values from 4295.
        ' A text box that CSng cannot convert stops the submit before anything is sent.
        If Not (IsNumeric(txtCALB1.Text) AndAlso IsNumeric(txtCALSTDRatioB1.Text) AndAlso IsNumeric(txtCALB2.Text) AndAlso IsNumeric(txtCALSTDRatioB2.Text) AndAlso _
                IsNumeric(txtCALB3.Text) AndAlso IsNumeric(txtCALSTDRatioB3.Text) AndAlso IsNumeric(txtCALB4.Text) AndAlso IsNumeric(txtCALSTDRatioB4.Text) AndAlso _
                IsNumeric(txtCALB5.Text) AndAlso IsNumeric(txtCALSTDRatioB5.Text) AndAlso IsNumeric(txtCALB6.Text) AndAlso IsNumeric(txtCALSTDRatioB6.Text) AndAlso _
                IsNumeric(txtCALB7.Text) AndAlso IsNumeric(txtCALSTDRatioB7.Text) AndAlso IsNumeric(txtCALB8.Text) AndAlso IsNumeric(txtCALSTDRatioB8.Text) AndAlso _
                IsNumeric(txtCALB9.Text) AndAlso IsNumeric(txtCALSTDRatioB9.Text) AndAlso IsNumeric(txtCALB10.Text) AndAlso IsNumeric(txtCALSTDRatioB10.Text)) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gRealValStruc.RealVal(0) = CSng(txtCALB1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCALSTDRatioB1.Text)
        gRealValStruc.RealVal(2) = CSng(txtCALB2.Text)
        gRealValStruc.RealVal(3) = CSng(txtCALSTDRatioB2.Text)
        gRealValStruc.RealVal(4) = CSng(txtCALB3.Text)
        gRealValStruc.RealVal(5) = CSng(txtCALSTDRatioB3.Text)
        gRealValStruc.RealVal(6) = CSng(txtCALB4.Text)
        gRealValStruc.RealVal(7) = CSng(txtCALSTDRatioB4.Text)
        gRealValStruc.RealVal(8) = CSng(txtCALB5.Text)
        gRealValStruc.RealVal(9) = CSng(txtCALSTDRatioB5.Text)
        gRealValStruc.RealVal(10) = CSng(txtCALB6.Text)
        gRealValStruc.RealVal(11) = CSng(txtCALSTDRatioB6.Text)
        gRealValStruc.RealVal(12) = CSng(txtCALB7.Text)
        gRealValStruc.RealVal(13) = CSng(txtCALSTDRatioB7.Text)
        gRealValStruc.RealVal(14) = CSng(txtCALB8.Text)
        gRealValStruc.RealVal(15) = CSng(txtCALSTDRatioB8.Text)
        gRealValStruc.RealVal(16) = CSng(txtCALB9.Text)
        gRealValStruc.RealVal(17) = CSng(txtCALSTDRatioB9.Text)
        gRealValStruc.RealVal(18) = CSng(txtCALB10.Text)
        gRealValStruc.RealVal(19) = CSng(txtCALSTDRatioB10.Text)

        ' If the 20-value write fails, the handler beeps and the flash step is skipped.
        If MDINGN.ModbusWrite(4295, 20, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Reached only after the table write succeeds.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the Input Configuration tab. On success it enables btnSubmitDet1, so the submit can
    ''' only be used after one complete, successful read.
    ''' </summary>
    Private Sub ReadInputConfig()
        ' Any runtime error, such as an out-of-range SelectedIndex, jumps to ReadFailed. Unlike
        ' RefreshOne, an error here stops the remaining reads instead of skipping one line.
        On Error GoTo ReadFailed

        Me.Cursor = Cursors.WaitCursor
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

        ' DoEvents lets the form process pending messages, such as repainting the combo boxes just
        ' set, before the next request.
        Application.DoEvents()
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2066, 1, 3, gInttype, gSwapByte) = True Then
            cbxBulkSolidsFlowUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4157, 1, 3, gRealtype, gSwapByte) = True Then
            ' The single value is converted implicitly to text with no fixed format, unlike the
            ' four-decimal values in RefreshOne.
            txtBulkDensityValue.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) = True Then
            txtRTDTemp.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
            ' Code 0 shows °F and code 1 shows °C. Any other code leaves the label unchanged.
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
        ' Enabled only here, after all five reads succeed. An early exit or a jump to ReadFailed
        ' leaves the button as it was.
        btnSubmitDet1.Enabled = True
        Exit Sub

' Beeps and restores the cursor. btnSubmitDet1 is not enabled on this path.
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the input configuration back in four steps: eleven unit and input indexes, the
    ''' velocity unit, the bulk solids flow unit, then the bulk density. Each write runs only if the
    ''' previous one succeeded. A failure part way leaves the earlier writes in the device, and this
    ''' method does not undo them.
    ''' </summary>
    Private Sub btnSubmitDet1_Click_1(sender As Object, e As EventArgs) Handles btnSubmitDet1.Click
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub

        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' A bulk density that CSng cannot convert stops the submit before anything is sent.
        If Not IsNumeric(txtBulkDensityValue.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A combo box with no selection gives -1, and that value is written as is.
        gIntValStruc.IntVal(0) = cbxDensityInput.SelectedIndex
        gIntValStruc.IntVal(1) = cbxTempInput.SelectedIndex
        gIntValStruc.IntVal(2) = cbxPressureInput.SelectedIndex
        gIntValStruc.IntVal(3) = cbxFlowInput.SelectedIndex
        gIntValStruc.IntVal(4) = cbxFlowVolumeUnit.SelectedIndex
        gIntValStruc.IntVal(5) = cbxFlowTimeUnit.SelectedIndex
        gIntValStruc.IntVal(6) = cbxMassVolumeUnit.SelectedIndex
        gIntValStruc.IntVal(7) = cbxMassTimeUnit.SelectedIndex
        gIntValStruc.IntVal(8) = cbxTempUnit.SelectedIndex
        gIntValStruc.IntVal(9) = cbxDensityUnitOther.SelectedIndex
        gIntValStruc.IntVal(10) = cbxPressUnit.SelectedIndex

        ' Only entries 0 to 10 are written here. The velocity unit was read as entry 13 of the
        ' 14-value block, so it goes separately to 2121 + 13 = 2134.
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxVelocityUnit.SelectedIndex
        If MDINGN.ModbusWrite(2134, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxBulkSolidsFlowUnit.SelectedIndex
        If MDINGN.ModbusWrite(2066, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Checked as numeric above, so CSng converts it to a single-precision value before the
        ' write.
        gRealValStruc.RealVal(0) = CSng(txtBulkDensityValue.Text)
        If MDINGN.ModbusWrite(4157, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' RefreshOneA runs after all four writes succeed and before the flash write.
        RefreshOneA()

        Me.Cursor = Cursors.WaitCursor
        ' Flash is written only when every write in the handler has succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reloads the tab from the device. If the read succeeds, this also enables the submit button.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(sender As Object, e As EventArgs) Handles btnRefreshDet1.Click
        ReadInputConfig()
    End Sub
#End Region


End Class
