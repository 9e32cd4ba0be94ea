Partial Class frmDetector4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.cbxAction11.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction11.Location = New System.Drawing.Point(306, 51)
        Me.cbxAction11.Name = "cbxAction11"
        Me.cbxAction11.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction11.TabIndex = 1
        Me.cbxAction11.Text = "Do nothing"
        Me.txtHoldValue11.Location = New System.Drawing.Point(308, 186)
        Me.txtHoldValue11.Name = "txtHoldValue11"
        Me.txtHoldValue11.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue11.TabIndex = 5
        Me.txtHoldValue11.Text = "0"
        Me.txtHoldValue11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(6, 468)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(296, 34)
        Me.Label111.TabIndex = 3091
        Me.Label111.Text = "#12 Current Output EU Hold Value "
        Me.txtSetPoint11.Location = New System.Drawing.Point(308, 152)
        Me.txtSetPoint11.Name = "txtSetPoint11"
        Me.txtSetPoint11.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint11.TabIndex = 4
        Me.txtSetPoint11.Text = "0"
        Me.txtSetPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(6, 295)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(135, 34)
        Me.Label112.TabIndex = 3083
        Me.Label112.Text = "#12 Source ID"
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(4, 48)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(134, 35)
        Me.Label125.TabIndex = 3079
        Me.Label125.Text = "#11 Action"
        Me.txtHoldValue12.Location = New System.Drawing.Point(308, 463)
        Me.txtHoldValue12.Name = "txtHoldValue12"
        Me.txtHoldValue12.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue12.TabIndex = 13
        Me.txtHoldValue12.Text = "0"
        Me.txtHoldValue12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cbxAction12.ItemHeight = 20
        Me.cbxAction12.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction12.Location = New System.Drawing.Point(308, 328)
        Me.cbxAction12.Name = "cbxAction12"
        Me.cbxAction12.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction12.TabIndex = 9
        Me.cbxAction12.Text = "Do nothing"
        Me.cbxSourceID11.ItemHeight = 20
        Me.cbxSourceID11.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID11.Location = New System.Drawing.Point(308, 15)
        Me.cbxSourceID11.Name = "cbxSourceID11"
        Me.cbxSourceID11.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID11.TabIndex = 0
        Me.cbxSourceID11.Text = "None"
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(6, 429)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(195, 34)
        Me.Label126.TabIndex = 3087
        Me.Label126.Text = "#12 Set Point"
        Me.cbxSourceID12.ItemHeight = 20
        Me.cbxSourceID12.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID12.Location = New System.Drawing.Point(308, 289)
        Me.cbxSourceID12.Name = "cbxSourceID12"
        Me.cbxSourceID12.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID12.TabIndex = 8
        Me.cbxSourceID12.Text = "None"
        Me.txtActionDelay12.Location = New System.Drawing.Point(308, 360)
        Me.txtActionDelay12.Name = "txtActionDelay12"
        Me.txtActionDelay12.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay12.TabIndex = 10
        Me.txtActionDelay12.Text = "0"
        Me.txtActionDelay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint12.Location = New System.Drawing.Point(308, 429)
        Me.txtSetPoint12.Name = "txtSetPoint12"
        Me.txtSetPoint12.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint12.TabIndex = 12
        Me.txtSetPoint12.Text = "0"
        Me.txtSetPoint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay11.Location = New System.Drawing.Point(309, 89)
        Me.txtActionDelay11.Name = "txtActionDelay11"
        Me.txtActionDelay11.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay11.TabIndex = 2
        Me.txtActionDelay11.Text = "0"
        Me.txtActionDelay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(6, 117)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(228, 35)
        Me.Label127.TabIndex = 3077
        Me.Label127.Text = "#11 MSG Number"
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(3, 394)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(226, 35)
        Me.Label128.TabIndex = 3093
        Me.Label128.Text = "#12 MSG Number"
        Me.cbxMSG12.ItemHeight = 20
        Me.cbxMSG12.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG12.Location = New System.Drawing.Point(308, 394)
        Me.cbxMSG12.Name = "cbxMSG12"
        Me.cbxMSG12.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG12.TabIndex = 11
        Me.cbxMSG12.Text = "None"
        Me.cbxMSG11.ItemHeight = 20
        Me.cbxMSG11.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG11.Location = New System.Drawing.Point(309, 120)
        Me.cbxMSG11.Name = "cbxMSG11"
        Me.cbxMSG11.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG11.TabIndex = 3
        Me.cbxMSG11.Text = "None"
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(6, 83)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(195, 34)
        Me.Label129.TabIndex = 3071
        Me.Label129.Text = "#11 Action Delay(Sec)"
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(3, 363)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(195, 34)
        Me.Label130.TabIndex = 3086
        Me.Label130.Text = "#12 Action Delay(Sec)"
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
        Me.lblUnit14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit14.Location = New System.Drawing.Point(408, 422)
        Me.lblUnit14.Name = "lblUnit14"
        Me.lblUnit14.Size = New System.Drawing.Size(222, 32)
        Me.lblUnit14.TabIndex = 3101
        Me.lblUnit14.Text = " "
        Me.lblUnit13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit13.Location = New System.Drawing.Point(406, 142)
        Me.lblUnit13.Name = "lblUnit13"
        Me.lblUnit13.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit13.TabIndex = 3100
        Me.lblUnit13.Text = " "
        Me.txtAlarmStatus14.Location = New System.Drawing.Point(304, 523)
        Me.txtAlarmStatus14.Name = "txtAlarmStatus14"
        Me.txtAlarmStatus14.ReadOnly = True
        Me.txtAlarmStatus14.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus14.TabIndex = 15
        Me.txtAlarmStatus14.Text = "0"
        Me.txtAlarmStatus14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(4, 529)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(195, 34)
        Me.Label131.TabIndex = 3099
        Me.Label131.Text = "#14 Alarm Status"
        Me.txtAlarmStatus13.Location = New System.Drawing.Point(304, 242)
        Me.txtAlarmStatus13.Name = "txtAlarmStatus13"
        Me.txtAlarmStatus13.ReadOnly = True
        Me.txtAlarmStatus13.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus13.TabIndex = 7
        Me.txtAlarmStatus13.Text = "0"
        Me.txtAlarmStatus13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(6, 243)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(195, 34)
        Me.Label132.TabIndex = 3097
        Me.Label132.Text = "#13 Alarm Status"
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(4, 495)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(195, 34)
        Me.Label133.TabIndex = 3094
        Me.Label133.Text = "#14 Clear Point"
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(3, 142)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(195, 34)
        Me.Label134.TabIndex = 3074
        Me.Label134.Text = "#13 Set Point"
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(6, 311)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(134, 35)
        Me.Label135.TabIndex = 3095
        Me.Label135.Text = "#14 Action"
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(4, 209)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(195, 34)
        Me.Label136.TabIndex = 3082
        Me.Label136.Text = "#13 Clear Point"
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(2, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(135, 34)
        Me.Label137.TabIndex = 3069
        Me.Label137.Text = "#13 Source ID"
        Me.txtClearPoint13.Location = New System.Drawing.Point(304, 209)
        Me.txtClearPoint13.Name = "txtClearPoint13"
        Me.txtClearPoint13.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint13.TabIndex = 6
        Me.txtClearPoint13.Text = "0"
        Me.txtClearPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClearPoint14.Location = New System.Drawing.Point(306, 491)
        Me.txtClearPoint14.Name = "txtClearPoint14"
        Me.txtClearPoint14.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint14.TabIndex = 14
        Me.txtClearPoint14.Text = "0"
        Me.txtClearPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(3, 174)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(296, 34)
        Me.Label138.TabIndex = 3078
        Me.Label138.Text = "#13 Current Output EU Hold Value "
        Me.cbxAction13.ItemHeight = 20
        Me.cbxAction13.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction13.Location = New System.Drawing.Point(309, 38)
        Me.cbxAction13.Name = "cbxAction13"
        Me.cbxAction13.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction13.TabIndex = 1
        Me.cbxAction13.Text = "Do nothing"
        Me.txtHoldValue13.Location = New System.Drawing.Point(304, 175)
        Me.txtHoldValue13.Name = "txtHoldValue13"
        Me.txtHoldValue13.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue13.TabIndex = 5
        Me.txtHoldValue13.Text = "0"
        Me.txtHoldValue13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(4, 455)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(294, 34)
        Me.Label139.TabIndex = 3091
        Me.Label139.Text = "#14 Current Output EU Hold Value "
        Me.txtSetPoint13.Location = New System.Drawing.Point(306, 142)
        Me.txtSetPoint13.Name = "txtSetPoint13"
        Me.txtSetPoint13.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint13.TabIndex = 4
        Me.txtSetPoint13.Text = "0"
        Me.txtSetPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(4, 277)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(135, 34)
        Me.Label140.TabIndex = 3083
        Me.Label140.Text = "#14 Source ID"
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(3, 37)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(134, 35)
        Me.Label141.TabIndex = 3079
        Me.Label141.Text = "#13 Action"
        Me.txtHoldValue14.Location = New System.Drawing.Point(306, 457)
        Me.txtHoldValue14.Name = "txtHoldValue14"
        Me.txtHoldValue14.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue14.TabIndex = 13
        Me.txtHoldValue14.Text = "0"
        Me.txtHoldValue14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cbxAction14.ItemHeight = 20
        Me.cbxAction14.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction14.Location = New System.Drawing.Point(308, 315)
        Me.cbxAction14.Name = "cbxAction14"
        Me.cbxAction14.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction14.TabIndex = 9
        Me.cbxAction14.Text = "Do nothing"
        Me.cbxSourceID13.ItemHeight = 20
        Me.cbxSourceID13.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID13.Location = New System.Drawing.Point(308, 0)
        Me.cbxSourceID13.Name = "cbxSourceID13"
        Me.cbxSourceID13.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID13.TabIndex = 0
        Me.cbxSourceID13.Text = "None"
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(4, 422)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(195, 34)
        Me.Label142.TabIndex = 3087
        Me.Label142.Text = "#14 Set Point"
        Me.cbxSourceID14.ItemHeight = 20
        Me.cbxSourceID14.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID14.Location = New System.Drawing.Point(304, 278)
        Me.cbxSourceID14.Name = "cbxSourceID14"
        Me.cbxSourceID14.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID14.TabIndex = 8
        Me.cbxSourceID14.Text = "None"
        Me.txtActionDelay14.Location = New System.Drawing.Point(306, 351)
        Me.txtActionDelay14.Name = "txtActionDelay14"
        Me.txtActionDelay14.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay14.TabIndex = 10
        Me.txtActionDelay14.Text = "0"
        Me.txtActionDelay14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint14.Location = New System.Drawing.Point(306, 423)
        Me.txtSetPoint14.Name = "txtSetPoint14"
        Me.txtSetPoint14.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint14.TabIndex = 12
        Me.txtSetPoint14.Text = "0"
        Me.txtSetPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay13.Location = New System.Drawing.Point(308, 77)
        Me.txtActionDelay13.Name = "txtActionDelay13"
        Me.txtActionDelay13.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay13.TabIndex = 2
        Me.txtActionDelay13.Text = "0"
        Me.txtActionDelay13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(3, 106)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(225, 35)
        Me.Label143.TabIndex = 3077
        Me.Label143.Text = "#13 MSG Number"
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(3, 386)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(224, 35)
        Me.Label144.TabIndex = 3093
        Me.Label144.Text = "#14 MSG Number"
        Me.cbxMSG14.ItemHeight = 20
        Me.cbxMSG14.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG14.Location = New System.Drawing.Point(306, 388)
        Me.cbxMSG14.Name = "cbxMSG14"
        Me.cbxMSG14.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG14.TabIndex = 11
        Me.cbxMSG14.Text = "None"
        Me.cbxMSG13.ItemHeight = 20
        Me.cbxMSG13.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG13.Location = New System.Drawing.Point(308, 108)
        Me.cbxMSG13.Name = "cbxMSG13"
        Me.cbxMSG13.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG13.TabIndex = 3
        Me.cbxMSG13.Text = "None"
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(4, 72)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(195, 34)
        Me.Label145.TabIndex = 3071
        Me.Label145.Text = "#13 Action Delay(Sec)"
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(3, 346)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(195, 34)
        Me.Label146.TabIndex = 3086
        Me.Label146.Text = "#14 Action Delay(Sec)"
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
        Me.lblUnit16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit16.Location = New System.Drawing.Point(408, 408)
        Me.lblUnit16.Name = "lblUnit16"
        Me.lblUnit16.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit16.TabIndex = 3101
        Me.lblUnit16.Text = " "
        Me.lblUnit15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit15.Location = New System.Drawing.Point(408, 138)
        Me.lblUnit15.Name = "lblUnit15"
        Me.lblUnit15.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit15.TabIndex = 3100
        Me.lblUnit15.Text = " "
        Me.txtAlarmStatus16.Location = New System.Drawing.Point(306, 520)
        Me.txtAlarmStatus16.Name = "txtAlarmStatus16"
        Me.txtAlarmStatus16.ReadOnly = True
        Me.txtAlarmStatus16.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus16.TabIndex = 15
        Me.txtAlarmStatus16.Text = "0"
        Me.txtAlarmStatus16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(8, 528)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(195, 34)
        Me.Label147.TabIndex = 3099
        Me.Label147.Text = "#16 Alarm Status"
        Me.txtAlarmStatus15.Location = New System.Drawing.Point(306, 243)
        Me.txtAlarmStatus15.Name = "txtAlarmStatus15"
        Me.txtAlarmStatus15.ReadOnly = True
        Me.txtAlarmStatus15.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus15.TabIndex = 7
        Me.txtAlarmStatus15.Text = "0"
        Me.txtAlarmStatus15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(6, sampleSize)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(195, 34)
        Me.Label148.TabIndex = 3097
        Me.Label148.Text = "#15 Alarm Status"
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(6, 494)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(195, 34)
        Me.Label149.TabIndex = 3094
        Me.Label149.Text = "#16 Clear Point"
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(3, 142)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(195, 34)
        Me.Label150.TabIndex = 3074
        Me.Label150.Text = "#15 Set Point"
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(4, 308)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(134, 35)
        Me.Label151.TabIndex = 3095
        Me.Label151.Text = "#16 Action"
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(8, 206)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(195, 34)
        Me.Label152.TabIndex = 3082
        Me.Label152.Text = "#15 Clear Point"
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(4, 8)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(135, 34)
        Me.Label153.TabIndex = 3069
        Me.Label153.Text = "#15 Source ID"
        Me.txtClearPoint15.Location = New System.Drawing.Point(306, 206)
        Me.txtClearPoint15.Name = "txtClearPoint15"
        Me.txtClearPoint15.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint15.TabIndex = 6
        Me.txtClearPoint15.Text = "0"
        Me.txtClearPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClearPoint16.Location = New System.Drawing.Point(306, 480)
        Me.txtClearPoint16.Name = "txtClearPoint16"
        Me.txtClearPoint16.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint16.TabIndex = 14
        Me.txtClearPoint16.Text = "0"
        Me.txtClearPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(4, 172)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(296, 34)
        Me.Label154.TabIndex = 3078
        Me.Label154.Text = "#15 Current Output EU Hold Value "
        Me.cbxAction15.ItemHeight = 20
        Me.cbxAction15.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction15.Location = New System.Drawing.Point(309, 37)
        Me.cbxAction15.Name = "cbxAction15"
        Me.cbxAction15.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction15.TabIndex = 1
        Me.cbxAction15.Text = "Do nothing"
        Me.txtHoldValue15.Location = New System.Drawing.Point(306, 172)
        Me.txtHoldValue15.Name = "txtHoldValue15"
        Me.txtHoldValue15.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue15.TabIndex = 5
        Me.txtHoldValue15.Text = "0"
        Me.txtHoldValue15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(10, 451)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(272, 34)
        Me.Label155.TabIndex = 3091
        Me.Label155.Text = "#16 Current Output EU Hold Value "
        Me.txtSetPoint15.Location = New System.Drawing.Point(306, 138)
        Me.txtSetPoint15.Name = "txtSetPoint15"
        Me.txtSetPoint15.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint15.TabIndex = 4
        Me.txtSetPoint15.Text = "0"
        Me.txtSetPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(3, 274)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(135, 34)
        Me.Label156.TabIndex = 3083
        Me.Label156.Text = "#16 Source ID"
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(6, 40)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(134, 35)
        Me.Label157.TabIndex = 3079
        Me.Label157.Text = "#15 Action"
        Me.txtHoldValue16.Location = New System.Drawing.Point(306, 446)
        Me.txtHoldValue16.Name = "txtHoldValue16"
        Me.txtHoldValue16.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue16.TabIndex = 13
        Me.txtHoldValue16.Text = "0"
        Me.txtHoldValue16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cbxAction16.ItemHeight = 20
        Me.cbxAction16.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction16.Location = New System.Drawing.Point(306, 311)
        Me.cbxAction16.Name = "cbxAction16"
        Me.cbxAction16.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction16.TabIndex = 9
        Me.cbxAction16.Text = "Do nothing"
        Me.cbxSourceID15.ItemHeight = 20
        Me.cbxSourceID15.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID15.Location = New System.Drawing.Point(308, 0)
        Me.cbxSourceID15.Name = "cbxSourceID15"
        Me.cbxSourceID15.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID15.TabIndex = 0
        Me.cbxSourceID15.Text = "None"
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(4, 412)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(195, 34)
        Me.Label158.TabIndex = 3087
        Me.Label158.Text = "#16 Set Point"
        Me.cbxSourceID16.ItemHeight = 20
        Me.cbxSourceID16.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID16.Location = New System.Drawing.Point(306, 274)
        Me.cbxSourceID16.Name = "cbxSourceID16"
        Me.cbxSourceID16.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID16.TabIndex = 8
        Me.cbxSourceID16.Text = "None"
        Me.txtActionDelay16.Location = New System.Drawing.Point(306, 346)
        Me.txtActionDelay16.Name = "txtActionDelay16"
        Me.txtActionDelay16.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay16.TabIndex = 10
        Me.txtActionDelay16.Text = "0"
        Me.txtActionDelay16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint16.Location = New System.Drawing.Point(306, 412)
        Me.txtSetPoint16.Name = "txtSetPoint16"
        Me.txtSetPoint16.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint16.TabIndex = 12
        Me.txtSetPoint16.Text = "0"
        Me.txtSetPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay15.Location = New System.Drawing.Point(309, 75)
        Me.txtActionDelay15.Name = "txtActionDelay15"
        Me.txtActionDelay15.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay15.TabIndex = 2
        Me.txtActionDelay15.Text = "0"
        Me.txtActionDelay15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(4, 106)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(213, 35)
        Me.Label159.TabIndex = 3077
        Me.Label159.Text = "#15 MSG Number"
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(3, 377)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(196, 35)
        Me.Label160.TabIndex = 3093
        Me.Label160.Text = "#16 MSG Number"
        Me.cbxMSG16.ItemHeight = 20
        Me.cbxMSG16.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG16.Location = New System.Drawing.Point(306, 377)
        Me.cbxMSG16.Name = "cbxMSG16"
        Me.cbxMSG16.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG16.TabIndex = 11
        Me.cbxMSG16.Text = "None"
        Me.cbxMSG15.ItemHeight = 20
        Me.cbxMSG15.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG15.Location = New System.Drawing.Point(308, 106)
        Me.cbxMSG15.Name = "cbxMSG15"
        Me.cbxMSG15.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG15.TabIndex = 3
        Me.cbxMSG15.Text = "None"
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(6, 72)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(195, 34)
        Me.Label161.TabIndex = 3071
        Me.Label161.Text = "#15 Action Delay(Sec)"
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(3, 343)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(195, 34)
        Me.Label162.TabIndex = 3086
        Me.Label162.Text = "#16 Action Delay(Sec)"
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
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage14.TabIndex = 5
        Me.TabPage14.Text = "Current Input "
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.txtCurrentValueD.Enabled = False
        Me.txtCurrentValueD.Location = New System.Drawing.Point(641, 21)
        Me.txtCurrentValueD.Name = "txtCurrentValueD"
        Me.txtCurrentValueD.Size = New System.Drawing.Size(130, 26)
        Me.txtCurrentValueD.TabIndex = 1
        Me.txtCurrentValueD.Text = "0"
        Me.lblPresentValueD.AutoSize = True
        Me.lblPresentValueD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPresentValueD.Location = New System.Drawing.Point(433, 21)
        Me.lblPresentValueD.Name = "lblPresentValueD"
        Me.lblPresentValueD.Size = New System.Drawing.Size(109, 20)
        Me.lblPresentValueD.TabIndex = 406
        Me.lblPresentValueD.Text = "Present Value"
        Me.cbxFlowTimeUnitD.ItemHeight = 20
        Me.cbxFlowTimeUnitD.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnitD.Location = New System.Drawing.Point(196, 111)
        Me.cbxFlowTimeUnitD.Name = "cbxFlowTimeUnitD"
        Me.cbxFlowTimeUnitD.Size = New System.Drawing.Size(180, 28)
        Me.cbxFlowTimeUnitD.TabIndex = 4
        Me.cbxFlowTimeUnitD.Text = "Not Used"
        Me.Label173.AutoSize = True
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(18, 111)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(113, 20)
        Me.Label173.TabIndex = 404
        Me.Label173.Text = "Flow Time Unit"
        Me.btnCancelD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelD.Location = New System.Drawing.Point(22, 579)
        Me.btnCancelD.Name = "btnCancelD"
        Me.btnCancelD.Size = New System.Drawing.Size(93, 35)
        Me.btnCancelD.TabIndex = 14
        Me.btnCancelD.Text = "&Cancel"
        Me.btnRefreshAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAID.Location = New System.Drawing.Point(545, 584)
        Me.btnRefreshAID.Name = "btnRefreshAID"
        Me.btnRefreshAID.Size = New System.Drawing.Size(87, 30)
        Me.btnRefreshAID.TabIndex = 13
        Me.btnRefreshAID.Text = "&Refresh"
        Me.btnSubmitAID.Enabled = False
        Me.btnSubmitAID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAID.Location = New System.Drawing.Point(689, 584)
        Me.btnSubmitAID.Name = "btnSubmitAID"
    End Sub

End Class
