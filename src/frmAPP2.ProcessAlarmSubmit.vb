' Partial form code that shows engineering units for measurement sources and sends entered
' settings to a device through MDINGN. Each ReadMeaUnit method and cbxTotalSource1 copies a unit
' string from a global unit array into a label or text box, chosen by the source combo box. The
' submit handlers first call MDINGN.CheckEngPassword. They then fill the shared global buffer
' gIntValStruc or gRealValStruc just before each MDINGN.ModbusWrite call, which takes a start
' address and a value count. MDINGN.WriteFlash runs last, and only when every write before it
' returned True. The Hold combo boxes enable or disable their matching text boxes.
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Timers
Imports System.Threading
Imports ZENBEZO.Globalvar
Imports SGFunctions.SGFunc.SGFunc

Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Matches the exact display text of cbxSourceID8, not its index, and always reads element (1) of
  ''' the chosen unit array. Text that fits none of the five cases, including an empty selection,
  ''' leaves lblUnit8 as it was.
  ''' </summary>
  Private Sub ReadMeaUnit8()
        Select Case cbxSourceID8.Text
            Case Is = "Measurement #1"
                lblUnit8.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit8.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit8.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit8.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit8.Text = "N/A"

        End Select

    End Sub
    ''' <summary>
    ''' Same text-to-unit mapping as ReadMeaUnit8, applied to cbxSourceID9 and lblUnit9.
    ''' </summary>
    Private Sub ReadMeaUnit9()
        Select Case cbxSourceID9.Text
            Case Is = "Measurement #1"
                lblUnit9.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit9.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit9.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit9.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit9.Text = "N/A"

        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 10. Only "None" gives the fixed "N/A"; the four measurement cases
    ''' copy whatever the global arrays hold.
    ''' </summary>
    Private Sub ReadMeaUnit10()
        Select Case cbxSourceID10.Text
            Case Is = "Measurement #1"
                lblUnit10.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit10.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit10.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit10.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit10.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 11.
    ''' </summary>
    Private Sub ReadMeaUnit11()
        Select Case cbxSourceID11.Text
            Case Is = "Measurement #1"
                lblUnit11.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit11.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit11.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit11.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit11.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 12.
    ''' </summary>
    Private Sub ReadMeaUnit12()
        Select Case cbxSourceID12.Text
            Case Is = "Measurement #1"
                lblUnit12.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit12.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit12.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit12.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit12.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 13.
    ''' </summary>
    Private Sub ReadMeaUnit13()
        Select Case cbxSourceID13.Text
            Case Is = "Measurement #1"
                lblUnit13.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit13.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit13.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit13.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit13.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 14.
    ''' </summary>
    Private Sub ReadMeaUnit14()
        Select Case cbxSourceID14.Text
            Case Is = "Measurement #1"
                lblUnit14.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit14.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit14.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit14.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit14.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 15.
    ''' </summary>
    Private Sub ReadMeaUnit15()
        Select Case cbxSourceID15.Text
            Case Is = "Measurement #1"
                lblUnit15.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit15.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit15.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit15.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit15.Text = "N/A"
        End Select

    End Sub
    ''' <summary>
    ''' Same mapping for entry 16.
    ''' </summary>
    Private Sub ReadMeaUnit16()
        Select Case cbxSourceID16.Text
            Case Is = "Measurement #1"
                lblUnit16.Text = gMeasurementUnit1(1)
            Case Is = "Measurement #2"
                lblUnit16.Text = gMeasurementUnit2(1)
            Case Is = "Measurement #3"
                lblUnit16.Text = gMeasurementUnit3(1)
            Case Is = "Measurement #4"
                lblUnit16.Text = gMeasurementUnit4(1)
            Case Is = "None"
                lblUnit16.Text = "N/A"
        End Select

    End Sub
