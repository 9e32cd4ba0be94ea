Partial Public Class frmDetector4
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()


        '
        'alarmThreshold
        '
        Me.alarmThreshold.Size = New System.Drawing.Size(94, 26)
        Me.alarmThreshold.TabIndex = 4
        Me.alarmThreshold.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.alarmThreshold.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(784, 785)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 29)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Alarm Threshold"
        Me.Label9.Visible = False

        '
        'TabControl2
        '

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
        Me.TabControl2.Size = New System.Drawing.Size(1071, 709)
        Me.TabControl2.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.WinChartViewer1)
        Me.TabPage1.Controls.Add(Me.leftPanel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPage1.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Count"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WinChartViewer1
        '
        Me.WinChartViewer1.Location = New System.Drawing.Point(8, 8)
        Me.WinChartViewer1.Name = "WinChartViewer1"
        Me.WinChartViewer1.Size = New System.Drawing.Size(138, 157)
        Me.WinChartViewer1.TabIndex = 0
        Me.WinChartViewer1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.btnCancelDet)
        Me.TabPage2.Controls.Add(Me.btnRefreshDet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Setup"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label221)
        Me.Panel2.Controls.Add(Me.cbxHV0)
        Me.Panel2.Controls.Add(Me.cbxHV1)
        Me.Panel2.Controls.Add(Me.txtCALSTDTime)
        Me.Panel2.Controls.Add(Me.Label220)
        Me.Panel2.Controls.Add(Me.btnSubmitDet)
        Me.Panel2.Controls.Add(Me.Label216)
        Me.Panel2.Controls.Add(Me.txtFlowTC)
        Me.Panel2.Controls.Add(Me.Label219)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label217)
        Me.Panel2.Controls.Add(Me.txtDensityTC)
        Me.Panel2.Controls.Add(Me.Label218)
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
        Me.Panel2.Location = New System.Drawing.Point(12, 250)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1041, 317)
        Me.Panel2.TabIndex = 0
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label221.Location = New System.Drawing.Point(14, 14)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(232, 20)
        Me.Label221.TabIndex = 282
        Me.Label221.Text = "Force Hi Voltage #1 Hold Value"
        '
        'cbxHV0
        '
        Me.cbxHV0.FormattingEnabled = True
        Me.cbxHV0.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxHV0.Location = New System.Drawing.Point(330, 14)
        Me.cbxHV0.Name = "cbxHV0"
        Me.cbxHV0.Size = New System.Drawing.Size(141, 28)
        Me.cbxHV0.TabIndex = 0
        Me.cbxHV0.Text = "No"
        '
        'cbxHV1
        '
        Me.cbxHV1.Enabled = False
        Me.cbxHV1.FormattingEnabled = True
        Me.cbxHV1.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxHV1.Location = New System.Drawing.Point(330, 47)
        Me.cbxHV1.Name = "cbxHV1"
        Me.cbxHV1.Size = New System.Drawing.Size(140, 28)
        Me.cbxHV1.TabIndex = 2
        Me.cbxHV1.Text = "No"
        '
        'txtCALSTDTime
        '
        Me.txtCALSTDTime.Enabled = False
        Me.txtCALSTDTime.Location = New System.Drawing.Point(830, 47)
        Me.txtCALSTDTime.Name = "txtCALSTDTime"
        Me.txtCALSTDTime.Size = New System.Drawing.Size(176, 26)
        Me.txtCALSTDTime.TabIndex = 3
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Enabled = False
        Me.Label220.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label220.Location = New System.Drawing.Point(14, 47)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(232, 20)
        Me.Label220.TabIndex = 283
        Me.Label220.Text = "Force Hi Voltage #2 Hold Value"
        '
        'btnSubmitDet
        '
        Me.btnSubmitDet.Enabled = False
        Me.btnSubmitDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitDet.Location = New System.Drawing.Point(914, 278)
        Me.btnSubmitDet.Name = "btnSubmitDet"
        Me.btnSubmitDet.Size = New System.Drawing.Size(92, 32)
        Me.btnSubmitDet.TabIndex = 15
        Me.btnSubmitDet.Text = "&Submit"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Enabled = False
        Me.Label216.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label216.Location = New System.Drawing.Point(512, 47)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(114, 20)
        Me.Label216.TabIndex = 287
        Me.Label216.Text = "CAL/STD Time"
        '
        'txtFlowTC
        '
        Me.txtFlowTC.Location = New System.Drawing.Point(830, 212)
        Me.txtFlowTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFlowTC.Name = "txtFlowTC"
        Me.txtFlowTC.Size = New System.Drawing.Size(176, 26)
        Me.txtFlowTC.TabIndex = 13
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label219.Location = New System.Drawing.Point(14, 80)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(154, 20)
        Me.Label219.TabIndex = 284
        Me.Label219.Text = "Hi Voltage #1  Value"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(512, 212)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(188, 20)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "Flow Time Constant (sec)"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label217.Location = New System.Drawing.Point(512, 14)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(182, 20)
        Me.Label217.TabIndex = 286
        Me.Label217.Text = "CAL/STD Control Status"
        '
        'txtDensityTC
        '
        Me.txtDensityTC.Location = New System.Drawing.Point(330, 113)
        Me.txtDensityTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDensityTC.Name = "txtDensityTC"
        Me.txtDensityTC.Size = New System.Drawing.Size(140, 26)
        Me.txtDensityTC.TabIndex = 6
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Enabled = False
        Me.Label218.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label218.Location = New System.Drawing.Point(512, 80)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(154, 20)
        Me.Label218.TabIndex = 285
        Me.Label218.Text = "Hi Voltage #2  Value"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(14, 113)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(208, 20)
        Me.Label26.TabIndex = 129
        Me.Label26.Text = "Density Time Constant (sec)"
        '
        'txtSafeguardThreshold
        '
        Me.txtSafeguardThreshold.Location = New System.Drawing.Point(830, 179)
        Me.txtSafeguardThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSafeguardThreshold.Name = "txtSafeguardThreshold"
        Me.txtSafeguardThreshold.Size = New System.Drawing.Size(176, 26)
        Me.txtSafeguardThreshold.TabIndex = 11
        '
        'cbxCALSTDControl
        '
        Me.cbxCALSTDControl.Enabled = False
        Me.cbxCALSTDControl.FormattingEnabled = True
        Me.cbxCALSTDControl.Items.AddRange(New Object() {"Not in CAL or STD", "start CAL or STD", "CAL or STD done"})
        Me.cbxCALSTDControl.Location = New System.Drawing.Point(830, 14)
        Me.cbxCALSTDControl.Name = "cbxCALSTDControl"
        Me.cbxCALSTDControl.Size = New System.Drawing.Size(176, 28)
        Me.cbxCALSTDControl.TabIndex = 1
        Me.cbxCALSTDControl.Text = "Not in CAL or STD"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(512, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(199, 20)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "X-ray Safeguard Threshold"
        '
        'txtHVValue0
        '
        Me.txtHVValue0.Location = New System.Drawing.Point(330, 80)
        Me.txtHVValue0.Name = "txtHVValue0"
        Me.txtHVValue0.Size = New System.Drawing.Size(140, 26)
        Me.txtHVValue0.TabIndex = 4
        '
        'txtMaxThresholdHold
        '
        Me.txtMaxThresholdHold.Location = New System.Drawing.Point(330, 245)
        Me.txtMaxThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMaxThresholdHold.Name = "txtMaxThresholdHold"
        Me.txtMaxThresholdHold.Size = New System.Drawing.Size(140, 26)
        Me.txtMaxThresholdHold.TabIndex = 14
        '
        'txtHVValue1
        '
        Me.txtHVValue1.Enabled = False
        Me.txtHVValue1.Location = New System.Drawing.Point(830, 80)
        Me.txtHVValue1.Name = "txtHVValue1"
        Me.txtHVValue1.Size = New System.Drawing.Size(176, 26)
        Me.txtHVValue1.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(14, 245)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(267, 20)
        Me.Label24.TabIndex = 125
        Me.Label24.Text = "X-ray Threshold Max Hold Time (sec)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(14, 146)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(188, 20)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "Dynamic Tracking Enable"
        '
        'txtMinThresholdHold
        '
        Me.txtMinThresholdHold.Location = New System.Drawing.Point(330, 212)
        Me.txtMinThresholdHold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMinThresholdHold.Name = "txtMinThresholdHold"
        Me.txtMinThresholdHold.Size = New System.Drawing.Size(140, 26)
        Me.txtMinThresholdHold.TabIndex = 12
        '
        'cbxDynamicTracking
        '
        Me.cbxDynamicTracking.ItemHeight = 20
        Me.cbxDynamicTracking.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxDynamicTracking.Location = New System.Drawing.Point(330, 146)
        Me.cbxDynamicTracking.Name = "cbxDynamicTracking"
        Me.cbxDynamicTracking.Size = New System.Drawing.Size(140, 28)
        Me.cbxDynamicTracking.TabIndex = 8
        Me.cbxDynamicTracking.Text = "Disable"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(14, 212)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(263, 20)
        Me.Label23.TabIndex = 121
        Me.Label23.Text = "X-ray Threshold Min Hold Time (sec)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(512, 113)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(214, 20)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Dynamic Tracking Time (Sec)"
        '
        'cbxXrayThreshold
        '
        Me.cbxXrayThreshold.ItemHeight = 20
        Me.cbxXrayThreshold.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.cbxXrayThreshold.Location = New System.Drawing.Point(330, 179)
        Me.cbxXrayThreshold.Name = "cbxXrayThreshold"
        Me.cbxXrayThreshold.Size = New System.Drawing.Size(140, 28)
        Me.cbxXrayThreshold.TabIndex = 10
        Me.cbxXrayThreshold.Text = "Disable"
        '
        'txtDynamicTC
        '
        Me.txtDynamicTC.Location = New System.Drawing.Point(830, 113)
        Me.txtDynamicTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDynamicTC.Name = "txtDynamicTC"
        Me.txtDynamicTC.Size = New System.Drawing.Size(176, 26)
        Me.txtDynamicTC.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(14, 179)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(174, 20)
        Me.Label22.TabIndex = 120
        Me.Label22.Text = "X-ray Threshold Enable"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(512, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(226, 20)
        Me.Label21.TabIndex = 117
        Me.Label21.Text = "Dynamic Tracking Threshold %"
        '
        'txtDynamicThreshold
        '
        Me.txtDynamicThreshold.Location = New System.Drawing.Point(830, 146)
        Me.txtDynamicThreshold.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDynamicThreshold.Name = "txtDynamicThreshold"
        Me.txtDynamicThreshold.Size = New System.Drawing.Size(176, 26)
        Me.txtDynamicThreshold.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnSubmitHVC)
        Me.Panel1.Controls.Add(Me.Label209)
        Me.Panel1.Controls.Add(Me.txtMinWCount1)
        Me.Panel1.Controls.Add(Me.Label210)
        Me.Panel1.Controls.Add(Me.txtLastTC)
        Me.Panel1.Controls.Add(Me.Label211)
        Me.Panel1.Controls.Add(Me.txtLastTemp)
        Me.Panel1.Controls.Add(Me.Label212)
        Me.Panel1.Controls.Add(Me.Label213)
        Me.Panel1.Controls.Add(Me.Label214)
        Me.Panel1.Controls.Add(Me.Label215)
        Me.Panel1.Controls.Add(Me.txtWCount1)
        Me.Panel1.Controls.Add(Me.txtLasHVControl1)
        Me.Panel1.Controls.Add(Me.txtLastHVStep1)
        Me.Panel1.Location = New System.Drawing.Point(12, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1039, 184)
        Me.Panel1.TabIndex = 288
        '
        'btnSubmitHVC
        '
        Me.btnSubmitHVC.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmitHVC.Enabled = False
        Me.btnSubmitHVC.ForeColor = System.Drawing.Color.Red
        Me.btnSubmitHVC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitHVC.Location = New System.Drawing.Point(922, 132)
        Me.btnSubmitHVC.Name = "btnSubmitHVC"
        Me.btnSubmitHVC.Size = New System.Drawing.Size(84, 36)
        Me.btnSubmitHVC.TabIndex = 6
        Me.btnSubmitHVC.Text = "&Submit"
        Me.btnSubmitHVC.UseVisualStyleBackColor = False
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.ForeColor = System.Drawing.Color.Red
        Me.Label209.Location = New System.Drawing.Point(4, 132)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(493, 20)
        Me.Label209.TabIndex = 267
        Me.Label209.Text = "*Please Note: Change these parameters may cause system unstable"
        '
        'txtMinWCount1
        '
        Me.txtMinWCount1.ForeColor = System.Drawing.Color.Red
        Me.txtMinWCount1.Location = New System.Drawing.Point(830, 81)
        Me.txtMinWCount1.Name = "txtMinWCount1"
        Me.txtMinWCount1.Size = New System.Drawing.Size(176, 26)
        Me.txtMinWCount1.TabIndex = 5
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label210.Location = New System.Drawing.Point(515, 81)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(263, 20)
        Me.Label210.TabIndex = 306
        Me.Label210.Text = "Min CPLD Channel 1 Window Count"
        '
        'txtLastTC
        '
        Me.txtLastTC.ForeColor = System.Drawing.Color.Red
        Me.txtLastTC.Location = New System.Drawing.Point(330, 7)
        Me.txtLastTC.Name = "txtLastTC"
        Me.txtLastTC.Size = New System.Drawing.Size(140, 26)
        Me.txtLastTC.TabIndex = 0
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label211.Location = New System.Drawing.Point(3, 7)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(229, 20)
        Me.Label211.TabIndex = 271
        Me.Label211.Text = "Last HV Control Time Constant"
        '
        'txtLastTemp
        '
        Me.txtLastTemp.ForeColor = System.Drawing.Color.Red
        Me.txtLastTemp.Location = New System.Drawing.Point(330, 81)
        Me.txtLastTemp.Name = "txtLastTemp"
        Me.txtLastTemp.Size = New System.Drawing.Size(140, 26)
        Me.txtLastTemp.TabIndex = 4
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label212.Location = New System.Drawing.Point(3, 44)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(193, 20)
        Me.Label212.TabIndex = 305
        Me.Label212.Text = "Last CPLD Window Count"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label213.Location = New System.Drawing.Point(3, 81)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(155, 20)
        Me.Label213.TabIndex = 303
        Me.Label213.Text = "Last Board Temp °C "
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label214.Location = New System.Drawing.Point(515, 7)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(195, 20)
        Me.Label214.TabIndex = 301
        Me.Label214.Text = "Last Hi Voltage #1 Control"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(515, 44)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(178, 20)
        Me.Label215.TabIndex = 302
        Me.Label215.Text = "Last Hi Voltage #1 Step"
        '
        'txtWCount1
        '
        Me.txtWCount1.ForeColor = System.Drawing.Color.Red
        Me.txtWCount1.Location = New System.Drawing.Point(330, 44)
        Me.txtWCount1.Name = "txtWCount1"
        Me.txtWCount1.Size = New System.Drawing.Size(140, 26)
        Me.txtWCount1.TabIndex = 2
        '
        'txtLasHVControl1
        '
        Me.txtLasHVControl1.ForeColor = System.Drawing.Color.Red
        Me.txtLasHVControl1.Location = New System.Drawing.Point(830, 7)
        Me.txtLasHVControl1.Name = "txtLasHVControl1"
        Me.txtLasHVControl1.Size = New System.Drawing.Size(176, 26)
        Me.txtLasHVControl1.TabIndex = 1
        '
        'txtLastHVStep1
        '
        Me.txtLastHVStep1.ForeColor = System.Drawing.Color.Red
        Me.txtLastHVStep1.Location = New System.Drawing.Point(830, 44)
        Me.txtLastHVStep1.Name = "txtLastHVStep1"
        Me.txtLastHVStep1.Size = New System.Drawing.Size(176, 26)
        Me.txtLastHVStep1.TabIndex = 3
        '
        'btnCancelDet
        '
        Me.btnCancelDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelDet.Location = New System.Drawing.Point(12, 587)
        Me.btnCancelDet.Name = "btnCancelDet"
        Me.btnCancelDet.Size = New System.Drawing.Size(93, 31)
        Me.btnCancelDet.TabIndex = 2
        Me.btnCancelDet.Text = "&Cancel"
        '
        'btnRefreshDet
        '
        Me.btnRefreshDet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshDet.Location = New System.Drawing.Point(930, 587)
        Me.btnRefreshDet.Name = "btnRefreshDet"
        Me.btnRefreshDet.Size = New System.Drawing.Size(90, 31)
        Me.btnRefreshDet.TabIndex = 1
        Me.btnRefreshDet.Text = "&Refresh"
        '
        'TabPage3
        '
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
        Me.TabPage3.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Alternate Input  "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cbxDensityUnit
        '
        Me.cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit.ItemHeight = 20
        Me.cbxDensityUnit.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit.Location = New System.Drawing.Point(695, 25)
        Me.cbxDensityUnit.Name = "cbxDensityUnit"
        Me.cbxDensityUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxDensityUnit.TabIndex = 1
        Me.cbxDensityUnit.Text = "g/cc"
        '
        'Label164
        '
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(485, 29)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(168, 35)
        Me.Label164.TabIndex = 146
        Me.Label164.Text = "Density Unit"
        '
        'cbxPressUnit
        '
        Me.cbxPressUnit.ItemHeight = 20
        Me.cbxPressUnit.Items.AddRange(New Object() {"PSI_G   ", "KPA_G", "BAR_G", "PASCAL_G"})
        Me.cbxPressUnit.Location = New System.Drawing.Point(696, 93)
        Me.cbxPressUnit.Name = "cbxPressUnit"
        Me.cbxPressUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxPressUnit.TabIndex = 5
        Me.cbxPressUnit.Text = "PSI_G   "
        '
        'Label165
        '
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(486, 99)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(168, 35)
        Me.Label165.TabIndex = 150
        Me.Label165.Text = "Pressure Unit"
        '
        'Label166
        '
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(485, 64)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(168, 35)
        Me.Label166.TabIndex = 148
        Me.Label166.Text = "Temperature Unit"
        '
        'cbxTempUnit
        '
        Me.cbxTempUnit.ItemHeight = 20
        Me.cbxTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTempUnit.Location = New System.Drawing.Point(696, 59)
        Me.cbxTempUnit.Name = "cbxTempUnit"
        Me.cbxTempUnit.Size = New System.Drawing.Size(145, 28)
        Me.cbxTempUnit.TabIndex = 3
        Me.cbxTempUnit.Text = "°F"
        '
        'lblRTDUnit
        '
        Me.lblRTDUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRTDUnit.Location = New System.Drawing.Point(852, 287)
        Me.lblRTDUnit.Name = "lblRTDUnit"
        Me.lblRTDUnit.Size = New System.Drawing.Size(44, 35)
        Me.lblRTDUnit.TabIndex = 144
        Me.lblRTDUnit.Text = "°F"
        '
        'Label163
        '
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(486, 290)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(188, 35)
        Me.Label163.TabIndex = 143
        Me.Label163.Text = "RTD Temperature"
        '
        'txtRTDTemp
        '
        Me.txtRTDTemp.Location = New System.Drawing.Point(695, 287)
        Me.txtRTDTemp.Name = "txtRTDTemp"
        Me.txtRTDTemp.ReadOnly = True
        Me.txtRTDTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtRTDTemp.TabIndex = 142
        Me.txtRTDTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCancelDet1
        '
        Me.btnCancelDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelDet1.Location = New System.Drawing.Point(27, 566)
        Me.btnCancelDet1.Name = "btnCancelDet1"
        Me.btnCancelDet1.Size = New System.Drawing.Size(93, 40)
        Me.btnCancelDet1.TabIndex = 18
        Me.btnCancelDet1.Text = "&Cancel"
        '
        'btnRefreshDet1
        '
        Me.btnRefreshDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshDet1.Location = New System.Drawing.Point(592, 566)
        Me.btnRefreshDet1.Name = "btnRefreshDet1"
        Me.btnRefreshDet1.Size = New System.Drawing.Size(90, 40)
        Me.btnRefreshDet1.TabIndex = 17
        Me.btnRefreshDet1.Text = "&Refresh"
        '
        'btnSubmitDet1
        '
        Me.btnSubmitDet1.Enabled = False
        Me.btnSubmitDet1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitDet1.Location = New System.Drawing.Point(856, 566)
        Me.btnSubmitDet1.Name = "btnSubmitDet1"
        Me.btnSubmitDet1.Size = New System.Drawing.Size(92, 40)
        Me.btnSubmitDet1.TabIndex = 16
        Me.btnSubmitDet1.Text = "&Submit"
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(486, 258)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(138, 35)
        Me.Label31.TabIndex = 122
        Me.Label31.Text = "Manual Mass"
        '
        'txtManualMass
        '
        Me.txtManualMass.Location = New System.Drawing.Point(695, 255)
        Me.txtManualMass.Name = "txtManualMass"
        Me.txtManualMass.Size = New System.Drawing.Size(145, 26)
        Me.txtManualMass.TabIndex = 15
        Me.txtManualMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(486, 226)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(138, 35)
        Me.Label30.TabIndex = 120
        Me.Label30.Text = "Manual Flow"
        '
        'txtManualFlow
        '
        Me.txtManualFlow.Location = New System.Drawing.Point(695, 223)
        Me.txtManualFlow.Name = "txtManualFlow"
        Me.txtManualFlow.Size = New System.Drawing.Size(145, 26)
        Me.txtManualFlow.TabIndex = 13
        Me.txtManualFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(486, 194)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(188, 35)
        Me.Label29.TabIndex = 118
        Me.Label29.Text = "Manual Pressure"
        '
        'txtManualPressure
        '
        Me.txtManualPressure.Location = New System.Drawing.Point(695, 191)
        Me.txtManualPressure.Name = "txtManualPressure"
        Me.txtManualPressure.Size = New System.Drawing.Size(145, 26)
        Me.txtManualPressure.TabIndex = 11
        Me.txtManualPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(486, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(207, 35)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "Manual Temperature"
        '
        'txtManualTemp
        '
        Me.txtManualTemp.Location = New System.Drawing.Point(695, 159)
        Me.txtManualTemp.Name = "txtManualTemp"
        Me.txtManualTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtManualTemp.TabIndex = 9
        Me.txtManualTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(486, 130)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(188, 35)
        Me.Label95.TabIndex = 114
        Me.Label95.Text = "Manual Density"
        '
        'txtManualDensity
        '
        Me.txtManualDensity.Location = New System.Drawing.Point(696, 127)
        Me.txtManualDensity.Name = "txtManualDensity"
        Me.txtManualDensity.Size = New System.Drawing.Size(145, 26)
        Me.txtManualDensity.TabIndex = 7
        Me.txtManualDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(22, 29)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(168, 35)
        Me.Label82.TabIndex = 81
        Me.Label82.Text = "Density Input"
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(22, 274)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 35)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = "Mass Time Unit"
        '
        'cbxMassTimeUnit
        '
        Me.cbxMassTimeUnit.ItemHeight = 20
        Me.cbxMassTimeUnit.Items.AddRange(New Object() {"None", "seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxMassTimeUnit.Location = New System.Drawing.Point(222, 282)
        Me.cbxMassTimeUnit.Name = "cbxMassTimeUnit"
        Me.cbxMassTimeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxMassTimeUnit.TabIndex = 14
        Me.cbxMassTimeUnit.Text = "Minutes"
        '
        'cbxFlowTimeUnit
        '
        Me.cbxFlowTimeUnit.ItemHeight = 20
        Me.cbxFlowTimeUnit.Items.AddRange(New Object() {"None", "seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnit.Location = New System.Drawing.Point(222, 207)
        Me.cbxFlowTimeUnit.Name = "cbxFlowTimeUnit"
        Me.cbxFlowTimeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowTimeUnit.TabIndex = 10
        Me.cbxFlowTimeUnit.Text = "Minutes"
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(22, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(168, 35)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "Mass Volume Unit"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(22, 204)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 35)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "Flow Time Unit"
        '
        'cbxMassVolumeUnit
        '
        Me.cbxMassVolumeUnit.ItemHeight = 20
        Me.cbxMassVolumeUnit.Items.AddRange(New Object() {"None", "Pounds", "Short Tons", "Long Tons", "Metric Tons", "Grams", "Kilograms", "Ounce"})
        Me.cbxMassVolumeUnit.Location = New System.Drawing.Point(222, 242)
        Me.cbxMassVolumeUnit.Name = "cbxMassVolumeUnit"
        Me.cbxMassVolumeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxMassVolumeUnit.TabIndex = 12
        Me.cbxMassVolumeUnit.Text = "Short Tons"
        '
        'cbxFlowVolumeUnit
        '
        Me.cbxFlowVolumeUnit.ItemHeight = 20
        Me.cbxFlowVolumeUnit.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic metre", "Cubic inch", "Cubic feet", "Cubic yard", "Custom Units"})
        Me.cbxFlowVolumeUnit.Location = New System.Drawing.Point(222, 169)
        Me.cbxFlowVolumeUnit.Name = "cbxFlowVolumeUnit"
        Me.cbxFlowVolumeUnit.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowVolumeUnit.TabIndex = 8
        Me.cbxFlowVolumeUnit.Text = "US Gallon"
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(22, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 35)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "Flow Volume Unit"
        '
        'cbxFlowInput
        '
        Me.cbxFlowInput.ItemHeight = 20
        Me.cbxFlowInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxFlowInput.Location = New System.Drawing.Point(223, 134)
        Me.cbxFlowInput.Name = "cbxFlowInput"
        Me.cbxFlowInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxFlowInput.TabIndex = 6
        Me.cbxFlowInput.Text = "Not Used/Calculated"
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(23, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 35)
        Me.Label14.TabIndex = 104
        Me.Label14.Text = "Flow Input"
        '
        'cbxPressureInput
        '
        Me.cbxPressureInput.ItemHeight = 20
        Me.cbxPressureInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxPressureInput.Location = New System.Drawing.Point(223, 99)
        Me.cbxPressureInput.Name = "cbxPressureInput"
        Me.cbxPressureInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxPressureInput.TabIndex = 4
        Me.cbxPressureInput.Text = "Not Used/Calculated"
        '
        'cbxDensityInput
        '
        Me.cbxDensityInput.ItemHeight = 20
        Me.cbxDensityInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxDensityInput.Location = New System.Drawing.Point(222, 29)
        Me.cbxDensityInput.Name = "cbxDensityInput"
        Me.cbxDensityInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxDensityInput.TabIndex = 0
        Me.cbxDensityInput.Text = "Not Used/Calculated"
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(23, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 35)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Pressure Input"
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(22, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 35)
        Me.Label12.TabIndex = 100
        Me.Label12.Text = "Temperature Input"
        '
        'cbxTempInput
        '
        Me.cbxTempInput.ItemHeight = 20
        Me.cbxTempInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input", "Det Board RTD Input"})
        Me.cbxTempInput.Location = New System.Drawing.Point(222, 64)
        Me.cbxTempInput.Name = "cbxTempInput"
        Me.cbxTempInput.Size = New System.Drawing.Size(241, 28)
        Me.cbxTempInput.TabIndex = 2
        Me.cbxTempInput.Text = "Not Used/Calculated"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnRefreshRTD)
        Me.TabPage4.Controls.Add(Me.WinChartViewer6)
        Me.TabPage4.Controls.Add(Me.WinChartViewer7)
        Me.TabPage4.Controls.Add(Me.WinChartViewer8)
        Me.TabPage4.Controls.Add(Me.WinChartViewer9)
        Me.TabPage4.Controls.Add(Me.WinChartViewer10)
        Me.TabPage4.Controls.Add(Me.WinChartViewer5)
        Me.TabPage4.Controls.Add(Me.WinChartViewer4)
        Me.TabPage4.Controls.Add(Me.WinChartViewer3)
        Me.TabPage4.Controls.Add(Me.WinChartViewer11)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.nudDetectorRTD)
        Me.TabPage4.Controls.Add(Me.WinChartViewer12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "RTD Temperature  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnRefreshRTD
        '
        Me.btnRefreshRTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshRTD.Location = New System.Drawing.Point(548, 495)
        Me.btnRefreshRTD.Name = "btnRefreshRTD"
        Me.btnRefreshRTD.Size = New System.Drawing.Size(90, 46)
        Me.btnRefreshRTD.TabIndex = 78
        Me.btnRefreshRTD.Text = "&Refresh"
        '
        'WinChartViewer6
        '
        Me.WinChartViewer6.Location = New System.Drawing.Point(26, 137)
        Me.WinChartViewer6.Name = "WinChartViewer6"
        Me.WinChartViewer6.Size = New System.Drawing.Size(72, 108)
        Me.WinChartViewer6.TabIndex = 77
        Me.WinChartViewer6.TabStop = False
        '
        'WinChartViewer7
        '
        Me.WinChartViewer7.Location = New System.Drawing.Point(104, 137)
        Me.WinChartViewer7.Name = "WinChartViewer7"
        Me.WinChartViewer7.Size = New System.Drawing.Size(74, 108)
        Me.WinChartViewer7.TabIndex = 76
        Me.WinChartViewer7.TabStop = False
        '
        'WinChartViewer8
        '
        Me.WinChartViewer8.Location = New System.Drawing.Point(183, 137)
        Me.WinChartViewer8.Name = "WinChartViewer8"
        Me.WinChartViewer8.Size = New System.Drawing.Size(70, 108)
        Me.WinChartViewer8.TabIndex = 75
        Me.WinChartViewer8.TabStop = False
        '
        'WinChartViewer9
        '
        Me.WinChartViewer9.Location = New System.Drawing.Point(260, 137)
        Me.WinChartViewer9.Name = "WinChartViewer9"
        Me.WinChartViewer9.Size = New System.Drawing.Size(76, 108)
        Me.WinChartViewer9.TabIndex = 74
        Me.WinChartViewer9.TabStop = False
        '
        'WinChartViewer10
        '
        Me.WinChartViewer10.Location = New System.Drawing.Point(342, 137)
        Me.WinChartViewer10.Name = "WinChartViewer10"
        Me.WinChartViewer10.Size = New System.Drawing.Size(81, 108)
        Me.WinChartViewer10.TabIndex = 73
        Me.WinChartViewer10.TabStop = False
        '
        'WinChartViewer5
        '
        Me.WinChartViewer5.Location = New System.Drawing.Point(348, 23)
        Me.WinChartViewer5.Name = "WinChartViewer5"
        Me.WinChartViewer5.Size = New System.Drawing.Size(78, 108)
        Me.WinChartViewer5.TabIndex = 72
        Me.WinChartViewer5.TabStop = False
        '
        'WinChartViewer4
        '
        Me.WinChartViewer4.Location = New System.Drawing.Point(268, 23)
        Me.WinChartViewer4.Name = "WinChartViewer4"
    End Sub
End Class
