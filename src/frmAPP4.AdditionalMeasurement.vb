' Lets an engineer view and change the settings of measurements 2, 3 and 4 on a device over
' Modbus: material type, measurement type, level unit, decimal places and min/max span. A refresh
' reads the device registers into the combo boxes and text boxes while FreahFlag is raised, so the
' measurement handlers skip their work, and then calls ReadOtherUnit once. Submit takes the
' reverse path: it packs the controls into the shared gIntValStruc and gRealValStruc buffers,
' writes them, and then calls WriteFlash. The material type is applied before the measurement
' indices because choosing it rebuilds the three measurement lists, and their lengths decide where
' the value 255 lands. Each measurement handler enables its density-unit box based on the material
' type and the selected index.
Imports ZENBEZO.GlobalVar


Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    'new screen 01142013
    ' ADD M2 + M3 + M4=> Material type / measurement type / span / level unit / densityunit()
    Private Sub cbxMaterialTypeAddition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaterialTypeAddition.SelectedIndexChanged
        ' Rebuilds all three measurement lists for the chosen material; a text matching none of
        ' the four cases leaves the lists as they were. Each case clears before refilling, so
        ' items never accumulate across changes. The lists differ in length (Slurry 20, Solution
        ' 12, Emulsion 11, Single Phase 5), and Not Used is always last, which the 255 mapping in
        ' the read and submit code relies on.
        Dim strSel As String = cbxMaterialTypeAddition.Text
        Select Case strSel
            Case "Slurry"
                'M2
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
                ' Setting the text to Density moves M2 to index 0, which changes the selection and
                ' can run cbxMeasurement2_SelectedIndexChanged; that handler does nothing while
                ' FreahFlag is set.
                cbxMeasurement2.Text = "Density"
                'M3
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
                'M4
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
            ' Index 8 in this list is Bulk Density, which the measurement handlers treat as a
            ' density-unit case only for Solution.
            Case "Solution"
                'M2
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
                'M3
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
                'M4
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
            ' For this material only Density (index 0) and Bulk Density (index 1) enable the
            ' density-unit box.
            Case "Single Phase"
                'M2
                cbxMeasurement2.Items.Clear()
                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Bulk Density")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Items.Add("Not Used")
                cbxMeasurement2.Text = "Density"
                'M3
                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Bulk Density")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Items.Add("Not Used")
                cbxMeasurement3.Text = "Density"
                'M4
                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Bulk Density")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")
                cbxMeasurement4.Items.Add("Not Used")
                cbxMeasurement4.Text = "Density"
            ' With 11 items the highest index here is 10, so the index-17 test in the measurement
            ' handlers never matches for Emulsion; only indices 0 to 3 enable the density unit.
            Case "Emulsion"
                'M2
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
                'M3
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
                'M4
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
    'new screen 01142013
    '  EDIT M2 + M3 + M4=> Material type / measurement type / span / level unit / densityunit()
    Private Sub btnRefreshAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAddition.Click
        ' FreahFlag stays True through the reads, so the measurement handlers fired by the
        ' programmatic selections return at once instead of each calling ReadOtherUnit;
        ' ReadOtherUnit then runs once afterwards. ReadAdditionalMeas clears the flag itself when
        ' a read fails, so in that case ReadOtherUnit runs with the flag already False.
        FreahFlag = True
        ReadAdditionalMeas()
        ReadOtherUnit()
        FreahFlag = False
    End Sub

    ''' <summary>
    ''' Reads the device registers for measurements 2 to 4 in a fixed order and stops at the first
    ''' failed read with a beep, the default cursor and FreahFlag cleared, leaving the controls
    ''' partly updated. Each successful read leaves its values in gIntValStruc or gRealValStruc, and
    ''' the lines that follow copy them out before the next read overwrites that buffer.
    ''' </summary>
    Private Sub ReadAdditionalMeas()
        ' Under On Error Resume Next, a value a control rejects, such as a SelectedIndex beyond
        ' the end of its list, is skipped and the control keeps its previous selection.
        On Error Resume Next


        Me.Cursor = Cursors.WaitCursor
        ' Register 2035 holds the material type as an index into cbxMaterialTypeAddition and is
        ' read with function code 3 (read holding registers). Setting it runs the material
        ' handler, which does not check FreahFlag, so the three measurement lists are rebuilt
        ' before their indices are applied below.
        If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
            cbxMaterialTypeAddition.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            FreahFlag = False
            Exit Sub
        End If
        ' Processes pending window messages, then pauses 10 ms before the next request, as each
        ' later request also does.
        Application.DoEvents()
        System.Threading.Thread.Sleep(10)
        ' The six registers from 2091 alternate measurement index and level-unit index for M2, M3
        ' and M4. A value of 255 selects the last item: after Slurry, 255 in IntVal(0) picks index
        ' 19, Not Used; after Single Phase it picks index 4.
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

        System.Threading.Thread.Sleep(10)
        ' Reads the same six registers again and applies them to the same controls in the same
        ' way, so the values from this second read are the ones left on screen.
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
        'end parit 2
        System.Threading.Thread.Sleep(10)
        ' Four registers from 2051 fill the four decimal-place boxes in order, the same layout
        ' that submit writes back.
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
        ' The span read uses gRealtype, so its six results arrive in gRealValStruc rather than
        ' gIntValStruc, ordered as min/max pairs for M2, M3 and M4.
        System.Threading.Thread.Sleep(10)

        'additional meas span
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
        'additional meas span

        btnSubmitAddition.Enabled = True

        ' Submit has just been enabled, and that point is reached only when every read above
        ' succeeded, because any failure returns earlier.
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Writes the controls back to the same registers that ReadAdditionalMeas reads, in the order
    ''' measurement and level units, decimal places, then spans, and calls WriteFlash only after all
    ''' three writes report success. A failure beeps and returns, so registers already written stay
    ''' written and later ones are not sent.
    ''' </summary>
    Private Sub btnSubmitAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAddition.Click
        On Error Resume Next

        ' Nothing is sent to the device unless CheckEngPassword returns True.
        If Not MDINGN.CheckEngPassword() Then Exit Sub
        System.Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor
        ' This is the inverse of the 255 mapping in ReadAdditionalMeas: the last list item is sent
        ' as 255 and any other index as itself. If the list is empty with nothing selected, both
        ' sides are -1, so 255 is sent; with nothing selected in a non-empty list, -1 is stored.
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

        ' Function code 16 (write multiple registers) sends the six indices to 2091, the block the
        ' refresh reads them from.
        If Not MDINGN.ModbusWrite(2091, 6, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'end parit 1


        'start parit 2
        System.Threading.Thread.Sleep(10)
        ' Clearing Err first means only a conversion failure in the next four assignments stops
        ' the submit. A non-numeric decimal-place text raises an error that Resume Next skips, and
        ' the check below then returns before anything is written to 2051.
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
        System.Threading.Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor
        ' Reached only when all four decimal-place texts converted, so 2051 receives either all
        ' four new values or none from this submit.
        If Not MDINGN.ModbusWrite(2051, 4, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(10)
        ' send decimal place value



        'additional measure span write
        Err.Clear()
        ' CSng parses using the current culture's number format. Text it cannot parse sets Err,
        ' and the check below returns before the span write, so 4181 gets all six values from this
        ' submit or none.
        gRealValStruc.RealVal(0) = CSng(txtMinSpan2.Text)
        gRealValStruc.RealVal(1) = CSng(txtMaxSpan2.Text)
        gRealValStruc.RealVal(2) = CSng(txtMinSpan3.Text)
        gRealValStruc.RealVal(3) = CSng(txtMaxSpan3.Text)
        gRealValStruc.RealVal(4) = CSng(txtMinSpan4.Text)
        gRealValStruc.RealVal(5) = CSng(txtMaxSpan4.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4181, 6, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        'end additional measure

        Me.Cursor = Cursors.WaitCursor
        ' Reached only when all three writes returned True; its own result is not checked here.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default

    End Sub
    'new screen 01142013
    ' ADD M2 + M3 + M4=> Material type / measurement type / span / level unit / densityunit()
    Private Sub cbxMeasurement2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement2.SelectedIndexChanged
        '' Check M2=>(0,1,2,3,17) and Material type slurry, emulsion,having
        ''    densityunit2, Level unit2,span and decimal place2
        If FreahFlag Then Exit Sub
        ' Runs only while FreahFlag is False. For materials other than Single Phase, indices 0 to
        ' 3 and 17 (Proppant in the Slurry list) enable the M2 density-unit box; for Single Phase,
        ' only 0 and 1 do. Example: Solution with index 8 is first disabled by the range test, and
        ' then the test below turns it back on.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 Or _
          cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
            ' This test runs after the range test and can only switch the box on, never off.
            If cbxMaterialTypeAddition.Text = "Solution" And _
           cbxMeasurement2.SelectedIndex = 8 Then
                cbxDensityUnit2.Enabled = True
            End If
        Else
            If cbxMeasurement2.SelectedIndex = 0 Or _
            cbxMeasurement2.SelectedIndex = 1 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
        End If
        ' ReadOtherUnit runs after each user-driven change of M2, once the density-unit state has
        ' been set.
        ReadOtherUnit()
    End Sub
    'new screen 01142013
    ' ADD M2 + M3 + M4=> Material type / measurement type / span / level unit / densityunit()
    Private Sub cbxMeasurement3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement3.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        ' Same rule as M2, applied to cbxDensityUnit3; the FreahFlag check above makes it return
        ' at once during a refresh.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement3.SelectedIndex <= 3 Or _
          cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
            ' As for M2, Solution with index 8 (Bulk Density) re-enables the box after the range
            ' test disabled it.
            If cbxMaterialTypeAddition.Text = "Solution" And _
           cbxMeasurement3.SelectedIndex = 8 Then
                cbxDensityUnit3.Enabled = True
            End If
        Else
            If cbxMeasurement3.SelectedIndex = 0 Or _
            cbxMeasurement3.SelectedIndex = 1 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
        End If
        ' ReadOtherUnit runs after each user-driven change of M3.
        ReadOtherUnit()
    End Sub
    'new screen 01142013
    ' ADD M2 + M3 + M4=> Material type / measurement type / span / level unit / densityunit()
    Private Sub cbxMeasurement4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement4.SelectedIndexChanged
        If FreahFlag Then Exit Sub
        ' Same rule as M2, applied to cbxDensityUnit4; during a refresh the FreahFlag check above
        ' returns first.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement4.SelectedIndex <= 3 Or _
          cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            ' As for M2 and M3, Solution with index 8 re-enables the box after the range test.
            If cbxMaterialTypeAddition.Text = "Solution" And _
           cbxMeasurement4.SelectedIndex = 8 Then
                cbxDensityUnit4.Enabled = True
            End If
        Else
            If cbxMeasurement4.SelectedIndex = 0 Or _
            cbxMeasurement4.SelectedIndex = 1 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
        End If
        ' ReadOtherUnit runs after each user-driven change of M4.
        ReadOtherUnit()
    End Sub

End Class
