' Runs the standardization and calibration steps of a connected device from this form's buttons.
' Each handler checks the engineering password through MDINGN, stages values in the shared buffers
' gIntValStruc or gRealValStruc just before each MDINGN.ModbusWrite or ModbusRead, and commits
' with WriteFlash. Starting a calibration enables Timer1, whose tick runs a blocking loop that
' refreshes the readings once per second while the global gRefresh stays True. The other handlers
' clear gRefresh to end that loop, and they can run during it because the loop calls
' Application.DoEvents. gTryOut is a retry counter shared by the start handler and each poll.
Imports System.Threading.Thread

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Accepts a standardization result. After the password, the count is written to 4271: 1 when
    ''' the type is "Bypassed", otherwise the averaged count. "Pipe Full" and "Not Empty" add their
    ''' own density writes. Then command value 1 goes to 2175, the stored timestamp is read back
    ''' into txtLastSTDDT, and WriteFlash runs. Any failed write or read beeps and leaves before
    ''' WriteFlash.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        On Error Resume Next
        ' Holds the layout code read from address 209, which picks the order of the three date
        ' values below.
        Dim i As Byte

        ' gRefresh is cleared before the password check; a refused password puts it back as it
        ' was, so a running poll goes on.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Sleep(100)

        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Sleep(100)

        ' gSTDRunning is cleared once the password passes, even if a later write fails; gRefresh
        ' also stays False from here on.
        gSTDRunning = False
       
        Sleep(10)

        If cboSTDType.Text = "Bypassed" Then
            gRealValStruc.RealVal(0) = 1
            txtLastSTDCount.Text = 1
        Else
            ' A non-numeric count stops the accept before any write, so the device is left
            ' unchanged.
            If Not IsNumeric(txtDetAVGCount.Text) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            txtLastSTDCount.Text = txtDetAVGCount.Text
        End If

        ' The value staged in RealVal(0) just above is what this write sends.
        If (MDINGN.ModbusWrite(4271, 1, 16, gRealtype, gSwapByte)) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Sleep(10)

        If cboSTDType.Text = "Pipe Full" Then

            Sleep(10)

            ' Under On Error Resume Next, a failed conversion would skip only this assignment, so
            ' text that is not a number ends the accept before the write below.
            If Not IsNumeric(txtDensitySTD.Text) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = CType(txtDensitySTD.Text, Single)

            If (MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte)) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ' This branch sends two values in turn, the density to 4295 and then the count to 4471.
        ' The count text was already checked as numeric above, because this type is not
        ' "Bypassed".
        If cboSTDType.Text = "Not Empty" Then

            Sleep(10)

            If Not IsNumeric(txtDensitySTD.Text) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = CType(txtDensitySTD.Text, Single)

            If (MDINGN.ModbusWrite(4295, 1, 16, gRealtype, gSwapByte)) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
           
            Sleep(10)

            gRealValStruc.RealVal(0) = CType(txtDetAVGCount.Text, Single)

            If (MDINGN.ModbusWrite(4471, 1, 16, gRealtype, gSwapByte)) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        End If

        Application.DoEvents()
        Sleep(10)

        ' gApp is set to 1 only around the read of 209 and restored on both the success and
        ' failure paths, so the rest of the program sees its former value.
        gtempApp = gApp
        gApp = 1

        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            ' CByte fails for values outside 0–255; under On Error Resume Next the assignment is
            ' then skipped and i keeps 0, giving the first layout.
            i = CByte(gIntValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        gApp = gtempApp

        Sleep(10)

        ' The command address 2175 takes 1 here and 2 in btnReject_Click; only a successful write
        ' re-enables Start and disables Accept and Reject.
        gIntValStruc.IntVal(0) = 1

        If (MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte)) Then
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

        ' Waits a second before reading back the six values at 2177 that fill the date and time
        ' text.
        Sleep(1000)

        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
            ' Example: with values 3,14,24,9,5,7 read and i = 0, the box reads "14/03/24
            ' 09:05:07". With i = 1 the date part is "03/14/24", and with i = 2 it is "24/14/03".
            ' For i outside 0–2 no case matches, and the time is appended to whatever the box
            ' already held.
            Select Case i
                Case Is = 0
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(0), "00") & "/" & _
                    Format(gIntValStruc.IntVal(2), "00")

                Case Is = 1
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(0), "00") & "/" & _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(2), "00")

                Case Is = 2
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(2), "00") & "/" & _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(0), "00")

            End Select

            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & _
            Format(gIntValStruc.IntVal(3), "00") & ":" & _
            Format(gIntValStruc.IntVal(4), "00") & ":" & _
            Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only when every write and read above succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Rejects the standardization. It uses the same password and gRefresh handling as
    ''' btnAccept_Click, then sends command value 2 to 2175 and calls WriteFlash; no values or
    ''' timestamp are written.
    ''' </summary>
    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click


        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Sleep(100)

        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Sleep(100)

        gSTDRunning = False

        gIntValStruc.IntVal(0) = 2

        If (MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte)) Then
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
    ''' Empty; RefreshCAL sets this box on each successful poll, so code added here would run on
    ''' every refresh during a calibration.
    ''' </summary>
    Private Sub txtTemperatureCAL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTemperatureCAL.TextChanged

    End Sub

    Private Sub txtTimeLeftCAL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimeLeftCAL.TextChanged

    End Sub

    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label35.Click

    End Sub

    ''' <summary>
    ''' Starts a calibration run and, unlike the other handlers, does not clear gRefresh before the
    ''' password check. After the stability check it writes the method and cycle time and calls
    ''' WriteFlash1. It then waits a second and sends the start command 1 to 2203.
    ''' </summary>
    Private Sub btnStartCAL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then
            Exit Sub
        End If

        Sleep(100)

        If Not CheckHVStable() Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If

        Sleep(100)

        ' Clears any "Aborted by System" text that RefreshCAL left from an earlier run.
        lblAutoAbortCAL.Text = ""
        btnAcceptCAL.Enabled = True
        btnRejectCAL.Enabled = True

        Me.Cursor = Cursors.WaitCursor

        ' The method index and cycle time are written together as two values starting at 2201,
        ' before the start command. A cycle time that is not a number ends the start first.
        If Not IsNumeric(txtCycleTimeCAL.Text) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex
        gIntValStruc.IntVal(1) = txtCycleTimeCAL.Text

        If (MDINGN.ModbusWrite(2201, 2, 16, gInttype, gSwapByte)) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor

        MDINGN.WriteFlash1()

        Me.Cursor = Cursors.Default

        Sleep(1000)

        ' Counts failed start writes: the first try plus up to three retries through the label
        ' below, four writes in all, before giving up.
        gTryOut = 0

Start_Calibration:

        Sleep(50)

        gIntValStruc.IntVal(0) = 1

        If (MDINGN.ModbusWrite(2203, 1, 16, gInttype, gSwapByte)) Then
            btnStartCAL.Enabled = False
            btnAbortCAL.Enabled = True
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True

            ' Timer1's tick starts the blocking poll. There is no DoEvents left in this handler,
            ' so the tick runs only after it returns, by which time gRefresh is True.
            ' MDINGN.RunTopTimer is stopped while calibrating.
            Timer1.Enabled = True

            MDINGN.RunTopTimer.Enabled = False
            gRefresh = True

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut += 1
            If gTryOut < 4 Then
                GoTo Start_Calibration
            Else
                ' After four failures polling stays off, and gCALRunning is not set.
                gRefresh = False
                gTryOut = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.Default

        gCALRunning = True

    End Sub

    ''' <summary>
    ''' Aborts the running calibration by writing 1 to 2204. On success polling stays off, and
    ''' Accept and Reject stay enabled. On failure gRefresh is put back, so the poll continues.
    ''' </summary>
    Private Sub btnAbortCAL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Sleep(100)

        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Sleep(100)

        gIntValStruc.IntVal(0) = 1

        If (MDINGN.ModbusWrite(2204, 1, 16, gInttype, gSwapByte)) Then
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnAcceptCAL.Enabled = True
            btnRejectCAL.Enabled = True
            gCALRunning = False
            gRefresh = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gRefresh = tempRefresh
            Exit Sub
        End If

        ' WriteFlash runs only after the abort write succeeded.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disabling the timer first keeps a later tick from starting a second loop, since
    ''' AutoRefreshCAL does not return until gRefresh is False. gTryOut is reset so RefreshCAL
    ''' counts from zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        If gRefresh = True Then
            gTryOut = 0
            Call AutoRefreshCAL()
        End If

    End Sub
    ''' <summary>
    ''' Runs on the UI thread. Each pass lets queued events run through DoEvents, refreshes, then
    ''' blocks for a second. Any handler that sets gRefresh False during DoEvents, or RefreshCAL
    ''' itself, ends the loop after the current pass.
    ''' </summary>
    Private Sub AutoRefreshCAL()
        On Error Resume Next

        While gRefresh
            Application.DoEvents()
            Call RefreshCAL()
            Sleep(1000)
        End While

        Exit Sub

    End Sub


    ''' <summary>
    ''' One poll: reads the time left from 2041 and four reals from 4071, of which elements 0, 2 and
    ''' 3 are shown. A failed read beeps and adds to gTryOut. When the count reaches 4 it is reset
    ''' and this pass ends; below 4 the poll falls through to the next step with the boxes
    ''' unchanged.
    ''' </summary>
    Private Sub RefreshCAL()

        On Error Resume Next

        Me.Cursor = Cursors.Default

        Application.DoEvents()

        If MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte) Then
            txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut += 1
            If gTryOut < 4 Then
            Else
                gTryOut = 0
                Exit Sub
            End If
        End If

        Sleep(10)

        If MDINGN.ModbusRead(4071, 4, 4, gRealtype, gSwapByte) Then

            txtTemperatureCAL.Text = gRealValStruc.RealVal(0)
            txtDetAVGCountCAL.Text = gRealValStruc.RealVal(2)
            txtCALSTDRatioLatest.Text = gRealValStruc.RealVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut += 1
            If gTryOut < 4 Then
            Else
                gTryOut = 0
                Exit Sub
            End If
        End If

        ' While gTryOut stays below 4 after the increment, a zero reading just ends the pass. For
        ' example, from 0 three zero polls take it to 3, and the fourth makes 4 and reads the flag
        ' at 2042. A flag of 1 marks a system abort and resets the buttons; any other value, or a
        ' failed read, falls through to stop polling.
        If txtTimeLeftCAL.Text = 0 Then

            gTryOut += 1
            If gTryOut < 4 Then
                Exit Sub
            Else
                gTryOut = 0
                If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) Then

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
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    gTryOut += 1
                    If gTryOut < 4 Then
                    Else
                        gTryOut = 0
                        Exit Sub
                    End If
                End If

            End If

            ' Stops AutoRefreshCAL after this pass and unchecks automatic calibration; the run
            ' buttons are left as they are.
            gRefresh = False
            chkAutoCAL.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Any method text other than "Polynomial" shows the break table panel.
    ''' </summary>
    Private Sub cbxCALMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCALMethod.SelectedIndexChanged
        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False
        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Accepts the current calibration point, and gCALPoint rises by one on each call. The
    ''' Polynomial branch writes both points as six reals to 4281. The other branch writes the point
    ''' number to 2207 and one density/count pair to 4277. Both then send 1 to 2205 and call
    ''' WriteFlash.
    ''' </summary>
    Private Sub btnAcceptCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptCAL.Click

        On Error Resume Next

        Dim i As Integer

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Sleep(100)

        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Sleep(100)

        gCALPoint += 1

        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Visible = True
            PanBreakTable1.Visible = False
            ' Example: from gCALPoint 0, the first accept makes it 1 and adds item 1, and the
            ' second adds item 2. A third reaches 3, is set back to 2, and adds nothing.
            If gCALPoint < 3 Then
                cbxCALPoint.Items.Add(gCALPoint)
            Else
                gCALPoint = 2
            End If

            ' The selected item, not gCALPoint, picks which point takes the latest ratio, density
            ' and count. With nothing selected the index is -1, no case matches, and both points
            ' keep their fields.
            Select Case cbxCALPoint.SelectedIndex + 1
                Case Is = 1
                    txtCALSTDRatioP1.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP1.Text = txtCALDensity.Text
                    txtCountP1.Text = txtDetAVGCountCAL.Text

                Case Is = 2
                    txtCALSTDRatioP2.Text = txtCALSTDRatioLatest.Text
                    txtCALDensityP2.Text = txtCALDensity.Text
                    txtCountP2.Text = txtDetAVGCountCAL.Text

            End Select

            Me.Cursor = Cursors.WaitCursor

            ' All six fields are checked, so the point not refreshed above must already hold
            ' numbers, for example loaded by btnRefreshPOL_Click.
            If Not (IsNumeric(txtCALDensityP1.Text) And IsNumeric(txtCALSTDRatioP1.Text) And _
                    IsNumeric(txtCountP1.Text) And IsNumeric(txtCALDensityP2.Text) And _
                    IsNumeric(txtCALSTDRatioP2.Text) And IsNumeric(txtCountP2.Text)) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gRealValStruc.RealVal(0) = CType(txtCALDensityP1.Text, Single)
            gRealValStruc.RealVal(1) = CType(txtCALSTDRatioP1.Text, Single)
            gRealValStruc.RealVal(2) = CType(txtCountP1.Text, Single)
            gRealValStruc.RealVal(3) = CType(txtCALDensityP2.Text, Single)
            gRealValStruc.RealVal(4) = CType(txtCALSTDRatioP2.Text, Single)
            gRealValStruc.RealVal(5) = CType(txtCountP2.Text, Single)

            Me.Cursor = Cursors.WaitCursor

            ' Sends six consecutive reals from 4281: density, ratio and count for point 1, then
            ' point 2. btnRefreshPOL_Click reads back the same layout.
            If (MDINGN.ModbusWrite(4281, 6, 16, gRealtype, gSwapByte)) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default

        Else
            panPoly.Visible = False
            PanBreakTable1.Visible = True
            Dim CALPointText As String = cbxCALPoint.Text
            ' Rebuilds the list as 1 to gCALPoint + 1; for example, gCALPoint 2 gives items 1, 2,
            ' 3. No upper bound is applied in this branch.
            cbxCALPoint.Items.Clear()
            For i = 0 To gCALPoint
                cbxCALPoint.Items.Add(i + 1)
            Next

            Sleep(10)

            ' The point number is the combo text saved before the list was rebuilt. CInt and CType
            ' fail on empty or non-numeric text, so such a point, density or count ends the accept
            ' before the writes below.
            If Not (IsNumeric(CALPointText) And IsNumeric(txtCALDensity.Text) And IsNumeric(txtDetAVGCountCAL.Text)) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            gIntValStruc.IntVal(0) = CInt(CALPointText)

            If (MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte)) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Sleep(10)

            Me.Cursor = Cursors.WaitCursor

            gRealValStruc.RealVal(0) = CType(txtCALDensity.Text, Single)
            gRealValStruc.RealVal(1) = CType(txtDetAVGCountCAL.Text, Single)

            If (MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte)) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default

        End If

        Sleep(100)

        gIntValStruc.IntVal(0) = 1

        ' 1 accepts, and btnRejectCAL_Click writes 2 to the same address. A failure leaves the
        ' buttons as they were and skips WriteFlash.
        If (MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte)) Then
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
    ''' Rejects the calibration point by writing 2 to 2205; gCALPoint and the point list are left
    ''' unchanged, and gRefresh stays False after a passed password.
    ''' </summary>
    Private Sub btnRejectCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejectCAL.Click

        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Sleep(100)

        If Not MDINGN.CheckEngPassword Then
            gRefresh = tempRefresh
            Exit Sub
        End If

        Sleep(100)

        gIntValStruc.IntVal(0) = 2

        If (MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte)) Then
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
    ''' Reloads, without a password, the stored polynomial points plus a seventh value shown as the
    ''' slope, the last standardization count from 4457, and the timestamp. The first failed read
    ''' stops the refresh and leaves later boxes unchanged.
    ''' </summary>
    Private Sub btnRefreshPOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPOL.Click
        On Error Resume Next

        Dim i As Byte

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

        Sleep(10)

        If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
            txtLastSTDCountCAL.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Sleep(10)

        gtempApp = gApp
        gApp = 1

        If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
            ' Uses the same layout lookup and CByte behaviour as btnAccept_Click.
            i = CByte(gIntValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        gApp = gtempApp

        Application.DoEvents()

        Sleep(10)

        If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
            Select Case i
                Case Is = 0
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(0), "00") & "/" & _
                    Format(gIntValStruc.IntVal(2), "00")

                Case Is = 1
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(0), "00") & "/" & _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(2), "00")

                Case Is = 2
                    txtLastSTDDT.Text = _
                    Format(gIntValStruc.IntVal(2), "00") & "/" & _
                    Format(gIntValStruc.IntVal(1), "00") & "/" & _
                    Format(gIntValStruc.IntVal(0), "00")

            End Select

            ' txtLastSTDDT keeps only the date built above, while this box gets the date and the
            ' time.
            txtLastSTDDTCAL.Text = txtLastSTDDT.Text & "  " & _
            Format(gIntValStruc.IntVal(3), "00") & ":" & _
            Format(gIntValStruc.IntVal(4), "00") & ":" & _
            Format(gIntValStruc.IntVal(5), "00")

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

    End Sub

End Class
