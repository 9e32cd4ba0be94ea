' Reads a block of unit settings from the device over Modbus into the form's unit combo boxes,
' then works out which measurement slots take a density unit and builds the unit label for slots
' 2, 3 and 4. ReadOtherUnit runs in three stages in a fixed order: fill the combo boxes from
' gIntValStruc, enable or disable each slot's density unit box from the material type and
' measurement choice, then compose each slot's unit text from those Enabled states and the unit
' boxes. Each result goes to the slot's text box and to element 3 of shared global arrays. A
' refresh button handler hands off to ReadAlm.
Imports ZENBEZO.APP4Reading
Imports ZENBEZO.APP4Iso_ReadingUSC
Imports ZENBEZO.APP4Iso_ReadingMETRIC
Imports ZENBEZO.APP4Iso_Reading

Partial Public Class frmAPP4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pulls the unit selections from the device and updates the unit labels and global unit
    ''' arrays. It relies on the measurement combo boxes already holding their selections, because
    ''' both the enable rules and the unit text are read from them.
    ''' </summary>
    Private Sub ReadOtherUnit()
        ' With this in place, a runtime error such as an out-of-range SelectedIndex from a device
        ' value skips only that statement, and the remaining boxes and slots are still processed.
        On Error Resume Next

        ' Reads 14 values starting at 2121 into gIntValStruc.IntVal, with gInttype and gSwapByte
        ' setting how the values are decoded. Each value is used directly as a combo box index, so
        ' its order in the block must match the order of the list items.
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
            ' If the read fails, the method beeps, restores the cursor and returns. The density
            ' enable states, unit texts and global arrays then keep whatever values they held
            ' before.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' For multi-phase materials, a slot gets a density unit when its measurement index is 0 to
        ' 3 or 17. For single phase, only indexes 0 and 1 qualify.
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 _
                Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If

            ' This check runs after the general rule, so for Solution, index 8 turns the box back
            ' on even though the rule above turned it off.
            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then
                cbxDensityUnit2.Enabled = True
            End If

            If cbxMeasurement3.SelectedIndex <= 3 _
                Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If

            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then
                cbxDensityUnit3.Enabled = True
            End If

            If cbxMeasurement4.SelectedIndex <= 3 _
               Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If

            If cbxMaterialTypeAddition.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then
                cbxDensityUnit4.Enabled = True
            End If
        Else
            'Temprature/Density can have 2 Units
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

        ' iscase is reused for each pattern test below. Every test overwrites the text box, so
        ' when several patterns match, the last one wins.
        Dim iscase As Boolean
        ' This branch depends on the enable step above having run first. With density enabled, the
        ' slot shows the shared density unit instead of a label built from the measurement name.
        If cbxDensityUnit2.Enabled Then  ' Density Unit for TC2
            txtM2Unit.Text = cbxDensityUnitOther.Text
            gM2type1(3) = cbxMeasurement2.Text
            gM2Unit1(3) = txtM2Unit.Text
        Else
            ' The label starts as the measurement name and is replaced only if a pattern matches.
            ' For example, "Volume Flow" with flow units "m3" and "h" becomes "m3/h". A name
            ' matching no pattern stays as the label itself.
            txtM2Unit.Text = cbxMeasurement2.Text
            iscase = cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*"
            If iscase Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                                  & cbxFlowTimeUnit.Text
            End If
            iscase = cbxMeasurement2.Text Like "*Mass*"
            If iscase Then
                txtM2Unit.Text = cbxMassVolumeUnit.Text & "/" _
                         & cbxMassTimeUnit.Text
            End If
            ' With no wildcards, this Like test matches only the exact text "Bulk Solids Flow".
            iscase = cbxMeasurement2.Text Like "Bulk Solids Flow"
            If iscase Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                         & cbxFlowTimeUnit.Text
            End If
            If cbxMeasurement2.Text = "Temperature" Then
                txtM2Unit.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement2.Text = "Velocity" Then
                txtM2Unit.Text = cbxVelocityUnit.Text
            End If

            gM2type1(3) = cbxMeasurement2.Text
            gM2Unit1(3) = txtM2Unit.Text

        End If
        ' This is written after both branches, so it always holds the label shown in txtM2Unit.
        gMeasurementUnit2(3) = txtM2Unit.Text

        If cbxDensityUnit3.Enabled Then  ' Density Unit for TC3
            txtM3Unit.Text = cbxDensityUnitOther.Text
            gM3type1(3) = cbxMeasurement3.Text
            gM3Unit1(3) = cbxDensityUnitOther.Text

        Else
            ' This applies the same rules as slot 2, but the globals are updated at every matching
            ' step. Their final values still equal the last text set.
            txtM3Unit.Text = cbxMeasurement3.Text
            gM3type1(3) = cbxMeasurement3.Text
            gM3Unit1(3) = txtM3Unit.Text

            iscase = cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*"
            If iscase Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                                  & cbxFlowTimeUnit.Text
                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = txtM3Unit.Text
            End If
            iscase = cbxMeasurement3.Text Like "*Mass*"
            If iscase Then
                txtM3Unit.Text = cbxMassVolumeUnit.Text & "/" _
                                      & cbxMassTimeUnit.Text

                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = txtM3Unit.Text

            End If
            iscase = cbxMeasurement3.Text Like "Bulk Solids Flow"
            If iscase Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                      & cbxFlowTimeUnit.Text

                gM3type1(3) = cbxMeasurement3.Text
                gM3Unit1(3) = txtM3Unit.Text
            End If
            If cbxMeasurement3.Text = "Temperature" Then
                txtM3Unit.Text = cbxTempUnit.Text
                gM3type1(3) = "Temperature"
                gM3Unit1(3) = cbxTempUnit.Text
            End If
            If cbxMeasurement3.Text = "Velocity" Then
                txtM3Unit.Text = cbxVelocityUnit.Text
                gM3type1(3) = "Velocity"
                gM3Unit1(3) = cbxVelocityUnit.Text
            End If
        End If
        gMeasurementUnit3(3) = txtM3Unit.Text

        If cbxDensityUnit4.Enabled Then  ' Density Unit for TC4
            txtM4Unit.Text = cbxDensityUnitOther.Text
            gM4type1(3) = cbxMeasurement4.Text
            gM4Unit1(3) = txtM4Unit.Text
        Else
            txtM4Unit.Text = cbxMeasurement4.Text
            gM4type1(3) = cbxMeasurement4.Text
            gM4Unit1(3) = txtM4Unit.Text

            iscase = cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*"
            If iscase Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                                  & cbxFlowTimeUnit.Text
                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = txtM4Unit.Text
            End If
            iscase = cbxMeasurement4.Text Like "*Mass*"
            If iscase Then

                txtM4Unit.Text = cbxMassVolumeUnit.Text & "/" _
                                     & cbxMassTimeUnit.Text

                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = txtM4Unit.Text

            End If
            iscase = cbxMeasurement4.Text Like "Bulk Solids Flow"
            If iscase Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text & "/" _
                                  & cbxFlowTimeUnit.Text

                gM4type1(3) = cbxMeasurement4.Text
                gM4Unit1(3) = txtM4Unit.Text
            End If
            If cbxMeasurement4.Text = "Temperature" Then
                txtM4Unit.Text = cbxTempUnit.Text
                gM4type1(3) = "Temperature"
                gM4Unit1(3) = txtM4Unit.Text
            End If
            If cbxMeasurement4.Text = "Velocity" Then
                txtM4Unit.Text = cbxVelocityUnit.Text
                gM4type1(3) = "Velocity"
                gM4Unit1(3) = txtM4Unit.Text
            End If
        End If
        ' Slot 4 follows the same rules, and this global receives its final label.
        gMeasurementUnit4(3) = txtM4Unit.Text

    End Sub
    ''' <summary>
    ''' The refresh button only calls ReadAlm and does nothing itself.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadAlm()
    End Sub

End Class
