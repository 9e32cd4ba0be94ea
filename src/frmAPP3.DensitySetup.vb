' Loads and stores a density application's setup and temperature-compensation settings on a device
' over Modbus, and arranges the frmAPP3 tabs for level or density use. ReadOnce and ReadTempComp
' fill combo boxes and text boxes from a series of register reads. Each result comes back through
' the shared gIntValStruc and gRealValStruc arrays. btnSubmitD_Click copies control values into
' those same arrays before each write, then reloads the form with ReadOnce and calls
' MDINGN.WriteFlash. Every transaction is spaced by a short sleep, and any failed one beeps,
' resets the cursor and abandons the rest of its sequence. Load picks the tab set from
' gApplication and, while the port is open, hands periodic refreshing to Timer3, which Disposed
' stops.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Threading
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    '************************************************
    ' Read PV ad rate data
    '************************************************
    Private Sub ReadOnce()
        ' Errors raised while filling controls are passed over. A register value outside a combo
        ' box's item range leaves that box unchanged, and the remaining reads still run.
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        ' Each read leaves its values in gIntValStruc.IntVal or gRealValStruc.RealVal, so they
        ' must be copied into a control before the next read overwrites the shared array. Integer
        ' values are used directly as combo positions.
        If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2032
            cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            ' On a failed read the sequence stops here. Controls filled so far keep the new device
            ' values, the rest keep what they showed before, and the submit buttons are not
            ' enabled.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Keeps a 10 ms gap between consecutive Modbus transactions; the same pause comes before
        ' every read below.
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2373
            cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2035
            cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Lets the form repaint and handle input partway through the blocking read sequence, so a
        ' click handled here runs before the remaining reads.
        Application.DoEvents()

        System.Threading.Thread.Sleep(10)
        ' Four values come back in one request, in RealVal(0) to RealVal(3), and each number is
        ' shown as text through implicit conversion.
        If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) Then         'MODBUS register 4141
            txtCarrierGravity.Text = gRealValStruc.RealVal(0)
            txtCarrierMAC.Text = gRealValStruc.RealVal(1)
            txtSolidGravity.Text = gRealValStruc.RealVal(2)
            txtSolidMAC.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2063
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2061
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2034
            cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2065
            cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()

        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) Then         'MODBUS register 4093
            txtPipeID.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Same four-value block read as above, here for the polynomial coefficients A to D.
        If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) Then         'MODBUS register 4149
            txtSolPolyA.Text = gRealValStruc.RealVal(0)
            txtSolPolyB.Text = gRealValStruc.RealVal(1)
            txtSolPolyC.Text = gRealValStruc.RealVal(2)
            txtSolPolyD.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Passes function code 4 here, where every other read passes 3, so this value is requested
        ' as a Modbus input register rather than a holding register.
        If MDINGN.ModbusRead(4021, 1, 4, gRealtype, gSwapByte) Then         'MODBUS register 4021
            txtMea1Value.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' With the density unit combo enabled, its text becomes the displayed unit; otherwise the
        ' primary selection's text is shown as the unit. Both branches store the primary text and
        ' the resulting label in slot 2 of gM1type1 and gM1Unit1.
        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        End If
        Cursor = Cursors.Default
        ' Both submit buttons are enabled here only after every read in the sequence has
        ' succeeded.
        btnSubmitD.Enabled = True
        btnSubmitMaterialType.Enabled = True
    End Sub
    Private Sub btnRefreshTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTemp.Click
        ReadTempComp()
    End Sub
    Private Sub ReadTempComp()
        ' As in ReadOnce, an out-of-range combo position is skipped instead of stopping the
        ' method.
        On Error Resume Next

        Cursor = Cursors.WaitCursor
        ' One request returns four integers that fill four combos. Setting cbxTempInputSourceTC
        ' raises its SelectedIndexChanged handler, which decides which temperature fields are
        ' enabled.
        If MDINGN.ModbusRead(2191, 4, 3, gInttype, gSwapByte) Then         'MODBUS register 2191
            cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
            cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(1)
            cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(2)
            cbxUseTempComp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The input source chooses the register the unit combo is read from: position 2 uses 2013,
        ' position 3 uses 2003, and any other source disables the combo without reading a unit.
        ' cbxTempInputSourceTC_SelectedIndexChanged applies the same 2/3 rule.
        cbxTemperatureUnit.Enabled = True
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2013
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            System.Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2003, 1, 3, gInttype, gSwapByte) Then         'MODBUS register 2003
                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            cbxTemperatureUnit.Enabled = False
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) Then         'MODBUS register 4231
            txtTempHoldTC.Text = gRealValStruc.RealVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) Then         'MODBUS register 4005
            txtTemp4mA.Text = gRealValStruc.RealVal(0)
            txtTemp20mA.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) Then         'MODBUS register 4265
            txtReferenceTemp.Text = gRealValStruc.RealVal(0)
            txtTempCoFactor.Text = gRealValStruc.RealVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) Then         'MODBUS register 4233
            txtCoefAeq1.Text = gRealValStruc.RealVal(0)
            txtCoefBeq1.Text = gRealValStruc.RealVal(1)
            txtCoefCeq1.Text = gRealValStruc.RealVal(2)
            txtCoefDeq1.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' This block requests three values for equation 2, one fewer than the four read for
        ' equation 1.
        If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) Then         'MODBUS register 4249
            txtCoefAeq2.Text = gRealValStruc.RealVal(0)
            txtCoefBeq2.Text = gRealValStruc.RealVal(1)
            txtCoefCeq2.Text = gRealValStruc.RealVal(2)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.Default
        ' btnSubmitTemp is enabled only once the full temperature read has succeeded.
        btnSubmitTemp.Enabled = True
    End Sub
    Private Sub btnSubmitD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitD.Click
        On Error Resume Next

        ' Nothing is written unless the engineering password check passes.
        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)
        Cursor = Cursors.WaitCursor
        ' Each write sends whatever was placed in the shared arrays just before it; a combo's
        ' SelectedIndex goes out as its item position.
        gIntValStruc.IntVal(0) = cbxSourceHead.SelectedIndex
        ' Writes use function code 16 and stop at the first failure. Registers written before that
        ' keep their new values on the device, and neither the reload nor WriteFlash runs.
        If Not MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        gIntValStruc.IntVal(0) = cbxisotope.SelectedIndex
        System.Threading.Thread.Sleep(10)
        If Not MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' The text is converted implicitly. Text that is not a number raises an error, and On
        ' Error Resume Next skips that assignment; the error is checked below and the block is
        ' not written.
        Err.Clear()
        gRealValStruc.RealVal(0) = Me.txtCarrierGravity.Text
        gRealValStruc.RealVal(1) = Me.txtCarrierMAC.Text
        gRealValStruc.RealVal(2) = Me.txtSolidGravity.Text
        gRealValStruc.RealVal(3) = Me.txtSolidMAC.Text
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(4141, 4, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If


        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        gIntValStruc.IntVal(0) = cbxPrimary.SelectedIndex
        If Not MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()

        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
        If Not MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        gIntValStruc.IntVal(0) = cbxStructureUnit.SelectedIndex
        If Not MDINGN.ModbusWrite(2034, 1, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()

        'Pipe ID
        Cursor = Cursors.WaitCursor
        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        Cursor = Cursors.WaitCursor
        Err.Clear()
        gRealValStruc.RealVal(0) = txtPipeID.Text
        ' Same conversion check as the four-value block above, applied to the single pipe value.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        Application.DoEvents()
        Application.DoEvents()
        'PolyA, B, C, D
        Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(100)
        Err.Clear()
        gRealValStruc.RealVal(0) = txtSolPolyA.Text
        gRealValStruc.RealVal(1) = txtSolPolyB.Text
        gRealValStruc.RealVal(2) = txtSolPolyC.Text
        gRealValStruc.RealVal(3) = txtSolPolyD.Text
        ' If any one of the four coefficients fails to convert, none of them is written.
        If Err.Number <> 0 OrElse Not MDINGN.ModbusWrite(4149, 4, 16, gRealtype, gSwapByte) Then
            Cursor = Cursors.WaitCursor
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        ' Reloads the form from the device so the controls show what was actually stored. ReadOnce
        ' reports nothing back, so the flash write below runs even if that reload stopped early.
        ReadOnce()
        System.Threading.Thread.Sleep(100)

        Cursor = Cursors.WaitCursor
        ' The flash write comes last, after every register write in this handler has succeeded.
        MDINGN.WriteFlash()
        Cursor = Cursors.Default
        ' Repeats ReadOnce's final unit step so the labels follow the combos even when ReadOnce
        ' left before reaching it.
        If cbxDensityUnit.Enabled Then
            lblUnit1.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        Else
            lblUnit1.Text = cbxPrimary.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1.Text
        End If
    End Sub
    Private Sub cbxTempInputSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSource.SelectedIndexChanged

    End Sub


    Private Sub TabTempComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabTempComp.Click
    End Sub

    Private Sub cbxTempInputSourceTC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTempInputSourceTC.SelectedIndexChanged
        ' The item text decides which fields are enabled. The 4-20mA source enables the two range
        ' fields, the manual source enables the hold value, and any other text disables all six
        ' controls.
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
        ' The unit combo follows the item position rather than the text. These are the same
        ' positions ReadTempComp uses to decide whether a unit register is read.
        If cbxTempInputSourceTC.SelectedIndex = 2 Then
            cbxTemperatureUnit.Enabled = True
        ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
            System.Threading.Thread.Sleep(10)
            cbxTemperatureUnit.Enabled = True
        Else
            cbxTemperatureUnit.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Copies the chosen density unit into both density unit labels, as Load does when the form
    ''' opens.
    ''' </summary>
    Private Sub cbxDenstiyUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text
    End Sub

    Private Sub frmAPP3_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim FormLoc As Point
        ' Runs on every activation, so each time the form gains focus it is returned to the normal
        ' state and its position is reapplied.
        Me.WindowState = FormWindowState.Normal

        ' Shifts the form up by the info label's height plus 5 pixels; for example, a 20-pixel
        ' label gives a location of (0, -25).
        FormLoc = New Point With {.X = 0, .Y = -(MDINGN.lblinfo.Height + 5)}

        Me.Location = FormLoc
    End Sub

    Private Sub frmAPP3_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Stops this form's polling and clears the shared refresh flag before the main form is
        ' redrawn.
        Timer3.Enabled = False
        gRefresh = False
        MDINGN.Refresh()
    End Sub
    Private Sub frmAPP3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Errors are passed over here, including the ArgumentException that SwapTabPages throws
        ' when either page is missing from TabControl2, so the rest of the setup still runs.
        On Error Resume Next
        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text

        MDINGN.lblinfo.Text = "Application #3"

        gCALPoint = 1

        HideTabPage(TabTimeConstant)

        TabControl1.SelectedTab = tpMeasurementData


        ' gApp is used as a 1-based position in gApplication. The level branch swaps the level
        ' page into the density page's place before removing the density page, so the level
        ' settings take over that tab position.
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

            ' Each mode rebuilds the STD type and calibration method lists from empty, so only
            ' that mode's items are offered.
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
        ' With the port open, this form's Timer3 does the refreshing and the main form's
        ' RunTopTimer is switched off. Disposed stops Timer3 and clears gRefresh again.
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

    Private Sub HideTabPage(ByVal tp As TabPage)
        ' The page is removed only when present, so repeated calls are harmless; the TabPage
        ' object itself remains and can be added back.
        If TabControl2.TabPages.Contains(tp) Then

            TabControl2.TabPages.Remove(tp)
        End If
    End Sub
    Private Sub HideTabPage1(ByVal tp As TabPage)
        ' Same rule as HideTabPage, applied to TabControl1.
        If TabControl1.TabPages.Contains(tp) Then

            TabControl1.TabPages.Remove(tp)
        End If

    End Sub
    ''' <summary>
    ''' Exchanges the positions of two pages in TabControl2. For example, with tp1 at index 1 and
    ''' tp2 at index 2, tp2 moves to index 1 and tp1 to index 2, and both pages stay in the
    ''' collection.
    ''' </summary>
    Private Sub SwapTabPages(ByVal tp1 As TabPage, ByVal tp2 As TabPage)

        'Make sure both the tabpages are in the TabPageCollection.
        If (Not TabControl2.TabPages.Contains(tp1)) Or _
           (Not TabControl2.TabPages.Contains(tp2)) _
           Then
            ' Both pages are checked before any index is taken, because IndexOf gives -1 for a
            ' missing page and that index could not be assigned.
            Throw New ArgumentException _
                    ("TabPages must be in the TabCotrols TabPageCollection.")
        End If

        'Get the index of the two tabpages.
        Dim index1 As Integer = Me.TabControl2.TabPages.IndexOf(tp1)
        Dim index2 As Integer = Me.TabControl2.TabPages.IndexOf(tp2)

        'Swap them.
        Me.TabControl2.TabPages(index1) = tp2
        Me.TabControl2.TabPages(index2) = tp1
    End Sub

    Private Sub chkAutoSTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSTD.Click
        ' Checking the box starts Timer2 polling and sets the shared refresh flag; the test below
        ' can undo both at once.
        If chkAutoSTD.Checked Then
            Timer2.Enabled = True
            gRefresh = True
            ' When gErrDesc is not the String.Empty instance, the timer, the flag and the box are
            ' all switched back off, so the box is not left ticked while the timer is stopped.
            If gErrDesc IsNot String.Empty Then
                Timer2.Enabled = False
                gRefresh = False
                chkAutoSTD.Checked = False
            End If
        Else
            ' Unchecking stops Timer2 polling and clears the shared refresh flag.
            Timer2.Enabled = False
            gRefresh = False
        End If
    End Sub
End Class
