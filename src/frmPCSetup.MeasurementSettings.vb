' Reads a device's measurement settings over Modbus into this form's combo boxes. For each of four
' slots it derives a measurement type and unit string and stores them in GlobalVar arrays.
' RefreshOneA drives the sequence: it calls ReadAdditionalMeas for the block at 2091, then runs a
' loop that reads the raw-data block and the primary, density-unit and material-type registers.
' Every successful ModbusRead leaves its values in GlobalVar.gIntValStruc.IntVal, so each block
' must be copied into controls before the next read. Setting SelectedIndex raises the handlers
' below, which rebuild item lists and toggle the unit combos whose Enabled state RefreshOneA later
' reads to choose a unit.
Option Strict Off
Option Explicit On

Imports System.IO.Ports

Partial Public Class frmPCSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs under On Error Resume Next, so an exception on any line skips to the next statement
    ''' instead of ending the refresh. For example, an IntVal value outside a combo's item range
    ''' makes SelectedIndex throw, and that combo keeps its old selection. A read that finally fails
    ''' beeps, restores the cursor and returns. The progress bar then stays where it stopped, and
    ''' the GlobalVar arrays are filled only for passes already finished.
    ''' </summary>
    Private Sub RefreshOneA() 'Get data via Modbus
        Dim i As Integer
        ' bLikeString only carries each Like result into the If that follows it; its starting
        ' value is overwritten before it is ever tested.
        Dim bLikeString As Boolean = True 'Example using LikeString comparison
        On Error Resume Next

        'Additional measurements - IMSS section
        Call ReadAdditionalMeas()

        ' ReadAdditionalMeas has already run by this point in every case; when btnDisconnect is
        ' disabled the loop is skipped and no GlobalVar array is written.
        If btnDisconnect.Enabled = False Then Exit Sub
        ProgressBar1.Value = 20

        ' i offsets the raw-data register by 4000 per pass and indexes every GlobalVar array
        ' written at the bottom of the loop. The 2063, 2061 and 2035 addresses do not depend on i,
        ' so every pass rereads those same registers.
        For i = 0 To 3
            'Primary measurement - Raw Data section
            'Flow Direction, Density Input, Temperature Input, Pressure Input, Flow Input
            '2121
            GlobalVar.gTryOut = 0

' GoTo read1 returns here for a retry; gTryOut, reset just above, gives each pass its own budget
' of attempts for this block.
read1:
            ' Reads 14 values starting at 2121 + i * 4000, which is 2121, 6121, 10121 and 14121
            ' for i = 0 to 3. The IntVal positions map to the combos in the order below, and
            ' position 13 goes to the velocity unit.
            If MDINGN.ModbusRead(2121 + (i * 4000), 14, 3, gInttype, gSwapByte) = True Then
                cbxDensityInput.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
                cbxTempInput.SelectedIndex = GlobalVar.gIntValStruc.IntVal(1)
                cbxPressureInput.SelectedIndex = GlobalVar.gIntValStruc.IntVal(2)
                cbxFlowInput.SelectedIndex = GlobalVar.gIntValStruc.IntVal(3)
                cbxFlowVolumeUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(4)
                cbxFlowTimeUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(5)
                cbxMassVolumeUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(6)
                cbxMassTimeUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(7)
                cbxTempUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(8)
                cbxDensityUnitOther.SelectedIndex = GlobalVar.gIntValStruc.IntVal(9)
                cbxPressUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(10)
                cbxVelocityUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(13)
            Else
                ' After the first and second failures gTryOut becomes 1 and then 2, both below 3,
                ' so the read is repeated. The third failure makes it 3, and the refresh beeps and
                ' exits. That is three attempts in all, with about 300 ms of sleeping before
                ' giving up.
                Threading.Thread.Sleep(100)
                GlobalVar.gTryOut += 1
                If GlobalVar.gTryOut < 3 Then GoTo read1
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' DoEvents lets the form repaint and handle pending messages during this blocking
            ' loop, so the progress update shows and other UI events can run between reads.
            System.Windows.Forms.Application.DoEvents()
            ' Progress goes 30, 40, 50 and 60 for i = 0 to 3, after the 20 set before the loop.
            ProgressBar1.Value = 30 + (i * 10)

            Me.Cursor = Cursors.WaitCursor
            Threading.Thread.Sleep(50)

            'Primary Measurement
            If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then
                ' This read, like the two after it, gets one attempt with no retry. The index
                ' applies to whatever item list cbxPrimary holds at that moment, which is why it
                ' is reread below if the material type changes.
                cbxPrimary.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)

            'Density Unit
            If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) = True Then
                ' cbxDensityUnit's text becomes the slot 1 unit later, but only when
                ' cbxDensityUnit ends up enabled.
                cbxDensityUnit.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Threading.Thread.Sleep(50)
            'Material Type
            If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) = True Then
                ' Setting this index raises cbxMaterialType_SelectedIndexChanged whenever the
                ' index changes. That handler clears and refills cbxPrimary and cbxMeasurement2 to
                ' 4 and selects "Density" in each. When the index changes, registers 2091 and 2063
                ' are read again so their indices apply to the new lists.
                Dim iOldMaterial As Integer = cbxMaterialType.SelectedIndex
                cbxMaterialType.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
                ' An unchanged index means the handler did not rebuild the lists, so the
                ' selections already read in this pass still match their items and no extra reads
                ' are needed.
                If cbxMaterialType.SelectedIndex <> iOldMaterial Then
                    ' ReadAdditionalMeas resets the cursor to Default, and on failure it only
                    ' beeps, so this pass still goes on to the 2063 read either way.
                    Call ReadAdditionalMeas()
                    Threading.Thread.Sleep(50)
                    If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) = True Then
                        cbxPrimary.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The next pass sets the wait cursor again after its DoEvents.
            Me.Cursor = Cursors.Default

            ' Decides whether the primary value takes a density unit. It uses the same rule that
            ' the measurement handlers apply to slots 2 and 3, except that index 17 is not
            ' included. In every non-Single Phase list built by the material handler, indices 0 to
            ' 3 are Density, the two content/vol items and the ratio item.
            If Not cbxMaterialType.Text = "Single Phase" Then
                If cbxPrimary.SelectedIndex <= 3 Then
                    'enable unit input for primary
                    cbxDensityUnit.Enabled = True
                Else
                    'disable unit input for primary
                    cbxDensityUnit.Enabled = False
                End If

                ' In the Solution primary list, index 8 is "Bulk Density", so it enables the unit
                ' combo too. This test runs after the range test above, so it overrides that
                ' test's disable.
                If cbxMaterialType.Text = "Solution" And cbxPrimary.SelectedIndex = 8 Then 'overwrite for bulk density in solution
                    'enable unit input for primary
                    cbxDensityUnit.Enabled = True
                End If
            Else 'single phase
                ' The Single Phase primary list holds only Density and Bulk Density, so indices 0
                ' and 1 cover every item in it.
                If cbxPrimary.SelectedIndex = 0 Or cbxPrimary.SelectedIndex = 1 Then
                    'enable unit input for primary
                    cbxDensityUnit.Enabled = True
                Else
                    'disable unit input for primary
                    cbxDensityUnit.Enabled = False
                End If
            End If

            ' With the unit combo enabled, the slot unit is the density unit text. Otherwise the
            ' unit starts as the measurement's own name and may be replaced by a flow or mass
            ' rate, with any later match overwriting an earlier one.
            If cbxDensityUnit.Enabled Then
                GlobalVar.gM1type1(i) = cbxPrimary.Text
                GlobalVar.gM1Unit1(i) = cbxDensityUnit.Text
            Else
                GlobalVar.gM1Unit1(i) = cbxPrimary.Text

                ' For example, with cbxFlowVolumeUnit "m3" and cbxFlowTimeUnit "h", any primary
                ' text containing "Volume" gives "m3/h". Text that matches neither pattern, such
                ' as "% by weight solids", keeps that name as its unit.
                bLikeString = (cbxPrimary.Text Like "*Volume*")
                If bLikeString = True Then
                    GlobalVar.gM1Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                bLikeString = (cbxPrimary.Text Like "*Mass*")
                If bLikeString = True Then
                    GlobalVar.gM1Unit1(i) = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                GlobalVar.gM1type1(i) = cbxPrimary.Text
            End If
            ' gMeasurementUnit1 gets the same string as gM1Unit1, so both arrays hold the slot's
            ' unit.
            GlobalVar.gMeasurementUnit1(i) = GlobalVar.gM1Unit1(i)

            '----- M2 ---------------
            If cbxDensityUnit2.Enabled Then
                ' cbxDensityUnit2.Enabled is whatever cbxMeasurement2_SelectedIndexChanged last
                ' set for the index ReadAdditionalMeas assigned. The unit text, however, comes
                ' from cbxDensityUnitOther, which was filled from IntVal 9 of the raw block, not
                ' from cbxDensityUnit2.
                GlobalVar.gM2type1(i) = cbxMeasurement2.Text
                GlobalVar.gM2Unit1(i) = cbxDensityUnitOther.Text
            Else 'not enabled
                ' The tests run in order and each match overwrites the previous one. "*Situ*"
                ' catches "In-Situ". "Bulk Solids Flow" has no wildcards, so it matches only that
                ' text. Temperature and Velocity take their own unit combos. For example, "Solids
                ' Mass Flow" with mass units "kg" and "min" gives "kg/min".
                GlobalVar.gM2Unit1(i) = cbxMeasurement2.Text

                bLikeString = (cbxMeasurement2.Text Like "*Volume*") Or (cbxMeasurement2.Text Like "*Situ*")
                If bLikeString = True Then
                    GlobalVar.gM2Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement2.Text Like "*Mass*")
                If bLikeString = True Then
                    GlobalVar.gM2Unit1(i) = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement2.Text Like "Bulk Solids Flow")
                If bLikeString = True Then
                    GlobalVar.gM2Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement2.Text = "Temperature" Then
                    GlobalVar.gM2Unit1(i) = cbxTempUnit.Text
                End If
                If cbxMeasurement2.Text = "Velocity" Then
                    GlobalVar.gM2Unit1(i) = cbxVelocityUnit.Text
                End If
                GlobalVar.gM2type1(i) = cbxMeasurement2.Text
            End If
            ' Copies the slot 2 unit into gMeasurementUnit2, matching slot 1's pattern.
            GlobalVar.gMeasurementUnit2(i) = GlobalVar.gM2Unit1(i)

            '--------M3-------------
            If cbxDensityUnit3.Enabled Then
                ' Slot 3 follows the slot 2 rules, with its Enabled state set by
                ' cbxMeasurement3_SelectedIndexChanged; its density unit text also comes from
                ' cbxDensityUnitOther.
                GlobalVar.gM3type1(i) = cbxMeasurement3.Text
                GlobalVar.gM3Unit1(i) = cbxDensityUnitOther.Text
            Else
                GlobalVar.gM3Unit1(i) = cbxMeasurement3.Text

                bLikeString = (cbxMeasurement3.Text Like "*Volume*") Or (cbxMeasurement3.Text Like "*Situ*")
                If bLikeString = True Then
                    GlobalVar.gM3Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement3.Text Like "*Mass*")
                If bLikeString = True Then
                    GlobalVar.gM3Unit1(i) = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement3.Text Like "Bulk Solids Flow")
                If bLikeString = True Then
                    GlobalVar.gM3Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement3.Text = "Temperature" Then
                    GlobalVar.gM3Unit1(i) = cbxTempUnit.Text
                End If
                If cbxMeasurement3.Text = "Velocity" Then
                    GlobalVar.gM3Unit1(i) = cbxVelocityUnit.Text
                End If
                GlobalVar.gM3type1(i) = cbxMeasurement3.Text
            End If
            GlobalVar.gMeasurementUnit3(i) = GlobalVar.gM3Unit1(i)

            '-----M4--------------
            If cbxDensityUnit4.Enabled Then
                ' No handler here sets cbxDensityUnit4.Enabled, so its state at this moment alone
                ' decides the branch; the unit text again comes from cbxDensityUnitOther.
                GlobalVar.gM4type1(i) = cbxMeasurement4.Text
                GlobalVar.gM4Unit1(i) = cbxDensityUnitOther.Text
            Else
                GlobalVar.gM4Unit1(i) = cbxMeasurement4.Text

                bLikeString = (cbxMeasurement4.Text Like "*Volume*") Or (cbxMeasurement4.Text Like "*Situ*")
                If bLikeString = True Then
                    GlobalVar.gM4Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement4.Text Like "*Mass*")
                If bLikeString = True Then
                    GlobalVar.gM4Unit1(i) = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                End If
                bLikeString = (cbxMeasurement4.Text Like "Bulk Solids Flow")
                If bLikeString = True Then
                    GlobalVar.gM4Unit1(i) = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                End If
                If cbxMeasurement4.Text = "Temperature" Then
                    GlobalVar.gM4Unit1(i) = cbxTempUnit.Text
                End If
                If cbxMeasurement4.Text = "Velocity" Then
                    GlobalVar.gM4Unit1(i) = cbxVelocityUnit.Text
                End If
                GlobalVar.gM4type1(i) = cbxMeasurement4.Text

            End If
            GlobalVar.gMeasurementUnit4(i) = GlobalVar.gM4Unit1(i)
        Next
    End Sub

    ''' <summary>
    ''' Reads six values at 2091 into the slot 2 to 4 measurement and unit combos. It reads the same
    ''' block twice in a row, each time with up to three attempts, and the second read's values are
    ''' the ones left in the combos. If the first read fails every attempt, the method returns
    ''' without trying the second. Failure is reported only by a beep, so callers carry on. Runs
    ''' under On Error Resume Next, so an index the combo cannot hold leaves that combo unchanged.
    ''' </summary>
    Private Sub ReadAdditionalMeas()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        'Measurement 2 Unit
        GlobalVar.gTryOut = 0

