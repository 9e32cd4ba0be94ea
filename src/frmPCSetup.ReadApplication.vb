' Reads device settings for the setup form through MDINGN.ModbusRead and copies the returned
' integers from gIntValStruc.IntVal into combo boxes and the shared gApplication array. The code
' copies each result out right after a successful read and before making the next call.
' ReadApplication fills gApplication slots 0 to 3 in order and moves ProgressBar1 from 70 to 100.
' ReadOtherUnit loads the unit selections and then recomputes which density-unit combos are
' enabled. On a failed read, both methods beep, restore the default cursor and stop.
Imports System.Threading
Partial Public Class frmPCSetup
    Inherits System.Windows.Forms.Form

#If False Then
    Private Delegate Sub UpdateFormDelegate()
#End If

    ''' <summary>
    ''' A density unit is enabled only for measurements that take one. When the material type is not
    ''' "Single Phase", that means indices 0 to 3 or 17, plus index 8 when the type is "Solution".
    ''' For "Single Phase", only indices 0 and 1 qualify.
    ''' </summary>
    Private Sub cbxMeasurement4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMeasurement4.SelectedIndexChanged
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            ' This runs after the range test, so it can override it. For example, "Solution" with
            ' index 8 is first disabled by the test above and then re-enabled here.
            If cbxMaterialType.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then cbxDensityUnit4.Enabled = True
        Else
            If cbxMeasurement4.SelectedIndex = 0 Or cbxMeasurement4.SelectedIndex = 1 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
        End If
    End Sub

    Private Sub ReadOtherUnit()
        ' With this setting, a statement that fails is skipped and execution continues at the next
        ' line. For example, a SelectedIndex outside a combo box's item range does not stop the
        ' remaining assignments.
        On Error Resume Next

        ' Fourteen values are requested starting at 2121. Positions 0 to 10 and 13 are copied into
        ' unit combos below, and positions 11 and 12 are not assigned here.
        If Not MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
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
        End If

        ' Applies the same enablement rules as the cbxMeasurement4 handler to density units 2, 3
        ' and 4. This keeps the enabled states matched to the selections and material type as they
        ' stand after loading.
        If cbxMaterialType.Text <> "Single Phase" Then
            If cbxMeasurement2.SelectedIndex <= 3 Or cbxMeasurement2.SelectedIndex = 17 Then
                cbxDensityUnit2.Enabled = True
            Else
                cbxDensityUnit2.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxMeasurement2.SelectedIndex = 8 Then cbxDensityUnit2.Enabled = True
            If cbxMeasurement3.SelectedIndex <= 3 Or cbxMeasurement3.SelectedIndex = 17 Then
                cbxDensityUnit3.Enabled = True
            Else
                cbxDensityUnit3.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxMeasurement3.SelectedIndex = 8 Then cbxDensityUnit3.Enabled = True
            If cbxMeasurement4.SelectedIndex <= 3 Or cbxMeasurement4.SelectedIndex = 17 Then
                cbxDensityUnit4.Enabled = True
            Else
                cbxDensityUnit4.Enabled = False
            End If
            If cbxMaterialType.Text = "Solution" And cbxMeasurement4.SelectedIndex = 8 Then cbxDensityUnit4.Enabled = True
        Else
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

    End Sub

    Private Sub ckPort_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckPort.CheckedChanged


    End Sub

    Private Sub txtTimeout_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.TextChanged


    End Sub

    ''' <summary>
    ''' Reads one value each from 2031, 6031, 10031 and 14031, which are 4000 apart, and stores them
    ''' in gApplication(0) to gApplication(3) in that order.
    ''' </summary>
    Private Sub ReadApplication()

        Me.Cursor = Cursors.WaitCursor
        gApp = 1
        ' gTryOut counts failed attempts, going 1, 2, then 3. Each address therefore gets three
        ' attempts with a 100 ms pause between them. The third failure beeps and exits, leaving
        ' later slots and the progress bar unchanged.
        gTryOut = 0
GetApp1:
        If Not MDINGN.ModbusRead(2031, 1, 3, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo GetApp1
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            ' A raw value of &HFF is stored as &H63, and any other value is stored unchanged. All
            ' four slots use this same substitution.
            If gIntValStruc.IntVal(0) = &HFF Then
                gApplication(0) = &H63
            Else
                gApplication(0) = gIntValStruc.IntVal(0)
            End If
        End If
        System.Threading.Thread.Sleep(10)
        ' The bar advances 70, 80, 90, 100 as slots 0 to 3 are read. After a failed read, it shows
        ' how far the sequence got.
        ProgressBar1.Value = 70
        ' The counter is reset here so each address gets its own three attempts instead of sharing
        ' failures with the previous read.
        gTryOut = 0
GetApp2:
        If Not MDINGN.ModbusRead(6031, 1, 3, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo GetApp2
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            If gIntValStruc.IntVal(0) = &HFF Then
                gApplication(1) = &H63
            Else
                gApplication(1) = gIntValStruc.IntVal(0)
            End If
        End If
        ProgressBar1.Value = 80
        System.Threading.Thread.Sleep(10)
        gTryOut = 0
GetApp3:
        If Not MDINGN.ModbusRead(10031, 1, 3, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo GetApp3
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            If gIntValStruc.IntVal(0) = &HFF Then
                gApplication(2) = &H63
            Else
                gApplication(2) = gIntValStruc.IntVal(0)
            End If
        End If
        ProgressBar1.Value = 90
        System.Threading.Thread.Sleep(10)
        gTryOut = 0
GetApp4:
        If Not MDINGN.ModbusRead(14031, 1, 3, gInttype, gSwapByte) Then
            System.Threading.Thread.Sleep(100)
            gTryOut = gTryOut + 1
            If gTryOut < 3 Then
                GoTo GetApp4
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            If gIntValStruc.IntVal(0) = &HFF Then
                gApplication(3) = &H63
            Else
                gApplication(3) = gIntValStruc.IntVal(0)
            End If
        End If
        ProgressBar1.Value = 100

        ' The cursor is restored here on success; each failure path restores it itself before Exit
        ' Sub.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        OpenSavedSetup()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LoadValues()
    End Sub
End Class
