' Reads the instrument's unit settings through MDINGN.ModbusRead, shows them in the unit combo
' boxes, and then works out a unit label for measurement slots 2, 3 and 4. The label for each slot
' is written to its text box and to the shared arrays gM2type1/gM2Unit1, gM3type1/gM3Unit1,
' gM4type1/gM4Unit1 and gMeasurementUnit2 to gMeasurementUnit4. The combo boxes must be filled
' first, because the labels are built from their Text. A refresh button handler passes control to
' ReadAlm.
Imports System.Media

Partial Public Class frmAPP1
    Inherits System.Windows.Forms.Form

    Private Sub ReadOtherUnit()
        ' Any error, such as a device value outside a combo box's item range, is skipped, and
        ' execution goes on with the next statement.
        On Error Resume Next

        ' The values are taken from GlobalVar.gIntValStruc.IntVal after a successful read. Each
        ' value is used directly as a SelectedIndex, so it must match the order of that combo
        ' box's items.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
            ' read unit input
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

        Else    ' fail
            ' On a failed read the user hears a beep and the cursor goes back to default. The
            ' method then exits before the slot logic runs, so the slot labels and shared arrays
            ' keep their previous values.
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Sets which slots take a density unit. For phases other than "Single Phase", indexes 0 to
        ' 3 and 17 qualify, and "Solution" also allows index 8. Single phase allows only indexes 0
        ' and 1. For example, a two-phase slot at index 8 stays disabled unless the material is
        ' "Solution".
        If cbxMaterialTypeAddition.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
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
        Else    ' single phase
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

        ' Slot 2 label: a density slot uses cbxDensityUnitOther. Any other slot starts with the
        ' measurement name itself and is then overridden by the pattern checks in order, so the
        ' last match wins. A name containing both "Volume" and "Mass" ends up with mass units,
        ' such as "kg" + "/" + "h" giving "kg/h".
        If cbxDensityUnit2.Enabled = True Then
            txtM2Unit.Text = cbxDensityUnitOther.Text
            gM2type1(0) = cbxMeasurement2.Text
            gM2Unit1(0) = txtM2Unit.Text
        Else
            txtM2Unit.Text = cbxMeasurement2.Text

            If cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*" Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement2.Text Like "*Mass*" Then
                txtM2Unit.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
            End If

            ' With no wildcards, Like matches only the exact text "Bulk Solids Flow".
            If cbxMeasurement2.Text Like "Bulk Solids Flow" Then
                txtM2Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
            End If

            If cbxMeasurement2.Text = "Temperature" Then txtM2Unit.Text = cbxTempUnit.Text

            If cbxMeasurement2.Text = "Velocity" Then
                txtM2Unit.Text = cbxVelocityUnit.Text
            End If

            gM2type1(0) = cbxMeasurement2.Text
            gM2Unit1(0) = txtM2Unit.Text
        End If

        ' Set after both branches so the shared unit always matches what the text box shows.
        gMeasurementUnit2(0) = txtM2Unit.Text


        ' Slot 3 uses the same rules as slot 2, but it updates gM3type1 and gM3Unit1 inside each
        ' matching check. The last check that matches decides both values.
        If cbxDensityUnit3.Enabled = True Then
            txtM3Unit.Text = cbxDensityUnitOther.Text
            gM3type1(0) = cbxMeasurement3.Text
            gM3Unit1(0) = cbxDensityUnitOther.Text
        Else
            txtM3Unit.Text = cbxMeasurement3.Text
            gM3type1(0) = cbxMeasurement3.Text
            gM3Unit1(0) = txtM3Unit.Text
            If cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*" Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                gM3type1(0) = cbxMeasurement3.Text
                gM3Unit1(0) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text Like "*Mass*" Then
                txtM3Unit.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                gM3type1(0) = cbxMeasurement3.Text
                gM3Unit1(0) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text Like "Bulk Solids Flow" Then
                txtM3Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                gM3type1(0) = cbxMeasurement3.Text
                gM3Unit1(0) = txtM3Unit.Text
            End If

            If cbxMeasurement3.Text = "Temperature" Then
                txtM3Unit.Text = cbxTempUnit.Text

                gM3type1(0) = "Temperature"
                gM3Unit1(0) = cbxTempUnit.Text
            End If

            If cbxMeasurement3.Text = "Velocity" Then
                txtM3Unit.Text = cbxVelocityUnit.Text
                gM3type1(0) = "Velocity"
                gM3Unit1(0) = cbxVelocityUnit.Text
            End If

        End If

        ' Written once, after all the checks, so it reflects the final label.
        gMeasurementUnit3(0) = txtM3Unit.Text

        ' Slot 4 repeats slot 3's rules for cbxMeasurement4. Its results go to txtM4Unit, gM4type1
        ' and gM4Unit1.
        If cbxDensityUnit4.Enabled = True Then
            txtM4Unit.Text = cbxDensityUnitOther.Text
            gM4type1(0) = cbxMeasurement4.Text
            gM4Unit1(0) = txtM4Unit.Text
        Else
            txtM4Unit.Text = cbxMeasurement4.Text
            gM4type1(0) = cbxMeasurement4.Text
            gM4Unit1(0) = txtM4Unit.Text

            If cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*" Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                gM4type1(0) = cbxMeasurement4.Text
                gM4Unit1(0) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text Like "*Mass*" Then
                txtM4Unit.Text = cbxMassVolumeUnit.Text + "/" + cbxMassTimeUnit.Text
                gM4type1(0) = cbxMeasurement4.Text
                gM4Unit1(0) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text Like "Bulk Solids Flow" Then
                txtM4Unit.Text = cbxFlowVolumeUnit.Text + "/" + cbxFlowTimeUnit.Text
                gM4type1(0) = cbxMeasurement4.Text
                gM4Unit1(0) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text = "Temperature" Then
                txtM4Unit.Text = cbxTempUnit.Text
                gM4type1(0) = "Temperature"
                gM4Unit1(0) = txtM4Unit.Text
            End If

            If cbxMeasurement4.Text = "Velocity" Then
                txtM4Unit.Text = cbxVelocityUnit.Text
                gM4type1(0) = "Velocity"
                gM4Unit1(0) = txtM4Unit.Text
            End If


        End If
        gMeasurementUnit4(0) = txtM4Unit.Text

    End Sub


    ''' <summary>
    ''' Re-reads the alarm data through ReadAlm when the refresh button is clicked.
    ''' </summary>
    Private Sub btnRefreshArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        ReadAlm()
    End Sub


End Class
