' Runs a standardization cycle on a device over Modbus and sends temperature-compensation
' settings, through MDINGN's ModbusRead and ModbusWrite with gIntValStruc and gRealValStruc as
' shared value buffers. Starting a run writes its type and cycle time, reads back the last count,
' a date-order value and the date, then writes the start flag and arms the one-shot Timer2. Timer2
' starts a once-a-second polling loop on the UI thread that runs while gRefresh is True. Abort,
' read failures or the end-of-run check clear that flag to stop it. gTryOut counts retries for
' every read.
Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: write and flash the settings, read the last count, read the
    ''' date-order value, then loop over the date read and the start write. Each read tries up to
    ''' four times. gTryOut reaches 4, the first value above 3, on the fourth failure, and the
    ''' routine then leaves with gRefresh False and the default cursor.
    ''' </summary>
    Private Sub btnStartSTD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartSTD.Click

        ' With Resume Next, a failed conversion or call moves on to the next line. Only the
        ' Boolean results of ModbusRead/ModbusWrite and a cycle time that doesn't convert stop
        ' this routine.
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then Exit Sub

        Threading.Thread.Sleep(100)

        ' HV stability is checked before anything is written, so an unstable state returns with
        ' the device untouched.
        If Not CheckHVStable() Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        Threading.Thread.Sleep(100)

        ' The retry counter is shared by every read below. It is reset before each new step. The
        ' start write keeps its own count.
        gTryOut = 0
        lblAutoAbortSTD.Text = ""

        ' Accept and Reject are enabled before the run starts. chkSTD and single reads are locked
        ' once the start write succeeds, until the run ends or is aborted.
        btnAccept.Enabled = True
        btnReject.Enabled = True


        Me.Cursor = Cursors.WaitCursor
        'First write STD type and cycle time
        gIntValStruc.IntVal(0) = cboSTDType.SelectedIndex
        Err.Clear()
        ' Text that can't be converted raises an error here, and Err.Number catches it. Under
        ' Resume Next the failed assignment would otherwise leave the old IntVal(1) in place to be
        ' sent.
        gIntValStruc.IntVal(1) = txtCycleTimeSTD.Text
        If Err.Number <> 0 Then
            Me.Cursor = Cursors.Default
            MsgBox(" Cycle time is not a valid number!!!")
            Exit Sub
        End If

        ' Function 16 (write multiple registers) sends IntVal(0) and IntVal(1) starting at 2171. A
        ' failure beeps and returns before anything is flashed or started.
        If MDINGN.ModbusWrite(2171, 2, 16, gInttype, gSwapByte) Then
        Else
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash1 is reached only after the settings write succeeded.
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default

        'Next, populate display
        While True
            ' The one-second wait comes before every attempt, including the first. Four failed
            ' reads of the real value at 4457 therefore hold the UI for about four seconds plus
            ' read time.
            Threading.Thread.Sleep(1000)
            If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                txtLastSTDCount.Text = gRealValStruc.RealVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        End While

        ' gApp is switched to 1 only for the read of 209. It is restored on both the success path
        ' and the give-up path.
        gtempApp = gApp
        gApp = 1
        gTryOut = 0
        ' tempValue picks the date field order below. If the value read doesn't fit a Byte, Resume
        ' Next skips the assignment and tempValue stays 0, so the first order is used.
        Dim tempValue As Byte
        While True
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
                tempValue = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    gApp = gtempApp
                    Exit Sub
                End If
            End If
        End While
        gApp = gtempApp
        Application.DoEvents()

        gTryOut = 0
        ' startTries counts failed start writes. A failed date read jumps to Contin and begins a
        ' new pass without trying the start write.
        Dim startTries As Integer = 0
        While True
            'After successful upload, update last STD date and time
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
                ' Worked example for IntVal = 5, 12, 23, 14, 7, 9. Case 0 gives 12/05/23, case 1
                ' gives 05/12/23 and case 2 gives 23/12/05, each followed by two spaces and
                ' 14:07:09. Any other tempValue matches no case, so the time is added after the
                ' text the box already held.
                Select Case tempValue
                    Case 0
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(0), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(2), "00")
                    Case 1
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(1), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(2), "00")
                    Case 2
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(1), "00") & "/" _
                                            & Format(gIntValStruc.IntVal(0), "00")
                End Select
                'Time portion:
                txtLastSTDDT.Text = txtLastSTDDT.Text & "  " _
                                    & Format(gIntValStruc.IntVal(3), "00") & ":" _
                                    & Format(gIntValStruc.IntVal(4), "00") & ":" _
                                    & Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' gTryOut is reset only after a successful date read, so consecutive date-read
                ' failures across passes still stop the routine after four.
                GoTo Contin
            End If
            ' Each pass through the loop re-reads the date before retrying the start write. The
            ' date read uses gTryOut; the start write keeps its own count across passes.
            gTryOut = 0
            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = 1
            ' Writing 1 at 2173 is the step that, on success, switches the form's controls into
            ' the running state.
            If MDINGN.ModbusWrite(2173, 1, 16, gInttype, gSwapByte) Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                chkSTD.Enabled = False
                btnReadSTDOnce.Enabled = False
                ' RunTopTimer is switched off and Timer2 on, so from here polling goes through
                ' Timer2_Tick and AutoRefreshSTD. gRefresh must already be True when the tick
                ' fires, or the loop won't start.
                MDINGN.RunTopTimer.Enabled = False
                Timer2.Enabled = True
                gRefresh = True
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                startTries = startTries + 1
                If startTries > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
