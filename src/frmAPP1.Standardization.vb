' Drives a standardization run and a temperature-compensation setup on a connected device through
' MDINGN's Modbus read and write calls. Every value goes through the shared gIntValStruc and
' gRealValStruc buffers, which are filled before a write and read right after a read. Starting a
' run writes the settings, flashes them, reads back the last count and timestamp, then sends the
' start command and arms Timer2. Timer2 fires once and enters a loop on the UI thread that
' refreshes time left and average count each second until gRefresh goes False. RefreshSTD, the
' abort button or repeated failed reads can clear it, and most device calls beep and retry up to
' four times before giving up.
Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ' DataType/SwapType codes of the calls below (the twin calls in frmAPP2-4 pass 0 and 2).
    Private Enum eAppNO As Byte
        con_Noapp = 0
        ''' <summary>
        ''' An enum member's value must be a constant, so gInttype is a constant that fits in a
        ''' Byte, and passing eAppNO.con_Dos sends the same number as passing gInttype.
        ''' </summary>
        con_Dos = gInttype
    End Enum

    ''' <summary>
    ''' Runs the start sequence in a fixed order: password and high-voltage checks, settings write,
    ''' flash, read-back of the last count, read of the date-format code, read of the last
    ''' timestamp, then the start command. A step that uses up its retries leaves the sub, and the
    ''' device may already hold the new settings.
    ''' </summary>
    Private Sub btnStartSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSTD.Click
        ' Errors are resumed past, so a bad entry is caught only where Err.Number is tested after
        ' Err.Clear.
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Threading.Thread.Sleep(100)

        If CheckHVStable() = False Then
            MsgBox(" High Voltage Control is not stable!!!")
            Exit Sub
        End If
        Threading.Thread.Sleep(100)

        gTryOut = 0
        Me.lblAutoAbortSTD.Text = ""
        Me.btnAccept.Enabled = True
        Me.btnReject.Enabled = True
        Me.Cursor = Cursors.WaitCursor

        'Select new App
        gIntValStruc.IntVal(0) = Me.cboSTDType.SelectedIndex
        ' Clearing Err just before CInt makes Err.Number reflect only the cycle-time conversion,
        ' so a blank or non-numeric entry beeps and stops before anything is sent.
        Err.Clear()
        gIntValStruc.IntVal(1) = CInt(Me.txtCycleTimeSTD.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Sends IntVal(0) and IntVal(1), the selected type index and the cycle time, as two values
        ' starting at register 2171.
        If MDINGN.ModbusWrite(2171, 2, 16, gInttype, eAppNO.con_Noapp) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Flash Write
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash1()
        Me.Cursor = Cursors.Default


        ' Polls register 4457 once a second. Each failure beeps and counts in gTryOut, and the
        ' fourth failure stops auto refresh and quits. The value arrives in
        ' gRealValStruc.RealVal(0), not in the integer buffer.
        Do
            Threading.Thread.Sleep(1000) 'needs time
            If MDINGN.ModbusRead(4457, 1, 3, eAppNO.con_Noapp, gSwapByte) = True Then
                Me.txtLastSTDCount.Text = CStr(gRealValStruc.RealVal(0))
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Loop

        ' gApp is switched to 1 only for the read of register 209 and is restored on both the
        ' success and the give-up path.
        gtempApp = gApp
        gApp = 1 'Standard
        gTryOut = 0
        Dim mTypeSTD As Byte
        Do
            Threading.Thread.Sleep(50)
            If MDINGN.ModbusRead(209, 1, 3, eAppNO.con_Dos, gSwapByte) = True Then
                ' mTypeSTD picks the date order used below, and a code outside 0 to 2 matches no
                ' Case.
                mTypeSTD = gIntValStruc.IntVal(0)
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    gApp = gtempApp  'restore application
                    Exit Sub
                End If
            End If
        Loop
        gApp = gtempApp  'restore application
        Application.DoEvents()
        gTryOut = 0
        ' mStartTry counts failed start writes across loop passes. gTryOut counts failed timestamp
        ' reads and is reset after each good read, so a failed start write goes round again and
        ' re-reads the timestamp before the next attempt.
        Dim mStartTry As Integer = 0
        Do
            Threading.Thread.Sleep(50)
            ' Six integers come back: three date fields ordered by the Cases, then hours, minutes
            ' and seconds. For example, code 0 with values 3, 14, 24, 9, 5, 7 yields "14/03/24
            ' 09:05:07". A value of more than two digits is shown in full.
            If MDINGN.ModbusRead(2177, 6, 3, eAppNO.con_Dos, gSwapByte) = True Then
                Select Case mTypeSTD
                    Case 0 'MM/DD/YYYY
                        Me.txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 1 ' DD/MM/YYY
                        Me.txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                    Case 2 ' YYY/MM/DD
                        Me.txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                End Select
                ' The time is appended to whatever text the Select left, and with an unmatched
                ' code that is the box's previous contents.
                Me.txtLastSTDDT.Text = Me.txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")

            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Continue Do skips the start write, so the timestamp must be read again before
                ' any start attempt.
                Continue Do
            End If

            'Start STD
            gTryOut = 0
            System.Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = 1 'start Standard
            ' On success the controls switch to the running state, RunTopTimer is stopped, and
            ' Timer2 is armed with gRefresh True so its tick enters the refresh loop.
            If MDINGN.ModbusWrite(2173, 1, 16, gInttype, eAppNO.con_Noapp) = True Then
                Me.btnStartSTD.Enabled = False
                Me.btnAbortSTD.Enabled = True
                Me.btnAccept.Enabled = True
                Me.btnReject.Enabled = True
                Me.chkSTD.Enabled = False
                Me.btnReadSTDOnce.Enabled = False
                MDINGN.RunTopTimer.Enabled = False
                Timer2.Enabled = True
                gRefresh = True
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                mStartTry += 1
                If mStartTry >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Loop
        ' Reached only through the Exit Do after a successful start write.
        gSTDRunning = True
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling first makes the tick fire once; the refresh loop it starts keeps the handler
        ' busy until gRefresh is cleared.
        Timer2.Enabled = False
        If gRefresh = True Then
            gTryOut = 0
            AutoRefreshSTD()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. DoEvents lets button clicks, abort included, run between passes, and
    ''' those handlers end the loop by clearing gRefresh. Each pass blocks the form for the
    ''' one-second sleep plus the reads.
    ''' </summary>
    Private Sub AutoRefreshSTD()
        On Error Resume Next

        Do While gRefresh = True
            Application.DoEvents()
            RefreshSTD()
            Threading.Thread.Sleep(1000)
        Loop

    End Sub

    ''' <summary>
    ''' Reads time left and average count into the form, then handles the end of a run once time
    ''' left has read zero four times.
    ''' </summary>
    Private Sub RefreshSTD()
        On Error Resume Next
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        gTryOut = 0
        Do
            ' Time left comes from register 2032 as an integer, and four failed reads in a row
            ' stop the refresh loop.
            If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) = True Then
                Me.txtTimeLeftSTD.Text = CStr(gIntValStruc.IntVal(0))
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Threading.Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        Loop
        System.Threading.Thread.Sleep(10)

        gTryOut = 0
        Do
            ' The average count from register 4463 arrives in RealVal(0).
            If MDINGN.ModbusRead(4463, 1, 3, eAppNO.con_Noapp, gSwapByte) = True Then
                Me.txtDetAVGCount.Text = CStr(gRealValStruc.RealVal(0))
                Exit Do
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gRefresh = False
                    gTryOut = 0
                    Me.Cursor = Cursors.Default
                    Threading.Thread.Sleep(50)
                    Exit Sub
                End If
            End If
        Loop
        Me.Cursor = Cursors.Default

        gTryOut = 0
        ' gTryOut1 is not reset when time left is non-zero, so it counts zero readings until it
        ' reaches 4. Below 4 the sub exits and the loop keeps polling.
        If CDbl(Me.txtTimeLeftSTD.Text) = CDbl(0) Then
            gTryOut1 += 1

            If gTryOut1 = 4 Then
                Me.btnReadSTDOnce.Enabled = True
                gRefresh = False
                gTryOut1 = 0
                Threading.Thread.Sleep(10)
                ' A value of 1 from register 2039 sends the form back to idle with "Aborted by
                ' System", with Accept and Reject disabled.
                If MDINGN.ModbusRead(2039, 1, 4, eAppNO.con_Dos, gSwapByte) = True Then
                    Me.Cursor = Cursors.Default
                    If gIntValStruc.IntVal(0) = 1 Then
                        lblAutoAbortSTD.Text = "Aborted by System"
                        Me.chkSTD.Enabled = True
                        Me.btnReadSTDOnce.Enabled = True
                        gSTDRunning = False
                        gRefresh = False
                        Me.chkAutoSTD.Checked = False
                        Me.btnAccept.Enabled = False
                        Me.btnReject.Enabled = False
                        Me.chkAutoSTD.Checked = False
                        Me.btnAbortSTD.Enabled = False
                        Me.btnStartSTD.Enabled = True
                        Me.btnReadSTDOnce.Enabled = True
                        Exit Sub
                    Else
                        ' With gSTDAutoStart set, the form returns to idle ready for a new start
                        ' and the flag is cleared; nothing is started here.
                        If gSTDAutoStart = True Then 'get new same setting and start new
                            Me.btnAccept.Enabled = False
                            Me.btnReject.Enabled = False
                            Me.chkAutoSTD.Checked = False
                            Me.btnAbortSTD.Enabled = False
                            Me.btnStartSTD.Enabled = True
                            Me.btnReadSTDOnce.Enabled = True
                            lblAutoAbortSTD.Text = ""
                            gSTDAutoStart = False

                            Exit Sub
                        End If
                    End If
                Else
                    ' gTryOut was reset to 0 above, so one failure only reaches 1, and the code
                    ' falls through to the end-of-run settings below with gRefresh already False.
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    gTryOut += 1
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

            ' Reached when the status read gave something other than 1 without auto start, or
            ' failed. Refresh stops and Accept and Reject stay available.
            gRefresh = False
            Me.chkAutoSTD.Checked = False
            Me.btnAccept.Enabled = True
            Me.btnReject.Enabled = True
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Checking arms Timer1 and gRefresh, but if gErrDesc is not String.Empty both are turned off
    ''' again and the box is unchecked. Unchecking turns them off.
    ''' </summary>
    Private Sub chkAutoCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoCAL.Click
        If Me.chkAutoCAL.Checked = True Then
            Me.Timer1.Enabled = True
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                Me.Timer1.Enabled = False
                gRefresh = False
                Me.chkAutoCAL.Checked = False
            End If
        Else
            Me.Timer1.Enabled = False
            gRefresh = False
        End If

    End Sub

    ''' <summary>
    ''' A single read of register 2041, where a failed read only beeps. When time left is zero,
    ''' calibration refresh stops and Panel3 is re-enabled.
    ''' </summary>
    Private Sub btnFreshCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreshCal.Click
        Me.Cursor = Cursors.Default
        Dim blnResult As Boolean

        blnResult = MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte)
        If blnResult = True Then
            Me.txtTimeLeftCAL.Text = CStr(gIntValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        If CDbl(Me.txtTimeLeftCAL.Text) = CDbl(0) Then
            gRefresh = False
            Me.chkAutoCAL.Checked = False
            Me.Panel3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The same one-shot read for the standard, from register 2032; zero time left stops auto
    ''' refresh.
    ''' </summary>
    Private Sub btnRefreshSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSTD.Click
        Me.Cursor = Cursors.Default
        Dim blnResult As Boolean

        blnResult = MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte)
        If blnResult = True Then
            Me.txtTimeLeftSTD.Text = CStr(gIntValStruc.IntVal(0))
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        If CDbl(Me.txtTimeLeftSTD.Text) = CDbl(0) Then
            gRefresh = False
            Me.chkAutoSTD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the density unit from the material type and the primary index. For materials other
    ''' than Single Phase, indexes 0 to 3 enable it, and Solution also enables it at index 8, which
    ''' is first disabled by the rule above and then re-enabled. For Single Phase only indexes 0 and
    ''' 1 do.
    ''' </summary>
    Private Sub cbxPrimary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPrimary.SelectedIndexChanged
        If Me.cbxMaterialType.Text <> "Single Phase" Then
            If Me.cbxPrimary.SelectedIndex <= 3 Then
                Me.cbxDensityUnit.Enabled = True
                Me.lblDensityUnit.Enabled = True
            Else
                Me.cbxDensityUnit.Enabled = False
                Me.lblDensityUnit.Enabled = False
            End If
            If Me.cbxMaterialType.Text = "Solution" And Me.cbxPrimary.SelectedIndex = 8 Then
                Me.cbxDensityUnit.Enabled = True
                Me.lblDensityUnit.Enabled = True
            End If
        Else
            If Me.cbxPrimary.SelectedIndex = 0 Or _
               Me.cbxPrimary.SelectedIndex = 1 Then
                Me.cbxDensityUnit.Enabled = True
                Me.lblDensityUnit.Enabled = True
            Else
                Me.cbxDensityUnit.Enabled = False
                Me.lblDensityUnit.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends the temperature setup in a fixed order and flashes only after every write succeeds. A
    ''' failed write beeps and stops, leaving the earlier writes on the device unflashed.
    ''' </summary>
    Private Sub btnSubmitTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitTemp.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Threading.Thread.Sleep(100)

        Err.Clear()
        ' The sum is never used: adding every field with CSng under On Error Resume Next only
        ' tests that all twelve entries convert before anything is written.
        Dim mCheck As Single = CSng(Me.txtTempHoldTC.Text) + CSng(Me.txtTemp4mA.Text) + CSng(Me.txtTemp20mA.Text) + _
            CSng(Me.txtReferenceTemp.Text) + CSng(Me.txtTempCoFactor.Text) + _
            CSng(Me.txtCoefAeq1.Text) + CSng(Me.txtCoefBeq1.Text) + CSng(Me.txtCoefCeq1.Text) + CSng(Me.txtCoefDeq1.Text) + _
            CSng(Me.txtCoefAeq2.Text) + CSng(Me.txtCoefBeq2.Text) + CSng(Me.txtCoefCeq2.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        'Temperature sources, unit and polynomial eq
        gIntValStruc.IntVal(0) = Me.cbxTempInputSourceTC.SelectedIndex
        ' Together with the source index these four integers go to register 2191 in one write.
        gIntValStruc.IntVal(1) = Me.cboPolyeq1.SelectedIndex
        gIntValStruc.IntVal(2) = Me.cboPolyeq2.SelectedIndex
        gIntValStruc.IntVal(3) = Me.cbxUseTempComp.SelectedIndex

            If MDINGN.ModbusWrite(2191, 4, 16, gInttype, eAppNO.con_Noapp) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

            'analog or digital input
            If Me.cbxTempInputSourceTC.SelectedIndex = 2 Then 'Analog
                gIntValStruc.IntVal(0) = 1 'activate
                If MDINGN.ModbusWrite(2011, 1, 16, gInttype, eAppNO.con_Noapp) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(10)
                'Temperature unit for Analog input
                gIntValStruc.IntVal(0) = Me.cbxTemperatureUnit.SelectedIndex
                If MDINGN.ModbusWrite(2013, 1, 16, gInttype, eAppNO.con_Noapp) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            ElseIf Me.cbxTempInputSourceTC.SelectedIndex = 3 Then 'temperature unit for Digital Input 'Digital
                gIntValStruc.IntVal(0) = 1 'activate
                If MDINGN.ModbusWrite(2001, 1, 16, gInttype, eAppNO.con_Noapp) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(10)
                gIntValStruc.IntVal(0) = Me.cbxTemperatureUnit.SelectedIndex
                If MDINGN.ModbusWrite(2003, 1, 16, gInttype, eAppNO.con_Noapp) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

            ' From here on, each value goes through RealVal with gRealtype, and multi-value writes
            ' take consecutive RealVal slots starting at 0.
            gRealValStruc.RealVal(0) = CSng(Me.txtTempHoldTC.Text)
            If MDINGN.ModbusWrite(4231, 1, 16, gRealtype, eAppNO.con_Noapp) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

            gRealValStruc.RealVal(0) = CSng(Me.txtTemp4mA.Text)
            gRealValStruc.RealVal(1) = CSng(Me.txtTemp20mA.Text)
            If MDINGN.ModbusWrite(4005, 2, 16, gRealtype, eAppNO.con_Noapp) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

            gRealValStruc.RealVal(0) = CSng(Me.txtReferenceTemp.Text)
            gRealValStruc.RealVal(1) = CSng(Me.txtTempCoFactor.Text)
            If MDINGN.ModbusWrite(4265, 2, 16, gRealtype, eAppNO.con_Noapp) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

            'P Coe for eq 1
            gRealValStruc.RealVal(0) = CSng(Me.txtCoefAeq1.Text)
            gRealValStruc.RealVal(1) = CSng(Me.txtCoefBeq1.Text)
            gRealValStruc.RealVal(2) = CSng(Me.txtCoefCeq1.Text)
            gRealValStruc.RealVal(3) = CSng(Me.txtCoefDeq1.Text)
            If MDINGN.ModbusWrite(4233, 4, 16, gRealtype, eAppNO.con_Noapp) = False Then
                Me.Cursor = Cursors.WaitCursor
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(10)

        gRealValStruc.RealVal(0) = CSng(Me.txtCoefAeq2.Text)
        gRealValStruc.RealVal(1) = CSng(Me.txtCoefBeq2.Text)
        gRealValStruc.RealVal(2) = CSng(Me.txtCoefCeq2.Text)
        If MDINGN.ModbusWrite(4249, 3, 16, gRealtype, eAppNO.con_Noapp) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Flash Write
        Me.Cursor = Cursors.WaitCursor
        ' Uses WriteFlash, while the start sequence uses WriteFlash1.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Only "Pipe Full" and "Not Empty" allow a density entry; any other type disables it and
    ''' resets it to "0".
    ''' </summary>
    Private Sub cboSTDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSTDType.SelectedIndexChanged
        If Me.cboSTDType.Text = "Pipe Full" Or Me.cboSTDType.Text = "Not Empty" Then
            Me.txtDensitySTD.Enabled = True
        Else
            Me.txtDensitySTD.Enabled = False
            Me.txtDensitySTD.Text = CStr(0)
        End If
    End Sub

    ''' <summary>
    ''' When clicked during the refresh loop, this runs inside its DoEvents, so the loop sees
    ''' whatever gRefresh holds when the handler returns.
    ''' </summary>
    Private Sub btnAbortSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortSTD.Click
        On Error Resume Next
        ' gRefresh is cleared before the password prompt; a refused password or a failed abort
        ' write puts it back as it was, since the run goes on.
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        System.Threading.Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub

        System.Threading.Thread.Sleep(100)
        gIntValStruc.IntVal(0) = 1 'stop Standard
        ' Writing 1 to register 2174 stops the run. On success the form returns to idle with
        ' Accept and Reject enabled, and the change is flashed.
        If MDINGN.ModbusWrite(2174, 1, 16, gInttype, eAppNO.con_Noapp) = True Then
            Me.btnStartSTD.Enabled = True
            Me.btnAbortSTD.Enabled = False
            Me.btnAccept.Enabled = True
            Me.btnReject.Enabled = True
            Me.chkSTD.Enabled = True
            Me.btnReadSTDOnce.Enabled = True
            gRefresh = False 'close down Refresh
            gSTDRunning = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            gRefresh = tempRefresh
            Exit Sub
        End If

        'Flash Write
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

End Class
