' Event handlers for a form that drives a device's standardization and calibration through
' MDINGN's Modbus read and write calls. Values pass through the shared gRealValStruc and
' gIntValStruc arrays: each write is preceded by loading them, and each read's results are copied
' out before the next call. Handlers that change device state first require the engineering
' password. Starting a calibration sets gRefresh and fires the one-shot Timer1, whose tick stays
' in a once-a-second polling loop; other handlers run nested in that loop's DoEvents calls, and
' clearing gRefresh ends it. Accept and reject decisions are written to 2175 or 2205 and then
' saved with WriteFlash.
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Commits a finished standardization. It sends the count, and the density where the type needs
    ''' it, as reals, then writes 1 to 2175, shows the date and time read back from 2177, and saves
    ''' with WriteFlash. Any failed step beeps and exits, so later steps are not sent.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Under On Error Resume Next a failed text-to-number conversion doesn't throw; it only
        ' sets Err. That is why each conversion is preceded by Err.Clear and followed by an
        ' Err.Number test.
        On Error Resume Next

        ' Clears gRefresh so that a polling loop, if one is running, stops once this handler
        ' returns instead of starting another pass. A refused password puts it back.
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        'check password
        If Not MDINGN.CheckEngPassword() Then gRefresh = wasRefreshing : Exit Sub
        System.Threading.Thread.Sleep(100)

        ' This is cleared as soon as the password passes and before any write, so it stays False
        ' even when a later write fails and the handler exits.
        gSTDRunning = False
        System.Threading.Thread.Sleep(10)


        Err.Clear()
        If cboSTDType.Text = "Bypassed" Then
            gRealValStruc.RealVal(0) = 1
            txtLastSTDCount.Text = 1
        Else
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            txtLastSTDCount.Text = txtDetAVGCount.Text
        End If

        ' Register 4271 always receives the standardization count, which is 1 when bypassed; the
        ' type-specific writes follow. A failure at any step, or a count or density that doesn't
        ' convert, exits before the accept flag at 2175 is written, so Accept and Reject stay
        ' enabled, but the earlier writes have already been sent.
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4271, 1, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        ' Pipe Full sends the density to 4281, the same start register as the polynomial point
        ' block written in btnAcceptCAL_Click and read in btnRefreshPOL_Click. A type other than
        ' the three named ones sends nothing beyond 4271.
        If cboSTDType.Text = "Pipe Full" Then
            System.Threading.Thread.Sleep(10)

            Err.Clear()
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then

                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ' Not Empty sends the density to 4295 and then the average count again to 4471. The count
        ' needs no Err check here because it already converted at the 4271 step.
        If cboSTDType.Text = "Not Empty" Then
            System.Threading.Thread.Sleep(10)

            Err.Clear()
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4295, 1, 16, gRealtype, gSwapByte) = False Then

                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            If MDINGN.ModbusWrite(4471, 1, 16, gRealtype, gSwapByte) = False Then

                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If



        Application.DoEvents()
        System.Threading.Thread.Sleep(10)

        ' gApp is switched to 1 only around the read of 209 and is put back on both outcomes, so
        ' later calls see the earlier value.
        gtempApp = gApp
        gApp = 1
        Dim StartupType As Byte
        ' The value read selects the date layout below. It is held in a Byte, so a value outside 0
        ' to 255 overflows; the assignment is skipped and StartupType stays 0, which selects case
        ' 0.
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            StartupType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        System.Threading.Thread.Sleep(10)

        ' 2175 gets 1 here and 2 in btnReject_Click. Only a successful write resets the buttons so
        ' that a new standardization can be started.
        gIntValStruc.IntVal(0) = 1
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        System.Threading.Thread.Sleep(1000)

        ' Six registers are read a second after the accept write. The first three form the date
        ' and the last three the time, each padded to two digits, so 7 shows as 07.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then

            ' Case 0 orders the values second, first, third; case 1 keeps their order; case 2
            ' reverses it. For any other StartupType no case matches, and the time is appended to
            ' whatever txtLastSTDDT already held.
            Select Case StartupType

                Case 0    'MMDDYY
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 1  'DDMMYY
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 2  'YYMMDD
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")

            End Select
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If



        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' This is reached only when every write and read above has succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rejects the standardization by writing 2 to 2175; none of the values btnAccept_Click sends
    ''' are written. After an accepted password gRefresh stays off, and gSTDRunning is cleared even
    ''' if the write fails.
    ''' </summary>
    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        'check password
        If Not MDINGN.CheckEngPassword() Then gRefresh = wasRefreshing : Exit Sub
        System.Threading.Thread.Sleep(100)

        gSTDRunning = False

        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) = True Then
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnAbortSTD.Enabled = False
            chkSTD.Enabled = True
            btnReadSTDOnce.Enabled = True
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Empty. RefreshCAL sets this box once a second while polling, so code added here would run on
    ''' each change of its text.
    ''' </summary>
    Private Sub txtTemperatureCAL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTemperatureCAL.TextChanged

    End Sub

    ''' <summary>
    ''' Empty. RefreshCAL updates this box on every polling pass.
    ''' </summary>
    Private Sub txtTimeLeftCAL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimeLeftCAL.TextChanged

    End Sub

    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label35.Click

    End Sub

    ''' <summary>
    ''' Starts a calibration run. It sends the method index and cycle time to 2201 and 2202 and
    ''' calls WriteFlash1. It then writes 1 to 2203 and, once that succeeds, starts Timer1, which
    ''' begins polling.
    ''' </summary>
    Private Sub btnStartCAL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next

        'check password
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)

        If Not CheckHVStable() Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If

        System.Threading.Thread.Sleep(100)


        lblAutoAbortCAL.Text = ""

        ' Accept and Reject are enabled before any write, so they stay enabled if the setup or
        ' start write fails.
        btnAcceptCAL.Enabled = True
        btnRejectCAL.Enabled = True

        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex    'STD Cal Type
        ' Err is cleared only after the method index is stored, so only the cycle-time conversion
        ' can trigger the Err check.
        Err.Clear()
        gIntValStruc.IntVal(1) = txtCycleTimeCAL.Text  'STD Cycle Time
        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2201, 2, 16, gInttype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' The other handlers call WriteFlash after their final write; this one calls WriteFlash1
        ' between the setup write and the start command.
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default

        System.Threading.Thread.Sleep(1000)

        ' gTryOut is shared with RefreshCAL and is reset here so the loop allows four attempts.
        ' Failures raise it to 1, 2 and 3, and the fourth failure makes it 4 and exits.
        gTryOut = 0

        Do
            System.Threading.Thread.Sleep(50)

            gIntValStruc.IntVal(0) = 1
            If (MDINGN.ModbusWrite(2203, 1, 16, gInttype, gSwapByte) = True) Then
                btnStartCAL.Enabled = False
                btnAbortCAL.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
                ' Timer1 fires once, and its tick then stays in AutoRefreshCAL while gRefresh is
                ' True. Setting gRefresh here is what lets that loop run.
                Timer1.Enabled = True
                MDINGN.RunTopTimer.Enabled = False
                gRefresh = True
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
        Me.Cursor = Cursors.Default
        ' Set only when the loop ends through a successful start, because the failure path leaves
        ' the handler directly.
        gCALRunning = True

    End Sub


    ''' <summary>
    ''' Sends the abort command, 1 to 2204. Afterwards Accept and Reject stay enabled and polling
    ''' stays off.
    ''' </summary>
    Private Sub btnAbortCAL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next

        ' Polling is stopped before the abort; a refused password puts it back.
        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        'check password
        If Not MDINGN.CheckEngPassword() Then gRefresh = wasRefreshing : Exit Sub
        System.Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = 1
        If MDINGN.ModbusWrite(2204, 1, 16, gInttype, gSwapByte) = True Then
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True
            gCALRunning = False
            gRefresh = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gRefresh = wasRefreshing
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' This runs only after the abort write at 2204 succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disabled first so it fires once per start; AutoRefreshCAL then keeps this handler busy until
    ''' gRefresh is cleared.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        If (gRefresh) Then
            ' Gives RefreshCAL a fresh count for its failure checks and zero-time checks.
            gTryOut = 0
            AutoRefreshCAL()
        End If
    End Sub

    ''' <summary>
    ''' Polls on the UI thread. Clicks are processed only inside the DoEvents calls, so a handler
    ''' that clears gRefresh runs nested in this loop. The loop ends when it next tests the flag,
    ''' after that handler returns.
    ''' </summary>
    Private Sub AutoRefreshCAL()

        On Error Resume Next

        Do While gRefresh = True
            Application.DoEvents()
            Call RefreshCAL()
            ' The sleep blocks the form for a second; input waits until the next DoEvents.
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>
    ''' One polling pass. It shows the time left from 2041 and three of the four reals from 4071,
    ''' and it ends polling once the time left has read 0 on enough passes.
    ''' </summary>
    Private Sub RefreshCAL()
        On Error Resume Next

        Me.Cursor = Cursors.Default
        System.Windows.Forms.Application.DoEvents()


        'read time remaining

        If MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte) = True Then
            txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            ' gTryOut is not reset after a successful read, so failures and zero-time readings add
            ' up across passes. At 4 the counter resets and this pass stops without the later
            ' reads.
            gTryOut = gTryOut + 1
            If gTryOut >= 4 Then
                gTryOut = 0
                Exit Sub
            End If
        End If

        System.Threading.Thread.Sleep(10)

        ' Of the four reals read from 4071, slot 1 is not shown.
        If MDINGN.ModbusRead(4071, 4, 4, gRealtype, gSwapByte) = True Then
            txtTemperatureCAL.Text = gRealValStruc.RealVal(0)
            txtDetAVGCountCAL.Text = gRealValStruc.RealVal(2)
            txtCALSTDRatioLatest.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut = gTryOut + 1
            If gTryOut >= 4 Then
                gTryOut = 0
                Exit Sub
            End If
        End If

        ' A zero time left counts gTryOut up. Starting from 0, passes one to three just exit. The
        ' fourth pass, about four seconds later, resets the counter and checks 2042.
        If txtTimeLeftCAL.Text = 0 Then
            gTryOut = gTryOut + 1
            If gTryOut >= 4 Then
                'check if CAL was aborted by the system, if so, we will cancel the autoCAL
                gTryOut = 0
                ' A 1 at 2042 ends polling and resets the buttons for a new start. Any other
                ' value, or a failed read (which only raises gTryOut from 0 to 1, short of 4),
                ' falls through and ends polling with Accept and Reject left as they were.
                If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) Then
                    If gIntValStruc.IntVal(0) = 1 Then 'aborted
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
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut = gTryOut + 1
                    If gTryOut >= 4 Then
                        gTryOut = 0
                        Exit Sub
                    End If
                End If

            Else
                Exit Sub
            End If
            ' AutoRefreshCAL sees this after the pass returns and stops looping.
            gRefresh = False

            chkAutoCAL.Checked = False
        End If

    End Sub


    Private Sub cbxCALMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCALMethod.SelectedIndexChanged
        ' Any method text other than Polynomial shows the break-table panel; btnAcceptCAL_Click
        ' applies the same test.
        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False
        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the current reading as a calibration point, either into the two-point polynomial
    ''' block or as one numbered break-table point. It then writes 1 to 2205 and saves.
    ''' </summary>
    Private Sub btnAcceptCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptCAL.Click
        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        'check password
        If Not MDINGN.CheckEngPassword() Then gRefresh = wasRefreshing : Exit Sub
        System.Threading.Thread.Sleep(100)


        ' The count is raised before any write, so the increment stays when a later step fails and
        ' the handler exits.
        gCALPoint = gCALPoint + 1

        If cbxCALMethod.Text = "Polynomial" Then

            panPoly.Visible = True
            PanBreakTable1.Visible = False

            ' If gCALPoint starts at 0, the first two accepts add 1 and 2 to cbxCALPoint. From the
            ' third on it is held at 2 and nothing is added.
            If gCALPoint < 3 Then
                cbxCALPoint.Items.Add(gCALPoint)
            Else
                gCALPoint = 2
            End If

            ' The selected point, not the one just counted, decides which set receives the latest
            ' ratio, density and count. With no selection the index is -1, Case 0 matches nothing,
            ' and the six values are sent as they stand.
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
            Err.Clear()
            gRealValStruc.RealVal(0) = txtCALDensityP1.Text
            gRealValStruc.RealVal(1) = txtCALSTDRatioP1.Text
            gRealValStruc.RealVal(2) = txtCountP1.Text
            gRealValStruc.RealVal(3) = txtCALDensityP2.Text
            gRealValStruc.RealVal(4) = txtCALSTDRatioP2.Text
            gRealValStruc.RealVal(5) = txtCountP2.Text
            Me.Cursor = Cursors.WaitCursor
            ' All six values go out together from 4281, the block btnRefreshPOL_Click reads back,
            ' so both points are rewritten even when only one changed.
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 6, 16, gRealtype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default

        Else

            panPoly.Visible = False
            PanBreakTable1.Visible = True
            ' The text is captured before the list is rebuilt. For example, with gCALPoint at 3
            ' the new list holds 1 to 4.
            Dim CALPointText As String = cbxCALPoint.Text
            cbxCALPoint.Items.Clear()
            For i As Integer = 0 To gCALPoint
                cbxCALPoint.Items.Add(i + 1)
            Next

            System.Threading.Thread.Sleep(10)

            ' The chosen point number, taken before the list was rebuilt, goes to 2207 before its
            ' density and count are written to 4277-4278.
            Err.Clear()
            ' Empty or non-numeric point text fails CInt, sets Err, and exits before 2205 is
            ' written.
            gIntValStruc.IntVal(0) = CInt(CALPointText)
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)


            Me.Cursor = Cursors.WaitCursor
            Err.Clear()
            gRealValStruc.RealVal(0) = txtCALDensity.Text
            gRealValStruc.RealVal(1) = txtDetAVGCountCAL.Text
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default

        End If

        System.Threading.Thread.Sleep(100)

        gIntValStruc.IntVal(0) = 1
        ' 2205 gets 1 here and 2 in btnRejectCAL_Click. gRefresh is left False in both, so polling
        ' doesn't resume after a decision.
        If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Discards the current point. It writes 2 to 2205 without sending any values and leaves
    ''' gCALPoint and the point list unchanged.
    ''' </summary>
    Private Sub btnRejectCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejectCAL.Click
        On Error Resume Next

        Dim wasRefreshing As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        'check password
        If Not MDINGN.CheckEngPassword() Then gRefresh = wasRefreshing : Exit Sub
        System.Threading.Thread.Sleep(100)


        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) = True Then
            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            gCALRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reloads the calibration display from the device, with no password check and no writes. Each
    ''' failed read beeps and skips the rest.
    ''' </summary>
    Private Sub btnRefreshPOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPOL.Click
        On Error Resume Next

        ' Seven reals from 4281: the two points' density, ratio and count, then the slope.
        If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then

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
        System.Threading.Thread.Sleep(10)

        'Detector AVG count STD
        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) = True Then
            txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)


        gtempApp = gApp
        gApp = 1
        Dim StartupType As Byte
        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            StartupType = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' The date is built in txtLastSTDDT, replacing that box's text with a date alone. Only
        ' txtLastSTDDTCAL gets the time appended. The case order matches btnAccept_Click.
        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) = True Then
            Select Case StartupType

                Case 0    'MMDDYY
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 1  'DDMMYY
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")

                Case 2  'YYMMDD
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")

            End Select
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


    End Sub

End Class
