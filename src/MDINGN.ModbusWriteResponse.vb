' Sends Modbus write requests over a serial link from this MDI form and checks the replies, and it
' also holds two menu handlers and a one-shot timeout timer. ModbusWriteOld builds a frame in
' TXByte from the shared value arrays and adds a CRC. It sends the hex text through WriteData,
' then polls with DoEvents until WritedDoneFlag equals ReadOK, gSendFlag is False, or
' CommTimer_Tick sets gTimeout. After a completed receive it hands gRecvHexString to
' ModbusWriteResponse, which checks for an exception reply, the expected length and the CRC.
' Results travel through shared fields: gErrCode and gErrDesc hold the error, and slbComStatus
' shows the status.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Threading
Imports System.IO.Ports
Imports System.Runtime.Remoting.Messaging


Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the reply is non-empty, has no exception bit, gTempRxcount equals 8
    ''' and the received CRC text matches the computed one. Each failure returns False and updates
    ''' slbComStatus; all failures except the empty reply also set gErrCode and gErrDesc.
    ''' </summary>
    Public Function ModbusWriteResponse(ByVal NumData As Integer, ByVal DataType As Byte, ByVal SwapType As Byte) As Boolean
        Dim mRecvHexStr As String

        ' Rxbuffc holds the raw bytes parsed from the shared received hex text.
        Rxbuffc = GlobalVar.HexToByte(gRecvHexString)

        ' An empty reply counts as a timeout; gErrDesc is not reset here, so the logged text
        ' carries whatever error description was last stored.
        If Rxbuffc.Length = 0 Then
            GlobalVar.Log(" Write Data(sending): Comm Time out " & gErrDesc)
            slbComStatus.Text = "Comm Status: Time out"
            If GlobalVar.gDebugFlag Then
                txtStatus.ForeColor = System.Drawing.Color.DarkSeaGreen
                WriteMessage(Date.Now & " -> Comm Time out " & gErrDesc)
            End If
            Me.Cursor = Cursors.Default
            Return False
        End If

        ' A Modbus exception reply echoes the function code with bit 0x80 set and puts the
        ' exception code in byte 2. For example, 01 90 02 means function 0x10 failed with code 2,
        ' "Illegal Data Address".
        If ((Rxbuffc(1) And &H80) <> 0) Then
            Select Case (Rxbuffc(2))
                Case &H1S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Function"
                Case &H2S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Data Address"
                Case &H3S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Data Value"
                Case &H4S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Data Cannot Be Written"
                Case &H5S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Timeout"
                Case &H6S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Slave Device Busy"
                Case &H7S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Negative Acknowlege"
                Case &H8S
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Memory Parity Error"
                ' Exception codes outside 1 to 8 are reported under the local code 98.
                Case Else
                    gErrCode = 98
                    gErrDesc = "High Bit of 2nd Byte set to on ... Error "
            End Select
            If GlobalVar.gDebugFlag Then
                txtStatus.ForeColor = System.Drawing.Color.DarkBlue
                WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & " " & gErrDesc)
            End If
            GlobalVar.Log(" Write Data(receiving): " & gRecvHexString & " " & gErrDesc)
            slbComStatus.Text = "Comm Status: " & gErrDesc
            Return False
        Else
            ' A normal write reply has 8 bytes: address, function, a 2-byte start address, a
            ' 2-byte quantity, then a 2-byte CRC.
            mActualRxCount = 8

            If gTempRxcount = mActualRxCount Then
                ' The count is cleared once it matches, so the next exchange starts from zero.
                gTempRxcount = 0
                ' Spaces are removed so that each byte is exactly two hex characters. With 8
                ' bytes, Mid takes characters 13 to 16, since (8-2)*2+1 = 13, as the CRC. The
                ' first 12 characters are the part that is checked.
                mRecvHexStr = gRecvHexString.Replace(" ", "")
                mActualRecvCRC = Mid(mRecvHexStr, (mActualRxCount - 2) * 2 + 1, 4)
                mRecvNoCRC = mRecvHexStr.Substring(0, (mActualRxCount - 2) * 2)
                mCalcRecvCRC = fnCrcCheck(mRecvNoCRC, Len(mRecvNoCRC))

                ' The CRCs are compared as strings, so the result depends on fnCrcCheck producing
                ' the same hex formatting and byte order as the received text.
                If mActualRecvCRC <> mCalcRecvCRC Then
                    gErrCode = 99
                    gErrDesc = "CRC Error"
                    If GlobalVar.gDebugFlag Then
                        txtStatus.ForeColor = System.Drawing.Color.DarkBlue
                        WriteMessage(Date.Now & " -> " & gErrDesc)
                    End If
                    Log(gErrDesc)
                    slbComStatus.Text = "Comm Status: " & gErrDesc
                    Return False
                End If
            Else
                ' Any reply length other than 8 is reported under the local code 97.
                gErrCode = 97
                gErrDesc = "Wrong byte size"
                If GlobalVar.gDebugFlag Then
                    txtStatus.ForeColor = System.Drawing.Color.DarkBlue
                    WriteMessage(Date.Now & " -> " & gErrDesc)
                End If
                Log(gErrDesc)
                slbComStatus.Text = gErrDesc
                Return False
            End If
        End If

        Return True
    End Function

    Public Function ModbusWriteOld(ByVal StartIndex As Integer, ByVal NumData As Integer, ByVal FnCode As Byte, ByVal DataType As Byte, ByVal SwapType As Byte) As Boolean
        ' With On Error Resume Next, a runtime error skips to the next statement instead of
        ' raising. Any path that ends without assigning ModbusWriteOld returns the Boolean
        ' default, False.
        On Error Resume Next

        Dim ByteBuff() As Byte

        ' Shared error and receive state is reset before each exchange so that earlier results do
        ' not leak into this one.
        gErrDesc = String.Empty
        slbComStatus.Text = "Comm Status: Ok"

        gSendFlag = False
        gTempRxcount = 0
        gErrCode = 0

        ' mTxByte is the number of data bytes: 4 per value for types 0, 3 and 4, 2 for types 2 and
        ' 6, and 1 for type 5. For example, NumData 3 with type 0 gives 12. Any other type leaves
        ' mTxByte at its previous value.
        Select Case DataType
            Case 0, 3, 4
                mTxByte = NumData * 4

            Case 2, 6

                mTxByte = NumData * 2
            Case 5
                mTxByte = NumData
        End Select

        ' A function 16 frame needs 7 header bytes, mTxByte data bytes and 2 CRC bytes. Other
        ' function codes use an 8-byte frame of indices 0 to 7.
        If FnCode = 16 Then
            ReDim TXByte(mTxByte + 9)
        Else
            ReDim TXByte(7)
        End If

        ' Unit Address
        TXByte(0) = CByte("&H" & Hex(gUnitAddress))
        ' Function Code
        TXByte(1) = CByte("&H" & Hex(FnCode))
        ' Starting Address
        TXByte(2) = (StartIndex \ 256) And &HFFS
        ' Together with the line above, this stores StartIndex high byte first; 300 becomes 0x01,
        ' 0x2C.
        TXByte(3) = StartIndex And &HFFS
        ' Number of registers
        TXByte(4) = (NumData \ 256) And &HFFS
        TXByte(5) = NumData And &HFFS
        ' This is the byte count for function 16; in the 8-byte frame, the CRC later overwrites
        ' index 6.
        TXByte(6) = CByte("&H" & Hex(mTxByte))

        ' Each value is converted in BitConverter's native byte order. The loops always copy 60
        ' four-byte values (240 bytes) or 121 two-byte values (242 bytes), whatever NumData is.
        ' Type 5 copies nothing and uses whatever ByteVal already holds.
        Select Case DataType
            Case 0
                For I = 0 To 59
                    ByteBuff = BitConverter.GetBytes(gRealValStruc.RealVal(I))
                    For n As Integer = 0 To 3
                        gByteValStruc.ByteVal((I * 4) + n) = ByteBuff(n)
                    Next n
                Next I

            Case 3
                For I = 0 To 59
                    ByteBuff = BitConverter.GetBytes(gLongValStruc.LongVal(I))
                    For n As Integer = 0 To 3
                        gByteValStruc.ByteVal((I * 4) + n) = ByteBuff(n)
                    Next n
                Next I

            Case 4
                For I = 0 To 59
                    ByteBuff = BitConverter.GetBytes(gUnsignLongValStruc.LongVal(I))
                    For n As Integer = 0 To 3
                        gByteValStruc.ByteVal((I * 4) + n) = ByteBuff(n)
                    Next n
                Next I
            Case 2
                For I = 0 To 120
                    ByteBuff = BitConverter.GetBytes(gIntValStruc.IntVal(I))
                    For n As Integer = 0 To 1
                        gByteValStruc.ByteVal((I * 2) + n) = ByteBuff(n)
                    Next n
                Next I
            Case 6
                For I = 0 To 120
                    ByteBuff = BitConverter.GetBytes(gUIntValStruc.IntVal(I))
                    For n As Integer = 0 To 1
                        gByteValStruc.ByteVal((I * 2) + n) = ByteBuff(n)
                    Next n
                Next I
        End Select

        ' The data bytes follow the 7-byte header.
        For mCtr01 = 0 To mTxByte - 1
            TXByte(mCtr01 + 7) = gByteValStruc.ByteVal(mCtr01)
        Next mCtr01

        ' Only SwapType 0 calls SwapTXBytes; other values keep the native order.
        Select Case SwapType
            Case 0
                SwapTXBytes(mTxByte, DataType)
            Case Else

        End Select

        ' The hex string, not TXByte, is what gets CRC'd and sent. The first two CRC hex
        ' characters go into the byte after the data and the next two after that; for example, CRC
        ' text C5CD becomes C5, CD.
        If FnCode = 16 Then
            gSendHexString = fnAppendZeroes(Hex(gUnitAddress), 2) & fnAppendZeroes(Hex(FnCode), 2) & fnAppendZeroes(Hex(StartIndex), 4) & fnAppendZeroes(Hex(NumData), 4) & fnAppendZeroes(Hex(TXByte(6)), 2)
            For mCtr01 = 0 To mTxByte - 1
                gSendHexString = gSendHexString & fnAppendZeroes(Hex(TXByte(mCtr01 + 7)), 2)
            Next mCtr01
            mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))
            gSendHexString = gSendHexString & mSendCRC


            TXByte(mTxByte + 7) = CByte("&H" & mSendCRC.Substring(0, 2))
            TXByte(mTxByte + 8) = CByte("&H" & mSendCRC.Substring(2, 2))
        Else
            ' Without data the text is 12 hex characters, so the CRC lands in TXByte 6 and 7.
            gSendHexString = fnAppendZeroes(Hex(gUnitAddress), 2) & fnAppendZeroes(Hex(FnCode), 2) & fnAppendZeroes(Hex(StartIndex), 4) & fnAppendZeroes(Hex(NumData), 4)
            mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))
            gSendHexString = gSendHexString & mSendCRC
            TXByte(6) = CByte("&H" & mSendCRC.Substring(0, 2))
            TXByte(7) = CByte("&H" & mSendCRC.Substring(2, 2))
        End If

        ' This is the reply length that ModbusWriteResponse expects.
        gRxCount = 8 'pls bytes for crc & total count
        gRecvHexString = String.Empty
        gTempRxcount = 0

        GlobalVar.Log(" Write Data(sending): " & ByteToHex(TXByte))
        If GlobalVar.gDebugFlag Then
            txtStatus.ForeColor = System.Drawing.Color.DarkSeaGreen
            WriteMessage(Date.Now & " ->  Write Data(sending): " & ByteToHex(TXByte))
        End If

        WritedDoneFlag = 0
        ' Disabling and then enabling the timer restarts its countdown, and gTimeout is cleared
        ' after that so a previous tick cannot end this wait.
        CommTimer.Enabled = False
        CommTimer.Enabled = True
        gTimeout = False
        WriteData(gSendHexString)
        Thread.Sleep(50)

        ' The loop ends normally only when WritedDoneFlag equals ReadOK. DoEvents lets the UI
        ' thread process CommTimer ticks, so gTimeout can change while the loop is waiting.
        Do While (WritedDoneFlag = ReadOK) = False
            ' gSendFlag being False during the wait counts as a failed send, and the status shows
            ' whatever gErrDesc holds.
            If gSendFlag = False Then
                If GlobalVar.gDebugFlag Then WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & gErrDesc)

                slbComStatus.Text = "Comm Status: " & gErrDesc
                ModbusWriteOld = False
                Me.Cursor = Cursors.Default
                Exit Function
            End If
            ' After a timeout, a partial reply of at least 3 bytes is still checked for an
            ' exception frame. Anything shorter, or any non-exception reply, is reported as a
            ' timeout.
            If gTimeout = True Then
                Rxbuffc = GlobalVar.HexToByte(gRecvHexString)

                If Rxbuffc.Length < 3 Then
                    GlobalVar.Log(" Write Data(receiving): Comm Time out " & gErrDesc)
                    slbComStatus.Text = "Comm Status: Time out"
                    If GlobalVar.gDebugFlag Then
                        txtStatus.ForeColor = System.Drawing.Color.DarkSeaGreen
                        WriteMessage(Date.Now & " -> Write Data(receiving): Comm Time out " & gErrDesc)
                    End If
                    Me.Cursor = Cursors.Default
                    ModbusWriteOld = False
                    Exit Function
                End If

                If ((Rxbuffc(1) And &H80) <> 0) Then
                    Select Case (Rxbuffc(2))
                        Case &H1S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Illegal Function"
                        Case &H2S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Illegal Data Address"
                        Case &H3S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Illegal Data Value"
                        Case &H4S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Data Cannot Be Written"
                        Case &H5S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Timeout"
                        Case &H6S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Slave Device Busy"
                        Case &H7S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Negative Acknowlege"
                        Case &H8S
                            gErrCode = Rxbuffc(2)
                            gErrDesc = "Memory Parity Error"
                        Case Else
                            gErrCode = 98
                            gErrDesc = "High Bit of 2nd Byte set to on ... Error "
                    End Select
                    If GlobalVar.gDebugFlag Then
                        txtStatus.ForeColor = System.Drawing.Color.DarkBlue
                        WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & " " & gErrDesc)
                    End If
                    GlobalVar.Log(" Write Data(receiving): " & gRecvHexString & " " & gErrDesc)
                    slbComStatus.Text = "Comm Status: " & gErrDesc
                    ModbusWriteOld = False
                    Me.Cursor = Cursors.Default
                    Exit Function
                Else
                    If GlobalVar.gDebugFlag Then WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & "  Comm Time out")
                    slbComStatus.Text = "Comm Status: Comm Time out "
                    ModbusWriteOld = False
                    Me.Cursor = Cursors.Default
                    Exit Function
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop

        ' The timer and flags are cleared so the next call starts from a clean state.
        CommTimer.Enabled = False
        gTimeout = False
        WritedDoneFlag = 0

        GlobalVar.Log(" Write Data(receiving):" & gRecvHexString)

        If GlobalVar.gDebugFlag Then
            txtStatus.ForeColor = System.Drawing.Color.DarkBlue
            WriteMessage(Date.Now & " -> " & gRecvHexString)
        End If

        ' When a reply arrived, the result comes from ModbusWriteResponse; otherwise the function
        ' returns False.
        If gRecvHexString IsNot String.Empty Then
            ModbusWriteOld = ModbusWriteResponse(3, DataType, SwapType)
        End If
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' The active child is disposed first, so only the About form is open inside this MDI parent.
    ''' Errors are skipped.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        On Error Resume Next

        If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Dispose()

        My.Forms.frmAbout1.MdiParent = Me
        My.Forms.frmAbout1.Show()

    End Sub

    ''' <summary>
    ''' The Wizard button and the Wizard menu item share this handler. It clears gModbusActive and
    ''' gRefresh before the wizard opens.
    ''' </summary>
    Private Sub tbPCCommTest_Click(sender As System.Object, e As System.EventArgs) Handles tbWizard.Click, ToolStripWizard.Click
        If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Dispose()

        gModbusActive = False
        gRefresh = False

        My.Forms.frmWizard.MdiParent = Me
        My.Forms.frmWizard.Show()
    End Sub

    ''' <summary>
    ''' The tick fires once per request: it sets gTimeout for the polling loop and disables itself
    ''' until ModbusWriteOld turns it on again.
    ''' </summary>
    Private Sub CommTimer_Tick(sender As System.Object, e As System.EventArgs) Handles CommTimer.Tick
        gTimeout = True
        CommTimer.Enabled = False
    End Sub

End Class
