' Handles the input-configuration, calibration and measurement-unit parts of the frmAPP2 form by
' exchanging values with a device through MDINGN.ModbusRead and MDINGN.ModbusWrite. Every exchange
' goes through shared buffers: a read fills gIntValStruc, gRealValStruc or gUnsignLongValStruc,
' which the caller copies into controls at once, and a write first loads the buffer from controls
' and then sends it. Each method that talks to the device runs its requests in a fixed order and
' stops at the first failure with a beep and a default cursor. Writers check the engineering
' password first and call MDINGN.WriteFlash only after all their writes succeed, while RefreshOne
' also derives unit labels and the gM and gMeasurementUnit globals from the combo texts it has
' just loaded.
Imports System.Net.Sockets
Imports System.IO.Ports
Imports Nini.Config
Imports System.Resources
Imports System.Math

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs ReadAdditionalMeas, sets the selection boxes, then reads input setup, primary
    ''' selection, measured values, density unit and high-voltage status in that order, and only
    ''' after every read succeeds rebuilds the four unit labels.
    ''' </summary>
    Private Sub RefreshOne()
        'On Error Resume Next

        ReadAdditionalMeas()

        ' gApp is used as a 1-based index, so gApp = 1 checks gApplication(0). In LEVEL mode all
        ' four selection boxes show the fixed text Level instead of the combo choices.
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
        ' Reads 14 integers starting at 2121; positions 0 to 10 and 13 feed the combos, and
        ' positions 11 and 12 are not used here. A value outside a combo's item range makes the
        ' SelectedIndex assignment throw, and with no handler active the exception leaves the
        ' method.
        If (MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte)) Then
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
            ' On a failed read the method beeps, restores the cursor and quits, so every later
            ' read and the whole unit-label rebuild are skipped and those controls keep their old
            ' values.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        If (MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte)) Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' The four measured values are read with 4 as the third argument rather than 3. Format
        ' with "0.0000" rounds to four decimals, so 12.34567 is shown as 12.3457.
        If (MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte)) Then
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
        If (MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte)) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' The status value is tested with mask 1024, which is bit 10: a value of 1025 gives 1024
        ' and marks the high-voltage control stable, while 1023 gives 0 and marks it not stable.
        ' gHVStable keeps the result for other code.
        If (MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte)) Then
            If (CLng(gUnsignLongValStruc.LongVal(0)) And 1024L) <> 0L Then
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
        ' The cursor is reset here because no further device request follows in this method.
        Me.Cursor = Cursors.Default
        ' In LEVEL mode the labels copy slot 1 of the gMeasurementUnit arrays after ReadLevelUnit
        ' has run with the current gApp.
        If (gApplication(gApp - 1) = LEVEL) Then
            ReadLevelUnit(CByte(gApp), Me)
            lblUnit1.Text = gMeasurementUnit1(1)
            lblUnit2.Text = gMeasurementUnit2(1)
            lblUnit3.Text = gMeasurementUnit3(1)
            lblUnit4.Text = gMeasurementUnit4(1)
        Else
            ' An enabled density-unit combo means its text is used as the unit as is; otherwise
            ' the unit is built from the measurement name.
            If (cbxDensityUnit.Enabled) Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1.Text
            Else
                Dim BoolX As Boolean
                ' The label starts as the measurement name and is replaced by the checks that
                ' follow; they run in order, so the last match wins. A name containing both Volume
                ' and Mass ends with the mass units, for example kg and min give kg/min.
                lblUnit1.Text = cbxPrimary.Text
                BoolX = cbxPrimary.Text Like "*Volume*"
                If BoolX Then
                    lblUnit1.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                BoolX = cbxPrimary.Text Like "*Mass*"
                If BoolX Then
                    lblUnit1.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                ' Like with no wildcard characters matches only the whole text, so only exactly
                ' Bulk Solids Flow takes the flow units here.
                BoolX = cbxPrimary.Text Like "Bulk Solids Flow"
                If BoolX Then
                    lblUnit1.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1.Text
            End If
            gMeasurementUnit1(1) = lblUnit1.Text
            ' For measurements 2 to 4 the enabled state of cbxDensityUnit2, 3 or 4 only chooses
            ' the branch; the unit text itself is taken from cbxDensityUnitOther, shared by all
            ' three.
            If (cbxDensityUnit2.Enabled) Then
                lblUnit2.Text = cbxDensityUnitOther.Text
                gM2type1(1) = cbxMeasurement2.Text
                gM2Unit1(1) = lblUnit2.Text
            Else
                Dim BoolX As Boolean
                lblUnit2.Text = cbxMeasurement2.Text
                ' Besides names containing Volume, names containing Situ also take the flow volume
                ' and time units.
                BoolX = cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*"
                If BoolX Then
                    lblUnit2.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                BoolX = cbxMeasurement2.Text Like "*Mass*"
                If BoolX Then
                    lblUnit2.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                BoolX = cbxMeasurement2.Text Like "Bulk Solids Flow"
                If BoolX Then
                    lblUnit2.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                ' Temperature and Velocity are compared exactly and checked last, so they override
                ' any earlier match.
                If cbxMeasurement2.Text = "Temperature" Then
                    lblUnit2.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement2.Text = "Velocity" Then
                    lblUnit2.Text = cbxVelocityUnit.Text
                End If
                gM2type1(1) = cbxMeasurement2.Text
                gM2Unit1(1) = lblUnit2.Text
            End If
            gMeasurementUnit2(1) = lblUnit2.Text
            ' Same derivation as measurement 2, switched by cbxDensityUnit3 and based on
            ' cbxMeasurement3.
            If (cbxDensityUnit3.Enabled) Then
                lblUnit3.Text = cbxDensityUnitOther.Text
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = lblUnit3.Text
            Else
                Dim BoolX As Boolean
                lblUnit3.Text = cbxMeasurement3.Text
                BoolX = cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*"
                If BoolX Then
                    lblUnit3.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                BoolX = cbxMeasurement3.Text Like "*Mass*"
                If BoolX Then
                    lblUnit3.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                BoolX = cbxMeasurement3.Text Like "Bulk Solids Flow"
                If BoolX Then
                    lblUnit3.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text = "Temperature" Then
                    lblUnit3.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement3.Text = "Velocity" Then
                    lblUnit3.Text = cbxVelocityUnit.Text
                End If
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = lblUnit3.Text
            End If
            gMeasurementUnit3(1) = lblUnit3.Text
            ' Same derivation as measurement 2, switched by cbxDensityUnit4 and based on
            ' cbxMeasurement4.
            If (cbxDensityUnit4.Enabled) Then
                lblUnit4.Text = cbxDensityUnitOther.Text
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = lblUnit4.Text
            Else
                Dim BoolX As Boolean
                lblUnit4.Text = cbxMeasurement4.Text
                BoolX = cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*"
                If BoolX Then
                    lblUnit4.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                BoolX = cbxMeasurement4.Text Like "*Mass*"
                If BoolX Then
                    lblUnit4.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                End If
                BoolX = cbxMeasurement4.Text Like "Bulk Solids Flow"
                If BoolX Then
                    lblUnit4.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text = "Temperature" Then
                    lblUnit4.Text = cbxTempUnit.Text
                End If
                If cbxMeasurement4.Text = "Velocity" Then
                    lblUnit4.Text = cbxVelocityUnit.Text
                End If
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = lblUnit4.Text
            End If
            gMeasurementUnit4(1) = lblUnit4.Text
            ' gMeasurementUnit1 was stored before this block runs. It keeps the unit built above,
            ' and this block shows that unit again in lblUnit1.
            If (cbxDensityUnit.Enabled) Then
                lblUnit1.Text = cbxDensityUnit.Text
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1.Text
            Else
                lblUnit1.Text = gMeasurementUnit1(1)
                gM1type1(1) = cbxPrimary.Text
                gM1Unit1(1) = lblUnit1.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking the box hands periodic polling from MDINGN.RunTopTimer to Timer3 at a 2000 ms
    ''' interval and refreshes once straight away through RefreshOne1; unchecking reverses the
    ''' handover. On Error Resume Next skips any failing statement, so the remaining timer changes
    ''' still run.
    ''' </summary>
    Private Sub chkAutot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoT.Click
        On Error Resume Next
        If chkAutoT.Checked Then
            MDINGN.RunTopTimer.Enabled = False
            Timer3.Interval = 2000
            Timer3.Enabled = True
            ' gRefresh mirrors the check state: True while Timer3 runs, False once RunTopTimer is
            ' back on.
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
    ''' Each tab loads its own data from the device when it is selected, so the shown values are as
    ''' of the last tab switch or refresh.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        If Me.TabControl2.SelectedTab Is TabDensitySetup Then
            ReadOnce()
        ElseIf Me.TabControl2.SelectedTab Is TabInputConfig Then
            ReadInputConfig()
        ElseIf Me.TabControl2.SelectedTab Is TabTempComp Then
            ReadTempComp()
        ElseIf Me.TabControl2.SelectedTab Is TabAdditionMeas Then
            ' FreahFlag is True only while ReadAdditionalMeas and ReadOtherUnit run on a tab
            ' switch, so any code that checks it during those two calls sees True.
            FreahFlag = True
            ReadAdditionalMeas()
            ReadOtherUnit()
            FreahFlag = False
        ElseIf Me.TabControl2.SelectedTab Is TabGeneral Then
            ReadGeneral()
        ElseIf Me.TabControl2.SelectedTab Is TabLevelSetup Then
            ReadlevelSetup()
        End If
    End Sub

    ''' <summary>
    ''' Sends the two density calibration points, each as density, standard ratio and count, plus
    ''' the density slope as seven reals starting at 4281, then saves to flash.
    ''' </summary>
    Private Sub btnCALDataP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCALDataP.Click
        'On Error Resume Next
        If (MDINGN.CheckEngPassword() = False) Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Converting text to Single throws on text that is not a number; with no handler active
        ' that stops the click before any write, though earlier buffer entries are already
        ' overwritten.
        gRealValStruc.RealVal(0) = CType(txtCALDensityP1.Text, Single)
        gRealValStruc.RealVal(1) = CType(txtCALSTDRatioP1.Text, Single)
        gRealValStruc.RealVal(2) = CType(txtCountP1.Text, Single)
        gRealValStruc.RealVal(3) = CType(txtCALDensityP2.Text, Single)
        gRealValStruc.RealVal(4) = CType(txtCALSTDRatioP2.Text, Single)
        gRealValStruc.RealVal(5) = CType(txtCountP2.Text, Single)
        gRealValStruc.RealVal(6) = CType(txtDensitySlope.Text, Single)
        ' The empty Then branch lets success fall through; only a failed write beeps and exits,
        ' which also skips WriteFlash.
        If (MDINGN.ModbusWrite(4281, 7, 16, gRealtype, gSwapByte)) Then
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
    ''' Sends ten calibration pairs as 20 reals from 4295, each pair laid out as value then standard
    ''' ratio, so pair k fills RealVal(2k-2) and RealVal(2k-1): pair 3 uses RealVal(4) and
    ''' RealVal(5).
    ''' </summary>
    Private Sub btnCALDataB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCALDataB.Click
        'On Error Resume Next
        If (MDINGN.CheckEngPassword() = False) Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = CType(txtCALB1.Text, Single)
        gRealValStruc.RealVal(1) = CType(txtCALSTDRatioB1.Text, Single)
        gRealValStruc.RealVal(2) = CType(txtCALB2.Text, Single)
        gRealValStruc.RealVal(3) = CType(txtCALSTDRatioB2.Text, Single)
        gRealValStruc.RealVal(4) = CType(txtCALB3.Text, Single)
        gRealValStruc.RealVal(5) = CType(txtCALSTDRatioB3.Text, Single)
        gRealValStruc.RealVal(6) = CType(txtCALB4.Text, Single)
        gRealValStruc.RealVal(7) = CType(txtCALSTDRatioB4.Text, Single)
        gRealValStruc.RealVal(8) = CType(txtCALB5.Text, Single)
        gRealValStruc.RealVal(9) = CType(txtCALSTDRatioB5.Text, Single)
        gRealValStruc.RealVal(10) = CType(txtCALB6.Text, Single)
        gRealValStruc.RealVal(11) = CType(txtCALSTDRatioB6.Text, Single)
        gRealValStruc.RealVal(12) = CType(txtCALB7.Text, Single)
        gRealValStruc.RealVal(13) = CType(txtCALSTDRatioB7.Text, Single)
        gRealValStruc.RealVal(14) = CType(txtCALB8.Text, Single)
        gRealValStruc.RealVal(15) = CType(txtCALSTDRatioB8.Text, Single)
        gRealValStruc.RealVal(16) = CType(txtCALB9.Text, Single)
        gRealValStruc.RealVal(17) = CType(txtCALSTDRatioB9.Text, Single)
        gRealValStruc.RealVal(18) = CType(txtCALB10.Text, Single)
        gRealValStruc.RealVal(19) = CType(txtCALSTDRatioB10.Text, Single)
        If (MDINGN.ModbusWrite(4295, 20, 16, gRealtype, gSwapByte)) Then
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
    ''' Loads the Input Configuration tab from five reads in a row and enables btnSubmitDet1 only
    ''' when all of them succeed; any failure beeps and exits with the rest of the tab left as it
    ''' was.
    ''' </summary>
    Private Sub ReadInputConfig()
        'On Error Resume Next

        Me.Cursor = Cursors.WaitCursor
        If (MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte)) Then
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
        ' DoEvents lets the form handle pending messages, such as repaints, between the first read
        ' and the rest.
        Application.DoEvents()
        Threading.Thread.Sleep(10)
        If (MDINGN.ModbusRead(2066, 1, 3, gInttype, gSwapByte)) Then
            cbxBulkSolidsFlowUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' The bulk density is read as one real with 3 as the third argument, unlike the RTD
        ' temperature below, which uses 4; CStr shows it without fixed decimals.
        If (MDINGN.ModbusRead(4157, 1, 3, gRealtype, gSwapByte)) Then
            txtBulkDensityValue.Text = CStr(gRealValStruc.RealVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        If (MDINGN.ModbusRead(4007, 1, 4, gRealtype, gSwapByte)) Then
            txtRTDTemp.Text = CStr(gRealValStruc.RealVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If (MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte)) Then
            ' Code 0 shows degrees Fahrenheit and 1 degrees Celsius; any other code leaves
            ' lblRTDUnit unchanged.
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
        btnSubmitDet1.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the input configuration back in four steps: 11 integers at 2121, the velocity unit at
    ''' 2134, the bulk solids flow unit at 2066 and the bulk density real at 4157. A failure at any
    ''' step leaves the earlier writes in place on the device and skips both RefreshOneA and the
    ''' flash save.
    ''' </summary>
    Private Sub btnSubmitDet1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitDet1.Click
        'On Error Resume Next
        If (MDINGN.CheckEngPassword() = False) Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)
        Dim BulkDensity As Single = CType(txtBulkDensityValue.Text, Single)
        Me.Cursor = Cursors.WaitCursor
        ' An empty combo selection gives SelectedIndex -1, which is written as is.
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
        If (MDINGN.ModbusWrite(2121, 11, 16, gInttype, gSwapByte)) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' 2134 is 2121 + 13, and 13 is the position the reads map to cbxVelocityUnit; positions 11
        ' and 12 of that block are not written by this submit.
        gIntValStruc.IntVal(0) = cbxVelocityUnit.SelectedIndex
        If (MDINGN.ModbusWrite(2134, 1, 16, gInttype, gSwapByte)) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxBulkSolidsFlowUnit.SelectedIndex
        If (MDINGN.ModbusWrite(2066, 1, 16, gInttype, gSwapByte)) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' The bulk density text was converted before the first write, so a non-number stops the
        ' submit before any register is written.
        gRealValStruc.RealVal(0) = BulkDensity
        If (MDINGN.ModbusWrite(4157, 1, 16, gRealtype, gSwapByte)) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        ' RefreshOneA runs only after all four writes succeed, and before WriteFlash.
        RefreshOneA()
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rereads the tab from the device, overwriting unsubmitted edits in the controls it fills, as
    ''' far as its reads succeed.
    ''' </summary>
    Private Sub btnRefreshDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDet1.Click
        ReadInputConfig()
    End Sub


End Class
