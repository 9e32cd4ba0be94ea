' Handles the additional-measurement page of the form, which configures three extra measurement
' channels (2, 3 and 4) on a device over Modbus. Choosing a material type rebuilds the measurement
' lists. Refresh reads the material type, the measurement and level-unit indexes, the decimal
' places and the min/max spans into the controls. Submit checks the engineering password, writes
' the same groups back in order and then calls WriteFlash. The shared buffers gIntValStruc and
' gRealValStruc carry values between the controls and each Modbus call, and FreahFlag keeps the
' measurement handlers idle while Refresh sets controls.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills cbxMeasurement2, 3 and 4 with the same list for the chosen material type,
    ''' then selects "Density" in each. In every case "Not Used" is the last item, which
    ''' ReadAdditionalMeas and btnSubmitAddition_Click depend on because they map the last index to
    ''' and from 255. Any material text other than the four cases leaves the lists as they were.
    ''' </summary>
    Private Sub cbxMaterialTypeAddition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialTypeAddition.SelectedIndexChanged
        ' The position of each entry is the value sent to the device, because submit writes
        ' SelectedIndex as it is. Reordering or inserting items changes what the device receives
        ' and which indexes the measurement handlers treat as density-type.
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
                ' Setting Text to "Density" selects index 0, which raises
                ' cbxMeasurement2_SelectedIndexChanged. Outside a refresh, that handler updates
                ' the density-unit box and calls ReadOtherUnit.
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
            ' The Solution list has 12 items, so "Not Used" is index 11. Index 8 is "Bulk
            ' Density", which the measurement handlers also treat as density-type for this
            ' material.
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
            ' The Single Phase list has only 5 items: index 0 "Density" and index 1 "Bulk Density"
            ' are the two that enable the density-unit box, and "Not Used" is index 4.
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
            ' The Emulsion list has 11 items and no index 17, so only indexes 0 to 3 enable the
            ' density-unit box for this material.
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
    ''' FreahFlag is held True while the reads run, so the measurement SelectedIndexChanged handlers
    ''' exit early instead of calling ReadOtherUnit for every value set by code. ReadOtherUnit runs
    ''' once afterwards, with the flag still set.
    ''' </summary>
    Private Sub btnRefreshAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAddition.Click
        FreahFlag = True

        ReadAdditionalMeas()
        ReadOtherUnit()
        ' Cleared here as well as on each failure path inside ReadAdditionalMeas, so the
        ' measurement handlers react to user changes again.
        FreahFlag = False
    End Sub
    ''' <summary>
    ''' Reads the device configuration in fixed steps: material type, then measurement and
    ''' level-unit indexes, decimal places and spans. On a failed read it beeps, restores the
    ''' cursor, clears FreahFlag and returns, so later groups keep their old values and the submit
    ''' button is not enabled by this call. With On Error Resume Next, an out-of-range index
    ''' assigned to a SelectedIndex raises an error that is skipped, and the next statement runs.
    ''' </summary>
    Private Sub ReadAdditionalMeas()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Function code 3 reads holding registers, here one register at 2035. The material type is
        ' applied first: if the index changes, cbxMaterialTypeAddition_SelectedIndexChanged
        ' rebuilds the measurement lists. That must happen before the indexes from 2091 are
        ' applied, or they would index the wrong list.
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) = True Then
            cbxMaterialTypeAddition.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If
        ' Lets pending window messages, including the list rebuild, be processed before the next
        ' read. The 10 ms sleeps space out successive requests.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' Six registers from 2091 alternate measurement index and level-unit index for channels 2,
        ' 3 and 4. IntVal(0) and (1) go to channel 2, (2) and (3) to channel 3, and (4) and (5) to
        ' channel 4. A value of 255 selects the last item. For example, with Solution loaded (12
        ' items), 255 selects index 11, "Not Used".
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) = True Then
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
        ' Reads the same six registers from 2091 again and applies them to the same controls with
        ' the same 255 mapping. A failure here aborts the rest of the refresh just like the
        ' earlier reads.
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) = True Then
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
        ' Four registers from 2051 hold the decimal places for channels 1 to 4. The integers are
        ' converted to text implicitly when assigned.
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then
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
        ' Reads in the real format, taking six values from gRealValStruc as min/max span pairs.
        ' RealVal(0) and (1) are for channel 2, (2) and (3) for channel 3, and (4) and (5) for
        ' channel 4.
        If MDINGN.ModbusRead(4181, 6, 3, gRealtype, gSwapByte) = True Then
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
        ' The submit button is enabled only when every read above succeeded, since each failure
        ' path returns before reaching this line.
        btnSubmitAddition.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes only after CheckEngPassword returns True. The order is indexes (2091), decimal places
    ''' (2051), spans (4181), then WriteFlash. Any failed write or bad text beeps and stops, and
    ''' groups already written stay written on the device. WriteFlash is called only when all three
    ''' writes succeed, and its result is not checked.
    ''' </summary>
    Private Sub btnSubmitAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAddition.Click
        On Error Resume Next
        If MDINGN.CheckEngPassword() = False Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' Reverses the read mapping: the last item becomes 255 and any other selection is sent as
        ' its index. For example, with Single Phase loaded, "Not Used" is index 4 and is sent as
        ' 255, while "Temperature" at index 2 is sent as 2.
        If cbxMeasurement2.SelectedIndex = cbxMeasurement2.Items.Count - 1 Then gIntValStruc.IntVal(0) = 255 Else gIntValStruc.IntVal(0) = cbxMeasurement2.SelectedIndex
        If cbxLevelUnit2.SelectedIndex = cbxLevelUnit2.Items.Count - 1 Then gIntValStruc.IntVal(1) = 255 Else gIntValStruc.IntVal(1) = cbxLevelUnit2.SelectedIndex
        If cbxMeasurement3.SelectedIndex = cbxMeasurement3.Items.Count - 1 Then gIntValStruc.IntVal(2) = 255 Else gIntValStruc.IntVal(2) = cbxMeasurement3.SelectedIndex
        If cbxLevelUnit3.SelectedIndex = cbxLevelUnit3.Items.Count - 1 Then gIntValStruc.IntVal(3) = 255 Else gIntValStruc.IntVal(3) = cbxLevelUnit3.SelectedIndex
        If cbxMeasurement4.SelectedIndex = cbxMeasurement4.Items.Count - 1 Then gIntValStruc.IntVal(4) = 255 Else gIntValStruc.IntVal(4) = cbxMeasurement4.SelectedIndex
        If cbxLevelUnit4.SelectedIndex = cbxLevelUnit4.Items.Count - 1 Then gIntValStruc.IntVal(5) = 255 Else gIntValStruc.IntVal(5) = cbxLevelUnit4.SelectedIndex

        ' Function code 16 writes multiple registers, here the six index values just placed in
        ' gIntValStruc.
        If MDINGN.ModbusWrite(2091, 6, 16, gInttype, gSwapByte) = False Then

            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)


        ' Err is cleared so that Err.Number reflects only the four text-to-integer conversions
        ' below. Under On Error Resume Next, text such as "abc" or an empty box raises a
        ' conversion error that is skipped and leaves Err.Number set.
        Err.Clear()
        gIntValStruc.IntVal(0) = txtDecimalPlace1.Text
        gIntValStruc.IntVal(1) = txtDecimalPlace2.Text
        gIntValStruc.IntVal(2) = txtDecimalPlace3.Text
        gIntValStruc.IntVal(3) = txtDecimalPlace4.Text
        ' Stops before writing if any decimal-place conversion failed. Registers 2091 have already
        ' been written at this point.
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        ' Writes the four decimal-place values to 2051. A failure returns without touching the
        ' spans or the flash.
        If MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)

        ' Same conversion check as for the decimal places, this time converting the six span boxes
        ' to reals. Text that does not convert stops the submit before 4181 is written, while 2091
        ' and 2051 have already been written.
        Err.Clear()
        gRealValStruc.RealVal(0) = txtMinSpan2.Text
        gRealValStruc.RealVal(1) = txtMaxSpan2.Text
        gRealValStruc.RealVal(2) = txtMinSpan3.Text
        gRealValStruc.RealVal(3) = txtMaxSpan3.Text
        gRealValStruc.RealVal(4) = txtMinSpan4.Text
        gRealValStruc.RealVal(5) = txtMaxSpan4.Text
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Writes the six span values in the real format to 4181, matching the read in
        ' ReadAdditionalMeas.
        If MDINGN.ModbusWrite(4181, 6, 16, gRealtype, gSwapByte) = False Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default

        Me.Cursor = Cursors.WaitCursor
        ' Reached only after all three groups were written successfully.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default


    End Sub


    ''' <summary>
    ''' Enables cbxDensityUnit2 only when the chosen measurement is density-type for the current
    ''' material. Otherwise the box is disabled. Skipped entirely during a refresh (FreahFlag True).
    ''' </summary>
    Private Sub cbxMeasurement2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement2.SelectedIndexChanged
        If FreahFlag = True Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            ' For non-single-phase materials, indexes 0 to 3 and index 17 count as density-type.
            ' For Slurry, index 17 is "Proppant". For Emulsion, index 3 is "Fluid2/Fluid1", which
            ' enables the box, while index 4, "% by weight Fluid 2", disables it.
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
            ' Applied after the general rule, so for Solution, index 8 ("Bulk Density") turns the
            ' box back on after the line above disabled it.
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then cbxDensityUnit2.Enabled = True
        Else
            ' For Single Phase, only "Density" (0) and "Bulk Density" (1) enable the unit box.
            ' Temperature, Velocity and Not Used disable it.
            If cbxMeasurement2.SelectedIndex = 0 Or cbxMeasurement2.SelectedIndex = 1 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If

        End If

        ' Called after every user-driven change on this channel, and also when a material change
        ' reselects "Density".
        ReadOtherUnit()

    End Sub

    ''' <summary>
    ''' Same rules as cbxMeasurement2_SelectedIndexChanged, applied to channel 3 and
    ''' cbxDensityUnit3. It also exits early during a refresh and ends with ReadOtherUnit.
    ''' </summary>
    Private Sub cbxMeasurement3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement3.SelectedIndexChanged
        If FreahFlag = True Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then cbxDensityUnit3.Enabled = True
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
    ''' Same rules again for channel 4 and cbxDensityUnit4. Any change to the density-type indexes
    ''' must be made in all three handlers and kept in step with the list order in
    ''' cbxMaterialTypeAddition_SelectedIndexChanged.
    ''' </summary>
    Private Sub cbxMeasurement4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement4.SelectedIndexChanged
        If FreahFlag = True Then Exit Sub
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then cbxDensityUnit4.Enabled = True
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
