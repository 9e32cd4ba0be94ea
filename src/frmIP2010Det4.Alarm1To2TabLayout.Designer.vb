Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblRTDUnit
        '
        Me.lblRTDUnit.Location = New System.Drawing.Point(852, 288)
        Me.lblRTDUnit.Name = "lblRTDUnit"
        Me.lblRTDUnit.Size = New System.Drawing.Size(44, 35)
        Me.lblRTDUnit.TabIndex = 144
        Me.lblRTDUnit.Text = "°F"
        '
        'Label163
        '
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(486, 290)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(188, 35)
        Me.Label163.TabIndex = 143
        Me.Label163.Text = "RTD Temperature"
        '
        'txtRTDTemp
        '
        Me.txtRTDTemp.Location = New System.Drawing.Point(695, 288)
        Me.txtRTDTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRTDTemp.Name = "txtRTDTemp"
        Me.txtRTDTemp.ReadOnly = True
        Me.txtRTDTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtRTDTemp.TabIndex = 142
        Me.txtRTDTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCancelDet1
        '
        Me.btnCancelDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelDet1.Location = New System.Drawing.Point(27, 566)
        Me.btnCancelDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelDet1.Name = "btnCancelDet1"
        Me.btnCancelDet1.Size = New System.Drawing.Size(93, 40)
        Me.btnCancelDet1.TabIndex = 18
        Me.btnCancelDet1.Text = "&Cancel"
        '
        'btnRefreshDet1
        '
        Me.btnRefreshDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshDet1.Location = New System.Drawing.Point(592, 566)
        Me.btnRefreshDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshDet1.Name = "btnRefreshDet1"
        Me.btnRefreshDet1.Size = New System.Drawing.Size(90, 40)
        Me.btnRefreshDet1.TabIndex = 17
        Me.btnRefreshDet1.Text = "&Refresh"
        '
        'btnSubmitDet1
        '
        Me.btnSubmitDet1.Enabled = False
        Me.btnSubmitDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitDet1.Location = New System.Drawing.Point(856, 566)
        Me.btnSubmitDet1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitDet1.Name = "btnSubmitDet1"
        Me.btnSubmitDet1.Size = New System.Drawing.Size(92, 40)
        Me.btnSubmitDet1.TabIndex = 16
        Me.btnSubmitDet1.Text = "&Submit"
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(486, 258)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(138, 35)
        Me.Label31.TabIndex = 122
        Me.Label31.Text = "Manual Mass"
        '
        'txtManualMass
        '
        Me.txtManualMass.Location = New System.Drawing.Point(695, 255)
        Me.txtManualMass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualMass.Name = "txtManualMass"
        Me.txtManualMass.Size = New System.Drawing.Size(145, 26)
        Me.txtManualMass.TabIndex = 15
        Me.txtManualMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(486, 226)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(138, 35)
        Me.Label30.TabIndex = 120
        Me.Label30.Text = "Manual Flow"
        '
        'txtManualFlow
        '
        Me.txtManualFlow.Location = New System.Drawing.Point(695, 222)
        Me.txtManualFlow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualFlow.Name = "txtManualFlow"
        Me.txtManualFlow.Size = New System.Drawing.Size(145, 26)
        Me.txtManualFlow.TabIndex = 13
        Me.txtManualFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(486, 194)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(188, 35)
        Me.Label29.TabIndex = 118
        Me.Label29.Text = "Manual Pressure"
        '
        'txtManualPressure
        '
        Me.txtManualPressure.Location = New System.Drawing.Point(695, 191)
        Me.txtManualPressure.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualPressure.Name = "txtManualPressure"
        Me.txtManualPressure.Size = New System.Drawing.Size(145, 26)
        Me.txtManualPressure.TabIndex = 11
        Me.txtManualPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(486, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(207, 35)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "Manual Temperature"
        '
        'txtManualTemp
        '
        Me.txtManualTemp.Location = New System.Drawing.Point(695, 159)
        Me.txtManualTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualTemp.Name = "txtManualTemp"
        Me.txtManualTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtManualTemp.TabIndex = 9
        Me.txtManualTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(486, 130)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(188, 35)
        Me.Label95.TabIndex = 114
        Me.Label95.Text = "Manual Density"
        '
        'txtManualDensity
        '
        Me.txtManualDensity.Location = New System.Drawing.Point(696, 128)
        Me.txtManualDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualDensity.Name = "txtManualDensity"
        Me.txtManualDensity.Size = New System.Drawing.Size(145, 26)
        Me.txtManualDensity.TabIndex = 7
        Me.txtManualDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(22, 29)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(168, 35)
        Me.Label82.TabIndex = 81
        Me.Label82.Text = "Density Input"
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(22, 274)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 35)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = "Mass Time Unit"
        '
        'cbxMassTimeUnit
        '
        Me.cbxMassTimeUnit.ItemHeight = 20
        Me.cbxMassTimeUnit.Items.AddRange(New Object() {"None", "seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxMassTimeUnit.Location = New System.Drawing.Point(222, 282)
        Me.cbxMassTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassTimeUnit.Name = "cbxMassTimeUnit"
        Me.cbxMassTimeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxMassTimeUnit.TabIndex = 14
        Me.cbxMassTimeUnit.Text = "Minutes"
        '
        'cbxFlowTimeUnit
        '
        Me.cbxFlowTimeUnit.ItemHeight = 20
        Me.cbxFlowTimeUnit.Items.AddRange(New Object() {"None", "seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnit.Location = New System.Drawing.Point(222, 208)
        Me.cbxFlowTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowTimeUnit.Name = "cbxFlowTimeUnit"
        Me.cbxFlowTimeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowTimeUnit.TabIndex = 10
        Me.cbxFlowTimeUnit.Text = "Minutes"
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(22, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(168, 35)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "Mass Volume Unit"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(22, 204)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 35)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "Flow Time Unit"
        '
        'cbxMassVolumeUnit
        '
        Me.cbxMassVolumeUnit.ItemHeight = 20
        Me.cbxMassVolumeUnit.Items.AddRange(New Object() {"None", "Pounds", "Short Tons", "Long Tons", "Metric Tons", "Grams", "Kilograms", "Ounce"})
        Me.cbxMassVolumeUnit.Location = New System.Drawing.Point(222, 242)
        Me.cbxMassVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassVolumeUnit.Name = "cbxMassVolumeUnit"
        Me.cbxMassVolumeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxMassVolumeUnit.TabIndex = 12
        Me.cbxMassVolumeUnit.Text = "Short Tons"
        '
        'cbxFlowVolumeUnit
        '
        Me.cbxFlowVolumeUnit.ItemHeight = 20
        Me.cbxFlowVolumeUnit.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic metre", "Cubic inch", "Cubic feet", "Cubic yard", "Custom Units"})
        Me.cbxFlowVolumeUnit.Location = New System.Drawing.Point(222, 169)
        Me.cbxFlowVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowVolumeUnit.Name = "cbxFlowVolumeUnit"
        Me.cbxFlowVolumeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowVolumeUnit.TabIndex = 8
        Me.cbxFlowVolumeUnit.Text = "US Gallon"
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(22, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 35)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "Flow Volume Unit"
        '
        'cbxFlowInput
        '
        Me.cbxFlowInput.ItemHeight = 20
        Me.cbxFlowInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxFlowInput.Location = New System.Drawing.Point(223, 134)
        Me.cbxFlowInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowInput.Name = "cbxFlowInput"
        Me.cbxFlowInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowInput.TabIndex = 6
        Me.cbxFlowInput.Text = "Not Used/Calculated"
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(22, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 35)
        Me.Label14.TabIndex = 104
        Me.Label14.Text = "Flow Input"
        '
        'cbxPressureInput
        '
        Me.cbxPressureInput.ItemHeight = 20
        Me.cbxPressureInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxPressureInput.Location = New System.Drawing.Point(223, 99)
        Me.cbxPressureInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressureInput.Name = "cbxPressureInput"
        Me.cbxPressureInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxPressureInput.TabIndex = 4
        Me.cbxPressureInput.Text = "Not Used/Calculated"
        '
        'cbxDensityInput
        '
        Me.cbxDensityInput.ItemHeight = 20
        Me.cbxDensityInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxDensityInput.Location = New System.Drawing.Point(222, 29)
        Me.cbxDensityInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityInput.Name = "cbxDensityInput"
        Me.cbxDensityInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxDensityInput.TabIndex = 0
        Me.cbxDensityInput.Text = "Not Used/Calculated"
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(22, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 35)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Pressure Input"
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(22, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 35)
        Me.Label12.TabIndex = 100
        Me.Label12.Text = "Temperature Input"
        '
        'cbxTempInput
        '
        Me.cbxTempInput.ItemHeight = 20
        Me.cbxTempInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input", "Det Board RTD Input"})
        Me.cbxTempInput.Location = New System.Drawing.Point(222, 64)
        Me.cbxTempInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInput.Name = "cbxTempInput"
        Me.cbxTempInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxTempInput.TabIndex = 2
        Me.cbxTempInput.Text = "Not Used/Calculated"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnRefreshRTD)
        Me.TabPage4.Controls.Add(Me.WinChartViewer6)
        Me.TabPage4.Controls.Add(Me.WinChartViewer7)
        Me.TabPage4.Controls.Add(Me.WinChartViewer8)
        Me.TabPage4.Controls.Add(Me.WinChartViewer9)
        Me.TabPage4.Controls.Add(Me.WinChartViewer10)
        Me.TabPage4.Controls.Add(Me.WinChartViewer5)
        Me.TabPage4.Controls.Add(Me.WinChartViewer4)
        Me.TabPage4.Controls.Add(Me.WinChartViewer3)
        Me.TabPage4.Controls.Add(Me.WinChartViewer11)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.nudDetectorRTD)
        Me.TabPage4.Controls.Add(Me.WinChartViewer12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "RTD Temperature  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnRefreshRTD
        '
        Me.btnRefreshRTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshRTD.Location = New System.Drawing.Point(548, 495)
        Me.btnRefreshRTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshRTD.Name = "btnRefreshRTD"
        Me.btnRefreshRTD.Size = New System.Drawing.Size(90, 46)
        Me.btnRefreshRTD.TabIndex = 78
        Me.btnRefreshRTD.Text = "&Refresh"
        '
        'WinChartViewer6
        '
        Me.WinChartViewer6.Location = New System.Drawing.Point(26, 138)
        Me.WinChartViewer6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer6.Name = "WinChartViewer6"
        Me.WinChartViewer6.Size = New System.Drawing.Size(72, 108)
        Me.WinChartViewer6.TabIndex = 77
        Me.WinChartViewer6.TabStop = False
        '
        'WinChartViewer7
        '
        Me.WinChartViewer7.Location = New System.Drawing.Point(104, 138)
        Me.WinChartViewer7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer7.Name = "WinChartViewer7"
        Me.WinChartViewer7.Size = New System.Drawing.Size(74, 108)
        Me.WinChartViewer7.TabIndex = 76
        Me.WinChartViewer7.TabStop = False
        '
        'WinChartViewer8
        '
        Me.WinChartViewer8.Location = New System.Drawing.Point(183, 138)
        Me.WinChartViewer8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer8.Name = "WinChartViewer8"
        Me.WinChartViewer8.Size = New System.Drawing.Size(70, 108)
        Me.WinChartViewer8.TabIndex = 75
        Me.WinChartViewer8.TabStop = False
        '
        'WinChartViewer9
        '
        Me.WinChartViewer9.Location = New System.Drawing.Point(260, 138)
        Me.WinChartViewer9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer9.Name = "WinChartViewer9"
        Me.WinChartViewer9.Size = New System.Drawing.Size(76, 108)
        Me.WinChartViewer9.TabIndex = 74
        Me.WinChartViewer9.TabStop = False
        '
        'WinChartViewer10
        '
        Me.WinChartViewer10.Location = New System.Drawing.Point(342, 138)
        Me.WinChartViewer10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer10.Name = "WinChartViewer10"
        Me.WinChartViewer10.Size = New System.Drawing.Size(81, 108)
        Me.WinChartViewer10.TabIndex = 73
        Me.WinChartViewer10.TabStop = False
        '
        'WinChartViewer5
        '
        Me.WinChartViewer5.Location = New System.Drawing.Point(348, 22)
        Me.WinChartViewer5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer5.Name = "WinChartViewer5"
        Me.WinChartViewer5.Size = New System.Drawing.Size(78, 108)
        Me.WinChartViewer5.TabIndex = 72
        Me.WinChartViewer5.TabStop = False
        '
        'WinChartViewer4
        '
        Me.WinChartViewer4.Location = New System.Drawing.Point(268, 22)
        Me.WinChartViewer4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer4.Name = "WinChartViewer4"
        Me.WinChartViewer4.Size = New System.Drawing.Size(88, 108)
        Me.WinChartViewer4.TabIndex = 71
        Me.WinChartViewer4.TabStop = False
        '
        'WinChartViewer3
        '
        Me.WinChartViewer3.Location = New System.Drawing.Point(190, 22)
        Me.WinChartViewer3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer3.Name = "WinChartViewer3"
        Me.WinChartViewer3.Size = New System.Drawing.Size(72, 108)
        Me.WinChartViewer3.TabIndex = 70
        Me.WinChartViewer3.TabStop = False
        '
        'WinChartViewer11
        '
        Me.WinChartViewer11.Location = New System.Drawing.Point(21, 22)
        Me.WinChartViewer11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer11.Name = "WinChartViewer11"
        Me.WinChartViewer11.Size = New System.Drawing.Size(76, 108)
        Me.WinChartViewer11.TabIndex = 69
        Me.WinChartViewer11.TabStop = False
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(843, 511)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 31)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Detector"
        Me.Label32.Visible = False
        '
        'nudDetectorRTD
        '
        Me.nudDetectorRTD.Location = New System.Drawing.Point(938, 514)
        Me.nudDetectorRTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.nudDetectorRTD.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Name = "nudDetectorRTD"
        Me.nudDetectorRTD.Size = New System.Drawing.Size(62, 26)
        Me.nudDetectorRTD.TabIndex = 67
        Me.nudDetectorRTD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Visible = False
        '
        'WinChartViewer12
        '
        Me.WinChartViewer12.Location = New System.Drawing.Point(104, 22)
        Me.WinChartViewer12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer12.Name = "WinChartViewer12"
        Me.WinChartViewer12.Size = New System.Drawing.Size(81, 108)
        Me.WinChartViewer12.TabIndex = 66
        Me.WinChartViewer12.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btnCancelArm)
        Me.TabPage5.Controls.Add(Me.btnRefreshArm)
        Me.TabPage5.Controls.Add(Me.btnSubmitArm)
        Me.TabPage5.Controls.Add(Me.TabControl1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 32)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Process Alarms  "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btnCancelArm
        '
        Me.btnCancelArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelArm.Location = New System.Drawing.Point(33, 614)
        Me.btnCancelArm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelArm.Name = "btnCancelArm"
        Me.btnCancelArm.Size = New System.Drawing.Size(96, 34)
        Me.btnCancelArm.TabIndex = 6
        Me.btnCancelArm.Text = "&Cancel"
        '
        'btnRefreshArm
        '
        Me.btnRefreshArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshArm.Location = New System.Drawing.Point(384, 622)
        Me.btnRefreshArm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshArm.Name = "btnRefreshArm"
        Me.btnRefreshArm.Size = New System.Drawing.Size(108, 32)
        Me.btnRefreshArm.TabIndex = 5
        Me.btnRefreshArm.Text = "&Refresh"
        '
        'btnSubmitArm
        '
        Me.btnSubmitArm.Enabled = False
        Me.btnSubmitArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitArm.Location = New System.Drawing.Point(808, 615)
        Me.btnSubmitArm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitArm.Name = "btnSubmitArm"
        Me.btnSubmitArm.Size = New System.Drawing.Size(96, 35)
        Me.btnSubmitArm.TabIndex = 3
        Me.btnSubmitArm.Text = "&Submit"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(9, 5)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(902, 609)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.lblUnit2)
        Me.TabPage6.Controls.Add(Me.lblUnit1)
        Me.TabPage6.Controls.Add(Me.txtAlarmStatus2)
        Me.TabPage6.Controls.Add(Me.Label114)
        Me.TabPage6.Controls.Add(Me.txtAlarmStatus1)
        Me.TabPage6.Controls.Add(Me.Label113)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.Label65)
        Me.TabPage6.Controls.Add(Me.txtClearPoint2)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.cbxMSG1)
        Me.TabPage6.Controls.Add(Me.cbxAction2)
        Me.TabPage6.Controls.Add(Me.Label55)
        Me.TabPage6.Controls.Add(Me.txtClearPoint1)
        Me.TabPage6.Controls.Add(Me.txtActionDelay1)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.txtSetPoint1)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.cbxSourceID2)
        Me.TabPage6.Controls.Add(Me.cbxSourceID1)
        Me.TabPage6.Controls.Add(Me.txtSetPoint2)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.cbxMSG2)
        Me.TabPage6.Controls.Add(Me.cbxAction1)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.Label41)
        Me.TabPage6.Controls.Add(Me.txtHoldValue2)
        Me.TabPage6.Controls.Add(Me.txtHoldValue1)
        Me.TabPage6.Controls.Add(Me.Label42)
        Me.TabPage6.Controls.Add(Me.txtActionDelay2)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Location = New System.Drawing.Point(4, 32)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Size = New System.Drawing.Size(894, 573)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Alm#1-#2"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblUnit2
        '
        Me.lblUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit2.Location = New System.Drawing.Point(411, 438)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(222, 31)
        Me.lblUnit2.TabIndex = 346
        Me.lblUnit2.Text = " "
        '
        'lblUnit1
        '
        Me.lblUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit1.Location = New System.Drawing.Point(411, 151)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit1.TabIndex = 345
        Me.lblUnit1.Text = " "
        '
        'txtAlarmStatus2
        '
        Me.txtAlarmStatus2.Location = New System.Drawing.Point(308, 538)
        Me.txtAlarmStatus2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus2.Name = "txtAlarmStatus2"
        Me.txtAlarmStatus2.ReadOnly = True
        Me.txtAlarmStatus2.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus2.TabIndex = 15
        Me.txtAlarmStatus2.Text = "0"
        Me.txtAlarmStatus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label114
        '
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(10, 538)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(195, 34)
        Me.Label114.TabIndex = 301
        Me.Label114.Text = "#2 Alarm Status"
        '
        'txtAlarmStatus1
        '
        Me.txtAlarmStatus1.Location = New System.Drawing.Point(309, 252)
        Me.txtAlarmStatus1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus1.Name = "txtAlarmStatus1"
        Me.txtAlarmStatus1.ReadOnly = True
        Me.txtAlarmStatus1.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus1.TabIndex = 7
        Me.txtAlarmStatus1.Text = "0"
        Me.txtAlarmStatus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label113
        '
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(12, 254)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(195, 34)
        Me.Label113.TabIndex = 297
        Me.Label113.Text = "#1 Alarm Status"
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(10, 322)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(134, 35)
        Me.Label33.TabIndex = 291
        Me.Label33.Text = "#2 Action"
        '
        'Label65
        '
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(8, 5)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(135, 34)
        Me.Label65.TabIndex = 169
        Me.Label65.Text = "#1 Measurement ID"
        '
        'txtClearPoint2
        '
        Me.txtClearPoint2.Location = New System.Drawing.Point(309, 505)
        Me.txtClearPoint2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint2.Name = "txtClearPoint2"
        Me.txtClearPoint2.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint2.TabIndex = 14
        Me.txtClearPoint2.Text = "0"
        Me.txtClearPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(9, 288)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(135, 34)
        Me.Label34.TabIndex = 285
        Me.Label34.Text = "#2 Source ID"
        '
        'Label64
        '
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(9, 78)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(195, 34)
        Me.Label64.TabIndex = 171
        Me.Label64.Text = "#1 Action Delay(Sec)"
        '
        'cbxMSG1
        '
        Me.cbxMSG1.ItemHeight = 20
        Me.cbxMSG1.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG1.Location = New System.Drawing.Point(309, 115)
        Me.cbxMSG1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG1.Name = "cbxMSG1"
        Me.cbxMSG1.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG1.TabIndex = 3
        Me.cbxMSG1.Text = "None"
        '
        'cbxAction2
        '
        Me.cbxAction2.ItemHeight = 20
        Me.cbxAction2.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction2.Location = New System.Drawing.Point(309, 326)
        Me.cbxAction2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction2.Name = "cbxAction2"
        Me.cbxAction2.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction2.TabIndex = 9
        Me.cbxAction2.Text = "Do nothing"
        '
        'Label55
        '
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(9, 118)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(210, 35)
        Me.Label55.TabIndex = 233
        Me.Label55.Text = "#1 MSG Number"
        '
        'txtClearPoint1
        '
        Me.txtClearPoint1.Location = New System.Drawing.Point(309, 218)
        Me.txtClearPoint1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint1.Name = "txtClearPoint1"
        Me.txtClearPoint1.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint1.TabIndex = 6
        Me.txtClearPoint1.Text = "0"
        Me.txtClearPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay1
        '
        Me.txtActionDelay1.Location = New System.Drawing.Point(309, 80)
        Me.txtActionDelay1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay1.Name = "txtActionDelay1"
        Me.txtActionDelay1.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay1.TabIndex = 2
        Me.txtActionDelay1.Text = "0"
        Me.txtActionDelay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(10, 398)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(194, 35)
        Me.Label35.TabIndex = 290
        Me.Label35.Text = "#2 MSG Number"
        '
        'Label36
        '
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(12, 506)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(195, 34)
        Me.Label36.TabIndex = 295
        Me.Label36.Text = "#2 Clear Point"
        '
        'txtSetPoint1
        '
        Me.txtSetPoint1.Location = New System.Drawing.Point(309, 151)
        Me.txtSetPoint1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint1.Name = "txtSetPoint1"
        Me.txtSetPoint1.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint1.TabIndex = 4
        Me.txtSetPoint1.Text = "0"
        Me.txtSetPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(10, 472)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(292, 34)
        Me.Label37.TabIndex = 293
        Me.Label37.Text = "#2 Current Output EU Hold Value "
        '
        'cbxSourceID2
        '
        Me.cbxSourceID2.ItemHeight = 20
        Me.cbxSourceID2.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID2.Location = New System.Drawing.Point(308, 291)
        Me.cbxSourceID2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID2.Name = "cbxSourceID2"
        Me.cbxSourceID2.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID2.TabIndex = 8
        Me.cbxSourceID2.Text = "None"
        '
        'cbxSourceID1
        '
        Me.cbxSourceID1.ItemHeight = 20
        Me.cbxSourceID1.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID1.Location = New System.Drawing.Point(308, 8)
        Me.cbxSourceID1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID1.Name = "cbxSourceID1"
        Me.cbxSourceID1.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID1.TabIndex = 0
        Me.cbxSourceID1.Text = "None"
        '
        'txtSetPoint2
        '
        Me.txtSetPoint2.Location = New System.Drawing.Point(309, 438)
        Me.txtSetPoint2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint2.Name = "txtSetPoint2"
        Me.txtSetPoint2.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint2.TabIndex = 12
        Me.txtSetPoint2.Text = "0"
        Me.txtSetPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(10, 152)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(195, 34)
        Me.Label38.TabIndex = 173
        Me.Label38.Text = "#1 Set Point"
        '
        'cbxMSG2
        '
        Me.cbxMSG2.ItemHeight = 20
        Me.cbxMSG2.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG2.Location = New System.Drawing.Point(309, 402)
        Me.cbxMSG2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG2.Name = "cbxMSG2"
        Me.cbxMSG2.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG2.TabIndex = 11
        Me.cbxMSG2.Text = "None"
        '
        'cbxAction1
        '
        Me.cbxAction1.ItemHeight = 20
        Me.cbxAction1.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction1.Location = New System.Drawing.Point(308, 42)
        Me.cbxAction1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction1.Name = "cbxAction1"
        Me.cbxAction1.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction1.TabIndex = 1
        Me.cbxAction1.Text = "Do nothing"
        '
        'Label39
        '
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(10, 438)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(195, 34)
        Me.Label39.TabIndex = 291
        Me.Label39.Text = "#2 Set Point"
        '
        'Label40
        '
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(10, 186)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(292, 34)
        Me.Label40.TabIndex = 175
        Me.Label40.Text = "#1 Current Output EU Hold Value "
        '
        'Label41
        '
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(10, 360)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(195, 34)
        Me.Label41.TabIndex = 287
        Me.Label41.Text = "#2 Action Delay(Sec)"
        '
        'txtHoldValue2
        '
        Me.txtHoldValue2.Location = New System.Drawing.Point(309, 471)
        Me.txtHoldValue2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue2.Name = "txtHoldValue2"
        Me.txtHoldValue2.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue2.TabIndex = 13
        Me.txtHoldValue2.Text = "0"
        Me.txtHoldValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHoldValue1
        '
        Me.txtHoldValue1.Location = New System.Drawing.Point(309, 185)
        Me.txtHoldValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue1.Name = "txtHoldValue1"
        Me.txtHoldValue1.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue1.TabIndex = 5
        Me.txtHoldValue1.Text = "0"
        Me.txtHoldValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(9, 38)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(134, 35)
        Me.Label42.TabIndex = 234
        Me.Label42.Text = "#1 Action"
        '
        'txtActionDelay2
        '
        Me.txtActionDelay2.Location = New System.Drawing.Point(309, 368)
        Me.txtActionDelay2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay2.Name = "txtActionDelay2"
        Me.txtActionDelay2.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay2.TabIndex = 10
        Me.txtActionDelay2.Text = "0"
        Me.txtActionDelay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(12, 220)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(195, 34)
        Me.Label43.TabIndex = 177
        Me.Label43.Text = "#1 Clear Point"
        '
        'TabPage7
        '
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.lblUnit4)
        Me.TabPage7.Controls.Add(Me.lblUnit3)
        Me.TabPage7.Controls.Add(Me.txtAlarmStatus4)
        Me.TabPage7.Controls.Add(Me.Label116)
        Me.TabPage7.Controls.Add(Me.txtAlarmStatus3)
        Me.TabPage7.Controls.Add(Me.Label115)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.Label47)
        Me.TabPage7.Controls.Add(Me.Label48)
        Me.TabPage7.Controls.Add(Me.txtClearPoint3)
        Me.TabPage7.Controls.Add(Me.txtClearPoint4)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.cbxAction3)
        Me.TabPage7.Controls.Add(Me.txtHoldValue3)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.txtSetPoint3)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.txtHoldValue4)
        Me.TabPage7.Controls.Add(Me.cbxAction4)
        Me.TabPage7.Controls.Add(Me.cbxSourceID3)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.cbxSourceID4)
        Me.TabPage7.Controls.Add(Me.txtActionDelay4)
        Me.TabPage7.Controls.Add(Me.txtSetPoint4)
        Me.TabPage7.Controls.Add(Me.txtActionDelay3)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.Label56)
        Me.TabPage7.Controls.Add(Me.cbxMSG4)
        Me.TabPage7.Controls.Add(Me.cbxMSG3)
        Me.TabPage7.Controls.Add(Me.Label57)
        Me.TabPage7.Controls.Add(Me.Label58)
        Me.TabPage7.Location = New System.Drawing.Point(4, 32)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
    End Sub

End Class