read4:
        ' IntVal 0, 2 and 4 are measurement indices and 1, 3 and 5 their unit indices. Each
        ' measurement is set before its unit, and a changed index on slots 2 and 3 raises that
        ' slot's handler, which sets the unit combo's Enabled state.
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) = True Then
            cbxMeasurement2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
            cbxDensityUnit2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(1)
            cbxMeasurement3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(2)
            cbxDensityUnit3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(3)
            cbxMeasurement4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(4)
            cbxDensityUnit4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(5)
        Else
            ' Same retry count as the raw-data read: three attempts in total, each failure
            ' followed by a 100 ms pause.
            Threading.Thread.Sleep(100)
            GlobalVar.gTryOut += 1
            If GlobalVar.gTryOut < 3 Then GoTo read4
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default

            Exit Sub
        End If
        Threading.Thread.Sleep(50)
        '2091
        GlobalVar.gTryOut = 0

' gTryOut was reset just above, so this second read gets its own three attempts, independent of
' how many the first one used.
read4b:
        If MDINGN.ModbusRead(2091, 6, 3, gInttype, gSwapByte) = True Then
            cbxMeasurement2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(0)
            cbxDensityUnit2.SelectedIndex = GlobalVar.gIntValStruc.IntVal(1)
            cbxMeasurement3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(2)
            cbxDensityUnit3.SelectedIndex = GlobalVar.gIntValStruc.IntVal(3)
            cbxMeasurement4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(4)
            cbxDensityUnit4.SelectedIndex = GlobalVar.gIntValStruc.IntVal(5)
        Else
            Threading.Thread.Sleep(100)
            GlobalVar.gTryOut += 1
            If GlobalVar.gTryOut < 3 Then GoTo read4b
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default

            Exit Sub
        End If
        ' The success path restores the cursor here; each failure path restores it before its Exit
        ' Sub.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the item lists of cbxPrimary and cbxMeasurement2 to 4 for the chosen material and
    ''' selects "Density", item 0, in each by setting Text. Item order gives meaning to the indices
    ''' the device sends and to the enable rules. For example, in Slurry, measurement index 8 is
    ''' "Bulk Mass Flow" and 17 is "Proppant", while in Solution index 8 is "Bulk Density". Any
    ''' other material text leaves every list unchanged, and inserting or reordering items shifts
    ''' what each device index selects.
    ''' </summary>
    Private Sub cbxMaterialType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMaterialType.SelectedIndexChanged
        Select Case cbxMaterialType.Text
            ' Slurry: the primary list has eight items, 0 to 7, and the measurement lists have
            ' nineteen, 0 to 18, with Bulk Solids Flow at 14, Temperature at 15 and Velocity at
            ' 16.
            Case "Slurry"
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

                cbxMeasurement4.Text = "Density"
            ' Solution: the primary list has nine items, with Bulk Density at 8. The measurement
            ' lists add Temperature at 9 and Velocity at 10.
            Case "Solution"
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

                cbxMeasurement4.Text = "Density"
            ' Single Phase: the primary list holds two items and the measurement lists four, so
            ' only indices 0 to 1 or 0 to 3 can be selected.
            Case "Single Phase"
                cbxPrimary.Items.Clear()
                cbxPrimary.Items.Add("Density")
                cbxPrimary.Items.Add("Bulk Density")
                cbxPrimary.Text = "Density"

                cbxMeasurement2.Items.Clear()
                cbxMeasurement2.Items.Add("Density")
                cbxMeasurement2.Items.Add("Bulk Density")
                cbxMeasurement2.Items.Add("Temperature")
                cbxMeasurement2.Items.Add("Velocity")
                cbxMeasurement2.Text = "Density"

                cbxMeasurement3.Items.Clear()
                cbxMeasurement3.Items.Add("Density")
                cbxMeasurement3.Items.Add("Bulk Density")
                cbxMeasurement3.Items.Add("Temperature")
                cbxMeasurement3.Items.Add("Velocity")
                cbxMeasurement3.Text = "Density"

                cbxMeasurement4.Items.Clear()
                cbxMeasurement4.Items.Add("Density")
                cbxMeasurement4.Items.Add("Bulk Density")
                cbxMeasurement4.Items.Add("Temperature")
                cbxMeasurement4.Items.Add("Velocity")

                cbxMeasurement4.Text = "Density"
            ' Emulsion: the primary list has eight items and the measurement lists ten. There is
            ' no Bulk Density, so measurement index 8 is Temperature here.
            Case "Emulsion"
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

                cbxMeasurement4.Text = "Density"
        End Select
    End Sub

    ''' <summary>
    ''' Sets whether slot 2 takes a density unit, which RefreshOneA reads later. Outside Single
    ''' Phase, indices 0 to 3 enable the unit combo, as does index 17, which is "Proppant" only in
    ''' the Slurry list. For example, Slurry with index 8, "Bulk Mass Flow", disables it, so
    ''' RefreshOneA builds a mass-rate unit instead.
    ''' </summary>
    Private Sub cbxMeasurement2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMeasurement2.SelectedIndexChanged
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                'enable unit input for primary
                cbxDensityUnit2.Enabled = True
            Else
                'disable unit input for primary
                cbxDensityUnit2.Enabled = False
            End If

            ' In Solution, index 8 first fails the range test and is disabled, then this test
            ' enables it, so these two Ifs must stay in this order.
            If cbxMaterialType.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then 'overwrite bulk density in solution
                'enable unit input for primary
                cbxDensityUnit2.Enabled = True
            End If
        Else 'single phase
            ' Single Phase measurement lists hold Density and Bulk Density at 0 and 1, so only
            ' those take a density unit; Temperature and Velocity do not.
            If cbxMeasurement2.SelectedIndex = 0 Or cbxMeasurement2.SelectedIndex = 1 Then
                'enable unit input for primary
                cbxDensityUnit2.Enabled = True
            Else
                'disable unit input for primary
                cbxDensityUnit2.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule as slot 2, applied to cbxDensityUnit3, whose Enabled state decides slot 3's unit
    ''' in RefreshOneA.
    ''' </summary>
    Private Sub cbxMeasurement3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxMeasurement3.SelectedIndexChanged
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                'enable unit input for primary
                cbxDensityUnit3.Enabled = True
            Else
                'disable unit input for primary
                cbxDensityUnit3.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then 'density change
                'enable unit input for primary
                cbxDensityUnit3.Enabled = True
            End If
        Else 'single phase
            ' Single Phase again enables the unit only for Density and Bulk Density at indices 0
            ' and 1.
            If cbxMeasurement3.SelectedIndex = 0 Or cbxMeasurement3.SelectedIndex = 1 Then
                'enable unit input for primary
                cbxDensityUnit3.Enabled = True
            Else
                'disable unit input for primary
                cbxDensityUnit3.Enabled = False
            End If
        End If

    End Sub
End Class
