' Shows engineering units for the alarm and totalizer rows and sends the alarm, calibration and
' totalizer settings to the device. Each submit handler follows the same order: pass
' MDINGN.CheckEngPassword, set the wait cursor, stage values in the shared gIntValStruc or
' gRealValStruc buffers, call MDINGN.ModbusWrite with a start address and a count equal to the
' entries just staged, and only if that succeeds call MDINGN.WriteFlash. The shared buffers are
' overwritten by every submit, so each handler must finish staging before its write call. The
' smaller handlers keep labels and text-box enabling in step with combo-box choices.
#Region "Imports"
Imports System.Threading
#End Region

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets lblUnit8 from element 3 of the global unit array for the measurement named in
    ''' cbxSourceID8. The match is on the combo box's display text, not its index, so renaming an
    ''' item such as "Measurement #2" means no case matches. Any text other than the five listed,
    ''' including an empty string, leaves the label as it was.
    ''' </summary>
    Private Sub ReadMeaUnit8()

        Dim tempstr As String

        tempstr = Me.cbxSourceID8.Text


        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit8.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit8.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit8.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit8.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit8.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Same text-to-unit mapping as ReadMeaUnit8, applied to cbxSourceID9 and lblUnit9; "None"
    ''' shows "N/A" and unmatched text leaves the label unchanged.
    ''' </summary>
    Private Sub ReadMeaUnit9()

        Dim tempstr As String

        tempstr = Me.cbxSourceID9.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit9.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit9.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit9.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit9.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit9.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping for row 10: cbxSourceID10 text selects the unit shown in lblUnit10.
    ''' </summary>
    Private Sub ReadMeaUnit10()
        Dim tempstr As String

        tempstr = Me.cbxSourceID10.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit10.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit10.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit10.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit10.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit10.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping for row 11: cbxSourceID11 text selects the unit shown in lblUnit11.
    ''' </summary>
    Private Sub ReadMeaUnit11()
        Dim tempstr As String

        tempstr = Me.cbxSourceID11.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit11.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit11.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit11.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit11.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit11.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Same mapping for row 12: cbxSourceID12 text selects the unit shown in lblUnit12.
    ''' </summary>
    Private Sub ReadMeaUnit12()
        Dim tempstr As String

        tempstr = Me.cbxSourceID12.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit12.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit12.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit12.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit12.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit12.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping for row 13: cbxSourceID13 text selects the unit shown in lblUnit13.
    ''' </summary>
    Private Sub ReadMeaUnit13()
        Dim tempstr As String

        tempstr = Me.cbxSourceID13.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit13.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit13.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit13.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit13.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit13.Text = "N/A"
        End Select


    End Sub

    ''' <summary>
    ''' Same mapping for row 14: cbxSourceID14 text selects the unit shown in lblUnit14.
    ''' </summary>
    Private Sub ReadMeaUnit14()
        Dim tempstr As String

        tempstr = Me.cbxSourceID14.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit14.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit14.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit14.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit14.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit14.Text = "N/A"
        End Select

    End Sub

    ''' <summary>
    ''' Same mapping for row 15: cbxSourceID15 text selects the unit shown in lblUnit15.
    ''' </summary>
    Private Sub ReadMeaUnit15()
        Dim tempstr As String

        tempstr = Me.cbxSourceID15.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit15.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit15.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit15.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit15.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit15.Text = "N/A"
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping for row 16: cbxSourceID16 text selects the unit shown in lblUnit16.
    ''' </summary>
    Private Sub ReadMeaUnit16()
        Dim tempstr As String

        tempstr = Me.cbxSourceID16.Text

        Select Case tempstr
            Case "Measurement #1"
                Me.lblUnit16.Text = gMeasurementUnit1(3)
            Case "Measurement #2"
                Me.lblUnit16.Text = gMeasurementUnit2(3)
            Case "Measurement #3"
                Me.lblUnit16.Text = gMeasurementUnit3(3)
            Case "Measurement #4"
                Me.lblUnit16.Text = gMeasurementUnit4(3)
            Case "None"
                Me.lblUnit16.Text = "N/A"
        End Select

    End Sub


    ''' <summary>
    ''' Sends all 16 alarm rows in two writes: first the integer block of source, delay, action and
    ''' setup, then the real block of set, clear and hold values, followed by a flash save. Unlike
    ''' the ReadMeaUnit methods, it sends each combo box's SelectedIndex, so a box with nothing
    ''' selected contributes -1.
    ''' </summary>
    Private Sub btnSubmitArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitArm.Click
        ' A text box that CInt or CSng cannot convert jumps to BadInput, which beeps and stops
        ' before the block holding that value is sent. Other errors are passed over.
        On Error Resume Next

        ' The password check comes before the wait cursor is set, so a refused check leaves the
        ' cursor untouched.
        If Not MDINGN.CheckEngPassword Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' From here a conversion failure goes to BadInput. CInt rounds rather than fails on
        ' decimals, so "12.7" is sent as 13, and "2.5" as 2 because halves round to even.
        On Error GoTo BadInput
        ' Row n fills IntVal(4*(n-1)) through IntVal(4*(n-1)+3) in the order source, delay,
        ' action, setup; for example, row 5 fills 16 to 19 and row 16 fills 60 to 63.
        gIntValStruc.IntVal(0) = Me.cbxSourceID1.SelectedIndex
        gIntValStruc.IntVal(1) = CInt(Me.txtActionDelay1.Text)
        gIntValStruc.IntVal(2) = Me.cbxAction1.SelectedIndex
        gIntValStruc.IntVal(3) = Me.cbxSetup1.SelectedIndex

        gIntValStruc.IntVal(4) = Me.cbxSourceID2.SelectedIndex
        gIntValStruc.IntVal(5) = CInt(Me.txtActionDelay2.Text)
        gIntValStruc.IntVal(6) = Me.cbxAction2.SelectedIndex
        gIntValStruc.IntVal(7) = Me.cbxSetup2.SelectedIndex

        gIntValStruc.IntVal(8) = Me.cbxSourceID3.SelectedIndex
        gIntValStruc.IntVal(9) = CInt(Me.txtActionDelay3.Text)
        gIntValStruc.IntVal(10) = Me.cbxAction3.SelectedIndex
        gIntValStruc.IntVal(11) = Me.cbxSetup3.SelectedIndex

        gIntValStruc.IntVal(12) = Me.cbxSourceID4.SelectedIndex
        gIntValStruc.IntVal(13) = CInt(Me.txtActionDelay4.Text)
        gIntValStruc.IntVal(14) = Me.cbxAction4.SelectedIndex
        gIntValStruc.IntVal(15) = Me.cbxSetup4.SelectedIndex

        gIntValStruc.IntVal(16) = Me.cbxSourceID5.SelectedIndex
        gIntValStruc.IntVal(17) = CInt(Me.txtActionDelay5.Text)
        gIntValStruc.IntVal(18) = Me.cbxAction5.SelectedIndex
        gIntValStruc.IntVal(19) = Me.cbxSetup5.SelectedIndex

        gIntValStruc.IntVal(20) = Me.cbxSourceID6.SelectedIndex
        gIntValStruc.IntVal(21) = CInt(Me.txtActionDelay6.Text)
        gIntValStruc.IntVal(22) = Me.cbxAction6.SelectedIndex
        gIntValStruc.IntVal(23) = Me.cbxSetup6.SelectedIndex

        gIntValStruc.IntVal(24) = Me.cbxSourceID7.SelectedIndex
        gIntValStruc.IntVal(25) = CInt(Me.txtActionDelay7.Text)
        gIntValStruc.IntVal(26) = Me.cbxAction7.SelectedIndex
        gIntValStruc.IntVal(27) = Me.cbxSetup7.SelectedIndex

        gIntValStruc.IntVal(28) = Me.cbxSourceID8.SelectedIndex
        gIntValStruc.IntVal(29) = CInt(Me.txtActionDelay8.Text)
        gIntValStruc.IntVal(30) = Me.cbxAction8.SelectedIndex
        gIntValStruc.IntVal(31) = Me.cbxSetup8.SelectedIndex

        gIntValStruc.IntVal(32) = Me.cbxSourceID9.SelectedIndex
        gIntValStruc.IntVal(33) = CInt(Me.txtActionDelay9.Text)
        gIntValStruc.IntVal(34) = Me.cbxAction9.SelectedIndex
        gIntValStruc.IntVal(35) = Me.cbxSetup9.SelectedIndex

        gIntValStruc.IntVal(36) = Me.cbxSourceID10.SelectedIndex
        gIntValStruc.IntVal(37) = CInt(Me.txtActionDelay10.Text)
        gIntValStruc.IntVal(38) = Me.cbxAction10.SelectedIndex
        gIntValStruc.IntVal(39) = Me.cbxSetup10.SelectedIndex

        gIntValStruc.IntVal(40) = Me.cbxSourceID11.SelectedIndex
        gIntValStruc.IntVal(41) = CInt(Me.txtActionDelay11.Text)
        gIntValStruc.IntVal(42) = Me.cbxAction11.SelectedIndex
        gIntValStruc.IntVal(43) = Me.cbxSetup11.SelectedIndex

        gIntValStruc.IntVal(44) = Me.cbxSourceID12.SelectedIndex
        gIntValStruc.IntVal(45) = CInt(Me.txtActionDelay12.Text)
        gIntValStruc.IntVal(46) = Me.cbxAction12.SelectedIndex
        gIntValStruc.IntVal(47) = Me.cbxSetup12.SelectedIndex

        gIntValStruc.IntVal(48) = Me.cbxSourceID13.SelectedIndex
        gIntValStruc.IntVal(49) = CInt(Me.txtActionDelay13.Text)
        gIntValStruc.IntVal(50) = Me.cbxAction13.SelectedIndex
        gIntValStruc.IntVal(51) = Me.cbxSetup13.SelectedIndex

        gIntValStruc.IntVal(52) = Me.cbxSourceID14.SelectedIndex
        gIntValStruc.IntVal(53) = CInt(Me.txtActionDelay14.Text)
        gIntValStruc.IntVal(54) = Me.cbxAction14.SelectedIndex
        gIntValStruc.IntVal(55) = Me.cbxSetup14.SelectedIndex

        gIntValStruc.IntVal(56) = Me.cbxSourceID15.SelectedIndex
        gIntValStruc.IntVal(57) = CInt(Me.txtActionDelay15.Text)
        gIntValStruc.IntVal(58) = Me.cbxAction15.SelectedIndex
        gIntValStruc.IntVal(59) = Me.cbxSetup15.SelectedIndex


        gIntValStruc.IntVal(60) = Me.cbxSourceID16.SelectedIndex
        gIntValStruc.IntVal(61) = CInt(Me.txtActionDelay16.Text)
        gIntValStruc.IntVal(62) = Me.cbxAction16.SelectedIndex
        gIntValStruc.IntVal(63) = Me.cbxSetup16.SelectedIndex

        ' Error handling goes back to Resume Next for the write, so BadInput is reached only from
        ' the two conversion sections.
        On Error Resume Next
        ' 64 integers (16 rows of 4) are written starting at address 2241; 16 is the Modbus
        ' function code for writing multiple registers. On failure the handler beeps, restores the
        ' cursor and sends neither the real block nor the flash save.
        If Not MDINGN.ModbusWrite(2241, 64, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        On Error GoTo BadInput
        ' Row n fills RealVal(3*(n-1)) through RealVal(3*(n-1)+2) as set point, clear point, hold
        ' value; row 16 fills 45 to 47. CSng follows the current culture's decimal separator. A
        ' bad entry here jumps to BadInput after the integer block has already been written, so
        ' the device keeps the new integer settings and its old real ones, and nothing is saved to
        ' flash.
        gRealValStruc.RealVal(0) = CSng(Me.txtSetPoint1.Text) '1
        gRealValStruc.RealVal(1) = CSng(Me.txtClearPoint1.Text)
        gRealValStruc.RealVal(2) = CSng(Me.txtHoldValue1.Text)

        gRealValStruc.RealVal(3) = CSng(Me.txtSetPoint2.Text) '2
        gRealValStruc.RealVal(4) = CSng(Me.txtClearPoint2.Text)
        gRealValStruc.RealVal(5) = CSng(Me.txtHoldValue2.Text)

        gRealValStruc.RealVal(6) = CSng(Me.txtSetPoint3.Text) '3
        gRealValStruc.RealVal(7) = CSng(Me.txtClearPoint3.Text)
        gRealValStruc.RealVal(8) = CSng(Me.txtHoldValue3.Text)

        gRealValStruc.RealVal(9) = CSng(Me.txtSetPoint4.Text) '4
        gRealValStruc.RealVal(10) = CSng(Me.txtClearPoint4.Text)
        gRealValStruc.RealVal(11) = CSng(Me.txtHoldValue4.Text)

        gRealValStruc.RealVal(12) = CSng(Me.txtSetPoint5.Text) '5 
        gRealValStruc.RealVal(13) = CSng(Me.txtClearPoint5.Text)
        gRealValStruc.RealVal(14) = CSng(Me.txtHoldValue5.Text)

        gRealValStruc.RealVal(15) = CSng(Me.txtSetPoint6.Text) '6 
        gRealValStruc.RealVal(16) = CSng(Me.txtClearPoint6.Text)
        gRealValStruc.RealVal(17) = CSng(Me.txtHoldValue6.Text)

        gRealValStruc.RealVal(18) = CSng(Me.txtSetPoint7.Text) '7
        gRealValStruc.RealVal(19) = CSng(Me.txtClearPoint7.Text)
        gRealValStruc.RealVal(20) = CSng(Me.txtHoldValue7.Text)

        gRealValStruc.RealVal(21) = CSng(Me.txtSetPoint8.Text) '8
        gRealValStruc.RealVal(22) = CSng(Me.txtClearPoint8.Text)
        gRealValStruc.RealVal(23) = CSng(Me.txtHoldValue8.Text)

        gRealValStruc.RealVal(24) = CSng(Me.txtSetPoint9.Text) '9
        gRealValStruc.RealVal(25) = CSng(Me.txtClearPoint9.Text)
        gRealValStruc.RealVal(26) = CSng(Me.txtHoldValue9.Text)

        gRealValStruc.RealVal(27) = CSng(Me.txtSetPoint10.Text) '10
        gRealValStruc.RealVal(28) = CSng(Me.txtClearPoint10.Text)
        gRealValStruc.RealVal(29) = CSng(Me.txtHoldValue10.Text)

        gRealValStruc.RealVal(30) = CSng(Me.txtSetPoint11.Text) '11
        gRealValStruc.RealVal(31) = CSng(Me.txtClearPoint11.Text)
        gRealValStruc.RealVal(32) = CSng(Me.txtHoldValue11.Text)

        gRealValStruc.RealVal(33) = CSng(Me.txtSetPoint12.Text) '12
        gRealValStruc.RealVal(34) = CSng(Me.txtClearPoint12.Text)
        gRealValStruc.RealVal(35) = CSng(Me.txtHoldValue12.Text)


        gRealValStruc.RealVal(36) = CSng(Me.txtSetPoint13.Text) '13 
        gRealValStruc.RealVal(37) = CSng(Me.txtClearPoint13.Text)
        gRealValStruc.RealVal(38) = CSng(Me.txtHoldValue13.Text)

        gRealValStruc.RealVal(39) = CSng(Me.txtSetPoint14.Text) '14 
        gRealValStruc.RealVal(40) = CSng(Me.txtClearPoint14.Text)
        gRealValStruc.RealVal(41) = CSng(Me.txtHoldValue14.Text)

        gRealValStruc.RealVal(42) = CSng(Me.txtSetPoint15.Text) '15
        gRealValStruc.RealVal(43) = CSng(Me.txtClearPoint15.Text)
        gRealValStruc.RealVal(44) = CSng(Me.txtHoldValue15.Text)

        gRealValStruc.RealVal(45) = CSng(Me.txtSetPoint16.Text) '16
        gRealValStruc.RealVal(46) = CSng(Me.txtClearPoint16.Text)
        gRealValStruc.RealVal(47) = CSng(Me.txtHoldValue16.Text)


        Thread.Sleep(10)

        On Error Resume Next
        ' 48 reals (16 rows of 3) are written starting at address 4361, with the same failure
        ' handling as the integer write.
        If Not MDINGN.ModbusWrite(4361, 48, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' WriteFlash is reached only when both writes report success.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        ' Keeps the success path from falling through into the BadInput beep.
        Exit Sub

' Reached only from a failed CInt or CSng conversion. The cursor is reset here because the normal
' reset is skipped.
BadInput:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default


    End Sub

    
    ''' <summary>
    ''' Index 0 disables txtHoldDensity and every other index enables it. A SelectedIndex of -1 also
    ''' takes the Else branch and enables it. The three handlers below apply the same rule to their
    ''' own combo box and text box.
    ''' </summary>
    Private Sub cbxHoldDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldDensity.SelectedIndexChanged

        If Me.cbxHoldDensity.SelectedIndex = 0 Then
            Me.txtHoldDensity.Enabled = False
        Else
            Me.txtHoldDensity.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Index 0 disables txtHoldFlow; any other index enables it.
    ''' </summary>
    Private Sub cbxHoldFlow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldFlow.SelectedIndexChanged

        If Me.cbxHoldFlow.SelectedIndex = 0 Then
            Me.txtHoldFlow.Enabled = False
        Else
            Me.txtHoldFlow.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Index 0 disables txtHoldMass; any other index enables it.
    ''' </summary>
    Private Sub cbxHoldMass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldMass.SelectedIndexChanged

        If Me.cbxHoldMass.SelectedIndex = 0 Then
            Me.txtHoldMass.Enabled = False
        Else
            Me.txtHoldMass.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Index 0 disables txtHoldTemp; any other index enables it.
    ''' </summary>
    Private Sub cbxHoldTemp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHoldTemp.SelectedIndexChanged

        If Me.cbxHoldTemp.SelectedIndex = 0 Then
            Me.txtHoldTemp.Enabled = False
        Else
            Me.txtHoldTemp.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Sends the command value 21 to the single register at address 301, then saves to flash.
    ''' </summary>
    Private Sub btnCalSlopeFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalSlopeFactor.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then Exit Sub
        Thread.Sleep(100)

        'To avoid the alarm
        gtempApp = gApp
        ' gApp is held at 1 only for the duration of the write. It is restored from gtempApp on
        ' both the failure path and the success path, so any new exit added here must restore it
        ' too.
        gApp = 1

        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = 21
        ' One integer, IntVal(0), is written, so only the first buffer entry matters here.
        If Not MDINGN.ModbusWrite(301, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        ' Restored before WriteFlash, so the flash save runs with the original gApp value.
        gApp = gtempApp

        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cbxTotal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the cbxAllTotals index as one integer to address 2229, then calls RefreshTotal and
    ''' saves to flash, both only when the write succeeds.
    ''' </summary>
    Private Sub btnSubmitAllTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAllTotal.Click
        On Error Resume Next

        If Not MDINGN.CheckEngPassword Then Exit Sub
        Thread.Sleep(100)

        Me.Cursor = Cursors.WaitCursor

        ' A combo box with nothing selected sends -1.
        gIntValStruc.IntVal(0) = Me.cbxAllTotals.SelectedIndex
        If Not MDINGN.ModbusWrite(2229, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' RefreshTotal runs after the write and before WriteFlash, and the wait cursor is set
        ' again before the flash save.
        Thread.Sleep(10)
        RefreshTotal()
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Shows the unit for totalizer 1 from its source index: 0 gives "N/A", and 1 to 4 give element
    ''' 3 of gM1Unit1 to gM4Unit1. For example, index 3 shows gM3Unit1(3). This uses the index
    ''' rather than the display text, so renaming items has no effect. An index of -1 or above 4
    ''' leaves txtEU1 unchanged.
    ''' </summary>
    Private Sub cbxTotalSource1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTotalSource1.SelectedIndexChanged
        Select Case Me.cbxTotalSource1.SelectedIndex
            Case 0
                Me.txtEU1.Text = "N/A"
            Case 1
                Me.txtEU1.Text = gM1Unit1(3)
            Case 2
                Me.txtEU1.Text = gM2Unit1(3)
            Case 3
                Me.txtEU1.Text = gM3Unit1(3)
            Case 4
                Me.txtEU1.Text = gM4Unit1(3)

        End Select

    End Sub


End Class
