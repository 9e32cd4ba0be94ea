Partial Class frmIP2010Det3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIP2010Det3))
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Detector"
        Me.Label11.Visible = False
        Me.nudDetector.Location = New System.Drawing.Point(958, 11)
        Me.nudDetector.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.nudDetector.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudDetector.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetector.Name = "nudDetector"
        Me.nudDetector.Size = New System.Drawing.Size(58, 26)
        Me.nudDetector.TabIndex = 35
        Me.nudDetector.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetector.Visible = False
        Me.separator.BackColor = System.Drawing.Color.Black
        Me.separator.Dock = System.Windows.Forms.DockStyle.Right
        Me.separator.Location = New System.Drawing.Point(1033, 0)
        Me.separator.Name = "separator"
        Me.separator.Size = New System.Drawing.Size(2, 52)
        Me.separator.TabIndex = 31
        Me.freezePB.Appearance = System.Windows.Forms.Appearance.Button
        Me.freezePB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.freezePB.Image = CType(resources.GetObject("freezePB.Image"), System.Drawing.Image)
        Me.freezePB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.freezePB.Location = New System.Drawing.Point(474, 6)
        Me.freezePB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.freezePB.Name = "freezePB"
        Me.freezePB.Size = New System.Drawing.Size(158, 38)
        Me.freezePB.TabIndex = 1
        Me.freezePB.Text = "     Freeze Chart"
        Me.runPB.Appearance = System.Windows.Forms.Appearance.Button
        Me.runPB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.runPB.Image = CType(resources.GetObject("runPB.Image"), System.Drawing.Image)
        Me.runPB.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.runPB.Location = New System.Drawing.Point(650, 8)
        Me.runPB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.runPB.Name = "runPB"
        Me.runPB.Size = New System.Drawing.Size(150, 38)
        Me.runPB.TabIndex = 0
        Me.runPB.Text = "       Run Chart"
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(134, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 31)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Update Period (ms)"
        Me.samplePeriod.Increment = New Decimal(New Integer() {250, 0, 0, 0})
        Me.samplePeriod.Location = New System.Drawing.Point(354, 12)
        Me.samplePeriod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.samplePeriod.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.samplePeriod.Minimum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.samplePeriod.Name = "samplePeriod"
        Me.samplePeriod.Size = New System.Drawing.Size(92, 26)
        Me.samplePeriod.TabIndex = 3
        Me.samplePeriod.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.alarmThreshold.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.alarmThreshold.Location = New System.Drawing.Point(1086, 692)
        Me.alarmThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.alarmThreshold.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.alarmThreshold.Name = "alarmThreshold"
        Me.alarmThreshold.Size = New System.Drawing.Size(94, 26)
        Me.alarmThreshold.TabIndex = 4
        Me.alarmThreshold.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.alarmThreshold.Visible = False
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1096, 756)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 29)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Alarm Threshold"
        Me.Label9.Visible = False
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Controls.Add(Me.TabPage16)
        Me.TabControl2.Controls.Add(Me.TabPage17)
        Me.TabControl2.Location = New System.Drawing.Point(3, 5)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1055, 843)
        Me.TabControl2.TabIndex = 55
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.WinChartViewer1)
        Me.TabPage1.Controls.Add(Me.leftPanel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPage1.Size = New System.Drawing.Size(1047, 802)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Count"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.WinChartViewer1.Location = New System.Drawing.Point(8, 8)
        Me.WinChartViewer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WinChartViewer1.Name = "WinChartViewer1"
        Me.WinChartViewer1.Size = New System.Drawing.Size(138, 158)
        Me.WinChartViewer1.TabIndex = 0
        Me.WinChartViewer1.TabStop = False
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.btnCancelDet)
        Me.TabPage2.Controls.Add(Me.btnRefreshDet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1047, 807)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Setup"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtAGCHVStabThres)
        Me.Panel2.Controls.Add(Me.lblAGCHVStabThres)
        Me.Panel2.Controls.Add(Me.txtAGCExtraWinCnt)
        Me.Panel2.Controls.Add(Me.lblAGCExtraWinCnt)
        Me.Panel2.Controls.Add(Me.txtAGCLowEvtLimit)
        Me.Panel2.Controls.Add(Me.lblAGCLowEvtLimit)
        Me.Panel2.Controls.Add(Me.txtAGCFastHVThres)
        Me.Panel2.Controls.Add(Me.lblAGCFastHVThres)
        Me.Panel2.Controls.Add(Me.txtAGCTime)
        Me.Panel2.Controls.Add(Me.lblAGCTime)
        Me.Panel2.Controls.Add(Me.Label221)
        Me.Panel2.Controls.Add(Me.cbxHV0)
        Me.Panel2.Controls.Add(Me.cbxHV1)
        Me.Panel2.Controls.Add(Me.txtCALSTDTime)
        Me.Panel2.Controls.Add(Me.lblForceHV1)
        Me.Panel2.Controls.Add(Me.btnSubmitDet)
        Me.Panel2.Controls.Add(Me.Label216)
        Me.Panel2.Controls.Add(Me.txtFlowTC)
        Me.Panel2.Controls.Add(Me.Label219)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label217)
        Me.Panel2.Controls.Add(Me.txtDensityTC)
        Me.Panel2.Controls.Add(Me.lblHVValue1)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.txtSafeguardThreshold)
        Me.Panel2.Controls.Add(Me.cbxCALSTDControl)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.txtHVValue0)
        Me.Panel2.Controls.Add(Me.txtMaxThresholdHold)
        Me.Panel2.Controls.Add(Me.txtHVValue1)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtMinThresholdHold)
        Me.Panel2.Controls.Add(Me.cbxDynamicTracking)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.cbxXrayThreshold)
        Me.Panel2.Controls.Add(Me.txtDynamicTC)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.txtDynamicThreshold)
        Me.Panel2.Location = New System.Drawing.Point(8, 318)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1027, 433)
        Me.Panel2.TabIndex = 290
        Me.txtAGCHVStabThres.Location = New System.Drawing.Point(838, 238)
        Me.txtAGCHVStabThres.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAGCHVStabThres.Name = "txtAGCHVStabThres"
        Me.txtAGCHVStabThres.Size = New System.Drawing.Size(168, 26)
        Me.txtAGCHVStabThres.TabIndex = 297
        Me.lblAGCHVStabThres.AutoSize = True
        Me.lblAGCHVStabThres.Location = New System.Drawing.Point(537, 241)
        Me.lblAGCHVStabThres.Name = "lblAGCHVStabThres"
        Me.lblAGCHVStabThres.Size = New System.Drawing.Size(213, 20)
        Me.lblAGCHVStabThres.TabIndex = 296
        Me.lblAGCHVStabThres.Text = "AGC HV Stable Threshold %"
        Me.txtAGCExtraWinCnt.Location = New System.Drawing.Point(838, 200)
        Me.txtAGCExtraWinCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAGCExtraWinCnt.Name = "txtAGCExtraWinCnt"
        Me.txtAGCExtraWinCnt.Size = New System.Drawing.Size(168, 26)
        Me.txtAGCExtraWinCnt.TabIndex = 295
        Me.lblAGCExtraWinCnt.AutoSize = True
        Me.lblAGCExtraWinCnt.Location = New System.Drawing.Point(537, 204)
        Me.lblAGCExtraWinCnt.Name = "lblAGCExtraWinCnt"
        Me.lblAGCExtraWinCnt.Size = New System.Drawing.Size(192, 20)
        Me.lblAGCExtraWinCnt.TabIndex = 294
        Me.lblAGCExtraWinCnt.Text = "AGC Extra Window Count"
        Me.txtAGCLowEvtLimit.Location = New System.Drawing.Point(838, 162)
        Me.txtAGCLowEvtLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAGCLowEvtLimit.Name = "txtAGCLowEvtLimit"
        Me.txtAGCLowEvtLimit.Size = New System.Drawing.Size(168, 26)
        Me.txtAGCLowEvtLimit.TabIndex = 293
        Me.lblAGCLowEvtLimit.AutoSize = True
        Me.lblAGCLowEvtLimit.Location = New System.Drawing.Point(537, 166)
        Me.lblAGCLowEvtLimit.Name = "lblAGCLowEvtLimit"
        Me.lblAGCLowEvtLimit.Size = New System.Drawing.Size(209, 20)
        Me.lblAGCLowEvtLimit.TabIndex = 292
        Me.lblAGCLowEvtLimit.Text = "AGC Low Window EVT Limit"
        Me.txtAGCFastHVThres.Location = New System.Drawing.Point(838, 126)
        Me.txtAGCFastHVThres.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAGCFastHVThres.Name = "txtAGCFastHVThres"
        Me.txtAGCFastHVThres.Size = New System.Drawing.Size(168, 26)
        Me.txtAGCFastHVThres.TabIndex = 291
        Me.lblAGCFastHVThres.AutoSize = True
        Me.lblAGCFastHVThres.Location = New System.Drawing.Point(537, 132)
        Me.lblAGCFastHVThres.Name = "lblAGCFastHVThres"
        Me.lblAGCFastHVThres.Size = New System.Drawing.Size(241, 20)
        Me.lblAGCFastHVThres.TabIndex = 290
        Me.lblAGCFastHVThres.Text = "AGC Fast HV Window Threshold"
        Me.txtAGCTime.Location = New System.Drawing.Point(838, 88)
        Me.txtAGCTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAGCTime.Name = "txtAGCTime"
        Me.txtAGCTime.Size = New System.Drawing.Size(168, 26)
        Me.txtAGCTime.TabIndex = 289
        Me.lblAGCTime.AutoSize = True
        Me.lblAGCTime.Location = New System.Drawing.Point(537, 91)
        Me.lblAGCTime.Name = "lblAGCTime"
        Me.lblAGCTime.Size = New System.Drawing.Size(196, 20)
        Me.lblAGCTime.TabIndex = 288
        Me.lblAGCTime.Text = "AGC Algorithm Time (sec.)"
        Me.Label221.AutoSize = True
        Me.Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label221.Location = New System.Drawing.Point(14, 91)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(223, 20)
        Me.Label221.TabIndex = 282
        Me.Label221.Text = "Force Hi Voltage 1 Hold Value"
        Me.cbxHV0.FormattingEnabled = True
        Me.cbxHV0.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxHV0.Location = New System.Drawing.Point(338, 88)
        Me.cbxHV0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHV0.Name = "cbxHV0"
        Me.cbxHV0.Size = New System.Drawing.Size(141, 28)
        Me.cbxHV0.TabIndex = 0
        Me.cbxHV0.Text = "No"
        Me.cbxHV1.FormattingEnabled = True
        Me.cbxHV1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxHV1.Location = New System.Drawing.Point(338, 162)
        Me.cbxHV1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxHV1.Name = "cbxHV1"
        Me.cbxHV1.Size = New System.Drawing.Size(141, 28)
        Me.cbxHV1.TabIndex = 2
        Me.cbxHV1.Text = "No"
        Me.txtCALSTDTime.Enabled = False
        Me.txtCALSTDTime.Location = New System.Drawing.Point(338, 49)
        Me.txtCALSTDTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCALSTDTime.Name = "txtCALSTDTime"
        Me.txtCALSTDTime.Size = New System.Drawing.Size(141, 26)
        Me.txtCALSTDTime.TabIndex = 3
        Me.lblForceHV1.AutoSize = True
        Me.lblForceHV1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblForceHV1.Location = New System.Drawing.Point(14, 171)
        Me.lblForceHV1.Name = "lblForceHV1"
        Me.lblForceHV1.Size = New System.Drawing.Size(223, 20)
        Me.lblForceHV1.TabIndex = 283
        Me.lblForceHV1.Text = "Force Hi Voltage 2 Hold Value"
        Me.btnSubmitDet.Enabled = False
        Me.btnSubmitDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitDet.Location = New System.Drawing.Point(916, 396)
        Me.btnSubmitDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitDet.Name = "btnSubmitDet"
        Me.btnSubmitDet.Size = New System.Drawing.Size(90, 31)
        Me.btnSubmitDet.TabIndex = 16
        Me.btnSubmitDet.Text = "&Submit"
        Me.Label216.AutoSize = True
        Me.Label216.Enabled = False
        Me.Label216.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label216.Location = New System.Drawing.Point(14, 52)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(114, 20)
        Me.Label216.TabIndex = 287
        Me.Label216.Text = "CAL/STD Time"
        Me.txtFlowTC.Location = New System.Drawing.Point(838, 49)
        Me.txtFlowTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFlowTC.Name = "txtFlowTC"
        Me.txtFlowTC.Size = New System.Drawing.Size(168, 26)
        Me.txtFlowTC.TabIndex = 13
        Me.Label219.AutoSize = True
        Me.Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label219.Location = New System.Drawing.Point(14, 132)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(145, 20)
        Me.Label219.TabIndex = 284
        Me.Label219.Text = "Hi Voltage 1  Value"
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(537, 52)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(188, 20)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "Flow Time Constant (sec)"
        Me.Label217.AutoSize = True
        Me.Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label217.Location = New System.Drawing.Point(14, 15)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(182, 20)
        Me.Label217.TabIndex = 286
        Me.Label217.Text = "CAL/STD Control Status"
        Me.txtDensityTC.Location = New System.Drawing.Point(838, 11)
        Me.txtDensityTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDensityTC.Name = "txtDensityTC"
        Me.txtDensityTC.Size = New System.Drawing.Size(168, 26)
        Me.txtDensityTC.TabIndex = 6
        Me.lblHVValue1.AutoSize = True
        Me.lblHVValue1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHVValue1.Location = New System.Drawing.Point(14, 204)
        Me.lblHVValue1.Name = "lblHVValue1"
        Me.lblHVValue1.Size = New System.Drawing.Size(145, 20)
        Me.lblHVValue1.TabIndex = 285
        Me.lblHVValue1.Text = "Hi Voltage 2  Value"
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(537, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(208, 20)
        Me.Label26.TabIndex = 129
        Me.Label26.Text = "Density Time Constant (sec)"
        Me.txtSafeguardThreshold.Location = New System.Drawing.Point(338, 278)
        Me.txtSafeguardThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSafeguardThreshold.Name = "txtSafeguardThreshold"
        Me.txtSafeguardThreshold.Size = New System.Drawing.Size(141, 26)
        Me.txtSafeguardThreshold.TabIndex = 11
        Me.cbxCALSTDControl.Enabled = False
        Me.cbxCALSTDControl.FormattingEnabled = True
        Me.cbxCALSTDControl.Items.AddRange(New Object() {"Not in CAL or STD", "start CAL or STD", "CAL or STD done"})
        Me.cbxCALSTDControl.Location = New System.Drawing.Point(338, 11)
        Me.cbxCALSTDControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCALSTDControl.Name = "cbxCALSTDControl"
        Me.cbxCALSTDControl.Size = New System.Drawing.Size(141, 28)
        Me.cbxCALSTDControl.TabIndex = 1
        Me.cbxCALSTDControl.Text = "Not in CAL or STD"
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(14, 281)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(199, 20)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "X-ray Safeguard Threshold"
        Me.txtHVValue0.Location = New System.Drawing.Point(338, 126)
        Me.txtHVValue0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVValue0.Name = "txtHVValue0"
        Me.txtHVValue0.Size = New System.Drawing.Size(141, 26)
        Me.txtHVValue0.TabIndex = 4
        Me.txtMaxThresholdHold.Location = New System.Drawing.Point(338, 352)
        Me.txtMaxThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMaxThresholdHold.Name = "txtMaxThresholdHold"
        Me.txtMaxThresholdHold.Size = New System.Drawing.Size(141, 26)
        Me.txtMaxThresholdHold.TabIndex = 14
        Me.txtHVValue1.Location = New System.Drawing.Point(338, 200)
        Me.txtHVValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVValue1.Name = "txtHVValue1"
        Me.txtHVValue1.Size = New System.Drawing.Size(141, 26)
        Me.txtHVValue1.TabIndex = 5
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(14, 356)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(267, 20)
        Me.Label24.TabIndex = 125
        Me.Label24.Text = "X-ray Threshold Max Hold Time (sec)"
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(537, 281)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(188, 20)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "Dynamic Tracking Enable"
        Me.txtMinThresholdHold.Location = New System.Drawing.Point(338, 315)
        Me.txtMinThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMinThresholdHold.Name = "txtMinThresholdHold"
        Me.txtMinThresholdHold.Size = New System.Drawing.Size(141, 26)
        Me.txtMinThresholdHold.TabIndex = 12
        Me.cbxDynamicTracking.ItemHeight = 20
        Me.cbxDynamicTracking.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxDynamicTracking.Location = New System.Drawing.Point(838, 278)
        Me.cbxDynamicTracking.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDynamicTracking.Name = "cbxDynamicTracking"
        Me.cbxDynamicTracking.Size = New System.Drawing.Size(168, 28)
        Me.cbxDynamicTracking.TabIndex = 8
        Me.cbxDynamicTracking.Text = "Disable"
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(14, 319)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(263, 20)
        Me.Label23.TabIndex = 121
        Me.Label23.Text = "X-ray Threshold Min Hold Time (sec)"
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(537, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(214, 20)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Dynamic Tracking Time (Sec)"
        Me.cbxXrayThreshold.ItemHeight = 20
        Me.cbxXrayThreshold.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxXrayThreshold.Location = New System.Drawing.Point(338, 238)
        Me.cbxXrayThreshold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxXrayThreshold.Name = "cbxXrayThreshold"
        Me.cbxXrayThreshold.Size = New System.Drawing.Size(141, 28)
        Me.cbxXrayThreshold.TabIndex = 10
        Me.cbxXrayThreshold.Text = "Disable"
        Me.txtDynamicTC.Location = New System.Drawing.Point(838, 315)
        Me.txtDynamicTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDynamicTC.Name = "txtDynamicTC"
        Me.txtDynamicTC.Size = New System.Drawing.Size(168, 26)
        Me.txtDynamicTC.TabIndex = 7
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(14, 241)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(174, 20)
        Me.Label22.TabIndex = 120
        Me.Label22.Text = "X-ray Threshold Enable"
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(537, 356)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(226, 20)
        Me.Label21.TabIndex = 117
        Me.Label21.Text = "Dynamic Tracking Threshold %"
        Me.txtDynamicThreshold.Location = New System.Drawing.Point(838, 352)
        Me.txtDynamicThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDynamicThreshold.Name = "txtDynamicThreshold"
        Me.txtDynamicThreshold.Size = New System.Drawing.Size(168, 26)
        Me.txtDynamicThreshold.TabIndex = 9
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtLastStabCnt)
        Me.Panel1.Controls.Add(Me.lblLastStabCnt)
        Me.Panel1.Controls.Add(Me.txtLastATailCnt1)
        Me.Panel1.Controls.Add(Me.txtLastAWinCnt1)
        Me.Panel1.Controls.Add(Me.Label211)
        Me.Panel1.Controls.Add(Me.lblLAstATailCnt1)
        Me.Panel1.Controls.Add(Me.lblLastAWinCnt1)
        Me.Panel1.Controls.Add(Me.txtLAstATailCnt0)
        Me.Panel1.Controls.Add(Me.lblLastATailCnt0)
        Me.Panel1.Controls.Add(Me.txtLastAWinCnt0)
        Me.Panel1.Controls.Add(Me.lblLastAWinCnt0)
        Me.Panel1.Controls.Add(Me.txtLasHV1Ctrl)
        Me.Panel1.Controls.Add(Me.lblLasHV1Ctrl)
        Me.Panel1.Controls.Add(Me.btnSubmitHVC)
        Me.Panel1.Controls.Add(Me.Label209)
        Me.Panel1.Controls.Add(Me.txtMinWCount1)
        Me.Panel1.Controls.Add(Me.Label210)
        Me.Panel1.Controls.Add(Me.txtLastTC)
        Me.Panel1.Controls.Add(Me.txtLastTemp)
        Me.Panel1.Controls.Add(Me.Label212)
        Me.Panel1.Controls.Add(Me.Label213)
        Me.Panel1.Controls.Add(Me.Label214)
        Me.Panel1.Controls.Add(Me.Label215)
        Me.Panel1.Controls.Add(Me.txtWCount1)
        Me.Panel1.Controls.Add(Me.txtLasHV0Ctrl)
        Me.Panel1.Controls.Add(Me.txtLastHV0Step)
        Me.Panel1.Location = New System.Drawing.Point(8, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1027, 299)
        Me.Panel1.TabIndex = 289
        Me.txtLastStabCnt.ForeColor = System.Drawing.Color.Red
        Me.txtLastStabCnt.Location = New System.Drawing.Point(838, 171)
        Me.txtLastStabCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastStabCnt.Name = "txtLastStabCnt"
        Me.txtLastStabCnt.Size = New System.Drawing.Size(168, 26)
        Me.txtLastStabCnt.TabIndex = 318
        Me.lblLastStabCnt.AutoSize = True
        Me.lblLastStabCnt.Location = New System.Drawing.Point(537, 175)
        Me.lblLastStabCnt.Name = "lblLastStabCnt"
        Me.lblLastStabCnt.Size = New System.Drawing.Size(137, 20)
        Me.lblLastStabCnt.TabIndex = 317
        Me.lblLastStabCnt.Text = "Last Stable Count"
        Me.txtLastATailCnt1.Location = New System.Drawing.Point(838, 134)
        Me.txtLastATailCnt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastATailCnt1.Name = "txtLastATailCnt1"
        Me.txtLastATailCnt1.Size = New System.Drawing.Size(168, 26)
        Me.txtLastATailCnt1.TabIndex = 316
        Me.txtLastAWinCnt1.ForeColor = System.Drawing.Color.Red
        Me.txtLastAWinCnt1.Location = New System.Drawing.Point(838, 92)
        Me.txtLastAWinCnt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastAWinCnt1.Name = "txtLastAWinCnt1"
        Me.txtLastAWinCnt1.Size = New System.Drawing.Size(168, 26)
        Me.txtLastAWinCnt1.TabIndex = 315
        Me.Label211.AutoSize = True
        Me.Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label211.Location = New System.Drawing.Point(14, 20)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(229, 20)
        Me.Label211.TabIndex = 271
        Me.Label211.Text = "Last HV Control Time Constant"
        Me.lblLAstATailCnt1.AutoSize = True
        Me.lblLAstATailCnt1.Location = New System.Drawing.Point(537, 138)
        Me.lblLAstATailCnt1.Name = "lblLAstATailCnt1"
        Me.lblLAstATailCnt1.Size = New System.Drawing.Size(225, 20)
        Me.lblLAstATailCnt1.TabIndex = 314
        Me.lblLAstATailCnt1.Text = "Last Accumulated Tail Count 2"
        Me.lblLastAWinCnt1.AutoSize = True
        Me.lblLastAWinCnt1.Location = New System.Drawing.Point(537, 96)
        Me.lblLastAWinCnt1.Name = "lblLastAWinCnt1"
        Me.lblLastAWinCnt1.Size = New System.Drawing.Size(257, 20)
        Me.lblLastAWinCnt1.TabIndex = 313
        Me.lblLastAWinCnt1.Text = "Last Accumulated Window Count 2"
        Me.txtLAstATailCnt0.Location = New System.Drawing.Point(838, 54)
        Me.txtLAstATailCnt0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLAstATailCnt0.Name = "txtLAstATailCnt0"
        Me.txtLAstATailCnt0.Size = New System.Drawing.Size(168, 26)
        Me.txtLAstATailCnt0.TabIndex = 312
        Me.lblLastATailCnt0.AutoSize = True
        Me.lblLastATailCnt0.Location = New System.Drawing.Point(537, 58)
        Me.lblLastATailCnt0.Name = "lblLastATailCnt0"
        Me.lblLastATailCnt0.Size = New System.Drawing.Size(225, 20)
        Me.lblLastATailCnt0.TabIndex = 311
        Me.lblLastATailCnt0.Text = "Last Accumulated Tail Count 1"
        Me.txtLastAWinCnt0.ForeColor = System.Drawing.Color.Red
        Me.txtLastAWinCnt0.Location = New System.Drawing.Point(838, 16)
        Me.txtLastAWinCnt0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastAWinCnt0.Name = "txtLastAWinCnt0"
        Me.txtLastAWinCnt0.Size = New System.Drawing.Size(168, 26)
        Me.txtLastAWinCnt0.TabIndex = 310
        Me.lblLastAWinCnt0.AutoSize = True
        Me.lblLastAWinCnt0.Location = New System.Drawing.Point(537, 20)
        Me.lblLastAWinCnt0.Name = "lblLastAWinCnt0"
        Me.lblLastAWinCnt0.Size = New System.Drawing.Size(257, 20)
        Me.lblLastAWinCnt0.TabIndex = 309
        Me.lblLastAWinCnt0.Text = "Last Accumulated Window Count 1"
        Me.txtLasHV1Ctrl.ForeColor = System.Drawing.Color.Red
        Me.txtLasHV1Ctrl.Location = New System.Drawing.Point(338, 92)
        Me.txtLasHV1Ctrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLasHV1Ctrl.Name = "txtLasHV1Ctrl"
        Me.txtLasHV1Ctrl.Size = New System.Drawing.Size(141, 26)
        Me.txtLasHV1Ctrl.TabIndex = 308
        Me.lblLasHV1Ctrl.AutoSize = True
        Me.lblLasHV1Ctrl.Location = New System.Drawing.Point(14, 96)
        Me.lblLasHV1Ctrl.Name = "lblLasHV1Ctrl"
        Me.lblLasHV1Ctrl.Size = New System.Drawing.Size(186, 20)
        Me.lblLasHV1Ctrl.TabIndex = 307
        Me.lblLasHV1Ctrl.Text = "Last Hi Voltage 2 Control"
        Me.btnSubmitHVC.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmitHVC.Enabled = False
        Me.btnSubmitHVC.ForeColor = System.Drawing.Color.Red
        Me.btnSubmitHVC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitHVC.Location = New System.Drawing.Point(916, 253)
        Me.btnSubmitHVC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitHVC.Name = "btnSubmitHVC"
        Me.btnSubmitHVC.Size = New System.Drawing.Size(90, 31)
        Me.btnSubmitHVC.TabIndex = 6
        Me.btnSubmitHVC.Text = "&Submit"
        Me.btnSubmitHVC.UseVisualStyleBackColor = False
        Me.Label209.AutoSize = True
        Me.Label209.ForeColor = System.Drawing.Color.Red
        Me.Label209.Location = New System.Drawing.Point(14, 264)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(493, 20)
        Me.Label209.TabIndex = 267
        Me.Label209.Text = "*Please Note: Change these parameters may cause system unstable"
        Me.txtMinWCount1.ForeColor = System.Drawing.Color.Red
        Me.txtMinWCount1.Location = New System.Drawing.Point(338, 212)
        Me.txtMinWCount1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinWCount1.Name = "txtMinWCount1"
        Me.txtMinWCount1.Size = New System.Drawing.Size(141, 26)
        Me.txtMinWCount1.TabIndex = 5
        Me.Label210.AutoSize = True
        Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label210.Location = New System.Drawing.Point(14, 216)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(263, 20)
        Me.Label210.TabIndex = 306
        Me.Label210.Text = "Min CPLD Channel 1 Window Count"
        Me.txtLastTC.ForeColor = System.Drawing.Color.Red
        Me.txtLastTC.Location = New System.Drawing.Point(338, 16)
        Me.txtLastTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTC.Name = "txtLastTC"
        Me.txtLastTC.Size = New System.Drawing.Size(141, 26)
        Me.txtLastTC.TabIndex = 0
        Me.txtLastTemp.ForeColor = System.Drawing.Color.Red
        Me.txtLastTemp.Location = New System.Drawing.Point(338, 171)
        Me.txtLastTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTemp.Name = "txtLastTemp"
        Me.txtLastTemp.Size = New System.Drawing.Size(141, 26)
        Me.txtLastTemp.TabIndex = 4
        Me.Label212.AutoSize = True
        Me.Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label212.Location = New System.Drawing.Point(537, 216)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(193, 20)
        Me.Label212.TabIndex = 305
        Me.Label212.Text = "Last CPLD Window Count"
        Me.Label213.AutoSize = True
        Me.Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label213.Location = New System.Drawing.Point(14, 175)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(155, 20)
        Me.Label213.TabIndex = 303
        Me.Label213.Text = "Last Board Temp °C "
        Me.Label214.AutoSize = True
        Me.Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label214.Location = New System.Drawing.Point(14, 58)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(186, 20)
        Me.Label214.TabIndex = 301
        Me.Label214.Text = "Last Hi Voltage 1 Control"
        Me.Label215.AutoSize = True
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(14, 138)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(156, 20)
        Me.Label215.TabIndex = 302
        Me.Label215.Text = "Last Hi Voltage Step"
        Me.txtWCount1.ForeColor = System.Drawing.Color.Red
        Me.txtWCount1.Location = New System.Drawing.Point(838, 212)
        Me.txtWCount1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtWCount1.Name = "txtWCount1"
        Me.txtWCount1.Size = New System.Drawing.Size(168, 26)
        Me.txtWCount1.TabIndex = 2
        Me.txtLasHV0Ctrl.ForeColor = System.Drawing.Color.Red
        Me.txtLasHV0Ctrl.Location = New System.Drawing.Point(338, 54)
        Me.txtLasHV0Ctrl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLasHV0Ctrl.Name = "txtLasHV0Ctrl"
        Me.txtLasHV0Ctrl.Size = New System.Drawing.Size(141, 26)
        Me.txtLasHV0Ctrl.TabIndex = 1
        Me.txtLastHV0Step.ForeColor = System.Drawing.Color.Red
        Me.txtLastHV0Step.Location = New System.Drawing.Point(338, 134)
        Me.txtLastHV0Step.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastHV0Step.Name = "txtLastHV0Step"
        Me.txtLastHV0Step.Size = New System.Drawing.Size(141, 26)
        Me.txtLastHV0Step.TabIndex = 3
        Me.btnCancelDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelDet.Location = New System.Drawing.Point(28, 760)
        Me.btnCancelDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelDet.Name = "btnCancelDet"
        Me.btnCancelDet.Size = New System.Drawing.Size(90, 31)
        Me.btnCancelDet.TabIndex = 2
        Me.btnCancelDet.Text = "&Cancel"
        Me.btnRefreshDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshDet.Location = New System.Drawing.Point(926, 760)
        Me.btnRefreshDet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshDet.Name = "btnRefreshDet"
        Me.btnRefreshDet.Size = New System.Drawing.Size(90, 31)
        Me.btnRefreshDet.TabIndex = 1
        Me.btnRefreshDet.Text = "&Refresh"
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.cbxDensityUnit)
        Me.TabPage3.Controls.Add(Me.Label164)
        Me.TabPage3.Controls.Add(Me.cbxPressUnit)
        Me.TabPage3.Controls.Add(Me.Label165)
        Me.TabPage3.Controls.Add(Me.Label166)
        Me.TabPage3.Controls.Add(Me.cbxTempUnit)
        Me.TabPage3.Controls.Add(Me.lblRTDUnit)
        Me.TabPage3.Controls.Add(Me.Label163)
        Me.TabPage3.Controls.Add(Me.txtRTDTemp)
        Me.TabPage3.Controls.Add(Me.btnCancelDet1)
        Me.TabPage3.Controls.Add(Me.btnRefreshDet1)
        Me.TabPage3.Controls.Add(Me.btnSubmitDet1)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.txtManualMass)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.txtManualFlow)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.txtManualPressure)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.txtManualTemp)
        Me.TabPage3.Controls.Add(Me.Label95)
        Me.TabPage3.Controls.Add(Me.txtManualDensity)
        Me.TabPage3.Controls.Add(Me.Label82)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.cbxMassTimeUnit)
        Me.TabPage3.Controls.Add(Me.cbxFlowTimeUnit)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.cbxMassVolumeUnit)
        Me.TabPage3.Controls.Add(Me.cbxFlowVolumeUnit)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.cbxFlowInput)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.cbxPressureInput)
        Me.TabPage3.Controls.Add(Me.cbxDensityInput)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.cbxTempInput)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1047, 802)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Alternate Input  "
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit.ItemHeight = 20
        Me.cbxDensityUnit.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit.Location = New System.Drawing.Point(695, 25)
        Me.cbxDensityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit.Name = "cbxDensityUnit"
        Me.cbxDensityUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxDensityUnit.TabIndex = 1
        Me.cbxDensityUnit.Text = "g/cc"
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(485, 29)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(168, 35)
        Me.Label164.TabIndex = 146
        Me.Label164.Text = "Density Unit"
        Me.cbxPressUnit.ItemHeight = 20
        Me.cbxPressUnit.Items.AddRange(New Object() {"PSI_G   ", "KPA_G", "BAR_G", "PASCAL_G"})
        Me.cbxPressUnit.Location = New System.Drawing.Point(696, 92)
        Me.cbxPressUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressUnit.Name = "cbxPressUnit"
        Me.cbxPressUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxPressUnit.TabIndex = 5
        Me.cbxPressUnit.Text = "PSI_G   "
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(486, 99)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(168, 35)
        Me.Label165.TabIndex = 150
        Me.Label165.Text = "Pressure Unit"
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(485, 64)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(168, 35)
        Me.Label166.TabIndex = 148
        Me.Label166.Text = "Temperature Unit"
        Me.cbxTempUnit.ItemHeight = 20
        Me.cbxTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTempUnit.Location = New System.Drawing.Point(696, 59)
        Me.cbxTempUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempUnit.Name = "cbxTempUnit"
        Me.cbxTempUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxTempUnit.TabIndex = 3
        Me.cbxTempUnit.Text = "°F"
        Me.lblRTDUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRTDUnit.Location = New System.Drawing.Point(852, 288)
        Me.lblRTDUnit.Name = "lblRTDUnit"
        Me.lblRTDUnit.Size = New System.Drawing.Size(44, 35)
        Me.lblRTDUnit.TabIndex = 144
    End Sub

End Class
