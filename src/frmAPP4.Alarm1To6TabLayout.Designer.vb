Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Label278
        '
        Me.Label278.TabIndex = 308
        Me.Label278.Text = "Action"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label279.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label279.Location = New System.Drawing.Point(389, 83)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(77, 17)
        Me.Label279.TabIndex = 307
        Me.Label279.Text = "Clear Point"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.Label128)
        Me.GroupBox9.Controls.Add(Me.lblAlmUnit1)
        Me.GroupBox9.Controls.Add(Me.cbxSetup1)
        Me.GroupBox9.Controls.Add(Me.Label132)
        Me.GroupBox9.Controls.Add(Me.txtAlarmStatus1)
        Me.GroupBox9.Controls.Add(Me.Label137)
        Me.GroupBox9.Controls.Add(Me.Label141)
        Me.GroupBox9.Controls.Add(Me.Label142)
        Me.GroupBox9.Controls.Add(Me.txtClearPoint1)
        Me.GroupBox9.Controls.Add(Me.txtActionDelay1)
        Me.GroupBox9.Controls.Add(Me.txtSetPoint1)
        Me.GroupBox9.Controls.Add(Me.cbxSourceID1)
        Me.GroupBox9.Controls.Add(Me.Label275)
        Me.GroupBox9.Controls.Add(Me.cbxAction1)
        Me.GroupBox9.Controls.Add(Me.Label276)
        Me.GroupBox9.Controls.Add(Me.Label277)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox9.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox9.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox9.TabIndex = 363
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Alarm #1"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(5, 113)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(33, 17)
        Me.Label128.TabIndex = 364
        Me.Label128.Text = "Unit"
        '
        'lblAlmUnit1
        '
        Me.lblAlmUnit1.AutoSize = True
        Me.lblAlmUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlmUnit1.Location = New System.Drawing.Point(126, 114)
        Me.lblAlmUnit1.Name = "lblAlmUnit1"
        Me.lblAlmUnit1.Size = New System.Drawing.Size(31, 17)
        Me.lblAlmUnit1.TabIndex = 363
        Me.lblAlmUnit1.Text = "N/A"
        '
        'cbxSetup1
        '
        Me.cbxSetup1.ItemHeight = 16
        Me.cbxSetup1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup1.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup1.Name = "cbxSetup1"
        Me.cbxSetup1.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup1.TabIndex = 0
        Me.cbxSetup1.Text = "Disable"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(5, 26)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(45, 17)
        Me.Label132.TabIndex = 310
        Me.Label132.Text = "Setup"
        '
        'txtAlarmStatus1
        '
        Me.txtAlarmStatus1.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus1.Name = "txtAlarmStatus1"
        Me.txtAlarmStatus1.ReadOnly = True
        Me.txtAlarmStatus1.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus1.TabIndex = 303
        Me.txtAlarmStatus1.TabStop = False
        Me.txtAlarmStatus1.Text = "0"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(389, 110)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(88, 17)
        Me.Label137.TabIndex = 309
        Me.Label137.Text = "Alarm Status"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(389, 29)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(111, 17)
        Me.Label141.TabIndex = 304
        Me.Label141.Text = "Measurement ID"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(389, 56)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(125, 17)
        Me.Label142.TabIndex = 305
        Me.Label142.Text = "Action Delay (Sec)"
        '
        'txtClearPoint1
        '
        Me.txtClearPoint1.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint1.Name = "txtClearPoint1"
        Me.txtClearPoint1.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint1.TabIndex = 5
        Me.txtClearPoint1.Text = "0"
        '
        'txtActionDelay1
        '
        Me.txtActionDelay1.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay1.Name = "txtActionDelay1"
        Me.txtActionDelay1.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay1.TabIndex = 3
        Me.txtActionDelay1.Text = "0"
        '
        'txtSetPoint1
        '
        Me.txtSetPoint1.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint1.Name = "txtSetPoint1"
        Me.txtSetPoint1.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint1.TabIndex = 4
        Me.txtSetPoint1.Text = "0"
        '
        'cbxSourceID1
        '
        Me.cbxSourceID1.ItemHeight = 16
        Me.cbxSourceID1.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID1.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID1.Name = "cbxSourceID1"
        Me.cbxSourceID1.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID1.TabIndex = 1
        Me.cbxSourceID1.Text = "None"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label275.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label275.Location = New System.Drawing.Point(5, 84)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(65, 17)
        Me.Label275.TabIndex = 306
        Me.Label275.Text = "Set Point"
        '
        'cbxAction1
        '
        Me.cbxAction1.ItemHeight = 16
        Me.cbxAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction1.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction1.Name = "cbxAction1"
        Me.cbxAction1.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction1.TabIndex = 2
        Me.cbxAction1.Text = "Do Nothing"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label276.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label276.Location = New System.Drawing.Point(5, 55)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(47, 17)
        Me.Label276.TabIndex = 308
        Me.Label276.Text = "Action"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label277.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label277.Location = New System.Drawing.Point(389, 83)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(77, 17)
        Me.Label277.TabIndex = 307
        Me.Label277.Text = "Clear Point"
        '
        'TabPage7
        '
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.GroupBox12)
        Me.TabPage7.Controls.Add(Me.GroupBox11)
        Me.TabPage7.Location = New System.Drawing.Point(4, 28)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage7.Size = New System.Drawing.Size(744, 393)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Alm#3-#4"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.Label145)
        Me.GroupBox12.Controls.Add(Me.cbxSetup4)
        Me.GroupBox12.Controls.Add(Me.lblAlmUnit4)
        Me.GroupBox12.Controls.Add(Me.Label147)
        Me.GroupBox12.Controls.Add(Me.cbxSourceID4)
        Me.GroupBox12.Controls.Add(Me.txtAlarmStatus4)
        Me.GroupBox12.Controls.Add(Me.Label149)
        Me.GroupBox12.Controls.Add(Me.Label154)
        Me.GroupBox12.Controls.Add(Me.Label156)
        Me.GroupBox12.Controls.Add(Me.txtClearPoint4)
        Me.GroupBox12.Controls.Add(Me.txtActionDelay4)
        Me.GroupBox12.Controls.Add(Me.txtSetPoint4)
        Me.GroupBox12.Controls.Add(Me.Label160)
        Me.GroupBox12.Controls.Add(Me.cbxAction4)
        Me.GroupBox12.Controls.Add(Me.Label281)
        Me.GroupBox12.Controls.Add(Me.Label282)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox12.TabIndex = 364
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Alarm #4"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(5, 113)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(33, 17)
        Me.Label145.TabIndex = 364
        Me.Label145.Text = "Unit"
        '
        'cbxSetup4
        '
        Me.cbxSetup4.ItemHeight = 16
        Me.cbxSetup4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup4.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup4.Name = "cbxSetup4"
        Me.cbxSetup4.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup4.TabIndex = 0
        Me.cbxSetup4.Text = "Disable"
        '
        'lblAlmUnit4
        '
        Me.lblAlmUnit4.AutoSize = True
        Me.lblAlmUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlmUnit4.Location = New System.Drawing.Point(126, 111)
        Me.lblAlmUnit4.Name = "lblAlmUnit4"
        Me.lblAlmUnit4.Size = New System.Drawing.Size(31, 17)
        Me.lblAlmUnit4.TabIndex = 347
        Me.lblAlmUnit4.Text = "N/A"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(5, 26)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(45, 17)
        Me.Label147.TabIndex = 310
        Me.Label147.Text = "Setup"
        '
        'cbxSourceID4
        '
        Me.cbxSourceID4.ItemHeight = 16
        Me.cbxSourceID4.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID4.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID4.Name = "cbxSourceID4"
        Me.cbxSourceID4.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID4.TabIndex = 1
        Me.cbxSourceID4.Text = "None"
        '
        'txtAlarmStatus4
        '
        Me.txtAlarmStatus4.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus4.Name = "txtAlarmStatus4"
        Me.txtAlarmStatus4.ReadOnly = True
        Me.txtAlarmStatus4.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus4.TabIndex = 303
        Me.txtAlarmStatus4.TabStop = False
        Me.txtAlarmStatus4.Text = "0"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(389, 110)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(88, 17)
        Me.Label149.TabIndex = 309
        Me.Label149.Text = "Alarm Status"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(389, 29)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(111, 17)
        Me.Label154.TabIndex = 304
        Me.Label154.Text = "Measurement ID"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(389, 56)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(125, 17)
        Me.Label156.TabIndex = 305
        Me.Label156.Text = "Action Delay (Sec)"
        '
        'txtClearPoint4
        '
        Me.txtClearPoint4.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint4.Name = "txtClearPoint4"
        Me.txtClearPoint4.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint4.TabIndex = 5
        Me.txtClearPoint4.Text = "0"
        '
        'txtActionDelay4
        '
        Me.txtActionDelay4.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay4.Name = "txtActionDelay4"
        Me.txtActionDelay4.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay4.TabIndex = 3
        Me.txtActionDelay4.Text = "0"
        '
        'txtSetPoint4
        '
        Me.txtSetPoint4.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint4.Name = "txtSetPoint4"
        Me.txtSetPoint4.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint4.TabIndex = 4
        Me.txtSetPoint4.Text = "0"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(5, 84)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(65, 17)
        Me.Label160.TabIndex = 306
        Me.Label160.Text = "Set Point"
        '
        'cbxAction4
        '
        Me.cbxAction4.ItemHeight = 16
        Me.cbxAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction4.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction4.Name = "cbxAction4"
        Me.cbxAction4.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction4.TabIndex = 2
        Me.cbxAction4.Text = "Do Nothing"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label281.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label281.Location = New System.Drawing.Point(5, 55)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(47, 17)
        Me.Label281.TabIndex = 308
        Me.Label281.Text = "Action"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label282.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label282.Location = New System.Drawing.Point(389, 83)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(77, 17)
        Me.Label282.TabIndex = 307
        Me.Label282.Text = "Clear Point"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.Label130)
        Me.GroupBox11.Controls.Add(Me.cbxSetup3)
        Me.GroupBox11.Controls.Add(Me.lblAlmUnit3)
        Me.GroupBox11.Controls.Add(Me.Label146)
        Me.GroupBox11.Controls.Add(Me.txtAlarmStatus3)
        Me.GroupBox11.Controls.Add(Me.Label148)
        Me.GroupBox11.Controls.Add(Me.Label150)
        Me.GroupBox11.Controls.Add(Me.Label151)
        Me.GroupBox11.Controls.Add(Me.txtClearPoint3)
        Me.GroupBox11.Controls.Add(Me.txtActionDelay3)
        Me.GroupBox11.Controls.Add(Me.txtSetPoint3)
        Me.GroupBox11.Controls.Add(Me.cbxSourceID3)
        Me.GroupBox11.Controls.Add(Me.Label155)
        Me.GroupBox11.Controls.Add(Me.cbxAction3)
        Me.GroupBox11.Controls.Add(Me.Label159)
        Me.GroupBox11.Controls.Add(Me.Label280)
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox11.TabIndex = 363
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Alarm #3"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(5, 113)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(33, 17)
        Me.Label130.TabIndex = 364
        Me.Label130.Text = "Unit"
        '
        'cbxSetup3
        '
        Me.cbxSetup3.ItemHeight = 16
        Me.cbxSetup3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup3.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup3.Name = "cbxSetup3"
        Me.cbxSetup3.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup3.TabIndex = 0
        Me.cbxSetup3.Text = "Disable"
        '
        'lblAlmUnit3
        '
        Me.lblAlmUnit3.AutoSize = True
        Me.lblAlmUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlmUnit3.Location = New System.Drawing.Point(126, 114)
        Me.lblAlmUnit3.Name = "lblAlmUnit3"
        Me.lblAlmUnit3.Size = New System.Drawing.Size(31, 17)
        Me.lblAlmUnit3.TabIndex = 346
        Me.lblAlmUnit3.Text = "N/A"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(5, 26)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(45, 17)
        Me.Label146.TabIndex = 310
        Me.Label146.Text = "Setup"
        '
        'txtAlarmStatus3
        '
        Me.txtAlarmStatus3.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus3.Name = "txtAlarmStatus3"
        Me.txtAlarmStatus3.ReadOnly = True
        Me.txtAlarmStatus3.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus3.TabIndex = 303
        Me.txtAlarmStatus3.TabStop = False
        Me.txtAlarmStatus3.Text = "0"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(389, 110)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(88, 17)
        Me.Label148.TabIndex = 309
        Me.Label148.Text = "Alarm Status"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(389, 29)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(111, 17)
        Me.Label150.TabIndex = 304
        Me.Label150.Text = "Measurement ID"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(389, 56)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(125, 17)
        Me.Label151.TabIndex = 305
        Me.Label151.Text = "Action Delay (Sec)"
        '
        'txtClearPoint3
        '
        Me.txtClearPoint3.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint3.Name = "txtClearPoint3"
        Me.txtClearPoint3.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint3.TabIndex = 5
        Me.txtClearPoint3.Text = "0"
        '
        'txtActionDelay3
        '
        Me.txtActionDelay3.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay3.Name = "txtActionDelay3"
        Me.txtActionDelay3.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay3.TabIndex = 3
        Me.txtActionDelay3.Text = "0"
        '
        'txtSetPoint3
        '
        Me.txtSetPoint3.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint3.Name = "txtSetPoint3"
        Me.txtSetPoint3.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint3.TabIndex = 4
        Me.txtSetPoint3.Text = "0"
        '
        'cbxSourceID3
        '
        Me.cbxSourceID3.ItemHeight = 16
        Me.cbxSourceID3.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID3.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID3.Name = "cbxSourceID3"
        Me.cbxSourceID3.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID3.TabIndex = 1
        Me.cbxSourceID3.Text = "None"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(5, 84)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(65, 17)
        Me.Label155.TabIndex = 306
        Me.Label155.Text = "Set Point"
        '
        'cbxAction3
        '
        Me.cbxAction3.ItemHeight = 16
        Me.cbxAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction3.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction3.Name = "cbxAction3"
        Me.cbxAction3.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction3.TabIndex = 2
        Me.cbxAction3.Text = "Do Nothing"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(5, 55)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(47, 17)
        Me.Label159.TabIndex = 308
        Me.Label159.Text = "Action"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label280.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label280.Location = New System.Drawing.Point(389, 83)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(77, 17)
        Me.Label280.TabIndex = 307
        Me.Label280.Text = "Clear Point"
        '
        'TabPage8
        '
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.GroupBox14)
        Me.TabPage8.Controls.Add(Me.GroupBox13)
        Me.TabPage8.Location = New System.Drawing.Point(4, 28)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(744, 393)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Alm#5-#6"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Controls.Add(Me.Label161)
        Me.GroupBox14.Controls.Add(Me.cbxSetup6)
        Me.GroupBox14.Controls.Add(Me.lblUnit6)
        Me.GroupBox14.Controls.Add(Me.Label167)
        Me.GroupBox14.Controls.Add(Me.cbxSourceID6)
        Me.GroupBox14.Controls.Add(Me.txtAlarmStatus6)
        Me.GroupBox14.Controls.Add(Me.Label169)
        Me.GroupBox14.Controls.Add(Me.Label174)
        Me.GroupBox14.Controls.Add(Me.Label176)
        Me.GroupBox14.Controls.Add(Me.txtClearPoint6)
        Me.GroupBox14.Controls.Add(Me.txtActionDelay6)
        Me.GroupBox14.Controls.Add(Me.txtSetPoint6)
        Me.GroupBox14.Controls.Add(Me.Label180)
        Me.GroupBox14.Controls.Add(Me.cbxAction6)
        Me.GroupBox14.Controls.Add(Me.Label285)
        Me.GroupBox14.Controls.Add(Me.Label286)
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox14.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox14.TabIndex = 371
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Alarm #6"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(5, 113)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(33, 17)
        Me.Label161.TabIndex = 364
        Me.Label161.Text = "Unit"
        '
        'cbxSetup6
        '
        Me.cbxSetup6.ItemHeight = 16
        Me.cbxSetup6.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup6.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup6.Name = "cbxSetup6"
        Me.cbxSetup6.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup6.TabIndex = 0
        Me.cbxSetup6.Text = "Disable"
        '
        'lblUnit6
        '
        Me.lblUnit6.AutoSize = True
        Me.lblUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit6.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit6.Name = "lblUnit6"
        Me.lblUnit6.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit6.TabIndex = 369
        Me.lblUnit6.Text = "N/A"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(5, 26)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(45, 17)
        Me.Label167.TabIndex = 310
        Me.Label167.Text = "Setup"
        '
        'cbxSourceID6
        '
        Me.cbxSourceID6.ItemHeight = 16
        Me.cbxSourceID6.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID6.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID6.Name = "cbxSourceID6"
        Me.cbxSourceID6.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID6.TabIndex = 1
        Me.cbxSourceID6.Text = "None"
        '
        'txtAlarmStatus6
        '
        Me.txtAlarmStatus6.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus6.Name = "txtAlarmStatus6"
        Me.txtAlarmStatus6.ReadOnly = True
        Me.txtAlarmStatus6.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus6.TabIndex = 303
        Me.txtAlarmStatus6.TabStop = False
        Me.txtAlarmStatus6.Text = "0"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(389, 110)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(88, 17)
        Me.Label169.TabIndex = 309
        Me.Label169.Text = "Alarm Status"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(389, 29)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(111, 17)
        Me.Label174.TabIndex = 304
        Me.Label174.Text = "Measurement ID"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label176.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label176.Location = New System.Drawing.Point(389, 56)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(125, 17)
        Me.Label176.TabIndex = 305
        Me.Label176.Text = "Action Delay (Sec)"
        '
        'txtClearPoint6
        '
        Me.txtClearPoint6.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint6.Name = "txtClearPoint6"
        Me.txtClearPoint6.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint6.TabIndex = 5
        Me.txtClearPoint6.Text = "0"
        '
        'txtActionDelay6
        '
        Me.txtActionDelay6.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay6.Name = "txtActionDelay6"
        Me.txtActionDelay6.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay6.TabIndex = 3
        Me.txtActionDelay6.Text = "0"
        '
        'txtSetPoint6
        '
        Me.txtSetPoint6.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint6.Name = "txtSetPoint6"
        Me.txtSetPoint6.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint6.TabIndex = 4
        Me.txtSetPoint6.Text = "0"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label180.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label180.Location = New System.Drawing.Point(5, 84)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(65, 17)
        Me.Label180.TabIndex = 306
        Me.Label180.Text = "Set Point"
        '
        'cbxAction6
        '
        Me.cbxAction6.ItemHeight = 16
        Me.cbxAction6.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction6.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction6.Name = "cbxAction6"
        Me.cbxAction6.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction6.TabIndex = 2
        Me.cbxAction6.Text = "Do Nothing"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label285.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label285.Location = New System.Drawing.Point(5, 55)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(47, 17)
        Me.Label285.TabIndex = 308
        Me.Label285.Text = "Action"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label286.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label286.Location = New System.Drawing.Point(389, 83)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(77, 17)
        Me.Label286.TabIndex = 307
        Me.Label286.Text = "Clear Point"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.Label162)
        Me.GroupBox13.Controls.Add(Me.cbxSetup5)
        Me.GroupBox13.Controls.Add(Me.lblUnit5)
        Me.GroupBox13.Controls.Add(Me.Label168)
        Me.GroupBox13.Controls.Add(Me.txtAlarmStatus5)
        Me.GroupBox13.Controls.Add(Me.Label170)
        Me.GroupBox13.Controls.Add(Me.Label171)
        Me.GroupBox13.Controls.Add(Me.Label175)
        Me.GroupBox13.Controls.Add(Me.txtClearPoint5)
        Me.GroupBox13.Controls.Add(Me.txtActionDelay5)
        Me.GroupBox13.Controls.Add(Me.txtSetPoint5)
        Me.GroupBox13.Controls.Add(Me.cbxSourceID5)
        Me.GroupBox13.Controls.Add(Me.Label179)
        Me.GroupBox13.Controls.Add(Me.cbxAction5)
        Me.GroupBox13.Controls.Add(Me.Label283)
        Me.GroupBox13.Controls.Add(Me.Label284)
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox13.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox13.TabIndex = 370
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Alarm #5"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(5, 113)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(33, 17)
        Me.Label162.TabIndex = 364
        Me.Label162.Text = "Unit"
        '
        'cbxSetup5
        '
        Me.cbxSetup5.ItemHeight = 16
        Me.cbxSetup5.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup5.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup5.Name = "cbxSetup5"
        Me.cbxSetup5.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup5.TabIndex = 0
        Me.cbxSetup5.Text = "Disable"
        '
        'lblUnit5
        '
        Me.lblUnit5.AutoSize = True
        Me.lblUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit5.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit5.Name = "lblUnit5"
        Me.lblUnit5.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit5.TabIndex = 368
        Me.lblUnit5.Text = "N/A"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label168.Location = New System.Drawing.Point(5, 26)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(45, 17)
        Me.Label168.TabIndex = 310
        Me.Label168.Text = "Setup"
        '
        'txtAlarmStatus5
        '
        Me.txtAlarmStatus5.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus5.Name = "txtAlarmStatus5"
        Me.txtAlarmStatus5.ReadOnly = True
        Me.txtAlarmStatus5.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus5.TabIndex = 303
        Me.txtAlarmStatus5.TabStop = False
        Me.txtAlarmStatus5.Text = "0"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(389, 110)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(88, 17)
        Me.Label170.TabIndex = 309
        Me.Label170.Text = "Alarm Status"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label171.Location = New System.Drawing.Point(389, 29)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(111, 17)
        Me.Label171.TabIndex = 304
        Me.Label171.Text = "Measurement ID"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(389, 56)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(125, 17)
        Me.Label175.TabIndex = 305
        Me.Label175.Text = "Action Delay (Sec)"
        '
        'txtClearPoint5
        '
        Me.txtClearPoint5.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint5.Name = "txtClearPoint5"
        Me.txtClearPoint5.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint5.TabIndex = 5
        Me.txtClearPoint5.Text = "0"
        '
        'txtActionDelay5
        '
        Me.txtActionDelay5.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay5.Name = "txtActionDelay5"
        Me.txtActionDelay5.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay5.TabIndex = 3
        Me.txtActionDelay5.Text = "0"
        '
        'txtSetPoint5
        '
        Me.txtSetPoint5.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint5.Name = "txtSetPoint5"
        Me.txtSetPoint5.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint5.TabIndex = 4
        Me.txtSetPoint5.Text = "0"
        '
        'cbxSourceID5
        '
        Me.cbxSourceID5.ItemHeight = 16
        Me.cbxSourceID5.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID5.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID5.Name = "cbxSourceID5"
        Me.cbxSourceID5.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID5.TabIndex = 1
        Me.cbxSourceID5.Text = "None"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(5, 84)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(65, 17)
        Me.Label179.TabIndex = 306
    End Sub

End Class
