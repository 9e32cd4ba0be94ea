' Reads and writes a device's density and temperature-compensation settings over Modbus and shows
' them on the form's tabs. Every transfer goes through MDINGN.ModbusRead or ModbusWrite, which
' pass values through the shared gIntValStruc and gRealValStruc arrays. A read fills those arrays
' and the caller copies them into controls; a write sends whatever the caller loaded into them
' just before. ReadOnce and ReadTempComp fill the density and temperature tabs, and a submit
' button is enabled only when a pass reaches its end. btnSubmitD writes the density values, reads
' them back with ReadOnce and then calls WriteFlash, while Load arranges the tabs by application
' type and starts polling when the port is open.
Imports System.IO.Ports
Imports System.Threading


Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the density settings in a fixed order and stops at the first request that fails. On
    ''' failure it beeps, restores the cursor and returns, so controls after that point keep their
    ''' old values and the submit buttons stay as they were. Under On Error Resume Next, a device
    ''' value outside a combo box's item range raises an error that is skipped. That box keeps its
    ''' prior selection and the reads go on.
    ''' </summary>
    Private Sub ReadOnce()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' The third argument follows Modbus function codes: 3 reads holding registers, 4 reads
        ' input registers and 16 writes registers. On success the single integer is in
        ' gIntValStruc.IntVal(0).
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then
            cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A short pause comes before each request after the first.
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then
            cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
            cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' DoEvents lets the form repaint and handle input partway through the sequence, so a click
        ' can run other handlers before the reads finish.
        Application.DoEvents()
        Thread.Sleep(10)
        ' With gRealtype and a count of 4, the reals arrive in RealVal(0) to RealVal(3). Each one
        ' is turned into text in the current culture's number format.
        If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) Then
            txtCarrierGravity.Text = gRealValStruc.RealVal(0)
            txtCarrierMAC.Text = gRealValStruc.RealVal(1)
            txtSolidGravity.Text = gRealValStruc.RealVal(2)
            txtSolidMAC.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Thread.Sleep(10)
        If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) Then    'cbxStructureUnit
            cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) Then    'cbxSolType
            cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Thread.Sleep(10)
        If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) Then    'txtPipeID
            txtPipeID.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) Then
            txtSolPolyA.Text = gRealValStruc.RealVal(0)
            txtSolPolyB.Text = gRealValStruc.RealVal(1)
            txtSolPolyC.Text = gRealValStruc.RealVal(2)
            txtSolPolyD.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' This read uses function 4 where the others use 3.
        If MDINGN.ModbusRead(4021, 1, 4, gRealtype, gSwapByte) Then    'txtMea1Value
            txtMea1Value.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The unit label follows cbxDensityUnit while that box is enabled; otherwise it falls back
        ' to the primary selection's text. Both branches copy the same pair into the shared
        ' gM1type1(0) and gM1Unit1(0).
        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1.Text
        End If

        Me.Cursor = Cursors.Default

        ' Reached only when every read above succeeded.
        btnSubmitD.Enabled = True
        btnSubmitMaterialType.Enabled = True
    End Sub

    Private Sub btnRefreshTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTemp.Click
        ReadTempComp()
    End Sub

    ''' <summary>
    ''' Loads the temperature compensation settings and stops at the first failed read, as ReadOnce
    ''' does. btnSubmitTemp is enabled only when every read succeeds.
    ''' </summary>
    Private Sub ReadTempComp()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' One request returns four integers, for the input source, the two equation choices and
        ' the use flag. When this changes cbxTempInputSourceTC.SelectedIndex, its
        ' SelectedIndexChanged handler runs and enables or disables the hold, 4-20mA and unit
        ' controls.
        If MDINGN.ModbusRead(2191, 4, 3, gInttype, gSwapByte) Then
            cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
            cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(1)
            cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxUseTempComp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The unit register depends on the source: index 2 reads register 2013, index 3 reads
        ' register 2003, and any other index reads no unit and disables the box. For example, a
        ' source index of 3 loads cbxTemperatureUnit from register 2003.
        cbxTemperatureUnit.Enabled = True
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            Thread.Sleep(10)
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            Thread.Sleep(10)
            If MDINGN.ModbusRead(2003, 1, 3, gInttype, gSwapByte) Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        Else
            cbxTemperatureUnit.Enabled = False

        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) Then
            txtTempHoldTC.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Two consecutive reals fill the 4 mA and 20 mA boxes in that order.
        If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) Then
            txtTemp4mA.Text = gRealValStruc.RealVal(0)
            txtTemp20mA.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) Then
            txtReferenceTemp.Text = gRealValStruc.RealVal(0)
            txtTempCoFactor.Text = gRealValStruc.RealVal(1)

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) Then
            txtCoefAeq1.Text = gRealValStruc.RealVal(0)
            txtCoefBeq1.Text = gRealValStruc.RealVal(1)
            txtCoefCeq1.Text = gRealValStruc.RealVal(2)
            txtCoefDeq1.Text = gRealValStruc.RealVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Equation 2 has three coefficient boxes, so the count is 3 and RealVal(3) is not read
        ' here.
        If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) Then
            txtCoefAeq2.Text = gRealValStruc.RealVal(0)
            txtCoefBeq2.Text = gRealValStruc.RealVal(1)
            txtCoefCeq2.Text = gRealValStruc.RealVal(2)

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        btnSubmitTemp.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the density settings only after the engineering password check passes. The writes go
    ''' one register block at a time, in the same relative order ReadOnce reads them, and skip
    ''' registers 2035, 2065 and 4021. Each write sends what was just loaded into gIntValStruc or
    ''' gRealValStruc, so each load must come right before its call. A failed write beeps and
    ''' returns; the writes already sent stay on the device and the flash save is skipped.
    ''' </summary>
    Private Sub btnSubmitD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitD.Click
        On Error Resume Next
        ' A failed check leaves the device untouched.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        ' Combo boxes send their SelectedIndex, so the device stores the item position; a box with
        ' nothing selected sends -1.
        gIntValStruc.IntVal(0) = cbxSourceHead.SelectedIndex
        If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then           'cbxSource
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        gIntValStruc.IntVal(0) = cbxisotope.SelectedIndex
        Thread.Sleep(10)
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        Thread.Sleep(10)
        ' Text is converted to a number using the current culture. A conversion error beeps and
        ' stops the submit before that value is written.
        On Error GoTo SubmitFail
        gRealValStruc.RealVal(0) = txtCarrierGravity.Text
        gRealValStruc.RealVal(1) = txtCarrierMAC.Text
        gRealValStruc.RealVal(2) = txtSolidGravity.Text
        gRealValStruc.RealVal(3) = txtSolidMAC.Text
        On Error Resume Next
        ' Function 16 writes the four reals loaded above, starting at register 4141.
        If MDINGN.ModbusWrite(4141, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxPrimary.SelectedIndex
        If MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
        If MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxStructureUnit.SelectedIndex
        If MDINGN.ModbusWrite(2034, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        On Error GoTo SubmitFail
        ' The same conversion guard covers the single pipe value. A bad entry jumps to SubmitFail
        ' after the earlier registers have already been written.
        gRealValStruc.RealVal(0) = txtPipeID.Text
        On Error Resume Next
        If MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(100)
        On Error GoTo SubmitFail
        gRealValStruc.RealVal(0) = txtSolPolyA.Text
        gRealValStruc.RealVal(1) = txtSolPolyB.Text
        gRealValStruc.RealVal(2) = txtSolPolyC.Text
        gRealValStruc.RealVal(3) = txtSolPolyD.Text
        On Error Resume Next
        If MDINGN.ModbusWrite(4149, 4, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        ' Reading everything back puts the device's values on screen. ReadOnce has its own error
        ' handling and may stop early, and the flash save below runs either way.
        Thread.Sleep(100)

        ReadOnce()

        Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Reached only after all eight writes succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

        ' The label logic from the end of ReadOnce is repeated here, so the label matches the
        ' submitted selections even if ReadOnce stopped early.
        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(0) = cbxPrimary.Text
            gM1Unit1(0) = lblUnit1.Text
        End If

        ' Keeps the normal path out of the handler below.
        Exit Sub
' Reached only from a failed text-to-number conversion while On Error GoTo SubmitFail is active.
SubmitFail:
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cbxTempInputSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSource.SelectedIndexChanged

    End Sub

    Private Sub TabTempComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabTempComp.Click

    End Sub

    ''' <summary>
    ''' Enables input boxes by matching the item text: "Detector 4-20mA" enables the 4-20mA pair and
    ''' "Manual Value" enables the hold value. Any other text disables both. The unit box is enabled
    ''' by index 2 or 3, the same indices ReadTempComp uses to choose a unit register, so the item
    ''' text and item order must stay in step with these checks.
    ''' </summary>
    Private Sub cbxTempInputSourceTC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSourceTC.SelectedIndexChanged
        Select Case cbxTempInputSourceTC.Text
            Case "Detector 4-20mA"
                txtTempHoldTC.Enabled = False
                lblTempHoldTC.Enabled = False
                txtTemp4mA.Enabled = True
                txtTemp20mA.Enabled = True
                lblTemp4mA.Enabled = True
                lblTemp20mA.Enabled = True

            Case "Manual Value"
                txtTempHoldTC.Enabled = True
                lblTempHoldTC.Enabled = True

                txtTemp4mA.Enabled = False
                txtTemp20mA.Enabled = False
                lblTemp4mA.Enabled = False
                lblTemp20mA.Enabled = False

            Case Else
                txtTempHoldTC.Enabled = False
                lblTempHoldTC.Enabled = False

                txtTemp4mA.Enabled = False
                txtTemp20mA.Enabled = False
                lblTemp4mA.Enabled = False
                lblTemp20mA.Enabled = False
        End Select
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            cbxTemperatureUnit.Enabled = True
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            Thread.Sleep(10)
            cbxTemperatureUnit.Enabled = True
        Else
            cbxTemperatureUnit.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. When it runs, both
    ''' density labels copy the unit text.
    ''' </summary>
    Private Sub cbxDenstiyUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text
    End Sub

    ''' <summary>
    ''' Runs on every activation and resets the window to normal state. It places the form at the
    ''' left edge, raised by MDINGN.lblinfo's height plus 5 pixels; a 20-pixel label gives a top of
    ''' -25.
    ''' </summary>
    Private Sub frmAPP1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        '*** for form resolution 1024 by 768 ***
        Me.WindowState = FormWindowState.Normal
        Dim p As New Point
        p.X = 0
        p.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = p

    End Sub

    ''' <summary>
    ''' Stops this form's polling timer and clears the shared gRefresh flag when the form is
    ''' disposed.
    ''' </summary>
    Private Sub frmApp1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Timer3.Enabled = False
        gRefresh = False
        MDINGN.Refresh()
    End Sub

    ''' <summary>
    ''' Sets up the form for application gApp. gApplication is indexed from 0 while gApp counts from
    ''' 1, so application 1 reads gApplication(0). gCALPoint is reset to 1 on every load.
    ''' </summary>
    Private Sub frmApp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text

        MDINGN.lblinfo.Text = "Application #" & gApp

        gCALPoint = 1

        HideTabPage(TabTimeConstant)

        TabControl1.SelectedTab = tpMeasurementData

        ' For a level application, the level setup page first takes the density page's position in
        ' TabControl2. Then the density, input and temperature pages are removed, and the standard
        ' and calibration choices are replaced with level ones.
        If gApplication(gApp - 1) = LEVEL Then
            SwapTabPages(TabDensitySetup, TabLevelSetup)
            HideTabPage(TabDensitySetup)
            HideTabPage(TabInputConfig)
            HideTabPage(TabTempComp)
            ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
            TabLevelSetup.Show()
            HideTabPage1(tpTotal)
            lblSTDValue.Text = "STD Level Value"
            lblCALvalue.Text = "CAL Level"
            cboSTDType.Items.Clear()
            cboSTDType.Items.Add("Empty")
            cboSTDType.Items.Add("Not Empty")
            cboSTDType.Text = "Empty"

            cbxCALMethod.Items.Clear()
            cbxCALMethod.Items.Add("Breakpoint Table")
            cbxCALMethod.Text = "Breakpoint Table"

            gbLevel.Visible = True
            gbDensity.Visible = False
            ReadLevelUnit(gApp, Me)
        Else
            ' Other applications keep the density pages. Each list is cleared first, so only the
            ' choices added here appear.
            HideTabPage(TabLevelSetup)
            lblSTDValue.Text = "STD Density Value"

            cboSTDType.Items.Clear()
            cboSTDType.Items.Add("None")
            cboSTDType.Items.Add("Pipe Empty")
            cboSTDType.Items.Add("Pipe Full")
            cboSTDType.Items.Add("Bypassed")
            cboSTDType.Text = "None"

            lblCALvalue.Text = "CAL Value"

            cbxCALMethod.Items.Clear()
            cbxCALMethod.Items.Add("Polynomial")
            cbxCALMethod.Text = "Polynomial"

            gbLevel.Visible = False
            gbDensity.Visible = True
        End If
        ' While Timer3 runs, MDINGN.RunTopTimer is turned off, so this code never enables both
        ' timers at once.
        ' No polling for a window that a click closed during the reads above (they pump messages).
        If gCommPortOpen And Not IsDisposed Then
            Timer3.Enabled = True
            gRefresh = True
            MDINGN.RunTopTimer.Enabled = False
            chkAutoT.Checked = True
        Else
            chkAutoT.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The Contains check makes a call on a page that is already removed do nothing.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl2.TabPages.Contains(tp) Then TabControl2.TabPages.Remove(tp)
    End Sub
    ''' <summary>
    ''' Works like HideTabPage, but on TabControl1.
    ''' </summary>
    Private Sub HideTabPage1(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then TabControl1.TabPages.Remove(tp)
    End Sub
    ''' <summary>
    ''' Exchanges the positions of two pages in TabControl2, raising ArgumentException if either
    ''' page is missing. Both indices are taken before either assignment, so for pages at 1 and 3
    ''' the result puts tp2 at 1 and tp1 at 3. Or evaluates both Contains calls.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        If Not TabControl2.TabPages.Contains(tp1) Or Not TabControl2.TabPages.Contains(tp2) Then Throw New System.ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")

        Dim Index1 As Integer = TabControl2.TabPages.IndexOf(tp1)
        Dim Index2 As Integer = TabControl2.TabPages.IndexOf(tp2)

        TabControl2.TabPages(Index1) = tp2
        TabControl2.TabPages(Index2) = tp1
    End Sub


    ''' <summary>
    ''' Checking the box starts Timer2 and sets gRefresh. If the Is test then finds gErrDesc is not
    ''' String.Empty, the timer, the flag and the box are all reset at once, so auto refresh does
    ''' not stay on. Unchecking stops Timer2 and clears gRefresh.
    ''' </summary>
    Private Sub chkAutoSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSTD.Click
        If chkAutoSTD.Checked = True Then
            Timer2.Enabled = True
            gRefresh = True
            If Not gErrDesc Is String.Empty Then
                Timer2.Enabled = False
                gRefresh = False
                chkAutoSTD.Checked = False

            End If
        Else
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub


End Class
