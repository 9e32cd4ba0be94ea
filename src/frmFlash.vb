''' <summary>
''' Flashes firmware to a device over MDINGN's serial port, from a Motorola S-record (S19) file or
''' an Intel HEX file chosen in this form. btnStartFlash_Click drives the whole run on the UI
''' thread. It opens the port through CommPortSetup, sends an erase frame, packs runs of
''' address-contiguous records into CRC-terminated frames, and then sends two fixed closing frames.
''' Each frame goes through SendHex, which writes gSendHexString, waits for a reply while pumping
''' messages, and checks the reply's status byte, length and CRC, with CommTimer's Tick supplying
''' the time-out. Flags such as gSendFlag, gTimeout, gFlashFlag and mStopFlag link the send loop,
''' the timer and the buttons, which can only act during the Application.DoEvents calls in those
''' loops.
''' </summary>
Public Class frmFlash

    ''' <summary>
    ''' Path of the firmware file to send. The file dialogs set it, frmFlash_Load sets it from the
    ''' stored S19 setting, and btnStartFlash_Click checks that it exists before each flash.
    ''' </summary>
    Dim mFileName As String
    ''' <summary>
    ''' Reply bytes decoded from gRecvHexString by SendHex. Index 4 holds the status byte, whose
    ''' high nibble marks an error.
    ''' </summary>
    Dim Rxbuffc() As Byte
    ''' <summary>
    ''' The last four hex characters of an 11-byte reply, which are the CRC as received.
    ''' </summary>
    Dim mActualRecvCRC As String
    ''' <summary>
    ''' The first nine bytes of the reply as 18 hex characters, which is the part the CRC is
    ''' computed over.
    ''' </summary>
    Dim mRecvNoCRC As String
    ''' <summary>
    ''' CRC computed over mRecvNoCRC by fnCrcCheck. It must equal mActualRecvCRC as a string.
    ''' </summary>
    Dim mCalcRecvCRC As String
    ''' <summary>
    ''' Expected reply size in bytes. SendHex sets it to 11 before comparing it with gTempRxcount.
    ''' </summary>
    Dim mActualRxCount As Long
    ''' <summary>
    ''' Set by btnStop_Click and read by the flash loops after each DoEvents. The loop that acts on
    ''' it clears it again before leaving the handler.
    ''' </summary>
    Dim mStopFlag As Boolean
    ''' <summary>
    ''' Lets the user pick an S19 file, starting in the CFG folder under App_Path(). On OK the path
    ''' goes to mFileName and the text box, and both action buttons are enabled. Unlike
    ''' btnBrowse_Click, nothing is saved to settings. On Error Resume Next skips a failing step
    ''' instead of raising it.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        On Error Resume Next
        Dim dlg = New OpenFileDialog
        dlg.Title = "Open S19 file to Flashs"


        dlg.DefaultExt = "S19"
        dlg.Filter = "S19 File (*.S19)|*.S19"
        dlg.InitialDirectory = App_Path() & "CFG\"

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            mFileName = dlg.FileName
            Me.txtFileName.Text = dlg.FileName
            Me.btnDownLoad.Enabled = True
            Me.btnStartFlash.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Appends one line to the status box and scrolls it to the end. ForeColor applies to the whole
    ''' TextBox and is set to blue on every call, so a color a caller sets just before the call does
    ''' not stay. Errors are ignored through On Error Resume Next.
    ''' </summary>
    Private Sub WriteMessage(ByVal message As String)
        On Error Resume Next
        ' check if the next line is needed because another thread called this method
        If Me.InvokeRequired Then
            txtStatus.ForeColor = Color.Blue
            txtStatus.Text &= message & vbNewLine
            ' move the caret to the end so that the control scrolls
            txtStatus.SelectionStart = Me.txtStatus.Text.Length
            ' scroll to caret 
            txtStatus.ScrollToCaret()

        Else
            ' its my thread so ok to update the gui
            txtStatus.ForeColor = Color.Blue
            txtStatus.Text &= message & vbNewLine
            ' move the caret to the end so that the control scrolls
            txtStatus.SelectionStart = Me.txtStatus.Text.Length
            ' scroll to caret 
            txtStatus.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Builds the controls, writes the MDINGN caption, and then fills and sorts the port list
    ''' through LoadValues. The list must be filled here, because frmFlash_Load later picks an index
    ''' from it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        MDINGN.lblinfo.Text = "Flash Application Firmware"
        ' Add any initialization after the InitializeComponent() call.
        Call LoadValues()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


    ''' <summary>
    ''' Each time the form is activated, it is restored to normal size and placed at X 0 and Y equal
    ''' to minus the height of MDINGN.lblinfo minus 5. A 20-pixel label gives Y = -25, so the form's
    ''' top sits above its container's origin.
    ''' </summary>
    Private Sub frmFlash_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim myPoint As New Point
        myPoint.X = 0
        myPoint.Y = 0 - MDINGN.lblinfo.Height - 5
        Me.Location = myPoint

    End Sub

    ''' <summary>
    ''' Repaints the main window after this form is gone.
    ''' </summary>
    Private Sub frmFlash_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub


    ''' <summary>
    ''' Sets the tooltips, marks the flash tool as active through gApp, and restores the saved port
    ''' index and the last S19 path.
    ''' </summary>
    Private Sub frmFlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MDINGN.ToolTip1.SetToolTip(Me.btnStartFlash, "Click here to Start Flash")
        MDINGN.ToolTip1.SetToolTip(Me.btnStop, "Click here to Stop Flash")

        gApp = enumApp.ApFlash

        ' A saved index past the end of the list selects the last port. With three ports and a
        ' saved index of 5, SelectedIndex becomes 2. With an empty list the result is -1, meaning
        ' no selection.
        If My.Settings.FlashCom > (cboPCPort.Items.Count - 1) Then
            cboPCPort.SelectedIndex = (cboPCPort.Items.Count - 1)
        Else
            cboPCPort.SelectedIndex = My.Settings.FlashCom
        End If

        ' S19Folder holds a full file path, because the dialogs store dlg.FileName in it. It is
        ' therefore used directly as the file to flash.
        txtFileName.Text = My.Settings.S19Folder
        mFileName = My.Settings.S19Folder

        If mFileName IsNot String.Empty Then
            Me.btnStartFlash.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Sends gSendHexString once and waits for an answer. It returns True only when the reply has
    ''' 11 bytes, no error status and a matching CRC. Every failure returns False, either directly
    ''' or by setting SendHex to False and jumping to EndCRCCheck. gErrCode and gErrDesc are set for
    ''' error replies, CRC errors and wrong sizes. Callers retry on False.
    ''' </summary>
    Private Function SendHex() As Boolean

        ' The receive buffer and byte count are cleared before writing, so only this frame's reply
        ' is judged.
        gRecvHexString = String.Empty
        gTempRxcount = 0

        ' The timer runs for the Interval set from txtTimeOut. Its Tick sets gTimeout and turns
        ' the timer off, giving one time-out per call.
        Me.CommTimer.Enabled = True
        gTimeout = False
        WritedDoneFlag = 0

        ' gConnectType chooses the write path. btnStartFlash_Click sets it before any frame is
        ' sent.
        If gConnectType = Ethernet Then
            MDINGN.EthernetWrite(gSendHexString)
        Else
            MDINGN.WriteData(gSendHexString)
        End If
        ' gTimeout is cleared again after the write, so the wait begins with no time-out pending,
        ' whatever happened during the write.
        gTimeout = False

        ' Runs until WritedDoneFlag equals ReadOK or the timer fires. CommTimer raises Tick
        ' through the message loop, so gTimeout can only become True inside the DoEvents call
        ' below.
        While ((WritedDoneFlag <> ReadOK) And Not gTimeout)
            ' If gSendFlag is False at this point, the send counts as failed at once, and the log,
            ' status bar and cursor show gErrDesc as it stands.
            If gSendFlag = False Then
                Log1("Receiving: " & gRecvHexString & gErrDesc)
                If chkProtocol.Checked = True Then
                    WriteMessage("Receiving: " & gRecvHexString & gErrDesc)
                End If
                MDINGN.slbComStatus.Text = "Comm Status: " & gErrDesc
                SendHex = False
                Me.Cursor = Cursors.Default
                GoTo EndCRCCheck
            End If
            Application.DoEvents()

            ' On time-out, the reply collected so far decides the outcome: nothing received, an
            ' error status at byte 4, or a short reply of one to four bytes. A reply longer than
            ' four bytes with no error status leaves the loop and goes on to the full checks
            ' below.
            If gTimeout Then
                Rxbuffc = HexToByte(gRecvHexString)

                If Rxbuffc.Length = 0 Then

                    MDINGN.slbComStatus.Text = "Comm Status: Time out"
                    If chkProtocol.Checked = True Then
                        txtStatus.ForeColor = Color.DarkSeaGreen
                        WriteMessage("Receiving: " & gRecvHexString & " Comm Time out ")
                    End If

                    Me.Cursor = Cursors.Default
                    Return False
                ElseIf Rxbuffc.Length > 4 Then
                    ' A status byte with any of its top four bits set is an error. The Select maps
                    ' &HF8 to &HFF onto the eight messages; for example, &HFC minus &HF8 is 4,
                    ' which gives WRITE FAIL ERROR. Other values with a nonzero high nibble match
                    ' no case, so gErrDesc keeps its previous text.
                    If (Rxbuffc(4) And &HF0) <> 0 Then
                        Select Case (Rxbuffc(4) - &HF8)
                            Case 7
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "BAD FUNCTION CODE"
                            Case 6
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "BAD PAGE NUMBERs"
                            Case 5
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "BAD ADDRESS VALUE"
                            Case 4
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "WRITE FAIL ERROR"
                            Case 3
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "EMPTY BLOCK ERROR"
                            Case 2
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "FLASH ERASE ERROR"
                            Case 1
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "DOWNLOAD ERROR"
                            Case 0
                                gErrCode = Rxbuffc(4)
                                gErrDesc = "UPLOAD ERROR"
                        End Select
                        If chkProtocol.Checked = True Then
                            txtStatus.ForeColor = Color.DarkBlue
                            WriteMessage("Receiving: " & gRecvHexString & " " & gErrDesc)
                        End If

                        MDINGN.slbComStatus.Text = "Comm Status: " & gErrDesc
                        SendHex = False
                        Me.Cursor = Cursors.Default
                        GoTo EndCRCCheck
                    End If
                Else
                    ' One to four bytes cannot reach the status at index 4, so this is reported as
                    ' a time-out.
                    If chkProtocol.Checked = True Then
                        WriteMessage("Receiving: " & gRecvHexString & "  Comm Time out")
                    End If
                    MDINGN.slbComStatus.Text = "Comm Status: Comm Time out "
                    SendHex = False
                    Me.Cursor = Cursors.Default
                    GoTo EndCRCCheck
                End If
            End If
        End While

        ' The reply is decoded again here, because the loop can also end through WritedDoneFlag
        ' without a time-out.
        Rxbuffc = HexToByte(gRecvHexString)

        ' Same error-status check as in the time-out branch, which here also stops the timer so it
        ' cannot set gTimeout afterwards.
        If Rxbuffc.Length > 4 Then
            If (Rxbuffc(4) And &HF0) <> 0 Then
                Select Case (Rxbuffc(4) - &HF8)
                    Case 7
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "BAD FUNCTION CODE"
                    Case 6
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "BAD PAGE NUMBERs"
                    Case 5
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "BAD ADDRESS VALUE"
                    Case 4
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "WRITE FAIL ERROR"
                    Case 3
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "EMPTY BLOCK ERROR"
                    Case 2
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "FLASH ERASE ERROR"
                    Case 1
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "DOWNLOAD ERROR"
                    Case 0
                        gErrCode = Rxbuffc(4)
                        gErrDesc = "UPLOAD ERROR"
                End Select
                If chkProtocol.Checked = True Then
                    txtStatus.ForeColor = Color.DarkBlue
                    WriteMessage("Receiving: " & gRecvHexString & " " & gErrDesc)
                End If
                MDINGN.slbComStatus.Text = "Comm Status: " & gErrDesc
                SendHex = False
                Me.CommTimer.Enabled = False
                Me.Cursor = Cursors.Default
                GoTo EndCRCCheck
            End If
        End If

        ' From here on the reply carries no error status. The timer and the shared flags are reset
        ' before the size and CRC checks.
        Me.CommTimer.Enabled = False
        gTimeout = False
        WritedDoneFlag = 0

        mActualRxCount = 11

        ' gTempRxcount must be exactly 11. A longer or shorter reply sets error 97.
        If gTempRxcount = mActualRxCount Then

            gTempRxcount = 0
            ' Spaces are removed so the reply becomes 22 hex characters, two per byte.
            Dim mWorkStr As String = gRecvHexString.Replace(" ", "")

            ' With 11 bytes, the CRC starts at character (11 - 2) * 2 + 1 = 19 and is four
            ' characters long, which covers bytes 9 and 10. The first 18 characters, bytes 0 to 8,
            ' are the data it is computed over.
            mActualRecvCRC = Mid(mWorkStr, ((mActualRxCount - 2) * 2) + 1, 4)
            mRecvNoCRC = mWorkStr.Substring(0, (mActualRxCount - 2) * 2)
            mCalcRecvCRC = fnCrcCheck(mRecvNoCRC, Len(mRecvNoCRC))

            If mActualRecvCRC <> mCalcRecvCRC Then
                gErrCode = 99
                gErrDesc = "CRC Error"
                If chkProtocol.Checked = True Then
                    WriteMessage("Receiving: " & gRecvHexString & gErrDesc)
                End If
                btnStop.Enabled = False
                Return False
            End If

        Else
            gErrCode = 97
            gErrDesc = "Wrong byte size"
            If chkProtocol.Checked = True Then
                WriteMessage("Receiving: " & gRecvHexString & gErrDesc)
            End If
            Return False
        End If

        ' The successful reply is logged only when protocol tracing is on.
        If chkProtocol.Checked = True Then
            WriteMessage("Receiving: " & gRecvHexString)
        End If

        Return True
