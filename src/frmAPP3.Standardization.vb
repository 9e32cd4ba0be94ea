' Runs a device standardization from this form over Modbus, and also handles
' temperature-compensation setup and a few enable rules on the form. Start checks the engineer
' password and high-voltage stability, then writes the type and cycle time. It then reads the last
' count, the date order and the last-run timestamp, writes the start flag and arms Timer2. Timer2
' hands off to a loop on the UI thread that polls time left and average count while gRefresh is
' true. gRefresh is the shared stop flag, cleared by repeated read failures, by end-of-run
' handling and by abort. Register values pass through the shared gIntValStruc and gRealValStruc
' buffers, so each write fills a buffer just before its call and each read is copied out right
' after it.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    Private Sub btnStartSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSTD.Click
        ' With On Error Resume Next a failing statement is skipped rather than raised, so the
        ' Err.Clear and Err.Number pair around CInt is what turns a bad cycle time into an early
        ' exit.
        On Error Resume Next
        Dim engPasswordOk As Boolean = False
        engPasswordOk = MDINGN.CheckEngPassword()
        If Not engPasswordOk Then Exit Sub '//Check engineer password
        System.Threading.Thread.Sleep(100)
        If CheckHVStable() = False Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        ' gTryOut is the one failure counter that every retry loop below shares, so it is reset
        ' before each loop and failures from one loop don't count against the next.
        gTryOut = 0
        lblAutoAbortSTD.Text = ""
        btnAccept.Enabled = True
        btnReject.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        ' IntVal(0) and IntVal(1) go out together as two integers starting at register 2171; for
        ' example, type index 2 with cycle time "60" sends 2 and then 60.
        gIntValStruc.IntVal(0) = cboSTDType.SelectedIndex
        ' Clearing Err first makes Err.Number reflect only this CInt; text such as "abc" sets it,
        ' and the handler beeps and exits before anything is written.
        Err.Clear()
        gIntValStruc.IntVal(1) = CInt(txtCycleTimeSTD.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(2171, 2, 16, gInttype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Call MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default
        ' Each retry loop here retries a failed read and gives up on the fourth failure: counts 1
        ' to 3 retry, and count 4 clears gRefresh, restores the cursor and leaves the Sub.
        Do
            Thread.Sleep(1000)
            If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) = True Then
                txtLastSTDCount.Text = gRealValStruc.RealVal(0)
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Loop
        ' gApp is set to 1 only around the read of 209 and is restored on both the success path
        ' and the failure exit, so the saved value is back in place however the loop ends.
        gtempApp = gApp
        gApp = 1
        gTryOut = 0
        ' STDWorkMode selects the date order used for the timestamp read next.
        Dim STDWorkMode As Byte
        Do
            Thread.Sleep(50)
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then
                STDWorkMode = gIntValStruc.IntVal(0)
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    gApp = gtempApp
                    Exit Sub
                End If
            End If
        Loop
        gApp = gtempApp
        Application.DoEvents()
        gTryOut = 0
        Dim startTryOut As Integer = 0
        Do
            Thread.Sleep(50)
            ' Six integers are read: IntVal(0) to IntVal(2) become date fields in the order
            ' STDWorkMode picks, and IntVal(3) to IntVal(5) become hh:mm:ss. For example, mode 0
            ' with 15, 3, 24, 9, 5, 7 shows "03/15/24  09:05:07".
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then
                Select Case STDWorkMode
                    Case 0  'mm/dd/yy
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(2), "00")
                    Case 1  'dd/mm/yy
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(2), "00")
                    Case 2  'yy/mm/dd
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") + "/" + Format(gIntValStruc.IntVal(1), "00") + "/" + Format(gIntValStruc.IntVal(0), "00")
                End Select
                txtLastSTDDT.Text = txtLastSTDDT.Text + "  " + Format(gIntValStruc.IntVal(3), "00") + ":" + Format(gIntValStruc.IntVal(4), "00") + ":" + Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Continue Do
            End If
            ' gTryOut is reset here so date-read failures and start-write failures are counted
            ' apart, with the start write using startTryOut. Because Continue Do returns to the
            ' top, each failed start write first re-reads and redisplays the date block.
            gTryOut = 0
            Thread.Sleep(50)
            ' Writing 1 to 2173 starts the run. On success the controls switch to the running
            ' state, RunTopTimer stops, and Timer2 is armed with gRefresh set so its tick begins
            ' polling.
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2173, 1, 16, gInttype, gSwapByte) = True Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                chkSTD.Enabled = False
                btnReadSTDOnce.Enabled = False
                MDINGN.RunTopTimer.Enabled = False
                Timer2.Enabled = True
                gRefresh = True
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                startTryOut = startTryOut + 1
                If startTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Continue Do
            End If
        Loop
        ' gSTDRunning is set only when the loop ends through a successful start write, because
        ' every failure path leaves the Sub first.
        gSTDRunning = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling the timer first makes it fire once. AutoRefreshSTD does not return until
        ' gRefresh is cleared, and later ticks dispatched from its DoEvents would otherwise start
        ' nested polling loops.
        Timer2.Enabled = False
        If gRefresh Then
            gTryOut = 0
            Call AutoRefreshSTD()
        End If
    End Sub

    Private Sub AutoRefreshSTD()
        On Error Resume Next
        ' The loop runs on the UI thread. DoEvents dispatches pending clicks such as Abort, and
        ' any change they make to gRefresh is seen at the next check. Each pass takes about a
        ' second plus the time of its reads.
        While gRefresh = True
            Application.DoEvents()
            Call RefreshSTD()
            Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Does one polling pass: it reads time left and average count, then handles the end of the run
    ''' once time left has been zero enough times.
    ''' </summary>
    Private Sub RefreshSTD()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        gTryOut = 0
        Do
            ' Time left is read as an integer with function 4 from 2032. Four failures clear
            ' gRefresh, which ends the AutoRefreshSTD loop.
            If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
                txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Thread.Sleep(50)
                    Exit Sub
                End If
                Continue Do
            End If
        Loop
        Thread.Sleep(10)
        gTryOut = 0
        Do
            ' The average count is read as a real from 4463, with the same four-failure rule.
            If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) = True Then
                txtDetAVGCount.Text = gRealValStruc.RealVal(0)
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Thread.Sleep(50)
                    Exit Sub
                End If
                Continue Do
            End If
        Loop
        Me.Cursor = Cursors.Default
        gTryOut = 0
        ' End-of-run handling waits until gTryOut1 reaches 4 here. Passes 1 to 3 that see zero
        ' take the Else exit and polling goes on. The fourth pass clears gRefresh and gTryOut1 and
        ' then reads the flag at 2039.
        If CDbl(txtTimeLeftSTD.Text) = 0 Then
            gTryOut1 = gTryOut1 + 1
            If gTryOut1 = 4 Then
                btnReadSTDOnce.Enabled = True
                gRefresh = False
                gTryOut1 = 0
                Thread.Sleep(10)
                ' A value of 1 at 2039 returns the controls to idle with Accept and Reject
                ' disabled. Otherwise, if gSTDAutoStart is set, the controls also go idle and that
                ' flag is cleared. In every other case control falls through to the closing block.
                If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) = True Then '//Abort STD By System Flag 
                    Me.Cursor = Cursors.Default
                    If gIntValStruc.IntVal(0) = 1 Then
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
                    ' gTryOut was set to 0 just above, so a single failure here only brings it to
                    ' 1. The four-failure exit is not taken, and control continues to the closing
                    ' block with gRefresh already false.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut = gTryOut + 1
                    Me.Cursor = Cursors.Default
                    If gTryOut >= 4 Then
                        gRefresh = False
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If

            ' Reached when the flag read gave a value other than 1 without auto start, or when the
            ' flag read failed. Polling stays stopped, and Accept and Reject stay enabled.
            gRefresh = False
            chkAutoSTD.Checked = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Checking the box starts Timer1 and sets gRefresh. When gErrDesc is not the String.Empty
    ''' instance (IsNot compares references), both are undone and the box is unchecked again.
    ''' </summary>
    Private Sub chkAutoCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoCAL.Click
        If chkAutoCAL.Checked = True Then
            Timer1.Enabled = True
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                Timer1.Enabled = False
                gRefresh = False
                chkAutoCAL.Checked = False
                Exit Sub
            End If
        Else
            Timer1.Enabled = False
            gRefresh = False
        End If
    End Sub

    ''' <summary>
    ''' Reads 2041 once into the calibration time left. A value of zero stops auto refresh, unticks
    ''' chkAutoCAL and enables Panel3.
    ''' </summary>
    Private Sub btnFreshCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreshCal.Click
        Dim result As Boolean
        Me.Cursor = Cursors.Default
        result = MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte)
        If result = True Then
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

    ''' <summary>
    ''' A one-off form of the time-left read in RefreshSTD. A value of zero only clears gRefresh and
    ''' unticks chkAutoSTD, without the end-of-run handling.
    ''' </summary>
    Private Sub btnRefreshSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSTD.Click
        Dim result As Boolean
        Me.Cursor = Cursors.Default
        result = MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte)
        If result = True Then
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

    ''' <summary>
    ''' For example, "Solution" with primary index 8 enables the density unit even though the index
    ''' is above 3, while "Single Phase" with index 2 disables it.
    ''' </summary>
    Private Sub cbxPrimary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPrimary.SelectedIndexChanged
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxPrimary.SelectedIndex <= 3 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensityUnit.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxPrimary.SelectedIndex = 8 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            End If
        Else
            If cbxPrimary.SelectedIndex = 0 Or cbxPrimary.SelectedIndex = 1 Then
                cbxDensityUnit.Enabled = True
                lblDensityUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensityUnit.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnSubmitTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTemp.Click
        'NO VALIDATION CHECK IN THIS SECTION. DON'T PUT END USER IN CHARGE OF THIS SECTION
        On Error Resume Next
        Dim engPasswordOk As Boolean = False
        engPasswordOk = MDINGN.CheckEngPassword()
        If Not engPasswordOk Then Exit Sub '//Check engineer password
        System.Threading.Thread.Sleep(100)
        ' Every value box is converted once before the first write, so text that doesn't convert
        ' stops the submit before anything is sent.
        Err.Clear()
        Dim tempCheck As Single = CSng(txtTempHoldTC.Text) + CSng(txtTemp4mA.Text) + CSng(txtTemp20mA.Text) + _
            CSng(txtReferenceTemp.Text) + CSng(txtTempCoFactor.Text) + _
            CSng(txtCoefAeq1.Text) + CSng(txtCoefBeq1.Text) + CSng(txtCoefCeq1.Text) + CSng(txtCoefDeq1.Text) + _
            CSng(txtCoefAeq2.Text) + CSng(txtCoefBeq2.Text) + CSng(txtCoefCeq2.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxTempInputSourceTC.SelectedIndex
        gIntValStruc.IntVal(1) = cboPolyeq1.SelectedIndex
        ' The four integers go to 2191 in this order: input source, equation 1 type, equation 2
        ' type, and the use-temp-comp choice.
        gIntValStruc.IntVal(2) = cboPolyeq2.SelectedIndex
        gIntValStruc.IntVal(3) = cbxUseTempComp.SelectedIndex
        If MDINGN.ModbusWrite(2191, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        ' Source index 2 writes 1 to 2011 and then the unit index to 2013, while index 3 uses 2001
        ' and 2003 instead. Any other index skips both writes.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2011, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
            If MDINGN.ModbusWrite(2013, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2001, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
            If MDINGN.ModbusWrite(2003, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        ' Each real block that follows stops the remaining writes when it fails. Earlier writes
        ' are not undone, and WriteFlash is reached only when every write has succeeded.
        gRealValStruc.RealVal(0) = CSng(txtTempHoldTC.Text)
        If MDINGN.ModbusWrite(4231, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtTemp4mA.Text)
        gRealValStruc.RealVal(1) = CSng(txtTemp20mA.Text)

        If MDINGN.ModbusWrite(4005, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtReferenceTemp.Text)
        gRealValStruc.RealVal(1) = CSng(txtTempCoFactor.Text)
        If MDINGN.ModbusWrite(4265, 2, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtCoefAeq1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCoefBeq1.Text)
        gRealValStruc.RealVal(2) = CSng(txtCoefCeq1.Text)
        gRealValStruc.RealVal(3) = CSng(txtCoefDeq1.Text)
        If MDINGN.ModbusWrite(4233, 4, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtCoefAeq2.Text)
        gRealValStruc.RealVal(1) = CSng(txtCoefBeq2.Text)
        gRealValStruc.RealVal(2) = CSng(txtCoefCeq2.Text)
        If MDINGN.ModbusWrite(4249, 3, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboSTDType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSTDType.SelectedIndexChanged
        If cboSTDType.Text = "Pipe Full" Or cboSTDType.Text = "Not Empty" Then
            txtDensitySTD.Enabled = True
        Else
            txtDensitySTD.Enabled = False
            ' Assigning the integer 0 to Text sets it to "0".
            txtDensitySTD.Text = 0
        End If
    End Sub

    Private Sub btnAbortSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortSTD.Click
        On Error Resume Next
        ' gRefresh is cleared before the password prompt and put back when the password check
        ' fails, so the polling loop goes on.
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        Dim engPasswordOk As Boolean = False
        engPasswordOk = MDINGN.CheckEngPassword()
        If Not engPasswordOk Then gRefresh = wasRefreshing : Exit Sub '//Check engineer password
        System.Threading.Thread.Sleep(100)
        gIntValStruc.IntVal(0) = 1
        ' Writing 1 to 2174 aborts the run. The buttons return to idle and WriteFlash runs only
        ' when the write succeeds.
        If MDINGN.ModbusWrite(2174, 1, 16, gInttype, gSwapByte) = True Then
            ' When this click was dispatched from the DoEvents in AutoRefreshSTD, that loop stops
            ' at its next check because gRefresh stays false.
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
            gRefresh = wasRefreshing
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Call MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub
End Class
