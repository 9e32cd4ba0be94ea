Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        cbxSourceID7.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID7.Location = New System.Drawing.Point(308, 18)
        Me.cbxSourceID7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID7.Name = "cbxSourceID7"
        Me.cbxSourceID7.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID7.TabIndex = 0
        Me.cbxSourceID7.Text = "None"
        '
        'Label85
        '
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(4, 431)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(195, 34)
        Me.Label85.TabIndex = 355
        Me.Label85.Text = "#8 Set Point"
        '
        'cbxSourceID8
        '
        Me.cbxSourceID8.ItemHeight = 20
        Me.cbxSourceID8.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID8.Location = New System.Drawing.Point(309, 291)
        Me.cbxSourceID8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID8.Name = "cbxSourceID8"
        Me.cbxSourceID8.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID8.TabIndex = 8
        Me.cbxSourceID8.Text = "None"
        '
        'txtActionDelay8
        '
        Me.txtActionDelay8.Location = New System.Drawing.Point(308, 365)
        Me.txtActionDelay8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay8.Name = "txtActionDelay8"
        Me.txtActionDelay8.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay8.TabIndex = 10
        Me.txtActionDelay8.Text = "0"
        Me.txtActionDelay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint8
        '
        Me.txtSetPoint8.Location = New System.Drawing.Point(306, 434)
        Me.txtSetPoint8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint8.Name = "txtSetPoint8"
        Me.txtSetPoint8.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint8.TabIndex = 12
        Me.txtSetPoint8.Text = "0"
        Me.txtSetPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay7
        '
        Me.txtActionDelay7.Location = New System.Drawing.Point(309, 91)
        Me.txtActionDelay7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay7.Name = "txtActionDelay7"
        Me.txtActionDelay7.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay7.TabIndex = 2
        Me.txtActionDelay7.Text = "0"
        Me.txtActionDelay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(6, 118)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(194, 35)
        Me.Label86.TabIndex = 345
        Me.Label86.Text = "#7 MSG Number"
        '
        'Label87
        '
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(3, 392)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(196, 35)
        Me.Label87.TabIndex = 361
        Me.Label87.Text = "#8 MSG Number"
        '
        'cbxMSG8
        '
        Me.cbxMSG8.ItemHeight = 20
        Me.cbxMSG8.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG8.Location = New System.Drawing.Point(306, 395)
        Me.cbxMSG8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG8.Name = "cbxMSG8"
        Me.cbxMSG8.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG8.TabIndex = 11
        Me.cbxMSG8.Text = "None"
        '
        'cbxMSG7
        '
        Me.cbxMSG7.ItemHeight = 20
        Me.cbxMSG7.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG7.Location = New System.Drawing.Point(309, 122)
        Me.cbxMSG7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG7.Name = "cbxMSG7"
        Me.cbxMSG7.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG7.TabIndex = 3
        Me.cbxMSG7.Text = "None"
        '
        'Label88
        '
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(6, 85)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(195, 34)
        Me.Label88.TabIndex = 339
        Me.Label88.Text = "#7 Action Delay(Sec)"
        '
        'Label89
        '
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(4, 358)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(195, 34)
        Me.Label89.TabIndex = 354
        Me.Label89.Text = "#8 Action Delay(Sec)"
        '
        'TabPage10
        '
        Me.TabPage10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage10.Controls.Add(Me.lblUnit10)
        Me.TabPage10.Controls.Add(Me.lblUnit9)
        Me.TabPage10.Controls.Add(Me.txtAlarmStatus10)
        Me.TabPage10.Controls.Add(Me.Label122)
        Me.TabPage10.Controls.Add(Me.txtAlarmStatus9)
        Me.TabPage10.Controls.Add(Me.Label121)
        Me.TabPage10.Controls.Add(Me.Label90)
        Me.TabPage10.Controls.Add(Me.Label91)
        Me.TabPage10.Controls.Add(Me.Label92)
        Me.TabPage10.Controls.Add(Me.Label93)
        Me.TabPage10.Controls.Add(Me.Label94)
        Me.TabPage10.Controls.Add(Me.txtClearPoint9)
        Me.TabPage10.Controls.Add(Me.txtClearPoint10)
        Me.TabPage10.Controls.Add(Me.Label96)
        Me.TabPage10.Controls.Add(Me.cbxAction9)
        Me.TabPage10.Controls.Add(Me.txtHoldValue9)
        Me.TabPage10.Controls.Add(Me.Label97)
        Me.TabPage10.Controls.Add(Me.txtSetPoint9)
        Me.TabPage10.Controls.Add(Me.Label98)
        Me.TabPage10.Controls.Add(Me.Label99)
        Me.TabPage10.Controls.Add(Me.txtHoldValue10)
        Me.TabPage10.Controls.Add(Me.cbxAction10)
        Me.TabPage10.Controls.Add(Me.cbxSourceID9)
        Me.TabPage10.Controls.Add(Me.Label100)
        Me.TabPage10.Controls.Add(Me.cbxSourceID10)
        Me.TabPage10.Controls.Add(Me.txtActionDelay10)
        Me.TabPage10.Controls.Add(Me.txtSetPoint10)
        Me.TabPage10.Controls.Add(Me.txtActionDelay9)
        Me.TabPage10.Controls.Add(Me.Label101)
        Me.TabPage10.Controls.Add(Me.Label102)
        Me.TabPage10.Controls.Add(Me.cbxMSG10)
        Me.TabPage10.Controls.Add(Me.cbxMSG9)
        Me.TabPage10.Controls.Add(Me.Label103)
        Me.TabPage10.Controls.Add(Me.Label104)
        Me.TabPage10.Location = New System.Drawing.Point(4, 32)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(894, 573)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "Alm#9-#10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'lblUnit10
        '
        Me.lblUnit10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit10.Location = New System.Drawing.Point(406, 432)
        Me.lblUnit10.Name = "lblUnit10"
        Me.lblUnit10.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit10.TabIndex = 3101
        Me.lblUnit10.Text = " "
        '
        'lblUnit9
        '
        Me.lblUnit9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit9.Location = New System.Drawing.Point(408, 152)
        Me.lblUnit9.Name = "lblUnit9"
        Me.lblUnit9.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit9.TabIndex = 3100
        Me.lblUnit9.Text = " "
        '
        'txtAlarmStatus10
        '
        Me.txtAlarmStatus10.Location = New System.Drawing.Point(304, 534)
        Me.txtAlarmStatus10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus10.Name = "txtAlarmStatus10"
        Me.txtAlarmStatus10.ReadOnly = True
        Me.txtAlarmStatus10.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus10.TabIndex = 15
        Me.txtAlarmStatus10.Text = "0"
        Me.txtAlarmStatus10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(0, 532)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(195, 34)
        Me.Label122.TabIndex = 3099
        Me.Label122.Text = "#10 Alarm Status"
        '
        'txtAlarmStatus9
        '
        Me.txtAlarmStatus9.Location = New System.Drawing.Point(306, 249)
        Me.txtAlarmStatus9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus9.Name = "txtAlarmStatus9"
        Me.txtAlarmStatus9.ReadOnly = True
        Me.txtAlarmStatus9.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus9.TabIndex = 7
        Me.txtAlarmStatus9.Text = "0"
        Me.txtAlarmStatus9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(4, 254)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(195, 34)
        Me.Label121.TabIndex = 3097
        Me.Label121.Text = "#9 Alarm Status"
        '
        'Label90
        '
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(4, 498)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(195, 34)
        Me.Label90.TabIndex = 3094
        Me.Label90.Text = "#10 Clear Point"
        '
        'Label91
        '
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(4, 152)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(195, 34)
        Me.Label91.TabIndex = 3074
        Me.Label91.Text = "#9 Set Point"
        '
        'Label92
        '
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(4, 322)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(134, 35)
        Me.Label92.TabIndex = 3095
        Me.Label92.Text = "#10 Action"
        '
        'Label93
        '
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(6, 220)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(195, 34)
        Me.Label93.TabIndex = 3082
        Me.Label93.Text = "#9 Clear Point"
        '
        'Label94
        '
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(4, 14)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(135, 34)
        Me.Label94.TabIndex = 3069
        Me.Label94.Text = "#9 Source ID"
        '
        'txtClearPoint9
        '
        Me.txtClearPoint9.Location = New System.Drawing.Point(306, 215)
        Me.txtClearPoint9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint9.Name = "txtClearPoint9"
        Me.txtClearPoint9.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint9.TabIndex = 6
        Me.txtClearPoint9.Text = "0"
        Me.txtClearPoint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint10
        '
        Me.txtClearPoint10.Location = New System.Drawing.Point(304, 500)
        Me.txtClearPoint10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint10.Name = "txtClearPoint10"
        Me.txtClearPoint10.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint10.TabIndex = 14
        Me.txtClearPoint10.Text = "0"
        Me.txtClearPoint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(6, 186)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(292, 34)
        Me.Label96.TabIndex = 3078
        Me.Label96.Text = "#9 Current Output EU Hold Value "
        '
        'cbxAction9
        '
        Me.cbxAction9.ItemHeight = 20
        Me.cbxAction9.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction9.Location = New System.Drawing.Point(308, 54)
        Me.cbxAction9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction9.Name = "cbxAction9"
        Me.cbxAction9.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction9.TabIndex = 1
        Me.cbxAction9.Text = "Do nothing"
        '
        'txtHoldValue9
        '
        Me.txtHoldValue9.Location = New System.Drawing.Point(306, 182)
        Me.txtHoldValue9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue9.Name = "txtHoldValue9"
        Me.txtHoldValue9.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue9.TabIndex = 5
        Me.txtHoldValue9.Text = "0"
        Me.txtHoldValue9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(3, 462)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(296, 34)
        Me.Label97.TabIndex = 3091
        Me.Label97.Text = "#10 Current Output EU Hold Value "
        '
        'txtSetPoint9
        '
        Me.txtSetPoint9.Location = New System.Drawing.Point(306, 152)
        Me.txtSetPoint9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint9.Name = "txtSetPoint9"
        Me.txtSetPoint9.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint9.TabIndex = 4
        Me.txtSetPoint9.Text = "0"
        Me.txtSetPoint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(3, 288)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(135, 34)
        Me.Label98.TabIndex = 3083
        Me.Label98.Text = "#10 Source ID"
        '
        'Label99
        '
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(6, 48)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(134, 35)
        Me.Label99.TabIndex = 3079
        Me.Label99.Text = "#9 Action"
        '
        'txtHoldValue10
        '
        Me.txtHoldValue10.Location = New System.Drawing.Point(304, 466)
        Me.txtHoldValue10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue10.Name = "txtHoldValue10"
        Me.txtHoldValue10.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue10.TabIndex = 13
        Me.txtHoldValue10.Text = "0"
        Me.txtHoldValue10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction10
        '
        Me.cbxAction10.ItemHeight = 20
        Me.cbxAction10.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction10.Location = New System.Drawing.Point(304, 328)
        Me.cbxAction10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction10.Name = "cbxAction10"
        Me.cbxAction10.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction10.TabIndex = 9
        Me.cbxAction10.Text = "Do nothing"
        '
        'cbxSourceID9
        '
        Me.cbxSourceID9.ItemHeight = 20
        Me.cbxSourceID9.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID9.Location = New System.Drawing.Point(308, 14)
        Me.cbxSourceID9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID9.Name = "cbxSourceID9"
        Me.cbxSourceID9.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID9.TabIndex = 0
        Me.cbxSourceID9.Text = "None"
        '
        'Label100
        '
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(4, 429)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(195, 34)
        Me.Label100.TabIndex = 3087
        Me.Label100.Text = "#10 Set Point"
        '
        'cbxSourceID10
        '
        Me.cbxSourceID10.ItemHeight = 20
        Me.cbxSourceID10.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID10.Location = New System.Drawing.Point(304, 289)
        Me.cbxSourceID10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID10.Name = "cbxSourceID10"
        Me.cbxSourceID10.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID10.TabIndex = 8
        Me.cbxSourceID10.Text = "None"
        '
        'txtActionDelay10
        '
        Me.txtActionDelay10.Location = New System.Drawing.Point(306, 362)
        Me.txtActionDelay10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay10.Name = "txtActionDelay10"
        Me.txtActionDelay10.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay10.TabIndex = 10
        Me.txtActionDelay10.Text = "0"
        Me.txtActionDelay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint10
        '
        Me.txtSetPoint10.Location = New System.Drawing.Point(304, 432)
        Me.txtSetPoint10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint10.Name = "txtSetPoint10"
        Me.txtSetPoint10.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint10.TabIndex = 12
        Me.txtSetPoint10.Text = "0"
        Me.txtSetPoint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay9
        '
        Me.txtActionDelay9.Location = New System.Drawing.Point(306, 89)
        Me.txtActionDelay9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay9.Name = "txtActionDelay9"
        Me.txtActionDelay9.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay9.TabIndex = 2
        Me.txtActionDelay9.Text = "0"
        Me.txtActionDelay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(6, 118)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(194, 35)
        Me.Label101.TabIndex = 3077
        Me.Label101.Text = "#9 MSG Number"
        '
        'Label102
        '
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(3, 394)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(196, 35)
        Me.Label102.TabIndex = 3093
        Me.Label102.Text = "#10 MSG Number"
        '
        'cbxMSG10
        '
        Me.cbxMSG10.ItemHeight = 20
        Me.cbxMSG10.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG10.Location = New System.Drawing.Point(304, 398)
        Me.cbxMSG10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG10.Name = "cbxMSG10"
        Me.cbxMSG10.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG10.TabIndex = 11
        Me.cbxMSG10.Text = "None"
        '
        'cbxMSG9
        '
        Me.cbxMSG9.ItemHeight = 20
        Me.cbxMSG9.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG9.Location = New System.Drawing.Point(308, 120)
        Me.cbxMSG9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG9.Name = "cbxMSG9"
        Me.cbxMSG9.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG9.TabIndex = 3
        Me.cbxMSG9.Text = "None"
        '
        'Label103
        '
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(4, 82)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(195, 34)
        Me.Label103.TabIndex = 3071
        Me.Label103.Text = "#9 Action Delay(Sec)"
        '
        'Label104
        '
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(4, 358)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(195, 34)
        Me.Label104.TabIndex = 3086
        Me.Label104.Text = "#10 Action Delay(Sec)"
        '
        'TabPage11
        '
        Me.TabPage11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage11.Controls.Add(Me.lblUnit12)
        Me.TabPage11.Controls.Add(Me.lblUnit11)
        Me.TabPage11.Controls.Add(Me.txtAlarmStatus12)
        Me.TabPage11.Controls.Add(Me.Label124)
        Me.TabPage11.Controls.Add(Me.txtAlarmStatus11)
        Me.TabPage11.Controls.Add(Me.Label123)
        Me.TabPage11.Controls.Add(Me.Label105)
        Me.TabPage11.Controls.Add(Me.Label106)
        Me.TabPage11.Controls.Add(Me.Label107)
        Me.TabPage11.Controls.Add(Me.Label108)
        Me.TabPage11.Controls.Add(Me.Label109)
        Me.TabPage11.Controls.Add(Me.txtClearPoint11)
        Me.TabPage11.Controls.Add(Me.txtClearPoint12)
        Me.TabPage11.Controls.Add(Me.Label110)
        Me.TabPage11.Controls.Add(Me.cbxAction11)
        Me.TabPage11.Controls.Add(Me.txtHoldValue11)
        Me.TabPage11.Controls.Add(Me.Label111)
        Me.TabPage11.Controls.Add(Me.txtSetPoint11)
        Me.TabPage11.Controls.Add(Me.Label112)
        Me.TabPage11.Controls.Add(Me.Label125)
        Me.TabPage11.Controls.Add(Me.txtHoldValue12)
        Me.TabPage11.Controls.Add(Me.cbxAction12)
        Me.TabPage11.Controls.Add(Me.cbxSourceID11)
        Me.TabPage11.Controls.Add(Me.Label126)
        Me.TabPage11.Controls.Add(Me.cbxSourceID12)
        Me.TabPage11.Controls.Add(Me.txtActionDelay12)
        Me.TabPage11.Controls.Add(Me.txtSetPoint12)
        Me.TabPage11.Controls.Add(Me.txtActionDelay11)
        Me.TabPage11.Controls.Add(Me.Label127)
        Me.TabPage11.Controls.Add(Me.Label128)
        Me.TabPage11.Controls.Add(Me.cbxMSG12)
        Me.TabPage11.Controls.Add(Me.cbxMSG11)
        Me.TabPage11.Controls.Add(Me.Label129)
        Me.TabPage11.Controls.Add(Me.Label130)
        Me.TabPage11.Location = New System.Drawing.Point(4, 32)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(894, 573)
        Me.TabPage11.TabIndex = 5
        Me.TabPage11.Text = "Alm#11-#12"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'lblUnit12
        '
        Me.lblUnit12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit12.Location = New System.Drawing.Point(410, 434)
        Me.lblUnit12.Name = "lblUnit12"
        Me.lblUnit12.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit12.TabIndex = 3101
        Me.lblUnit12.Text = " "
        '
        'lblUnit11
        '
        Me.lblUnit11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit11.Location = New System.Drawing.Point(410, 152)
        Me.lblUnit11.Name = "lblUnit11"
        Me.lblUnit11.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit11.TabIndex = 3100
        Me.lblUnit11.Text = " "
        '
        'txtAlarmStatus12
        '
        Me.txtAlarmStatus12.Location = New System.Drawing.Point(306, 528)
        Me.txtAlarmStatus12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus12.Name = "txtAlarmStatus12"
        Me.txtAlarmStatus12.ReadOnly = True
        Me.txtAlarmStatus12.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus12.TabIndex = 15
        Me.txtAlarmStatus12.Text = "0"
        Me.txtAlarmStatus12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label124
        '
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(6, 532)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(195, 34)
        Me.Label124.TabIndex = 3099
        Me.Label124.Text = "#12 Alarm Status"
        '
        'txtAlarmStatus11
        '
        Me.txtAlarmStatus11.Location = New System.Drawing.Point(306, 258)
        Me.txtAlarmStatus11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus11.Name = "txtAlarmStatus11"
        Me.txtAlarmStatus11.ReadOnly = True
        Me.txtAlarmStatus11.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus11.TabIndex = 7
        Me.txtAlarmStatus11.Text = "0"
        Me.txtAlarmStatus11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(3, 262)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(195, 34)
        Me.Label123.TabIndex = 3097
        Me.Label123.Text = "#11 Alarm Status"
        '
        'Label105
        '
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(6, 502)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(195, 34)
        Me.Label105.TabIndex = 3094
        Me.Label105.Text = "#12 Clear Point"
        '
        'Label106
        '
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(4, 152)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(195, 34)
        Me.Label106.TabIndex = 3074
        Me.Label106.Text = "#11 Set Point"
        '
        'Label107
        '
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(4, 328)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(134, 35)
        Me.Label107.TabIndex = 3095
        Me.Label107.Text = "#12 Action"
        '
        'Label108
        '
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(6, 225)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(195, 34)
        Me.Label108.TabIndex = 3082
        Me.Label108.Text = "#11 Clear Point"
        '
        'Label109
        '
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(4, 14)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(135, 34)
        Me.Label109.TabIndex = 3069
        Me.Label109.Text = "#11 Source ID"
        '
        'txtClearPoint11
        '
        Me.txtClearPoint11.Location = New System.Drawing.Point(308, 220)
        Me.txtClearPoint11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint11.Name = "txtClearPoint11"
        Me.txtClearPoint11.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint11.TabIndex = 6
        Me.txtClearPoint11.Text = "0"
        Me.txtClearPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint12
        '
        Me.txtClearPoint12.Location = New System.Drawing.Point(308, 498)
        Me.txtClearPoint12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint12.Name = "txtClearPoint12"
        Me.txtClearPoint12.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint12.TabIndex = 14
        Me.txtClearPoint12.Text = "0"
        Me.txtClearPoint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(6, 191)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(296, 34)
        Me.Label110.TabIndex = 3078
        Me.Label110.Text = "#11 Current Output EU Hold Value "
        '
        'cbxAction11
        '
        Me.cbxAction11.ItemHeight = 20
        Me.cbxAction11.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction11.Location = New System.Drawing.Point(306, 51)
        Me.cbxAction11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction11.Name = "cbxAction11"
        Me.cbxAction11.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction11.TabIndex = 1
        Me.cbxAction11.Text = "Do nothing"
        '
        'txtHoldValue11
        '
        Me.txtHoldValue11.Location = New System.Drawing.Point(308, 186)
        Me.txtHoldValue11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue11.Name = "txtHoldValue11"
        Me.txtHoldValue11.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue11.TabIndex = 5
        Me.txtHoldValue11.Text = "0"
        Me.txtHoldValue11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(6, 468)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(296, 34)
        Me.Label111.TabIndex = 3091
        Me.Label111.Text = "#12 Current Output EU Hold Value "
        '
        'txtSetPoint11
        '
        Me.txtSetPoint11.Location = New System.Drawing.Point(308, 152)
        Me.txtSetPoint11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint11.Name = "txtSetPoint11"
        Me.txtSetPoint11.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint11.TabIndex = 4
        Me.txtSetPoint11.Text = "0"
        Me.txtSetPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label112
        '
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(6, 295)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(135, 34)
        Me.Label112.TabIndex = 3083
        Me.Label112.Text = "#12 Source ID"
        '
        'Label125
        '
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(4, 48)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(134, 35)
        Me.Label125.TabIndex = 3079
        Me.Label125.Text = "#11 Action"
        '
        'txtHoldValue12
        '
        Me.txtHoldValue12.Location = New System.Drawing.Point(308, 462)
        Me.txtHoldValue12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue12.Name = "txtHoldValue12"
        Me.txtHoldValue12.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue12.TabIndex = 13
        Me.txtHoldValue12.Text = "0"
        Me.txtHoldValue12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction12
        '
        Me.cbxAction12.ItemHeight = 20
        Me.cbxAction12.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction12.Location = New System.Drawing.Point(308, 328)
        Me.cbxAction12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction12.Name = "cbxAction12"
        Me.cbxAction12.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction12.TabIndex = 9
        Me.cbxAction12.Text = "Do nothing"
        '
        'cbxSourceID11
        '
        Me.cbxSourceID11.ItemHeight = 20
        Me.cbxSourceID11.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID11.Location = New System.Drawing.Point(308, 15)
        Me.cbxSourceID11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID11.Name = "cbxSourceID11"
        Me.cbxSourceID11.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID11.TabIndex = 0
        Me.cbxSourceID11.Text = "None"
        '
        'Label126
        '
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(6, 429)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(195, 34)
        Me.Label126.TabIndex = 3087
        Me.Label126.Text = "#12 Set Point"
        '
        'cbxSourceID12
        '
        Me.cbxSourceID12.ItemHeight = 20
        Me.cbxSourceID12.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID12.Location = New System.Drawing.Point(308, 289)
        Me.cbxSourceID12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID12.Name = "cbxSourceID12"
        Me.cbxSourceID12.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID12.TabIndex = 8
        Me.cbxSourceID12.Text = "None"
        '
        'txtActionDelay12
        '
        Me.txtActionDelay12.Location = New System.Drawing.Point(308, 360)
        Me.txtActionDelay12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay12.Name = "txtActionDelay12"
        Me.txtActionDelay12.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay12.TabIndex = 10
        Me.txtActionDelay12.Text = "0"
        Me.txtActionDelay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint12
        '
        Me.txtSetPoint12.Location = New System.Drawing.Point(308, 429)
        Me.txtSetPoint12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint12.Name = "txtSetPoint12"
        Me.txtSetPoint12.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint12.TabIndex = 12
        Me.txtSetPoint12.Text = "0"
        Me.txtSetPoint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay11
        '
        Me.txtActionDelay11.Location = New System.Drawing.Point(309, 89)
        Me.txtActionDelay11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay11.Name = "txtActionDelay11"
        Me.txtActionDelay11.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay11.TabIndex = 2
        Me.txtActionDelay11.Text = "0"
        Me.txtActionDelay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label127
        '
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(6, 118)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(228, 35)
        Me.Label127.TabIndex = 3077
        Me.Label127.Text = "#11 MSG Number"
        '
        'Label128
        '
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(3, 394)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(226, 35)
        Me.Label128.TabIndex = 3093
        Me.Label128.Text = "#12 MSG Number"
        '
        'cbxMSG12
        '
        Me.cbxMSG12.ItemHeight = 20
        Me.cbxMSG12.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG12.Location = New System.Drawing.Point(308, 394)
        Me.cbxMSG12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG12.Name = "cbxMSG12"
        Me.cbxMSG12.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG12.TabIndex = 11
        Me.cbxMSG12.Text = "None"
        '
        'cbxMSG11
        '
        Me.cbxMSG11.ItemHeight = 20
        Me.cbxMSG11.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG11.Location = New System.Drawing.Point(309, 120)
        Me.cbxMSG11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG11.Name = "cbxMSG11"
        Me.cbxMSG11.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG11.TabIndex = 3
        Me.cbxMSG11.Text = "None"
        '
        'Label129
        '
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(6, 82)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(195, 34)
        Me.Label129.TabIndex = 3071
        Me.Label129.Text = "#11 Action Delay(Sec)"
        '
        'Label130
        '
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(3, 362)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(195, 34)
        Me.Label130.TabIndex = 3086
        Me.Label130.Text = "#12 Action Delay(Sec)"
        '
        'TabPage12
        '
        Me.TabPage12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage12.Controls.Add(Me.lblUnit14)
        Me.TabPage12.Controls.Add(Me.lblUnit13)
        Me.TabPage12.Controls.Add(Me.txtAlarmStatus14)
        Me.TabPage12.Controls.Add(Me.Label131)
        Me.TabPage12.Controls.Add(Me.txtAlarmStatus13)
        Me.TabPage12.Controls.Add(Me.Label132)
        Me.TabPage12.Controls.Add(Me.Label133)
        Me.TabPage12.Controls.Add(Me.Label134)
        Me.TabPage12.Controls.Add(Me.Label135)
        Me.TabPage12.Controls.Add(Me.Label136)
        Me.TabPage12.Controls.Add(Me.Label137)
        Me.TabPage12.Controls.Add(Me.txtClearPoint13)
        Me.TabPage12.Controls.Add(Me.txtClearPoint14)
        Me.TabPage12.Controls.Add(Me.Label138)
        Me.TabPage12.Controls.Add(Me.cbxAction13)
        Me.TabPage12.Controls.Add(Me.txtHoldValue13)
        Me.TabPage12.Controls.Add(Me.Label139)
        Me.TabPage12.Controls.Add(Me.txtSetPoint13)
        Me.TabPage12.Controls.Add(Me.Label140)
        Me.TabPage12.Controls.Add(Me.Label141)
        Me.TabPage12.Controls.Add(Me.txtHoldValue14)
        Me.TabPage12.Controls.Add(Me.cbxAction14)
        Me.TabPage12.Controls.Add(Me.cbxSourceID13)
        Me.TabPage12.Controls.Add(Me.Label142)
        Me.TabPage12.Controls.Add(Me.cbxSourceID14)
        Me.TabPage12.Controls.Add(Me.txtActionDelay14)
        Me.TabPage12.Controls.Add(Me.txtSetPoint14)
        Me.TabPage12.Controls.Add(Me.txtActionDelay13)
        Me.TabPage12.Controls.Add(Me.Label143)
        Me.TabPage12.Controls.Add(Me.Label144)
        Me.TabPage12.Controls.Add(Me.cbxMSG14)
        Me.TabPage12.Controls.Add(Me.cbxMSG13)
        Me.TabPage12.Controls.Add(Me.Label145)
        Me.TabPage12.Controls.Add(Me.Label146)
        Me.TabPage12.Location = New System.Drawing.Point(4, 32)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(894, 573)
        Me.TabPage12.TabIndex = 6
        Me.TabPage12.Text = "Alm#13-#14"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'lblUnit14
        '
        Me.lblUnit14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit14.Location = New System.Drawing.Point(408, 422)
        Me.lblUnit14.Name = "lblUnit14"
        Me.lblUnit14.Size = New System.Drawing.Size(222, 32)
        Me.lblUnit14.TabIndex = 3101
        Me.lblUnit14.Text = " "
        '
        'lblUnit13
        '
        Me.lblUnit13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit13.Location = New System.Drawing.Point(406, 142)
        Me.lblUnit13.Name = "lblUnit13"
        Me.lblUnit13.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit13.TabIndex = 3100
        Me.lblUnit13.Text = " "
        '
        'txtAlarmStatus14
        '
        Me.txtAlarmStatus14.Location = New System.Drawing.Point(304, 522)
        Me.txtAlarmStatus14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus14.Name = "txtAlarmStatus14"
        Me.txtAlarmStatus14.ReadOnly = True
        Me.txtAlarmStatus14.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus14.TabIndex = 15
        Me.txtAlarmStatus14.Text = "0"
        Me.txtAlarmStatus14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label131
        '
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(4, 529)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(195, 34)
        Me.Label131.TabIndex = 3099
        Me.Label131.Text = "#14 Alarm Status"
        '
        'txtAlarmStatus13
        '
        Me.txtAlarmStatus13.Location = New System.Drawing.Point(304, 242)
        Me.txtAlarmStatus13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus13.Name = "txtAlarmStatus13"
        Me.txtAlarmStatus13.ReadOnly = True
        Me.txtAlarmStatus13.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus13.TabIndex = 7
        Me.txtAlarmStatus13.Text = "0"
        Me.txtAlarmStatus13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(6, 242)
    End Sub
End Class
