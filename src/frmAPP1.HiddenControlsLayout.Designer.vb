Partial Class frmAPP1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
		Me.Label259.Text = "Set Point"

		Me.cbxAction15.ItemHeight = 16
		Me.cbxAction15.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
		Me.cbxAction15.Location = New System.Drawing.Point(126, 54)
		Me.cbxAction15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxAction15.Name = "cbxAction15"
		Me.cbxAction15.Size = New System.Drawing.Size(248, 24)
		Me.cbxAction15.TabIndex = 2
		Me.cbxAction15.Text = "Do Nothing"
		'
		'Label303
		'
		Me.Label303.AutoSize = True
		Me.Label303.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label303.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label303.Location = New System.Drawing.Point(5, 55)
		Me.Label303.Name = "Label303"
		Me.Label303.Size = New System.Drawing.Size(47, 17)
		Me.Label303.TabIndex = 308
		Me.Label303.Text = "Action"
		'
		'Label304
		'
		Me.Label304.AutoSize = True
		Me.Label304.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label304.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label304.Location = New System.Drawing.Point(389, 83)
		Me.Label304.Name = "Label304"
		Me.Label304.Size = New System.Drawing.Size(77, 17)
		Me.Label304.TabIndex = 307
		Me.Label304.Text = "Clear Point"
		'
		'btnRefreshSTD
		'
		Me.btnRefreshSTD.Location = New System.Drawing.Point(788, 156)
		Me.btnRefreshSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.btnRefreshSTD.Name = "btnRefreshSTD"
		Me.btnRefreshSTD.Size = New System.Drawing.Size(87, 30)
		Me.btnRefreshSTD.TabIndex = 207
		Me.btnRefreshSTD.Text = "&Refresh"
		Me.btnRefreshSTD.UseVisualStyleBackColor = True
		Me.btnRefreshSTD.Visible = False
		'
		'chkAutoSTD
		'
		Me.chkAutoSTD.AutoSize = True
		Me.chkAutoSTD.Location = New System.Drawing.Point(779, 194)
		Me.chkAutoSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.chkAutoSTD.Name = "chkAutoSTD"
		Me.chkAutoSTD.Size = New System.Drawing.Size(113, 21)
		Me.chkAutoSTD.TabIndex = 209
		Me.chkAutoSTD.Text = "Auto Refresh"
		Me.chkAutoSTD.UseVisualStyleBackColor = True
		Me.chkAutoSTD.Visible = False
		'
		'chkAutoCAL
		'
		Me.chkAutoCAL.AutoSize = True
		Me.chkAutoCAL.Location = New System.Drawing.Point(788, 301)
		Me.chkAutoCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.chkAutoCAL.Name = "chkAutoCAL"
		Me.chkAutoCAL.Size = New System.Drawing.Size(113, 21)
		Me.chkAutoCAL.TabIndex = 206
		Me.chkAutoCAL.Text = "Auto Refresh"
		Me.chkAutoCAL.UseVisualStyleBackColor = True
		Me.chkAutoCAL.Visible = False
		'
		'btnFreshCal
		'
		Me.btnFreshCal.Location = New System.Drawing.Point(788, 224)
		Me.btnFreshCal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.btnFreshCal.Name = "btnFreshCal"
		Me.btnFreshCal.Size = New System.Drawing.Size(87, 26)
		Me.btnFreshCal.TabIndex = 204
		Me.btnFreshCal.Text = "&Refresh"
		Me.btnFreshCal.UseVisualStyleBackColor = True
		Me.btnFreshCal.Visible = False
		'
		'Label80
		'
		Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label80.Location = New System.Drawing.Point(1350, 126)
		Me.Label80.Name = "Label80"
		Me.Label80.Size = New System.Drawing.Size(192, 27)
		Me.Label80.TabIndex = 325
		Me.Label80.Text = "Hold Density Measurement"
		Me.Label80.Visible = False
		'
		'label91
		'
		Me.label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.label91.Location = New System.Drawing.Point(1350, 208)
		Me.label91.Name = "label91"
		Me.label91.Size = New System.Drawing.Size(212, 27)
		Me.label91.TabIndex = 331
		Me.label91.Text = "Hold Temp. Measurement"
		Me.label91.Visible = False
		'
		'Label87
		'
		Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label87.Location = New System.Drawing.Point(1350, 331)
		Me.Label87.Name = "Label87"
		Me.Label87.Size = New System.Drawing.Size(212, 28)
		Me.Label87.TabIndex = 339
		Me.Label87.Text = "Temp Hold Value"
		Me.Label87.Visible = False
		'
		'Label84
		'
		Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label84.Location = New System.Drawing.Point(1350, 246)
		Me.Label84.Name = "Label84"
		Me.Label84.Size = New System.Drawing.Size(212, 28)
		Me.Label84.TabIndex = 333
		Me.Label84.Text = "Density Hold Value"
		Me.Label84.Visible = False
		'
		'label90
		'
		Me.label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.label90.Location = New System.Drawing.Point(1350, 181)
		Me.label90.Name = "label90"
		Me.label90.Size = New System.Drawing.Size(192, 27)
		Me.label90.TabIndex = 329
		Me.label90.Text = "Hold Mass Measurement"
		Me.label90.Visible = False
		'
		'Label86
		'
		Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label86.Location = New System.Drawing.Point(1350, 302)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(212, 28)
		Me.Label86.TabIndex = 337
		Me.Label86.Text = "Mass Hold Value"
		Me.Label86.Visible = False
		'
		'Label85
		'
		Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label85.Location = New System.Drawing.Point(1350, 274)
		Me.Label85.Name = "Label85"
		Me.Label85.Size = New System.Drawing.Size(212, 28)
		Me.Label85.TabIndex = 335
		Me.Label85.Text = "Flow Hold Value"
		Me.Label85.Visible = False
		'
		'Label81
		'
		Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label81.Location = New System.Drawing.Point(1350, 154)
		Me.Label81.Name = "Label81"
		Me.Label81.Size = New System.Drawing.Size(192, 27)
		Me.Label81.TabIndex = 327
		Me.Label81.Text = "Hold Flow Measurement"
		Me.Label81.Visible = False
		'
		'cbxDensityUnit4
		'
		Me.cbxDensityUnit4.ItemHeight = 16
		Me.cbxDensityUnit4.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
		Me.cbxDensityUnit4.Location = New System.Drawing.Point(869, 249)
		Me.cbxDensityUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxDensityUnit4.Name = "cbxDensityUnit4"
		Me.cbxDensityUnit4.Size = New System.Drawing.Size(172, 24)
		Me.cbxDensityUnit4.TabIndex = 6
		Me.cbxDensityUnit4.Text = "g/cc"
		Me.cbxDensityUnit4.Visible = False
		'
		'cbxDensityUnit3
		'
		Me.cbxDensityUnit3.ItemHeight = 16
		Me.cbxDensityUnit3.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
		Me.cbxDensityUnit3.Location = New System.Drawing.Point(855, 230)
		Me.cbxDensityUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxDensityUnit3.Name = "cbxDensityUnit3"
		Me.cbxDensityUnit3.Size = New System.Drawing.Size(172, 24)
		Me.cbxDensityUnit3.TabIndex = 4
		Me.cbxDensityUnit3.Text = "g/cc"
		Me.cbxDensityUnit3.Visible = False
		'
		'cbxDensityUnit2
		'
		Me.cbxDensityUnit2.ItemHeight = 16
		Me.cbxDensityUnit2.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
		Me.cbxDensityUnit2.Location = New System.Drawing.Point(837, 199)
		Me.cbxDensityUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxDensityUnit2.Name = "cbxDensityUnit2"
		Me.cbxDensityUnit2.Size = New System.Drawing.Size(172, 24)
		Me.cbxDensityUnit2.TabIndex = 2
		Me.cbxDensityUnit2.Text = "g/cc"
		Me.cbxDensityUnit2.Visible = False
		'
		'Label19
		'
		Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label19.Location = New System.Drawing.Point(849, 274)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(192, 27)
		Me.Label19.TabIndex = 101
		Me.Label19.Text = "Reference Density"
		Me.Label19.Visible = False
		'
		'txtReferenceDensity
		'
		Me.txtReferenceDensity.Location = New System.Drawing.Point(1018, 271)
		Me.txtReferenceDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtReferenceDensity.Name = "txtReferenceDensity"
		Me.txtReferenceDensity.Size = New System.Drawing.Size(91, 22)
		Me.txtReferenceDensity.TabIndex = 12
		Me.txtReferenceDensity.Text = "0.789"
		Me.txtReferenceDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtReferenceDensity.Visible = False
		'
		'cbxMea1OutputSelection
		'
		Me.cbxMea1OutputSelection.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
		Me.cbxMea1OutputSelection.ItemHeight = 16
		Me.cbxMea1OutputSelection.Items.AddRange(New Object() {"None", "Current Output A", "Current Output B", "Current Output C"})
		Me.cbxMea1OutputSelection.Location = New System.Drawing.Point(983, 303)
		Me.cbxMea1OutputSelection.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMea1OutputSelection.Name = "cbxMea1OutputSelection"
		Me.cbxMea1OutputSelection.Size = New System.Drawing.Size(226, 24)
		Me.cbxMea1OutputSelection.TabIndex = 94
		Me.cbxMea1OutputSelection.Text = "None"
		Me.cbxMea1OutputSelection.Visible = False
		'
		'Label100
		'
		Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label100.Location = New System.Drawing.Point(840, 301)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(268, 27)
		Me.Label100.TabIndex = 93
		Me.Label100.Text = "Mea#1 output Selection"
		Me.Label100.Visible = False
		'
		'txtM1Read4
		'
		Me.txtM1Read4.Enabled = False
		Me.txtM1Read4.Location = New System.Drawing.Point(983, 342)
		Me.txtM1Read4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtM1Read4.Name = "txtM1Read4"
		Me.txtM1Read4.Size = New System.Drawing.Size(226, 22)
		Me.txtM1Read4.TabIndex = 13
		Me.txtM1Read4.Text = "1"
		Me.txtM1Read4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtM1Read4.Visible = False
		'
		'txtM1Read20
		'
		Me.txtM1Read20.Enabled = False
		Me.txtM1Read20.Location = New System.Drawing.Point(987, 374)
		Me.txtM1Read20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtM1Read20.Name = "txtM1Read20"
		Me.txtM1Read20.Size = New System.Drawing.Size(226, 22)
		Me.txtM1Read20.TabIndex = 15
		Me.txtM1Read20.Text = "2"
		Me.txtM1Read20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtM1Read20.Visible = False
		'
		'Label17
		'
		Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label17.Location = New System.Drawing.Point(780, 378)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(183, 27)
		Me.Label17.TabIndex = 57
		Me.Label17.Text = "Mea#1 Reading @20mA"
		Me.Label17.Visible = False
		'
		'Label6
		'
		Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label6.Location = New System.Drawing.Point(780, 342)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(183, 27)
		Me.Label6.TabIndex = 55
		Me.Label6.Text = "Mea#1 Reading @4mA"
		Me.Label6.Visible = False
		'
		'lblDensityUnit1
		'
		Me.lblDensityUnit1.AutoSize = True
		Me.lblDensityUnit1.Location = New System.Drawing.Point(812, 362)
		Me.lblDensityUnit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblDensityUnit1.Name = "lblDensityUnit1"
		Me.lblDensityUnit1.Size = New System.Drawing.Size(34, 17)
		Me.lblDensityUnit1.TabIndex = 88
		Me.lblDensityUnit1.Text = "g/cc"
		Me.lblDensityUnit1.Visible = False
		'
		'cbxTempInputSource
		'
		Me.cbxTempInputSource.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
		Me.cbxTempInputSource.ItemHeight = 16
		Me.cbxTempInputSource.Items.AddRange(New Object() {"Not used", "100-ohm American RTD", "4-20mA", "Manual entry"})
		Me.cbxTempInputSource.Location = New System.Drawing.Point(783, 265)
		Me.cbxTempInputSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxTempInputSource.Name = "cbxTempInputSource"
		Me.cbxTempInputSource.Size = New System.Drawing.Size(155, 24)
		Me.cbxTempInputSource.TabIndex = 11
		Me.cbxTempInputSource.Text = "Not used"
		Me.cbxTempInputSource.Visible = False
		'
		'lblTempInputSource
		'
		Me.lblTempInputSource.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTempInputSource.Location = New System.Drawing.Point(812, 301)
		Me.lblTempInputSource.Name = "lblTempInputSource"
		Me.lblTempInputSource.Size = New System.Drawing.Size(176, 27)
		Me.lblTempInputSource.TabIndex = 41
		Me.lblTempInputSource.Text = "Temp. Input Source"
		Me.lblTempInputSource.Visible = False
		'
		'btnCancel
		'
		Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnCancel.Location = New System.Drawing.Point(28, 474)
		Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(83, 25)
		Me.btnCancel.TabIndex = 0
		Me.btnCancel.Text = "&Cancel"
		'
		'Timer1
		'
		Me.Timer1.Interval = 500
		'
		'Timer2
		'
		Me.Timer2.Interval = 500
		'
		'Timer3
		'
		Me.Timer3.Interval = 2000
		'
		'lblRTDUnit
		'
		Me.lblRTDUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblRTDUnit.Location = New System.Drawing.Point(1128, 174)
		Me.lblRTDUnit.Name = "lblRTDUnit"
		Me.lblRTDUnit.Size = New System.Drawing.Size(39, 28)
		Me.lblRTDUnit.TabIndex = 182
		Me.lblRTDUnit.Text = "°F"
		Me.lblRTDUnit.Visible = False
		'
		'Label163
		'
		Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label163.Location = New System.Drawing.Point(803, 177)
		Me.Label163.Name = "Label163"
		Me.Label163.Size = New System.Drawing.Size(167, 28)
		Me.Label163.TabIndex = 181
		Me.Label163.Text = "RTD Temperature"
		Me.Label163.Visible = False
		'
		'txtRTDTemp
		'
		Me.txtRTDTemp.Location = New System.Drawing.Point(988, 174)
		Me.txtRTDTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtRTDTemp.Name = "txtRTDTemp"
		Me.txtRTDTemp.ReadOnly = True
		Me.txtRTDTemp.Size = New System.Drawing.Size(129, 22)
		Me.txtRTDTemp.TabIndex = 180
		Me.txtRTDTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRTDTemp.Visible = False
		'
		'Label32
		'
		Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label32.Location = New System.Drawing.Point(803, 151)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(123, 28)
		Me.Label32.TabIndex = 179
		Me.Label32.Text = "Manual Mass"
		Me.Label32.Visible = False
		'
		'txtManualMass
		'
		Me.txtManualMass.Location = New System.Drawing.Point(988, 149)
		Me.txtManualMass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtManualMass.Name = "txtManualMass"
		Me.txtManualMass.Size = New System.Drawing.Size(129, 22)
		Me.txtManualMass.TabIndex = 166
		Me.txtManualMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtManualMass.Visible = False
		'
		'Label112
		'
		Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label112.Location = New System.Drawing.Point(803, 126)
		Me.Label112.Name = "Label112"
		Me.Label112.Size = New System.Drawing.Size(123, 28)
		Me.Label112.TabIndex = 178
		Me.Label112.Text = "Manual Flow"
		Me.Label112.Visible = False
		'
		'txtManualFlow
		'
		Me.txtManualFlow.Location = New System.Drawing.Point(988, 123)
		Me.txtManualFlow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtManualFlow.Name = "txtManualFlow"
		Me.txtManualFlow.Size = New System.Drawing.Size(129, 22)
		Me.txtManualFlow.TabIndex = 164
		Me.txtManualFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtManualFlow.Visible = False
		'
		'Label113
		'
		Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label113.Location = New System.Drawing.Point(803, 100)
		Me.Label113.Name = "Label113"
		Me.Label113.Size = New System.Drawing.Size(167, 28)
		Me.Label113.TabIndex = 177
		Me.Label113.Text = "Manual Pressure"
		Me.Label113.Visible = False
		'
		'txtManualPressure
		'
		Me.txtManualPressure.Location = New System.Drawing.Point(988, 98)
		Me.txtManualPressure.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtManualPressure.Name = "txtManualPressure"
		Me.txtManualPressure.Size = New System.Drawing.Size(129, 22)
		Me.txtManualPressure.TabIndex = 162
		Me.txtManualPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtManualPressure.Visible = False
		'
		'Label114
		'
		Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label114.Location = New System.Drawing.Point(803, 76)
		Me.Label114.Name = "Label114"
		Me.Label114.Size = New System.Drawing.Size(184, 28)
		Me.Label114.TabIndex = 176
		Me.Label114.Text = "Manual Temperature"
		Me.Label114.Visible = False
		'
		'txtManualTemp
		'
		Me.txtManualTemp.Location = New System.Drawing.Point(988, 72)
		Me.txtManualTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtManualTemp.Name = "txtManualTemp"
		Me.txtManualTemp.Size = New System.Drawing.Size(129, 22)
		Me.txtManualTemp.TabIndex = 160
		Me.txtManualTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtManualTemp.Visible = False
		'
		'cbxMSG1
		'
		Me.cbxMSG1.ItemHeight = 16
		Me.cbxMSG1.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG1.Location = New System.Drawing.Point(943, 405)
		Me.cbxMSG1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG1.Name = "cbxMSG1"
		Me.cbxMSG1.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG1.TabIndex = 3
		Me.cbxMSG1.Text = "None"
		Me.cbxMSG1.Visible = False
		'
		'Label133
		'
		Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label133.Location = New System.Drawing.Point(800, 405)
		Me.Label133.Name = "Label133"
		Me.Label133.Size = New System.Drawing.Size(187, 28)
		Me.Label133.TabIndex = 233
		Me.Label133.Text = "#1 MSG Number"
		Me.Label133.Visible = False
		'
		'Label134
		'
		Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label134.Location = New System.Drawing.Point(980, 192)
		Me.Label134.Name = "Label134"
		Me.Label134.Size = New System.Drawing.Size(172, 28)
		Me.Label134.TabIndex = 290
		Me.Label134.Text = "#2 MSG Number"
		Me.Label134.Visible = False
		'
		'Label136
		'
		Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label136.Location = New System.Drawing.Point(866, 39)
		Me.Label136.Name = "Label136"
		Me.Label136.Size = New System.Drawing.Size(260, 27)
		Me.Label136.TabIndex = 293
		Me.Label136.Text = "#2 Current Output EU Hold Value "
		Me.Label136.Visible = False
		'
		'cbxMSG2
		'
		Me.cbxMSG2.ItemHeight = 16
		Me.cbxMSG2.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG2.Location = New System.Drawing.Point(1245, 195)
		Me.cbxMSG2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG2.Name = "cbxMSG2"
		Me.cbxMSG2.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG2.TabIndex = 11
		Me.cbxMSG2.Text = "None"
		Me.cbxMSG2.Visible = False
		'
		'Label139
		'
		Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label139.Location = New System.Drawing.Point(796, 430)
		Me.Label139.Name = "Label139"
		Me.Label139.Size = New System.Drawing.Size(260, 27)
		Me.Label139.TabIndex = 175
		Me.Label139.Text = "#1 Current Output EU Hold Value "
		Me.Label139.Visible = False
		'
		'txtHoldValue2
		'
		Me.txtHoldValue2.Location = New System.Drawing.Point(1132, 38)
		Me.txtHoldValue2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue2.Name = "txtHoldValue2"
		Me.txtHoldValue2.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue2.TabIndex = 13
		Me.txtHoldValue2.Text = "0"
		Me.txtHoldValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue2.Visible = False
		'
		'txtHoldValue1
		'
		Me.txtHoldValue1.Location = New System.Drawing.Point(1042, 429)
		Me.txtHoldValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue1.Name = "txtHoldValue1"
		Me.txtHoldValue1.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue1.TabIndex = 5
		Me.txtHoldValue1.Text = "0"
		Me.txtHoldValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue1.Visible = False
		'
		'Label152
		'
		Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label152.Location = New System.Drawing.Point(859, 66)
		Me.Label152.Name = "Label152"
		Me.Label152.Size = New System.Drawing.Size(259, 27)
		Me.Label152.TabIndex = 299
		Me.Label152.Text = "#3 Current Output EU Hold Value "
		Me.Label152.Visible = False
		'
		'txtHoldValue3
		'
		Me.txtHoldValue3.Location = New System.Drawing.Point(1123, 60)
		Me.txtHoldValue3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue3.Name = "txtHoldValue3"
		Me.txtHoldValue3.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue3.TabIndex = 5
		Me.txtHoldValue3.Text = "0"
		Me.txtHoldValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue3.Visible = False
		'
		'Label153
		'
		Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label153.Location = New System.Drawing.Point(951, 104)
		Me.Label153.Name = "Label153"
		Me.Label153.Size = New System.Drawing.Size(258, 27)
		Me.Label153.TabIndex = 305
		Me.Label153.Text = "#4 Current Output EU Hold Value "
		Me.Label153.Visible = False
		'
		'txtHoldValue4
		'
		Me.txtHoldValue4.Location = New System.Drawing.Point(1214, 99)
		Me.txtHoldValue4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue4.Name = "txtHoldValue4"
		Me.txtHoldValue4.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue4.TabIndex = 13
		Me.txtHoldValue4.Text = "0"
		Me.txtHoldValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue4.Visible = False
		'
		'Label157
		'
		Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label157.Location = New System.Drawing.Point(796, 14)
		Me.Label157.Name = "Label157"
		Me.Label157.Size = New System.Drawing.Size(174, 28)
		Me.Label157.TabIndex = 298
		Me.Label157.Text = "#3 MSG Number"
		Me.Label157.Visible = False
		'
		'Label158
		'
		Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label158.Location = New System.Drawing.Point(928, 77)
		Me.Label158.Name = "Label158"
		Me.Label158.Size = New System.Drawing.Size(189, 28)
		Me.Label158.TabIndex = 306
		Me.Label158.Text = "#4 MSG Number"
		Me.Label158.Visible = False
		'
		'cbxMSG4
		'
		Me.cbxMSG4.ItemHeight = 16
		Me.cbxMSG4.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG4.Location = New System.Drawing.Point(1193, 78)
		Me.cbxMSG4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG4.Name = "cbxMSG4"
		Me.cbxMSG4.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG4.TabIndex = 11
		Me.cbxMSG4.Text = "None"
		Me.cbxMSG4.Visible = False
		'
		'cbxMSG3
		'
		Me.cbxMSG3.ItemHeight = 16
		Me.cbxMSG3.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG3.Location = New System.Drawing.Point(1005, 8)
		Me.cbxMSG3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG3.Name = "cbxMSG3"
		Me.cbxMSG3.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG3.TabIndex = 3
		Me.cbxMSG3.Text = "None"
		Me.cbxMSG3.Visible = False
		'
		'Label172
		'
		Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label172.Location = New System.Drawing.Point(959, 142)
		Me.Label172.Name = "Label172"
		Me.Label172.Size = New System.Drawing.Size(256, 27)
		Me.Label172.TabIndex = 346
		Me.Label172.Text = "#5 Current Output EU Hold Value "
		Me.Label172.Visible = False
		'
		'txtHoldValue5
		'
		Me.txtHoldValue5.Location = New System.Drawing.Point(1220, 138)
		Me.txtHoldValue5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue5.Name = "txtHoldValue5"
		Me.txtHoldValue5.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue5.TabIndex = 5
		Me.txtHoldValue5.Text = "0"
		Me.txtHoldValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue5.Visible = False
		'
		'Label173
		'
		Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label173.Location = New System.Drawing.Point(811, 328)
		Me.Label173.Name = "Label173"
		Me.Label173.Size = New System.Drawing.Size(256, 27)
		Me.Label173.TabIndex = 359
		Me.Label173.Text = "#6 Current Output EU Hold Value "
		Me.Label173.Visible = False
		'
		'txtHoldValue6
		'
		Me.txtHoldValue6.Location = New System.Drawing.Point(1072, 330)
		Me.txtHoldValue6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue6.Name = "txtHoldValue6"
		Me.txtHoldValue6.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue6.TabIndex = 13
		Me.txtHoldValue6.Text = "0"
		Me.txtHoldValue6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue6.Visible = False
		'
		'Label177
		'
		Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label177.Location = New System.Drawing.Point(1002, 217)
		Me.Label177.Name = "Label177"
		Me.Label177.Size = New System.Drawing.Size(176, 28)
		Me.Label177.TabIndex = 345
		Me.Label177.Text = "#5 MSG Number"
		Me.Label177.Visible = False
		'
		'Label178
		'
		Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label178.Location = New System.Drawing.Point(975, 243)
		Me.Label178.Name = "Label178"
		Me.Label178.Size = New System.Drawing.Size(200, 28)
		Me.Label178.TabIndex = 361
		Me.Label178.Text = "#6 MSG Number"
		Me.Label178.Visible = False
		'
		'cbxMSG6
		'
		Me.cbxMSG6.ItemHeight = 16
		Me.cbxMSG6.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG6.Location = New System.Drawing.Point(1237, 246)
		Me.cbxMSG6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG6.Name = "cbxMSG6"
		Me.cbxMSG6.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG6.TabIndex = 11
		Me.cbxMSG6.Text = "None"
		Me.cbxMSG6.Visible = False
		'
		'cbxMSG5
		'
		Me.cbxMSG5.ItemHeight = 16
		Me.cbxMSG5.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG5.Location = New System.Drawing.Point(1265, 219)
		Me.cbxMSG5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG5.Name = "cbxMSG5"
		Me.cbxMSG5.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG5.TabIndex = 3
		Me.cbxMSG5.Text = "None"
		Me.cbxMSG5.Visible = False
		'
		'Label188
		'
		Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label188.Location = New System.Drawing.Point(859, 86)
		Me.Label188.Name = "Label188"
		Me.Label188.Size = New System.Drawing.Size(263, 27)
		Me.Label188.TabIndex = 346
		Me.Label188.Text = "#7 Current Output EU Hold Value "
		Me.Label188.Visible = False
		'
		'txtHoldValue7
		'
		Me.txtHoldValue7.Location = New System.Drawing.Point(1126, 83)
		Me.txtHoldValue7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue7.Name = "txtHoldValue7"
		Me.txtHoldValue7.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue7.TabIndex = 5
		Me.txtHoldValue7.Text = "0"
		Me.txtHoldValue7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue7.Visible = False
		'
		'Label189
		'
		Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label189.Location = New System.Drawing.Point(807, 462)
		Me.Label189.Name = "Label189"
		Me.Label189.Size = New System.Drawing.Size(263, 27)
		Me.Label189.TabIndex = 359
		Me.Label189.Text = "#8 Current Output EU Hold Value "
		Me.Label189.Visible = False
		'
		'txtHoldValue8
		'
		Me.txtHoldValue8.Location = New System.Drawing.Point(1041, 462)
		Me.txtHoldValue8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue8.Name = "txtHoldValue8"
		Me.txtHoldValue8.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue8.TabIndex = 13
		Me.txtHoldValue8.Text = "0"
		Me.txtHoldValue8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue8.Visible = False
		'
		'Label193
		'
		Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label193.Location = New System.Drawing.Point(780, 38)
		Me.Label193.Name = "Label193"
		Me.Label193.Size = New System.Drawing.Size(172, 28)
		Me.Label193.TabIndex = 345
		Me.Label193.Text = "#7 MSG Number"
		Me.Label193.Visible = False
		'
		'Label194
		'
		Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label194.Location = New System.Drawing.Point(812, 448)
		Me.Label194.Name = "Label194"
		Me.Label194.Size = New System.Drawing.Size(174, 28)
		Me.Label194.TabIndex = 361
		Me.Label194.Text = "#8 MSG Number"
		Me.Label194.Visible = False
		'
		'cbxMSG8
		'
		Me.cbxMSG8.ItemHeight = 16
		Me.cbxMSG8.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG8.Location = New System.Drawing.Point(1082, 450)
		Me.cbxMSG8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG8.Name = "cbxMSG8"
		Me.cbxMSG8.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG8.TabIndex = 11
		Me.cbxMSG8.Text = "None"
		Me.cbxMSG8.Visible = False
		'
		'cbxMSG7
		'
		Me.cbxMSG7.ItemHeight = 16
		Me.cbxMSG7.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG7.Location = New System.Drawing.Point(1009, 25)
		Me.cbxMSG7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG7.Name = "cbxMSG7"
		Me.cbxMSG7.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG7.TabIndex = 3
		Me.cbxMSG7.Text = "None"
		Me.cbxMSG7.Visible = False
		'
		'Label204
		'
		Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label204.Location = New System.Drawing.Point(811, 194)
		Me.Label204.Name = "Label204"
		Me.Label204.Size = New System.Drawing.Size(260, 27)
		Me.Label204.TabIndex = 3078
		Me.Label204.Text = "#9 Current Output EU Hold Value "
		Me.Label204.Visible = False
		'
		'txtHoldValue9
		'
		Me.txtHoldValue9.Location = New System.Drawing.Point(1077, 191)
		Me.txtHoldValue9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue9.Name = "txtHoldValue9"
		Me.txtHoldValue9.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue9.TabIndex = 5
		Me.txtHoldValue9.Text = "0"
		Me.txtHoldValue9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue9.Visible = False
		'
		'Label205
		'
		Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label205.Location = New System.Drawing.Point(940, 470)
		Me.Label205.Name = "Label205"
		Me.Label205.Size = New System.Drawing.Size(263, 27)
		Me.Label205.TabIndex = 3091
		Me.Label205.Text = "#10 Current Output EU Hold Value "
		Me.Label205.Visible = False
		'
		'txtHoldValue10
		'
		Me.txtHoldValue10.Location = New System.Drawing.Point(1207, 473)
		Me.txtHoldValue10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue10.Name = "txtHoldValue10"
		Me.txtHoldValue10.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue10.TabIndex = 13
		Me.txtHoldValue10.Text = "0"
		Me.txtHoldValue10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue10.Visible = False
		'
		'Label209
		'
		Me.Label209.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label209.Location = New System.Drawing.Point(834, 114)
		Me.Label209.Name = "Label209"
		Me.Label209.Size = New System.Drawing.Size(172, 28)
		Me.Label209.TabIndex = 3077
		Me.Label209.Text = "#9 MSG Number"
		Me.Label209.Visible = False
		'
		'Label210
		'
		Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label210.Location = New System.Drawing.Point(987, 315)
		Me.Label210.Name = "Label210"
		Me.Label210.Size = New System.Drawing.Size(174, 28)
		Me.Label210.TabIndex = 3093
		Me.Label210.Text = "#10 MSG Number"
		Me.Label210.Visible = False
		'
		'cbxMSG10
		'
		Me.cbxMSG10.ItemHeight = 16
		Me.cbxMSG10.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG10.Location = New System.Drawing.Point(1254, 318)
		Me.cbxMSG10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG10.Name = "cbxMSG10"
		Me.cbxMSG10.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG10.TabIndex = 11
		Me.cbxMSG10.Text = "None"
		Me.cbxMSG10.Visible = False
		'
		'cbxMSG9
		'
		Me.cbxMSG9.ItemHeight = 16
		Me.cbxMSG9.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG9.Location = New System.Drawing.Point(1102, 116)
		Me.cbxMSG9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG9.Name = "cbxMSG9"
		Me.cbxMSG9.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG9.TabIndex = 3
		Me.cbxMSG9.Text = "None"
		Me.cbxMSG9.Visible = False
		'
		'Label220
		'
		Me.Label220.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label220.Location = New System.Drawing.Point(985, 265)
		Me.Label220.Name = "Label220"
		Me.Label220.Size = New System.Drawing.Size(263, 27)
		Me.Label220.TabIndex = 3078
		Me.Label220.Text = "#11 Current Output EU Hold Value "
		Me.Label220.Visible = False
		'
		'txtHoldValue11
		'
		Me.txtHoldValue11.Location = New System.Drawing.Point(1253, 261)
		Me.txtHoldValue11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue11.Name = "txtHoldValue11"
		Me.txtHoldValue11.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue11.TabIndex = 5
		Me.txtHoldValue11.Text = "0"
		Me.txtHoldValue11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue11.Visible = False
		'
		'Label221
		'
		Me.Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label221.Location = New System.Drawing.Point(968, 414)
		Me.Label221.Name = "Label221"
		Me.Label221.Size = New System.Drawing.Size(263, 27)
		Me.Label221.TabIndex = 3091
		Me.Label221.Text = "#12 Current Output EU Hold Value "
		Me.Label221.Visible = False
		'
		'txtHoldValue12
		'
		Me.txtHoldValue12.Location = New System.Drawing.Point(1236, 410)
		Me.txtHoldValue12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue12.Name = "txtHoldValue12"
		Me.txtHoldValue12.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue12.TabIndex = 13
		Me.txtHoldValue12.Text = "0"
		Me.txtHoldValue12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue12.Visible = False
		'
		'Label225
		'
		Me.Label225.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label225.Location = New System.Drawing.Point(906, 154)
		Me.Label225.Name = "Label225"
		Me.Label225.Size = New System.Drawing.Size(203, 28)
		Me.Label225.TabIndex = 3077
		Me.Label225.Text = "#11 MSG Number"
		Me.Label225.Visible = False
		'
		'Label226
		'
		Me.Label226.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label226.Location = New System.Drawing.Point(928, 185)
		Me.Label226.Name = "Label226"
		Me.Label226.Size = New System.Drawing.Size(201, 28)
		Me.Label226.TabIndex = 3093
		Me.Label226.Text = "#12 MSG Number"
		Me.Label226.Visible = False
		'
		'cbxMSG12
		'
		Me.cbxMSG12.ItemHeight = 16
		Me.cbxMSG12.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG12.Location = New System.Drawing.Point(1199, 185)
		Me.cbxMSG12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG12.Name = "cbxMSG12"
		Me.cbxMSG12.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG12.TabIndex = 11
		Me.cbxMSG12.Text = "None"
		Me.cbxMSG12.Visible = False
		'
		'cbxMSG11
		'
		Me.cbxMSG11.ItemHeight = 16
		Me.cbxMSG11.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG11.Location = New System.Drawing.Point(1175, 159)
		Me.cbxMSG11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG11.Name = "cbxMSG11"
		Me.cbxMSG11.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG11.TabIndex = 3
		Me.cbxMSG11.Text = "None"
		Me.cbxMSG11.Visible = False
		'
		'Label236
		'
		Me.Label236.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label236.Location = New System.Drawing.Point(876, 3)
		Me.Label236.Name = "Label236"
		Me.Label236.Size = New System.Drawing.Size(263, 27)
		Me.Label236.TabIndex = 3078
		Me.Label236.Text = "#13 Current Output EU Hold Value "
		Me.Label236.Visible = False
		'
		'txtHoldValue13
		'
		Me.txtHoldValue13.Location = New System.Drawing.Point(1144, 4)
		Me.txtHoldValue13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue13.Name = "txtHoldValue13"
		Me.txtHoldValue13.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue13.TabIndex = 5
		Me.txtHoldValue13.Text = "0"
		Me.txtHoldValue13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue13.Visible = False
		'
		'Label237
		'
		Me.Label237.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label237.Location = New System.Drawing.Point(787, 491)
		Me.Label237.Name = "Label237"
		Me.Label237.Size = New System.Drawing.Size(261, 27)
		Me.Label237.TabIndex = 3091
		Me.Label237.Text = "#14 Current Output EU Hold Value "
		Me.Label237.Visible = False
		'
		'txtHoldValue14
		'
		Me.txtHoldValue14.Location = New System.Drawing.Point(1055, 493)
		Me.txtHoldValue14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.txtHoldValue14.Name = "txtHoldValue14"
		Me.txtHoldValue14.Size = New System.Drawing.Size(84, 22)
		Me.txtHoldValue14.TabIndex = 13
		Me.txtHoldValue14.Text = "0"
		Me.txtHoldValue14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtHoldValue14.Visible = False
		'
		'Label241
		'
		Me.Label241.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label241.Location = New System.Drawing.Point(928, 287)
		Me.Label241.Name = "Label241"
		Me.Label241.Size = New System.Drawing.Size(200, 28)
		Me.Label241.TabIndex = 3077
		Me.Label241.Text = "#13 MSG Number"
		Me.Label241.Visible = False
		'
		'Label242
		'
		Me.Label242.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label242.Location = New System.Drawing.Point(909, 366)
		Me.Label242.Name = "Label242"
		Me.Label242.Size = New System.Drawing.Size(199, 28)
		Me.Label242.TabIndex = 3093
		Me.Label242.Text = "#14 MSG Number"
		Me.Label242.Visible = False
		'
		'cbxMSG14
		'
		Me.cbxMSG14.ItemHeight = 16
		Me.cbxMSG14.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG14.Location = New System.Drawing.Point(1179, 367)
		Me.cbxMSG14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG14.Name = "cbxMSG14"
		Me.cbxMSG14.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG14.TabIndex = 11
		Me.cbxMSG14.Text = "None"
		Me.cbxMSG14.Visible = False
		'
		'cbxMSG13
		'
		Me.cbxMSG13.ItemHeight = 16
		Me.cbxMSG13.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
		Me.cbxMSG13.Location = New System.Drawing.Point(1199, 289)
		Me.cbxMSG13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbxMSG13.Name = "cbxMSG13"
		Me.cbxMSG13.Size = New System.Drawing.Size(84, 24)
		Me.cbxMSG13.TabIndex = 3
		Me.cbxMSG13.Text = "None"
		Me.cbxMSG13.Visible = False
		'
		'Label252
		'
		Me.Label252.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label252.Location = New System.Drawing.Point(876, 503)
		Me.Label252.Name = "Label252"
		Me.Label252.Size = New System.Drawing.Size(263, 27)

    End Sub

End Class
