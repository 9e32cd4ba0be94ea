' Runs the standardization and temperature compensation screens of the form against a Modbus
' device through MDINGN. The global gIntValStruc and gRealValStruc arrays are the buffers each
' ModbusRead fills and each ModbusWrite sends, so values are placed in them just before a write
' and copied out just after a read. A start sends the settings and saves flash, then reads back
' the last count and date. It then writes the start command and arms Timer2, whose tick runs
' AutoRefreshSTD, which calls RefreshSTD every second while gRefresh is True. Polling ends when
' gRefresh is cleared by the abort button, by four failed reads in one poll, or by RefreshSTD once
' time left has read zero four times; gTryOut is the retry counter shared by the read loops.
Imports System.Math
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a standardization after the engineering password and a high-voltage stability check.
    ''' It writes the type and cycle time, saves them to flash, shows the last count and the last
    ''' run's date and time, then writes the start command and hands polling to Timer2. Each device
    ''' read is tried up to four times, with a beep on every failure. Every early exit happens
    ''' before the start command succeeds, so gSTDRunning is left unchanged on those paths.
    ''' </summary>
    Private Sub btnStartSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSTD.Click
        ' With On Error Resume Next, a runtime error in any statement moves on to the next
        ' statement instead of leaving the handler, so only the retry limits and the Exit Sub
        ' paths stop the sequence.
        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)

        If Not CheckHVStable() Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        ' gTryOut starts at zero for the first read loop, and each later loop zeroes it again
        ' before use.
        gTryOut = 0
        lblAutoAbortSTD.Text = ""
        btnAccept.Enabled = True
        btnReject.Enabled = True
        ' chkSTD and btnReadSTDOnce are disabled only once the start write succeeds. The abort
        ' handler and the system-abort path re-enable them.
        Me.Cursor = Cursors.WaitCursor

        ' The combo index and the cycle time fill the first two integer slots and go out together
        ' in one write at 2171.
        gIntValStruc.IntVal(0) = cboSTDType.SelectedIndex
        If Not IsNumeric(txtCycleTimeSTD.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The text is converted implicitly. A non-numeric value has already ended the start above,
        ' before anything was written.
        gIntValStruc.IntVal(1) = txtCycleTimeSTD.Text
        ' A failed settings write ends the start before flash is written or any status is read.
        If Not MDINGN.ModbusWrite(2171, 2, 16, gInttype, gSwapByte) Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default

        ' Reads the last count once a second; the fourth failed read ends the start with gRefresh
        ' left False.
        While 1
            System.Threading.Thread.Sleep(1000)
            If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                txtLastSTDCount.Text = gRealValStruc.RealVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        End While

        ' gApp holds 1 only while register 209 is read, and it is put back on both the success
        ' path and the give-up path.
        gtempApp = gApp
        gApp = 1
        gTryOut = 0
        ' iTemp1 picks the order in which the three date fields are shown below.
        Dim iTemp1 As Byte
        While 1
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
                iTemp1 = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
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
        Dim iWriteTry As Integer = 0

        While 1
            Threading.Thread.Sleep(50)
            ' Six integers are read at 2177: three date fields, then three values shown as a
            ' colon-separated time. Example: with fields 5, 12, 24, case 0 gives "12/05/24" and
            ' case 2 gives "24/12/05". Any other iTemp1 value leaves the earlier text in place,
            ' and the time is still appended to it.
            If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
                'copy values from gIntValStruc to screen
                'depending on app type, may want mm/dd/yy for other language   
                Select Case iTemp1
                    Case 0
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2
                        txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select
                txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Retries the read without trying the start write.
                Continue While
            End If
            ' A successful read zeroes gTryOut, so repeated write failures are limited by
            ' iWriteTry alone. Each retry of the write re-reads the date block first.
            gTryOut = 0
            Threading.Thread.Sleep(50)
            ' Writing 1 at 2173 is the start command. Only when it succeeds are the start controls
            ' disabled, MDINGN.RunTopTimer stopped and Timer2 armed with gRefresh set, which
            ' begins polling.
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2173, 1, 16, gInttype, gSwapByte) Then
                btnStartSTD.Enabled = False
                btnAbortSTD.Enabled = True
                btnAccept.Enabled = True
                btnReject.Enabled = True
                chkSTD.Enabled = False
                btnReadSTDOnce.Enabled = False
                MDINGN.RunTopTimer.Enabled = False
                Timer2.Enabled = True
                gRefresh = True
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                iWriteTry += 1
                If gTryOut >= 4 Or iWriteTry >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        End While
        ' Reached only through the successful start write, because every other path leaves the
        ' method.
        gSTDRunning = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Timer2 fires once: it disables itself and, if polling is still wanted, runs the whole
    ''' polling loop inside this tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        If gRefresh Then
            gTryOut = 0
            Call AutoRefreshSTD()
        End If
    End Sub

    ''' <summary>
    ''' Polls once a second until gRefresh becomes False. The loop runs on the UI thread, and
    ''' DoEvents lets clicks such as abort run between polls; those handlers stop the loop by
    ''' clearing gRefresh.
    ''' </summary>
    Private Sub AutoRefreshSTD()

        On Error Resume Next
        While gRefresh
            Application.DoEvents()
            RefreshSTD()
            Thread.Sleep(1000)
        End While

    End Sub

    ''' <summary>
    ''' One poll shows the time left and the detector average. Once time left has read zero enough
    ''' times, it ends polling and checks whether the device ended the run by itself.
    ''' </summary>
    Private Sub RefreshSTD()

        On Error Resume Next
        '2032
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        gTryOut = 0
        ' Time left is read with function 4 at 2032. Four failed reads in one poll clear gRefresh,
        ' which stops AutoRefreshSTD.
        While 1
            If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) Then
                txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        End While

        Thread.Sleep(10)

        gTryOut = 0
        While 1
            If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) Then
                txtDetAVGCount.Text = gRealValStruc.RealVal(0)
                Exit While
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        End While

        Me.Cursor = Cursors.Default

        gTryOut = 0
        ' This method resets gTryOut1 only when it reaches 4, not on a nonzero reading. So zero
        ' seen on the second, third, fifth and sixth polls ends the run on the sixth.
        If CDbl(txtTimeLeftSTD.Text) = 0 Then
            gTryOut1 += 1
            If gTryOut1 = 4 Then
                btnReadSTDOnce.Enabled = True
                gRefresh = False
                gTryOut1 = 0
                System.Threading.Thread.Sleep(10)
                ' A value of 1 at 2039 marks a run ended by the device. That path restores the
                ' start-ready controls with accept and reject disabled.
                If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.Default
                    'test for automatic abortment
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
                    End If

                    ' For a run with gSTDAutoStart set, the controls return to the start-ready
                    ' state with accept and reject disabled, and the flag is cleared.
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

                Else
                    ' gTryOut was zeroed just above, so one failed read here only reaches 1 and
                    ' execution falls through to the common ending below. gRefresh is already
                    ' False, so this poll is not repeated.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut += 1
                    Me.Cursor = Cursors.Default
                    If gTryOut >= 4 Then
                        gRefresh = False
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            Else
                ' Fewer than four zero readings so far, so polling continues.
                Exit Sub
            End If
            ' On normal completion polling stops and accept and reject are left enabled.
            gRefresh = False
            chkAutoSTD.Checked = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Checking the box arms Timer1 and sets gRefresh. gErrDesc is then compared by reference with
    ''' String.Empty; when that test holds, both are switched back off and the box is unchecked.
    ''' </summary>
    Private Sub chkAutoCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoCAL.Click
        If chkAutoCAL.Checked = True Then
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

    ''' <summary>
    ''' Makes one read of calibration time left at 2041, with no retry. A zero stops polling,
    ''' unchecks auto calibration and enables Panel3.
    ''' </summary>
    Private Sub btnFreshCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreshCal.Click

        Me.Cursor = Cursors.Default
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

    ''' <summary>
    ''' Makes one read of time left at 2032, the same register the polling loop uses, with no retry.
    ''' A zero stops polling and unchecks auto standardization.
    ''' </summary>
    Private Sub btnRefreshSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSTD.Click
        Me.Cursor = Cursors.Default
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

  
    ''' <summary>
    ''' Decides whether the density unit can be chosen. For any material type other than "Single
    ''' Phase", primary indexes 0 to 3 enable it, and index 8 also does when the type is "Solution";
    ''' for "Single Phase" only indexes 0 and 1 do. Example: a "Solution" type with index 8 enables
    ''' it, and index 5 disables it.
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

    ''' <summary>
    ''' Sends the temperature compensation settings as a sequence of writes, then saves to flash.
    ''' The first failed write beeps and returns, so writes already made stay on the device and
    ''' WriteFlash is not called.
    ''' </summary>
    Private Sub btnSubmitTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTemp.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        ' All twelve fields are checked before the first write, so one bad entry means nothing is
        ' sent.
        If Not AllNumeric(txtTempHoldTC, txtTemp4mA, txtTemp20mA, txtReferenceTemp, txtTempCoFactor, _
                          txtCoefAeq1, txtCoefBeq1, txtCoefCeq1, txtCoefDeq1, txtCoefAeq2, txtCoefBeq2, txtCoefCeq2) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' The four combo indexes go out together in one write at 2191.
        gIntValStruc.IntVal(0) = cbxTempInputSourceTC.SelectedIndex 'Temp Input Source TC
        gIntValStruc.IntVal(1) = cboPolyeq1.SelectedIndex 'Poly Eq 1
        gIntValStruc.IntVal(2) = cboPolyeq2.SelectedIndex 'Poly Eq 2
        gIntValStruc.IntVal(3) = cbxUseTempComp.SelectedIndex 'use tc
        If Not MDINGN.ModbusWrite(2191, 4, 16, gInttype, gSwapByte) Then ' write 4 consecutive TC 7679 - 7682
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' Source indexes 2 and 3 each have their own flag and unit registers, 2011 and 2013 or
        ' 2001 and 2003. Any other source index writes neither, so the temperature unit is not
        ' sent.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            gIntValStruc.IntVal(0) = 1 'Temp Input Source mA
            If Not MDINGN.ModbusWrite(2011, 1, 16, gInttype, gSwapByte) Then 'write8027
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex 'Temp Unit
            If Not MDINGN.ModbusWrite(2013, 1, 16, gInttype, gSwapByte) Then ' write 8028
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            gIntValStruc.IntVal(0) = 1 'Temp Input Source Modbus
            If Not MDINGN.ModbusWrite(2001, 1, 16, gInttype, gSwapByte) Then 'write 8001
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex 'Temp Unit
            If Not MDINGN.ModbusWrite(2003, 1, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' Non-numeric text in any of these fields is refused before anything is written, so each
        ' CSng below converts a checked value.
        gRealValStruc.RealVal(0) = CSng(txtTempHoldTC.Text)
        If Not MDINGN.ModbusWrite(4231, 1, 16, gRealtype, gSwapByte) Then 'write4231
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' Values sent in one write take consecutive slots: 4 mA and 20 mA at 4005, reference
        ' temperature and coefficient factor at 4265, four equation 1 coefficients at 4233, and
        ' three equation 2 coefficients at 4249.
        gRealValStruc.RealVal(0) = CSng(txtTemp4mA.Text)
        gRealValStruc.RealVal(1) = CSng(txtTemp20mA.Text)
        If Not MDINGN.ModbusWrite(4005, 2, 16, gRealtype, gSwapByte) Then 'write4005
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtReferenceTemp.Text)
        gRealValStruc.RealVal(1) = CSng(txtTempCoFactor.Text)
        If Not MDINGN.ModbusWrite(4265, 2, 16, gRealtype, gSwapByte) Then 'write4265
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtCoefAeq1.Text)
        gRealValStruc.RealVal(1) = CSng(txtCoefBeq1.Text)
        gRealValStruc.RealVal(2) = CSng(txtCoefCeq1.Text)
        gRealValStruc.RealVal(3) = CSng(txtCoefDeq1.Text)
        If Not MDINGN.ModbusWrite(4233, 4, 16, gRealtype, gSwapByte) Then 'write4233
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        gRealValStruc.RealVal(0) = CSng(txtCoefAeq2.Text)
        gRealValStruc.RealVal(1) = CSng(txtCoefBeq2.Text)
        gRealValStruc.RealVal(2) = CSng(txtCoefCeq2.Text)
        If Not MDINGN.ModbusWrite(4249, 3, 16, gRealtype, gSwapByte) Then 'write4249
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Reached only when every write above succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Density entry is open only for "Pipe Full" and "Not Empty". Other types disable it and reset
    ''' it to 0.
    ''' </summary>
    Private Sub cboSTDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSTDType.SelectedIndexChanged
        If cboSTDType.Text = "Pipe Full" Or cboSTDType.Text = "Not Empty" Then
            txtDensitySTD.Enabled = True
        Else
            txtDensitySTD.Enabled = False
            txtDensitySTD.Text = 0
        End If
    End Sub

    Private Sub btnAbortSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortSTD.Click
        On Error Resume Next
        ' Cleared before the password prompt; a refused password or a failed abort write puts it
        ' back as it was, so a running standardization is still polled.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        ' If this click was dispatched from the DoEvents in AutoRefreshSTD, the cleared gRefresh
        ' ends that loop once the handler returns. Restoring it on a refused password lets polling
        ' go on.
        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        ' gSTDRunning is cleared only when the abort write succeeds.
        gIntValStruc.IntVal(0) = 1
        ' Writing 1 at 2174 is the abort command. On success the controls return to the
        ' start-ready state with accept and reject enabled.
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
        ' WriteFlash runs only after the abort write succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns False at the first box whose text IsNumeric rejects. It returns True when every box
    ''' passes or when no boxes are given.
    ''' </summary>
    Private Function AllNumeric(ByVal ParamArray boxes() As TextBox) As Boolean
        For Each box As TextBox In boxes
            If Not IsNumeric(box.Text) Then
                Return False
            End If
        Next
        Return True
    End Function

End Class
