' Reads the density setup and temperature compensation parameters of application #2 from the
' instrument over Modbus, shows them in this form's controls, and writes the density values back.
' Each read and write goes through MDINGN.ModbusRead or ModbusWrite and passes values in the
' shared gIntValStruc.IntVal and gRealValStruc.RealVal arrays. So a write must fill the array
' first, and a read's values must be taken from it before the next call overwrites them. On load
' the form shows either the level tabs or the density tabs, depending on the current application,
' and starts Timer3 polling when the port is open. Disposal stops that polling again.
Option Strict Off
Option Explicit On
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the density setup controls from the device, one request after another, with a 10 ms
    ''' sleep between requests. The first failed request beeps, restores the cursor and returns at
    ''' once. The controls that come after it keep their old values, and the two submit buttons stay
    ''' as they were, because they are only enabled once every read has succeeded.
    ''' </summary>
    Private Sub ReadOnce()
        ' Any runtime error is skipped and execution goes on at the next statement. For example, a
        ' device value that is out of range for a combo's SelectedIndex leaves that combo
        ' unchanged, and nothing reports it.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Integer requests pass gInttype and are then read from gIntValStruc; real requests pass
        ' gRealtype and are read from gRealValStruc.
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then
            cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then
            cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
            cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Lets the form handle pending messages during the long chain of reads, so a click can
        ' reach this form before the chain finishes.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' One request returns four reals, which map in order to carrier gravity, carrier MAC,
        ' solid gravity and solid MAC. With Option Strict Off each Single becomes text implicitly.
        If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) Then
            txtCarrierGravity.Text = gRealValStruc.RealVal(0)
            txtCarrierMAC.Text = gRealValStruc.RealVal(1)
            txtSolidGravity.Text = gRealValStruc.RealVal(2)
            txtSolidMAC.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) Then
            cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) Then
            cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) Then
            txtPipeID.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) Then
            txtSolPolyA.Text = gRealValStruc.RealVal(0)
            txtSolPolyB.Text = gRealValStruc.RealVal(1)
            txtSolPolyC.Text = gRealValStruc.RealVal(2)
            txtSolPolyD.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' This is the only request in this method that passes 4 instead of 3 as its third
        ' argument.
        If MDINGN.ModbusRead(4021, 1, 4, gRealtype, gSwapByte) Then
            txtMea1Value.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' When cbxDensityUnit is enabled, the unit label shows its text. Otherwise the label shows
        ' the primary selection's text instead. gM1type1(1) always takes the primary text, and
        ' gM1Unit1(1) always copies the label. For example, with the unit combo disabled and the
        ' primary showing "X", both the label and gM1Unit1(1) become "X".
        If cbxDensityUnit.Enabled = True Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(1) = cbxPrimary.Text
            gM1Unit1(1) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(1) = cbxPrimary.Text
            gM1Unit1(1) = lblUnit1.Text
        End If

        ' Reached only when every request above succeeded, so the submit buttons are enabled only
        ' for a complete read.
        Me.Cursor = Cursors.Default
        btnSubmitD.Enabled = True
        btnSubmitMaterialType.Enabled = True
    End Sub

    Private Sub btnRefreshTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTemp.Click
        ReadTempComp()
    End Sub

    ''' <summary>
    ''' Reads the temperature compensation settings in the same stop-at-first-failure pattern as
    ''' ReadOnce. One extra read depends on the input source that the first request returns.
    ''' </summary>
    Private Sub ReadTempComp()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Four integers arrive in one request: the input source, the two polynomial equation
        ' selections and the use-temperature-compensation flag. Setting
        ' cbxTempInputSourceTC.SelectedIndex can raise its SelectedIndexChanged handler, which
        ' enables or disables the temperature input boxes.
        If MDINGN.ModbusRead(2191, 4, 3, gInttype, gSwapByte) Then
            cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
            cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(1)
            cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxUseTempComp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The unit combo is enabled first and then disabled again for every source index except 2
        ' and 3. This matches the rule in cbxTempInputSourceTC_SelectedIndexChanged.
        cbxTemperatureUnit.Enabled = True
        ' Sources 2 and 3 each take their temperature unit from a different register. For example,
        ' index 2 reads 2013, index 3 reads 2003, and index 0 or 1 reads no unit at all.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2003, 1, 3, gInttype, gSwapByte) Then
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            cbxTemperatureUnit.Enabled = False
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) Then
            txtTempHoldTC.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) Then
            txtTemp4mA.Text = gRealValStruc.RealVal(0)
            txtTemp20mA.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) Then
            txtReferenceTemp.Text = gRealValStruc.RealVal(0)
            txtTempCoFactor.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) Then
            txtCoefAeq1.Text = gRealValStruc.RealVal(0)
            txtCoefBeq1.Text = gRealValStruc.RealVal(1)
            txtCoefCeq1.Text = gRealValStruc.RealVal(2)
            txtCoefDeq1.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        System.Threading.Thread.Sleep(10)
        ' Equation 2 requests only three reals, filling coefficients A to C; equation 1 above has
        ' four.
        If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) Then
            txtCoefAeq2.Text = gRealValStruc.RealVal(0)
            txtCoefBeq2.Text = gRealValStruc.RealVal(1)
            txtCoefCeq2.Text = gRealValStruc.RealVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' btnSubmitTemp is enabled only after the whole chain has succeeded.
        Me.Cursor = Cursors.Default
        btnSubmitTemp.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the density setup to the device in a fixed order, and the first failed write stops
    ''' the rest. Writes that were already sent stay on the device. Afterwards ReadOnce reads the
    ''' values back and WriteFlash is called. Of the values ReadOnce shows, material type,
    ''' cbxSolType and txtMea1Value are not sent by this handler.
    ''' </summary>
    Private Sub btnSubmitD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitD.Click
        On Error Resume Next
        ' Nothing is written unless the engineering password check returns True.
        If MDINGN.CheckEngPassword() = False Then Return
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' All nine text fields are checked before the first write, so bad text cannot leave the
        ' device half updated by this handler.
        If Not AllNumeric(txtCarrierGravity, txtCarrierMAC, txtSolidGravity, txtSolidMAC, txtPipeID, _
                          txtSolPolyA, txtSolPolyB, txtSolPolyC, txtSolPolyD) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The shared buffer is filled immediately before each write call. Filling it earlier would
        ' be overwritten, because every write reuses index 0.
        gIntValStruc.IntVal(0) = cbxSourceHead.SelectedIndex
        If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = cbxisotope.SelectedIndex
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' With Option Strict Off the text converts implicitly. Text that is not numeric has
        ' already stopped the submit before the first write.
        gRealValStruc.RealVal(0) = txtCarrierGravity.Text
        gRealValStruc.RealVal(1) = txtCarrierMAC.Text
        gRealValStruc.RealVal(2) = txtSolidGravity.Text
        gRealValStruc.RealVal(3) = txtSolidMAC.Text
        If MDINGN.ModbusWrite(4141, 4, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxPrimary.SelectedIndex
        If MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
        If MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxStructureUnit.SelectedIndex
        If MDINGN.ModbusWrite(2034, 1, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        gRealValStruc.RealVal(0) = txtPipeID.Text
        If MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        gRealValStruc.RealVal(0) = txtSolPolyA.Text
        gRealValStruc.RealVal(1) = txtSolPolyB.Text
        gRealValStruc.RealVal(2) = txtSolPolyC.Text
        gRealValStruc.RealVal(3) = txtSolPolyD.Text
        ' The four polynomial coefficients go in one request, in the order A, B, C, D.
        If MDINGN.ModbusWrite(4149, 4, 16, gRealtype, gSwapByte) = False Then
            Me.Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)

        ' Reads the values back, so the controls show what the device now holds rather than what
        ' was typed. If that read-back fails, WriteFlash below is still called.
        ReadOnce()
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
        ' Repeats the unit label rule from the end of ReadOnce, so the label and the global unit
        ' arrays follow the combos after the submit.
        If cbxDensityUnit.Enabled = True Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(1) = cbxPrimary.Text
            gM1Unit1(1) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(1) = cbxPrimary.Text
            gM1Unit1(1) = lblUnit1.Text
        End If
    End Sub

    Private Sub cbxTempInputSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSource.SelectedIndexChanged

    End Sub

    Private Sub TabTempComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabTempComp.Click

    End Sub

    ''' <summary>
    ''' Enables only the inputs that apply to the chosen source. The check is made on the combo's
    ''' text, so it depends on the exact item strings "Detector 4-20mA" and "Manual Value". Any
    ''' other text disables the hold, 4 mA and 20 mA fields along with their labels.
    ''' </summary>
    Private Sub cbxTempInputSourceTC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxTempInputSourceTC.SelectedIndexChanged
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

        ' The unit combo is enabled by index rather than by text, and only for indexes 2 and 3,
        ' the same two that ReadTempComp reads a unit for.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            cbxTemperatureUnit.Enabled = True
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            System.Threading.Thread.Sleep(10)
            cbxTemperatureUnit.Enabled = True
        Else
            cbxTemperatureUnit.Enabled = False
        End If
    End Sub

    Private Sub cbxDenstiyUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text
    End Sub

    ''' <summary>
    ''' On every activation the form is restored to Normal and moved up by the height of
    ''' MDINGN.lblinfo plus 5. For example, a label height of 20 gives Y = -25, which puts the top
    ''' edge above the origin.
    ''' </summary>
    Private Sub frmAPP2_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
        Dim Location As New Point
        Location.X = 0
        Location.Y = 0 - MDINGN.lblinfo.Height - 5

        Me.Location = Location
    End Sub

    ''' <summary>
    ''' Stops this form's polling timer and clears the shared refresh flag, so the polling stops
    ''' once the form is gone.
    ''' </summary>
    Private Sub frmAPP2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Timer3.Enabled = False
        gRefresh = False
        MDINGN.Refresh()
    End Sub

    ''' <summary>
    ''' Arranges the tabs and the calibration choices for a level application or a density
    ''' application, then decides whether to start auto refresh. Because On Error Resume Next is in
    ''' effect, an exception from SwapTabPages or ReadLevelUnit is skipped, and loading continues.
    ''' </summary>
    Private Sub frmAPP2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' These labels copy the unit combo's text before any device read, so they start with
        ' whatever text the combo has at load time.
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text
        MDINGN.lblinfo.Text = "Application #2"
        gCALPoint = 1

        ' The time constant page is removed in both branches.
        HideTabPage(TabTimeConstant)

        TabControl1.SelectedTab = tpMeasurementData
        ' gApp is used as a 1-based index here, so application 2 reads gApplication(1).
        If gApplication(gApp - 1) = LEVEL Then
            ' Level Setup first takes Density Setup's position, and Density Setup is then removed.
            ' So the level page appears where the density page was.
            SwapTabPages(TabDensitySetup, TabLevelSetup)
            HideTabPage(TabDensitySetup)
            HideTabPage(TabInputConfig)
            HideTabPage(TabTempComp)
            ' The page swapped into the selected place is left hidden by Mono's TabControl; show it.
            TabLevelSetup.Show()
            ' tpTotal belongs to TabControl1, so it is removed with HideTabPage1, not with
            ' HideTabPage.
            HideTabPage1(tpTotal)
            lblSTDValue.Text = "STD Level Value"
            lblCALvalue.Text = "CAL Level"

            ' Clearing the items first lets the list be rebuilt without duplicates. Setting Text
            ' to an item selects that item as the default.
            cboSTDType.Items.Clear()
            cboSTDType.Items.Add("Empty")
            cboSTDType.Items.Add("Not Empty")
            cboSTDType.Text = "Empty"

            cbxCALMethod.Items.Clear()
            cbxCALMethod.Items.Add("Breakpoint Table")
            cbxCALMethod.Text = "Breakpoint Table"

            gbLevel.Visible = True
            gbDensity.Visible = False
            ReadLevelUnit(CByte(gApp), Me)
        Else
            ' In a density application the level page is removed, and the remaining tabs stay in
            ' their designer order.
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
        ' Auto refresh starts only with the port open. RunTopTimer is disabled at the same time,
        ' so of the two, only Timer3 runs while this form is polling.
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
    ''' Removes the page from TabControl2 only if the control still holds it, so calling this twice
    ''' has no effect. The TabPage object itself is kept, and it can be added again.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl2.TabPages.Contains(tp) = True Then
            TabControl2.TabPages.Remove(tp)
        End If
    End Sub
    ''' <summary>
    ''' Does the same as HideTabPage, but for TabControl1.
    ''' </summary>
    Private Sub HideTabPage1(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) = True Then
            TabControl1.TabPages.Remove(tp)
        End If
    End Sub

    ''' <summary>
    ''' Exchanges the positions of two pages within TabControl2 by assigning each one to the other's
    ''' index. For example, with tp1 at index 0 and tp2 at index 3, tp2 ends up at 0 and tp1 at 3.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        ' If either page is not in TabControl2, an ArgumentException is thrown and nothing is
        ' moved.
        If Not TabControl2.TabPages.Contains(tp1) _
         Or Not TabControl2.TabPages.Contains(tp2) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        Else
            Dim index1 As Integer = TabControl2.TabPages.IndexOf(tp1)
            Dim index2 As Integer = TabControl2.TabPages.IndexOf(tp2)
            TabControl2.TabPages(index1) = tp2
            TabControl2.TabPages(index2) = tp1
        End If
    End Sub

    ''' <summary>
    ''' Turns the Timer2 auto refresh and the shared gRefresh flag on or off to match the check box.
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
            ' Unchecking always stops Timer2 and clears gRefresh, even if the refresh had not been
            ' running.
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub
End Class
