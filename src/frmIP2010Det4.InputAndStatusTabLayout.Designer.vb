Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'txtRawValueD
        '
        Me.txtRawValueD.Enabled = False
        Me.txtRawValueD.Location = New System.Drawing.Point(639, 201)
        Me.txtRawValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawValueD.Name = "txtRawValueD"
        Me.txtRawValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtRawValueD.TabIndex = 9
        Me.txtRawValueD.Text = "0"
        '
        'txtMinValueD
        '
        Me.txtMinValueD.Location = New System.Drawing.Point(639, 66)
        Me.txtMinValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinValueD.Name = "txtMinValueD"
        Me.txtMinValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtMinValueD.TabIndex = 3
        Me.txtMinValueD.Text = "0"
        '
        'txtManualValueD
        '
        Me.txtManualValueD.Location = New System.Drawing.Point(638, 246)
        Me.txtManualValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualValueD.Name = "txtManualValueD"
        Me.txtManualValueD.Size = New System.Drawing.Size(133, 26)
        Me.txtManualValueD.TabIndex = 11
        Me.txtManualValueD.Text = "0"
        '
        'Label182
        '
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(27, 532)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(86, 34)
        Me.Label182.TabIndex = 402
        Me.Label182.Text = "Status"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(433, 246)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(143, 20)
        Me.Label183.TabIndex = 401
        Me.Label183.Text = "Manual Value (EU)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label184.Location = New System.Drawing.Point(18, 246)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(93, 20)
        Me.Label184.TabIndex = 400
        Me.Label184.Text = "Manual/Live"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(433, 111)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(156, 20)
        Me.Label185.TabIndex = 399
        Me.Label185.Text = "Max Value@Max mA"
        '
        'txtMaxValueD
        '
        Me.txtMaxValueD.Location = New System.Drawing.Point(639, 111)
        Me.txtMaxValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxValueD.Name = "txtMaxValueD"
        Me.txtMaxValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtMaxValueD.TabIndex = 5
        Me.txtMaxValueD.Text = "0"
        '
        'txtMaxVoltD
        '
        Me.txtMaxVoltD.Location = New System.Drawing.Point(196, 201)
        Me.txtMaxVoltD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxVoltD.Name = "txtMaxVoltD"
        Me.txtMaxVoltD.Size = New System.Drawing.Size(180, 26)
        Me.txtMaxVoltD.TabIndex = 8
        Me.txtMaxVoltD.Text = "10"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(433, 201)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(124, 20)
        Me.Label186.TabIndex = 398
        Me.Label186.Text = "Raw Value (mA)"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(433, 156)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(119, 20)
        Me.Label187.TabIndex = 397
        Me.Label187.Text = "Live Value (EU)"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label188.Location = New System.Drawing.Point(433, 66)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(148, 20)
        Me.Label188.TabIndex = 396
        Me.Label188.Text = "Min Value@Min mA"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(18, 201)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(104, 20)
        Me.Label189.TabIndex = 395
        Me.Label189.Text = "Maximum mA"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(18, 156)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(100, 20)
        Me.Label190.TabIndex = 394
        Me.Label190.Text = "Minimum mA"
        '
        'cbxManualD
        '
        Me.cbxManualD.ItemHeight = 20
        Me.cbxManualD.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManualD.Location = New System.Drawing.Point(196, 246)
        Me.cbxManualD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxManualD.Name = "cbxManualD"
        Me.cbxManualD.Size = New System.Drawing.Size(180, 28)
        Me.cbxManualD.TabIndex = 10
        Me.cbxManualD.Text = "Live"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(18, 21)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(84, 20)
        Me.Label191.TabIndex = 393
        Me.Label191.Text = "Input Type"
        '
        'txtMinVoltD
        '
        Me.txtMinVoltD.Location = New System.Drawing.Point(196, 156)
        Me.txtMinVoltD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinVoltD.Name = "txtMinVoltD"
        Me.txtMinVoltD.Size = New System.Drawing.Size(180, 26)
        Me.txtMinVoltD.TabIndex = 6
        Me.txtMinVoltD.Text = "0"
        '
        'txtLiveValueD
        '
        Me.txtLiveValueD.Enabled = False
        Me.txtLiveValueD.Location = New System.Drawing.Point(639, 156)
        Me.txtLiveValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLiveValueD.Name = "txtLiveValueD"
        Me.txtLiveValueD.Size = New System.Drawing.Size(132, 26)
        Me.txtLiveValueD.TabIndex = 7
        Me.txtLiveValueD.Text = "0"
        '
        'TabPage15
        '
        Me.TabPage15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage15.Controls.Add(Me.Label192)
        Me.TabPage15.Controls.Add(Me.cbxRTDWireType)
        Me.TabPage15.Controls.Add(Me.btnCancelR)
        Me.TabPage15.Controls.Add(Me.btnRefreshAIR)
        Me.TabPage15.Controls.Add(Me.btnSubmitAIR)
        Me.TabPage15.Controls.Add(Me.txtStatusR)
        Me.TabPage15.Controls.Add(Me.cboEUR)
        Me.TabPage15.Controls.Add(Me.cboInputTypeR)
        Me.TabPage15.Controls.Add(Me.Label193)
        Me.TabPage15.Controls.Add(Me.GroupBox6)
        Me.TabPage15.Controls.Add(Me.Label201)
        Me.TabPage15.Controls.Add(Me.txtRawValueR)
        Me.TabPage15.Controls.Add(Me.txtManualValueR)
        Me.TabPage15.Controls.Add(Me.Label202)
        Me.TabPage15.Controls.Add(Me.Label203)
        Me.TabPage15.Controls.Add(Me.txtMaxVoltR)
        Me.TabPage15.Controls.Add(Me.Label204)
        Me.TabPage15.Controls.Add(Me.Label205)
        Me.TabPage15.Controls.Add(Me.Label206)
        Me.TabPage15.Controls.Add(Me.Label207)
        Me.TabPage15.Controls.Add(Me.cbxManualR)
        Me.TabPage15.Controls.Add(Me.Label208)
        Me.TabPage15.Controls.Add(Me.txtMinVoltR)
        Me.TabPage15.Controls.Add(Me.txtLiveValueR)
        Me.TabPage15.Location = New System.Drawing.Point(4, 32)
        Me.TabPage15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage15.TabIndex = 6
        Me.TabPage15.Text = "RTD Input"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(17, 192)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(116, 20)
        Me.Label192.TabIndex = 289
        Me.Label192.Text = "RTD Wire Type"
        '
        'cbxRTDWireType
        '
        Me.cbxRTDWireType.FormattingEnabled = True
        Me.cbxRTDWireType.Items.AddRange(New Object() {"3 Wire RTD", "4 Wire RTD"})
        Me.cbxRTDWireType.Location = New System.Drawing.Point(212, 192)
        Me.cbxRTDWireType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxRTDWireType.Name = "cbxRTDWireType"
        Me.cbxRTDWireType.Size = New System.Drawing.Size(182, 28)
        Me.cbxRTDWireType.TabIndex = 8
        Me.cbxRTDWireType.Text = "3 Wire RTD"
        '
        'btnCancelR
        '
        Me.btnCancelR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelR.Location = New System.Drawing.Point(22, 580)
        Me.btnCancelR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelR.Name = "btnCancelR"
        Me.btnCancelR.Size = New System.Drawing.Size(93, 35)
        Me.btnCancelR.TabIndex = 11
        Me.btnCancelR.Text = "&Cancel"
        '
        'btnRefreshAIR
        '
        Me.btnRefreshAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAIR.Location = New System.Drawing.Point(464, 582)
        Me.btnRefreshAIR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshAIR.Name = "btnRefreshAIR"
        Me.btnRefreshAIR.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAIR.TabIndex = 10
        Me.btnRefreshAIR.Text = "&Refresh"
        '
        'btnSubmitAIR
        '
        Me.btnSubmitAIR.Enabled = False
        Me.btnSubmitAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAIR.Location = New System.Drawing.Point(595, 582)
        Me.btnSubmitAIR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitAIR.Name = "btnSubmitAIR"
        Me.btnSubmitAIR.Size = New System.Drawing.Size(82, 32)
        Me.btnSubmitAIR.TabIndex = 9
        Me.btnSubmitAIR.Text = "&Submit"
        '
        'txtStatusR
        '
        Me.txtStatusR.Enabled = False
        Me.txtStatusR.Location = New System.Drawing.Point(212, 524)
        Me.txtStatusR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStatusR.Name = "txtStatusR"
        Me.txtStatusR.Size = New System.Drawing.Size(558, 26)
        Me.txtStatusR.TabIndex = 274
        '
        'cboEUR
        '
        Me.cboEUR.ItemHeight = 20
        Me.cboEUR.Items.AddRange(New Object() {"°C", "°F"})
        Me.cboEUR.Location = New System.Drawing.Point(212, 21)
        Me.cboEUR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboEUR.Name = "cboEUR"
        Me.cboEUR.Size = New System.Drawing.Size(182, 28)
        Me.cboEUR.TabIndex = 0
        Me.cboEUR.Text = "°F"
        '
        'cboInputTypeR
        '
        Me.cboInputTypeR.ItemHeight = 20
        Me.cboInputTypeR.Items.AddRange(New Object() {"Not Used", "Temperature"})
        Me.cboInputTypeR.Location = New System.Drawing.Point(639, 21)
        Me.cboInputTypeR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboInputTypeR.Name = "cboInputTypeR"
        Me.cboInputTypeR.Size = New System.Drawing.Size(130, 28)
        Me.cboInputTypeR.TabIndex = 1
        Me.cboInputTypeR.Text = "Not Used"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(17, 21)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(127, 20)
        Me.Label193.TabIndex = 288
        Me.Label193.Text = "Engineering Unit"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label194)
        Me.GroupBox6.Controls.Add(Me.cbxCALPointR)
        Me.GroupBox6.Controls.Add(Me.txtRawMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label195)
        Me.GroupBox6.Controls.Add(Me.Label196)
        Me.GroupBox6.Controls.Add(Me.Label197)
        Me.GroupBox6.Controls.Add(Me.txtEUMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label198)
        Me.GroupBox6.Controls.Add(Me.Label199)
        Me.GroupBox6.Controls.Add(Me.Label200)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(22, 261)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(765, 232)
        Me.GroupBox6.TabIndex = 279
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calibration Point"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(6, 166)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(132, 20)
        Me.Label194.TabIndex = 225
        Me.Label194.Text = "Calibration Points"
        '
        'cbxCALPointR
        '
        Me.cbxCALPointR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPointR.Enabled = False
        Me.cbxCALPointR.ItemHeight = 20
        Me.cbxCALPointR.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPointR.Location = New System.Drawing.Point(189, 166)
        Me.cbxCALPointR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCALPointR.Name = "cbxCALPointR"
        Me.cbxCALPointR.Size = New System.Drawing.Size(182, 26)
        Me.cbxCALPointR.TabIndex = 224
        Me.cbxCALPointR.Text = "2 Point CAL"
        '
        'txtRawMaxValueR
        '
        Me.txtRawMaxValueR.Location = New System.Drawing.Point(616, 124)
        Me.txtRawMaxValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMaxValueR.Name = "txtRawMaxValueR"
        Me.txtRawMaxValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMaxValueR.TabIndex = 5
        Me.txtRawMaxValueR.Text = "0"
        '
        'txtRawMidValueR
        '
        Me.txtRawMidValueR.Location = New System.Drawing.Point(616, 79)
        Me.txtRawMidValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMidValueR.Name = "txtRawMidValueR"
        Me.txtRawMidValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMidValueR.TabIndex = 3
        Me.txtRawMidValueR.Text = "0"
        '
        'txtRawMinValueR
        '
        Me.txtRawMinValueR.Location = New System.Drawing.Point(616, 34)
        Me.txtRawMinValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMinValueR.Name = "txtRawMinValueR"
        Me.txtRawMinValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMinValueR.TabIndex = 1
        Me.txtRawMinValueR.Text = "0"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(414, 124)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(141, 20)
        Me.Label195.TabIndex = 66
        Me.Label195.Text = "#3 Raw Max Value"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(414, 79)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(137, 20)
        Me.Label196.TabIndex = 65
        Me.Label196.Text = "#2 Raw Mid Value"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(414, 34)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(137, 20)
        Me.Label197.TabIndex = 64
        Me.Label197.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValueR
        '
        Me.txtEUMaxValueR.Location = New System.Drawing.Point(189, 122)
        Me.txtEUMaxValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMaxValueR.Name = "txtEUMaxValueR"
        Me.txtEUMaxValueR.Size = New System.Drawing.Size(182, 26)
        Me.txtEUMaxValueR.TabIndex = 4
        Me.txtEUMaxValueR.Text = "0"
        '
        'txtEUMidValueR
        '
        Me.txtEUMidValueR.Location = New System.Drawing.Point(189, 78)
        Me.txtEUMidValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMidValueR.Name = "txtEUMidValueR"
        Me.txtEUMidValueR.Size = New System.Drawing.Size(182, 26)
        Me.txtEUMidValueR.TabIndex = 2
        Me.txtEUMidValueR.Text = "0"
        '
        'txtEUMinValueR
        '
        Me.txtEUMinValueR.Location = New System.Drawing.Point(189, 34)
        Me.txtEUMinValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMinValueR.Name = "txtEUMinValueR"
        Me.txtEUMinValueR.Size = New System.Drawing.Size(182, 26)
        Me.txtEUMinValueR.TabIndex = 0
        Me.txtEUMinValueR.Text = "0"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(6, 122)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(132, 20)
        Me.Label198.TabIndex = 60
        Me.Label198.Text = "#3 EU Max Value"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(6, 78)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(128, 20)
        Me.Label199.TabIndex = 59
        Me.Label199.Text = "#2 EU Mid Value"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(6, 34)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(128, 20)
        Me.Label200.TabIndex = 58
        Me.Label200.Text = "#1 EU Min Value"
        '
        'Label201
        '
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(26, 524)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(86, 26)
        Me.Label201.TabIndex = 287
        Me.Label201.Text = "Status"
        '
        'txtRawValueR
        '
        Me.txtRawValueR.Enabled = False
        Me.txtRawValueR.Location = New System.Drawing.Point(639, 108)
        Me.txtRawValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawValueR.Name = "txtRawValueR"
        Me.txtRawValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawValueR.TabIndex = 5
        Me.txtRawValueR.Text = "0"
        '
        'txtManualValueR
        '
        Me.txtManualValueR.Location = New System.Drawing.Point(639, 149)
        Me.txtManualValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtManualValueR.Name = "txtManualValueR"
        Me.txtManualValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtManualValueR.TabIndex = 7
        Me.txtManualValueR.Text = "0"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(438, 150)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(143, 20)
        Me.Label202.TabIndex = 286
        Me.Label202.Text = "Manual Value (EU)"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(17, 150)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(93, 20)
        Me.Label203.TabIndex = 285
        Me.Label203.Text = "Manual/Live"
        '
        'txtMaxVoltR
        '
        Me.txtMaxVoltR.Location = New System.Drawing.Point(212, 108)
        Me.txtMaxVoltR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxVoltR.Name = "txtMaxVoltR"
        Me.txtMaxVoltR.Size = New System.Drawing.Size(182, 26)
        Me.txtMaxVoltR.TabIndex = 4
        Me.txtMaxVoltR.Text = "10"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(438, 108)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(116, 20)
        Me.Label204.TabIndex = 284
        Me.Label204.Text = "Raw Value (°C)"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(438, 64)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(119, 20)
        Me.Label205.TabIndex = 283
        Me.Label205.Text = "Live Value (EU)"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(17, 108)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(106, 20)
        Me.Label206.TabIndex = 282
        Me.Label206.Text = "Maximum (°C)"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(17, 64)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(102, 20)
        Me.Label207.TabIndex = 281
        Me.Label207.Text = "Minimum (°C)"
        '
        'cbxManualR
        '
        Me.cbxManualR.ItemHeight = 20
        Me.cbxManualR.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManualR.Location = New System.Drawing.Point(212, 149)
        Me.cbxManualR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxManualR.Name = "cbxManualR"
        Me.cbxManualR.Size = New System.Drawing.Size(182, 28)
        Me.cbxManualR.TabIndex = 6
        Me.cbxManualR.Text = "Live"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label208.Location = New System.Drawing.Point(438, 21)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(84, 20)
        Me.Label208.TabIndex = 280
        Me.Label208.Text = "Input Type"
        '
        'txtMinVoltR
        '
        Me.txtMinVoltR.Location = New System.Drawing.Point(212, 65)
        Me.txtMinVoltR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinVoltR.Name = "txtMinVoltR"
        Me.txtMinVoltR.Size = New System.Drawing.Size(182, 26)
        Me.txtMinVoltR.TabIndex = 2
        Me.txtMinVoltR.Text = "0"
        '
        'txtLiveValueR
        '
        Me.txtLiveValueR.Enabled = False
        Me.txtLiveValueR.Location = New System.Drawing.Point(639, 65)
        Me.txtLiveValueR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLiveValueR.Name = "txtLiveValueR"
        Me.txtLiveValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtLiveValueR.TabIndex = 3
        Me.txtLiveValueR.Text = "0"
        '
        'TabPage16
        '
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage16.Controls.Add(Me.lblHV1Status)
        Me.TabPage16.Controls.Add(Me.lblHV0Status)
        Me.TabPage16.Controls.Add(Me.chkAuto1)
        Me.TabPage16.Controls.Add(Me.btnRefreshS)
        Me.TabPage16.Controls.Add(Me.Button1)
        Me.TabPage16.Controls.Add(Me.txtCountPerSec)
        Me.TabPage16.Controls.Add(Me.txtCompileDTIBP)
        Me.TabPage16.Controls.Add(Me.cbxSoftwareErr)
        Me.TabPage16.Controls.Add(Me.cbxSysyemErr2)
        Me.TabPage16.Controls.Add(Me.cbxSysyemErr1)
        Me.TabPage16.Controls.Add(Me.txtSystemStatusSummary)
        Me.TabPage16.Controls.Add(Me.cbxCPLDStatus)
        Me.TabPage16.Controls.Add(Me.cbxSystemStatusSummary)
        Me.TabPage16.Controls.Add(Me.Label222)
        Me.TabPage16.Controls.Add(Me.txtIBPVersion)
        Me.TabPage16.Controls.Add(Me.Label223)
        Me.TabPage16.Controls.Add(Me.Label224)
        Me.TabPage16.Controls.Add(Me.Label225)
        Me.TabPage16.Controls.Add(Me.txtSysyemErr1)
        Me.TabPage16.Controls.Add(Me.txtSoftwareErr)
        Me.TabPage16.Controls.Add(Me.Label226)
        Me.TabPage16.Controls.Add(Me.txtSysyemErr2)
        Me.TabPage16.Controls.Add(Me.Label227)
        Me.TabPage16.Controls.Add(Me.Label228)
        Me.TabPage16.Controls.Add(Me.Label229)
        Me.TabPage16.Controls.Add(Me.Label230)
        Me.TabPage16.Controls.Add(Me.txtDACOutput0)
        Me.TabPage16.Controls.Add(Me.txtDACOutput1)
        Me.TabPage16.Controls.Add(Me.txtBatteryVotage)
        Me.TabPage16.Controls.Add(Me.Label231)
        Me.TabPage16.Controls.Add(Me.Label232)
        Me.TabPage16.Controls.Add(Me.Label233)
        Me.TabPage16.Controls.Add(Me.txtFilterDataCount)
        Me.TabPage16.Controls.Add(Me.txtAIRaw)
        Me.TabPage16.Controls.Add(Me.Label234)
        Me.TabPage16.Controls.Add(Me.Label235)
        Me.TabPage16.Controls.Add(Me.Label236)
        Me.TabPage16.Controls.Add(Me.txtPowerType)
        Me.TabPage16.Controls.Add(Me.Label237)
        Me.TabPage16.Controls.Add(Me.txtPrempType)
        Me.TabPage16.Controls.Add(Me.txtCPLDVersion)
        Me.TabPage16.Location = New System.Drawing.Point(4, 32)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage16.TabIndex = 7
        Me.TabPage16.Text = "Status"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'lblHV1Status
        '
        Me.lblHV1Status.AutoSize = True
        Me.lblHV1Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV1Status.Location = New System.Drawing.Point(467, 536)
        Me.lblHV1Status.Name = "lblHV1Status"
        Me.lblHV1Status.Size = New System.Drawing.Size(120, 25)
        Me.lblHV1Status.TabIndex = 344
        Me.lblHV1Status.Text = "HV2 Status"
        '
        'lblHV0Status
        '
        Me.lblHV0Status.AutoSize = True
        Me.lblHV0Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV0Status.ForeColor = System.Drawing.Color.Black
        Me.lblHV0Status.Location = New System.Drawing.Point(26, 532)
        Me.lblHV0Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHV0Status.Name = "lblHV0Status"
        Me.lblHV0Status.Size = New System.Drawing.Size(120, 25)
        Me.lblHV0Status.TabIndex = 343
        Me.lblHV0Status.Text = "HV1 Status"
        '
        'chkAuto1
        '
        Me.chkAuto1.AutoSize = True
        Me.chkAuto1.Location = New System.Drawing.Point(362, 628)
        Me.chkAuto1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAuto1.Name = "chkAuto1"
        Me.chkAuto1.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto1.TabIndex = 342
        Me.chkAuto1.Text = "Auto Refresh"
        Me.chkAuto1.UseVisualStyleBackColor = True
        '
        'btnRefreshS
        '
        Me.btnRefreshS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshS.Location = New System.Drawing.Point(705, 619)
        Me.btnRefreshS.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshS.Name = "btnRefreshS"
        Me.btnRefreshS.Size = New System.Drawing.Size(94, 32)
        Me.btnRefreshS.TabIndex = 341
        Me.btnRefreshS.Text = "&Refresh"
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(21, 619)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 32)
        Me.Button1.TabIndex = 340
        Me.Button1.Text = "&Cancel"
        '
        'txtCountPerSec
        '
        Me.txtCountPerSec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountPerSec.Enabled = False
        Me.txtCountPerSec.ForeColor = System.Drawing.Color.Green
        Me.txtCountPerSec.Location = New System.Drawing.Point(674, 21)
        Me.txtCountPerSec.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCountPerSec.Name = "txtCountPerSec"
        Me.txtCountPerSec.Size = New System.Drawing.Size(216, 26)
        Me.txtCountPerSec.TabIndex = 339
        '
        'txtCompileDTIBP
        '
        Me.txtCompileDTIBP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompileDTIBP.ForeColor = System.Drawing.Color.Green
        Me.txtCompileDTIBP.Location = New System.Drawing.Point(674, 58)
        Me.txtCompileDTIBP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCompileDTIBP.Name = "txtCompileDTIBP"
        Me.txtCompileDTIBP.ReadOnly = True
        Me.txtCompileDTIBP.Size = New System.Drawing.Size(216, 26)
        Me.txtCompileDTIBP.TabIndex = 338
        '
        'cbxSoftwareErr
        '
        Me.cbxSoftwareErr.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSoftwareErr.ForeColor = System.Drawing.Color.Green
        Me.cbxSoftwareErr.FormattingEnabled = True
        Me.cbxSoftwareErr.Location = New System.Drawing.Point(253, 381)
        Me.cbxSoftwareErr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSoftwareErr.Name = "cbxSoftwareErr"
        Me.cbxSoftwareErr.Size = New System.Drawing.Size(642, 28)
        Me.cbxSoftwareErr.TabIndex = 337
        '
        'cbxSysyemErr2
        '
        Me.cbxSysyemErr2.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysyemErr2.ForeColor = System.Drawing.Color.Green
        Me.cbxSysyemErr2.FormattingEnabled = True
        Me.cbxSysyemErr2.Location = New System.Drawing.Point(253, 345)
        Me.cbxSysyemErr2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysyemErr2.Name = "cbxSysyemErr2"
        Me.cbxSysyemErr2.Size = New System.Drawing.Size(642, 28)
        Me.cbxSysyemErr2.TabIndex = 336
        '
        'cbxSysyemErr1
        '
        Me.cbxSysyemErr1.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysyemErr1.ForeColor = System.Drawing.Color.Green
        Me.cbxSysyemErr1.FormattingEnabled = True
        Me.cbxSysyemErr1.Location = New System.Drawing.Point(253, 309)
        Me.cbxSysyemErr1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysyemErr1.Name = "cbxSysyemErr1"
        Me.cbxSysyemErr1.Size = New System.Drawing.Size(642, 28)
        Me.cbxSysyemErr1.TabIndex = 335
        '
        'txtSystemStatusSummary
        '
        Me.txtSystemStatusSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSystemStatusSummary.ForeColor = System.Drawing.Color.Green
        Me.txtSystemStatusSummary.Location = New System.Drawing.Point(532, 459)
        Me.txtSystemStatusSummary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSystemStatusSummary.Name = "txtSystemStatusSummary"
        Me.txtSystemStatusSummary.ReadOnly = True
        Me.txtSystemStatusSummary.Size = New System.Drawing.Size(260, 26)
        Me.txtSystemStatusSummary.TabIndex = 334
        Me.txtSystemStatusSummary.Visible = False
        '
        'cbxCPLDStatus
        '
        Me.cbxCPLDStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxCPLDStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxCPLDStatus.FormattingEnabled = True
        Me.cbxCPLDStatus.Location = New System.Drawing.Point(253, 238)
        Me.cbxCPLDStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCPLDStatus.Name = "cbxCPLDStatus"
        Me.cbxCPLDStatus.Size = New System.Drawing.Size(642, 28)
        Me.cbxCPLDStatus.TabIndex = 333
        '
        'cbxSystemStatusSummary
        '
        Me.cbxSystemStatusSummary.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSystemStatusSummary.ForeColor = System.Drawing.Color.Green
        Me.cbxSystemStatusSummary.FormattingEnabled = True
        Me.cbxSystemStatusSummary.Location = New System.Drawing.Point(253, 272)
        Me.cbxSystemStatusSummary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSystemStatusSummary.Name = "cbxSystemStatusSummary"
        Me.cbxSystemStatusSummary.Size = New System.Drawing.Size(642, 28)
        Me.cbxSystemStatusSummary.TabIndex = 332
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(467, 58)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(173, 20)
        Me.Label222.TabIndex = 322
        Me.Label222.Text = "IBP Compile Date/Time"
        '
        'txtIBPVersion
        '
        Me.txtIBPVersion.ForeColor = System.Drawing.Color.Green
        Me.txtIBPVersion.Location = New System.Drawing.Point(253, 58)
        Me.txtIBPVersion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIBPVersion.Name = "txtIBPVersion"
        Me.txtIBPVersion.ReadOnly = True
        Me.txtIBPVersion.Size = New System.Drawing.Size(144, 26)
        Me.txtIBPVersion.TabIndex = 321
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(27, 58)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(162, 20)
        Me.Label223.TabIndex = 320
        Me.Label223.Text = "IBP Firmware Version"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(27, 272)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(184, 20)
        Me.Label224.TabIndex = 331
        Me.Label224.Text = "System Status Summary"
        '
        'Label225
        '
        Me.Label225.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(27, 309)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(151, 20)
        Me.Label225.TabIndex = 311
        Me.Label225.Text = "System Err Code #1"
        '
        'txtSysyemErr1
        '
        Me.txtSysyemErr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSysyemErr1.ForeColor = System.Drawing.Color.Green
        Me.txtSysyemErr1.Location = New System.Drawing.Point(218, 428)
        Me.txtSysyemErr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSysyemErr1.Name = "txtSysyemErr1"
        Me.txtSysyemErr1.ReadOnly = True
        Me.txtSysyemErr1.Size = New System.Drawing.Size(551, 26)
        Me.txtSysyemErr1.TabIndex = 312
        Me.txtSysyemErr1.Visible = False
        '
        'txtSoftwareErr
        '
        Me.txtSoftwareErr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSoftwareErr.ForeColor = System.Drawing.Color.Green
        Me.txtSoftwareErr.Location = New System.Drawing.Point(53, 481)
        Me.txtSoftwareErr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSoftwareErr.Name = "txtSoftwareErr"
        Me.txtSoftwareErr.ReadOnly = True
        Me.txtSoftwareErr.Size = New System.Drawing.Size(551, 26)
        Me.txtSoftwareErr.TabIndex = 324
        Me.txtSoftwareErr.Visible = False
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(27, 165)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(141, 20)
        Me.Label226.TabIndex = 326
        Me.Label226.Text = "DAC Output 2 Volt"
        '
        'txtSysyemErr2
        '
        Me.txtSysyemErr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSysyemErr2.ForeColor = System.Drawing.Color.Green
        Me.txtSysyemErr2.Location = New System.Drawing.Point(82, 449)
        Me.txtSysyemErr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSysyemErr2.Name = "txtSysyemErr2"
        Me.txtSysyemErr2.ReadOnly = True
        Me.txtSysyemErr2.Size = New System.Drawing.Size(551, 26)
        Me.txtSysyemErr2.TabIndex = 323
        Me.txtSysyemErr2.Visible = False
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(27, 201)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(119, 20)
        Me.Label227.TabIndex = 327
        Me.Label227.Text = "Battery Voltage"
        '
        'Label228
        '
        Me.Label228.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(27, 345)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(151, 20)
        Me.Label228.TabIndex = 318
        Me.Label228.Text = "System Err Code #2"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(27, 129)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(141, 20)
        Me.Label229.TabIndex = 325
        Me.Label229.Text = "DAC Output 1 Volt"
        '
        'Label230
        '
        Me.Label230.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(27, 381)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(140, 20)
        Me.Label230.TabIndex = 319
        Me.Label230.Text = "Software Err Code"
        '
        'txtDACOutput0
        '
        Me.txtDACOutput0.ForeColor = System.Drawing.Color.Green
        Me.txtDACOutput0.Location = New System.Drawing.Point(253, 129)
        Me.txtDACOutput0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDACOutput0.Name = "txtDACOutput0"
        Me.txtDACOutput0.ReadOnly = True
        Me.txtDACOutput0.Size = New System.Drawing.Size(145, 26)
        Me.txtDACOutput0.TabIndex = 328
        '
        'txtDACOutput1
        '
        Me.txtDACOutput1.ForeColor = System.Drawing.Color.Green
        Me.txtDACOutput1.Location = New System.Drawing.Point(253, 165)
        Me.txtDACOutput1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDACOutput1.Name = "txtDACOutput1"
        Me.txtDACOutput1.ReadOnly = True
        Me.txtDACOutput1.Size = New System.Drawing.Size(144, 26)
        Me.txtDACOutput1.TabIndex = 329
        '
        'txtBatteryVotage
        '
        Me.txtBatteryVotage.ForeColor = System.Drawing.Color.Green
        Me.txtBatteryVotage.Location = New System.Drawing.Point(253, 201)
        Me.txtBatteryVotage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBatteryVotage.Name = "txtBatteryVotage"
        Me.txtBatteryVotage.ReadOnly = True
        Me.txtBatteryVotage.Size = New System.Drawing.Size(145, 26)
        Me.txtBatteryVotage.TabIndex = 330
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(467, 21)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(152, 20)
        Me.Label231.TabIndex = 314
        Me.Label231.Text = "CAL/STD Count/sec"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(27, 92)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(146, 20)
        Me.Label232.TabIndex = 315
        Me.Label232.Text = "Aanlog Input (Raw)"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(27, 21)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(148, 20)
        Me.Label233.TabIndex = 313
        Me.Label233.Text = "Filtered Data Count"
        '
        'txtFilterDataCount
        '
        Me.txtFilterDataCount.ForeColor = System.Drawing.Color.Green
        Me.txtFilterDataCount.Location = New System.Drawing.Point(253, 21)
        Me.txtFilterDataCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFilterDataCount.Name = "txtFilterDataCount"
        Me.txtFilterDataCount.ReadOnly = True
        Me.txtFilterDataCount.Size = New System.Drawing.Size(144, 26)
        Me.txtFilterDataCount.TabIndex = 316
        '
        'txtAIRaw
        '
        Me.txtAIRaw.ForeColor = System.Drawing.Color.Green
        Me.txtAIRaw.Location = New System.Drawing.Point(253, 92)
        Me.txtAIRaw.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAIRaw.Name = "txtAIRaw"
        Me.txtAIRaw.ReadOnly = True
        Me.txtAIRaw.Size = New System.Drawing.Size(144, 26)
        Me.txtAIRaw.TabIndex = 317
        '
        'Label234
        '
        Me.Label234.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(27, 238)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(102, 20)
        Me.Label234.TabIndex = 305
        Me.Label234.Text = "CPLD Status"
        '
        'Label235
        '
        Me.Label235.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(467, 165)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(109, 20)
        Me.Label235.TabIndex = 306
        Me.Label235.Text = "CPLD Version"
        '
        'Label236
        '
        Me.Label236.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(467, 129)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(102, 20)
        Me.Label236.TabIndex = 304
        Me.Label236.Text = "Preamp Type"
        '
        'txtPowerType
        '
        Me.txtPowerType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPowerType.ForeColor = System.Drawing.Color.Green
        Me.txtPowerType.Location = New System.Drawing.Point(674, 92)
        Me.txtPowerType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPowerType.Name = "txtPowerType"
        Me.txtPowerType.ReadOnly = True
        Me.txtPowerType.Size = New System.Drawing.Size(216, 26)
        Me.txtPowerType.TabIndex = 310
        '
        'Label237
        '
        Me.Label237.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(467, 92)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(143, 20)
        Me.Label237.TabIndex = 309
        Me.Label237.Text = "Power Supply Type"
        '
        'txtPrempType
        '
        Me.txtPrempType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrempType.ForeColor = System.Drawing.Color.Green
        Me.txtPrempType.Location = New System.Drawing.Point(674, 129)
        Me.txtPrempType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrempType.Name = "txtPrempType"
        Me.txtPrempType.ReadOnly = True
        Me.txtPrempType.Size = New System.Drawing.Size(216, 26)
        Me.txtPrempType.TabIndex = 307
        '
        'txtCPLDVersion
        '
        Me.txtCPLDVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCPLDVersion.ForeColor = System.Drawing.Color.Green
        Me.txtCPLDVersion.Location = New System.Drawing.Point(674, 165)
        Me.txtCPLDVersion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCPLDVersion.Name = "txtCPLDVersion"
        Me.txtCPLDVersion.ReadOnly = True
        Me.txtCPLDVersion.Size = New System.Drawing.Size(216, 26)
        Return
    End Sub

End Class
