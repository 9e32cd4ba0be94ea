' Event handlers and polling routines for part of the form: combo and checkbox handlers enable or
' disable input fields and set unit labels, and the remaining methods exchange values with a
' device through MDINGN's Modbus read and write calls. Outgoing values are placed in gIntValStruc
' before a write. Read results are taken right after each call from the shared gIntValStruc,
' gRealValStruc, gUIntValStruc and gUnsignLongValStruc buffers. Checking chkAutoFreshHG arms
' Timer2, whose tick starts ReadHistData, a loop that calls RefreshHGData about once a second
' until gRefresh is cleared by unchecking the box or by a cancel button. The ReadCALDT routines
' first read a date-format code from register 209 and use it to order the six values read from the
' register passed in, with the retry counter gTryOut shared by every read routine.
Imports System.Threading

Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Channel 1 of four handlers that differ only in their control suffix, so they stay consistent
    ''' only if edited together. The unit label copies the unit combo's text at the moment this
    ''' selection changes.
    ''' </summary>
    Private Sub cbxMeasurementType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType1.SelectedIndexChanged
        ' Index 1 takes the density unit and index 6 shows N/A. Every other index, including -1
        ' when nothing is selected, falls through to the detector-length unit.
        If cbxMeasurementType1.SelectedIndex = 1 Then
            Me.lblUnit1A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType1.SelectedIndex <> 6 Then
            Me.lblUnit1A1.Text = cbxDetectorLengthUnit.Text
        Else
            Me.lblUnit1A1.Text = "N/A"
        End If

        ' Index 0 enables the EBCP density and elevation-based type inputs, and index 1 enables
        ' only the DBCP elevation input. Any other index disables all six controls, so one input
        ' group or none is active at a time.
        If cbxMeasurementType1.SelectedIndex = 0 Then
            lblEBCPDensity1.Enabled = True
            txtEBCPDensity1.Enabled = True
            lblElevationBasedType1.Enabled = True
            cbxElevationBasedType1.Enabled = True
            lblDBCPElevation1.Enabled = False
            txtDBCPElevation1.Enabled = False
        ElseIf cbxMeasurementType1.SelectedIndex = 1 Then
            lblEBCPDensity1.Enabled = False
            txtEBCPDensity1.Enabled = False
            lblElevationBasedType1.Enabled = False
            cbxElevationBasedType1.Enabled = False
            lblDBCPElevation1.Enabled = True
            txtDBCPElevation1.Enabled = True
        Else
            lblEBCPDensity1.Enabled = False
            txtEBCPDensity1.Enabled = False
            lblElevationBasedType1.Enabled = False
            cbxElevationBasedType1.Enabled = False
            lblDBCPElevation1.Enabled = False
            txtDBCPElevation1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the channel 1 handler, applied to the channel 2 controls.
    ''' </summary>
    Private Sub cbxMeasurementType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType2.SelectedIndexChanged
        If cbxMeasurementType2.SelectedIndex = 1 Then
            Me.lblUnit2A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType2.SelectedIndex <> 6 Then
            Me.lblUnit2A1.Text = cbxDetectorLengthUnit.Text
        Else
            Me.lblUnit2A1.Text = "N/A"
        End If

        If cbxMeasurementType2.SelectedIndex = 0 Then
            lblEBCPDensity2.Enabled = True
            txtEBCPDensity2.Enabled = True
            lblElevationBasedType2.Enabled = True
            cbxElevationBasedType2.Enabled = True
            lblDBCPElevation2.Enabled = False
            txtDBCPElevation2.Enabled = False
        ElseIf cbxMeasurementType2.SelectedIndex = 1 Then
            lblEBCPDensity2.Enabled = False
            txtEBCPDensity2.Enabled = False
            lblElevationBasedType2.Enabled = False
            cbxElevationBasedType2.Enabled = False
            lblDBCPElevation2.Enabled = True
            txtDBCPElevation2.Enabled = True
        Else
            lblEBCPDensity2.Enabled = False
            txtEBCPDensity2.Enabled = False
            lblElevationBasedType2.Enabled = False
            cbxElevationBasedType2.Enabled = False
            lblDBCPElevation2.Enabled = False
            txtDBCPElevation2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the channel 1 handler, applied to the channel 3 controls.
    ''' </summary>
    Private Sub cbxMeasurementType3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType3.SelectedIndexChanged
        If cbxMeasurementType3.SelectedIndex = 1 Then
            Me.lblUnit3A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType3.SelectedIndex <> 6 Then
            Me.lblUnit3A1.Text = cbxDetectorLengthUnit.Text
        Else
            Me.lblUnit3A1.Text = "N/A"
        End If

        If cbxMeasurementType3.SelectedIndex = 0 Then
            lblEBCPDensity3.Enabled = True
            txtEBCPDensity3.Enabled = True
            lblElevationBasedType3.Enabled = True
            cbxElevationBasedType3.Enabled = True
            lblDBCPElevation3.Enabled = False
            txtDBCPElevation3.Enabled = False
        ElseIf cbxMeasurementType3.SelectedIndex = 1 Then
            lblEBCPDensity3.Enabled = False
            txtEBCPDensity3.Enabled = False
            lblElevationBasedType3.Enabled = False
            cbxElevationBasedType3.Enabled = False
            lblDBCPElevation3.Enabled = True
            txtDBCPElevation3.Enabled = True
        Else
            lblEBCPDensity3.Enabled = False
            txtEBCPDensity3.Enabled = False
            lblElevationBasedType3.Enabled = False
            cbxElevationBasedType3.Enabled = False
            lblDBCPElevation3.Enabled = False
            txtDBCPElevation3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the channel 1 handler, applied to the channel 4 controls.
    ''' </summary>
    Private Sub cbxMeasurementType4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurementType4.SelectedIndexChanged
        If cbxMeasurementType4.SelectedIndex = 1 Then
            Me.lblUnit4A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType4.SelectedIndex <> 6 Then
            Me.lblUnit4A1.Text = cbxDetectorLengthUnit.Text
        Else
            Me.lblUnit4A1.Text = "N/A"
        End If

        If cbxMeasurementType4.SelectedIndex = 0 Then
            lblEBCPDensity4.Enabled = True
            txtEBCPDensity4.Enabled = True
            lblElevationBasedType4.Enabled = True
            cbxElevationBasedType4.Enabled = True
            lblDBCPElevation4.Enabled = False
            txtDBCPElevation4.Enabled = False
        ElseIf cbxMeasurementType4.SelectedIndex = 1 Then
            lblEBCPDensity4.Enabled = False
            txtEBCPDensity4.Enabled = False
            lblElevationBasedType4.Enabled = False
            cbxElevationBasedType4.Enabled = False
            lblDBCPElevation4.Enabled = True
            txtDBCPElevation4.Enabled = True
        Else
            lblEBCPDensity4.Enabled = False
            txtEBCPDensity4.Enabled = False
            lblElevationBasedType4.Enabled = False
            cbxElevationBasedType4.Enabled = False
            lblDBCPElevation4.Enabled = False
            txtDBCPElevation4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the reconstruction method and the two unit selections to the device, then reads back
    ''' and stores them. Each combo's SelectedIndex is sent as the raw value, so the combo item
    ''' order must match what the device expects.
    ''' </summary>
    Private Sub btnSubmitUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitUnit.Click
        On Error Resume Next
        ' Nothing is written unless the engineering password check passes.
        If Not (MDINGN.CheckEngPassword()) Then
            Exit Sub
        End If
        ' Thread.Sleep blocks the UI thread, so the form stays unresponsive until this handler
        ' returns.
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(50)
        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxReconstructionMethod.SelectedIndex

        ' The value goes in through gIntValStruc.IntVal(0). If this write fails, the handler
        ' beeps, restores the cursor and returns, so the unit write is never attempted.
        If Not MDINGN.ModbusWrite(50106, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)

        ' The density unit goes in IntVal(0) and the detector length unit in IntVal(1), and the
        ' two are sent together with a count of two starting at 50104.
        gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
        gIntValStruc.IntVal(1) = cbxDetectorLengthUnit.SelectedIndex
        If Not MDINGN.ModbusWrite(50104, 2, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' WriteFlash is reached only when both writes returned True. Before it, the handler waits
        ' three seconds before RefreshGeneral reads the settings back, then waits another second.
        Thread.Sleep(3000)
        Call RefreshGeneral()
        Thread.Sleep(1000)
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clearing gRefresh and gReadContinue before Dispose lets a running ReadHistData loop stop at
    ''' its next gRefresh check after DoEvents, instead of starting another pass on a disposed form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same shutdown as btnCancel_Click.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only index 0 enables the vessel geometry and correction inputs. Any other index, including
    ''' -1 with nothing selected, disables all seven.
    ''' </summary>
    Private Sub cbxOriention_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxOriention.SelectedIndexChanged
        If Not (cbxOriention.SelectedIndex = 0) Then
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
    End Sub

    Private Sub chkAutoT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoT.CheckedChanged
    End Sub

    ''' <summary>
    ''' Checking arms Timer2 for one tick after a second, and that tick does the polling. Unchecking
    ''' clears gRefresh, which ends the ReadHistData loop at its next check.
    ''' </summary>
    Private Sub chkAutoFreshHG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoFreshHG.Click
        On Error Resume Next
        If chkAutoFreshHG.Checked Then
            Timer2.Interval = 1000
            Timer2.Enabled = True
            gRefresh = True
        Else
            Timer2.Enabled = False
            gRefresh = False
            Timer2.Interval = 0
        End If
    End Sub


    ''' <summary>
    ''' Runs one polling pass that reads the progress percent, then the time left, then the profile
    ''' count. Each read gets three attempts in total. A read that fails three times beeps and
    ''' leaves the sub, so the later reads in that pass are skipped.
    ''' </summary>
    Private Sub RefreshHGData()
        On Error Resume Next

        Thread.Sleep(50)
        Me.Cursor = Cursors.Default
        Thread.Sleep(50)
        gTryOut = 0
        ' gTryOut counts failed attempts. After the first and second failures, Continue Do
        ' retries; after the third failure it reaches 3 and the pass is abandoned. Exit Do leaves
        ' the loop after a successful read.
        Do

            If MDINGN.ModbusRead(51827, 1, 4, gRealtype, gSwapByte) Then
                Percent = gRealValStruc.RealVal(0)

            Else
                Thread.Sleep(100)
                gTryOut = gTryOut + 1
                If gTryOut < 3 Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = 0
                Exit Sub
            End If
            Exit Do
        Loop
        ' The percent is clamped to 0–100 before display, so a read of 104.7 shows as 100 and a
        ' read of -2 shows as 0.
        If Percent <= 0 Then Percent = 0
        If Percent > 100 Then Percent = 100
        txtProgress.Text = Percent
        ProgressBar1.Value = Percent
        Thread.Sleep(50)
        ' Resetting gTryOut gives the next read its own three attempts, independent of earlier
        ' failures.
        gTryOut = 0

        Do

            If MDINGN.ModbusRead(51013, 1, 4, gULongType, gSwapByte) Then
                txtTimeLeftHG.Text = gUnsignLongValStruc.LongVal(0)
            Else
                Thread.Sleep(100)
                gTryOut = gTryOut + 1
                If gTryOut < 3 Then
                    Continue Do
                End If
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = 0
                Exit Sub
            End If
            Exit Do
        Loop
        Thread.Sleep(50)
        gTryOut = 0

        Do

            If MDINGN.ModbusRead(50020, 1, 4, gUInttype, gSwapByte) Then

                txtNumberofProfile.Text = gUIntValStruc.IntVal(0)



                ' mOldProfileCount persists across passes, so mLogdata is set only when the
                ' device's profile count differs from the last one seen.
                If (mOldProfileCount <> gUIntValStruc.IntVal(0)) Then
                    mOldProfileCount = gUIntValStruc.IntVal(0)
                    mLogdata = True
                End If

            Else
                Thread.Sleep(100)
                gTryOut = gTryOut + 1
                If gTryOut < 3 Then
                    Continue Do
                End If

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut = 0
                Exit Sub
            End If
            Exit Do
        Loop
        ' RefreshH runs when the count changed. If it does not leave mReadOK True, mLogdata stays
        ' True and RefreshH is tried again on the next pass, even if the count is unchanged.
        If mLogdata Then
            Thread.Sleep(50)

            RefreshH()

            If mReadOK Then
                mLogdata = False
            Else
                mLogdata = True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Timer2 is disabled first so this tick acts once. ReadHistData then polls in its own loop,
    ''' and the timer stays off while it runs unless chkAutoFreshHG_Click enables it again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        If gRefresh Then
            gTryOut = 0
            ReadHistData()
        End If

    End Sub

    ''' <summary>
    ''' This poll loop blocks the UI thread. DoEvents lets the form handle input between passes, and
    ''' the gRefresh check right after it lets an uncheck or cancel handled during DoEvents end the
    ''' loop before another pass.
    ''' </summary>
    Private Sub ReadHistData()
        On Error Resume Next
        Do While gRefresh
            Application.DoEvents()
            If Not gRefresh Then Exit Do
            Call RefreshHGData()
            Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>
    ''' Left empty because polling is started and stopped from chkAutoFreshHG_Click. Setting Checked
    ''' from code raises only CheckedChanged, so it does not start or stop polling.
    ''' </summary>
    Private Sub chkAutoFreshHG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoFreshHG.CheckedChanged
    End Sub

    ''' <summary>
    ''' Reads the date-format code and then six values from DTReg. It writes them into txtLastCALDT
    ''' as a date, two spaces and a time.
    ''' </summary>
    Private Sub ReadCALDT(ByVal DTReg As Integer)
        On Error Resume Next
        Dim timeF As Byte


        ' Each of the two reads gets up to four attempts. Unlike RefreshHGData, this routine beeps
        ' on every failed attempt.
        gTryOut = 0
