' Keeps a list of saved configuration files as comma-separated rows in CFG\FileConfig.ini, and
' moves the contents of those files to and from the gauge over Modbus through MDINGN. Each .cfg
' file is an INI file read with Nini. Its TotalBlock section holds a block count in Int1, and
' every other section name encodes a value type, a start register and a register count. Upload
' copies NGNConfig.ini to a chosen path, fills each block from Modbus reads and then registers the
' file in the list through btnSave_Click. Download reads the file named by mFileName, writes each
' block back and then commits with WriteFlash2. Long transfers poll the shared mAbort flag after
' Application.DoEvents, so the Abort button can stop them between blocks.
Imports Nini.Config

Public Class frmFileConfig
    ''' <summary>
    ''' Nini INI source for the file being uploaded or downloaded; it is replaced on each transfer
    ''' and by the open dialog.
    ''' </summary>
    Dim source As IniConfigSource
    ''' <summary>
    ''' Full path of the current .cfg file; download and view use it, and btnSave_Click copies from
    ''' it when CFG has no file of that name yet.
    ''' </summary>
    Private mFileName As String
    Private mInt(7) As Integer
    Private mFloat(13) As Single
    ''' <summary>
    ''' Set by btnAbort_Click and polled by the transfer loops after each block; a loop clears it
    ''' again when it stops.
    ''' </summary>
    Private mAbort As Boolean
    Public Sub New()
        InitializeComponent()
        ' The list is filled from FileConfig.ini before the form is shown, so every later save
        ' rewrites the whole list including these rows.
        ReadCSVFileToListView()
        MDINGN.lblinfo.Text = "File Configuration"
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Seven slots for a list row, but only the name and timestamp are set; SavetoFile skips
        ' the empty subitems, so the row is written as two fields.
        Dim isFileName(6) As String
        Dim mLine As String = String.Empty
        Dim bFirstLine As Boolean = True

        ' With On Error Resume Next, a failed copy here does not stop the list update below.
        On Error Resume Next
        ' The copy happens only when CFG has no file of that name, so an existing file there is
        ' never overwritten; after an upload saved to another folder, this puts a copy into CFG.
        If System.IO.File.Exists(App_Path() & "CFG\" & txtFileName.Text) Then
        Else
            FileCopy(mFileName, App_Path() & "CFG\" & txtFileName.Text)
        End If

        For I As Integer = 0 To ListView1.Items.Count - 1
            Dim itmList As ListViewItem = ListView1.Items(I)

            ' A matching name only refreshes the timestamp in column 1, so saving the same name
            ' twice keeps a single row.
            If itmList.SubItems(0).Text = txtFileName.Text Then
                isFileName(0) = txtFileName.Text
                itmList.SubItems(1).Text = Now
                bFirstLine = False
                Exit For
            End If
        Next
        If bFirstLine = True Then
            If txtFileName.Text <> "" Then
                isFileName(0) = txtFileName.Text
                isFileName(1) = Now
                Dim itmList As New ListViewItem(isFileName)
                ListView1.Items.Add(itmList)
            Else
                MsgBox("No File Name available")
            End If
        End If
        ' Runs even when no name was given, rewriting FileConfig.ini from the list as it stands.
        SavetoFile()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim myFile As System.IO.FileInfo
        Dim myFileSize As Long

        On Error Resume Next
        ' This local shadows the field, so deleting never changes the file chosen for download;
        ' with nothing selected it keeps its starting value for the check below.
        Dim mFileName As String = "aa"
        For Each item As ListViewItem In ListView1.SelectedItems
            item.Remove()
            mFileName = item.Text
            System.IO.File.Delete(App_Path() & "CFG\" & mFileName)
        Next
        ' The list file is deleted and rebuilt from the remaining rows; when the old file was 8
        ' bytes or less it stays deleted and no new one is written.
        myFile = New System.IO.FileInfo(Application.StartupPath & "\CFG\FileConfig.ini")
        If (myFile.Exists) Then
            myFileSize = myFile.Length
            myFile.Delete()
            If myFileSize > 8 Then SavetoFile()
        End If
        ' Second delete attempt for the last removed name, guarded by an existence check.
        Dim mDeleteFile As String = App_Path() & "CFG\" & mFileName
        If System.IO.File.Exists(mDeleteFile) = True Then
            'Delete the file if it exists.
            System.IO.File.Delete(mDeleteFile)
        End If
    End Sub
    ''' <summary>
    ''' Each row becomes its non-empty subitem texts joined by commas, then the trailing comma is
    ''' cut; e.g. name 'a.cfg' and timestamp T give 'a.cfg,T'.
    ''' </summary>
    Private Sub SavetoFile()
        Dim sb As New System.Text.StringBuilder
        Dim mLine As String = String.Empty

        For Each lvi As ListViewItem In ListView1.Items
            For Each lvs As ListViewItem.ListViewSubItem In lvi.SubItems
                If lvs.Text <> "" Then
                    mLine &= String.Format("{0},", lvs.Text)
                End If
            Next
            sb.AppendLine(mLine.Substring(0, mLine.Length - 1))
            mLine = String.Empty
        Next
        ' The StreamWriter replaces the file; WriteLine after the final AppendLine leaves an extra
        ' blank line at the end, which ReadCSVFileToListView allows for when counting rows.
        Dim objWriter As New System.IO.StreamWriter(Application.StartupPath & "\CFG\FileConfig.ini")
        objWriter.WriteLine(sb.ToString)
        objWriter.Flush()
        objWriter.Dispose()
    End Sub
    Private Sub ReadCSVFileToListView()
        Dim itmList As ListViewItem
        Dim iNumCols As Long
        Dim iNumRows As Long
        Dim strFirstChar As String
        Dim mFile As String = App_Path() & "CFG\FileConfig.ini"

        If System.IO.File.Exists(mFile) Then
            Dim objReader As System.IO.StreamReader = System.IO.File.OpenText(mFile)
            Dim strContents As String = objReader.ReadToEnd()
            ' Splitting on the first character of NewLine (carriage return on Windows) leaves a
            ' line feed at the start of each following row, which the check below strips.
            Dim aryRows() As String = strContents.Split(CChar(System.Environment.NewLine))
            Dim aryCells() As String = aryRows(0).Split(",")

            iNumCols = UBound(aryCells)
            ' Drops the pieces made by the trailing line breaks; e.g. 'a,T1' CRLF 'b,T2' CRLF CRLF
            ' splits into 4 pieces, UBound 3, so rows 0 and 1 are loaded.
            iNumRows = UBound(aryRows) - 2

            For i As Integer = 0 To iNumRows
                aryCells = aryRows(i).Split(",")
                strFirstChar = aryCells(0).Substring(0, 1)
                If String.Compare(strFirstChar, vbLf) = 0 Then aryCells(0) = aryCells(0).Substring(1, Len(aryCells(0)) - 1)

                ' The cells become the item text and its subitems in file order: name first, then
                ' timestamp.
                itmList = New ListViewItem(aryCells)
                ListView1.Items.Add(itmList)
            Next
            objReader.Close()
        End If
    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        OpenSavedSetup()
    End Sub
    ''' <summary>
    ''' With several rows selected the last one wins; the path is built under CFG from the bare
    ''' name, so only files in that folder are reached this way.
    ''' </summary>
    Public Sub OpenSavedSetup()
        On Error Resume Next
        For Each item As ListViewItem In ListView1.SelectedItems
            txtFileName.Text = item.SubItems(0).Text
        Next
        btnDownLoad.Enabled = True
        btnViewFile.Enabled = True
        mFileName = App_Path() & "CFG\" & txtFileName.Text
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' gTimeout is shared program state that this form clears on close; Dispose raises
        ' Disposed, which refreshes MDINGN.
        gTimeout = False
        MDINGN.lblinfo.Text = String.Empty
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Reads every block from the gauge into a new copy of NGNConfig.ini and registers the result
    ''' in the list. On a third failed read or an abort the method returns before source.Save, so
    ''' the new file keeps the template values and is not added to the list.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Dim swFile As New SaveFileDialog
        Dim mConfig As IConfig
        Dim mAddress As Integer
        Dim mQuantity As Integer
        Dim mStr() As String
        Dim mName As String

        On Error Resume Next
        Panel1.Enabled = False
        lblComplete.Text = "Upload from Gauge is processing Now, Please wait ..."
        swFile.Title = "Save Upload CFG File As"
        swFile.DefaultExt = "cfg"
        swFile.Filter = "Cfg File (*.cfg)|*.cfg"
        swFile.InitialDirectory = App_Path() & "CFG\"
        swFile.OverwritePrompt = True
        If swFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The template supplies all section and key names; only the values are replaced by
            ' gauge reads.
            FileCopy(App_Path() & "NGNConfig.ini", swFile.FileName)

            source = New IniConfigSource(swFile.FileName)

            mConfig = source.Configs("TotalBlock")
            Dim j As Integer = CType(mConfig.Get("Int1"), Integer)
            ' The block count may be replaced by CheckCPUVersion's result, and the adjusted count
            ' is stored back so a later download of this file uses it.
            j = CheckCPUVersion(j)
            mConfig.Set("Int1", j)
            mAbort = False
            btnAbort.Enabled = True
            btnAbort.Text = "&Abort"
            ' Starts at section index 1, so the section at index 0 is not read as a block.
            ' Progress is I/j*100; e.g. block 90 of 180 shows 50.
            For I As Byte = 1 To j
                pbFileConfig.Value = (I / j * 100)
                'Read from Gauge and set to INI file
                mConfig = source.Configs(I)
                mName = mConfig.Name

                ' Section names are a type prefix, a start register, 'T' and a register count:
                ' 'Int100T4' becomes '100T4', which splits at T into address 100 and quantity 4.
                If mName.Substring(0, 3) = "Int" Then
                    mName = mName.Remove(0, 3)
                    mStr = mName.Split(CChar("T"))
                    mAddress = CType(mStr(0), Integer)
                    mQuantity = CType(mStr(1), Integer)

                    gTryOut = 0
Retry_2:
                    ' Function code 3 is the Modbus read of holding registers; on success the
                    ' values sit in the shared gUIntValStruc array and are copied to keys Int1 to
                    ' IntN.
                    If MDINGN.ModbusRead(mAddress, mQuantity, 3, gUInttype, gSwapByte) = True Then
                        For k As Byte = 1 To mQuantity
                            mConfig.Set("Int" & k, gUIntValStruc.IntVal(k - 1))
                        Next
                    Else
                        System.Threading.Thread.Sleep(100)
                        gTryOut += 1
                        If gTryOut < 3 Then
                            ' gTryOut counts attempts 100 ms apart, so three reads are made in
                            ' total before giving up.
                            GoTo Retry_2
                        End If

                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                        Panel1.Enabled = True
                        MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                        Exit Sub
                    End If
                    ' Lets pending UI events run, which is the only way a click on Abort can set
                    ' mAbort during this loop.
                    Application.DoEvents()

                    If mAbort Then
                        lblComplete.Text = "Upload Aborted"
                        btnAbort.Enabled = False
                        mAbort = False
                        Cursor = Cursors.Default
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    System.Threading.Thread.Sleep(50)

                ElseIf mName.Substring(0, 5) = "ULong" Then
                    mName = mName.Remove(0, 5)
                    mStr = mName.Split(CChar("T"))
                    mAddress = CType(mStr(0), Integer)
                    mQuantity = CType(mStr(1), Integer)
                    gTryOut = 0
Retry_4:
                    If MDINGN.ModbusRead(mAddress, mQuantity, 3, gULongType, gSwapByte) = True Then
                        For k As Byte = 1 To mQuantity
                            mConfig.Set("ULong" & k, gUnsignLongValStruc.LongVal(k - 1))
                        Next
                    Else
                        System.Threading.Thread.Sleep(100)
                        gTryOut += 1
                        If gTryOut < 3 Then
                            GoTo Retry_4
                        End If

                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                        Panel1.Enabled = True
                        MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                        Exit Sub
                    End If
                    Application.DoEvents()

                    If mAbort Then
                        lblComplete.Text = "Upload Aborted"
                        btnAbort.Enabled = False
                        mAbort = False
                        Cursor = Cursors.Default
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    System.Threading.Thread.Sleep(50)
                Else
                    ' Any other section is read as floating point; five characters are removed,
                    ' matching a 'Float' prefix, and values go to keys Float1 to FloatN.
                    mName = mName.Remove(0, 5)
                    mStr = mName.Split(CChar("T"))
                    mAddress = CType(mStr(0), Integer)
                    mQuantity = CType(mStr(1), Integer)
                    gTryOut = 0

Retry_6:
                    If MDINGN.ModbusRead(mAddress, mQuantity, 3, gRealtype, gSwapByte) = True Then
                        For k As Byte = 1 To mQuantity
                            mConfig.Set("Float" & k, gRealValStruc.RealVal(k - 1))
                        Next
                    Else
                        System.Threading.Thread.Sleep(100)
                        gTryOut += 1
                        If gTryOut < 3 Then
                            GoTo Retry_6
                        End If

                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                        Panel1.Enabled = True
                        MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                        Exit Sub
                    End If
                    Application.DoEvents()

                    If mAbort Then
                        lblComplete.Text = "Upload Aborted"
                        btnAbort.Enabled = False
                        mAbort = False
                        Cursor = Cursors.Default
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    System.Threading.Thread.Sleep(50)
                End If
            Next
            Cursor = Cursors.Default
            lblComplete.Text = "Upload configuration file " + txtFileName.Text + " from Gauge is completed"
            ' Writes the gauge values into the file chosen in the dialog.
            source.Save()
            mFileName = swFile.FileName
            MsgBox(swFile.FileName & " has Saved")
            ' Only the bare file name is kept, wherever the file was saved.
            txtFileName.Text = System.IO.Path.GetFileName(swFile.FileName)
            btnViewFile.Enabled = True
            lblComplete.Text = "Upload configuration file " + txtFileName.Text + " from Gauge is completed"
        End If
        Panel1.Enabled = True
        btnAbort.Enabled = False
        ' Runs whether or not the dialog was accepted; after a finished upload it adds or
        ' refreshes the list row for the bare file name and copies the file into CFG if it was
        ' saved elsewhere.
        btnSave_Click(sender, e)
        swFile.Dispose()
    End Sub
    Private Sub btnViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFile.Click
        If txtFileName.Text = "" Then
            MsgBox("no file available")
            btnViewFile.Enabled = False
            Exit Sub
        End If
        ' Opens the full path in mFileName, which may lie outside CFG when it came from the open
        ' dialog or an upload.
        System.Diagnostics.Process.Start("notepad.exe", mFileName)
    End Sub
    ''' <summary>
    ''' Writes every block of the file in mFileName to the gauge with Modbus function 16 (write
    ''' multiple registers), then commits with WriteFlash2; nothing happens unless the engineering
    ''' password check passes.
    ''' </summary>
    Private Sub btnDownLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownLoad.Click
        Dim mCount As Byte = 0
        Dim mAddress As Integer
        Dim mQuantity As Integer
        Dim j As Integer
        Dim mStr() As String
        Dim mName As String
        Dim mConfig As IConfig

        On Error Resume Next

        If Not MDINGN.CheckEngPassword() Then Exit Sub

        System.Threading.Thread.Sleep(100)
        Panel1.Enabled = False
        source = Nothing
        ' The source is rebuilt from mFileName here, so any source built by the open dialog is
        ' replaced.
        source = New IniConfigSource(mFileName)

        mConfig = source.Configs("TotalBlock")
        ' A file without a TotalBlock section is rejected before anything is written.
        If mConfig Is Nothing Then
            MsgBox("Select wrong CFG file!!!")
            Panel1.Enabled = True
            Exit Sub
        Else
            j = CType(mConfig.Get("Int1"), Integer)
        End If

        mAbort = False
        btnAbort.Enabled = True
        btnAbort.Text = "&Abort"

        Cursor = Cursors.WaitCursor

        mCount = 0
        ' The first block is always handled as Int: three prefix characters are removed whatever
        ' its name, and it has its own retry loop and a 1 s pause after it.
        mConfig = source.Configs(1)
        mName = mConfig.Name
        mName = mName.Remove(0, 3)
        mStr = mName.Split(CChar("T"))
        mAddress = CType(mStr(0), Integer)
        mQuantity = CType(mStr(1), Integer)

        For k As Byte = 1 To mQuantity
            ' Values are converted from INI strings into the shared gUIntValStruc array that
            ' ModbusWrite sends.
            gUIntValStruc.IntVal(k - 1) = CType(mConfig.Get("Int" & k), UInteger)
        Next
        pbFileConfig.Value = (1 / j * 100)

        lblComplete.Text = "Download to Gauge is processing Now, Please wait ..."
        System.Threading.Thread.Sleep(100)
Retry_2:
        If Not MDINGN.ModbusWrite(mAddress, mQuantity, 16, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            mCount += 1
            ' mCount counts failures, so three failed writes end the download; retries for this
            ' block are 100 ms apart.
            If mCount = 3 Then
                MDINGN.WriteMessage("Retry " & mCount & " Times already")
                MDINGN.WriteMessage("Download Fail, Please Try again")
                MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                Cursor = Cursors.Default
                lblComplete.Text = "Download to Gauge was terminated ..." & gErrDesc
                Panel1.Enabled = True
                Exit Sub
            End If
            System.Threading.Thread.Sleep(100)
            GoTo Retry_2
        End If

        Application.DoEvents()

        System.Threading.Thread.Sleep(1000)

        ' The remaining blocks use the same name decoding as the upload; each branch resets
        ' mCount, so every block gets three attempts.
        For I As Byte = 2 To j
            pbFileConfig.Value = (I / j * 100)
            lblComplete.Text = "Download to Gauge is processing Now, Please wait ..."
            mConfig = source.Configs(I)
            mName = mConfig.Name
            If mName.Substring(0, 3) = "Int" Then
                mName = mName.Remove(0, 3)
                mStr = mName.Split(CChar("T"))
                mAddress = CType(mStr(0), Integer)
                mQuantity = CType(mStr(1), Integer)
                For k As Byte = 1 To mQuantity
                    gUIntValStruc.IntVal(k - 1) = CType(mConfig.Get("Int" & k), UInteger)
                Next
                Cursor = Cursors.WaitCursor
                mCount = 0
                System.Threading.Thread.Sleep(50)
                ' These two start addresses get an extra 500 ms wait before the write, on top of
                ' the usual 50 ms.
                If mAddress = 2221 Or mAddress = 2241 Then System.Threading.Thread.Sleep(500)
Retry_6:
                If Not MDINGN.ModbusWrite(mAddress, mQuantity, 16, gUInttype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    mCount += 1
                    If mCount = 3 Then
                        MDINGN.WriteMessage("Retry " & mCount & " Times already")
                        MDINGN.WriteMessage("Download Fail, Please Try again")
                        MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                        Cursor = Cursors.Default
                        lblComplete.Text = "Download to Gauge was terminated ..." & gErrDesc
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    ' Int and ULong retries wait 2 s between attempts; Float retries wait 1 s.
                    System.Threading.Thread.Sleep(2000)
                    GoTo Retry_6
                End If

                'Add 500ms delay so the CPU can access the data written to it
                If mAddress = 2031 Or mAddress = 6031 Or mAddress = 10031 Or mAddress = 14031 Then System.Threading.Thread.Sleep(500)
                ' Lets an Abort click be handled; an abort stops before the next block, leaves the
                ' blocks written so far in place and skips WriteFlash2.
                Application.DoEvents()

                If mAbort Then
                    lblComplete.Text = "Download Aborted"
                    btnAbort.Enabled = False
                    mAbort = False
                    Panel1.Enabled = True
                    pbFileConfig.Value = 0
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            ElseIf mName.Substring(0, 5) = "ULong" Then
                mName = mName.Remove(0, 5)
                mStr = mName.Split(CChar("T"))
                mAddress = CType(mStr(0), Integer)
                mQuantity = CType(mStr(1), Integer)
                For k As Byte = 1 To mQuantity
                    gUnsignLongValStruc.LongVal(k - 1) = CType(mConfig.Get("ULong" & k), ULong)
                Next
                Cursor = Cursors.WaitCursor

                mCount = 0
                System.Threading.Thread.Sleep(50)
Retry_4:
                If Not MDINGN.ModbusWrite(mAddress, mQuantity, 16, gULongType, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    mCount += 1
                    If mCount = 3 Then
                        MDINGN.WriteMessage("Retry " & mCount & " Times already")
                        MDINGN.WriteMessage("Download Fail, Please Try again")
                        MsgBox("*** Invalid response, Modbus index = " & mAddress & ", Function Code = " & gFunctionCode & " ***")
                        lblComplete.Text = "Download to Gauge was terminated ..." & gErrDesc
                        Cursor = Cursors.Default
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    System.Threading.Thread.Sleep(2000)

                    GoTo Retry_4
                End If

                Application.DoEvents()

                If mAbort Then
                    lblComplete.Text = "Download Aborted"
                    btnAbort.Enabled = False
                    mAbort = False
                    Panel1.Enabled = True
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                mName = mName.Remove(0, 5)
                mStr = mName.Split(CChar("T"))
                mAddress = CType(mStr(0), Integer)
                mQuantity = CType(mStr(1), Integer)
                For k As Byte = 1 To mQuantity
                    gRealValStruc.RealVal(k - 1) = CType(mConfig.Get("Float" & k), Single)
                Next
                Cursor = Cursors.WaitCursor

                mCount = 0
                System.Threading.Thread.Sleep(50)

Retry_5:
                If Not MDINGN.ModbusWrite(mAddress, mQuantity, 16, gRealtype, gSwapByte) Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    mCount += 1
                    If mCount = 3 Then
                        MDINGN.WriteMessage("Retry " & mCount & " Times already")
                        MDINGN.WriteMessage("Download Fail, Please Try again")
                        MsgBox("*** Invalid response, Modbus index = " & (mAddress + 1) & ", Function Code = " & gFunctionCode & " ***")
                        lblComplete.Text = "Download to Gauge was terminated ..." & gErrDesc
                        Cursor = Cursors.Default
                        Panel1.Enabled = True
                        Exit Sub
                    End If
                    System.Threading.Thread.Sleep(1000)

                    GoTo Retry_5
                End If

                Application.DoEvents()

                If mAbort Then
                    lblComplete.Text = "Download Aborted"
                    btnAbort.Enabled = False
                    mAbort = False
                    Panel1.Enabled = True
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Next
        Cursor = Cursors.Default
        Panel1.Enabled = True
        ' Reached only when all blocks were written; the flash commit is then tried at most twice.
        btnViewFile.Enabled = False
        lblComplete.Text = "Write to Flash, Please wait..."
        btnDownLoad.Enabled = True
        btnAbort.Enabled = False
        System.Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        If MDINGN.WriteFlash2() Then
            lblComplete.Text = "Download configuration file " + txtFileName.Text + " to Gauge is Successful!!!"
            ReadVersion()
        Else
            Cursor = Cursors.WaitCursor
            If MDINGN.WriteFlash2() Then
                lblComplete.Text = "Download configuration file " + txtFileName.Text + " to Gauge is Successful!!!"
                ReadVersion()
            Else
                lblComplete.Text = "Download configuration file " + txtFileName.Text + " to Gauge is Fail!!!"
                ' After two failed commits the manual Write to Flash button is enabled, so the
                ' user can retry the commit without resending the blocks.
                btnWrite2Flash.Enabled = True
            End If
            Cursor = Cursors.Default
        End If

        Cursor = Cursors.Default

    End Sub
    Private Sub frmFileConfig_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Location is set on each activation: X is 0 and Y is minus the MDINGN label height minus
        ' 5, e.g. a 20-pixel label gives Y = -25.
        Me.WindowState = FormWindowState.Normal
        Dim mPoint As New Point
        mPoint.X = 0
        mPoint.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = mPoint
    End Sub
    Private Sub frmFileConfig_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub
    Private Sub frmFileConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mAbort = False
        MDINGN.ToolTip1.SetToolTip(ListView1, "Double Click file name or click Browse file button to Download")
        ' gApp is shared state that CheckCPUVersion also sets to 1 before its read.
        gApp = 1
    End Sub
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        ' Only sets the flag and resets the UI; the running loop sees mAbort after its next
        ' DoEvents, once the current block has finished.
        mAbort = True
        lblComplete.Text = "Download Aborted"
        btnAbort.Enabled = False
        Panel1.Enabled = True
        pbFileConfig.Value = 0
    End Sub

    ''' <summary>
    ''' Manual retry of the flash commit after a download; the button disables itself once the
    ''' commit succeeds.
    ''' </summary>
    Private Sub btnWrite2Flash_Click(sender As Object, e As EventArgs) Handles btnWrite2Flash.Click
        lblComplete.Text = "Write to Flash, Please wait..."
        Cursor = Cursors.WaitCursor
        If MDINGN.WriteFlash2() Then
            lblComplete.Text = "Download configuration file " + txtFileName.Text + " to Gauge is Successful!!!"
            btnWrite2Flash.Enabled = False
        Else
            lblComplete.Text = "Download configuration file " + txtFileName.Text + " to Gauge is Fail!!!"
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub btnOpenFileDownload_Click(sender As Object, e As EventArgs) Handles btnOpenFileDownload.Click
        Dim swFile As New OpenFileDialog

        On Error Resume Next
        swFile.Title = "Open CFG File"
        swFile.Filter = "CFG File (*.cfg)|*.cfg"
        swFile.InitialDirectory = App_Path() & "CFG\"
        If swFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' btnDownLoad_Click rebuilds the source from mFileName, so the full path stored next
            ' is what counts, and files outside CFG can be downloaded this way.
            source = New IniConfigSource(swFile.FileName)
            mFileName = swFile.FileName
            txtFileName.Text = System.IO.Path.GetFileName(swFile.FileName)
            btnDownLoad.Enabled = True
        End If
        swFile.Dispose()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        OpenSavedSetup()
    End Sub
    ''' <summary>
    ''' Reads four input registers (Modbus function 4) at 157 and picks the block count for an
    ''' upload. It returns 180 if the first value is below 3, or is 3 with a second value of 0 or
    ''' less; otherwise it keeps the file's count. E.g. (2, 5) and (3, 0) give 180, while (3, 1) and
    ''' (4, 0) keep the count. A failed read beeps and keeps the count.
    ''' </summary>
    Private Function CheckCPUVersion(ByVal intTotalBlock As Integer) As Integer
        Dim intRtn As Integer
        Dim intErrFlag As Byte = 0

        On Error Resume Next
        gApp = 1
        If MDINGN.ModbusRead(157, 4, 4, gInttype, gSwapByte) = True Then
            If gIntValStruc.IntVal(0) < 3 Then intErrFlag = 1
            If gIntValStruc.IntVal(0) = 3 Then
                If gIntValStruc.IntVal(1) <= 0 Then intErrFlag = 1
            End If
            If intErrFlag = 1 Then
                intRtn = 180
            Else
                intRtn = intTotalBlock
            End If
        Else
            intRtn = intTotalBlock
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        End If

        Return intRtn
    End Function
End Class
