' Loads fourteen unit registers from the device into the unit combo boxes, then works out, for
' measurement slots 2 to 4, whether each slot's density-unit box is enabled and which unit text it
' shows. The enabling rules depend on the material type and on each measurement combo's current
' selection, so those controls need their values before ReadOtherUnit runs. Each slot's resulting
' type and unit text is also copied into index 1 of shared arrays. A failed read beeps and leaves
' every slot's enabling and unit text as it was.
Partial Public Class frmAPP2
    Inherits System.Windows.Forms.Form

    Private Sub ReadOtherUnit()

        ' With this in place, an error on any single step is skipped and the next step still runs.
        ' For example, a register value at or beyond a combo's item count would throw on
        ' SelectedIndex, so that combo would simply keep its old selection.
        On Error Resume Next
        ' On success the fourteen values land in gIntValStruc.IntVal(0) to IntVal(13). Indices 11
        ' and 12 are read but never used here.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
            cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
            cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
            cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
            cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
            cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
            cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
            cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
            cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
            cbxDensityUnitOther.SelectedIndex = gIntValStruc.IntVal(9)
            cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)

            cbxVelocityUnit.SelectedIndex = gIntValStruc.IntVal(13)
        Else
            ' The cursor is reset here, on failure only, before leaving.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' For any material other than "Single Phase", density units apply to measurement indexes 0
        ' to 3 and 17. "Solution" also adds index 8. The Solution check must come after the
        ' general test: for Solution with index 8, the first If disables the box and the second
        ' re-enables it.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then

            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If

            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then
                cbxDensityUnit2.Enabled = True
            End If

            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If

            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then
                cbxDensityUnit3.Enabled = True
            End If

            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If

            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then
                cbxDensityUnit4.Enabled = True
            End If

        Else

            ' For single-phase material, only measurement indexes 0 and 1 take a density unit.
            If cbxMeasurement2.SelectedIndex = 0 Or cbxMeasurement2.SelectedIndex = 1 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If

            If cbxMeasurement3.SelectedIndex = 0 Or cbxMeasurement3.SelectedIndex = 1 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If

            If cbxMeasurement4.SelectedIndex = 0 Or cbxMeasurement4.SelectedIndex = 1 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If


        End If

        ' An enabled density box means the slot shows the shared density unit from
        ' cbxDensityUnitOther, whatever the measurement is.
        If cbxDensityUnit2.Enabled Then
            txtM2Unit.Text = cbxDensityUnitOther.Text
            gM2type1(1) = cbxMeasurement2.Text
            gM2Unit1(1) = txtM2Unit.Text

        Else
            ' The measurement name is the fallback unit text. Each later match overwrites it, so
            ' the last matching test wins. For example, a name containing both "Volume" and "Mass"
            ' ends up with the mass unit, e.g. mass volume unit "/" mass time unit.
            txtM2Unit.Text = cbxMeasurement2.Text

            If cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*" Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement2.Text Like "*Mass*" Then
                txtM2Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If

            ' With no wildcards, this Like only matches the whole text "Bulk Solids Flow", which
            ' gets the flow volume/time unit.
            If cbxMeasurement2.Text Like "Bulk Solids Flow" Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If


            If cbxMeasurement2.Text = "Temperature" Then
                txtM2Unit.Text = cbxTempUnit.Text
            End If

            If cbxMeasurement2.Text = "Velocity" Then
                txtM2Unit.Text = cbxVelocityUnit.Text
            End If
            gM2type1(1) = cbxMeasurement2.Text
            gM2Unit1(1) = txtM2Unit.Text
        End If

        ' This is stored in either branch, so the array always mirrors the text box.
        gMeasurementUnit2(1) = txtM2Unit.Text

        ' Slot 3 follows the same rules as slot 2. Here the type and unit arrays are rewritten
        ' inside every match, so after the last match they hold the same values slot 2 sets once
        ' at the end.
        If cbxDensityUnit3.Enabled Then
            txtM3Unit.Text = cbxDensityUnitOther.Text
            gM3type1(1) = cbxMeasurement3.Text
            gM3Unit1(1) = cbxDensityUnitOther.Text
        Else
            txtM3Unit.Text = cbxMeasurement3.Text
            gM3type1(1) = cbxMeasurement3.Text
            gM3Unit1(1) = txtM3Unit.Text

            If cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*" Then

                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text Like "*Mass*" Then
                txtM3Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text Like "Bulk Solids Flow" Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM3type1(1) = cbxMeasurement3.Text
                gM3Unit1(1) = txtM3Unit.Text
            End If

            ' Exact comparisons (=) are used for "Temperature" and "Velocity", so only those
            ' precise names pick the temperature or velocity unit.
            If cbxMeasurement3.Text = "Temperature" Then
                txtM3Unit.Text = cbxTempUnit.Text
                gM3type1(1) = "Temperature"
                gM3Unit1(1) = cbxTempUnit.Text
            End If

            If cbxMeasurement3.Text = "Velocity" Then
                txtM3Unit.Text = cbxVelocityUnit.Text
                gM3type1(1) = "Velocity"
                gM3Unit1(1) = cbxVelocityUnit.Text

            End If

        End If
        gMeasurementUnit3(1) = txtM3Unit.Text
        ' Slot 4 repeats the slot 3 logic against cbxMeasurement4 and cbxDensityUnit4.
        If cbxDensityUnit4.Enabled Then
            txtM4Unit.Text = cbxDensityUnitOther.Text
            gM4type1(1) = cbxMeasurement4.Text
            gM4Unit1(1) = txtM4Unit.Text
        Else

            txtM4Unit.Text = cbxMeasurement4.Text
            gM4type1(1) = cbxMeasurement4.Text
            gM4Unit1(1) = txtM4Unit.Text

            If cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*" Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text Like "*Mass*" Then
                txtM4Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text Like "Bulk Solids Flow" Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM4type1(1) = cbxMeasurement4.Text
                gM4Unit1(1) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text = "Temperature" Then
                txtM4Unit.Text = cbxTempUnit.Text
                gM4type1(1) = "Temperature"
                gM4Unit1(1) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text = "Velocity" Then
                txtM4Unit.Text = cbxVelocityUnit.Text
                gM4type1(1) = "Velocity"
                gM4Unit1(1) = txtM4Unit.Text
            End If

        End If

        ' As with slots 2 and 3, the final text box value is what is stored, after any overrides.
        gMeasurementUnit4(1) = txtM4Unit.Text
    End Sub

    ''' <summary>
    ''' Refreshing only reloads alarm data through ReadAlm. The unit registers are not read again
    ''' here.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadAlm()
    End Sub


End Class
