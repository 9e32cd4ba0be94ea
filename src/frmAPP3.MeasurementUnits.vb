' Loads unit settings from the device into this form's unit selectors, then works out a display
' unit for measurement slots 2 to 4. ReadOtherUnit reads values with MDINGN.ModbusRead and copies
' them from gIntValStruc.IntVal into the unit combo boxes. It then decides, for each slot, whether
' that slot's density unit selector is enabled, builds the unit text from the loaded unit combos,
' and stores the type and unit at index 2 of the shared gM*type1, gM*Unit1 and gMeasurementUnit*
' arrays. The combos must be filled first, because the unit strings are built from their Text.
Imports ZENBEZO.ZALTEVIA.Core
Imports ZENBEZO.ZALTEVIA.Com
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

    Private Sub ReadOtherUnit()
        ' With On Error Resume Next, a runtime error skips only the failing statement. For
        ' example, an IntVal outside a combo's item range leaves that selection unchanged, and the
        ' rest of the method still runs.
        On Error Resume Next
        ' If the read fails, the method beeps, resets the cursor and returns. No control or shared
        ' array is changed, so the earlier selections stay in place.
        If Not MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' IntVal(0) to IntVal(10) go in order to the eleven combos below, and IntVal(13) goes to
        ' the velocity unit. IntVal(11) and IntVal(12) are not used here.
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

        ' For any material type other than "Single Phase", the density unit is enabled at
        ' measurement index 0 to 3 or 17. Index 8 is added only for "Solution". An empty selection
        ' (-1) also passes the <= 3 test.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then


            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
            ' This must come after the If/Else above, because it can re-enable a selector that
            ' block just disabled. For example, Solution with index 8 is first disabled, then
            ' enabled here.
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then cbxDensityUnit2.Enabled = True

            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then cbxDensityUnit3.Enabled = True

            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then cbxDensityUnit4.Enabled = True

        Else
            ' For "Single Phase", only measurement indices 0 and 1 use the density unit.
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

        Dim bM2Liquids As Boolean
        Dim bM2Process As Boolean
        Dim bM2Natural As Boolean
        ' The Enabled state set above decides the unit source. A density slot takes
        ' cbxDensityUnitOther, and every other slot derives its unit from its measurement name.
        If cbxDensityUnit2.Enabled Then
            txtM2Unit.Text = cbxDensityUnitOther.Text
            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = txtM2Unit.Text
        Else
            ' The measurement name is the fallback unit. Each later matching test overwrites it,
            ' so the last match wins. For example, a name containing both "Volume" and "Mass" ends
            ' up with the mass unit. If the flow volume combo shows m3 and the time combo shows h,
            ' a volume measurement gets m3/h.
            txtM2Unit.Text = cbxMeasurement2.Text
            bM2Liquids = (cbxMeasurement2.Text Like ("*Volume*") Or cbxMeasurement2.Text Like ("*Situ*"))
            If bM2Liquids Then txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            bM2Process = (cbxMeasurement2.Text Like ("*Mass*"))
            If bM2Process Then txtM2Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            ' The pattern has no wildcards, so Like matches only the whole text "Bulk Solids
            ' Flow".
            bM2Natural = (cbxMeasurement2.Text Like ("Bulk Solids Flow"))
            If bM2Natural Then txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            If cbxMeasurement2.Text = "Temperature" Then txtM2Unit.Text = cbxTempUnit.Text

            If cbxMeasurement2.Text = "Velocity" Then txtM2Unit.Text = cbxVelocityUnit.Text

            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = txtM2Unit.Text
        End If
        ' Both branches leave the final unit in txtM2Unit, so this global gets the displayed text
        ' either way.
        gMeasurementUnit2(2) = txtM2Unit.Text

        Dim bM3liquids As Boolean
        Dim bM3Process As Boolean
        Dim bM3natural As Boolean
        If cbxDensityUnit3.Enabled Then
            txtM3Unit.Text = cbxDensityUnitOther.Text
            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = cbxDensityUnitOther.Text

        Else
            ' Unlike slot 2, slot 3 rewrites gM3type1 and gM3Unit1 after every override. The
            ' values it ends with are the same as slot 2's approach would give.
            txtM3Unit.Text = cbxMeasurement3.Text
            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = txtM3Unit.Text
            bM3liquids = (cbxMeasurement3.Text Like ("*Volume*") Or cbxMeasurement3.Text Like ("*Situ*"))
            If bM3liquids Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM3type1(2) = cbxMeasurement3.Text
                gM3Unit1(2) = txtM3Unit.Text
            End If
            bM3Process = (cbxMeasurement3.Text Like ("*Mass*"))
            If bM3Process Then
                txtM3Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                gM3type1(2) = cbxMeasurement3.Text
                gM3Unit1(2) = txtM3Unit.Text
            End If
            bM3natural = (cbxMeasurement3.Text Like ("Bulk Solids Flow"))
            If bM3natural Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM3type1(2) = cbxMeasurement3.Text
                gM3Unit1(2) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text = "Temperature" Then
                txtM3Unit.Text = cbxTempUnit.Text
                gM3type1(2) = "Temperature"
                gM3Unit1(2) = cbxTempUnit.Text
            End If

            If cbxMeasurement3.Text = "Velocity" Then
                txtM3Unit.Text = cbxVelocityUnit.Text
                gM3type1(2) = "Velocity"
                gM3Unit1(2) = cbxVelocityUnit.Text
            End If

        End If
        gMeasurementUnit3(2) = txtM3Unit.Text

        Dim bM4liquids As Boolean
        Dim bM4Process As Boolean
        Dim bM4natural As Boolean
        If cbxDensityUnit4.Enabled Then
            txtM4Unit.Text = cbxDensityUnitOther.Text
            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = txtM4Unit.Text
        Else
            txtM4Unit.Text = cbxMeasurement4.Text
            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = txtM4Unit.Text
            bM4liquids = (cbxMeasurement4.Text Like ("*Volume*") Or cbxMeasurement4.Text Like ("*Situ*"))
            If bM4liquids Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM4type1(2) = cbxMeasurement4.Text
                gM4Unit1(2) = txtM4Unit.Text
            End If
            bM4Process = (cbxMeasurement4.Text Like ("*Mass*"))
            If bM4Process Then
                txtM4Unit.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
                gM4type1(2) = cbxMeasurement4.Text
                gM4Unit1(2) = txtM4Unit.Text
            End If
            bM4natural = (cbxMeasurement4.Text Like ("Bulk Solids Flow"))
            If bM4natural Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
                gM4type1(2) = cbxMeasurement4.Text
                gM4Unit1(2) = txtM4Unit.Text
            End If
            If cbxMeasurement4.Text = "Temperature" Then
                txtM4Unit.Text = cbxTempUnit.Text
                gM4type1(2) = "Temperature"
                gM4Unit1(2) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text = "Velocity" Then
                txtM4Unit.Text = cbxVelocityUnit.Text
                gM4type1(2) = "Velocity"
                gM4Unit1(2) = txtM4Unit.Text
            End If

        End If
        ' Slots 2, 3 and 4 each store their result at index 2 of their own arrays.
        gMeasurementUnit4(2) = txtM4Unit.Text

    End Sub



#Region " Reserved Code "
    ''' <summary>
    ''' This button calls ReadAlm, not ReadOtherUnit.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadAlm()
    End Sub
#End Region


End Class
