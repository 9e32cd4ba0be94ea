' Sends Modbus frames that end in a CRC over serial or Ethernet, waits for the reply, and turns it
' into typed values or an error code and text. ModbusWrite and ModbusReadOld first reset shared
' state (gSendFlag, gTempRxcount, gRecvHexString, gRxCount, WritedDoneFlag, gTimeout). Each then
' starts CommTimer, sends the hex string and spins until WritedDoneFlag equals ReadOK, gTimeout is
' set or gSendFlag is False. Read replies go to DecodeData, which checks size, the exception bit
' and the CRC before filling the global typed arrays. Write replies go to ModbusWriteResponse.
' DecodeData's size checks depend on gRxCount and mDataLength, so the request must be built before
' a reply is decoded.
Imports System.Threading

Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

#Region "Classes and Objects"
#End Region

    ''' <summary>
    ''' Parses gRecvHexString into Rxbuffc and returns True only if the frame passes the size,
    ''' exception and CRC checks in that order. Every failure sets gErrCode, gErrDesc and the status
    ''' bar and returns False.
    ''' </summary>
    Public Function DecodeData(ByVal DataType As Byte, ByVal SwapType As Byte) As Boolean
        Rxbuffc = HexToByte(gRecvHexString)

        ' Three bytes are the least that can hold the address, the function code and either an
        ' exception code or a byte count, so shorter input is rejected as code 97 before any
        ' indexing.
        If Rxbuffc Is Nothing OrElse Rxbuffc.Length < 3 Then

            gErrCode = 97
            gErrDesc = "Wrong byte size"

            If gDebugFlag Then
                txtStatus.ForeColor = Color.DarkBlue
                WriteMessage(Date.Now & " -> " & gErrDesc)
            End If

            Log(gErrDesc)

            DecodeData = False

            slbComStatus.Text = "Comm Status: " & gErrDesc

            Exit Function

        End If

        ' A function code with its top bit set marks an exception reply, and byte 2 then holds the
        ' exception code rather than a byte count. Codes 1 to 8 become gErrCode as they are, and
        ' any other gets 98. For example, a second byte of &H83 and a third of 2 give code 2,
        ' "Illegal Data Address".
        If (Rxbuffc(1) And &H80) Then
            Select Case Rxbuffc(2)
                Case 1
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Function"
                Case 2
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Data Address"
                Case 3
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Illegal Data Value"
                Case 4
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Data Cannot Be Written"
                Case 5
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Timeout"
                Case 6
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Slave Device Busy"
                Case 7
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Negative Acknowlege"
                Case 8
                    gErrCode = Rxbuffc(2)
                    gErrDesc = "Memory Parity Error"
                Case Else
                    gErrCode = 98
                    gErrDesc = "High Bit of 2nd Byte set to on ... Error "
            End Select

            If gDebugFlag Then
                txtStatus.ForeColor = Color.DarkBlue

                WriteMessage(Date.Now & "->  Read Data(receiving): " & gRecvHexString & " " & gErrDesc)
            End If
            Log(" Read Data(receiving): " & gRecvHexString & " " & gErrDesc)
            slbComStatus.Text = "Comm Status: " & gErrDesc
            DecodeData = False

            Exit Function

        End If

        ' The full frame length is the byte count plus address, function code, count byte and two
        ' CRC bytes, so a byte count of 8 gives 13.
        mActualRxCount = Rxbuffc(2) + 5

        ' All four checks must pass. The frame must be at least as long as the sender expected,
        ' the parsed buffer must hold it whole, the buffer must hold mDataLength bytes after the
        ' 3-byte header, and the hex text without spaces must have two characters per byte.
        If gRxCount < mActualRxCount OrElse Rxbuffc.Length < mActualRxCount OrElse Rxbuffc.Length < mDataLength + 3 OrElse gRecvHexString.Replace(" ", "").Length < mActualRxCount * 2 Then

            gErrCode = 97
            gErrDesc = "Wrong byte size"

            If gDebugFlag Then
                txtStatus.ForeColor = Color.DarkBlue
                WriteMessage(Date.Now & " -> " & gErrDesc)
            End If

            Log(gErrDesc)

            DecodeData = False

            slbComStatus.Text = "Comm Status: " & gErrDesc

            Exit Function

        End If


        ' Spaces are removed so that every byte takes exactly two characters, which the position
        ' arithmetic below relies on.
        Dim mRxMsgS As String = gRecvHexString.Replace(" ", "")

        ' Mid counts from one, so the four CRC characters start at (count-2)*2+1. With
        ' mActualRxCount 13 that is character 23, and the 22 characters before it (11 bytes) are
        ' what the CRC is recomputed over.
        mActualRecvCRC = Mid(mRxMsgS, (mActualRxCount - 2) * 2 + 1, 4)

        mRecvNoCRC = mRxMsgS.Substring(0, (mActualRxCount - 2) * 2)

        mCalcRecvCRC = fnCrcCheck(mRecvNoCRC, Len(mRecvNoCRC))

        ' The CRCs are compared as text, so fnCrcCheck's output must match the received hex
        ' character for character. On a mismatch Rxbuffc is set to Nothing.
        If mActualRecvCRC <> mCalcRecvCRC Then
            gErrCode = 99
            gErrDesc = "CRC Error"


            If gDebugFlag Then
                txtStatus.ForeColor = Color.DarkBlue
                WriteMessage(Date.Now & " -> " & gErrDesc)
            End If
            slbComStatus.Text = "Comm Status: " & gErrDesc
            Log(gErrDesc)
            DecodeData = False
            Rxbuffc = Nothing

            Exit Function

        End If

        ' Only SwapType 0 calls SwapRxBytes, and it runs before the data bytes are copied into
        ' gByteValStruc. With any other SwapType no swap call is made.
        Select Case SwapType
            Case 0
                SwapRxBytes(mDataLength, DataType)
        End Select

        ' The data starts at index 3, after address, function code and byte count, and mDataLength
        ' bytes are copied.
        For mCtr01 = 0 To mDataLength - 1
            gByteValStruc.ByteVal(mCtr01) = Rxbuffc(mCtr01 + 3)
        Next mCtr01

        Select Case DataType
            Case 0 ' real
                I = 0
                For I = I To Rxbuffc(2) - 4 Step 4
                    gRealValStruc.RealVal(I / 4) = BitConverter.ToSingle(gByteValStruc.ByteVal, I)
                Next


            Case 3 ' Long
                I = 0
                For I = I To Rxbuffc(2) - 4 Step 4
                    gLongValStruc.LongVal(I / 4) = BitConverter.ToInt32(gByteValStruc.ByteVal, I)
                Next

            Case 4 ' Unsigned Long
                I = 0
                For I = I To Rxbuffc(2) - 4 Step 4
                    gUnsignLongValStruc.LongVal(I / 4) = BitConverter.ToUInt32(gByteValStruc.ByteVal, I)
                Next

            Case 2 ' Analog (Int16)
                I = 0
                For I = I To Rxbuffc(2) - 2 Step 2
                    gIntValStruc.IntVal(I / 2) = BitConverter.ToInt16(gByteValStruc.ByteVal, I)
                Next I

            Case 6
                I = 0
                For I = I To Rxbuffc(2) - 2 Step 2
                    gUIntValStruc.IntVal(I / 2) = BitConverter.ToUInt16(gByteValStruc.ByteVal, I)
                Next I

        End Select

        DecodeData = True

    End Function

    ''' <summary>
    ''' Builds a read request for NumData values from a one-based StartIndex, sends it through
    ''' WriteData only, waits, and hands any reply to DecodeData. On Error Resume Next makes a
    ''' failing statement be skipped, and the function carries on.
    ''' </summary>
    Public Function ModbusReadOld(ByVal StartIndex As Integer, ByVal NumData As Integer, ByVal FnCode As Byte, ByVal DataType As Byte, ByVal SwapType As Byte) As Boolean
        On Error Resume Next
        gTempRxcount = 0

        gSendFlag = False

        '---busy mouse pointer---
        Cursor = Cursors.WaitCursor

        gErrDesc = String.Empty

        slbComStatus.Text = "Comm Status: Ok"

        ' The caller's address is one-based and the frame carries it zero-based, so 1 becomes 0.
        StartIndex = StartIndex - 1

        ' Types 0, 3 and 4 read each value as two registers, as ModbusRead does. For example, 4 values
        ' become 8 registers, which is 16 data bytes and an expected 21-byte reply.
        If DataType = 0 Or DataType = 3 Or DataType = 4 Then NumData = NumData * 2

        ' TXData holds the 8-byte request: unit, function, start high and low, count high and low,
        ' then two CRC bytes. It is used only for the log text; the bytes sent come from
        ' gSendHexString.
        TXData(0) = CByte("&H" & Hex(gUnitAddress))
        TXData(1) = CByte("&H" & Hex(FnCode))
        TXData(2) = (StartIndex \ 256) And &HFF
        TXData(3) = StartIndex And &HFF
        TXData(4) = (NumData \ 256) And &HFF
        TXData(5) = NumData And &HFF
        gSendHexString = fnAppendZeroes(Hex(gUnitAddress), 2) & fnAppendZeroes(Hex(FnCode), 2) & fnAppendZeroes(Hex(StartIndex), 4) & fnAppendZeroes(Hex(NumData), 4)

        ' The CRC is computed over the hex text. Its first two characters become TXData(6) and the
        ' next two TXData(7).
        mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))

        gSendHexString = gSendHexString & mSendCRC
        TXData(6) = CByte("&H" & mSendCRC.Substring(0, 2))
        TXData(7) = CByte("&H" & mSendCRC.Substring(2, 2))

        ' mDataLength is the number of data bytes expected back, and mExpLength adds 5 for header
        ' and CRC. DataType 5 expects one byte per item, so 10 items expect 15 bytes. Any other
        ' DataType leaves both values from the previous call.
        Select Case DataType
            Case 0, 3, 4
                mDataLength = NumData * 2
                mExpLength = NumData * 2 + 5
            Case 2, 6
                mDataLength = NumData * 2
                mExpLength = NumData * 2 + 5
            Case 5
                mDataLength = NumData
                mExpLength = NumData + 5
        End Select


        ' gRxCount passes the expected length on to DecodeData's size check. The receive text and
        ' counter are cleared so the reply is gathered from empty.
        gRxCount = mExpLength

        gRecvHexString = String.Empty

        gTempRxcount = 0


        If gDebugFlag Then

            txtStatus.ForeColor = Color.DarkSeaGreen

            WriteMessage(Date.Now & " ->  Read Data(sending):" & ByteToHex(TXData))

        End If

        ' The timer is enabled and gTimeout cleared before sending, so a timeout can only be
        ' raised for this request.
        CommTimer.Enabled = True

        gTimeout = False

        WriteData(gSendHexString)

        Log(" Read Data(sending):" & ByteToHex(TXData))

        Thread.Sleep(50)


        ' The loop does no waiting of its own. It ends only through WritedDoneFlag, gSendFlag or
        ' gTimeout, which change outside this method. gSendFlag was set False at the start, so the
        ' loop returns at once unless it is True when first checked.
        Do While WritedDoneFlag <> ReadOK

            If gSendFlag = False Then

                Cursor = Cursors.Default

                ModbusReadOld = False

                WriteMessage(Date.Now & " -> Read Data(receiving): " & gErrDesc)

                Exit Function

            Else
                If gTimeout Then
                    ' On timeout, whatever arrived is still parsed so an exception reply can be
                    ' told apart from silence. No bytes at all means a plain timeout.
                    Rxbuffc = HexToByte(gRecvHexString)

                    If Rxbuffc.Length = 0 Then

                        Log(" Read Data(receiving): Comm Time out " & gErrDesc)

                        slbComStatus.Text = "Comm Status: Time out"

                        If gDebugFlag Then
                            txtStatus.ForeColor = Color.DarkSeaGreen

                            WriteMessage(Date.Now & " -> Read Data(receiving): Comm Time out " & gErrDesc)
                        End If

                        Cursor = Cursors.Default
                        ModbusReadOld = False
                        Exit Function

                    End If

                    ' The exception table matches DecodeData's. If the high bit is clear, the
                    ' partial data is reported as a timeout.
                    If (Rxbuffc(1) And &H80) Then
                        Select Case Rxbuffc(2)
                            Case 1
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Function"
                            Case 2
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Data Address"
                            Case 3
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Data Value"
                            Case 4
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Data Cannot Be Written"
                            Case 5
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Timeout"
                            Case 6
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Slave Device Busy"
                            Case 7
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Negative Acknowlege"
                            Case 8
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Memory Parity Error"
                            Case Else
                                gErrCode = 98
                                gErrDesc = "High Bit of 2nd Byte set to on ... Error "
                        End Select

                        If gDebugFlag Then
                            txtStatus.ForeColor = Color.DarkBlue
                            WriteMessage(Date.Now & " ->  Read Data(receiving): " & gRecvHexString & " " & gErrDesc)
                        End If

                        Log(" Read Data(receiving): " & gRecvHexString & " " & gErrDesc)

                        slbComStatus.Text = "Comm Status: " & gErrDesc

                        ModbusReadOld = False

                        Cursor = Cursors.Default
                        Exit Function
                    Else
                        Log(" Read Data(sending): Comm Time out " & gErrDesc)

                        slbComStatus.Text = "Comm Status: Time out"
                        If gDebugFlag Then
                            txtStatus.ForeColor = Color.DarkSeaGreen
                            WriteMessage(Date.Now & " -> Comm Time out " & gErrDesc)
                        End If
                        Cursor = Cursors.Default
                        ModbusReadOld = False
                        Exit Function

                    End If
                End If
            End If
        Loop

        ' On the success path the timer is stopped and the flags reset for the next request before
        ' decoding.
        CommTimer.Enabled = False

        gTimeout = False

        WritedDoneFlag = 0


        Log(" Read Data(receiving):" & gRecvHexString)

        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkBlue
            WriteMessage(Date.Now & " -> " & gRecvHexString)
        End If

        ' The result is DecodeData's verdict. gCommPortOpen is set True whenever reply text
        ' arrived, even if decoding then fails.
        If gRecvHexString IsNot String.Empty Then

            ModbusReadOld = DecodeData(DataType, SwapType)

            gCommPortOpen = True

            Cursor = Cursors.Default

            Exit Function
        End If

        Cursor = Cursors.Default

        ModbusReadOld = False

    End Function

    ''' <summary>
    ''' Writes values taken from the global typed arrays. Function 16 sends a frame carrying the
    ''' data; any other function code sends a fixed 8-byte request. It goes over Ethernet or serial
    ''' depending on gConnectType, and the result comes from ModbusWriteResponse.
    ''' </summary>
    Public Function ModbusWrite(ByVal StartIndex As Integer, ByVal NumData As Integer, ByVal FnCode As Byte, Optional ByVal DataType As Byte = gRealtype, Optional ByVal SwapType As Byte = gSwapByte) As Boolean
        On Error Resume Next

        Thread.Sleep(50)
        gErrDesc = String.Empty

        slbComStatus.Text = "Comm Status: Sending"

        gSendFlag = False

        gTempRxcount = 0

        gErrCode = 0

        ' The address is shifted by gApp in blocks of 4000 and made zero-based. gApp 1 with
        ' StartIndex 10 gives 9; gApp 3 with StartIndex 10 gives 8009.
        StartIndex = StartIndex + (gApp - 1) * 4000 - 1
        gStartAddress = StartIndex
        gFunctionCode = FnCode

        ' 32-bit types take two registers each, so NumData doubles, and mTxByte counts two bytes
        ' per register. For example, 3 Singles become 6 registers and 12 bytes. Type 5 uses one
        ' byte per item, and any other DataType leaves mTxByte from the previous call.
        Select Case DataType
            Case 0, 3, 4
                NumData = NumData * 2
                mTxByte = NumData * 2
            Case 2, 6
                mTxByte = NumData * 2
            Case 5
                mTxByte = NumData

        End Select

        ' ReDim takes an upper bound. A function 16 frame is 7 header bytes, mTxByte data bytes
        ' and 2 CRC bytes, so its bound is mTxByte+8; other frames have 8 bytes.
        If FnCode = 16 Then
            ReDim TXByte(mTxByte + 8)
        Else
            ReDim TXByte(7)
        End If

        TXByte(0) = CByte("&H" & Hex(gUnitAddress))
        TXByte(1) = CByte("&H" & Hex(FnCode))
        TXByte(2) = (StartIndex \ 256) And &HFF
        TXByte(3) = StartIndex And &HFF
        TXByte(4) = (NumData \ 256) And &HFF
        TXByte(5) = NumData And &HFF
        ' The byte count at index 6 belongs only to the function 16 frame; the other path
        ' overwrites it with the CRC.
        TXByte(6) = CByte("&H" & Hex(mTxByte))

        ' Every call packs the whole array into gByteValStruc in machine byte order, whatever
        ' NumData is. That is 60 four-byte values (240 bytes) or 121 two-byte values (242 bytes),
        ' and only the first mTxByte bytes are used. Type 5 packs nothing, so whatever
        ' gByteValStruc already holds is sent.
        Select Case DataType
            Case 0
                For I = 0 To 59
                    Dim gTempRealbytes() As Byte = BitConverter.GetBytes(gRealValStruc.RealVal(I))

                    For mLoop1 As Integer = 0 To 3
                        gByteValStruc.ByteVal(I * 4 + mLoop1) = CByte(gTempRealbytes(mLoop1))
                    Next
                Next I

            Case 3
                For I = 0 To 59
                    Dim gTempLongbytes() As Byte = BitConverter.GetBytes(gLongValStruc.LongVal(I))

                    For mLoop1 As Integer = 0 To 3
                        gByteValStruc.ByteVal(I * 4 + mLoop1) = CByte(gTempLongbytes(mLoop1))
                    Next
                Next I

            Case 4
                For I = 0 To 59
                    Dim gTempLongbytes() As Byte = BitConverter.GetBytes(gUnsignLongValStruc.LongVal(I))

                    For mLoop1 As Integer = 0 To 3
                        gByteValStruc.ByteVal(I * 4 + mLoop1) = CByte(gTempLongbytes(mLoop1))
                    Next
                Next I

            Case 2
                For I = 0 To 120
                    Dim gTempIntbytes() As Byte = BitConverter.GetBytes(gIntValStruc.IntVal(I))

                    For mLoop1 As Integer = 0 To 1

                        gByteValStruc.ByteVal(I * 2 + mLoop1) = CByte(gTempIntbytes(mLoop1))

                    Next
                Next I

            Case 6

                For I = 0 To 120
                    Dim gTempIntbytes() As Byte = BitConverter.GetBytes(gUIntValStruc.IntVal(I))

                    For mLoop1 As Integer = 0 To 1
                        gByteValStruc.ByteVal(I * 2 + mLoop1) = CByte(gTempIntbytes(mLoop1))
                    Next
                Next I


        End Select

        ' The data bytes follow the 7 header bytes, so they start at index 7.
        For mCtr01 = 0 To mTxByte - 1
            TXByte(mCtr01 + 7) = gByteValStruc.ByteVal(mCtr01)
        Next mCtr01

        ' SwapTXBytes runs after the data is in TXByte and before the hex string is read back from
        ' TXByte.
        Select Case SwapType
            Case 0
                SwapTXBytes(mTxByte, DataType)
        End Select


        ' The function 16 hex text is built from the header fields and the data bytes in TXByte,
        ' so it reflects any swap. The CRC fills the last two slots; with mTxByte 12 these are
        ' indices 19 and 20.
        If FnCode = 16 Then
            gSendHexString = fnAppendZeroes(Hex(gUnitAddress), 2) & fnAppendZeroes(Hex(FnCode), 2) & fnAppendZeroes(Hex(StartIndex), 4) & fnAppendZeroes(Hex(NumData), 4) & fnAppendZeroes(Hex(TXByte(6)), 2)

            For mCtr01 = 0 To mTxByte - 1
                gSendHexString &= fnAppendZeroes(Hex(TXByte(mCtr01 + 7)), 2)
            Next

            mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))
            gSendHexString = gSendHexString & mSendCRC
            TXByte(mTxByte + 7) = CByte("&H" & mSendCRC.Substring(0, 2))
            TXByte(mTxByte + 8) = CByte("&H" & mSendCRC.Substring(2, 2))

        Else
            ' Other function codes send only address and count fields with no data. The CRC goes
            ' into indices 6 and 7, replacing the byte count.
            gSendHexString = fnAppendZeroes(Hex(gUnitAddress), 2) & fnAppendZeroes(Hex(FnCode), 2) & fnAppendZeroes(Hex(StartIndex), 4) & fnAppendZeroes(Hex(NumData), 4)

            mSendCRC = fnCrcCheck(gSendHexString, Len(gSendHexString))
            gSendHexString = gSendHexString & mSendCRC

            TXByte(6) = CByte("&H" & mSendCRC.Substring(0, 2))
            TXByte(7) = CByte("&H" & mSendCRC.Substring(2, 2))
        End If

        ' A multiple-register write reply is 8 bytes: address, function, start and quantity echoed
        ' back, plus the CRC.
        gRxCount = 8

        gRecvHexString = String.Empty

        gTempRxcount = 0

        Log(" Write Data(sending): " & ByteToHex(TXByte))

        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkSeaGreen

            WriteMessage(Date.Now & " ->  Write Data(sending): " & ByteToHex(TXByte))

        End If

        ' WritedDoneFlag is cleared and the timer switched off and on right before sending, so
        ' nothing left from an earlier exchange can end this wait.
        WritedDoneFlag = 0
        CommTimer.Enabled = False
        CommTimer.Enabled = True

        gTimeout = False

        ' If EthernetWrite reports failure, the function returns False at once, leaving the status
        ' at "Sending" and the timer enabled.
        If gConnectType = Ethernet Then
            If EthernetWrite(gSendHexString) = False Then
                ModbusWrite = False

                Exit Function
            End If
        Else
            WriteData(gSendHexString)
        End If


        Thread.Sleep(50)

        ' A wall-clock limit is kept here apart from CommTimer. Once more than gTimeoutsec seconds
        ' pass, gTimeout is set and the timer stopped, and the same pass handles the timeout
        ' below.
        Dim mStart As DateTime = Date.Now

        Do While Not (WritedDoneFlag = ReadOK Or gTimeout)
            Dim mEnd As DateTime = Date.Now

            Dim mElaps As TimeSpan = mEnd.Subtract(mStart)

            If mElaps.TotalSeconds > gTimeoutsec Then
                gTimeout = True
                CommTimer.Enabled = False
            End If

            If gSendFlag = False Then

                If gDebugFlag Then

                    WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & gErrDesc)

                End If

                slbComStatus.Text = "Comm Status: " & gErrDesc

                ModbusWrite = False

                Cursor = Cursors.Default

                Exit Function

            Else
                If gTimeout Then
                    Rxbuffc = HexToByte(gRecvHexString)
                    ' Fewer than 3 bytes cannot hold an exception code, so this is treated as a
                    ' plain timeout.
                    If Rxbuffc.Length < 3 Then

                        Log(" Write Data(receiving): Comm Time out " & gErrDesc)

                        slbComStatus.Text = "Comm Status: Time out"
                        If gDebugFlag Then
                            txtStatus.ForeColor = Color.DarkSeaGreen
                            WriteMessage(Date.Now & " -> Write Data(receiving): " & gRecvHexString & " Comm Time out " & gErrDesc)
                        End If
                        Cursor = Cursors.Default
                        ModbusWrite = False
                        Exit Function
                    End If


                    ' Exception replies are decoded as in DecodeData. Any other partial data at
                    ' timeout is reported as a timeout and written out only in debug mode.
                    If (Rxbuffc(1) And &H80) Then
                        Select Case Rxbuffc(2)
                            Case 1
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Function"
                            Case 2
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Data Address"
                            Case 3
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Illegal Data Value"
                            Case 4
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Data Cannot Be Written"
                            Case 5
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Timeout"
                            Case 6
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Slave Device Busy"
                            Case 7
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Negative Acknowlege"
                            Case 8
                                gErrCode = Rxbuffc(2)
                                gErrDesc = "Memory Parity Error"
                            Case Else
                                gErrCode = 98
                                gErrDesc = "High Bit of 2nd Byte set to on ... Error "

                        End Select


                        If gDebugFlag Then

                            txtStatus.ForeColor = Color.DarkBlue

                            WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & " " & gErrDesc)
                        End If

                        Log(" Write Data(receiving): " & gRecvHexString & " " & gErrDesc)

                        slbComStatus.Text = "Comm Status: " & gErrDesc

                        ModbusWrite = False

                        Cursor = Cursors.Default
                        Exit Function

                    ElseIf gDebugFlag Then

                        WriteMessage(Date.Now & " ->  Write Data(receiving): " & gRecvHexString & "  Comm Time out")

                    End If

                    slbComStatus.Text = "Comm Status: Comm Time out "

                    ModbusWrite = False

                    Cursor = Cursors.Default

                    Exit Function

                End If
            End If

        Loop

        ' The loop can also end because gTimeout was set outside between passes; that case falls
        ' through here like a completed reply.
        CommTimer.Enabled = False

        gTimeout = False

        WritedDoneFlag = 0

        Log(" Write Data(receiving):" & gRecvHexString)

        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkBlue
            WriteMessage(Date.Now & " -> Write Data(receiving): " & gRecvHexString)
        End If

        ' The verdict comes from ModbusWriteResponse. With no reply text the function returns its
        ' default False, and the status bar is set to Ok in both cases.
        If gRecvHexString IsNot String.Empty Then

            ModbusWrite = ModbusWriteResponse(3, DataType, SwapType)
        End If

        Cursor = Cursors.Default

        slbComStatus.Text = "Comm Status: Ok"

    End Function

End Class
