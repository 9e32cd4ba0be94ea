Partial Class frmModeSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 65)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(197, 20)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "Fieldbus Comm Failed Alm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(343, 35)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "RBP  Action"
        '
        'cbxRBPAction
        '
        Me.cbxRBPAction.FormattingEnabled = True
        Me.cbxRBPAction.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxRBPAction.Location = New System.Drawing.Point(580, 35)
        Me.cbxRBPAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxRBPAction.Name = "cbxRBPAction"
        Me.cbxRBPAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxRBPAction.TabIndex = 3
        Me.cbxRBPAction.Text = "Do Nothing"
        '
        'cbxRBPFail
        '
        Me.cbxRBPFail.FormattingEnabled = True
        Me.cbxRBPFail.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxRBPFail.Location = New System.Drawing.Point(225, 35)
        Me.cbxRBPFail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxRBPFail.Name = "cbxRBPFail"
        Me.cbxRBPFail.Size = New System.Drawing.Size(110, 28)
        Me.cbxRBPFail.TabIndex = 2
        Me.cbxRBPFail.Text = "Disable"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 35)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 20)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "RBP Comm Failed Alm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "Hold Action"
        '
        'cbxHoldAction
        '
        Me.cbxHoldAction.FormattingEnabled = True
        Me.cbxHoldAction.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxHoldAction.Location = New System.Drawing.Point(580, 5)
        Me.cbxHoldAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxHoldAction.Name = "cbxHoldAction"
        Me.cbxHoldAction.Size = New System.Drawing.Size(216, 28)
        Me.cbxHoldAction.TabIndex = 1
        Me.cbxHoldAction.Text = "Do Nothing"
        '
        'cbxHoldMode
        '
        Me.cbxHoldMode.FormattingEnabled = True
        Me.cbxHoldMode.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxHoldMode.Location = New System.Drawing.Point(225, 5)
        Me.cbxHoldMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxHoldMode.Name = "cbxHoldMode"
        Me.cbxHoldMode.Size = New System.Drawing.Size(110, 28)
        Me.cbxHoldMode.TabIndex = 0
        Me.cbxHoldMode.Text = "Disable"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 20)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Hold Mode Active Alm"
        '
        'cbxAOHighAlmC
        '
        Me.cbxAOHighAlmC.FormattingEnabled = True
        Me.cbxAOHighAlmC.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOHighAlmC.Location = New System.Drawing.Point(225, 482)
        Me.cbxAOHighAlmC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmC.Name = "cbxAOHighAlmC"
        Me.cbxAOHighAlmC.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOHighAlmC.TabIndex = 30
        Me.cbxAOHighAlmC.Text = "Disable"
        '
        'cbxAOLowAlmC
        '
        Me.cbxAOLowAlmC.FormattingEnabled = True
        Me.cbxAOLowAlmC.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOLowAlmC.Location = New System.Drawing.Point(225, 452)
        Me.cbxAOLowAlmC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmC.Name = "cbxAOLowAlmC"
        Me.cbxAOLowAlmC.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOLowAlmC.TabIndex = 28
        Me.cbxAOLowAlmC.Text = "Disable"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(343, 480)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(184, 20)
        Me.Label47.TabIndex = 103
        Me.Label47.Text = "AO #C @ Fault Hi Action"
        '
        'cbxAOHighActionC
        '
        Me.cbxAOHighActionC.FormattingEnabled = True
        Me.cbxAOHighActionC.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOHighActionC.Location = New System.Drawing.Point(580, 480)
        Me.cbxAOHighActionC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighActionC.Name = "cbxAOHighActionC"
        Me.cbxAOHighActionC.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOHighActionC.TabIndex = 31
        Me.cbxAOHighActionC.Text = "Do Nothing"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 480)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(166, 20)
        Me.Label48.TabIndex = 101
        Me.Label48.Text = "AO #C @ Fault Hi Alm"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(343, 450)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(198, 20)
        Me.Label49.TabIndex = 100
        Me.Label49.Text = "AO #C @ Fault Low Action"
        '
        'cbxAOLowActionC
        '
        Me.cbxAOLowActionC.FormattingEnabled = True
        Me.cbxAOLowActionC.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOLowActionC.Location = New System.Drawing.Point(580, 450)
        Me.cbxAOLowActionC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowActionC.Name = "cbxAOLowActionC"
        Me.cbxAOLowActionC.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOLowActionC.TabIndex = 29
        Me.cbxAOLowActionC.Text = "Do Nothing"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 450)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(180, 20)
        Me.Label50.TabIndex = 98
        Me.Label50.Text = "AO #C @ Fault Low Alm"
        '
        'cbxAOHighAlmB
        '
        Me.cbxAOHighAlmB.FormattingEnabled = True
        Me.cbxAOHighAlmB.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOHighAlmB.Location = New System.Drawing.Point(225, 353)
        Me.cbxAOHighAlmB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmB.Name = "cbxAOHighAlmB"
        Me.cbxAOHighAlmB.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOHighAlmB.TabIndex = 22
        Me.cbxAOHighAlmB.Text = "Disable"
        '
        'cbxAOLowAlmB
        '
        Me.cbxAOLowAlmB.FormattingEnabled = True
        Me.cbxAOLowAlmB.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOLowAlmB.Location = New System.Drawing.Point(225, 323)
        Me.cbxAOLowAlmB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmB.Name = "cbxAOLowAlmB"
        Me.cbxAOLowAlmB.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOLowAlmB.TabIndex = 20
        Me.cbxAOLowAlmB.Text = "Disable"
        '
        'cbxAOHighAlmA
        '
        Me.cbxAOHighAlmA.FormattingEnabled = True
        Me.cbxAOHighAlmA.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOHighAlmA.Location = New System.Drawing.Point(225, 223)
        Me.cbxAOHighAlmA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmA.Name = "cbxAOHighAlmA"
        Me.cbxAOHighAlmA.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOHighAlmA.TabIndex = 14
        Me.cbxAOHighAlmA.Text = "Disable"
        '
        'cbxAOLowAlmA
        '
        Me.cbxAOLowAlmA.FormattingEnabled = True
        Me.cbxAOLowAlmA.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOLowAlmA.Location = New System.Drawing.Point(225, 193)
        Me.cbxAOLowAlmA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmA.Name = "cbxAOLowAlmA"
        Me.cbxAOLowAlmA.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOLowAlmA.TabIndex = 12
        Me.cbxAOLowAlmA.Text = "Disable"
        '
        'cbxAOMaxAlmC
        '
        Me.cbxAOMaxAlmC.FormattingEnabled = True
        Me.cbxAOMaxAlmC.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMaxAlmC.Location = New System.Drawing.Point(225, 422)
        Me.cbxAOMaxAlmC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmC.Name = "cbxAOMaxAlmC"
        Me.cbxAOMaxAlmC.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmC.TabIndex = 26
        Me.cbxAOMaxAlmC.Text = "Disable"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(343, 353)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(184, 20)
        Me.Label37.TabIndex = 92
        Me.Label37.Text = "AO #B @ Fault Hi Action"
        '
        'cbxAOHighActionB
        '
        Me.cbxAOHighActionB.FormattingEnabled = True
        Me.cbxAOHighActionB.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOHighActionB.Location = New System.Drawing.Point(580, 353)
        Me.cbxAOHighActionB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighActionB.Name = "cbxAOHighActionB"
        Me.cbxAOHighActionB.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOHighActionB.TabIndex = 23
        Me.cbxAOHighActionB.Text = "Do Nothing"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 353)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(166, 20)
        Me.Label38.TabIndex = 90
        Me.Label38.Text = "AO #B @ Fault Hi Alm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(343, 323)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(198, 20)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "AO #B @ Fault Low Action"
        '
        'cbxAOLowActionB
        '
        Me.cbxAOLowActionB.FormattingEnabled = True
        Me.cbxAOLowActionB.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOLowActionB.Location = New System.Drawing.Point(580, 323)
        Me.cbxAOLowActionB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowActionB.Name = "cbxAOLowActionB"
        Me.cbxAOLowActionB.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOLowActionB.TabIndex = 21
        Me.cbxAOLowActionB.Text = "Do Nothing"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 323)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(176, 20)
        Me.Label40.TabIndex = 87
        Me.Label40.Text = "AO #B@ Fault Low Alm"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(343, 221)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(184, 20)
        Me.Label41.TabIndex = 86
        Me.Label41.Text = "AO #A @ Fault Hi Action"
        '
        'cbxAOHighActionA
        '
        Me.cbxAOHighActionA.FormattingEnabled = True
        Me.cbxAOHighActionA.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOHighActionA.Location = New System.Drawing.Point(580, 221)
        Me.cbxAOHighActionA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighActionA.Name = "cbxAOHighActionA"
        Me.cbxAOHighActionA.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOHighActionA.TabIndex = 15
        Me.cbxAOHighActionA.Text = "Do Nothing"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 221)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(166, 20)
        Me.Label42.TabIndex = 84
        Me.Label42.Text = "AO #A @ Fault Hi Alm"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(343, 191)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(198, 20)
        Me.Label43.TabIndex = 83
        Me.Label43.Text = "AO #A @ Fault Low Action"
        '
        'cbxAOLowActionA
        '
        Me.cbxAOLowActionA.FormattingEnabled = True
        Me.cbxAOLowActionA.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOLowActionA.Location = New System.Drawing.Point(580, 191)
        Me.cbxAOLowActionA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowActionA.Name = "cbxAOLowActionA"
        Me.cbxAOLowActionA.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOLowActionA.TabIndex = 13
        Me.cbxAOLowActionA.Text = "Do Nothing"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 191)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(180, 20)
        Me.Label44.TabIndex = 81
        Me.Label44.Text = "AO #A @ Fault Low Alm"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(343, 420)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(158, 20)
        Me.Label45.TabIndex = 80
        Me.Label45.Text = "AO #C @ Max Action"
        '
        'cbxAOMaxActionC
        '
        Me.cbxAOMaxActionC.FormattingEnabled = True
        Me.cbxAOMaxActionC.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMaxActionC.Location = New System.Drawing.Point(580, 420)
        Me.cbxAOMaxActionC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxActionC.Name = "cbxAOMaxActionC"
        Me.cbxAOMaxActionC.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMaxActionC.TabIndex = 27
        Me.cbxAOMaxActionC.Text = "Do Nothing"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 420)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(140, 20)
        Me.Label46.TabIndex = 78
        Me.Label46.Text = "AO #C @ Max Alm"
        '
        'cbxAOMinAlmC
        '
        Me.cbxAOMinAlmC.FormattingEnabled = True
        Me.cbxAOMinAlmC.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMinAlmC.Location = New System.Drawing.Point(225, 392)
        Me.cbxAOMinAlmC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmC.Name = "cbxAOMinAlmC"
        Me.cbxAOMinAlmC.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmC.TabIndex = 24
        Me.cbxAOMinAlmC.Text = "Disable"
        '
        'cbxAOMaxAlmB
        '
        Me.cbxAOMaxAlmB.FormattingEnabled = True
        Me.cbxAOMaxAlmB.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMaxAlmB.Location = New System.Drawing.Point(225, 293)
        Me.cbxAOMaxAlmB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmB.Name = "cbxAOMaxAlmB"
        Me.cbxAOMaxAlmB.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmB.TabIndex = 18
        Me.cbxAOMaxAlmB.Text = "Disable"
        '
        'cbxAOMinAlmB
        '
        Me.cbxAOMinAlmB.FormattingEnabled = True
        Me.cbxAOMinAlmB.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMinAlmB.Location = New System.Drawing.Point(225, 263)
        Me.cbxAOMinAlmB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmB.Name = "cbxAOMinAlmB"
        Me.cbxAOMinAlmB.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmB.TabIndex = 16
        Me.cbxAOMinAlmB.Text = "Disable"
        '
        'cbxAOMaxAlmA
        '
        Me.cbxAOMaxAlmA.FormattingEnabled = True
        Me.cbxAOMaxAlmA.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMaxAlmA.Location = New System.Drawing.Point(225, 163)
        Me.cbxAOMaxAlmA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmA.Name = "cbxAOMaxAlmA"
        Me.cbxAOMaxAlmA.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmA.TabIndex = 10
        Me.cbxAOMaxAlmA.Text = "Disable"
        '
        'cbxAOMinAlmA
        '
        Me.cbxAOMinAlmA.FormattingEnabled = True
        Me.cbxAOMinAlmA.Items.AddRange(New Object() {"Disable", "Enable", "Inhibit"})
        Me.cbxAOMinAlmA.Location = New System.Drawing.Point(225, 133)
        Me.cbxAOMinAlmA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmA.Name = "cbxAOMinAlmA"
        Me.cbxAOMinAlmA.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmA.TabIndex = 8
        Me.cbxAOMinAlmA.Text = "Disable"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(343, 390)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(154, 20)
        Me.Label27.TabIndex = 72
        Me.Label27.Text = "AO #C @ Min Action"
        '
        'cbxAOMinActionC
        '
        Me.cbxAOMinActionC.FormattingEnabled = True
        Me.cbxAOMinActionC.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMinActionC.Location = New System.Drawing.Point(580, 390)
        Me.cbxAOMinActionC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinActionC.Name = "cbxAOMinActionC"
        Me.cbxAOMinActionC.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMinActionC.TabIndex = 25
        Me.cbxAOMinActionC.Text = "Do Nothing"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 390)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(136, 20)
        Me.Label28.TabIndex = 70
        Me.Label28.Text = "AO #C @ Min Alm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(343, 293)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(158, 20)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "AO #B @ Max Action"
        '
        'cbxAOMaxActionB
        '
        Me.cbxAOMaxActionB.FormattingEnabled = True
        Me.cbxAOMaxActionB.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMaxActionB.Location = New System.Drawing.Point(580, 293)
        Me.cbxAOMaxActionB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxActionB.Name = "cbxAOMaxActionB"
        Me.cbxAOMaxActionB.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMaxActionB.TabIndex = 19
        Me.cbxAOMaxActionB.Text = "Do Nothing"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 293)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 20)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "AO #B @ Max Alm"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(343, 263)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(154, 20)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "AO #B @ Min Action"
        '
        'cbxAOMinActionB
        '
        Me.cbxAOMinActionB.FormattingEnabled = True
        Me.cbxAOMinActionB.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMinActionB.Location = New System.Drawing.Point(580, 263)
        Me.cbxAOMinActionB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinActionB.Name = "cbxAOMinActionB"
        Me.cbxAOMinActionB.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMinActionB.TabIndex = 17
        Me.cbxAOMinActionB.Text = "Do Nothing"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 263)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(136, 20)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "AO #B @ Min Alm"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(343, 161)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(158, 20)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "AO #A @ Max Action"
        '
        'cbxAOMaxActionA
        '
        Me.cbxAOMaxActionA.FormattingEnabled = True
        Me.cbxAOMaxActionA.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMaxActionA.Location = New System.Drawing.Point(580, 161)
        Me.cbxAOMaxActionA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxActionA.Name = "cbxAOMaxActionA"
        Me.cbxAOMaxActionA.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMaxActionA.TabIndex = 11
        Me.cbxAOMaxActionA.Text = "Do Nothing"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 161)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 20)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "AO #A @ Max Alm"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(343, 131)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(154, 20)
        Me.Label35.TabIndex = 60
        Me.Label35.Text = "AO #A @ Min Action"
        '
        'cbxAOMinActionA
        '
        Me.cbxAOMinActionA.FormattingEnabled = True
        Me.cbxAOMinActionA.Items.AddRange(New Object() {"Do Nothing", "Relay Output A", "Relay Output B", "Current Output A", "Current Output B", "Current Output C"})
        Me.cbxAOMinActionA.Location = New System.Drawing.Point(580, 131)
        Me.cbxAOMinActionA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinActionA.Name = "cbxAOMinActionA"
        Me.cbxAOMinActionA.Size = New System.Drawing.Size(216, 28)
        Me.cbxAOMinActionA.TabIndex = 9
        Me.cbxAOMinActionA.Text = "Do Nothing"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 131)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(136, 20)
        Me.Label36.TabIndex = 58
        Me.Label36.Text = "AO #A @ Min Alm"
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.cbxClearTotalOverrun)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.cbxAOHighAlmCS)
        Me.TabPage3.Controls.Add(Me.cbxAOLowAlmCS)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.cbxAOHighAlmBS)
        Me.TabPage3.Controls.Add(Me.cbxAOLowAlmBS)
        Me.TabPage3.Controls.Add(Me.cbxAOHighAlmAS)
        Me.TabPage3.Controls.Add(Me.cbxAOLowAlmAS)
        Me.TabPage3.Controls.Add(Me.cbxAOMaxAlmCS)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.cbxAOMinAlmCS)
        Me.TabPage3.Controls.Add(Me.cbxAOMaxAlmBS)
        Me.TabPage3.Controls.Add(Me.cbxAOMinAlmBS)
        Me.TabPage3.Controls.Add(Me.cbxAOMaxAlmAS)
        Me.TabPage3.Controls.Add(Me.cbxAOMinAlmAS)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.cbxSysAlmS)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.cbxSmartFailS)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.cbxRBPFailS)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.cbxHoldModeS)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(808, 527)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "System Status "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cbxClearTotalOverrun
        '
        Me.cbxClearTotalOverrun.FormattingEnabled = True
        Me.cbxClearTotalOverrun.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxClearTotalOverrun.Location = New System.Drawing.Point(680, 318)
        Me.cbxClearTotalOverrun.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxClearTotalOverrun.Name = "cbxClearTotalOverrun"
        Me.cbxClearTotalOverrun.Size = New System.Drawing.Size(116, 28)
        Me.cbxClearTotalOverrun.TabIndex = 181
        Me.cbxClearTotalOverrun.Text = "No"
        Me.cbxClearTotalOverrun.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(404, 323)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(201, 20)
        Me.Label75.TabIndex = 180
        Me.Label75.Text = "Clear Totalizer Overrun Alm"
        Me.Label75.Visible = False
        '
        'cbxAOHighAlmCS
        '
        Me.cbxAOHighAlmCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOHighAlmCS.Enabled = False
        Me.cbxAOHighAlmCS.FormattingEnabled = True
        Me.cbxAOHighAlmCS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOHighAlmCS.Location = New System.Drawing.Point(680, 223)
        Me.cbxAOHighAlmCS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmCS.Name = "cbxAOHighAlmCS"
        Me.cbxAOHighAlmCS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOHighAlmCS.TabIndex = 179
        Me.cbxAOHighAlmCS.Text = "No"
        '
        'cbxAOLowAlmCS
        '
        Me.cbxAOLowAlmCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOLowAlmCS.Enabled = False
        Me.cbxAOLowAlmCS.FormattingEnabled = True
        Me.cbxAOLowAlmCS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOLowAlmCS.Location = New System.Drawing.Point(680, 193)
        Me.cbxAOLowAlmCS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmCS.Name = "cbxAOLowAlmCS"
        Me.cbxAOLowAlmCS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOLowAlmCS.TabIndex = 178
        Me.cbxAOLowAlmCS.Text = "No"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(404, 223)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(166, 20)
        Me.Label19.TabIndex = 177
        Me.Label19.Text = "AO #C @ Fault Hi Alm"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(404, 193)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(180, 20)
        Me.Label51.TabIndex = 176
        Me.Label51.Text = "AO #C @ Fault Low Alm"
        '
        'cbxAOHighAlmBS
        '
        Me.cbxAOHighAlmBS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOHighAlmBS.Enabled = False
        Me.cbxAOHighAlmBS.FormattingEnabled = True
        Me.cbxAOHighAlmBS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOHighAlmBS.Location = New System.Drawing.Point(680, 163)
        Me.cbxAOHighAlmBS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmBS.Name = "cbxAOHighAlmBS"
        Me.cbxAOHighAlmBS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOHighAlmBS.TabIndex = 175
        Me.cbxAOHighAlmBS.Text = "No"
        '
        'cbxAOLowAlmBS
        '
        Me.cbxAOLowAlmBS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOLowAlmBS.Enabled = False
        Me.cbxAOLowAlmBS.FormattingEnabled = True
        Me.cbxAOLowAlmBS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOLowAlmBS.Location = New System.Drawing.Point(680, 133)
        Me.cbxAOLowAlmBS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmBS.Name = "cbxAOLowAlmBS"
        Me.cbxAOLowAlmBS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOLowAlmBS.TabIndex = 174
        Me.cbxAOLowAlmBS.Text = "No"
        '
        'cbxAOHighAlmAS
        '
        Me.cbxAOHighAlmAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOHighAlmAS.Enabled = False
        Me.cbxAOHighAlmAS.FormattingEnabled = True
        Me.cbxAOHighAlmAS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOHighAlmAS.Location = New System.Drawing.Point(680, 103)
        Me.cbxAOHighAlmAS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOHighAlmAS.Name = "cbxAOHighAlmAS"
        Me.cbxAOHighAlmAS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOHighAlmAS.TabIndex = 173
        Me.cbxAOHighAlmAS.Text = "No"
        '
        'cbxAOLowAlmAS
        '
        Me.cbxAOLowAlmAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOLowAlmAS.Enabled = False
        Me.cbxAOLowAlmAS.FormattingEnabled = True
        Me.cbxAOLowAlmAS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOLowAlmAS.Location = New System.Drawing.Point(680, 73)
        Me.cbxAOLowAlmAS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOLowAlmAS.Name = "cbxAOLowAlmAS"
        Me.cbxAOLowAlmAS.Size = New System.Drawing.Size(116, 28)
        Me.cbxAOLowAlmAS.TabIndex = 172
        Me.cbxAOLowAlmAS.Text = "No"
        '
        'cbxAOMaxAlmCS
        '
        Me.cbxAOMaxAlmCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMaxAlmCS.Enabled = False
        Me.cbxAOMaxAlmCS.FormattingEnabled = True
        Me.cbxAOMaxAlmCS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMaxAlmCS.Location = New System.Drawing.Point(260, 223)
        Me.cbxAOMaxAlmCS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmCS.Name = "cbxAOMaxAlmCS"
        Me.cbxAOMaxAlmCS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmCS.TabIndex = 171
        Me.cbxAOMaxAlmCS.Text = "No"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(404, 163)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(166, 20)
        Me.Label52.TabIndex = 170
        Me.Label52.Text = "AO #B @ Fault Hi Alm"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(404, 133)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(176, 20)
        Me.Label53.TabIndex = 169
        Me.Label53.Text = "AO #B@ Fault Low Alm"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(404, 103)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(166, 20)
        Me.Label54.TabIndex = 168
        Me.Label54.Text = "AO #A @ Fault Hi Alm"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(404, 73)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(180, 20)
        Me.Label55.TabIndex = 167
        Me.Label55.Text = "AO #A @ Fault Low Alm"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 223)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(140, 20)
        Me.Label56.TabIndex = 166
        Me.Label56.Text = "AO #C @ Max Alm"
        '
        'cbxAOMinAlmCS
        '
        Me.cbxAOMinAlmCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMinAlmCS.Enabled = False
        Me.cbxAOMinAlmCS.FormattingEnabled = True
        Me.cbxAOMinAlmCS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMinAlmCS.Location = New System.Drawing.Point(260, 193)
        Me.cbxAOMinAlmCS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmCS.Name = "cbxAOMinAlmCS"
        Me.cbxAOMinAlmCS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmCS.TabIndex = 165
        Me.cbxAOMinAlmCS.Text = "No"
        '
        'cbxAOMaxAlmBS
        '
        Me.cbxAOMaxAlmBS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMaxAlmBS.Enabled = False
        Me.cbxAOMaxAlmBS.FormattingEnabled = True
        Me.cbxAOMaxAlmBS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMaxAlmBS.Location = New System.Drawing.Point(260, 163)
        Me.cbxAOMaxAlmBS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmBS.Name = "cbxAOMaxAlmBS"
        Me.cbxAOMaxAlmBS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmBS.TabIndex = 164
        Me.cbxAOMaxAlmBS.Text = "No"
        '
        'cbxAOMinAlmBS
        '
        Me.cbxAOMinAlmBS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMinAlmBS.Enabled = False
        Me.cbxAOMinAlmBS.FormattingEnabled = True
        Me.cbxAOMinAlmBS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMinAlmBS.Location = New System.Drawing.Point(260, 133)
        Me.cbxAOMinAlmBS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmBS.Name = "cbxAOMinAlmBS"
        Me.cbxAOMinAlmBS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmBS.TabIndex = 163
        Me.cbxAOMinAlmBS.Text = "No"
        '
        'cbxAOMaxAlmAS
        '
        Me.cbxAOMaxAlmAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMaxAlmAS.Enabled = False
        Me.cbxAOMaxAlmAS.FormattingEnabled = True
        Me.cbxAOMaxAlmAS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMaxAlmAS.Location = New System.Drawing.Point(260, 103)
        Me.cbxAOMaxAlmAS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMaxAlmAS.Name = "cbxAOMaxAlmAS"
        Me.cbxAOMaxAlmAS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMaxAlmAS.TabIndex = 162
        Me.cbxAOMaxAlmAS.Text = "No"
        '
        'cbxAOMinAlmAS
        '
        Me.cbxAOMinAlmAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxAOMinAlmAS.Enabled = False
        Me.cbxAOMinAlmAS.FormattingEnabled = True
        Me.cbxAOMinAlmAS.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxAOMinAlmAS.Location = New System.Drawing.Point(260, 73)
        Me.cbxAOMinAlmAS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxAOMinAlmAS.Name = "cbxAOMinAlmAS"
        Me.cbxAOMinAlmAS.Size = New System.Drawing.Size(110, 28)
        Me.cbxAOMinAlmAS.TabIndex = 161
        Me.cbxAOMinAlmAS.Text = "No"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 193)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(136, 20)
        Me.Label57.TabIndex = 160
        Me.Label57.Text = "AO #C @ Min Alm"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 163)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(140, 20)
        Me.Label58.TabIndex = 159
        Me.Label58.Text = "AO #B @ Max Alm"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 133)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(136, 20)
        Me.Label59.TabIndex = 158
        Me.Label59.Text = "AO #B @ Min Alm"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 103)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
    End Sub
End Class