' Failure paths jump here with SendHex already set to False, which becomes the return value.
EndCRCCheck:

    End Function

    ''' <summary>
    ''' Accepts any number of seconds from 0.001 upward and converts it to milliseconds; for
    ''' example, 2.5 gives 2500. Anything else resets the box to 8 seconds, which is 8000 ms.
    ''' </summary>
    Private Sub txtTimeOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeOut.LostFocus
        If IsNumeric(txtTimeOut.Text) = True AndAlso CDbl(txtTimeOut.Text) * 1000 >= 1 Then
            CommTimer.Interval = CDbl(txtTimeOut.Text) * 1000
        Else
            txtTimeOut.Text = 8
            CommTimer.Interval = CDbl(txtTimeOut.Text) * 1000
        End If
    End Sub

    ''' <summary>
    ''' Fires once per SendHex call. It flags the time-out and turns itself off until SendHex
    ''' enables it again.
    ''' </summary>
    Private Sub CommTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommTimer.Tick
        gTimeout = True
        CommTimer.Enabled = False
    End Sub

    Private Sub txtTimeOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimeOut.TextChanged

    End Sub

    ''' <summary>
    ''' A non-numeric entry becomes 3 when focus leaves, and an empty box counts as non-numeric. The
    ''' 5 used in btnStartFlash_Click applies only if the box is still empty when a run checks it.
    ''' </summary>
    Private Sub txtRetry_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRetry.LostFocus
        If IsNumeric(txtRetry.Text) = False Then
            txtRetry.Text = 3
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the log clears it and resets the progress bar.
    ''' </summary>
    Private Sub txtStatus_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatus.DoubleClick
        txtStatus.Clear()
        ProgressBar1.Value = 0
    End Sub

    Private Sub txtStatus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStatus.TextChanged

    End Sub

    ''' <summary>
    ''' The click is handled during an Application.DoEvents call of the running flash. The loops
    ''' check mStopFlag right after their DoEvents and leave the handler. The port stays open.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        mStopFlag = True
        gFlashFlag = False
        WriteMessage("Force to stop Flash")

    End Sub

    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Runs a whole flash on the UI thread. It checks the file, opens the port at 57600 baud,
    ''' settles the time-out and retry values, and then takes one of two paths chosen by
    ''' rbSelectS19. Both paths send the erase frame, data frames built from the file, and the same
    ''' two fixed closing frames, each through SendHex with the same retry rules. Success is
    ''' reported only when mRecordCount has reached 9999, which the parsers set at the file's end
    ''' records. On success the port is switched to 9600 baud.
    ''' </summary>
    Private Sub btnStartFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartFlash.Click

        ' SendHex compares gConnectType with Ethernet to choose between EthernetWrite and
        ' WriteData.
        gConnectType = ConnectType.eth_serial

        ' A missing file stops the run here, before the port is touched.
        If Not System.IO.File.Exists(mFileName) Then
            WriteMessage("File not found: " & mFileName)
            Exit Sub
        End If

        ' CommPortSetup reports an open failure in a message box. A closed port then ends the run
        ' with no further message.
        Call CommPortSetup()
        If Not MDINGN.MySerialPort.IsOpen Then
            Exit Sub
        End If
        ' Blocks the UI thread for 100 ms after opening, before the first frame is written.
        System.Threading.Thread.Sleep(100)

        ' Kept in My.Settings so frmFlash_Load can select this port next time.
        My.Settings.FlashCom = cboPCPort.SelectedIndex

        ' When True, the line that broke a run of contiguous records is already held in line, and
        ' it starts the next block instead of a fresh ReadLine.
        Dim mNextRecord As Boolean = False
        Me.txtStatus.Text = ""
        gErrDesc = String.Empty
        ' Counts failed SendHex calls for the current frame. It is reset to 0 before each frame.
        Dim mRetryCount As Byte

        Dim mLength As Integer
        Dim mCounter As Integer


        ' mAdd collects one frame's payload as hex. tmp_mAdd holds the address of the last record
        ' added, which the contiguity test uses.
        Dim mAdd As String = String.Empty
        Dim tmp_mAdd As String = String.Empty


        MDINGN.slbComStatus.Text = "Comm Status: Flashing"
        MDINGN.slbPasswordMode.Text = " Password Mode : DISPLAYLIST"

        ' gSendFlag is cleared before each send and resend. SendHex treats finding it still False
        ' in its wait loop as a failed send.
        gFlashFlag = True
        gSendFlag = False

        gTempRxcount = 0

        ' Empty boxes fall back to 8 seconds and 5 retries; a time-out under 1 ms also falls back
        ' to 8 seconds.
        If txtTimeOut.Text = "" OrElse CDbl(txtTimeOut.Text) * 1000 < 1 Then
            txtTimeOut.Text = 8
        End If
        CommTimer.Interval = CDbl(txtTimeOut.Text) * 1000
        btnStop.Enabled = True

        If txtRetry.Text = "" Then
            txtRetry.Text = 5
        End If

        'AA FF 0B 00 02 00 00 00 00 00 53 (erase command)
        If rbSelectS19.Checked = True Then

            ' Both paths expect 11-byte replies.
            gRxCount = 11

            WriteMessage("Start Flash, Please Wait ...")
            gSendHexString = "AAFF0B0002000000000053"
            If chkProtocol.Checked = True Then
                WriteMessage("Erase Flash")
                WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
            End If

            mRetryCount = 0
            ' SendHex is called until the failure count reaches txtRetry. The first call counts, so
            ' the default of 5 means one send and four resends.
            While SendHex() = False

                Application.DoEvents()
                ' A stop during the erase ends the run with the port left open and no failure
                ' message.
                If mStopFlag Then
                    mStopFlag = False
                    btnStop.Enabled = False
                    Exit Sub
                End If

                ' The retry box is read again on every failure, so a value typed during the run
                ' takes effect at the next check.
                If txtRetry.Text = "" Then
                    txtRetry.Text = 5
                End If

                mRetryCount = mRetryCount + 1
                WriteMessage("Retry " & mRetryCount & " Times")

                ' The retries end once the count reaches the value, or the largest count a Byte
                ' holds.
                If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                    WriteMessage("Retry " & mRetryCount & " Times already")
                    btnStop.Enabled = False
                    WriteMessage("Flash Fail, Please Try again")
                    Exit Sub
                End If

                ' The flags are restored before the resend. SendHex itself clears the receive
                ' buffer and count again.
                gFlashFlag = True
                gSendFlag = False

                gTempRxcount = 0
                gRecvHexString = ""

                If chkProtocol.Checked = True Then
                    WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                End If

            End While

            MDINGN.slbComStatus.Text = "Comm Status: Flashing"
            ' 10 percent marks the erase as done, and the data frames fill the rest of the bar.
            ProgressBar1.Value = 10

            Try
                ' myfileinfo.Length, the file size in bytes, is the divisor for the progress
                ' value.
                Dim myFile = My.Computer.FileSystem.GetFileInfo(mFileName)
                Dim myfileinfo As New System.IO.FileInfo(mFileName)

                Dim myFileLen As Long = 0
                Dim mRecordCount As Integer = 0

                'Open the File to Read
                Using myReader As System.IO.StreamReader = System.IO.File.OpenText(mFileName)
                    ' The first line is read only to start the progress count with its length. The
                    ' loop's first ReadLine replaces it, so no frame is built from it.
                    Dim line As String = myReader.ReadLine
                    myFileLen = Len(line)

                    Do
                        ' mRecordCount counts blocks, but only the value 9999, set in the tail
                        ' section, is tested at the end.
                        mRecordCount = mRecordCount + 1

                        If mStopFlag Then
                            mStopFlag = False
                            btnStop.Enabled = False
                            Exit Sub
                        End If

                        If Not mNextRecord Then
                            line = myReader.ReadLine
                        End If

                        ' The layout used is that of S3 records: characters 3-4 are the byte count
                        ' and 5-12 the 32-bit address. tmp_mAdd keeps the low five hex digits of
                        ' the address. mLength is the count, which includes four address bytes and
                        ' one checksum byte.
                        tmp_mAdd = Mid(line, 8, 5)

                        mLength = Convert.ToInt16(Mid(line, 3, 2), 16)

                        ' A record whose characters 8 to 11 read 4000 at the start of a block goes
                        ' straight to the tail section, because the block before it has already
                        ' been sent.
                        If "4000" = Mid(line, 8, 4) Then
                            GoTo S19TailRecords
                        End If

                        ' The payload starts at character 7, which drops S3, the count and the top
                        ' address byte, and it stops before the two-character checksum. A count of
                        ' 15 hex (4 address, 16 data and 1 checksum byte) makes a 46-character
                        ' line, and Mid takes 38 characters: 6 of address and 32 of data.
                        mAdd = Mid(line, 7, Len(line) - 8)
                        mCounter = 1

                        ' Up to seven more records join the block, so a frame holds at most eight
                        ' records and carries only the first record's address.
                        For mCounter = 1 To 7


                            line = myReader.ReadLine
                            ' A 4000 record inside a block leaves the Do loop, and the block
                            ' gathered so far is sent after the loop.
                            If "4000" = Mid(line, 8, 4) Then
                                Exit Do
                            End If

                            ' The next record must start where this one ends, with data bytes
                            ' equal to mLength minus 5. With count 15 hex and address 00100 hex,
                            ' the next address must be 00100 + 16 = 00110 hex. Otherwise
                            ' mNextRecord keeps the line for the next block.
                            If (mLength - 5 + Convert.ToInt32(tmp_mAdd, 16)) <> Convert.ToInt32(Mid(line, 8, 5), 16) Then
                                mNextRecord = True
                                Exit For
                            Else
                                mNextRecord = False
                            End If

                            tmp_mAdd = Mid(line, 8, 5)
                            mLength = Convert.ToInt16(Mid(line, 3, 2), 16)
                            ' Appended records add only their data: from character 13, after the 8
                            ' address digits, for Len - 14 characters, leaving out the checksum.
                            mAdd = mAdd & Mid(line, 13, Len(line) - 14)

                        Next

                        ' The length byte counts the whole frame in bytes: the payload plus 16
                        ' characters for AAFF, the length, 000300 and the CRC, halved. Eight
                        ' records of 16 data bytes give 6 + 256 = 262 characters, so (262 + 16) /
                        ' 2 = 139, which is 8B hex.
                        Dim mLen As String = fnAppendZeroes(Hex((Len(mAdd) + 16) / 2), 2)
                        gSendHexString = "AAFF" & mLen & "000300" & mAdd
                        ' The CRC is computed over the whole frame from AAFF on and appended as
                        ' its last four characters, the same layout SendHex checks in replies.
                        Dim mTempCRC As String = fnCrcCheck(gSendHexString, Len(gSendHexString))
                        gSendHexString = gSendHexString & mTempCRC

                        If chkProtocol.Checked = True Then
                            WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                        End If

                        mRetryCount = 0
                        ' Same retry rules as for the erase frame, but this loop also clears
                        ' gFlashFlag when it gives up.
                        While SendHex() = False
                            Application.DoEvents()
                            If mStopFlag Then
                                mStopFlag = False
                                btnStop.Enabled = False
                                Exit Sub
                            End If

                            If txtRetry.Text = "" Then
                                txtRetry.Text = 5
                            End If

                            mRetryCount = mRetryCount + 1
                            WriteMessage("Retry " & mRetryCount & " Times")

                            If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                                WriteMessage("Retry " & mRetryCount & " Times already")
                                gFlashFlag = False
                                btnStop.Enabled = False
                                WriteMessage("Flash Fail, Please Try again")
                                Exit Sub
                            End If

                            gFlashFlag = True
                            gSendFlag = False

                            gTempRxcount = 0

                            If chkProtocol.Checked = True Then
                                WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                            End If

                        End While

                        MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                        myFileLen = myFileLen + Len(gSendHexString)

                        ' Progress is 10 (erase done) plus the sent frame characters as a
                        ' percentage of the file size in bytes. For example, 5,000 characters of a
                        ' 50,000-byte file give 10 + 10 = 20. The value is held at the bar's
                        ' Maximum of 100.
                        ProgressBar1.Value = Math.Min(100, ((myFileLen / (myfileinfo.Length)) * 100) + 10)

                    Loop Until line Is Nothing

                    ' Reached through the Exit Do for a 4000 record inside a block, and also when
                    ' ReadLine returns Nothing and the loop ends. In both cases the current mAdd
                    ' is framed and sent.
                    Dim mLen1 As String = fnAppendZeroes(Hex((Len(mAdd) + 16) / 2), 2)
                    gSendHexString = "AAFF" & mLen1 & "000300" & mAdd
                    Dim mTempCRC1 As String = fnCrcCheck(gSendHexString, Len(gSendHexString))
                    gSendHexString = gSendHexString & mTempCRC1

                    If chkProtocol.Checked = True Then
                        WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                    End If

                    mRetryCount = 0
                    ' This retry loop waits 10 ms before every attempt, including the first, and
                    ' calls SendHex at the top. Its failure handling matches the other loops.
                    Do
                        System.Threading.Thread.Sleep(10)
                        If SendHex() = True Then
                            Exit Do
                        End If
                        Application.DoEvents()
                        If mStopFlag Then
                            mStopFlag = False
                            btnStop.Enabled = False
                            Exit Sub
                        End If

                        If txtRetry.Text = "" Then
                            txtRetry.Text = 5
                        End If

                        mRetryCount = mRetryCount + 1
                        WriteMessage("Retry " & mRetryCount & " Times")

                        If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                            WriteMessage("Retry " & mRetryCount & " Times already")
                            gFlashFlag = False
                            btnStop.Enabled = False
                            WriteMessage("Flash Fail, Please Try again")
                            Exit Sub
                        End If

                        gFlashFlag = True
                        gSendFlag = False

                        gTempRxcount = 0

                        If chkProtocol.Checked = True Then
                            WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                        End If

                    Loop

                    MDINGN.slbComStatus.Text = "Comm Status: Flashing"
                    myFileLen = myFileLen + Len(gSendHexString)
                    ProgressBar1.Value = Math.Min(100, ((myFileLen / (myfileinfo.Length)) * 100) + 10)

