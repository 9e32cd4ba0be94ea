' Handles the wizard form's control events: offline mode, calibration method and equation choices,
' material and unit selection, and the calibration accept, reject and refresh buttons. Selection
' handlers only enable, disable or relabel controls, and record the chosen measurement type and
' unit in the per-application arrays indexed by gApp - 1. The calibration handlers first pass
' MDINGN.CheckEngPassword, then exchange values through MDINGN.ModbusWrite and MDINGN.ModbusRead.
' In each case a value is placed in the shared gIntValStruc or gRealValStruc buffer before a
' write, and taken from gRealValStruc, gUIntValStruc or gUnsignLongValStruc after a read. Which
' addresses are used depends on whether gApplication(gApp - 1) equals NITUSPRO.
Imports System
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic
Imports ZENBEZO.GlobalVar

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the three transfer buttons to match the offline box and changes the tooltip on btnNext.
    ''' chkOffline_CheckedChanged sets btnUpload and btnDownLoad the same way, so both handlers
    ''' agree on them.
    ''' </summary>
    Private Sub chkOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOffline.Click
        If chkOffline.Checked Then
            btnSaveAndDownload.Enabled = False
            btnUpload.Enabled = False
            btnDownLoad.Enabled = False
            MDINGN.ToolTip1.SetToolTip(btnNext, "Click here go to next page")
        Else
            btnSaveAndDownload.Enabled = True
            btnUpload.Enabled = True
            MDINGN.ToolTip1.SetToolTip(btnNext, "Click here to Submit the data change then next page")
            btnDownLoad.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Saves through btnSaveFile_Click and then downloads through btnDownLoad_Click, but only after
    ''' the engineering password check passes. errMsg is read after the save; when it is True, the
    ''' download is skipped and a failure message is shown. Under On Error Resume Next, a run-time
    ''' error in either step does not stop the handler.
    ''' </summary>
    Private Sub btnSaveAndDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAndDownload.Click
        Dim sfd As New SaveFileDialog
        On Error Resume Next

        If MDINGN.CheckEngPassword = False Then Exit Sub
        Thread.Sleep(100)
        btnSaveFile_Click(sender, e)
        If errMsg = True Then
            MsgBox("Upload Fail, Try again!!!")
            Exit Sub
        End If

        Call btnDownLoad_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Only the "User defined" choice lets the user edit the three coefficients A to C of the
    ''' second equation. Any other text, including an empty one, disables them and their labels.
    ''' </summary>
    Private Sub cboPolyeq2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPolyeq2.SelectedIndexChanged
        Dim mEquation As String
        mEquation = cboPolyeq2.Text
        Select Case mEquation
            Case "User defined"
                txtCoefAeq2.Enabled = True
                txtCoefBeq2.Enabled = True
                txtCoefCeq2.Enabled = True
                lblCoefAeq2.Enabled = True
                lblCoefBeq2.Enabled = True
                lblCoefCeq2.Enabled = True
            Case Else
                txtCoefAeq2.Enabled = False
                txtCoefBeq2.Enabled = False
                txtCoefCeq2.Enabled = False
                lblCoefAeq2.Enabled = False
                lblCoefBeq2.Enabled = False
                lblCoefCeq2.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Both break tables stay visible whatever method is chosen; the choice only decides which side
    ''' accepts input. "Polynomial" enables panPoly and locks the tables, and any other text does
    ''' the reverse. btnAcceptCAL_Click applies the same split.
    ''' </summary>
    Private Sub cbxCALMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCALMethod.SelectedIndexChanged
        PanBreakTable1.Visible = True
        PanBreakTable2.Visible = True
        If cbxCALMethod.Text = "Polynomial" Then
            panPoly.Enabled = True
            PanBreakTable1.Enabled = False
            PanBreakTable2.Enabled = False
        Else
            panPoly.Enabled = False
            PanBreakTable1.Enabled = True
            PanBreakTable2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sets mWizardOffline and the device-facing buttons. Going offline disables every start,
    ''' abort, accept, reject, refresh, upload and download button. Going online re-enables the
    ''' start, refresh and transfer buttons and sets btnAccept and btnReject to disabled. It leaves
    ''' btnAcceptCAL, btnRejectCAL and both abort buttons as they were.
    ''' </summary>
    Private Sub chkOffline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOffline.CheckedChanged

        If chkOffline.Checked Then
            mWizardOffline = True
            btnAccept.Enabled = False
            btnReject.Enabled = False
            btnStartSTD.Enabled = False
            btnAbortSTD.Enabled = False


            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = False
            btnAbortCAL.Enabled = False

            btnRefreshPOL.Enabled = False
            btnRefreshB1.Enabled = False
            btnRefreshB2.Enabled = False

            btnUpload.Enabled = False
            btnDownLoad.Enabled = False


        Else
            mWizardOffline = False
            btnAccept.Enabled = False
            btnReject.Enabled = False

            btnStartSTD.Enabled = True

            btnStartCAL.Enabled = True
            btnRefreshPOL.Enabled = True
            btnRefreshB1.Enabled = True
            btnRefreshB2.Enabled = True

            btnUpload.Enabled = True
            btnDownLoad.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Rejects the current calibration point by writing 2 where btnAcceptCAL_Click writes 1.
    ''' gRefresh is saved and cleared first, and it is restored only when the password check fails,
    ''' so after a completed run it stays False. On a successful write, the navigation and
    ''' calibration buttons return to the state that allows a new start.
    ''' </summary>
    Private Sub btnRejectCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejectCAL.Click
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)
        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub

        Thread.Sleep(100)
        ' The value is put in gIntValStruc before either write below, since the writes take it
        ' from there.
        gIntValStruc.IntVal(0) = 2

        ' For any application other than NITUSPRO, the reject is written to 2205 and the handler
        ' ends without polling status. NITUSPRO uses 50241 and then reads the status at 50236.
        If gApplication(gApp - 1) <> NITUSPRO Then
            If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) Then
                btnNext.Enabled = True
                btnBack.Enabled = True
                btnSkip.Enabled = False

                btnAcceptCAL.Enabled = False
                btnRejectCAL.Enabled = False
                btnStartCAL.Enabled = True
                btnAbortCAL.Enabled = False
            Else
                ' A failed write only beeps and resets the cursor; the buttons are left unchanged,
                ' so the user can press Reject again.
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Exit Sub

        End If


        If MDINGN.ModbusWrite(50241, 1, 16, gInttype, gSwapByte) Then
            btnNext.Enabled = True
            btnBack.Enabled = True
            btnSkip.Enabled = False

            btnAcceptCAL.Enabled = False
            btnRejectCAL.Enabled = False
            btnStartCAL.Enabled = True
            btnAbortCAL.Enabled = False
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
' Polls the status after a one-second wait. On a good read, values 1 to 4 select the status text
' and anything else shows "Idle". On a failed read mTryOut is raised; at 3 it is cleared and the
' handler gives up, otherwise it waits and reads again. Example: starting from 0, three failed
' reads in a row take mTryOut to 1, 2 and 3, and the third ends the handler.
Re_Read:
        Thread.Sleep(1000)
        Me.Cursor = Cursors.Default
        If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) Then

            Select Case gUIntValStruc.IntVal(0)
                Case 1
                    lblStatus.Text = "Idle"
                Case 2
                    lblStatus.Text = "Calibration Request Received"
                Case 3
                    lblStatus.Text = "Calibartion  Started."
                Case 4
                    lblStatus.Text = "Calibration Data Ready"
                Case Else
                    lblStatus.Text = "Idle"
            End Select
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            mTryOut = mTryOut + 1
            If mTryOut = 3 Then

                mTryOut = 0
                Exit Sub
            End If
            GoTo Re_Read

        End If
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub PanBreakTable1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    ''' <summary>
    ''' Accepts the current calibration point, with the same gRefresh handling and password gate as
    ''' btnRejectCAL_Click. For non-NITUSPRO applications the point is written as polynomial data or
    ''' as a break-table entry, then 1 is written to 2205. For NITUSPRO, 1 is written to 50241, the
    ''' status is polled, and the point's count and data are read back. Both paths end with
    ''' MDINGN.WriteFlash, which is skipped whenever an earlier step exits.
    ''' </summary>
    Private Sub btnAcceptCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptCAL.Click
        Dim i As Integer
        Dim mPoint As String
        ' With On Error Resume Next, a CSng failure on blank or non-numeric text skips only that
        ' assignment; the write that would send it is then not made.
        On Error Resume Next
        Dim tempRefresh As Boolean = gRefresh
        gRefresh = False
        Thread.Sleep(100)

        If MDINGN.CheckEngPassword = False Then gRefresh = tempRefresh : Exit Sub
        Thread.Sleep(100)
        gRefresh = False
        If gApplication(gApp - 1) <> NITUSPRO Then
            ' gCALPoint counts accepted points across calls; it is shared state and this handler
            ' never resets it.
            gCALPoint = gCALPoint + 1
            If cbxCALMethod.Text = "Polynomial" Then
                panPoly.Enabled = True
                PanBreakTable1.Enabled = False
                PanBreakTable2.Enabled = False

                ' The polynomial branch keeps the counter at 2 or below. Example: from 0 it
                ' becomes 1 and 1 is added to cbxCALPoint, and from 1 it becomes 2 and 2 is added.
                ' From 2 it becomes 3, is set back to 2, and nothing is added.
                If gCALPoint >= 3 Then
                    gCALPoint = 2
                Else
                    cbxCALPoint.Items.Add(gCALPoint)
                End If
                ' The selected point (SelectedIndex + 1) picks which slot receives the latest
                ' ratio, density and averaged count. With nothing selected the index is -1, the
                ' case value is 0, and neither slot changes.
                Select Case (cbxCALPoint.SelectedIndex + 1)
                    Case 1
                        txtCALSTDRatioP1.Text = txtCALSTDRatioLatest.Text
                        txtCALDensityP1.Text = txtCALDensity.Text
                        txtCountP1.Text = txtDetAVGCountCAL.Text
                    Case 2
                        txtCALSTDRatioP2.Text = txtCALSTDRatioLatest.Text
                        txtCALDensityP2.Text = txtCALDensity.Text
                        txtCountP2.Text = txtDetAVGCountCAL.Text
                End Select

                Me.Cursor = Cursors.WaitCursor
                ' All six values of both slots go out in one write to 4281, ordered density,
                ' ratio, count for point 1 and then for point 2. btnRefreshPOL_Click reads the
                ' same block back, plus a seventh value for the slope. Err is cleared first, so
                ' the check below reports only a conversion failure from these lines.
                Err.Clear()
                gRealValStruc.RealVal(0) = CSng(txtCALDensityP1.Text)
                gRealValStruc.RealVal(1) = CSng(txtCALSTDRatioP1.Text)
                gRealValStruc.RealVal(2) = CSng(txtCountP1.Text)
                gRealValStruc.RealVal(3) = CSng(txtCALDensityP2.Text)
                gRealValStruc.RealVal(4) = CSng(txtCALSTDRatioP2.Text)
                gRealValStruc.RealVal(5) = CSng(txtCountP2.Text)
                Me.Cursor = Cursors.WaitCursor

                ' OrElse skips the write when any conversion failed, so a partly filled buffer is
                ' not sent.
                If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4281, 6, 16, gRealtype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

            Else

                panPoly.Enabled = False

                PanBreakTable1.Enabled = True
                PanBreakTable2.Enabled = True

                ' The current text is saved before the list is cleared and put back afterwards.
                ' The rebuilt list has gCALPoint + 1 entries numbered from 1; for example,
                ' gCALPoint 3 gives 1, 2, 3, 4.
                mPoint = cbxCALPoint.Text
                cbxCALPoint.Items.Clear()
                For i = 0 To gCALPoint
                    cbxCALPoint.Items.Add(i + 1)

                Next
                cbxCALPoint.Text = mPoint
                Thread.Sleep(10)
                ' The chosen point number is written to 2207 before its density and count are
                ' written to 4277, so the point index goes out first.
                gIntValStruc.IntVal(0) = CInt(cbxCALPoint.Text)

                If MDINGN.ModbusWrite(2207, 1, 16, gInttype, gSwapByte) = False Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Thread.Sleep(10)
                Me.Cursor = Cursors.WaitCursor
                ' Same conversion guard as in the polynomial branch: a blank or non-numeric
                ' density or count stops the handler before the write.
                Err.Clear()
                gRealValStruc.RealVal(0) = CSng(txtCALDensity.Text)
                gRealValStruc.RealVal(1) = CSng(txtDetAVGCountCAL.Text)

                If Err.Number <> 0 OrElse MDINGN.ModbusWrite(4277, 2, 16, gRealtype, gSwapByte) = False Then
                    Me.Cursor = Cursors.WaitCursor
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default
            End If

            Thread.Sleep(100)
            ' Writing 1 to 2205 comes after the data writes; if any of them failed, the handler
            ' has already exited and this accept is not sent.
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(2205, 1, 16, gInttype, gSwapByte) Then
                btnNext.Enabled = True
                btnBack.Enabled = True
                btnSkip.Enabled = False

                btnAcceptCAL.Enabled = False
                btnRejectCAL.Enabled = False
                btnStartCAL.Enabled = True
                btnAbortCAL.Enabled = False
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        Else

            ' In NITUSPRO mode the accept is sent first and the data are read back afterwards, the
            ' reverse of the order used for other applications.
            gIntValStruc.IntVal(0) = 1
            If MDINGN.ModbusWrite(50241, 1, 16, gInttype, gSwapByte) Then
                btnNext.Enabled = True
                btnBack.Enabled = True
                btnSkip.Enabled = False

                btnAcceptCAL.Enabled = False
                btnRejectCAL.Enabled = False
                btnStartCAL.Enabled = True
                btnAbortCAL.Enabled = False
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The list is reset to exactly "1" and "2", and the previous selection is put back.
            mPoint = cbxCALPoint.Text
            cbxCALPoint.Items.Clear()
            cbxCALPoint.Items.Add("1")
            cbxCALPoint.Items.Add("2")
            cbxCALPoint.Text = mPoint



' Same status poll and retry limit as in btnRejectCAL_Click.
Re_Read:
            Thread.Sleep(1000)
            Me.Cursor = Cursors.Default
            If MDINGN.ModbusRead(50236, 1, 3, gUInttype, gSwapByte) Then

                Select Case gUIntValStruc.IntVal(0)
                    Case 1
                        lblStatus.Text = "Idle"
                    Case 2
                        lblStatus.Text = "Calibration Request Received"
                    Case 3
                        lblStatus.Text = "Calibartion  Started."
                    Case 4
                        lblStatus.Text = "Calibration Data Ready"
                    Case Else
                        lblStatus.Text = "Idle"
                End Select
            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                mTryOut = mTryOut + 1
                If mTryOut = 3 Then

                    mTryOut = 0
                    Exit Sub
                End If
                GoTo Re_Read

            End If

            Thread.Sleep(10)

            ' The selected point chooses which count is read into txtDetAVGCountCAL and which
            ' block ReadCALDT reads. Point 1 uses 54083 and 50246, and point 2 uses 55623 and
            ' 50252; any other text reads nothing. A failed count read beeps and raises gTryOut.
            ' Below 4 the handler still goes on to ReadCALDT, and at 4 gTryOut is cleared and the
            ' handler exits before WriteFlash.
            If cbxCALPoint.Text = "1" Then

                If MDINGN.ModbusRead(54083, 1, 3, gULongType, gSwapByte) Then
                    txtDetAVGCountCAL.Text = CStr(gUnsignLongValStruc.LongVal(0))
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut = gTryOut + 1
                    If gTryOut >= 4 Then

                        gTryOut = 0
                        Exit Sub
                    End If
                End If
                ReadCALDT(50246)

            ElseIf cbxCALPoint.Text = "2" Then
                If MDINGN.ModbusRead(55623, 1, 3, gULongType, gSwapByte) Then
                    txtDetAVGCountCAL.Text = CStr(gUnsignLongValStruc.LongVal(0))
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                    Me.Cursor = Cursors.Default
                    gTryOut = gTryOut + 1
                    If gTryOut >= 4 Then

                        gTryOut = 0
                        Exit Sub
                    End If
                End If
                ReadCALDT(50252)
            End If


            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.WaitCursor
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Decides whether the density unit box applies to the chosen primary measurement. It then
    ''' stores the measurement type and unit text for the current application in gM1type1, gM1Unit1
    ''' and gMeasurementUnit1. It returns at once while gTabpage is 0, leaving those arrays
    ''' unchanged.
    ''' </summary>
    Private Sub cbxPrimary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPrimary.SelectedIndexChanged
        If gTabpage = 0 Then Exit Sub
        ' For other materials, indexes 0 to 3 (Density and the content and ratio entries) use a
        ' density unit and the percentage entries do not. Solution's entry at index 8, Bulk
        ' Density, also uses one. For Single Phase, both entries, Density and Bulk Density, use
        ' it.
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxPrimary.SelectedIndex <= 3 Then
                cbxDensityUnit.Enabled = True
                lblDensutyUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensutyUnit.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxPrimary.SelectedIndex = 8 Then
                cbxDensityUnit.Enabled = True
                lblDensutyUnit.Enabled = True
            End If
        Else
            If cbxPrimary.SelectedIndex = 0 Or cbxPrimary.SelectedIndex = 1 Then
                cbxDensityUnit.Enabled = True
                lblDensutyUnit.Enabled = True
            Else
                cbxDensityUnit.Enabled = False
                lblDensutyUnit.Enabled = False
            End If
        End If

        If cbxDensityUnit.Enabled = True Then
            lblDensityUnit1.Text = cbxDensityUnit.Text
            lblDensityUnit2.Text = cbxDensityUnit.Text
            gM1type1(gApp - 1) = cbxPrimary.Text
            gM1Unit1(gApp - 1) = lblDensityUnit1.Text

        Else
            ' Without a density unit, the label starts as the primary text and is replaced by a
            ' rate unit built from the flow or mass boxes when the text matches. Example: with
            ' cbxMassVolumeUnit showing "kg" and cbxMassTimeUnit showing "h", a primary containing
            ' "Mass" gives "kg/h". When several patterns match, the last one wins. The Bulk Solids
            ' Flow pattern has no wildcard, so only that exact text matches.
            lblDensityUnit1.Text = cbxPrimary.Text
            If cbxPrimary.Text Like "*Volume*" Then lblDensityUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            If cbxPrimary.Text Like "*Mass*" Then lblDensityUnit1.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            If cbxPrimary.Text Like "Bulk Solids Flow" Then lblDensityUnit1.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text

            gM1type1(gApp - 1) = cbxPrimary.Text
            gM1Unit1(gApp - 1) = lblDensityUnit1.Text
            lblDensityUnit2.Text = lblDensityUnit1.Text
        End If
        ' gMeasurementUnit1 receives the label text in both branches.
        gMeasurementUnit1(gApp - 1) = lblDensityUnit1.Text
    End Sub

    ''' <summary>
    ''' Relabels and enables the gravity and attenuation fields for the chosen material, and refills
    ''' cbxPrimary with that material's measurement list, setting its text back to "Density". The
    ''' order of each list matters, because cbxPrimary_SelectedIndexChanged decides the density unit
    ''' by index. Slurry and Emulsion also make the gravity fields visible, while Solution and
    ''' Single Phase leave visibility as it was. An unmatched text changes nothing.
    ''' </summary>
    Private Sub cbxMaterialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialType.SelectedIndexChanged
        Select Case cbxMaterialType.Text
            Case "Slurry"
                txtCarrierGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True

                txtCarrierGravity.Visible = True
                txtSolidGravity.Visible = True
                lblCarrierGravity.Visible = True
                lblSolidGravity.Visible = True
                lblCarrierGravity.Text = "Carrier Density(g/cc)"
                lblSolidGravity.Text = "Solid Density(g/cc)"
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solid Attenuation(cm2/g)"

                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True



                lblSolType.Enabled = False
                cbxSolType.Enabled = False

                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solids content/vol")
                cbxPrimary.Items.Add("Carrier content/vol")
                cbxPrimary.Items.Add("Solids/carrier")
                cbxPrimary.Items.Add("% by weight solids")
                cbxPrimary.Items.Add("% by weight carrier")
                cbxPrimary.Items.Add("% by volume solids")
                cbxPrimary.Items.Add("% by volume carrier")
                cbxPrimary.Text = "Density"

            Case "Solution"
                txtCarrierGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True

                lblCarrierGravity.Text = "Solvent Density(g/cc)"
                lblSolidGravity.Text = "Solute Density(g/cc)"
                lblCarrierMAC.Text = "Solvent Attenuation(cm2/g)"
                lblSolidMAC.Text = "Solute Attenuation(cm2/g)"
                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True

                ' Solution is the only material that enables the solution-type box.
                lblSolType.Enabled = True
                cbxSolType.Enabled = True

                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Solute content/vol")
                cbxPrimary.Items.Add("Solvent content/vol")
                cbxPrimary.Items.Add("Solute/Solvent")
                cbxPrimary.Items.Add("% by weight Solute")
                cbxPrimary.Items.Add("% by weight Solvent")
                cbxPrimary.Items.Add("% by volume Solute")
                cbxPrimary.Items.Add("% by volume Solvent")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"
            ' Single Phase disables the second density and attenuation inputs; its
            ' second-component labels keep the texts left by the previous choice.
            Case "Single Phase"
                txtCarrierGravity.Enabled = True
                txtSolidGravity.Enabled = False
                lblCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = False
                lblCarrierGravity.Text = "Carrier Density(g/cc)"
                lblCarrierMAC.Text = "Carrier Attenuation(cm2/g)"

                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = False
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = False


                lblSolType.Enabled = False
                cbxSolType.Enabled = False

                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")

                cbxPrimary.Text = "Density"

            Case "Emulsion"
                txtCarrierGravity.Visible = True
                txtCarrierGravity.Enabled = True
                txtSolidGravity.Enabled = True
                lblCarrierGravity.Enabled = True
                lblSolidGravity.Enabled = True

                txtSolidGravity.Visible = True
                lblCarrierGravity.Visible = True
                lblSolidGravity.Visible = True
                lblCarrierGravity.Text = "Fluid1 Density(g/cc)"
                lblSolidGravity.Text = "Fluid2 Density(g/cc)"
                lblCarrierMAC.Text = "Fluid1 Attenuation(cm2/g)"
                lblSolidMAC.Text = "Fluid2 Attenuation(cm2/g)"

                txtCarrierMAC.Enabled = True
                txtSolidMAC.Enabled = True
                lblCarrierMAC.Enabled = True
                lblSolidMAC.Enabled = True
                lblSolType.Enabled = False
                cbxSolType.Enabled = False

                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Fluid 2 Content/vol")
                cbxPrimary.Items.Add("Fluid 1 Content /vol")
                cbxPrimary.Items.Add("Fluid2/Fluid1")
                cbxPrimary.Items.Add("% by weight Fluid 2")
                cbxPrimary.Items.Add("% by weight Fluid 1")
                cbxPrimary.Items.Add("% by volume Fluid 2")
                cbxPrimary.Items.Add("% by volume Fluid 1")
                cbxPrimary.Text = "Density"

        End Select

    End Sub

    ''' <summary>
    ''' Copies the chosen unit into both labels; the stored unit arrays are set only in
    ''' cbxPrimary_SelectedIndexChanged.
    ''' </summary>
    Private Sub cbxDensutyUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDensityUnit.SelectedIndexChanged

        lblDensityUnit1.Text = cbxDensityUnit.Text
        lblDensityUnit2.Text = cbxDensityUnit.Text

    End Sub

    ''' <summary>
    ''' Same rule as cboPolyeq2_SelectedIndexChanged, but the first equation has four coefficients,
    ''' A to D.
    ''' </summary>
    Private Sub cboPolyeq1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPolyeq1.SelectedIndexChanged
        Dim mEquation As String

        mEquation = cboPolyeq1.Text
        Select Case mEquation
            Case "User defined"
                txtCoefAeq1.Enabled = True
                txtCoefBeq1.Enabled = True
                txtCoefCeq1.Enabled = True
                txtCoefDeq1.Enabled = True
                lblCoefAeq1.Enabled = True
                lblCoefBeq1.Enabled = True
                lblCoefCeq1.Enabled = True
                lblCoefDeq1.Enabled = True
            Case Else
                txtCoefAeq1.Enabled = False
                txtCoefBeq1.Enabled = False
                txtCoefCeq1.Enabled = False
                txtCoefDeq1.Enabled = False
                lblCoefAeq1.Enabled = False
                lblCoefBeq1.Enabled = False
                lblCoefCeq1.Enabled = False
                lblCoefDeq1.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' After a Yes answer, reads seven values from 4281 and shows them: the two points' density,
    ''' ratio and count in the layout btnAcceptCAL_Click writes, then the slope. Each Single becomes
    ''' text by implicit conversion. A failed read beeps and leaves the boxes unchanged.
    ''' </summary>
    Private Sub btnRefreshPOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPOL.Click

        On Error Resume Next

        If MsgBox("Are you sure you want to override current data?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
            txtCALDensityP1.Text = gRealValStruc.RealVal(0)
            txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
            txtCountP1.Text = gRealValStruc.RealVal(2)
            txtCALDensityP2.Text = gRealValStruc.RealVal(3)
            txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
            txtCountP2.Text = gRealValStruc.RealVal(5)
            txtDensitySlope.Text = gRealValStruc.RealVal(6)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the break-table data through ReadBreakPoint; unlike btnRefreshPOL_Click, this
    ''' handler asks for no confirmation.
    ''' </summary>
    Private Sub btnRefreshB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshB1.Click

        ReadBreakPoint()
    End Sub

End Class
