' Lets the user view and edit the settings of three extra measurement channels (2, 3 and 4) on a
' device over Modbus. Choosing a material type refills the three measurement lists. Refresh reads
' the material type, the measurement and unit choices, the decimal places and the spans from
' device registers into the controls. Submit writes them back after a password check and then
' calls WriteFlash. FreahFlag makes the measurement handlers do nothing while values are loaded,
' and gIntValStruc and gRealValStruc are shared buffers that each ModbusRead result is taken from
' and that each ModbusWrite sends. In each list, index 255 on the device maps to the last item.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills the channel 2, 3 and 4 measurement lists with the same entries for the
    ''' chosen type, then selects "Density" in each. Item positions matter because the device stores
    ''' indices and the measurement handlers test fixed indices. Slurry has 20 items (17 is
    ''' "Proppant", 19 is "Not Used"), Solution has 12 (8 is "Bulk Density"), Single Phase has 5 and
    ''' Emulsion has 11. Each list ends in "Not Used", which is what the 255 value selects. Any
    ''' other text leaves the lists unchanged.
    ''' </summary>
    Private Sub cbxMaterialTypeAddition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMaterialTypeAddition.SelectedIndexChanged
        Select Case cbxMaterialTypeAddition.Text
            Case "Slurry"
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
                ' Setting Text to an existing item selects it, which can raise the channel's
                ' SelectedIndexChanged handler unless FreahFlag is set.
                cbxMeasurement2.Text = "Density"

                ' Channel 3 gets the same Slurry list so that one stored index means the same
                ' entry on every channel.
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

                ' Channel 4 gets the same Slurry list.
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
            ' Solution list: indices 0 to 3 and 8 are the entries that the measurement handlers
            ' enable a density unit for.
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
            ' Single Phase list: only indices 0 and 1 enable a density unit in the measurement
            ' handlers, and index 4 is "Not Used".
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
            ' Emulsion list: its 11 items stop before index 17, so the handlers' index 17 case
            ' never applies here.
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
    ''' Sets FreahFlag so that the measurement handlers exit early while ReadAdditionalMeas loads
    ''' indices. ReadAdditionalMeas clears the flag on each of its exits, so ReadOtherUnit then runs
    ''' with the flag already False.
    ''' </summary>
    Private Sub btnRefreshAddition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshAddition.Click
        FreahFlag = True
        ReadAdditionalMeas()
        ReadOtherUnit()
        FreahFlag = False
    End Sub

    ''' <summary>
    ''' Runs five reads in a fixed order and copies each result into the controls. Any failed read
    ''' beeps, restores the cursor, clears FreahFlag and returns, so the later blocks are not read
    ''' and the submit button is not enabled. With On Error Resume Next, a failing statement is
    ''' skipped. For example, a SelectedIndex beyond the list's item count throws and is skipped, so
    ''' that combo keeps its previous selection.
    ''' </summary>
    Private Sub ReadAdditionalMeas()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Reads 1 register at 2035 with function 3 (read holding registers). The material type is
        ' set first because its change handler refills and resets the measurement lists, which
        ' would overwrite indices set before it.
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
            cbxMaterialTypeAddition.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        ' A short pause between successive requests to the device.
        Threading.Thread.Sleep(10)

        ' Reads 6 registers from 2091 in channel pairs: slots 0 and 1 are the channel 2
        ' measurement and unit, 2 and 3 are channel 3, and 4 and 5 are channel 4. A value of 255
        ' selects the last item. For example, with the Slurry list, 255 selects index 19 ("Not
        ' Used") and 4 selects "% by weight solids".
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
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Repeats the same read and assignments, so the final selections come from this second
        ' response. A failure here exits in the same way as the first read.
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
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Reads 4 registers from 2051 as integers, one decimal-place count for each of the four
        ' text boxes.
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
            txtDecimalPlace1.Text = gIntValStruc.IntVal(0)
            txtDecimalPlace2.Text = gIntValStruc.IntVal(1)
            txtDecimalPlace3.Text = gIntValStruc.IntVal(2)
            txtDecimalPlace4.Text = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        Threading.Thread.Sleep(10)
        ' Reads a count of 6 from 4181 as real values (gRealtype). The results come from
        ' gRealValStruc as minimum and maximum pairs for channels 2, 3 and 4.
        If MDINGN.ModbusRead(4181, 6, 3, gRealtype, gSwapByte) Then
            txtMinSpan2.Text = gRealValStruc.RealVal(0)
            txtMaxSpan2.Text = gRealValStruc.RealVal(1)
            txtMinSpan3.Text = gRealValStruc.RealVal(2)
            txtMaxSpan3.Text = gRealValStruc.RealVal(3)
            txtMinSpan4.Text = gRealValStruc.RealVal(4)
            txtMaxSpan4.Text = gRealValStruc.RealVal(5)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If

        ' Reached only after every read has returned True, so writing is offered only once a full
        ' set of values has been loaded.
        btnSubmitAddition.Enabled = True
        Me.Cursor = Cursors.Default
        FreahFlag = False
    End Sub

    ''' <summary>
    ''' Writes three blocks with function 16 (write multiple registers) after the engineering
    ''' password check: the measurement and unit indices, then the decimal places, then the spans.
    ''' WriteFlash follows only if every block succeeds. A failed write or conversion beeps and
    ''' exits, which leaves earlier blocks already written on the device and the flash write not
    ''' done.
    ''' </summary>
    Private Sub btnSubmitAddition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmitAddition.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor


        ' The reverse of the read mapping: the last item is sent as 255 and any other index is
        ' sent as it is. For example, Single Phase "Not Used" (index 4 of 5) sends 255. An empty
        ' list with no selection also sends 255, because -1 equals Items.Count - 1.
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

        ' Writes the six indices back to 2091 in the same pair layout that the read uses.
        If Not MDINGN.ModbusWrite(2091, 6, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)



        ' The text is converted to an integer on assignment. If any text does not convert, the
        ' routine beeps and exits before the decimal places are written.
        Err.Clear()
        gIntValStruc.IntVal(0) = txtDecimalPlace1.Text
        gIntValStruc.IntVal(1) = txtDecimalPlace2.Text
        gIntValStruc.IntVal(2) = txtDecimalPlace3.Text
        gIntValStruc.IntVal(3) = txtDecimalPlace4.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        ' Writes the four decimal-place counts to 2051, the same registers that the refresh reads.
        If Not MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)

        ' Same slot order as the 4181 read: min then max for channels 2, 3 and 4. If a text does
        ' not convert to a number, the routine beeps and exits before the spans are written.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtMinSpan2.Text
        gRealValStruc.RealVal(1) = txtMaxSpan2.Text
        gRealValStruc.RealVal(2) = txtMinSpan3.Text
        gRealValStruc.RealVal(3) = txtMaxSpan3.Text
        gRealValStruc.RealVal(4) = txtMinSpan4.Text
        gRealValStruc.RealVal(5) = txtMaxSpan4.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Writes the six spans to 4181 as real values, which mirrors the refresh read.
        If Not MDINGN.ModbusWrite(4181, 6, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        ' Runs only after all three writes have succeeded. Its return value is not checked.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Enables the channel 2 density unit only for measurements that the index rules below select,
    ''' then refreshes the other units. It does nothing while FreahFlag is set. For types other than
    ''' Single Phase, indices 0 to 3 and 17 enable it, so Slurry "Proppant" enables it. A
    ''' SelectedIndex of -1 also passes the "&lt;= 3" test.
    ''' </summary>
    Private Sub cbxMeasurement2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMeasurement2.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If

            ' Solution index 8 is "Bulk Density", which is enabled in addition to the general
            ' rule.
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then
                cbxDensityUnit2.Enabled = True
            End If
        Else
            ' In the Single Phase list, indices 0 and 1 are "Density" and "Bulk Density".
            If cbxMeasurement2.SelectedIndex = 0 Or cbxMeasurement2.SelectedIndex = 1 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
        End If
        ' Runs whatever the index, so that the unit controls follow every new measurement choice.
        ReadOtherUnit()
    End Sub

    ''' <summary>
    ''' Same rules as channel 2, applied to the channel 3 measurement and density unit.
    ''' </summary>
    Private Sub cbxMeasurement3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMeasurement3.SelectedIndexChanged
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
    ''' Same rules as channel 2, applied to the channel 4 measurement and density unit.
    ''' </summary>
    Private Sub cbxMeasurement4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMeasurement4.SelectedIndexChanged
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

    ''' <summary>
    ''' Calls ReadVersion whenever any tab is selected, whichever tab it is.
    ''' </summary>
    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected
        ReadVersion()
    End Sub

End Class
