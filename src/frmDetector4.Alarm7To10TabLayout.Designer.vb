Partial Class frmDetector4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txtSetPoint5
        '
        Me.txtSetPoint5.TabIndex = 4
        Me.txtSetPoint5.Text = "0"
        Me.txtSetPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(14, 289)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(135, 34)
        Me.Label68.TabIndex = 351
        Me.Label68.Text = "#6 Source ID"
        '
        'Label69
        '
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(14, 45)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(134, 35)
        Me.Label69.TabIndex = 347
        Me.Label69.Text = "#5 Action"
        '
        'txtHoldValue6
        '
        Me.txtHoldValue6.Location = New System.Drawing.Point(310, 463)
        Me.txtHoldValue6.Name = "txtHoldValue6"
        Me.txtHoldValue6.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue6.TabIndex = 13
        Me.txtHoldValue6.Text = "0"
        Me.txtHoldValue6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction6
        '
        Me.cbxAction6.ItemHeight = 20
        Me.cbxAction6.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction6.Location = New System.Drawing.Point(309, 322)
        Me.cbxAction6.Name = "cbxAction6"
        Me.cbxAction6.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction6.TabIndex = 9
        Me.cbxAction6.Text = "Do nothing"
        '
        'cbxSourceID5
        '
        Me.cbxSourceID5.ItemHeight = 20
        Me.cbxSourceID5.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID5.Location = New System.Drawing.Point(308, 15)
        Me.cbxSourceID5.Name = "cbxSourceID5"
        Me.cbxSourceID5.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID5.TabIndex = 0
        Me.cbxSourceID5.Text = "None"
        '
        'Label70
        '
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(16, 426)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(195, 34)
        Me.Label70.TabIndex = 355
        Me.Label70.Text = "#6 Set Point"
        '
        'cbxSourceID6
        '
        Me.cbxSourceID6.ItemHeight = 20
        Me.cbxSourceID6.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID6.Location = New System.Drawing.Point(308, 291)
        Me.cbxSourceID6.Name = "cbxSourceID6"
        Me.cbxSourceID6.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID6.TabIndex = 8
        Me.cbxSourceID6.Text = "None"
        '
        'txtActionDelay6
        '
        Me.txtActionDelay6.Location = New System.Drawing.Point(310, 360)
        Me.txtActionDelay6.Name = "txtActionDelay6"
        Me.txtActionDelay6.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay6.TabIndex = 10
        Me.txtActionDelay6.Text = "0"
        Me.txtActionDelay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint6
        '
        Me.txtSetPoint6.Location = New System.Drawing.Point(310, 429)
        Me.txtSetPoint6.Name = "txtSetPoint6"
        Me.txtSetPoint6.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint6.TabIndex = 12
        Me.txtSetPoint6.Text = "0"
        Me.txtSetPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay5
        '
        Me.txtActionDelay5.Location = New System.Drawing.Point(308, 86)
        Me.txtActionDelay5.Name = "txtActionDelay5"
        Me.txtActionDelay5.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay5.TabIndex = 2
        Me.txtActionDelay5.Text = "0"
        Me.txtActionDelay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(10, 114)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(198, 35)
        Me.Label71.TabIndex = 345
        Me.Label71.Text = "#5 MSG Number"
        '
        'Label72
        '
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(15, 388)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(225, 35)
        Me.Label72.TabIndex = 361
        Me.Label72.Text = "#6 MSG Number"
        '
        'cbxMSG6
        '
        Me.cbxMSG6.ItemHeight = 20
        Me.cbxMSG6.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG6.Location = New System.Drawing.Point(310, 391)
        Me.cbxMSG6.Name = "cbxMSG6"
        Me.cbxMSG6.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG6.TabIndex = 11
        Me.cbxMSG6.Text = "None"
        '
        'cbxMSG5
        '
        Me.cbxMSG5.ItemHeight = 20
        Me.cbxMSG5.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG5.Location = New System.Drawing.Point(306, 117)
        Me.cbxMSG5.Name = "cbxMSG5"
        Me.cbxMSG5.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG5.TabIndex = 3
        Me.cbxMSG5.Text = "None"
        '
        'Label73
        '
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(12, 80)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(195, 34)
        Me.Label73.TabIndex = 339
        Me.Label73.Text = "#5 Action Delay(Sec)"
        '
        'Label74
        '
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(15, 354)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(195, 34)
        Me.Label74.TabIndex = 354
        Me.Label74.Text = "#6 Action Delay(Sec)"
        '
        'TabPage9
        '
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage9.Controls.Add(Me.lblUnit8)
        Me.TabPage9.Controls.Add(Me.lblUnit7)
        Me.TabPage9.Controls.Add(Me.txtAlarmStatus8)
        Me.TabPage9.Controls.Add(Me.Label120)
        Me.TabPage9.Controls.Add(Me.txtAlarmStatus7)
        Me.TabPage9.Controls.Add(Me.Label119)
        Me.TabPage9.Controls.Add(Me.Label75)
        Me.TabPage9.Controls.Add(Me.Label76)
        Me.TabPage9.Controls.Add(Me.Label77)
        Me.TabPage9.Controls.Add(Me.Label78)
        Me.TabPage9.Controls.Add(Me.Label79)
        Me.TabPage9.Controls.Add(Me.txtClearPoint7)
        Me.TabPage9.Controls.Add(Me.txtClearPoint8)
        Me.TabPage9.Controls.Add(Me.Label80)
        Me.TabPage9.Controls.Add(Me.cbxAction7)
        Me.TabPage9.Controls.Add(Me.txtHoldValue7)
        Me.TabPage9.Controls.Add(Me.Label81)
        Me.TabPage9.Controls.Add(Me.txtSetPoint7)
        Me.TabPage9.Controls.Add(Me.Label83)
        Me.TabPage9.Controls.Add(Me.Label84)
        Me.TabPage9.Controls.Add(Me.txtHoldValue8)
        Me.TabPage9.Controls.Add(Me.cbxAction8)
        Me.TabPage9.Controls.Add(Me.cbxSourceID7)
        Me.TabPage9.Controls.Add(Me.Label85)
        Me.TabPage9.Controls.Add(Me.cbxSourceID8)
        Me.TabPage9.Controls.Add(Me.txtActionDelay8)
        Me.TabPage9.Controls.Add(Me.txtSetPoint8)
        Me.TabPage9.Controls.Add(Me.txtActionDelay7)
        Me.TabPage9.Controls.Add(Me.Label86)
        Me.TabPage9.Controls.Add(Me.Label87)
        Me.TabPage9.Controls.Add(Me.cbxMSG8)
        Me.TabPage9.Controls.Add(Me.cbxMSG7)
        Me.TabPage9.Controls.Add(Me.Label88)
        Me.TabPage9.Controls.Add(Me.Label89)
        Me.TabPage9.Location = New System.Drawing.Point(4, 32)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(894, 573)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Alm#7-#8"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'lblUnit8
        '
        Me.lblUnit8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit8.Location = New System.Drawing.Point(408, 438)
        Me.lblUnit8.Name = "lblUnit8"
        Me.lblUnit8.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit8.TabIndex = 369
        Me.lblUnit8.Text = " "
        '
        'lblUnit7
        '
        Me.lblUnit7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit7.Location = New System.Drawing.Point(411, 154)
        Me.lblUnit7.Name = "lblUnit7"
        Me.lblUnit7.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit7.TabIndex = 368
        Me.lblUnit7.Text = " "
        '
        'txtAlarmStatus8
        '
        Me.txtAlarmStatus8.Location = New System.Drawing.Point(306, 534)
        Me.txtAlarmStatus8.Name = "txtAlarmStatus8"
        Me.txtAlarmStatus8.ReadOnly = True
        Me.txtAlarmStatus8.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus8.TabIndex = 15
        Me.txtAlarmStatus8.Text = "0"
        Me.txtAlarmStatus8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label120
        '
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(4, 538)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(195, 34)
        Me.Label120.TabIndex = 367
        Me.Label120.Text = "#8 Alarm Status"
        '
        'txtAlarmStatus7
        '
        Me.txtAlarmStatus7.Location = New System.Drawing.Point(308, 255)
        Me.txtAlarmStatus7.Name = "txtAlarmStatus7"
        Me.txtAlarmStatus7.ReadOnly = True
        Me.txtAlarmStatus7.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus7.TabIndex = 7
        Me.txtAlarmStatus7.Text = "0"
        Me.txtAlarmStatus7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(8, 255)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(195, 34)
        Me.Label119.TabIndex = 365
        Me.Label119.Text = "#7 Alarm Status"
        '
        'Label75
        '
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(4, 506)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(195, 34)
        Me.Label75.TabIndex = 362
        Me.Label75.Text = "#8 Clear Point"
        '
        'Label76
        '
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(6, 154)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(195, 34)
        Me.Label76.TabIndex = 342
        Me.Label76.Text = "#7 Set Point"
        '
        'Label77
        '
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(8, 323)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(134, 35)
        Me.Label77.TabIndex = 363
        Me.Label77.Text = "#8 Action"
        '
        'Label78
        '
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(8, 226)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(195, 34)
        Me.Label78.TabIndex = 350
        Me.Label78.Text = "#7 Clear Point"
        '
        'Label79
        '
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(4, 15)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(135, 34)
        Me.Label79.TabIndex = 337
        Me.Label79.Text = "#7 Source ID"
        '
        'txtClearPoint7
        '
        Me.txtClearPoint7.Location = New System.Drawing.Point(309, 222)
        Me.txtClearPoint7.Name = "txtClearPoint7"
        Me.txtClearPoint7.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint7.TabIndex = 6
        Me.txtClearPoint7.Text = "0"
        Me.txtClearPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint8
        '
        Me.txtClearPoint8.Location = New System.Drawing.Point(306, 502)
        Me.txtClearPoint8.Name = "txtClearPoint8"
        Me.txtClearPoint8.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint8.TabIndex = 14
        Me.txtClearPoint8.Text = "0"
        Me.txtClearPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(8, 192)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(296, 34)
        Me.Label80.TabIndex = 346
        Me.Label80.Text = "#7 Current Output EU Hold Value "
        '
        'cbxAction7
        '
        Me.cbxAction7.ItemHeight = 20
        Me.cbxAction7.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction7.Location = New System.Drawing.Point(309, 55)
        Me.cbxAction7.Name = "cbxAction7"
        Me.cbxAction7.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction7.TabIndex = 1
        Me.cbxAction7.Text = "Do nothing"
        '
        'txtHoldValue7
        '
        Me.txtHoldValue7.Location = New System.Drawing.Point(309, 188)
        Me.txtHoldValue7.Name = "txtHoldValue7"
        Me.txtHoldValue7.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue7.TabIndex = 5
        Me.txtHoldValue7.Text = "0"
        Me.txtHoldValue7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(4, 472)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(296, 34)
        Me.Label81.TabIndex = 359
        Me.Label81.Text = "#8 Current Output EU Hold Value "
        '
        'txtSetPoint7
        '
        Me.txtSetPoint7.Location = New System.Drawing.Point(309, 154)
        Me.txtSetPoint7.Name = "txtSetPoint7"
        Me.txtSetPoint7.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint7.TabIndex = 4
        Me.txtSetPoint7.Text = "0"
        Me.txtSetPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(6, 289)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(135, 34)
        Me.Label83.TabIndex = 351
        Me.Label83.Text = "#8 Source ID"
        '
        'Label84
        '
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(6, 49)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(134, 35)
        Me.Label84.TabIndex = 347
        Me.Label84.Text = "#7 Action"
        '
        'txtHoldValue8
        '
        Me.txtHoldValue8.Location = New System.Drawing.Point(306, 468)
        Me.txtHoldValue8.Name = "txtHoldValue8"
        Me.txtHoldValue8.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue8.TabIndex = 13
        Me.txtHoldValue8.Text = "0"
        Me.txtHoldValue8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction8
        '
        Me.cbxAction8.ItemHeight = 20
        Me.cbxAction8.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction8.Location = New System.Drawing.Point(309, 329)
        Me.cbxAction8.Name = "cbxAction8"
        Me.cbxAction8.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction8.TabIndex = 9
        Me.cbxAction8.Text = "Do nothing"
        '
        'cbxSourceID7
        '
        Me.cbxSourceID7.ItemHeight = 20
        Me.cbxSourceID7.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID7.Location = New System.Drawing.Point(308, 17)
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
        Me.cbxSourceID8.Name = "cbxSourceID8"
        Me.cbxSourceID8.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID8.TabIndex = 8
        Me.cbxSourceID8.Text = "None"
        '
        'txtActionDelay8
        '
        Me.txtActionDelay8.Location = New System.Drawing.Point(308, 365)
        Me.txtActionDelay8.Name = "txtActionDelay8"
        Me.txtActionDelay8.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay8.TabIndex = 10
        Me.txtActionDelay8.Text = "0"
        Me.txtActionDelay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint8
        '
        Me.txtSetPoint8.Location = New System.Drawing.Point(306, 434)
        Me.txtSetPoint8.Name = "txtSetPoint8"
        Me.txtSetPoint8.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint8.TabIndex = 12
        Me.txtSetPoint8.Text = "0"
        Me.txtSetPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay7
        '
        Me.txtActionDelay7.Location = New System.Drawing.Point(309, 91)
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
        Me.Label90.Location = New System.Drawing.Point(4, 497)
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
        Me.txtClearPoint9.Name = "txtClearPoint9"
        Me.txtClearPoint9.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint9.TabIndex = 6
        Me.txtClearPoint9.Text = "0"
        Me.txtClearPoint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint10
        '
        Me.txtClearPoint10.Location = New System.Drawing.Point(304, 500)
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
        Me.cbxAction9.Name = "cbxAction9"
        Me.cbxAction9.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction9.TabIndex = 1
        Me.cbxAction9.Text = "Do nothing"
        '
        'txtHoldValue9
        '
        Me.txtHoldValue9.Location = New System.Drawing.Point(306, 182)
        Me.txtHoldValue9.Name = "txtHoldValue9"
        Me.txtHoldValue9.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue9.TabIndex = 5
        Me.txtHoldValue9.Text = "0"
        Me.txtHoldValue9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(3, 463)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(296, 34)
        Me.Label97.TabIndex = 3091
        Me.Label97.Text = "#10 Current Output EU Hold Value "
        '
        'txtSetPoint9
        '
        Me.txtSetPoint9.Location = New System.Drawing.Point(306, 152)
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
        Me.cbxSourceID10.Name = "cbxSourceID10"
        Me.cbxSourceID10.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID10.TabIndex = 8
        Me.cbxSourceID10.Text = "None"
        '
        'txtActionDelay10
        '
        Me.txtActionDelay10.Location = New System.Drawing.Point(306, 363)
        Me.txtActionDelay10.Name = "txtActionDelay10"
        Me.txtActionDelay10.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay10.TabIndex = 10
        Me.txtActionDelay10.Text = "0"
        Me.txtActionDelay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint10
        '
        Me.txtSetPoint10.Location = New System.Drawing.Point(304, 432)
        Me.txtSetPoint10.Name = "txtSetPoint10"
        Me.txtSetPoint10.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint10.TabIndex = 12
        Me.txtSetPoint10.Text = "0"
        Me.txtSetPoint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay9
        '
        Me.txtActionDelay9.Location = New System.Drawing.Point(306, 89)
        Me.txtActionDelay9.Name = "txtActionDelay9"
        Me.txtActionDelay9.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay9.TabIndex = 2
        Me.txtActionDelay9.Text = "0"
        Me.txtActionDelay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(6, 117)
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
        Me.cbxMSG10.Location = New System.Drawing.Point(304, 397)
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
        Me.cbxMSG9.Name = "cbxMSG9"
        Me.cbxMSG9.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG9.TabIndex = 3
        Me.cbxMSG9.Text = "None"
        '
        'Label103
        '
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(4, 83)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(195, 34)
        Me.Label103.TabIndex = 3071
        Me.Label103.Text = "#9 Action Delay(Sec)"
        '
        'Label104
        '
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(4, 357)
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
        Me.txtAlarmStatus11.Location = New System.Drawing.Point(306, 257)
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
        Me.txtClearPoint11.Name = "txtClearPoint11"
        Me.txtClearPoint11.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint11.TabIndex = 6
        Me.txtClearPoint11.Text = "0"
        Me.txtClearPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint12
        '
        Me.txtClearPoint12.Location = New System.Drawing.Point(308, 497)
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
    End Sub

End Class
