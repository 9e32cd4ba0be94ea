' Keeps two unit drop-downs in step with the chosen input type: whenever cboInputTypeD's selection
' changes, the handler refills cboEUD with that type's units, picks a default, and enables and
' fills cbxFlowTimeUnitD only for index 3.
Partial Public Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both boxes are re-enabled and the time unit reset first, so each case starts from the same
    ''' state and only has to disable what it does not use.
    ''' </summary>
    Private Sub cboInputTypeD_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboInputTypeD.SelectedIndexChanged
        cboEUD.Enabled = True
        cbxFlowTimeUnitD.Enabled = True
        cbxFlowTimeUnitD.Text = "Not Used"
        ' There is no Case Else, so an index of -1 (no selection) or above 5 leaves both boxes
        ' enabled and cboEUD holding its previous list.
        Select Case cboInputTypeD.SelectedIndex
            ' Index 0 disables and blanks both boxes but leaves cboEUD's old items in place.
            Case 0
                cboEUD.Enabled = False
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Text = "Not Used"
                cbxFlowTimeUnitD.Text = "Not Used"
            Case 1
                ' Clearing before adding stops the lists from piling up when the user switches
                ' types back and forth.
                cboEUD.Items.Clear()
                cboEUD.Items.Add("°C")
                cboEUD.Items.Add("°F")
                ' The default text matches one of the items just added, so the box shows a listed
                ' unit.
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
            ' This is the only case that keeps the time-unit box enabled, pairing a volume unit
            ' with a time unit (default Minutes).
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
                ' The list is filled and ft/s is the default unit.
                cbxFlowTimeUnitD.Enabled = False
                cboEUD.Items.Clear()
                cboEUD.Items.Add("ft/s")
                cboEUD.Items.Add("m/s")
                cboEUD.Text = "ft/s"
                cbxFlowTimeUnitD.Enabled = False
        End Select
    End Sub

End Class
