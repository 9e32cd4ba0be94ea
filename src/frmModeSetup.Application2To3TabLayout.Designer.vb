Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Label153
        '
        Me.Label153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label153.Location = New System.Drawing.Point(8, 60)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(162, 20)
        Me.Label153.TabIndex = 15
        Me.Label153.Text = "CAL Mode Active Alm"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label155.Location = New System.Drawing.Point(7, 31)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(163, 20)
        Me.Label155.TabIndex = 10
        Me.Label155.Text = "STD Mode Active Alm"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxSensorUnderAlm2)
        Me.GroupBox2.Controls.Add(Me.cbxSensorOverAlm2)
        Me.GroupBox2.Controls.Add(Me.cbxCALAbortAlm2)
        Me.GroupBox2.Controls.Add(Me.cbxTotalAlm2)
        Me.GroupBox2.Controls.Add(Me.Label92)
        Me.GroupBox2.Controls.Add(Me.cbxSensorUnderAction2)
        Me.GroupBox2.Controls.Add(Me.Label93)
        Me.GroupBox2.Controls.Add(Me.Label94)
        Me.GroupBox2.Controls.Add(Me.cbxSensorOverAction2)
        Me.GroupBox2.Controls.Add(Me.Label95)
        Me.GroupBox2.Controls.Add(Me.Label96)
        Me.GroupBox2.Controls.Add(Me.cbxCALAbortAction2)
        Me.GroupBox2.Controls.Add(Me.Label97)
        Me.GroupBox2.Controls.Add(Me.Label98)
        Me.GroupBox2.Controls.Add(Me.cbxTotalAction2)
        Me.GroupBox2.Controls.Add(Me.Label100)
        Me.GroupBox2.Controls.Add(Me.Label101)
        Me.GroupBox2.Controls.Add(Me.cbxIBPAction2)
        Me.GroupBox2.Controls.Add(Me.cbxIBPFail2)
        Me.GroupBox2.Controls.Add(Me.Label102)
        Me.GroupBox2.Controls.Add(Me.Label103)
        Me.GroupBox2.Controls.Add(Me.cbxXrayAction2)
        Me.GroupBox2.Controls.Add(Me.cbxXrayMode2)
        Me.GroupBox2.Controls.Add(Me.Label104)
        Me.GroupBox2.Controls.Add(Me.Label105)
        Me.GroupBox2.Controls.Add(Me.cbxCALAction2)
        Me.GroupBox2.Controls.Add(Me.cbxCALMode2)
        Me.GroupBox2.Controls.Add(Me.Label106)
        Me.GroupBox2.Controls.Add(Me.Label107)
        Me.GroupBox2.Controls.Add(Me.cbxSTDAction2)
        Me.GroupBox2.Controls.Add(Me.cbxSTDMode2)
        Me.GroupBox2.Controls.Add(Me.Label108)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(801, 273)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Application #2"
        '
        'cbxSensorUnderAlm2
        '
        Me.cbxSensorUnderAlm2.FormattingEnabled = True
        Me.cbxSensorUnderAlm2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorUnderAlm2.Location = New System.Drawing.Point(238, 234)
        Me.cbxSensorUnderAlm2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlm2.Name = "cbxSensorUnderAlm2"
        Me.cbxSensorUnderAlm2.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlm2.TabIndex = 59
        Me.cbxSensorUnderAlm2.Text = "Disable"
        '
        'cbxSensorOverAlm2
        '
        Me.cbxSensorOverAlm2.FormattingEnabled = True
        Me.cbxSensorOverAlm2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorOverAlm2.Location = New System.Drawing.Point(238, 205)
        Me.cbxSensorOverAlm2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlm2.Name = "cbxSensorOverAlm2"
        Me.cbxSensorOverAlm2.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlm2.TabIndex = 57
        Me.cbxSensorOverAlm2.Text = "Disable"
        '
        'cbxCALAbortAlm2
        '
        Me.cbxCALAbortAlm2.FormattingEnabled = True
        Me.cbxCALAbortAlm2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALAbortAlm2.Location = New System.Drawing.Point(238, 176)
        Me.cbxCALAbortAlm2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlm2.Name = "cbxCALAbortAlm2"
        Me.cbxCALAbortAlm2.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlm2.TabIndex = 55
        Me.cbxCALAbortAlm2.Text = "Disable"
        '
        'cbxTotalAlm2
        '
        Me.cbxTotalAlm2.FormattingEnabled = True
        Me.cbxTotalAlm2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxTotalAlm2.Location = New System.Drawing.Point(238, 147)
        Me.cbxTotalAlm2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlm2.Name = "cbxTotalAlm2"
        Me.cbxTotalAlm2.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlm2.TabIndex = 53
        Me.cbxTotalAlm2.Text = "Disable"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(356, 234)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(220, 20)
        Me.Label92.TabIndex = 68
        Me.Label92.Text = "Detector Under Range Action"
        '
        'cbxSensorUnderAction2
        '
        Me.cbxSensorUnderAction2.FormattingEnabled = True
        Me.cbxSensorUnderAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorUnderAction2.Location = New System.Drawing.Point(600, 234)
        Me.cbxSensorUnderAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAction2.Name = "cbxSensorUnderAction2"
        Me.cbxSensorUnderAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAction2.TabIndex = 60
        Me.cbxSensorUnderAction2.Text = "Do Nothing"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(7, 234)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(202, 20)
        Me.Label93.TabIndex = 67
        Me.Label93.Text = "Detector Under Range Alm"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(356, 205)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(209, 20)
        Me.Label94.TabIndex = 66
        Me.Label94.Text = "Detector Over Range Action"
        '
        'cbxSensorOverAction2
        '
        Me.cbxSensorOverAction2.FormattingEnabled = True
        Me.cbxSensorOverAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorOverAction2.Location = New System.Drawing.Point(600, 205)
        Me.cbxSensorOverAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAction2.Name = "cbxSensorOverAction2"
        Me.cbxSensorOverAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAction2.TabIndex = 58
        Me.cbxSensorOverAction2.Text = "Do Nothing"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(7, 205)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(191, 20)
        Me.Label95.TabIndex = 65
        Me.Label95.Text = "Detector Over Range Alm"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(356, 176)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(150, 20)
        Me.Label96.TabIndex = 64
        Me.Label96.Text = "CAL Aborted Action"
        '
        'cbxCALAbortAction2
        '
        Me.cbxCALAbortAction2.FormattingEnabled = True
        Me.cbxCALAbortAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAbortAction2.Location = New System.Drawing.Point(600, 176)
        Me.cbxCALAbortAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAction2.Name = "cbxCALAbortAction2"
        Me.cbxCALAbortAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAction2.TabIndex = 56
        Me.cbxCALAbortAction2.Text = "Do Nothing"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(7, 176)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(132, 20)
        Me.Label97.TabIndex = 63
        Me.Label97.Text = "CAL Aborted Alm"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(356, 147)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(173, 20)
        Me.Label98.TabIndex = 62
        Me.Label98.Text = "Totalize Overrun Action"
        '
        'cbxTotalAction2
        '
        Me.cbxTotalAction2.FormattingEnabled = True
        Me.cbxTotalAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxTotalAction2.Location = New System.Drawing.Point(600, 147)
        Me.cbxTotalAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAction2.Name = "cbxTotalAction2"
        Me.cbxTotalAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAction2.TabIndex = 54
        Me.cbxTotalAction2.Text = "Do Nothing"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(7, 147)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(155, 20)
        Me.Label100.TabIndex = 61
        Me.Label100.Text = "Totalize Overrun Alm"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(356, 118)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(84, 20)
        Me.Label101.TabIndex = 32
        Me.Label101.Text = "IBP Action"
        '
        'cbxIBPAction2
        '
        Me.cbxIBPAction2.FormattingEnabled = True
        Me.cbxIBPAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxIBPAction2.Location = New System.Drawing.Point(600, 118)
        Me.cbxIBPAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPAction2.Name = "cbxIBPAction2"
        Me.cbxIBPAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxIBPAction2.TabIndex = 30
        Me.cbxIBPAction2.Text = "Do Nothing"
        '
        'cbxIBPFail2
        '
        Me.cbxIBPFail2.FormattingEnabled = True
        Me.cbxIBPFail2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxIBPFail2.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFail2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFail2.Name = "cbxIBPFail2"
        Me.cbxIBPFail2.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFail2.TabIndex = 29
        Me.cbxIBPFail2.Text = "Disable"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.Location = New System.Drawing.Point(7, 118)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(163, 20)
        Me.Label102.TabIndex = 31
        Me.Label102.Text = "IBP Comm Failed Alm"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(356, 89)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(95, 20)
        Me.Label103.TabIndex = 24
        Me.Label103.Text = "X-ray Action"
        '
        'cbxXrayAction2
        '
        Me.cbxXrayAction2.FormattingEnabled = True
        Me.cbxXrayAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXrayAction2.Location = New System.Drawing.Point(600, 89)
        Me.cbxXrayAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayAction2.Name = "cbxXrayAction2"
        Me.cbxXrayAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxXrayAction2.TabIndex = 22
        Me.cbxXrayAction2.Text = "Do Nothing"
        '
        'cbxXrayMode2
        '
        Me.cbxXrayMode2.FormattingEnabled = True
        Me.cbxXrayMode2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxXrayMode2.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayMode2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayMode2.Name = "cbxXrayMode2"
        Me.cbxXrayMode2.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayMode2.TabIndex = 21
        Me.cbxXrayMode2.Text = "Disable"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(7, 89)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(190, 20)
        Me.Label104.TabIndex = 23
        Me.Label104.Text = "X-ray Mode Engaged Alm"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(356, 60)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(89, 20)
        Me.Label105.TabIndex = 16
        Me.Label105.Text = "CAL Action"
        '
        'cbxCALAction2
        '
        Me.cbxCALAction2.FormattingEnabled = True
        Me.cbxCALAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAction2.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAction2.Name = "cbxCALAction2"
        Me.cbxCALAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAction2.TabIndex = 13
        Me.cbxCALAction2.Text = "Do Nothing"
        '
        'cbxCALMode2
        '
        Me.cbxCALMode2.FormattingEnabled = True
        Me.cbxCALMode2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALMode2.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALMode2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALMode2.Name = "cbxCALMode2"
        Me.cbxCALMode2.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALMode2.TabIndex = 12
        Me.cbxCALMode2.Text = "Disable"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(7, 60)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(162, 20)
        Me.Label106.TabIndex = 15
        Me.Label106.Text = "CAL Mode Active Alm"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(356, 31)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(90, 20)
        Me.Label107.TabIndex = 14
        Me.Label107.Text = "STD Action"
        '
        'cbxSTDAction2
        '
        Me.cbxSTDAction2.FormattingEnabled = True
        Me.cbxSTDAction2.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSTDAction2.Location = New System.Drawing.Point(600, 31)
        Me.cbxSTDAction2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDAction2.Name = "cbxSTDAction2"
        Me.cbxSTDAction2.Size = New System.Drawing.Size(194, 28)
        Me.cbxSTDAction2.TabIndex = 11
        Me.cbxSTDAction2.Text = "Do Nothing"
        '
        'cbxSTDMode2
        '
        Me.cbxSTDMode2.FormattingEnabled = True
        Me.cbxSTDMode2.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSTDMode2.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDMode2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDMode2.Name = "cbxSTDMode2"
        Me.cbxSTDMode2.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDMode2.TabIndex = 9
        Me.cbxSTDMode2.Text = "Disable"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(7, 31)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(163, 20)
        Me.Label108.TabIndex = 10
        Me.Label108.Text = "STD Mode Active Alm"
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 32)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(808, 527)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Application #3"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbxSensorUnderAlmS3)
        Me.GroupBox7.Controls.Add(Me.cbxSensorOverAlmS3)
        Me.GroupBox7.Controls.Add(Me.cbxCALAbortAlmS3)
        Me.GroupBox7.Controls.Add(Me.cbxTotalAlmS3)
        Me.GroupBox7.Controls.Add(Me.cbxIBPFailS3)
        Me.GroupBox7.Controls.Add(Me.cbxXrayModeS3)
        Me.GroupBox7.Controls.Add(Me.cbxCALModeS3)
        Me.GroupBox7.Controls.Add(Me.cbxSTDModeS3)
        Me.GroupBox7.Controls.Add(Me.Label157)
        Me.GroupBox7.Controls.Add(Me.Label158)
        Me.GroupBox7.Controls.Add(Me.Label159)
        Me.GroupBox7.Controls.Add(Me.Label160)
        Me.GroupBox7.Controls.Add(Me.Label161)
        Me.GroupBox7.Controls.Add(Me.Label162)
        Me.GroupBox7.Controls.Add(Me.Label163)
        Me.GroupBox7.Controls.Add(Me.Label164)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(2, 311)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(800, 181)
        Me.GroupBox7.TabIndex = 402
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Application #3 Status"
        '
        'cbxSensorUnderAlmS3
        '
        Me.cbxSensorUnderAlmS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorUnderAlmS3.Enabled = False
        Me.cbxSensorUnderAlmS3.FormattingEnabled = True
        Me.cbxSensorUnderAlmS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorUnderAlmS3.Location = New System.Drawing.Point(600, 118)
        Me.cbxSensorUnderAlmS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlmS3.Name = "cbxSensorUnderAlmS3"
        Me.cbxSensorUnderAlmS3.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAlmS3.TabIndex = 145
        Me.cbxSensorUnderAlmS3.Text = "No"
        '
        'cbxSensorOverAlmS3
        '
        Me.cbxSensorOverAlmS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorOverAlmS3.Enabled = False
        Me.cbxSensorOverAlmS3.FormattingEnabled = True
        Me.cbxSensorOverAlmS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorOverAlmS3.Location = New System.Drawing.Point(600, 89)
        Me.cbxSensorOverAlmS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlmS3.Name = "cbxSensorOverAlmS3"
        Me.cbxSensorOverAlmS3.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAlmS3.TabIndex = 144
        Me.cbxSensorOverAlmS3.Text = "No"
        '
        'cbxCALAbortAlmS3
        '
        Me.cbxCALAbortAlmS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALAbortAlmS3.Enabled = False
        Me.cbxCALAbortAlmS3.FormattingEnabled = True
        Me.cbxCALAbortAlmS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALAbortAlmS3.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAbortAlmS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlmS3.Name = "cbxCALAbortAlmS3"
        Me.cbxCALAbortAlmS3.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAlmS3.TabIndex = 143
        Me.cbxCALAbortAlmS3.Text = "No"
        '
        'cbxTotalAlmS3
        '
        Me.cbxTotalAlmS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxTotalAlmS3.Enabled = False
        Me.cbxTotalAlmS3.FormattingEnabled = True
        Me.cbxTotalAlmS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxTotalAlmS3.Location = New System.Drawing.Point(600, 31)
        Me.cbxTotalAlmS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlmS3.Name = "cbxTotalAlmS3"
        Me.cbxTotalAlmS3.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAlmS3.TabIndex = 142
        Me.cbxTotalAlmS3.Text = "No"
        '
        'cbxIBPFailS3
        '
        Me.cbxIBPFailS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxIBPFailS3.Enabled = False
        Me.cbxIBPFailS3.FormattingEnabled = True
        Me.cbxIBPFailS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxIBPFailS3.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFailS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFailS3.Name = "cbxIBPFailS3"
        Me.cbxIBPFailS3.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFailS3.TabIndex = 141
        Me.cbxIBPFailS3.Text = "No"
        '
        'cbxXrayModeS3
        '
        Me.cbxXrayModeS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxXrayModeS3.Enabled = False
        Me.cbxXrayModeS3.FormattingEnabled = True
        Me.cbxXrayModeS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxXrayModeS3.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayModeS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayModeS3.Name = "cbxXrayModeS3"
        Me.cbxXrayModeS3.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayModeS3.TabIndex = 140
        Me.cbxXrayModeS3.Text = "No"
        '
        'cbxCALModeS3
        '
        Me.cbxCALModeS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALModeS3.Enabled = False
        Me.cbxCALModeS3.FormattingEnabled = True
        Me.cbxCALModeS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALModeS3.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALModeS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALModeS3.Name = "cbxCALModeS3"
        Me.cbxCALModeS3.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALModeS3.TabIndex = 135
        Me.cbxCALModeS3.Text = "No"
        '
        'cbxSTDModeS3
        '
        Me.cbxSTDModeS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSTDModeS3.Enabled = False
        Me.cbxSTDModeS3.FormattingEnabled = True
        Me.cbxSTDModeS3.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSTDModeS3.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDModeS3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDModeS3.Name = "cbxSTDModeS3"
        Me.cbxSTDModeS3.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDModeS3.TabIndex = 134
        Me.cbxSTDModeS3.Text = "No"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label157.Location = New System.Drawing.Point(356, 118)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(202, 20)
        Me.Label157.TabIndex = 67
        Me.Label157.Text = "Detector Under Range Alm"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label158.Location = New System.Drawing.Point(356, 89)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(191, 20)
        Me.Label158.TabIndex = 65
        Me.Label158.Text = "Detector Over Range Alm"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label159.Location = New System.Drawing.Point(356, 60)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(132, 20)
        Me.Label159.TabIndex = 63
        Me.Label159.Text = "CAL Aborted Alm"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label160.Location = New System.Drawing.Point(356, 31)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(155, 20)
        Me.Label160.TabIndex = 61
        Me.Label160.Text = "Totalize Overrun Alm"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label161.Location = New System.Drawing.Point(7, 118)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(163, 20)
        Me.Label161.TabIndex = 31
        Me.Label161.Text = "IBP Comm Failed Alm"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label162.Location = New System.Drawing.Point(8, 89)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(190, 20)
        Me.Label162.TabIndex = 23
        Me.Label162.Text = "X-ray Mode Engaged Alm"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label163.Location = New System.Drawing.Point(8, 60)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(162, 20)
        Me.Label163.TabIndex = 15
        Me.Label163.Text = "CAL Mode Active Alm"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label164.Location = New System.Drawing.Point(7, 31)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(163, 20)
        Me.Label164.TabIndex = 10
        Me.Label164.Text = "STD Mode Active Alm"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbxSensorUnderAlm3)
        Me.GroupBox3.Controls.Add(Me.cbxSensorOverAlm3)
        Me.GroupBox3.Controls.Add(Me.cbxCALAbortAlm3)
        Me.GroupBox3.Controls.Add(Me.cbxTotalAlm3)
        Me.GroupBox3.Controls.Add(Me.Label109)
        Me.GroupBox3.Controls.Add(Me.cbxSensorUnderAction3)
        Me.GroupBox3.Controls.Add(Me.Label110)
        Me.GroupBox3.Controls.Add(Me.Label111)
        Me.GroupBox3.Controls.Add(Me.cbxSensorOverAction3)
        Me.GroupBox3.Controls.Add(Me.Label112)
        Me.GroupBox3.Controls.Add(Me.Label113)
        Me.GroupBox3.Controls.Add(Me.cbxCALAbortAction3)
        Me.GroupBox3.Controls.Add(Me.Label114)
        Me.GroupBox3.Controls.Add(Me.Label115)
        Me.GroupBox3.Controls.Add(Me.cbxTotalAction3)
        Me.GroupBox3.Controls.Add(Me.Label116)
        Me.GroupBox3.Controls.Add(Me.Label117)
        Me.GroupBox3.Controls.Add(Me.cbxIBPAction3)
        Me.GroupBox3.Controls.Add(Me.cbxIBPFail3)
        Me.GroupBox3.Controls.Add(Me.Label118)
        Me.GroupBox3.Controls.Add(Me.Label119)
        Me.GroupBox3.Controls.Add(Me.cbxXrayAction3)
        Me.GroupBox3.Controls.Add(Me.cbxXrayMode3)
        Me.GroupBox3.Controls.Add(Me.Label120)
        Me.GroupBox3.Controls.Add(Me.Label121)
        Me.GroupBox3.Controls.Add(Me.cbxCALAction3)
        Me.GroupBox3.Controls.Add(Me.cbxCALMode3)
        Me.GroupBox3.Controls.Add(Me.Label122)
        Me.GroupBox3.Controls.Add(Me.Label123)
        Me.GroupBox3.Controls.Add(Me.cbxSTDAction3)
        Me.GroupBox3.Controls.Add(Me.cbxSTDMode3)
        Me.GroupBox3.Controls.Add(Me.Label124)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(801, 273)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Application #3"
        '
        'cbxSensorUnderAlm3
        '
        Me.cbxSensorUnderAlm3.FormattingEnabled = True
        Me.cbxSensorUnderAlm3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorUnderAlm3.Location = New System.Drawing.Point(238, 234)
        Me.cbxSensorUnderAlm3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlm3.Name = "cbxSensorUnderAlm3"
        Me.cbxSensorUnderAlm3.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlm3.TabIndex = 59
        Me.cbxSensorUnderAlm3.Text = "Disable"
        '
        'cbxSensorOverAlm3
        '
        Me.cbxSensorOverAlm3.FormattingEnabled = True
        Me.cbxSensorOverAlm3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorOverAlm3.Location = New System.Drawing.Point(238, 205)
        Me.cbxSensorOverAlm3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlm3.Name = "cbxSensorOverAlm3"
        Me.cbxSensorOverAlm3.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlm3.TabIndex = 57
        Me.cbxSensorOverAlm3.Text = "Disable"
        '
        'cbxCALAbortAlm3
        '
        Me.cbxCALAbortAlm3.FormattingEnabled = True
        Me.cbxCALAbortAlm3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALAbortAlm3.Location = New System.Drawing.Point(238, 176)
        Me.cbxCALAbortAlm3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlm3.Name = "cbxCALAbortAlm3"
        Me.cbxCALAbortAlm3.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlm3.TabIndex = 55
        Me.cbxCALAbortAlm3.Text = "Disable"
        '
        'cbxTotalAlm3
        '
        Me.cbxTotalAlm3.FormattingEnabled = True
        Me.cbxTotalAlm3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxTotalAlm3.Location = New System.Drawing.Point(238, 147)
        Me.cbxTotalAlm3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlm3.Name = "cbxTotalAlm3"
        Me.cbxTotalAlm3.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlm3.TabIndex = 53
        Me.cbxTotalAlm3.Text = "Disable"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label109.Location = New System.Drawing.Point(356, 234)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(220, 20)
        Me.Label109.TabIndex = 68
        Me.Label109.Text = "Detector Under Range Action"
        '
        'cbxSensorUnderAction3
        '
        Me.cbxSensorUnderAction3.FormattingEnabled = True
        Me.cbxSensorUnderAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorUnderAction3.Location = New System.Drawing.Point(600, 234)
        Me.cbxSensorUnderAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAction3.Name = "cbxSensorUnderAction3"
        Me.cbxSensorUnderAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAction3.TabIndex = 60
        Me.cbxSensorUnderAction3.Text = "Do Nothing"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(7, 234)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(202, 20)
        Me.Label110.TabIndex = 67
        Me.Label110.Text = "Detector Under Range Alm"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(356, 205)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(209, 20)
        Me.Label111.TabIndex = 66
        Me.Label111.Text = "Detector Over Range Action"
        '
        'cbxSensorOverAction3
        '
        Me.cbxSensorOverAction3.FormattingEnabled = True
        Me.cbxSensorOverAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorOverAction3.Location = New System.Drawing.Point(600, 205)
        Me.cbxSensorOverAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAction3.Name = "cbxSensorOverAction3"
        Me.cbxSensorOverAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAction3.TabIndex = 58
        Me.cbxSensorOverAction3.Text = "Do Nothing"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Location = New System.Drawing.Point(7, 205)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(191, 20)
        Me.Label112.TabIndex = 65
        Me.Label112.Text = "Detector Over Range Alm"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Location = New System.Drawing.Point(356, 176)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(150, 20)
        Me.Label113.TabIndex = 64
        Me.Label113.Text = "CAL Aborted Action"
        '
        'cbxCALAbortAction3
        '
        Me.cbxCALAbortAction3.FormattingEnabled = True
        Me.cbxCALAbortAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAbortAction3.Location = New System.Drawing.Point(600, 176)
        Me.cbxCALAbortAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAction3.Name = "cbxCALAbortAction3"
        Me.cbxCALAbortAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAction3.TabIndex = 56
        Me.cbxCALAbortAction3.Text = "Do Nothing"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Location = New System.Drawing.Point(7, 176)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(132, 20)
        Me.Label114.TabIndex = 63
        Me.Label114.Text = "CAL Aborted Alm"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label115.Location = New System.Drawing.Point(356, 147)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(173, 20)
        Me.Label115.TabIndex = 62
        Me.Label115.Text = "Totalize Overrun Action"
        '
        'cbxTotalAction3
        '
        Me.cbxTotalAction3.FormattingEnabled = True
        Me.cbxTotalAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxTotalAction3.Location = New System.Drawing.Point(600, 147)
        Me.cbxTotalAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAction3.Name = "cbxTotalAction3"
        Me.cbxTotalAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAction3.TabIndex = 54
        Me.cbxTotalAction3.Text = "Do Nothing"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Location = New System.Drawing.Point(7, 147)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(155, 20)
        Me.Label116.TabIndex = 61
        Me.Label116.Text = "Totalize Overrun Alm"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label117.Location = New System.Drawing.Point(356, 118)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(84, 20)
        Me.Label117.TabIndex = 32
        Me.Label117.Text = "IBP Action"
        '
        'cbxIBPAction3
        '
        Me.cbxIBPAction3.FormattingEnabled = True
        Me.cbxIBPAction3.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxIBPAction3.Location = New System.Drawing.Point(600, 118)
        Me.cbxIBPAction3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPAction3.Name = "cbxIBPAction3"
        Me.cbxIBPAction3.Size = New System.Drawing.Size(194, 28)
        Me.cbxIBPAction3.TabIndex = 30
        Me.cbxIBPAction3.Text = "Do Nothing"
        '
        'cbxIBPFail3
        '
        Me.cbxIBPFail3.FormattingEnabled = True
        Me.cbxIBPFail3.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxIBPFail3.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFail3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFail3.Name = "cbxIBPFail3"
        Me.cbxIBPFail3.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFail3.TabIndex = 29
        Me.cbxIBPFail3.Text = "Disable"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Location = New System.Drawing.Point(7, 118)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(163, 20)
    End Sub
End Class