''' <summary>
''' Sends all 16 entries in two writes, integers first and reals second. Each write is preceded by
''' its own conversion check, so a bad field stops the send before that block goes out.
''' </summary>
Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
    ' With errors ignored, a text box that does not convert to a number skips its assignment. Each
    ' block is checked for that before it is sent, and the submit stops with a beep.
    On Error Resume Next                            ' Turn error checking off.

    ' A failed password check returns before the cursor changes or anything is written.
    If (MDINGN.CheckEngPassword = False) Then Exit Sub
    System.Threading.Thread.Sleep(100)
Me.Cursor = Cursors.WaitCursor

    ' Clears any leftover error so the Err.Number test below reflects only the 64 assignments that
    ' follow.
    Err.Clear()
    ' Entry n (1 to 16) fills IntVal(4*(n-1)) to IntVal(4*(n-1)+3) in the order source, delay,
    ' action, setup. For example, entry 5 uses slots 16 to 19 and entry 16 uses slots 60 to 63. A
    ' combo box with no selection stores SelectedIndex -1.
    gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
    ' The delay comes from text and is converted implicitly. Text such as "abc" raises the error
    ' that the check below catches.
    gIntValStruc.IntVal(1) = txtActionDelay1.Text
    gIntValStruc.IntVal(2) = cbxAction1.SelectedIndex
    gIntValStruc.IntVal(3) = cbxSetup1.SelectedIndex
    gIntValStruc.IntVal(4) = cbxSourceID2.SelectedIndex
    gIntValStruc.IntVal(5) = txtActionDelay2.Text
    gIntValStruc.IntVal(6) = cbxAction2.SelectedIndex
    gIntValStruc.IntVal(7) = cbxSetup2.SelectedIndex
    gIntValStruc.IntVal(8) = cbxSourceID3.SelectedIndex
    gIntValStruc.IntVal(9) = txtActionDelay3.Text
    gIntValStruc.IntVal(10) = cbxAction3.SelectedIndex
    gIntValStruc.IntVal(11) = cbxSetup3.SelectedIndex
    gIntValStruc.IntVal(12) = cbxSourceID4.SelectedIndex
    gIntValStruc.IntVal(13) = txtActionDelay4.Text
    gIntValStruc.IntVal(14) = cbxAction4.SelectedIndex
    gIntValStruc.IntVal(15) = cbxSetup4.SelectedIndex
    gIntValStruc.IntVal(16) = cbxSourceID5.SelectedIndex
    gIntValStruc.IntVal(17) = txtActionDelay5.Text
    gIntValStruc.IntVal(18) = cbxAction5.SelectedIndex
    gIntValStruc.IntVal(19) = cbxSetup5.SelectedIndex
    gIntValStruc.IntVal(20) = cbxSourceID6.SelectedIndex
    gIntValStruc.IntVal(21) = txtActionDelay6.Text
    gIntValStruc.IntVal(22) = cbxAction6.SelectedIndex
    gIntValStruc.IntVal(23) = cbxSetup6.SelectedIndex
    gIntValStruc.IntVal(24) = cbxSourceID7.SelectedIndex
    gIntValStruc.IntVal(25) = txtActionDelay7.Text
    gIntValStruc.IntVal(26) = cbxAction7.SelectedIndex
    gIntValStruc.IntVal(27) = cbxSetup7.SelectedIndex
    gIntValStruc.IntVal(28) = cbxSourceID8.SelectedIndex
    gIntValStruc.IntVal(29) = txtActionDelay8.Text
    gIntValStruc.IntVal(30) = cbxAction8.SelectedIndex
    gIntValStruc.IntVal(31) = cbxSetup8.SelectedIndex
    gIntValStruc.IntVal(32) = cbxSourceID9.SelectedIndex
    gIntValStruc.IntVal(33) = txtActionDelay9.Text
    gIntValStruc.IntVal(34) = cbxAction9.SelectedIndex
    gIntValStruc.IntVal(35) = cbxSetup9.SelectedIndex
    gIntValStruc.IntVal(36) = cbxSourceID10.SelectedIndex
    gIntValStruc.IntVal(37) = txtActionDelay10.Text
    gIntValStruc.IntVal(38) = cbxAction10.SelectedIndex
    gIntValStruc.IntVal(39) = cbxSetup10.SelectedIndex
    gIntValStruc.IntVal(40) = cbxSourceID11.SelectedIndex
    gIntValStruc.IntVal(41) = txtActionDelay11.Text
    gIntValStruc.IntVal(42) = cbxAction11.SelectedIndex
    gIntValStruc.IntVal(43) = cbxSetup11.SelectedIndex
    gIntValStruc.IntVal(44) = cbxSourceID12.SelectedIndex
    gIntValStruc.IntVal(45) = txtActionDelay12.Text
    gIntValStruc.IntVal(46) = cbxAction12.SelectedIndex
    gIntValStruc.IntVal(47) = cbxSetup12.SelectedIndex
    gIntValStruc.IntVal(48) = cbxSourceID13.SelectedIndex
    gIntValStruc.IntVal(49) = txtActionDelay13.Text
    gIntValStruc.IntVal(50) = cbxAction13.SelectedIndex
    gIntValStruc.IntVal(51) = cbxSetup13.SelectedIndex
    gIntValStruc.IntVal(52) = cbxSourceID14.SelectedIndex
    gIntValStruc.IntVal(53) = txtActionDelay14.Text
    gIntValStruc.IntVal(54) = cbxAction14.SelectedIndex
    gIntValStruc.IntVal(55) = cbxSetup14.SelectedIndex
    gIntValStruc.IntVal(56) = cbxSourceID15.SelectedIndex
    gIntValStruc.IntVal(57) = txtActionDelay15.Text
    gIntValStruc.IntVal(58) = cbxAction15.SelectedIndex
    gIntValStruc.IntVal(59) = cbxSetup15.SelectedIndex
    gIntValStruc.IntVal(60) = cbxSourceID16.SelectedIndex
    gIntValStruc.IntVal(61) = txtActionDelay16.Text
    gIntValStruc.IntVal(62) = cbxAction16.SelectedIndex
    gIntValStruc.IntVal(63) = cbxSetup16.SelectedIndex
    ' At this point nothing has been sent. A skipped slot would still hold an older buffer value,
    ' which is why the block is refused instead of being sent.
    If Err.Number <> 0 Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
    End If

    ' The count of 64 matches the 64 slots filled above, starting at address 2241. On failure the
    ' real-value block and WriteFlash are both skipped.
    If MDINGN.ModbusWrite(2241, 64, 16, gInttype,gSwapByte) = False Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
    End If

    ' The integer block has already been written by now. A bad real-value field therefore leaves
    ' the new integers sent but the reals unsent and nothing flashed.
    Err.Clear()
    ' Entry n fills RealVal(3*(n-1)) to RealVal(3*(n-1)+2) in the order set point, clear point,
    ' hold value. Entry 16 uses slots 45 to 47.
    gRealValStruc.RealVal(0) = txtSetPoint1.Text
    gRealValStruc.RealVal(1) = txtClearPoint1.Text
    gRealValStruc.RealVal(2) = txtHoldValue1.Text
    gRealValStruc.RealVal(3) = txtSetPoint2.Text
    gRealValStruc.RealVal(4) = txtClearPoint2.Text
    gRealValStruc.RealVal(5) = txtHoldValue2.Text
    gRealValStruc.RealVal(6) = txtSetPoint3.Text
    gRealValStruc.RealVal(7) = txtClearPoint3.Text
    gRealValStruc.RealVal(8) = txtHoldValue3.Text
    gRealValStruc.RealVal(9) = txtSetPoint4.Text
    gRealValStruc.RealVal(10) = txtClearPoint4.Text
    gRealValStruc.RealVal(11) = txtHoldValue4.Text
    gRealValStruc.RealVal(12) = txtSetPoint5.Text
    gRealValStruc.RealVal(13) = txtClearPoint5.Text
    gRealValStruc.RealVal(14) = txtHoldValue5.Text
    gRealValStruc.RealVal(15) = txtSetPoint6.Text
    gRealValStruc.RealVal(16) = txtClearPoint6.Text
    gRealValStruc.RealVal(17) = txtHoldValue6.Text
    gRealValStruc.RealVal(18) = txtSetPoint7.Text
    gRealValStruc.RealVal(19) = txtClearPoint7.Text
    gRealValStruc.RealVal(20) = txtHoldValue7.Text
    gRealValStruc.RealVal(21) = txtSetPoint8.Text
    gRealValStruc.RealVal(22) = txtClearPoint8.Text
    gRealValStruc.RealVal(23) = txtHoldValue8.Text
    gRealValStruc.RealVal(24) = txtSetPoint9.Text
    gRealValStruc.RealVal(25) = txtClearPoint9.Text
    gRealValStruc.RealVal(26) = txtHoldValue9.Text
    gRealValStruc.RealVal(27) = txtSetPoint10.Text
    gRealValStruc.RealVal(28) = txtClearPoint10.Text
    gRealValStruc.RealVal(29) = txtHoldValue10.Text
    gRealValStruc.RealVal(30) = txtSetPoint11.Text
    gRealValStruc.RealVal(31) = txtClearPoint11.Text
    gRealValStruc.RealVal(32) = txtHoldValue11.Text
    gRealValStruc.RealVal(33) = txtSetPoint12.Text
    gRealValStruc.RealVal(34) = txtClearPoint12.Text
    gRealValStruc.RealVal(35) = txtHoldValue12.Text
    gRealValStruc.RealVal(36) = txtSetPoint13.Text
    gRealValStruc.RealVal(37) = txtClearPoint13.Text
    gRealValStruc.RealVal(38) = txtHoldValue13.Text
    gRealValStruc.RealVal(39) = txtSetPoint14.Text
    gRealValStruc.RealVal(40) = txtClearPoint14.Text
    gRealValStruc.RealVal(41) = txtHoldValue14.Text
    gRealValStruc.RealVal(42) = txtSetPoint15.Text
    gRealValStruc.RealVal(43) = txtClearPoint15.Text
    gRealValStruc.RealVal(44) = txtHoldValue15.Text
    gRealValStruc.RealVal(45) = txtSetPoint16.Text
    gRealValStruc.RealVal(46) = txtClearPoint16.Text
    gRealValStruc.RealVal(47) = txtHoldValue16.Text
    If Err.Number <> 0 Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
    End If
    System.Threading.Thread.Sleep(10)

    ' Sends the 48 real values starting at address 4361. This block and the integer block both use
    ' 16 as the third argument.
    If MDINGN.ModbusWrite(4361, 48, 16, gRealtype,gSwapByte) = False Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
    End If
    ' WriteFlash is reached only after both writes return True. Its own result is not checked.
    Me.Cursor = Cursors.WaitCursor
    MDINGN.WriteFlash()