Contin:

        End While
        ' gSTDRunning is set only when the loop is left through Exit While after a successful
        ' start write. Every failure path returns before this line.
        gSTDRunning = True

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Timer2 disables itself first, so it acts as a one-shot. The tick then stays inside
    ''' AutoRefreshSTD until gRefresh goes False.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        If gRefresh Then
            gTryOut = 0
            AutoRefreshSTD()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The DoEvents on each pass lets Abort and other clicks run, and those
    ''' handlers end the loop by clearing gRefresh. RefreshSTD also clears it on read failures or at
    ''' the end of a run.
    ''' </summary>
    Private Sub AutoRefreshSTD()
        On Error Resume Next

        While gRefresh
            Application.DoEvents()
            RefreshSTD()
            Threading.Thread.Sleep(1000) 'Update every second
        End While

    End Sub
    ''' <summary>
    ''' Reads the time left at 2032 with function 4 (read input registers) and the real average
    ''' count at 4463 with function 3. Each read gets four tries, and giving up clears gRefresh,
    ''' which ends the polling loop.
    ''' </summary>
    Private Sub RefreshSTD()
        On Error Resume Next

        Me.Cursor = Cursors.Default
        Application.DoEvents()

        gTryOut = 0
        While True
            If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) Then
                txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Threading.Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        End While
        Threading.Thread.Sleep(10)
        gTryOut = 0
        While True
            If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) Then
                txtDetAVGCount.Text = gRealValStruc.RealVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut > 3 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Threading.Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        End While
        Me.Cursor = Cursors.Default
        gTryOut = 0
        ' The end of a run is acted on only at the fourth poll that reads 0. gTryOut1 rises on
        ' each zero reading and is reset only when it reaches 4, so nonzero polls in between don't
        ' clear it. Until then, Exit Sub leaves polling running.
        If CDbl(txtTimeLeftSTD.Text) = 0 Then

            gTryOut1 = gTryOut1 + 1
            If gTryOut1 = 4 Then
                btnReadSTDOnce.Enabled = True
                gRefresh = False
                gTryOut1 = 0
                Threading.Thread.Sleep(10)
                ' A value of 1 from 2039 takes the system-abort path. That path restores the idle
                ' controls, shows the label and clears gSTDRunning.
                If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.Default
                    If gIntValStruc.IntVal(0) = 1 Then 'STD aborted by the system
                        lblAutoAbortSTD.Text = "Aborted by System"
                        chkSTD.Enabled = True
                        btnReadSTDOnce.Enabled = True
                        gSTDRunning = False
                        gRefresh = False
                        chkAutoSTD.Checked = False
                        btnAccept.Enabled = False
                        btnReject.Enabled = False
                        chkAutoSTD.Checked = False
                        btnAbortSTD.Enabled = False
                        btnStartSTD.Enabled = True
                        btnReadSTDOnce.Enabled = True
                        Exit Sub
                    Else
                        ' A run started with gSTDAutoStart set ends here. The idle buttons return,
                        ' the label and the flag are cleared, and Accept and Reject stay disabled.
                        If gSTDAutoStart Then
                            btnAccept.Enabled = False
                            btnReject.Enabled = False
                            chkAutoSTD.Checked = False
                            btnAbortSTD.Enabled = False
                            btnStartSTD.Enabled = True
                            btnReadSTDOnce.Enabled = True
                            lblAutoAbortSTD.Text = ""
                            gSTDAutoStart = False
                            Exit Sub
                        End If
                    End If

                Else
                    ' gTryOut was zeroed just before this block, so one failed read only brings it
                    ' to 1. The give-up branch can't be reached in a single pass, and control
                    ' falls through to the closing steps below.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut = gTryOut + 1
                    Me.Cursor = Cursors.Default
                    If gTryOut > 3 Then
                        gRefresh = False
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
            ' Normal end of a manual run: polling stops, chkAutoSTD is unchecked and Accept and
            ' Reject are enabled.
            gRefresh = False
            chkAutoSTD.Checked = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub chkAutoCAL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoCAL.Click

        ' Checking the box turns on Timer1 and gRefresh together. If gErrDesc isn't the
        ' String.Empty reference, the start is undone at once and the box is unchecked, so the
        ' check mark matches the stopped timer.
        If chkAutoCAL.Checked Then
            Timer1.Enabled = True
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                Timer1.Enabled = False
                gRefresh = False
                chkAutoCAL.Checked = False
            End If
        Else
            Timer1.Enabled = False
            gRefresh = False
        End If

    End Sub

    Private Sub btnFreshCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreshCal.Click
        Me.Cursor = Cursors.Default
        ' A single read with no retry: function 4 at 2041 fills txtTimeLeftCAL. When the result is
        ' zero, polling stops, chkAutoCAL is unchecked and Panel3 is enabled.
        If MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte) Then
            txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        If CDbl(txtTimeLeftCAL.Text) = 0 Then
            gRefresh = False
            chkAutoCAL.Checked = False
            Panel3.Enabled = True
        End If
    End Sub

    Private Sub btnRefreshSTD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshSTD.Click
        Me.Cursor = Cursors.Default
        ' Same read as the first step of RefreshSTD, at 2032, but tried once. A zero result stops
        ' polling and unchecks chkAutoSTD.
        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        If CDbl(txtTimeLeftSTD.Text) = 0 Then
            gRefresh = False
            chkAutoSTD.Checked = False
        End If
    End Sub

    Private Sub cbxPrimary_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxPrimary.SelectedIndexChanged
        ' Any material type other than "Single Phase" takes this branch. The density unit is
        ' enabled for indexes up to 3, which includes -1 when nothing is selected. "Solution" at
        ' index 8 re-enables it after the test above disabled it, while any other type at index 8
        ' ends disabled.
        If cbxMaterialType.Text <> "Single Phase" Then ' multiphase
            If cbxPrimary.SelectedIndex <= 3 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensityUnit.Enabled = False
            End If

            'Solution display, user enters temp of standard solution in medium density varible
            If cbxMaterialType.Text = "Solution" And cbxPrimary.SelectedIndex = 8 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            End If
        Else 'single phase
            ' Single phase enables the density unit only for indexes 0 and 1.
            If cbxPrimary.SelectedIndex = 0 Or cbxPrimary.SelectedIndex = 1 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensityUnit.Enabled = False
            End If
        End If

    End Sub


    Private Sub btnSubmitTemp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmitTemp.Click

        ' Every text box is converted once before any write. Text that doesn't convert stops
        ' the routine before anything is sent to the device.
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then Exit Sub

        Err.Clear()
        ' The sum is never used. It only forces all twelve conversions to run, so Err.Number
        ' reflects any failure. The values are converted again when assigned below.
        Dim tempChk As Double = CDbl(txtTempHoldTC.Text) + CDbl(txtTemp4mA.Text) + CDbl(txtTemp20mA.Text) _
            + CDbl(txtReferenceTemp.Text) + CDbl(txtTempCoFactor.Text) + CDbl(txtCoefAeq1.Text) _
            + CDbl(txtCoefBeq1.Text) + CDbl(txtCoefCeq1.Text) + CDbl(txtCoefDeq1.Text) _
            + CDbl(txtCoefAeq2.Text) + CDbl(txtCoefBeq2.Text) + CDbl(txtCoefCeq2.Text)
        If Err.Number <> 0 Then
            MsgBox(" Temperature values must be valid numbers!!!")
            Exit Sub
        End If

        Threading.Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' Four integers go to 2191 in one write: the input source, the two polynomial choices and
        ' the compensation switch, each as its SelectedIndex.
        gIntValStruc.IntVal(0) = cbxTempInputSourceTC.SelectedIndex
        gIntValStruc.IntVal(1) = cboPolyeq1.SelectedIndex
        gIntValStruc.IntVal(2) = cboPolyeq2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxUseTempComp.SelectedIndex

        If MDINGN.ModbusWrite(2191, 4, 16, gInttype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        ' Source indexes 2 and 3 also write 1 and then the temperature unit to a register pair:
        ' 2011 and 2013 for index 2, 2001 and 2003 for index 3. Other indexes skip this step.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then 'Analog Input
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2011, 1, 16, gInttype, gSwapByte) Then
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
            If MDINGN.ModbusWrite(2013, 1, 16, gInttype, gSwapByte) Then
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then 'Frequency Input
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2001, 1, 16, gInttype, gSwapByte) Then
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
            If MDINGN.ModbusWrite(2003, 1, 16, gInttype, gSwapByte) Then
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        ' The real values go out in separate block writes: one value at 4231, two at 4005, two at
        ' 4265, four at 4233 and three at 4249. Each block is loaded into RealVal from index 0
        ' just before its call.
        gRealValStruc.RealVal(0) = txtTempHoldTC.Text
        ' A failed write beeps and returns. Writes already sent by this routine are not undone,
        ' and WriteFlash is not called.
        If MDINGN.ModbusWrite(4231, 1, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = txtTemp4mA.Text
        gRealValStruc.RealVal(1) = txtTemp20mA.Text
        If MDINGN.ModbusWrite(4005, 2, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)

        gRealValStruc.RealVal(0) = txtReferenceTemp.Text
        gRealValStruc.RealVal(1) = txtTempCoFactor.Text
        If MDINGN.ModbusWrite(4265, 2, 16, gRealtype, gSwapByte) Then
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = txtCoefAeq1.Text
        gRealValStruc.RealVal(1) = txtCoefBeq1.Text
        gRealValStruc.RealVal(2) = txtCoefCeq1.Text
        gRealValStruc.RealVal(3) = txtCoefDeq1.Text
        If MDINGN.ModbusWrite(4233, 4, 16, gRealtype, gSwapByte) Then
        Else
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = txtCoefAeq2.Text
        gRealValStruc.RealVal(1) = txtCoefBeq2.Text
        gRealValStruc.RealVal(2) = txtCoefCeq2.Text

        If MDINGN.ModbusWrite(4249, 3, 16, gRealtype, gSwapByte) Then
        Else
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only when every write above succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboSTDType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSTDType.SelectedIndexChanged
        ' Other types disable the density box and set it to 0, so a value typed while a density
        ' type was selected doesn't remain.
        If cboSTDType.Text = "Pipe Full" Or cboSTDType.Text = "Not Empty" Then 'density enabled only for pipe full or not empty std
            txtDensitySTD.Enabled = True
        Else
            txtDensitySTD.Enabled = False
            txtDensitySTD.Text = 0
        End If
    End Sub

    Private Sub btnAbortSTD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbortSTD.Click
        On Error Resume Next
        ' Cleared before the password prompt. This click is handled from the DoEvents in
        ' AutoRefreshSTD; a refused password or a failed abort write puts it back as it was, so
        ' polling goes on.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Threading.Thread.Sleep(100)
        If Not MDINGN.CheckEngPassword Then gRefresh = tempRefresh : Exit Sub

        Threading.Thread.Sleep(100)
        gIntValStruc.IntVal(0) = 1
        ' 1 is written at 2174 as the abort. Success returns the controls to idle and leaves
        ' gRefresh False, so AutoRefreshSTD stops at its next check of the flag.
        If MDINGN.ModbusWrite(2174, 1, 16, gInttype, gSwapByte) Then
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
            gSTDRunning = False
            gRefresh = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gRefresh = tempRefresh
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Runs only after the abort write succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

End Class
