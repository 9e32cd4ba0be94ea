' Lets the user edit, check and send the settings of three analog outputs, one tab each, with the
' third tab also carrying a HART ID. On submit the code asks MDINGN for the engineering password.
' It then copies the selected tab's controls into the shared gIntValStruc, gRealValStruc and
' gUIntValStruc buffers one block at a time, passing each block to MDINGN.ModbusWrite before the
' next block reuses the buffer. MDINGN.WriteFlash runs only after every write for that tab returns
' True. Load sets the 4 and 20 current defaults that the LostFocus handlers enforce, and both load
' and tab changes call RefreshOne. Picking an output type rebuilds that output's engineering-unit
' list.
Partial Public Class frmAO
    Inherits System.Windows.Forms.Form

    Private Sub btnSubmitAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAO.Click
        '  This next line means any error jumps to SubmitError
        '   If there is an error nothing more is written and flash is not saved
        On Error GoTo SubmitError

        ' If the password check fails, the handler stops before the cursor changes and before
        ' anything is written or saved to flash.
        If Not MDINGN.CheckEngPassword() Then Return

        Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor

        ' Only the output on the visible tab is sent, so changes made on other tabs are not
        ' written by this click.
        If TabControl1.SelectedTab Is TabPage1 Then
            gIntValStruc.IntVal(0) = cbxSourceID1.SelectedIndex
            gIntValStruc.IntVal(1) = cbxMeasurementID1.SelectedIndex
            gIntValStruc.IntVal(3) = cbxManual1.SelectedIndex
            gIntValStruc.IntVal(4) = cboInCalibration1.SelectedIndex

            ' Each block is staged in the shared buffer just before the call that sends it. If any
            ' write returns False, the handler beeps, restores the cursor and returns, so later
            ' blocks and the flash save are skipped.
            If Not MDINGN.ModbusWrite(62, 5, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            Threading.Thread.Sleep(50)
            ' Slot 0 is reused only after the first integer write has returned. Moving this
            ' assignment above that call would change what the first block sends.
            gIntValStruc.IntVal(0) = cbxAlarmAction1.SelectedIndex
            If Not MDINGN.ModbusWrite(69, 1, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

            ' Each text is converted to a number on assignment. A text that does not convert
            ' jumps to SubmitError, so nothing more is written and flash is not saved.
            gRealValStruc.RealVal(0) = txtMinCurrent1.Text
            gRealValStruc.RealVal(1) = txtMaxCurrent1.Text
            gRealValStruc.RealVal(2) = txtMinValue1.Text
            gRealValStruc.RealVal(3) = txtMaxValue1.Text
            gRealValStruc.RealVal(4) = txtManualValue1.Text
            gRealValStruc.RealVal(5) = txtEUMinValue1.Text
            gRealValStruc.RealVal(6) = txtRawMinValue1.Text
            gRealValStruc.RealVal(7) = txtEUMidValue1.Text
            gRealValStruc.RealVal(8) = txtRawMidValue1.Text
            gRealValStruc.RealVal(9) = txtEUMaxValue1.Text
            gRealValStruc.RealVal(10) = txtRawMaxValue1.Text
            Threading.Thread.Sleep(50)
            ' The real values go last. If this write fails, the integer blocks already sent by
            ' this click stay written, but flash is not saved.
            If Not MDINGN.ModbusWrite(3145, 5, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            ' Same sequence as output 1, with output 2's controls and block addresses.
            gIntValStruc.IntVal(0) = cbxSourceID2.SelectedIndex
            gIntValStruc.IntVal(1) = cbxMeasurementID2.SelectedIndex
            gIntValStruc.IntVal(3) = cbxManual2.SelectedIndex
            gIntValStruc.IntVal(4) = cboInCalibration2.SelectedIndex
            If Not MDINGN.ModbusWrite(72, 5, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = cbxAlarmAction2.SelectedIndex
            If Not MDINGN.ModbusWrite(79, 1, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            ' As on tab 1, a text that does not convert to a number jumps to SubmitError before
            ' any real value is sent.
            gRealValStruc.RealVal(0) = txtMinCurrent2.Text
            gRealValStruc.RealVal(1) = txtMaxCurrent2.Text
            gRealValStruc.RealVal(2) = txtMinValue2.Text
            gRealValStruc.RealVal(3) = txtMaxValue2.Text
            gRealValStruc.RealVal(4) = txtManualValue2.Text
            gRealValStruc.RealVal(5) = txtEUMinValue2.Text
            gRealValStruc.RealVal(6) = txtRawMinValue2.Text
            gRealValStruc.RealVal(7) = txtEUMidValue2.Text
            gRealValStruc.RealVal(8) = txtRawMidValue2.Text
            gRealValStruc.RealVal(9) = txtEUMaxValue2.Text
            gRealValStruc.RealVal(10) = txtRawMaxValue2.Text
            Threading.Thread.Sleep(50)
            If Not MDINGN.ModbusWrite(3175, 5, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

        ElseIf TabControl1.SelectedTab Is TabPage3 Then
            ' preform Hart ID Check

            Dim i As Boolean
            ' The pattern must cover the whole text with one or more hex digits. For example,
            ' "1A2b3C" matches, while "12 34", "G1" and an empty box do not.
            i = System.Text.RegularExpressions.Regex.IsMatch(txtHARTID.Text, "\A\b[0-9a-fA-F]+\b\Z")
            If i = False Then
                MsgBox(" Wrong format of HART ID, Please enter only hexadecimal characters")
                Cursor = Cursors.Default
                txtHARTID.Focus()
                Return
            End If
            ' The length is checked separately because the pattern accepts any number of hex
            ' digits. For example, "ABC" passes the pattern but is rejected here, so the Substring
            ' calls below always have six characters.
            If Len(txtHARTID.Text) <> 6 Then
                MsgBox(" Wrong size of HART ID, only 6 hexadecimal characters allow")
                Cursor = Cursors.Default
                txtHARTID.Focus()
                Return
            End If

            ' Preform write of HART ID

            Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(100)
            ' Each pair of hex digits is parsed with an "&H" prefix into a value from 0 to 255.
            ' For example, "1A2B3C" gives 26, 43 and 60 in slots 0, 1 and 2.
            gUIntValStruc.IntVal(0) = CInt("&H" & txtHARTID.Text.Substring(0, 2))
            gUIntValStruc.IntVal(1) = CInt("&H" & txtHARTID.Text.Substring(2, 2))
            gUIntValStruc.IntVal(2) = CInt("&H" & txtHARTID.Text.Substring(4, 2))

            ' The HART ID is written before any output 3 setting. If this write fails, none of the
            ' output 3 blocks are sent.
            If Not MDINGN.ModbusWrite(1008, 3, 16, gUInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            Threading.Thread.Sleep(100)
            '  Preform write of Analog Output 3 to PLC memory
            gIntValStruc.IntVal(0) = cbxSourceID3.SelectedIndex
            gIntValStruc.IntVal(1) = cbxMeasurementID3.SelectedIndex
            gIntValStruc.IntVal(3) = cbxManual3.SelectedIndex
            gIntValStruc.IntVal(4) = cboInCalibration3.SelectedIndex

            ' From here the steps follow the same pattern as outputs 1 and 2, using output 3's
            ' block addresses.
            If Not MDINGN.ModbusWrite(82, 5, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            Threading.Thread.Sleep(50)
            gIntValStruc.IntVal(0) = cbxAlarmAction3.SelectedIndex
            ' Output 3 also sends its mode, so this block has two values where the other tabs send
            ' one.
            gIntValStruc.IntVal(1) = cbxMode3.SelectedIndex
            If Not MDINGN.ModbusWrite(88, 2, 16, gInttype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If

            ' A failed text conversion here still leaves the HART ID and the integer blocks
            ' already written, because those calls have completed.
            gRealValStruc.RealVal(0) = txtMinCurrent3.Text
            gRealValStruc.RealVal(1) = txtMaxCurrent3.Text
            gRealValStruc.RealVal(2) = txtMinValue3.Text
            gRealValStruc.RealVal(3) = txtMaxValue3.Text
            gRealValStruc.RealVal(4) = txtManualValue3.Text
            gRealValStruc.RealVal(5) = txtEUMinValue3.Text
            gRealValStruc.RealVal(6) = txtRawMinValue3.Text
            gRealValStruc.RealVal(7) = txtEUMidValue3.Text
            gRealValStruc.RealVal(8) = txtRawMidValue3.Text
            gRealValStruc.RealVal(9) = txtEUMaxValue3.Text
            gRealValStruc.RealVal(10) = txtRawMaxValue3.Text
            Threading.Thread.Sleep(50)
            If Not MDINGN.ModbusWrite(3205, 5, 16, gRealtype, gSwapByte) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Return
            End If
            Cursor = Cursors.Default
        End If

        ' This point is reached only when every write for the selected tab returned True, or when
        ' none of the three tabs matched. In the second case flash is saved without any write. The
        ' result of WriteFlash is not checked.
        Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        Exit Sub
' Errors from the number conversions, the hex parsing or WriteFlash itself all land here. The user
' hears a beep, the cursor is restored and no message is shown.
SubmitError:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub

    Private Sub cbxAlarmAction1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAlarmAction1.SelectedIndexChanged

    End Sub

    Private Sub Label57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label57.Click

    End Sub


    ''' <summary>
    ''' Each time the form is activated, it is restored from minimized or maximized and moved back
    ''' to the left edge.
    ''' </summary>
    Private Sub frmAO_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim p As Point

        WindowState = FormWindowState.Normal
        p = New Point
        p.X = 0
        ' The negative Y moves the form up by the info label's height plus 5 pixels. For example,
        ' a 20-pixel label gives Y = -25.
        p.Y = -(MDINGN.lblinfo.Height + 5)
        Me.Location = p

    End Sub

    ''' <summary>
    ''' MDINGN is refreshed once this form is disposed, so it redraws after the form closes.
    ''' </summary>
    Private Sub frmAO_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    Private Sub frmAO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These defaults match the limits the LostFocus handlers enforce: at least 4 for minimum
        ' current and at most 20 for maximum current.
        txtMinCurrent1.Text = 4
        txtMinCurrent2.Text = 4
        txtMinCurrent3.Text = 4
        txtMaxCurrent1.Text = 20
        txtMaxCurrent2.Text = 20
        txtMaxCurrent3.Text = 20

        gApp = 1

        ' A refresh is attempted only while the port is open. With the port closed, the boxes keep
        ' their defaults.
        If gCommPortOpen Then
            ' Together with the assignment below, this leaves gMSGUpdate False while RefreshOne
            ' runs.
            If gMSGUpdate Then
                gMSGUpdate = False
            End If
            RefreshOne()
            ' If gTextMsg(0) is still Nothing after the refresh, gMSGUpdate is set to True.
            ' Otherwise it stays False.
            If IsNothing(gTextMsg(0)) Then
                gMSGUpdate = True
            Else
            End If
        Else
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Switching tabs calls RefreshOne each time, so edits on a tab that were not submitted can
        ' be replaced by what the refresh loads.
        RefreshOne()

    End Sub

    Private Sub txtMinCurrent1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinCurrent1.LostFocus
        ' Resume Next suppresses the conversion error raised when the text is not a number. The
        ' user gets no message for such text from this handler.
        On Error Resume Next
        ' The text is compared as a number. For example, "3.5" shows the message and resets the
        ' box to 4, while "4" and "12" are left alone.
        If txtMinCurrent1.Text < 4 Then
            MsgBox("Please enter this value >= 4 ")
            txtMinCurrent1.Text = 4
        End If

    End Sub

    Private Sub txtMinCurrent1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinCurrent1.TextChanged

    End Sub

    Private Sub txtMaxCurrent1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxCurrent1.LostFocus
        On Error Resume Next
        ' Only the upper bound is checked here. For example, "21" is reset to 20, while "0" is
        ' left for the minimum check elsewhere.
        If txtMaxCurrent1.Text > 20 Then
            MsgBox("Please enter this value  <= 20")
            txtMaxCurrent1.Text = 20

        End If
    End Sub

    Private Sub txtMaxCurrent1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxCurrent1.TextChanged

    End Sub

    Private Sub txtMinCurrent2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinCurrent2.LostFocus
        ' Same rule as output 1: values below 4 are reset to 4, and non-numeric text raises no
        ' error.
        On Error Resume Next
        If txtMinCurrent2.Text < 4 Then
            MsgBox("Please enter this value >= 4 ")
            txtMinCurrent2.Text = 4
        End If

    End Sub

    Private Sub txtMinCurrent2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinCurrent2.TextChanged

    End Sub

    Private Sub txtMaxCurrent2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxCurrent2.LostFocus
        ' Same rule as output 1: values above 20 are reset to 20.
        On Error Resume Next
        If txtMaxCurrent2.Text > 20 Then
            MsgBox("Please enter this value  <= 20")
            txtMaxCurrent2.Text = 20
        End If
    End Sub

    Private Sub txtMaxCurrent2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxCurrent2.TextChanged

    End Sub

    Private Sub txtMinCurrent3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinCurrent3.LostFocus
        ' Same rule for output 3: values below 4 are reset to 4.
        On Error Resume Next
        If txtMinCurrent3.Text < 4 Then
            MsgBox("Please enter this value >= 4 ")
            txtMinCurrent3.Text = 4
        End If

    End Sub

    Private Sub txtMinCurrent3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinCurrent3.TextChanged

    End Sub

    Private Sub txtMaxCurrent3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxCurrent3.LostFocus
        ' Same rule for output 3: values above 20 are reset to 20.
        On Error Resume Next
        If txtMaxCurrent3.Text > 20 Then
            MsgBox("Please enter this value  <= 20")
            txtMaxCurrent3.Text = 20

        End If
    End Sub

    Private Sub txtMaxCurrent3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxCurrent3.TextChanged

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub


    ''' <summary>
    ''' Each known output type clears the unit list, rebuilds it and then picks a default by setting
    ''' Text. Any earlier unit choice is lost. For a type text not listed below, the list keeps its
    ''' old items, but the box is still enabled.
    ''' </summary>
    Private Sub cboOutputType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOutputType1.SelectedIndexChanged
        cboEU1.Enabled = True
        Select Case cboOutputType1.Text
            Case "Temperature"

                cboEU1.Items.Clear()
                cboEU1.Items.Add("None")
                cboEU1.Items.Add("°C")
                cboEU1.Items.Add("°F")     ' deg F
                cboEU1.Items.Add("°R")
                cboEU1.Items.Add("°K")

                ' Setting Text to an item already in the list makes it the selection. Here °F
                ' becomes the default for temperature.
                cboEU1.Text = "°F"

            Case "Pressure"
                cboEU1.Items.Clear()
                cboEU1.Items.Add("None")
                cboEU1.Items.Add("Psia")
                cboEU1.Items.Add("Psig")     ' PSIG
                cboEU1.Items.Add("Kpa")
                cboEU1.Items.Add("Bar")
                cboEU1.Items.Add("Pascal")
                cboEU1.Text = "Psig"


                ' end pressure

            Case "Flow"
                cboEU1.Items.Clear()
                cboEU1.Items.Add("None")
                cboEU1.Items.Add("US Gallon")
                cboEU1.Items.Add("UK Gallon")
                cboEU1.Items.Add("Cubic cm")
                cboEU1.Items.Add("Cubic metre")
                cboEU1.Items.Add("Cubic inch")
                cboEU1.Items.Add("Cubic feet")
                cboEU1.Items.Add("Cubic yard")
                cboEU1.Items.Add("Custom Units")

                cboEU1.Text = "US Gallon"

                ' end flow

            Case "Density"

                cboEU1.Items.Clear()
                cboEU1.Items.Add("None")
                cboEU1.Items.Add("g/cc")
                cboEU1.Items.Add("lb/US gal")
                cboEU1.Items.Add("lb/UK gal")
                cboEU1.Items.Add("lb/cu ft")
                cboEU1.Items.Add("ston/cu yd")
                cboEU1.Items.Add("lton/cu yd")
                cboEU1.Items.Add("g/l")
                cboEU1.Items.Add("oz/cu in")
                cboEU1.Items.Add("lb/cu in")
                cboEU1.Items.Add("g/cu in")
                cboEU1.Items.Add("lb/cu yd")
                cboEU1.Items.Add("kg/cu m")
                cboEU1.Items.Add("deg API")
                cboEU1.Items.Add("degBaum lt")
                cboEU1.Items.Add("degBaum hv")
                cboEU1.Items.Add("degree Twaddle")
                cboEU1.Text = "g/cc"


            ' The Other list is "Not Used" followed by gTextMsg(0) through gTextMsg(31), 33 items
            ' in all. ComboBox Items.Add rejects Nothing, so these messages must be loaded before
            ' Other is picked.
            Case "Other"
                cboEU1.Enabled = True

                cboEU1.Items.Clear()
                cboEU1.Items.Add("Not Used")
                cboEU1.Items.Add(gTextMsg(0))
                cboEU1.Items.Add(gTextMsg(1))
                cboEU1.Items.Add(gTextMsg(2))
                cboEU1.Items.Add(gTextMsg(3))
                cboEU1.Items.Add(gTextMsg(4))
                cboEU1.Items.Add(gTextMsg(5))
                cboEU1.Items.Add(gTextMsg(6))
                cboEU1.Items.Add(gTextMsg(7))
                cboEU1.Items.Add(gTextMsg(8))
                cboEU1.Items.Add(gTextMsg(9))
                cboEU1.Items.Add(gTextMsg(10))
                cboEU1.Items.Add(gTextMsg(11))
                cboEU1.Items.Add(gTextMsg(12))
                cboEU1.Items.Add(gTextMsg(13))
                cboEU1.Items.Add(gTextMsg(14))
                cboEU1.Items.Add(gTextMsg(15))
                cboEU1.Items.Add(gTextMsg(16))
                cboEU1.Items.Add(gTextMsg(17))
                cboEU1.Items.Add(gTextMsg(18))
                cboEU1.Items.Add(gTextMsg(19))
                cboEU1.Items.Add(gTextMsg(20))
                cboEU1.Items.Add(gTextMsg(21))
                cboEU1.Items.Add(gTextMsg(22))
                cboEU1.Items.Add(gTextMsg(23))
                cboEU1.Items.Add(gTextMsg(24))
                cboEU1.Items.Add(gTextMsg(25))
                cboEU1.Items.Add(gTextMsg(26))
                cboEU1.Items.Add(gTextMsg(27))
                cboEU1.Items.Add(gTextMsg(28))
                cboEU1.Items.Add(gTextMsg(29))
                cboEU1.Items.Add(gTextMsg(30))
                cboEU1.Items.Add(gTextMsg(31))

                ' For output 1, the default is the first loaded message, not "Not Used" as on
                ' output 2.
                cboEU1.Text = gTextMsg(0)
                ' end other
        End Select

    End Sub

    ''' <summary>
    ''' Builds the same unit lists and defaults for output 2 as output 1 does, except for the Other
    ''' default.
    ''' </summary>
    Private Sub cboOutputType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOutputType2.SelectedIndexChanged
        cboEU2.Enabled = True
        Select Case cboOutputType2.Text
            Case "Temperature"

                cboEU2.Items.Clear()
                cboEU2.Items.Add("None")
                cboEU2.Items.Add("°C")
                cboEU2.Items.Add("°F")     ' deg F
                cboEU2.Items.Add("°R")
                cboEU2.Items.Add("°K")
                cboEU2.Text = "°F"

            Case "Pressure"
                cboEU2.Items.Clear()
                cboEU2.Items.Add("None")
                cboEU2.Items.Add("Psia")
                cboEU2.Items.Add("Psig")     ' PSIG
                cboEU2.Items.Add("Kpa")
                cboEU2.Items.Add("Bar")
                cboEU2.Items.Add("Pascal")
                cboEU2.Text = "Psig"


                ' end pressure

            Case "Flow"
                cboEU2.Items.Clear()
                cboEU2.Items.Add("None")
                cboEU2.Items.Add("US Gallon")
                cboEU2.Items.Add("UK Gallon")
                cboEU2.Items.Add("Cubic cm")
                cboEU2.Items.Add("Cubic metre")
                cboEU2.Items.Add("Cubic inch")
                cboEU2.Items.Add("Cubic feet")
                cboEU2.Items.Add("Cubic yard")
                cboEU2.Items.Add("Custom Units")

                cboEU2.Text = "US Gallon"
                ' end flow

            Case "Density"

                cboEU2.Items.Clear()
                cboEU2.Items.Add("None")
                cboEU2.Items.Add("g/cc")
                cboEU2.Items.Add("lb/US gal")
                cboEU2.Items.Add("lb/UK gal")
                cboEU2.Items.Add("lb/cu ft")
                cboEU2.Items.Add("ston/cu yd")
                cboEU2.Items.Add("lton/cu yd")
                cboEU2.Items.Add("g/l")
                cboEU2.Items.Add("oz/cu in")
                cboEU2.Items.Add("lb/cu in")
                cboEU2.Items.Add("g/cu in")
                cboEU2.Items.Add("lb/cu yd")
                cboEU2.Items.Add("kg/cu m")
                cboEU2.Items.Add("deg API")
                cboEU2.Items.Add("degBaum lt")
                cboEU2.Items.Add("degBaum hv")
                cboEU2.Items.Add("degree Twaddle")
                cboEU2.Text = "g/cc"


            ' Output 2 builds the same 33-item Other list from gTextMsg as output 1, so the same
            ' loading rule applies.
            Case "Other"
                cboEU2.Enabled = True

                cboEU2.Items.Clear()
                cboEU2.Items.Add("Not Used")
                cboEU2.Items.Add(gTextMsg(0))
                cboEU2.Items.Add(gTextMsg(1))
                cboEU2.Items.Add(gTextMsg(2))
                cboEU2.Items.Add(gTextMsg(3))
                cboEU2.Items.Add(gTextMsg(4))
                cboEU2.Items.Add(gTextMsg(5))
                cboEU2.Items.Add(gTextMsg(6))
                cboEU2.Items.Add(gTextMsg(7))
                cboEU2.Items.Add(gTextMsg(8))
                cboEU2.Items.Add(gTextMsg(9))
                cboEU2.Items.Add(gTextMsg(10))
                cboEU2.Items.Add(gTextMsg(11))
                cboEU2.Items.Add(gTextMsg(12))
                cboEU2.Items.Add(gTextMsg(13))
                cboEU2.Items.Add(gTextMsg(14))
                cboEU2.Items.Add(gTextMsg(15))
                cboEU2.Items.Add(gTextMsg(16))
                cboEU2.Items.Add(gTextMsg(17))
                cboEU2.Items.Add(gTextMsg(18))
                cboEU2.Items.Add(gTextMsg(19))
                cboEU2.Items.Add(gTextMsg(20))
                cboEU2.Items.Add(gTextMsg(21))
                cboEU2.Items.Add(gTextMsg(22))
                cboEU2.Items.Add(gTextMsg(23))
                cboEU2.Items.Add(gTextMsg(24))
                cboEU2.Items.Add(gTextMsg(25))
                cboEU2.Items.Add(gTextMsg(26))
                cboEU2.Items.Add(gTextMsg(27))
                cboEU2.Items.Add(gTextMsg(28))
                cboEU2.Items.Add(gTextMsg(29))
                cboEU2.Items.Add(gTextMsg(30))
                cboEU2.Items.Add(gTextMsg(31))

                ' For output 2, Other defaults to "Not Used" rather than the first loaded message.
                cboEU2.Text = "Not Used"
                ' end other
        End Select

    End Sub

End Class