Me.Cursor = Cursors.Default

End Sub

''' <summary>
''' Index 0 disables the density hold text box and any other index enables it. The three handlers
''' after this one follow the same rule for flow, mass and temperature.
''' </summary>
Private Sub cbxHoldDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldDensity.SelectedIndexChanged
    If cbxHoldDensity.SelectedIndex = 0 Then
        txtHoldDensity.Enabled = False
    Else
        txtHoldDensity.Enabled = True
    End If
    
End Sub

''' <summary>
''' Index 0 disables txtHoldFlow; any other index, including -1, enables it.
''' </summary>
Private Sub cbxHoldFlow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldFlow.SelectedIndexChanged
    If cbxHoldFlow.SelectedIndex = 0 Then
        txtHoldFlow.Enabled = False
    Else
        txtHoldFlow.Enabled = True
    End If
    
End Sub

''' <summary>
''' Same rule for txtHoldMass.
''' </summary>
Private Sub cbxHoldMass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldMass.SelectedIndexChanged
    If cbxHoldMass.SelectedIndex = 0 Then
        txtHoldMass.Enabled = False
    Else
        txtHoldMass.Enabled = True
    End If
    
End Sub

''' <summary>
''' Same rule for txtHoldTemp.
''' </summary>
Private Sub cbxHoldTemp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldTemp.SelectedIndexChanged
    If cbxHoldTemp.SelectedIndex = 0 Then
        txtHoldTemp.Enabled = False
    Else
        txtHoldTemp.Enabled = True
    End If
    
End Sub

''' <summary>
''' Writes the single value 13 to address 301. It passes literal 2 and 0 where other writes pass
''' gInttype and gSwapByte. gApp is forced to 1 for the write and restored from gtempApp on both the
''' failure path and the success path.
''' </summary>
Private Sub btnCalSlopeFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalSlopeFactor.Click
    On Error Resume Next                            ' Turn error checking off.
    If (MDINGN.CheckEngPassword = False) Then Exit Sub
    System.Threading.Thread.Sleep(100)
    gtempApp = gApp
    gApp = 1
    Me.Cursor = Cursors.WaitCursor
    ' Only IntVal(0) is set, which matches the count of 1 in the write call.
    gIntValStruc.IntVal(0) = 13
    If MDINGN.modbuswrite(301,1,16,2, 0) = False Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        gApp = gtempApp
        Exit Sub
    End if
    ' gApp is restored before WriteFlash, so the flash call runs with the earlier gApp value.
    gApp = gtempApp
    Me.Cursor = Cursors.Default
    Me.Cursor = Cursors.WaitCursor
    MDINGN.WriteFlash()
    Me.Cursor = Cursors.Default
