Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label118.TabIndex = 31
        Me.Label118.Text = "IBP Comm Failed Alm"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label119.Location = New System.Drawing.Point(356, 89)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(95, 20)
        Me.Label119.TabIndex = 24
        Me.Label119.Text = "X-ray Action"
        '
        'cbxXrayAction3
        '
        Me.cbxXrayAction3.FormattingEnabled = True
        Me.cbxXrayAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXrayAction3.Location = New System.Drawing.Point(600, 89)
        Me.cbxXrayAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayAction3.Name = "cbxXrayAction3"
        Me.cbxXrayAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxXrayAction3.TabIndex = 22
        Me.cbxXrayAction3.Text = "Do Nothing"
        '
        'cbxXrayMode3
        '
        Me.cbxXrayMode3.FormattingEnabled = True
        Me.cbxXrayMode3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxXrayMode3.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayMode3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayMode3.Name = "cbxXrayMode3"
        Me.cbxXrayMode3.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayMode3.TabIndex = 21
        Me.cbxXrayMode3.Text = "Disable"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Location = New System.Drawing.Point(7, 89)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(190, 20)
        Me.Label120.TabIndex = 23
        Me.Label120.Text = "X-ray Mode Engaged Alm"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(356, 60)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(89, 20)
        Me.Label121.TabIndex = 16
        Me.Label121.Text = "CAL Action"
        '
        'cbxCALAction3
        '
        Me.cbxCALAction3.FormattingEnabled = True
        Me.cbxCALAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAction3.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAction3.Name = "cbxCALAction3"
        Me.cbxCALAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAction3.TabIndex = 13
        Me.cbxCALAction3.Text = "Do Nothing"
        '
        'cbxCALMode3
        '
        Me.cbxCALMode3.FormattingEnabled = True
        Me.cbxCALMode3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALMode3.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALMode3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALMode3.Name = "cbxCALMode3"
        Me.cbxCALMode3.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALMode3.TabIndex = 12
        Me.cbxCALMode3.Text = "Disable"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(7, 60)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(162, 20)
        Me.Label122.TabIndex = 15
        Me.Label122.Text = "CAL Mode Active Alm"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Location = New System.Drawing.Point(356, 31)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(90, 20)
        Me.Label123.TabIndex = 14
        Me.Label123.Text = "STD Action"
        '
        'cbxSTDAction3
        '
        Me.cbxSTDAction3.FormattingEnabled = True
        Me.cbxSTDAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSTDAction3.Location = New System.Drawing.Point(600, 31)
        Me.cbxSTDAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDAction3.Name = "cbxSTDAction3"
        Me.cbxSTDAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxSTDAction3.TabIndex = 11
        Me.cbxSTDAction3.Text = "Do Nothing"
        '
        'cbxSTDMode3
        '
        Me.cbxSTDMode3.FormattingEnabled = True
        Me.cbxSTDMode3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSTDMode3.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDMode3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDMode3.Name = "cbxSTDMode3"
        Me.cbxSTDMode3.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDMode3.TabIndex = 9
        Me.cbxSTDMode3.Text = "Disable"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Location = New System.Drawing.Point(7, 31)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(163, 20)
        Me.Label124.TabIndex = 10
        Me.Label124.Text = "STD Mode Active Alm"
        '
        'TabPage7
        '
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.GroupBox8)
        Me.TabPage7.Controls.Add(Me.GroupBox4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 32)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(808, 527)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Application #4"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cbxSensorUnderAlmS4)
        Me.GroupBox8.Controls.Add(Me.cbxSensorOverAlmS4)
        Me.GroupBox8.Controls.Add(Me.cbxCALAbortAlmS4)
        Me.GroupBox8.Controls.Add(Me.cbxTotalAlmS4)
        Me.GroupBox8.Controls.Add(Me.cbxIBPFailS4)
        Me.GroupBox8.Controls.Add(Me.cbxXrayModeS4)
        Me.GroupBox8.Controls.Add(Me.cbxCALModeS4)
        Me.GroupBox8.Controls.Add(Me.cbxSTDModeS4)
        Me.GroupBox8.Controls.Add(Me.Label165)
        Me.GroupBox8.Controls.Add(Me.Label166)
        Me.GroupBox8.Controls.Add(Me.Label167)
        Me.GroupBox8.Controls.Add(Me.Label168)
        Me.GroupBox8.Controls.Add(Me.Label169)
        Me.GroupBox8.Controls.Add(Me.Label170)
        Me.GroupBox8.Controls.Add(Me.Label171)
        Me.GroupBox8.Controls.Add(Me.Label172)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(2, 311)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(800, 181)
        Me.GroupBox8.TabIndex = 402
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Application #4 Status"
        '
        'cbxSensorUnderAlmS4
        '
        Me.cbxSensorUnderAlmS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorUnderAlmS4.Enabled = False
        Me.cbxSensorUnderAlmS4.FormattingEnabled = True
        Me.cbxSensorUnderAlmS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorUnderAlmS4.Location = New System.Drawing.Point(600, 118)
        Me.cbxSensorUnderAlmS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlmS4.Name = "cbxSensorUnderAlmS4"
        Me.cbxSensorUnderAlmS4.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAlmS4.TabIndex = 145
        Me.cbxSensorUnderAlmS4.Text = "No"
        '
        'cbxSensorOverAlmS4
        '
        Me.cbxSensorOverAlmS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorOverAlmS4.Enabled = False
        Me.cbxSensorOverAlmS4.FormattingEnabled = True
        Me.cbxSensorOverAlmS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorOverAlmS4.Location = New System.Drawing.Point(600, 89)
        Me.cbxSensorOverAlmS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlmS4.Name = "cbxSensorOverAlmS4"
        Me.cbxSensorOverAlmS4.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAlmS4.TabIndex = 144
        Me.cbxSensorOverAlmS4.Text = "No"
        '
        'cbxCALAbortAlmS4
        '
        Me.cbxCALAbortAlmS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALAbortAlmS4.Enabled = False
        Me.cbxCALAbortAlmS4.FormattingEnabled = True
        Me.cbxCALAbortAlmS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALAbortAlmS4.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAbortAlmS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlmS4.Name = "cbxCALAbortAlmS4"
        Me.cbxCALAbortAlmS4.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAlmS4.TabIndex = 143
        Me.cbxCALAbortAlmS4.Text = "No"
        '
        'cbxTotalAlmS4
        '
        Me.cbxTotalAlmS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxTotalAlmS4.Enabled = False
        Me.cbxTotalAlmS4.FormattingEnabled = True
        Me.cbxTotalAlmS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxTotalAlmS4.Location = New System.Drawing.Point(600, 31)
        Me.cbxTotalAlmS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlmS4.Name = "cbxTotalAlmS4"
        Me.cbxTotalAlmS4.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAlmS4.TabIndex = 142
        Me.cbxTotalAlmS4.Text = "No"
        '
        'cbxIBPFailS4
        '
        Me.cbxIBPFailS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxIBPFailS4.Enabled = False
        Me.cbxIBPFailS4.FormattingEnabled = True
        Me.cbxIBPFailS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxIBPFailS4.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFailS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFailS4.Name = "cbxIBPFailS4"
        Me.cbxIBPFailS4.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFailS4.TabIndex = 141
        Me.cbxIBPFailS4.Text = "No"
        '
        'cbxXrayModeS4
        '
        Me.cbxXrayModeS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxXrayModeS4.Enabled = False
        Me.cbxXrayModeS4.FormattingEnabled = True
        Me.cbxXrayModeS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxXrayModeS4.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayModeS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayModeS4.Name = "cbxXrayModeS4"
        Me.cbxXrayModeS4.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayModeS4.TabIndex = 140
        Me.cbxXrayModeS4.Text = "No"
        '
        'cbxCALModeS4
        '
        Me.cbxCALModeS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALModeS4.Enabled = False
        Me.cbxCALModeS4.FormattingEnabled = True
        Me.cbxCALModeS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALModeS4.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALModeS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALModeS4.Name = "cbxCALModeS4"
        Me.cbxCALModeS4.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALModeS4.TabIndex = 135
        Me.cbxCALModeS4.Text = "No"
        '
        'cbxSTDModeS4
        '
        Me.cbxSTDModeS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSTDModeS4.Enabled = False
        Me.cbxSTDModeS4.FormattingEnabled = True
        Me.cbxSTDModeS4.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSTDModeS4.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDModeS4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDModeS4.Name = "cbxSTDModeS4"
        Me.cbxSTDModeS4.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDModeS4.TabIndex = 134
        Me.cbxSTDModeS4.Text = "No"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Location = New System.Drawing.Point(356, 118)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(202, 20)
        Me.Label165.TabIndex = 67
        Me.Label165.Text = "Detector Under Range Alm"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(356, 89)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(191, 20)
        Me.Label166.TabIndex = 65
        Me.Label166.Text = "Detector Over Range Alm"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(356, 60)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(132, 20)
        Me.Label167.TabIndex = 63
        Me.Label167.Text = "CAL Aborted Alm"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(356, 31)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(155, 20)
        Me.Label168.TabIndex = 61
        Me.Label168.Text = "Totalize Overrun Alm"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Location = New System.Drawing.Point(7, 118)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(163, 20)
        Me.Label169.TabIndex = 31
        Me.Label169.Text = "IBP Comm Failed Alm"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.Location = New System.Drawing.Point(8, 89)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(190, 20)
        Me.Label170.TabIndex = 23
        Me.Label170.Text = "X-ray Mode Engaged Alm"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Location = New System.Drawing.Point(8, 60)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(162, 20)
        Me.Label171.TabIndex = 15
        Me.Label171.Text = "CAL Mode Active Alm"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label172.Location = New System.Drawing.Point(7, 31)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(163, 20)
        Me.Label172.TabIndex = 10
        Me.Label172.Text = "STD Mode Active Alm"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbxSensorUnderAlm4)
        Me.GroupBox4.Controls.Add(Me.cbxSensorOverAlm4)
        Me.GroupBox4.Controls.Add(Me.cbxCALAbortAlm4)
        Me.GroupBox4.Controls.Add(Me.cbxTotalAlm4)
        Me.GroupBox4.Controls.Add(Me.Label125)
        Me.GroupBox4.Controls.Add(Me.cbxSensorUnderAction4)
        Me.GroupBox4.Controls.Add(Me.Label126)
        Me.GroupBox4.Controls.Add(Me.Label127)
        Me.GroupBox4.Controls.Add(Me.cbxSensorOverAction4)
        Me.GroupBox4.Controls.Add(Me.Label128)
        Me.GroupBox4.Controls.Add(Me.Label129)
        Me.GroupBox4.Controls.Add(Me.cbxCALAbortAction4)
        Me.GroupBox4.Controls.Add(Me.Label130)
        Me.GroupBox4.Controls.Add(Me.Label131)
        Me.GroupBox4.Controls.Add(Me.cbxTotalAction4)
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.GroupBox4.Controls.Add(Me.Label133)
        Me.GroupBox4.Controls.Add(Me.cbxIBPAction4)
        Me.GroupBox4.Controls.Add(Me.cbxIBPFail4)
        Me.GroupBox4.Controls.Add(Me.Label134)
        Me.GroupBox4.Controls.Add(Me.Label135)
        Me.GroupBox4.Controls.Add(Me.cbxXrayAction4)
        Me.GroupBox4.Controls.Add(Me.cbxXrayMode4)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Controls.Add(Me.Label137)
        Me.GroupBox4.Controls.Add(Me.cbxCALAction4)
        Me.GroupBox4.Controls.Add(Me.cbxCALMode4)
        Me.GroupBox4.Controls.Add(Me.Label138)
        Me.GroupBox4.Controls.Add(Me.Label139)
        Me.GroupBox4.Controls.Add(Me.cbxSTDAction4)
        Me.GroupBox4.Controls.Add(Me.cbxSTDMode4)
        Me.GroupBox4.Controls.Add(Me.Label140)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(801, 273)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Application #4"
        '
        'cbxSensorUnderAlm4
        '
        Me.cbxSensorUnderAlm4.FormattingEnabled = True
        Me.cbxSensorUnderAlm4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorUnderAlm4.Location = New System.Drawing.Point(238, 234)
        Me.cbxSensorUnderAlm4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlm4.Name = "cbxSensorUnderAlm4"
        Me.cbxSensorUnderAlm4.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlm4.TabIndex = 59
        Me.cbxSensorUnderAlm4.Text = "Disable"
        '
        'cbxSensorOverAlm4
        '
        Me.cbxSensorOverAlm4.FormattingEnabled = True
        Me.cbxSensorOverAlm4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorOverAlm4.Location = New System.Drawing.Point(238, 205)
        Me.cbxSensorOverAlm4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlm4.Name = "cbxSensorOverAlm4"
        Me.cbxSensorOverAlm4.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlm4.TabIndex = 57
        Me.cbxSensorOverAlm4.Text = "Disable"
        '
        'cbxCALAbortAlm4
        '
        Me.cbxCALAbortAlm4.FormattingEnabled = True
        Me.cbxCALAbortAlm4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALAbortAlm4.Location = New System.Drawing.Point(238, 176)
        Me.cbxCALAbortAlm4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlm4.Name = "cbxCALAbortAlm4"
        Me.cbxCALAbortAlm4.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlm4.TabIndex = 55
        Me.cbxCALAbortAlm4.Text = "Disable"
        '
        'cbxTotalAlm4
        '
        Me.cbxTotalAlm4.FormattingEnabled = True
        Me.cbxTotalAlm4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxTotalAlm4.Location = New System.Drawing.Point(238, 147)
        Me.cbxTotalAlm4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlm4.Name = "cbxTotalAlm4"
        Me.cbxTotalAlm4.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlm4.TabIndex = 53
        Me.cbxTotalAlm4.Text = "Disable"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Location = New System.Drawing.Point(356, 234)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(220, 20)
        Me.Label125.TabIndex = 68
        Me.Label125.Text = "Detector Under Range Action"
        '
        'cbxSensorUnderAction4
        '
        Me.cbxSensorUnderAction4.FormattingEnabled = True
        Me.cbxSensorUnderAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorUnderAction4.Location = New System.Drawing.Point(600, 234)
        Me.cbxSensorUnderAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAction4.Name = "cbxSensorUnderAction4"
        Me.cbxSensorUnderAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAction4.TabIndex = 60
        Me.cbxSensorUnderAction4.Text = "Do Nothing"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(7, 234)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(202, 20)
        Me.Label126.TabIndex = 67
        Me.Label126.Text = "Detector Under Range Alm"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(356, 205)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(209, 20)
        Me.Label127.TabIndex = 66
        Me.Label127.Text = "Detector Over Range Action"
        '
        'cbxSensorOverAction4
        '
        Me.cbxSensorOverAction4.FormattingEnabled = True
        Me.cbxSensorOverAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorOverAction4.Location = New System.Drawing.Point(600, 205)
        Me.cbxSensorOverAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAction4.Name = "cbxSensorOverAction4"
        Me.cbxSensorOverAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAction4.TabIndex = 58
        Me.cbxSensorOverAction4.Text = "Do Nothing"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Location = New System.Drawing.Point(7, 205)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(191, 20)
        Me.Label128.TabIndex = 65
        Me.Label128.Text = "Detector Over Range Alm"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(356, 176)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(150, 20)
        Me.Label129.TabIndex = 64
        Me.Label129.Text = "CAL Aborted Action"
        '
        'cbxCALAbortAction4
        '
        Me.cbxCALAbortAction4.FormattingEnabled = True
        Me.cbxCALAbortAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAbortAction4.Location = New System.Drawing.Point(600, 176)
        Me.cbxCALAbortAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAction4.Name = "cbxCALAbortAction4"
        Me.cbxCALAbortAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAction4.TabIndex = 56
        Me.cbxCALAbortAction4.Text = "Do Nothing"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Location = New System.Drawing.Point(7, 176)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(132, 20)
        Me.Label130.TabIndex = 63
        Me.Label130.Text = "CAL Aborted Alm"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.Location = New System.Drawing.Point(356, 147)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(173, 20)
        Me.Label131.TabIndex = 62
        Me.Label131.Text = "Totalize Overrun Action"
        '
        'cbxTotalAction4
        '
        Me.cbxTotalAction4.FormattingEnabled = True
        Me.cbxTotalAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxTotalAction4.Location = New System.Drawing.Point(600, 147)
        Me.cbxTotalAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAction4.Name = "cbxTotalAction4"
        Me.cbxTotalAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAction4.TabIndex = 54
        Me.cbxTotalAction4.Text = "Do Nothing"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Location = New System.Drawing.Point(7, 147)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(155, 20)
        Me.Label132.TabIndex = 61
        Me.Label132.Text = "Totalize Overrun Alm"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.Location = New System.Drawing.Point(356, 118)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(84, 20)
        Me.Label133.TabIndex = 32
        Me.Label133.Text = "IBP Action"
        '
        'cbxIBPAction4
        '
        Me.cbxIBPAction4.FormattingEnabled = True
        Me.cbxIBPAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxIBPAction4.Location = New System.Drawing.Point(600, 118)
        Me.cbxIBPAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPAction4.Name = "cbxIBPAction4"
        Me.cbxIBPAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxIBPAction4.TabIndex = 30
        Me.cbxIBPAction4.Text = "Do Nothing"
        '
        'cbxIBPFail4
        '
        Me.cbxIBPFail4.FormattingEnabled = True
        Me.cbxIBPFail4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxIBPFail4.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFail4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFail4.Name = "cbxIBPFail4"
        Me.cbxIBPFail4.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFail4.TabIndex = 29
        Me.cbxIBPFail4.Text = "Disable"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Location = New System.Drawing.Point(7, 118)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(163, 20)
        Me.Label134.TabIndex = 31
        Me.Label134.Text = "IBP Comm Failed Alm"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Location = New System.Drawing.Point(356, 89)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(95, 20)
        Me.Label135.TabIndex = 24
        Me.Label135.Text = "X-ray Action"
        '
        'cbxXrayAction4
        '
        Me.cbxXrayAction4.FormattingEnabled = True
        Me.cbxXrayAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXrayAction4.Location = New System.Drawing.Point(600, 89)
        Me.cbxXrayAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayAction4.Name = "cbxXrayAction4"
        Me.cbxXrayAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxXrayAction4.TabIndex = 22
        Me.cbxXrayAction4.Text = "Do Nothing"
        '
        'cbxXrayMode4
        '
        Me.cbxXrayMode4.FormattingEnabled = True
        Me.cbxXrayMode4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxXrayMode4.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayMode4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayMode4.Name = "cbxXrayMode4"
        Me.cbxXrayMode4.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayMode4.TabIndex = 21
        Me.cbxXrayMode4.Text = "Disable"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Location = New System.Drawing.Point(7, 89)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(190, 20)
        Me.Label136.TabIndex = 23
        Me.Label136.Text = "X-ray Mode Engaged Alm"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label137.Location = New System.Drawing.Point(356, 60)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(89, 20)
        Me.Label137.TabIndex = 16
        Me.Label137.Text = "CAL Action"
        '
        'cbxCALAction4
        '
        Me.cbxCALAction4.FormattingEnabled = True
        Me.cbxCALAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAction4.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAction4.Name = "cbxCALAction4"
        Me.cbxCALAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAction4.TabIndex = 13
        Me.cbxCALAction4.Text = "Do Nothing"
        '
        'cbxCALMode4
        '
        Me.cbxCALMode4.FormattingEnabled = True
        Me.cbxCALMode4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALMode4.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALMode4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALMode4.Name = "cbxCALMode4"
        Me.cbxCALMode4.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALMode4.TabIndex = 12
        Me.cbxCALMode4.Text = "Disable"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.Location = New System.Drawing.Point(7, 60)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(162, 20)
        Me.Label138.TabIndex = 15
        Me.Label138.Text = "CAL Mode Active Alm"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label139.Location = New System.Drawing.Point(356, 31)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(90, 20)
        Me.Label139.TabIndex = 14
        Me.Label139.Text = "STD Action"
        '
        'cbxSTDAction4
        '
        Me.cbxSTDAction4.FormattingEnabled = True
        Me.cbxSTDAction4.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSTDAction4.Location = New System.Drawing.Point(600, 31)
        Me.cbxSTDAction4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDAction4.Name = "cbxSTDAction4"
        Me.cbxSTDAction4.Size = New System.Drawing.Size(194, 28)
        Me.cbxSTDAction4.TabIndex = 11
        Me.cbxSTDAction4.Text = "Do Nothing"
        '
        'cbxSTDMode4
        '
        Me.cbxSTDMode4.FormattingEnabled = True
        Me.cbxSTDMode4.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSTDMode4.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDMode4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDMode4.Name = "cbxSTDMode4"
        Me.cbxSTDMode4.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDMode4.TabIndex = 9
        Me.cbxSTDMode4.Text = "Disable"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label140.Location = New System.Drawing.Point(7, 31)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(163, 20)
        Me.Label140.TabIndex = 10
        Me.Label140.Text = "STD Mode Active Alm"
        '
        'cbxSensorUnderAlmS
        '
        Me.cbxSensorUnderAlmS.Enabled = False
        Me.cbxSensorUnderAlmS.FormattingEnabled = True
        Me.cbxSensorUnderAlmS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorUnderAlmS.Location = New System.Drawing.Point(1095, 576)
        Me.cbxSensorUnderAlmS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlmS.Name = "cbxSensorUnderAlmS"
        Me.cbxSensorUnderAlmS.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlmS.TabIndex = 155
        Me.cbxSensorUnderAlmS.Text = "No"
        Me.cbxSensorUnderAlmS.Visible = False
        '
        'cbxSensorOverAlmS
        '
        Me.cbxSensorOverAlmS.Enabled = False
        Me.cbxSensorOverAlmS.FormattingEnabled = True
        Me.cbxSensorOverAlmS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorOverAlmS.Location = New System.Drawing.Point(1095, 541)
        Me.cbxSensorOverAlmS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlmS.Name = "cbxSensorOverAlmS"
        Me.cbxSensorOverAlmS.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlmS.TabIndex = 154
        Me.cbxSensorOverAlmS.Text = "No"
        Me.cbxSensorOverAlmS.Visible = False
        '
        'cbxCALAbortAlmS
        '
        Me.cbxCALAbortAlmS.Enabled = False
        Me.cbxCALAbortAlmS.FormattingEnabled = True
        Me.cbxCALAbortAlmS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALAbortAlmS.Location = New System.Drawing.Point(1095, 502)
        Me.cbxCALAbortAlmS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlmS.Name = "cbxCALAbortAlmS"
        Me.cbxCALAbortAlmS.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlmS.TabIndex = 153
        Me.cbxCALAbortAlmS.Text = "No"
        Me.cbxCALAbortAlmS.Visible = False
        '
        'cbxTotalAlmS
        '
        Me.cbxTotalAlmS.Enabled = False
        Me.cbxTotalAlmS.FormattingEnabled = True
        Me.cbxTotalAlmS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxTotalAlmS.Location = New System.Drawing.Point(1095, 465)
        Me.cbxTotalAlmS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlmS.Name = "cbxTotalAlmS"
        Me.cbxTotalAlmS.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlmS.TabIndex = 152
        Me.cbxTotalAlmS.Text = "No"
        Me.cbxTotalAlmS.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(839, 584)
    End Sub

End Class
