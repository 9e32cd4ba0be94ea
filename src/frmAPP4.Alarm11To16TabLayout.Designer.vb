Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'Label222
        '
        Me.Label222.Size = New System.Drawing.Size(111, 17)
        Me.Label222.TabIndex = 304
        Me.Label222.Text = "Measurement ID"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label224.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label224.Location = New System.Drawing.Point(389, 56)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(125, 17)
        Me.Label224.TabIndex = 305
        Me.Label224.Text = "Action Delay (Sec)"
        '
        'txtClearPoint12
        '
        Me.txtClearPoint12.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint12.Name = "txtClearPoint12"
        Me.txtClearPoint12.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint12.TabIndex = 5
        Me.txtClearPoint12.Text = "0"
        '
        'txtActionDelay12
        '
        Me.txtActionDelay12.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay12.Name = "txtActionDelay12"
        Me.txtActionDelay12.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay12.TabIndex = 3
        Me.txtActionDelay12.Text = "0"
        '
        'txtSetPoint12
        '
        Me.txtSetPoint12.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint12.Name = "txtSetPoint12"
        Me.txtSetPoint12.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint12.TabIndex = 4
        Me.txtSetPoint12.Text = "0"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label228.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label228.Location = New System.Drawing.Point(5, 84)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(65, 17)
        Me.Label228.TabIndex = 306
        Me.Label228.Text = "Set Point"
        '
        'cbxAction12
        '
        Me.cbxAction12.ItemHeight = 16
        Me.cbxAction12.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction12.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction12.Name = "cbxAction12"
        Me.cbxAction12.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction12.TabIndex = 2
        Me.cbxAction12.Text = "Do Nothing"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label297.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label297.Location = New System.Drawing.Point(5, 55)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(47, 17)
        Me.Label297.TabIndex = 308
        Me.Label297.Text = "Action"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label298.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label298.Location = New System.Drawing.Point(389, 83)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(77, 17)
        Me.Label298.TabIndex = 307
        Me.Label298.Text = "Clear Point"
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox19.Controls.Add(Me.Label214)
        Me.GroupBox19.Controls.Add(Me.cbxSetup11)
        Me.GroupBox19.Controls.Add(Me.lblUnit11)
        Me.GroupBox19.Controls.Add(Me.Label216)
        Me.GroupBox19.Controls.Add(Me.txtAlarmStatus11)
        Me.GroupBox19.Controls.Add(Me.Label218)
        Me.GroupBox19.Controls.Add(Me.Label219)
        Me.GroupBox19.Controls.Add(Me.Label223)
        Me.GroupBox19.Controls.Add(Me.txtClearPoint11)
        Me.GroupBox19.Controls.Add(Me.txtActionDelay11)
        Me.GroupBox19.Controls.Add(Me.txtSetPoint11)
        Me.GroupBox19.Controls.Add(Me.cbxSourceID11)
        Me.GroupBox19.Controls.Add(Me.Label227)
        Me.GroupBox19.Controls.Add(Me.cbxAction11)
        Me.GroupBox19.Controls.Add(Me.Label295)
        Me.GroupBox19.Controls.Add(Me.Label296)
        Me.GroupBox19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox19.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox19.TabIndex = 3102
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Alarm #11"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label214.Location = New System.Drawing.Point(5, 113)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(33, 17)
        Me.Label214.TabIndex = 364
        Me.Label214.Text = "Unit"
        '
        'cbxSetup11
        '
        Me.cbxSetup11.ItemHeight = 16
        Me.cbxSetup11.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup11.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup11.Name = "cbxSetup11"
        Me.cbxSetup11.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup11.TabIndex = 0
        Me.cbxSetup11.Text = "Disable"
        '
        'lblUnit11
        '
        Me.lblUnit11.AutoSize = True
        Me.lblUnit11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit11.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit11.Name = "lblUnit11"
        Me.lblUnit11.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit11.TabIndex = 3100
        Me.lblUnit11.Text = "N/A"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label216.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label216.Location = New System.Drawing.Point(5, 26)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(45, 17)
        Me.Label216.TabIndex = 310
        Me.Label216.Text = "Setup"
        '
        'txtAlarmStatus11
        '
        Me.txtAlarmStatus11.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus11.Name = "txtAlarmStatus11"
        Me.txtAlarmStatus11.ReadOnly = True
        Me.txtAlarmStatus11.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus11.TabIndex = 0
        Me.txtAlarmStatus11.TabStop = False
        Me.txtAlarmStatus11.Text = "0"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label218.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label218.Location = New System.Drawing.Point(389, 110)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(88, 17)
        Me.Label218.TabIndex = 309
        Me.Label218.Text = "Alarm Status"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label219.Location = New System.Drawing.Point(389, 29)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(111, 17)
        Me.Label219.TabIndex = 304
        Me.Label219.Text = "Measurement ID"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label223.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label223.Location = New System.Drawing.Point(389, 56)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(125, 17)
        Me.Label223.TabIndex = 305
        Me.Label223.Text = "Action Delay (Sec)"
        '
        'txtClearPoint11
        '
        Me.txtClearPoint11.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint11.Name = "txtClearPoint11"
        Me.txtClearPoint11.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint11.TabIndex = 5
        Me.txtClearPoint11.Text = "0"
        '
        'txtActionDelay11
        '
        Me.txtActionDelay11.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay11.Name = "txtActionDelay11"
        Me.txtActionDelay11.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay11.TabIndex = 3
        Me.txtActionDelay11.Text = "0"
        '
        'txtSetPoint11
        '
        Me.txtSetPoint11.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint11.Name = "txtSetPoint11"
        Me.txtSetPoint11.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint11.TabIndex = 4
        Me.txtSetPoint11.Text = "0"
        '
        'cbxSourceID11
        '
        Me.cbxSourceID11.ItemHeight = 16
        Me.cbxSourceID11.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID11.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID11.Name = "cbxSourceID11"
        Me.cbxSourceID11.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID11.TabIndex = 1
        Me.cbxSourceID11.Text = "None"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label227.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label227.Location = New System.Drawing.Point(5, 84)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(65, 17)
        Me.Label227.TabIndex = 306
        Me.Label227.Text = "Set Point"
        '
        'cbxAction11
        '
        Me.cbxAction11.ItemHeight = 16
        Me.cbxAction11.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction11.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction11.Name = "cbxAction11"
        Me.cbxAction11.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction11.TabIndex = 2
        Me.cbxAction11.Text = "Do Nothing"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label295.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label295.Location = New System.Drawing.Point(5, 55)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(47, 17)
        Me.Label295.TabIndex = 308
        Me.Label295.Text = "Action"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label296.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label296.Location = New System.Drawing.Point(389, 83)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(77, 17)
        Me.Label296.TabIndex = 307
        Me.Label296.Text = "Clear Point"
        '
        'TabPage12
        '
        Me.TabPage12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage12.Controls.Add(Me.GroupBox22)
        Me.TabPage12.Controls.Add(Me.GroupBox21)
        Me.TabPage12.Location = New System.Drawing.Point(4, 28)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(744, 393)
        Me.TabPage12.TabIndex = 6
        Me.TabPage12.Text = "Alm#13-#14"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox22.Controls.Add(Me.Label229)
        Me.GroupBox22.Controls.Add(Me.cbxSetup14)
        Me.GroupBox22.Controls.Add(Me.lblUnit14)
        Me.GroupBox22.Controls.Add(Me.Label231)
        Me.GroupBox22.Controls.Add(Me.txtAlarmStatus14)
        Me.GroupBox22.Controls.Add(Me.Label233)
        Me.GroupBox22.Controls.Add(Me.Label238)
        Me.GroupBox22.Controls.Add(Me.Label240)
        Me.GroupBox22.Controls.Add(Me.txtClearPoint14)
        Me.GroupBox22.Controls.Add(Me.txtActionDelay14)
        Me.GroupBox22.Controls.Add(Me.txtSetPoint14)
        Me.GroupBox22.Controls.Add(Me.cbxSourceID14)
        Me.GroupBox22.Controls.Add(Me.Label244)
        Me.GroupBox22.Controls.Add(Me.cbxAction14)
        Me.GroupBox22.Controls.Add(Me.Label301)
        Me.GroupBox22.Controls.Add(Me.Label302)
        Me.GroupBox22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox22.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox22.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox22.TabIndex = 3103
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Alarm #14"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label229.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label229.Location = New System.Drawing.Point(5, 113)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(33, 17)
        Me.Label229.TabIndex = 364
        Me.Label229.Text = "Unit"
        '
        'cbxSetup14
        '
        Me.cbxSetup14.ItemHeight = 16
        Me.cbxSetup14.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup14.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup14.Name = "cbxSetup14"
        Me.cbxSetup14.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup14.TabIndex = 0
        Me.cbxSetup14.Text = "Disable"
        '
        'lblUnit14
        '
        Me.lblUnit14.AutoSize = True
        Me.lblUnit14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit14.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit14.Name = "lblUnit14"
        Me.lblUnit14.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit14.TabIndex = 3101
        Me.lblUnit14.Text = "N/A"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label231.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label231.Location = New System.Drawing.Point(5, 26)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(45, 17)
        Me.Label231.TabIndex = 310
        Me.Label231.Text = "Setup"
        '
        'txtAlarmStatus14
        '
        Me.txtAlarmStatus14.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus14.Name = "txtAlarmStatus14"
        Me.txtAlarmStatus14.ReadOnly = True
        Me.txtAlarmStatus14.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus14.TabIndex = 0
        Me.txtAlarmStatus14.TabStop = False
        Me.txtAlarmStatus14.Text = "0"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label233.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label233.Location = New System.Drawing.Point(389, 110)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(88, 17)
        Me.Label233.TabIndex = 309
        Me.Label233.Text = "Alarm Status"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label238.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label238.Location = New System.Drawing.Point(389, 29)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(111, 17)
        Me.Label238.TabIndex = 304
        Me.Label238.Text = "Measurement ID"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label240.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label240.Location = New System.Drawing.Point(389, 56)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(125, 17)
        Me.Label240.TabIndex = 305
        Me.Label240.Text = "Action Delay (Sec)"
        '
        'txtClearPoint14
        '
        Me.txtClearPoint14.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint14.Name = "txtClearPoint14"
        Me.txtClearPoint14.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint14.TabIndex = 5
        Me.txtClearPoint14.Text = "0"
        '
        'txtActionDelay14
        '
        Me.txtActionDelay14.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay14.Name = "txtActionDelay14"
        Me.txtActionDelay14.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay14.TabIndex = 3
        Me.txtActionDelay14.Text = "0"
        '
        'txtSetPoint14
        '
        Me.txtSetPoint14.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint14.Name = "txtSetPoint14"
        Me.txtSetPoint14.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint14.TabIndex = 4
        Me.txtSetPoint14.Text = "0"
        '
        'cbxSourceID14
        '
        Me.cbxSourceID14.ItemHeight = 16
        Me.cbxSourceID14.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID14.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID14.Name = "cbxSourceID14"
        Me.cbxSourceID14.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID14.TabIndex = 1
        Me.cbxSourceID14.Text = "None"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label244.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label244.Location = New System.Drawing.Point(5, 84)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(65, 17)
        Me.Label244.TabIndex = 306
        Me.Label244.Text = "Set Point"
        '
        'cbxAction14
        '
        Me.cbxAction14.ItemHeight = 16
        Me.cbxAction14.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction14.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction14.Name = "cbxAction14"
        Me.cbxAction14.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction14.TabIndex = 2
        Me.cbxAction14.Text = "Do Nothing"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label301.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label301.Location = New System.Drawing.Point(5, 55)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(47, 17)
        Me.Label301.TabIndex = 308
        Me.Label301.Text = "Action"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label302.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label302.Location = New System.Drawing.Point(389, 83)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(77, 17)
        Me.Label302.TabIndex = 307
        Me.Label302.Text = "Clear Point"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox21.Controls.Add(Me.Label230)
        Me.GroupBox21.Controls.Add(Me.cbxSetup13)
        Me.GroupBox21.Controls.Add(Me.lblUnit13)
        Me.GroupBox21.Controls.Add(Me.Label232)
        Me.GroupBox21.Controls.Add(Me.txtAlarmStatus13)
        Me.GroupBox21.Controls.Add(Me.Label234)
        Me.GroupBox21.Controls.Add(Me.Label235)
        Me.GroupBox21.Controls.Add(Me.Label239)
        Me.GroupBox21.Controls.Add(Me.txtClearPoint13)
        Me.GroupBox21.Controls.Add(Me.txtActionDelay13)
        Me.GroupBox21.Controls.Add(Me.txtSetPoint13)
        Me.GroupBox21.Controls.Add(Me.cbxSourceID13)
        Me.GroupBox21.Controls.Add(Me.Label243)
        Me.GroupBox21.Controls.Add(Me.cbxAction13)
        Me.GroupBox21.Controls.Add(Me.Label299)
        Me.GroupBox21.Controls.Add(Me.Label300)
        Me.GroupBox21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox21.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox21.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox21.TabIndex = 3102
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Alarm #13"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label230.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label230.Location = New System.Drawing.Point(5, 113)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(33, 17)
        Me.Label230.TabIndex = 364
        Me.Label230.Text = "Unit"
        '
        'cbxSetup13
        '
        Me.cbxSetup13.ItemHeight = 16
        Me.cbxSetup13.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup13.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup13.Name = "cbxSetup13"
        Me.cbxSetup13.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup13.TabIndex = 0
        Me.cbxSetup13.Text = "Disable"
        '
        'lblUnit13
        '
        Me.lblUnit13.AutoSize = True
        Me.lblUnit13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit13.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit13.Name = "lblUnit13"
        Me.lblUnit13.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit13.TabIndex = 3100
        Me.lblUnit13.Text = "N/A"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label232.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label232.Location = New System.Drawing.Point(5, 26)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(45, 17)
        Me.Label232.TabIndex = 310
        Me.Label232.Text = "Setup"
        '
        'txtAlarmStatus13
        '
        Me.txtAlarmStatus13.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus13.Name = "txtAlarmStatus13"
        Me.txtAlarmStatus13.ReadOnly = True
        Me.txtAlarmStatus13.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus13.TabIndex = 0
        Me.txtAlarmStatus13.TabStop = False
        Me.txtAlarmStatus13.Text = "0"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label234.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label234.Location = New System.Drawing.Point(389, 110)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(88, 17)
        Me.Label234.TabIndex = 309
        Me.Label234.Text = "Alarm Status"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label235.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label235.Location = New System.Drawing.Point(389, 29)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(111, 17)
        Me.Label235.TabIndex = 304
        Me.Label235.Text = "Measurement ID"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label239.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label239.Location = New System.Drawing.Point(389, 56)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(125, 17)
        Me.Label239.TabIndex = 305
        Me.Label239.Text = "Action Delay (Sec)"
        '
        'txtClearPoint13
        '
        Me.txtClearPoint13.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint13.Name = "txtClearPoint13"
        Me.txtClearPoint13.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint13.TabIndex = 5
        Me.txtClearPoint13.Text = "0"
        '
        'txtActionDelay13
        '
        Me.txtActionDelay13.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay13.Name = "txtActionDelay13"
        Me.txtActionDelay13.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay13.TabIndex = 3
        Me.txtActionDelay13.Text = "0"
        '
        'txtSetPoint13
        '
        Me.txtSetPoint13.Location = New System.Drawing.Point(126, 85)
        Me.txtSetPoint13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint13.Name = "txtSetPoint13"
        Me.txtSetPoint13.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint13.TabIndex = 4
        Me.txtSetPoint13.Text = "0"
        '
        'cbxSourceID13
        '
        Me.cbxSourceID13.ItemHeight = 16
        Me.cbxSourceID13.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID13.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID13.Name = "cbxSourceID13"
        Me.cbxSourceID13.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID13.TabIndex = 1
        Me.cbxSourceID13.Text = "None"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label243.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label243.Location = New System.Drawing.Point(5, 84)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(65, 17)
        Me.Label243.TabIndex = 306
        Me.Label243.Text = "Set Point"
        '
        'cbxAction13
        '
        Me.cbxAction13.ItemHeight = 16
        Me.cbxAction13.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction13.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction13.Name = "cbxAction13"
        Me.cbxAction13.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction13.TabIndex = 2
        Me.cbxAction13.Text = "Do Nothing"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label299.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label299.Location = New System.Drawing.Point(5, 55)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(47, 17)
        Me.Label299.TabIndex = 308
        Me.Label299.Text = "Action"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label300.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label300.Location = New System.Drawing.Point(389, 83)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(77, 17)
        Me.Label300.TabIndex = 307
        Me.Label300.Text = "Clear Point"
        '
        'TabPage13
        '
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage13.Controls.Add(Me.GroupBox24)
        Me.TabPage13.Controls.Add(Me.GroupBox23)
        Me.TabPage13.Location = New System.Drawing.Point(4, 28)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(744, 393)
        Me.TabPage13.TabIndex = 7
        Me.TabPage13.Text = "Alm#15-#16"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox24.Controls.Add(Me.Label245)
        Me.GroupBox24.Controls.Add(Me.cbxSetup16)
        Me.GroupBox24.Controls.Add(Me.lblUnit16)
        Me.GroupBox24.Controls.Add(Me.Label247)
        Me.GroupBox24.Controls.Add(Me.cbxSourceID16)
        Me.GroupBox24.Controls.Add(Me.txtAlarmStatus16)
        Me.GroupBox24.Controls.Add(Me.Label249)
        Me.GroupBox24.Controls.Add(Me.Label254)
        Me.GroupBox24.Controls.Add(Me.Label256)
        Me.GroupBox24.Controls.Add(Me.txtClearPoint16)
        Me.GroupBox24.Controls.Add(Me.txtActionDelay16)
        Me.GroupBox24.Controls.Add(Me.txtSetPoint16)
        Me.GroupBox24.Controls.Add(Me.Label260)
        Me.GroupBox24.Controls.Add(Me.cbxAction16)
        Me.GroupBox24.Controls.Add(Me.Label305)
        Me.GroupBox24.Controls.Add(Me.Label306)
        Me.GroupBox24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox24.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox24.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox24.TabIndex = 3103
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Alarm #16"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label245.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label245.Location = New System.Drawing.Point(5, 113)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(33, 17)
        Me.Label245.TabIndex = 364
        Me.Label245.Text = "Unit"
        '
        'cbxSetup16
        '
        Me.cbxSetup16.ItemHeight = 16
        Me.cbxSetup16.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup16.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup16.Name = "cbxSetup16"
        Me.cbxSetup16.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup16.TabIndex = 0
        Me.cbxSetup16.Text = "Disable"
        '
        'lblUnit16
        '
        Me.lblUnit16.AutoSize = True
        Me.lblUnit16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit16.Location = New System.Drawing.Point(126, 111)
        Me.lblUnit16.Name = "lblUnit16"
        Me.lblUnit16.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit16.TabIndex = 3101
        Me.lblUnit16.Text = "N/A"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label247.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label247.Location = New System.Drawing.Point(5, 26)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(45, 17)
        Me.Label247.TabIndex = 310
        Me.Label247.Text = "Setup"
        '
        'cbxSourceID16
        '
        Me.cbxSourceID16.ItemHeight = 16
        Me.cbxSourceID16.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID16.Location = New System.Drawing.Point(557, 24)
        Me.cbxSourceID16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID16.Name = "cbxSourceID16"
        Me.cbxSourceID16.Size = New System.Drawing.Size(152, 24)
        Me.cbxSourceID16.TabIndex = 1
        Me.cbxSourceID16.Text = "None"
        '
        'txtAlarmStatus16
        '
        Me.txtAlarmStatus16.Location = New System.Drawing.Point(557, 110)
        Me.txtAlarmStatus16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus16.Name = "txtAlarmStatus16"
        Me.txtAlarmStatus16.ReadOnly = True
        Me.txtAlarmStatus16.Size = New System.Drawing.Size(152, 22)
        Me.txtAlarmStatus16.TabIndex = 0
        Me.txtAlarmStatus16.TabStop = False
        Me.txtAlarmStatus16.Text = "0"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label249.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label249.Location = New System.Drawing.Point(389, 110)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(88, 17)
        Me.Label249.TabIndex = 309
        Me.Label249.Text = "Alarm Status"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label254.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label254.Location = New System.Drawing.Point(389, 29)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(111, 17)
        Me.Label254.TabIndex = 304
        Me.Label254.Text = "Measurement ID"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label256.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label256.Location = New System.Drawing.Point(389, 56)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(125, 17)
        Me.Label256.TabIndex = 305
        Me.Label256.Text = "Action Delay (Sec)"
        '
        'txtClearPoint16
        '
        Me.txtClearPoint16.Location = New System.Drawing.Point(557, 82)
        Me.txtClearPoint16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint16.Name = "txtClearPoint16"
        Me.txtClearPoint16.Size = New System.Drawing.Size(152, 22)
        Me.txtClearPoint16.TabIndex = 5
        Me.txtClearPoint16.Text = "0"
        '
        'txtActionDelay16
        '
        Me.txtActionDelay16.Location = New System.Drawing.Point(557, 54)
        Me.txtActionDelay16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay16.Name = "txtActionDelay16"
        Me.txtActionDelay16.Size = New System.Drawing.Size(152, 22)
        Me.txtActionDelay16.TabIndex = 3
        Me.txtActionDelay16.Text = "0"
        '
        'txtSetPoint16
        '
        Me.txtSetPoint16.Location = New System.Drawing.Point(126, 83)
        Me.txtSetPoint16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint16.Name = "txtSetPoint16"
        Me.txtSetPoint16.Size = New System.Drawing.Size(248, 22)
        Me.txtSetPoint16.TabIndex = 4
        Me.txtSetPoint16.Text = "0"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label260.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label260.Location = New System.Drawing.Point(5, 84)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(65, 17)
        Me.Label260.TabIndex = 306
        Me.Label260.Text = "Set Point"
        '
        'cbxAction16
        '
        Me.cbxAction16.ItemHeight = 16
        Me.cbxAction16.Items.AddRange(New Object() {"Do Nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4"})
        Me.cbxAction16.Location = New System.Drawing.Point(126, 54)
        Me.cbxAction16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction16.Name = "cbxAction16"
        Me.cbxAction16.Size = New System.Drawing.Size(248, 24)
        Me.cbxAction16.TabIndex = 2
        Me.cbxAction16.Text = "Do Nothing"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label305.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label305.Location = New System.Drawing.Point(5, 55)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(47, 17)
        Me.Label305.TabIndex = 308
        Me.Label305.Text = "Action"
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label306.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label306.Location = New System.Drawing.Point(389, 83)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(77, 17)
        Me.Label306.TabIndex = 307
        Me.Label306.Text = "Clear Point"
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox23.Controls.Add(Me.Label246)
        Me.GroupBox23.Controls.Add(Me.cbxSetup15)
        Me.GroupBox23.Controls.Add(Me.lblUnit15)
        Me.GroupBox23.Controls.Add(Me.Label248)
        Me.GroupBox23.Controls.Add(Me.txtAlarmStatus15)
        Me.GroupBox23.Controls.Add(Me.Label250)
        Me.GroupBox23.Controls.Add(Me.Label251)
        Me.GroupBox23.Controls.Add(Me.Label255)
        Me.GroupBox23.Controls.Add(Me.txtClearPoint15)
        Me.GroupBox23.Controls.Add(Me.txtActionDelay15)
        Me.GroupBox23.Controls.Add(Me.txtSetPoint15)
        Me.GroupBox23.Controls.Add(Me.cbxSourceID15)
        Me.GroupBox23.Controls.Add(Me.Label259)
        Me.GroupBox23.Controls.Add(Me.cbxAction15)
        Me.GroupBox23.Controls.Add(Me.Label303)
        Me.GroupBox23.Controls.Add(Me.Label304)
        Me.GroupBox23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox23.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox23.Size = New System.Drawing.Size(723, 140)
        Me.GroupBox23.TabIndex = 3102
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Alarm #15"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label246.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label246.Location = New System.Drawing.Point(5, 113)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(33, 17)
        Me.Label246.TabIndex = 364
        Me.Label246.Text = "Unit"
        '
        'cbxSetup15
        '
        Me.cbxSetup15.ItemHeight = 16
        Me.cbxSetup15.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSetup15.Location = New System.Drawing.Point(126, 24)
        Me.cbxSetup15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSetup15.Name = "cbxSetup15"
        Me.cbxSetup15.Size = New System.Drawing.Size(248, 24)
        Me.cbxSetup15.TabIndex = 0
        Me.cbxSetup15.Text = "Disable"
        '
        'lblUnit15
        '
        Me.lblUnit15.AutoSize = True
        Me.lblUnit15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit15.Location = New System.Drawing.Point(126, 114)
        Me.lblUnit15.Name = "lblUnit15"
        Me.lblUnit15.Size = New System.Drawing.Size(31, 17)
        Me.lblUnit15.TabIndex = 3100
        Me.lblUnit15.Text = "N/A"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label248.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label248.Location = New System.Drawing.Point(5, 26)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(45, 17)
        Me.Label248.TabIndex = 310
        Me.Label248.Text = "Setup"
        '
    End Sub
End Class
