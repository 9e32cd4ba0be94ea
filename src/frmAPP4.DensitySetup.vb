' Reads and writes the density and temperature-compensation setup of application #4 on a device
' over Modbus, and arranges the form's tabs for level or density use. Every read and write goes
' through MDINGN.ModbusRead or MDINGN.ModbusWrite with a start register, a count, a function code
' and a value type. Values pass through the shared buffers gIntValStruc.IntVal and
' gRealValStruc.RealVal, so a buffer must be filled just before a write and copied out just after
' a read. ReadOnce and ReadTempComp fill the controls and enable the matching submit buttons only
' after all their reads succeed. btnSubmitD_Click writes the density fields, reads them back
' through ReadOnce and then calls MDINGN.WriteFlash, while Load picks the tab layout from
' gApplication and starts Timer3 polling when the port is open.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Nini.Config

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the density setup controls with eleven reads in a fixed order. The first failed read
    ''' beeps, restores the cursor and returns, leaving later controls with their old values and the
    ''' two submit buttons unchanged, so those buttons are enabled only after a complete read.
    ''' </summary>
    Private Sub ReadOnce()
        ' A SelectedIndex outside a combo's item range raises an exception that is skipped here,
        ' so that combo keeps its earlier selection and the next read still runs.
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        ' Function code 3 reads holding registers. A count of 1 with gInttype puts one value in
        ' IntVal(0), which must be copied out before the next read overwrites the shared buffer.
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) = True Then
            cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The short pauses space out requests on the bus, and they block the UI thread while they
        ' wait.
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) = True Then
            cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) = True Then
            cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' DoEvents lets the form repaint and handle pending input partway through the reads, so
        ' clicks can be processed before this sub finishes.
        Application.DoEvents()
        Threading.Thread.Sleep(10)
        ' The four reals from 4141 arrive in RealVal(0) to RealVal(3), in the same order that
        ' btnSubmitD_Click writes them. Each Double is turned into text by the assignment.
        If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) = True Then
            txtCarrierGravity.Text = gRealValStruc.RealVal(0)
            txtCarrierMAC.Text = gRealValStruc.RealVal(1)
            txtSolidGravity.Text = gRealValStruc.RealVal(2)
            txtSolidMAC.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) = True Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) = True Then
            cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) = True Then
            cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) = True Then
            txtPipeID.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) = True Then
            txtSolPolyA.Text = gRealValStruc.RealVal(0)
            txtSolPolyB.Text = gRealValStruc.RealVal(1)
            txtSolPolyC.Text = gRealValStruc.RealVal(2)
            txtSolPolyD.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' This is the only read with function code 4, which reads input registers, and
        ' btnSubmitD_Click never writes txtMea1Value back.
        If MDINGN.ModbusRead(4021, 1, 4, gRealtype, gSwapByte) = True Then
            txtMea1Value.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The unit label follows the density unit combo when that combo is enabled, and the
        ' primary selection's text otherwise. Entry 3 of gM1Type1 gets the primary text and entry
        ' 3 of gM1Unit1 gets the label in both cases.
        If cbxDensityUnit.Enabled = True Then
            lblUnit1.Text = cbxDensityUnit.Text

            gM1Type1(3) = cbxPrimary.Text
            gM1Unit1(3) = lblUnit1.Text

        Else
            lblUnit1.Text = cbxPrimary.Text

            gM1Type1(3) = cbxPrimary.Text
            gM1Unit1(3) = lblUnit1.Text
        End If


        Cursor = Cursors.Default

        ' Reached only when all eleven reads succeeded.
        btnSubmitD.Enabled = True
        btnSubmitMaterialType.Enabled = True

    End Sub

    Private Sub btnRefreshTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTemp.Click
        ReadTempComp()
    End Sub

    ''' <summary>
    ''' Fills the temperature compensation controls. The four integers at 2191 come first because
    ''' the input source index they set decides which unit register is read next. Any failed read
    ''' beeps and returns, leaving btnSubmitTemp as it was.
    ''' </summary>
    Private Sub ReadTempComp()
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        ' IntVal(0) to IntVal(3) map in order to the input source, the equation 1 and equation 2
        ' choices, and the use-compensation combo.
        If MDINGN.ModbusRead(2191, 4, 3, gInttype, gSwapByte) = True Then
            cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
            cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(1)
            cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxUseTempComp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Enabled first so that branches 2 and 3 leave it on, and only the other branch turns it
        ' off.
        cbxTemperatureUnit.Enabled = True

        ' Source index 2 takes its unit from 2013 and index 3 takes it from 2003. Any other index
        ' has no unit to read, so the unit combo is disabled.
        ' cbxTempInputSourceTC_SelectedIndexChanged applies the same index rule.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) = True Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2003, 1, 3, gInttype, gSwapByte) = True Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            cbxTemperatureUnit.Enabled = False
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) = True Then
            txtTempHoldTC.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) = True Then
            txtTemp4mA.Text = gRealValStruc.RealVal(0)
            txtTemp20mA.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) = True Then
            txtReferenceTemp.Text = gRealValStruc.RealVal(0)
            txtTempCoFactor.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) = True Then
            txtCoefAeq1.Text = gRealValStruc.RealVal(0)
            txtCoefBeq1.Text = gRealValStruc.RealVal(1)
            txtCoefCeq1.Text = gRealValStruc.RealVal(2)
            txtCoefDeq1.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Equation 2 has three coefficients, one fewer than equation 1 at 4233.
        If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) = True Then
            txtCoefAeq2.Text = gRealValStruc.RealVal(0)
            txtCoefBeq2.Text = gRealValStruc.RealVal(1)
            txtCoefCeq2.Text = gRealValStruc.RealVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        btnSubmitTemp.Enabled = True

    End Sub

    ' Event is Invoked when button Submit Density Setup is clicked
    Private Sub btnSubmitD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitD.Click
        ' The density, pipe ID and solution polynomial text boxes are checked before the first of
        ' their writes, so a text box that cannot be assigned into the buffer stops the submit
        ' before a stale slot is written.
        On Error Resume Next

        ' Nothing is written unless the engineering password check passes.
        If MDINGN.CheckEngPassword() = False Then
            Exit Sub
        End If
        Threading.Thread.Sleep(100)

        '2032
        Cursor = Cursors.WaitCursor
        ' Each write copies a control's value into the shared buffer immediately before
        ' ModbusWrite sends it with function code 16, which writes multiple registers.
        gIntValStruc.IntVal(0) = cbxSourceHead.SelectedIndex
        If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        '2373
        gIntValStruc.IntVal(0) = cbxisotope.SelectedIndex
        Threading.Thread.Sleep(10)
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Application.DoEvents()

        '4141
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        ' And, unlike AndAlso, evaluates all nine IsNumeric calls. Any non-numeric box stops the
        ' submit after 2032 and 2373 have already been written.
        If Not (IsNumeric(txtCarrierGravity.Text) And IsNumeric(txtCarrierMAC.Text) And _
                IsNumeric(txtSolidGravity.Text) And IsNumeric(txtSolidMAC.Text) And IsNumeric(txtPipeID.Text) And _
                IsNumeric(txtSolPolyA.Text) And IsNumeric(txtSolPolyB.Text) And IsNumeric(txtSolPolyC.Text) And IsNumeric(txtSolPolyD.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The text is converted to Double on assignment, and the IsNumeric test above keeps these
        ' conversions from failing.
        gRealValStruc.RealVal(0) = txtCarrierGravity.Text
        gRealValStruc.RealVal(1) = txtCarrierMAC.Text
        gRealValStruc.RealVal(2) = txtSolidGravity.Text
        gRealValStruc.RealVal(3) = txtSolidMAC.Text
        If MDINGN.ModbusWrite(4141, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        '2063
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxPrimary.SelectedIndex
        If MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()

        '2061
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
        If MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        '2034
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxStructureUnit.SelectedIndex
        If MDINGN.ModbusWrite(2034, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Application.DoEvents()

        '4093
        Cursor = Cursors.WaitCursor
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        ' txtPipeID was part of the numeric check before the 4141 write, although it is sent
        ' several steps later.
        gRealValStruc.RealVal(0) = txtPipeID.Text
        If MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()

        Application.DoEvents()

        '4149
        Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(100)
        gRealValStruc.RealVal(0) = txtSolPolyA.Text
        gRealValStruc.RealVal(1) = txtSolPolyB.Text
        gRealValStruc.RealVal(2) = txtSolPolyC.Text
        gRealValStruc.RealVal(3) = txtSolPolyD.Text

        If MDINGN.ModbusWrite(4149, 4, 16, gRealtype, gSwapByte) = False Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Reading back after the writes shows the values the device now holds. ReadOnce also
        ' re-enables the submit buttons when all its reads succeed.
        Threading.Thread.Sleep(100)
        ReadOnce()

        Threading.Thread.Sleep(100)
        Cursor = Cursors.WaitCursor

        ' WriteFlash runs even when ReadOnce stopped at a failed read, because ReadOnce returns no
        ' result.
        MDINGN.WriteFlash()

        Cursor = Cursors.Default

        ' Repeats the unit rule from the end of ReadOnce, so the label and entry 3 of gM1Type1 and
        ' gM1Unit1 are set even when ReadOnce returned early.
        If cbxDensityUnit.Enabled = True Then
            lblUnit1.Text = cbxDensityUnit.Text

            gM1Type1(3) = cbxPrimary.Text
            gM1Unit1(3) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text

            gM1Type1(3) = cbxPrimary.Text
            gM1Unit1(3) = lblUnit1.Text
        End If


    End Sub

    ''' <summary>
    ''' The body is empty, so a selection in cbxTempInputSource has no effect here.
    ''' </summary>
    Private Sub cbxTempInputSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSource.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' The text decides which manual inputs can be used. "Detector 4-20mA" enables the 4 mA and 20
    ''' mA scaling boxes, "Manual Value" enables the hold value box, and any other text disables
    ''' both groups. The unit combo is then enabled by index 2 or 3, matching the registers
    ''' ReadTempComp reads.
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
            Threading.Thread.Sleep(10)

            cbxTemperatureUnit.Enabled = True
        Else
            cbxTemperatureUnit.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' With no Handles clause, this runs only when it is attached with AddHandler. It copies the
    ''' density unit text to both labels, as Load does once.
    ''' </summary>
    Private Sub cbxDenstiyUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text

    End Sub

    ''' <summary>
    ''' Each activation restores the normal window state and moves the form to the left edge,
    ''' shifted up by the height of MDINGN.lblinfo plus 5 pixels. For a 20-pixel label the top lands
    ''' at Y = -25.
    ''' </summary>
    Private Sub frmAPP4_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim pt As New Point
        pt.X = 0
        pt.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = pt

    End Sub

    ''' <summary>
    ''' Stops this form's polling and clears the shared gRefresh flag before the parent repaints.
    ''' </summary>
    Private Sub frmAPP4_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Timer3.Enabled = False
        gRefresh = False

        MDINGN.Refresh()
    End Sub

    Private Sub frmAPP4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text


        MDINGN.lblinfo.Text = "Application #4"
        ' gCALPoint is reset to 1 each time the form loads, and TabTimeConstant is removed in both
        ' layouts.
        gCALPoint = 1
        HideTabPage(TabTimeConstant)
        TabControl1.SelectedTab = tpMeasurementData

        ' For a LEVEL application, the level page takes the density page's position, the
        ' density-specific pages are removed, and the standardisation and calibration lists get
        ' level choices. Otherwise the level page is removed and the lists get density choices.
        If gApplication(gApp - 1) = LEVEL Then
            ' The swap must come before HideTabPage(TabDensitySetup), because SwapTabPages throws
            ' when either page is missing from TabControl2.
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

            ' ReadLevelUnit receives the application number and this form.
            ReadLevelUnit(gApp, Me)


        Else
            HideTabPage(TabLevelSetup)
            lblSTDValue.Text = "STD Value"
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


        ' With the port open, Timer3 polls and the parent's RunTopTimer is turned off.
        ' No polling for a window that a click closed during the reads above (they pump messages).
        If gCommPortOpen = True And Not IsDisposed Then
            Timer3.Enabled = True
            gRefresh = True
            MDINGN.RunTopTimer.Enabled = False
            chkAutoT.Checked = True
        Else
            chkAutoT.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' A page is hidden by removing it from TabControl2. The Contains test means a page already
    ''' removed is left alone, so repeated calls do nothing.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If Me.TabControl2.TabPages.Contains(tp) Then Me.TabControl2.TabPages.Remove(tp)
    End Sub
    ''' <summary>
    ''' Same as HideTabPage, but it removes the page from TabControl1.
    ''' </summary>
    Private Sub HideTabPage1(ByVal tp As TabPage)
        If Me.TabControl1.TabPages.Contains(tp) Then Me.TabControl1.TabPages.Remove(tp)
    End Sub
    ''' <summary>
    ''' Swaps two pages by index: with tp1 at index 1 and tp2 at index 4, tp2 ends at 1 and tp1 at
    ''' 4. An ArgumentException is raised when either page is not in TabControl2.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)

        If Not Me.TabControl2.TabPages.Contains(tp1) _
           Or Not Me.TabControl2.TabPages.Contains(tp2) Then Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")

        Dim index1 As Integer = Me.TabControl2.TabPages.IndexOf(tp1)
        Dim index2 As Integer = Me.TabControl2.TabPages.IndexOf(tp2)

        Me.TabControl2.TabPages(index1) = tp2
        Me.TabControl2.TabPages(index2) = tp1

    End Sub

    ''' <summary>
    ''' Checking the box starts Timer2 and sets gRefresh. If gErrDesc IsNot String.Empty, the start
    ''' is undone at once and the box is unchecked again. Unchecking stops Timer2 and clears
    ''' gRefresh, the same shared flag that Load and Disposed set for Timer3.
    ''' </summary>
    Private Sub chkAutoSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSTD.Click
        If chkAutoSTD.Checked = True Then
            Timer2.Enabled = True
            gRefresh = True

            If gErrDesc IsNot String.Empty Then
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