S19TailRecords:
                    ' Here line is the 4000 record. Its low address bytes and data start the tail
                    ' payload, taken as in the main loop.
                    mAdd = Mid(line, 7, Len(line) - 8)
                    line = myReader.ReadLine

                    ' Every following S3 record is appended with no address check and no record
                    ' limit, so the whole tail goes in one frame. Reaching at least one such
                    ' record sets mRecordCount to 9999, the success marker tested after the
                    ' closing frames.
                    While Mid(line, 1, 2) = "S3"
                        mAdd = mAdd & Mid(line, 13, Len(line) - 14)
                        mRecordCount = 9999
                        line = myReader.ReadLine

                    End While

                    ' Framed like the main blocks, but here progress is updated before the send
                    ' rather than after it.
                    Dim mLen2 As String = fnAppendZeroes(Hex((Len(mAdd) + 16) / 2), 2)
                    gSendHexString = "AAFF" & mLen2 & "000300" & mAdd
                    Dim mTempCRC2 As String = fnCrcCheck(gSendHexString, Len(gSendHexString))
                    gSendHexString = gSendHexString & mTempCRC2

                    myFileLen = myFileLen + Len(gSendHexString)
                    ProgressBar1.Value = Math.Min(100, ((myFileLen / (myfileinfo.Length)) * 100) + 10)

                    If chkProtocol.Checked = True Then
                        WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                    End If

                    mRetryCount = 0
                    While SendHex() = False
                        Application.DoEvents()
                        If mStopFlag Then
                            mStopFlag = False
                            btnStop.Enabled = False
                            Exit Sub
                        End If

                        If txtRetry.Text = "" Then
                            txtRetry.Text = 5
                        End If

                        mRetryCount = mRetryCount + 1
                        WriteMessage("Retry " & mRetryCount & " Times")

                        If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                            WriteMessage("Retry " & mRetryCount & " Times already")
                            gFlashFlag = False
                            btnStop.Enabled = False
                            WriteMessage("Flash Fail, Please Try again")
                            Exit Sub
                        End If

                        gFlashFlag = True
                        gSendFlag = False

                        gTempRxcount = 0

                        If chkProtocol.Checked = True Then
                            WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                        End If
                    End While
                End Using

                MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                ' Two fixed 11-byte frames follow the data in this order, each with the usual
                ' retries.
                gSendHexString = "AAFF0B0003FFFFFFFF3C07"
                If chkProtocol.Checked = True Then
                    WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                End If

                mRetryCount = 0
                While SendHex() = False
                    Application.DoEvents()
                    If mStopFlag Then
                        mStopFlag = False
                        btnStop.Enabled = False
                        Exit Sub
                    End If

                    If txtRetry.Text = "" Then
                        txtRetry.Text = 5
                    End If
                    mRetryCount = mRetryCount + 1
                    WriteMessage("Retry " & mRetryCount & " Times")
                    If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                        WriteMessage("Retry " & mRetryCount & " Times already")
                        gFlashFlag = False
                        btnStop.Enabled = False
                        WriteMessage("Flash Fail, Please Try again")
                        Exit Sub
                    End If

                    gFlashFlag = True
                    gSendFlag = False

                    gTempRxcount = 0
                    If chkProtocol.Checked = True Then
                        WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                    End If
                End While

                MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                gSendHexString = "AAFF0B0004000000008853"

                If chkProtocol.Checked = True Then
                    WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                End If

                mRetryCount = 0
                While SendHex() = False
                    Application.DoEvents()
                    If mStopFlag Then
                        mStopFlag = False
                        btnStop.Enabled = False
                        Exit Sub
                    End If

                    If txtRetry.Text = "" Then
                        txtRetry.Text = 5
                    End If

                    mRetryCount = mRetryCount + 1
                    WriteMessage("Retry " & mRetryCount & " Times")

                    If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                        WriteMessage("Retry " & mRetryCount & " Times already")
                        gFlashFlag = False
                        btnStop.Enabled = False
                        WriteMessage("Flash Fail, Please Try again")
                        Exit Sub
                    End If

                    gFlashFlag = True
                    gSendFlag = False

                    gTempRxcount = 0
                    If chkProtocol.Checked = True Then
                        WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                    End If
                End While

                MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                ' Only the tail section sets 9999. A run that found no S3 record after the 4000
                ' record reports failure, even though every frame was answered.
                If mRecordCount = 9999 Then
                    WriteMessage("Flash Successful!!!")
                    ' On success the open port is switched to 9600 baud, and the status bar shows
                    ' the new setting.
                    MDINGN.MySerialPort.BaudRate = 9600
                    MDINGN.slbComStatus.Text = "Comm Status: Ok"
                    MDINGN.slbPasswordMode.Text = " Password Mode : DISPLAYLIST"
                    MDINGN.slblPort.Text = "Port Open: " & cboPCPort.Text & " " & 9600 & " N81"
                Else
                    WriteMessage("Flash Fail, Please Try again")
                    MDINGN.slbComStatus.Text = "Comm Status: Flash Fail"
                    MDINGN.slbPasswordMode.Text = " Password Mode : DISPLAYLIST"

                End If
                ' The bar is set full for success and failure alike.
                ProgressBar1.Value = 100
                btnStop.Enabled = False

                gFlashFlag = False

            Catch myinDataError As ArgumentException
                ' Only ArgumentException and its subclasses are caught, such as a bad path or
                ' ArgumentOutOfRangeException from an empty hex field. The message goes to gErrDesc
                ' and the log, and the flash is ended as failed. A missing file or a
                ' malformed hex field raises other exceptions that are not caught here.
                gErrDesc = myinDataError.Message
                gFlashFlag = False
                btnStop.Enabled = False
                WriteMessage(gErrDesc)
                WriteMessage("Flash Fail, Please Try again")
                MDINGN.slbComStatus.Text = "Comm Status: Flash Fail"
            End Try

        Else

            ' Intel HEX path. Each frame carries the upper 16 address bits from the last 04
            ' (extended linear address) record, followed by the block's start address and its
            ' data.
            gRxCount = 11

            ' tmp_Previous_Ex_add is the upper address for the block being built. tmp_CP2_ex_add
            ' holds one read from an 04 record that ended a block, and it becomes current only
            ' after that block is sent. Both start at 0000.
            Dim tmp_Previous_Ex_add As String
            Dim tmp_CP2_ex_add As String

            tmp_CP2_ex_add = "0000"
            tmp_Previous_Ex_add = "0000"


            WriteMessage("Start Flash, Please Wait ...")
            gSendHexString = "AAFF0B0002000000000053"
            If chkProtocol.Checked = True Then
                WriteMessage("Erase Flash")
                WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
            End If

            mRetryCount = 0
            ' The erase step is the same as on the S19 path.
            While SendHex() = False

                Application.DoEvents()
                If mStopFlag Then
                    mStopFlag = False
                    btnStop.Enabled = False
                    Exit Sub
                End If

                If txtRetry.Text = "" Then
                    txtRetry.Text = 5
                End If

                mRetryCount = mRetryCount + 1
                WriteMessage("Retry " & mRetryCount & " Times")

                If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                    WriteMessage("Retry " & mRetryCount & " Times already")
                    btnStop.Enabled = False
                    WriteMessage("Flash Fail, Please Try again")
                    Exit Sub
                End If

                gFlashFlag = True
                gSendFlag = False

                gTempRxcount = 0
                gRecvHexString = ""

                If chkProtocol.Checked = True Then
                    WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                End If

            End While

            MDINGN.slbComStatus.Text = "Comm Status: Flashing"
            ProgressBar1.Value = 10

            Try
                Dim myFile = My.Computer.FileSystem.GetFileInfo(mFileName)
                Dim myfileinfo As New System.IO.FileInfo(mFileName)

                Dim myFileLen As Long = 0
                Dim mRecordCount As Integer = 0

                'Open the File to Read
                Using myReader As System.IO.StreamReader = System.IO.File.OpenText(mFileName)
                    Dim line As String = String.Empty

                    ' Progress starts at 500 characters rather than at a line length. With a
                    ' 50,000-byte file, that adds 1 percent to every reading.
                    myFileLen = 500

                    Do

                        mRecordCount = mRecordCount + 1

                        If mStopFlag Then
                            mStopFlag = False
                            btnStop.Enabled = False
                            Exit Sub
                        End If

                        ' Lines are read as Intel HEX: a colon, the count at 2-3, the address at
                        ' 4-7, the record type at 8-9, data from 10, and the checksum last.
                        If Not mNextRecord Then
                            line = myReader.ReadLine
                        End If

                        ' A 05 (start linear address) or 01 (end of file) record ends the data.
                        ' When it is reached here, the previous block has already been sent.
                        If Mid(line, 8, 2) = "05" OrElse Mid(line, 8, 2) = "01" Then
                            mRecordCount = 9999
                            GoTo HexRecordsSent
                        End If

                        ' An 04 record at the start of a block sets the upper address for this
                        ' block and the next, and the record after it becomes the first data
                        ' record.
                        If Mid(line, 8, 2) = "04" Then
                            tmp_Previous_Ex_add = Mid(line, 10, 4)
                            tmp_CP2_ex_add = tmp_Previous_Ex_add
                            line = myReader.ReadLine
                        End If

                        ' Unlike in S19, the Intel count is data bytes only, so mLength * 2
                        ' characters of data are taken.
                        mLength = Convert.ToInt16(Mid(line, 2, 2), 16)

                        tmp_mAdd = Mid(line, 4, 4)

                        ' The payload begins with the block's 16-bit start address, and later
                        ' records add only their data. For :10010000..., count 10 hex gives 32
                        ' data characters after address 0100.
                        mAdd = tmp_mAdd & Mid(line, 10, mLength * 2)
                        mCounter = 1

                        ' Up to twelve more records can join, so a block holds at most thirteen.
                        For mCounter = 1 To 12

                            line = myReader.ReadLine
                            ' An 04 record closes the block. Its address waits in tmp_CP2_ex_add
                            ' until this block has been framed with the old one.
                            If "04" = Mid(line, 8, 2) Then
                                tmp_CP2_ex_add = Mid(line, 10, 4)
                                Exit For
                            End If

                            If "05" = Mid(line, 8, 2) OrElse "01" = Mid(line, 8, 2) Then
                                ' Meeting a 05 or 01 record inside a block sets the success
                                ' marker. One read as the first record of a block (checked
                                ' above) sets it too.
                                mRecordCount = 9999
                                Exit Do
                            End If


                            ' Address plus data count must equal the next address; for example,
                            ' 0100 hex plus 16 is 0110 hex. A gap keeps the line through
                            ' mNextRecord for the next block.
                            If (mLength + Convert.ToInt32(tmp_mAdd, 16)) <> Convert.ToInt32(Mid(line, 4, 4), 16) Then
                                mNextRecord = True
                                Exit For
                            Else
                                mNextRecord = False
                            End If

                            tmp_mAdd = Mid(line, 4, 4)
                            mLength = Convert.ToInt16(Mid(line, 2, 2), 16)
                            mAdd = mAdd & Mid(line, 10, mLength * 2)

                        Next

                        ' The 18 extra characters cover AAFF, the length, 0003, the four-digit
                        ' upper address and the CRC. Thirteen 16-byte records give 4 + 416 = 420
                        ' characters, so (420 + 18) / 2 = 219, which is DB hex.
                        Dim mLen As String = fnAppendZeroes(Hex((Len(mAdd) + 18) / 2), 2)
                        gSendHexString = "AAFF" & mLen & "0003" & tmp_Previous_Ex_add & mAdd
                        Dim mTempCRC As String = fnCrcCheck(gSendHexString, Len(gSendHexString))

                        ' The CRC is computed with the old upper address already in the frame.
                        ' Only then does the pending one from an 04 record take over for the next
                        ' block.
                        tmp_Previous_Ex_add = tmp_CP2_ex_add

                        gSendHexString = gSendHexString & mTempCRC

                        If chkProtocol.Checked = True Then
                            WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                        End If

                        mRetryCount = 0
                        While SendHex() = False
                            Application.DoEvents()
                            If mStopFlag Then
                                mStopFlag = False
                                btnStop.Enabled = False
                                Exit Sub
                            End If

                            If txtRetry.Text = "" Then
                                txtRetry.Text = 5
                            End If

                            mRetryCount = mRetryCount + 1
                            WriteMessage("Retry " & mRetryCount & " Times")

                            If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                                WriteMessage("Retry " & mRetryCount & " Times already")
                                gFlashFlag = False
                                btnStop.Enabled = False
                                WriteMessage("Flash Fail, Please Try again")
                                Exit Sub
                            End If

                            gFlashFlag = True
                            gSendFlag = False

                            gTempRxcount = 0

                            If chkProtocol.Checked = True Then
                                WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                            End If

                        End While

                        MDINGN.slbComStatus.Text = "Comm Status: Flashing"
                        myFileLen = myFileLen + Len(gSendHexString)
                        ProgressBar1.Value = Math.Min(100, ((myFileLen / (myfileinfo.Length)) * 100) + 10)

                    Loop Until line Is Nothing

                    ' Reached through Exit Do when a 05 or 01 record appears inside a block, or
                    ' when the file runs out, and the block gathered so far is sent. A 05 or 01
                    ' record at the start of a block jumps past this to HexRecordsSent.
                    Dim mLen1 As String = fnAppendZeroes(Hex((Len(mAdd) + 18) / 2), 2)
                    gSendHexString = "AAFF" & mLen1 & "0003" & tmp_Previous_Ex_add & mAdd
                    Dim mTempCRC1 As String = fnCrcCheck(gSendHexString, Len(gSendHexString))
                    gSendHexString = gSendHexString & mTempCRC1

                    If chkProtocol.Checked = True Then
                        WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                    End If

                    mRetryCount = 0
                    Do
                        System.Threading.Thread.Sleep(10)
                        If SendHex() = True Then
                            Exit Do
                        End If
                        Application.DoEvents()
                        If mStopFlag Then
                            mStopFlag = False
                            btnStop.Enabled = False
                            Exit Sub
                        End If

                        If txtRetry.Text = "" Then
                            txtRetry.Text = 5
                        End If

                        mRetryCount = mRetryCount + 1
                        WriteMessage("Retry " & mRetryCount & " Times")

                        If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                            WriteMessage("Retry " & mRetryCount & " Times already")
                            gFlashFlag = False
                            btnStop.Enabled = False
                            WriteMessage("Flash Fail, Please Try again")
                            Exit Sub
                        End If

                        gFlashFlag = True
                        gSendFlag = False

                        gTempRxcount = 0

                        If chkProtocol.Checked = True Then
                            WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                        End If

                    Loop

                    MDINGN.slbComStatus.Text = "Comm Status: Flashing"
                    myFileLen = myFileLen + Len(gSendHexString)
                    ProgressBar1.Value = Math.Min(100, ((myFileLen / (myfileinfo.Length)) * 100) + 10)

