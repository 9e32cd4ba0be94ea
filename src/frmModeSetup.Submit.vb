' Lets the user edit device mode and alarm-response settings on several tabs and write them to the
' device after an engineering password check. On submit, the selected ComboBox indexes of the
' current tab are copied into the shared gIntValStruc.IntVal array at positions given by the state
' enum. A register block is then written through MDINGN.ModbusWrite, with a start address that
' depends on the tab, and MDINGN.WriteFlash follows. ReadOnce runs on load and on every tab change
' while gCommPortOpen is True. The form also owner-draws its tab headers, moves itself to a fixed
' spot each time it is activated, and refreshes MDINGN when it is disposed.
Partial Public Class frmModeSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stages the selected tab's choices and writes one register block; WriteFlash runs only if
    ''' that write succeeds or if the selected tab matches none of the branches. A failed write
    ''' beeps, restores the cursor and returns, so nothing is flashed.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' Any exception jumps to the handler at the end, which restores the cursor and reports the
        ' error. The rest of the handler, including the flash save, is skipped.
        On Error GoTo ErrHandler

        ' A False result ends the handler before anything is staged or written, and the cursor is
        ' left as it was.
        If MDINGN.CheckEngPassword = False Then
            Exit Sub
        End If

        ' Blocks the UI thread for 100 ms before the wait cursor is set and before any register is
        ' touched.
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        If TabControl1.SelectedTab Is TabPage2 Then

            Me.Cursor = Cursors.WaitCursor

            ' Each value is a ComboBox SelectedIndex, so a box with nothing selected contributes
            ' -1. This tab fills all 50 slots of state, 0 to 49, which matches the count passed to
            ' the write below.
            gIntValStruc.IntVal(state.STD_MODE) = cbxSTDMode.SelectedIndex
            gIntValStruc.IntVal(state.STD_ABORT_ACTION) = cbxSTDAction.SelectedIndex
            gIntValStruc.IntVal(state.CAL_MODE) = cbxCALMode.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ACTION) = cbxCALAction.SelectedIndex
            gIntValStruc.IntVal(state.HOLD_MODE) = cbxHoldMode.SelectedIndex
            gIntValStruc.IntVal(state.HOLD_ABORT_ACTION) = cbxHoldAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_SAFE) = cbxXraySafe.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_SAFE_ACTION) = cbxXraySafeAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_MODE) = cbxXrayMode.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_ACTION) = cbxXrayAction.SelectedIndex
            gIntValStruc.IntVal(state.RESET_BP_FAIL) = cbxRBPFail.SelectedIndex
            gIntValStruc.IntVal(state.RESET_BP_FAIL_ACTION) = cbxRBPAction.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ALM) = cbxIBPFail.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ACTION) = cbxIBPAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_TURBINE_FAIL) = cbxSmartFail.SelectedIndex
            gIntValStruc.IntVal(state.TURBINE_FAIL_ACTION) = cbxSmartAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_ANY_ALARM) = cbxSysAlm.SelectedIndex
            gIntValStruc.IntVal(state.ON_ANY_ALARM_ACTION) = cbxSysAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM) = cbxTotalAlm.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM_ACTION) = cbxTotalAction.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM) = cbxCALAbortAlm.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM_ACTION) = cbxCALAbortAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER) = cbxSensorOverAlm.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER_ACTION) = cbxSensorOverAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER) = cbxSensorUnderAlm.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER_ACTION) = cbxSensorUnderAction.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_MIN) = cbxAOMinAlmA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_MIN_ACTION) = cbxAOMinActionA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_MAX) = cbxAOMaxAlmA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_MAX_ACTION) = cbxAOMaxActionA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_MIN) = cbxAOMinAlmB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_MIN_ACTION) = cbxAOMinActionB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_MAX) = cbxAOMaxAlmB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_MAX_ACTION) = cbxAOMaxActionB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_MIN) = cbxAOMinAlmC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_MIN_ACTION) = cbxAOMinActionC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_MAX) = cbxAOMaxAlmC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_MAX_ACTION) = cbxAOMaxActionC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_LOW) = cbxAOLowAlmA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_LOW_ACTION) = cbxAOLowActionA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_HIGH) = cbxAOHighAlmA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSA_HIGH_ACTION) = cbxAOHighActionA.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_LOW) = cbxAOLowAlmB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_LOW_ACTION) = cbxAOLowActionB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_HIGH) = cbxAOHighAlmB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSB_HIGH_ACTION) = cbxAOHighActionB.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_LOW) = cbxAOLowAlmC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_LOW_ACTION) = cbxAOLowActionC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_HIGH) = cbxAOHighAlmC.SelectedIndex
            gIntValStruc.IntVal(state.ON_SSC_HIGH_ACTION) = cbxAOHighActionC.SelectedIndex

            ' The block starts at 241 and spans 50 registers, so it ends at 241 + 50 - 1 = 290.
            ' For example, ON_SSC_HIGH_ACTION (49) falls on 290.
            If MDINGN.ModbusWrite(241, 50, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf TabControl1.SelectedTab Is TabPage4 Then

            Me.Cursor = Cursors.WaitCursor

            ' Application tabs assign only 16 slots. The HOLD, XRAY_SAFE, RESET_BP_FAIL, TURBINE
            ' and ANY_ALARM pairs are not assigned here, although their indexes fall inside the
            ' 26-slot range written below, so they keep whatever gIntValStruc already holds.
            gIntValStruc.IntVal(state.STD_MODE) = cbxSTDMode1.SelectedIndex
            gIntValStruc.IntVal(state.STD_ABORT_ACTION) = cbxSTDAction1.SelectedIndex
            gIntValStruc.IntVal(state.CAL_MODE) = cbxCALMode1.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ACTION) = cbxCALAction1.SelectedIndex

            gIntValStruc.IntVal(state.ON_XRAY_MODE) = cbxXrayMode1.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_ACTION) = cbxXrayAction1.SelectedIndex

            gIntValStruc.IntVal(state.BP_FAIL_ALM) = cbxIBPFail1.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ACTION) = cbxIBPAction1.SelectedIndex

            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM) = cbxTotalAlm1.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM_ACTION) = cbxTotalAction1.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM) = cbxCALAbortAlm1.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM_ACTION) = cbxCALAbortAction1.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER) = cbxSensorOverAlm1.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER_ACTION) = cbxSensorOverAction1.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER) = cbxSensorUnderAlm1.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER_ACTION) = cbxSensorUnderAction1.SelectedIndex

            ' The application blocks start 4000 registers apart: 2311 here, then 6311, 10311 and
            ' 14311 on the next three tabs. 26 registers cover state 0 to 25, so this block ends
            ' at 2311 + 25 = 2336.
            If MDINGN.ModbusWrite(2311, 26, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf TabControl1.SelectedTab Is TabPage5 Then

            Me.Cursor = Cursors.WaitCursor

            Me.Cursor = Cursors.WaitCursor

            ' Same 16 slots as TabPage4, taken from the controls ending in 2.
            gIntValStruc.IntVal(state.STD_MODE) = cbxSTDMode2.SelectedIndex
            gIntValStruc.IntVal(state.STD_ABORT_ACTION) = cbxSTDAction2.SelectedIndex
            gIntValStruc.IntVal(state.CAL_MODE) = cbxCALMode2.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ACTION) = cbxCALAction2.SelectedIndex

            gIntValStruc.IntVal(state.ON_XRAY_MODE) = cbxXrayMode2.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_ACTION) = cbxXrayAction2.SelectedIndex

            gIntValStruc.IntVal(state.BP_FAIL_ALM) = cbxIBPFail2.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ACTION) = cbxIBPAction2.SelectedIndex

            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM) = cbxTotalAlm2.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM_ACTION) = cbxTotalAction2.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM) = cbxCALAbortAlm2.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM_ACTION) = cbxCALAbortAction2.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER) = cbxSensorOverAlm2.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER_ACTION) = cbxSensorOverAction2.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER) = cbxSensorUnderAlm2.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER_ACTION) = cbxSensorUnderAction2.SelectedIndex

            ' As on every tab, a failure here returns before WriteFlash.
            If MDINGN.ModbusWrite(6311, 26, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf TabControl1.SelectedTab Is TabPage6 Then

            Me.Cursor = Cursors.WaitCursor

            ' Same 16 slots again, taken from the controls ending in 3, for the block at 10311.
            gIntValStruc.IntVal(state.STD_MODE) = cbxSTDMode3.SelectedIndex
            gIntValStruc.IntVal(state.STD_ABORT_ACTION) = cbxSTDAction3.SelectedIndex
            gIntValStruc.IntVal(state.CAL_MODE) = cbxCALMode3.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ACTION) = cbxCALAction3.SelectedIndex

            gIntValStruc.IntVal(state.ON_XRAY_MODE) = cbxXrayMode3.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_ACTION) = cbxXrayAction3.SelectedIndex

            gIntValStruc.IntVal(state.BP_FAIL_ALM) = cbxIBPFail3.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ACTION) = cbxIBPAction3.SelectedIndex

            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM) = cbxTotalAlm3.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM_ACTION) = cbxTotalAction3.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM) = cbxCALAbortAlm3.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM_ACTION) = cbxCALAbortAction3.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER) = cbxSensorOverAlm3.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER_ACTION) = cbxSensorOverAction3.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER) = cbxSensorUnderAlm3.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER_ACTION) = cbxSensorUnderAction3.SelectedIndex

            If MDINGN.ModbusWrite(10311, 26, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        ElseIf TabControl1.SelectedTab Is TabPage7 Then

            Me.Cursor = Cursors.WaitCursor

            Me.Cursor = Cursors.WaitCursor

            ' Same 16 slots, taken from the controls ending in 4, for the block at 14311.
            gIntValStruc.IntVal(state.STD_MODE) = cbxSTDMode4.SelectedIndex
            gIntValStruc.IntVal(state.STD_ABORT_ACTION) = cbxSTDAction4.SelectedIndex
            gIntValStruc.IntVal(state.CAL_MODE) = cbxCALMode4.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ACTION) = cbxCALAction4.SelectedIndex

            gIntValStruc.IntVal(state.ON_XRAY_MODE) = cbxXrayMode4.SelectedIndex
            gIntValStruc.IntVal(state.ON_XRAY_ACTION) = cbxXrayAction4.SelectedIndex

            gIntValStruc.IntVal(state.BP_FAIL_ALM) = cbxIBPFail4.SelectedIndex
            gIntValStruc.IntVal(state.BP_FAIL_ACTION) = cbxIBPAction4.SelectedIndex

            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM) = cbxTotalAlm4.SelectedIndex
            gIntValStruc.IntVal(state.ON_TOTAL_CONC_ALARM_ACTION) = cbxTotalAction4.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM) = cbxCALAbortAlm4.SelectedIndex
            gIntValStruc.IntVal(state.CAL_ABORT_ALARM_ACTION) = cbxCALAbortAction4.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER) = cbxSensorOverAlm4.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_OVER_ACTION) = cbxSensorOverAction4.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER) = cbxSensorUnderAlm4.SelectedIndex
            gIntValStruc.IntVal(state.ON_SENSOR_UNDER_ACTION) = cbxSensorUnderAction4.SelectedIndex


            If MDINGN.ModbusWrite(14311, 26, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If


        ' Reached after a successful write, or directly when the selected tab matches none of the
        ' branches; in that case nothing was written but WriteFlash still runs.
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()

        Me.Cursor = Cursors.Default

        ' Without this exit the success path would fall into ErrHandler and show a message box
        ' even though no error occurred.
        Exit Sub

' Also reached if ModbusWrite or WriteFlash raises an error. The cursor is reset before the
' message box so the dialog isn't shown under a wait cursor.
ErrHandler:
        Me.Cursor = Cursors.Default
        MessageBox.Show(Err.Description)

    End Sub

    ''' <summary>
    ''' Disposing closes the form and raises Disposed, whose handler refreshes MDINGN. Combo changes
    ''' that were not submitted are never written.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Owner-draw mode hands all tab-header painting to TabControl1_DrawItem; without it that
    ''' handler is never raised.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed

    End Sub


    ''' <summary>
    ''' Draws one header per call, with e.Index selecting the page. The text box is the header
    ''' bounds moved down 2 pixels and made 2 shorter, so bounds (10, 0, 80, 20) give (10, 2, 80,
    ''' 18). Text is centred horizontally, drawn in blue on the selected tab and in the page's
    ''' ForeColor on the others.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim g As Graphics = e.Graphics
        Dim br As Brush
        Dim rf As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = TabControl1.TabPages(e.Index).Text

        If TabControl1.SelectedIndex = e.Index Then
            'will draw active tabpage
            'erase the rectangle
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, TabControl1.Font, br, rf, sf)
        Else
            'will draw inactive tabpages
            'erase the rectangle
            'draw text
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(TabControl1.TabPages(e.Index).ForeColor)
            g.DrawString(strTitle, TabControl1.Font, br, rf, sf)
        End If
        ' Releases the text brush created in whichever branch ran; the fill brush was already
        ' disposed inside the branch.
        br.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Runs on every activation, so the form leaves the minimized or maximized state and moves back
    ''' even if the user dragged it away. Y is the negative of MDINGN.lblinfo's height minus 5, so a
    ''' 20-pixel label gives Y = -25, which puts the top edge above the origin.
    ''' </summary>
    Private Sub frmModeSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal

        Dim loc As New Point()
        loc.X = 0
        loc.Y = -MDINGN.lblinfo.Height - 5
        Me.Location = loc

    End Sub


    Private Sub frmModeSetup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MDINGN.Refresh()
    End Sub

    ''' <summary>
    ''' TabPage1 is taken out of the strip, so it can never be the selected tab. As in the
    ''' tab-change handler, ReadOnce runs here only while gCommPortOpen is True.
    ''' </summary>
    Private Sub frmModeSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gApp = 1

        HideTabPage(TabPage1)
        ' Mono leaves the page that takes the removed page's place hidden; show it.
        TabControl1.SelectedTab.Show()

        If gCommPortOpen = True Then
            Call ReadOnce()
        End If

    End Sub

    ''' <summary>
    ''' The Contains test makes a second call for the same page do nothing. Remove only detaches the
    ''' page and doesn't dispose it.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then
            TabControl1.TabPages.Remove(tp)
        End If
    End Sub


    ''' <summary>
    ''' Every tab change calls ReadOnce again while gCommPortOpen is True; while it is False,
    ''' switching tabs reads nothing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If gCommPortOpen = True Then
            Call ReadOnce()
        End If
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ' Slot of each mode/alarm setting in the register block 241..290 (and n311..n336 for the
    ' applications), in the order ReadOnce reads them.
    Private Enum state
        ''' <summary>
        ''' Visual Basic numbers the members from 0, so STD_MODE is 0 and the last member is 49,
        ''' giving the 50 slots sent from TabPage2.
        ''' </summary>
        STD_MODE
        STD_ABORT_ACTION
        CAL_MODE
        CAL_ABORT_ACTION
        HOLD_MODE
        HOLD_ABORT_ACTION
        ON_XRAY_SAFE
        ON_XRAY_SAFE_ACTION
        ON_XRAY_MODE
        ON_XRAY_ACTION
        RESET_BP_FAIL
        RESET_BP_FAIL_ACTION
        BP_FAIL_ALM
        BP_FAIL_ACTION
        ON_TURBINE_FAIL
        TURBINE_FAIL_ACTION
        ON_ANY_ALARM
        ON_ANY_ALARM_ACTION
        ON_TOTAL_CONC_ALARM
        ON_TOTAL_CONC_ALARM_ACTION
        CAL_ABORT_ALARM
        CAL_ABORT_ALARM_ACTION
        ON_SENSOR_OVER
        ON_SENSOR_OVER_ACTION
        ON_SENSOR_UNDER
        ''' <summary>
        ''' ON_SENSOR_UNDER_ACTION is 25, the last slot inside the 26-register application blocks.
        ''' </summary>
        ON_SENSOR_UNDER_ACTION
        ''' <summary>
        ''' Members 26 to 49 are assigned and sent only from TabPage2.
        ''' </summary>
        ON_SSA_MIN
        ON_SSA_MIN_ACTION
        ON_SSA_MAX
        ON_SSA_MAX_ACTION
        ON_SSB_MIN
        ON_SSB_MIN_ACTION
        ON_SSB_MAX
        ON_SSB_MAX_ACTION
        ON_SSC_MIN
        ON_SSC_MIN_ACTION
        ON_SSC_MAX
        ON_SSC_MAX_ACTION
        ON_SSA_LOW
        ON_SSA_LOW_ACTION
        ON_SSA_HIGH
        ON_SSA_HIGH_ACTION
        ON_SSB_LOW
        ON_SSB_LOW_ACTION
        ON_SSB_HIGH
        ON_SSB_HIGH_ACTION
        ON_SSC_LOW
        ON_SSC_LOW_ACTION
        ON_SSC_HIGH
        ON_SSC_HIGH_ACTION
    End Enum
End Class
