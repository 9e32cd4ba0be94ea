Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIP2010Det4))
        Label11.Location = New System.Drawing.Point(842, 15)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(87, 31)
        Label11.TabIndex = 36
        Label11.Text = "Detector"
        Label11.Visible = False
        nudDetector.Location = New System.Drawing.Point(958, 11)
        nudDetector.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        nudDetector.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        nudDetector.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        nudDetector.Name = "nudDetector"
        nudDetector.Size = New System.Drawing.Size(58, 26)
        nudDetector.TabIndex = 35
        nudDetector.Value = New Decimal(New Integer() {1, 0, 0, 0})
        nudDetector.Visible = False
        separator.BackColor = System.Drawing.Color.Black
        separator.Dock = System.Windows.Forms.DockStyle.Right
        separator.Location = New System.Drawing.Point(1030, 0)
        separator.Name = "separator"
        separator.Size = New System.Drawing.Size(2, 52)
        separator.TabIndex = 31
        '
        'freezePB
        '
        freezePB.Appearance = System.Windows.Forms.Appearance.Button
        freezePB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        freezePB.Image = CType(resources.GetObject("freezePB.Image"), System.Drawing.Image)
        freezePB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        freezePB.Location = New System.Drawing.Point(474, 6)
        freezePB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        freezePB.Name = "freezePB"
        freezePB.Size = New System.Drawing.Size(158, 38)
        freezePB.TabIndex = 1
        freezePB.Text = "     Freeze Chart"
        '
        'runPB
        '
        runPB.Appearance = System.Windows.Forms.Appearance.Button
        runPB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        runPB.Image = CType(resources.GetObject("runPB.Image"), System.Drawing.Image)
        runPB.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        runPB.Location = New System.Drawing.Point(650, 8)
        runPB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        runPB.Name = "runPB"
        runPB.Size = New System.Drawing.Size(150, 38)
        runPB.TabIndex = 0
        runPB.Text = "       Run Chart"
        '
        'Label10
        '
        Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(134, 15)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(192, 31)
        Label10.TabIndex = 1
        Label10.Text = "Update Period (ms)"
        '
        'samplePeriod
        '
        samplePeriod.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        samplePeriod.Location = New System.Drawing.Point(354, 12)
        samplePeriod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        samplePeriod.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        samplePeriod.Minimum = New Decimal(New Integer() {250, 0, 0, 0})
        samplePeriod.Name = "samplePeriod"
        samplePeriod.Size = New System.Drawing.Size(92, 26)
        samplePeriod.TabIndex = 3
        samplePeriod.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'alarmThreshold
        '
        alarmThreshold.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        alarmThreshold.Location = New System.Drawing.Point(1087, 765)
        alarmThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        alarmThreshold.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        alarmThreshold.Name = "alarmThreshold"
        alarmThreshold.Size = New System.Drawing.Size(94, 26)
        alarmThreshold.TabIndex = 4
        alarmThreshold.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        alarmThreshold.Visible = False
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(1095, 690)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(160, 29)
        Label9.TabIndex = 34
        Label9.Text = "Alarm Threshold"
        Label9.Visible = False
        '
        'TabControl2
        '
        TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        TabControl2.Controls.Add(TabPage1)
        TabControl2.Controls.Add(TabPage2)
        TabControl2.Controls.Add(TabPage3)
        TabControl2.Controls.Add(TabPage4)
        TabControl2.Controls.Add(TabPage5)
        TabControl2.Controls.Add(TabPage14)
        TabControl2.Controls.Add(TabPage15)
        TabControl2.Controls.Add(TabPage16)
        TabControl2.Controls.Add(TabPage17)
        TabControl2.Location = New System.Drawing.Point(3, 5)
        TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabControl2.Name = "TabControl2"
        TabControl2.SelectedIndex = 0
        TabControl2.Size = New System.Drawing.Size(1052, 842)
        TabControl2.TabIndex = 55
        '
        'TabPage1
        '
        TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabPage1.Controls.Add(WinChartViewer1)
        TabPage1.Controls.Add(leftPanel)
        TabPage1.Location = New System.Drawing.Point(4, 32)
        TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabPage1.RightToLeft = System.Windows.Forms.RightToLeft.No
        TabPage1.Size = New System.Drawing.Size(1044, 802)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Count"
        TabPage1.UseVisualStyleBackColor = True
        '
        'WinChartViewer1
        '
        WinChartViewer1.Location = New System.Drawing.Point(8, 8)
        WinChartViewer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        WinChartViewer1.Name = "WinChartViewer1"
        WinChartViewer1.Size = New System.Drawing.Size(138, 158)
        WinChartViewer1.TabIndex = 0
        WinChartViewer1.TabStop = False
        '
        'TabPage2
        '
        TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabPage2.Controls.Add(Panel2)
        TabPage2.Controls.Add(Panel1)
        TabPage2.Controls.Add(btnCancelDet)
        TabPage2.Controls.Add(btnRefreshDet)
        TabPage2.Location = New System.Drawing.Point(4, 32)
        TabPage2.Margin = New System.Windows.Forms.Padding(3, 5, 4, 5)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabPage2.Size = New System.Drawing.Size(1044, 806)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Setup"
        TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel2.Controls.Add(txtAGCHVStabThres)
        Panel2.Controls.Add(lblAGCHVStabThres)
        Panel2.Controls.Add(txtAGCExtraWinCnt)
        Panel2.Controls.Add(lblAGCExtraWinCnt)
        Panel2.Controls.Add(txtAGCLowEvtLimit)
        Panel2.Controls.Add(lblAGCLowEvtLimit)
        Panel2.Controls.Add(txtAGCFastHVThres)
        Panel2.Controls.Add(lblAGCFastHVThres)
        Panel2.Controls.Add(txtAGCTime)
        Panel2.Controls.Add(lblAGCTime)
        Panel2.Controls.Add(Label221)
        Panel2.Controls.Add(cbxHV0)
        Panel2.Controls.Add(cbxHV1)
        Panel2.Controls.Add(txtCALSTDTime)
        Panel2.Controls.Add(lblForceHV1)
        Panel2.Controls.Add(btnSubmitDet)
        Panel2.Controls.Add(Label216)
        Panel2.Controls.Add(txtFlowTC)
        Panel2.Controls.Add(Label219)
        Panel2.Controls.Add(Label27)
        Panel2.Controls.Add(Label217)
        Panel2.Controls.Add(txtDensityTC)
        Panel2.Controls.Add(lblHVValue1)
        Panel2.Controls.Add(Label26)
        Panel2.Controls.Add(txtSafeguardThreshold)
        Panel2.Controls.Add(cbxCALSTDControl)
        Panel2.Controls.Add(Label25)
        Panel2.Controls.Add(txtHVValue0)
        Panel2.Controls.Add(txtMaxThresholdHold)
        Panel2.Controls.Add(txtHVValue1)
        Panel2.Controls.Add(Label24)
        Panel2.Controls.Add(Label19)
        Panel2.Controls.Add(txtMinThresholdHold)
        Panel2.Controls.Add(cbxDynamicTracking)
        Panel2.Controls.Add(Label23)
        Panel2.Controls.Add(Label20)
        Panel2.Controls.Add(cbxXrayThreshold)
        Panel2.Controls.Add(txtDynamicTC)
        Panel2.Controls.Add(Label22)
        Panel2.Controls.Add(Label21)
        Panel2.Controls.Add(txtDynamicThreshold)
        Panel2.Location = New System.Drawing.Point(9, 318)
        Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(1027, 433)
        Panel2.TabIndex = 290
        '
        'txtAGCHVStabThres
        '
        txtAGCHVStabThres.Location = New System.Drawing.Point(838, 238)
        txtAGCHVStabThres.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtAGCHVStabThres.Name = "txtAGCHVStabThres"
        txtAGCHVStabThres.Size = New System.Drawing.Size(168, 26)
        txtAGCHVStabThres.TabIndex = 297
        '
        'lblAGCHVStabThres
        '
        lblAGCHVStabThres.AutoSize = True
        lblAGCHVStabThres.Location = New System.Drawing.Point(537, 241)
        lblAGCHVStabThres.Name = "lblAGCHVStabThres"
        lblAGCHVStabThres.Size = New System.Drawing.Size(213, 20)
        lblAGCHVStabThres.TabIndex = 296
        lblAGCHVStabThres.Text = "AGC HV Stable Threshold %"
        '
        'txtAGCExtraWinCnt
        '
        txtAGCExtraWinCnt.Location = New System.Drawing.Point(838, 200)
        txtAGCExtraWinCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtAGCExtraWinCnt.Name = "txtAGCExtraWinCnt"
        txtAGCExtraWinCnt.Size = New System.Drawing.Size(168, 26)
        txtAGCExtraWinCnt.TabIndex = 295
        '
        'lblAGCExtraWinCnt
        '
        lblAGCExtraWinCnt.AutoSize = True
        lblAGCExtraWinCnt.Location = New System.Drawing.Point(537, 204)
        lblAGCExtraWinCnt.Name = "lblAGCExtraWinCnt"
        lblAGCExtraWinCnt.Size = New System.Drawing.Size(192, 20)
        lblAGCExtraWinCnt.TabIndex = 294
        lblAGCExtraWinCnt.Text = "AGC Extra Window Count"
        '
        'txtAGCLowEvtLimit
        '
        txtAGCLowEvtLimit.Location = New System.Drawing.Point(838, 162)
        txtAGCLowEvtLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtAGCLowEvtLimit.Name = "txtAGCLowEvtLimit"
        txtAGCLowEvtLimit.Size = New System.Drawing.Size(168, 26)
        txtAGCLowEvtLimit.TabIndex = 293
        '
        'lblAGCLowEvtLimit
        '
        lblAGCLowEvtLimit.AutoSize = True
        lblAGCLowEvtLimit.Location = New System.Drawing.Point(537, 166)
        lblAGCLowEvtLimit.Name = "lblAGCLowEvtLimit"
        lblAGCLowEvtLimit.Size = New System.Drawing.Size(209, 20)
        lblAGCLowEvtLimit.TabIndex = 292
        lblAGCLowEvtLimit.Text = "AGC Low Window EVT Limit"
        '
        'txtAGCFastHVThres
        '
        txtAGCFastHVThres.Location = New System.Drawing.Point(838, 126)
        txtAGCFastHVThres.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtAGCFastHVThres.Name = "txtAGCFastHVThres"
        txtAGCFastHVThres.Size = New System.Drawing.Size(168, 26)
        txtAGCFastHVThres.TabIndex = 291
        '
        'lblAGCFastHVThres
        '
        lblAGCFastHVThres.AutoSize = True
        lblAGCFastHVThres.Location = New System.Drawing.Point(537, 132)
        lblAGCFastHVThres.Name = "lblAGCFastHVThres"
        lblAGCFastHVThres.Size = New System.Drawing.Size(241, 20)
        lblAGCFastHVThres.TabIndex = 290
        lblAGCFastHVThres.Text = "AGC Fast HV Window Threshold"
        '
        'txtAGCTime
        '
        txtAGCTime.Location = New System.Drawing.Point(838, 88)
        txtAGCTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtAGCTime.Name = "txtAGCTime"
        txtAGCTime.Size = New System.Drawing.Size(168, 26)
        txtAGCTime.TabIndex = 289
        '
        'lblAGCTime
        '
        lblAGCTime.AutoSize = True
        lblAGCTime.Location = New System.Drawing.Point(537, 91)
        lblAGCTime.Name = "lblAGCTime"
        lblAGCTime.Size = New System.Drawing.Size(196, 20)
        lblAGCTime.TabIndex = 288
        lblAGCTime.Text = "AGC Algorithm Time (sec.)"
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label221.Location = New System.Drawing.Point(14, 91)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(223, 20)
        Label221.TabIndex = 282
        Label221.Text = "Force Hi Voltage 1 Hold Value"
        '
        'cbxHV0
        '
        cbxHV0.FormattingEnabled = True
        cbxHV0.Items.AddRange(New Object() {"No", "Yes"})
        cbxHV0.Location = New System.Drawing.Point(338, 88)
        cbxHV0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxHV0.Name = "cbxHV0"
        cbxHV0.Size = New System.Drawing.Size(141, 28)
        cbxHV0.TabIndex = 0
        cbxHV0.Text = "No"
        '
        'cbxHV1
        '
        cbxHV1.FormattingEnabled = True
        cbxHV1.Items.AddRange(New Object() {"No", "Yes"})
        cbxHV1.Location = New System.Drawing.Point(338, 162)
        cbxHV1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxHV1.Name = "cbxHV1"
        cbxHV1.Size = New System.Drawing.Size(141, 28)
        cbxHV1.TabIndex = 2
        cbxHV1.Text = "No"
        '
        'txtCALSTDTime
        '
        txtCALSTDTime.Enabled = False
        txtCALSTDTime.Location = New System.Drawing.Point(338, 49)
        txtCALSTDTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtCALSTDTime.Name = "txtCALSTDTime"
        txtCALSTDTime.Size = New System.Drawing.Size(141, 26)
        txtCALSTDTime.TabIndex = 3
        '
        'lblForceHV1
        '
        lblForceHV1.AutoSize = True
        lblForceHV1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblForceHV1.Location = New System.Drawing.Point(14, 171)
        lblForceHV1.Name = "lblForceHV1"
        lblForceHV1.Size = New System.Drawing.Size(223, 20)
        lblForceHV1.TabIndex = 283
        lblForceHV1.Text = "Force Hi Voltage 2 Hold Value"
        '
        'btnSubmitDet
        '
        btnSubmitDet.Enabled = False
        btnSubmitDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitDet.Location = New System.Drawing.Point(916, 396)
        btnSubmitDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitDet.Name = "btnSubmitDet"
        btnSubmitDet.Size = New System.Drawing.Size(90, 31)
        btnSubmitDet.TabIndex = 16
        btnSubmitDet.Text = "&Submit"
        '
        'Label216
        '
        Label216.AutoSize = True
        Label216.Enabled = False
        Label216.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label216.Location = New System.Drawing.Point(14, 52)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(114, 20)
        Label216.TabIndex = 287
        Label216.Text = "CAL/STD Time"
        '
        'txtFlowTC
        '
        txtFlowTC.Location = New System.Drawing.Point(838, 49)
        txtFlowTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtFlowTC.Name = "txtFlowTC"
        txtFlowTC.Size = New System.Drawing.Size(168, 26)
        txtFlowTC.TabIndex = 13
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label219.Location = New System.Drawing.Point(14, 132)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(145, 20)
        Label219.TabIndex = 284
        Label219.Text = "Hi Voltage 1  Value"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label27.Location = New System.Drawing.Point(537, 52)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(188, 20)
        Label27.TabIndex = 131
        Label27.Text = "Flow Time Constant (sec)"
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label217.Location = New System.Drawing.Point(14, 15)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(182, 20)
        Label217.TabIndex = 286
        Label217.Text = "CAL/STD Control Status"
        '
        'txtDensityTC
        '
        txtDensityTC.Location = New System.Drawing.Point(838, 11)
        txtDensityTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtDensityTC.Name = "txtDensityTC"
        txtDensityTC.Size = New System.Drawing.Size(168, 26)
        txtDensityTC.TabIndex = 6
        '
        'lblHVValue1
        '
        lblHVValue1.AutoSize = True
        lblHVValue1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblHVValue1.Location = New System.Drawing.Point(14, 204)
        lblHVValue1.Name = "lblHVValue1"
        lblHVValue1.Size = New System.Drawing.Size(145, 20)
        lblHVValue1.TabIndex = 285
        lblHVValue1.Text = "Hi Voltage 2  Value"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label26.Location = New System.Drawing.Point(537, 15)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(208, 20)
        Label26.TabIndex = 129
        Label26.Text = "Density Time Constant (sec)"
        '
        'txtSafeguardThreshold
        '
        txtSafeguardThreshold.Location = New System.Drawing.Point(338, 278)
        txtSafeguardThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtSafeguardThreshold.Name = "txtSafeguardThreshold"
        txtSafeguardThreshold.Size = New System.Drawing.Size(141, 26)
        txtSafeguardThreshold.TabIndex = 11
        '
        'cbxCALSTDControl
        '
        cbxCALSTDControl.Enabled = False
        cbxCALSTDControl.FormattingEnabled = True
        cbxCALSTDControl.Items.AddRange(New Object() {"Not in CAL or STD", "start CAL or STD", "CAL or STD done"})
        cbxCALSTDControl.Location = New System.Drawing.Point(338, 11)
        cbxCALSTDControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxCALSTDControl.Name = "cbxCALSTDControl"
        cbxCALSTDControl.Size = New System.Drawing.Size(141, 28)
        cbxCALSTDControl.TabIndex = 1
        cbxCALSTDControl.Text = "Not in CAL or STD"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label25.Location = New System.Drawing.Point(14, 281)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(199, 20)
        Label25.TabIndex = 127
        Label25.Text = "X-ray Safeguard Threshold"
        '
        'txtHVValue0
        '
        txtHVValue0.Location = New System.Drawing.Point(338, 126)
        txtHVValue0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtHVValue0.Name = "txtHVValue0"
        txtHVValue0.Size = New System.Drawing.Size(141, 26)
        txtHVValue0.TabIndex = 4
        '
        'txtMaxThresholdHold
        '
        txtMaxThresholdHold.Location = New System.Drawing.Point(338, 352)
        txtMaxThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtMaxThresholdHold.Name = "txtMaxThresholdHold"
        txtMaxThresholdHold.Size = New System.Drawing.Size(141, 26)
        txtMaxThresholdHold.TabIndex = 14
        '
        'txtHVValue1
        '
        txtHVValue1.Location = New System.Drawing.Point(338, 200)
        txtHVValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtHVValue1.Name = "txtHVValue1"
        txtHVValue1.Size = New System.Drawing.Size(141, 26)
        txtHVValue1.TabIndex = 5
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label24.Location = New System.Drawing.Point(14, 356)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(267, 20)
        Label24.TabIndex = 125
        Label24.Text = "X-ray Threshold Max Hold Time (sec)"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label19.Location = New System.Drawing.Point(537, 281)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(188, 20)
        Label19.TabIndex = 114
        Label19.Text = "Dynamic Tracking Enable"
        '
        'txtMinThresholdHold
        '
        txtMinThresholdHold.Location = New System.Drawing.Point(338, 315)
        txtMinThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtMinThresholdHold.Name = "txtMinThresholdHold"
        txtMinThresholdHold.Size = New System.Drawing.Size(141, 26)
        txtMinThresholdHold.TabIndex = 12
        '
        'cbxDynamicTracking
        '
        cbxDynamicTracking.ItemHeight = 20
        cbxDynamicTracking.Items.AddRange(New Object() {"Disable", "Enable"})
        cbxDynamicTracking.Location = New System.Drawing.Point(838, 278)
        cbxDynamicTracking.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDynamicTracking.Name = "cbxDynamicTracking"
        cbxDynamicTracking.Size = New System.Drawing.Size(168, 28)
        cbxDynamicTracking.TabIndex = 8
        cbxDynamicTracking.Text = "Disable"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label23.Location = New System.Drawing.Point(14, 319)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(263, 20)
        Label23.TabIndex = 121
        Label23.Text = "X-ray Threshold Min Hold Time (sec)"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label20.Location = New System.Drawing.Point(537, 319)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(214, 20)
        Label20.TabIndex = 115
        Label20.Text = "Dynamic Tracking Time (Sec)"
        '
        'cbxXrayThreshold
        '
        cbxXrayThreshold.ItemHeight = 20
        cbxXrayThreshold.Items.AddRange(New Object() {"Disable", "Enable"})
        cbxXrayThreshold.Location = New System.Drawing.Point(338, 238)
        cbxXrayThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxXrayThreshold.Name = "cbxXrayThreshold"
        cbxXrayThreshold.Size = New System.Drawing.Size(141, 28)
        cbxXrayThreshold.TabIndex = 10
        cbxXrayThreshold.Text = "Disable"
        '
        'txtDynamicTC
        '
        txtDynamicTC.Location = New System.Drawing.Point(838, 315)
        txtDynamicTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtDynamicTC.Name = "txtDynamicTC"
        txtDynamicTC.Size = New System.Drawing.Size(168, 26)
        txtDynamicTC.TabIndex = 7
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label22.Location = New System.Drawing.Point(14, 241)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(174, 20)
        Label22.TabIndex = 120
        Label22.Text = "X-ray Threshold Enable"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label21.Location = New System.Drawing.Point(537, 356)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(226, 20)
        Label21.TabIndex = 117
        Label21.Text = "Dynamic Tracking Threshold %"
        '
        'txtDynamicThreshold
        '
        txtDynamicThreshold.Location = New System.Drawing.Point(838, 352)
        txtDynamicThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        txtDynamicThreshold.Name = "txtDynamicThreshold"
        txtDynamicThreshold.Size = New System.Drawing.Size(168, 26)
        txtDynamicThreshold.TabIndex = 9
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.SystemColors.Control
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel1.Controls.Add(txtLastStabCnt)
        Panel1.Controls.Add(lblLastStabCnt)
        Panel1.Controls.Add(txtLastATailCnt1)
        Panel1.Controls.Add(txtLastAWinCnt1)
        Panel1.Controls.Add(Label211)
        Panel1.Controls.Add(lblLAstATailCnt1)
        Panel1.Controls.Add(lblLastAWinCnt1)
        Panel1.Controls.Add(txtLAstATailCnt0)
        Panel1.Controls.Add(lblLastATailCnt0)
        Panel1.Controls.Add(txtLastAWinCnt0)
        Panel1.Controls.Add(lblLastAWinCnt0)
        Panel1.Controls.Add(txtLasHV1Ctrl)
        Panel1.Controls.Add(lblLasHV1Ctrl)
        Panel1.Controls.Add(btnSubmitHVC)
        Panel1.Controls.Add(Label209)
        Panel1.Controls.Add(txtMinWCount1)
        Panel1.Controls.Add(Label210)
        Panel1.Controls.Add(txtLastTC)
        Panel1.Controls.Add(txtLastTemp)
        Panel1.Controls.Add(Label212)
        Panel1.Controls.Add(Label213)
        Panel1.Controls.Add(Label214)
        Panel1.Controls.Add(Label215)
        Panel1.Controls.Add(txtWCount1)
        Panel1.Controls.Add(txtLasHV0Ctrl)
        Panel1.Controls.Add(txtLastHV0Step)
        Panel1.Location = New System.Drawing.Point(9, 10)
        Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(1027, 299)
        Panel1.TabIndex = 289
        '
        'txtLastStabCnt
        '
        txtLastStabCnt.ForeColor = System.Drawing.Color.Red
        txtLastStabCnt.Location = New System.Drawing.Point(838, 171)
        txtLastStabCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLastStabCnt.Name = "txtLastStabCnt"
        txtLastStabCnt.Size = New System.Drawing.Size(168, 26)
        txtLastStabCnt.TabIndex = 318
        '
        'lblLastStabCnt
        '
        lblLastStabCnt.AutoSize = True
        lblLastStabCnt.Location = New System.Drawing.Point(537, 175)
        lblLastStabCnt.Name = "lblLastStabCnt"
        lblLastStabCnt.Size = New System.Drawing.Size(137, 20)
        lblLastStabCnt.TabIndex = 317
        lblLastStabCnt.Text = "Last Stable Count"
        '
        'txtLastATailCnt1
        '
        txtLastATailCnt1.Location = New System.Drawing.Point(838, 134)
        txtLastATailCnt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLastATailCnt1.Name = "txtLastATailCnt1"
        txtLastATailCnt1.Size = New System.Drawing.Size(168, 26)
        txtLastATailCnt1.TabIndex = 316
        '
        'txtLastAWinCnt1
        '
        txtLastAWinCnt1.ForeColor = System.Drawing.Color.Red
        txtLastAWinCnt1.Location = New System.Drawing.Point(838, 92)
        txtLastAWinCnt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLastAWinCnt1.Name = "txtLastAWinCnt1"
        txtLastAWinCnt1.Size = New System.Drawing.Size(168, 26)
        txtLastAWinCnt1.TabIndex = 315
        '
        'Label211
        '
        Label211.AutoSize = True
        Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label211.Location = New System.Drawing.Point(14, 20)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(229, 20)
        Label211.TabIndex = 271
        Label211.Text = "Last HV Control Time Constant"
        '
        'lblLAstATailCnt1
        '
        lblLAstATailCnt1.AutoSize = True
        lblLAstATailCnt1.Location = New System.Drawing.Point(537, 138)
        lblLAstATailCnt1.Name = "lblLAstATailCnt1"
        lblLAstATailCnt1.Size = New System.Drawing.Size(225, 20)
        lblLAstATailCnt1.TabIndex = 314
        lblLAstATailCnt1.Text = "Last Accumulated Tail Count 2"
        '
        'lblLastAWinCnt1
        '
        lblLastAWinCnt1.AutoSize = True
        lblLastAWinCnt1.Location = New System.Drawing.Point(537, 96)
        lblLastAWinCnt1.Name = "lblLastAWinCnt1"
        lblLastAWinCnt1.Size = New System.Drawing.Size(257, 20)
        lblLastAWinCnt1.TabIndex = 313
        lblLastAWinCnt1.Text = "Last Accumulated Window Count 2"
        '
        'txtLAstATailCnt0
        '
        txtLAstATailCnt0.Location = New System.Drawing.Point(838, 54)
        txtLAstATailCnt0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLAstATailCnt0.Name = "txtLAstATailCnt0"
        txtLAstATailCnt0.Size = New System.Drawing.Size(168, 26)
        txtLAstATailCnt0.TabIndex = 312
        '
        'lblLastATailCnt0
        '
        lblLastATailCnt0.AutoSize = True
        lblLastATailCnt0.Location = New System.Drawing.Point(537, 58)
        lblLastATailCnt0.Name = "lblLastATailCnt0"
        lblLastATailCnt0.Size = New System.Drawing.Size(225, 20)
        lblLastATailCnt0.TabIndex = 311
        lblLastATailCnt0.Text = "Last Accumulated Tail Count 1"
        '
        'txtLastAWinCnt0
        '
        txtLastAWinCnt0.ForeColor = System.Drawing.Color.Red
        txtLastAWinCnt0.Location = New System.Drawing.Point(838, 16)
        txtLastAWinCnt0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLastAWinCnt0.Name = "txtLastAWinCnt0"
        txtLastAWinCnt0.Size = New System.Drawing.Size(168, 26)
        txtLastAWinCnt0.TabIndex = 310
        '
        'lblLastAWinCnt0
        '
        lblLastAWinCnt0.AutoSize = True
        lblLastAWinCnt0.Location = New System.Drawing.Point(537, 20)
        lblLastAWinCnt0.Name = "lblLastAWinCnt0"
        lblLastAWinCnt0.Size = New System.Drawing.Size(257, 20)
        lblLastAWinCnt0.TabIndex = 309
        lblLastAWinCnt0.Text = "Last Accumulated Window Count 1"
        '
        'txtLasHV1Ctrl
        '
        txtLasHV1Ctrl.ForeColor = System.Drawing.Color.Red
        txtLasHV1Ctrl.Location = New System.Drawing.Point(338, 92)
        txtLasHV1Ctrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLasHV1Ctrl.Name = "txtLasHV1Ctrl"
        txtLasHV1Ctrl.Size = New System.Drawing.Size(141, 26)
        txtLasHV1Ctrl.TabIndex = 308
        '
        'lblLasHV1Ctrl
        '
        lblLasHV1Ctrl.AutoSize = True
        lblLasHV1Ctrl.Location = New System.Drawing.Point(14, 96)
        lblLasHV1Ctrl.Name = "lblLasHV1Ctrl"
        lblLasHV1Ctrl.Size = New System.Drawing.Size(186, 20)
        lblLasHV1Ctrl.TabIndex = 307
        lblLasHV1Ctrl.Text = "Last Hi Voltage 2 Control"
        '
        'btnSubmitHVC
        '
        btnSubmitHVC.BackColor = System.Drawing.SystemColors.Control
        btnSubmitHVC.Enabled = False
        btnSubmitHVC.ForeColor = System.Drawing.Color.Red
        btnSubmitHVC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnSubmitHVC.Location = New System.Drawing.Point(916, 253)
        btnSubmitHVC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnSubmitHVC.Name = "btnSubmitHVC"
        btnSubmitHVC.Size = New System.Drawing.Size(90, 31)
        btnSubmitHVC.TabIndex = 6
        btnSubmitHVC.Text = "&Submit"
        btnSubmitHVC.UseVisualStyleBackColor = False
        '
        'Label209
        '
        Label209.AutoSize = True
        Label209.ForeColor = System.Drawing.Color.Red
        Label209.Location = New System.Drawing.Point(14, 264)
        Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(493, 20)
        Label209.TabIndex = 267
        Label209.Text = "*Please Note: Change these parameters may cause system unstable"
        '
        'txtMinWCount1
        '
        txtMinWCount1.ForeColor = System.Drawing.Color.Red
        txtMinWCount1.Location = New System.Drawing.Point(338, 212)
        txtMinWCount1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtMinWCount1.Name = "txtMinWCount1"
        txtMinWCount1.Size = New System.Drawing.Size(141, 26)
        txtMinWCount1.TabIndex = 5
        '
        'Label210
        '
        Label210.AutoSize = True
        Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label210.Location = New System.Drawing.Point(14, 216)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(263, 20)
        Label210.TabIndex = 306
        Label210.Text = "Min CPLD Channel 1 Window Count"
        '
        'txtLastTC
        '
        txtLastTC.ForeColor = System.Drawing.Color.Red
        txtLastTC.Location = New System.Drawing.Point(338, 16)
        txtLastTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtLastTC.Name = "txtLastTC"
        txtLastTC.Size = New System.Drawing.Size(141, 26)
        txtLastTC.TabIndex = 0
        '
        'txtLastTemp
        '
        txtLastTemp.ForeColor = System.Drawing.Color.Red
        txtLastTemp.Location = New System.Drawing.Point(338, 171)
        txtLastTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtLastTemp.Name = "txtLastTemp"
        txtLastTemp.Size = New System.Drawing.Size(141, 26)
        txtLastTemp.TabIndex = 4
        '
        'Label212
        '
        Label212.AutoSize = True
        Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label212.Location = New System.Drawing.Point(537, 216)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(193, 20)
        Label212.TabIndex = 305
        Label212.Text = "Last CPLD Window Count"
        '
        'Label213
        '
        Label213.AutoSize = True
        Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label213.Location = New System.Drawing.Point(14, 175)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(155, 20)
        Label213.TabIndex = 303
        Label213.Text = "Last Board Temp °C "
        '
        'Label214
        '
        Label214.AutoSize = True
        Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label214.Location = New System.Drawing.Point(14, 58)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(186, 20)
        Label214.TabIndex = 301
        Label214.Text = "Last Hi Voltage 1 Control"
        '
        'Label215
        '
        Label215.AutoSize = True
        Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label215.Location = New System.Drawing.Point(14, 138)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(156, 20)
        Label215.TabIndex = 302
        Label215.Text = "Last Hi Voltage Step"
        '
        'txtWCount1
        '
        txtWCount1.ForeColor = System.Drawing.Color.Red
        txtWCount1.Location = New System.Drawing.Point(838, 212)
        txtWCount1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtWCount1.Name = "txtWCount1"
        txtWCount1.Size = New System.Drawing.Size(168, 26)
        txtWCount1.TabIndex = 2
        '
        'txtLasHV0Ctrl
        '
        txtLasHV0Ctrl.ForeColor = System.Drawing.Color.Red
        txtLasHV0Ctrl.Location = New System.Drawing.Point(338, 54)
        txtLasHV0Ctrl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtLasHV0Ctrl.Name = "txtLasHV0Ctrl"
        txtLasHV0Ctrl.Size = New System.Drawing.Size(141, 26)
        txtLasHV0Ctrl.TabIndex = 1
        '
        'txtLastHV0Step
        '
        txtLastHV0Step.ForeColor = System.Drawing.Color.Red
        txtLastHV0Step.Location = New System.Drawing.Point(338, 134)
        txtLastHV0Step.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        txtLastHV0Step.Name = "txtLastHV0Step"
        txtLastHV0Step.Size = New System.Drawing.Size(141, 26)
        txtLastHV0Step.TabIndex = 3
        '
        'btnCancelDet
        '
        btnCancelDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnCancelDet.Location = New System.Drawing.Point(29, 760)
        btnCancelDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnCancelDet.Name = "btnCancelDet"
        btnCancelDet.Size = New System.Drawing.Size(90, 31)
        btnCancelDet.TabIndex = 2
        btnCancelDet.Text = "&Cancel"
        '
        'btnRefreshDet
        '
        btnRefreshDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        btnRefreshDet.Location = New System.Drawing.Point(927, 760)
        btnRefreshDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnRefreshDet.Name = "btnRefreshDet"
        btnRefreshDet.Size = New System.Drawing.Size(90, 31)
        btnRefreshDet.TabIndex = 1
        btnRefreshDet.Text = "&Refresh"
        '
        'TabPage3
        '
        TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabPage3.Controls.Add(cbxDensityUnit)
        TabPage3.Controls.Add(Label164)
        TabPage3.Controls.Add(cbxPressUnit)
        TabPage3.Controls.Add(Label165)
        TabPage3.Controls.Add(Label166)
        TabPage3.Controls.Add(cbxTempUnit)
        TabPage3.Controls.Add(lblRTDUnit)
        TabPage3.Controls.Add(Label163)
        TabPage3.Controls.Add(txtRTDTemp)
        TabPage3.Controls.Add(btnCancelDet1)
        TabPage3.Controls.Add(btnRefreshDet1)
        TabPage3.Controls.Add(btnSubmitDet1)
        TabPage3.Controls.Add(Label31)
        TabPage3.Controls.Add(txtManualMass)
        TabPage3.Controls.Add(Label30)
        TabPage3.Controls.Add(txtManualFlow)
        TabPage3.Controls.Add(Label29)
        TabPage3.Controls.Add(txtManualPressure)
        TabPage3.Controls.Add(Label28)
        TabPage3.Controls.Add(txtManualTemp)
        TabPage3.Controls.Add(Label95)
        TabPage3.Controls.Add(txtManualDensity)
        TabPage3.Controls.Add(Label82)
        TabPage3.Controls.Add(Label17)
        TabPage3.Controls.Add(cbxMassTimeUnit)
        TabPage3.Controls.Add(cbxFlowTimeUnit)
        TabPage3.Controls.Add(Label18)
        TabPage3.Controls.Add(Label16)
        TabPage3.Controls.Add(cbxMassVolumeUnit)
        TabPage3.Controls.Add(cbxFlowVolumeUnit)
        TabPage3.Controls.Add(Label15)
        TabPage3.Controls.Add(cbxFlowInput)
        TabPage3.Controls.Add(Label14)
        TabPage3.Controls.Add(cbxPressureInput)
        TabPage3.Controls.Add(cbxDensityInput)
        TabPage3.Controls.Add(Label13)
        TabPage3.Controls.Add(Label12)
        TabPage3.Controls.Add(cbxTempInput)
        TabPage3.Location = New System.Drawing.Point(4, 32)
        TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabPage3.Name = "TabPage3"
        TabPage3.Size = New System.Drawing.Size(1044, 802)
        TabPage3.TabIndex = 2
        TabPage3.Text = "Alternate Input  "
        TabPage3.UseVisualStyleBackColor = True
        '
        'cbxDensityUnit
        '
        cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        cbxDensityUnit.ItemHeight = 20
        cbxDensityUnit.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        cbxDensityUnit.Location = New System.Drawing.Point(695, 25)
        cbxDensityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxDensityUnit.Name = "cbxDensityUnit"
        cbxDensityUnit.Size = New System.Drawing.Size(145, 28)
        cbxDensityUnit.TabIndex = 1
        cbxDensityUnit.Text = "g/cc"
        '
        'Label164
        '
        Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label164.Location = New System.Drawing.Point(485, 29)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(168, 35)
        Label164.TabIndex = 146
        Label164.Text = "Density Unit"
        '
        'cbxPressUnit
        '
        cbxPressUnit.ItemHeight = 20
        cbxPressUnit.Items.AddRange(New Object() {"PSI_G   ", "KPA_G", "BAR_G", "PASCAL_G"})
        cbxPressUnit.Location = New System.Drawing.Point(696, 92)
        cbxPressUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxPressUnit.Name = "cbxPressUnit"
        cbxPressUnit.Size = New System.Drawing.Size(145, 28)
        cbxPressUnit.TabIndex = 5
        cbxPressUnit.Text = "PSI_G   "
        '
        'Label165
        '
        Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label165.Location = New System.Drawing.Point(486, 99)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(168, 35)
        Label165.TabIndex = 150
        Label165.Text = "Pressure Unit"
        '
        'Label166
        '
        Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label166.Location = New System.Drawing.Point(485, 64)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(168, 35)
        Label166.TabIndex = 148
        Label166.Text = "Temperature Unit"
        '
        'cbxTempUnit
        '
        cbxTempUnit.ItemHeight = 20
        cbxTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        cbxTempUnit.Location = New System.Drawing.Point(696, 59)
        cbxTempUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cbxTempUnit.Name = "cbxTempUnit"
        cbxTempUnit.Size = New System.Drawing.Size(145, 28)
        cbxTempUnit.TabIndex = 3
        cbxTempUnit.Text = "°F"
        '
        'lblRTDUnit
        '
        lblRTDUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub

End Class
