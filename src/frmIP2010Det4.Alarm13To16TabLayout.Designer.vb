Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label132
        '
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(195, 34)
        Me.Label132.TabIndex = 3097
        Me.Label132.Text = "#13 Alarm Status"
        '
        'Label133
        '
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(4, 495)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(195, 34)
        Me.Label133.TabIndex = 3094
        Me.Label133.Text = "#14 Clear Point"
        '
        'Label134
        '
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(3, 142)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(195, 34)
        Me.Label134.TabIndex = 3074
        Me.Label134.Text = "#13 Set Point"
        '
        'Label135
        '
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(6, 311)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(134, 35)
        Me.Label135.TabIndex = 3095
        Me.Label135.Text = "#14 Action"
        '
        'Label136
        '
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(4, 209)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(195, 34)
        Me.Label136.TabIndex = 3082
        Me.Label136.Text = "#13 Clear Point"
        '
        'Label137
        '
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(2, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(135, 34)
        Me.Label137.TabIndex = 3069
        Me.Label137.Text = "#13 Source ID"
        '
        'txtClearPoint13
        '
        Me.txtClearPoint13.Location = New System.Drawing.Point(304, 209)
        Me.txtClearPoint13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint13.Name = "txtClearPoint13"
        Me.txtClearPoint13.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint13.TabIndex = 6
        Me.txtClearPoint13.Text = "0"
        Me.txtClearPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint14
        '
        Me.txtClearPoint14.Location = New System.Drawing.Point(306, 491)
        Me.txtClearPoint14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint14.Name = "txtClearPoint14"
        Me.txtClearPoint14.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint14.TabIndex = 14
        Me.txtClearPoint14.Text = "0"
        Me.txtClearPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label138
        '
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(3, 174)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(296, 34)
        Me.Label138.TabIndex = 3078
        Me.Label138.Text = "#13 Current Output EU Hold Value "
        '
        'cbxAction13
        '
        Me.cbxAction13.ItemHeight = 20
        Me.cbxAction13.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction13.Location = New System.Drawing.Point(309, 38)
        Me.cbxAction13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction13.Name = "cbxAction13"
        Me.cbxAction13.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction13.TabIndex = 1
        Me.cbxAction13.Text = "Do nothing"
        '
        'txtHoldValue13
        '
        Me.txtHoldValue13.Location = New System.Drawing.Point(304, 175)
        Me.txtHoldValue13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue13.Name = "txtHoldValue13"
        Me.txtHoldValue13.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue13.TabIndex = 5
        Me.txtHoldValue13.Text = "0"
        Me.txtHoldValue13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label139
        '
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(4, 455)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(294, 34)
        Me.Label139.TabIndex = 3091
        Me.Label139.Text = "#14 Current Output EU Hold Value "
        '
        'txtSetPoint13
        '
        Me.txtSetPoint13.Location = New System.Drawing.Point(306, 142)
        Me.txtSetPoint13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint13.Name = "txtSetPoint13"
        Me.txtSetPoint13.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint13.TabIndex = 4
        Me.txtSetPoint13.Text = "0"
        Me.txtSetPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label140
        '
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(4, 278)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(135, 34)
        Me.Label140.TabIndex = 3083
        Me.Label140.Text = "#14 Source ID"
        '
        'Label141
        '
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(3, 38)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(134, 35)
        Me.Label141.TabIndex = 3079
        Me.Label141.Text = "#13 Action"
        '
        'txtHoldValue14
        '
        Me.txtHoldValue14.Location = New System.Drawing.Point(306, 458)
        Me.txtHoldValue14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue14.Name = "txtHoldValue14"
        Me.txtHoldValue14.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue14.TabIndex = 13
        Me.txtHoldValue14.Text = "0"
        Me.txtHoldValue14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction14
        '
        Me.cbxAction14.ItemHeight = 20
        Me.cbxAction14.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction14.Location = New System.Drawing.Point(308, 315)
        Me.cbxAction14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction14.Name = "cbxAction14"
        Me.cbxAction14.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction14.TabIndex = 9
        Me.cbxAction14.Text = "Do nothing"
        '
        'cbxSourceID13
        '
        Me.cbxSourceID13.ItemHeight = 20
        Me.cbxSourceID13.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID13.Location = New System.Drawing.Point(308, 0)
        Me.cbxSourceID13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID13.Name = "cbxSourceID13"
        Me.cbxSourceID13.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID13.TabIndex = 0
        Me.cbxSourceID13.Text = "None"
        '
        'Label142
        '
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(4, 422)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(195, 34)
        Me.Label142.TabIndex = 3087
        Me.Label142.Text = "#14 Set Point"
        '
        'cbxSourceID14
        '
        Me.cbxSourceID14.ItemHeight = 20
        Me.cbxSourceID14.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID14.Location = New System.Drawing.Point(304, 278)
        Me.cbxSourceID14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID14.Name = "cbxSourceID14"
        Me.cbxSourceID14.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID14.TabIndex = 8
        Me.cbxSourceID14.Text = "None"
        '
        'txtActionDelay14
        '
        Me.txtActionDelay14.Location = New System.Drawing.Point(306, 351)
        Me.txtActionDelay14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay14.Name = "txtActionDelay14"
        Me.txtActionDelay14.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay14.TabIndex = 10
        Me.txtActionDelay14.Text = "0"
        Me.txtActionDelay14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint14
        '
        Me.txtSetPoint14.Location = New System.Drawing.Point(306, 422)
        Me.txtSetPoint14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint14.Name = "txtSetPoint14"
        Me.txtSetPoint14.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint14.TabIndex = 12
        Me.txtSetPoint14.Text = "0"
        Me.txtSetPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay13
        '
        Me.txtActionDelay13.Location = New System.Drawing.Point(308, 78)
        Me.txtActionDelay13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay13.Name = "txtActionDelay13"
        Me.txtActionDelay13.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay13.TabIndex = 2
        Me.txtActionDelay13.Text = "0"
        Me.txtActionDelay13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label143
        '
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(3, 106)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(225, 35)
        Me.Label143.TabIndex = 3077
        Me.Label143.Text = "#13 MSG Number"
        '
        'Label144
        '
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(3, 386)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(224, 35)
        Me.Label144.TabIndex = 3093
        Me.Label144.Text = "#14 MSG Number"
        '
        'cbxMSG14
        '
        Me.cbxMSG14.ItemHeight = 20
        Me.cbxMSG14.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG14.Location = New System.Drawing.Point(306, 388)
        Me.cbxMSG14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG14.Name = "cbxMSG14"
        Me.cbxMSG14.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG14.TabIndex = 11
        Me.cbxMSG14.Text = "None"
        '
        'cbxMSG13
        '
        Me.cbxMSG13.ItemHeight = 20
        Me.cbxMSG13.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG13.Location = New System.Drawing.Point(308, 108)
        Me.cbxMSG13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG13.Name = "cbxMSG13"
        Me.cbxMSG13.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG13.TabIndex = 3
        Me.cbxMSG13.Text = "None"
        '
        'Label145
        '
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(4, 72)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(195, 34)
        Me.Label145.TabIndex = 3071
        Me.Label145.Text = "#13 Action Delay(Sec)"
        '
        'Label146
        '
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(3, 346)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(195, 34)
        Me.Label146.TabIndex = 3086
        Me.Label146.Text = "#14 Action Delay(Sec)"
        '
        'TabPage13
        '
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage13.Controls.Add(Me.lblUnit16)
        Me.TabPage13.Controls.Add(Me.lblUnit15)
        Me.TabPage13.Controls.Add(Me.txtAlarmStatus16)
        Me.TabPage13.Controls.Add(Me.Label147)
        Me.TabPage13.Controls.Add(Me.txtAlarmStatus15)
        Me.TabPage13.Controls.Add(Me.Label148)
        Me.TabPage13.Controls.Add(Me.Label149)
        Me.TabPage13.Controls.Add(Me.Label150)
        Me.TabPage13.Controls.Add(Me.Label151)
        Me.TabPage13.Controls.Add(Me.Label152)
        Me.TabPage13.Controls.Add(Me.Label153)
        Me.TabPage13.Controls.Add(Me.txtClearPoint15)
        Me.TabPage13.Controls.Add(Me.txtClearPoint16)
        Me.TabPage13.Controls.Add(Me.Label154)
        Me.TabPage13.Controls.Add(Me.cbxAction15)
        Me.TabPage13.Controls.Add(Me.txtHoldValue15)
        Me.TabPage13.Controls.Add(Me.Label155)
        Me.TabPage13.Controls.Add(Me.txtSetPoint15)
        Me.TabPage13.Controls.Add(Me.Label156)
        Me.TabPage13.Controls.Add(Me.Label157)
        Me.TabPage13.Controls.Add(Me.txtHoldValue16)
        Me.TabPage13.Controls.Add(Me.cbxAction16)
        Me.TabPage13.Controls.Add(Me.cbxSourceID15)
        Me.TabPage13.Controls.Add(Me.Label158)
        Me.TabPage13.Controls.Add(Me.cbxSourceID16)
        Me.TabPage13.Controls.Add(Me.txtActionDelay16)
        Me.TabPage13.Controls.Add(Me.txtSetPoint16)
        Me.TabPage13.Controls.Add(Me.txtActionDelay15)
        Me.TabPage13.Controls.Add(Me.Label159)
        Me.TabPage13.Controls.Add(Me.Label160)
        Me.TabPage13.Controls.Add(Me.cbxMSG16)
        Me.TabPage13.Controls.Add(Me.cbxMSG15)
        Me.TabPage13.Controls.Add(Me.Label161)
        Me.TabPage13.Controls.Add(Me.Label162)
        Me.TabPage13.Location = New System.Drawing.Point(4, 32)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(894, 573)
        Me.TabPage13.TabIndex = 7
        Me.TabPage13.Text = "Alm#15-#16"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'lblUnit16
        '
        Me.lblUnit16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit16.Location = New System.Drawing.Point(408, 408)
        Me.lblUnit16.Name = "lblUnit16"
        Me.lblUnit16.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit16.TabIndex = 3101
        Me.lblUnit16.Text = " "
        '
        'lblUnit15
        '
        Me.lblUnit15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit15.Location = New System.Drawing.Point(408, 138)
        Me.lblUnit15.Name = "lblUnit15"
        Me.lblUnit15.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit15.TabIndex = 3100
        Me.lblUnit15.Text = " "
        '
        'txtAlarmStatus16
        '
        Me.txtAlarmStatus16.Location = New System.Drawing.Point(306, 520)
        Me.txtAlarmStatus16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus16.Name = "txtAlarmStatus16"
        Me.txtAlarmStatus16.ReadOnly = True
        Me.txtAlarmStatus16.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus16.TabIndex = 15
        Me.txtAlarmStatus16.Text = "0"
        Me.txtAlarmStatus16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label147
        '
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(8, 528)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(195, 34)
        Me.Label147.TabIndex = 3099
        Me.Label147.Text = "#16 Alarm Status"
        '
        'txtAlarmStatus15
        '
        Me.txtAlarmStatus15.Location = New System.Drawing.Point(306, 242)
        Me.txtAlarmStatus15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus15.Name = "txtAlarmStatus15"
        Me.txtAlarmStatus15.ReadOnly = True
        Me.txtAlarmStatus15.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus15.TabIndex = 7
        Me.txtAlarmStatus15.Text = "0"
        Me.txtAlarmStatus15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label148
        '
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(6, sampleSize)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(195, 34)
        Me.Label148.TabIndex = 3097
        Me.Label148.Text = "#15 Alarm Status"
        '
        'Label149
        '
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(6, 494)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(195, 34)
        Me.Label149.TabIndex = 3094
        Me.Label149.Text = "#16 Clear Point"
        '
        'Label150
        '
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(3, 142)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(195, 34)
        Me.Label150.TabIndex = 3074
        Me.Label150.Text = "#15 Set Point"
        '
        'Label151
        '
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(4, 308)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(134, 35)
        Me.Label151.TabIndex = 3095
        Me.Label151.Text = "#16 Action"
        '
        'Label152
        '
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(8, 206)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(195, 34)
        Me.Label152.TabIndex = 3082
        Me.Label152.Text = "#15 Clear Point"
        '
        'Label153
        '
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(4, 8)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(135, 34)
        Me.Label153.TabIndex = 3069
        Me.Label153.Text = "#15 Source ID"
        '
        'txtClearPoint15
        '
        Me.txtClearPoint15.Location = New System.Drawing.Point(306, 206)
        Me.txtClearPoint15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint15.Name = "txtClearPoint15"
        Me.txtClearPoint15.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint15.TabIndex = 6
        Me.txtClearPoint15.Text = "0"
        Me.txtClearPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint16
        '
        Me.txtClearPoint16.Location = New System.Drawing.Point(306, 480)
        Me.txtClearPoint16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint16.Name = "txtClearPoint16"
        Me.txtClearPoint16.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint16.TabIndex = 14
        Me.txtClearPoint16.Text = "0"
        Me.txtClearPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label154
        '
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(4, 172)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(296, 34)
        Me.Label154.TabIndex = 3078
        Me.Label154.Text = "#15 Current Output EU Hold Value "
        '
        'cbxAction15
        '
        Me.cbxAction15.ItemHeight = 20
        Me.cbxAction15.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction15.Location = New System.Drawing.Point(309, 38)
        Me.cbxAction15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction15.Name = "cbxAction15"
        Me.cbxAction15.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction15.TabIndex = 1
        Me.cbxAction15.Text = "Do nothing"
        '
        'txtHoldValue15
        '
        Me.txtHoldValue15.Location = New System.Drawing.Point(306, 172)
        Me.txtHoldValue15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue15.Name = "txtHoldValue15"
        Me.txtHoldValue15.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue15.TabIndex = 5
        Me.txtHoldValue15.Text = "0"
        Me.txtHoldValue15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label155
        '
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(10, 451)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(272, 34)
        Me.Label155.TabIndex = 3091
        Me.Label155.Text = "#16 Current Output EU Hold Value "
        '
        'txtSetPoint15
        '
        Me.txtSetPoint15.Location = New System.Drawing.Point(306, 138)
        Me.txtSetPoint15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint15.Name = "txtSetPoint15"
        Me.txtSetPoint15.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint15.TabIndex = 4
        Me.txtSetPoint15.Text = "0"
        Me.txtSetPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label156
        '
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(3, 274)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(135, 34)
        Me.Label156.TabIndex = 3083
        Me.Label156.Text = "#16 Source ID"
        '
        'Label157
        '
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(6, 40)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(134, 35)
        Me.Label157.TabIndex = 3079
        Me.Label157.Text = "#15 Action"
        '
        'txtHoldValue16
        '
        Me.txtHoldValue16.Location = New System.Drawing.Point(306, 446)
        Me.txtHoldValue16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue16.Name = "txtHoldValue16"
        Me.txtHoldValue16.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue16.TabIndex = 13
        Me.txtHoldValue16.Text = "0"
        Me.txtHoldValue16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction16
        '
        Me.cbxAction16.ItemHeight = 20
        Me.cbxAction16.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction16.Location = New System.Drawing.Point(306, 311)
        Me.cbxAction16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction16.Name = "cbxAction16"
        Me.cbxAction16.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction16.TabIndex = 9
        Me.cbxAction16.Text = "Do nothing"
        '
        'cbxSourceID15
        '
        Me.cbxSourceID15.ItemHeight = 20
        Me.cbxSourceID15.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID15.Location = New System.Drawing.Point(308, 0)
        Me.cbxSourceID15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID15.Name = "cbxSourceID15"
        Me.cbxSourceID15.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID15.TabIndex = 0
        Me.cbxSourceID15.Text = "None"
        '
        'Label158
        '
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(4, 412)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(195, 34)
        Me.Label158.TabIndex = 3087
        Me.Label158.Text = "#16 Set Point"
        '
        'cbxSourceID16
        '
        Me.cbxSourceID16.ItemHeight = 20
        Me.cbxSourceID16.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID16.Location = New System.Drawing.Point(306, 274)
        Me.cbxSourceID16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID16.Name = "cbxSourceID16"
        Me.cbxSourceID16.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID16.TabIndex = 8
        Me.cbxSourceID16.Text = "None"
        '
        'txtActionDelay16
        '
        Me.txtActionDelay16.Location = New System.Drawing.Point(306, 346)
        Me.txtActionDelay16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay16.Name = "txtActionDelay16"
        Me.txtActionDelay16.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay16.TabIndex = 10
        Me.txtActionDelay16.Text = "0"
        Me.txtActionDelay16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint16
        '
        Me.txtSetPoint16.Location = New System.Drawing.Point(306, 412)
        Me.txtSetPoint16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint16.Name = "txtSetPoint16"
        Me.txtSetPoint16.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint16.TabIndex = 12
        Me.txtSetPoint16.Text = "0"
        Me.txtSetPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay15
        '
        Me.txtActionDelay15.Location = New System.Drawing.Point(309, 75)
        Me.txtActionDelay15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay15.Name = "txtActionDelay15"
        Me.txtActionDelay15.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay15.TabIndex = 2
        Me.txtActionDelay15.Text = "0"
        Me.txtActionDelay15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label159
        '
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(4, 106)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(213, 35)
        Me.Label159.TabIndex = 3077
        Me.Label159.Text = "#15 MSG Number"
        '
        'Label160
        '
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(3, 378)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(196, 35)
        Me.Label160.TabIndex = 3093
        Me.Label160.Text = "#16 MSG Number"
        '
        'cbxMSG16
        '
        Me.cbxMSG16.ItemHeight = 20
        Me.cbxMSG16.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG16.Location = New System.Drawing.Point(306, 378)
        Me.cbxMSG16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG16.Name = "cbxMSG16"
        Me.cbxMSG16.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG16.TabIndex = 11
        Me.cbxMSG16.Text = "None"
        '
        'cbxMSG15
        '
        Me.cbxMSG15.ItemHeight = 20
        Me.cbxMSG15.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG15.Location = New System.Drawing.Point(308, 106)
        Me.cbxMSG15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG15.Name = "cbxMSG15"
        Me.cbxMSG15.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG15.TabIndex = 3
        Me.cbxMSG15.Text = "None"
        '
        'Label161
        '
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(6, 72)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(195, 34)
        Me.Label161.TabIndex = 3071
        Me.Label161.Text = "#15 Action Delay(Sec)"
        '
        'Label162
        '
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(3, 342)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(195, 34)
        Me.Label162.TabIndex = 3086
        Me.Label162.Text = "#16 Action Delay(Sec)"
        '
        'TabPage14
        '
        Me.TabPage14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage14.Controls.Add(Me.txtCurrentValueD)
        Me.TabPage14.Controls.Add(Me.lblPresentValueD)
        Me.TabPage14.Controls.Add(Me.cbxFlowTimeUnitD)
        Me.TabPage14.Controls.Add(Me.Label173)
        Me.TabPage14.Controls.Add(Me.btnCancelD)
        Me.TabPage14.Controls.Add(Me.btnRefreshAID)
        Me.TabPage14.Controls.Add(Me.btnSubmitAID)
        Me.TabPage14.Controls.Add(Me.txtStatusD)
        Me.TabPage14.Controls.Add(Me.cboEUD)
        Me.TabPage14.Controls.Add(Me.cboInputTypeD)
        Me.TabPage14.Controls.Add(Me.Label174)
        Me.TabPage14.Controls.Add(Me.GroupBox5)
        Me.TabPage14.Controls.Add(Me.txtRawValueD)
        Me.TabPage14.Controls.Add(Me.txtMinValueD)
        Me.TabPage14.Controls.Add(Me.txtManualValueD)
        Me.TabPage14.Controls.Add(Me.Label182)
        Me.TabPage14.Controls.Add(Me.Label183)
        Me.TabPage14.Controls.Add(Me.Label184)
        Me.TabPage14.Controls.Add(Me.Label185)
        Me.TabPage14.Controls.Add(Me.txtMaxValueD)
        Me.TabPage14.Controls.Add(Me.txtMaxVoltD)
        Me.TabPage14.Controls.Add(Me.Label186)
        Me.TabPage14.Controls.Add(Me.Label187)
        Me.TabPage14.Controls.Add(Me.Label188)
        Me.TabPage14.Controls.Add(Me.Label189)
        Me.TabPage14.Controls.Add(Me.Label190)
        Me.TabPage14.Controls.Add(Me.cbxManualD)
        Me.TabPage14.Controls.Add(Me.Label191)
        Me.TabPage14.Controls.Add(Me.txtMinVoltD)
        Me.TabPage14.Controls.Add(Me.txtLiveValueD)
        Me.TabPage14.Location = New System.Drawing.Point(4, 32)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage14.TabIndex = 5
        Me.TabPage14.Text = "Current Input "
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'txtCurrentValueD
        '
        Me.txtCurrentValueD.Enabled = False
        Me.txtCurrentValueD.Location = New System.Drawing.Point(641, 21)
        Me.txtCurrentValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCurrentValueD.Name = "txtCurrentValueD"
        Me.txtCurrentValueD.Size = New System.Drawing.Size(130, 26)
        Me.txtCurrentValueD.TabIndex = 1
        Me.txtCurrentValueD.Text = "0"
        '
        'lblPresentValueD
        '
        Me.lblPresentValueD.AutoSize = True
        Me.lblPresentValueD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValueD.Location = New System.Drawing.Point(433, 21)
        Me.lblPresentValueD.Name = "lblPresentValueD"
        Me.lblPresentValueD.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValueD.TabIndex = 406
        Me.lblPresentValueD.Text = "Present Value"
        '
        'cbxFlowTimeUnitD
        '
        Me.cbxFlowTimeUnitD.ItemHeight = 20
        Me.cbxFlowTimeUnitD.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnitD.Location = New System.Drawing.Point(196, 111)
        Me.cbxFlowTimeUnitD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowTimeUnitD.Name = "cbxFlowTimeUnitD"
        Me.cbxFlowTimeUnitD.Size = New System.Drawing.Size(180, 28)
        Me.cbxFlowTimeUnitD.TabIndex = 4
        Me.cbxFlowTimeUnitD.Text = "Not Used"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(18, 111)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(113, 20)
        Me.Label173.TabIndex = 404
        Me.Label173.Text = "Flow Time Unit"
        '
        'btnCancelD
        '
        Me.btnCancelD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelD.Location = New System.Drawing.Point(22, 579)
        Me.btnCancelD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelD.Name = "btnCancelD"
        Me.btnCancelD.Size = New System.Drawing.Size(93, 35)
        Me.btnCancelD.TabIndex = 14
        Me.btnCancelD.Text = "&Cancel"
        '
        'btnRefreshAID
        '
        Me.btnRefreshAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAID.Location = New System.Drawing.Point(468, 582)
        Me.btnRefreshAID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshAID.Name = "btnRefreshAID"
        Me.btnRefreshAID.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAID.TabIndex = 13
        Me.btnRefreshAID.Text = "&Refresh"
        '
        'btnSubmitAID
        '
        Me.btnSubmitAID.Enabled = False
        Me.btnSubmitAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAID.Location = New System.Drawing.Point(595, 582)
        Me.btnSubmitAID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitAID.Name = "btnSubmitAID"
        Me.btnSubmitAID.Size = New System.Drawing.Size(82, 30)
        Me.btnSubmitAID.TabIndex = 12
        Me.btnSubmitAID.Text = "&Submit"
        '
        'txtStatusD
        '
        Me.txtStatusD.Enabled = False
        Me.txtStatusD.Location = New System.Drawing.Point(180, 532)
        Me.txtStatusD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStatusD.Name = "txtStatusD"
        Me.txtStatusD.Size = New System.Drawing.Size(594, 26)
        Me.txtStatusD.TabIndex = 387
        '
        'cboEUD
        '
        Me.cboEUD.ItemHeight = 20
        Me.cboEUD.Items.AddRange(New Object() {"Not Used"})
        Me.cboEUD.Location = New System.Drawing.Point(195, 66)
        Me.cboEUD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboEUD.Name = "cboEUD"
        Me.cboEUD.Size = New System.Drawing.Size(181, 28)
        Me.cboEUD.TabIndex = 2
        Me.cboEUD.Text = "Not Used"
        '
        'cboInputTypeD
        '
        Me.cboInputTypeD.ItemHeight = 20
        Me.cboInputTypeD.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density"})
        Me.cboInputTypeD.Location = New System.Drawing.Point(196, 21)
        Me.cboInputTypeD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboInputTypeD.Name = "cboInputTypeD"
        Me.cboInputTypeD.Size = New System.Drawing.Size(180, 28)
        Me.cboInputTypeD.TabIndex = 0
        Me.cboInputTypeD.Text = "Not Used"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(18, 66)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(127, 20)
        Me.Label174.TabIndex = 403
        Me.Label174.Text = "Engineering Unit"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label175)
        Me.GroupBox5.Controls.Add(Me.cbxCALPointD)
        Me.GroupBox5.Controls.Add(Me.txtRawMaxValueD)
        Me.GroupBox5.Controls.Add(Me.txtRawMidValueD)
        Me.GroupBox5.Controls.Add(Me.txtRawMinValueD)
        Me.GroupBox5.Controls.Add(Me.Label176)
        Me.GroupBox5.Controls.Add(Me.Label177)
        Me.GroupBox5.Controls.Add(Me.Label178)
        Me.GroupBox5.Controls.Add(Me.txtEUMaxValueD)
        Me.GroupBox5.Controls.Add(Me.txtEUMidValueD)
        Me.GroupBox5.Controls.Add(Me.txtEUMinValueD)
        Me.GroupBox5.Controls.Add(Me.Label179)
        Me.GroupBox5.Controls.Add(Me.Label180)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(18, 302)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(777, 214)
        Me.GroupBox5.TabIndex = 392
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Calibration Point"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(6, 172)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(132, 20)
        Me.Label175.TabIndex = 225
        Me.Label175.Text = "Calibration Points"
        '
        'cbxCALPointD
        '
        Me.cbxCALPointD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPointD.Enabled = False
        Me.cbxCALPointD.ItemHeight = 20
        Me.cbxCALPointD.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPointD.Location = New System.Drawing.Point(178, 172)
        Me.cbxCALPointD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCALPointD.Name = "cbxCALPointD"
        Me.cbxCALPointD.Size = New System.Drawing.Size(180, 26)
        Me.cbxCALPointD.TabIndex = 224
        Me.cbxCALPointD.Text = "2 Point CAL"
        '
        'txtRawMaxValueD
        '
        Me.txtRawMaxValueD.Location = New System.Drawing.Point(623, 126)
        Me.txtRawMaxValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMaxValueD.Name = "txtRawMaxValueD"
        Me.txtRawMaxValueD.Size = New System.Drawing.Size(133, 26)
        Me.txtRawMaxValueD.TabIndex = 5
        Me.txtRawMaxValueD.Text = "0"
        '
        'txtRawMidValueD
        '
        Me.txtRawMidValueD.Location = New System.Drawing.Point(623, 80)
        Me.txtRawMidValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMidValueD.Name = "txtRawMidValueD"
        Me.txtRawMidValueD.Size = New System.Drawing.Size(133, 26)
        Me.txtRawMidValueD.TabIndex = 3
        Me.txtRawMidValueD.Text = "0"
        '
        'txtRawMinValueD
        '
        Me.txtRawMinValueD.Location = New System.Drawing.Point(623, 34)
        Me.txtRawMinValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRawMinValueD.Name = "txtRawMinValueD"
        Me.txtRawMinValueD.Size = New System.Drawing.Size(133, 26)
        Me.txtRawMinValueD.TabIndex = 1
        Me.txtRawMinValueD.Text = "0"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label176.Location = New System.Drawing.Point(410, 126)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(141, 20)
        Me.Label176.TabIndex = 66
        Me.Label176.Text = "#3 Raw Max Value"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label177.Location = New System.Drawing.Point(410, 80)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(137, 20)
        Me.Label177.TabIndex = 65
        Me.Label177.Text = "#2 Raw Mid Value"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label178.Location = New System.Drawing.Point(410, 34)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(137, 20)
        Me.Label178.TabIndex = 64
        Me.Label178.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValueD
        '
        Me.txtEUMaxValueD.Location = New System.Drawing.Point(178, 126)
        Me.txtEUMaxValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMaxValueD.Name = "txtEUMaxValueD"
        Me.txtEUMaxValueD.Size = New System.Drawing.Size(180, 26)
        Me.txtEUMaxValueD.TabIndex = 4
        Me.txtEUMaxValueD.Text = "0"
        '
        'txtEUMidValueD
        '
        Me.txtEUMidValueD.Location = New System.Drawing.Point(178, 80)
        Me.txtEUMidValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMidValueD.Name = "txtEUMidValueD"
        Me.txtEUMidValueD.Size = New System.Drawing.Size(180, 26)
        Me.txtEUMidValueD.TabIndex = 2
        Me.txtEUMidValueD.Text = "0"
        '
        'txtEUMinValueD
        '
        Me.txtEUMinValueD.Location = New System.Drawing.Point(178, 34)
        Me.txtEUMinValueD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEUMinValueD.Name = "txtEUMinValueD"
        Me.txtEUMinValueD.Size = New System.Drawing.Size(180, 26)
        Me.txtEUMinValueD.TabIndex = 0
        Me.txtEUMinValueD.Text = "0"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(6, 126)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(133, 20)
        Me.Label179.TabIndex = 60
        Me.Label179.Text = "#3 mA Max Value"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label180.Location = New System.Drawing.Point(6, 80)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(129, 20)
        Me.Label180.TabIndex = 59
        Me.Label180.Text = "#2 mA Mid Value"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(6, 34)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(129, 20)
        Me.Label181.TabIndex = 58
        Me.Label181.Text = "#1 mA Min Value"
    End Sub
End Class
