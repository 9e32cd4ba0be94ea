' Reconfigures the input-setup controls on this form as the user makes choices. For channels 4 and
' D, the input-type index picks which unit list fills the engineering-unit box and whether the
' flow-time-unit box is used: index 0 disables both, index 1 gives temperature, 2 gauge pressure,
' 3 volume with a time unit, 4 density and 5 velocity. Channel R offers only temperature units.
' Each manual-mode box enables or disables its own value box. Changing tab stops automatic
' updating and then performs a single refresh through RefreshOne.
Partial Public Class frmAI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both unit boxes are enabled and the time unit is reset to "Not Used" before the Select, so
    ''' each case only has to turn off what it does not need. For example, picking index 2 leaves
    ''' cboEU4 enabled and showing PSI_G, while the time-unit box ends disabled and showing "Not
    ''' Used". Only case 3 keeps the time unit enabled.
    ''' </summary>
    Private Sub cboInputType4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputType4.SelectedIndexChanged
        cboEU4.Enabled = True
        cbxFlowTimeUnit4.Enabled = True
        cbxFlowTimeUnit4.Text = "Not Used"
        ' A SelectedIndex of -1 (no selection) matches no case, so both boxes stay enabled with
        ' the time unit reading "Not Used".
        Select Case cboInputType4.SelectedIndex
            Case 0
                ' Case 0 changes only the displayed text. It does not clear the items, so the
                ' previous unit list stays in the dropdown.
                cboEU4.Enabled = False
                cbxFlowTimeUnit4.Enabled = False

                cboEU4.Text = "Not Used"
                cbxFlowTimeUnit4.Text = "Not Used"

            Case 1
                ' The list is cleared before it is refilled, so choosing the same type again does
                ' not add the entries a second time.
                cboEU4.Items.Clear()
                cboEU4.Items.Add("°C")
                cboEU4.Items.Add("°F")
                ' The default unit is set through Text after the list is rebuilt. It matches one
                ' of the entries just added.
                cboEU4.Text = "°F"

                cbxFlowTimeUnit4.Enabled = False

            Case 2
                cboEU4.Items.Clear()
                cboEU4.Items.Add("PSI_G")
                cboEU4.Items.Add("KPA_G")
                cboEU4.Items.Add("BAR_G")
                cboEU4.Items.Add("PASCAL_G")
                cboEU4.Text = "PSI_G"

                cbxFlowTimeUnit4.Enabled = False

            Case 3
                cboEU4.Items.Clear()
                cboEU4.Items.Add("US Gallon")
                cboEU4.Items.Add("UK Gallon")
                cboEU4.Items.Add("Cubic cm")
                cboEU4.Items.Add("Cubic metre")
                cboEU4.Items.Add("Cubic inch")
                cboEU4.Items.Add("Cubic feet")
                cboEU4.Items.Add("Cubic yard")
                cboEU4.Text = "US Gallon"

                ' Only the volume type offers a time unit. The list is rebuilt on every selection
                ' and defaults to "Minutes", which replaces the "Not Used" text set at the top of
                ' the method.
                cbxFlowTimeUnit4.Items.Clear()
                cbxFlowTimeUnit4.Items.Add("seconds")
                cbxFlowTimeUnit4.Items.Add("Minutes")
                cbxFlowTimeUnit4.Items.Add("Hours")
                cbxFlowTimeUnit4.Items.Add("Days")
                cbxFlowTimeUnit4.Items.Add("Weeks")
                cbxFlowTimeUnit4.Items.Add("Months")
                cbxFlowTimeUnit4.Items.Add("Year")
                cbxFlowTimeUnit4.Text = "Minutes"

            Case 4
                cboEU4.Items.Clear()
                cboEU4.Items.Add("g/cc")
                cboEU4.Items.Add("lb/US gal")
                cboEU4.Items.Add("lb/UK gal")
                cboEU4.Items.Add("lb/cu ft")
                cboEU4.Items.Add("ston/cu yd")
                cboEU4.Items.Add("lton/cu yd")
                cboEU4.Items.Add("g/l")
                cboEU4.Items.Add("oz/cu in")
                cboEU4.Items.Add("lb/cu in")
                cboEU4.Items.Add("g/cu in")
                cboEU4.Items.Add("lb/cu yd")
                cboEU4.Items.Add("kg/cu m")
                cboEU4.Items.Add("deg API")
                cboEU4.Items.Add("degBaum lt")
                cboEU4.Items.Add("degBaum hv")
                cboEU4.Items.Add("degree Twaddle")
                cboEU4.Text = "g/cc"

                cbxFlowTimeUnit4.Enabled = False

            Case 5
                ' Disabling the time-unit box before rebuilding the velocity list has the same
                ' result as disabling it afterwards, because the two boxes are set independently.
                cbxFlowTimeUnit4.Enabled = False
                cboEU4.Items.Clear()
                cboEU4.Items.Add("ft/s")
                cboEU4.Items.Add("m/s")
                cboEU4.Text = "ft/s"

        End Select
    End Sub

    ''' <summary>
    ''' Has the same case layout, unit lists and defaults as the channel 4 handler, applied to the D
    ''' controls. A unit list changed in one handler has to be changed in the other as well, or the
    ''' two channels will offer different choices.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"
        Select Case cboInputTypeD.SelectedIndex
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False

                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"

            Case 1
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                cboEUD.Text = "°F"

                cbxFlowTimeUnitD.Enabled = False

            Case 2
                cboEUD.Items.Clear()
                cboEUD.Items.Add("PSI_G")
                cboEUD.Items.Add("KPA_G")
                cboEUD.Items.Add("BAR_G")
                cboEUD.Items.Add("PASCAL_G")
                cboEUD.Text = "PSI_G"

                cbxFlowTimeUnitD.Enabled = False

            Case 3
                cboEUD.Items.Clear()
                cboEUD.Items.Add("US Gallon")
                cboEUD.Items.Add("UK Gallon")
                cboEUD.Items.Add("Cubic cm")
                cboEUD.Items.Add("Cubic metre")
                cboEUD.Items.Add("Cubic inch")
                cboEUD.Items.Add("Cubic feet")
                cboEUD.Items.Add("Cubic yard")
                cboEUD.Text = "US Gallon"

                ' Rebuilt in full so the D channel's time-unit choices stay identical to channel
                ' 4's.
                cbxFlowTimeUnitD.Items.Clear()
                cbxFlowTimeUnitD.Items.Add("seconds")
                cbxFlowTimeUnitD.Items.Add("Minutes")
                cbxFlowTimeUnitD.Items.Add("Hours")
                cbxFlowTimeUnitD.Items.Add("Days")
                cbxFlowTimeUnitD.Items.Add("Weeks")
                cbxFlowTimeUnitD.Items.Add("Months")
                cbxFlowTimeUnitD.Items.Add("Year")
                cbxFlowTimeUnitD.Text = "Minutes"


            Case 4
                cboEUD.Items.Clear()
                cboEUD.Items.Add("g/cc")
                cboEUD.Items.Add("lb/US gal")
                cboEUD.Items.Add("lb/UK gal")
                cboEUD.Items.Add("lb/cu ft")
                cboEUD.Items.Add("ston/cu yd")
                cboEUD.Items.Add("lton/cu yd")
                cboEUD.Items.Add("g/l")
                cboEUD.Items.Add("oz/cu in")
                cboEUD.Items.Add("lb/cu in")
                cboEUD.Items.Add("g/cu in")
                cboEUD.Items.Add("lb/cu yd")
                cboEUD.Items.Add("kg/cu m")
                cboEUD.Items.Add("deg API")
                cboEUD.Items.Add("degBaum lt")
                cboEUD.Items.Add("degBaum hv")
                cboEUD.Items.Add("degree Twaddle")
                cboEUD.Text = "g/cc"

                cbxFlowTimeUnitD.Enabled = False

            Case 5
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"


        End Select
    End Sub

    ''' <summary>
    ''' The empty handler means entering this group box has no effect.
    ''' </summary>
    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Turns off every automatic-update source before the single refresh, so RefreshOne runs with
    ''' periodic updating stopped.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        gRefresh = False
        ' Unchecking these boxes raises their CheckedChanged events if their state changes. Of
        ' those handlers, only chkAuto1's appears here, and it is empty.
        chkAuto1.Checked = False
        chkAuto2.Checked = False
        chkAuto3.Checked = False
        chkAuto4.Checked = False
        chkAuto5.Checked = False

        ' Stopping Timer1 keeps its Tick from firing while the new tab is set up.
        Timer1.Enabled = False

        ' DoEvents lets pending messages, including any already queued, be handled before the 50
        ' ms pause and the refresh. The pause blocks the UI thread for that time.
        Application.DoEvents()
        Threading.Thread.Sleep(50)

        RefreshOne()

    End Sub

    ''' <summary>
    ''' Only temperature units exist for R, so every non-zero index rebuilds the same two-item list.
    ''' Index 0 sets the text to "Not Used" but, unlike the 4 and D handlers, leaves the box enabled
    ''' and its items unchanged.
    ''' </summary>
    Private Sub cboInputTypeR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInputTypeR.SelectedIndexChanged
        If cboInputTypeR.SelectedIndex = 0 Then
            cboEUR.Text = "Not Used"
        Else
            cboEUR.Items.Clear()
            cboEUR.Items.Add("°C")
            cboEUR.Items.Add("°F")
            cboEUR.Text = "°F"
        End If
    End Sub

    ''' <summary>
    ''' Index 0 disables the manual value box and shows the plain label. Any other index enables the
    ''' box and adds an asterisk to the label. The same pattern is repeated for channels 2, 3, 4 and
    ''' D.
    ''' </summary>
    Private Sub cbxManual1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManual1.SelectedIndexChanged

        If cbxManual1.SelectedIndex = 0 Then
            txtManualValue1.Enabled = False
            lblPresentValue1.Text = "Present Value"

        Else
            txtManualValue1.Enabled = True
            lblPresentValue1.Text = "Present Value*"
        End If

    End Sub


    ''' <summary>
    ''' Same toggle as channel 1, applied to the channel 2 value box and label.
    ''' </summary>
    Private Sub cbxManual2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManual2.SelectedIndexChanged

        If cbxManual2.SelectedIndex = 0 Then
            txtManualValue2.Enabled = False
            lblPresentValue2.Text = "Present Value"

        Else
            txtManualValue2.Enabled = True
            lblPresentValue2.Text = "Present Value*"
        End If

    End Sub

    Private Sub cbxManual3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManual3.SelectedIndexChanged

        If cbxManual3.SelectedIndex = 0 Then
            txtManualValue3.Enabled = False
            lblPresentValue3.Text = "Present Value"

        Else
            txtManualValue3.Enabled = True
            lblPresentValue3.Text = "Present Value*"

        End If

    End Sub

    ''' <summary>
    ''' Same toggle, applied to the channel 4 controls.
    ''' </summary>
    Private Sub cbxManual4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManual4.SelectedIndexChanged

        If cbxManual4.SelectedIndex = 0 Then
            txtManualValue4.Enabled = False
            lblPresentValue4.Text = "Present Value"

        Else
            txtManualValue4.Enabled = True
            lblPresentValue4.Text = "Present Value*"

        End If

    End Sub

    ''' <summary>
    ''' Same toggle, applied to the D controls.
    ''' </summary>
    Private Sub cbxManualD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManualD.SelectedIndexChanged

        If cbxManualD.SelectedIndex = 0 Then
            txtManualValueD.Enabled = False
            lblPresentValueD.Text = "Present Value"

        Else
            txtManualValueD.Enabled = True
            lblPresentValueD.Text = "Present Value*"

        End If

    End Sub

    ''' <summary>
    ''' Only the value box is toggled here; no label for R is changed.
    ''' </summary>
    Private Sub cbxManualR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxManualR.SelectedIndexChanged
        If cbxManualR.SelectedIndex = 0 Then
            txtManualValueR.Enabled = False
        Else
            txtManualValueR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The empty handler means checking or unchecking this box, including the reset done on a tab
    ''' change, has no effect here.
    ''' </summary>
    Private Sub chkAuto1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAuto1.CheckedChanged

    End Sub


End Class
