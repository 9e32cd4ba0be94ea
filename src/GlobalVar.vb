' Holds the program's shared state as module-level fields, plus helpers for talking to a device
' over a serial or TCP/IP Modbus link. The fields cover port and IP settings, transmit and receive
' buffers, status flags and the typed result arrays (gIntValStruc, gUnsignLongValStruc and
' others). The helpers pad hex text, compute a CRC-16 over a hex string, convert between byte
' arrays and spaced hex, and append timestamped lines to log files beside the executable, moving a
' file aside once it is large. ReadTextMsg, CheckHVStable, ReadLevelUnit and ReadVersion each call
' MDINGN.ModbusRead and, only when it returns True, decode values from one of the shared result
' arrays. Each decode therefore has to run straight after its own read, before another read
' refills the same array. A failed read makes each of them beep and stop early.
Imports System.Text
Imports System.IO
Imports System.Globalization
Imports System.Threading
Module GlobalVar
    Public culture As CultureInfo = Nothing
    Public gTcpIPDisconneted As Boolean  ''used to disable tcp/ip time out error dialog box by unplugging Ethernet cable
#Region "Get Data Type and Flash Data Type"
    ''' <summary>
    ''' Data-type codes passed as the fourth argument of MDINGN.ModbusRead; the readers in this
    ''' module pass gInttype or gULongType. The numbers are not in declaration order (gUInttype is
    ''' 6, after gByteType 5), so compare by name rather than by position.
    ''' </summary>
    Public Const gRealtype As Byte = 0
    Public Const gBitType As Byte = 1
    Public Const gInttype As Byte = 2
    Public Const gUInttype As Byte = 6
    Public Const gLongtype As Byte = 3
    Public Const gULongType As Byte = 4
    Public Const gByteType As Byte = 5

#End Region
#Region "Enum Type"
    Public Const DENSITY As Byte = 0
    Public Const LEVEL As Byte = 1
    Public Const NITUSPRO As Byte = 2
    Public Const CPU_MAJOR_VERSION_InterfacePRO As Integer = 3
    Public Const CPU_MINOR_VERSION_InterfacePRO As Integer = 400
    Public Const CPU_MAJOR_VERSION_Low As Integer = 3
    Public Const CPU_MINOR_VERSION_Low As Integer = 0
    Public Const CPU_MAJOR_VERSION_High As Integer = 4
    Public Const CPU_MINOR_VERSION_High As Integer = 0
    ''' <summary>
    ''' gConnectType values: 0 serial port, 1 TCP/IP (the same as the Ethernet constant).
    ''' </summary>
    Public Enum ConnectType As Byte
        eth_serial = 0
        ethernetwtcp = Ethernet
    End Enum
    ''' <summary>
    ''' gApp while the flash form is open: past the four application blocks 1 to 4.
    ''' </summary>
    Public Enum enumApp
        ApFlash = 5
    End Enum
    Public Const TAC_2051_MEMREAD As Integer = 2051
    Public Const TAC_1_16BIT As Integer = 1
    Public Const DETECTOR_2241_MEMREAD As Integer = 2241
    Public Const DETECTOR_64_16BIT As Integer = 64
    Public Const DETECTOR_4361_MEMREAD As Integer = 4361
    Public Const DETECTOR_48_16BIT As Integer = 48

#End Region
    ''' <summary>
    ''' Indexes 0 to 5 are unit codes read from the device; the last entry, "Not Used", is reached
    ''' only through UBound when ReadLevelUnit sees the code 255.
    ''' </summary>
    Public gLevelUnit() As String = {"%", "ft", "in", "yd", "cm", "m", "Not Used"}
    Public gCascadeLevel As Boolean
    ''' <summary>
    ''' Declared with upper bound 3, so it has four slots, indexes 0 to 3.
    ''' </summary>
    Public gApplication(3) As Byte
    Public gRefresh As Boolean
    Public gRefreshSTD As Boolean
    Public gTryOut As Byte
    Public gTryOut1 As Byte
    Public gReadContinue As Boolean
    Public gCalibrate As Boolean
    Public gDebugFlag As Boolean
    Public gDebug As Boolean
    Public gTabpage As Byte
    Public gWizardFinish As Boolean
    Public gCALPoint As Byte
    Public gTxFrameCount As ULong
    Public gRxFrameCount As ULong
    ''' <summary>
    ''' Upper bound 31 gives 32 slots, which ReadTextMsg fills in groups: 0 to 5, 6 to 11, 12 to 17,
    ''' 18 to 23, 24 to 29, then 30 and 31.
    ''' </summary>
    Public gTextMsg(31) As String
    Public gMSGUpdate As Boolean
    Public gSendHexString As String
    Public gRecvHexString As String
    Public gReadFlag As Boolean
    Public gWriteFlag As Boolean
    Public gCommPortOpen As Boolean
    Public gTimeout As Boolean
    Public gTimeoutsec As Integer
    Public gConnectType As Byte
    ''' <summary>
    ''' ConnectType.ethernetwtcp takes its value from this constant, so changing it also changes the
    ''' enum member.
    ''' </summary>
    Public Const Ethernet As Byte = 1

    Public crc16 As String

    Public InHex1 As String
    Public InHex As String
    Public OutHex1 As String
    Public OutHex As String

    Public TxLine() As Byte
    Public TxBuff() As Byte
    Public TxCount As Byte
    Public Rxindex As Integer
    Public RxLine() As Byte
    Public Rxbuff() As Byte

    Public gRxCount As Integer
    Public gTempRxcount As Integer
    Public gModbusActive As Boolean
    Public gFlashFlag As Boolean
    Public gSendFlag As Boolean
    Public SendOk As Byte


    Public gUnitAddress As Integer

    Public Const ReadOK As Byte = 1
    Public Const ReadFail As Byte = 2
    Public ReadDoneFlag As Byte
    Public WritedDoneFlag As Byte
    Public gPort As String
    Public gBaudrate As Long
    Public gDatabits As Byte
    Public gParity As String
    Public gStopbits As Byte
    Public Settings As String
    Public gRTSDelay As Integer
    ''' <summary>
    ''' Every read in this module passes gSwapByte as the last argument of MDINGN.ModbusRead.
    ''' </summary>
    Public Const gSwapByte As Byte = 0
    Public Const gNotSwapByte As Byte = 1
    Public gErrCode As Integer
    Public gErrDesc As String
    Public gNumberofDetector As Byte
    Public gIPAddress As String
    Public gIPPort As Long

    ''' <summary>
    ''' Maps a parity name to 0 to 4 in the order None, Odd, Even, Mark, Space, the same numbering
    ''' as System.IO.Ports.Parity. A string matching none of the five leaves the function result at
    ''' its default of 0, so it behaves like "None".
    ''' </summary>
    Public Function ParityTypeSelect(ByVal t1 As String) As Byte
        If t1 = "None" Then
            ParityTypeSelect = 0

        ElseIf t1 = "Odd" Then
            ParityTypeSelect = 1

        ElseIf t1 = "Even" Then
            ParityTypeSelect = 2

        ElseIf t1 = "Mark" Then
            ParityTypeSelect = 3

        ElseIf t1 = "Space" Then
            ParityTypeSelect = 4

        End If

    End Function

    ''' <summary>
    ''' Left-pads a hex string with zeros to the width pLen for widths 2, 3, 4 and 8; any other
    ''' width returns the input unchanged. Example: ("A", 4) gives "000A" and ("1F", 8) gives
    ''' "0000001F".
    ''' </summary>
    Public Function fnAppendZeroes(ByVal pHexString As String, ByVal pLen As Byte) As String

        Select Case pLen

            Case 2



                ' Only a one-character input is padded here; an empty or longer string comes back
                ' as it was.
                If Len(pHexString) = 1 Then

                    Return "0" & pHexString

                Else
                    Return pHexString

                End If

            Case 3

                Select Case Len(pHexString)

                    Case 1

                        Return "00" & pHexString

                    Case 2

                        Return "0" & pHexString

                    Case Else

                        Return pHexString

                End Select

            ' Pads to eight characters: an input of length n from 1 to 7 gets 8 - n zeros, and a
            ' string of eight or more characters is returned untouched.
            Case 8 '' 7/29/2014.. changed from 6 to 7...i.e, +1

                Select Case Len(pHexString)

                    Case 1

                        Return "0000000" & pHexString

                    Case 2

                        Return "000000" & pHexString

                    Case 3

                        Return "00000" & pHexString

                    Case 4

                        Return "0000" & pHexString

                    Case 5

                        Return "000" & pHexString

                    Case 6

                        Return "00" & pHexString

                    Case 7

                        Return "0" & pHexString

                    Case 8

                        Return pHexString

                    Case Else

                        Return pHexString

                End Select

            ' Width 4 is the one fnCrcCheck relies on, so both its CRC halves are always two
            ' characters.
            Case 4
                Select Case Len(pHexString)

                    Case 1

                        Return "000" & pHexString

                    Case 2

                        Return "00" & pHexString

                    Case 3

                        Return "0" & pHexString

                    Case Else

                        ' Four or more characters are cut to the leftmost four, so ("12345", 4)
                        ' gives "1234". An empty string also lands here, and Substring(0, 4) on it
                        ' throws ArgumentOutOfRangeException.
                        Return pHexString.Substring(0, 4)

                End Select

            Case Else

                Return pHexString


        End Select

    End Function


    ''' <summary>
    ''' Computes the Modbus RTU CRC-16 (start value FFFF, reflected polynomial A001) over hex text.
    ''' Content holds two hex characters per byte, and Count is the number of characters to process,
    ''' so a six-byte frame needs Count = 12. The result is four hex characters, low byte first,
    ''' ready to append to the frame text.
    ''' </summary>
    Public Function fnCrcCheck(ByVal Content As String, ByVal Count As Integer) As String

        Dim CrcRegister As Long
        Dim Bit0 As Long
        Dim j As Integer
        Dim i As Integer

        ' The register starts with all sixteen bits set, as the Modbus CRC requires.
        CrcRegister = &HFFFF

        For j = 1 To Count Step 2
            ' Parses the next two characters as a hex literal and XORs that byte into the low byte
            ' of the register.
            CrcRegister = CrcRegister Xor CLng(("&H" & Mid(Content, j, 2)))
            For i = 1 To 8
                ' The low bit is saved before the shift. When it was 1, the shifted value is XORed
                ' with A001.
                Bit0 = CrcRegister And 1
                ' The register is never negative, so integer division by 2 is a plain one-bit
                ' right shift.
                CrcRegister = CrcRegister \ 2
                If Bit0 = 1 Then
                    CrcRegister = CrcRegister Xor &HA001
                End If
            Next i
        Next j


        '' 7/10/2014: limit to 4 digit and remove any digit more than 4
        ''since high little byte first, output will be CRC low byte first, high byte 2ND.
        '' change to string with all zero's from left

        CrcRegister = CrcRegister And &HFFFF
        ' Swaps the two bytes of the zero-padded result. Example: a CRC of 1234 gives "1234" and
        ' returns "3412". A CRC of 00AB pads to "00AB" and returns "AB00". Without the padding,
        ' Right and Left would split a short Hex string wrongly.
        fnCrcCheck = Right(fnAppendZeroes(Hex(CrcRegister), 4), 2) & Left(fnAppendZeroes(Hex(CrcRegister), 4), 2)


    End Function
    ''' <summary>
    ''' Turns each byte into two uppercase hex digits followed by a space. For example, {0x0A, 0xFF}
    ''' gives "0A FF ", with a trailing space. Convert.ToString(data, 16) yields lowercase and no
    ''' leading zero, hence PadLeft and the final ToUpper.
    ''' </summary>
    Public Function ByteToHex(ByVal comByte As Byte()) As String
        '' create a new StringBuilder object
        Dim builder As New StringBuilder(comByte.Length * 3)
        ' loop through each byte in the array
        Dim data As Byte
        For Each data In comByte
            builder.Append(Convert.ToString(data, 16).PadLeft(2, "0"c).PadRight(3, " "c)) ' 3 to add
            ' convert the byte to a string and add to the stringbuilder
        Next
        Return builder.ToString().ToUpper()
    End Function
    ''' <summary>
    ''' Inserts a space after every two characters of an even-length hex string, so "0A0B" becomes
    ''' "0A 0B ", ending in a space like ByteToHex output.
    ''' </summary>
    Public Function HexToHexwithSpace(ByVal msg As String) As String
        Dim i As Integer
        HexToHexwithSpace = ""
        For i = 1 To Len(msg) / 2
            HexToHexwithSpace = HexToHexwithSpace + Mid(msg, ((i - 1) * 2 + 1), 2) + " "
        Next

    End Function
    ''' <summary>
    ''' Reverses ByteToHex: "00 00 FF FF" becomes {0, 0, 255, 255}. A character that is not a hex
    ''' digit makes Convert.ToByte throw FormatException.
    ''' </summary>
    Public Function HexToByte(ByVal msg As String) As Byte()
        ''convert hex msg with zero space to hex with no space
        ''remove all white spaces from any string
        Dim comBuffer As String
        comBuffer = msg  '' "00 00 FF FF"
        comBuffer = msg.Replace(" ", "")  ''"0000FFFF"    
        ' With an empty input the upper bound is 0 / 2 - 1 = -1, which creates an empty array, and
        ' the loop below never runs.
        Dim returnbytes(comBuffer.Length / 2 - 1) As Byte
        For x = 0 To comBuffer.Length - 1 Step 2
            ' x only takes even values, so x / 2 is a whole number and converts to an exact index.
            returnbytes(x / 2) = Convert.ToByte(comBuffer.Substring(x, 2), 16)
        Next
        Return returnbytes  ' this should now show 00 00 FF FF
    End Function
    Public Function App_Path() As String

        'outputs a directory with the \ on the end of the path

        Dim strPath As String
        ' Whether or not BaseDirectory already ends in a separator, the result ends in one.
        strPath = AppDomain.CurrentDomain.BaseDirectory
        If Mid$(strPath, Len(strPath), 1) = IO.Path.DirectorySeparatorChar Then
            App_Path = strPath
        Else
            App_Path = strPath + "\"
        End If

    End Function
    Public Sub Log(ByVal strErrorText As String)

        '' Temporary disable Log() so that it does not create Log.txt each time when app is running

        Dim msg As StringBuilder

        msg = New StringBuilder

    End Sub

    ''' <summary>
    ''' Returns False if any TextBox directly on frm holds text that IsNumeric rejects, empty text
    ''' included. Only frm.Controls is scanned, so text boxes inside panels, group boxes or tab
    ''' pages are not checked. A form with no text boxes returns True.
    ''' </summary>
    Public Function Chk_If_Numeric(ByRef frm As Form) As Boolean
        Dim ctrl As Control
        Dim valid As Boolean = True

        For Each ctrl In frm.Controls
            If TypeOf ctrl Is TextBox Then
                If IsNumeric(ctrl.Text) = False Then valid = False
            End If
        Next ctrl

        Return valid
    End Function

    ''' <summary>
    ''' Appends one timestamped line to log1.txt in the application folder. Once the file is large,
    ''' it is copied to an archive named with the month and day, deleted and started afresh. On
    ''' Error Resume Next lets any failing step fall through to the next statement instead of
    ''' raising to the caller.
    ''' </summary>
    Public Sub Log1(ByVal strErrorText As String)
        Dim msg As StringBuilder
        Dim ErrorTimeDateString As String

        Dim toastfile As System.IO.StreamWriter
        Dim lengthfile As Integer
        Dim lenfile As Long
        Dim i As Integer
        msg = New StringBuilder
        On Error Resume Next

        If (App_Path() & "log1.txt") = vbNullString Then
            toastfile = File.CreateText(App_Path() & "log1.txt")
        Else
            ' File.AppendText creates the file when it does not exist, and otherwise opens it so
            ' that writes go to the end.
            toastfile = File.AppendText(App_Path() & "log1.txt")
        End If


        ' The file size in bytes is divided by 120 before the thresholds are applied. For example,
        ' 96,000,000 bytes gives 800,000, which takes the Else branch, and 95,988,000 bytes gives
        ' 799,900, which rotates inside the first branch. In both cases a file of at least
        ' 95,988,000 bytes is moved aside before the new line is written.
        lenfile = FileLen(App_Path() & "log1.txt") / 120

        If (lenfile < 800000) Then
            If (lenfile >= 799900) Then
                ' The open writer keeps the file in use, so it must be closed before FileCopy and
                ' Kill can touch it.
                toastfile.Close()

                ' The archive name carries two-digit month and day only, such as log1_0307.txt for
                ' 7 March, so a second rotation on the same day reuses that name.
                FileCopy(App_Path() & "\log1.txt", App_Path() & "\log1_" _
                & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & ".txt")

                Kill(App_Path() & "\log1.txt")

                toastfile = File.CreateText(App_Path() & "log1.txt")

            End If
            lengthfile = Len(strErrorText) + 21
            ' "hh" is the 12-hour clock and the format has no AM/PM marker, so morning and evening
            ' entries at the same clock time look alike.
            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + " -> " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        Else
            toastfile.Close()


            FileCopy(App_Path() & "\log1.txt", App_Path() & "\log1_" _
                      & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & ".txt")

            Kill(App_Path() & "\log1.txt")

            toastfile = File.CreateText(App_Path() & "log1.txt")
            lengthfile = Len(strErrorText) + 21

            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + " -> " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        End If
        ' Both branches leave toastfile open, so this single Close flushes and releases the file
        ' on every path.
        toastfile.Close()
    End Sub

    ''' <summary>
    ''' Same size-based rotation as Log1, but for Det.txt. Entries use ", " instead of " -&gt; " as
    ''' the separator. There is no On Error Resume Next, so a file error propagates to the caller.
    ''' </summary>
    Public Sub Log2(ByVal strErrorText As String)
        Dim msg As StringBuilder
        Dim ErrorTimeDateString As String
        Dim toastfile As System.IO.StreamWriter
        Dim lengthfile As Integer
        Dim lenfile As Long
        Dim i As Integer
        msg = New StringBuilder

        If (App_Path() & "Det.txt") = vbNullString Then
            toastfile = File.CreateText(App_Path() & "Det.txt")
        Else
            toastfile = File.AppendText(App_Path() & "Det.txt")
        End If
        lenfile = FileLen(App_Path() & "Det.txt") / 120

        If (lenfile < 800000) Then
            If (lenfile >= 799900) Then
                toastfile.Close()

                ' The archive name adds the year and the 0-23 hour after month and day. A
                ' four-digit year stays four digits under "00", giving ten digits in all, so names
                ' differ by hour rather than by day.
                FileCopy(App_Path() & "\Det.txt", App_Path() & "\Det_" _
                & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")

                Kill(App_Path() & "\Det.txt")

                toastfile = File.CreateText(App_Path() & "Det.txt")

            End If
            lengthfile = Len(strErrorText) + 21
            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + ", " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        Else
            toastfile.Close()

            FileCopy(App_Path() & "\Det.txt", App_Path() & "\Det_" _
                       & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")

            Kill(App_Path() & "\Det.txt")

            toastfile = File.CreateText(App_Path() & "Det.txt")
            lengthfile = Len(strErrorText) + 21

            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + ", " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        End If
        toastfile.Close()
    End Sub
    '' 4/30/12
    Public Sub Log3(ByVal strErrorText As String)
        ' Same scheme as Log2 for IP2010.txt, with the same comma separator, the same
        ' month-day-year-hour archive name and no error suppression.
        Dim msg As StringBuilder
        Dim ErrorTimeDateString As String
        Dim toastfile As System.IO.StreamWriter
        Dim lengthfile As Integer
        Dim lenfile As Long
        Dim i As Integer
        msg = New StringBuilder

        If (App_Path() & "IP2010.txt") = vbNullString Then
            toastfile = File.CreateText(App_Path() & "IP2010.txt")
        Else
            toastfile = File.AppendText(App_Path() & "IP2010.txt")
        End If
        lenfile = FileLen(App_Path() & "IP2010.txt") / 120

        If (lenfile < 800000) Then
            If (lenfile >= 799900) Then
                toastfile.Close()

                FileCopy(App_Path() & "\IP2010.txt", App_Path() & "\IP2010_" _
                & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")

                Kill(App_Path() & "\IP2010.txt")

                toastfile = File.CreateText(App_Path() & "IP2010.txt")

            End If
            lengthfile = Len(strErrorText) + 21
            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + ", " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        Else
            toastfile.Close()

            FileCopy(App_Path() & "\IP2010.txt", App_Path() & "\IP2010_" _
                       & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00") & Format(Date.Now.Year, "00") & Format(Date.Now.Hour, "00") & ".txt")

            Kill(App_Path() & "\IP2010.txt")

            toastfile = File.CreateText(App_Path() & "IP2010.txt")
            lengthfile = Len(strErrorText) + 21

            ErrorTimeDateString = Format$(Now(), "MM/dd/yy hh:mm:ss") + ", " + strErrorText

            toastfile.Write((ErrorTimeDateString + vbCrLf))
            i = 97
        End If
        toastfile.Close()
    End Sub
    ''' <summary>
    ''' Loads the 32 user text messages into gTextMsg through six reads. Each of the first five
    ''' reads 120 values, and its second argument &amp;H78 matches the 120 values decoded
    ''' afterwards. Those 120 values split into six 20-character slots, one character per value
    ''' through Chr. Decoding of a slot stops at its first 0, and an empty slot gets "User not
    ''' define". If a read fails, the method beeps, restores the MDINGN cursor and exits; slots from
    ''' earlier reads keep their new text and later ones keep what they held before.
    ''' </summary>
    Public Sub ReadTextMsg()
        Dim msg As String
        Dim i As Integer
        Dim j As Byte

        ' With error suppression on, a bad character code in Chr or another runtime error skips
        ' that statement instead of aborting the whole load.
        On Error Resume Next

        MDINGN.Cursor = Cursors.WaitCursor



        If MDINGN.ModbusRead(&H2FC1, &H78, 2, gInttype, gSwapByte) = True Then

            ' Example: values 72, 105, 0 in slots 0 to 2 give "Hi", and the loop stops at the
            ' zero. Twenty non-zero values give a twenty-character message with no terminator
            ' needed.
            For j = 0 To 19 Step 1

                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next j

            ' msg starts as Nothing. In Visual Basic, Nothing compares equal to "", so a slot
            ' whose first value is 0 also gets the default text.
            If msg = "" Then
                msg = "User not define"
            End If

            gTextMsg(0) = msg
            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(1) = msg

            msg = ""

            For j = 40 To 59 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(2) = msg

            msg = ""

            For j = 60 To 79
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(3) = msg

            msg = ""

            For j = 80 To 99 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(4) = msg

            msg = ""

            For j = 100 To 119 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If

            gTextMsg(5) = msg
            msg = ""

        Else

            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default
            Exit Sub

        End If

        ' A 50 ms pause separates this request from the previous one. The same pause comes before
        ' each of the next four reads.
        Thread.Sleep(50)

        If MDINGN.ModbusRead(&H2FFD, &H78, 2, gInttype, gSwapByte) = True Then
            For j = 0 To 19 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(6) = msg

            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(7) = msg

            msg = ""

            For j = 40 To 59 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(8) = msg
            msg = ""

            For j = 60 To 79 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(9) = msg
            msg = ""

            For j = 80 To 99 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(10) = msg
            msg = ""

            For j = 100 To 119 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(11) = msg
            msg = ""
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default
            Exit Sub

        End If

        Thread.Sleep(50)

        If MDINGN.ModbusRead(&H30B1, &H78, 2, gInttype, gSwapByte) = True Then


            For j = 0 To 19 Step 1

                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(12) = msg
            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(13) = msg
            msg = ""

            For j = 40 To 59 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(14) = msg
            msg = ""

            For j = 60 To 79 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(15) = msg
            msg = ""

            For j = 80 To 99 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(16) = msg

            msg = ""
            For j = 100 To 119 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(17) = msg
            msg = ""

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default
            Exit Sub
        End If


        Thread.Sleep(50)

        If MDINGN.ModbusRead(&H3181, &H78, 2, gInttype, gSwapByte) = True Then

            For j = 0 To 19 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(18) = msg
            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(19) = msg
            msg = ""

            For j = 40 To 59 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(20) = msg

            msg = ""

            For j = 60 To 79 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(21) = msg
            msg = ""

            For j = 80 To 99 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(22) = msg
            msg = ""

            For j = 100 To 119 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(23) = msg
            msg = ""
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default

            Exit Sub
        End If

        Thread.Sleep(50)

        If MDINGN.ModbusRead(&H37F1, &H78, 2, gInttype, gSwapByte) = True Then
            For j = 0 To 19 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(24) = msg
            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(25) = msg
            msg = ""

            For j = 40 To 59 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(26) = msg
            msg = ""

            For j = 60 To 79 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(27) = msg
            msg = ""

            For j = 80 To 99 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(28) = msg
            msg = ""

            For j = 100 To 119 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(29) = msg
            msg = ""
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default

            Exit Sub
        End If

        Thread.Sleep(50)

        ' The last block reads &H28 (40) values, enough for just two slots, which fill
        ' gTextMsg(30) and (31) and complete the 32 entries.
        If MDINGN.ModbusRead(&H3451, &H28, 2, gInttype, gSwapByte) = True Then
            For j = 0 To 19 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next

            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(30) = msg
            msg = ""

            For j = 20 To 39 Step 1
                If gIntValStruc.IntVal(j) = 0 Then
                    Exit For
                Else
                    msg = msg & Chr(gIntValStruc.IntVal(j))
                End If
            Next
            If msg = "" Then
                msg = "User not define"
            End If
            gTextMsg(31) = msg
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default
            Exit Sub

        End If


        MDINGN.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads one unsigned long and tests bit &amp;H400 of it. The outcome goes both into gHVStable
    ''' and the return value, so callers may use either. Example: 0C00 gives True and 0800 gives
    ''' False. A failed read also sets both to False and resets the MDINGN cursor.
    ''' </summary>
    Public Function CheckHVStable() As Boolean
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) = True Then  '' PRocess Intf Stblty

            If (gUnsignLongValStruc.LongVal(0) And &H400) Then  '' status bit
                gHVStable = True
                CheckHVStable = True
            Else
                gHVStable = False
                CheckHVStable = False
            End If

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            MDINGN.Cursor = Cursors.Default
            CheckHVStable = False
            gHVStable = False
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Reads the four level-unit codes for application intapp and stores the matching gLevelUnit
    ''' text at index intapp - 1 of gMeasurementUnit1 to 4. intapp must therefore be 1 to 4. gApp is
    ''' switched to intapp for the reads and put back on every exit path, and frm's cursor is reset
    ''' to the default on every path.
    ''' </summary>
    Public Sub ReadLevelUnit(ByVal intapp As Byte, ByVal frm As Form)

        Thread.Sleep(10)

        ' The previous gApp value is kept in the shared gtempApp field, not a local, so the
        ' restores below depend on nothing else changing gtempApp in between.
        gtempApp = gApp


        gApp = intapp


        If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) = True Then
            ' The code 255 maps to the last entry of gLevelUnit. Any other code is used as the
            ' index, so it must lie within that array.
            If (gIntValStruc.IntVal(0) = 255) Then
                gMeasurementUnit1(gApp - 1) = gLevelUnit(UBound(gLevelUnit))
            Else
                gMeasurementUnit1(gApp - 1) = gLevelUnit(gIntValStruc.IntVal(0))
            End If

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            frm.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        Thread.Sleep(10)

        ' Five values are read, but only indexes 0, 2 and 4 are decoded, giving units 2, 3 and 4.
        ' The odd entries are skipped.
        If MDINGN.ModbusRead(2092, 5, 3, gInttype, gSwapByte) = True Then
            If (gIntValStruc.IntVal(0) = 255) Then
                gMeasurementUnit2(gApp - 1) = gLevelUnit(UBound(gLevelUnit))
            Else

                gMeasurementUnit2(gApp - 1) = gLevelUnit(gIntValStruc.IntVal(0))
            End If
            If (gIntValStruc.IntVal(2) = 255) Then
                gMeasurementUnit3(gApp - 1) = gLevelUnit(UBound(gLevelUnit))
            Else
                gMeasurementUnit3(gApp - 1) = gLevelUnit(gIntValStruc.IntVal(2))
            End If
            If (gIntValStruc.IntVal(4) = 255) Then
                gMeasurementUnit4(gApp - 1) = gLevelUnit(UBound(gLevelUnit))
            Else
                gMeasurementUnit4(gApp - 1) = gLevelUnit(gIntValStruc.IntVal(4))
            End If

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            frm.Cursor = Cursors.Default
            gApp = gtempApp
            Exit Sub
        End If

        ' Normal exit: restores the caller's application number, as the two failure branches also
        ' do.
        gApp = gtempApp
        frm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shared firmware version fields, filled by ReadVersion.
    ''' </summary>
    Public Class Variables

        Public Shared FM_Major As Integer
        Public Shared FM_Minor As Integer


        ''' <summary>
        ''' True only when the major version is exactly 3 and the minor version is at least 600.
        ''' </summary>
        Public Shared STD_CAL_InUSU As Boolean
    End Class
    ''' <summary>
    ''' One unit string per application, indexed by gApp - 1 for applications 1 to 4, written by
    ''' ReadLevelUnit.
    ''' </summary>
    Public gMeasurementUnit1(3) As String
    Public gMeasurementUnit2(3) As String
    Public gMeasurementUnit3(3) As String
    Public gMeasurementUnit4(3) As String

    ''' <summary>
    ''' Reads four values and keeps the first two as the firmware major and minor version. Returns
    ''' True on a successful read. On failure the Variables fields keep their earlier values, and
    ''' the method beeps and returns False.
    ''' </summary>
    Public Function ReadVersion() As Boolean
        If MDINGN.ModbusRead(157, 4, 4, gInttype, gSwapByte) = True Then

            ' Format yields a string such as "07". Assigning it to an Integer field converts it
            ' straight back to 7, so the padding has no lasting effect.
            Variables.FM_Major = Format(gIntValStruc.IntVal(0), "00")
            Variables.FM_Minor = Format(gIntValStruc.IntVal(1), "00")

            ' Example: 3.650 sets the flag, while 3.500 and 4.000 clear it. A higher major version
            ' never sets it, because the major number must equal 3.
            If (Variables.FM_Major = 3 And Variables.FM_Minor >= 600) Then
                Variables.STD_CAL_InUSU = True
            Else
                Variables.STD_CAL_InUSU = False

            End If
            ReadVersion = True

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            ReadVersion = False

        End If
    End Function

    ''' <summary>
    ''' Written by CheckHVStable each time it runs, including on a failed read.
    ''' </summary>
    Public gHVStable As Boolean
    Public gHistLog As Boolean
    Public gSTDRunning As Boolean
    Public gCALRunning As Boolean
    Public gSTDAutoStart As Boolean
    Public gM1type1(3) As String
    Public gM2type1(3) As String
    Public gM3type1(3) As String
    Public gM4type1(3) As String
    Public gM1Unit1(3) As String
    Public gM2Unit1(3) As String
    Public gM3Unit1(3) As String
    Public gM4Unit1(3) As String


    Public gM1type2 As String
    Public gM2type2 As String
    Public gM3type2 As String
    Public gM4type2 As String
    Public gM1Unit2 As String
    Public gM2Unit2 As String
    Public gM3Unit2 As String
    Public gM4Unit2 As String

    Public gM1type3 As String
    Public gM2type3 As String
    Public gM3type3 As String
    Public gM4type3 As String
    Public gM1Unit3 As String
    Public gM2Unit3 As String
    Public gM3Unit3 As String
    Public gM4Unit3 As String

    Public gM1type4 As String
    Public gM2type4 As String
    Public gM3type4 As String
    Public gM4type4 As String

    Public gM1Unit4 As String
    Public gM2Unit4 As String
    Public gM3Unit4 As String
    Public gM4Unit4 As String

    ''' <summary>
    ''' Current application number. It starts at 1 and is used as gApp - 1 to index the four-slot
    ''' per-application arrays. enumApp.ApFlash (5) lies outside that range.
    ''' </summary>
    Public gApp As Integer = 1
    Public gStartAddress As Integer
    Public gFunctionCode As Integer
    Public gtempApp As Integer
    Public gDebugTitle As String
    Public fReadVersion As Boolean

    ''' <summary>
    ''' Each of these structures wraps one array sized by its constructor. New(n) gives n + 1
    ''' elements, so 125 means indexes 0 to 125. The array is a reference, so copying a structure
    ''' value shares the same array rather than duplicating it.
    ''' </summary>
    Public Structure RealValType

        Dim RealVal() As Single

        Public Sub New(ByVal i As Short)
            ReDim RealVal(i)
        End Sub
    End Structure
    Public gRealValStruc As New RealValType(125)

    Public Structure IntValType

        Dim IntVal() As Integer

        Public Sub New(ByVal i As Short)
            ReDim IntVal(i)
        End Sub
    End Structure
    ''' <summary>
    ''' The array the readers here decode after MDINGN.ModbusRead with gInttype. Its 126 slots cover
    ''' the 120 values that ReadTextMsg walks through.
    ''' </summary>
    Public gIntValStruc As New IntValType(125)

    Public Structure UIntValType

        Dim IntVal() As UInteger

        Public Sub New(ByVal i As Short)
            ReDim IntVal(i)
        End Sub
    End Structure
    Public gUIntValStruc As New UIntValType(125)
    Public Structure LongValType

        Dim LongVal() As Long

        Public Sub New(ByVal i As Short)
            ReDim LongVal(i)
        End Sub
    End Structure
    Public gLongValStruc As New LongValType(125)

    Public Structure UnsignLongValType

        Dim LongVal() As ULong

        Public Sub New(ByVal i As Short)
            ReDim LongVal(i)
        End Sub
    End Structure
    ''' <summary>
    ''' Holds the unsigned long results, read here by CheckHVStable from element 0.
    ''' </summary>
    Public gUnsignLongValStruc As New UnsignLongValType(125)

    Public Structure ByteValType

        Dim ByteVal() As Byte

        Public Sub New(ByVal i As Short)
            ReDim ByteVal(i)
        End Sub
    End Structure
    ''' <summary>
    ''' Created with 255, so it holds 256 bytes, indexes 0 to 255.
    ''' </summary>
    Public gByteValStruc As New ByteValType(255)

End Module
