' Runs the standardisation (STD) and calibration (CAL) steps of the form's calibration page by
' passing values and command codes through MDINGN.ModbusWrite and MDINGN.ModbusRead. Values are
' staged in the shared gIntValStruc and gRealValStruc buffers before each write and taken from
' them after each read. btnStartCAL writes the method and cycle time, saves flash, sends the start
' command, then sets gRefresh and starts Timer1. Timer1's tick runs AutoRefreshCAL, which calls
' RefreshCAL about once a second until gRefresh is cleared. The accept, reject and abort handlers
' clear gRefresh and pass the engineering password check before writing, and call a flash save
' only after their command write succeeds.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finishes a standardisation: writes the STD count, plus a density for the Pipe Full and Not
    ''' Empty types, sends accept code 1 to register 2175, then shows the device's last STD stamp
    ''' and saves flash.
    ''' </summary>
    Private Sub btnAccept_Click(sender As System.Object, e As System.EventArgs) Handles btnAccept.Click
        On Error Resume Next

        ' Clearing gRefresh ends the AutoRefreshCAL polling loop, so its reads do not interleave
        ' with the writes below. A refused password puts it back as it was.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)
        ' After the password passes, any early exit below leaves gRefresh cleared and RunTopTimer
        ' disabled; this handler restores neither.
        MDINGN.RunTopTimer.Enabled = False

        Thread.Sleep(10)

        ' Bypassed writes a fixed count of 1 in place of the measured average, so txtDetAVGCount
        ' is not checked in that case.
        If cboSTDType.Text = "Bypassed" Then
            gRealValStruc.RealVal(0) = 1
            txtLastSTDCount.Text = 1
        Else
            ' Every type except Bypassed passes this numeric check, so the later Not Empty count
            ' write reuses an already checked txtDetAVGCount.
            If Not IsNumeric(txtDetAVGCount.Text) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            txtLastSTDCount.Text = txtDetAVGCount.Text
        End If

        'write std vol to RAM
        If MDINGN.ModbusWrite(4271, 1, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)


        ' 4281 is also where btnAcceptCAL writes the first polynomial point's density and the
        ' first of the seven reals btnRefreshPOL reads.
        If cboSTDType.Text = "Pipe Full" Then

            Thread.Sleep(10)
            'write std density to RAM
            If Not IsNumeric(txtDensitySTD.Text) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


        End If

        ' Not Empty writes its density to 4295 instead of 4281 and also writes the average count a
        ' second time, to 4471.
        If cboSTDType.Text = "Not Empty" Then
            Thread.Sleep(10)
            'write std density to RAM
            If Not IsNumeric(txtDensitySTD.Text) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If MDINGN.ModbusWrite(4295, 1, 16, gRealtype, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            'write std count to RAM
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            If MDINGN.ModbusWrite(4471, 1, 16, gRealtype, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        'read last std date and time type
        Windows.Forms.Application.DoEvents()
        Thread.Sleep(10)
        ' The read of the date format type runs with gApp set to 1, and gApp is put back on both
        ' the success and the failure path so later calls see the caller's value.
        gtempApp = gApp
        gApp = 1
        Dim tempLastSTDDDType As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then

            tempLastSTDDDType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp


        Thread.Sleep(10)
        ' Register 2175 takes the STD decision: 1 here for accept, 2 in btnReject_Click. The
        ' buttons go back to the idle STD state only when this write succeeds.
        gIntValStruc.IntVal(0) = 1 'accept then set to 1
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True

            gSTDRunning = False

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        Thread.Sleep(1000)

        ' Six integers from 2177: the three date fields at indexes 0 to 2 and hours, minutes and
        ' seconds at 3 to 5.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then

            ' The format type picks the field order: with fields a, b, c at indexes 0 to 2, type 0
            ' shows b/a/c, type 1 a/b/c and type 2 c/b/a. Format "00" pads each field, so 7 shows
            ' as 07. A type outside 0 to 2 matches no Case and leaves the box's previous text.
            Select Case tempLastSTDDDType
                Case 0
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")

            End Select

            ' The time is appended after two spaces to whatever the date step left in the box.
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        ' Reached only when every write and read above succeeded; any early exit skips the flash
        ' save.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Rejects a standardisation by writing 2 to the same decision register, 2175, that accept sets
    ''' to 1. The values already written are left alone, and flash is saved only after the write
    ''' succeeds.
    ''' </summary>
    Private Sub btnReject_Click(sender As System.Object, e As System.EventArgs) Handles btnReject.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)
        MDINGN.RunTopTimer.Enabled = False

        gIntValStruc.IntVal(0) = 2 'reject then set to 2
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
            gSTDRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' These three handlers do nothing; RefreshCAL rewrites both text boxes on every poll, so each
    ''' poll raises their TextChanged events.
    ''' </summary>
    Private Sub txtTemperatureCAL_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTemperatureCAL.TextChanged

    End Sub

    Private Sub txtTimeLeftCAL_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTimeLeftCAL.TextChanged

    End Sub

    Private Sub Label35_Click(sender As System.Object, e As System.EventArgs) Handles Label35.Click

    End Sub

    ''' <summary>
    ''' Starts a calibration only after the password check and CheckHVStable both pass. Unlike the
    ''' other handlers it does not clear gRefresh first, and it ends with gRefresh set so that
    ''' Timer1 begins polling.
    ''' </summary>
    Private Sub btnStartCAL_Click_1(sender As System.Object, e As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)

        If CheckHVStable() = False Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        Thread.Sleep(100)

        lblAutoAbortCAL.Text = ""
        btnAcceptCAL.Enabled = True
        btnRejectCAL.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        ' The method index and the cycle time go as two consecutive integers starting at 2201.
        ' They are saved with WriteFlash1 before the start command. A cycle time that does not
        ' convert stops the start before anything is written.
        gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex
        Err.Clear()
        gIntValStruc.IntVal(1) = txtCycleTimeCAL.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If MDINGN.ModbusWrite(2201, 2, 16, gInttype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default


        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default
        Thread.Sleep(1000)

        ' gTryOut counts failed start writes: failures one to three jump back to TRYSTARTCAL, and
        ' the fourth stops with gRefresh cleared and the counter reset, so at most four start
        ' writes are sent.
        gTryOut = 0
TRYSTARTCAL:
        Thread.Sleep(50)
        gIntValStruc.IntVal(0) = 1  'Start CAL then set to 1 
        If MDINGN.ModbusWrite(2203, 1, 16, gInttype, gSwapByte) = True Then
            btnStartCAL.Enabled = False
            btnAbortCAL.Enabled = True
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True
            ' Timer1 is enabled together with gRefresh; its tick checks gRefresh before polling,
            ' so both must be set.
            Timer1.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then GoTo TRYSTARTCAL Else gRefresh = False : gTryOut = 0 : Me.Cursor = Cursors.Default : Exit Sub
        End If
        Me.Cursor = Cursors.Default
        gCALRunning = True
    End Sub

    ''' <summary>
    ''' Aborts a running calibration by writing 1 to register 2204, then saves flash.
    ''' </summary>
    Private Sub btnAbortCAL_Click_1(sender As System.Object, e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        ' Flash is written and the buttons change only when this abort write succeeds; a failed
        ' write puts the polling flag back, since the calibration goes on.
        gIntValStruc.IntVal(0) = 1   'ABORT CAL then set to 1 
        If MDINGN.ModbusWrite(2204, 1, 16, gInttype, gSwapByte) = True Then
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True
            ' gRefresh stays cleared on success, so the polling loop that DoEvents was running
            ' under ends when control returns to it.
            gCALRunning = False
            gRefresh = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            gRefresh = tempRefresh
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Timer1 turns itself off first, so each enable gives one tick; that tick then stays inside
    ''' AutoRefreshCAL until gRefresh goes False.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        If gRefresh = True Then
            gTryOut = 0
            AutoRefreshCAL()
        End If

    End Sub
    ''' <summary>
    ''' Loops on the UI thread. DoEvents lets button clicks run inside the loop, and the handlers
    ''' that clear gRefresh are what end it, at the next check after their return.
    ''' </summary>
    Private Sub AutoRefreshCAL()
        On Error Resume Next

        Do Until gRefresh = False

            Windows.Forms.Application.DoEvents()
            RefreshCAL()
            Thread.Sleep(1000)

        Loop
    End Sub
    ''' <summary>
    ''' Polls the time left, temperature, average count and latest ratio, and decides when the
    ''' calibration has ended.
    ''' </summary>
    Private Sub RefreshCAL()

        On Error Resume Next

        Me.Cursor = Cursors.Default
        Windows.Forms.Application.DoEvents()
        ' This read and the other polls here pass 4 as the third argument, while the STD and
        ' refresh reads pass 3.
        If MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte) = True Then

            txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            ' gTryOut is shared by every read and by the zero-time check and is not reset on
            ' success. A failed read below the fourth count falls through to the next read instead
            ' of leaving.
            If Not gTryOut < 4 Then gTryOut = 0 : Exit Sub
        End If
        Thread.Sleep(10)

        ' Four reals from 4071: index 0 is the temperature, 2 the average count and 3 the latest
        ' ratio; index 1 is not shown.
        If MDINGN.ModbusRead(4071, 4, 4, gRealtype, gSwapByte) = True Then

            txtTemperatureCAL.Text = gRealValStruc.RealVal(0)
            txtDetAVGCountCAL.Text = gRealValStruc.RealVal(2)
            txtCALSTDRatioLatest.Text = gRealValStruc.RealVal(3) 'next address - the best ratio value 

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            If Not gTryOut < 4 Then gTryOut = 0 : Exit Sub
        End If


        ' A zero time left must be counted to four before acting. Starting from gTryOut 0 with no
        ' failed reads, polls one to three return early and the fourth resets the counter and
        ' reads the abort flag.
        If txtTimeLeftCAL.Text = 0 Then
            gTryOut = gTryOut + 1
            If gTryOut < 4 Then Exit Sub Else gTryOut = 0

            ' A value of 1 at 2042 ends polling with the system-abort message and both decision
            ' buttons disabled. Any other value, or a failed read that lifts the reset counter
            ' only to 1, falls through to the plain stop below.
            If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) = True Then
                If gIntValStruc.IntVal(0) = 1 Then
                    lblAutoAbortCAL.Text = "Aborted by System"
                    btnAcceptCAL.Enabled = False
                    btnRejectCAL.Enabled = False
                    chkAutoCAL.Checked = False
                    btnAbortCAL.Enabled = False
                    btnStartCAL.Enabled = True
                    gRefresh = False
                    Exit Sub
                End If
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut = gTryOut + 1
                If Not gTryOut < 4 Then gTryOut = 0 : Exit Sub
            End If
            ' Normal completion: polling stops and chkAutoCAL is unchecked, while the Accept and
            ' Reject buttons keep their state so the operator can decide.
            gRefresh = False
            chkAutoCAL.Checked = False

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Only the panel choice tests the method text; btnStartCAL writes SelectedIndex as the method,
    ''' so reordering the list items changes the value sent but not the panel shown.
    ''' </summary>
    Private Sub cbxCALMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxCALMethod.SelectedIndexChanged
        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False

        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Records an accepted calibration point, as two polynomial points in one block or as one
    ''' break-table point, and then writes accept code 1 to register 2205. gRefresh stays cleared
    ''' after the password passes, so polling stops.
    ''' </summary>
    Private Sub btnAcceptCAL_Click(sender As System.Object, e As System.EventArgs) Handles btnAcceptCAL.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)
        ' gCALPoint goes up on every accept that passes the password, even if a later write fails.
        gCALPoint = gCALPoint + 1

        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False

            ' Points are added to the list only while the count is below 3. Past that the count is
            ' held at 2, so the polynomial list stops growing at point 2.
            If gCALPoint < 3 Then
                cbxCALPoint.Items.Add(gCALPoint)
            Else
                gCALPoint = 2

            End If
            ' The selected list entry picks which point gets the latest values: index 0 fills P1
            ' and index 1 fills P2. With nothing selected the index is -1, no Case matches and
            ' both points keep their text.
            Select Case cbxCALPoint.SelectedIndex + 1

                Case 1
                    txtCALSTDRatioP1.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP1.Text = txtCALDensity.Text
                    txtCountP1.Text = txtDetAVGCountCAL.Text

                Case 2
                    txtCALSTDRatioP2.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP2.Text = txtCALDensity.Text
                    txtCountP2.Text = txtDetAVGCountCAL.Text

            End Select
            Me.Cursor = Cursors.WaitCursor
            ' All six fields must be numeric, including the point not filled just now, or nothing
            ' is written and the accept command is not sent.
            If Not (IsNumeric(txtCALDensityP1.Text) And IsNumeric(txtCALSTDRatioP1.Text) And _
                    IsNumeric(txtCountP1.Text) And IsNumeric(txtCALDensityP2.Text) And _
                    IsNumeric(txtCALSTDRatioP2.Text) And IsNumeric(txtCountP2.Text)) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtCALDensityP1.Text
            gRealValStruc.RealVal(1) = txtCALSTDRatioP1.Text
            gRealValStruc.RealVal(2) = txtCountP1.Text
            gRealValStruc.RealVal(3) = txtCALDensityP2.Text
            gRealValStruc.RealVal(4) = txtCALSTDRatioP2.Text
            gRealValStruc.RealVal(5) = txtCountP2.Text

            Me.Cursor = Cursors.WaitCursor
            ' The six reals go out in P1 density, ratio, count, P2 density, ratio, count order,
            ' the same order btnRefreshPOL reads back from 4281.
            If MDINGN.ModbusWrite(4281, 6, 16, gRealtype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True
            Dim CALPointText As String = cbxCALPoint.Text
            cbxCALPoint.Items.Clear()


            ' Rebuilds the list as 1 to gCALPoint + 1, for example items 1 to 4 when gCALPoint is
            ' 3.
            For aa = 0 To gCALPoint

                cbxCALPoint.Items.Add(aa + 1)
            Next
            Thread.Sleep(10)
            ' The point index written is the text the combo showed before the list was rebuilt.
            ' It, the density and the count must be numbers before anything is written.
            If Not (IsNumeric(CALPointText) And IsNumeric(txtCALDensity.Text) And IsNumeric(txtDetAVGCountCAL.Text)) Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The break-table point index goes to 2207 first; the density and count follow as two
            ' reals from 4277.
            gIntValStruc.IntVal(0) = CALPointText   'parameter for break table point index  
            If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Thread.Sleep(10)
            Me.Cursor = Cursors.WaitCursor
            gRealValStruc.RealVal(0) = txtCALDensity.Text '   'parameter for breaktable density
            gRealValStruc.RealVal(1) = txtDetAVGCountCAL.Text '   'parameter count Det brake table 
            ' If this write fails the index at 2207 is already written but the accept command is
            ' not sent.
            If MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default

        End If
        Thread.Sleep(100)
        ' Register 2205 holds the calibration decision: 1 here, 2 in btnRejectCAL_Click.
        gIntValStruc.IntVal(0) = 1   'ACCEPT CAL then set to 1 
        If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Rejects the calibration by writing 2 to register 2205 and saves flash only when the write
    ''' succeeds. After the password passes, gRefresh stays cleared on every path.
    ''' </summary>
    Private Sub btnRejectCAL_Click(sender As System.Object, e As System.EventArgs) Handles btnRejectCAL.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)

        gIntValStruc.IntVal(0) = 2   'REJECT CAL then set to 2 
        If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reads the polynomial points, the slope, the last STD count and the last STD stamp into the
    ''' page. It has no password check and leaves gRefresh unchanged, and the first failed read
    ''' stops the rest.
    ''' </summary>
    Private Sub btnRefreshPOL_Click(sender As System.Object, e As System.EventArgs) Handles btnRefreshPOL.Click
        On Error Resume Next


        ' Seven reals from 4281: the six point values in the order btnAcceptCAL writes them, then
        ' the density slope at index 6.
        If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) = True Then

            txtCALDensityP1.Text = gRealValStruc.RealVal(0)
            txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
            txtCountP1.Text = gRealValStruc.RealVal(2)
            txtCALDensityP2.Text = gRealValStruc.RealVal(3)
            txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
            txtCountP2.Text = gRealValStruc.RealVal(5)
            txtDensitySlope.Text = gRealValStruc.RealVal(6)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        'read avg count last STD
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) = True Then
            txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        'read last STD date and time
        Thread.Sleep(10)
        ' Same gApp switch around the date format read as in btnAccept_Click, with gApp restored
        ' on both paths.
        gtempApp = gApp
        gApp = 1
        Dim tempLastSTDDDType As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) = True Then

            tempLastSTDDDType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        Windows.Forms.Application.DoEvents()

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then

            Select Case tempLastSTDDDType
                Case 0
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")

            End Select

            ' The date part is built in txtLastSTDDT, which is overwritten here, and then combined
            ' with the time into txtLastSTDDTCAL.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

    End Sub



End Class
