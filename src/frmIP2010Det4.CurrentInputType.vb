' Rebuilds the engineering-unit list and the time-unit list on this form whenever the input type
' changes, and picks a default in each; index 0 disables both boxes, and only the volume type
' (index 3) leaves the time-unit box enabled.
Option Explicit On
Option Strict On
Imports System.Windows.Forms
Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInputTypeD.SelectedIndexChanged

        ' Both boxes are re-enabled first so that one type's disabled state does not carry over;
        ' each case then disables only what it does not use.
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"
        ' A SelectedIndex of -1 (no selection) or above 5 matches no case, so both boxes stay
        ' enabled and the unit list keeps its previous items.
        Select Case cboInputTypeD.SelectedIndex
            Case 0
                ' The unit list is not cleared here, so items from the previously chosen type
                ' remain behind the "Not Used" text.
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            Case 1 'Temp
                ' Each list is cleared before refilling so that selecting the same type again does
                ' not duplicate entries.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                ' The default is given through Text and matches one of the items just added.
                cboEUD.Text = "°F"
                cbxFlowTimeUnitD.Enabled = False
            Case 2 ' press
                cboEUD.Items.Clear()
                cboEUD.Items.Add("PSI_G")
                cboEUD.Items.Add("KPA_G")
                cboEUD.Items.Add("BAR_G")
                cboEUD.Items.Add("PASCAL_G")
                cboEUD.Text = "PSI_G"
                cbxFlowTimeUnitD.Enabled = False
            Case 3 'Volume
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

                ' The time-unit list is filled only here, so choosing US Gallon and Minutes pairs
                ' a volume unit with a time unit.
                cbxFlowTimeUnitD.Items.Clear()
                cbxFlowTimeUnitD.Items.Add("seconds")
                cbxFlowTimeUnitD.Items.Add("Minutes")
                cbxFlowTimeUnitD.Items.Add("Hours")
                cbxFlowTimeUnitD.Items.Add("Days")
                cbxFlowTimeUnitD.Items.Add("Weeks")
                cbxFlowTimeUnitD.Items.Add("Months")
                cbxFlowTimeUnitD.Items.Add("Year")

                ' This overwrites the "Not Used" text set before the Select.
                cbxFlowTimeUnitD.Text = "Minutes"
            Case 4 ' density
                cboEUD.Items.Clear()
                cboEUD.Items.Add("g/cc")
                cboEUD.Items.Add("lb/US gal")
                cboEUD.Items.Add("lb/UK gal")
                cboEUD.Items.Add("lb/cu ft")
                cboEUD.Items.add("ston/cu yd")
                cboEUD.Items.add("lton/cu yd")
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
            Case 5 'velocity
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False

        End Select

    End Sub

End Class
