' Runs density calibration and standardization (STD) on a connected instrument over Modbus, with
' the start buttons writing setup values and a start flag, and timer-driven loops polling progress
' and status until the run ends. Each MDINGN.ModbusRead or ModbusWrite call reports only success,
' and the data travels through the shared globals gIntValStruc, gRealValStruc, gUIntValStruc and
' gUnsignLongValStruc, so each value must be loaded right before a write and copied out right
' after a read. The global gApplication(gApp - 1) picks between two register maps: the NITUSPRO
' map in the 50xxx range and the other map in the 2xxx/4xxx range. gRefresh and gTryOut are shared
' by both polling loops: gRefresh keeps a loop alive, and gTryOut counts both failed reads and
' consecutive polls that show zero time left.
Option Strict Off
Option Explicit On

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes three reads in a fixed order: a real at 4457 shown as the last STD count, an integer
    ''' at 209 that picks the date field order, then six integers at 2177 that hold date and time. A
    ''' failed read beeps and stops, so text boxes filled by earlier reads keep their new values.
    ''' </summary>
    Private Sub btnRefreshSTD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRefreshSTD.Click
        ' With Resume Next, a failed numeric-to-text assignment or an out-of-range value does not
        ' raise an exception; execution just goes on to the next line.
        On Error Resume Next
        Dim InstAddress As UInt16, InstLength As Short, ObjectID As Byte
        Dim TempTryOut As Byte

        Threading.Thread.Sleep(10)
        InstAddress = 4457
        ObjectID = 3
        InstLength = 1
        ' The Boolean result only reports success; the value read is taken from
        ' gRealValStruc.RealVal(0) below.
        If Not MDINGN.ModbusRead(InstAddress, InstLength, ObjectID, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            txtLastSTDCount.Text = gRealValStruc.RealVal(0)
        End If
        Threading.Thread.Sleep(50)
        ' gApp is swapped to 1 for this read only and restored on both the failure path and the
        ' success path, because later gApplication(gApp - 1) lookups depend on it.
        gtempApp = gApp
        gApp = 1
        InstAddress = 209
        ObjectID = 2
        InstLength = 1 'ObjectID - 16Bits Integer
        If Not MDINGN.ModbusRead(InstAddress, InstLength, 3, ObjectID, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        Else
            ' Kept in a local because the next read overwrites gIntValStruc before the Select Case
            ' uses this value.
            TempTryOut = gIntValStruc.IntVal(0)
        End If
        gApp = gtempApp
        Threading.Thread.Sleep(50)
        InstAddress = 2177  'gAppDateTime CALIBRATION HISTORIES
        ObjectID = 2
        InstLength = 6 'ObjectID - 16Bits Integer
        If MDINGN.ModbusRead(InstAddress, InstLength, 3, ObjectID, gSwapByte) Then
            ' Format(n, "00") pads to two digits. With words 5, 12, 23, 14, 7, 9: case 0 gives
            ' "12/05/23", case 1 gives "05/12/23", case 2 gives "23/12/05", and the time "
            ' 14:07:09" is then appended. For any other selector the date text is not replaced,
            ' but the time is still appended with &= to the old text.
            Select Case TempTryOut
                Case 0
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 1
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                Case 2
                    txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
            End Select
            txtLastSTDDT.Text &= "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Enabling follows the exact item text. The 4-20 mA fields and the manual hold field are
    ''' mutually exclusive, and every other source disables both.
    ''' </summary>
    Private Sub cbxTempInputSourceTC_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbxTempInputSourceTC.SelectedIndexChanged
        Select Case Me.cbxTempInputSourceTC.Text
            Case "Detector 4-20mA Input"
                Me.txtTempHoldTC.Enabled = False
                Me.lblTempHoldTC.Enabled = False
                Me.txtTemp4mA.Enabled = True
                Me.txtTemp20mA.Enabled = True
                Me.lblTemp4mA.Enabled = True
                Me.lblTemp20mA.Enabled = True
            Case "Manual Value"
                Me.txtTempHoldTC.Enabled = True
                Me.lblTempHoldTC.Enabled = True
                Me.txtTemp4mA.Enabled = False
                Me.txtTemp20mA.Enabled = False
                Me.lblTemp4mA.Enabled = False
                Me.lblTemp20mA.Enabled = False
            Case Else
                Me.txtTempHoldTC.Enabled = False
                Me.lblTempHoldTC.Enabled = False
                Me.txtTemp4mA.Enabled = False
                Me.txtTemp20mA.Enabled = False
                Me.lblTemp4mA.Enabled = False
                Me.lblTemp20mA.Enabled = False
        End Select
        ' This is a separate test by index rather than by text: only items 2 and 3 enable the
        ' temperature unit box, whatever the text match above decided.
        If Me.cbxTempInputSourceTC.SelectedIndex = 2 Then       'Detector RTD input
            Me.cbxTemperatureUnit.Enabled = True
        ElseIf Me.cbxTempInputSourceTC.SelectedIndex = 3 Then       'Detector Enclosure RTD input
            Threading.Thread.Sleep(50)
            Me.cbxTemperatureUnit.Enabled = True
        Else
            Me.cbxTemperatureUnit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts a calibration in two steps: write the setup values, then write 1 to the start
    ''' register, trying up to four times. On success it locks navigation, sets gRefresh and enables
    ''' Timer1, whose tick begins polling through RefreshCAL.
    ''' </summary>
    Private Sub btnStartCAL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnStartCAL.Click
        On Error Resume Next
        Dim InstLength As Short, InstAddress As UInt16, ObjectID As Byte

        ' Both the offline check and the engineering password check come before any device access,
        ' so nothing is written when either fails.
        If mWizardOffline Then Exit Sub

        ' THIS PASSWORD IS FOR ANY CALIBRATION IN CONFIGURATION OR FUNCTION.
        If Not MDINGN.CheckEngPassword Then Exit Sub
        Threading.Thread.Sleep(100)
        ' The non-NITUSPRO branch writes registers 2201–2206; the NITUSPRO branch uses the 50xxx
        ' map listed below.
        If gApplication(gApp - 1) <> NITUSPRO Then
            'Start button
            'CALTYPE              50230                       'Auto 0, SYS(1), RTD_DET(2), RTD_ENCL(3)
            'CAL_HOLD             50231                       'Tab for SYS manual calibration
            'CAL_DEN              50232                       'Density for SYS manual calibration
            'PRE_CAL_PTS          50235                       'Auto 0, RMS CLEAN(1), RMS FIRST STRUT(2), RMS SECOND STRUT(3), SYS(4)
            'CAL_STATUS           50236                       'Status  '1, 2 , 3
            'PRE_CAL_DEN          50237                       'RMS CLEAN
            'PRE_CAL_DEN2         50238                       'RMS SECOND STRUT
            'START_CAL            50239                       '
            'ACCEPT_CAL           50240                       'Accept calibration result
            'PRE_CAL_TOUT         50241                       'CYCLE Time  (120 sec.)

            txtDetAVGCountCAL.Enabled = True
            ' A failed high voltage check stops here, before any write, so the device state is
            ' left unchanged.
            If Not CheckHVStable() Then
                MsgBox(" High Voltage Control is not stable!!!")
                Exit Sub
            Else
                Threading.Thread.Sleep(100)
                lblAutoAbortCAL.Text = ""
                btnAcceptCAL.Enabled = True
                btnRejectCAL.Enabled = True

                Me.Cursor = Cursors.WaitCursor
                ' A two-word write to 2201 sends IntVal(0) = method index and IntVal(1) = cycle
                ' time together, so both must be loaded before the call.
                gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex
                ' Err.Clear makes Err.Number reflect only the CInt below. For example, a cycle
                ' time of "abc" sets Err.Number under Resume Next, and OrElse then skips the write
                ' and exits.
                Err.Clear()
                gIntValStruc.IntVal(1) = CInt(txtCycleTimeCAL.Text)
                InstAddress = 2201
                ObjectID = 16
                InstLength = 2
                If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)
                Err.Clear()
                ' The point number is parsed from the combo text with the same Err check, so a
                ' non-numeric point aborts before 2206 is written.
                gIntValStruc.IntVal(0) = CInt(cbxCALPoint.Text)
                InstAddress = 2206
                ObjectID = 16
                InstLength = 1
                If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                ' gTryOut counts start attempts: the write is repeated with no pause until it
                ' succeeds or four attempts have failed, and then gRefresh is cleared so no
                ' polling begins.
                gTryOut = 0
                Do
                    gIntValStruc.IntVal(0) = 1
                    InstAddress = 2203
                    ObjectID = 16
                    InstLength = 1
                    If MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then

                        btnStartCAL.Enabled = False
                        btnAbortCAL.Enabled = True
                        btnNext.Enabled = False
                        btnSkip.Enabled = False
                        btnBack.Enabled = False
                        btnAcceptCAL.Enabled = True
                        btnRejectCAL.Enabled = True
                        ' Timer1 only defers polling until this click handler returns. RunTopTimer
                        ' is disabled in this branch only; the NITUSPRO branch leaves it as it is.
                        Timer1.Enabled = True
                        MDINGN.RunTopTimer.Enabled = False
                        gRefresh = True
                        Exit Do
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
                Loop

            End If
        Else
            ' In the NITUSPRO branch the order is: point number to 50242, cycle time to 50237 or
            ' 50238, density as a real to 52543 or 54085, then the start flag to 50239. Points
            ' other than "1" or "2" skip the point-specific writes but still send the start flag.
            txtDetAVGCountCAL.Enabled = False
            Threading.Thread.Sleep(10)
            gIntValStruc.IntVal(0) = CInt(cbxCALPoint.Text)
            InstAddress = 50242
            ObjectID = 16
            InstLength = 1
            If Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            Err.Clear()
            ' Here a parse failure is checked separately from a write failure; both beep and exit
            ' before anything else is sent.
            gIntValStruc.IntVal(0) = CInt(txtCycleTimeCALNP.Text)
            If Err.Number <> 0 Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The cycle time is written only for point "1" or "2", and which register it goes to
            ' depends on the point.
            If cbxCALPoint.Text = "1" Then
                InstAddress = 50237
                ObjectID = 16
                InstLength = 1
                If Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            ElseIf cbxCALPoint.Text = "2" Then
                InstAddress = 50238
                ObjectID = 16
                InstLength = 1
                If Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                    Me.Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            Threading.Thread.Sleep(50)
            Err.Clear()
            ' The density goes into gRealValStruc and is written with gRealtype, so it is sent as
            ' a real rather than through the integer buffer used above.
            gRealValStruc.RealVal(0) = CSng(txtCALDensity.Text)
            If Err.Number <> 0 Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If cbxCALPoint.Text = "1" Then
                InstAddress = 52543     'CALDEN(1)
                ObjectID = 16
                InstLength = 1
                If Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            ElseIf cbxCALPoint.Text = "2" Then
                InstAddress = 54085     'CALDEN(2)
                ObjectID = 16
                InstLength = 1
                If Not MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            Me.Cursor = Cursors.Default
            gTryOut = 0
            ' Unlike the other branch, this loop waits 50 ms before each attempt and leaves Accept
            ' disabled. Accept is enabled only later, by polling, when the status shows data
            ' ready.
            Do
                Threading.Thread.Sleep(50)
                gIntValStruc.IntVal(0) = 1
                InstAddress = 50239
                ObjectID = 16       'START_CAL 50239
                InstLength = 1
                If MDINGN.ModbusWrite(InstAddress, InstLength, ObjectID, gInttype, gSwapByte) Then
                    lblAutoAbortCAL.Text = ""
                    btnStartCAL.Enabled = False
                    btnAbortCAL.Enabled = True
                    btnNext.Enabled = False
                    btnSkip.Enabled = False
                    btnBack.Enabled = False
                    btnAcceptCAL.Enabled = False
                    btnRejectCAL.Enabled = True
                    Timer1.Enabled = True
                    gRefresh = True
                    Exit Do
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
            Loop
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Checking the box arms Timer1 and gRefresh. The gErrDesc test can undo this at once by
    ''' clearing gRefresh and unchecking the box; Timer1 stays enabled, but its tick then does
    ''' nothing.
    ''' </summary>
    Private Sub chkAutoCAL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If chkAutoCAL.Checked Then
            Timer1.Enabled = True
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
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
    ''' Disabling the timer first makes it one-shot, so it cannot fire again while the blocking loop
    ''' below runs. gTryOut is reset so that polling starts a fresh count.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If gRefresh Then
            gTryOut = 0
            AutoRefreshCAL()
        Else
        End If
    End Sub

    ''' <summary>
    ''' The loop runs on the UI thread. DoEvents lets clicks such as abort or unchecking the box run
    ''' and clear gRefresh. Because of the one-second Sleep, those clicks are handled only about
    ''' once per loop.
    ''' </summary>
    Private Sub AutoRefreshCAL()
        While gRefresh
            Windows.Forms.Application.DoEvents()
            RefreshCAL()
            System.Threading.Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Makes one poll of calibration progress. In the non-NITUSPRO branch, four failed reads only
    ''' reset gTryOut and leave gRefresh set, so AutoRefreshCAL keeps polling.
    ''' </summary>
    Private Sub RefreshCAL()
        Me.Cursor = Cursors.Default
        If gApplication(gApp - 1) <> NITUSPRO Then

            If MDINGN.ModbusRead(2041, 1, 4, gInttype, gSwapByte) Then
                txtTimeLeftCAL.Text = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    Exit Sub
                End If
            End If
            System.Threading.Thread.Sleep(50)
            ' Reads four reals starting at 4071 and shows elements 0, 2 and 3; element 1 is read
            ' but not displayed.
            If MDINGN.ModbusRead(4071, 4, 4, gRealtype, gSwapByte) Then
                txtTemperatureCAL.Text = gRealValStruc.RealVal(0)
                txtDetAVGCountCAL.Text = gRealValStruc.RealVal(2)
                txtCALSTDRatioLatest.Text = gRealValStruc.RealVal(3)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    Exit Sub
                End If
            End If

            ' gTryOut counts polls that show zero time left, so the abort status at 2042 is
            ' checked only on the fourth such poll. For example, counts 1, 2 and 3 exit, and at 4
            ' the count resets and 2042 is read. Read failures earlier in the same poll also raise
            ' the count.
            If CDbl(txtTimeLeftCAL.Text) = 0 Then
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) Then
                        ' A value of 1 at 2042 is shown as a system abort: the start state of the
                        ' buttons is restored and polling stops.
                        If gIntValStruc.IntVal(0) = 1 Then
                            lblAutoAbortCAL.Text = "Aborted by System"
                            btnAcceptCAL.Enabled = False
                            btnRejectCAL.Enabled = False
                            chkAutoCAL.Checked = False
                            btnAbortCAL.Enabled = False
                            btnStartCAL.Enabled = True
                            btnNext.Enabled = True
                            btnSkip.Enabled = True
                            btnBack.Enabled = True
                            gRefresh = False
                            Exit Sub
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        gTryOut += 1
                        If gTryOut >= 4 Then
                            gTryOut = 0
                            Exit Sub
                        End If
                    End If
                Else
                    ' Fewer than four zero-time polls: leave now and check again on the next pass
                    ' of the loop.
                    Exit Sub
                End If

                ' Reached when 2042 reads a value other than 1, and also when that read fails,
                ' because gTryOut was just reset to 0 and one failure only brings it to 1. Polling
                ' stops, while Accept and Reject stay as the start button set them.
                gRefresh = False
                btnNext.Enabled = True
                btnSkip.Enabled = True
                btnBack.Enabled = True
                chkAutoCAL.Checked = False
            End If
        Else
            ' In the NITUSPRO branch, time left and average count are read as unsigned longs, and
            ' the count register depends on the point. What happens next depends on the status
            ' label text, not on the raw status value.
            If MDINGN.ModbusRead(51013, 1, 4, gULongType, gSwapByte) Then
                txtTimeLeftCAL.Text = gUnsignLongValStruc.LongVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    Exit Sub
                End If
            End If

            System.Threading.Thread.Sleep(10)
            If cbxCALPoint.Text = "1" Then
                If MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) Then
                    txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut += 1
                    If gTryOut >= 4 Then
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            ElseIf cbxCALPoint.Text = "2" Then
                If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) Then
                    txtDetAVGCountCAL.Text = gUnsignLongValStruc.LongVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut += 1
                    If gTryOut >= 4 Then
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            End If

            'CAL_STATUS           50236                       'Status  '1, 2 , 3
            If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) Then
                ' Status values 1–4 map to labels, and any other value is shown as "Idle", which
                ' then takes the Idle path below.
                Select Case gUIntValStruc.IntVal(0)
                    Case 1
                        lblStatus.Text = "Idle"
                    Case 2
                        lblStatus.Text = "Calibration Request Received"
                    Case 3
                        lblStatus.Text = "Calibartion  Started."
                    Case 4
                        lblStatus.Text = "Calibration Data Ready"
                    Case Else
                        lblStatus.Text = "Idle"
                End Select
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    Exit Sub
                End If

            End If
            System.Threading.Thread.Sleep(10)
            'CAL_STATUS           50236                       'Status  '1, 2 , 3
            If lblStatus.Text = "Calibration Data Ready" Then
                gTryOut += 1
                If gTryOut >= 4 Then
                    gTryOut = 0
                    If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) Then
                        If gIntValStruc.IntVal(0) = 1 Then
                            lblAutoAbortCAL.Text = "Aborted by System"
                            btnAcceptCAL.Enabled = False
                            btnRejectCAL.Enabled = False
                            btnAbortCAL.Enabled = False
                            btnStartCAL.Enabled = True
                            btnNext.Enabled = True
                            btnSkip.Enabled = True
                            btnBack.Enabled = True
                            gRefresh = False
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        Else
                            btnAcceptCAL.Enabled = True
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        gTryOut += 1
                        If gTryOut >= 4 Then
                            gTryOut = 0
                            Exit Sub
                        End If
                        ' On a failed 2042 read this exits whatever the count is. gTryOut was just
                        ' reset, so polling simply continues.
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                ' Reached only when 2042 reads a value other than 1: polling stops with Accept
                ' enabled so the user can decide.
                gRefresh = False
                gRefresh = False
                btnNext.Enabled = True
                btnSkip.Enabled = True
                btnBack.Enabled = True
                chkAutoCAL.Checked = False
            ElseIf lblStatus.Text = "Idle" Then
                ' While the status is Idle, 2042 is checked on every poll with no counting, and a
                ' value of 1 restores the start state.
                If MDINGN.ModbusRead(2042, 1, 4, gInttype, gSwapByte) Then

                    If gIntValStruc.IntVal(0) = 1 Then
                        lblAutoAbortCAL.Text = "Aborted by System"
                        btnAcceptCAL.Enabled = False
                        btnRejectCAL.Enabled = False
                        btnAbortCAL.Enabled = False
                        btnStartCAL.Enabled = True
                        gRefresh = False
                        gRefresh = False
                        btnNext.Enabled = True
                        btnSkip.Enabled = True
                        btnBack.Enabled = True
                        chkAutoCAL.Checked = False
                        Me.Cursor = Cursors.Default
                    End If

                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut += 1
                    ' A failed read below four exits. At four the count is reset and control falls
                    ' to the end of the sub, which has the same effect.
                    If gTryOut >= 4 Then
                        gTryOut = 0
                    Else
                        Exit Sub
                    End If

                End If

            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like the calibration checkbox but drives Timer2. gRefresh is the same flag, so
    ''' clearing it here also ends a calibration loop.
    ''' </summary>
    Private Sub chkAutoSTD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoSTD.Click
        If chkAutoSTD.Checked Then
            Timer2.Enabled = True
            gRefresh = True
            If gErrDesc IsNot String.Empty Then
                gRefresh = False
                chkAutoSTD.Checked = False
                Exit Sub
            End If
        Else
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub

    ''' <summary>
    ''' A one-shot tick, like Timer1_Tick, that starts the blocking STD poll loop.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        If gRefresh Then
            gTryOut = 0
            AutoRefreshSTD()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same loop shape as AutoRefreshCAL: one RefreshSTD per second until gRefresh is cleared.
    ''' </summary>
    Private Sub AutoRefreshSTD()
        While gRefresh
            Windows.Forms.Application.DoEvents()
            RefreshSTD()
            System.Threading.Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Makes one poll of the standardization: time left from 2032 and average count from 4463.
    ''' Unlike RefreshCAL, four failed reads clear gRefresh and end polling.
    ''' </summary>
    Private Sub RefreshSTD()
        Me.Cursor = Cursors.Default
        Application.DoEvents()

        If MDINGN.ModbusRead(2032, 1, 4, gInttype, gSwapByte) Then
            txtTimeLeftSTD.Text = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut += 1
            If gTryOut >= 4 Then
                gRefresh = False
                gTryOut = 0
                Exit Sub
            End If
        End If

        System.Threading.Thread.Sleep(50)
        If MDINGN.ModbusRead(4463, 1, 3, gRealtype, gSwapByte) Then
            txtDetAVGCount.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            gTryOut += 1
            If gTryOut >= 4 Then
                gRefresh = False
                gTryOut = 0
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.Default
        ' Counts polls with zero time left in the same way as RefreshCAL. gRefresh is cleared
        ' before 2039 is read, so every path out of this block stops polling.
        If CDbl(txtTimeLeftSTD.Text) = 0 Then
            gTryOut += 1
            If gTryOut >= 4 Then
                gRefresh = False
                gTryOut = 0
                System.Threading.Thread.Sleep(50)
                If MDINGN.ModbusRead(2039, 1, 4, gInttype, gSwapByte) Then
                    ' A value of 1 is a system abort. When gSTDAutoStart is set, the buttons are
                    ' reset without enabling Accept and the flag is cleared. Any other value falls
                    ' through to enable Accept and Reject.
                    If gIntValStruc.IntVal(0) = 1 Then
                        lblAutoAbortSTD.Text = "Aborted by System"
                        btnAccept.Enabled = False
                        btnReject.Enabled = False
                        chkAutoSTD.Checked = False
                        chkAutoSTD.Checked = False
                        btnAbortSTD.Enabled = False
                        btnStartSTD.Enabled = True
                        gRefresh = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    ElseIf gSTDAutoStart Then
                        btnAccept.Enabled = False
                        btnReject.Enabled = False
                        chkAutoSTD.Checked = False
                        btnAbortSTD.Enabled = False
                        btnStartSTD.Enabled = True
                        lblAutoAbortSTD.Text = ""
                        gSTDAutoStart = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    ' After the reset above, one failure only raises gTryOut to 1, so a failed
                    ' 2039 read also falls through to enable Accept and Reject.
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut += 1
                    If gTryOut >= 4 Then
                        gRefresh = False
                        gTryOut = 0
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If

            ' The run has ended and its results are ready, so Accept and Reject are enabled for
            ' the user's decision.
            gRefresh = False
            chkAutoSTD.Checked = False
            btnAccept.Enabled = True
            btnReject.Enabled = True
            Me.Cursor = Cursors.Default
        Else

        End If
    End Sub


End Class
