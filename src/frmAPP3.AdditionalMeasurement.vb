' Lets the user view and change the setup of the additional measurement channels 2, 3 and 4
' through Modbus register blocks. Choosing a material type fills the three measurement lists with
' that material's choices. Refresh reads the material type, then the channel selections, decimal
' places and min/max spans from the device into the controls. Submit writes the selections,
' decimal places and spans back, then calls WriteFlash. Combo positions travel as plain indexes,
' with 255 standing for the last item, and FreahFlag stays True during a refresh so the
' per-channel handlers do nothing until a single ReadOtherUnit call at the end.
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the three measurement lists for the chosen material. It has no FreahFlag check, so
    ''' it also runs when ReadAdditionalMeas sets the material index from the device. That is why
    ''' the material must be loaded before the channel selections: a later rebuild would clear them.
    ''' </summary>
    Private Sub cbxMaterialTypeAddition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialTypeAddition.SelectedIndexChanged
        ' Any text other than these four cases leaves the three lists as they are.
        Select Case cbxMaterialTypeAddition.Text
            Case "Slurry"
                ' Item order is the contract with the device, because SelectedIndex is what gets
                ' read and written as the register value, and the density-unit rule tests fixed
                ' positions. For example, "Proppant" must stay at index 17. Inserting an item here
                ' shifts every stored index after it.
                cbxMeasurement2.Items.Clear()
                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Solids content/vol")
                cbxMeasurement2.Items.Add("Carrier content/vol")
                cbxMeasurement2.Items.Add("Solids/carrier")
                cbxMeasurement2.Items.Add("% by weight solids")
                cbxMeasurement2.Items.Add("% by weight carrier")
                cbxMeasurement2.Items.Add("% by volume solids")
                cbxMeasurement2.Items.Add("% by volume carrier")
                cbxMeasurement2.Items.Add("Bulk Mass Flow")
                cbxMeasurement2.Items.Add("Solids Mass Flow")
                cbxMeasurement2.Items.Add("Carrier Mass Flow")
                cbxMeasurement2.Items.Add("Bulk Volume Flow")
                cbxMeasurement2.Items.Add("Solids Volume Flow")
                cbxMeasurement2.Items.Add("Carrier Volume Flow")
                cbxMeasurement2.Items.Add("Bulk Solids Flow")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Items.Add("Proppant")
                cbxMeasurement2.Items.Add("In-Situ")
                cbxMeasurement2.Items.Add("Not Used")
                ' Setting Text to an existing item selects it, so each list starts at index 0. A
                ' selection change can raise that list's SelectedIndexChanged handler.
                cbxMeasurement2.Text = "Density"

                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Solids content/vol")
                cbxMeasurement3.Items.Add("Carrier content/vol")
                cbxMeasurement3.Items.Add("Solids/carrier")
                cbxMeasurement3.Items.Add("% by weight solids")
                cbxMeasurement3.Items.Add("% by weight carrier")
                cbxMeasurement3.Items.Add("% by volume solids")
                cbxMeasurement3.Items.Add("% by volume carrier")
                cbxMeasurement3.Items.Add("Bulk Mass Flow")
                cbxMeasurement3.Items.Add("Solids Mass Flow")
                cbxMeasurement3.Items.Add("Carrier Mass Flow")
                cbxMeasurement3.Items.Add("Bulk Volume Flow")
                cbxMeasurement3.Items.Add("Solids Volume Flow")
                cbxMeasurement3.Items.Add("Carrier Volume Flow")
                cbxMeasurement3.Items.Add("Bulk Solids Flow")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Items.Add("Proppant")
                cbxMeasurement3.Items.Add("In-Situ")
                cbxMeasurement3.Items.Add("Not Used")
                cbxMeasurement3.Text = "Density"

                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Solids content/vol")
                cbxMeasurement4.Items.Add("Carrier content/vol")
                cbxMeasurement4.Items.Add("Solids/carrier")
                cbxMeasurement4.Items.Add("% by weight solids")
                cbxMeasurement4.Items.Add("% by weight carrier")
                cbxMeasurement4.Items.Add("% by volume solids")
                cbxMeasurement4.Items.Add("% by volume carrier")
                cbxMeasurement4.Items.Add("Bulk Mass Flow")
                cbxMeasurement4.Items.Add("Solids Mass Flow")
                cbxMeasurement4.Items.Add("Carrier Mass Flow")
                cbxMeasurement4.Items.Add("Bulk Volume Flow")
                cbxMeasurement4.Items.Add("Solids Volume Flow")
                cbxMeasurement4.Items.Add("Carrier Volume Flow")
                cbxMeasurement4.Items.Add("Bulk Solids Flow")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")
                cbxMeasurement4.Items.Add("Proppant")
                cbxMeasurement4.Items.Add("In-Situ")
                cbxMeasurement4.Items.Add("Not Used")
                cbxMeasurement4.Text = "Density"

            ' Solution has 12 items, so "Not Used" is index 11. "Bulk Density" sits at index 8,
            ' which the channel handlers treat as a density measurement for this material only.
            Case "Solution"
                cbxMeasurement2.Items.Clear()

                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Solute content/vol")
                cbxMeasurement2.Items.Add("Solvent content/vol")
                cbxMeasurement2.Items.Add("Solute/Solvent")
                cbxMeasurement2.Items.Add("% by weight Solute")
                cbxMeasurement2.Items.Add("% by weight Solvent")
                cbxMeasurement2.Items.Add("% by volume Solute")
                cbxMeasurement2.Items.Add("% by volume Solvent")
                cbxMeasurement2.Items.Add("Bulk Density")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Items.Add("Not Used")
                cbxMeasurement2.Text = "Density"

                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Solute content/vol")
                cbxMeasurement3.Items.Add("Solvent content/vol")
                cbxMeasurement3.Items.Add("Solute/Solvent")
                cbxMeasurement3.Items.Add("% by weight Solute")
                cbxMeasurement3.Items.Add("% by weight Solvent")
                cbxMeasurement3.Items.Add("% by volume Solute")
                cbxMeasurement3.Items.Add("% by volume Solvent")
                cbxMeasurement3.Items.Add("Bulk Density")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Items.Add("Not Used")
                cbxMeasurement3.Text = "Density"

                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Solute content/vol")
                cbxMeasurement4.Items.Add("Solvent content/vol")
                cbxMeasurement4.Items.Add("Solute/Solvent")
                cbxMeasurement4.Items.Add("% by weight Solute")
                cbxMeasurement4.Items.Add("% by weight Solvent")
                cbxMeasurement4.Items.Add("% by volume Solute")
                cbxMeasurement4.Items.Add("% by volume Solvent")
                cbxMeasurement4.Items.Add("Bulk Density")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")
                cbxMeasurement4.Items.Add("Not Used")
                cbxMeasurement4.Text = "Density"

            ' Single Phase has only five items, with "Not Used" at index 4. Only indexes 0 and 1
            ' enable a density unit here.
            Case "Single Phase"
                cbxMeasurement2.Items.Clear()
                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Bulk Density")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Items.Add("Not Used")
                cbxMeasurement2.Text = "Density"

                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Bulk Density")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Items.Add("Not Used")
                cbxMeasurement3.Text = "Density"

                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Bulk Density")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")
                cbxMeasurement4.Items.Add("Not Used")
                cbxMeasurement4.Text = "Density"

            ' Emulsion has 11 items, with "Not Used" at index 10. Index 17 does not exist in this
            ' list, so only indexes 0 to 3 enable a density unit.
            Case "Emulsion"
                cbxMeasurement2.Items.Clear()
                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Fluid 2 Content/vol")
                cbxMeasurement2.Items.Add("Fluid 1 Content /vol")
                cbxMeasurement2.Items.Add("Fluid2/Fluid1")
                cbxMeasurement2.Items.Add("% by weight Fluid 2")
                cbxMeasurement2.Items.Add("% by weight Fluid 1")
                cbxMeasurement2.Items.Add("% by volume Fluid 2")
                cbxMeasurement2.Items.Add("% by volume Fluid 1")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Items.Add("Not Used")
                cbxMeasurement2.Text = "Density"

                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Fluid 2 Content/vol")
                cbxMeasurement3.Items.Add("Fluid 1 Content /vol")
                cbxMeasurement3.Items.Add("Fluid2/Fluid1")
                cbxMeasurement3.Items.Add("% by weight Fluid 2")
                cbxMeasurement3.Items.Add("% by weight Fluid 1")
                cbxMeasurement3.Items.Add("% by volume Fluid 2")
                cbxMeasurement3.Items.Add("% by volume Fluid 1")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Items.Add("Not Used")
                cbxMeasurement3.Text = "Density"

                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Fluid 2 Content/vol")
                cbxMeasurement4.Items.Add("Fluid 1 Content /vol")
                cbxMeasurement4.Items.Add("Fluid2/Fluid1")
                cbxMeasurement4.Items.Add("% by weight Fluid 2")
                cbxMeasurement4.Items.Add("% by weight Fluid 1")
                cbxMeasurement4.Items.Add("% by volume Fluid 2")
                cbxMeasurement4.Items.Add("% by volume Fluid 1")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")
                cbxMeasurement4.Items.Add("Not Used")
                cbxMeasurement4.Text = "Density"

        End Select

    End Sub

    ''' <summary>
    ''' FreahFlag is raised before loading so that setting each SelectedIndex does not make the
    ''' channel handlers call ReadOtherUnit once per combo.
    ''' </summary>
    Private Sub btnRefreshAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAddition.Click
        FreahFlag = True
        ReadAdditionalMeas()
        ' Runs even when ReadAdditionalMeas stopped early on a failed read, because the failure
        ' path only returns.
        ReadOtherUnit()
        FreahFlag = False
    End Sub
    ''' <summary>
    ''' Loads the device settings in a fixed order: material type, then channel selections, then
    ''' decimal places, then spans. Each read fills the shared gIntValStruc or gRealValStruc, and
    ''' the values are copied into controls right away, before the next read overwrites the buffer.
    ''' </summary>
    Private Sub ReadAdditionalMeas()
        ' If a register value is past the end of a list, the SelectedIndex assignment throws and
        ' is skipped here. That combo keeps its previous selection and loading continues.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' This triggers cbxMaterialTypeAddition_SelectedIndexChanged, which rebuilds the
        ' measurement lists. The index values read next are then looked up in those new lists.
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
            cbxMaterialTypeAddition.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            ' On any failed read the method beeps, restores the cursor, clears FreahFlag and
            ' returns without enabling Submit. Controls loaded so far keep their new values.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If
        ' Lets pending window messages be processed before the next transaction. This includes
        ' those from the list rebuild.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' The six registers alternate between measurement and level unit for channels 2, 3 and 4:
        ' IntVal(0) and (1) are channel 2, (2) and (3) are channel 3, (4) and (5) are channel 4.
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) Then
            ' 255 selects the last item, whatever the list length. For Slurry there are 20 items,
            ' so 255 selects index 19, "Not Used".
            If gIntValStruc.IntVal(0) = 255 Then
                cbxMeasurement2.SelectedIndex = cbxMeasurement2.Items.Count - 1
            Else
                cbxMeasurement2.SelectedIndex = gIntValStruc.IntVal(0)
            End If

            ' Level units use the same 255 to last-item mapping as the measurement lists.
            If gIntValStruc.IntVal(1) = 255 Then
                cbxLevelUnit2.SelectedIndex = cbxLevelUnit2.Items.Count - 1
            Else
                cbxLevelUnit2.SelectedIndex = gIntValStruc.IntVal(1)
            End If

            If gIntValStruc.IntVal(2) = 255 Then
                cbxMeasurement3.SelectedIndex = cbxMeasurement3.Items.Count - 1
            Else
                cbxMeasurement3.SelectedIndex = gIntValStruc.IntVal(2)
            End If

            If gIntValStruc.IntVal(3) = 255 Then
                cbxLevelUnit3.SelectedIndex = cbxLevelUnit3.Items.Count - 1
            Else
                cbxLevelUnit3.SelectedIndex = gIntValStruc.IntVal(3)
            End If

            If gIntValStruc.IntVal(4) = 255 Then
                cbxMeasurement4.SelectedIndex = cbxMeasurement4.Items.Count - 1
            Else
                cbxMeasurement4.SelectedIndex = gIntValStruc.IntVal(4)
            End If
            If gIntValStruc.IntVal(5) = 255 Then
                cbxLevelUnit4.SelectedIndex = cbxLevelUnit4.Items.Count - 1
            Else
                cbxLevelUnit4.SelectedIndex = gIntValStruc.IntVal(5)
            End If

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Reads the same six registers again and reapplies them, so the final selections come from
        ' this second response. A failure here still aborts before decimal places and spans are
        ' loaded.
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) Then
            If gIntValStruc.IntVal(0) = 255 Then
                cbxMeasurement2.SelectedIndex = cbxMeasurement2.Items.Count - 1
            Else
                cbxMeasurement2.SelectedIndex = gIntValStruc.IntVal(0)
            End If

            If gIntValStruc.IntVal(1) = 255 Then
                cbxLevelUnit2.SelectedIndex = cbxLevelUnit2.Items.Count - 1
            Else
                cbxLevelUnit2.SelectedIndex = gIntValStruc.IntVal(1)
            End If

            If gIntValStruc.IntVal(2) = 255 Then
                cbxMeasurement3.SelectedIndex = cbxMeasurement3.Items.Count - 1
            Else
                cbxMeasurement3.SelectedIndex = gIntValStruc.IntVal(2)
            End If

            If gIntValStruc.IntVal(3) = 255 Then
                cbxLevelUnit3.SelectedIndex = cbxLevelUnit3.Items.Count - 1
            Else
                cbxLevelUnit3.SelectedIndex = gIntValStruc.IntVal(3)
            End If

            If gIntValStruc.IntVal(4) = 255 Then
                cbxMeasurement4.SelectedIndex = cbxMeasurement4.Items.Count - 1
            Else
                cbxMeasurement4.SelectedIndex = gIntValStruc.IntVal(4)
            End If
            If gIntValStruc.IntVal(5) = 255 Then
                cbxLevelUnit4.SelectedIndex = cbxLevelUnit4.Items.Count - 1
            Else
                cbxLevelUnit4.SelectedIndex = gIntValStruc.IntVal(5)
            End If

        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

            ' Four integers give the decimal places shown in the four txtDecimalPlace boxes, in
            ' register order.
            If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
                txtDecimalPlace1.Text = gIntValStruc.IntVal(0)
                txtDecimalPlace2.Text = gIntValStruc.IntVal(1)
                txtDecimalPlace3.Text = gIntValStruc.IntVal(2)
                txtDecimalPlace4.Text = gIntValStruc.IntVal(3)

            Else
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                FreahFlag = False
                Exit Sub
            End If

            System.Threading.Thread.Sleep(10)

        ' Six real values hold min and max span pairs: RealVal(0) and (1) for channel 2, (2) and
        ' (3) for channel 3, (4) and (5) for channel 4.
        If MDINGN.ModbusRead(4181, 6, 3, gRealtype, gSwapByte) Then
            txtMinSpan2.Text = gRealValStruc.RealVal(0)
            txtMaxSpan2.Text = gRealValStruc.RealVal(1)
            txtMinSpan3.Text = gRealValStruc.RealVal(2)
            txtMaxSpan3.Text = gRealValStruc.RealVal(3)
            txtMinSpan4.Text = gRealValStruc.RealVal(4)
            txtMaxSpan4.Text = gRealValStruc.RealVal(5)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        ' Submit becomes available only after every read above has succeeded.
        btnSubmitAddition.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes back everything ReadAdditionalMeas loads except the material type. The order is
    ''' channel selections, decimal places, spans, then WriteFlash. A failed write stops the
    ''' sequence, so blocks already written stay written and WriteFlash is not called.
    ''' </summary>
    Private Sub btnSubmitAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAddition.Click
        On Error Resume Next
        ' Nothing is validated or sent unless the engineering password check passes.
        If Not MDINGN.CheckEngPassword Then Exit Sub
        ' Only numeric form is checked here. The values are converted later with CInt and CSng.
        If Not (IsNumeric(txtDecimalPlace1.Text) AndAlso IsNumeric(txtDecimalPlace2.Text) AndAlso IsNumeric(txtDecimalPlace3.Text) AndAlso IsNumeric(txtDecimalPlace4.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        If Not (IsNumeric(txtMinSpan2.Text) AndAlso IsNumeric(txtMaxSpan2.Text) AndAlso IsNumeric(txtMinSpan3.Text) AndAlso IsNumeric(txtMaxSpan3.Text) AndAlso IsNumeric(txtMinSpan4.Text) AndAlso IsNumeric(txtMaxSpan4.Text)) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' This is the reverse of the read mapping: the last item is sent as 255 and any other
        ' index is sent as is. For Solution, index 11 ("Not Used") goes out as 255, and index 8
        ' goes out as 8.
        If cbxMeasurement2.SelectedIndex = cbxMeasurement2.Items.Count - 1 Then
            gIntValStruc.IntVal(0) = 255
        Else
            gIntValStruc.IntVal(0) = cbxMeasurement2.SelectedIndex
        End If

        If cbxLevelUnit2.SelectedIndex = cbxLevelUnit2.Items.Count - 1 Then
            gIntValStruc.IntVal(1) = 255
        Else
            gIntValStruc.IntVal(1) = cbxLevelUnit2.SelectedIndex
        End If

        If cbxMeasurement3.SelectedIndex = cbxMeasurement3.Items.Count - 1 Then
            gIntValStruc.IntVal(2) = 255
        Else
            gIntValStruc.IntVal(2) = cbxMeasurement3.SelectedIndex
        End If

        If cbxLevelUnit3.SelectedIndex = cbxLevelUnit3.Items.Count - 1 Then
            gIntValStruc.IntVal(3) = 255
        Else
            gIntValStruc.IntVal(3) = cbxLevelUnit3.SelectedIndex
        End If

        If cbxMeasurement4.SelectedIndex = cbxMeasurement4.Items.Count - 1 Then
            gIntValStruc.IntVal(4) = 255
        Else
            gIntValStruc.IntVal(4) = cbxMeasurement4.SelectedIndex
        End If

        If cbxLevelUnit4.SelectedIndex = cbxLevelUnit4.Items.Count - 1 Then
            gIntValStruc.IntVal(5) = 255
        Else
            gIntValStruc.IntVal(5) = cbxLevelUnit4.SelectedIndex
        End If

        ' Writes the six selection values in the same interleaved order that the 2091 read uses.
        If Not MDINGN.ModbusWrite(2091, 6, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        ' Overwrites the first four slots of the shared buffer with the decimal places. Each block
        ' must be filled just before its own write. CInt rounds a decimal entry to even, so "2.5"
        ' becomes 2 and "3.5" becomes 4.
        gIntValStruc.IntVal(0) = CInt(txtDecimalPlace1.Text)
        gIntValStruc.IntVal(1) = CInt(txtDecimalPlace2.Text)
        gIntValStruc.IntVal(2) = CInt(txtDecimalPlace3.Text)
        gIntValStruc.IntVal(3) = CInt(txtDecimalPlace4.Text)

        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        If Not MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)

        ' The span texts are converted to Single in the same min/max pair order that the 4181 read
        ' uses.
        gRealValStruc.RealVal(0) = CSng(txtMinSpan2.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxSpan2.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinSpan3.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxSpan3.Text)
        gRealValStruc.RealVal(4) = CSng(txtMinSpan4.Text)
        gRealValStruc.RealVal(5) = CSng(txtMaxSpan4.Text)

        If Not MDINGN.ModbusWrite(4181, 6, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        ' WriteFlash is reached only after all three register writes have succeeded.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Enables the channel 2 density unit only for measurements that need one, then calls
    ''' ReadOtherUnit. It does nothing while FreahFlag is set during a refresh.
    ''' </summary>
    Private Sub cbxMeasurement2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement2.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            ' For Slurry, indexes 0 to 3 (Density through Solids/carrier) and 17 (Proppant) enable
            ' the unit, while index 8 ("Bulk Mass Flow") disables it. A SelectedIndex of -1 also
            ' passes the "<= 3" test.
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
            ' This check runs after the general rule, so for Solution it turns the unit back on
            ' for index 8 ("Bulk Density").
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then
                cbxDensityUnit2.Enabled = True
            End If
        Else
            ' In the five-item Single Phase list, index 0 is "Density" and index 1 is "Bulk
            ' Density".
            If cbxMeasurement2.SelectedIndex = 0 Or cbxMeasurement2.SelectedIndex = 1 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
        End If
        ReadOtherUnit()
    End Sub

    ''' <summary>
    ''' Applies the same density-unit rule as the channel 2 handler, but to cbxMeasurement3 and
    ''' cbxDensityUnit3.
    ''' </summary>
    Private Sub cbxMeasurement3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement3.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then
                cbxDensityUnit3.Enabled = True
            End If
        Else
            If cbxMeasurement3.SelectedIndex = 0 Or cbxMeasurement3.SelectedIndex = 1 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
        End If
        ReadOtherUnit()
    End Sub
    ''' <summary>
    ''' Applies the same density-unit rule as the channel 2 handler, but to cbxMeasurement4 and
    ''' cbxDensityUnit4.
    ''' </summary>
    Private Sub cbxMeasurement4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement4.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then
                cbxDensityUnit4.Enabled = True
            End If
        Else
            If cbxMeasurement4.SelectedIndex = 0 Or cbxMeasurement4.SelectedIndex = 1 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
        End If
        ReadOtherUnit()
    End Sub

End Class
