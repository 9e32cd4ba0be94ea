' Reads the device's input configuration over Modbus, shows it on the form, works out the unit
' labels for four measurement slots, and writes edited settings and calibration points back. Every
' exchange passes through the shared buffers gIntValStruc and gRealValStruc. A read fills the
' buffer through MDINGN.ModbusRead and the code then copies its elements into controls. A write
' fills the buffer from controls and then calls MDINGN.ModbusWrite. Each routine runs its
' transactions in a fixed order with short sleeps between them, stops at the first failure with a
' beep, and ends a successful write sequence with MDINGN.WriteFlash.
Imports System.IO.Ports
Imports System.IO.StringReader
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.String
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refreshes the measurement display. It reads the configuration, the primary selection, four
    ''' live values, the density unit and a status word, then rebuilds the unit labels and the
    ''' global unit and type arrays. Under On Error Resume Next a failing statement, such as an
    ''' out-of-range SelectedIndex, is skipped and the routine carries on. A failed Modbus read
    ''' instead ends the routine early, so the unit labels are rebuilt only when all five reads
    ''' succeed or gDebug is set.
    ''' </summary>
    Private Sub RefreshOne()
        On Error Resume Next
        ReadAdditionalMeas()


        ' In level mode every slot is captioned "Level" and its units come from ReadLevelUnit
        ' further down; otherwise each caption mirrors its measurement combo box.
        If gApplication(gApp - 1) = LEVEL Then '1=option code level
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
        System.Threading.Thread.Sleep(10)
        ' Or does not short-circuit, so ModbusRead is still sent when gDebug is set. The branch
        ' then runs even after a failed read and copies whatever the buffer already holds.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Or gDebug Then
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
        ' The wait cursor appears only after the first block has succeeded; every failure path
        ' below resets it to the default before leaving.
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Or gDebug Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Four reals from 4021 fill the four value boxes in slot order, each formatted to four
        ' decimals, so 1.5 shows as 1.5000.
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Or gDebug Then
            txtMea1Value.Text = Format(gRealValStruc.RealVal(0), "0.0000")
            txtMea2Value.Text = Format(gRealValStruc.RealVal(1), "0.0000")
            txtMea3Value.Text = Format(gRealValStruc.RealVal(2), "0.0000")
            txtMea4Value.Text = Format(gRealValStruc.RealVal(3), "0.0000")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Or gDebug Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' Bit 10 (mask 1024) of the status word decides stability and is also stored in the global
        ' gHVStable; a value of 1025 has the bit set and reports stable, while 1023 does not.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Or gDebug Then
            Dim HightVol As Long = gUnsignLongValStruc.LongVal(0)
            If (HightVol And 1024) Then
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

        ' Unit derivation runs only after every read above has passed, so a failed read leaves the
        ' previous labels and globals in place.
        If gApplication(gApp - 1) = LEVEL Then '1=option code level
            ReadLevelUnit(gApp, Me)
            lblUnit1.Text = gMeasurementUnit1(0)
            lblUnit2.Text = gMeasurementUnit2(0)
            lblUnit3.Text = gMeasurementUnit3(0)
            lblUnit4.Text = gMeasurementUnit4(0)
        Else
            ' For slot 1 an enabled density unit box wins outright. Otherwise the label starts as
            ' the measurement name and each later matching test overwrites it, so the last match
            ' decides. "*Volume*" matches any text that contains Volume, while "Bulk Solids Flow"
            ' has no wildcards and matches only that exact text. With mass units "kg" and "h", a
            ' primary named "Mass Flow" gives "kg/h".
            If cbxDensityUnit.Enabled Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(0) = cbxPrimary.Text
                gM1Unit1(0) = lblUnit1.Text
            Else
                lblUnit1.Text = cbxPrimary.Text
                If cbxPrimary.Text Like "*Volume*" Then
                    lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxPrimary.Text Like "*Mass*" Then
                    lblUnit1.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                If cbxPrimary.Text Like "Bulk Solids Flow" Then
                    lblUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                gM1type1(0) = cbxPrimary.Text
                gM1Unit1(0) = lblUnit1.Text
            End If
            gMeasurementUnit1(0) = lblUnit1.Text

            ' Slots 2 to 4 share the one cbxDensityUnitOther box, but each slot checks its own
            ' cbxDensityUnitN to choose it. Besides the flow patterns, these slots map "Situ"
            ' names to volume flow units and the exact names Temperature and Velocity to their own
            ' unit boxes. A name that matches both Volume and Mass ends with the mass units,
            ' because that test runs later.
            If cbxDensityUnit2.Enabled Then
                Me.lblUnit2.Text = cbxDensityUnitOther.Text
                gM2type1(0) = cbxMeasurement2.Text
                gM2Unit1(0) = lblUnit2.Text
            Else
                Me.lblUnit2.Text = cbxMeasurement2.Text
                If (cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*") Then
                    Me.lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement2.Text Like "*Mass*" Then
                    Me.lblUnit2.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                If cbxMeasurement2.Text Like "Bulk Solids Flow" Then
                    Me.lblUnit2.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement2.Text = "Temperature" Then
                    Me.lblUnit2.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement2.Text = "Velocity" Then
                    Me.lblUnit2.Text = cbxVelocityUnit.Text
                End If
                gM2type1(0) = cbxMeasurement2.Text
                gM2Unit1(0) = lblUnit2.Text
            End If
            gMeasurementUnit2(0) = lblUnit2.Text

            If cbxDensityUnit3.Enabled Then
                Me.lblUnit3.Text = cbxDensityUnitOther.Text
                gM3type1(0) = cbxMeasurement3.Text
                gM3Unit1(0) = lblUnit3.Text
            Else
                Me.lblUnit3.Text = cbxMeasurement3.Text
                If (cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*") Then
                    Me.lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text Like "*Mass*" Then
                    Me.lblUnit3.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                If cbxMeasurement3.Text Like "Bulk Solids Flow" Then
                    Me.lblUnit3.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text = "Temperature" Then
                    Me.lblUnit3.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement3.Text = "Velocity" Then
                    Me.lblUnit3.Text = cbxVelocityUnit.Text
                End If
                gM3type1(0) = cbxMeasurement3.Text
                gM3Unit1(0) = lblUnit3.Text
            End If
            gMeasurementUnit3(0) = lblUnit3.Text

            If cbxDensityUnit4.Enabled Then
                Me.lblUnit4.Text = cbxDensityUnitOther.Text
                gM4type1(0) = cbxMeasurement4.Text
                gM4Unit1(0) = lblUnit4.Text
            Else
                Me.lblUnit4.Text = cbxMeasurement4.Text
                If (cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*") Then
                    Me.lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text Like "*Mass*" Then
                    Me.lblUnit4.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                If cbxMeasurement4.Text Like "Bulk Solids Flow" Then
                    Me.lblUnit4.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text = "Temperature" Then
                    Me.lblUnit4.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement4.Text = "Velocity" Then
                    Me.lblUnit4.Text = cbxVelocityUnit.Text
                End If
                gM4type1(0) = cbxMeasurement4.Text
                gM4Unit1(0) = lblUnit4.Text

            End If

            gMeasurementUnit4(0) = lblUnit4.Text

            ' Slot 1 is settled again here. In the enabled case the assignment above is repeated;
            ' otherwise the label is reloaded from gMeasurementUnit1(0), which already holds the
            ' value derived earlier, so slot 1 ends with the same label and globals.
            If cbxDensityUnit.Enabled Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(0) = cbxPrimary.Text
                gM1Unit1(0) = lblUnit1.Text
            Else
                lblUnit1.Text = gMeasurementUnit1(0)

                gM1type1(0) = cbxPrimary.Text
                gM1Unit1(0) = lblUnit1.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Hands polling between Timer3 and MDINGN.RunTopTimer. Checking the box stops RunTopTimer,
    ''' starts Timer3 at 2000 ms, raises gRefresh and refreshes once straight away; unchecking
    ''' reverses this. Each branch turns one timer off and the other on, so the handler never leaves
    ''' both enabled.
    ''' </summary>
    Private Sub chkAutot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoT.Click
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
            Timer3.Interval = 0
        End If
    End Sub


#Region "TAB control"



    ''' <summary>
    ''' Selecting one of the six listed tabs starts its own read routine, and any other tab reads
    ''' nothing. FreahFlag is raised only while the additional-measurement and other-unit reads run,
    ''' and is cleared straight after them.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        If TabControl2.SelectedTab Is TabDensitySetup Then
            ReadOnce()

        ElseIf TabControl2.SelectedTab Is TabInputConfig Then
            ReadInputConfig()

        ElseIf TabControl2.SelectedTab Is TabTempComp Then
            ReadTempComp()

        ElseIf TabControl2.SelectedTab Is TabAdditionMeas Then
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
    ''' Writes the two-point calibration. After the engineering password check and a numeric check
    ''' on all seven boxes, the values go into RealVal(0..6) in box order. They are sent as seven
    ''' reals from 4281 with Modbus function 16 (write multiple registers), and WriteFlash runs only
    ''' if that write succeeds.
    ''' </summary>
    Private Sub btnCALDataP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCALDataP.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        If Not AllNumeric(txtCALDensityP1, txtCALSTDRatioP1, txtCountP1, txtCALDensityP2, txtCALSTDRatioP2, txtCountP2, txtDensitySlope) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Each text box is converted implicitly, once every box has been checked to be numeric.
        gRealValStruc.RealVal(0) = txtCALDensityP1.Text
        gRealValStruc.RealVal(1) = txtCALSTDRatioP1.Text
        gRealValStruc.RealVal(2) = txtCountP1.Text
        gRealValStruc.RealVal(3) = txtCALDensityP2.Text
        gRealValStruc.RealVal(4) = txtCALSTDRatioP2.Text
        gRealValStruc.RealVal(5) = txtCountP2.Text
        gRealValStruc.RealVal(6) = txtDensitySlope.Text


        ' The empty Then branch lets success fall through to the flash write; only a failure beeps
        ' and leaves.
        If MDINGN.ModbusWrite(4281, 7, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Writes ten calibration pairs. Pair k puts txtCALBk at RealVal(2k - 2) and its ratio at
    ''' RealVal(2k - 1), so pair 7 fills indices 12 and 13. All twenty reals go out in one write
    ''' from 4295, and a non-numeric box anywhere stops the handler before the buffer is touched.
    ''' </summary>
    Private Sub btnCALDataB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCALDataB.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        If Not AllNumeric(txtCALB1, txtCALSTDRatioB1, txtCALB2, txtCALSTDRatioB2, txtCALB3, txtCALSTDRatioB3, txtCALB4, txtCALSTDRatioB4, txtCALB5, txtCALSTDRatioB5, _
                          txtCALB6, txtCALSTDRatioB6, txtCALB7, txtCALSTDRatioB7, txtCALB8, txtCALSTDRatioB8, txtCALB9, txtCALSTDRatioB9, txtCALB10, txtCALSTDRatioB10) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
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


        If MDINGN.ModbusWrite(4295, 20, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads the input-configuration tab. Unlike RefreshOne it has no gDebug bypass. On Error GoTo
    ''' sends any runtime error, such as a SelectedIndex outside a combo box's item range, to
    ''' ReadFailed, which skips the remaining reads and leaves btnSubmitDet1 as it was.
    ''' </summary>
    Private Sub ReadInputConfig()
        On Error GoTo ReadFailed
        Me.Cursor = Cursors.WaitCursor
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
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' DoEvents lets the form repaint the updated combo boxes before the next blocking read.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2066, 1, 3, gInttype, gSwapByte) Then
            cbxBulkSolidsFlowUnit.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' The bulk density is read from 4157 with function 3, the address that
        ' btnSubmitDet1_Click_1 writes, while the RTD temperature below is read with function 4.
        ' Each real becomes text by implicit conversion.
        If MDINGN.ModbusRead(4157, 1, 3, gRealtype, gSwapByte) Then
            txtBulkDensityValue.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte) Then
            txtRTDTemp.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
            ' Unit code 0 shows °F and 1 shows °C (ChrW(176) is the degree sign); any other code
            ' leaves the label as it was.
            Select Case gIntValStruc.IntVal(0)
                Case 0
                    lblRTDUnit.Text = ChrW(176) & "F"
                Case 1
                    lblRTDUnit.Text = ChrW(176) & "C"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        ' Submitting is enabled only once every read in this routine has succeeded.
        btnSubmitDet1.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the input configuration back in four transactions that mirror ReadInputConfig: eleven
    ''' integers from 2121, the velocity unit at 2134, the bulk-solids flow unit at 2066, then the
    ''' bulk density real at 4157. Each single write reuses IntVal(0) or RealVal(0), so every value
    ''' must be sent before the buffer is refilled. A failure stops the sequence; writes already
    ''' sent stay sent, but WriteFlash is not called.
    ''' </summary>
    Private Sub btnSubmitDet1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        If Not AllNumeric(txtBulkDensityValue) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Indices 0 to 10 follow the order of the block read from 2121, so each register maps to
        ' the same combo box in both directions. The velocity unit at 2134 is 2121 + 13, which
        ' matches IntVal(13) in the reads.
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
        If MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxVelocityUnit.SelectedIndex
        If MDINGN.ModbusWrite(2134, 1, 16, gInttype, gSwapByte) Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxBulkSolidsFlowUnit.SelectedIndex
        If MDINGN.ModbusWrite(2066, 1, 16, gInttype, gSwapByte) Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' The text was checked to be numeric before any write, so CSng converts it here.
        gRealValStruc.RealVal(0) = CSng(txtBulkDensityValue.Text)
        If MDINGN.ModbusWrite(4157, 1, 16, gRealtype, gSwapByte) Then

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' The display is refreshed through RefreshOneA before the settings are committed with
        ' WriteFlash.
        RefreshOneA()
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadInputConfig()
    End Sub

    ''' <summary>
    ''' Returns False at the first box whose text IsNumeric rejects, including empty text. It
    ''' returns True when every box passes or no boxes are given. Callers use it to check all inputs
    ''' before copying any value into the shared buffers.
    ''' </summary>
    Private Function AllNumeric(ByVal ParamArray boxes() As Control) As Boolean
        For Each box As Control In boxes
            If Not IsNumeric(box.Text) Then Return False
        Next
        Return True
    End Function


#End Region


End Class
