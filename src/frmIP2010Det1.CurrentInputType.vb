' Keeps the unit combo cboEUD and the time-unit combo cbxFlowTimeUnitD in step with the input type
' chosen in cboInputTypeD. On every selection change the handler first re-enables both and resets
' the time unit to "Not Used". Then each input-type index refills the unit list, picks a default,
' and disables what that type does not use, so only index 3 leaves the time unit active.
Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    Private Sub cboInputTypeD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        ' Resetting first means no enabled state left by the previous type survives. An index
        ' outside 0–5, such as -1 when the selection is cleared, matches no case and leaves both
        ' combos enabled with the old unit list.
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"

        Select Case cboInputTypeD.SelectedIndex
            ' The old cboEUD items are not cleared here; only the shown text changes to "Not
            ' Used".
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"

            ' Cases 1, 2, 4 and 5 disable the time unit, whose text is already "Not Used" from the
            ' reset above.
            Case 1

                ' Clearing before adding keeps repeated selections of the same type from
                ' duplicating entries.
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

            ' Index 3 is the only case that keeps cbxFlowTimeUnitD enabled, pairing a volume unit
            ' with a time unit, by default "US Gallon" with "Minutes".
            Case 3

                cboEUD.Items.Clear()
                cboEUD.Items.Add("US Gallon")
                cboEUD.Items.Add("UK Gallon")
                cboEUD.Items.Add("Cubic cm")
                cboEUD.Items.Add("Cubic metre")
                cboEUD.Items.Add("Cubic inch")
                cboEUD.Items.Add("Cubic feet")
                cboEUD.Items.Add("Cubic yard")
                cboEUD.Items.Add("Custom Units")
                cboEUD.Text = "US Gallon"
                ' The time list is rebuilt on every pass for the same reason as cboEUD, so entries
                ' never pile up.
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

                ' The velocity units are filled and "ft/s" is set below as the default.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False

        End Select
    End Sub
End Class
