' Runs the detector standardization step of the wizard and the calibration abort by exchanging
' Modbus registers with the device through MDINGN. Start reads the last standard count and its
' timestamp, writes a start flag and switches timers. Accept writes the chosen count and,
' depending on cboSTDType, a density value before flagging acceptance, while Reject writes a
' different value to the same flag register. Every handler that changes device state first passes
' MDINGN.CheckEngPassword, and the shared globals gRefresh, gApp, gIntValStruc and gRealValStruc
' carry state and transfer buffers between calls, so each buffer is filled just before the write
' that sends it. Accept, Reject and the standardization abort end with MDINGN.WriteFlash when they
' get that far, and the detector radio buttons rebuild mStrAll from the selected button's text.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Private Sub btnStartSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSTD.Click
        ' On Error Resume Next makes runtime errors, such as a bad conversion, get skipped while
        ' the handler carries on; failed Modbus transactions show up through the Boolean results
        ' checked below.
        On Error Resume Next

        ' Nothing is sent when the wizard is offline or the engineering password check fails; the
        ' short sleeps space out the device transactions that follow.
        If mWizardOffline = True Then Exit Sub
        If Not (MDINGN.CheckEngPassword()) Then Exit Sub
        System.Threading.Thread.Sleep(100)

        ' Standardization is refused while CheckHVStable reports the high voltage as unstable.
        If Not CheckHVStable() Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        lblAutoAbortSTD.Text = ""
        btnAccept.Enabled = True
        btnReject.Enabled = True
        Me.Cursor = Cursors.WaitCursor

        ' Function code 3 reads one register as a real into gRealValStruc; on failure the beep and
        ' cursor reset abandon Start before anything is written to the device.
        If (MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte)) Then
            txtLastSTDCount.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        '**************************************************************
        Dim TempApp As Byte
        ' gApp is forced to 1 only for the read of register 209 and is put back on both the
        ' success and failure paths, so the rest of the program keeps the caller's application;
        ' the value read picks the date layout below.
        gtempApp = gApp
        gApp = 1 ' Init Liquid Application for Detector Standardization calibration
        If (MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte)) Then
            TempApp = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp


        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(50)
        ' Six integer registers land in IntVal(0) to IntVal(5); the layouts use 0 as month, 1 as
        ' day, 2 as year and 3 to 5 as hours, minutes and seconds. For example 4, 9, 30, 8, 5, 7
        ' gives 09/04/30  08:05:07 with TempApp 0 and 04/09/30  08:05:07 with TempApp 1.
        If (MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte)) Then
            Select Case TempApp
                Case 0 'dd/mm/yy
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1 'mm/dd/yy
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2 'yy/mm/dd  Y2,DT(6),DT(5),DT(4),DT(3),DT(2),DT(1)
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00")
            End Select
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(50)

        ' Writing 1 to register 2173 with function code 16 starts standardization; only when that
        ' write succeeds does the form lock navigation, allow Abort, stop MDINGN.RunTopTimer,
        ' enable Timer2 and set gRefresh.
        gIntValStruc.IntVal(0) = 1 '1 - Config Started (Config Start to flag in PCOM50)
        If (MDINGN.ModbusWrite(2173, 1, 16, gInttype, gSwapByte)) Then
            btnStartSTD.Enabled = False
            btnRefreshSTD.Enabled = False
            btnAbortSTD.Enabled = True
            btnNext.Enabled = False
            btnSkip.Enabled = False
            btnBack.Enabled = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            MDINGN.RunTopTimer.Enabled = False
            Timer2.Enabled = True
            gRefresh = True

        End If

    End Sub

    Private Sub btnAbortCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortCAL.Click
        On Error Resume Next
        ' gRefresh is cleared while the password prompt runs and restored only when the check
        ' fails; a passing check continues with it cleared.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        ' ------ setEdit Enable Password
        If Not (MDINGN.CheckEngPassword()) Then gRefresh = tempRefresh : Exit Sub
        System.Threading.Thread.Sleep(100)

        If mWizardOffline = True Then Exit Sub
        gIntValStruc.IntVal(0) = 1

        ' Applications other than NITUSPRO abort through register 2204 and return at once without
        ' reading status; NITUSPRO aborts through register 50240 and then polls status.
        If gApplication(gApp - 1) <> NITUSPRO Then   'Backward compatible with PCOM50 v5.2 or early
            If (MDINGN.ModbusWrite(2204, 1, 16, gInttype, gSwapByte)) Then
                btnStartCAL.Enabled = True
                btnAbortCAL.Enabled = False
                btnNext.Enabled = True
                btnSkip.Enabled = True
                btnBack.Enabled = True
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True
            End If
            Exit Sub
        End If

        If (MDINGN.ModbusWrite(50240, 1, 16, gInttype, gSwapByte)) Then 'PCOM50 v5.3 new calibration procedures
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
            btnNext.Enabled = True
            btnSkip.Enabled = True
            btnBack.Enabled = True
            btnAcceptCAL.Enabled = False  'Reset Accept/Rejuest button trigger if abort during calibration
            btnRejectCAL.Enabled = False
        End If

        ' Polls status register 50236 once a second. A successful read sets lblStatus, showing
        ' values outside 1 to 4 as Idle, and ends the loop. Each failed read beeps and adds to
        ' mTryOut, and the third failure resets mTryOut to 0 and leaves the handler.
        Do
            System.Threading.Thread.Sleep(1000)
            Me.Cursor = Cursors.Default
            If (MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte)) Then
                Select Case (gUIntValStruc.IntVal(0))
                    Case 1   'Idle
                        lblStatus.Text = "Idle"
                    Case 2   'Calibration Request Received
                        lblStatus.Text = "Calibration Request Received"
                    Case 3   'Calibartion  Started.
                        lblStatus.Text = "Calibartion  Started."
                    Case 4   'Calibration data available, need accecptacne or rejection command
                        lblStatus.Text = "Calibration Data Ready"
                    Case Else    'Idle
                        lblStatus.Text = "Idle"

                End Select
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                mTryOut = mTryOut + 1
                If mTryOut = 3 Then
                    mTryOut = 0
                    Exit Sub
                End If
            End If
        Loop
        Me.Cursor = Cursors.Default