End Sub

Private Sub cbxTotal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) 
End Sub

''' <summary>
''' Sends the selected index of cbxAllTotals as one integer to address 2229. It then calls
''' RefreshTotal and WriteFlash. With no selection, the value sent is -1.
''' </summary>
Private Sub btnSubmitAllTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAllTotal.Click
    On Error Resume Next                            ' Turn error checking off.

    If (MDINGN.CheckEngPassword = False) Then Exit Sub
    System.Threading.Thread.Sleep(100)
Me.Cursor = Cursors.WaitCursor
    gIntValStruc.IntVal(0) = cbxAllTotals.SelectedIndex
    If MDINGN.ModbusWrite(2229, 1, 16, gInttype, gSwapByte) = False Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        Exit Sub
    End If
    ' RefreshTotal and WriteFlash run only after the write returned True. A failed write exits
    ' before either of them.
    System.Threading.Thread.Sleep(10)
    RefreshTotal()
    Me.Cursor = Cursors.WaitCursor
    MDINGN.WriteFlash()

Me.Cursor = Cursors.Default
End Sub

''' <summary>
''' Chooses the unit by SelectedIndex rather than by display text, unlike the ReadMeaUnit methods.
''' Index 0 gives "N/A" and indexes 1 to 4 copy element (1) of gM1Unit1 to gM4Unit1. Any other index
''' leaves txtEU1 unchanged.
''' </summary>
Private Sub cbxTotalSource1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource1.SelectedIndexChanged

    Select Case cbxTotalSource1.SelectedIndex
        Case Is = 0
            txtEU1.Text = "N/A"
        Case Is = 1
            txtEU1.Text = gM1Unit1(1)
        Case Is = 2
            txtEU1.Text = gM2Unit1(1)
        Case Is = 3
            txtEU1.Text = gM3Unit1(1)
        Case Is = 4
            txtEU1.Text = gM4Unit1(1)
    End Select

End Sub

End Class
