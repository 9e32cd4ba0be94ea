' Runs the communication side of the main MDI window. Menu and toolbar handlers dispose the active
' child form before showing another one, and other routines send hex-string frames to a device
' over a serial port or a TCP client, logging progress to txtStatus. Replies come either through
' the serial DataReceived event or through EthernetWrite's polling loop. Both paths count received
' bytes in gTempRxcount against the expected gRxCount, fill gRecvHexString, and set WritedDoneFlag
' to ReadOK when the reply is complete; a first chunk whose second byte has bit &H80 set counts as
' a complete short reply at once. The password and flash routines call ModbusRead and ModbusWrite
' with retries, saving gApp before and restoring it after. The serial handler never resets
' gTempRxcount or gRecvHexString, so both must be zero and empty when a serial exchange starts.
Imports System.Threading
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Net.Sockets
Imports Nini.Config
Imports System.IO

Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Although the name says Search, this handles the Debug menu item and opens frmCommDebug after
    ''' disposing whatever child form is active.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugToolStripMenuItem.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        frmCommDebug.MdiParent = Me
        frmCommDebug.Show()
    End Sub

    Private Sub tbPCComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPCComm.Click, ToolStripPCSetup.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        ' Both flags are cleared before the new child opens; CheckPassword and CheckEngPassword
        ' skip their device reads while gRefresh is True, so leaving it set would block them.
        gModbusActive = False
        gRefresh = False

        frmPCSetup.MdiParent = Me
        frmPCSetup.Show()

    End Sub

    Public Sub WriteMessage(ByVal message As String)
        ' Any error while updating the log is ignored, so a logging call cannot abort the routine
        ' that made it.
        On Error Resume Next
        ' The log is wiped rather than trimmed once it passes 2000 characters; for example, at
        ' 2010 characters the next message starts in an empty box.
        If Me.txtStatus.Text.Length > 2000 Then
            Me.txtStatus.Clear()
        End If

        Me.txtStatus.Text &= message & vbCrLf
        ' Moving the caret to the end and scrolling to it keeps the newest line in view.
        Me.txtStatus.SelectionStart = Me.txtStatus.Text.Length
        Me.txtStatus.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Each event reads only the bytes buffered so far, so one reply may arrive over several
    ''' events. SerialPort raises this event on a secondary thread, so the globals set here are
    ''' shared with UI-thread code without any locking.
    ''' </summary>
    Private Sub MySerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles MySerialPort.DataReceived
        Dim n As Integer
        n = MySerialPort.BytesToRead
        ' When BytesToRead is 0 the upper bound is -1, which VB accepts as an empty array, so the
        ' read and the count both add nothing.
        Dim comBuffer(n - 1) As Byte

        ' Any incoming data marks the link as open.
        gCommPortOpen = True

        MySerialPort.Read(comBuffer, 0, n)
        ' While gFlashFlag is set, the short-reply shortcut is skipped and every chunk is simply
        ' accumulated.
        If Not gFlashFlag Then
            If (gTempRxcount = 0) And (n > 1) Then 'first time read 2 bytes
                ' A first chunk from this unit whose second byte has &H80 set is taken as complete
                ' without waiting for gRxCount bytes.
                If (comBuffer(0) = gUnitAddress) And ((comBuffer(1) And &H80) <> 0) Then
                    ' This replaces gRecvHexString instead of appending to it. The length 3n − 1
                    ' (14 for n = 5) is the size of n two-digit hex bytes with single separators
                    ' and no trailing one.
                    gRecvHexString = ByteToHex(comBuffer).Substring(0, n * 2 + n - 1)
                    WritedDoneFlag = ReadOK
                    gTimeout = True
                    ' Both buffers are emptied after a complete reply, so stray bytes cannot be
                    ' counted toward the next exchange.
                    MySerialPort.DiscardInBuffer()
                    MySerialPort.DiscardOutBuffer()
                    Exit Sub
                End If
            End If
        End If

        gTempRxcount += n
        gRecvHexString &= ByteToHex(comBuffer)
        ' Completion is decided by byte count alone, compared against gRxCount.
        If gRxCount = gTempRxcount Then
            WritedDoneFlag = ReadOK
            MySerialPort.DiscardInBuffer()
            MySerialPort.DiscardOutBuffer()
        End If
    End Sub

    'VARIOUS FUNCTIONS BELOW to SetUp Comm Port

    Public Sub SetStopBitValues(ByVal [obj] As Object)
        Dim s As String
        ' obj must be a ComboBox or DirectCast throws; the items are the StopBits names in enum
        ' order.
        For Each s In [System].Enum.GetNames(GetType([System].IO.Ports.StopBits))
            DirectCast([obj], ComboBox).Items.Add(s)
        Next
    End Sub

    Public Sub SetPortNameValues(ByVal [obj] As Object)
        Dim s As String
        ' The ports the system reports come first and "TCP/IP" is always added last. tbFlash_Click
        ' therefore reads a count of 1 as meaning no serial port exists.
        For Each s In SerialPort.GetPortNames()
            CType([obj], ComboBox).Items.Add(s)
        Next
        CType([obj], ComboBox).Items.Add("TCP/IP")
    End Sub

    Public Sub SetParityValues(ByVal [obj] As Object)
        Dim s As String
        ' obj must be convertible to ComboBox; the items are the Parity names in enum order.
        For Each s In [System].Enum.GetNames(GetType([System].IO.Ports.Parity))
            CType([obj], ComboBox).Items.Add(s)
        Next
    End Sub


    Public Sub WriteData(ByVal msg As String)
        Dim newMsg As Byte()
        ' The message is converted from hex first, but the bytes are sent only when write is True.
        ' Otherwise the original string goes out as text through the port's encoding, and
        ' gSendFlag is left unchanged.
        newMsg = HexToByte(msg)
        If (write = False) Then
            MySerialPort.Write(msg)
            Exit Sub
        End If
        ' The error handler is set up only after the text branch, so an exception from the text
        ' write at the top is not caught here.
        On Error GoTo ErrHandler
        MySerialPort.Write(newMsg, 0, newMsg.Length)
        gSendFlag = True
        Exit Sub
