Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label60
        '
        Me.Label60.Size = New System.Drawing.Size(140, 20)
        Me.Label60.TabIndex = 157
        Me.Label60.Text = "AO #A @ Max Alm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 73)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(136, 20)
        Me.Label61.TabIndex = 156
        Me.Label61.Text = "AO #A @ Min Alm"
        '
        'cbxSysAlmS
        '
        Me.cbxSysAlmS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSysAlmS.Enabled = False
        Me.cbxSysAlmS.FormattingEnabled = True
        Me.cbxSysAlmS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSysAlmS.Location = New System.Drawing.Point(680, 43)
        Me.cbxSysAlmS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysAlmS.Name = "cbxSysAlmS"
        Me.cbxSysAlmS.Size = New System.Drawing.Size(116, 28)
        Me.cbxSysAlmS.TabIndex = 151
        Me.cbxSysAlmS.Text = "No"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(404, 43)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(160, 20)
        Me.Label66.TabIndex = 146
        Me.Label66.Text = "Enable Sys Fault Alm"
        '
        'cbxSmartFailS
        '
        Me.cbxSmartFailS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSmartFailS.Enabled = False
        Me.cbxSmartFailS.FormattingEnabled = True
        Me.cbxSmartFailS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSmartFailS.Location = New System.Drawing.Point(680, 13)
        Me.cbxSmartFailS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSmartFailS.Name = "cbxSmartFailS"
        Me.cbxSmartFailS.Size = New System.Drawing.Size(116, 28)
        Me.cbxSmartFailS.TabIndex = 145
        Me.cbxSmartFailS.Text = "No"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(404, 13)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(197, 20)
        Me.Label67.TabIndex = 144
        Me.Label67.Text = "Fieldbus Comm Failed Alm"
        '
        'cbxRBPFailS
        '
        Me.cbxRBPFailS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxRBPFailS.Enabled = False
        Me.cbxRBPFailS.FormattingEnabled = True
        Me.cbxRBPFailS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxRBPFailS.Location = New System.Drawing.Point(260, 43)
        Me.cbxRBPFailS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxRBPFailS.Name = "cbxRBPFailS"
        Me.cbxRBPFailS.Size = New System.Drawing.Size(110, 28)
        Me.cbxRBPFailS.TabIndex = 141
        Me.cbxRBPFailS.Text = "No"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 43)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(170, 20)
        Me.Label69.TabIndex = 140
        Me.Label69.Text = "RBP Comm Failed Alm"
        '
        'cbxHoldModeS
        '
        Me.cbxHoldModeS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxHoldModeS.Enabled = False
        Me.cbxHoldModeS.FormattingEnabled = True
        Me.cbxHoldModeS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxHoldModeS.Location = New System.Drawing.Point(260, 13)
        Me.cbxHoldModeS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxHoldModeS.Name = "cbxHoldModeS"
        Me.cbxHoldModeS.Size = New System.Drawing.Size(110, 28)
        Me.cbxHoldModeS.TabIndex = 135
        Me.cbxHoldModeS.Text = "No"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(8, 13)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(164, 20)
        Me.Label72.TabIndex = 134
        Me.Label72.Text = "Hold Mode Active Alm"
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(808, 527)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Application #1"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbxSensorUnderAlmS1)
        Me.GroupBox5.Controls.Add(Me.cbxSensorOverAlmS1)
        Me.GroupBox5.Controls.Add(Me.cbxCALAbortAlmS1)
        Me.GroupBox5.Controls.Add(Me.cbxTotalAlmS1)
        Me.GroupBox5.Controls.Add(Me.cbxIBPFailS1)
        Me.GroupBox5.Controls.Add(Me.cbxXrayModeS1)
        Me.GroupBox5.Controls.Add(Me.cbxCALModeS1)
        Me.GroupBox5.Controls.Add(Me.cbxSTDModeS1)
        Me.GroupBox5.Controls.Add(Me.Label142)
        Me.GroupBox5.Controls.Add(Me.Label144)
        Me.GroupBox5.Controls.Add(Me.Label146)
        Me.GroupBox5.Controls.Add(Me.Label148)
        Me.GroupBox5.Controls.Add(Me.Label150)
        Me.GroupBox5.Controls.Add(Me.Label152)
        Me.GroupBox5.Controls.Add(Me.Label154)
        Me.GroupBox5.Controls.Add(Me.Label156)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(2, 311)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 181)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Application #1 Status"
        '
        'cbxSensorUnderAlmS1
        '
        Me.cbxSensorUnderAlmS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorUnderAlmS1.Enabled = False
        Me.cbxSensorUnderAlmS1.FormattingEnabled = True
        Me.cbxSensorUnderAlmS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorUnderAlmS1.Location = New System.Drawing.Point(600, 118)
        Me.cbxSensorUnderAlmS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlmS1.Name = "cbxSensorUnderAlmS1"
        Me.cbxSensorUnderAlmS1.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAlmS1.TabIndex = 145
        Me.cbxSensorUnderAlmS1.Text = "No"
        '
        'cbxSensorOverAlmS1
        '
        Me.cbxSensorOverAlmS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorOverAlmS1.Enabled = False
        Me.cbxSensorOverAlmS1.FormattingEnabled = True
        Me.cbxSensorOverAlmS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorOverAlmS1.Location = New System.Drawing.Point(600, 89)
        Me.cbxSensorOverAlmS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlmS1.Name = "cbxSensorOverAlmS1"
        Me.cbxSensorOverAlmS1.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAlmS1.TabIndex = 144
        Me.cbxSensorOverAlmS1.Text = "No"
        '
        'cbxCALAbortAlmS1
        '
        Me.cbxCALAbortAlmS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALAbortAlmS1.Enabled = False
        Me.cbxCALAbortAlmS1.FormattingEnabled = True
        Me.cbxCALAbortAlmS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALAbortAlmS1.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAbortAlmS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlmS1.Name = "cbxCALAbortAlmS1"
        Me.cbxCALAbortAlmS1.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAlmS1.TabIndex = 143
        Me.cbxCALAbortAlmS1.Text = "No"
        '
        'cbxTotalAlmS1
        '
        Me.cbxTotalAlmS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxTotalAlmS1.Enabled = False
        Me.cbxTotalAlmS1.FormattingEnabled = True
        Me.cbxTotalAlmS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxTotalAlmS1.Location = New System.Drawing.Point(600, 31)
        Me.cbxTotalAlmS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlmS1.Name = "cbxTotalAlmS1"
        Me.cbxTotalAlmS1.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAlmS1.TabIndex = 142
        Me.cbxTotalAlmS1.Text = "No"
        '
        'cbxIBPFailS1
        '
        Me.cbxIBPFailS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxIBPFailS1.Enabled = False
        Me.cbxIBPFailS1.FormattingEnabled = True
        Me.cbxIBPFailS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxIBPFailS1.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFailS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFailS1.Name = "cbxIBPFailS1"
        Me.cbxIBPFailS1.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFailS1.TabIndex = 141
        Me.cbxIBPFailS1.Text = "No"
        '
        'cbxXrayModeS1
        '
        Me.cbxXrayModeS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxXrayModeS1.Enabled = False
        Me.cbxXrayModeS1.FormattingEnabled = True
        Me.cbxXrayModeS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxXrayModeS1.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayModeS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayModeS1.Name = "cbxXrayModeS1"
        Me.cbxXrayModeS1.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayModeS1.TabIndex = 140
        Me.cbxXrayModeS1.Text = "No"
        '
        'cbxCALModeS1
        '
        Me.cbxCALModeS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALModeS1.Enabled = False
        Me.cbxCALModeS1.FormattingEnabled = True
        Me.cbxCALModeS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALModeS1.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALModeS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALModeS1.Name = "cbxCALModeS1"
        Me.cbxCALModeS1.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALModeS1.TabIndex = 135
        Me.cbxCALModeS1.Text = "No"
        '
        'cbxSTDModeS1
        '
        Me.cbxSTDModeS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSTDModeS1.Enabled = False
        Me.cbxSTDModeS1.FormattingEnabled = True
        Me.cbxSTDModeS1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSTDModeS1.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDModeS1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDModeS1.Name = "cbxSTDModeS1"
        Me.cbxSTDModeS1.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDModeS1.TabIndex = 134
        Me.cbxSTDModeS1.Text = "No"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.Location = New System.Drawing.Point(356, 118)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(202, 20)
        Me.Label142.TabIndex = 67
        Me.Label142.Text = "Detector Under Range Alm"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.Location = New System.Drawing.Point(356, 89)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(191, 20)
        Me.Label144.TabIndex = 65
        Me.Label144.Text = "Detector Over Range Alm"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label146.Location = New System.Drawing.Point(356, 60)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(132, 20)
        Me.Label146.TabIndex = 63
        Me.Label146.Text = "CAL Aborted Alm"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label148.Location = New System.Drawing.Point(356, 31)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(155, 20)
        Me.Label148.TabIndex = 61
        Me.Label148.Text = "Totalize Overrun Alm"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label150.Location = New System.Drawing.Point(7, 118)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(163, 20)
        Me.Label150.TabIndex = 31
        Me.Label150.Text = "IBP Comm Failed Alm"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label152.Location = New System.Drawing.Point(8, 89)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(190, 20)
        Me.Label152.TabIndex = 23
        Me.Label152.Text = "X-ray Mode Engaged Alm"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label154.Location = New System.Drawing.Point(8, 60)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(162, 20)
        Me.Label154.TabIndex = 15
        Me.Label154.Text = "CAL Mode Active Alm"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label156.Location = New System.Drawing.Point(7, 31)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(163, 20)
        Me.Label156.TabIndex = 10
        Me.Label156.Text = "STD Mode Active Alm"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbxSensorUnderAlm1)
        Me.GroupBox1.Controls.Add(Me.cbxSensorOverAlm1)
        Me.GroupBox1.Controls.Add(Me.cbxCALAbortAlm1)
        Me.GroupBox1.Controls.Add(Me.cbxTotalAlm1)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.cbxSensorUnderAction1)
        Me.GroupBox1.Controls.Add(Me.Label85)
        Me.GroupBox1.Controls.Add(Me.Label86)
        Me.GroupBox1.Controls.Add(Me.cbxSensorOverAction1)
        Me.GroupBox1.Controls.Add(Me.Label87)
        Me.GroupBox1.Controls.Add(Me.Label88)
        Me.GroupBox1.Controls.Add(Me.cbxCALAbortAction1)
        Me.GroupBox1.Controls.Add(Me.Label89)
        Me.GroupBox1.Controls.Add(Me.Label90)
        Me.GroupBox1.Controls.Add(Me.cbxTotalAction1)
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.Controls.Add(Me.cbxIBPAction1)
        Me.GroupBox1.Controls.Add(Me.cbxIBPFail1)
        Me.GroupBox1.Controls.Add(Me.Label83)
        Me.GroupBox1.Controls.Add(Me.Label80)
        Me.GroupBox1.Controls.Add(Me.cbxXrayAction1)
        Me.GroupBox1.Controls.Add(Me.cbxXrayMode1)
        Me.GroupBox1.Controls.Add(Me.Label81)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.cbxCALAction1)
        Me.GroupBox1.Controls.Add(Me.cbxCALMode1)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Controls.Add(Me.cbxSTDAction1)
        Me.GroupBox1.Controls.Add(Me.cbxSTDMode1)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(801, 273)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Application #1"
        '
        'cbxSensorUnderAlm1
        '
        Me.cbxSensorUnderAlm1.FormattingEnabled = True
        Me.cbxSensorUnderAlm1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorUnderAlm1.Location = New System.Drawing.Point(238, 234)
        Me.cbxSensorUnderAlm1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlm1.Name = "cbxSensorUnderAlm1"
        Me.cbxSensorUnderAlm1.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorUnderAlm1.TabIndex = 59
        Me.cbxSensorUnderAlm1.Text = "Disable"
        '
        'cbxSensorOverAlm1
        '
        Me.cbxSensorOverAlm1.FormattingEnabled = True
        Me.cbxSensorOverAlm1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSensorOverAlm1.Location = New System.Drawing.Point(238, 205)
        Me.cbxSensorOverAlm1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlm1.Name = "cbxSensorOverAlm1"
        Me.cbxSensorOverAlm1.Size = New System.Drawing.Size(110, 28)
        Me.cbxSensorOverAlm1.TabIndex = 57
        Me.cbxSensorOverAlm1.Text = "Disable"
        '
        'cbxCALAbortAlm1
        '
        Me.cbxCALAbortAlm1.FormattingEnabled = True
        Me.cbxCALAbortAlm1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALAbortAlm1.Location = New System.Drawing.Point(238, 176)
        Me.cbxCALAbortAlm1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlm1.Name = "cbxCALAbortAlm1"
        Me.cbxCALAbortAlm1.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALAbortAlm1.TabIndex = 55
        Me.cbxCALAbortAlm1.Text = "Disable"
        '
        'cbxTotalAlm1
        '
        Me.cbxTotalAlm1.FormattingEnabled = True
        Me.cbxTotalAlm1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxTotalAlm1.Location = New System.Drawing.Point(238, 147)
        Me.cbxTotalAlm1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlm1.Name = "cbxTotalAlm1"
        Me.cbxTotalAlm1.Size = New System.Drawing.Size(110, 28)
        Me.cbxTotalAlm1.TabIndex = 53
        Me.cbxTotalAlm1.Text = "Disable"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Location = New System.Drawing.Point(356, 234)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(220, 20)
        Me.Label84.TabIndex = 68
        Me.Label84.Text = "Detector Under Range Action"
        '
        'cbxSensorUnderAction1
        '
        Me.cbxSensorUnderAction1.FormattingEnabled = True
        Me.cbxSensorUnderAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorUnderAction1.Location = New System.Drawing.Point(600, 234)
        Me.cbxSensorUnderAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAction1.Name = "cbxSensorUnderAction1"
        Me.cbxSensorUnderAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAction1.TabIndex = 60
        Me.cbxSensorUnderAction1.Text = "Do Nothing"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(7, 234)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(202, 20)
        Me.Label85.TabIndex = 67
        Me.Label85.Text = "Detector Under Range Alm"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Location = New System.Drawing.Point(356, 205)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(209, 20)
        Me.Label86.TabIndex = 66
        Me.Label86.Text = "Detector Over Range Action"
        '
        'cbxSensorOverAction1
        '
        Me.cbxSensorOverAction1.FormattingEnabled = True
        Me.cbxSensorOverAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSensorOverAction1.Location = New System.Drawing.Point(600, 205)
        Me.cbxSensorOverAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAction1.Name = "cbxSensorOverAction1"
        Me.cbxSensorOverAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAction1.TabIndex = 58
        Me.cbxSensorOverAction1.Text = "Do Nothing"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Location = New System.Drawing.Point(7, 205)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(191, 20)
        Me.Label87.TabIndex = 65
        Me.Label87.Text = "Detector Over Range Alm"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Location = New System.Drawing.Point(356, 176)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 20)
        Me.Label88.TabIndex = 64
        Me.Label88.Text = "CAL Aborted Action"
        '
        'cbxCALAbortAction1
        '
        Me.cbxCALAbortAction1.FormattingEnabled = True
        Me.cbxCALAbortAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAbortAction1.Location = New System.Drawing.Point(600, 176)
        Me.cbxCALAbortAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAction1.Name = "cbxCALAbortAction1"
        Me.cbxCALAbortAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAction1.TabIndex = 56
        Me.cbxCALAbortAction1.Text = "Do Nothing"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(7, 176)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(132, 20)
        Me.Label89.TabIndex = 63
        Me.Label89.Text = "CAL Aborted Alm"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(356, 147)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(173, 20)
        Me.Label90.TabIndex = 62
        Me.Label90.Text = "Totalize Overrun Action"
        '
        'cbxTotalAction1
        '
        Me.cbxTotalAction1.FormattingEnabled = True
        Me.cbxTotalAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxTotalAction1.Location = New System.Drawing.Point(600, 147)
        Me.cbxTotalAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAction1.Name = "cbxTotalAction1"
        Me.cbxTotalAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAction1.TabIndex = 54
        Me.cbxTotalAction1.Text = "Do Nothing"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(7, 147)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(155, 20)
        Me.Label91.TabIndex = 61
        Me.Label91.Text = "Totalize Overrun Alm"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(356, 118)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(84, 20)
        Me.Label82.TabIndex = 32
        Me.Label82.Text = "IBP Action"
        '
        'cbxIBPAction1
        '
        Me.cbxIBPAction1.FormattingEnabled = True
        Me.cbxIBPAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxIBPAction1.Location = New System.Drawing.Point(600, 118)
        Me.cbxIBPAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPAction1.Name = "cbxIBPAction1"
        Me.cbxIBPAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxIBPAction1.TabIndex = 30
        Me.cbxIBPAction1.Text = "Do Nothing"
        '
        'cbxIBPFail1
        '
        Me.cbxIBPFail1.FormattingEnabled = True
        Me.cbxIBPFail1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxIBPFail1.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFail1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFail1.Name = "cbxIBPFail1"
        Me.cbxIBPFail1.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFail1.TabIndex = 29
        Me.cbxIBPFail1.Text = "Disable"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(7, 118)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(163, 20)
        Me.Label83.TabIndex = 31
        Me.Label83.Text = "IBP Comm Failed Alm"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(356, 89)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(95, 20)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "X-ray Action"
        '
        'cbxXrayAction1
        '
        Me.cbxXrayAction1.FormattingEnabled = True
        Me.cbxXrayAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxXrayAction1.Location = New System.Drawing.Point(600, 89)
        Me.cbxXrayAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayAction1.Name = "cbxXrayAction1"
        Me.cbxXrayAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxXrayAction1.TabIndex = 22
        Me.cbxXrayAction1.Text = "Do Nothing"
        '
        'cbxXrayMode1
        '
        Me.cbxXrayMode1.FormattingEnabled = True
        Me.cbxXrayMode1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxXrayMode1.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayMode1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayMode1.Name = "cbxXrayMode1"
        Me.cbxXrayMode1.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayMode1.TabIndex = 21
        Me.cbxXrayMode1.Text = "Disable"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(7, 89)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(190, 20)
        Me.Label81.TabIndex = 23
        Me.Label81.Text = "X-ray Mode Engaged Alm"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(356, 60)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(89, 20)
        Me.Label76.TabIndex = 16
        Me.Label76.Text = "CAL Action"
        '
        'cbxCALAction1
        '
        Me.cbxCALAction1.FormattingEnabled = True
        Me.cbxCALAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxCALAction1.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAction1.Name = "cbxCALAction1"
        Me.cbxCALAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAction1.TabIndex = 13
        Me.cbxCALAction1.Text = "Do Nothing"
        '
        'cbxCALMode1
        '
        Me.cbxCALMode1.FormattingEnabled = True
        Me.cbxCALMode1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxCALMode1.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALMode1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALMode1.Name = "cbxCALMode1"
        Me.cbxCALMode1.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALMode1.TabIndex = 12
        Me.cbxCALMode1.Text = "Disable"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(7, 60)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(162, 20)
        Me.Label77.TabIndex = 15
        Me.Label77.Text = "CAL Mode Active Alm"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(356, 31)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(90, 20)
        Me.Label78.TabIndex = 14
        Me.Label78.Text = "STD Action"
        '
        'cbxSTDAction1
        '
        Me.cbxSTDAction1.FormattingEnabled = True
        Me.cbxSTDAction1.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxSTDAction1.Location = New System.Drawing.Point(600, 31)
        Me.cbxSTDAction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDAction1.Name = "cbxSTDAction1"
        Me.cbxSTDAction1.Size = New System.Drawing.Size(194, 28)
        Me.cbxSTDAction1.TabIndex = 11
        Me.cbxSTDAction1.Text = "Do Nothing"
        '
        'cbxSTDMode1
        '
        Me.cbxSTDMode1.FormattingEnabled = True
        Me.cbxSTDMode1.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxSTDMode1.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDMode1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDMode1.Name = "cbxSTDMode1"
        Me.cbxSTDMode1.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDMode1.TabIndex = 9
        Me.cbxSTDMode1.Text = "Disable"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(7, 31)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(163, 20)
        Me.Label79.TabIndex = 10
        Me.Label79.Text = "STD Mode Active Alm"
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 32)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(808, 527)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Application #2"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cbxSensorUnderAlmS2)
        Me.GroupBox6.Controls.Add(Me.cbxSensorOverAlmS2)
        Me.GroupBox6.Controls.Add(Me.cbxCALAbortAlmS2)
        Me.GroupBox6.Controls.Add(Me.cbxTotalAlmS2)
        Me.GroupBox6.Controls.Add(Me.cbxIBPFailS2)
        Me.GroupBox6.Controls.Add(Me.cbxXrayModeS2)
        Me.GroupBox6.Controls.Add(Me.cbxCALModeS2)
        Me.GroupBox6.Controls.Add(Me.cbxSTDModeS2)
        Me.GroupBox6.Controls.Add(Me.Label141)
        Me.GroupBox6.Controls.Add(Me.Label143)
        Me.GroupBox6.Controls.Add(Me.Label145)
        Me.GroupBox6.Controls.Add(Me.Label147)
        Me.GroupBox6.Controls.Add(Me.Label149)
        Me.GroupBox6.Controls.Add(Me.Label151)
        Me.GroupBox6.Controls.Add(Me.Label153)
        Me.GroupBox6.Controls.Add(Me.Label155)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(2, 311)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(800, 181)
        Me.GroupBox6.TabIndex = 402
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Application #2 Status"
        '
        'cbxSensorUnderAlmS2
        '
        Me.cbxSensorUnderAlmS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorUnderAlmS2.Enabled = False
        Me.cbxSensorUnderAlmS2.FormattingEnabled = True
        Me.cbxSensorUnderAlmS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorUnderAlmS2.Location = New System.Drawing.Point(600, 118)
        Me.cbxSensorUnderAlmS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorUnderAlmS2.Name = "cbxSensorUnderAlmS2"
        Me.cbxSensorUnderAlmS2.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorUnderAlmS2.TabIndex = 145
        Me.cbxSensorUnderAlmS2.Text = "No"
        '
        'cbxSensorOverAlmS2
        '
        Me.cbxSensorOverAlmS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSensorOverAlmS2.Enabled = False
        Me.cbxSensorOverAlmS2.FormattingEnabled = True
        Me.cbxSensorOverAlmS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSensorOverAlmS2.Location = New System.Drawing.Point(600, 89)
        Me.cbxSensorOverAlmS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSensorOverAlmS2.Name = "cbxSensorOverAlmS2"
        Me.cbxSensorOverAlmS2.Size = New System.Drawing.Size(194, 28)
        Me.cbxSensorOverAlmS2.TabIndex = 144
        Me.cbxSensorOverAlmS2.Text = "No"
        '
        'cbxCALAbortAlmS2
        '
        Me.cbxCALAbortAlmS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALAbortAlmS2.Enabled = False
        Me.cbxCALAbortAlmS2.FormattingEnabled = True
        Me.cbxCALAbortAlmS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALAbortAlmS2.Location = New System.Drawing.Point(600, 60)
        Me.cbxCALAbortAlmS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALAbortAlmS2.Name = "cbxCALAbortAlmS2"
        Me.cbxCALAbortAlmS2.Size = New System.Drawing.Size(194, 28)
        Me.cbxCALAbortAlmS2.TabIndex = 143
        Me.cbxCALAbortAlmS2.Text = "No"
        '
        'cbxTotalAlmS2
        '
        Me.cbxTotalAlmS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxTotalAlmS2.Enabled = False
        Me.cbxTotalAlmS2.FormattingEnabled = True
        Me.cbxTotalAlmS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxTotalAlmS2.Location = New System.Drawing.Point(600, 31)
        Me.cbxTotalAlmS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxTotalAlmS2.Name = "cbxTotalAlmS2"
        Me.cbxTotalAlmS2.Size = New System.Drawing.Size(194, 28)
        Me.cbxTotalAlmS2.TabIndex = 142
        Me.cbxTotalAlmS2.Text = "No"
        '
        'cbxIBPFailS2
        '
        Me.cbxIBPFailS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxIBPFailS2.Enabled = False
        Me.cbxIBPFailS2.FormattingEnabled = True
        Me.cbxIBPFailS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxIBPFailS2.Location = New System.Drawing.Point(238, 118)
        Me.cbxIBPFailS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxIBPFailS2.Name = "cbxIBPFailS2"
        Me.cbxIBPFailS2.Size = New System.Drawing.Size(110, 28)
        Me.cbxIBPFailS2.TabIndex = 141
        Me.cbxIBPFailS2.Text = "No"
        '
        'cbxXrayModeS2
        '
        Me.cbxXrayModeS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxXrayModeS2.Enabled = False
        Me.cbxXrayModeS2.FormattingEnabled = True
        Me.cbxXrayModeS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxXrayModeS2.Location = New System.Drawing.Point(238, 89)
        Me.cbxXrayModeS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxXrayModeS2.Name = "cbxXrayModeS2"
        Me.cbxXrayModeS2.Size = New System.Drawing.Size(110, 28)
        Me.cbxXrayModeS2.TabIndex = 140
        Me.cbxXrayModeS2.Text = "No"
        '
        'cbxCALModeS2
        '
        Me.cbxCALModeS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALModeS2.Enabled = False
        Me.cbxCALModeS2.FormattingEnabled = True
        Me.cbxCALModeS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxCALModeS2.Location = New System.Drawing.Point(238, 60)
        Me.cbxCALModeS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxCALModeS2.Name = "cbxCALModeS2"
        Me.cbxCALModeS2.Size = New System.Drawing.Size(110, 28)
        Me.cbxCALModeS2.TabIndex = 135
        Me.cbxCALModeS2.Text = "No"
        '
        'cbxSTDModeS2
        '
        Me.cbxSTDModeS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxSTDModeS2.Enabled = False
        Me.cbxSTDModeS2.FormattingEnabled = True
        Me.cbxSTDModeS2.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxSTDModeS2.Location = New System.Drawing.Point(238, 31)
        Me.cbxSTDModeS2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSTDModeS2.Name = "cbxSTDModeS2"
        Me.cbxSTDModeS2.Size = New System.Drawing.Size(110, 28)
        Me.cbxSTDModeS2.TabIndex = 134
        Me.cbxSTDModeS2.Text = "No"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(356, 118)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(202, 20)
        Me.Label141.TabIndex = 67
        Me.Label141.Text = "Detector Under Range Alm"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label143.Location = New System.Drawing.Point(356, 89)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(191, 20)
        Me.Label143.TabIndex = 65
        Me.Label143.Text = "Detector Over Range Alm"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label145.Location = New System.Drawing.Point(356, 60)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(132, 20)
        Me.Label145.TabIndex = 63
        Me.Label145.Text = "CAL Aborted Alm"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.Location = New System.Drawing.Point(356, 31)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(155, 20)
        Me.Label147.TabIndex = 61
        Me.Label147.Text = "Totalize Overrun Alm"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label149.Location = New System.Drawing.Point(7, 118)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(163, 20)
        Me.Label149.TabIndex = 31
        Me.Label149.Text = "IBP Comm Failed Alm"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label151.Location = New System.Drawing.Point(8, 89)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(190, 20)
        Me.Label151.TabIndex = 23
        Me.Label151.Text = "X-ray Mode Engaged Alm"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
    End Sub
End Class