Get_timeF0:
        Thread.Sleep(50)
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            timeF = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1

            If gTryOut < 4 Then
                GoTo Get_timeF0
            Else
                ' Giving up on the format read also clears gRefresh, which stops any ReadHistData
                ' loop, and restores gApp from gtempApp. The data read's failure path does not
                ' touch gApp.
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
        End If


        Thread.Sleep(50)
        gTryOut = 0
Get_DT_Data0:

        Thread.Sleep(50)
        If MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte) Then
            ' timeF picks the order of IntVal(0..2) in the date part. For read values 5, 12, 23,
            ' 9, 7, 3, code 0 gives 12/05/23, code 1 gives 05/12/23 and code 2 gives 23/12/05. Any
            ' other code leaves the text box as it was.
            Select Case timeF
                Case 0
                    txtLastCALDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastCALDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 2
                    txtLastCALDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
            End Select

            ' The time always comes from IntVal(3..5) in that order and is appended to whatever
            ' text the box holds. For the example values this gives 12/05/23  09:07:03.
            txtLastCALDT.Text = txtLastCALDT.Text & ("  ") & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")


        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1


            If gTryOut < 4 Then
                GoTo Get_DT_Data0
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.Default
        gTryOut = 0
    End Sub

    ''' <summary>
    ''' Makes the same two reads as ReadCALDT, but puts the date and time into separate boxes,
    ''' txtCALDate1 and txtCALTime1. The time box is overwritten rather than appended to.
    ''' </summary>
    Private Sub ReadCALDT1(ByVal DTReg As Integer)
        On Error Resume Next
        Dim timeF As Byte


        gTryOut = 0