ErrHandler:
        ' Any failure of the byte write is reported as a timeout and the status bar is changed to
        ' say no port is open; the log line appears only in debug mode.
        gErrDesc = "Time Out"
        slbComStatus.Text = "Comm Status: " & gErrDesc
        slblPort.Text = "No Comm Port Open"
        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkSeaGreen
            WriteMessage(CStr(Date.Now) & " -> " & gErrDesc)
        End If
    End Sub

    Private Sub tslblEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tslblEnable.Click
        ' The toggle compares the label's exact text, and DebugMenuItem_Click writes the same two
        ' strings, so the label, panel, menu check and gDebugFlag stay in step only while the
        ' strings match.
        If tslblEnable.Text = "View Protocol: No" Then
            tslblEnable.Text = "View Protocol: Yes"
            panDebug.Visible = True
            DebugMenuItem.Checked = True
            gDebugFlag = True
        Else
            tslblEnable.Text = "View Protocol: No"
            panDebug.Visible = False
            DebugMenuItem.Checked = False
            gDebugFlag = False
        End If

    End Sub

    Private Sub txtStatus_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStatus.MouseDoubleClick
        txtStatus.Clear()
    End Sub

    Private Sub txtStatus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatus.TextChanged

    End Sub

    Private Sub MDINGN_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The TCP client is closed before End runs, because End stops the process at once and
        ' closing the main window ends the whole application.
        If clientSocket IsNot Nothing Then
            clientSocket.Close()
        End If
        clientSocket = Nothing
        End

    End Sub

    Private Sub MDINGN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TreeView1.ExpandAll()
        ' Removing child 3 first shifts the later siblings down, so Nodes.Item(5) on the next line
        ' is the child that had index 6 before this removal.
        TreeView1.Nodes.Item(0).Nodes.Item(3).Remove()
        TreeView1.Nodes.Item(0).Nodes.Item(5).Nodes.Item(2).Remove()

        tbRunTop.Image = ToolBoxImageList.Images.Item(0)
        gIPAddress = "192168000001"

        gErrDesc = String.Empty
        gMSGUpdate = True

        Dim control As Control
        ' The MDI background is a separate MdiClient control inside Controls, so the form's own
        ' BackColor does not reach it unless it is copied across here.
        For Each control In Me.Controls
            If TypeOf (control) Is MdiClient Then
                control.BackColor = Me.BackColor
            End If
        Next


        ' The PC setup form is the first child shown at startup.
        frmPCSetup.MdiParent = Me
        frmPCSetup.Show()


    End Sub

    Private Sub tstest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCalibrate.Click, ToolStripCalibration.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        ' As in the other form switches, Modbus activity and refresh are turned off before the
        ' calibration form opens.
        gModbusActive = False

        gRefresh = False

        frmCalibrate.MdiParent = Me
        frmCalibrate.Show()


    End Sub

    Private Sub TreeViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeViewToolStripMenuItem.Click
        TreeView1.Visible = TreeViewToolStripMenuItem.Checked
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        PrintForm1.Print()
    End Sub

    Private Sub DebugMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugMenuItem.Click
        ' This is the reverse of tslblEnable_Click: the menu's check state drives the panel, and
        ' the panel's visibility then sets gDebugFlag and the label text.
        panDebug.Visible = DebugMenuItem.Checked
        If panDebug.Visible = True Then
            gDebugFlag = True
            tslblEnable.Text = "View Protocol: Yes"
        Else
            gDebugFlag = False
            tslblEnable.Text = "View Protocol: No"
        End If

    End Sub

    Private Sub tbFileConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFileConfig.Click, ToolStripConfiguration.Click
        gModbusActive = False
        gRefresh = False
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If

        frmFileConfig.MdiParent = Me
        frmFileConfig.Show()
    End Sub


    Private Sub tbTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTest.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If

        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub tbtest1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtest1.Click

    End Sub


    Private Sub RunTopTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunTopTimer.Tick

    End Sub

    Private Sub runtop()
        ' mII cycles through 0 to 7 across eight images; at 7 it steps to 8 and wraps to 0. A
        ' forced collection follows every frame.
        mII = mII + 1
        If mII = 8 Then mII = 0

        tbRunTop.Image = ToolBoxImageList.Images.Item(mII)
        Call GC.Collect()

    End Sub

    ''' <summary>
    ''' Sends the hex frame over TCP and waits on the UI thread until the reply completes, a short
    ''' reply arrives, or retries run out. It returns True only for a completed reply and False when
    ''' the first connect fails.
    ''' </summary>
    Public Function EthernetWrite(ByVal str1 As String) As Boolean
        Dim realread, count As Integer
        ' The receive buffer holds exactly gRxCount bytes, so gRxCount must be set before the
        ' call; each read is limited to the space still left in it.
        Dim test(gRxCount - 1) As Byte
        Dim sendByte() As Byte
        Dim ns As System.Net.Sockets.NetworkStream
        If Not EthernetConnect() Then Exit Function
        ns = clientSocket.GetStream()
        sendByte = HexToByte(str1)
        EthernetWrite = False

        'send data, then wait receive data
        Try
            ' One counter covers every kind of failure: socket not writable, disconnected, or
            ' timed out. The third failure of any mix ends the call with False, so a frame is sent
            ' at most three times.
            count = 0
            Do
                If ns.CanWrite = True Then
                    If clientSocket.Connected Then
                        ns.Write(sendByte, 0, sendByte.Length)
                        ns.Flush()
                    Else     'if tcp is disconnected, try to reconnect
                        count += 1
                        If count >= 3 Then
                            Me.Cursor = Cursors.Default
                            Exit Function
                        End If
                        If gDebugFlag Then
                            txtStatus.ForeColor = Color.DarkSeaGreen
                            WriteMessage(Date.Now & "-> Resend:" & str1)
                        End If
                        ' After reconnecting, Continue Do restarts the loop and resends the same
                        ' bytes on the new stream.
                        If Not EthernetConnect() Then Exit Function
                        ns = clientSocket.GetStream()
                        Continue Do ' retry again after reconnect
                    End If
                Else     'If can't write, try to re-connect
                    count += 1
                    If count >= 3 Then
                        Me.Cursor = Cursors.Default
                        Exit Function
                    End If
                    If gDebugFlag Then
                        txtStatus.ForeColor = Color.DarkSeaGreen
                        WriteMessage(Date.Now & "-> Resend:" & str1)
                    End If
                    If Not EthernetConnect() Then Exit Function
                    ns = clientSocket.GetStream()
                    Continue Do ' retry again after reconnect
                End If

                gSendFlag = True
                Dim br As New BinaryReader(CType(ns, IO.Stream))

                ' Unlike the serial path, this routine clears the receive count and hex string
                ' itself before each wait.
                gTempRxcount = 0
                gRecvHexString = ""

                If gDebugFlag Then
                    txtStatus.ForeColor = Color.DarkSeaGreen
                    WriteMessage(Date.Now & "-> Waiting response...")
                End If
                gTimeout = False
                ' gTimeoutsec is in seconds and the timer interval is in milliseconds; for
                ' example, 3 becomes 3000.
                CommTimer.Interval = gTimeoutsec * 1000
                CommTimer.Enabled = True
                Dim startT As Date = DateTime.Now
                If ns.CanRead Then
                    ' Busy-waits on the UI thread. DoEvents lets queued window messages, including
                    ' CommTimer ticks, run during the wait. The loop leaves only on data, a
                    ' disconnect, or gTimeout becoming True. A reply that comes in parts waits here again
                    ' for the rest.
waitreply:
                    While Not ns.DataAvailable
                        ' A socket that drops while waiting is closed and discarded, and the call
                        ' returns False without a retry.
                        If Not clientSocket.Connected Then 'dis-able client, then wait timeout output
                            clientSocket.Close()
                            clientSocket = Nothing
                            Me.Cursor = Cursors.Default
                            Exit Function
                        End If
                        System.Windows.Forms.Application.DoEvents() '--for UDP/TCP
                        If ns.DataAvailable = True Then
                            GoTo readstream
                        End If

                        ' As in ModbusRead, the elapsed time sets gTimeout too: an exchange started by a timer
                        ' during DoEvents stops CommTimer when it ends.
                        If DateTime.Now.Subtract(startT).TotalSeconds > gTimeoutsec Then gTimeout = True
                        If gTimeout Then        'timeout
                            CommTimer.Enabled = False
                            If gDebugFlag Then
                                txtStatus.ForeColor = Color.DarkSeaGreen
                                WriteMessage(Date.Now & "-> Timeout...")
                            End If

                            Me.Cursor = Cursors.Default
                            count += 1
                            If count >= 3 Then
                                Me.Cursor = Cursors.Default
                                clientSocket.Close()    'if timeout then close client socket
                                clientSocket = Nothing
                                Exit Function
                            End If

                            Me.Cursor = Cursors.Default
                            ' On a timeout the socket is rebuilt and, through Continue Do, the
                            ' whole frame is written again.
                            clientSocket.Close()    'retry connection
                            clientSocket = Nothing
                            If Not EthernetConnect() Then Exit Function
                            ns = clientSocket.GetStream()
                            Continue Do '-- retry
                        End If
                    End While

readstream:
                    ' Each read lands in the unfilled part of test starting at gTempRxcount, so
                    ' the chunks line up in order. For example, with gRxCount = 8 and 3 bytes
                    ' already in, the next read takes at most 5 bytes at offset 3.
                    realread = ns.Read(test, gTempRxcount, test.Length - gTempRxcount)
                    ' Unlike the serial handler, the short-reply test here does not check the unit
                    ' address in byte 0.
                    If (gTempRxcount = 0) And (realread > 1) Then
                        If (test(1) And &H80) <> 0 Then
                            gRecvHexString = ByteToHex(test).Substring(0, realread * 2 + realread - 1)
                            WritedDoneFlag = ReadOK
                            EthernetWrite = True

                            Me.Cursor = Cursors.Default

                            Exit Function
                        End If
                    End If

                    ' A read of 0 bytes skips this block and leads to Exit Do, so the function
                    ' returns False; it does the same when the stream cannot be read.
                    If Not (realread = 0) Then
                        gTempRxcount += realread
                        ' The hex string is rebuilt from the whole buffer every time, so until the
                        ' reply completes it also includes the still-zero bytes at the end.
                        gRecvHexString = ByteToHex(test)
                        ' Complete once gRxCount bytes are in; each read fills only the rest of the
                        ' buffer, so a reply never runs past it.
                        If (gRxCount <= gTempRxcount) Then
                            WritedDoneFlag = ReadOK
                            EthernetWrite = True

                            Me.Cursor = Cursors.Default

                            Exit Function
                        End If
                        ' Going back to waitreply does not resend and does not reset startT, so
                        ' the timeout covers the whole reply rather than each chunk.
                        GoTo waitreply
                    End If
                End If
                Exit Do

            Loop
        Catch ex As Exception
            ' Any exception drops the socket so the next call reconnects from scratch; the
            ' function result stays False.
            Me.Cursor = Cursors.Default

            If gDebugFlag Then
                txtStatus.ForeColor = Color.DarkSeaGreen
                WriteMessage(Date.Now & "-> " & ex.ToString)
            End If

            clientSocket.Close()
            clientSocket = Nothing

        End Try
    End Function

    ''' <summary>
    ''' This variant always closes the old client before making a new one, does not pause, and
    ''' ignores gTcpIPDisconneted; otherwise it connects the same way as EthernetConnect.
    ''' </summary>
    Private Function EthernetConnect0807() As Boolean
        Try
            If (clientSocket Is Nothing) Then
                clientSocket = New System.Net.Sockets.TcpClient()
            End If

            If Not clientSocket.Connected Then
                clientSocket.Close()
                clientSocket = Nothing
                clientSocket = New System.Net.Sockets.TcpClient()
                clientSocket.Connect(IPParse(gIPAddress), gIPPort)
                gCommPortOpen = True
            Else
                gCommPortOpen = True
            End If
            Return True
        Catch ex As SocketException
            WriteMessage("SocketException: " & ex.Message)
            clientSocket.Close()
            clientSocket = Nothing
            Return False
        Finally
        End Try

    End Function

    Public Function EthernetConnect() As Boolean
        ' A pending disconnect request is consumed here: the client is closed and the function
        ' returns its default False, so one connect attempt fails on purpose.
        If gTcpIPDisconneted Then
            gTcpIPDisconneted = False
            clientSocket.Close()
            clientSocket = Nothing
            Exit Function
        End If

        Try
            If (clientSocket Is Nothing) Then
                clientSocket = New System.Net.Sockets.TcpClient()
            End If

            ' Connecting waits 200 ms and then blocks the UI thread until Connect succeeds or
            ' throws a SocketException, which is logged before False is returned.
            If Not clientSocket.Connected Then
                Thread.Sleep(200)
                clientSocket = New System.Net.Sockets.TcpClient()
                clientSocket.Connect(IPParse(gIPAddress), gIPPort)
                gCommPortOpen = True
            Else
                gCommPortOpen = True
            End If
            Return True
        Catch ex As SocketException
            WriteMessage("SocketException: " & ex.Message)
            WriteMessage("Unable to connect,Time out...")
            clientSocket.Close()
            clientSocket = Nothing
            Return False
        Finally
        End Try

    End Function

    Private Function IPParse(ByVal strIP As String) As String

        Dim ipParsed(3) As String

        ' Split replaces the four-slot array declared above with one sized by the number of dots.
        ipParsed = strIP.Split("."c)

        Dim strParsed As String = CInt(ipParsed(0)) & "." & CInt(ipParsed(1)) & "." & CInt(ipParsed(2)) & "." & CInt(ipParsed(3))

        Return strParsed

    End Function


    Private Sub tbPasswordMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPasswordMode.Click, ToolStripPassword.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        ' As in the other form switches, Modbus activity and refresh are turned off before the
        ' password form opens.
        gModbusActive = False
        gRefresh = False

        frmCheckPWD.MdiParent = Me
        frmCheckPWD.Show()

    End Sub


    Private Sub TimerPasswordMode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPasswordMode.Tick
    End Sub

    Private Sub CheckPassword()
        On Error Resume Next
        Dim s As String
        s = ""
        ' Nothing is read while the link is closed or a refresh is running.
        If Not gCommPortOpen Then Exit Sub
        If gRefresh Then Exit Sub
        If ModbusRead(201, 1, 4, gInttype, gSwapByte) Then
            ' Values 0 to 3 map to the four level names; any other value leaves s empty, so the
            ' label shows no level name.
            Select Case gIntValStruc.IntVal(0)
                Case 0
                    s = "DISPLAYLIST"
                Case 1
                    s = "OPERATORS"
                Case 2
                    s = "TECHNICIANS"
                Case 3
                    s = "ENGINEERS"
            End Select
            slbPasswordMode.Text = " Password Mode : " & s
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the device already reports level 3, or when the entered number has been
    ''' written to 227 and a second read of 201 reports level 3. gApp is set to 1 for the duration
    ''' and restored on every path. With the link closed or gRefresh set, it returns False without
    ''' any message.
    ''' </summary>
    Public Function CheckEngPassword() As Boolean
        On Error Resume Next
        Dim s, passstring As String
        Dim appid As Integer
        Dim try_count As Byte
        appid = gApp
        gApp = 1
        Me.Cursor = Cursors.WaitCursor

        try_count = 0
        If gCommPortOpen And Not gRefresh Then

Token:
            s = ""
            If ModbusRead(201, 1, 4, gInttype, gSwapByte) Then
                Select Case gIntValStruc.IntVal(0)
                    Case 0
                        s = "DISPLAYLIST"
                    Case 1
                        s = "OPERATORS"
                    Case 2
                        s = "TECHNICIANS"
                    Case 3
                        s = "ENGINEERS"
                End Select
                slbPasswordMode.Text = " Password Mode : " & s
                If gIntValStruc.IntVal(0) <> 3 Then
                    passstring = InputBox("Please enter Engineer password  ", "Engineer password  ")
                    If IsNumeric(passstring) Then
                        ' The entered number is placed in gIntValStruc.IntVal(0) before the write
                        ' to register 227.
                        gIntValStruc.IntVal(0) = passstring
                    Else
                        MsgBox("Please Enter correct Password!!!")
                        Me.Cursor = Cursors.Default
                        gApp = appid
                        Exit Function
                    End If
                    ' gTryOut is a shared global, reset here; the write is attempted at most three
                    ' times, 100 ms apart.
                    gTryOut = 0
Try_enter_password:
                    If Not ModbusWrite(227, 1, 16, gInttype, gSwapByte) Then
                        Thread.Sleep(100)
                        gTryOut += 1
                        If gTryOut < 3 Then GoTo Try_enter_password
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        MsgBox("Enter Password Communication Fail!!!")
                        Me.Cursor = Cursors.Default
                        gApp = appid
                        Exit Function
                    End If
                    s = slbPasswordMode.Text
                    ' A short pause comes before the level is read back.
                    Thread.Sleep(50)
                    If ModbusRead(201, 1, 4, gInttype, gSwapByte) Then
                        Select Case gIntValStruc.IntVal(0)
                            Case 0
                                s = "DISPLAYLIST"
                            Case 1
                                s = "OPERATORS"
                            Case 2
                                s = "TECHNICIANS"
                            Case 3
                                s = "ENGINEERS"
                        End Select
                        slbPasswordMode.Text = " Password Mode : " & s
                        ' The check compares the label text rather than the value, so this string
                        ' must match the Case 3 text written above exactly.
                        If slbPasswordMode.Text = " Password Mode : ENGINEERS" Then
                            CheckEngPassword = True
                        Else
                            MsgBox("Enter Password Communication Fail!!!")
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        gApp = appid
                        Exit Function
                    End If
                    gApp = appid
                    If slbPasswordMode.Text = " Password Mode : ENGINEERS" Then
                        CheckEngPassword = True
                    End If
                Else
                    CheckEngPassword = True
                End If

            Else
                ' A failed level read waits one second and jumps back to Token, for at most three
                ' reads in total.
                Thread.Sleep(1000)
                try_count += 1
                If try_count < 3 Then GoTo Token
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                MsgBox("Check Password Communication Fail!!!")
                CheckEngPassword = False
            End If

        End If

        gApp = appid

        Me.Cursor = Cursors.Default

    End Function


    Private Sub StatusTX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusTX.Click
        ' The TX and RX labels share this reset, so clicking either one zeroes both frame
        ' counters.
        gTxFrameCount = 0
        gRxFrameCount = 0
        StatusTX.Text = "TX: " & 0
        StatusRX.Text = "RX: " & 0
    End Sub

    Private Sub StatusRX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusRX.Click
        gTxFrameCount = 0
        gRxFrameCount = 0
        StatusTX.Text = "TX: " & 0
        StatusRX.Text = "RX: " & 0
    End Sub

    Private Sub tbFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFlash.Click, ToolStripFlash.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        gModbusActive = False
        gRefresh = False
        ' The port list is rebuilt first; a count of 1 means only the "TCP/IP" entry exists, so
        ' there is no serial port for flashing.
        cboPCPort.Items.Clear()
        SetPortNameValues(cboPCPort)
        If cboPCPort.Items.Count = 1 Then
            MsgBox("*** No any Comm port available to use this Flash function ***")
            Exit Sub
        End If


        frmFlash.MdiParent = Me
        frmFlash.Show()


    End Sub

    Public Sub WriteFlash()
        ' Unlike WriteFlash1 and WriteFlash2, this opens frmWriteFlash without any MDI parent.
        frmWriteFlash.Show()

    End Sub

    Public Sub WriteFlash1()
        'write to flash for front pannel Set/Reset button
        Dim appid As Integer
        appid = gApp
        gApp = 1
        Me.Cursor = Cursors.WaitCursor

        ' The value 54321 is placed in the first slot before the write to register 228; each
        ' attempt is logged, with up to three attempts 500 ms apart.
        gUIntValStruc.IntVal(0) = 54321

        gTryOut = 0
TryWrite:
        WriteMessage(CStr(Date.Now) & "->  *****Write to Flash, Please wait...*****")
        If Not ModbusWrite(228, 1, 16, gUInttype, gSwapByte) Then
            Thread.Sleep(500)
            gTryOut += 1
            If gTryOut < 3 Then GoTo TryWrite

            ' The result appears only in the log and the beep; the caller gets nothing back.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            WriteMessage(CStr(Date.Now) & "-> Write to Flash Fail!!!")
            Me.Cursor = Cursors.Default

        Else
            WriteMessage(CStr(Date.Now) & "-> Write to Flash Successful!!!")
            Me.Cursor = Cursors.Default

        End If

        gApp = appid

    End Sub

    Public Function WriteFlash2() As Boolean
        'write to flash for front pannel Set/Reset button
        Dim appid As Integer
        appid = gApp
        gApp = 1
        Me.Cursor = Cursors.WaitCursor

        ' Same sequence as WriteFlash1, but the attempts follow each other with no pause and the
        ' result is returned.
        gUIntValStruc.IntVal(0) = 54321

        gTryOut = 0
TryWrite:
        WriteMessage(CStr(Date.Now) & "->  *****Write to Flash, Please wait...*****")
        If Not ModbusWrite(228, 1, 16, gUInttype, gSwapByte) Then
            gTryOut += 1
            If gTryOut < 3 Then GoTo TryWrite

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            WriteFlash2 = False
            WriteMessage(CStr(Date.Now) & "-> Write to Flash Fail!!!")
            Me.Cursor = Cursors.Default

        Else
            WriteFlash2 = True
            WriteMessage(CStr(Date.Now) & "-> Write to Flash Successful!!!")
            Me.Cursor = Cursors.Default

        End If

        gApp = appid

    End Function

    Private Sub ToolStripRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripRestart.Click
        If Not (ActiveMdiChild Is Nothing) Then
            ActiveMdiChild.Dispose()
        End If
        ' Switching to the restart form does not clear gModbusActive or gRefresh, unlike the other
        ' form switches.
        frmRestart.MdiParent = Me
        frmRestart.Show()

    End Sub

    Private Sub slbPasswordMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles slbPasswordMode.Click
        Call CheckPassword()

    End Sub


    Private Sub txtStatus_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtStatus.DragOver

    End Sub

    Private Sub txtStatus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStatus.MouseDown
        If e.Button = MouseButtons.Left Then

            ' A left press marks the start of a resize; MouseUp clears the mark.
            isInResizing = True
        End If
        If e.Button = MouseButtons.Right Then
            ' A height of 81 or less is raised to 81 before shrinking, so this path never goes
            ' below 76; for example, 83 becomes 78 and 80 becomes 76.
            If panDebug.Height <= 81 Then panDebug.Height = 81
            panDebug.Height -= 5
        End If

    End Sub

    Private Sub txtStatus_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStatus.MouseUp
        isInResizing = False
    End Sub

    Private Sub txtStatus_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStatus.MouseMove

    End Sub

    Private Sub txtStatus_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStatus.MouseClick
        ' Mono takes no double-click once the first click has grown the panel (the log moved under
        ' the mouse): there a second left click within the double-click time clears the log.
        Static lastClick As Date
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso (Date.Now - lastClick).TotalMilliseconds < SystemInformation.DoubleClickTime Then txtStatus.Clear()
        ' lastClick is Static, so it persists between calls and is updated on every click,
        ' whatever the button.
        lastClick = Date.Now
        If e.Button = MouseButtons.Left Then
            ' A left click grows the panel by 5 pixels with no upper limit.
            panDebug.Height += 5
        Else
            ' The same floor as MouseDown applies with a 1-pixel step, so this path never goes
            ' below 80.
            If panDebug.Height <= 81 Then panDebug.Height = 81
            panDebug.Height -= 1
        End If
    End Sub

    Private Sub tbRunTop_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRunTop.DoubleClick
        ' frmDebug opens as a separate window, not as an MDI child.
        frmDebug.Show()
    End Sub

End Class
