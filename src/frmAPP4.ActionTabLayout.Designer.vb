Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.cbxTotal1.Items.AddRange(New Object() {"Disable", "Enable", "Clear", "Inhibit"})
        Me.cbxTotal1.Location = New System.Drawing.Point(148, 16)
        Me.cbxTotal1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotal1.Name = "cbxTotal1"
        Me.cbxTotal1.Size = New System.Drawing.Size(216, 24)
        Me.cbxTotal1.TabIndex = 0
        Me.cbxTotal1.Text = "Disable"
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(5, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(127, 22)
        Me.Label99.TabIndex = 350
        Me.Label99.Text = "Selection"
        '
        'cbxTotalSource1
        '
        Me.cbxTotalSource1.IntegralHeight = False
        Me.cbxTotalSource1.ItemHeight = 16
        Me.cbxTotalSource1.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxTotalSource1.Location = New System.Drawing.Point(148, 41)
        Me.cbxTotalSource1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalSource1.Name = "cbxTotalSource1"
        Me.cbxTotalSource1.Size = New System.Drawing.Size(216, 24)
        Me.cbxTotalSource1.TabIndex = 1
        Me.cbxTotalSource1.Text = "None"
        '
        'Label108
        '
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(5, 43)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(114, 22)
        Me.Label108.TabIndex = 347
        Me.Label108.Text = "Input"
        '
        'btnRefreshTotal
        '
        Me.btnRefreshTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshTotal.Location = New System.Drawing.Point(492, 374)
        Me.btnRefreshTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshTotal.Name = "btnRefreshTotal"
        Me.btnRefreshTotal.Size = New System.Drawing.Size(77, 22)
        Me.btnRefreshTotal.TabIndex = 5
        Me.btnRefreshTotal.Text = "&Refresh"
        '
        'btnSubmitTotal
        '
        Me.btnSubmitTotal.Enabled = False
        Me.btnSubmitTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitTotal.Location = New System.Drawing.Point(627, 374)
        Me.btnSubmitTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitTotal.Name = "btnSubmitTotal"
        Me.btnSubmitTotal.Size = New System.Drawing.Size(80, 21)
        Me.btnSubmitTotal.TabIndex = 4
        Me.btnSubmitTotal.Text = "S&ubmit"
        '
        'tpAction
        '
        Me.tpAction.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpAction.Controls.Add(Me.btnSubmitAction)
        Me.tpAction.Controls.Add(Me.GroupBox4)
        Me.tpAction.Controls.Add(Me.GroupBox3)
        Me.tpAction.Controls.Add(Me.btnRefreshData)
        Me.tpAction.Controls.Add(Me.GroupBox2)
        Me.tpAction.Controls.Add(Me.GroupBox1)
        Me.tpAction.Location = New System.Drawing.Point(4, 28)
        Me.tpAction.Margin = New System.Windows.Forms.Padding(4)
        Me.tpAction.Name = "tpAction"
        Me.tpAction.Size = New System.Drawing.Size(757, 428)
        Me.tpAction.TabIndex = 4
        Me.tpAction.Text = "Action"
        Me.tpAction.ToolTipText = "Action"
        Me.tpAction.UseVisualStyleBackColor = True
        '
        'btnSubmitAction
        '
        Me.btnSubmitAction.Enabled = False
        Me.btnSubmitAction.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAction.Location = New System.Drawing.Point(627, 376)
        Me.btnSubmitAction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitAction.Name = "btnSubmitAction"
        Me.btnSubmitAction.Size = New System.Drawing.Size(82, 22)
        Me.btnSubmitAction.TabIndex = 0
        Me.btnSubmitAction.Text = "&Submit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtMea4Value)
        Me.GroupBox4.Controls.Add(Me.txtSelectionM4)
        Me.GroupBox4.Controls.Add(Me.Label268)
        Me.GroupBox4.Controls.Add(Me.lblmea4)
        Me.GroupBox4.Controls.Add(Me.Label270)
        Me.GroupBox4.Controls.Add(Me.Label271)
        Me.GroupBox4.Controls.Add(Me.Label272)
        Me.GroupBox4.Controls.Add(Me.txtHoldTemp)
        Me.GroupBox4.Controls.Add(Me.cbxHoldTemp)
        Me.GroupBox4.Controls.Add(Me.lblUnit4)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(377, 176)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(369, 160)
        Me.GroupBox4.TabIndex = 360
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Measurement #4"
        '
        'txtMea4Value
        '
        Me.txtMea4Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMea4Value.Enabled = False
        Me.txtMea4Value.ForeColor = System.Drawing.Color.Green
        Me.txtMea4Value.Location = New System.Drawing.Point(150, 96)
        Me.txtMea4Value.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMea4Value.Name = "txtMea4Value"
        Me.txtMea4Value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMea4Value.Size = New System.Drawing.Size(194, 22)
        Me.txtMea4Value.TabIndex = 2
        Me.txtMea4Value.Text = ""
        '
        'txtSelectionM4
        '
        Me.txtSelectionM4.Location = New System.Drawing.Point(150, 20)
        Me.txtSelectionM4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSelectionM4.Name = "txtSelectionM4"
        Me.txtSelectionM4.ReadOnly = True
        Me.txtSelectionM4.Size = New System.Drawing.Size(194, 22)
        Me.txtSelectionM4.TabIndex = 348
        Me.txtSelectionM4.TabStop = False
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label268.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label268.Location = New System.Drawing.Point(16, 122)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(33, 17)
        Me.Label268.TabIndex = 328
        Me.Label268.Text = "Unit"
        '
        'lblmea4
        '
        Me.lblmea4.AutoSize = True
        Me.lblmea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmea4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblmea4.Location = New System.Drawing.Point(16, 98)
        Me.lblmea4.Name = "lblmea4"
        Me.lblmea4.Size = New System.Drawing.Size(74, 17)
        Me.lblmea4.TabIndex = 327
        Me.lblmea4.Text = "Live Value"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label270.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label270.Location = New System.Drawing.Point(16, 26)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(69, 17)
        Me.Label270.TabIndex = 326
        Me.Label270.Text = "Allocation"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label271.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label271.Location = New System.Drawing.Point(16, 74)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(77, 17)
        Me.Label271.TabIndex = 325
        Me.Label271.Text = "Hold Value"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label272.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label272.Location = New System.Drawing.Point(16, 50)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(43, 17)
        Me.Label272.TabIndex = 324
        Me.Label272.Text = "Mode"
        '
        'txtHoldTemp
        '
        Me.txtHoldTemp.Location = New System.Drawing.Point(150, 71)
        Me.txtHoldTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldTemp.Name = "txtHoldTemp"
        Me.txtHoldTemp.Size = New System.Drawing.Size(194, 22)
        Me.txtHoldTemp.TabIndex = 1
        Me.txtHoldTemp.Text = "0"
        '
        'cbxHoldTemp
        '
        Me.cbxHoldTemp.IntegralHeight = False
        Me.cbxHoldTemp.ItemHeight = 16
        Me.cbxHoldTemp.Items.AddRange(New Object() {"Live", "Hold"})
        Me.cbxHoldTemp.Location = New System.Drawing.Point(150, 45)
        Me.cbxHoldTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHoldTemp.Name = "cbxHoldTemp"
        Me.cbxHoldTemp.Size = New System.Drawing.Size(194, 24)
        Me.cbxHoldTemp.TabIndex = 0
        Me.cbxHoldTemp.Text = "Live"
        '
        'lblUnit4
        '
        Me.lblUnit4.AutoSize = True
        Me.lblUnit4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit4.Location = New System.Drawing.Point(147, 121)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit4.TabIndex = 347
        Me.lblUnit4.Text = "g/cc"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtMea3Value)
        Me.GroupBox3.Controls.Add(Me.txtSelectionM3)
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Controls.Add(Me.lblmea3)
        Me.GroupBox3.Controls.Add(Me.Label103)
        Me.GroupBox3.Controls.Add(Me.Label105)
        Me.GroupBox3.Controls.Add(Me.Label267)
        Me.GroupBox3.Controls.Add(Me.lblUnit3)
        Me.GroupBox3.Controls.Add(Me.txtHoldMass)
        Me.GroupBox3.Controls.Add(Me.cbxHoldMass)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 176)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(369, 160)
        Me.GroupBox3.TabIndex = 359
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Measurement #3"
        '
        'txtMea3Value
        '
        Me.txtMea3Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMea3Value.Enabled = False
        Me.txtMea3Value.ForeColor = System.Drawing.Color.Green
        Me.txtMea3Value.Location = New System.Drawing.Point(151, 96)
        Me.txtMea3Value.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMea3Value.Name = "txtMea3Value"
        Me.txtMea3Value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMea3Value.Size = New System.Drawing.Size(194, 22)
        Me.txtMea3Value.TabIndex = 2
        Me.txtMea3Value.Text = ""
        '
        'txtSelectionM3
        '
        Me.txtSelectionM3.Location = New System.Drawing.Point(151, 20)
        Me.txtSelectionM3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSelectionM3.Name = "txtSelectionM3"
        Me.txtSelectionM3.ReadOnly = True
        Me.txtSelectionM3.Size = New System.Drawing.Size(194, 22)
        Me.txtSelectionM3.TabIndex = 347
        Me.txtSelectionM3.TabStop = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(16, 122)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(33, 17)
        Me.Label101.TabIndex = 328
        Me.Label101.Text = "Unit"
        '
        'lblmea3
        '
        Me.lblmea3.AutoSize = True
        Me.lblmea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmea3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblmea3.Location = New System.Drawing.Point(16, 98)
        Me.lblmea3.Name = "lblmea3"
        Me.lblmea3.Size = New System.Drawing.Size(74, 17)
        Me.lblmea3.TabIndex = 327
        Me.lblmea3.Text = "Live Value"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(16, 26)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(69, 17)
        Me.Label103.TabIndex = 326
        Me.Label103.Text = "Allocation"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(16, 74)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(77, 17)
        Me.Label105.TabIndex = 325
        Me.Label105.Text = "Hold Value"
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label267.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label267.Location = New System.Drawing.Point(16, 50)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(43, 17)
        Me.Label267.TabIndex = 324
        Me.Label267.Text = "Mode"
        '
        'lblUnit3
        '
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit3.Location = New System.Drawing.Point(148, 121)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit3.TabIndex = 346
        Me.lblUnit3.Text = "g/cc"
        '
        'txtHoldMass
        '
        Me.txtHoldMass.Location = New System.Drawing.Point(151, 71)
        Me.txtHoldMass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldMass.Name = "txtHoldMass"
        Me.txtHoldMass.Size = New System.Drawing.Size(194, 22)
        Me.txtHoldMass.TabIndex = 1
        Me.txtHoldMass.Text = "0"
        '
        'cbxHoldMass
        '
        Me.cbxHoldMass.IntegralHeight = False
        Me.cbxHoldMass.ItemHeight = 16
        Me.cbxHoldMass.Items.AddRange(New Object() {"Live", "Hold"})
        Me.cbxHoldMass.Location = New System.Drawing.Point(151, 45)
        Me.cbxHoldMass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHoldMass.Name = "cbxHoldMass"
        Me.cbxHoldMass.Size = New System.Drawing.Size(194, 24)
        Me.cbxHoldMass.TabIndex = 0
        Me.cbxHoldMass.Text = "Live"
        '
        'btnRefreshData
        '
        Me.btnRefreshData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshData.Location = New System.Drawing.Point(492, 376)
        Me.btnRefreshData.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshData.Name = "btnRefreshData"
        Me.btnRefreshData.Size = New System.Drawing.Size(80, 22)
        Me.btnRefreshData.TabIndex = 1
        Me.btnRefreshData.Text = "&Refresh"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMea2Value)
        Me.GroupBox2.Controls.Add(Me.txtSelectionM2)
        Me.GroupBox2.Controls.Add(Me.Label144)
        Me.GroupBox2.Controls.Add(Me.lblmea2)
        Me.GroupBox2.Controls.Add(Me.Label262)
        Me.GroupBox2.Controls.Add(Me.Label265)
        Me.GroupBox2.Controls.Add(Me.Label266)
        Me.GroupBox2.Controls.Add(Me.lblUnit2)
        Me.GroupBox2.Controls.Add(Me.cbxHoldFlow)
        Me.GroupBox2.Controls.Add(Me.txtHoldFlow)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(377, 11)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(369, 160)
        Me.GroupBox2.TabIndex = 358
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Measurement #2"
        '
        'txtMea2Value
        '
        Me.txtMea2Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMea2Value.Enabled = False
        Me.txtMea2Value.ForeColor = System.Drawing.Color.Green
        Me.txtMea2Value.Location = New System.Drawing.Point(150, 101)
        Me.txtMea2Value.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMea2Value.Name = "txtMea2Value"
        Me.txtMea2Value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMea2Value.Size = New System.Drawing.Size(194, 22)
        Me.txtMea2Value.TabIndex = 2
        Me.txtMea2Value.Text = ""
        '
        'txtSelectionM2
        '
        Me.txtSelectionM2.Location = New System.Drawing.Point(150, 22)
        Me.txtSelectionM2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSelectionM2.Name = "txtSelectionM2"
        Me.txtSelectionM2.ReadOnly = True
        Me.txtSelectionM2.Size = New System.Drawing.Size(194, 22)
        Me.txtSelectionM2.TabIndex = 346
        Me.txtSelectionM2.TabStop = False
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(15, 124)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(33, 17)
        Me.Label144.TabIndex = 328
        Me.Label144.Text = "Unit"
        '
        'lblmea2
        '
        Me.lblmea2.AutoSize = True
        Me.lblmea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmea2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblmea2.Location = New System.Drawing.Point(15, 100)
        Me.lblmea2.Name = "lblmea2"
        Me.lblmea2.Size = New System.Drawing.Size(74, 17)
        Me.lblmea2.TabIndex = 327
        Me.lblmea2.Text = "Live Value"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label262.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label262.Location = New System.Drawing.Point(15, 28)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(69, 17)
        Me.Label262.TabIndex = 326
        Me.Label262.Text = "Allocation"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label265.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label265.Location = New System.Drawing.Point(15, 76)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(77, 17)
        Me.Label265.TabIndex = 325
        Me.Label265.Text = "Hold Value"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label266.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label266.Location = New System.Drawing.Point(15, 52)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(43, 17)
        Me.Label266.TabIndex = 324
        Me.Label266.Text = "Mode"
        '
        'lblUnit2
        '
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit2.Location = New System.Drawing.Point(147, 126)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit2.TabIndex = 345
        Me.lblUnit2.Text = "g/cc"
        '
        'cbxHoldFlow
        '
        Me.cbxHoldFlow.IntegralHeight = False
        Me.cbxHoldFlow.ItemHeight = 16
        Me.cbxHoldFlow.Items.AddRange(New Object() {"Live", "Hold"})
        Me.cbxHoldFlow.Location = New System.Drawing.Point(150, 48)
        Me.cbxHoldFlow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHoldFlow.Name = "cbxHoldFlow"
        Me.cbxHoldFlow.Size = New System.Drawing.Size(194, 24)
        Me.cbxHoldFlow.TabIndex = 0
        Me.cbxHoldFlow.Text = "Live"
        '
        'txtHoldFlow
        '
        Me.txtHoldFlow.Location = New System.Drawing.Point(150, 75)
        Me.txtHoldFlow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldFlow.Name = "txtHoldFlow"
        Me.txtHoldFlow.Size = New System.Drawing.Size(194, 22)
        Me.txtHoldFlow.TabIndex = 1
        Me.txtHoldFlow.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMea1Value)
        Me.GroupBox1.Controls.Add(Me.txtSelectionM1)
        Me.GroupBox1.Controls.Add(Me.Label264)
        Me.GroupBox1.Controls.Add(Me.lblmea1)
        Me.GroupBox1.Controls.Add(Me.Label143)
        Me.GroupBox1.Controls.Add(Me.Label125)
        Me.GroupBox1.Controls.Add(Me.Label126)
        Me.GroupBox1.Controls.Add(Me.lblUnit1)
        Me.GroupBox1.Controls.Add(Me.cbxHoldDensity)
        Me.GroupBox1.Controls.Add(Me.txtHoldDensity)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(369, 160)
        Me.GroupBox1.TabIndex = 357
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Measurement #1"
        '
        'txtMea1Value
        '
        Me.txtMea1Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMea1Value.Enabled = False
        Me.txtMea1Value.ForeColor = System.Drawing.Color.Green
        Me.txtMea1Value.Location = New System.Drawing.Point(151, 101)
        Me.txtMea1Value.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMea1Value.Name = "txtMea1Value"
        Me.txtMea1Value.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMea1Value.Size = New System.Drawing.Size(194, 22)
        Me.txtMea1Value.TabIndex = 2
        Me.txtMea1Value.Text = ""
        '
        'txtSelectionM1
        '
        Me.txtSelectionM1.Location = New System.Drawing.Point(151, 22)
        Me.txtSelectionM1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSelectionM1.Name = "txtSelectionM1"
        Me.txtSelectionM1.ReadOnly = True
        Me.txtSelectionM1.Size = New System.Drawing.Size(194, 22)
        Me.txtSelectionM1.TabIndex = 345
        Me.txtSelectionM1.TabStop = False
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label264.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label264.Location = New System.Drawing.Point(16, 124)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(33, 17)
        Me.Label264.TabIndex = 328
        Me.Label264.Text = "Unit"
        '
        'lblmea1
        '
        Me.lblmea1.AutoSize = True
        Me.lblmea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmea1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblmea1.Location = New System.Drawing.Point(16, 100)
        Me.lblmea1.Name = "lblmea1"
        Me.lblmea1.Size = New System.Drawing.Size(74, 17)
        Me.lblmea1.TabIndex = 327
        Me.lblmea1.Text = "Live Value"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(16, 28)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(69, 17)
        Me.Label143.TabIndex = 326
        Me.Label143.Text = "Allocation"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(16, 76)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(77, 17)
        Me.Label125.TabIndex = 325
        Me.Label125.Text = "Hold Value"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(16, 52)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(43, 17)
        Me.Label126.TabIndex = 324
        Me.Label126.Text = "Mode"
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit1.Location = New System.Drawing.Point(148, 126)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit1.TabIndex = 344
        Me.lblUnit1.Text = "g/cc"
        '
        'cbxHoldDensity
        '
        Me.cbxHoldDensity.IntegralHeight = False
        Me.cbxHoldDensity.ItemHeight = 16
        Me.cbxHoldDensity.Items.AddRange(New Object() {"Live", "Hold"})
        Me.cbxHoldDensity.Location = New System.Drawing.Point(151, 48)
        Me.cbxHoldDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHoldDensity.Name = "cbxHoldDensity"
        Me.cbxHoldDensity.Size = New System.Drawing.Size(194, 24)
        Me.cbxHoldDensity.TabIndex = 0
        Me.cbxHoldDensity.Text = "Live"
        '
        'txtHoldDensity
        '
        Me.txtHoldDensity.Location = New System.Drawing.Point(151, 75)
        Me.txtHoldDensity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldDensity.Name = "txtHoldDensity"
        Me.txtHoldDensity.Size = New System.Drawing.Size(194, 22)
        Me.txtHoldDensity.TabIndex = 1
        Me.txtHoldDensity.Text = "0"
        '
        'tpMeasurementData
        '
        Me.tpMeasurementData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpMeasurementData.Controls.Add(Me.GroupBox34)
        Me.tpMeasurementData.Controls.Add(Me.lblHVControl)
        Me.tpMeasurementData.Controls.Add(Me.chkAutoT)
        Me.tpMeasurementData.Controls.Add(Me.btnRefreshAction)
        Me.tpMeasurementData.Location = New System.Drawing.Point(4, 28)
        Me.tpMeasurementData.Margin = New System.Windows.Forms.Padding(4)
        Me.tpMeasurementData.Name = "tpMeasurementData"
        Me.tpMeasurementData.Size = New System.Drawing.Size(757, 428)
        Me.tpMeasurementData.TabIndex = 5
        Me.tpMeasurementData.Text = "Measurement Data  "
        Me.tpMeasurementData.ToolTipText = "Measurement Data"
        Me.tpMeasurementData.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label102)
        Me.GroupBox34.Controls.Add(Me.lblUnit4A)
        Me.GroupBox34.Controls.Add(Me.txtMea2ValueA)
        Me.GroupBox34.Controls.Add(Me.lblUnit3A)
        Me.GroupBox34.Controls.Add(Me.Label269)
        Me.GroupBox34.Controls.Add(Me.lblUnit2A)
        Me.GroupBox34.Controls.Add(Me.Label263)
        Me.GroupBox34.Controls.Add(Me.lblUnit1A)
        Me.GroupBox34.Controls.Add(Me.txtMea3ValueA)
        Me.GroupBox34.Controls.Add(Me.txtMea4ValueA)
        Me.GroupBox34.Controls.Add(Me.Label261)
        Me.GroupBox34.Controls.Add(Me.txtMea1ValueA)
        Me.GroupBox34.Location = New System.Drawing.Point(117, 53)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(531, 259)
        Me.GroupBox34.TabIndex = 372
        Me.GroupBox34.TabStop = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(46, 28)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(154, 17)
        Me.Label102.TabIndex = 365
        Me.Label102.Text = "Measurement #1 Value"
        '
        'lblUnit4A
        '
        Me.lblUnit4A.AutoSize = True
        Me.lblUnit4A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit4A.Location = New System.Drawing.Point(377, 220)
        Me.lblUnit4A.Name = "lblUnit4A"
        Me.lblUnit4A.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit4A.TabIndex = 371
        Me.lblUnit4A.Text = "g/cc"
        '
        'txtMea2ValueA
        '
        Me.txtMea2ValueA.Location = New System.Drawing.Point(216, 90)
        Me.txtMea2ValueA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMea2ValueA.Name = "txtMea2ValueA"
        Me.txtMea2ValueA.ReadOnly = True
        Me.txtMea2ValueA.Size = New System.Drawing.Size(153, 22)
        Me.txtMea2ValueA.TabIndex = 363
        Me.txtMea2ValueA.Text = "0"
        '
        'lblUnit3A
        '
        Me.lblUnit3A.AutoSize = True
        Me.lblUnit3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit3A.Location = New System.Drawing.Point(377, 156)
        Me.lblUnit3A.Name = "lblUnit3A"
        Me.lblUnit3A.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit3A.TabIndex = 370
        Me.lblUnit3A.Text = "g/cc"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label269.Location = New System.Drawing.Point(46, 217)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(154, 17)
        Me.Label269.TabIndex = 362
        Me.Label269.Text = "Measurement #4 Value"
        '
        'lblUnit2A
        '
        Me.lblUnit2A.AutoSize = True
        Me.lblUnit2A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit2A.Location = New System.Drawing.Point(377, 92)
        Me.lblUnit2A.Name = "lblUnit2A"
        Me.lblUnit2A.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit2A.TabIndex = 369
        Me.lblUnit2A.Text = "g/cc"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label263.Location = New System.Drawing.Point(46, 154)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(154, 17)
        Me.Label263.TabIndex = 361
        Me.Label263.Text = "Measurement #3 Value"
        '
        'lblUnit1A
        '
        Me.lblUnit1A.AutoSize = True
        Me.lblUnit1A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit1A.Location = New System.Drawing.Point(377, 28)
        Me.lblUnit1A.Name = "lblUnit1A"
        Me.lblUnit1A.Size = New System.Drawing.Size(34, 17)
        Me.lblUnit1A.TabIndex = 368
        Me.lblUnit1A.Text = "g/cc"
        '
        'txtMea3ValueA
        '
        Me.txtMea3ValueA.Location = New System.Drawing.Point(216, 155)
        Me.txtMea3ValueA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMea3ValueA.Name = "txtMea3ValueA"
        Me.txtMea3ValueA.ReadOnly = True
        Me.txtMea3ValueA.Size = New System.Drawing.Size(153, 22)
        Me.txtMea3ValueA.TabIndex = 364
        Me.txtMea3ValueA.Text = "0"
        '
        'txtMea4ValueA
        '
        Me.txtMea4ValueA.Location = New System.Drawing.Point(216, 220)
        Me.txtMea4ValueA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMea4ValueA.Name = "txtMea4ValueA"
        Me.txtMea4ValueA.ReadOnly = True
        Me.txtMea4ValueA.Size = New System.Drawing.Size(153, 22)
        Me.txtMea4ValueA.TabIndex = 366
        Me.txtMea4ValueA.Text = "0"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label261.Location = New System.Drawing.Point(46, 91)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(154, 17)
        Me.Label261.TabIndex = 360
        Me.Label261.Text = "Measurement #2 Value"
        '
        'txtMea1ValueA
        '
        Me.txtMea1ValueA.Location = New System.Drawing.Point(215, 25)
        Me.txtMea1ValueA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMea1ValueA.Name = "txtMea1ValueA"
        Me.txtMea1ValueA.ReadOnly = True
        Me.txtMea1ValueA.Size = New System.Drawing.Size(153, 22)
        Me.txtMea1ValueA.TabIndex = 367
        Me.txtMea1ValueA.Text = "0"
        '
        'lblHVControl
        '
        Me.lblHVControl.AutoSize = True
        Me.lblHVControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHVControl.ForeColor = System.Drawing.Color.Red
        Me.lblHVControl.Location = New System.Drawing.Point(240, 317)
        Me.lblHVControl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHVControl.Name = "lblHVControl"
        Me.lblHVControl.Size = New System.Drawing.Size(0, 20)
        Me.lblHVControl.TabIndex = 348
        Me.lblHVControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAutoT
        '
        Me.chkAutoT.AutoSize = True
        Me.chkAutoT.Checked = True
        Me.chkAutoT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoT.Location = New System.Drawing.Point(120, 317)
        Me.chkAutoT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAutoT.Name = "chkAutoT"
        Me.chkAutoT.Size = New System.Drawing.Size(113, 21)
        Me.chkAutoT.TabIndex = 343
        Me.chkAutoT.Text = "Auto Refresh"
        Me.chkAutoT.UseVisualStyleBackColor = True
        '
        'btnRefreshAction
        '
        Me.btnRefreshAction.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAction.Location = New System.Drawing.Point(568, 314)
        Me.btnRefreshAction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshAction.Name = "btnRefreshAction"
        Me.btnRefreshAction.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshAction.TabIndex = 9
        Me.btnRefreshAction.Text = "&Refresh"
        '
        'tpProcessAlarm
        '
        Me.tpProcessAlarm.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tpProcessAlarm.Controls.Add(Me.TabControl3)
        Me.tpProcessAlarm.Location = New System.Drawing.Point(4, 28)
        Me.tpProcessAlarm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpProcessAlarm.Name = "tpProcessAlarm"
        Me.tpProcessAlarm.Size = New System.Drawing.Size(757, 428)
        Me.tpProcessAlarm.TabIndex = 6
        Me.tpProcessAlarm.Text = "Process Alarm  "
        Me.tpProcessAlarm.ToolTipText = "Process Alarm"
        '
        'TabControl3
        '
        Me.TabControl3.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Location = New System.Drawing.Point(4, 4)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(752, 425)
        Me.TabControl3.TabIndex = 5
        Me.TabControl3.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Location = New System.Drawing.Point(4, 28)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Size = New System.Drawing.Size(744, 393)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Alm#1-#2"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.Label127)
        Me.GroupBox10.Controls.Add(Me.lblAlmUnit2)
        Me.GroupBox10.Controls.Add(Me.cbxSetup2)
        Me.GroupBox10.Controls.Add(Me.Label129)
        Me.GroupBox10.Controls.Add(Me.txtAlarmStatus2)
        Me.GroupBox10.Controls.Add(Me.Label131)
        Me.GroupBox10.Controls.Add(Me.Label135)
        Me.GroupBox10.Controls.Add(Me.Label138)
        Me.GroupBox10.Controls.Add(Me.txtClearPoint2)
        Me.GroupBox10.Controls.Add(Me.txtActionDelay2)
        Me.GroupBox10.Controls.Add(Me.cbxSourceID2)
        Me.GroupBox10.Controls.Add(Me.txtSetPoint2)
        Me.GroupBox10.Controls.Add(Me.Label140)
        Me.GroupBox10.Controls.Add(Me.cbxAction2)
        Me.GroupBox10.Controls.Add(Me.Label278)
        Me.GroupBox10.Controls.Add(Me.Label279)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox10.TabIndex = 364
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Alarm #2"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(5, 113)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(33, 17)
        Me.Label127.TabIndex = 364
        Me.Label127.Text = "Unit"
        '
        'lblAlmUnit2
        '
        Me.lblAlmUnit2.AutoSize = True
        Me.lblAlmUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlmUnit2.Location = New System.Drawing.Point(126, 111)
        Me.lblAlmUnit2.Name = "lblAlmUnit2"
        Me.lblAlmUnit2.Size = New System.Drawing.Size(31, 17)
        Me.lblAlmUnit2.TabIndex = 363
        Me.lblAlmUnit2.Text = "N/A"
        '
        'cbxSetup2
        '
        Me.cbxSetup2.ItemHeight = 16
        Me.cbxSetup2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup2.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup2.Name = "cbxSetup2"
        Me.cbxSetup2.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup2.TabIndex = 0
        Me.cbxSetup2.Text = "Disable"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(5, 26)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(45, 17)
        Me.Label129.TabIndex = 310
        Me.Label129.Text = "Setup"
        '
        'txtAlarmStatus2
        '
        Me.txtAlarmStatus2.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus2.Name = "txtAlarmStatus2"
        Me.txtAlarmStatus2.ReadOnly = True
        Me.txtAlarmStatus2.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus2.TabIndex = 303
        Me.txtAlarmStatus2.TabStop = False
        Me.txtAlarmStatus2.Text = "0"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(389, 110)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(88, 17)
        Me.Label131.TabIndex = 309
        Me.Label131.Text = "Alarm Status"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(389, 29)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(111, 17)
        Me.Label135.TabIndex = 304
        Me.Label135.Text = "Measurement ID"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(389, 56)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(125, 17)
        Me.Label138.TabIndex = 305
        Me.Label138.Text = "Action Delay (Sec)"
        '
        'txtClearPoint2
        '
        Me.txtClearPoint2.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint2.Name = "txtClearPoint2"
        Me.txtClearPoint2.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint2.TabIndex = 5
        Me.txtClearPoint2.Text = "0"
        '
        'txtActionDelay2
        '
        Me.txtActionDelay2.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay2.Name = "txtActionDelay2"
        Me.txtActionDelay2.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay2.TabIndex = 3
        Me.txtActionDelay2.Text = "0"
        '
        'cbxSourceID2
        '
        Me.cbxSourceID2.ItemHeight = 16
        Me.cbxSourceID2.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID2.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID2.Name = "cbxSourceID2"
        Me.cbxSourceID2.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID2.TabIndex = 1
        Me.cbxSourceID2.Text = "None"
        '
        'txtSetPoint2
        '
        Me.txtSetPoint2.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint2.Name = "txtSetPoint2"
        Me.txtSetPoint2.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint2.TabIndex = 4
        Me.txtSetPoint2.Text = "0"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(5, 84)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(65, 17)
        Me.Label140.TabIndex = 306
        Me.Label140.Text = "Set Point"
        '
        'cbxAction2
        '
        Me.cbxAction2.ItemHeight = 16
        Me.cbxAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction2.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction2.Name = "cbxAction2"
        Me.cbxAction2.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction2.TabIndex = 2
        Me.cbxAction2.Text = "Do Nothing"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label278.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label278.Location = New System.Drawing.Point(5, 55)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(47, 17)
    End Sub

End Class
