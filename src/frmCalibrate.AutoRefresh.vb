' Shows a live raw reading while a three-point (min, mid, max) calibration is captured. A Start
' click arms Timer1 and sets gRefresh and mCalibratePoint. The tick then runs the matching
' AutoRefresh loop on the UI thread. Each pass of that loop reads through MDINGN.ModbusRead,
' chosen by mCalibrateType, and writes the formatted value into the point's raw textbox. It then
' sleeps one second and uses Application.DoEvents so button clicks can still run. A Freeze click
' clears the shared gRefresh flag, which ends whichever loop is running, and opens the Submit
' button and engineering-unit box for that point. A failed read ends the loop with a beep and
' resets the point's Start and Freeze buttons.
Partial Public Class frmCalibrate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared state that Timer1_Tick reads and returns at once; the polling loop starts
    ''' only when the timer ticks. gRefresh must be True, or the tick does nothing. Freeze is
    ''' enabled here so the user can stop the loop that is about to start.
    ''' </summary>
    Private Sub btnStartCAL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCAL1.Click
        Timer1.Enabled = True
        mCalibratePoint = 1
        gRefresh = True
        btnFreezeCount1.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires once per Start click and runs a refresh loop that may last until Freeze is pressed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off before the loop starts and is not switched back on here.
        ' Otherwise the DoEvents calls inside the loop could run another tick and start a second,
        ' nested loop on top of the first.
        Timer1.Enabled = False
        ' If gRefresh was cleared between the Start click and this tick, no loop starts.
        If gRefresh Then

            ' mCalibratePoint picks the loop and so the textbox: 1 is min, 2 is mid, 3 is max. Any
            ' other value skips all three, and the timer stays off.
            Select Case mCalibratePoint
                Case 1
                    AutoRefresh1()

                Case 2
                    AutoRefresh2()

                Case 3
                    AutoRefresh3()

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Polls the selected input about once a second and shows it in txtRawMinValue1 until gRefresh
    ''' goes False or a read fails. Since gRefresh is shared, a click on any Freeze button stops
    ''' this loop.
    ''' </summary>
    Private Sub AutoRefresh1()
        'This Private routine was created to update Live data without Button being refresh.
        Dim result As Boolean
        Do While gRefresh
            ' DoEvents is what lets a Freeze click run during the loop. That handler sets gRefresh
            ' False, and the check just after this call then leaves before another read is made.
            Application.DoEvents()
            If Not gRefresh Then Exit Do
            ' Start stays disabled while polling so a second click cannot be made during the loop.
            ' The only place in this routine that enables it again is the read-failure branch.
            btnStartCAL1.Enabled = False

            ' From here on, a runtime error in this routine moves on to the next statement instead
            ' of leaving the loop. A failed read is therefore noticed only through the Boolean
            ' that ModbusRead returns.
            On Error Resume Next
            ' The wait cursor covers the read; each listed case sets Cursors.Default again, on
            ' success or failure.
            Cursor = Cursors.WaitCursor
            ' Each calibrate type maps to a start address. AIType401 and AOIREF both use ADC1,
            ' AIType461 and AOCREF use ADC2, AIType462 and AOTRANS0 use ADC3, and AIType462V and
            ' AOTRANS1 use ADC4. DORSD1 and STEPPER use the fixed addresses 4005 and 4007.
            Select Case mCalibrateType
                Case enmCalibrateType.AIType401
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        ' "0.000" rounds to three decimals, so 4.2 shows as "4.200" and 12.34567
                        ' as "12.346".
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        ' On a failed read, a beep tells the user, Freeze is disabled and Start is
                        ' re-enabled so the user can retry. Exit Sub leaves the loop without the
                        ' sleep, and gRefresh is left True.
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType461
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462V
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOIREF
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOCREF
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS0
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS1
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default
                ' Same steps as the analog cases, but the start address is the literal 4005, not
                ' an ADC variable.
                Case enmCalibrateType.DORSD1
                    'EZ4147 DONOR
                    'Read the RSD Drive
                    result = MDINGN.ModbusRead(4005, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default
                ' Reads two values starting at 4007 and shows only the second one.
                Case enmCalibrateType.STEPPER
                    'EZ4147 DOSEUI SSI READ
                    'Read the STPR Drive
                    result = MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte)
                    If result Then
                        ' The second value, RealVal(1), is shown with one decimal, so 1234.56
                        ' becomes "1234.6".
                        txtRawMinValue1.Text = Format(gRealValStruc.RealVal(1), "0.0")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount1.Enabled = False
                        btnStartCAL1.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default
                ' A type not listed makes no read and leaves the textbox as it was, but the loop
                ' keeps running until gRefresh is cleared.
                Case Else
                End Select

            ' The sleep blocks the UI thread, so a Freeze click waits in the message queue until
            ' the next DoEvents. Stopping can therefore lag by up to about a second.
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>
    ''' Same polling loop as AutoRefresh1 for the mid point. Readings go to txtRawMidValue1, and the
    ''' controls used are btnStartCAL2 and btnFreezeCount2.
    ''' </summary>
    Private Sub AutoRefresh2()
        'This Private routine was created to update Live data without Button being refresh.
        Dim result As Boolean
        Do While gRefresh
            ' As in AutoRefresh1, this lets a Freeze click clear gRefresh, and the next line then
            ' stops the loop.
            Application.DoEvents()
            If Not gRefresh Then Exit Do
            ' Keeps the mid-point Start button disabled while polling; only the failure path below
            ' enables it again.
            btnStartCAL2.Enabled = False

            On Error Resume Next
            Cursor = Cursors.WaitCursor
            ' Same type-to-address mapping as in AutoRefresh1, so a given type reads the same
            ' input for all three points.
            Select Case mCalibrateType
                Case enmCalibrateType.AIType401
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        ' On failure the loop ends with gRefresh still True, and the mid-point
                        ' Start button can be used for a retry.
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType461
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462V
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOIREF
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOCREF
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS0
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS1
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' DORSD1 reads the one value at address 4005, as for the min point.
                Case enmCalibrateType.DORSD1
                    'EZ4147 DOnor Unlocked Mod
                    'Read the RSD Drive
                    result = MDINGN.ModbusRead(4005, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' STEPPER reads two values at 4007, and the second one is shown.
                Case enmCalibrateType.STEPPER
                    'EZ4147 DOSEUI SSI READ
                    'Read the STPR Drive
                    result = MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte)
                    If result Then
                        ' One decimal here, while the other types use three, matching the
                        ' min-point loop.
                        txtRawMidValue1.Text = Format(gRealValStruc.RealVal(1), "0.0")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount2.Enabled = False
                        btnStartCAL2.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' A type not listed makes no read, and polling continues until frozen.
                Case Else
                End Select


            ' One-second pause between reads; the Freeze click is handled at the next DoEvents.
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>
    ''' Same polling loop for the max point. Readings go to txtRawMaxValue1, and the controls used
    ''' are btnStartCAL3 and btnFreezeCount3.
    ''' </summary>
    Private Sub AutoRefresh3()
        'This Private routine was created to update Live data without Button being refresh.
        Dim result As Boolean
        Do While gRefresh
            ' Gives a pending Freeze click a chance to clear gRefresh before the next read.
            Application.DoEvents()
            If Not gRefresh Then Exit Do
            ' Keeps the max-point Start button disabled while polling; only the failure path
            ' enables it again.
            btnStartCAL3.Enabled = False

            On Error Resume Next
            Cursor = Cursors.WaitCursor
            ' Same type-to-address mapping as the min and mid loops.
            Select Case mCalibrateType
                Case enmCalibrateType.AIType401
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        ' On a failed read, a beep tells the user, Freeze is disabled and Start is
                        ' re-enabled so the user can retry. Exit Sub leaves the loop, and gRefresh
                        ' stays True.
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType461
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AIType462V
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOIREF
                    'EZ4143 ANALOG IN
                    result = MDINGN.ModbusRead(ADC1, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOCREF
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC2, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS0
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC3, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                Case enmCalibrateType.AOTRANS1
                    'EZ4146 ANALOG IN
                    result = MDINGN.ModbusRead(ADC4, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' DORSD1 reads the one value at address 4005, as in the other two loops.
                Case enmCalibrateType.DORSD1
                    'EZ4147 Donor Unlocked MOD
                    'Read the RSD Drive
                    result = MDINGN.ModbusRead(4005, 1, 4, gRealtype, gSwapByte)
                    If result Then
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(0), "0.000")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' STEPPER reads two values at 4007, and the second is shown.
                Case enmCalibrateType.STEPPER
                    'EZ4147 DOSEUI SSI READ
                    'Read the STPR Drive
                    result = MDINGN.ModbusRead(4007, 2, 4, gRealtype, gSwapByte)
                    If result Then
                        ' Shown with one decimal, as in the min and mid loops.
                        txtRawMaxValue1.Text = Format(gRealValStruc.RealVal(1), "0.0")
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        btnFreezeCount3.Enabled = False
                        btnStartCAL3.Enabled = True
                        Exit Sub
                    End If
                    Cursor = Cursors.Default

                ' A type not listed makes no read, and the box keeps its old text.
                Case Else
                End Select

            ' Pause before the next pass; gRefresh is checked again at the top of the loop.
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>
    ''' Stops polling and keeps the last shown value in txtRawMinValue1 as the raw reading for the
    ''' min point. Clearing gRefresh takes effect when the loop next reaches DoEvents and the check
    ''' after it.
    ''' </summary>
    Private Sub btnFreezeCount1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreezeCount1.Click
        gRefresh = False
        ' Submit opens only after a raw value has been frozen.
        btnSubmit1.Enabled = True
        btnFreezeCount1.Enabled = False

        ' Enabling and focusing the min engineering-unit box lets the user type the
        ' engineering-unit value for the frozen raw reading.
        txtEUMinValue1.Enabled = True
        txtEUMinValue1.Focus()

    End Sub

    ''' <summary>
    ''' Freezes the mid point. Because gRefresh is shared, it stops whichever refresh loop is
    ''' running, not only AutoRefresh2.
    ''' </summary>
    Private Sub btnFreezeCount2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreezeCount2.Click
        gRefresh = False
        btnFreezeCount2.Enabled = False
        ' Opens the mid-point Submit; the order of these two Enabled lines makes no difference.
        btnSubmit2.Enabled = True

        ' The mid engineering-unit box is enabled and focused for the value that matches
        ' txtRawMidValue1.
        txtEUMidValue1.Enabled = True
        txtEUMidValue1.Focus()

    End Sub

    ''' <summary>
    ''' Freezes the max point by clearing the shared gRefresh flag. The last value shown in
    ''' txtRawMaxValue1 is the one kept.
    ''' </summary>
    Private Sub btnFreezeCount3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreezeCount3.Click
        gRefresh = False
        btnFreezeCount3.Enabled = False
        ' Submit for the max point is enabled only once polling has stopped.
        btnSubmit3.Enabled = True

        ' The max engineering-unit box is enabled and focused so the user can enter the
        ' engineering value for the frozen reading.
        txtEUMaxValue1.Enabled = True
        txtEUMaxValue1.Focus()

    End Sub


End Class
