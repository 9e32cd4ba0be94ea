#Region " Imports "

Imports System.IO.Ports
Imports System.Threading

#End Region

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "WizardButtom"
    ''' <summary>
    ''' Advances the wizard by one page. gTabpage holds the state; while it is k, TabPage(k + 1) is
    ''' on screen, and TabPage2 doubles as the completion page (state 99). Online, each step writes
    ''' the settings edited on the page just left, reads the instrument values for the page about to
    ''' appear, and then commits with WriteFlash.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' With On Error Resume Next no exception leaves this handler. A SelectedIndex outside a
        ' combo's range just skips that statement and the combo keeps its previous value. A CSng,
        ' CInt or CUInt on text that is not a number ends the step before that write, as a failed
        ' write does.
        On Error Resume Next
        ' Online only, a failed engineer password check leaves gTabpage and the visible page
        ' unchanged.
        If mWizardOffline = False Then
            ' MDINGN.CheckEngPassword runs before any state change, so even a click on the
            ' completion page (state 99) is gated by it online. Offline the check is skipped and
            ' the click always proceeds to the page logic below.
            If MDINGN.CheckEngPassword = False Then Exit Sub
            ' The 100 ms pause runs only after a passed check and before any page is hidden. Like
            ' every Thread.Sleep in this handler it blocks the UI thread, so the form does not
            ' respond during it.
            Thread.Sleep(100)
        End If
        ' The status text in MDINGN is reset on every click that gets past the password check,
        ' both online and offline, whichever page the click ends on.
        MDINGN.lblinfo.Text = ("Setup Wizard")
        ' Next on the last page of the chosen section finishes instead of advancing; the section
        ' spans states mStartpage to mStartpage + mTabpageCount - 1, so mStartpage = 11 with
        ' mTabpageCount = 3 finishes on state 13.
        If gTabpage = mStartpage + mTabpageCount - 1 Then
            ' Skip is disabled as soon as the last step of the section is reached. The finishing
            ' block below disables it again, together with Back, once the completion page is
            ' shown.
            btnSkip.Enabled = False
            ' gWizardFinish gates the finishing writes below and is cleared by the line that
            ' returns after them. It is not read anywhere else in this handler, so it only matters
            ' within this one click.
            gWizardFinish = True
            ' The state still moves one forward, so the hide Select below removes the last page.
            ' With mStartpage = 11 and mTabpageCount = 3, state 13 becomes 14, hide Case 13 runs
            ' and TabPage14 is hidden before TabPage2 shows the completion text.
            gTabpage = gTabpage + 1
        Else
            ' The checks run for 2, then 1, then 0, so the 1 or 7 assigned by the state-0 branch
            ' is not handled again by the state-1 branch. The mStartpage - 1 set here is still
            ' tested by the checks below.
            If gTabpage = 2 Then
                ' Leaving the wizard type page (TabPage3): after the increment below the state
                ' becomes mStartpage, the first page of the chosen section.
                gTabpage = mStartpage - 1
                ' Back becomes usable from the first page of the chosen section onward, since
                ' there is now a previous page to return to.
                btnBack.Enabled = True
                ' The generic hide below works from the new state and would remove
                ' TabPage(mStartpage), not TabPage3, so TabPage3 is hidden here. With mStartpage =
                ' 11 the state becomes 11: hide Case 10 removes TabPage11, and show Case 10 draws
                ' TabPage12 as step 1.
                HideTabPage(TabPage3)
            End If
            ' State 1 is the application type page (TabPage9) set at the end of Case 7; the
            ' increment below leads to Case 1, which jumps to STEP5NP and TabPage3.
            If gTabpage = 1 Then
                ' Back is enabled for the wizard type page that follows the application type page.
                btnBack.Enabled = True
                ' After the increment the state is 2, and the generic hide would remove TabPage2
                ' rather than the page actually on screen, so TabPage9 is hidden explicitly here.
                HideTabPage(TabPage9)
            End If
            ' From the first page CheckApplication picks the route: False gives state 2 (TabPage3
            ' through Case 1), True gives state 8 (Case 7 reads the application type and shows
            ' TabPage9).
            If gTabpage = 0 Then
                ' Both outcomes are set one below their target, because the shared increment at
                ' the end of this Else adds one to whatever this block leaves.
                If CheckApplication() = False Then
                    ' After the increment state 2 runs hide Case 1, which removes TabPage2, and
                    ' show Case 1, which jumps to STEP5NP and draws the wizard type page.
                    gTabpage = 1
                Else
                    ' After the increment state 8 runs hide Case 7, which removes TabPage8, and
                    ' show Case 7, which reads the application type, shows TabPage9 and leaves the
                    ' state at 1.
                    gTabpage = 7
                End If
                btnBack.Enabled = True
                ' TabPage1 is hidden here because the generic hide below uses the new state, 2 or
                ' 8, and would not reach TabPage1.
                HideTabPage(TabPage1)
            End If
            ' 99 marks the completion page; 1 plus the increment below gives 2, so Next from there
            ' hides TabPage2 and returns to the wizard type page.
            If gTabpage = 99 Then
                ' This test comes after the state-1 check, so TabPage9 is not hidden on this path.
                ' The later increment turns 1 into 2: hide Case 1 removes the completion page,
                ' TabPage2, and show Case 1 goes to STEP5NP.
                gTabpage = 1
            End If
            ' Every non-finishing path adds one here. Cases 5, 15 and 17 of the show Select may
            ' add one more so that a skipped page keeps gTabpage one below the page that is
            ' finally shown.
            gTabpage = gTabpage + 1
        End If
        ' Cases are numbered gTabpage - 1, so this hides TabPage(gTabpage), the page just left;
        ' e.g. going from state 4 to 5 runs Case 4 and hides TabPage5.
        Select Case gTabpage - 1
            ' Each case hides exactly one page. The page is hidden before the next one is shown
            ' and before any Modbus traffic of this click, so a failed read or write later in the
            ' click still leaves the old page hidden.
            Case 0 : HideTabPage(TabPage1)
            Case 1 : HideTabPage(TabPage2)
            Case 2 : HideTabPage(TabPage3)
            Case 3 : HideTabPage(TabPage4)
            Case 4 : HideTabPage(TabPage5)
            Case 5 : HideTabPage(TabPage6)
            Case 6 : HideTabPage(TabPage7)
            Case 7 : HideTabPage(TabPage8)
            Case 8 : HideTabPage(TabPage9)
            Case 9 : HideTabPage(TabPage10)
            Case 10 : HideTabPage(TabPage11)
            Case 11 : HideTabPage(TabPage12)
            Case 12 : HideTabPage(TabPage13)
            Case 13 : HideTabPage(TabPage14)
            Case 14 : HideTabPage(TabPage15)
            Case 15 : HideTabPage(TabPage16)
            Case 16 : HideTabPage(TabPage17)
            Case 17 : HideTabPage(TabPage18)
            Case 18 : HideTabPage(TabPage19)
            Case 19 : HideTabPage(TabPage20)
            Case 20 : HideTabPage(TabPage21)
            Case 21 : HideTabPage(TabPage22)
            Case 22 : HideTabPage(TabPage23)
            Case 23 : HideTabPage(TabPage24)
            Case 24 : HideTabPage(TabPage25)
            Case 25 : HideTabPage(TabPage26)
            Case 26 : HideTabPage(TabPage27)
            Case 27 : HideTabPage(TabPage28)
            Case 28 : HideTabPage(TabPage29)
            Case 29 : HideTabPage(TabPage30)
            Case 30 : HideTabPage(TabPage31)
            Case 31 : HideTabPage(TabPage32)
            Case 32 : HideTabPage(TabPage33)
            Case 33 : HideTabPage(TabPage34)
            ' A gTabpage - 1 of 35 or more, such as 99 - 1, matches no case, so no page is hidden
            ' for it.
            Case 34 : HideTabPage(TabPage35)
        End Select
        ' Finishing: the last page is already hidden above. Its settings are written here because
        ' no later step sends them, then TabPage2 shows the completion text.
        If gWizardFinish = True Then
            ShowTabPage(TabPage2)
            btnSkip.Enabled = False
            ' Back stays disabled on the completion page. The way out is Next, which the state 99
            ' set below sends back to the wizard type page.
            btnBack.Enabled = False
            ' mStr names the section chosen in Case 7; the three application sections share one
            ' branch that picks its writes by application type.
            Select Case mStr
                ' Case Is = with a comma list matches mStr against each string in turn. An mStr
                ' that matches none of the cases sends nothing, but the completion text is still
                ' set and the state still becomes 99.
                Case Is = "Density Setup", "Level Setup", "General Setup"
                    ' gApplication(gApp - 1) is the current gauge's application type, with gApp
                    ' 1-based. Case 7 labels 0 Density Setup, 1 Level Setup and 2 General Setup.
                    If gApplication(gApp - 1) = LEVEL Then
                        ' Offline the finishing step sends nothing for any application. Only the
                        ' completion page and its text follow.
                        If mWizardOffline = False Then
                            ' The three level settings are consecutive integers from 2068
                            ' (LEVELSETUP reads 2069 alone for vapor compensation), so they go in
                            ' this order.
                            gIntValStruc.IntVal(0) = cbxLevelType.SelectedIndex
                            gIntValStruc.IntVal(1) = cbxVaporComp.SelectedIndex
                            gIntValStruc.IntVal(2) = cbxCascadeLevel.SelectedIndex
                            ' Writes in this file use Modbus function code 16 (write multiple
                            ' registers), and reads use 3 (holding registers) or 4 (input
                            ' registers). The second argument is the number of values, taken from
                            ' index 0 of a struct. The fourth picks the struct: 0 goes with
                            ' gRealValStruc, 2 with gIntValStruc, 6 with gUIntValStruc, 4 with
                            ' gUnsignLongValStruc.
                            If MDINGN.ModbusWrite(2068, 3, 16, gInttype, gSwapByte) = False Then
                                ' A failed write beeps and returns. The remaining writes and
                                ' WriteFlash for this step are skipped, while gTabpage and the
                                ' shown page have already moved on.
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            ' WaitCursor is set only around blocking I/O, and every failure path
                            ' restores Cursors.Default before Exit Sub.
                            Cursor = Cursors.WaitCursor
                            ' WriteFlash is reached only after every write of the step returned
                            ' True, because each failure returns before it.
                            MDINGN.WriteFlash()
                            ' The cursor is restored after the commit. The finishing block does
                            ' not check a result from WriteFlash, so the completion text follows
                            ' whatever WriteFlash does.
                            Cursor = Cursors.Default
                        End If
                    ElseIf gApplication(gApp - 1) = NITUSPRO Then
                        ' The four general-gauge values are sent one register at a time, because
                        ' each lives in a different table that is indexed by the detector length
                        ' chosen on step 1.
                        If mWizardOffline = False Then
                            ' Err.Clear before each conversion makes the Err.Number test that
                            ' follows reflect only that conversion. Without it, an error
                            ' suppressed earlier in this click would make a good value look like a
                            ' failure.
                            Err.Clear()
                            ' CUInt raises an error for negative or non-numeric text, and On Error
                            ' Resume Next then skips the assignment and leaves Err.Number set,
                            ' which the next test catches. A fractional entry such as 12.6 is
                            ' rounded and sent as 13.
                            gUIntValStruc.IntVal(0) = CUInt(txtAMPLowThreshold0.Text)
                            ' The per-length threshold tables are indexed by
                            ' cbxDetectorLength.SelectedIndex, one register per entry; with index
                            ' 3 this writes 50025, 50033 and 50041. The tables start 8 apart, so
                            ' index 8 would reach the first entry of the next table.
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(50022 + cbxDetectorLength.SelectedIndex, 1, 16, gUInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            ' The pauses separate consecutive Modbus transactions. Thread.Sleep
                            ' blocks the UI thread, so the form does not repaint while they run.
                            Thread.Sleep(50)
                            Err.Clear()
                            ' The high threshold uses the table at 50030 with the same detector
                            ' length offset as the low threshold. With index 0 it is written to
                            ' 50030 itself.
                            gUIntValStruc.IntVal(0) = CUInt(txtAMPHighThreshold0.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(50030 + cbxDetectorLength.SelectedIndex, 1, 16, gUInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Err.Clear()
                            ' The sum threshold table starts at 50038. With detector length index
                            ' 2 the value goes to 50040.
                            gUIntValStruc.IntVal(0) = CUInt(txtAMPSumThreshold0.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(50038 + cbxDetectorLength.SelectedIndex, 1, 16, gUInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Err.Clear()
                            ' CSng parses the text using the current culture's number format, so
                            ' the box has to use the same decimal separator that the machine's
                            ' settings show.
                            gRealValStruc.RealVal(0) = CSng(txtResistanceRatio0.Text)
                            ' Real values take two registers each, hence index * 2: index 3
                            ' addresses 52207.
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52201 + cbxDetectorLength.SelectedIndex * 2, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Cursor = Cursors.WaitCursor
                            MDINGN.WriteFlash()
                            Cursor = Cursors.Default
                        End If
                    Else
                        ' Every application value other than LEVEL and NITUSPRO takes this branch,
                        ' so this is the write path for the density section.
                        If mWizardOffline = False Then
                            ' The four solids polynomial values, read into these boxes at
                            ' LEVELSETUP, go back to the same 4149 block.
                            Err.Clear()
                            ' If any of the four conversions fails, Err.Number stays set even when
                            ' later conversions succeed. One bad box therefore stops the whole
                            ' 4149 block write and its WriteFlash.
                            gRealValStruc.RealVal(0) = CSng(txtSolPolyA.Text)
                            gRealValStruc.RealVal(1) = CSng(txtSolPolyB.Text)
                            gRealValStruc.RealVal(2) = CSng(txtSolPolyC.Text)
                            gRealValStruc.RealVal(3) = CSng(txtSolPolyD.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4149, 4, 16, gRealtype, gSwapByte) = False Then
                                Cursor = Cursors.WaitCursor
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Cursor = Cursors.WaitCursor
                            MDINGN.WriteFlash()
                            Cursor = Cursors.Default
                        End If
                    End If
                ' Temperature compensation: the four equation 1 coefficients read in Case 12 go to
                ' 4233, and the three equation 2 coefficients to 4249.
                Case Is = "Temp Compensation"
                    ' Offline, nothing is sent in this case; only the completion text follows.
                    If mWizardOffline = False Then
                        Err.Clear()
                        ' Equation 1 has coefficients A to D and equation 2 has A to C, which is
                        ' why the two block writes send 4 and 3 reals.
                        gRealValStruc.RealVal(0) = CSng(txtCoefAeq1.Text)
                        gRealValStruc.RealVal(1) = CSng(txtCoefBeq1.Text)
                        gRealValStruc.RealVal(2) = CSng(txtCoefCeq1.Text)
                        gRealValStruc.RealVal(3) = CSng(txtCoefDeq1.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4233, 4, 16, gRealtype, gSwapByte) = False Then
                            Cursor = Cursors.WaitCursor
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        ' The same gRealValStruc is reused for the second block. Slots 0 to 2 are
                        ' overwritten, while slot 3 still holds equation 1's D and is not sent,
                        ' because the count is 3.
                        Err.Clear()
                        gRealValStruc.RealVal(0) = CSng(txtCoefAeq2.Text)
                        gRealValStruc.RealVal(1) = CSng(txtCoefBeq2.Text)
                        gRealValStruc.RealVal(2) = CSng(txtCoefCeq2.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4249, 3, 16, gRealtype, gSwapByte) = False Then
                            Cursor = Cursors.WaitCursor
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.WaitCursor
                        MDINGN.WriteFlash()
                        Cursor = Cursors.Default
                    End If
                ' Calibration and standardization write nothing at finish; only the start and
                ' abort buttons are reset for the next run.
                Case Is = "Gauge Calibration"
                    ' Start is left enabled and Abort disabled, so a later run of this section
                    ' begins with the start and abort buttons in that state.
                    btnStartCAL.Enabled = True
                    btnAbortCAL.Enabled = False
                Case Is = "Standardization"
                    btnStartSTD.Enabled = True
                    btnAbortSTD.Enabled = False
                ' Case "Measurement Setup" without Is = compares in the same way as the Is = form
                ' used by the cases above.
                Case "Measurement Setup"
                    If mWizardOffline = False Then
                        ' The 10 ms pause comes before the first write of this block, the same gap
                        ' used between transactions on the measurement pages.
                        Thread.Sleep(10)
                        ' Only the first two reals of the 52357 block are written here; STEP10NP
                        ' sends all ten.
                        Err.Clear()
                        ' A failed conversion of either box stops before 52357 is written, so
                        ' neither rag layer value is sent.
                        gRealValStruc.RealVal(0) = CSng(txtMinRagLayerDensityNP.Text)
                        gRealValStruc.RealVal(1) = CSng(txtMaxRagLayerDensityNP.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52357, 2, 16, gRealtype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                        Thread.Sleep(10)
                        Cursor = Cursors.WaitCursor
                        MDINGN.WriteFlash()
                        Cursor = Cursors.Default
                    End If
            End Select
            ' mStrAll is mStrApp & "-" & mStr, built in Case 7 or at STEP5NP.
            lblComplete.Text = "The Wizard for " & mStrAll & " is Complete"
            ' 99 makes the next click restart from the wizard type page.
            gTabpage = 99
        End If
        ' Clearing the flag and returning here keeps the second Select from showing another page
        ' over the completion page.
        If gWizardFinish = True Then gWizardFinish = False : Exit Sub
        ' Same numbering as above: Case k runs when gTabpage is k + 1 and shows TabPage(k + 2),
        ' e.g. Case 4 shows TabPage6.
        Select Case gTabpage - 1
            Case 0
                ' Case 0 runs only when the state has just become 1. It shows TabPage2 with
                ' whatever completion text was last set there.
                ShowTabPage(TabPage2)
            Case 1
                ' VB allows a GoTo from inside Select Case to a label outside it. STEP5NP ends
                ' with its own Exit Sub, so control never comes back into this Select.
                GoTo STEP5NP
            Case 2
                ' Case 2 runs for state 3 and draws step 1 on TabPage4 before any read, so the
                ' page is visible even if a read fails.
                ShowTabPage(TabPage4)
                ' Step 1 has one panel per application type: gbLevel for 1, panTalratraProD1 for 2,
                ' panD1 otherwise. All are hidden first so only one remains.
                gbLevel.Visible = False
                panTalratraProD1.Visible = False
                panD1.Visible = False
                If gApplication(gApp - 1) = LEVEL Then
                    ' All three branches give TabPage4 the same title; only the visible panel
                    ' differs between them.
                    TabPage4.Text = mStrAll & " - Step 1  "
                    gbLevel.Visible = True
                ElseIf gApplication(gApp - 1) = NITUSPRO Then
                    TabPage4.Text = mStrAll & " - Step 1  "
                    panTalratraProD1.Visible = True
                    If mWizardOffline = False Then
                        ' These general-gauge reads run before the common reads below. A failure
                        ' in any of them returns with TabPage4 already shown and only partly
                        ' refreshed.
                        Cursor = Cursors.WaitCursor
                        ' 50100 + 2 is the register that the general branch of Case 3 writes back
                        ' at its end.
                        If MDINGN.ModbusRead(50100 + 2, 1, 3, gInttype, gSwapByte) Then
                            cbxNumberofDetector.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                        Thread.Sleep(10)
                        ' 50010 + 3 is the source type register. Case 3 writes it back using the
                        ' same expression, so the two stay paired.
                        If MDINGN.ModbusRead(50010 + 3, 1, 3, gInttype, gSwapByte) Then
                            cbxSourceType.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Two consecutive integers: bin size, then detector length. The detector
                        ' length index read here later selects the threshold registers in STEP6DT
                        ' and at finish.
                        If MDINGN.ModbusRead(50020, 2, 3, gInttype, gSwapByte) Then
                            cbxBinSize.SelectedIndex = gIntValStruc.IntVal(0)
                            cbxDetectorLength.SelectedIndex = gIntValStruc.IntVal(1)
                            ' The caption takes the combo's current item text. If the index from
                            ' 50021 could not be applied, the caption uses the previous
                            ' selection's text.
                            gbTalratraPro4.Text = cbxDetectorLength.Text + " Detector"
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' 52353 + 2 holds the sample time real, written back in Case 3.
                        If MDINGN.ModbusRead(52353 + 2, 1, 3, gRealtype, gSwapByte) Then
                            ' Assigning a Single to Text converts it using the current culture,
                            ' and the CSng in Case 3 parses it back the same way, so the round
                            ' trip keeps the same decimal separator.
                            txtSampleTime.Text = gRealValStruc.RealVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Case 3 labels step 2's lengths with this unit before writing both unit
                        ' values back to 50104.
                        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
                            cbxDensityUnitNP.SelectedIndex = gIntValStruc.IntVal(0)
                            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)

                    End If
                Else
                    ' Density, and any application other than LEVEL and NITUSPRO, shows panD1.
                    TabPage4.Text = mStrAll & " - Step 1  "
                    panD1.Visible = True
                End If
                ' This read runs for every application type, but only density and level write the
                ' values back, at the end of Case 3.
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then
                        cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    ' 2373 is not next to 2032 or 2035, so each of the three settings is read with
                    ' its own one-register transaction.
                    If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then
                        cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
                        ' The material type index read here decides two things later: in Case 5,
                        ' whether density step 4 shows TabPage8, and at LEVELSETUP, whether the
                        ' solids polynomial is reloaded.
                        cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)

                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                End If
            ' Step 2 shows TabPage5 and reads its values. Density and level then write step 1's
            ' source head, isotope and material type, while general writes its units, source type,
            ' bin size, sample time and detector count.
            Case 3
                ' Case 3 runs for state 4 and shows TabPage5 before any I/O, so step 2 is on
                ' screen even if a read or write fails.
                ShowTabPage(TabPage5)
                If gApplication(gApp - 1) = LEVEL Then
                    TabPage5.Text = mStrAll & " - Step 2  "
                    If mWizardOffline = False Then
                        Cursor = Cursors.WaitCursor
                        ' gApp is 1-based and appears as it stands in the labels, so gauge 2 shows
                        ' "Detector#2 Length" and "Detector#2 Length Unit".
                        lblDetLength.Text = "Detector#" & gApp & " Length"
                        lblDetLengthUnit.Text = "Detector#" & gApp & " Length Unit"
                        ' Gauge 1 can have three detectors (cascade), with registers repeating
                        ' every 4000: unit at 2036, 6036, 10036 and length at 4095, 8095, 12095.
                        ' Other gauges show and read only the first.
                        If gApp = 1 Then
                            ' The cascade controls and the second and third detector inputs are
                            ' made visible only for gauge 1. STEP5NP can still disable the cascade
                            ' combo and the detector 2 and 3 inputs when the level type is not
                            ' index 1.
                            panDetAll.Visible = True
                            cbxCascadeLevel.Visible = True
                            lblCascade.Visible = True
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) Then
                                cbxDetectorLengthUnit1.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) Then
                                txtDetectorLength1.Text = gRealValStruc.RealVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)

                            If MDINGN.ModbusRead(6036, 1, 3, gInttype, gSwapByte) Then
                                cbxDetectorLengthUnit2.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(8095, 1, 3, gRealtype, gSwapByte) Then
                                txtDetectorLength2.Text = gRealValStruc.RealVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(10036, 1, 3, gInttype, gSwapByte) Then
                                cbxDetectorLengthUnit3.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(12095, 1, 3, gRealtype, gSwapByte) Then
                                txtDetectorLength3.Text = gRealValStruc.RealVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                        Else
                            Thread.Sleep(10)
                            panDetAll.Visible = False
                            cbxCascadeLevel.Visible = False
                            lblCascade.Visible = False
                            If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) Then
                                cbxDetectorLengthUnit1.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) Then
                                txtDetectorLength1.Text = gRealValStruc.RealVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If

                            Thread.Sleep(10)
                        End If
                        Cursor = Cursors.Default
                    End If
                ElseIf gApplication(gApp - 1) = NITUSPRO Then
                    ' General gauges send step 1's values here and then read step 2's, so step 2
                    ' shows the instrument state after step 1's settings were applied.
                    TabPage5.Text = mStrAll & " - Step 2  "
                    ' The unit labels take the length unit chosen on step 1, before it is written
                    ' below.
                    lblBinSize.Text = "Profile Point Size (" & cbxDetectorLengthUnit.Text & ")"
                    lblDetectorLength.Text = "Detector Length (" & cbxDetectorLengthUnit.Text & ")"
                    lblSourceElevation.Text = "Source Elevation (" & cbxDetectorLengthUnit.Text & ")"
                    lblStartPosition.Text = "Detector Start Position (" & cbxDetectorLengthUnit.Text & ")"
                    If mWizardOffline = False Then
                        Cursor = Cursors.WaitCursor
                        Thread.Sleep(10)
                        gIntValStruc.IntVal(0) = cbxDensityUnitNP.SelectedIndex
                        gIntValStruc.IntVal(1) = cbxDetectorLengthUnit.SelectedIndex
                        ' Density and length units are two consecutive integers from 50104;
                        ' STEP10NP reads the first alone to label the rag layer densities.
                        If MDINGN.ModbusWrite(50104, 2, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        ' A 1000 ms pause, plus the 50 ms below, separates this write from the
                        ' next transaction; elsewhere the gaps are 10 to 50 ms.
                        Thread.Sleep(1000)

                        Thread.Sleep(50)
                        ' Source type goes back to the register that Case 2 read with the same
                        ' 50010 + 3 expression.
                        gIntValStruc.IntVal(0) = cbxSourceType.SelectedIndex
                        If MDINGN.ModbusWrite(50010 + 3, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        ' Bin size and detector length are written as the pair read from 50020.
                        ' The detector length index sent here is the one that later selects the
                        ' threshold tables.
                        gIntValStruc.IntVal(0) = cbxBinSize.SelectedIndex
                        gIntValStruc.IntVal(1) = cbxDetectorLength.SelectedIndex
                        If MDINGN.ModbusWrite(50020, 2, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        Err.Clear()
                        ' Sample time goes back as one real to 52353 + 2, where Case 2 read it.
                        gRealValStruc.RealVal(0) = CSng(txtSampleTime.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52353 + 2, 1, 16, gRealtype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        ' These reads follow the writes above; moving them earlier would show
                        ' values from before the new settings were sent. 50011 and 51823 are read
                        ' with function 4.
                        If MDINGN.ModbusRead(50011, 1, 4, gInttype, gSwapByte) Then
                            ' Bin number and the two lengths below are read with function 4 and
                            ' are never written by this handler, so they are shown for information
                            ' only.
                            txtBinNumberNP.Text = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(51823, 2, 4, gRealtype, gSwapByte) Then
                            ' "0.000" keeps three decimals, so 12.5 shows as 12.500.
                            txtDetectorLength.Text = Format(gRealValStruc.RealVal(0), "0.000")
                            txtBinSize.Text = Format(gRealValStruc.RealVal(1), "0.000")
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(52331, 1, 3, gRealtype, gSwapByte) Then
                            ' Source elevation and start position are single reals at 52331 and
                            ' 52333, one two-register slot apart. Case 4 writes each of them back
                            ' on its own.
                            txtSourceElevation.Text = gRealValStruc.RealVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(52333, 1, 3, gRealtype, gSwapByte) Then
                            txtStartPosition.Text = gRealValStruc.RealVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(50107, 1, 3, gInttype, gSwapByte) Then
                            ' The orientation index read here is tested later: in Case 4 to enable
                            ' the vessel inputs, and in Case 5 to enable the polynomial data.
                            cbxOriention.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(50119, 2, 3, gInttype, gSwapByte) Then
                            ' The two BF modes are consecutive integers at 50119 and are written
                            ' back as a pair in Case 4.
                            cbxBFPartMode.SelectedIndex = gIntValStruc.IntVal(0)
                            cbxBFSCALMode.SelectedIndex = gIntValStruc.IntVal(1)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Twelve reals are read from 52349 but only the first two are shown; Case
                        ' 4 writes back just those two.
                        If MDINGN.ModbusRead(52349, 12, 3, gRealtype, gSwapByte) Then
                            txtBFMaxDenError.Text = gRealValStruc.RealVal(0)
                            txtBFMAXSCalLen.Text = gRealValStruc.RealVal(1)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(50019, 1, 3, gUInttype, gSwapByte) Then
                            ' The BF point count is an unsigned integer at 50019. Case 4 parses it
                            ' back with CUInt, so a negative entry is rejected there.
                            txtNumberBFP.Text = gUIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(50019, 1, 3, gUInttype, gSwapByte) Then
                            txtNumberBFP.Text = gUIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
                            ' The reconstruction method at 50106 is written back in Case 4, as the
                            ' last write before that step's commit.
                            cbxReconstructionMethod.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                        Cursor = Cursors.WaitCursor
                        Thread.Sleep(50)
                        gIntValStruc.IntVal(0) = cbxNumberofDetector.SelectedIndex
                        ' The detector count is written last in this branch, after all reads, and
                        ' is then committed with WriteFlash.
                        If MDINGN.ModbusWrite(50100 + 2, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        Cursor = Cursors.WaitCursor
                        MDINGN.WriteFlash()
                        Cursor = Cursors.Default
                    End If
                Else
                    ' Density, and any type other than LEVEL and NITUSPRO, reads its step 2 values
                    ' as one block of four reals.
                    TabPage5.Text = mStrAll & " - Step 2  "
                    If mWizardOffline = False Then
                        Cursor = Cursors.WaitCursor
                        If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) Then
                            ' The four reals at 4141 are carrier gravity, carrier MAC, solid
                            ' gravity and solid MAC, in that order. Case 4 rebuilds the block in
                            ' the same order.
                            txtCarrierGravity.Text = gRealValStruc.RealVal(0)
                            txtCarrierMAC.Text = gRealValStruc.RealVal(1)
                            txtSolidGravity.Text = gRealValStruc.RealVal(2)
                            txtSolidMAC.Text = gRealValStruc.RealVal(3)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    End If
                End If
                ' General gauges stop here; the source head, isotope and material type writes
                ' below apply to density and level only.
                If gApplication(gApp - 1) = NITUSPRO Then Exit Sub
                ' Level and density reach these writes after their step 2 reads. Step 1's source
                ' head, isotope and material type are therefore committed only once step 2 is on
                ' screen.
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = cbxSourceHead.SelectedIndex
                    If MDINGN.ModbusWrite(2032, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = cbxisotope.SelectedIndex
                    If MDINGN.ModbusWrite(2373, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    gIntValStruc.IntVal(0) = cbxMaterialType.SelectedIndex
                    If MDINGN.ModbusWrite(2035, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.WaitCursor
                    MDINGN.WriteFlash()
                    Cursor = Cursors.Default
                End If
            Case 4
                ' Case 4 runs for state 5 and shows TabPage6 as step 3 for every application type
                ' before the type-specific I/O.
                ShowTabPage(TabPage6)
                If gApplication(gApp - 1) = LEVEL Then
                    TabPage6.Text = mStrAll & " - Step 3  "
                    If mWizardOffline = False Then
                        Cursor = Cursors.WaitCursor
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(2067, 1, 3, gInttype, gSwapByte) Then
                            ' 255 from register 2067 is shown as the last item of cbxLevelUnit;
                            ' Case 5 maps the last item back to 255 when writing.
                            If gIntValStruc.IntVal(0) = 255 Then
                                ' Items.Count - 1 is the last entry. With eight items in
                                ' cbxLevelUnit, a register value of 255 selects index 7.
                                cbxLevelUnit.SelectedIndex = (cbxLevelUnit.Items.Count - 1)
                            Else
                                cbxLevelUnit.SelectedIndex = gIntValStruc.IntVal(0)
                            End If
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Min and max span are single reals at 4281 and 4287, and Case 5 writes
                        ' each back alone. 4281 is also the start of the seven-real block that
                        ' STEP8NP writes for the polynomial method, which Case 7 offers only for
                        ' density.
                        If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) Then
                            txtMinSpan.Text = gRealValStruc.RealVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) Then
                            txtMaxSpan.Text = gRealValStruc.RealVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Gauge 1 writes units and lengths for all three detectors and other
                        ' gauges only the first, mirroring the reads in Case 3.
                        If gApp = 1 Then
                            gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
                            If MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
                            Cursor = Cursors.WaitCursor
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            gIntValStruc.IntVal(0) = cbxDetectorLengthUnit2.SelectedIndex
                            If MDINGN.ModbusWrite(6036, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtDetectorLength2.Text)
                            Cursor = Cursors.WaitCursor
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(8095, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            gIntValStruc.IntVal(0) = cbxDetectorLengthUnit3.SelectedIndex
                            If MDINGN.ModbusWrite(10036, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtDetectorLength3.Text)
                            Cursor = Cursors.WaitCursor
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(12095, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                        Else
                            gIntValStruc.IntVal(0) = cbxDetectorLengthUnit1.SelectedIndex
                            If MDINGN.ModbusWrite(2036, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtDetectorLength1.Text)
                            Cursor = Cursors.WaitCursor
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4095, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                        End If
                        Cursor = Cursors.Default
                        Cursor = Cursors.WaitCursor
                        MDINGN.WriteFlash()
                        Cursor = Cursors.Default
                    End If
                Else
                    If gApplication(gApp - 1) = NITUSPRO Then
                        ' General step 3 labels its lengths with the step 1 length unit, as step 2
                        ' did.
                        TabPage6.Text = mStrAll & " - Step 3  "
                        lblVesselOuterDiameter.Text = "Vessel OD (" & cbxDetectorLengthUnit.Text & ")"
                        lblVesselWallThickness.Text = "Vessel Wall Thickness (" & cbxDetectorLengthUnit.Text & ")"
                        lblInsulationThickness.Text = "Vessel Insulation Thickness (" & cbxDetectorLengthUnit.Text & ")"
                        lblTouchPosition.Text = "Detector Touch Position (" & cbxDetectorLengthUnit.Text & ")"
                        If mWizardOffline = False Then
                            Thread.Sleep(10)
                            ' Vessel geometry and correction method apply only with orientation
                            ' index 0. Any other orientation disables those inputs, though their
                            ' values are still read.
                            If cbxOriention.SelectedIndex <> 0 Then
                                txtVesselOuterDiameter.Enabled = False
                                txtVesselWallThickness.Enabled = False
                                txtInsulationThickness.Enabled = False
                                txtTouchPosition.Enabled = False
                                txtTouchAngle.Enabled = False
                                cbxCorrectionMethod.Enabled = False
                            Else
                                txtVesselOuterDiameter.Enabled = True
                                txtVesselWallThickness.Enabled = True
                                txtInsulationThickness.Enabled = True
                                txtTouchPosition.Enabled = True
                                txtTouchAngle.Enabled = True
                                cbxCorrectionMethod.Enabled = True
                            End If
                            Cursor = Cursors.WaitCursor
                            Thread.Sleep(50)
                            ' Four reals from 52319 take two registers each: index 0 is outer
                            ' diameter (52319), 1 is wall thickness (52321) and 3 is insulation
                            ' (52325). Index 2 is read but not shown.
                            If MDINGN.ModbusRead(52319, 4, 3, gRealtype, gSwapByte) Then
                                txtVesselOuterDiameter.Text = gRealValStruc.RealVal(0)
                                txtVesselWallThickness.Text = gRealValStruc.RealVal(1)
                                txtInsulationThickness.Text = gRealValStruc.RealVal(3)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            ' The correction method at 50121 is written back in Case 5, after step
                            ' 4's reads.
                            If MDINGN.ModbusRead(50121, 1, 3, gInttype, gSwapByte) Then
                                cbxCorrectionMethod.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)

                            If MDINGN.ModbusRead(52335, 2, 3, gRealtype, gSwapByte) Then
                                ' Touch angle is the first real and touch position the second.
                                ' Case 5 writes them in the same order as one two-real block.
                                txtTouchAngle.Text = gRealValStruc.RealVal(0)
                                txtTouchPosition.Text = gRealValStruc.RealVal(1)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            ' Orientation, source elevation, start position and the BF settings
                            ' were edited on step 2 and are written now, after step 3's reads.
                            gIntValStruc.IntVal(0) = cbxOriention.SelectedIndex
                            If MDINGN.ModbusWrite(50107, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtSourceElevation.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52331, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtStartPosition.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52333, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            gIntValStruc.IntVal(0) = cbxBFPartMode.SelectedIndex
                            gIntValStruc.IntVal(1) = cbxBFSCALMode.SelectedIndex
                            If MDINGN.ModbusWrite(50119, 2, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtBFMaxDenError.Text)
                            gRealValStruc.RealVal(1) = CSng(txtBFMAXSCalLen.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52349, 2, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            Err.Clear()
                            ' CUInt rejects negative or non-numeric text, so such a BF point count
                            ' stops the step before 50019 is written and before WriteFlash.
                            gUIntValStruc.IntVal(0) = CUInt(txtNumberBFP.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(50019, 1, 16, gUInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            gIntValStruc.IntVal(0) = cbxReconstructionMethod.SelectedIndex
                            If MDINGN.ModbusWrite(50106, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Cursor = Cursors.Default
                            Cursor = Cursors.WaitCursor
                            MDINGN.WriteFlash()
                            Cursor = Cursors.Default
                        End If
                    Else
                        ' Density, and any type other than LEVEL and NITUSPRO, reads its step 3
                        ' settings first and then sends step 2's gravity and MAC block.
                        TabPage6.Text = mStrAll & " - Step 3  "
                        If mWizardOffline = False Then
                            Cursor = Cursors.WaitCursor
                            If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
                                ' Primary measurement, density unit, structure unit and solids
                                ' type are separate single integers at 2063, 2061, 2034 and 2065.
                                ' Case 5 writes them back in that order.
                                cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
                                cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) Then
                                cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) Then
                                cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) Then
                                ' txtPipeID holds the real at 4093, which Case 5 writes back last,
                                ' after the four integers.
                                txtPipeID.Text = gRealValStruc.RealVal(0)
                            Else
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            ' The four gravity and MAC values from step 2 go back as one block to
                            ' 4141, the block they were read from.
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtCarrierGravity.Text)
                            gRealValStruc.RealVal(1) = CSng(txtCarrierMAC.Text)
                            gRealValStruc.RealVal(2) = CSng(txtSolidGravity.Text)
                            gRealValStruc.RealVal(3) = CSng(txtSolidMAC.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4141, 4, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Cursor = Cursors.WaitCursor
                            MDINGN.WriteFlash()
                            Cursor = Cursors.Default
                        End If

                    End If
                End If
            ' Case 5 runs for state 6. General gauges show TabPage7 here, while density and level
            ' move on to TabPage8.
            Case 5
                If gApplication(gApp - 1) = NITUSPRO Then
                    ShowTabPage(TabPage7)
                    TabPage7.Text = mStrAll & " - Step 4  "
                    If mWizardOffline = False Then
                        Cursor = Cursors.WaitCursor
                        Thread.Sleep(10)
                        ' Polynomial data is editable only with orientation 0 and correction
                        ' method 1, the same orientation rule as the vessel inputs on step 3.
                        If cbxOriention.SelectedIndex = 0 And cbxCorrectionMethod.SelectedIndex = 1 Then
                            gbPolyData.Enabled = True
                        Else
                            gbPolyData.Enabled = False
                        End If
                        If MDINGN.ModbusRead(50114, 1, 3, gUInttype, gSwapByte) Then
                            ' Polynomial order is held as an unsigned value; STEP6DT writes it
                            ' back with CUInt.
                            cbxProjectPolyOrder.SelectedIndex = CInt(gUIntValStruc.IntVal(0))
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(10)
                        ' Ten reals from 52377 fill coefficients a0 to a9, the block that STEP6DT
                        ' writes back in full.
                        If MDINGN.ModbusRead(52377, 10, 3, gRealtype, gSwapByte) Then
                            txtDetectorCoeffa0.Text = gRealValStruc.RealVal(0)
                            txtDetectorCoeffa1.Text = gRealValStruc.RealVal(1)
                            txtDetectorCoeffa2.Text = gRealValStruc.RealVal(2)
                            txtDetectorCoeffa3.Text = gRealValStruc.RealVal(3)
                            txtDetectorCoeffa4.Text = gRealValStruc.RealVal(4)
                            txtDetectorCoeffa5.Text = gRealValStruc.RealVal(5)
                            txtDetectorCoeffa6.Text = gRealValStruc.RealVal(6)
                            txtDetectorCoeffa7.Text = gRealValStruc.RealVal(7)
                            txtDetectorCoeffa8.Text = gRealValStruc.RealVal(8)
                            txtDetectorCoeffa9.Text = gRealValStruc.RealVal(9)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                        Cursor = Cursors.WaitCursor
                        Thread.Sleep(50)
                        Err.Clear()
                        ' Step 3's vessel values are written after step 4's reads. Outer diameter
                        ' and wall thickness form the first two reals of the 52319 block.
                        gRealValStruc.RealVal(0) = CSng(txtVesselOuterDiameter.Text)
                        gRealValStruc.RealVal(1) = CSng(txtVesselWallThickness.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52319, 2, 16, gRealtype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        Err.Clear()
                        gRealValStruc.RealVal(0) = CSng(txtInsulationThickness.Text)
                        ' Insulation is written alone at 52325 (52319 + 3 * 2), so the real at
                        ' 52323 is left untouched.
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52325, 1, 16, gRealtype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        Err.Clear()
                        gRealValStruc.RealVal(0) = CSng(txtTouchAngle.Text)
                        gRealValStruc.RealVal(1) = CSng(txtTouchPosition.Text)
                        If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52335, 2, 16, gRealtype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        ' The correction method is written last, after its current index has
                        ' already set gbPolyData's enabled state above.
                        gIntValStruc.IntVal(0) = cbxCorrectionMethod.SelectedIndex
                        If MDINGN.ModbusWrite(50121, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                        Thread.Sleep(10)
                        Cursor = Cursors.WaitCursor
                        MDINGN.WriteFlash()
                        Cursor = Cursors.Default
                    End If
                    Thread.Sleep(10)
                Else
                    ' Density and level skip TabPage7, which only general gauges use; the extra
                    ' increment keeps gTabpage one below the shown page, 7 for TabPage8.
                    gTabpage = gTabpage + 1
                    If gApplication(gApp - 1) = LEVEL Then
                        ' Level step 4 shows TabPage8 before its writes, so the page is visible
                        ' even when a write fails.
                        ShowTabPage(TabPage8)
                        TabPage8.Text = mStrAll & " - Step 4  "
                        If mWizardOffline = False Then
                            Cursor = Cursors.WaitCursor
                            Thread.Sleep(10)
                            ' The last cbxLevelUnit item is stored as 255, the reverse of the
                            ' mapping in Case 4.
                            If cbxLevelUnit.SelectedIndex = cbxLevelUnit.Items.Count - 1 Then
                                gIntValStruc.IntVal(0) = 255
                            Else
                                gIntValStruc.IntVal(0) = cbxLevelUnit.SelectedIndex
                            End If
                            If MDINGN.ModbusWrite(2067, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtMinSpan.Text)
                            Cursor = Cursors.WaitCursor
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            Cursor = Cursors.WaitCursor
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtMaxSpan.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4287, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(10)
                            ' Online level setup continues at LEVELSETUP to read vapor
                            ' compensation and commit; offline it ends here with TabPage8 shown.
                            GoTo LEVELSETUP
                        End If
                    Else
                        ' Density step 4 (TabPage8) is shown only for material type index 1; any
                        ' other type shows TabPage2.
                        If cbxMaterialType.SelectedIndex = 1 Then
                            ' Density step 4 reads nothing here. This case only sends step 3's
                            ' settings, and LEVELSETUP reloads the solids polynomial for material
                            ' type 1.
                            ShowTabPage(TabPage8)
                            TabPage8.Text = mStrAll & " - Step 4  "
                        Else
                            ShowTabPage(TabPage2)
                        End If
                        If mWizardOffline = False Then
                            ' With cbxDensityUnit disabled, the primary measurement text also
                            ' serves as the unit in gM1Unit1.
                            If cbxDensityUnit.Enabled Then
                                ' gM1type1 and gM1Unit1 are indexed by gApp - 1, like
                                ' gApplication, so each gauge keeps its own primary measurement
                                ' and unit text.
                                gM1type1(gApp - 1) = cbxPrimary.Text
                                gM1Unit1(gApp - 1) = cbxDensityUnit.Text
                            Else
                                gM1type1(gApp - 1) = cbxPrimary.Text
                                gM1Unit1(gApp - 1) = cbxPrimary.Text
                            End If
                            Cursor = Cursors.WaitCursor
                            gIntValStruc.IntVal(0) = cbxPrimary.SelectedIndex
                            ' Step 3's values are sent in the order Case 4 read them, each as its
                            ' own single-register write with a 50 ms gap.
                            If MDINGN.ModbusWrite(2063, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            gIntValStruc.IntVal(0) = cbxDensityUnit.SelectedIndex
                            If MDINGN.ModbusWrite(2061, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            gIntValStruc.IntVal(0) = cbxStructureUnit.SelectedIndex
                            If MDINGN.ModbusWrite(2034, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            gIntValStruc.IntVal(0) = cbxSolType.SelectedIndex
                            If MDINGN.ModbusWrite(2065, 1, 16, gInttype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            Thread.Sleep(50)
                            Cursor = Cursors.WaitCursor
                            Err.Clear()
                            gRealValStruc.RealVal(0) = CSng(txtPipeID.Text)
                            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4093, 1, 16, gRealtype, gSwapByte) = False Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                Cursor = Cursors.Default : Exit Sub
                            End If
                            ' Density continues at LEVELSETUP, which commits these writes with
                            ' WriteFlash.
                            GoTo LEVELSETUP
                        End If
                    End If
                End If
            Case 6
                ' STEP6DT handles general step 5, then runs into LEVELSETUP.
                GoTo STEP6DT
            ' Case 7 runs whenever the state becomes 8, for example from the first page when
            ' CheckApplication returns True. It sets up the section labels and panels, then leaves
            ' the state at 1 with TabPage9 shown.
            Case 7

                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    ' Only the value left in gIntValStruc.IntVal(0) is used; offline it is taken
                    ' from gApplication instead.
                    If MDINGN.ModbusRead(2031, 1, 3, gInttype, gSwapByte) Then
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                Else
                    gIntValStruc.IntVal(0) = gApplication(gApp - 1)
                End If

                ' Instrument application type 2 (general) skips TabPage9 and goes straight to the
                ' wizard type page with state 2.
                If gIntValStruc.IntVal(0) = 2 Then
                    ' mStrAll and the form caption are rebuilt first, because the page titles
                    ' built later in the section use mStrAll.
                    mStr = "General Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Text = "Wizard - " & mStr
                    rbDensitySetup.Text = "General Setup"
                    lblCALValue.Text = "CAL Density (g/cc)"
                    lblAVGCount.Text = "Total Counts"
                    lblSampleTimeNP.Visible = True
                    txtCycleTimeCALNP.Visible = True
                    lblCALDT.Visible = True
                    txtLastCALDT.Visible = True
                    lblCALMethod.Visible = False
                    cbxCALMethod.Visible = False
                    lblCALTemp.Visible = False
                    txtTemperatureCAL.Visible = False
                    lblCALRef.Visible = False
                    txtCALSTDRatioLatest.Visible = False

                    ' The polynomial panel is disabled, both breakpoint panels are hidden, and the
                    ' general panels are turned on for the pages that follow.
                    panPoly.Enabled = False
                    PanBreakTable1.Visible = False
                    PanBreakTable2.Visible = False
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
                    ' State 2 with TabPage3 on screen is the same state the wizard type page has
                    ' when it is reached through Case 1, so the next click takes the state-2
                    ' branch at the top.
                    gTabpage = 2

                    GoTo STEP5NP
                ElseIf gIntValStruc.IntVal(0) = 0 Then
                    ' Value 0 turns on the density panels and hides the general ones. The Else
                    ' below does the same for any other value, using panL2 instead of the density
                    ' panels.
                    gbLD.Visible = True
                    panTalratraProD1.Visible = False
                    gbTalratraPro2.Visible = False
                    gbTalratraPro3.Visible = False
                    gbTalratraPro4.Visible = False
                    panD2.Visible = True
                    panD3.Visible = True
                    lblSampleTimeNP.Visible = False
                    txtCycleTimeCALNP.Visible = False
                    lblAVGCount.Text = "Detector AVG Count"
                    lblCALDT.Visible = False
                    txtLastCALDT.Visible = False
                Else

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
                ShowTabPage(TabPage9)
                TabPage9.Text = mStrAll & " - Select Application Type      "
                ' State 1 with TabPage9 visible; the next click hides TabPage9 and goes to
                ' STEP5NP.
                gTabpage = 1
                ' These calibration controls are made visible here. Online, they are hidden again
                ' at the end of this case when gApplication is neither DENSITY nor LEVEL.
                cbxCALMethod.Visible = True
                lblCALMethod.Visible = True
                lblSampleTime.Text = "CAL Sample Time(sec)"
                lblCALTemp.Visible = True
                txtTemperatureCAL.Visible = True
                lblCALRef.Visible = True
                txtCALSTDRatioLatest.Visible = True
                panTalratraPro1.Visible = False
                panTalratraPro2.Visible = False
                ' Standardization is enabled here and disabled again only in the online branch
                ' below, for an application that is neither DENSITY nor LEVEL.
                rbStandardization.Enabled = True
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    ' 2031 is read a second time. The first read's value was already used for the
                    ' general-gauge test above, and this read's value chooses the section setup
                    ' below.
                    If MDINGN.ModbusRead(2031, 1, 3, gInttype, gSwapByte) Then
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                Else
                    gIntValStruc.IntVal(0) = gApplication(gApp - 1)
                End If
                ' This value sets up the section: 0 is density with polynomial calibration and
                ' four STD types, 1 is level with a breakpoint table and Empty/Not Empty, 2 is
                ' general.
                If gIntValStruc.IntVal(0) = 0 Then

                    lblMaterialType.Visible = True
                    cbxMaterialType.Visible = True
                    panD1.Visible = True
                    panD2.Visible = True
                    panD3.Visible = True
                    panL1.Visible = False
                    panL2.Visible = False
                    gbLevel.Visible = False
                    mStr = "Density Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Text = "Wizard - " & mStr
                    rbDensitySetup.Text = "Density Setup"
                    rbTempCompensation.Enabled = True
                    lblCALValue.Text = "CAL Density"
                    lblSTDValue.Text = "STD Density"
                    lblLevelUnit.Text = "g/cc"
                    ' The items are rebuilt on every visit, so the STD type falls back to the
                    ' first item until Case 24 selects the instrument's value.
                    cboSTDType.Items.Clear()

                    cboSTDType.Items.Add("None")
                    cboSTDType.Items.Add("Pipe Empty")
                    cboSTDType.Items.Add("Pipe Full")
                    cboSTDType.Items.Add("Bypassed")
                    cboSTDType.Text = "None"
                    lblCALValue.Text = "CAL Density"
                    cbxCALMethod.Items.Clear()

                    cbxCALMethod.Items.Add("Polynomial")
                    cbxCALMethod.Text = "Polynomial"
                    If mWizardOffline = False Then
                        ' Density type and oilfield unit are two integers at 2132; oilfield
                        ' settings are shown only for density type 1.
                        If MDINGN.ModbusRead(2132, 2, 3, gInttype, gSwapByte) Then
                            cbxDensityType.SelectedIndex = gIntValStruc.IntVal(0)
                            If gIntValStruc.IntVal(0) = 0 Then
                                panOilfield.Visible = False
                            Else
                                ' A density type above 1 changes nothing here, so panOilfield
                                ' keeps the visibility it had before.
                                If gIntValStruc.IntVal(0) = 1 Then
                                    panOilfield.Visible = True
                                End If
                            End If
                            ' The oilfield unit is the second integer of the 2132 pair, and
                            ' STEP5NP writes it back only when the density type is not 0.
                            cbxOilfieldUnit.SelectedIndex = gIntValStruc.IntVal(1)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                    Else
                        ' Offline the density type comes from the combo's current selection, and
                        ' only the oilfield panel is updated from it.
                        gIntValStruc.IntVal(0) = cbxDensityType.SelectedIndex
                        If gIntValStruc.IntVal(0) = 0 Then
                            panOilfield.Visible = False
                        Else
                            If gIntValStruc.IntVal(0) = 1 Then
                                panOilfield.Visible = True
                            End If
                        End If
                    End If
                ElseIf gIntValStruc.IntVal(0) = 1 Then
                    ' Only gauge 1 may change the level type.
                    If gApp = 1 Then
                        cbxLevelType.Enabled = True
                    Else
                        cbxLevelType.Enabled = False
                    End If
                    lblMaterialType.Visible = False
                    cbxMaterialType.Visible = False
                    panD1.Visible = False
                    panD2.Visible = False
                    panD3.Visible = False
                    panL1.Visible = True
                    panL2.Visible = True
                    gbLevel.Visible = True
                    mStr = "Level Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Text = "Wizard - " & mStr
                    rbDensitySetup.Text = "Level Setup"
                    rbTempCompensation.Enabled = False
                    lblCALValue.Text = "CAL Level"
                    lblSTDValue.Text = "STD Level"
                    lblLevelUnit.Text = ""
                    cboSTDType.Items.Clear()

                    ' Level offers two STD types. An index of 2 or more read in Case 24 cannot be
                    ' applied and leaves the previous selection.
                    cboSTDType.Items.Add("Empty")
                    cboSTDType.Items.Add("Not Empty")
                    cboSTDType.Text = "Empty"
                    cbxCALMethod.Items.Clear()


                    cbxCALMethod.Items.Add("Breakpoint Table")
                    cbxCALMethod.Text = "Breakpoint Table"
                    If mWizardOffline = False Then
                        If MDINGN.ModbusRead(2068, 3, 3, gInttype, gSwapByte) Then
                            cbxLevelType.SelectedIndex = gIntValStruc.IntVal(0)
                            cbxVaporComp.SelectedIndex = gIntValStruc.IntVal(1)
                            cbxCascadeLevel.SelectedIndex = gIntValStruc.IntVal(2)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Cursor = Cursors.Default
                    End If
                ElseIf gIntValStruc.IntVal(0) = 2 Then
                    mStr = "General Setup"
                    mStrAll = mStrApp & "-" & mStr
                    Text = "Wizard - " & mStr
                    rbDensitySetup.Text = "General Setup"
                    rbTempCompensation.Enabled = False
                    ' General disables the gauge calibration choice here. The online gApplication
                    ' block below does not touch that button.
                    rbGaugeCalibration.Enabled = False
                    lblCALValue.Text = "CAL Density"

                End If
                Cursor = Cursors.Default
                ' Online, the labels are set again from gApplication, so where it differs from the
                ' 2031 value read above, gApplication decides what this page shows.
                If mWizardOffline = False Then
                    If gApplication(gApp - 1) = DENSITY Then
                        lblMaterialType.Visible = True
                        cbxMaterialType.Visible = True
                        panD1.Visible = True
                        panD2.Visible = True
                        panD3.Visible = True
                        panL1.Visible = False
                        panL2.Visible = False
                        gbLevel.Visible = False
                        mStr = "Density Setup"
                        mStrAll = mStrApp & "-" & mStr
                        Text = "Wizard - " & mStr
                        rbDensitySetup.Text = "Density Setup"
                        rbTempCompensation.Enabled = True
                        lblCALValue.Text = "CAL Density"
                        lblSTDValue.Text = "STD Density"
                        cboSTDType.Items.Clear()

                        cboSTDType.Items.Add("None")
                        cboSTDType.Items.Add("Pipe Empty")
                        cboSTDType.Items.Add("Pipe Full")
                        cboSTDType.Items.Add("Bypassed")
                        cboSTDType.Text = "None"
                        lblCALValue.Text = "CAL Density"
                        cbxCALMethod.Items.Clear()

                        cbxCALMethod.Items.Add("Polynomial")
                        cbxCALMethod.Text = "Polynomial"
                        If cbxDensityType.SelectedIndex = 0 Then
                            panOilfield.Visible = False
                        Else
                            If gIntValStruc.IntVal(0) = 1 Then
                                panOilfield.Visible = True
                            End If
                        End If
                    ElseIf gApplication(gApp - 1) = LEVEL Then
                        If gApp = 1 Then
                            cbxLevelType.Enabled = True
                        Else
                            cbxLevelType.Enabled = False
                        End If
                        lblMaterialType.Visible = False
                        cbxMaterialType.Visible = False
                        panD1.Visible = False
                        panD2.Visible = False
                        panD3.Visible = False
                        panL1.Visible = True
                        panL2.Visible = True
                        gbLevel.Visible = True
                        mStr = "Level Setup"
                        mStrAll = mStrApp & "-" & mStr
                        Text = "Wizard - " & mStr
                        rbDensitySetup.Text = "Level Setup"
                        rbTempCompensation.Enabled = False
                        lblCALValue.Text = "CAL Level"
                        lblSTDValue.Text = "STD Level"
                        lblLevelUnit.Text = ""
                        cboSTDType.Items.Clear()

                        cboSTDType.Items.Add("Empty")
                        cboSTDType.Items.Add("Not Empty")
                        cboSTDType.Text = "Empty"
                        cbxCALMethod.Items.Clear()


                        cbxCALMethod.Items.Add("Breakpoint Table")
                        cbxCALMethod.Text = "Breakpoint Table"
                    Else
                        ' Any gApplication value other than DENSITY and LEVEL gets the general
                        ' layout. This also hides the calibration method, temperature and
                        ' reference controls that were made visible earlier in this case.
                        mStr = "General Setup"
                        mStrAll = mStrApp & "-" & mStr
                        Text = "Wizard - " & mStr
                        rbDensitySetup.Text = "General Setup"
                        rbTempCompensation.Enabled = False
                        rbStandardization.Enabled = False


                        lblCALValue.Text = "CAL Density"

                        ' The second assignment wins, so the label ends as "CAL Sample Time(sec)".
                        lblSampleTime.Text = "Histogram CAL Period Time(sec)"
                        lblSampleTime.Text = "CAL Sample Time(sec)"
                        lblCALMethod.Visible = False
                        cbxCALMethod.Visible = False
                        lblCALTemp.Visible = False
                        txtTemperatureCAL.Visible = False
                        lblCALRef.Visible = False
                        txtCALSTDRatioLatest.Visible = False
                        panPoly.Enabled = False
                        PanBreakTable1.Visible = False
                        PanBreakTable2.Visible = False
                        panTalratraPro1.Visible = True
                        panTalratraPro2.Visible = True
                        lblCALDT.Visible = True
                        txtLastCALDT.Visible = True

                    End If
                End If

            Case 8

                ' Cases 8 and 9 only show their pages; they read and write nothing.
                ShowTabPage(TabPage10)
            Case 9
                ShowTabPage(TabPage11)
            Case 10
                ShowTabPage(TabPage12)
                ' Cases 10 to 12 are the temperature pages: input source, hold value and 4 to 20
                ' mA range here, equation settings in Case 11, and coefficients in Case 12.
                TabPage12.Text = mStrAll & " - Step 1  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    If MDINGN.ModbusRead(2191, 1, 3, gInttype, gSwapByte) Then
                        cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    ' The unit combo is enabled first and disabled only for sources other than 2
                    ' and 3, so its enabled state follows the source just read.
                    cbxTemperatureUnit.Enabled = True
                    ' Input sources 2 and 3 each have their own unit register (2013 and 2003).
                    ' Other sources disable the unit, and Case 11 does not write it.
                    If cbxTempInputSourceTC.SelectedIndex = 2 Then
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                            cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
                        Thread.Sleep(50)
                        If MDINGN.ModbusRead(2003, 1, 3, gInttype, gSwapByte) Then
                            cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    Else
                        cbxTemperatureUnit.Enabled = False
                    End If

                    Thread.Sleep(50)
                    ' The hold value is the real at 4231, written back in Case 11 after the input
                    ' source.
                    If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) Then
                        txtTempHoldTC.Text = gRealValStruc.RealVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) Then
                        txtTemp4mA.Text = gRealValStruc.RealVal(0)
                        txtTemp20mA.Text = gRealValStruc.RealVal(1)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If

                    Cursor = Cursors.Default
                End If
            Case 11
                ' Case 11 shows step 2, then writes step 1's values before reading step 2's. The
                ' instrument therefore already has the new input source when the equation settings
                ' are read.
                ShowTabPage(TabPage13)
                TabPage13.Text = mStrAll & " - Step 2  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    gIntValStruc.IntVal(0) = cbxTempInputSourceTC.SelectedIndex
                    If MDINGN.ModbusWrite(2191, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    ' An external source also gets its enable register (2011 or 2001) set to 1
                    ' before its unit is written.
                    If cbxTempInputSourceTC.SelectedIndex = 2 Then
                        gIntValStruc.IntVal(0) = 1
                        If MDINGN.ModbusWrite(2011, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
                        If MDINGN.ModbusWrite(2013, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    ElseIf cbxTempInputSourceTC.SelectedIndex = 3 Then
                        gIntValStruc.IntVal(0) = 1
                        If MDINGN.ModbusWrite(2001, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                        Thread.Sleep(50)
                        gIntValStruc.IntVal(0) = cbxTemperatureUnit.SelectedIndex
                        If MDINGN.ModbusWrite(2003, 1, 16, gInttype, gSwapByte) = False Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    End If
                    Thread.Sleep(50)
                    Err.Clear()
                    gRealValStruc.RealVal(0) = CSng(txtTempHoldTC.Text)
                    If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4231, 1, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    Err.Clear()
                    gRealValStruc.RealVal(0) = CSng(txtTemp4mA.Text)
                    gRealValStruc.RealVal(1) = CSng(txtTemp20mA.Text)
                    ' The 4 mA and 20 mA temperatures are two consecutive reals at 4005, the pair
                    ' read in Case 10.
                    If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4005, 2, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    ' Three consecutive integers: equation 1 type, equation 2 type, use
                    ' temperature compensation; Case 12 writes them back in the same order.
                    If MDINGN.ModbusRead(2192, 3, 3, gInttype, gSwapByte) Then
                        cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(0)
                        cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(1)
                        cbxUseTempComp.SelectedIndex = gIntValStruc.IntVal(2)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    ' txtReferenceTemp and txtTempCoFactor take the two reals at 4265, and Case 12
                    ' writes them back as the same pair.
                    If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) Then
                        txtReferenceTemp.Text = gRealValStruc.RealVal(0)
                        txtTempCoFactor.Text = gRealValStruc.RealVal(1)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                    Cursor = Cursors.WaitCursor
                    ' This commit covers step 1's writes made at the start of this case, and it
                    ' runs only after step 2's reads succeed.
                    MDINGN.WriteFlash()
                    Cursor = Cursors.Default

                End If
            Case 12
                ' Case 12 shows step 3, writes step 2's three integers and two reals, and then
                ' reads the coefficients that the finish step sends back.
                ShowTabPage(TabPage14)
                TabPage14.Text = mStrAll & " - Step 3  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    gIntValStruc.IntVal(0) = cboPolyeq1.SelectedIndex
                    gIntValStruc.IntVal(1) = cboPolyeq2.SelectedIndex
                    gIntValStruc.IntVal(2) = cbxUseTempComp.SelectedIndex
                    If MDINGN.ModbusWrite(2192, 3, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    Err.Clear()
                    gRealValStruc.RealVal(0) = CSng(txtReferenceTemp.Text)
                    gRealValStruc.RealVal(1) = CSng(txtTempCoFactor.Text)
                    If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4265, 2, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)

                    ' The coefficients for step 3 are read only after the step 2 settings above
                    ' have been sent.
                    If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) Then
                        txtCoefAeq1.Text = gRealValStruc.RealVal(0)
                        txtCoefBeq1.Text = gRealValStruc.RealVal(1)
                        txtCoefCeq1.Text = gRealValStruc.RealVal(2)
                        txtCoefDeq1.Text = gRealValStruc.RealVal(3)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) Then
                        txtCoefAeq2.Text = gRealValStruc.RealVal(0)
                        txtCoefBeq2.Text = gRealValStruc.RealVal(1)
                        txtCoefCeq2.Text = gRealValStruc.RealVal(2)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                    Cursor = Cursors.WaitCursor
                    MDINGN.WriteFlash()
                    Cursor = Cursors.Default
                End If

            Case 13
                ' Cases 13 and 14 only show their pages.
                ShowTabPage(TabPage15)
            Case 14
                ShowTabPage(TabPage16)
            Case 15
                ' Case 15 is calibration step 1. General gauges make lblStatus and Label97 visible
                ' and jump to STEP7NP; other types hide both labels and stay on TabPage17.
                If gApplication(gApp - 1) = NITUSPRO Then
                    ' General gauges skip TabPage17; the extra increment gives state 17, matching
                    ' TabPage18 shown at STEP7NP.
                    gTabpage = gTabpage + 1
                    lblStatus.Visible = True
                    Label97.Visible = True

                    GoTo STEP7NP
                Else
                    lblStatus.Visible = False
                    Label97.Visible = False
                End If
                ShowTabPage(TabPage17)
                TabPage17.Text = mStrAll & " - Step 1  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    If gApplication(gApp - 1) <> NITUSPRO Then
                        If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) Then
                            cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
                            ' The cycle time is an integer register shown as text, and STEP7NP
                            ' parses it back with CInt.
                            txtCycleTimeCAL.Text = gIntValStruc.IntVal(1)
                        Else
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Cursor = Cursors.Default : Exit Sub
                        End If
                    Else
                        TabPage17.Text = mStrAll & " - Step 1  "
                        ReadCALSetup()
                    End If
                End If
                Cursor = Cursors.Default
            Case 16
                ' Case 16, for state 17, takes density and level to STEP7NP, the same label that
                ' general gauges reach from Case 15.
                GoTo STEP7NP
            Case 17
                If gApplication(gApp - 1) = NITUSPRO Then
                    ' General gauges skip TabPage19; the extra increment gives state 19, matching
                    ' TabPage20 shown at STEP8NP, and the calibration grid is refreshed first.
                    gTabpage = gTabpage + 1
                    If mWizardOffline = False Then
                        RefreshDG1()
                    End If
                    GoTo STEP8NP
                End If
                ' TabPage19 is calibration step 3 for density and level; general gauges leave for
                ' STEP8NP before this line.
                ShowTabPage(TabPage19)
                TabPage19.Text = mStrAll & " - Step 3  "
                If mWizardOffline = False Then
                    Thread.Sleep(50)
                    ' The density unit is read again, so the unit labels set below use the
                    ' instrument's current unit.
                    If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
                        cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                End If
                ' Without STD_CAL_InUSU the calibration values are labelled g/cc whatever unit is
                ' selected. Otherwise they take the density unit, or the primary text when the
                ' unit combo is disabled.
                If Variables.STD_CAL_InUSU = False Then
                    lblTab19CAL1Unit.Text = ("g/cc")
                    lblTab19CAL2Unit.Text = ("g/cc")
                Else
                    If Not (cbxDensityUnit.Enabled) Then
                        lblTab19CAL1Unit.Text = (cbxPrimary.Text)
                        lblTab19CAL2Unit.Text = (cbxPrimary.Text)
                    Else
                        lblTab19CAL1Unit.Text = (cbxDensityUnit.Text)
                        lblTab19CAL2Unit.Text = (cbxDensityUnit.Text)
                    End If
                End If
                If mWizardOffline = False Then
                    If gApplication(gApp - 1) <> NITUSPRO Then
                        ReadPoint()
                    Else
                        RefreshDG1()
                    End If
                End If
            Case 18
                ' Case 18, for state 19, takes density and level to STEP8NP, the same label that
                ' general gauges reach from Case 17.
                GoTo STEP8NP
            Case 19
                ShowTabPage(TabPage21)
                ' General gauges call this page step 3 because they skipped two calibration pages;
                ' density and level call it step 5.
                If gApplication(gApp - 1) = NITUSPRO Then
                    TabPage21.Text = mStrAll & " - Step 3  "
                Else
                    TabPage21.Text = mStrAll & " - Step 5  "
                End If
            Case 20
                ShowTabPage(TabPage22)
            Case 21
                ShowTabPage(TabPage23)
                TabPage23.Text = mStrAll & " - "
            Case 22
                ShowTabPage(TabPage24)
            Case 23
                ShowTabPage(TabPage25)
            ' Case 24 is standardization step 1. It reads the STD type and cycle time, the primary
            ' measurement and density unit, the last STD count, and the date and time of the last
            ' standardization.
            Case 24
                ShowTabPage(TabPage26)
                TabPage26.Text = mStrAll & " - Step 1  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) Then
                        ' Case 7 builds the STD type list, so valid indexes are 0 or 1 for level
                        ' and 0 to 3 for density.
                        cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
                        txtCycleTimeSTD.Text = gIntValStruc.IntVal(1)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
                        cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(50)
                    If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
                        cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    ' Same unit rule as the calibration labels: g/cc unless STD_CAL_InUSU is set.
                    If Variables.STD_CAL_InUSU = False Then
                        lblDensityUnit.Text = ("g/cc")
                    Else
                        If Not (cbxDensityUnit.Enabled) Then
                            lblDensityUnit.Text = (cbxPrimary.Text)
                        Else
                            lblDensityUnit.Text = (cbxDensityUnit.Text)
                        End If
                    End If
                    Thread.Sleep(20)
                    If MDINGN.ModbusRead(4457, 1, 3, gRealtype, gSwapByte) Then
                        txtLastSTDCount.Text = gRealValStruc.RealVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(20)
                    ' dateOrder comes from register 209, read with gApp forced to 1. gApp is
                    ' restored on both paths because every later step indexes gApplication(gApp -
                    ' 1).
                    Dim dateOrder As Byte
                    gtempApp = gApp
                    gApp = 1
                    If MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte) Then
                        ' CByte raises an error for values above 255. On Error Resume Next then
                        ' skips this assignment, dateOrder keeps its default of 0, and the date
                        ' prints in the 1/0/2 order.
                        dateOrder = CByte(gIntValStruc.IntVal(0))
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default
                        gApp = gtempApp
                        Exit Sub
                    End If
                    gApp = gtempApp
                    Thread.Sleep(50)
                    ' Six integers come from 2177: IntVal(0) to (2) are the date fields and (3) to
                    ' (5) the time. dateOrder 0 shows fields 1/0/2, 1 shows 0/1/2 and 2 shows
                    ' 2/1/0; "00" pads single digits, so 7 shows as 07.
                    If MDINGN.ModbusRead(2177, 6, 3, gInttype, gSwapByte) Then
                        Select Case dateOrder
                            Case 0
                                ' With IntVal 3, 14 and 24, this order gives 14/03/24.
                                txtLastSTDDT.Text = Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                            Case 1
                                txtLastSTDDT.Text = Format(gIntValStruc.IntVal(0), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(2), "00")
                            Case 2
                                ' The same fields 3, 14 and 24 show as 24/14/03 in this order.
                                txtLastSTDDT.Text = Format(gIntValStruc.IntVal(2), "00") & "/" & Format(gIntValStruc.IntVal(1), "00") & "/" & Format(gIntValStruc.IntVal(0), "00")
                        End Select
                        ' With dateOrder above 2 no case matches, so the time is appended to
                        ' whatever text is already in txtLastSTDDT.
                        txtLastSTDDT.Text = txtLastSTDDT.Text & "  " & Format(gIntValStruc.IntVal(3), "00") & ":" & Format(gIntValStruc.IntVal(4), "00") & ":" & Format(gIntValStruc.IntVal(5), "00")

                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                End If
            Case 25
                ShowTabPage(TabPage27)
                ' Case 25 shows step 2, writes step 1's STD type and cycle time, and then checks
                ' whether standardization is started by a digital input.
                TabPage27.Text = mStrAll & " - Step 2  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    gIntValStruc.IntVal(0) = cboSTDType.SelectedIndex
                    ' STD type and cycle time are two consecutive integers at 2171, the pair read
                    ' in Case 24.
                    Err.Clear()
                    ' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. Non-numeric
                    ' text stops the step before 2171 is written.
                    gIntValStruc.IntVal(1) = CInt(txtCycleTimeSTD.Text)
                    If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2171, 2, 16, gInttype, gSwapByte) = False Then
                        Cursor = Cursors.WaitCursor
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(100)
                    Cursor = Cursors.WaitCursor
                    ' 4041 is read as an unsigned long from input registers. A value of 1 shows
                    ' "Start STD by Digital Input Action", disables the Start button and hands
                    ' over to Timer2 with gRefresh and gSTDAutoStart set.
                    If MDINGN.ModbusRead(4041, 1, 4, gULongType, gSwapByte) Then
                        ' Any value other than 1 leaves the Start button, Timer2, gRefresh and
                        ' gSTDAutoStart as they were.
                        If gUnsignLongValStruc.LongVal(0) = 1 Then
                            btnStartSTD.Enabled = False
                            lblAutoAbortSTD.Text = "Start STD by Digital Input Action"
                            Timer2.Enabled = True
                            gRefresh = True
                            gSTDAutoStart = True
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default

                    Cursor = Cursors.WaitCursor
                    MDINGN.WriteFlash()
                    Cursor = Cursors.Default
                End If
            Case 26
                ' Cases 26 to 28 only show their pages.
                ShowTabPage(TabPage28)
            Case 27
                ShowTabPage(TabPage29)
            Case 28
                ShowTabPage(TabPage30)
            Case 29
                ShowTabPage(TabPage31)
                TabPage31.Text = mStrAll & " - Step 1  "
                If mWizardOffline = False Then
                    Cursor = Cursors.WaitCursor
                    Thread.Sleep(10)
                    ' The four decimal place counts at 2051 go into text boxes, so STEP10NP parses
                    ' them back with CInt and stops on non-numeric text.
                    If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
                        txtDecimalPlace1.Text = gIntValStruc.IntVal(0)
                        txtDecimalPlace2.Text = gIntValStruc.IntVal(1)
                        txtDecimalPlace3.Text = gIntValStruc.IntVal(2)
                        txtDecimalPlace4.Text = gIntValStruc.IntVal(3)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(10)
                    If MDINGN.ModbusRead(50109, 4, 3, gInttype, gSwapByte) Then
                        ' 255 in any of the four measurement type registers selects that combo's
                        ' last item; STEP10NP maps the last item back to 255.
                        If gIntValStruc.IntVal(0) = 255 Then
                            cbxMeasurementType1.SelectedIndex = (cbxMeasurementType1.Items.Count - 1)
                        Else
                            cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(0)
                        End If
                        If gIntValStruc.IntVal(1) = 255 Then
                            cbxMeasurementType2.SelectedIndex = (cbxMeasurementType2.Items.Count - 1)
                        Else
                            cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(1)
                        End If
                        If gIntValStruc.IntVal(2) = 255 Then
                            cbxMeasurementType3.SelectedIndex = (cbxMeasurementType3.Items.Count - 1)
                        Else
                            cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(2)
                        End If
                        If gIntValStruc.IntVal(3) = 255 Then
                            cbxMeasurementType4.SelectedIndex = (cbxMeasurementType4.Items.Count - 1)
                        Else
                            cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(3)
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(10)
                    ' The four elevation-based types at 50115 are used as plain indexes, with no
                    ' 255 mapping, and STEP10NP sends them back the same way.
                    If MDINGN.ModbusRead(50115, 4, 3, gInttype, gSwapByte) Then
                        cbxElevationBasedType1.SelectedIndex = gIntValStruc.IntVal(0)
                        cbxElevationBasedType2.SelectedIndex = gIntValStruc.IntVal(1)
                        cbxElevationBasedType3.SelectedIndex = gIntValStruc.IntVal(2)
                        cbxElevationBasedType4.SelectedIndex = gIntValStruc.IntVal(3)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Thread.Sleep(10)
                    ' Ten reals from 52357: rag layer min and max, four DBCP elevations and four
                    ' EBCP densities, in the order STEP10NP writes them.
                    If MDINGN.ModbusRead(52357, 10, 3, gRealtype, gSwapByte) Then
                        txtMinRagLayerDensityNP.Text = gRealValStruc.RealVal(0)
                        txtMaxRagLayerDensityNP.Text = gRealValStruc.RealVal(1)
                        txtDBCPElevation1.Text = gRealValStruc.RealVal(2)
                        txtDBCPElevation2.Text = gRealValStruc.RealVal(3)
                        txtDBCPElevation3.Text = gRealValStruc.RealVal(4)
                        txtDBCPElevation4.Text = gRealValStruc.RealVal(5)
                        txtEBCPDensity1.Text = gRealValStruc.RealVal(6)
                        txtEBCPDensity2.Text = gRealValStruc.RealVal(7)
                        txtEBCPDensity3.Text = gRealValStruc.RealVal(8)
                        txtEBCPDensity4.Text = gRealValStruc.RealVal(9)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                    Thread.Sleep(10)
                End If
            Case 30
                ShowTabPage(TabPage32)
                TabPage32.Text = mStrAll & " - Step 2  "
                If mWizardOffline = False Then

                End If
            Case 31
                ShowTabPage(TabPage33)
                TabPage33.Text = mStrAll & " - Step 3  "
                If mWizardOffline = False Then

                End If
            Case 32
                ShowTabPage(TabPage34)
                TabPage34.Text = mStrAll & " - Step 4  "
                If mWizardOffline = False Then

                End If

            Case 33
                ' STEP10NP writes the values from measurement step 1.
                GoTo STEP10NP
        End Select
        ' Exit Sub stops the cases from running into the STEP5NP code below. The STEP5NP,
        ' LEVELSETUP, STEP7NP and STEP8NP blocks each end with their own Exit Sub for the same
        ' reason.
        Exit Sub
' STEP5NP shows TabPage3 and commits the density or level type chosen on TabPage9. It is reached
' from Case 1, and from Case 7 for general gauges.
STEP5NP:
        ' TabPage3 is titled from mStrApp alone, because the section is chosen on this page.
        ShowTabPage(TabPage3)
        TabPage3.Text = mStrApp & " - Select Wizard Type        "
        If mWizardOffline = False Then
            Cursor = Cursors.WaitCursor
            ' 2031 is read again online, so the type written below follows the instrument's
            ' application register rather than gApplication.
            If MDINGN.ModbusRead(2031, 1, 3, gInttype, gSwapByte) Then
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If

            Cursor = Cursors.Default
            Thread.Sleep(10)
            ' Density type 0 writes one register; any other type also writes the oilfield unit as
            ' the second integer, at 2133.
            If gIntValStruc.IntVal(0) = 0 Then
                If cbxDensityType.SelectedIndex = 0 Then
                    gIntValStruc.IntVal(0) = cbxDensityType.SelectedIndex
                    If MDINGN.ModbusWrite(2132, 1, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                Else
                    gIntValStruc.IntVal(0) = cbxDensityType.SelectedIndex
                    gIntValStruc.IntVal(1) = cbxOilfieldUnit.SelectedIndex
                    If MDINGN.ModbusWrite(2132, 2, 16, gInttype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                End If
                Thread.Sleep(10)
                Cursor = Cursors.WaitCursor
                ' This commit covers only the density type write, and the oilfield unit when it
                ' was sent.
                MDINGN.WriteFlash()
                Cursor = Cursors.Default
            ElseIf gIntValStruc.IntVal(0) = 1 Then
                Thread.Sleep(10)
                gIntValStruc.IntVal(0) = cbxLevelType.SelectedIndex
                ' Only level type (2068) is written here; vapor compensation and cascade are
                ' written at finish as the three-register block.
                If MDINGN.ModbusWrite(2068, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                ' Only level type index 1 allows cascade; the other types also disable the second
                ' and third detector inputs.
                If cbxLevelType.SelectedIndex = 1 Then
                    cbxCascadeLevel.Enabled = True
                Else
                    cbxCascadeLevel.Enabled = False
                    cbxDetectorLengthUnit2.Enabled = False
                    cbxDetectorLengthUnit3.Enabled = False
                    txtDetectorLength2.Enabled = False
                    txtDetectorLength3.Enabled = False
                End If
                Thread.Sleep(10)
                Cursor = Cursors.WaitCursor
                MDINGN.WriteFlash()
                Cursor = Cursors.Default
            ElseIf gIntValStruc.IntVal(0) = 2 Then

            End If

        Else
            ' Offline nothing is read or written; only the title text is rebuilt.
            mStrAll = mStrApp & "-" & mStr
        End If

        Exit Sub
' STEP6DT, general step 5: reads the threshold and resistance values for the selected detector
' length and writes the projection polynomial from step 4. No Exit Sub precedes LEVELSETUP, so
' execution continues there.
STEP6DT:
        ' For any type other than NITUSPRO, STEP6DT shows nothing and execution goes straight to
        ' LEVELSETUP.
        If gApplication(gApp - 1) = NITUSPRO Then
            ShowTabPage(TabPage8)
            TabPage8.Text = mStrAll & " - Step 5  "
            If mWizardOffline = False Then
                Thread.Sleep(10)
                ' All four reads use the detector length index from step 1. With index 0 they read
                ' 50022, 50030, 50038 and 52201.
                If MDINGN.ModbusRead(50022 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                    txtAMPLowThreshold0.Text = gUIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(50030 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                    txtAMPHighThreshold0.Text = gUIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(50038 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                    txtAMPSumThreshold0.Text = gUIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(10)
                If MDINGN.ModbusRead(52201 + cbxDetectorLength.SelectedIndex * 2, 1, 3, gRealtype, gSwapByte) Then
                    txtResistanceRatio0.Text = gRealValStruc.RealVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Cursor = Cursors.Default
                Thread.Sleep(50)
                Cursor = Cursors.WaitCursor
                ' The polynomial order and the ten coefficients a0 to a9 go back to the registers
                ' read in Case 5.
                gUIntValStruc.IntVal(0) = CUInt(cbxProjectPolyOrder.SelectedIndex)
                If MDINGN.ModbusWrite(50114, 1, 16, gUInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(10)
                Err.Clear()
                gRealValStruc.RealVal(0) = CSng(txtDetectorCoeffa0.Text)
                gRealValStruc.RealVal(1) = CSng(txtDetectorCoeffa1.Text)
                gRealValStruc.RealVal(2) = CSng(txtDetectorCoeffa2.Text)
                gRealValStruc.RealVal(3) = CSng(txtDetectorCoeffa3.Text)
                gRealValStruc.RealVal(4) = CSng(txtDetectorCoeffa4.Text)
                gRealValStruc.RealVal(5) = CSng(txtDetectorCoeffa5.Text)
                gRealValStruc.RealVal(6) = CSng(txtDetectorCoeffa6.Text)
                gRealValStruc.RealVal(7) = CSng(txtDetectorCoeffa7.Text)
                gRealValStruc.RealVal(8) = CSng(txtDetectorCoeffa8.Text)
                gRealValStruc.RealVal(9) = CSng(txtDetectorCoeffa9.Text)
                If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52377, 10, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(50)
                Cursor = Cursors.WaitCursor
                ' WriteFlash runs here only after the order and all ten coefficients were
                ' accepted.
                MDINGN.WriteFlash()
                Cursor = Cursors.Default
            End If
        End If
' LEVELSETUP: a level gauge reads vapor compensation (2069, the second register of the 2068 block)
' and commits. Other types commit, and density with material type 1 also reloads the solids
' polynomial.
LEVELSETUP:
        If gApplication(gApp - 1) = LEVEL Then
            If mWizardOffline = False Then
                Thread.Sleep(10)
                If MDINGN.ModbusRead(2069, 1, 3, gInttype, gSwapByte) Then
                    cbxVaporComp.SelectedIndex = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                ' For level this commit covers the unit and span writes that Case 5 made before
                ' jumping here.
                MDINGN.WriteFlash()
                Cursor = Cursors.Default
            End If
        Else
            If mWizardOffline = False Then
                Cursor = Cursors.WaitCursor
                Cursor = Cursors.Default

                Cursor = Cursors.WaitCursor
                ' For density this commit covers the primary, unit, solids type and txtPipeID
                ' writes that Case 5 made before jumping here.
                MDINGN.WriteFlash()
                ' Material type index 1 is the same value that makes Case 5 show density step 4 on
                ' TabPage8.
                If cbxMaterialType.SelectedIndex = 1 Then
                    ' The 4149 read comes only after WriteFlash and this 5 s pause, so the boxes
                    ' show the values present after the commit.
                    Thread.Sleep(5000)
                    If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) Then
                        txtSolPolyA.Text = gRealValStruc.RealVal(0)
                        txtSolPolyB.Text = gRealValStruc.RealVal(1)
                        txtSolPolyC.Text = gRealValStruc.RealVal(2)
                        txtSolPolyD.Text = gRealValStruc.RealVal(3)
                    Else
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default
                End If
                Cursor = Cursors.Default
            End If
        End If
        Exit Sub
' STEP7NP, calibration step 2: density and level write the method and cycle time from step 1,
' reload the unit settings and calibration points, and commit. General only reads its calibration
' setup.
STEP7NP:
        ' TabPage18 is shown before the type check, so general gauges see it too, retitled as step
        ' 1 below.
        ShowTabPage(TabPage18)
        TabPage18.Text = mStrAll & " - Step 2  "
        If mWizardOffline = False Then
            Cursor = Cursors.WaitCursor
            If gApplication(gApp - 1) <> NITUSPRO Then
                ''----------------------CAL-----------------------------------
                gIntValStruc.IntVal(0) = cbxCALMethod.SelectedIndex
                Err.Clear()
                gIntValStruc.IntVal(1) = CInt(txtCycleTimeCAL.Text)
                ' Method and cycle time are two consecutive integers at 2201, the pair read in
                ' Case 15.
                If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2201, 2, 16, gInttype, gSwapByte) = False Then
                    Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(50)
                Cursor = Cursors.WaitCursor
                ' The primary measurement and density unit are read again, so the calibration unit
                ' label below reflects the instrument's settings.
                If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
                    cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                ' This replaces the "CAL Density" or "CAL Level" text that Case 7 set.
                lblCALValue.Text = "CAL Value"
                Thread.Sleep(50)
                If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                If Variables.STD_CAL_InUSU = False Then
                    lblWizCALDenUnit.Text = ("g/cc")
                Else
                    If Not (cbxDensityUnit.Enabled) Then
                        lblWizCALDenUnit.Text = (cbxPrimary.Text)
                    Else
                        lblWizCALDenUnit.Text = (cbxDensityUnit.Text)
                    End If
                End If
                ReadPoint()
                Thread.Sleep(50)

                Cursor = Cursors.Default

                Cursor = Cursors.WaitCursor
                ' This commit covers the method and cycle time written at the start of this block.
                MDINGN.WriteFlash()
                Cursor = Cursors.Default
            Else
                TabPage18.Text = mStrAll & " - Step 1  "
                ' General gauges read their calibration setup here and write nothing.
                ReadCALSetup()
                Thread.Sleep(10)


            End If
            Cursor = Cursors.Default
        End If
        Exit Sub
' STEP8NP, calibration step 4: reads the ten breakpoints and their counts; the polynomial points
' are written only when the method text is "Polynomial".
STEP8NP:
        ' STEP8NP is reached from Case 18 for density and level, and from Case 17 for general
        ' gauges.
        ShowTabPage(TabPage20)
        TabPage20.Text = mStrAll & " - Step 4  "
        If mWizardOffline = False Then
            Cursor = Cursors.WaitCursor
            If gApplication(gApp - 1) <> NITUSPRO Then
                ' Twenty reals from 4295 alternate value and STD ratio, so breakpoint n uses
                ' RealVal(2n - 2) and RealVal(2n - 1); breakpoint 10 uses 18 and 19.
                If MDINGN.ModbusRead(4295, 20, 3, gRealtype, gSwapByte) Then
                    txtCALB1.Text = gRealValStruc.RealVal(0)
                    txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
                    txtCALB2.Text = gRealValStruc.RealVal(2)
                    txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
                    txtCALB3.Text = gRealValStruc.RealVal(4)
                    txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
                    txtCALB4.Text = gRealValStruc.RealVal(6)
                    txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)
                    txtCALB5.Text = gRealValStruc.RealVal(8)
                    txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
                    txtCALB6.Text = gRealValStruc.RealVal(10)
                    txtCALSTDRatioB6.Text = gRealValStruc.RealVal(11)
                    txtCALB7.Text = gRealValStruc.RealVal(12)
                    txtCALSTDRatioB7.Text = gRealValStruc.RealVal(13)
                    txtCALB8.Text = gRealValStruc.RealVal(14)
                    txtCALSTDRatioB8.Text = gRealValStruc.RealVal(15)
                    txtCALB9.Text = gRealValStruc.RealVal(16)
                    txtCALSTDRatioB9.Text = gRealValStruc.RealVal(17)
                    txtCALB10.Text = gRealValStruc.RealVal(18)
                    txtCALSTDRatioB10.Text = gRealValStruc.RealVal(19)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Thread.Sleep(10)

                ' Ten counts from 4471, one real per breakpoint, fill txtCountB1 to txtCountB10 in
                ' breakpoint order.
                If MDINGN.ModbusRead(4471, 10, 3, gRealtype, gSwapByte) Then
                    txtCountB1.Text = gRealValStruc.RealVal(0)
                    txtCountB2.Text = gRealValStruc.RealVal(1)
                    txtCountB3.Text = gRealValStruc.RealVal(2)
                    txtCountB4.Text = gRealValStruc.RealVal(3)
                    txtCountB5.Text = gRealValStruc.RealVal(4)
                    txtCountB6.Text = gRealValStruc.RealVal(5)
                    txtCountB7.Text = gRealValStruc.RealVal(6)
                    txtCountB8.Text = gRealValStruc.RealVal(7)
                    txtCountB9.Text = gRealValStruc.RealVal(8)
                    txtCountB10.Text = gRealValStruc.RealVal(9)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Cursor = Cursors.Default : Exit Sub
                End If
                Cursor = Cursors.Default

                Thread.Sleep(10)
                ' The test is on the item text added in Case 7, so renaming "Polynomial" there
                ' also stops this write and its WriteFlash.
                If cbxCALMethod.Text = "Polynomial" Then
                    Cursor = Cursors.WaitCursor
                    Err.Clear()
                    gRealValStruc.RealVal(0) = CSng(txtCALDensityP1.Text)
                    gRealValStruc.RealVal(1) = CSng(txtCALSTDRatioP1.Text)
                    gRealValStruc.RealVal(2) = CSng(txtCountP1.Text)
                    gRealValStruc.RealVal(3) = CSng(txtCALDensityP2.Text)
                    gRealValStruc.RealVal(4) = CSng(txtCALSTDRatioP2.Text)
                    gRealValStruc.RealVal(5) = CSng(txtCountP2.Text)
                    gRealValStruc.RealVal(6) = CSng(txtDensitySlope.Text)
                    Cursor = Cursors.WaitCursor
                    ' Seven reals from 4281: two points of value, STD ratio and count, then the
                    ' slope.
                    If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 7, 16, gRealtype, gSwapByte) = False Then
                        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                        Cursor = Cursors.Default : Exit Sub
                    End If
                    Cursor = Cursors.Default


                    Cursor = Cursors.WaitCursor
                    ' WriteFlash runs only for the polynomial method. With the breakpoint table
                    ' method this block reads the points and commits nothing.
                    MDINGN.WriteFlash()
                    Cursor = Cursors.Default
                End If
            Else
                TabPage20.Text = mStrAll & " - Step 2  "
                ' General gauges refresh their second grid here and stay on TabPage20, retitled as
                ' step 2.
                RefreshDG2()
            End If
        End If
        Exit Sub
' STEP10NP, measurement step 5: labels the rag layer units from the density unit, then writes
' everything read in Case 29 (decimal places, measurement and elevation types, the ten reals) and
' commits.
STEP10NP:
        ShowTabPage(TabPage35)
        TabPage35.Text = mStrAll & " - Step 5  "

        If mWizardOffline = False Then
            Cursor = Cursors.WaitCursor
            Thread.Sleep(10)
            ' The density unit is read first, so the rag layer labels below use the unit set on
            ' the instrument.
            If MDINGN.ModbusRead(50104, 1, 3, gInttype, gSwapByte) Then

                cbxDensityUnitNP.SelectedIndex = gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If
            Cursor = Cursors.Default
            lblUnit1A1.Text = "Min Rag Layer Density (" & cbxDensityUnitNP.Text & ")"
            lblUnit2A1.Text = "Max Rag Layer Density (" & cbxDensityUnitNP.Text & ")"
            Thread.Sleep(50)
            Cursor = Cursors.WaitCursor
            ' The decimal places go back as four integers from 2051, the block read in Case 29.
            Err.Clear()
            ' Non-numeric text in any of the four boxes stops the 2051 block write. CInt rounds a
            ' fractional entry before it is sent.
            gIntValStruc.IntVal(0) = CInt(txtDecimalPlace1.Text)
            gIntValStruc.IntVal(1) = CInt(txtDecimalPlace2.Text)
            gIntValStruc.IntVal(2) = CInt(txtDecimalPlace3.Text)
            gIntValStruc.IntVal(3) = CInt(txtDecimalPlace4.Text)
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If
            Thread.Sleep(10)

            ' The last item of each measurement type combo is sent as 255, the inverse of the
            ' mapping in Case 29.
            If cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1 Then
                gIntValStruc.IntVal(0) = 255
            Else
                gIntValStruc.IntVal(0) = cbxMeasurementType1.SelectedIndex
            End If
            If cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1 Then
                gIntValStruc.IntVal(1) = 255
            Else
                gIntValStruc.IntVal(1) = cbxMeasurementType2.SelectedIndex
            End If
            If cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1 Then
                gIntValStruc.IntVal(2) = 255
            Else
                gIntValStruc.IntVal(2) = cbxMeasurementType3.SelectedIndex
            End If
            If cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1 Then
                gIntValStruc.IntVal(3) = 255
            Else
                gIntValStruc.IntVal(3) = cbxMeasurementType4.SelectedIndex
            End If
            If MDINGN.ModbusWrite(50109, 4, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If
            Thread.Sleep(10)
            gIntValStruc.IntVal(0) = cbxElevationBasedType1.SelectedIndex
            gIntValStruc.IntVal(1) = cbxElevationBasedType2.SelectedIndex
            gIntValStruc.IntVal(2) = cbxElevationBasedType3.SelectedIndex
            gIntValStruc.IntVal(3) = cbxElevationBasedType4.SelectedIndex
            If MDINGN.ModbusWrite(50115, 4, 16, gInttype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If
            Thread.Sleep(10)
            Err.Clear()
            gRealValStruc.RealVal(0) = CSng(txtMinRagLayerDensityNP.Text)
            gRealValStruc.RealVal(1) = CSng(txtMaxRagLayerDensityNP.Text)
            gRealValStruc.RealVal(2) = CSng(txtDBCPElevation1.Text)
            gRealValStruc.RealVal(3) = CSng(txtDBCPElevation2.Text)
            gRealValStruc.RealVal(4) = CSng(txtDBCPElevation3.Text)
            gRealValStruc.RealVal(5) = CSng(txtDBCPElevation4.Text)
            gRealValStruc.RealVal(6) = CSng(txtEBCPDensity1.Text)
            gRealValStruc.RealVal(7) = CSng(txtEBCPDensity2.Text)
            gRealValStruc.RealVal(8) = CSng(txtEBCPDensity3.Text)
            gRealValStruc.RealVal(9) = CSng(txtEBCPDensity4.Text)
            If Err.Number <> 0 OrElse MDINGN.ModbusWrite(52357, 10, 16, gRealtype, gSwapByte) = False Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Cursor = Cursors.Default : Exit Sub
            End If
            ' The cursor is reset only after all three blocks were sent, ahead of the final
            ' commit.
            Cursor = Cursors.Default

            Cursor = Cursors.Default
            Thread.Sleep(10)
            Cursor = Cursors.WaitCursor
            MDINGN.WriteFlash()
            Cursor = Cursors.Default
        End If

    End Sub
#End Region
End Class