' End of the data. End Using closes the reader before the closing frames are sent.
HexRecordsSent:
                End Using

                ' Same two closing frames as on the S19 path.
                gSendHexString = "AAFF0B0003FFFFFFFF3C07"
                If chkProtocol.Checked = True Then
                    WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                End If

                mRetryCount = 0
                While SendHex() = False
                    Application.DoEvents()
                    If mStopFlag Then
                        mStopFlag = False
                        btnStop.Enabled = False
                        Exit Sub
                    End If

                    If txtRetry.Text = "" Then
                        txtRetry.Text = 5
                    End If
                    mRetryCount = mRetryCount + 1
                    WriteMessage("Retry " & mRetryCount & " Times")
                    If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                        WriteMessage("Retry " & mRetryCount & " Times already")
                        gFlashFlag = False
                        btnStop.Enabled = False
                        WriteMessage("Flash Fail, Please Try again")
                        Exit Sub
                    End If

                    gFlashFlag = True
                    gSendFlag = False

                    gTempRxcount = 0
                    If chkProtocol.Checked = True Then
                        WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                    End If
                End While

                MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                gSendHexString = "AAFF0B0004000000008853"

                If chkProtocol.Checked = True Then
                    WriteMessage("Sending-> " & HexToHexwithSpace(gSendHexString))
                End If

                mRetryCount = 0
                While SendHex() = False
                    Application.DoEvents()
                    If mStopFlag Then
                        mStopFlag = False
                        btnStop.Enabled = False
                        Exit Sub
                    End If

                    If txtRetry.Text = "" Then
                        txtRetry.Text = 5
                    End If

                    mRetryCount = mRetryCount + 1
                    WriteMessage("Retry " & mRetryCount & " Times")

                    If mRetryCount >= CDbl(txtRetry.Text) OrElse mRetryCount = Byte.MaxValue Then
                        WriteMessage("Retry " & mRetryCount & " Times already")
                        gFlashFlag = False
                        btnStop.Enabled = False
                        WriteMessage("Flash Fail, Please Try again")
                        Exit Sub
                    End If

                    gFlashFlag = True
                    gSendFlag = False

                    gTempRxcount = 0
                    If chkProtocol.Checked = True Then
                        WriteMessage("ReSending-> " & HexToHexwithSpace(gSendHexString))
                    End If
                End While

                MDINGN.slbComStatus.Text = "Comm Status: Flashing"

                ' 9999 is set when a 05 or 01 record was met, either at the start of a block or
                ' inside one.
                If mRecordCount = 9999 Then
                    WriteMessage("Flash Successful!!!")
                    MDINGN.MySerialPort.BaudRate = 9600
                    MDINGN.slblPort.Text = "Port Open: " & cboPCPort.Text & " " & 9600 & " N81"
                    MDINGN.slbComStatus.Text = "Comm Status: Ok"
                    MDINGN.slbPasswordMode.Text = " Password Mode : DISPLAYLIST"
                Else
                    WriteMessage("Flash Fail, Please Try again")
                    MDINGN.slbComStatus.Text = "Comm Status: Flash Fail"
                    MDINGN.slbPasswordMode.Text = " Password Mode : DISPLAYLIST"
                End If
                ProgressBar1.Value = 100
                btnStop.Enabled = False

                gFlashFlag = False

            Catch myinDataError As ArgumentException
                gErrDesc = myinDataError.Message
                gFlashFlag = False
                btnStop.Enabled = False
                WriteMessage(gErrDesc)
                WriteMessage("Flash Fail, Please Try again")
                MDINGN.slbComStatus.Text = "Comm Status: Flash Fail"
            End Try
        End If
    End Sub

    Private Sub rbSelectS19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSelectS19.CheckedChanged

    End Sub

    Private Sub rbSelectHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSelectHex.CheckedChanged

    End Sub

    ''' <summary>
    ''' Clicking the S19 option opens the dialog at once. The text box is cleared first, so on
    ''' Cancel it stays empty while mFileName keeps the earlier path. The dialog starts in the
    ''' folder of the last S19 file, or in CFG under App_Path() if none is stored.
    ''' </summary>
    Private Sub rbSelectS19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSelectS19.Click
        If rbSelectS19.Checked = True Then
            On Error Resume Next
            Dim dlg = New OpenFileDialog
            dlg.Title = "Open S19 file to Flash"
            dlg.DefaultExt = "S19"
            dlg.Filter = "S19 File (*.S19)|*.S19"
            Me.txtFileName.Text = ""
            If My.Settings.S19Folder <> "" Then
                dlg.InitialDirectory = System.IO.Path.GetDirectoryName(My.Settings.S19Folder)
            Else
                dlg.InitialDirectory = App_Path() & "CFG\"
            End If

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                mFileName = dlg.FileName
                Me.txtFileName.Text = dlg.FileName
                Me.btnDownLoad.Enabled = True
                Me.btnStartFlash.Enabled = True

                ' The full file path is stored, and its folder becomes the dialog's
                ' InitialDirectory next time.
                My.Settings.S19Folder = mFileName
                ' The port choice and the path are written out together by Save.
                My.Settings.FlashCom = cboPCPort.SelectedIndex
                My.Settings.Save()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as rbSelectS19_Click, but for Intel HEX files, which are remembered in HexFolder.
    ''' </summary>
    Private Sub rbSelectHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSelectHex.Click
        If rbSelectHex.Checked = True Then
            On Error Resume Next
            Dim dlg = New OpenFileDialog
            dlg.Title = "Open Hex file to Flash"
            Me.txtFileName.Text = ""
            dlg.DefaultExt = "Hex"
            dlg.Filter = "Hex File (*.Hex)|*.Hex"
            If My.Settings.HexFolder <> "" Then
                dlg.InitialDirectory = System.IO.Path.GetDirectoryName(My.Settings.HexFolder)
            Else
                dlg.InitialDirectory = App_Path() & "CFG\"
            End If

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                mFileName = dlg.FileName
                Me.txtFileName.Text = dlg.FileName
                Me.btnDownLoad.Enabled = True
                Me.btnStartFlash.Enabled = True

                My.Settings.HexFolder = mFileName
                My.Settings.FlashCom = cboPCPort.SelectedIndex
                My.Settings.Save()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reopens the shared port with the flash settings: 57600 baud, 8 data bits, no parity, one
    ''' stop bit and no handshake. The port is closed first, because SerialPort does not allow
    ''' PortName to change while it is open. An open failure is shown in a message box and leaves
    ''' the port closed, which btnStartFlash_Click checks through IsOpen.
    ''' </summary>
    Private Sub CommPortSetup()
        With MDINGN.MySerialPort
            .Close()
            .PortName = cboPCPort.Text
            .BaudRate = 57600
            .DataBits = 8
            .Parity = IO.Ports.Parity.None
            .StopBits = IO.Ports.StopBits.One
            .Handshake = IO.Ports.Handshake.None
        End With
        Try
            MDINGN.MySerialPort.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Finally also runs after a failed Open, so the log and status bar are written only
            ' when the port is open.
            If MDINGN.MySerialPort.IsOpen Then
                WriteMessage("Port opened at " & Now)
                MDINGN.slblPort.Text = "Port Open: " & cboPCPort.Text & " " & 57600 & " N81"
                If gDebugFlag Then
                    txtStatus.ForeColor = Color.DarkSeaGreen
                    MDINGN.WriteMessage(Now & "-> " & "Port Open: " & cboPCPort.Text & "  N81")
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the port combo box through MDINGN.SetPortNameValues and then sorts it. The copy runs
    ''' only to Count - 2, so the last item is left out; with COM3, COM1 and a third item, the list
    ''' becomes COM1, COM3. Array.Sort compares text, so COM10 sorts before COM2. With one item,
    ''' strMyPort is empty and the failing lines are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub LoadValues()
        On Error Resume Next

        MDINGN.SetPortNameValues(cboPCPort)

        ' Order items in the Serial Port combo box.
        Dim strMyPort(cboPCPort.Items.Count - 2) As String
        ' Copy the items to an Array.
        For S = 0 To cboPCPort.Items.Count - 2
            strMyPort(S) = cboPCPort.Items(S)
        Next
        ' Order the array.
        Array.Sort(strMyPort)
        ' Clear the combo box.
        cboPCPort.Items.Clear()
        ' Add the items from the array back to the combo box.
        For S = 0 To strMyPort.Length - 1
            cboPCPort.Items.Add(strMyPort(S))
        Next
        ' The first sorted name is shown, and frmFlash_Load then sets SelectedIndex from settings.
        cboPCPort.Text = strMyPort(0)
    End Sub

    ''' <summary>
    ''' Same dialog as the option buttons' Click handlers, choosing S19 or HEX from rbSelectS19. The
    ''' chosen path and port are saved to settings.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        On Error Resume Next
        Dim dlg = New OpenFileDialog
        If rbSelectS19.Checked = True Then
            dlg.Title = "Open S19 file to Flash"
            dlg.DefaultExt = "S19"
            dlg.Filter = "S19 File (*.S19)|*.S19"
            Me.txtFileName.Text = ""
            If My.Settings.S19Folder <> "" Then
                dlg.InitialDirectory = System.IO.Path.GetDirectoryName(My.Settings.S19Folder)
            Else
                dlg.InitialDirectory = App_Path() & "CFG\"
            End If

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                mFileName = dlg.FileName
                Me.txtFileName.Text = dlg.FileName
                Me.btnDownLoad.Enabled = True
                Me.btnStartFlash.Enabled = True

                My.Settings.S19Folder = mFileName
                My.Settings.FlashCom = cboPCPort.SelectedIndex
                My.Settings.Save()
            End If
        Else
            dlg.Title = "Open Hex file to Flash"
            Me.txtFileName.Text = ""
            dlg.DefaultExt = "Hex"
            dlg.Filter = "Hex File (*.Hex)|*.Hex"
            If My.Settings.HexFolder <> "" Then
                dlg.InitialDirectory = System.IO.Path.GetDirectoryName(My.Settings.HexFolder)
            Else
                dlg.InitialDirectory = App_Path() & "CFG\"
            End If

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                mFileName = dlg.FileName
                Me.txtFileName.Text = dlg.FileName
                Me.btnDownLoad.Enabled = True
                Me.btnStartFlash.Enabled = True

                My.Settings.HexFolder = mFileName
                My.Settings.FlashCom = cboPCPort.SelectedIndex
                My.Settings.Save()
            End If
        End If
    End Sub
End Class
