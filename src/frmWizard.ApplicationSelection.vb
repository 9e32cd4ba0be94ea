' Reads device settings through MDINGN.ModbusRead and shows them in the wizard's controls, and
' keeps the wizard's option buttons and title in step with the chosen application. Each read
' method calls ModbusRead and, on success, copies values straight out of the shared buffers
' gRealValStruc.RealVal or gIntValStruc.IntVal before any further read. On failure it beeps and,
' in most paths, restores the default cursor and returns. The application handlers share gApp,
' gApplication and the strings mStr, mStrApp and mStrAll, and mStr feeds the form title. All reads
' run on the UI thread, with Thread.Sleep pauses between them.
Imports System.Threading
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads ten real values in one block and spreads them over breakpoints B6 to B10 as pairs.
    ''' Even indices go to txtCALBn and odd ones to txtCALSTDRatioBn, so RealVal(4) lands in
    ''' txtCALB8 and RealVal(5) in txtCALSTDRatioB8. Each value is converted to text implicitly.
    ''' </summary>
    Private Sub btnRefreasB2_Click(sender As System.Object, e As System.EventArgs)
        ' A failure in one assignment skips to the next line, so the remaining boxes still fill.
        On Error Resume Next

        If MDINGN.ModbusRead(4315, 10, 3, PointType.ByteType, gSwapByte) = True Then
            txtCALB6.Text = gRealValStruc.RealVal(0)
            txtCALSTDRatioB6.Text = gRealValStruc.RealVal(1)
            txtCALB7.Text = gRealValStruc.RealVal(2)
            txtCALSTDRatioB7.Text = gRealValStruc.RealVal(3)
            txtCALB8.Text = gRealValStruc.RealVal(4)
            txtCALSTDRatioB8.Text = gRealValStruc.RealVal(5)
            txtCALB9.Text = gRealValStruc.RealVal(6)
            txtCALSTDRatioB9.Text = gRealValStruc.RealVal(7)
            txtCALB10.Text = gRealValStruc.RealVal(8)
            txtCALSTDRatioB10.Text = gRealValStruc.RealVal(9)

        Else
            ' On a failed read no box is touched, so each keeps the value from the previous
            ' refresh.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub


        End If


    End Sub

    ''' <summary>
    ''' Reads one status word and maps its low ten bits onto detector controls. Bits 0 to 3 (&amp;H1
    ''' to &amp;H8) set D1 to D4 and enable lbldet1 to lbldet4, and bits 4 to 9 (&amp;H10 to
    ''' &amp;H200) enable rbDet5 to rbDet10. For a word of &amp;H13, bits 0, 1 and 4 are set, so D1,
    ''' D2, lbldet1, lbldet2 and rbDet5 are enabled and the other seven controls are disabled.
    ''' </summary>
    Private Sub CheckDet()


        On Error Resume Next

        ' Sets the shared gApp back to 1 before the read, replacing any application chosen earlier
        ' with rbApp2 to rbApp4.
        gApp = 1


        If MDINGN.ModbusRead(161, 1, 4, PointType.IntType, gSwapByte) = True Then

            ' The masked Integer converts to Boolean, so any nonzero result counts as set. D1 to
            ' D4 are only ever assigned True here: a cleared bit disables the label but leaves a
            ' flag raised by an earlier call as it was.
            If (gIntValStruc.IntVal(0) And &H1) Then

                D1 = True
                lbldet1.Enabled = True
            Else
                lbldet1.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H2) Then
                D2 = True
                lbldet2.Enabled = True
            Else
                lbldet2.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H4) Then

                D3 = True
                lbldet3.Enabled = True
            Else
                lbldet3.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H8) Then
                D4 = True
                lbldet4.Enabled = True
            Else
                lbldet4.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H10) Then
                rbDet5.Enabled = True
            Else
                rbDet5.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H20) Then
                rbDet6.Enabled = True
            Else
                rbDet6.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H40) Then
                rbDet7.Enabled = True
            Else
                rbDet7.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H80) Then
                rbDet8.Enabled = True
            Else
                rbDet8.Enabled = False
            End If


            If (gIntValStruc.IntVal(0) And &H100) Then
                rbDet9.Enabled = True
            Else
                rbDet9.Enabled = False
            End If

            If (gIntValStruc.IntVal(0) And &H200) Then
                rbDet10.Enabled = True
            Else
                rbDet10.Enabled = False
            End If

        Else

            ' On a failed read every flag and control keeps its current state, and unlike the
            ' other readers this one does not reset the cursor.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)


        End If


    End Sub

    ''' <summary>
    ''' Reads the firmware major and minor numbers from IntVal(0) and IntVal(1) and classifies them
    ''' in mResult. The result is 1 below 3.0, 2 above 4.0 (major over 4, or 4 with a minor over 0),
    ''' 3 for 3.0 to 3.399, and 0 otherwise. Codes 1 and 3 show the same message box, while 2 and 0
    ''' show nothing. For 4.5 the second test sets 2 and no message appears; for 3.500 no test
    ''' matches and mResult stays 0.
    ''' </summary>
    Private Sub CheckCPUVersion()
        Dim mResult As Byte = 0

        On Error Resume Next

        ' As in CheckDet, gApp is reset to 1 before reading.
        gApp = 1

        If MDINGN.ModbusRead(157, 4, 4, PointType.IntType, gSwapByte) = True Then
            If gIntValStruc.IntVal(0) < 3 Then
                mResult = 1
            Else
                If gIntValStruc.IntVal(0) = 3 Then
                    If gIntValStruc.IntVal(1) < 0 Then
                        mResult = 1
                    End If
                End If
            End If

            If gIntValStruc.IntVal(0) > 4 Then
                mResult = 2

            Else
                If gIntValStruc.IntVal(0) = 4 Then
                    If gIntValStruc.IntVal(1) > 0 Then
                        mResult = 2
                    End If
                End If
            End If

            ' Runs only when neither earlier test matched, so firmware already coded 1 or 2 is
            ' never recoded 3.
            If mResult = 0 Then
                If gIntValStruc.IntVal(0) < 3 Then
                    mResult = 3
                Else
                    If gIntValStruc.IntVal(0) = 3 Then
                        If gIntValStruc.IntVal(1) < 400 Then
                            mResult = 3
                        End If
                    End If
                End If
            End If

            If mResult = 1 Then
                MsgBox("Firmware Version " + gIntValStruc.IntVal(0).ToString + "." + gIntValStruc.IntVal(1).ToString + " does not support the InterfacePRO Detector.")
            ElseIf mResult = 2 Then

            ElseIf mResult = 3 Then
                ' Only reached for major version 3 with minor 0 to 399; for example 3.250 shows
                ' "Firmware Version 3.250 does not support...". Versions below 3.0 were already
                ' marked 1 and show the same message in their own branch; versions above 4.0 were
                ' marked 2 and pass silently, as do 3.400 through 4.0.
                MsgBox("Firmware Version " + gIntValStruc.IntVal(0).ToString + "." + gIntValStruc.IntVal(1).ToString + " does not support the InterfacePRO Detector.")
            End If

        Else

            ' A failed read only beeps, so no version check takes place and no message is shown.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

        End If

    End Sub

    ''' <summary>
    ''' Enables txtM1Read4 and txtM1Read20 for any of the three current outputs and disables them
    ''' for None. Matching is on the displayed text, so any other text leaves both boxes as they
    ''' were.
    ''' </summary>
    Private Sub cbxMea1OutputSelection_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxMea1OutputSelection.SelectedIndexChanged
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
    ''' Hides panOilfield, which cbxDensityType_SelectedIndexChanged shows again only for index 1.
    ''' The four handlers below do the same.
    ''' </summary>
    Private Sub rbGeneralDensity_CheckedChanged(sender As System.Object, e As System.EventArgs)
        panOilfield.Visible = False

    End Sub

    Private Sub rbConsistency_CheckedChanged(sender As System.Object, e As System.EventArgs)
        panOilfield.Visible = False
    End Sub

    Private Sub rbAPI_CheckedChanged(sender As System.Object, e As System.EventArgs)
        panOilfield.Visible = False
    End Sub

    Private Sub rbTalratra_CheckedChanged(sender As System.Object, e As System.EventArgs)
        panOilfield.Visible = False
    End Sub

    Private Sub rbMasssFlow_CheckedChanged(sender As System.Object, e As System.EventArgs)
        panOilfield.Visible = False
    End Sub


    ''' <summary>
    ''' Reads the seven-value calibration block into text boxes and sets how many calibration points
    ''' cbxCALPoint offers. RealVal(0) to RealVal(2) fill the P1 density, ratio and count boxes,
    ''' RealVal(3) to RealVal(5) fill the P2 boxes, and RealVal(6) fills txtDensitySlope. For the
    ''' Polynomial method, the point count depends on whether point 1 has a nonzero density. For any
    ''' other method, the count is read from a separate integer register after a 100 ms pause.
    ''' </summary>
    Private Sub ReadPoint()
        On Error Resume Next

        ' The comparison is on the displayed text, so it holds only when that exact string is
        ' shown.
        If cbxCALMethod.Text = "Polynomial" Then

            If MDINGN.ModbusRead(4281, 7, 3, PointType.ByteType, gSwapByte) = True Then

                txtCALDensityP1.Text = gRealValStruc.RealVal(0)

                ' The Text string is compared with 0 numerically, so "0" or "0.0" counts as zero
                ' and leaves the point list unchanged.
                If txtCALDensityP1.Text <> 0 Then
                    gCALPoint = 2

                    If gCALPoint < 3 Then
                        ' Item 2 is added only when the list holds exactly one item, so repeated
                        ' reads do not stack duplicates.
                        If cbxCALPoint.Items.Count = 1 Then
                            cbxCALPoint.Items.Add(gCALPoint)
                        End If
                    Else
                        gCALPoint = 2
                    End If
                End If

                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)

                txtCountP1.Text = gRealValStruc.RealVal(2)

                txtCALDensityP2.Text = gRealValStruc.RealVal(3)

                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)

                txtCountP2.Text = gRealValStruc.RealVal(5)

                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                ' On failure the method beeps, restores the cursor and returns with every box
                ' unchanged.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
        Else

            If MDINGN.ModbusRead(4281, 7, 3, PointType.ByteType, gSwapByte) = True Then
                txtCALDensityP1.Text = gRealValStruc.RealVal(0)

                txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)

                txtCountP1.Text = gRealValStruc.RealVal(2)

                txtCALDensityP2.Text = gRealValStruc.RealVal(3)

                txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)

                txtCountP2.Text = gRealValStruc.RealVal(5)

                txtDensitySlope.Text = gRealValStruc.RealVal(6)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Threading.Thread.Sleep(100)

            ' Reads the stored point count into gCALPoint. If this read fails, the boxes filled
            ' above keep their new values while the point list is left as it was.
            If MDINGN.ModbusRead(2209, 1, 3, PointType.IntType, gSwapByte) = True Then
                gCALPoint = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Threading.Thread.Sleep(10)
            cbxCALPoint.Items.Clear()

            ' Rebuilds the list with gCALPoint + 1 entries numbered from 1. A stored value of 2
            ' gives items 1, 2 and 3, and 0 gives just item 1; a negative value leaves the list
            ' empty.
            For index As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(index + 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the settings of applications 1 to 4 in order, each from a three-integer block at 2031,
    ''' 6031, 10031 and 14031, into cbxApplicationN and cbxTypeN. Each block gets up to three
    ''' attempts, with a 100 ms pause after each failure. After the third failure the method beeps,
    ''' restores the cursor and returns, so later applications are not read. gTryOut is zeroed
    ''' before each block, so every application gets its own three attempts.
    ''' </summary>
    Private Sub ReadApplication()

        Dim mTmp As Boolean
        Dim mValue As Boolean
        Me.Cursor = Cursors.WaitCursor
        gApp = 1
        gTryOut = 0
        Do
            'Read Application 1.

            If MDINGN.ModbusRead(2031, 3, 3, PointType.IntType, gSwapByte) = True Then
                ' A value of &HFF selects the last list entry. Any other value is used directly as
                ' the index and must lie within the item range, because this method has no error
                ' trap and an out-of-range SelectedIndex throws.
                mValue = (gIntValStruc.IntVal(0) = &HFF)
                If mValue = True Then


                    ' If the index changes, setting SelectedIndex raises
                    ' cbxApplication1_SelectedIndexChanged. That handler writes the index, here
                    ' Items.Count - 1, to gApplication(0) and updates mStr and the form title.
                    cbxApplication1.SelectedIndex = cbxApplication1.Items.Count - 1
                Else

                    cbxApplication1.SelectedIndex = gIntValStruc.IntVal(0)
                    gApplication(0) = gIntValStruc.IntVal(0)
                End If


                ' IntVal(2), the third value of the block, picks the entry in cbxType1.
                cbxType1.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                ' gTryOut counts the failed attempt after the pause. Counts of 1 and 2 loop back
                ' for another read, and 3 falls through to the beep and exit.
                Threading.Thread.Sleep(100)
                gTryOut = gTryOut + 1
                mValue = (gTryOut < 3)
                If mValue = True Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            ' Reached only after a successful read, and ends the retry loop.
            Exit Do

        Loop

        Threading.Thread.Sleep(10)
        gTryOut = 0

        Do
            'Read Application 2.
            mValue = (MDINGN.ModbusRead(6031, 3, 3, PointType.IntType, gSwapByte) = True)
            If mValue = True Then
                ' Same handling as application 1, here feeding gApplication(1) and the
                ' SelectedIndexChanged handler of cbxApplication2.
                mTmp = (gIntValStruc.IntVal(0) = &HFF)
                If mTmp = True Then
                    cbxApplication2.SelectedIndex = cbxApplication2.Items.Count - 1
                Else
                    cbxApplication2.SelectedIndex = gIntValStruc.IntVal(0)
                    gApplication(1) = gIntValStruc.IntVal(0)
                End If


                cbxType2.SelectedIndex = gIntValStruc.IntVal(2)

            Else
                Threading.Thread.Sleep(100)
                gTryOut = gTryOut + 1
                mValue = (gTryOut < 3)
                If mValue = True Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Exit Do

        Loop

        Threading.Thread.Sleep(10)
        gTryOut = 0


        Do
            'Read Application 3.
            mValue = (MDINGN.ModbusRead(10031, 3, 3, PointType.IntType, gSwapByte) = True)
            If mValue = True Then
                ' Same handling as application 1, for gApplication(2) and cbxApplication3.
                mTmp = (gIntValStruc.IntVal(0) = &HFF)
                If mTmp = True Then
                    cbxApplication3.SelectedIndex = cbxApplication3.Items.Count - 1
                Else
                    cbxApplication3.SelectedIndex = gIntValStruc.IntVal(0)
                    gApplication(2) = gIntValStruc.IntVal(0)
                End If

                cbxType3.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                Threading.Thread.Sleep(100)
                gTryOut = gTryOut + 1
                mValue = (gTryOut < 3)
                If mValue = True Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Exit Do

        Loop

        Threading.Thread.Sleep(10)
        gTryOut = 0
        Do
            'Read Application 4.

            mValue = (MDINGN.ModbusRead(14031, 3, 3, PointType.IntType, gSwapByte) = True)
            If mValue = True Then

                ' Same handling as application 1, for gApplication(3) and cbxApplication4.
                mTmp = (gIntValStruc.IntVal(0) = &HFF)
                If mTmp = True Then
                    cbxApplication4.SelectedIndex = cbxApplication4.Items.Count - 1
                Else
                    cbxApplication4.SelectedIndex = gIntValStruc.IntVal(0)
                    gApplication(3) = gIntValStruc.IntVal(0)
                End If


                cbxType4.SelectedIndex = gIntValStruc.IntVal(2)
            Else
                Threading.Thread.Sleep(100)
                gTryOut = gTryOut + 1
                mValue = (gTryOut < 3)
                If mValue = True Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

                Me.Cursor = Cursors.Default
                Exit Sub

            End If

            Exit Do

        Loop

        ' Reached only when all four blocks were read successfully.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Makes application 1 the active one: sets gApp and the name strings, copies the combo's index
    ''' into gApplication(0), then relabels the calibration option buttons by application type.
    ''' Index 1 gives Level Setup. Index 2 gives General Setup, renames rbTempCompensation to Gauge
    ''' Calibration and rbStandardization to Measurement Setup, and hides rbGaugeCalibration. Every
    ''' other index, including -1 with nothing selected, gives Density Setup.
    ''' </summary>
    Private Sub rbApp1_Click(sender As System.Object, e As System.EventArgs) Handles rbApp1.Click
        gApp = 1
        ' Application 1 uses the fixed name Det1, while rbApp2 to rbApp4 take their own button
        ' text.
        mStrDet = "Det1"
        mStrApp = "App 1"
        ' Built with the previous mStr; the line after the branch rebuilds it with the new one.
        mStrAll = mStrApp + "-" + mStr

        gApplication(0) = cbxApplication1.SelectedIndex

        If cbxApplication1.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication1.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If
        End If
        mStrAll = mStrApp + "-" + mStr
        ' The title shows only the setup kind, for example "Wizard - Level Setup", without the
        ' application number.
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same steps as rbApp1_Click for application 2, with gApp = 2 and gApplication(1).
    ''' </summary>
    Private Sub rbApp2_Click(sender As System.Object, e As System.EventArgs) Handles rbApp2.Click
        gApp = 2
        mStrDet = rbApp2.Text
        mStrApp = "App 2"
        mStrAll = mStrApp + "-" + mStr
        gApplication(1) = cbxApplication2.SelectedIndex
        If cbxApplication2.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication2.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If
        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same steps as rbApp1_Click for application 3, with gApp = 3 and gApplication(2).
    ''' </summary>
    Private Sub rbApp3_Click(sender As System.Object, e As System.EventArgs) Handles rbApp3.Click
        gApp = 3
        mStrDet = rbApp3.Text
        mStrApp = "App 3"
        mStrAll = mStrApp + "-" + mStr
        gApplication(2) = cbxApplication3.SelectedIndex
        If cbxApplication3.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication3.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If
        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same steps as rbApp1_Click for application 4, with gApp = 4 and gApplication(3).
    ''' </summary>
    Private Sub rbApp4_Click(sender As System.Object, e As System.EventArgs) Handles rbApp4.Click
        gApp = 4
        mStrDet = rbApp4.Text
        mStrApp = "App 4"
        mStrAll = mStrApp + "-" + mStr

        gApplication(3) = cbxApplication4.SelectedIndex

        If cbxApplication4.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication4.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If
        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub


    ''' <summary>
    ''' Both span labels show the unit chosen in cbxLevelUnit.
    ''' </summary>
    Private Sub cbxLevelUnit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxLevelUnit.SelectedIndexChanged
        lblMinSpanUnit.Text = cbxLevelUnit.Text
        lblMaxSpanUnit.Text = cbxLevelUnit.Text
    End Sub

    ''' <summary>
    ''' Enables the length inputs of detectors 2 and 3 according to the cascade count. Index 0
    ''' disables both, index 1 enables detector 2 only, and any other index, including -1 with no
    ''' selection, enables both. While the combo is disabled nothing changes, so the inputs keep
    ''' their previous state.
    ''' </summary>
    Private Sub cbxCascadeLevel_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxCascadeLevel.SelectedIndexChanged
        Dim index As Integer
        If cbxCascadeLevel.Enabled = True Then
            index = cbxCascadeLevel.SelectedIndex
            If index = 0 Then
                cbxDetectorLengthUnit2.Enabled = False
                txtDetectorLength2.Enabled = False
                cbxDetectorLengthUnit3.Enabled = False
                txtDetectorLength3.Enabled = False
            ElseIf index = 1 Then
                cbxDetectorLengthUnit2.Enabled = True
                txtDetectorLength2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = False
                txtDetectorLength3.Enabled = False
            Else
                cbxDetectorLengthUnit2.Enabled = True
                cbxDetectorLengthUnit3.Enabled = True
                txtDetectorLength2.Enabled = True
                txtDetectorLength3.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs on any change of application 1's type, including when ReadApplication sets the index.
    ''' It stores the index in gApplication(0) and applies the same relabeling as rbApp1_Click. It
    ''' does not touch gApp, mStrDet or mStrApp, so mStrAll keeps the prefix of whichever
    ''' application was last clicked.
    ''' </summary>
    Private Sub cbxApplication1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxApplication1.SelectedIndexChanged
        gApplication(0) = cbxApplication1.SelectedIndex

        If cbxApplication1.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication1.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If
        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same as cbxApplication1_SelectedIndexChanged for application 2, writing gApplication(1).
    ''' </summary>
    Private Sub cbxApplication2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxApplication2.SelectedIndexChanged
        gApplication(1) = cbxApplication2.SelectedIndex
        If cbxApplication2.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication2.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If

        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same as cbxApplication1_SelectedIndexChanged for application 3, writing gApplication(2).
    ''' </summary>
    Private Sub cbxApplication3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxApplication3.SelectedIndexChanged
        gApplication(2) = cbxApplication3.SelectedIndex
        If cbxApplication3.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication3.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If

        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr
    End Sub

    ''' <summary>
    ''' Same as cbxApplication1_SelectedIndexChanged for application 4, writing gApplication(3).
    ''' </summary>
    Private Sub cbxApplication4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxApplication4.SelectedIndexChanged
        gApplication(3) = cbxApplication4.SelectedIndex
        If cbxApplication4.SelectedIndex = 1 Then
            mStr = "Level Setup"
            rbTempCompensation.Text = "Temperature Compensation"
            rbGaugeCalibration.Visible = True
            rbGaugeCalibration.Text = "Gauge Calibration"
            rbStandardization.Text = "Standardization"
        Else
            If cbxApplication4.SelectedIndex = 2 Then
                rbTempCompensation.Text = "Gauge Calibration"
                rbStandardization.Text = "Measurement Setup"
                rbGaugeCalibration.Visible = False
                mStr = "General Setup"
            Else
                mStr = "Density Setup"
                rbTempCompensation.Text = "Temperature Compensation"
                rbGaugeCalibration.Visible = True
                rbGaugeCalibration.Text = "Gauge Calibration"
                rbStandardization.Text = "Standardization"
            End If

        End If
        mStrAll = mStrApp + "-" + mStr
        Me.Text = "Wizard - " + mStr

    End Sub

    ''' <summary>
    ''' Index 1 shows the oilfield panel and resets its unit to the first entry, so an earlier unit
    ''' choice is not kept; any other index hides the panel.
    ''' </summary>
    Private Sub cbxDensityType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxDensityType.SelectedIndexChanged
        If cbxDensityType.SelectedIndex = 1 Then
            panOilfield.Visible = True
            cbxOilfieldUnit.SelectedIndex = 0
        Else
            panOilfield.Visible = False

        End If

    End Sub


    ''' <summary>
    ''' Wired to btnRefreshB2; the reading itself is done in ReadBreakPoint.
    ''' </summary>
    Private Sub btnRefreshB2_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshB2.Click
        ReadBreakPoint()
    End Sub

    ' DataType argument of the reads above: ByteType for the real (f32) blocks read into
    ' gRealValStruc, IntType for the 16-bit registers read into gIntValStruc.
    Private Enum PointType As Byte
        ByteType = 0
        IntType = 2
    End Enum

End Class