Comm_Error:
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnAbortSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortSTD.Click
        On Error Resume Next
        ' As in btnAbortCAL_Click, gRefresh is restored only when the password check fails.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        ' ------ setEdit Enable Password
        If Not (MDINGN.CheckEngPassword()) Then gRefresh = tempRefresh : Exit Sub
        System.Threading.Thread.Sleep(100)

        gRefresh = False
        If mWizardOffline = True Then Exit Sub
        gIntValStruc.IntVal(0) = 1

        '*********************************************************************
        If MDINGN.ModbusWrite(2174, 1, 16, gInttype, gSwapByte) Then
            btnStartSTD.Enabled = True
            btnRefreshSTD.Enabled = True
            btnAbortSTD.Enabled = False
            btnNext.Enabled = True
            btnSkip.Enabled = True
            btnBack.Enabled = True
            btnAccept.Enabled = True
            btnReject.Enabled = True
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        ' ------ setEdit Enable Password
        If Not (MDINGN.CheckEngPassword()) Then gRefresh = tempRefresh : Exit Sub
        System.Threading.Thread.Sleep(100)

        gRefresh = False
        System.Threading.Thread.Sleep(50)
        '** Single Value*****************
        Err.Clear()
        ' Bypassed stores a fixed count of 1 in place of the measured average; any other type
        ' sends the average as typed, e.g. 1234.5 is written as 1234.5.
        If cboSTDType.Text = "Bypassed" Then
            gRealValStruc.RealVal(0) = 1
            txtLastSTDCount.Text = 1
        Else
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text
            txtLastSTDCount.Text = txtDetAVGCount.Text
        End If

        If Err.Number = 0 AndAlso (MDINGN.ModbusWrite(4271, 1, 16, gRealtype, gSwapByte)) Then   ' xxx save Standard count
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        System.Threading.Thread.Sleep(50)
        ' Same temporary gApp switch as in Start; TempApp is read here, before the buffers are
        ' reused, and it sets the date layout after acceptance.
        Dim TempApp As Byte
        gtempApp = gApp
        gApp = 1 ' Init Liquid Application for Detector Standardization calibration
        If (MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte)) Then
            TempApp = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If
        gApp = gtempApp

        System.Threading.Thread.Sleep(50)
        ' Pipe Full and Not Empty each write the density to their own register, and Not Empty also
        ' stores the averaged count in 4471; any other type writes no density. RealVal(0) is
        ' refilled before every write because each write sends whatever it holds.
        If (cboSTDType.Text = "Pipe Full") Then '1- "Pipe Full"
            System.Threading.Thread.Sleep(50)
            Err.Clear()
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If Err.Number <> 0 OrElse Not (MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte)) Then   'Density value penStd
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        If (cboSTDType.Text = "Not Empty") Then '2- "Not Empty"
            System.Threading.Thread.Sleep(10)
            Err.Clear()
            gRealValStruc.RealVal(0) = txtDensitySTD.Text
            If Err.Number <> 0 OrElse Not (MDINGN.ModbusWrite(4295, 1, 16, gRealtype, gSwapByte)) Then   'Density value penStdNotEmpty
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            System.Threading.Thread.Sleep(10)
            gRealValStruc.RealVal(0) = txtDetAVGCount.Text '4 - Detector Standardization: Current Reading = Last Reading
            If Not (MDINGN.ModbusWrite(4471, 1, 16, gRealtype, gSwapByte)) Then   'Detector_Std_NotEmpty
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        System.Threading.Thread.Sleep(50)
        ' Register 2175 takes 1 here and 2 in btnReject_Click; on success the buttons allow only
        ' Next and a new Start.
        gIntValStruc.IntVal(0) = 1 '1 - Calibration Accepted (Calibration accept, Saved calibration, Saved detector standardization)
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) Then
            btnNext.Enabled = True
            btnBack.Enabled = False
            btnSkip.Enabled = False
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnRefreshSTD.Enabled = True
            btnAbortSTD.Enabled = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        ' After a one-second wait the timestamp registers are read again once the acceptance flag
        ' is written, and they are laid out by TempApp as in Start.
        System.Threading.Thread.Sleep(1000)
        If (MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte)) Then
            'Y2DT(7) : Feb. 6, 2013: Application LowByte = Application, HighByte = Date Time Format: 0  - dd/mm/yy, 1 - mm/dd/yy, 2 - yy/mm/dd
            '*****************************************
            Select Case TempApp
                Case 0 'dd/mm/yy
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1 'mm/dd/yy
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2 'yy/mm/dd  Y2,DT(6),DT(5),DT(4),DT(3),DT(2),DT(1)
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00")
            End Select
            txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' WriteFlash is reached only when every write and the timestamp read succeeded.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        On Error Resume Next

        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        ' ------ setEdit Enable Password
        If Not (MDINGN.CheckEngPassword()) Then gRefresh = tempRefresh : Exit Sub
        System.Threading.Thread.Sleep(100)

        ' Value 2 in register 2175 rejects; the resulting button states match a successful accept,
        ' and nothing else is written before WriteFlash.
        gIntValStruc.IntVal(0) = 2
        If MDINGN.ModbusWrite(2175, 1, 16, gInttype, gSwapByte) Then
            btnNext.Enabled = True
            btnBack.Enabled = False
            btnSkip.Enabled = False
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = True
            btnRefreshSTD.Enabled = True
            btnAbortSTD.Enabled = False
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Empty, so checking rbDet1 changes neither mStrDet nor mStrAll.
    ''' </summary>
    Private Sub rbDet1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet1.CheckedChanged
    End Sub

    Private Sub rbDet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet1.Click

    End Sub

    ''' <summary>
    ''' Empty, so clicking rbDet4 changes neither mStrDet nor mStrAll.
    ''' </summary>
    Private Sub rbDet4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet4.Click
    End Sub

    ''' <summary>
    ''' Records the button's text as the detector and rebuilds mStrAll as detector, dash, mStr; with
    ''' text D5 and mStr A it becomes D5-A. Checked is not tested, so this also runs when the button
    ''' becomes unchecked.
    ''' </summary>
    Private Sub rbDet5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet5.CheckedChanged
        mStrDet = rbDet5.Text
        mStrAll = mStrDet + "-" + mStr

    End Sub

    ''' <summary>
    ''' Same update as rbDet5_CheckedChanged, using rbDet6's text.
    ''' </summary>
    Private Sub rbDet6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet6.CheckedChanged
        mStrDet = rbDet6.Text
        mStrAll = mStrDet + "-" + mStr

    End Sub

    ''' <summary>
    ''' Same update as rbDet5_CheckedChanged, using rbDet7's text.
    ''' </summary>
    Private Sub rbDet7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet7.CheckedChanged
        mStrDet = rbDet7.Text
        mStrAll = mStrDet + "-" + mStr

    End Sub

    ''' <summary>
    ''' Same update as rbDet5_CheckedChanged, using rbDet8's text.
    ''' </summary>
    Private Sub rbDet8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet8.CheckedChanged
        mStrDet = rbDet8.Text
        mStrAll = mStrDet + "-" + mStr


    End Sub

    ''' <summary>
    ''' Same update as rbDet5_CheckedChanged, using rbDet9's text.
    ''' </summary>
    Private Sub rbDet9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet9.CheckedChanged
        mStrDet = rbDet9.Text
        mStrAll = mStrDet + "-" + mStr


    End Sub

    ''' <summary>
    ''' Same update as rbDet5_CheckedChanged, using rbDet10's text.
    ''' </summary>
    Private Sub rbDet10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDet10.CheckedChanged
        mStrDet = rbDet10.Text
        mStrAll = mStrDet + "-" + mStr

    End Sub

End Class
