' Lets the user choose a serial port or a TCP/IP link, save those settings, open or close the
' connection, and test it with Modbus reads and writes through MDINGN. The LostFocus and change
' handlers copy each setting into shared globals such as gPort, gBaudrate, gIPAddress and
' gTimeoutsec. ckPort_Click saves the settings to My.Settings and connects. It then runs
' RefreshOneA and ReadApplication, reads register 4457, and opens either frmWizard or frmAPP1. The
' test and write buttons pass values through the shared gRealValStruc and gIntValStruc buffers.
' ModbusRead results are read from those buffers, and btnWrite_Click fills them before calling
' ModbusWrite.
Partial Public Class frmPCSetup
    Inherits System.Windows.Forms.Form

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim regtype As Byte
        Dim datatype As Byte
        ' Index 0 uses regtype 0 and shows results from the real-value buffer. Index 1 uses
        ' regtype 2 and any other index uses 5; both of these show results from the integer
        ' buffer.
        If cboDataType.SelectedIndex = 0 Then
            regtype = 0
            datatype = 0
        ElseIf cboDataType.SelectedIndex = 1 Then
            regtype = 2
            datatype = 0
        Else
            datatype = 1
            regtype = 5
        End If

        ' Start address and count are passed as the raw text box strings. If the read fails,
        ' nothing is logged or shown and only the cursor is restored.
        If MDINGN.ModbusRead(txtStartAddress.Text, txtCount.Text, 3, regtype, gSwapByte) = True Then
            ' The shared send and receive hex strings are logged after the call, so the log shows
            ' whatever ModbusRead left in them for this request.
            WriteMessage(Date.Now & " -> " & gSendHexString)
            WriteMessage(Date.Now & " -> " & gRecvHexString)
            ' Only the first three values are shown, whatever count was requested.
            If cboDataType.SelectedIndex = 0 Then
                txtD1.Text = gRealValStruc.RealVal(0)
                txtD2.Text = gRealValStruc.RealVal(1)
                txtD3.Text = gRealValStruc.RealVal(2)


            Else
                txtD1.Text = gIntValStruc.IntVal(0)
                txtD2.Text = gIntValStruc.IntVal(1)
                txtD3.Text = gIntValStruc.IntVal(2)

            End If

        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default


    End Sub

    Private Sub txtPCId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPCId.TextChanged
        ' This runs on every keystroke. Val reads leading digits and gives 0 for text that does
        ' not start with a number, so "12x" gives 12 and "abc" gives 0.
        gUnitAddress = Val(txtPCId.Text)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtStatus.Clear()

    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim regtype As Byte
        Dim datatype As Byte
        ' Writing uses only two cases: index 0 sends reals with regtype 0, and every other index
        ' sends integers with regtype 2. All five boxes are copied whatever the count, and
        ' non-numeric text fails the implicit conversion into the buffer.
        If cboDataType.SelectedIndex = 0 Then

            regtype = 0
            datatype = 0
            gRealValStruc.RealVal(0) = txtD1.Text
            gRealValStruc.RealVal(1) = txtD2.Text
            gRealValStruc.RealVal(2) = txtD3.Text
            gRealValStruc.RealVal(3) = txtD4.Text
            gRealValStruc.RealVal(4) = txtD5.Text

        Else
            datatype = 5
            regtype = 2
            gIntValStruc.IntVal(0) = txtD1.Text
            gIntValStruc.IntVal(1) = txtD2.Text
            gIntValStruc.IntVal(2) = txtD3.Text
            gIntValStruc.IntVal(3) = txtD4.Text
            gIntValStruc.IntVal(4) = txtD5.Text

        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The result of ModbusWrite is ignored, and no log entry is written for a write.
        MDINGN.ModbusWrite(txtStartAddress.Text, txtCount.Text, 16, regtype, gSwapByte)
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub


    ''' <summary>
    ''' These handlers copy each serial setting into its global only when focus leaves the box. The
    ''' TCP/IP branch of ckPort_Click copies them all again; the serial branch does not.
    ''' </summary>
    Private Sub cboPCBaudrate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPCBaudrate.LostFocus
        gBaudrate = cboPCBaudrate.Text
    End Sub

    Private Sub cboPCParity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPCParity.LostFocus
        gParity = cboPCParity.Text
    End Sub

    Private Sub cboPCPort_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPCPort.LostFocus
        gPort = cboPCPort.Text
    End Sub

    Private Sub cboPCDataBits_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPCDataBits.LostFocus
        gDatabits = cboPCDataBits.Text
    End Sub

    Private Sub cboPCStopBits_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPCStopBits.LostFocus
        gStopbits = cboPCStopBits.Text

    End Sub

    ''' <summary>
    ''' When checked, this saves the settings and connects; when unchecked, it closes the port.
    ''' Every retry loop here allows three attempts in total, counted in gTryOut.
    ''' </summary>
    Private Sub ckPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPort.Click
        Dim strPasswordMode As String = ""
        gTxFrameCount = 0
        gRxFrameCount = 0

        ' Any settings assignment that fails, such as non-numeric timeout text, is skipped without
        ' a message. This error mode stays in effect for the rest of the procedure.
        On Error Resume Next

        My.Settings.PCName = txtName.Text
        My.Settings.PCUnitID = txtPCId.Text
        ' The combo boxes are saved by position, not text, so a saved index refers to whatever
        ' item sits at that position in the list.
        My.Settings.PCPort = cboPCPort.SelectedIndex
        My.Settings.PCBaudrate = cboPCBaudrate.SelectedIndex
        My.Settings.PCParity = cboPCParity.SelectedIndex
        My.Settings.PCDataBits = cboPCDataBits.SelectedIndex
        My.Settings.PCStopBits = cboPCStopBits.SelectedIndex
        My.Settings.PCTimeOut = txtTimeout.Text
        My.Settings.IPPort = txtIPPort.Text
        My.Settings.IPAddress = mtxtIPAddress.Text
        My.Settings.Save()
        'CommPort Selection
        If ckPort.Checked Then

            ' Any port text other than "TCP/IP" is treated as a serial port.
            If cboPCPort.Text <> "TCP/IP" Then

                CommPortSetup()
                Log("Open comm port")

                'Disable controls
                ckPort.Enabled = False
                btnDisconnect.Enabled = True
                gConnectType = 0

                On Error Resume Next
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                gTryOut = 0
' gTryOut starts at 0 and rises by one per failed read, and a retry happens while it is below 3.
' For example, fail, fail, fail reaches 3 and shows "Communication Fail!!!".
recheck:
                If MDINGN.ModbusRead(201, 1, 4, gInttype, gSwapByte) Then

                    ' A value outside 0–3 leaves strPasswordMode empty, so the status label ends
                    ' after the colon.
                    Select Case gIntValStruc.IntVal(0)
                        Case 0
                            strPasswordMode = "DISPLAYLIST"
                        Case 1
                            strPasswordMode = "OPERATORS"
                        Case 2
                            strPasswordMode = "TECHNICIANS"
                        Case 3
                            strPasswordMode = "ENGINEERS"
                    End Select
                    MDINGN.slbPasswordMode.Text = " Password Mode : " & strPasswordMode

                    lblWait.Visible = True
                    ProgressBar1.Value = 10
                    Threading.Thread.Sleep(50)

                    RefreshOneA()
                    Threading.Thread.Sleep(50)

                    ReadApplication()

                    Threading.Thread.Sleep(50)

                    ' This form closes before register 4457 is read, so the wizard or application
                    ' form opens after this form is already closed.
                    Me.Close()


                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    ' The counter is reset so the register 4457 read gets its own three attempts,
                    ' separate from the register 201 attempts.
                    gTryOut = 0
