' Code-behind for part of the wizard form: it opens the working file in Notepad and, in
' CheckApplication, applies the application type chosen for the current detector or application
' slot. Online, the chosen combo index, or 255 for the last list entry, is placed in the shared
' GlobalVar.gIntValStruc buffer and sent with MDINGN.ModbusWrite before any screen change, and a
' failed write beeps and stops. For the first four slots the choice is then recorded in
' GlobalVar.gApp and GlobalVar.gApplication. Panels, group boxes, radio-button captions and the
' window title are then switched to a density, level or general-setup layout. Offline, a second
' layout pass at the end is chosen from the stored gApplication entry and the value IntVal(0) last
' held.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts Notepad as a separate process with mFileName as its argument; the returned process is
    ''' not waited on or checked.
    ''' </summary>
    Private Sub btnViewFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewFile.Click
        System.Diagnostics.Process.Start("notepad.exe", mFileName)
    End Sub

    ''' <summary>
    ''' Returns False when the device write fails or the selected index has no branch for its slot.
    ''' Online it otherwise returns True, even when mStrDet matches none of the cases. Offline, Flag
    ''' is never set True, so the result is False. Each handled branch also sets mStr, mStrAll and
    ''' Me.Text; for Level the title becomes "Wizard - Level Setup" and mStrAll becomes mStrApp
    ''' followed by "-Level Setup".
    ''' </summary>
    Private Function CheckApplication() As Boolean
        ' Defaults to False. Online it starts True, and an unhandled combo index sets it back to
        ' False while the rest of the method still runs.
        Dim Flag As Boolean

        '/// Set the application to begin with
        '/// This will take the values entered in this screen and assign them to the
        '/// Respective fields in the Calibration methods.
        If mWizardOffline = False Then
            Flag = True
            ' The cursor is reset to Default in this method only on the failed-write paths.
            Me.Cursor = Cursors.WaitCursor
            Thread.Sleep(100)
        End If
        ' mStrDet selects the slot: "Det1" for the first and "Application 2" to "Application 10"
        ' for the rest; any other value leaves everything in the Select unchanged.
        Select Case mStrDet
            Case "Det1"
                ' gApp is 1-based; the offline check at the end reads gApplication(gApp - 1), so
                ' slot 1 maps to element 0.
                GlobalVar.gApp = 1
                If mWizardOffline = False Then
                    ' The last list entry is sent as 255 rather than its index: with four items,
                    ' index 3 gives 255 and index 1 gives 1. With an empty list and no selection,
                    ' SelectedIndex -1 equals Count - 1 = -1, so 255 is sent too.
                    If cbxApplication1.SelectedIndex = cbxApplication1.Items.Count - 1 Then
                        GlobalVar.gIntValStruc.IntVal(0) = 255
                    Else
                        GlobalVar.gIntValStruc.IntVal(0) = cbxApplication1.SelectedIndex
                    End If
                    ' The value is not among the arguments, so IntVal(0) must be filled before
                    ' this call; the other arguments are the same for every slot.
                    If MDINGN.ModbusWrite(2031, 1, 16, gInttype, gSwapByte) = False Then
                        ' On failure, leave before gApplication or any panel is touched, so the
                        ' screen keeps its previous layout.
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Return False
                    End If
                End If
                ' Stored whether online or offline, exactly as SelectedIndex reports it, so no
                ' selection stores -1; the offline check at the end reads this element.
                GlobalVar.gApplication(0) = cbxApplication1.SelectedIndex
                ' Index 0 shows the density panel and its D2 and D3 pages, hides the four
                ' TalratraPro groups, and restores the captions of the three calibration radio
                ' buttons, which the index 2 branch renames.
                If cbxApplication1.SelectedIndex = 0 Then '/// Density
                    panDensity.Visible = True
                    panLevel.Visible = False
                    mStr = "Density Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    gbLD.Visible = True
                    panTalratraProD1.Visible = False
                    gbTalratraPro2.Visible = False
                    gbTalratraPro3.Visible = False
                    gbTalratraPro4.Visible = False
                    panD2.Visible = True
                    panD3.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"
                ElseIf cbxApplication1.SelectedIndex = 1 Then '/// Level
                    ' Level mirrors density but shows panLevel and panL2 and hides panOilfield;
                    ' panD2 and panD3 are left as they were.
                    panDensity.Visible = False
                    panLevel.Visible = True
                    panOilfield.Visible = False
                    mStr = "Level Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    gbLD.Visible = True
                    panTalratraProD1.Visible = False
                    gbTalratraPro2.Visible = False
                    gbTalratraPro3.Visible = False
                    gbTalratraPro4.Visible = False
                    panL2.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"
                ElseIf cbxApplication1.SelectedIndex = 2 Then '/// General Setup
                    ' Index 2 reuses panDensity but hides gbLD, panL2, panD2 and panD3 and shows
                    ' the four TalratraPro groups. It re-enables and relabels rbTempCompensation
                    ' and rbStandardization and hides rbGaugeCalibration, which is why the other
                    ' branches set those captions and visibility back.
                    panDensity.Visible = True
                    panLevel.Visible = False
                    mStr = "General Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    gbLD.Visible = False
                    panL2.Visible = False
                    panD2.Visible = False
                    panD3.Visible = False
                    panTalratraProD1.Visible = True
                    gbTalratraPro2.Visible = True
                    gbTalratraPro3.Visible = True
                    gbTalratraPro4.Visible = True
                    rbTempCompensation.Enabled = True
                    rbStandardization.Enabled = True
                    rbTempCompensation.Text = "Gauge Calibration"
                    rbStandardization.Text = "Measurement Setup"
                    rbGaugeCalibration.Visible = False
                    mStr = "General Setup"
                Else
                    ' Unhandled index: the layout is left unchanged and the result becomes False,
                    ' but gApp, gApplication(0) and any online write have already been applied.
                    Flag = False
                End If

            ' Slots 2 to 4 repeat the slot 1 logic with their own combo box and gApplication
            ' element, but handle only density (0) and level (1). The TalratraPro groups are
            ' hidden before the branch, so even an unhandled index hides them.
            Case "Application 2"
                GlobalVar.gApp = 2
                If mWizardOffline = False Then
                    If cbxApplication2.SelectedIndex = cbxApplication2.Items.Count - 1 Then
                        GlobalVar.gIntValStruc.IntVal(0) = 255
                    Else
                        GlobalVar.gIntValStruc.IntVal(0) = cbxApplication2.SelectedIndex
                    End If
                    If MDINGN.ModbusWrite(2031, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Return False
                    End If
                End If
                ' Element 1 holds slot 2; only IntVal(0) tells the device which entry was chosen.
                GlobalVar.gApplication(1) = cbxApplication2.SelectedIndex
                gbLD.Visible = True
                panTalratraProD1.Visible = False
                gbTalratraPro2.Visible = False
                gbTalratraPro3.Visible = False
                gbTalratraPro4.Visible = False
                If cbxApplication2.SelectedIndex = 0 Then '/// Density
                    panDensity.Visible = True
                    panLevel.Visible = False
                    mStr = "Density Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panD2.Visible = True
                    panD3.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"

                ElseIf cbxApplication2.SelectedIndex = 1 Then '/// Level
                    panDensity.Visible = False
                    panLevel.Visible = True
                    panOilfield.Visible = False
                    mStr = "Level Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panL2.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"
                Else
                    Flag = False
                End If

            Case "Application 3"
                GlobalVar.gApp = 3
                If mWizardOffline = False Then
                    If cbxApplication3.SelectedIndex = cbxApplication3.Items.Count - 1 Then
                        GlobalVar.gIntValStruc.IntVal(0) = 255
                    Else
                        GlobalVar.gIntValStruc.IntVal(0) = cbxApplication3.SelectedIndex
                    End If
                    If MDINGN.ModbusWrite(2031, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Return False
                    End If
                End If
                ' Element 2 holds slot 3.
                GlobalVar.gApplication(2) = cbxApplication3.SelectedIndex
                gbLD.Visible = True
                panTalratraProD1.Visible = False
                gbTalratraPro2.Visible = False
                gbTalratraPro3.Visible = False
                gbTalratraPro4.Visible = False
                If cbxApplication3.SelectedIndex = 0 Then '/// Density
                    panDensity.Visible = True
                    panLevel.Visible = False
                    mStr = "Density Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panD2.Visible = True
                    panD3.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"

                ElseIf cbxApplication3.SelectedIndex = 1 Then '/// Level
                    panDensity.Visible = False
                    panLevel.Visible = True
                    panOilfield.Visible = False
                    mStr = "Level Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panL2.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"
                Else
                    Flag = False
                End If

            Case "Application 4"
                GlobalVar.gApp = 4
                If mWizardOffline = False Then
                    If cbxApplication4.SelectedIndex = cbxApplication4.Items.Count - 1 Then
                        GlobalVar.gIntValStruc.IntVal(0) = 255
                    Else
                        GlobalVar.gIntValStruc.IntVal(0) = cbxApplication4.SelectedIndex
                    End If
                    If MDINGN.ModbusWrite(2031, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Return False
                    End If
                End If
                ' Element 3 holds slot 4; this is the last slot that writes to the device or
                ' records its choice.
                GlobalVar.gApplication(3) = cbxApplication4.SelectedIndex
                gbLD.Visible = True
                panTalratraProD1.Visible = False
                gbTalratraPro2.Visible = False
                gbTalratraPro3.Visible = False
                gbTalratraPro4.Visible = False
                If cbxApplication4.SelectedIndex = 0 Then '/// Density
                    panDensity.Visible = True
                    panLevel.Visible = False
                    mStr = "Density Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panD2.Visible = True
                    panD3.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"

                ElseIf cbxApplication4.SelectedIndex = 1 Then '/// Level
                    panDensity.Visible = False
                    panLevel.Visible = True
                    panOilfield.Visible = False
                    mStr = "Level Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Me.Text = "Wizard - " & mStr
                    panL2.Visible = True
                    rbTempCompensation.Text = "Temperature Compensation"
                    rbGaugeCalibration.Visible = True
                    rbGaugeCalibration.Text = "Gauge Calibration"
                    rbStandardization.Text = "Standardization"
                Else
                    Flag = False
                End If

            ' Slots 5 to 10 only toggle panDensity and panLevel. They do not set gApp, write to
            ' the device or store into gApplication, so the offline check below uses whatever gApp
            ' and gApplication held before this call.
            Case "Application 5"
                If cbxApplication5.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication5.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If

            Case "Application 6"
                If cbxApplication6.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication6.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If

            Case "Application 7"
                If cbxApplication7.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication7.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If

            Case "Application 8"
                If cbxApplication8.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication8.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If

            Case "Application 9"
                If cbxApplication9.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication9.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If

            ' Same toggle for the last slot; an index other than 0 or 1 only clears Flag.
            Case "Application 10"
                If cbxApplication10.SelectedIndex = 0 Then
                    panDensity.Visible = True
                    panLevel.Visible = False
                ElseIf cbxApplication10.SelectedIndex = 1 Then
                    panDensity.Visible = False
                    panLevel.Visible = True
                Else
                    Flag = False
                End If
        End Select
        ' A second 100 ms pause on the UI thread, taken in both modes after the layout changes.
        Thread.Sleep(100)
        ' Offline, nothing was written to IntVal(0) in this call, so this pass is chosen from
        ' stored state: the gApplication entry for the current gApp, then whatever IntVal(0) last
        ' held. It runs after the Select and overrides visibility set there.
        If mWizardOffline Then
            If GlobalVar.gApplication(GlobalVar.gApp - 1) = NITUSPRO Then 'If TALRATRA Pro 1
                ' The NITUSPRO layout retitles the form General Setup, relabels the calibration
                ' value and count fields, and shows the cycle-time and last-calibration fields. It
                ' hides the method, temperature and reference controls and both break tables.
                mStr = "General Setup"
                mStrAll = mStrApp & "-" & mStr
                Me.Text = "Wizard - " & mStr
                rbDensitySetup.Text = "General Setup"
                lblCALValue.Text = "CAL Density (g/cc)"
                lblAVGCount.Text = "Total Counts"
                lblSampleTimeNP.Visible = True
                txtCycleTimeCALNP.Visible = True
                lblCALDT.Visible = True
                txtLastCALDT.Visible = True
                '/// Hide unused templates in calibration-Wizard
                lblCALMethod.Visible = False
                cbxCALMethod.Visible = False
                lblCALTemp.Visible = False
                txtTemperatureCAL.Visible = False
                lblCALRef.Visible = False
                txtCALSTDRatioLatest.Visible = False
                ' panPoly stays visible but cannot be edited.
                panPoly.Enabled = False
                PanBreakTable1.Visible = False
                PanBreakTable2.Visible = False
                ' Both TalratraPro panels and the four TalratraPro groups are shown while gbLD and
                ' the density and level pages are hidden, matching the online index 2 layout of
                ' slot 1.
                panTalratraPro1.Visible = True
                panTalratraPro2.Visible = True
                gbLD.Visible = False
                panL2.Visible = False
                panD2.Visible = False
                panD3.Visible = False
                panTalratraProD1.Visible = True
                gbTalratraPro2.Visible = True
                gbTalratraPro3.Visible = True
                gbTalratraPro4.Visible = True
            ElseIf GlobalVar.gIntValStruc.IntVal(0) = 0 Then
                gbLD.Visible = True
                panTalratraProD1.Visible = False
                gbTalratraPro2.Visible = False
                gbTalratraPro3.Visible = False
                gbTalratraPro4.Visible = False
                panD2.Visible = True
                panD3.Visible = True
                ' The cycle-time and last-calibration fields that the NITUSPRO branch shows are
                ' hidden again, and the count label is restored.
                lblSampleTimeNP.Visible = False
                txtCycleTimeCALNP.Visible = False
                lblAVGCount.Text = "Detector AVG Count"
                lblCALDT.Visible = False
                txtLastCALDT.Visible = False
            Else
                ' Level-style layout: panL2 shown, panD2 and panD3 hidden, with the same
                ' NITUSPRO-only fields hidden as in the density branch.
                gbLD.Visible = True
                panTalratraProD1.Visible = False
                gbTalratraPro2.Visible = False
                gbTalratraPro3.Visible = False
                gbTalratraPro4.Visible = False
                panL2.Visible = True
                panD2.Visible = False
                panD3.Visible = False
                lblSampleTimeNP.Visible = False
                txtCycleTimeCALNP.Visible = False
                lblAVGCount.Text = "Detector AVG Count"
                lblCALDT.Visible = False
                txtLastCALDT.Visible = False
            End If
        End If
        ' Online, True unless a failed write returned early or an unhandled index cleared it;
        ' offline, False.
        Return Flag
    End Function
End Class
