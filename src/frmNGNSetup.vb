''' <summary>
''' Shows and edits the settings of two serial ports and an Ethernet port on a device, reached
''' through the MDINGN ModbusRead and ModbusWrite calls. Loading the form or pressing refresh runs
''' RefreshOne. It reads each register block into the shared gIntValStruc or gUIntValStruc buffer
''' and copies the values into the controls before the next read overwrites that buffer. Submit does
''' the reverse for the tab in view: it fills the same buffer from the controls, writes it back,
''' then calls MDINGN.WriteFlash. Changing the MAC address is a separate path, unlocked by a numeric
''' code typed into txtpasswordMAC and ending with a restart message.
''' </summary>
Public Class frmNGNSetup

    ''' <summary>
    ''' Switching the tabs to owner drawing is what makes TabControl1_DrawItem run for each tab
    ''' header; without it the handler is never called.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim g As Graphics = e.Graphics
        Dim t As TabPage = TabControl1.TabPages(e.Index)

        Dim br As Brush
        Dim sf As New StringFormat
        ' The text area sits 2 pixels below the tab bounds and is 2 pixels shorter, so bounds (0,
        ' 0, 80, 20) give (0, 2, 80, 18); with centered alignment the title is centered
        ' horizontally in that area.
        Dim r As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)

        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = t.Text
        ' Only the selected tab's title is drawn in blue; every other tab uses its own ForeColor.
        If TabControl1.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(t.ForeColor)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        End If
        ' The first brush is disposed inside whichever branch ran, so this frees the text brush
        ' left in br.
        br.Dispose()
        sf.Dispose()

    End Sub

    Private Sub mtxtIPAddress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtIPAddress.LostFocus
        ' Spaces are stripped from the masked text before it is stored in the global gIPAddress.
        gIPAddress = mtxtIPAddress.Text.Replace(" ", "")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Disposing closes the form and raises Disposed, so frmNGNSetup_Disposed then refreshes
        ' MDINGN.
        Me.Dispose()

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub frmNGNSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.WindowState = FormWindowState.Normal
        Dim loc As New Point
        loc.X = 0
        ' The form is placed at the left edge and moved up by the label's height plus 5 pixels: a
        ' 20-pixel lblinfo gives Y = -25.
        loc.Y = 0 - MDINGN.lblinfo.Height - 5
        Me.Location = loc

    End Sub
    Private Sub frmNGNSetup_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    Private Sub frmNGNSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        gApp = 1


        ' The device is read only when gCommPortOpen is set; otherwise the controls keep their
        ' designer values until refresh is pressed.
        If gCommPortOpen Then RefreshOne()


    End Sub


    Private Sub RefreshOne()

        ' Any runtime error ends the read the same way as a failed read: a beep, the default
        ' cursor, and Submit left as it was.
        On Error GoTo ReadFailed


        Dim n As Integer
        Dim astrAddr(5) As String
        ' Every exit path, success or failure, sets the cursor back to default.
        Me.Cursor = Cursors.WaitCursor


        ' Reads 9 values starting at 151 for the first serial port into gIntValStruc, the shared
        ' buffer that later reads overwrite.
        If MDINGN.ModbusRead(151, 9, 3, gInttype, gSwapByte) = True Then

            ' Device values are used directly as SelectedIndex, so each combo's item order must
            ' match the device encoding. For example, data bits index 0 is "8" and baudrate index
            ' 0 is "9600". An out-of-range value throws and ends the read before Submit is
            ' enabled.
            cbxPortEnabled1.SelectedIndex = gIntValStruc.IntVal(0)
            cbxCommBaudrate1.SelectedIndex = gIntValStruc.IntVal(1)
            cbxCommDataBits1.SelectedIndex = gIntValStruc.IntVal(2)
            cbxCommParity1.SelectedIndex = gIntValStruc.IntVal(3)
            cbxCommStopBits1.SelectedIndex = gIntValStruc.IntVal(4)
            cbxCommPortMode1.SelectedIndex = gIntValStruc.IntVal(5)
            ' The numeric device ID is shown as text, so it is converted back to a number on
            ' submit.
            txtCommID1.Text = gIntValStruc.IntVal(6)
            cbXCommProtocol1.SelectedIndex = gIntValStruc.IntVal(7)
            cbxCommFloatFormat1.SelectedIndex = gIntValStruc.IntVal(8)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        ' Pauses 50 ms before the next request.
        System.Threading.Thread.Sleep(50)


        ' Three counters are read into the unsigned buffer; they are display only and are never
        ' written back.
        If MDINGN.ModbusRead(101, 3, 4, gUInttype, gSwapByte) = True Then

            txtRxCount1.Text = gUIntValStruc.IntVal(0)
            txtTxCount1.Text = gUIntValStruc.IntVal(1)
            txtErrorCount1.Text = gUIntValStruc.IntVal(2)

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        ' The second port uses the same nine-value layout, starting 11 registers higher at 162.
        If MDINGN.ModbusRead(162, 9, 3, gInttype, gSwapByte) = True Then

            cbxPortEnabled2.SelectedIndex = gIntValStruc.IntVal(0)
            cbxCommBaudrate2.SelectedIndex = gIntValStruc.IntVal(1)
            cbxCommDataBits2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxCommParity2.SelectedIndex = gIntValStruc.IntVal(3)
            cbxCommStopBits2.SelectedIndex = gIntValStruc.IntVal(4)
            cbxCommPortMode2.SelectedIndex = gIntValStruc.IntVal(5)
            txtCommID2.Text = gIntValStruc.IntVal(6)
            cbXCommProtocol2.SelectedIndex = gIntValStruc.IntVal(7)
            cbxCommFloatFormat2.SelectedIndex = gIntValStruc.IntVal(8)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        System.Threading.Thread.Sleep(50)
        If MDINGN.ModbusRead(108, 3, 4, gUInttype, gSwapByte) = True Then
            txtRxCount2.Text = gUIntValStruc.IntVal(0)
            txtTxCount2.Text = gUIntValStruc.IntVal(1)
            txtErrorCount2.Text = gUIntValStruc.IntVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If


        ' One 23-value read covers the Ethernet port: index 0 enabled, 1–4 IP, 5–8 subnet, 9–12
        ' gateway, 13–18 MAC, 19 and 20 ports, 21 protocol, 22 float format.
        If MDINGN.ModbusRead(173, 23, 3, gUInttype, gSwapByte) = True Then

            cbxPortEnabled3.SelectedIndex = gUIntValStruc.IntVal(0)
            For n = 0 To 3
                astrAddr(n) = Format(gUIntValStruc.IntVal(n + 1), "000")
            Next
            ' Each octet is padded to three digits and the last register comes first: values 5, 1,
            ' 168, 192 give "192168001005" for the masked box.
            mtxtIPAddress.Text = astrAddr(3) & astrAddr(2) & astrAddr(1) & astrAddr(0)

            For n = 0 To 3
                astrAddr(n) = Format(gUIntValStruc.IntVal(n + 5), "000")
            Next
            mtxtEthernetSubnet.Text = astrAddr(3) & astrAddr(2) & astrAddr(1) & astrAddr(0)
            For n = 0 To 3
                astrAddr(n) = Format(gUIntValStruc.IntVal(n + 9), "000")
            Next
            mtxtIPGateway.Text = astrAddr(3) & astrAddr(2) & astrAddr(1) & astrAddr(0)
            astrAddr(0) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(13)), 2)
            astrAddr(1) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(14)), 2)
            astrAddr(2) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(15)), 2)
            astrAddr(3) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(16)), 2)
            astrAddr(4) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(17)), 2)
            astrAddr(5) = fnAppendZeroes(Hex(gUIntValStruc.IntVal(18)), 2)
            ' Each MAC byte is put through Hex and fnAppendZeroes with width 2, highest register
            ' first; registers 13–18 holding 170, 51, 34, 17, 0, 0 give "00001122 33AA" without
            ' the space.
            mtxtMACAddress.Text = astrAddr(5) & astrAddr(4) & astrAddr(3) & astrAddr(2) & astrAddr(1) & astrAddr(0)
            txtEnIPPort.Text = gUIntValStruc.IntVal(19)
            txtIPPort.Text = gUIntValStruc.IntVal(20)
            cbXCommProtocol3.SelectedIndex = gUIntValStruc.IntVal(21)
            cbxCommFloatFormat3.SelectedIndex = gUIntValStruc.IntVal(22)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        Me.Cursor = Cursors.Default
        ' Submit is enabled only when all five reads succeed; an earlier failure leaves it as it
        ' was.
        btnSubmit1.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnRefreshAI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAI1.Click
        ' Refresh rereads all three ports, whichever tab is shown.
        RefreshOne()
    End Sub


    Private Sub btnSubmit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit1.Click
        Dim astrAddr(5) As String
        ' A value that does not convert jumps to SubmitFailed, which beeps and restores the cursor
        ' without writing the rest or saving to flash.
        On Error GoTo SubmitFailed

        ' A failed password check ends the submit before anything is written.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        System.Threading.Thread.Sleep(100)


        Me.Cursor = Cursors.Default
        ' Only the tab in view is written, and each tab writes back exactly the block RefreshOne
        ' read for it.
        If TabControl1.SelectedTab Is tpCom1 Then
            gIntValStruc.IntVal(0) = cbxPortEnabled1.SelectedIndex
            gIntValStruc.IntVal(1) = cbxCommBaudrate1.SelectedIndex
            gIntValStruc.IntVal(2) = cbxCommDataBits1.SelectedIndex
            gIntValStruc.IntVal(3) = cbxCommParity1.SelectedIndex
            gIntValStruc.IntVal(4) = cbxCommStopBits1.SelectedIndex
            gIntValStruc.IntVal(5) = cbxCommPortMode1.SelectedIndex
            ' The text is converted to a number on assignment, so an empty or non-numeric ID
            ' raises an error and goes to SubmitFailed.
            gIntValStruc.IntVal(6) = txtCommID1.Text
            gIntValStruc.IntVal(7) = cbXCommProtocol1.SelectedIndex
            gIntValStruc.IntVal(8) = cbxCommFloatFormat1.SelectedIndex
            Me.Cursor = Cursors.WaitCursor
            If MDINGN.ModbusWrite(151, 9, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
        Else
            If TabControl1.SelectedTab Is tpCom2 Then
                gIntValStruc.IntVal(0) = cbxPortEnabled2.SelectedIndex
                gIntValStruc.IntVal(1) = cbxCommBaudrate2.SelectedIndex
                gIntValStruc.IntVal(2) = cbxCommDataBits2.SelectedIndex
                gIntValStruc.IntVal(3) = cbxCommParity2.SelectedIndex
                gIntValStruc.IntVal(4) = cbxCommStopBits2.SelectedIndex
                gIntValStruc.IntVal(5) = cbxCommPortMode2.SelectedIndex
                gIntValStruc.IntVal(6) = txtCommID2.Text
                gIntValStruc.IntVal(7) = cbXCommProtocol2.SelectedIndex
                gIntValStruc.IntVal(8) = cbxCommFloatFormat2.SelectedIndex
                Me.Cursor = Cursors.WaitCursor
                If MDINGN.ModbusWrite(162, 9, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default
            Else

                ' This branch handles any tab that is neither tpCom1 nor tpCom2.
                gUIntValStruc.IntVal(0) = cbxPortEnabled3.SelectedIndex
                astrAddr = mtxtIPAddress.Text.Split("."c)
                gUIntValStruc.IntVal(1) = astrAddr(3)
                gUIntValStruc.IntVal(2) = astrAddr(2)
                gUIntValStruc.IntVal(3) = astrAddr(1)
                gUIntValStruc.IntVal(4) = astrAddr(0)
                astrAddr = mtxtEthernetSubnet.Text.Split("."c)
                gUIntValStruc.IntVal(5) = astrAddr(3)
                gUIntValStruc.IntVal(6) = astrAddr(2)
                gUIntValStruc.IntVal(7) = astrAddr(1)
                gUIntValStruc.IntVal(8) = astrAddr(0)
                astrAddr = mtxtIPGateway.Text.Split("."c)
                gUIntValStruc.IntVal(9) = astrAddr(3)
                gUIntValStruc.IntVal(10) = astrAddr(2)
                gUIntValStruc.IntVal(11) = astrAddr(1)
                gUIntValStruc.IntVal(12) = astrAddr(0)
                Me.Cursor = Cursors.WaitCursor
                ' Only the first 13 values are written, so the MAC registers at offsets 13–18 are
                ' left alone; the MAC changes only through btnMAC.
                If MDINGN.ModbusWrite(173, 13, 16, gUInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                System.Threading.Thread.Sleep(100)


                gUIntValStruc.IntVal(0) = txtEnIPPort.Text
                gUIntValStruc.IntVal(1) = txtIPPort.Text
                gUIntValStruc.IntVal(2) = cbXCommProtocol3.SelectedIndex
                gUIntValStruc.IntVal(3) = cbxCommFloatFormat3.SelectedIndex
                ' 192 is 173 + 19, so these four values land where RefreshOne reads the two ports,
                ' protocol and float format.
                If MDINGN.ModbusWrite(192, 4, 16, gUInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Reached only after every write for the chosen tab has returned True.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        Exit Sub

SubmitFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub btnMAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMAC.Click

        Dim ischar As Boolean

        ' The whole text must be hexadecimal characters, so spaces or separators fail this check.
        ischar = System.Text.RegularExpressions.Regex.IsMatch(mtxtMACAddressNew.Text, "\A\b[0-9a-fA-F]+\b\Z")

        If (Not ischar) Then
            MsgBox(" Wrong format of HART ID, Please enter only hexadecimal characters")
            Me.Cursor = Cursors.Default
            mtxtMACAddressNew.Focus()
            Exit Sub
        End If

        ' Twelve hex characters give the six bytes written below.
        If Len(mtxtMACAddressNew.Text) <> 12 Then
            MsgBox(" Wrong size of MAC address,, only 12 hexadecimal characters allow")
            mtxtMACAddressNew.Focus()
            Exit Sub
        End If

        If MDINGN.CheckEngPassword = False Then Exit Sub
        System.Threading.Thread.Sleep(100)

        ' From here a runtime error does not stop the method; execution carries on with the next
        ' statement.
        On Error Resume Next
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' A single value is written to 196 before the MAC bytes are sent.
        gUIntValStruc.IntVal(0) = 23130UI
        If MDINGN.ModbusWrite(196, 1, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        ' The first two characters become the highest index, mirroring how RefreshOne displays the
        ' MAC: "0011223344AA" gives IntVal(5) = 0 and IntVal(0) = 170.
        gUIntValStruc.IntVal(5) = CInt("&H" & mtxtMACAddressNew.Text.Substring(0, 2))
        gUIntValStruc.IntVal(4) = CInt("&H" & mtxtMACAddressNew.Text.Substring(2, 2))
        gUIntValStruc.IntVal(3) = CInt("&H" & mtxtMACAddressNew.Text.Substring(4, 2))
        gUIntValStruc.IntVal(2) = CInt("&H" & mtxtMACAddressNew.Text.Substring(6, 2))
        gUIntValStruc.IntVal(1) = CInt("&H" & mtxtMACAddressNew.Text.Substring(8, 2))
        gUIntValStruc.IntVal(0) = CInt("&H" & mtxtMACAddressNew.Text.Substring(10, 2))
        ' 186 is 173 + 13, the offset where RefreshOne reads the MAC bytes.
        If MDINGN.ModbusWrite(186, 6, 16, gUInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        gIntValStruc.IntVal(0) = 2
        ' This write uses the signed buffer. Whether it succeeds or fails, the controls are locked
        ' and the restart message is shown; a failure also beeps.
        If MDINGN.ModbusWrite(301, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            txtpasswordMAC.Text = ""
            mtxtMACAddressNew.Enabled = False
            btnMAC.Enabled = False
            Me.Cursor = Cursors.Default
            MsgBox("*** Please wait system restart ***")
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        ' Clearing the code and disabling the controls means the MAC must be unlocked again before
        ' another change.
        txtpasswordMAC.Text = ""
        mtxtMACAddressNew.Enabled = False
        btnMAC.Enabled = False
        Me.Cursor = Cursors.Default
        MsgBox("*** Please wait system restart ***")
    End Sub

    Private Sub txtpasswordMAC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpasswordMAC.TextChanged
        On Error Resume Next

        ' IsNumeric guards the numeric comparison below; a matching value enables the MAC
        ' controls, and nothing here disables them again.
        If IsNumeric(txtpasswordMAC.Text) Then
            If txtpasswordMAC.Text = 23130 Then
                mtxtMACAddressNew.Enabled = True
                btnMAC.Enabled = True
            End If
        End If
    End Sub

End Class