checkFirstLaunch:

                    ' A value of zero or less opens frmWizard as an MDI child, and any positive
                    ' value opens frmAPP1. For example, 0 opens the wizard and 1.5 opens frmAPP1.
                    If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                        If gRealValStruc.RealVal(0) <= 0 Then

                            frmWizard.MdiParent = MDINGN
                            frmWizard.Show()
                        Else


                            frmAPP1.MdiParent = MDINGN
                            frmAPP1.Show()
                        End If
                    Else
                        Threading.Thread.Sleep(100)
                        gTryOut = gTryOut + 1
                        If gTryOut < 3 Then
                            GoTo checkFirstLaunch
                        Else
                            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            gTryOut = 0
                            MsgBox("Communication Fail!!!")

                            ckPort.Checked = False
                            ckPort.Enabled = True
                            btnDisconnect.Enabled = False
                            Exit Sub
                        End If
                    End If

                    Me.Cursor = System.Windows.Forms.Cursors.Default
                Else
                    Threading.Thread.Sleep(100)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo recheck
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        gTryOut = 0
                        MsgBox("Communication Fail!!!")

                        ckPort.Checked = False
                        ckPort.Enabled = True
                        btnDisconnect.Enabled = False
                        Exit Sub
                    End If
                End If
            Else
                ' This branch copies every setting into its global, so values typed without
                ' leaving the box still apply.
                gBaudrate = cboPCBaudrate.Text
                gParity = cboPCParity.Text
                gPort = cboPCPort.Text
                gDatabits = cboPCDataBits.Text
                gStopbits = cboPCStopBits.Text
                gIPAddress = mtxtIPAddress.Text
                gIPPort = txtIPPort.Text

                ckPort.Enabled = False
                btnDisconnect.Enabled = True
                gConnectType = Ethernet

                ' If EthernetConnect fails, the buttons are restored and no message is shown here.
                If MDINGN.EthernetConnect = False Then
                    ckPort.Checked = False
                    ckPort.Enabled = True
                    btnDisconnect.Enabled = False
                    Exit Sub
                End If
                MDINGN.WriteMessage(gIPAddress & " is Connected")
                MDINGN.WriteMessage("Port opened at " & Date.Now)
                MDINGN.slblPort.Text = "Port Open: " & mtxtIPAddress.Text & ":" & txtIPPort.Text
                ckPort.Checked = True
                gCommPortOpen = True
                Log(gIPAddress & " is Connected")

                lblWait.Visible = True
                ProgressBar1.Value = 10
                Threading.Thread.Sleep(100)

                RefreshOneA()
                ' Checking btnDisconnect after each step stops the sequence if that button has
                ' been disabled in the meantime. Every failure path here leaves it disabled.
                If btnDisconnect.Enabled = False Then Exit Sub
                Threading.Thread.Sleep(100)

                ReadApplication()
                If btnDisconnect.Enabled = False Then Exit Sub

                Threading.Thread.Sleep(100)

                gTryOut = 0
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Threading.Thread.Sleep(100)
' This branch waits 200 ms between attempts and closes the form only after a successful read.
checkFirstLaunch1:

                If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then

                    Me.Close()
                    Threading.Thread.Sleep(200)

                    If gRealValStruc.RealVal(0) <= 0 Then


                        frmWizard.MdiParent = MDINGN
                        frmWizard.Show()
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Else


                        frmAPP1.MdiParent = MDINGN
                        frmAPP1.Show()
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                    End If


                Else
                    Threading.Thread.Sleep(200)
                    gTryOut = gTryOut + 1
                    If gTryOut < 3 Then
                        GoTo checkFirstLaunch1
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        gTryOut = 0
                        MsgBox("Communication Fail!!!")


                        ckPort.Checked = False
                        ckPort.Enabled = True
                        btnDisconnect.Enabled = False
                        Exit Sub
                    End If
                End If

                Me.Cursor = System.Windows.Forms.Cursors.Default

            End If
        Else 'Close COMM Port

            ' Only MySerialPort is closed on this path. Errors from Close are skipped, so the
            ' controls and gCommPortOpen still reset.
            On Error Resume Next
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ckPort.Checked = False
            MDINGN.MySerialPort.Close()
            WriteMessage("Port Closed at " & Date.Now)
            ' In debug mode the status box is recoloured and a timestamped entry is added in
            ' MDINGN.
            If gDebugFlag = True Then

                txtStatus.ForeColor = Color.DarkSeaGreen
                MDINGN.WriteMessage(Date.Now & "-> " & "Port Closed")
            End If
            gCommPortOpen = False
            MDINGN.slblPort.Text = "No Comm Port Open"
            ckPort.Checked = False
            ckPort.Enabled = True
            btnDisconnect.Enabled = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' On every activation the form is restored and moved to the left edge, above the client
    ''' origin. For example, with lblinfo 20 px high, Y is -25.
    ''' </summary>
    Private Sub frmPCSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim cf As New System.Drawing.Point
        cf.X = 0
        cf.Y = 0 - MDINGN.lblinfo.Height - 5
        Me.Location = cf

    End Sub

    Private Sub frmPCSetup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        MDINGN.Refresh()

    End Sub

    ''' <summary>
    ''' gApp is set to 1 whenever this form loads.
    ''' </summary>
    Private Sub frmPCSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MDINGN.ToolTip1.SetToolTip(ListView1, "Double Click Name to select setup")
        MDINGN.lblinfo.Text = "Local PC Communication Setup"

        gApp = 1
    End Sub


    ''' <summary>
    ''' Port names are sorted as plain strings, so "COM10" comes before "COM2", and the first sorted
    ''' name becomes the default. With no ports, PortNames is empty and reading element 0 raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub LoadValues1()

        MDINGN.SetPortNameValues(cboPCPort)
        Dim PortNames(cboPCPort.Items.Count - 1) As String
        For i = 0 To (cboPCPort.Items.Count - 1)
            PortNames(i) = cboPCPort.Items.Item(i)
        Next
        System.Array.Sort(PortNames)
        cboPCPort.Items.Clear()
        For i = 0 To PortNames.Length - 1
            cboPCPort.Items.Add(PortNames(i))
        Next
        cboPCPort.Text = PortNames(0)


        MDINGN.SetParityValues(cboPCParity)
    End Sub

    ''' <summary>
    ''' Changing the port always overwrites the timeout: 2 s for TCP/IP and 8 s for serial, which
    ''' sets CommTimer to 2000 or 8000 ms. Only the serial branch re-enables txtTimeout.
    ''' </summary>
    Private Sub cboPCPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPCPort.SelectedIndexChanged
        If cboPCPort.Text = "TCP/IP" Then
            gConnectType = Ethernet
            panIP.Enabled = True
            cboPCBaudrate.Enabled = False
            cboPCParity.Enabled = False
            cboPCDataBits.Enabled = False
            cboPCStopBits.Enabled = False
            gIPPort = txtIPPort.Text
            txtTimeout.Text = 2
            gTimeoutsec = 2
        Else
            gConnectType = 0
            panIP.Enabled = False
            cboPCBaudrate.Enabled = True
            cboPCParity.Enabled = True
            cboPCDataBits.Enabled = True
            cboPCStopBits.Enabled = True
            gTimeoutsec = 8
            txtTimeout.Text = gTimeoutsec
            txtTimeout.Enabled = True

        End If

        MDINGN.CommTimer.Interval = gTimeoutsec * 1000
    End Sub

    Private Function IPParse(ByVal strIP As String) As String


        Dim AllParts() As String = New String(3) {}
        AllParts = strIP.Split(".")
        IPParse = CStr((CInt(AllParts(0)))) & "." & CStr((CInt(AllParts(1)))) & "." & CStr((CInt(AllParts(2)))) & "." & CStr((CInt(AllParts(3))))
    End Function


    Private Sub mtxtIPAddress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtIPAddress.LostFocus
        gIPAddress = mtxtIPAddress.Text
    End Sub

    Private Sub txtIPPort_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIPPort.LostFocus
        gIPPort = txtIPPort.Text
    End Sub

    Private Sub txtTimeout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.LostFocus
        ' AndAlso keeps CInt from running on non-numeric text. CInt rounds, so "0.4" becomes 0 and
        ' falls back.
        If IsNumeric(txtTimeout.Text) AndAlso CInt(txtTimeout.Text) > 0 Then

            ' A valid entry such as 3 sets CommTimer to 3000 ms.
            gTimeoutsec = txtTimeout.Text
            MDINGN.CommTimer.Interval = gTimeoutsec * 1000
        Else
            ' Non-numeric input, or input that rounds to zero or less, falls back to 8 seconds, an
            ' 8000 ms timer interval.
            txtTimeout.Text = 8
            gTimeoutsec = txtTimeout.Text
            MDINGN.CommTimer.Interval = gTimeoutsec * 1000

        End If
    End Sub

End Class
