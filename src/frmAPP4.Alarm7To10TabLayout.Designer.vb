Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.Label179.Text = "Set Point"
        Me.cbxAction5.ItemHeight = 16
        Me.cbxAction5.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction5.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction5.Name = "cbxAction5"
        Me.cbxAction5.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction5.TabIndex = 2
        Me.cbxAction5.Text = "Do Nothing"
        Me.Label283.AutoSize = True
        Me.Label283.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label283.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label283.Location = New System.Drawing.Point(5, 55)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(47, 17)
        Me.Label283.TabIndex = 308
        Me.Label283.Text = "Action"
        Me.Label284.AutoSize = True
        Me.Label284.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label284.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label284.Location = New System.Drawing.Point(389, 83)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(77, 17)
        Me.Label284.TabIndex = 307
        Me.Label284.Text = "Clear Point"
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage9.Controls.Add(Me.GroupBox16)
        Me.TabPage9.Controls.Add(Me.GroupBox15)
        Me.TabPage9.Location = New System.Drawing.Point(4, 28)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(744, 393)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Alm#7-#8"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.GroupBox16.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox16.Controls.Add(Me.Label181)
        Me.GroupBox16.Controls.Add(Me.cbxSetup8)
        Me.GroupBox16.Controls.Add(Me.lblUnit8)
        Me.GroupBox16.Controls.Add(Me.Label183)
        Me.GroupBox16.Controls.Add(Me.cbxSourceID8)
        Me.GroupBox16.Controls.Add(Me.txtAlarmStatus8)
        Me.GroupBox16.Controls.Add(Me.Label185)
        Me.GroupBox16.Controls.Add(Me.Label190)
        Me.GroupBox16.Controls.Add(Me.Label192)
        Me.GroupBox16.Controls.Add(Me.txtClearPoint8)
        Me.GroupBox16.Controls.Add(Me.txtActionDelay8)
        Me.GroupBox16.Controls.Add(Me.txtSetPoint8)
        Me.GroupBox16.Controls.Add(Me.Label196)
        Me.GroupBox16.Controls.Add(Me.cbxAction8)
        Me.GroupBox16.Controls.Add(Me.Label289)
        Me.GroupBox16.Controls.Add(Me.Label290)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox16.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox16.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox16.TabIndex = 371
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Alarm #8"
        Me.Label181.AutoSize = True
        Me.Label181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(5, 113)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(33, 17)
        Me.Label181.TabIndex = 364
        Me.Label181.Text = "Unit"
        Me.cbxSetup8.ItemHeight = 16
        Me.cbxSetup8.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup8.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup8.Name = "cbxSetup8"
        Me.cbxSetup8.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup8.TabIndex = 0
        Me.cbxSetup8.Text = "Disable"
        Me.lblUnit8.AutoSize = True
        Me.lblUnit8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit8.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit8.Name = "lblUnit8"
        Me.lblUnit8.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit8.TabIndex = 369
        Me.lblUnit8.Text = "N/A"
        Me.Label183.AutoSize = True
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(5, 26)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(45, 17)
        Me.Label183.TabIndex = 310
        Me.Label183.Text = "Setup"
        Me.cbxSourceID8.ItemHeight = 16
        Me.cbxSourceID8.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID8.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID8.Name = "cbxSourceID8"
        Me.cbxSourceID8.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID8.TabIndex = 1
        Me.cbxSourceID8.Text = "None"
        Me.txtAlarmStatus8.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus8.Name = "txtAlarmStatus8"
        Me.txtAlarmStatus8.ReadOnly = True
        Me.txtAlarmStatus8.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus8.TabIndex = 0
        Me.txtAlarmStatus8.TabStop = False
        Me.txtAlarmStatus8.Text = "0"
        Me.Label185.AutoSize = True
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(389, 110)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(88, 17)
        Me.Label185.TabIndex = 309
        Me.Label185.Text = "Alarm Status"
        Me.Label190.AutoSize = True
        Me.Label190.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(389, 29)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(111, 17)
        Me.Label190.TabIndex = 304
        Me.Label190.Text = "Measurement ID"
        Me.Label192.AutoSize = True
        Me.Label192.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(389, 56)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(125, 17)
        Me.Label192.TabIndex = 305
        Me.Label192.Text = "Action Delay (Sec)"
        Me.txtClearPoint8.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint8.Name = "txtClearPoint8"
        Me.txtClearPoint8.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint8.TabIndex = 5
        Me.txtClearPoint8.Text = "0"
        Me.txtActionDelay8.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay8.Name = "txtActionDelay8"
        Me.txtActionDelay8.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay8.TabIndex = 3
        Me.txtActionDelay8.Text = "0"
        Me.txtSetPoint8.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint8.Name = "txtSetPoint8"
        Me.txtSetPoint8.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint8.TabIndex = 4
        Me.txtSetPoint8.Text = "0"
        Me.Label196.AutoSize = True
        Me.Label196.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(5, 84)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(65, 17)
        Me.Label196.TabIndex = 306
        Me.Label196.Text = "Set Point"
        Me.cbxAction8.ItemHeight = 16
        Me.cbxAction8.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction8.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction8.Name = "cbxAction8"
        Me.cbxAction8.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction8.TabIndex = 2
        Me.cbxAction8.Text = "Do Nothing"
        Me.Label289.AutoSize = True
        Me.Label289.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label289.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label289.Location = New System.Drawing.Point(5, 55)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(47, 17)
        Me.Label289.TabIndex = 308
        Me.Label289.Text = "Action"
        Me.Label290.AutoSize = True
        Me.Label290.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label290.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label290.Location = New System.Drawing.Point(389, 83)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(77, 17)
        Me.Label290.TabIndex = 307
        Me.Label290.Text = "Clear Point"
        Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.Controls.Add(Me.Label182)
        Me.GroupBox15.Controls.Add(Me.cbxSetup7)
        Me.GroupBox15.Controls.Add(Me.lblUnit7)
        Me.GroupBox15.Controls.Add(Me.Label184)
        Me.GroupBox15.Controls.Add(Me.txtAlarmStatus7)
        Me.GroupBox15.Controls.Add(Me.Label186)
        Me.GroupBox15.Controls.Add(Me.Label187)
        Me.GroupBox15.Controls.Add(Me.Label191)
        Me.GroupBox15.Controls.Add(Me.txtClearPoint7)
        Me.GroupBox15.Controls.Add(Me.txtActionDelay7)
        Me.GroupBox15.Controls.Add(Me.txtSetPoint7)
        Me.GroupBox15.Controls.Add(Me.cbxSourceID7)
        Me.GroupBox15.Controls.Add(Me.Label195)
        Me.GroupBox15.Controls.Add(Me.cbxAction7)
        Me.GroupBox15.Controls.Add(Me.Label287)
        Me.GroupBox15.Controls.Add(Me.Label288)
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox15.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox15.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox15.TabIndex = 370
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Alarm #7"
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(5, 113)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(33, 17)
        Me.Label182.TabIndex = 364
        Me.Label182.Text = "Unit"
        Me.cbxSetup7.ItemHeight = 16
        Me.cbxSetup7.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup7.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup7.Name = "cbxSetup7"
        Me.cbxSetup7.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup7.TabIndex = 0
        Me.cbxSetup7.Text = "Disable"
        Me.lblUnit7.AutoSize = True
        Me.lblUnit7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit7.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit7.Name = "lblUnit7"
        Me.lblUnit7.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit7.TabIndex = 368
        Me.lblUnit7.Text = "N/A"
        Me.Label184.AutoSize = True
        Me.Label184.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label184.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label184.Location = New System.Drawing.Point(5, 26)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(45, 17)
        Me.Label184.TabIndex = 310
        Me.Label184.Text = "Setup"
        Me.txtAlarmStatus7.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus7.Name = "txtAlarmStatus7"
        Me.txtAlarmStatus7.ReadOnly = True
        Me.txtAlarmStatus7.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus7.TabIndex = 0
        Me.txtAlarmStatus7.TabStop = False
        Me.txtAlarmStatus7.Text = "0"
        Me.Label186.AutoSize = True
        Me.Label186.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(389, 110)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(88, 17)
        Me.Label186.TabIndex = 309
        Me.Label186.Text = "Alarm Status"
        Me.Label187.AutoSize = True
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(389, 29)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(111, 17)
        Me.Label187.TabIndex = 304
        Me.Label187.Text = "Measurement ID"
        Me.Label191.AutoSize = True
        Me.Label191.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(389, 56)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(125, 17)
        Me.Label191.TabIndex = 305
        Me.Label191.Text = "Action Delay (Sec)"
        Me.txtClearPoint7.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint7.Name = "txtClearPoint7"
        Me.txtClearPoint7.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint7.TabIndex = 5
        Me.txtClearPoint7.Text = "0"
        Me.txtActionDelay7.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay7.Name = "txtActionDelay7"
        Me.txtActionDelay7.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay7.TabIndex = 3
        Me.txtActionDelay7.Text = "0"
        Me.txtSetPoint7.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint7.Name = "txtSetPoint7"
        Me.txtSetPoint7.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint7.TabIndex = 4
        Me.txtSetPoint7.Text = "0"
        Me.cbxSourceID7.ItemHeight = 16
        Me.cbxSourceID7.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID7.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID7.Name = "cbxSourceID7"
        Me.cbxSourceID7.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID7.TabIndex = 1
        Me.cbxSourceID7.Text = "None"
        Me.Label195.AutoSize = True
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(5, 84)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(65, 17)
        Me.Label195.TabIndex = 306
        Me.Label195.Text = "Set Point"
        Me.cbxAction7.ItemHeight = 16
        Me.cbxAction7.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction7.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction7.Name = "cbxAction7"
        Me.cbxAction7.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction7.TabIndex = 2
        Me.cbxAction7.Text = "Do Nothing"
        Me.Label287.AutoSize = True
        Me.Label287.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label287.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label287.Location = New System.Drawing.Point(5, 55)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(47, 17)
        Me.Label287.TabIndex = 308
        Me.Label287.Text = "Action"
        Me.Label288.AutoSize = True
        Me.Label288.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label288.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label288.Location = New System.Drawing.Point(389, 83)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(77, 17)
        Me.Label288.TabIndex = 307
        Me.Label288.Text = "Clear Point"
        Me.TabPage10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage10.Controls.Add(Me.GroupBox18)
        Me.TabPage10.Controls.Add(Me.GroupBox17)
        Me.TabPage10.Location = New System.Drawing.Point(4, 28)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(744, 393)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "Alm#9-#10"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.GroupBox18.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox18.Controls.Add(Me.Label197)
        Me.GroupBox18.Controls.Add(Me.cbxSetup10)
        Me.GroupBox18.Controls.Add(Me.lblUnit10)
        Me.GroupBox18.Controls.Add(Me.Label199)
        Me.GroupBox18.Controls.Add(Me.cbxSourceID10)
        Me.GroupBox18.Controls.Add(Me.txtAlarmStatus10)
        Me.GroupBox18.Controls.Add(Me.Label201)
        Me.GroupBox18.Controls.Add(Me.Label206)
        Me.GroupBox18.Controls.Add(Me.Label208)
        Me.GroupBox18.Controls.Add(Me.txtClearPoint10)
        Me.GroupBox18.Controls.Add(Me.txtActionDelay10)
        Me.GroupBox18.Controls.Add(Me.txtSetPoint10)
        Me.GroupBox18.Controls.Add(Me.Label212)
        Me.GroupBox18.Controls.Add(Me.cbxAction10)
        Me.GroupBox18.Controls.Add(Me.Label293)
        Me.GroupBox18.Controls.Add(Me.Label294)
        Me.GroupBox18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox18.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox18.TabIndex = 3103
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Alarm #10"
        Me.Label197.AutoSize = True
        Me.Label197.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(5, 113)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(33, 17)
        Me.Label197.TabIndex = 364
        Me.Label197.Text = "Unit"
        Me.cbxSetup10.ItemHeight = 16
        Me.cbxSetup10.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup10.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup10.Name = "cbxSetup10"
        Me.cbxSetup10.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup10.TabIndex = 0
        Me.cbxSetup10.Text = "Disable"
        Me.lblUnit10.AutoSize = True
        Me.lblUnit10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit10.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit10.Name = "lblUnit10"
        Me.lblUnit10.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit10.TabIndex = 3101
        Me.lblUnit10.Text = "N/A"
        Me.Label199.AutoSize = True
        Me.Label199.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(5, 26)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(45, 17)
        Me.Label199.TabIndex = 310
        Me.Label199.Text = "Setup"
        Me.cbxSourceID10.ItemHeight = 16
        Me.cbxSourceID10.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID10.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID10.Name = "cbxSourceID10"
        Me.cbxSourceID10.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID10.TabIndex = 1
        Me.cbxSourceID10.Text = "None"
        Me.txtAlarmStatus10.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus10.Name = "txtAlarmStatus10"
        Me.txtAlarmStatus10.ReadOnly = True
        Me.txtAlarmStatus10.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus10.TabIndex = 0
        Me.txtAlarmStatus10.TabStop = False
        Me.txtAlarmStatus10.Text = "0"
        Me.Label201.AutoSize = True
        Me.Label201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(389, 110)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(88, 17)
        Me.Label201.TabIndex = 309
        Me.Label201.Text = "Alarm Status"
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(389, 29)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(111, 17)
        Me.Label206.TabIndex = 304
        Me.Label206.Text = "Measurement ID"
        Me.Label208.AutoSize = True
        Me.Label208.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label208.Location = New System.Drawing.Point(389, 56)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(125, 17)
        Me.Label208.TabIndex = 305
        Me.Label208.Text = "Action Delay (Sec)"
        Me.txtClearPoint10.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint10.Name = "txtClearPoint10"
        Me.txtClearPoint10.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint10.TabIndex = 5
        Me.txtClearPoint10.Text = "0"
        Me.txtActionDelay10.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay10.Name = "txtActionDelay10"
        Me.txtActionDelay10.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay10.TabIndex = 3
        Me.txtActionDelay10.Text = "0"
        Me.txtSetPoint10.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint10.Name = "txtSetPoint10"
        Me.txtSetPoint10.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint10.TabIndex = 4
        Me.txtSetPoint10.Text = "0"
        Me.Label212.AutoSize = True
        Me.Label212.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label212.Location = New System.Drawing.Point(5, 84)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(65, 17)
        Me.Label212.TabIndex = 306
        Me.Label212.Text = "Set Point"
        Me.cbxAction10.ItemHeight = 16
        Me.cbxAction10.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction10.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction10.Name = "cbxAction10"
        Me.cbxAction10.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction10.TabIndex = 2
        Me.cbxAction10.Text = "Do Nothing"
        Me.Label293.AutoSize = True
        Me.Label293.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label293.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label293.Location = New System.Drawing.Point(5, 55)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(47, 17)
        Me.Label293.TabIndex = 308
        Me.Label293.Text = "Action"
        Me.Label294.AutoSize = True
        Me.Label294.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label294.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label294.Location = New System.Drawing.Point(389, 83)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(77, 17)
        Me.Label294.TabIndex = 307
        Me.Label294.Text = "Clear Point"
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.Label198)
        Me.GroupBox17.Controls.Add(Me.cbxSetup9)
        Me.GroupBox17.Controls.Add(Me.lblUnit9)
        Me.GroupBox17.Controls.Add(Me.Label200)
        Me.GroupBox17.Controls.Add(Me.txtAlarmStatus9)
        Me.GroupBox17.Controls.Add(Me.Label202)
        Me.GroupBox17.Controls.Add(Me.Label203)
        Me.GroupBox17.Controls.Add(Me.Label207)
        Me.GroupBox17.Controls.Add(Me.txtClearPoint9)
        Me.GroupBox17.Controls.Add(Me.txtActionDelay9)
        Me.GroupBox17.Controls.Add(Me.txtSetPoint9)
        Me.GroupBox17.Controls.Add(Me.cbxSourceID9)
        Me.GroupBox17.Controls.Add(Me.Label211)
        Me.GroupBox17.Controls.Add(Me.cbxAction9)
        Me.GroupBox17.Controls.Add(Me.Label291)
        Me.GroupBox17.Controls.Add(Me.Label292)
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox17.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox17.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox17.TabIndex = 3102
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Alarm #9"
        Me.Label198.AutoSize = True
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(5, 113)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(33, 17)
        Me.Label198.TabIndex = 364
        Me.Label198.Text = "Unit"
        Me.cbxSetup9.ItemHeight = 16
        Me.cbxSetup9.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup9.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup9.Name = "cbxSetup9"
        Me.cbxSetup9.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup9.TabIndex = 0
        Me.cbxSetup9.Text = "Disable"
        Me.lblUnit9.AutoSize = True
        Me.lblUnit9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit9.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit9.Name = "lblUnit9"
        Me.lblUnit9.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit9.TabIndex = 3100
        Me.lblUnit9.Text = "N/A"
        Me.Label200.AutoSize = True
        Me.Label200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(5, 26)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(45, 17)
        Me.Label200.TabIndex = 310
        Me.Label200.Text = "Setup"
        Me.txtAlarmStatus9.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus9.Name = "txtAlarmStatus9"
        Me.txtAlarmStatus9.ReadOnly = True
        Me.txtAlarmStatus9.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus9.TabIndex = 0
        Me.txtAlarmStatus9.TabStop = False
        Me.txtAlarmStatus9.Text = "0"
        Me.Label202.AutoSize = True
        Me.Label202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(389, 110)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(88, 17)
        Me.Label202.TabIndex = 309
        Me.Label202.Text = "Alarm Status"
        Me.Label203.AutoSize = True
        Me.Label203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(389, 29)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(111, 17)
        Me.Label203.TabIndex = 304
        Me.Label203.Text = "Measurement ID"
        Me.Label207.AutoSize = True
        Me.Label207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(389, 56)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(125, 17)
        Me.Label207.TabIndex = 305
        Me.Label207.Text = "Action Delay (Sec)"
        Me.txtClearPoint9.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint9.Name = "txtClearPoint9"
        Me.txtClearPoint9.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint9.TabIndex = 5
        Me.txtClearPoint9.Text = "0"
        Me.txtActionDelay9.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay9.Name = "txtActionDelay9"
        Me.txtActionDelay9.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay9.TabIndex = 3
        Me.txtActionDelay9.Text = "0"
        Me.txtSetPoint9.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint9.Name = "txtSetPoint9"
        Me.txtSetPoint9.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint9.TabIndex = 4
        Me.txtSetPoint9.Text = "0"
        Me.cbxSourceID9.ItemHeight = 16
        Me.cbxSourceID9.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID9.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID9.Name = "cbxSourceID9"
        Me.cbxSourceID9.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID9.TabIndex = 1
        Me.cbxSourceID9.Text = "None"
        Me.Label211.AutoSize = True
        Me.Label211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label211.Location = New System.Drawing.Point(5, 84)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(65, 17)
        Me.Label211.TabIndex = 306
        Me.Label211.Text = "Set Point"
        Me.cbxAction9.ItemHeight = 16
        Me.cbxAction9.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction9.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction9.Name = "cbxAction9"
        Me.cbxAction9.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction9.TabIndex = 2
        Me.cbxAction9.Text = "Do Nothing"
        Me.Label291.AutoSize = True
        Me.Label291.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label291.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label291.Location = New System.Drawing.Point(5, 55)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(47, 17)
        Me.Label291.TabIndex = 308
        Me.Label291.Text = "Action"
        Me.Label292.AutoSize = True
        Me.Label292.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label292.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label292.Location = New System.Drawing.Point(389, 83)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(77, 17)
        Me.Label292.TabIndex = 307
        Me.Label292.Text = "Clear Point"
        Me.TabPage11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage11.Controls.Add(Me.GroupBox20)
        Me.TabPage11.Controls.Add(Me.GroupBox19)
        Me.TabPage11.Location = New System.Drawing.Point(4, 28)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(744, 393)
        Me.TabPage11.TabIndex = 5
        Me.TabPage11.Text = "Alm#11-#12"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.GroupBox20.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox20.Controls.Add(Me.Label213)
        Me.GroupBox20.Controls.Add(Me.lblUnit12)
        Me.GroupBox20.Controls.Add(Me.cbxSetup12)
        Me.GroupBox20.Controls.Add(Me.cbxSourceID12)
        Me.GroupBox20.Controls.Add(Me.Label215)
        Me.GroupBox20.Controls.Add(Me.txtAlarmStatus12)
        Me.GroupBox20.Controls.Add(Me.Label217)
        Me.GroupBox20.Controls.Add(Me.Label222)
        Me.GroupBox20.Controls.Add(Me.Label224)
        Me.GroupBox20.Controls.Add(Me.txtClearPoint12)
        Me.GroupBox20.Controls.Add(Me.txtActionDelay12)
        Me.GroupBox20.Controls.Add(Me.txtSetPoint12)
        Me.GroupBox20.Controls.Add(Me.Label228)
        Me.GroupBox20.Controls.Add(Me.cbxAction12)
        Me.GroupBox20.Controls.Add(Me.Label297)
        Me.GroupBox20.Controls.Add(Me.Label298)
        Me.GroupBox20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox20.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox20.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox20.TabIndex = 3103
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Alarm #12"
        Me.Label213.AutoSize = True
        Me.Label213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label213.Location = New System.Drawing.Point(5, 113)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(33, 17)
        Me.Label213.TabIndex = 364
        Me.Label213.Text = "Unit"
        Me.lblUnit12.AutoSize = True
        Me.lblUnit12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit12.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit12.Name = "lblUnit12"
        Me.lblUnit12.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit12.TabIndex = 3101
        Me.lblUnit12.Text = "N/A"
        Me.cbxSetup12.ItemHeight = 16
        Me.cbxSetup12.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup12.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup12.Name = "cbxSetup12"
        Me.cbxSetup12.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup12.TabIndex = 0
        Me.cbxSetup12.Text = "Disable"
        Me.cbxSourceID12.ItemHeight = 16
        Me.cbxSourceID12.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID12.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID12.Name = "cbxSourceID12"
        Me.cbxSourceID12.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID12.TabIndex = 1
        Me.cbxSourceID12.Text = "None"
        Me.Label215.AutoSize = True
        Me.Label215.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(5, 26)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(45, 17)
        Me.Label215.TabIndex = 310
        Me.Label215.Text = "Setup"
        Me.txtAlarmStatus12.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus12.Name = "txtAlarmStatus12"
        Me.txtAlarmStatus12.ReadOnly = True
        Me.txtAlarmStatus12.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus12.TabIndex = 0
        Me.txtAlarmStatus12.TabStop = False
        Me.txtAlarmStatus12.Text = "0"
        Me.Label217.AutoSize = True
        Me.Label217.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label217.Location = New System.Drawing.Point(389, 110)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(88, 17)
        Me.Label217.TabIndex = 309
        Me.Label217.Text = "Alarm Status"
        Me.Label222.AutoSize = True
        Me.Label222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label222.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label222.Location = New System.Drawing.Point(389, 29)
        Me.Label222.Name = "Label222"
    End Sub

End Class
