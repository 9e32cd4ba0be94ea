' Reads and writes device settings over Modbus for the measurement-setup, measurement-data and
' general-setup tab pages. Every exchange goes through MDINGN.ModbusRead or ModbusWrite and the
' shared buffers gINTValStruc, gUINTValStruc and gREALValStruc. Each call reuses the same buffer,
' so values from one read must be copied into controls or locals before the next call. Reads pass
' 3 or 4 as the third argument and writes pass 16, which are the Modbus codes for holding-register
' read, input-register read and multiple-register write. Selecting a tab runs that page's refresh,
' and the submit handlers finish with MDINGN.WriteFlash.
Imports System.Math
Imports System.Threading
Imports System.Net.Sockets
Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends four blocks in order: decimal places at 2051, measurement types at 50109,
    ''' elevation-based types at 50115, and ten reals at 52357. The first block that fails beeps and
    ''' stops the handler. Blocks already written stay on the device, but later blocks and the flash
    ''' save are skipped.
    ''' </summary>
    Private Sub btnSubmitMeaSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitMeaSetup.Click

        ' Under On Error Resume Next, a text that does not convert raises no message. That
        ' statement is skipped, and the submit then stops with a beep before that block is sent.
        On Error Resume Next

        ' Without engineering-password approval the handler returns before it changes the cursor
        ' or writes anything.
        If Not MDINGN.CheckEngPassword() Then Exit Sub

        ' Short pauses separate consecutive Modbus transactions throughout this file.
        Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Clears any error left by earlier statements, so the Err test below covers only these
        ' four conversions.
        Err.Clear()
        ' CInt rounds a text such as "2.6" to 3. A text that is not a number sets Err and skips
        ' the assignment.
        gINTValStruc.IntVal(0) = CInt(txtDecimalPlace1.Text)
        gINTValStruc.IntVal(1) = CInt(txtDecimalPlace2.Text)
        gINTValStruc.IntVal(2) = CInt(txtDecimalPlace3.Text)
        gINTValStruc.IntVal(3) = CInt(txtDecimalPlace4.Text)
        ' OrElse means the write is attempted only when all four conversions succeeded.
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' The last entry of each type list is stored on the device as 255, and every other entry
        ' as its index. With eight entries, index 7 writes 255 and index 3 writes 3.
        ' RefreshMeasurementData maps 255 back to the last entry.
        If cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1 Then
            gINTValStruc.IntVal(0) = 255
        Else
            gINTValStruc.IntVal(0) = cbxMeasurementType1.SelectedIndex
        End If
        If cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1 Then
            gINTValStruc.IntVal(1) = 255
        Else
            gINTValStruc.IntVal(1) = cbxMeasurementType2.SelectedIndex
        End If
        If cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1 Then
            gINTValStruc.IntVal(2) = 255
        Else
            gINTValStruc.IntVal(2) = cbxMeasurementType3.SelectedIndex
        End If
        If cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1 Then
            gINTValStruc.IntVal(3) = 255
        Else
            gINTValStruc.IntVal(3) = cbxMeasurementType4.SelectedIndex
        End If
        If MDINGN.ModbusWrite(50109, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Indexes are sent as they stand, so a list with nothing selected sends -1.
        gINTValStruc.IntVal(0) = cbxElevationBasedType1.SelectedIndex
        gINTValStruc.IntVal(1) = cbxElevationBasedType2.SelectedIndex
        gINTValStruc.IntVal(2) = cbxElevationBasedType3.SelectedIndex
        gINTValStruc.IntVal(3) = cbxElevationBasedType4.SelectedIndex
        If MDINGN.ModbusWrite(50115, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' Reset again so that the Err test before the 52357 write reflects only the ten text
        ' conversions below.
        Err.Clear()
        ' Each text is converted implicitly when it is stored in the real buffer. A non-numeric
        ' entry sets Err and that assignment is skipped.
        gREALValStruc.RealVal(0) = txtMinRagLayerDensity.Text
        gREALValStruc.RealVal(1) = txtMaxRagLayerDensity.Text
        gREALValStruc.RealVal(2) = txtDBCPElevation1.Text
        gREALValStruc.RealVal(3) = txtDBCPElevation2.Text
        gREALValStruc.RealVal(4) = txtDBCPElevation3.Text
        gREALValStruc.RealVal(5) = txtDBCPElevation4.Text
        gREALValStruc.RealVal(6) = txtEBCPDensity1.Text
        gREALValStruc.RealVal(7) = txtEBCPDensity2.Text
        gREALValStruc.RealVal(8) = txtEBCPDensity3.Text
        gREALValStruc.RealVal(9) = txtEBCPDensity4.Text

        ' Ten reals go in one write: the rag-layer density minimum and maximum in slots 0 and 1,
        ' then the four DBCP elevations and the four EBCP densities.
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52357, 10, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default

        ' Flash is saved only after all four blocks were written.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub btnRefreshMeasurementData_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshMeasurementData.Click

        RefreshMeasurementData()

    End Sub

    ''' <summary>
    ''' Fills the measurement page in a fixed order: decimal places, measurement types and their
    ''' labels, elevation-based types, live values, units, then the unit labels. Any failed read
    ''' beeps and stops, leaving the controls after that point unchanged.
    ''' </summary>
    Public Sub RefreshMeasurementData()
        ' Under On Error Resume Next, an error such as a device value beyond a list's item count
        ' is skipped, and that list keeps its previous selection.
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        ' The decimal places are copied into locals because the reads that follow overwrite the
        ' shared integer buffer before the live values are formatted.
        Dim dp1, dp2, dp3, dp4 As Integer
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
            dp1 = gINTValStruc.IntVal(0)
            dp2 = gINTValStruc.IntVal(1)
            dp3 = gINTValStruc.IntVal(2)
            dp4 = gINTValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Five values from 50108: slots 1 to 4 are measurement types 1 to 4, the same four values
        ' written at 50109. Slot 0 is not used here; the elevation-based types are read from 50115.
        If MDINGN.ModbusRead(50108, 5, 3, gInttype, gSwapByte) Then
            If gINTValStruc.IntVal(1) = 255 Then
                cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
            Else
                cbxMeasurementType1.SelectedIndex = gINTValStruc.IntVal(1)
            End If
            If gINTValStruc.IntVal(2) = 255 Then
                cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
            Else
                cbxMeasurementType2.SelectedIndex = gINTValStruc.IntVal(2)
            End If
            If gINTValStruc.IntVal(3) = 255 Then
                cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
            Else
                cbxMeasurementType3.SelectedIndex = gINTValStruc.IntVal(3)
            End If
            If gINTValStruc.IntVal(4) = 255 Then
                cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
            Else
                cbxMeasurementType4.SelectedIndex = gINTValStruc.IntVal(4)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The labels are built after the type lists are set, so each one shows the selected type's
        ' text in parentheses.
        Me.lblM1.Text = "Measurement #1" & " (" & Me.cbxMeasurementType1.Text & ")"
        Me.lblM2.Text = "Measurement #2" & " (" & Me.cbxMeasurementType2.Text & ")"
        Me.lblM3.Text = "Measurement #3" & " (" & Me.cbxMeasurementType3.Text & ")"
        Me.lblM4.Text = "Measurement #4" & " (" & Me.cbxMeasurementType4.Text & ")"
        Thread.Sleep(10)
        ' The four elevation-based types, which btnSubmitMeaSetup writes at 50115.
        If MDINGN.ModbusRead(50115, 4, 3, gInttype, gSwapByte) Then
            cbxElevationBasedType1.SelectedIndex = gINTValStruc.IntVal(0)
            cbxElevationBasedType2.SelectedIndex = gINTValStruc.IntVal(1)
            cbxElevationBasedType3.SelectedIndex = gINTValStruc.IntVal(2)
            cbxElevationBasedType4.SelectedIndex = gINTValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' The live values are four reals read with function code 4 from 4021, each formatted with
        ' the decimal places read at the start.
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
            txtMea1ValueA.Text = ShowDecimal(gREALValStruc.RealVal(0), dp1)
            txtMea2ValueA.Text = ShowDecimal(gREALValStruc.RealVal(1), dp2)
            txtMea3ValueA.Text = ShowDecimal(gREALValStruc.RealVal(2), dp3)
            txtMea4ValueA.Text = ShowDecimal(gREALValStruc.RealVal(3), dp4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' The units are read here because the unit labels below take their text from these two
        ' lists.
        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gINTValStruc.IntVal(0)
            cbxDetectorLengthUnit.SelectedIndex = gINTValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        'Measurement 1
        If cbxMeasurementType1.SelectedIndex = 1 Then
            lblUnit1A.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType1.SelectedIndex <> 6 Then
            lblUnit1A.Text = cbxDetectorLengthUnit.Text
        Else
            lblUnit1A.Text = "N/A"
        End If
        ' The unit text is also kept in a shared array at index gApp - 1, so a gApp of 1 stores it
        ' at index 0.
        gMeasurementUnit1(gApp - 1) = lblUnit1A.Text
        'Measurement 2
        If cbxMeasurementType2.SelectedIndex = 1 Then
            lblUnit2A.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType2.SelectedIndex <> 6 Then
            lblUnit2A.Text = cbxDetectorLengthUnit.Text
        Else
            lblUnit2A.Text = "N/A"
        End If
        gMeasurementUnit2(gApp - 1) = lblUnit2A.Text
        'Measurement 3
        If cbxMeasurementType3.SelectedIndex = 1 Then
            lblUnit3A.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType3.SelectedIndex <> 6 Then
            lblUnit3A.Text = cbxDetectorLengthUnit.Text
        Else
            lblUnit3A.Text = "N/A"
        End If
        gMeasurementUnit3(gApp - 1) = lblUnit3A.Text
        'Measurement 4
        If cbxMeasurementType4.SelectedIndex = 1 Then
            lblUnit4A.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType4.SelectedIndex <> 6 Then
            lblUnit4A.Text = cbxDetectorLengthUnit.Text
        Else
            lblUnit4A.Text = "N/A"
        End If
        gMeasurementUnit4(gApp - 1) = lblUnit4A.Text
    End Sub
    ''' <summary>
    ''' Formats a value with 0 to 4 decimals. Any other count, negative or above 4, falls back to
    ''' four. With 3.14159, dPlace 2 gives "3.14" and dPlace 7 gives "3.1416".
    ''' </summary>
    Private Function ShowDecimal(ByVal meaValue As Single, ByVal dPlace As Integer) As String
        Select Case dPlace
            Case 0
                Return Format(meaValue, "0")
            Case 1
                Return Format(meaValue, "0.0")
            Case 2
                Return Format(meaValue, "0.00")
            Case 3
                Return Format(meaValue, "0.000")
            Case 4
                Return Format(meaValue, "0.0000")
            Case Else
                Return Format(meaValue, "0.0000")
        End Select
    End Function

    Private Sub btnRefreshGeneral_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshGeneral.Click
        RefreshGeneral()
    End Sub

    ''' <summary>
    ''' Reads the general-setup registers block by block into the controls. A failed read beeps and
    ''' stops, and a runtime error jumps to ReadFailed. Either way, the two submit buttons are
    ''' enabled only when the whole sequence completes.
    ''' </summary>
    Public Sub RefreshGeneral()
        On Error GoTo ReadFailed
        Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        ' The enabled state follows the orientation selection as it stands before orientation is
        ' read at the end of this method. Only index 0 enables the vessel-geometry fields.
        If cbxOriention.SelectedIndex <> 0 Then
            txtVesselOuterDiameter.Enabled = False
            txtVesselWallThickness.Enabled = False
            txtInsulationThickness.Enabled = False
            txtLinerThickness.Enabled = False
            txtTouchPosition.Enabled = False
            txtTouchAngle.Enabled = False
            cbxCorrectionMethod.Enabled = False
        Else
            txtVesselOuterDiameter.Enabled = True
            txtVesselWallThickness.Enabled = True
            txtInsulationThickness.Enabled = True
            txtLinerThickness.Enabled = True
            txtTouchPosition.Enabled = True
            txtTouchAngle.Enabled = True
            cbxCorrectionMethod.Enabled = True
        End If
        ' Reconstruction method 0 hides TabPage19 and any other value shows it. The same check
        ' runs when TabPage2 is selected.
        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then 'Reconstruction Method
            cbxReconstructionMethod.SelectedIndex = gINTValStruc.IntVal(0)
            If cbxReconstructionMethod.SelectedIndex = 0 Then
                HideTabPage2(TabPage19)
            Else
                ShowTabPage2(TabPage19)
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The backfill settings are editable only for reconstruction method 1.
        If cbxReconstructionMethod.SelectedIndex = 1 Then
            cbxBFPartMode.Enabled = True
            cbxBFSCALMode.Enabled = True
            txtBFMaxDenError.Enabled = True
            txtBFMAXSCalLen.Enabled = True
            txtNumberBFP.Enabled = True
        Else
            cbxBFPartMode.Enabled = False
            cbxBFSCALMode.Enabled = False
            txtBFMaxDenError.Enabled = False
            txtBFMAXSCalLen.Enabled = False
            txtNumberBFP.Enabled = False
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50119, 2, 3, gInttype, gSwapByte) Then 'Backfill Part Mode & SCAL Mode
            cbxBFPartMode.SelectedIndex = gINTValStruc.IntVal(0)
            cbxBFSCALMode.SelectedIndex = gINTValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Only the first two of the twelve reals are used. They are the pair btnSubmitGeneral
        ' writes back at 52349.
        If MDINGN.ModbusRead(52349, 12, 3, gRealtype, gSwapByte) Then 'Backfill Max Density Error & Max SCAL length
            txtBFMaxDenError.Text = CStr(gREALValStruc.RealVal(0))
            txtBFMAXSCalLen.Text = CStr(gREALValStruc.RealVal(1))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        ' Read as an unsigned value into the separate unsigned buffer, matching how
        ' btnSubmitGeneral writes 50019.
        If MDINGN.ModbusRead(50019, 1, 3, gUInttype, gSwapByte) Then 'TestPoint No# of backfill part
            txtNumberBFP.Text = CStr(gUINTValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        If MDINGN.ModbusRead(50101, 3, 3, gInttype, gSwapByte) Then 'Detector type, Number of detector & Detector direction
            cbxDetectorType.SelectedIndex = gINTValStruc.IntVal(0)
            cbxNumberofDetector.SelectedIndex = gINTValStruc.IntVal(1)
            cbxDetectorDirection.SelectedIndex = gINTValStruc.IntVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then 'Density unit
            cbxDensityUnit.SelectedIndex = gINTValStruc.IntVal(0)
            cbxDetectorLengthUnit.SelectedIndex = gINTValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Each real spans two registers, so slot 6 of this block sits at 52341 + 12 = 52353, where
        ' btnSubmitGeneral writes the correction factor.
        If MDINGN.ModbusRead(52341, 7, 3, gRealtype, gSwapByte) Then 'Beta Value, Channel flex load & Correction Factor
            txtBetaValue.Text = CStr(gREALValStruc.RealVal(0))
            txtChannelFlexLoad.Text = CStr(gREALValStruc.RealVal(1))
            txtCorrectionFactor.Text = CStr(gREALValStruc.RealVal(6))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50121, 1, 3, gInttype, gSwapByte) Then 'Correction method
            cbxCorrectionMethod.SelectedIndex = gINTValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        ' Slot n sits at 52317 + 2n. Slot 1 is 52319 (outer diameter), slot 2 is 52321 (wall),
        ' slot 4 is 52325 (insulation), slot 5 is 52327 (liner) and slot 7 is 52331 (source
        ' elevation). These match the addresses btnSubmitGeneral writes.
        If MDINGN.ModbusRead(52317, 12, 3, gRealtype, gSwapByte) Then 'Vessel geometry--Vessel OD, Wall Thick, Insulation Thick, Liner Thick, Vessel Radius, source ele , Start point, tangent angle, tangent point & Det length
            txtVesselOuterDiameter.Text = CStr(gREALValStruc.RealVal(1))
            txtVesselWallThickness.Text = CStr(gREALValStruc.RealVal(2))
            txtInsulationThickness.Text = CStr(gREALValStruc.RealVal(4))
            txtLinerThickness.Text = CStr(gREALValStruc.RealVal(5))
            txtSourceElevation.Text = CStr(gREALValStruc.RealVal(7))
            txtStartPosition.Text = CStr(gREALValStruc.RealVal(8))
            txtTouchAngle.Text = CStr(gREALValStruc.RealVal(9))
            txtTouchPosition.Text = CStr(gREALValStruc.RealVal(10))
            txtDetectorLength.Text = CStr(gREALValStruc.RealVal(11))
            ' The radius is derived from the boxes just filled: OD 100, insulation 5, wall 2 and
            ' liner 1 give (100 - 5 - 2 - 1) / 2 = 46. If CDbl cannot convert a text, control
            ' jumps to ReadFailed.
            txtVesselRadius.Text = CStr((CDbl(txtVesselOuterDiameter.Text) - CDbl(txtInsulationThickness.Text) - CDbl(txtVesselWallThickness.Text) - CDbl(txtLinerThickness.Text)) / 2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(50107, 1, 3, gInttype, gSwapByte) Then 'Orientation
            cbxOriention.SelectedIndex = gINTValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.Default
        Me.btnSubmitGeneral.Enabled = True
        Me.btnSubmitUnit.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the general settings one register block at a time, with a pause before each. It beeps
    ''' and stops at the first failed write; blocks already written stay on the device, but flash is
    ''' not saved.
    ''' </summary>
    Private Sub btnSubmitGeneral_Click(sender As System.Object, e As System.EventArgs) Handles btnSubmitGeneral.Click
        ' A text that does not convert jumps to GeneralFailed, which beeps and stops before that
        ' block is written or flash is saved.
        On Error GoTo GeneralFailed
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Only the detector count is sent, at 50102. The type at 50101 and the direction at 50103,
        ' which RefreshGeneral reads, are not written here.
        gINTValStruc.IntVal(0) = cbxNumberofDetector.SelectedIndex ' No. of Detector
        If MDINGN.ModbusWrite(50102, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Cursor = Cursors.WaitCursor
        gINTValStruc.IntVal(0) = cbxBFPartMode.SelectedIndex ' Backfill Part Mode
        gINTValStruc.IntVal(1) = cbxBFSCALMode.SelectedIndex ' Backfill Partial SCAL mode
        If MDINGN.ModbusWrite(50119, 2, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        ' Texts are converted implicitly when stored, so non-numeric text raises an error that is
        ' handled at GeneralFailed.
        gREALValStruc.RealVal(0) = txtBFMaxDenError.Text ' Backfill Max Density Error
        gREALValStruc.RealVal(1) = txtBFMAXSCalLen.Text ' Backfill Max SCAL length
        If MDINGN.ModbusWrite(52349, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Cursor = Cursors.WaitCursor
        ' Stored in the unsigned buffer and sent with the unsigned type, matching how
        ' RefreshGeneral reads 50019.
        gUINTValStruc.IntVal(0) = txtNumberBFP.Text ' Number of backfill part
        If MDINGN.ModbusWrite(50019, 1, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        ' A single real at 52341 updates only the beta value. The channel flex load in the next
        ' real is not sent.
        gREALValStruc.RealVal(0) = txtBetaValue.Text ' Beta value
        If MDINGN.ModbusWrite(52341, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        gREALValStruc.RealVal(0) = txtCorrectionFactor.Text ' Correction Factor
        If MDINGN.ModbusWrite(52353, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        Cursor = Cursors.WaitCursor
        gINTValStruc.IntVal(0) = cbxCorrectionMethod.SelectedIndex ' Correction Method
        If MDINGN.ModbusWrite(50121, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        Thread.Sleep(50)
        ' Outer diameter and wall thickness go as two consecutive reals from 52319, which are
        ' slots 1 and 2 of the block RefreshGeneral reads from 52317.
        gREALValStruc.RealVal(0) = txtVesselOuterDiameter.Text ' Vessel OD
        gREALValStruc.RealVal(1) = txtVesselWallThickness.Text ' Wall thickness
        If MDINGN.ModbusWrite(52319, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        ' Insulation and liner go to 52325, so the real at 52323 is left untouched.
        gREALValStruc.RealVal(0) = txtInsulationThickness.Text ' Insulation thickness
        gREALValStruc.RealVal(1) = txtLinerThickness.Text ' Liner Thickness
        If MDINGN.ModbusWrite(52325, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        gREALValStruc.RealVal(0) = txtSourceElevation.Text ' Source elevation
        If MDINGN.ModbusWrite(52331, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(50)
        gINTValStruc.IntVal(0) = cbxOriention.SelectedIndex ' Orientation
        If MDINGN.ModbusWrite(50107, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' Flash is written only after all eleven writes succeeded. Each failure returns early with
        ' a beep.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
GeneralFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refreshes the newly selected page from the device. Pages with no branch below are shown
    ''' without any read.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' While gRefresh is set, leaving TabPage2 turns off the automatic measurement refresh,
        ' re-enables RunTopTimer and forces the selection back to TabPage2.
        If gRefresh Then
            If Not TabControl1.SelectedTab Is TabPage2 Then
                chkAutoT.Checked = False
                gRefresh = False
                TimerMeasurement.Enabled = False
                MDINGN.RunTopTimer.Enabled = True
                ' Setting SelectedTab raises this event again. With gRefresh now false, that
                ' second pass takes the TabPage2 branch and refreshes the page.
                TabControl1.SelectedTab = TabPage2
                Exit Sub
            End If
        End If

        If TabControl1.SelectedTab Is TabPage1 Then
            RefreshMeaSetup()
        ElseIf TabControl1.SelectedTab Is TabPage2 Then

            ' The reconstruction method decides whether TabPage19 is shown before the measurement
            ' data are loaded. If this read fails, the handler beeps and skips the refresh.
            If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
                cbxReconstructionMethod.SelectedIndex = gINTValStruc.IntVal(0)
                If cbxReconstructionMethod.SelectedIndex = 0 Then
                    HideTabPage2(TabPage19)
                Else
                    ShowTabPage2(TabPage19)
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If


            Thread.Sleep(50)
            RefreshMeasurementData()
        ElseIf TabControl1.SelectedTab Is TabPage3 Then
            RefreshGeneral()
        ElseIf TabControl1.SelectedTab Is TabPage4 Then
            ReadCALSetup()

        ElseIf TabControl1.SelectedTab Is TabPage8 Then
            RefreshAction()
        ElseIf TabControl1.SelectedTab Is TabPage9 Then
            ReadAlm()
        ElseIf TabControl1.SelectedTab Is TabPage18 Then
            RefreshH()

        End If
    End Sub

End Class
