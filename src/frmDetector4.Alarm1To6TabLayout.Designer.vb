Partial Class frmDetector4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.WinChartViewer4.Size = New System.Drawing.Size(88, 108)
        Me.WinChartViewer4.TabIndex = 71
        Me.WinChartViewer4.TabStop = False
        Me.WinChartViewer3.Location = New System.Drawing.Point(190, 23)
        Me.WinChartViewer3.Name = "WinChartViewer3"
        Me.WinChartViewer3.Size = New System.Drawing.Size(72, 108)
        Me.WinChartViewer3.TabIndex = 70
        Me.WinChartViewer3.TabStop = False
        Me.WinChartViewer11.Location = New System.Drawing.Point(21, 23)
        Me.WinChartViewer11.Name = "WinChartViewer11"
        Me.WinChartViewer11.Size = New System.Drawing.Size(76, 108)
        Me.WinChartViewer11.TabIndex = 69
        Me.WinChartViewer11.TabStop = False
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(843, 511)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 31)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Detector"
        Me.Label32.Visible = False
        Me.nudDetectorRTD.Location = New System.Drawing.Point(938, 514)
        Me.nudDetectorRTD.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Name = "nudDetectorRTD"
        Me.nudDetectorRTD.Size = New System.Drawing.Size(62, 26)
        Me.nudDetectorRTD.TabIndex = 67
        Me.nudDetectorRTD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDetectorRTD.Visible = False
        Me.WinChartViewer12.Location = New System.Drawing.Point(104, 23)
        Me.WinChartViewer12.Name = "WinChartViewer12"
        Me.WinChartViewer12.Size = New System.Drawing.Size(81, 108)
        Me.WinChartViewer12.TabIndex = 66
        Me.WinChartViewer12.TabStop = False
        Me.TabPage5.Controls.Add(Me.btnCancelArm)
        Me.TabPage5.Controls.Add(Me.btnRefreshArm)
        Me.TabPage5.Controls.Add(Me.btnSubmitArm)
        Me.TabPage5.Controls.Add(Me.TabControl1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 32)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1063, 673)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Process Alarms  "
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.btnCancelArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelArm.Location = New System.Drawing.Point(33, 614)
        Me.btnCancelArm.Name = "btnCancelArm"
        Me.btnCancelArm.Size = New System.Drawing.Size(96, 34)
        Me.btnCancelArm.TabIndex = 6
        Me.btnCancelArm.Text = "&Cancel"
        Me.btnRefreshArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshArm.Location = New System.Drawing.Point(384, 622)
        Me.btnRefreshArm.Name = "btnRefreshArm"
        Me.btnRefreshArm.Size = New System.Drawing.Size(108, 32)
        Me.btnRefreshArm.TabIndex = 5
        Me.btnRefreshArm.Text = "&Refresh"
        Me.btnSubmitArm.Enabled = False
        Me.btnSubmitArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitArm.Location = New System.Drawing.Point(808, 615)
        Me.btnSubmitArm.Name = "btnSubmitArm"
        Me.btnSubmitArm.Size = New System.Drawing.Size(96, 35)
        Me.btnSubmitArm.TabIndex = 3
        Me.btnSubmitArm.Text = "&Submit"
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(9, 5)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(902, 609)
        Me.TabControl1.TabIndex = 4
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.lblUnit2)
        Me.TabPage6.Controls.Add(Me.lblUnit1)
        Me.TabPage6.Controls.Add(Me.txtAlarmStatus2)
        Me.TabPage6.Controls.Add(Me.Label114)
        Me.TabPage6.Controls.Add(Me.txtAlarmStatus1)
        Me.TabPage6.Controls.Add(Me.Label113)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.Label65)
        Me.TabPage6.Controls.Add(Me.txtClearPoint2)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.cbxMSG1)
        Me.TabPage6.Controls.Add(Me.cbxAction2)
        Me.TabPage6.Controls.Add(Me.Label55)
        Me.TabPage6.Controls.Add(Me.txtClearPoint1)
        Me.TabPage6.Controls.Add(Me.txtActionDelay1)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.txtSetPoint1)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.cbxSourceID2)
        Me.TabPage6.Controls.Add(Me.cbxSourceID1)
        Me.TabPage6.Controls.Add(Me.txtSetPoint2)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.cbxMSG2)
        Me.TabPage6.Controls.Add(Me.cbxAction1)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.Label41)
        Me.TabPage6.Controls.Add(Me.txtHoldValue2)
        Me.TabPage6.Controls.Add(Me.txtHoldValue1)
        Me.TabPage6.Controls.Add(Me.Label42)
        Me.TabPage6.Controls.Add(Me.txtActionDelay2)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Location = New System.Drawing.Point(4, 32)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage6.Size = New System.Drawing.Size(894, 573)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Alm#1-#2"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.lblUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit2.Location = New System.Drawing.Point(411, 437)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(222, 31)
        Me.lblUnit2.TabIndex = 346
        Me.lblUnit2.Text = " "
        Me.lblUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit1.Location = New System.Drawing.Point(411, 151)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit1.TabIndex = 345
        Me.lblUnit1.Text = " "
        Me.txtAlarmStatus2.Location = New System.Drawing.Point(308, 537)
        Me.txtAlarmStatus2.Name = "txtAlarmStatus2"
        Me.txtAlarmStatus2.ReadOnly = True
        Me.txtAlarmStatus2.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus2.TabIndex = 15
        Me.txtAlarmStatus2.Text = "0"
        Me.txtAlarmStatus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(10, 538)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(195, 34)
        Me.Label114.TabIndex = 301
        Me.Label114.Text = "#2 Alarm Status"
        Me.txtAlarmStatus1.Location = New System.Drawing.Point(309, 252)
        Me.txtAlarmStatus1.Name = "txtAlarmStatus1"
        Me.txtAlarmStatus1.ReadOnly = True
        Me.txtAlarmStatus1.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus1.TabIndex = 7
        Me.txtAlarmStatus1.Text = "0"
        Me.txtAlarmStatus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(12, 254)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(195, 34)
        Me.Label113.TabIndex = 297
        Me.Label113.Text = "#1 Alarm Status"
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(10, 322)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(134, 35)
        Me.Label33.TabIndex = 291
        Me.Label33.Text = "#2 Action"
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(8, 5)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(135, 34)
        Me.Label65.TabIndex = 169
        Me.Label65.Text = "#1 Measurement ID"
        Me.txtClearPoint2.Location = New System.Drawing.Point(309, 505)
        Me.txtClearPoint2.Name = "txtClearPoint2"
        Me.txtClearPoint2.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint2.TabIndex = 14
        Me.txtClearPoint2.Text = "0"
        Me.txtClearPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(9, 288)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(135, 34)
        Me.Label34.TabIndex = 285
        Me.Label34.Text = "#2 Source ID"
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(9, 77)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(195, 34)
        Me.Label64.TabIndex = 171
        Me.Label64.Text = "#1 Action Delay(Sec)"
        Me.cbxMSG1.ItemHeight = 20
        Me.cbxMSG1.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG1.Location = New System.Drawing.Point(309, 115)
        Me.cbxMSG1.Name = "cbxMSG1"
        Me.cbxMSG1.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG1.TabIndex = 3
        Me.cbxMSG1.Text = "None"
        Me.cbxAction2.ItemHeight = 20
        Me.cbxAction2.Items.AddRange(New Object() {"Do nothing", _
            "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", _
            "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", _
            "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", _
            "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", _
            "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", _
            "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", _
            "Stop Custom Message on display"})
        Me.cbxAction2.Location = New System.Drawing.Point(309, 326)
        Me.cbxAction2.Name = "cbxAction2"
        Me.cbxAction2.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction2.TabIndex = 9
        Me.cbxAction2.Text = "Do nothing"
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(9, 117)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(210, 35)
        Me.Label55.TabIndex = 233
        Me.Label55.Text = "#1 MSG Number"
        Me.txtClearPoint1.Location = New System.Drawing.Point(309, 218)
        Me.txtClearPoint1.Name = "txtClearPoint1"
        Me.txtClearPoint1.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint1.TabIndex = 6
        Me.txtClearPoint1.Text = "0"
        Me.txtClearPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay1.Location = New System.Drawing.Point(309, 80)
        Me.txtActionDelay1.Name = "txtActionDelay1"
        Me.txtActionDelay1.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay1.TabIndex = 2
        Me.txtActionDelay1.Text = "0"
        Me.txtActionDelay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(10, 398)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(194, 35)
        Me.Label35.TabIndex = 290
        Me.Label35.Text = "#2 MSG Number"
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(12, 506)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(195, 34)
        Me.Label36.TabIndex = 295
        Me.Label36.Text = "#2 Clear Point"
        Me.txtSetPoint1.Location = New System.Drawing.Point(309, 151)
        Me.txtSetPoint1.Name = "txtSetPoint1"
        Me.txtSetPoint1.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint1.TabIndex = 4
        Me.txtSetPoint1.Text = "0"
        Me.txtSetPoint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(10, 472)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(292, 34)
        Me.Label37.TabIndex = 293
        Me.Label37.Text = "#2 Current Output EU Hold Value "
        Me.cbxSourceID2.ItemHeight = 20
        Me.cbxSourceID2.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID2.Location = New System.Drawing.Point(308, 291)
        Me.cbxSourceID2.Name = "cbxSourceID2"
        Me.cbxSourceID2.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID2.TabIndex = 8
        Me.cbxSourceID2.Text = "None"
        Me.cbxSourceID1.ItemHeight = 20
        Me.cbxSourceID1.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID1.Location = New System.Drawing.Point(308, 8)
        Me.cbxSourceID1.Name = "cbxSourceID1"
        Me.cbxSourceID1.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID1.TabIndex = 0
        Me.cbxSourceID1.Text = "None"
        Me.txtSetPoint2.Location = New System.Drawing.Point(309, 437)
        Me.txtSetPoint2.Name = "txtSetPoint2"
        Me.txtSetPoint2.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint2.TabIndex = 12
        Me.txtSetPoint2.Text = "0"
        Me.txtSetPoint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(10, 152)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(195, 34)
        Me.Label38.TabIndex = 173
        Me.Label38.Text = "#1 Set Point"
        Me.cbxMSG2.ItemHeight = 20
        Me.cbxMSG2.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG2.Location = New System.Drawing.Point(309, 402)
        Me.cbxMSG2.Name = "cbxMSG2"
        Me.cbxMSG2.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG2.TabIndex = 11
        Me.cbxMSG2.Text = "None"
        Me.cbxAction1.ItemHeight = 20
        Me.cbxAction1.Items.AddRange(New Object() {"Do nothing", _
            "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", _
            "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", _
            "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", _
            "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", _
            "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", _
            "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", _
            "Stop Custom Message on display"})
        Me.cbxAction1.Location = New System.Drawing.Point(308, 42)
        Me.cbxAction1.Name = "cbxAction1"
        Me.cbxAction1.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction1.TabIndex = 1
        Me.cbxAction1.Text = "Do nothing"
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(10, 438)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(195, 34)
        Me.Label39.TabIndex = 291
        Me.Label39.Text = "#2 Set Point"
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(10, 186)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(292, 34)
        Me.Label40.TabIndex = 175
        Me.Label40.Text = "#1 Current Output EU Hold Value "
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(10, 360)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(195, 34)
        Me.Label41.TabIndex = 287
        Me.Label41.Text = "#2 Action Delay(Sec)"
        Me.txtHoldValue2.Location = New System.Drawing.Point(309, 471)
        Me.txtHoldValue2.Name = "txtHoldValue2"
        Me.txtHoldValue2.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue2.TabIndex = 13
        Me.txtHoldValue2.Text = "0"
        Me.txtHoldValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHoldValue1.Location = New System.Drawing.Point(309, 185)
        Me.txtHoldValue1.Name = "txtHoldValue1"
        Me.txtHoldValue1.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue1.TabIndex = 5
        Me.txtHoldValue1.Text = "0"
        Me.txtHoldValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(9, 38)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(134, 35)
        Me.Label42.TabIndex = 234
        Me.Label42.Text = "#1 Action"
        Me.txtActionDelay2.Location = New System.Drawing.Point(309, 368)
        Me.txtActionDelay2.Name = "txtActionDelay2"
        Me.txtActionDelay2.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay2.TabIndex = 10
        Me.txtActionDelay2.Text = "0"
        Me.txtActionDelay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(12, 220)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(195, 34)
        Me.Label43.TabIndex = 177
        Me.Label43.Text = "#1 Clear Point"
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.lblUnit4)
        Me.TabPage7.Controls.Add(Me.lblUnit3)
        Me.TabPage7.Controls.Add(Me.txtAlarmStatus4)
        Me.TabPage7.Controls.Add(Me.Label116)
        Me.TabPage7.Controls.Add(Me.txtAlarmStatus3)
        Me.TabPage7.Controls.Add(Me.Label115)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.Label47)
        Me.TabPage7.Controls.Add(Me.Label48)
        Me.TabPage7.Controls.Add(Me.txtClearPoint3)
        Me.TabPage7.Controls.Add(Me.txtClearPoint4)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.cbxAction3)
        Me.TabPage7.Controls.Add(Me.txtHoldValue3)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.txtSetPoint3)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.txtHoldValue4)
        Me.TabPage7.Controls.Add(Me.cbxAction4)
        Me.TabPage7.Controls.Add(Me.cbxSourceID3)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.cbxSourceID4)
        Me.TabPage7.Controls.Add(Me.txtActionDelay4)
        Me.TabPage7.Controls.Add(Me.txtSetPoint4)
        Me.TabPage7.Controls.Add(Me.txtActionDelay3)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.Label56)
        Me.TabPage7.Controls.Add(Me.cbxMSG4)
        Me.TabPage7.Controls.Add(Me.cbxMSG3)
        Me.TabPage7.Controls.Add(Me.Label57)
        Me.TabPage7.Controls.Add(Me.Label58)
        Me.TabPage7.Location = New System.Drawing.Point(4, 32)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Size = New System.Drawing.Size(894, 573)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Alm#3-#4"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.lblUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit4.Location = New System.Drawing.Point(411, 431)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit4.TabIndex = 347
        Me.lblUnit4.Text = " "
        Me.lblUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit3.Location = New System.Drawing.Point(411, 142)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit3.TabIndex = 346
        Me.lblUnit3.Text = " "
        Me.txtAlarmStatus4.Location = New System.Drawing.Point(309, 532)
        Me.txtAlarmStatus4.Name = "txtAlarmStatus4"
        Me.txtAlarmStatus4.ReadOnly = True
        Me.txtAlarmStatus4.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus4.TabIndex = 15
        Me.txtAlarmStatus4.Text = "0"
        Me.txtAlarmStatus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(14, 538)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(195, 34)
        Me.Label116.TabIndex = 311
        Me.Label116.Text = "#4 Alarm Status"
        Me.txtAlarmStatus3.Location = New System.Drawing.Point(308, 243)
        Me.txtAlarmStatus3.Name = "txtAlarmStatus3"
        Me.txtAlarmStatus3.ReadOnly = True
        Me.txtAlarmStatus3.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus3.TabIndex = 7
        Me.txtAlarmStatus3.Text = "0"
        Me.txtAlarmStatus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(12, 249)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(195, 34)
        Me.Label115.TabIndex = 309
        Me.Label115.Text = "#3 Alarm Status"
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(14, 506)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(195, 34)
        Me.Label44.TabIndex = 307
        Me.Label44.Text = "#4 Clear Point"
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(10, 143)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(195, 34)
        Me.Label45.TabIndex = 297
        Me.Label45.Text = "#3 Set Point"
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(12, 317)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(134, 35)
        Me.Label46.TabIndex = 307
        Me.Label46.Text = "#4 Action"
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(12, 215)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(195, 34)
        Me.Label47.TabIndex = 301
        Me.Label47.Text = "#3 Clear Point"
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(9, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(135, 34)
        Me.Label48.TabIndex = 293
        Me.Label48.Text = "#3 Source ID"
        Me.txtClearPoint3.Location = New System.Drawing.Point(309, 209)
        Me.txtClearPoint3.Name = "txtClearPoint3"
        Me.txtClearPoint3.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint3.TabIndex = 6
        Me.txtClearPoint3.Text = "0"
        Me.txtClearPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClearPoint4.Location = New System.Drawing.Point(310, 500)
        Me.txtClearPoint4.Name = "txtClearPoint4"
        Me.txtClearPoint4.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint4.TabIndex = 14
        Me.txtClearPoint4.Text = "0"
        Me.txtClearPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(12, 182)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(291, 34)
        Me.Label49.TabIndex = 299
        Me.Label49.Text = "#3 Current Output EU Hold Value "
        Me.cbxAction3.ItemHeight = 20
        Me.cbxAction3.Items.AddRange(New Object() {"Do nothing", _
            "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", _
            "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", _
            "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", _
            "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", _
            "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", _
            "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", _
            "Stop Custom Message on display"})
        Me.cbxAction3.Location = New System.Drawing.Point(308, 43)
        Me.cbxAction3.Name = "cbxAction3"
        Me.cbxAction3.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction3.TabIndex = 1
        Me.cbxAction3.Text = "Do nothing"
        Me.txtHoldValue3.Location = New System.Drawing.Point(309, 175)
        Me.txtHoldValue3.Name = "txtHoldValue3"
        Me.txtHoldValue3.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue3.TabIndex = 5
        Me.txtHoldValue3.Text = "0"
        Me.txtHoldValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(14, 466)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(290, 34)
        Me.Label50.TabIndex = 305
        Me.Label50.Text = "#4 Current Output EU Hold Value "
        Me.txtSetPoint3.Location = New System.Drawing.Point(309, 142)
        Me.txtSetPoint3.Name = "txtSetPoint3"
        Me.txtSetPoint3.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint3.TabIndex = 4
        Me.txtSetPoint3.Text = "0"
        Me.txtSetPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(10, 283)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(135, 34)
        Me.Label51.TabIndex = 301
        Me.Label51.Text = "#4 Source ID"
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(10, 38)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(134, 35)
        Me.Label52.TabIndex = 299
        Me.Label52.Text = "#3 Action"
        Me.txtHoldValue4.Location = New System.Drawing.Point(310, 460)
        Me.txtHoldValue4.Name = "txtHoldValue4"
        Me.txtHoldValue4.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue4.TabIndex = 13
        Me.txtHoldValue4.Text = "0"
        Me.txtHoldValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cbxAction4.ItemHeight = 20
        Me.cbxAction4.Items.AddRange(New Object() {"Do nothing", _
            "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", _
            "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", _
            "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", _
            "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", _
            "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", _
            "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", _
            "Stop Custom Message on display"})
        Me.cbxAction4.Location = New System.Drawing.Point(309, 322)
        Me.cbxAction4.Name = "cbxAction4"
        Me.cbxAction4.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction4.TabIndex = 9
        Me.cbxAction4.Text = "Do nothing"
        Me.cbxSourceID3.ItemHeight = 20
        Me.cbxSourceID3.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID3.Location = New System.Drawing.Point(308, 5)
        Me.cbxSourceID3.Name = "cbxSourceID3"
        Me.cbxSourceID3.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID3.TabIndex = 0
        Me.cbxSourceID3.Text = "None"
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(14, 425)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(195, 34)
        Me.Label53.TabIndex = 303
        Me.Label53.Text = "#4 Set Point"
        Me.cbxSourceID4.ItemHeight = 20
        Me.cbxSourceID4.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID4.Location = New System.Drawing.Point(309, 283)
        Me.cbxSourceID4.Name = "cbxSourceID4"
        Me.cbxSourceID4.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID4.TabIndex = 8
        Me.cbxSourceID4.Text = "None"
        Me.txtActionDelay4.Location = New System.Drawing.Point(310, 357)
        Me.txtActionDelay4.Name = "txtActionDelay4"
        Me.txtActionDelay4.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay4.TabIndex = 10
        Me.txtActionDelay4.Text = "0"
        Me.txtActionDelay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint4.Location = New System.Drawing.Point(310, 426)
        Me.txtSetPoint4.Name = "txtSetPoint4"
        Me.txtSetPoint4.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint4.TabIndex = 12
        Me.txtSetPoint4.Text = "0"
        Me.txtSetPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay3.Location = New System.Drawing.Point(309, 78)
        Me.txtActionDelay3.Name = "txtActionDelay3"
        Me.txtActionDelay3.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay3.TabIndex = 2
        Me.txtActionDelay3.Text = "0"
        Me.txtActionDelay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(10, 108)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(196, 35)
        Me.Label54.TabIndex = 298
        Me.Label54.Text = "#3 MSG Number"
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(12, 386)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(213, 35)
        Me.Label56.TabIndex = 306
        Me.Label56.Text = "#4 MSG Number"
        Me.cbxMSG4.ItemHeight = 20
        Me.cbxMSG4.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG4.Location = New System.Drawing.Point(310, 388)
        Me.cbxMSG4.Name = "cbxMSG4"
        Me.cbxMSG4.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG4.TabIndex = 11
        Me.cbxMSG4.Text = "None"
        Me.cbxMSG3.ItemHeight = 20
        Me.cbxMSG3.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG3.Location = New System.Drawing.Point(309, 109)
        Me.cbxMSG3.Name = "cbxMSG3"
        Me.cbxMSG3.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG3.TabIndex = 3
        Me.cbxMSG3.Text = "None"
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(10, 74)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(195, 34)
        Me.Label57.TabIndex = 295
        Me.Label57.Text = "#3 Action Delay(Sec)"
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(12, 352)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(195, 34)
        Me.Label58.TabIndex = 303
        Me.Label58.Text = "#4 Action Delay(Sec)"
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.lblUnit6)
        Me.TabPage8.Controls.Add(Me.lblUnit5)
        Me.TabPage8.Controls.Add(Me.txtAlarmStatus6)
        Me.TabPage8.Controls.Add(Me.Label118)
        Me.TabPage8.Controls.Add(Me.txtAlarmStatus5)
        Me.TabPage8.Controls.Add(Me.Label117)
        Me.TabPage8.Controls.Add(Me.Label59)
        Me.TabPage8.Controls.Add(Me.Label60)
        Me.TabPage8.Controls.Add(Me.Label61)
        Me.TabPage8.Controls.Add(Me.Label62)
        Me.TabPage8.Controls.Add(Me.Label63)
        Me.TabPage8.Controls.Add(Me.txtClearPoint5)
        Me.TabPage8.Controls.Add(Me.txtClearPoint6)
        Me.TabPage8.Controls.Add(Me.Label66)
        Me.TabPage8.Controls.Add(Me.cbxAction5)
        Me.TabPage8.Controls.Add(Me.txtHoldValue5)
        Me.TabPage8.Controls.Add(Me.Label67)
        Me.TabPage8.Controls.Add(Me.txtSetPoint5)
        Me.TabPage8.Controls.Add(Me.Label68)
        Me.TabPage8.Controls.Add(Me.Label69)
        Me.TabPage8.Controls.Add(Me.txtHoldValue6)
        Me.TabPage8.Controls.Add(Me.cbxAction6)
        Me.TabPage8.Controls.Add(Me.cbxSourceID5)
        Me.TabPage8.Controls.Add(Me.Label70)
        Me.TabPage8.Controls.Add(Me.cbxSourceID6)
        Me.TabPage8.Controls.Add(Me.txtActionDelay6)
        Me.TabPage8.Controls.Add(Me.txtSetPoint6)
        Me.TabPage8.Controls.Add(Me.txtActionDelay5)
        Me.TabPage8.Controls.Add(Me.Label71)
        Me.TabPage8.Controls.Add(Me.Label72)
        Me.TabPage8.Controls.Add(Me.cbxMSG6)
        Me.TabPage8.Controls.Add(Me.cbxMSG5)
        Me.TabPage8.Controls.Add(Me.Label73)
        Me.TabPage8.Controls.Add(Me.Label74)
        Me.TabPage8.Location = New System.Drawing.Point(4, 32)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(894, 573)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Alm#5-#6"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.lblUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit6.Location = New System.Drawing.Point(412, 429)
        Me.lblUnit6.Name = "lblUnit6"
        Me.lblUnit6.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit6.TabIndex = 369
        Me.lblUnit6.Text = " "
        Me.lblUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit5.Location = New System.Drawing.Point(408, 149)
        Me.lblUnit5.Name = "lblUnit5"
        Me.lblUnit5.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit5.TabIndex = 368
        Me.lblUnit5.Text = " "
        Me.txtAlarmStatus6.Location = New System.Drawing.Point(308, 534)
        Me.txtAlarmStatus6.Name = "txtAlarmStatus6"
        Me.txtAlarmStatus6.ReadOnly = True
        Me.txtAlarmStatus6.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus6.TabIndex = 15
        Me.txtAlarmStatus6.Text = "0"
        Me.txtAlarmStatus6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(15, 538)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(195, 34)
        Me.Label118.TabIndex = 367
        Me.Label118.Text = "#6 Alarm Status"
        Me.txtAlarmStatus5.Location = New System.Drawing.Point(306, 251)
        Me.txtAlarmStatus5.Name = "txtAlarmStatus5"
        Me.txtAlarmStatus5.ReadOnly = True
        Me.txtAlarmStatus5.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus5.TabIndex = 7
        Me.txtAlarmStatus5.Text = "0"
        Me.txtAlarmStatus5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(14, 255)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(195, 34)
        Me.Label117.TabIndex = 365
        Me.Label117.Text = "#5 Alarm Status"
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(15, 494)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(195, 34)
        Me.Label59.TabIndex = 362
        Me.Label59.Text = "#6 Clear Point"
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(10, 149)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(195, 34)
        Me.Label60.TabIndex = 342
        Me.Label60.Text = "#5 Set Point"
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(14, 322)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(134, 35)
        Me.Label61.TabIndex = 363
        Me.Label61.Text = "#6 Action"
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(12, 222)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(195, 34)
        Me.Label62.TabIndex = 350
        Me.Label62.Text = "#5 Clear Point"
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(12, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 34)
        Me.Label63.TabIndex = 337
        Me.Label63.Text = "#5 Source ID"
        Me.txtClearPoint5.Location = New System.Drawing.Point(306, 217)
        Me.txtClearPoint5.Name = "txtClearPoint5"
        Me.txtClearPoint5.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint5.TabIndex = 6
        Me.txtClearPoint5.Text = "0"
        Me.txtClearPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClearPoint6.Location = New System.Drawing.Point(309, 497)
        Me.txtClearPoint6.Name = "txtClearPoint6"
        Me.txtClearPoint6.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint6.TabIndex = 14
        Me.txtClearPoint6.Text = "0"
        Me.txtClearPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(12, 188)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(288, 34)
        Me.Label66.TabIndex = 346
        Me.Label66.Text = "#5 Current Output EU Hold Value "
        Me.cbxAction5.ItemHeight = 20
        Me.cbxAction5.Items.AddRange(New Object() {"Do nothing", _
            "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", _
            "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", _
            "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", _
            "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", _
            "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", _
            "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", _
            "Stop Custom Message on display"})
        Me.cbxAction5.Location = New System.Drawing.Point(308, 48)
        Me.cbxAction5.Name = "cbxAction5"
        Me.cbxAction5.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction5.TabIndex = 1
        Me.cbxAction5.Text = "Do nothing"
        Me.txtHoldValue5.Location = New System.Drawing.Point(306, 183)
        Me.txtHoldValue5.Name = "txtHoldValue5"
        Me.txtHoldValue5.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue5.TabIndex = 5
        Me.txtHoldValue5.Text = "0"
        Me.txtHoldValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(16, 460)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(288, 34)
        Me.Label67.TabIndex = 359
        Me.Label67.Text = "#6 Current Output EU Hold Value "
        Me.txtSetPoint5.Location = New System.Drawing.Point(306, 149)
        Me.txtSetPoint5.Name = "txtSetPoint5"
        Me.txtSetPoint5.Size = New System.Drawing.Size(94, 26)
    End Sub
End Class
