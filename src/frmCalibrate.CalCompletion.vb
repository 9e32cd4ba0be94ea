' Finishes, rejects or abandons a calibration on the connected device, and picks which detector a
' calibration applies to. The Accept, Reject and leave routines all branch on mCalibrateType and
' send one integer 0 through MDINGN.ModbusWrite to an address chosen by that type, staging the
' value in the shared gIntValStruc buffer first. Accept and the leave and abort routines then
' commit with MDINGN.WriteFlash, while Reject instead writes the six saved reals in sngOld back
' through gRealValStruc and does not commit. CheckDet reads a bit mask that decides which detector
' radio buttons are enabled, and the radio button handlers store the chosen detector number in
' gApp. Every failed device write beeps, restores the cursor and leaves the routine early.
Option Strict Off
Option Explicit On
Partial Public Class frmCalibrate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Undoes the calibration for types 6, 7 and 8: writes 0 to address 66, 76 or 86, then restores
    ''' six reals from sngOld into a block at 3155, 3185 or 3215. Each detector's block sits 30
    ''' addresses above the previous one. No WriteFlash is issued here.
    ''' </summary>
    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        ' Any runtime error moves on to the next statement, so a fault inside a case does not stop
        ' the later steps; only a False from ModbusWrite ends the routine early.
        On Error Resume Next

        Cursor = Cursors.WaitCursor

        ' Only types 6, 7 and 8 have a case; for any other value nothing is written and control
        ' falls through to enabling Next.
        Select Case mCalibrateType
            Case Is = 6     ' Det #1
                ' ModbusWrite is passed gInttype rather than the value itself, so the value must
                ' be placed in the shared gIntValStruc buffer before each call; other routines
                ' reuse the same slot.
                gIntValStruc.IntVal(0) = 0
                ' On failure the beep and early exit also skip btnNext.Enabled = True at the end,
                ' so Next keeps its previous state.
                If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' A 50 ms pause separates the integer write from the six-value real write that
                ' follows; removing it sends the two writes back to back.
                Threading.Thread.Sleep(50)

                ' Copies indices 0 through 5, so sngOld must hold at least six values; with On
                ' Error Resume Next a shorter array would leave the later slots of gRealValStruc
                ' holding whatever was there before.
                For i As Byte = 0 To 5
                    gRealValStruc.RealVal(i) = sngOld(i)
                Next i


                ' Six reals starting at 3155 for detector 1; detectors 2 and 3 use 3185 and 3215.
                If Not MDINGN.ModbusWrite(3155, 6, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 7     ' Det #2
                gIntValStruc.IntVal(0) = 0
                ' Same steps as detector 1 with every address shifted: 76 instead of 66, and 3185
                ' instead of 3155.
                If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)

                For i As Byte = 0 To 5
                    gRealValStruc.RealVal(i) = sngOld(i)
                Next i


                If Not MDINGN.ModbusWrite(3185, 6, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 8     ' Det #3
                gIntValStruc.IntVal(0) = 0
                ' Detector 3 uses 86 and 3215, continuing the steps of 10 and 30.
                If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)

                For i As Byte = 0 To 5
                    gRealValStruc.RealVal(i) = sngOld(i)
                Next i


                If Not MDINGN.ModbusWrite(3215, 6, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
        End Select
        ' Reached only when every write in the matched case succeeded, or when no case matched.
        btnNext.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the new calibration: for types 6 to 8 writes 0 to 66, 76 or 86, then commits with
    ''' WriteFlash. For any other type only WriteFlash runs. A failed write exits before WriteFlash,
    ''' so nothing is committed and Next stays unchanged.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        Select Case mCalibrateType

            Case Is = 6     ' Det #1.
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 7     ' Det #2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 8     ' Det #3.
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
        End Select

        ' The cursor was reset inside the case, so it is set to wait again for the flash write.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

        btnNext.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes 0 to the address for types 0 to 5 and commits with WriteFlash. Types 6 to 8 match no
    ''' case here, so for them only WriteFlash runs; LeaveAll covers all nine types.
    ''' </summary>
    Private Sub LeaveCAL()
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        Select Case mCalibrateType
            ' *****************************************************
            ' Leave the Calibration Dialog
            ' *****************************************************
            Case Is = 0     ' Local Analog 5v
                ' Addresses for types 0 to 3 step by 10 (6, 16, 26, 36), the same spacing as 66,
                ' 76, 86 for types 6 to 8; types 4 and 5 use 2006 and 2016.
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(6, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 1     ' Analog Input 1
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(16, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 2     ' Analog Input 2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(26, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 3     ' Analog Input 3
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(36, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 4     ' Det #1 mA
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2006, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 5     ' Det #1 Power Supply
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2016, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
        End Select
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same exit sequence as LeaveCAL extended to types 0 through 8, using the same address per
    ''' type as btnAccept, btnReject and btnAbortCAL. A type outside 0 to 8 gets only the
    ''' WriteFlash.
    ''' </summary>
    Private Sub LeaveAll()
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        Select Case mCalibrateType
            ' *****************************************************
            ' Leave the Calibration Dialog
            ' *****************************************************
            Case Is = 0     ' Local Analog 5v
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(6, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 1     ' Analog Input 1
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(16, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 2     ' Analog Input 2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(26, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 3     ' Analog Input 3
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(36, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 4     ' Det #1 mA
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2006, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 5     ' Det #1 Power Supply
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2016, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 6     ' Det #1
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 7     ' Det #2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 8     ' Det #3
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
        End Select
        Cursor = Cursors.WaitCursor
        ' A failed write returns before this point, so WriteFlash runs only after a successful
        ' write or when no case matched.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Abandons the calibration and returns the wizard to its first page. When gRefresh is False
    ''' the engineering password check must pass first; when it is True the check is skipped. The
    ''' flags are cleared before any device write, so if a write then fails and the routine exits,
    ''' gRefresh and gCalibrate stay False while WriteFlash and the page reset below are skipped.
    ''' </summary>
    Private Sub btnAbortCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbortCAL.Click

        On Error Resume Next

        Cursor = Cursors.WaitCursor

        If Not gRefresh Then
            ' *********************************************
            ' Check If Engineering Password Is Active
            ' *********************************************
            If Not MDINGN.CheckEngPassword Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' A 100 ms pause follows a successful password check before the flags change.
            Threading.Thread.Sleep(100)
        End If

        gRefresh = False
        gCalibrate = False
        ' Both flags are already False during this 500 ms wait, and the wait blocks the form's
        ' thread, so the window does not respond until it ends.
        Threading.Thread.Sleep(500)
        ' Same address per type as LeaveAll: 6, 16, 26, 36, 2006, 2016, 66, 76, 86 for types 0 to
        ' 8.
        Select Case mCalibrateType
            ' *****************************************************
            ' Leave the Calibration Dialog
            ' *****************************************************
            Case Is = 0     ' Local Analog 5v
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(6, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 1     ' Analog Input 1
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(16, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 2     ' Analog Input 2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(26, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 3     ' Analog Input 3
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(36, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 4     ' Det #1 mA
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2006, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 5     ' Det #1 Power Supply
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(2016, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 6     ' Det #1
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(66, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 7     ' Det #2
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(76, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
            Case Is = 8     ' Det #3
                gIntValStruc.IntVal(0) = 0
                If Not MDINGN.ModbusWrite(86, 1, 16, gInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Cursor = Cursors.Default
        End Select

        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default

        ' The reset selects detector 1 both in gApp and in rbDet1, disables Back and the abort
        ' button, restores the Next caption and sets mTabpage to 0 so the page counter agrees with
        ' TabPage1 being the only page shown.
        gApp = 1
        rbDet1.Checked = True
        btnAbortCAL.Enabled = False
        btnNext.Enabled = True
        btnBack.Enabled = False
        btnNext.Text = "Next"
        mTabpage = 0
        ' The three engineering-unit boxes are locked again; nothing in this file re-enables them.
        txtEUMinValue1.Enabled = False
        txtEUMidValue1.Enabled = False
        txtEUMaxValue1.Enabled = False
        ShowTabPage(TabPage1)
        HideTabPage(TabPage2)
        HideTabPage(TabPage3)
        HideTabPage(TabPage4)
        HideTabPage(TabPage5)
        HideTabPage(TabPage6)
        HideTabPage(TabPage7)
        HideTabPage(TabPage8)
        HideTabPage(TabPage9)
    End Sub

    ''' <summary>
    ''' Reads one integer from address 161 and uses its low four bits as a mask: bit value 1 enables
    ''' rbDet1, 2 rbDet2, 4 rbDet3 and 8 rbDet4, and a clear bit disables that button. For example,
    ''' 5 (binary 0101) enables detectors 1 and 3 and disables 2 and 4. gApp is set to 1 whatever
    ''' the outcome.
    ''' </summary>
    Private Sub CheckDet()
        On Error Resume Next

        gApp = 1
        If MDINGN.ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
            ' With Option Strict Off the masked Integer serves as the condition directly; any
            ' nonzero result counts as True.
            If (gIntValStruc.IntVal(0) And 1) Then
                rbDet1.Enabled = True
            Else
                rbDet1.Enabled = False
            End If
            If (gIntValStruc.IntVal(0) And 2) Then
                rbDet2.Enabled = True
            Else
                rbDet2.Enabled = False
            End If
            If (gIntValStruc.IntVal(0) And 4) Then
                rbDet3.Enabled = True
            Else
                rbDet3.Enabled = False
            End If
            If (gIntValStruc.IntVal(0) And 8) Then
                rbDet4.Enabled = True
            Else
                rbDet4.Enabled = False
            End If
        Else
            ' On a failed read the buttons keep whatever enabled state they had.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        End If
    End Sub

    ''' <summary>
    ''' Records detector 1 in gApp, the same value CheckDet and the abort reset use as default.
    ''' mCalibrateType 4 selects the current-input caption; every other type gets the RTD caption.
    ''' </summary>
    Private Sub rbDet1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDet1.Click
        gApp = 1
        If mCalibrateType = 4 Then
            txtCALType.Text = "Detector #1 Calibrate Current Input(mA)"
        Else
            txtCALType.Text = "Detector #1 Calibrate RTD(°C)"
        End If

    End Sub

    ''' <summary>
    ''' Same as rbDet1_Click with detector number 2; the four handlers differ only in the gApp value
    ''' and the number in the caption.
    ''' </summary>
    Private Sub rbDet2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDet2.Click
        gApp = 2
        If mCalibrateType = 4 Then
            txtCALType.Text = "Detector #2 Calibrate Current Input(mA)"
        Else
            txtCALType.Text = "Detector #2 Calibrate RTD(°C)"
        End If
    End Sub

    ''' <summary>
    ''' Detector 3: gApp becomes 3, caption chosen by mCalibrateType as above.
    ''' </summary>
    Private Sub rbDet3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDet3.Click
        gApp = 3
        If mCalibrateType = 4 Then
            txtCALType.Text = "Detector #3 Calibrate Current Input(mA)"
        Else
            txtCALType.Text = "Detector #3 Calibrate RTD(°C)"
        End If
    End Sub

    ''' <summary>
    ''' Detector 4 has a radio button here, although the completion routines above have cases for
    ''' only three detector types.
    ''' </summary>
    Private Sub rbDet4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDet4.Click
        gApp = 4
        If mCalibrateType = 4 Then
            txtCALType.Text = "Detector #4 Calibrate Current Input(mA)"
        Else
            txtCALType.Text = "Detector #4 Calibrate RTD(°C)"
        End If
    End Sub

End Class