Get_timeF1:
        Thread.Sleep(50)
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            timeF = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1

            If gTryOut < 4 Then
                GoTo Get_timeF1
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
        End If

        Thread.Sleep(50)
        gTryOut = 0
Get_DT_Data1:

        Thread.Sleep(50)
        If MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte) Then
            ' The field order per timeF matches ReadCALDT. An unrecognised code leaves txtCALDate1
            ' unchanged, but txtCALTime1 is still written.
            Select Case timeF
                Case 0
                    txtCALDate1.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtCALDate1.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 2
                    txtCALDate1.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
            End Select

            txtCALTime1.Text = Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")


        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1


            If gTryOut < 4 Then
                GoTo Get_DT_Data1
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.Default
        gTryOut = 0
    End Sub


    ''' <summary>
    ''' Works exactly like ReadCALDT1 but fills txtCALDate2 and txtCALTime2.
    ''' </summary>
    Private Sub ReadCALDT2(ByVal DTReg As Integer)
        On Error Resume Next
        Dim timeF As Byte


        gTryOut = 0
Get_timeF2:

        Thread.Sleep(50)
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            timeF = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1

            If gTryOut < 4 Then
                GoTo Get_timeF2
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                gApp = gtempApp
                Exit Sub
            End If
        End If


        Thread.Sleep(50)
        gTryOut = 0
Get_DT_Data2:

        Thread.Sleep(50)
        If MDINGN.ModbusRead(DTReg, 6, 3, gInttype, gSwapByte) Then
            Select Case timeF
                Case 0
                    txtCALDate2.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtCALDate2.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtCALDate2.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
            End Select
            txtCALTime2.Text = Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1


            If gTryOut < 4 Then
                GoTo Get_DT_Data2
            Else
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.Default
        gTryOut = 0
    End Sub

    Private Sub btnCancelSelf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSelf.Click
        gReadContinue = False
        gRefresh = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' btnSubmitSelf is enabled once RefreshSelf returns, and nothing here checks what that refresh
    ''' read.
    ''' </summary>
    Private Sub btnRefreshSelf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSelf.Click
        Call RefreshSelf()
        btnSubmitSelf.Enabled = True
    End Sub

End Class
