Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Threading
Imports System.IO
Imports System.IO.Ports

Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

    Public WithEvents TreeView1 As System.Windows.Forms.TreeView

    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewWindowToolStripMenuItem.Click, NewToolStripMenuItem.Click

    End Sub

    Private m_IsModemFound As Boolean = False
    Private m_ModemPort As Integer = 0
    Private write As Boolean = True

    ''' <summary>
    ''' Eight bytes: unit address, function code, start address hi/lo, count hi/lo, and two CRC
    ''' bytes.
    ''' </summary>
    Private TXData(7) As Byte
    Private mInTXArray(60) As Double    'for write logic 

    Private clientSocket As New System.Net.Sockets.TcpClient()

    Private m_ChildFormNumber As Integer = 0

    ' Update the time displays.
    Public Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        ' Set ToolStripStatusLabel.Text to the string format of the current date and time
        ToolStripStatusLabel.Text = System.DateTime.Now.ToShortDateString & "  " & System.DateTime.Now.ToLongTimeString
        ' ReadVersion runs once, on the first tick after the port is marked open while no exchange is running
        ' (a tick during one's DoEvents would take the other's reply; a flash runs its own exchange).
        If fReadVersion = False And gCommPortOpen And Not CommTimer.Enabled And Not gFlashFlag Then
            ReadVersion()
            fReadVersion = True
        End If
        ' A zero or negative timeout falls back to 8 seconds. The interval is in milliseconds, so
        ' 8 gives 8000.
        If gTimeoutsec <= 0 Then gTimeoutsec = 8
        CommTimer.Interval = gTimeoutsec * 1000

    End Sub

    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        ' Show the Open File dialog.
        Dim OFD As New OpenFileDialog() With {.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments, .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"}

        If (OFD.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim strFileName As String = OFD.FileName
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Show the Windows Save File dialog.
        Dim SFD As New SaveFileDialog() With {.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments, .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"}
        If (SFD.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim strFileName As String = SFD.FileName
        End If
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        'close app
        End
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutToolStripMenuItem.Click
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteToolStripMenuItem.Click
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Show or hide the ToolStrip based on the
        ' checked state of the menu item.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' Show or hide the StatusStrip based on the
        ' checked state of the menu item.
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        ' All child windows must be cascaded.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        ' All child windows must be tiled veritcally.
        Me.LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        ' All child windows must be tiled horizontally.
        Me.LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        ' All child windows must be arranged.
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child windows.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Calling the tick handler directly fills the date and time label before the first timer
        ' tick.
        timer_Tick(Me, EventArgs.Empty)
        ' SerialPort raises DataReceived on a secondary thread, not the UI thread.
        AddHandler MySerialPort.DataReceived, AddressOf MySerialPort_DataReceived
        gTimeoutsec = 8
        ' Mono's SerialPort never raises DataReceived: there a worker thread raises it while bytes wait.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim pump As New System.Threading.Thread(Sub()
                                                        Do
                                                            System.Threading.Thread.Sleep(10)
                                                            Try
                                                                If MySerialPort.IsOpen AndAlso MySerialPort.BytesToRead > 0 Then MySerialPort_DataReceived(MySerialPort, Nothing)
                                                            Catch
                                                            End Try
                                                        Loop
                                                    End Sub) With {.IsBackground = True}
            pump.Start()
        End If

    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripButton.Click
    End Sub


    '----------------------------------------------------------------------
    'mCtr02 number of bytes to be swapped -=  2 means only 2 bytes swapped
    'its a ptp byte swapping
    'mCtr02 = 2 means 2 bytes swap will occur
    Private Sub SwapTXBytes(mCtr02 As Integer, DataType As Byte)
        Dim mTempByte As Byte
        Dim ti As Byte

        If DataType = 2 Or DataType = 6 Or DataType = 0 Then
            For ti = 7 To mCtr02 + 7 - 1 Step 2
                mTempByte = TXByte(ti)
                TXByte(ti) = TXByte(ti + 1)
                TXByte(ti + 1) = mTempByte

            Next
        Else
            For ti = 7 To mCtr02 + 7 - 1 Step 4
                mTempByte = TXByte(ti)
                TXByte(ti) = TXByte(ti + 3)
                TXByte(ti + 3) = mTempByte
                mTempByte = TXByte(ti + 1)
                TXByte(ti + 1) = TXByte(ti + 2)
                TXByte(ti + 2) = mTempByte
            Next

        End If
    End Sub

    '-----------------------------------------------------
    Private Sub SwapRxBytes(mCtr02 As Integer, DataType As Byte)
        Dim mTempByte As Byte
        Dim ti As Byte

        If DataType = 2 Or DataType = 6 Or DataType = 0 Then
            For ti = 3 To mCtr02 + 3 - 1 Step 2
                mTempByte = Rxbuffc(ti)
                Rxbuffc(ti) = Rxbuffc(ti + 1)
                Rxbuffc(ti + 1) = mTempByte
            Next
        Else

            For ti = 3 To mCtr02 + 3 - 1 Step 4
                mTempByte = Rxbuffc(ti)
                Rxbuffc(ti) = Rxbuffc(ti + 3)
                Rxbuffc(ti + 3) = mTempByte
                mTempByte = Rxbuffc(ti + 1)
                Rxbuffc(ti + 1) = Rxbuffc(ti + 2)
                Rxbuffc(ti + 2) = mTempByte
            Next
        End If
    End Sub

    '----------------------------------------------------------------------
    'mCtr02 number of bytes to be swapped -=  2 means only 2 bytes swapped
    Private Sub SwapTXBytesOld(mCtr02 As Integer, DataType As Byte)
        Dim mTempByte As Byte
        Dim ti As Byte

        If DataType = 2 Or DataType = 6 Then
            For ti = 7 To mCtr02 + 7 - 1 Step 2
                mTempByte = TXByte(ti)
                TXByte(ti) = TXByte(ti + 1)
                TXByte(ti + 1) = mTempByte

            Next
        Else
            For ti = 7 To mCtr02 + 7 - 1 Step 4
                mTempByte = TXByte(ti)
                TXByte(ti) = TXByte(ti + 3)
                TXByte(ti + 3) = mTempByte
                mTempByte = TXByte(ti + 1)
                TXByte(ti + 1) = TXByte(ti + 2)
                TXByte(ti + 2) = mTempByte
            Next

        End If
    End Sub

    '-----------------------------------------------------
    Private Sub SwapRxBytesOld(mCtr02 As Integer, DataType As Byte)
        Dim mTempByte As Byte
        Dim ti As Byte

        If DataType = 2 Or DataType = 6 Then
            For ti = 3 To mCtr02 + 3 - 1 Step 2
                mTempByte = Rxbuffc(ti)
                Rxbuffc(ti) = Rxbuffc(ti + 1)
                Rxbuffc(ti + 1) = mTempByte
            Next
        Else

            For ti = 3 To mCtr02 + 3 - 1 Step 4
                mTempByte = Rxbuffc(ti)
                Rxbuffc(ti) = Rxbuffc(ti + 3)
                Rxbuffc(ti + 3) = mTempByte
                mTempByte = Rxbuffc(ti + 1)
                Rxbuffc(ti + 1) = Rxbuffc(ti + 2)
                Rxbuffc(ti + 2) = mTempByte
            Next
        End If
    End Sub


    '---------------------------------------------------------------------
    Public Function ModbusRead(StartIndex As Integer, NumData As Integer, FnCode As Byte, Optional DataType As Byte = gRealtype, Optional SwapType As Byte = gSwapByte) As Boolean

        ' StartIndex=1 /means reading begin at array location of 1 in socket buffer
        ' NumData = number of registers to read
        ' FnCode=0x03 / funtion code eg 3 or 4
        ' DataType = 0x06 / keypad paramter type; long integer, Integer, float, status or Logic or string
        ' return true means from socket buffer, data  passed to array for future reference
        ' if false then no data read
        On Error Resume Next
        ' On Error Resume Next skips a failing statement and carries on with the next one, so an
        ' out-of-range index on a short reply does not throw.
        On Error Resume Next
        ' The request is never sent while the port is not marked open.
        If gCommPortOpen = False Then
            Me.Cursor = Cursors.Default
            Return False
        End If
        System.Threading.Thread.Sleep(50)
        gModbusActive = True

        gTempRxcount = 0
        ' The wait loop below returns False on its first pass unless gSendFlag has been set back
        ' to True by the time it runs.
        gSendFlag = False
        Me.Cursor = Cursors.WaitCursor

        gErrDesc = String.Empty
        If gReadContinue = False Then slbComStatus.Text = "Comm Status: Sending"
        CircleTx.BackColor = System.Drawing.Color.Red
        ' Board blocks are 4000 registers apart, and the caller's 1-based index becomes 0-based.
        ' Example: StartIndex 1 with gApp 2 gives 1 + 4000 - 1 = 4000.
        StartIndex = StartIndex + (gApp - 1) * 4000 - 1 'startIndex = startIndex & hex of board number
        gStartAddress = StartIndex
        gFunctionCode = FnCode
        Select Case DataType
            Case 0, 3, 4
                ' Types 0, 3 and 4 take two registers per value, so the register count is doubled
                ' before it goes into the request. Example: NumData 3 becomes 6 registers, 12 data
                ' bytes, and an expected reply of 17 bytes.
                NumData = NumData * 2
                mDataLength = NumData * 2
                ' The 5 extra bytes are the reply's address, function code, byte count and two CRC
                ' bytes.
                mExpLength = NumData * 2 + 5 'added 5 bytes to the length count to accommodate rx buffer other bytes
            Case 2, 6
                mDataLength = NumData * 2
                mExpLength = NumData * 2 + 5
            Case 5
                mDataLength = NumData
                mExpLength = NumData + 5
        End Select
        gRxCount = mExpLength

        ' The "&H" string is converted to a Byte, so gUnitAddress and FnCode must be 0 to 255.
        TXData(0) = "&H" & Hex$(gUnitAddress)                       ' unit address
        TXData(1) = "&H" & Hex$(FnCode)                 ' function Code
        ' The address goes high byte first. Example: 4000 = &HFA0 gives &H0F then &HA0.
        TXData(2) = StartIndex \ &H100 And &HFF   ' Starting address Hi
        TXData(3) = StartIndex And &HFF           'Starting address Low

        TXData(4) = NumData \ &H100 And &HFF    ' Number of data (coil or register) quety Hi
        TXData(5) = NumData And &HFF            ' Number of data (coil or register) Quety Lo

        ' Fixed-width fields give 2 + 2 + 4 + 4 = 12 hex characters (6 bytes) before the CRC. This
        ' string, not TXData, is what gets written out.
        gSendHexString = String.Concat(fnAppendZeroes(Hex$(gUnitAddress), 2),
                                       fnAppendZeroes(Hex$(FnCode), 2),
                                        fnAppendZeroes(Hex$(StartIndex), 4),
                                       fnAppendZeroes(Hex$(NumData), 4))

        mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))
        gSendHexString = gSendHexString + mSendCRC

        ' mSendCRC must hold at least 4 hex characters. Its first pair is sent first.
        TXData(6) = "&H" & (mSendCRC.Substring(0, 2))           ' CRC Lo
        TXData(7) = "&H" & (mSendCRC.Substring(2, 2))           ' CRC Hi


        ' This gives the same lengths as the first Select. NumData is already doubled for types 0,
        ' 3 and 4, so nothing is doubled again here.
        Select Case DataType
            Case 0, 3, 4
                mDataLength = NumData * 2
                mExpLength = NumData * 2 + 5 'added 5 bytes to the length count to accommodate rx buffer other bytes
            Case 2, 6
                mDataLength = NumData * 2
                mExpLength = NumData * 2 + 5
            Case 5
                mDataLength = NumData
                mExpLength = NumData + 5
        End Select 'datalength has number of bytes in data for only and expLength has mexplength
        ' plus five more for header info

        gRxCount = mExpLength
        gRecvHexString = String.Empty
        gTempRxcount = 0
        gTxFrameCount = gTxFrameCount + 1
        ' The counter resets to 0 when it reaches 999999, so the TX label never shows more than
        ' six digits.
        If gTxFrameCount = 999999 Then gTxFrameCount = 0

        StatusTX.Text = "TX: " & gTxFrameCount

        ' TXData is used here only for logging and the debug window.
        Log(" Read Data(sending):" & ByteToHex(TXData))


        If gDebugFlag = True Then
            txtStatus.ForeColor = Color.DarkSeaGreen
            WriteMessage(CStr(DateTime.Now) & "-> Read Data(sending): " & ByteToHex(TXData))
        End If


        WritedDoneFlag = 0
        CommTimer.Enabled = False
        CommTimer.Enabled = True
        gTimeout = False

        If gConnectType = Ethernet Then
            ' A failed Ethernet write returns False before the wait loop starts.
            If EthernetWrite(gSendHexString) = False Then 'ptp outgoing msg
                CommTimer.Enabled = False
                Me.Cursor = Cursors.Default
                gModbusActive = False
                Return False
            End If
        Else
            WriteData(gSendHexString)
        End If

        System.Threading.Thread.Sleep(50)
        CircleTx.BackColor = System.Drawing.Color.Transparent
        CircleRx.BackColor = System.Drawing.Color.Red

        Dim startT As Date = DateTime.Now
        ' The loop ends when WritedDoneFlag reaches ReadOK or gTimeout is
        ' set. The elapsed-time check sets gTimeout itself, so the wait is bounded by gTimeoutsec
        ' even if CommTimer never ticks.
        Do Until WritedDoneFlag = ReadOK Or gTimeout
            Dim elapsed As Date = DateTime.Now
            Dim result As TimeSpan = elapsed.Subtract(startT)
            If result.TotalSeconds > gTimeoutsec Then
                gTimeout = True
                CommTimer.Enabled = False

            End If
            If gSendFlag = False Then
                Me.Cursor = Cursors.Default
                ModbusRead = False
                WriteMessage(CStr(DateTime.Now) & " -> Read Data(receiving): " & gErrDesc)
                gModbusActive = False
                Exit Function
            End If

            ' On timeout, whatever partial reply has arrived is parsed. An empty or too-short reply
            ' is reported as a plain time out.
            If gTimeout Then ' no rx happened since tx
                Rxbuffc = HexToByte(gRecvHexString)

                If (Rxbuffc.Length < 3) Then
                    Log(" Read Data(receiving): Comm Time out " & gErrDesc)
                    slbComStatus.Text = "Comm Status: Time out"
                    If gDebugFlag = True Then
                        txtStatus.ForeColor = Color.DarkSeaGreen
                        WriteMessage(CStr(DateTime.Now) & " ->  Read Data(receiving): " & gRecvHexString & " Comm Time out " & gErrDesc)
                    End If
                    Me.Cursor = Cursors.Default
                    ModbusRead = False 'error handling
                    gModbusActive = False
                    Exit Function
                End If

                ' A set high bit in the function-code byte marks an exception reply, and byte 2
                ' holds the exception code.
                If (Rxbuffc(1) And &H80) Then 'highest bit of second byte on so error message

                    ' The Select uses code minus 1, so Case 0 is code 1. Example: code 2 gives
                    ' Case 1, "Illegal Data Address". Codes outside 1 to 8 are reported as
                    ' gErrCode 98.
                    Select Case (Rxbuffc(2) - 1)
                        Case 0
                            gErrCode = (Rxbuffc(2))
                            gErrDesc = "Illegal Function"
                        Case 1
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Illegal Data Address"
                        Case 2
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Illegal Data Value"
                        Case 3
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Data Cannot Be Written"
                        Case 4
                            gErrCode = Rxbuffc(2)

                            gErrDesc = "Timeout"
                        Case 5
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Slave Device Busy"
                        Case 6
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Negative Acknowlege"
                        Case 7
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Memory Parity Error"
                        Case Else
                            gErrCode = 98
                            gErrDesc = "High Bit of 2nd Byte set to on ... Error "
                    End Select
                    If gDebugFlag = True Then
                        txtStatus.ForeColor = Color.DarkBlue
                        WriteMessage(CStr(DateTime.Now) & "->  Read Data(receiving): " & gRecvHexString & " " & gErrDesc)
                    End If
                    Log(" Read Data(receiving): " & gRecvHexString & " " & gErrDesc)
                    slbComStatus.Text = "Comm Status: " & gErrDesc
                    ModbusRead = False
                    gModbusActive = False
                    Me.Cursor = Cursors.Default
                    Exit Function
                Else


                    ' A reply with no exception bit that still arrived after the timeout is also
                    ' reported as a time out.
                    Log(" Read Data(sending): Comm Time out " & gErrDesc)
                    slbComStatus.Text = "Comm Status: Time out"
                    If gDebugFlag = True Then
                        txtStatus.ForeColor = Color.DarkSeaGreen
                        WriteMessage(CStr(DateTime.Now) & " ->  Read Data(receiving): " & gRecvHexString & " Comm Time out " & gErrDesc)
                    End If
                    Me.Cursor = Cursors.Default
                    ModbusRead = False 'error handling
                    gModbusActive = False
                    Exit Function

                End If

            End If

        Loop

        ' WritedDoneFlag is reset so the next call waits for a new receive event and does not end
        ' on this one.
        CommTimer.Enabled = False

        gTimeout = False

        WritedDoneFlag = 0

        Log(" Read Data(receiving):" & gRecvHexString)
        If gDebugFlag = True Then
            txtStatus.ForeColor = Color.DarkBlue
            WriteMessage(CStr(DateTime.Now) & " -> Read Data(receiving): " & gRecvHexString)
        End If

        ' Any non-empty reply goes to DecodeData, which decides the return value.
        If gRecvHexString IsNot String.Empty Then

            ModbusRead = DecodeData(DataType, SwapType)

            gCommPortOpen = True
            Me.Cursor = Cursors.Default
            slbComStatus.Text = "Comm Status: Ok"
            gRxFrameCount = gRxFrameCount + 1
            ' The counter wraps the same way as the TX count.
            If gRxFrameCount = 999999 Then gRxFrameCount = 0

            StatusRX.Text = "RX: " & gRxFrameCount
            gModbusActive = False

            Exit Function
        Else

            Me.Cursor = Cursors.Default

            gModbusActive = False
            Return False

        End If
    End Function

End Class
