' Holds the PC-side communication setup form: it configures and opens the shared serial port on
' MDINGN, sends two-byte commands and shows received bytes. It also keeps named setups in a
' ListView mirrored to CFG\pccomm.ini as one comma-separated row per setup. The constructor loads
' that file, restores either the live global connection values or the saved settings, then fills
' the controls. Opening a saved row, saving, disconnecting and cancelling all copy the control
' values into the same g* globals that CommPortSetup records after a successful open.
Imports System.IO.Ports
Imports System.IO

Partial Public Class frmPCSetup
    Inherits System.Windows.Forms.Form

    Dim comPort As New SerialPort 'Create new serial port object
    Private bytesToSend() As Byte 'Output buffer
    Private Delegate Sub UpdateFormDelegate()

    ''' <summary>
    ''' Reconfigures MDINGN.MySerialPort from the combo boxes and opens it. On success it updates
    ''' the status text and the g* globals; on failure it shows the error, clears ckPort and leaves
    ''' the globals untouched.
    ''' </summary>
    Private Sub CommPortSetup()
        Dim extMySerialPort As IO.Ports.SerialPort
        extMySerialPort = MDINGN.MySerialPort
        ' SerialPort rejects a PortName change while open, so the port is closed before any
        ' property is set.
        extMySerialPort.Close()
        extMySerialPort.PortName = cboPCPort.Text
        extMySerialPort.BaudRate = CInt(cboPCBaudrate.Text)
        extMySerialPort.DataBits = CInt(cboPCDataBits.Text)
        extMySerialPort.Parity = ParityTypeSelect(cboPCParity.Text)
        ' The number converts straight to the StopBits enum, so "1" gives One and "2" gives Two.
        extMySerialPort.StopBits = CInt(cboPCStopBits.Text)
        extMySerialPort.Handshake = IO.Ports.Handshake.None
        ' Only the local reference is dropped; the configured port stays on MDINGN and is opened
        ' below.
        extMySerialPort = Nothing

        Try
            'Open additional com port.
            MDINGN.MySerialPort.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ckPort.Checked = False
            Exit Sub
        End Try

        'Write a message on status window
        WriteMessage("Port opened at " & System.DateTime.Now)
        ' The summary takes the parity's first letter, so COM3, 9600, None, 8 and 1 display as
        ' "COM3 9600 N81".
        MDINGN.slblPort.Text = "Port Open: " & cboPCPort.Text & " " & cboPCBaudrate.Text & " " & cboPCParity.Text.Substring(0, 1) & cboPCDataBits.Text & cboPCStopBits.Text
        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkSeaGreen
            MDINGN.WriteMessage(System.DateTime.Now & "-> Port Open: " & cboPCPort.Text & " " & cboPCBaudrate.Text & " " & cboPCParity.Text.Substring(0, 1) & cboPCDataBits.Text & cboPCStopBits.Text)
        End If

        'Set the checkbox.
        ckPort.Checked = True

        gCommPortOpen = True

        ' Globals are written only after Open succeeded, so they describe the port that is
        ' actually open.
        gBaudrate = CLng(cboPCBaudrate.Text)
        gParity = cboPCParity.Text
        gPort = cboPCPort.Text
        gDatabits = CByte(cboPCDataBits.Text)
        gStopbits = CByte(cboPCStopBits.Text)
    End Sub


    ''' <summary>
    ''' Fills the port list through MDINGN, rebuilds it in sorted order and selects the first entry.
    ''' It then fills the parity list.
    ''' </summary>
    Private Sub LoadValues()
        Dim i As Integer
        cboPCPort.Items.Clear()

        MDINGN.SetPortNameValues(cboPCPort)

        Dim itemArray(cboPCPort.Items.Count - 1) As String
        For i = 0 To cboPCPort.Items.Count - 1
            itemArray(i) = CStr(cboPCPort.Items.Item(i))
        Next i
        ' This is a plain string sort, so "COM10" lands before "COM2".
        Array.Sort(itemArray)

        cboPCPort.Items.Clear()

        For i = 0 To itemArray.Length - 1
            cboPCPort.Items.Add(itemArray(i))
        Next

        'set default to first PC connection setup
        cboPCPort.Text = itemArray(0)

        MDINGN.SetParityValues(cboPCParity)

    End Sub

    Private Sub SetDefaults()
    End Sub

    ''' <summary>
    ''' DataReceived is raised on a background thread. The handler therefore reads every waiting
    ''' byte into a buffer sized to BytesToRead and then uses Invoke to run UpdateDisplay on the UI
    ''' thread.
    ''' </summary>
    Private Sub mySerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)

        'Assign the delegate function
        UpdateFormDelegate1 = AddressOf UpdateDisplay

        Dim intBuf As Integer = MySerialPort.BytesToRead

        ' Create a new array to hold the bytes gathered from the serial port.
        ReDim comBuffer(intBuf - 1)

        ' Read from the serial port and load into the buffer
        MySerialPort.Read(comBuffer, 0, intBuf)


        Me.Invoke(UpdateFormDelegate1)


    End Sub

    ''' <summary>
    ''' Sends the command byte followed by the data byte as a two-byte write on the shared port.
    ''' </summary>
    Private Sub SendSlave(ByVal sendCmd As Byte, ByVal sendData As Byte)
        Dim myCmd(2) As Byte

        'Command
        myCmd(0) = sendCmd

        myCmd(1) = sendData

        'Send the message
        MDINGN.MySerialPort.Write(myCmd, 0, 2)
    End Sub

    Private Sub UpdateDisplay()
        ' The byte is converted to its decimal text, so a received 0x41 displays as "65".
        Label1.Text = comBuffer(0)

    End Sub


    ''' <summary>
    ''' ReadCSVFileToListView runs before any control is set, so saved setups are listed even when
    ''' the port fields later fail to load.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ReadCSVFileToListView()

        MDINGN.lblinfo.Text = "Local PC Communication Setup"
        gApp = 1


        If gCommPortOpen Then
            ckPort.Checked = True
            btnDisconnect.Enabled = True
            ckPort.Enabled = False
            LoadValues()
            cboPCBaudrate.Text = gBaudrate
            cboPCParity.Text = gParity
            ' The port number goes in first: picking "TCP/IP" takes gIPPort from its box.
            txtIPPort.Text = gIPPort
            cboPCPort.Text = gPort
            cboPCDataBits.Text = gDatabits
            cboPCStopBits.Text = gStopbits
            mtxtIPAddress.Text = gIPAddress
        Else
            gUnitAddress = 1
            mtxtIPAddress.Text = gIPAddress
            ckPort.Checked = False
            ckPort.Enabled = True
            btnDisconnect.Enabled = False
            SetDefaults()
            LoadValues()
        End If

        ' The name and unit ID come from the settings. The port and its serial values do only while
        ' no port is open; an open one keeps what the branch above restored. The timeout and IP
        ' address and port are the ones saved at connect either way.
        txtName.Text = My.Settings.PCName
        txtPCId.Text = My.Settings.PCUnitID
        If Not gCommPortOpen Then
            ' Clamps a stored index past the end to the last item; with 3 ports and PCPort = 5 the
            ' selection becomes index 2.
            If My.Settings.PCPort > cboPCPort.Items.Count - 1 Then
                cboPCPort.SelectedIndex = cboPCPort.Items.Count - 1
            Else
                cboPCPort.SelectedIndex = My.Settings.PCPort
            End If


            cboPCBaudrate.SelectedIndex = My.Settings.PCBaudrate
            cboPCParity.SelectedIndex = My.Settings.PCParity
            cboPCDataBits.SelectedIndex = My.Settings.PCDataBits
            cboPCStopBits.SelectedIndex = My.Settings.PCStopBits
        End If

        gTimeoutsec = My.Settings.PCTimeOut
        txtIPPort.Text = My.Settings.IPPort
        mtxtIPAddress.Text = My.Settings.IPAddress
        gIPAddress = My.Settings.IPAddress
        txtTimeout.Text = gTimeoutsec
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sends a fixed test pair through SendSlave.
        SendSlave(&H61, &H62)
    End Sub

    ' Save the entry in Save ListView
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nine fields, matching the columns SavetoFile writes: name, unit ID, port, baud, parity,
        ' data bits, stop bits, IP address and IP port.
        Dim lvItems(8) As String
        Dim sName As String = String.Empty
        Dim lvi As ListViewItem
        Dim bAdd As Boolean = True
        Dim x As Integer
        Dim scf As String

        ' With errors ignored, a missing subitem on an existing row skips that assignment instead
        ' of aborting the save.
        On Error Resume Next
        For x = 0 To ListView1.Items.Count - 1
            lvi = ListView1.Items(x)
            sName = lvi.SubItems(0).Text
            ' Rows are matched on the setup name only; the first match is overwritten in place and
            ' the search stops.
            If sName = txtName.Text Then
                scf = MsgBox("Setup Name already exists. override this setup?",
                    MsgBoxStyle.YesNo)
                If scf = vbNo Then
                    Return


                Else
                    lvItems(0) = txtName.Text
                    lvi.SubItems(1).Text = txtPCId.Text
                    lvi.SubItems(2).Text = cboPCPort.Text
                    lvi.SubItems(3).Text = cboPCBaudrate.Text
                    lvi.SubItems(4).Text = cboPCParity.Text
                    lvi.SubItems(5).Text = cboPCDataBits.Text
                    lvi.SubItems(6).Text = cboPCStopBits.Text
                    On Error Resume Next
                    lvi.SubItems(7).Text = mtxtIPAddress.Text
                    lvi.SubItems(8).Text = txtIPPort.Text
                    bAdd = False
                    Exit For
                End If

            End If

        Next


        ' A new row is added only when name and unit ID are filled. The file is still rewritten
        ' below in every case except answering No.
        If bAdd Then
            If txtName.Text <> "" And
                txtPCId.Text <> "" Then
                lvItems(0) = txtName.Text
                lvItems(1) = txtPCId.Text
                lvItems(2) = cboPCPort.Text
                lvItems(3) = cboPCBaudrate.Text
                lvItems(4) = cboPCParity.Text
                lvItems(5) = cboPCDataBits.Text
                lvItems(6) = cboPCStopBits.Text
                lvItems(7) = mtxtIPAddress.Text
                lvItems(8) = txtIPPort.Text
                lvi = New ListViewItem(lvItems)
                Me.ListView1.Items.Add(lvi)
            Else
                MsgBox("Please enter Name and Unit ID")
            End If
        End If

        Call SavetoFile()

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim m_File As FileInfo
        Dim lvi As ListViewItem
        Dim iLen As Long

        ' Errors are ignored so removing selections and rewriting the file run through even if one
        ' step throws.
        On Error Resume Next
        'remove selected items

        For Each lvi In Me.ListView1.SelectedItems
            lvi.Remove()
        Next

        'delete file first if ListView is not empty
        m_File = New FileInfo(Application.StartupPath & "\CFG\" & "pccomm" & ".ini")
        ' The file is rewritten from the remaining rows only if the deleted file was longer than
        ' 10 bytes. A file that short is deleted and not recreated.
        If m_File.Exists Then
            iLen = m_File.Length
            m_File.Delete()
            If iLen > 10 Then
                SavetoFile()
                Exit Sub
            End If
        End If

    End Sub

    'save the items in Save ListView to a file
    Private Sub SavetoFile()
        '"Unit Name, Unit ID, Comm Port, Baudrate, Parity, Databits, Stop Bits
        Dim sb As New Text.StringBuilder
        Dim sLine As String = String.Empty
        Dim lvi As ListViewItem
        Dim lvsi As ListViewItem.ListViewSubItem

        For Each lvi In Me.ListView1.Items
            For Each lvsi In lvi.SubItems
                ' Empty cells are written too, so every field keeps its column.
                sLine += String.Format("{0},", lvsi.Text)
            Next
            ' Drops the trailing comma left by the inner loop.
            sb.AppendLine(sLine.Substring(0, sLine.Length - 1))
            sLine = String.Empty
        Next

        Try
            Dim s As StreamWriter = New StreamWriter(Application.StartupPath & "\CFG\" & "pccomm.ini")
            ' The builder already ends each row with a newline, and WriteLine adds one more. The
            ' file therefore ends in a blank line that ReadCSVFileToListView skips.
            s.WriteLine(sb.ToString)
            s.Flush()
            s.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Parses CFG\pccomm.ini into ListView rows, one item per line, with the first field as the
    ''' item text and the rest as subitems.
    ''' </summary>
    Private Sub ReadCSVFileToListView()
        Dim arr() As String, ln() As String, sFileName As String, i As Long
        Dim IColl As ListViewItem
        Dim lc As Long, s As String
        Dim sFileLine As IO.StreamReader

        '*****Read File
        sFileName = Application.StartupPath & "\CFG\" & "pccomm" & ".ini"
        If IO.File.Exists(sFileName) Then
            sFileLine = IO.File.OpenText(sFileName)
            Dim sLineData As String = sFileLine.ReadToEnd()
            ' Passing the newline string where a Char is expected splits on its first character,
            ' the carriage return. Every line after the first therefore starts with a line feed,
            ' which is stripped below.
            ln = sLineData.Split(System.Environment.NewLine)

            'find total lines
            lc = UBound(ln) - 2

            'find number of fields in each line
            arr = ln(0).Split(",")
            i = UBound(arr)

            For i = 0 To CInt(lc)
                arr = ln(i).Split(",")
                s = arr(0).Substring(0, 1)
                If String.Compare(s, vbLf) = 0 Then
                    arr(0) = arr(0).Substring(1, Len(arr(0)) - 1)
                End If
                IColl = New ListViewItem(arr)
                Me.ListView1.Items.Add(IColl)
            Next i
            sFileLine.Close()

        End If


    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        OpenSavedSetup()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the controls, picks the connection type from the port text and
    ''' then pushes every value into the globals.
    ''' </summary>
    Public Sub OpenSavedSetup()
        Dim lvi As ListViewItem

        For Each lvi In Me.ListView1.SelectedItems
            txtName.Text = lvi.SubItems(0).Text
            txtPCId.Text = lvi.SubItems(1).Text
            cboPCPort.Text = lvi.SubItems(2).Text
            cboPCBaudrate.Text = lvi.SubItems(3).Text
            cboPCParity.Text = lvi.SubItems(4).Text
            cboPCDataBits.Text = lvi.SubItems(5).Text
            cboPCStopBits.Text = lvi.SubItems(6).Text
            ' From here on errors are ignored, so rows with fewer than nine fields still load and
            ' the later conversions do not throw.
            On Error Resume Next
            mtxtIPAddress.Text = lvi.SubItems(7).Text
            gIPAddress = lvi.SubItems(7).Text
            txtIPPort.Text = lvi.SubItems(8).Text

        Next

        ' "TCP/IP" as the port enables the IP panel and disables the serial settings; any other
        ' port does the reverse.
        If (cboPCPort.Text = "TCP/IP") Then
            gConnectType = ConnectType.ethernetwtcp
            panIP.Enabled = True
            cboPCBaudrate.Enabled = False
            cboPCParity.Enabled = False
            cboPCDataBits.Enabled = False
            cboPCStopBits.Enabled = False
        Else
            gConnectType = ConnectType.eth_serial
            panIP.Enabled = False
            cboPCBaudrate.Enabled = True
            cboPCParity.Enabled = True
            cboPCDataBits.Enabled = True
            cboPCStopBits.Enabled = True
        End If

        gBaudrate = cboPCBaudrate.Text
        gParity = cboPCParity.Text
        gPort = cboPCPort.Text
        gDatabits = cboPCDataBits.Text
        gStopbits = cboPCStopBits.Text

        gIPAddress = mtxtIPAddress.Text
        gIPPort = CLng(txtIPPort.Text)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    'Close window
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The current control values are saved to the globals even when some conversions fail,
        ' before the port is closed and the form disposed.
        On Error Resume Next
        gBaudrate = CLng(cboPCBaudrate.Text)
        gParity = cboPCParity.Text
        gPort = cboPCPort.Text
        gDatabits = CByte(cboPCDataBits.Text)
        gStopbits = CByte(cboPCStopBits.Text)

        gIPAddress = mtxtIPAddress.Text
        gIPPort = CLng(txtIPPort.Text)

        MDINGN.lblinfo.Text = String.Empty
        MySerialPort.Close()    'close port
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Despite its name this handles btnDisconnect. It closes the shared port, resets the status
    ''' and globals, and re-enables connecting.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        On Error Resume Next

        ckPort.Checked = False
        MDINGN.MySerialPort.Close()

        WriteMessage("Port Closed at " & System.DateTime.Now)
        If gDebugFlag Then
            txtStatus.ForeColor = Color.DarkSeaGreen
            MDINGN.WriteMessage(System.DateTime.Now & "-> Port Closed")
        End If

        gCommPortOpen = False
        MDINGN.slblPort.Text = "No Comm Port Open"
        ckPort.Enabled = True
        btnDisconnect.Enabled = False

        ' For TCP/IP it sets the disconnected flag before calling MDINGN.EthernetConnect.
        If (cboPCPort.Text = "TCP/IP") Then
            gTcpIPDisconneted = True
            MDINGN.EthernetConnect()
        End If
    End Sub

    Public Sub WriteMessage(ByVal message As String)
        ' Appends each message on its own line to the form's status box.
        txtStatus.Text += message + vbNewLine
    End Sub

End Class
