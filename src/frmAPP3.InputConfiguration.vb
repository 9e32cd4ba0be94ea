' Reads and writes the device's input-configuration, calibration and status registers over Modbus
' through MDINGN, shows the values in the form's controls, and builds the unit labels for the four
' measurements. Every read leaves its results in the shared buffers gIntValStruc, gRealValStruc or
' gUnsignLongValStruc, and every write sends whatever those buffers hold. Each buffer therefore
' has to be used right after its read, or filled right before its write. Submit handlers first
' check the engineering password, then write one or more register blocks, then call
' MDINGN.WriteFlash. A failed read or write beeps, puts back the default cursor and skips every
' later step.
Imports System.IO.Ports
Imports System.Math
Imports ZENBEZO.GlobalVar
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the measurement panel in a fixed order: configuration block, primary measurement,
    ''' the four live values, density unit and high-voltage status. It then builds each
    ''' measurement's unit label and stores it in slot 2 of the shared gM*type1, gM*Unit1 and
    ''' gMeasurementUnit* arrays.
    ''' </summary>
    Private Sub RefreshOne()

        ' Any exception, such as a register value outside a combo box's item range, is ignored and
        ' the next statement runs, so one bad index does not stop the refresh.
        On Error Resume Next

        ' Runs first so that cbxMeasurement2 to cbxMeasurement4 already hold current text before
        ' it is copied into the selection boxes.
        ReadAdditionalMeas()

        ' gApp is 1-based here: gApp = 1 reads gApplication(0).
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


        ' A short pause before each Modbus transaction puts space between back-to-back requests.
        Threading.Thread.Sleep(10)

        ' Reads 14 integers from 2121 with function code 3. Elements 11 and 12 are not used here,
        ' and element 13 (register 2134) is the velocity unit, which btnSubmitDet1 writes
        ' separately.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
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
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The wait cursor is set only after the first read, but every failure branch below puts
        ' back the default cursor.
        Me.Cursor = Cursors.WaitCursor

        Threading.Thread.Sleep(10)


        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If



        Threading.Thread.Sleep(10)

        ' Four real values from 2121-style input registers at 4021 (function code 4), shown with
        ' four decimals, so 12.3 is displayed as "12.3000".
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
            txtMea1Value.Text = Format(gRealValStruc.RealVal(0), "0.0000")
            txtMea2Value.Text = Format(gRealValStruc.RealVal(1), "0.0000")
            txtMea3Value.Text = Format(gRealValStruc.RealVal(2), "0.0000")
            txtMea4Value.Text = Format(gRealValStruc.RealVal(3), "0.0000")

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        ' Bit &H400 (bit 10) of the status word decides stability. A non-zero And result counts as
        ' True, and the result is also kept in the shared gHVStable.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
            If gUnsignLongValStruc.LongVal(0) And &H400 Then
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
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default


        ' For a level application, ReadLevelUnit fills gMeasurementUnit1..4(2), the labels are
        ' copied from there, and the unit derivation below is skipped.
        If gApplication(gApp - 1) = LEVEL Then
            GlobalVar.ReadLevelUnit(gApp, Me)
            lblUnit1.Text = gMeasurementUnit1(2)
            lblUnit2.Text = gMeasurementUnit2(2)
            lblUnit3.Text = gMeasurementUnit3(2)
            lblUnit4.Text = gMeasurementUnit4(2)
            Exit Sub
        End If


        ' When the density unit box is enabled, measurement 1 takes the density unit. Otherwise
        ' the label starts as the primary text and is replaced by any pattern that matches, with
        ' later checks winning. A text containing both "Volume" and "Mass" therefore ends up with
        ' the mass unit. If the flow boxes show "m3" and "h", a volume primary becomes "m3/h".
        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            If cbxPrimary.Text Like "*Volume*" Then
                lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxPrimary.Text Like "*Mass*" Then
                lblUnit1.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            ' Like without wildcards is a whole-text match, so only the exact text "Bulk Solids
            ' Flow" matches.
            If cbxPrimary.Text Like "Bulk Solids Flow" Then
                lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text

        End If
        gMeasurementUnit1(2) = lblUnit1.Text


        ' The enabled state of cbxDensityUnit2 chooses the branch, but the unit text comes from
        ' cbxDensityUnitOther, which measurements 2, 3 and 4 share.
        If cbxDensityUnit2.Enabled Then
            lblUnit2.Text = cbxDensityUnitOther.Text
            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = lblUnit2.Text
        Else
            lblUnit2.Text = cbxMeasurement2.Text
            ' "Situ" measurements use the same volume-per-time unit as volume flow.
            If cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*" Then
                lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement2.Text Like "*Mass*" Then
                lblUnit2.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            If cbxMeasurement2.Text Like "Bulk Solids Flow" Then
                lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            ' Temperature and Velocity use exact = comparisons, so unlike the Like checks they
            ' need the full text.
            If cbxMeasurement2.Text = "Temperature" Then
                lblUnit2.Text = cbxTempUnit.Text
            End If


            If cbxMeasurement2.Text = "Velocity" Then
                lblUnit2.Text = cbxVelocityUnit.Text
            End If

            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = lblUnit2.Text
        End If
        gMeasurementUnit2(2) = lblUnit2.Text

        If cbxDensityUnit3.Enabled Then
            lblUnit3.Text = cbxDensityUnitOther.Text
            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = lblUnit3.Text
        Else
            lblUnit3.Text = cbxMeasurement3.Text
            If cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*" Then
                lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement3.Text Like "*Mass*" Then
                lblUnit3.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            If cbxMeasurement3.Text Like "Bulk Solids Flow" Then
                lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement3.Text = "Temperature" Then
                lblUnit3.Text = cbxTempUnit.Text
            End If

            If cbxMeasurement3.Text = "Velocity" Then
                lblUnit3.Text = cbxVelocityUnit.Text
            End If

            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = lblUnit3.Text
        End If
        gMeasurementUnit3(2) = lblUnit3.Text

        If cbxDensityUnit4.Enabled Then
            lblUnit4.Text = cbxDensityUnitOther.Text
            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = lblUnit4.Text
        Else
            lblUnit4.Text = cbxMeasurement4.Text
            If cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*" Then
                lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement4.Text Like "*Mass*" Then
                lblUnit4.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            If cbxMeasurement4.Text Like "Bulk Solids Flow" Then
                lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement4.Text = "Temperature" Then
                lblUnit4.Text = cbxTempUnit.Text
            End If

            If cbxMeasurement4.Text = "Velocity" Then
                lblUnit4.Text = cbxVelocityUnit.Text
            End If

            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = lblUnit4.Text
        End If
        gMeasurementUnit4(2) = lblUnit4.Text

        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        Else
            lblUnit1.Text = gMeasurementUnit1(2)
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text

        End If

    End Sub

    ''' <summary>
    ''' While auto-refresh is checked, MDINGN.RunTopTimer is stopped and Timer3 runs every 2000 ms
    ''' with gRefresh set. RefreshOne1 runs once right away so there is no wait for the first tick.
    ''' Unchecking undoes these settings in the reverse order.
    ''' </summary>
    Private Sub chkAutot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoT.Click

        On Error Resume Next

        If chkAutoT.Checked Then
            MDINGN.RunTopTimer.Enabled = False
            Timer3.Interval = 2000
            Timer3.Enabled = True
            gRefresh = True
            RefreshOne1()

        Else
            Timer3.Enabled = False
            gRefresh = False
            MDINGN.RunTopTimer.Enabled = True
            Timer3.Interval = 2000
        End If
    End Sub

    ''' <summary>
    ''' Each tab loads its own registers only when it is selected, so switching tabs always starts a
    ''' fresh device read for that tab.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        If TabControl2.SelectedTab Is TabDensitySetup Then
            ReadOnce()
        ElseIf TabControl2.SelectedTab Is TabInputConfig Then
            ReadInputConfig()
        ElseIf TabControl2.SelectedTab Is TabTempComp Then
            ReadTempComp()
        ElseIf TabControl2.SelectedTab Is TabAdditionMeas Then
            ' FreahFlag stays True only while these two reads run and is cleared right after them.
            FreahFlag = True
            ReadAdditionalMeas()
            ReadOtherUnit()
            FreahFlag = False
        ElseIf TabControl2.SelectedTab Is TabGeneral Then
            ReadGeneral()
        ElseIf TabControl2.SelectedTab Is TabLevelSetup Then
            ReadlevelSetup()
        End If


    End Sub

    ''' <summary>
    ''' Sends the two-point calibration: density, standard ratio and count for each point, plus the
    ''' slope, as seven reals written to 4281 with function code 16, then saved with WriteFlash.
    ''' </summary>
    Private Sub btnCALDataP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCALDataP.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then Exit Sub


        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' Each text box is converted implicitly to a number, and a non-numeric entry raises an
        ' error that Resume Next skips. Clearing Err first means only a failure in these seven
        ' assignments stops the write, and one bad field blocks the whole block.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtCALDensityP1.Text
        gRealValStruc.RealVal(1) = txtCALSTDRatioP1.Text
        gRealValStruc.RealVal(2) = txtCountP1.Text

        gRealValStruc.RealVal(3) = txtCALDensityP2.Text
        gRealValStruc.RealVal(4) = txtCALSTDRatioP2.Text
        gRealValStruc.RealVal(5) = txtCountP2.Text

        gRealValStruc.RealVal(6) = txtDensitySlope.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' A failed write returns before WriteFlash, so nothing is saved to flash.
        If Not MDINGN.ModbusWrite(4281, 7, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sends ten calibration pairs, each a value followed by its standard ratio, as 20 reals
    ''' starting at 4295. It uses the same conversion check and save step as the point calibration.
    ''' </summary>
    Private Sub btnCALDataB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCALDataB.Click

        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        Err.Clear()
        gRealValStruc.RealVal(0) = txtCALB1.Text
        gRealValStruc.RealVal(1) = txtCALSTDRatioB1.Text
        gRealValStruc.RealVal(2) = txtCALB2.Text
        gRealValStruc.RealVal(3) = txtCALSTDRatioB2.Text
        gRealValStruc.RealVal(4) = txtCALB3.Text
        gRealValStruc.RealVal(5) = txtCALSTDRatioB3.Text
        gRealValStruc.RealVal(6) = txtCALB4.Text
        gRealValStruc.RealVal(7) = txtCALSTDRatioB4.Text
        gRealValStruc.RealVal(8) = txtCALB5.Text
        gRealValStruc.RealVal(9) = txtCALSTDRatioB5.Text
        gRealValStruc.RealVal(10) = txtCALB6.Text
        gRealValStruc.RealVal(11) = txtCALSTDRatioB6.Text
        gRealValStruc.RealVal(12) = txtCALB7.Text
        gRealValStruc.RealVal(13) = txtCALSTDRatioB7.Text
        gRealValStruc.RealVal(14) = txtCALB8.Text
        gRealValStruc.RealVal(15) = txtCALSTDRatioB8.Text
        gRealValStruc.RealVal(16) = txtCALB9.Text
        gRealValStruc.RealVal(17) = txtCALSTDRatioB9.Text
        gRealValStruc.RealVal(18) = txtCALB10.Text
        gRealValStruc.RealVal(19) = txtCALSTDRatioB10.Text
        ' The check runs after all 20 assignments, so an invalid entry in any pair cancels the
        ' whole write.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        If Not MDINGN.ModbusWrite(4295, 20, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Loads the input-configuration tab. An exception jumps to ReadFailed, and btnSubmitDet1 is
    ''' enabled only when every read succeeds, so the submit button stays disabled after a partial
    ''' load.
    ''' </summary>
    Private Sub ReadInputConfig()

        On Error GoTo ReadFailed


        Me.Cursor = Cursors.WaitCursor


        ' Same 14-register block and same element-to-combo mapping as in RefreshOne, so both
        ' methods have to change together.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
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
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' Lets the form handle pending messages between reads. Other event handlers may therefore
        ' run in the middle of this sequence.
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2066, 1, 3, gInttype, gSwapByte) Then
            cbxBulkSolidsFlowUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)


        ' Bulk density is read with function code 3 from 4157, the same address btnSubmitDet1
        ' writes it back to.
        If MDINGN.ModbusRead(4157, 1, 3, gRealtype, gSwapByte) Then
            txtBulkDensityValue.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)


        ' The RTD temperature is read with function code 4, unlike the holding-register reads
        ' around it.
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
            txtRTDTemp.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
            ' 0 shows °F and 1 shows °C. Any other value leaves the label as it was.
            Select Case gIntValStruc.IntVal(0)
                Case 0
                    lblRTDUnit.Text = "°F"
                Case 1
                    lblRTDUnit.Text = "°C"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        btnSubmitDet1.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Writes the configuration back in four transactions: integers 2121 to 2131, velocity unit at
    ''' 2134, bulk-solids unit at 2066, and bulk density at 4157. It then refreshes and saves to
    ''' flash. The first write sends 11 values, so registers 2132 and 2133 are not touched.
    ''' </summary>
    Private Sub btnSubmitDet1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnSubmitDet1.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor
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
        If Not MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)

        ' The shared buffer is refilled only after the earlier write has finished. Moving this
        ' assignment above that write would send the velocity unit in element 0 of the 2121 block.
        gIntValStruc.IntVal(0) = cbxVelocityUnit.SelectedIndex
        If Not MDINGN.ModbusWrite(2134, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        gIntValStruc.IntVal(0) = cbxBulkSolidsFlowUnit.SelectedIndex
        If Not MDINGN.ModbusWrite(2066, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)

        ' The same conversion check as in the calibration handlers: a non-numeric bulk density
        ' stops the method before register 4157 is written. The three integer writes before it
        ' have already gone to the device.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtBulkDensityValue.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4157, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)

        ' Reads the values back after writing them and before WriteFlash saves them.
        RefreshOneA()

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Rereads the tab from the device and discards any unsaved edits in its controls.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnRefreshDet1.Click
        ReadInputConfig()
    End Sub

End Class
