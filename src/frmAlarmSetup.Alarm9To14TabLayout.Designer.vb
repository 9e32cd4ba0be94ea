Partial Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Label58.Location = New System.Drawing.Point(4, 143)
        Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(130, 22)
        Label58.TabIndex = 3082
        Label58.Text = "#9 Clear Point"
        Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label59.Location = New System.Drawing.Point(3, 9)
        Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(90, 22)
        Label59.TabIndex = 3069
        Label59.Text = "#9 Source ID"
        txtClearPoint9.Location = New System.Drawing.Point(189, 140)
        txtClearPoint9.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint9.Name = "txtClearPoint9"
        txtClearPoint9.Size = New System.Drawing.Size(64, 20)
        txtClearPoint9.TabIndex = 6
        txtClearPoint9.Text = "0"
        txtClearPoint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtClearPoint10.Location = New System.Drawing.Point(188, 325)
        txtClearPoint10.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint10.Name = "txtClearPoint10"
        txtClearPoint10.Size = New System.Drawing.Size(64, 20)
        txtClearPoint10.TabIndex = 14
        txtClearPoint10.Text = "0"
        txtClearPoint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label60.Location = New System.Drawing.Point(4, 121)
        Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(181, 22)
        Label60.TabIndex = 3078
        Label60.Text = "#9 Current Output Hold Value "
        cbxAction9.ItemHeight = 13
        cbxAction9.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction9.Location = New System.Drawing.Point(190, 35)
        cbxAction9.Margin = New System.Windows.Forms.Padding(2)
        cbxAction9.Name = "cbxAction9"
        cbxAction9.Size = New System.Drawing.Size(234, 21)
        cbxAction9.TabIndex = 1
        cbxAction9.Text = "Do nothing"
        txtHoldValue9.Location = New System.Drawing.Point(189, 118)
        txtHoldValue9.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue9.Name = "txtHoldValue9"
        txtHoldValue9.Size = New System.Drawing.Size(64, 20)
        txtHoldValue9.TabIndex = 5
        txtHoldValue9.Text = "0"
        txtHoldValue9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label61.Location = New System.Drawing.Point(2, 301)
        Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(181, 22)
        Label61.TabIndex = 3091
        Label61.Text = "#10 Current Output Hold Value "
        txtSetPoint9.Location = New System.Drawing.Point(189, 99)
        txtSetPoint9.Margin = New System.Windows.Forms.Padding(2)
        txtSetPoint9.Name = "txtSetPoint9"
        txtSetPoint9.Size = New System.Drawing.Size(64, 20)
        txtSetPoint9.TabIndex = 4
        txtSetPoint9.Text = "0"
        txtSetPoint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label62.Location = New System.Drawing.Point(2, 187)
        Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(90, 22)
        Label62.TabIndex = 3083
        Label62.Text = "#10 Source ID"
        Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label63.Location = New System.Drawing.Point(4, 31)
        Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(89, 23)
        Label63.TabIndex = 3079
        Label63.Text = "#9 Action"
        txtHoldValue10.Location = New System.Drawing.Point(188, 303)
        txtHoldValue10.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue10.Name = "txtHoldValue10"
        txtHoldValue10.Size = New System.Drawing.Size(64, 20)
        txtHoldValue10.TabIndex = 13
        txtHoldValue10.Text = "0"
        txtHoldValue10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        cbxAction10.ItemHeight = 13
        cbxAction10.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction10.Location = New System.Drawing.Point(188, 213)
        cbxAction10.Margin = New System.Windows.Forms.Padding(2)
        cbxAction10.Name = "cbxAction10"
        cbxAction10.Size = New System.Drawing.Size(233, 21)
        cbxAction10.TabIndex = 9
        cbxAction10.Text = "Do nothing"
        cbxSourceID9.ItemHeight = 13
        cbxSourceID9.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        cbxSourceID9.Location = New System.Drawing.Point(189, 10)
        cbxSourceID9.Margin = New System.Windows.Forms.Padding(2)
        cbxSourceID9.Name = "cbxSourceID9"
        cbxSourceID9.Size = New System.Drawing.Size(111, 21)
        cbxSourceID9.TabIndex = 0
        cbxSourceID9.Text = "Main Board"
        Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label66.Location = New System.Drawing.Point(3, 279)
        Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(130, 22)
        Label66.TabIndex = 3087
        Label66.Text = "#10 Set Point"
        cbxSourceID10.ItemHeight = 13
        cbxSourceID10.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        cbxSourceID10.Location = New System.Drawing.Point(188, 188)
        cbxSourceID10.Margin = New System.Windows.Forms.Padding(2)
        cbxSourceID10.Name = "cbxSourceID10"
        cbxSourceID10.Size = New System.Drawing.Size(111, 21)
        cbxSourceID10.TabIndex = 8
        cbxSourceID10.Text = "Main Board"
        txtActionDelay10.Location = New System.Drawing.Point(189, 236)
        txtActionDelay10.Margin = New System.Windows.Forms.Padding(2)
        txtActionDelay10.Name = "txtActionDelay10"
        txtActionDelay10.Size = New System.Drawing.Size(64, 20)
        txtActionDelay10.TabIndex = 10
        txtActionDelay10.Text = "0"
        txtActionDelay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtSetPoint10.Location = New System.Drawing.Point(188, 281)
        txtSetPoint10.Margin = New System.Windows.Forms.Padding(2)
        txtSetPoint10.Name = "txtSetPoint10"
        txtSetPoint10.Size = New System.Drawing.Size(64, 20)
        txtSetPoint10.TabIndex = 12
        txtSetPoint10.Text = "0"
        txtSetPoint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtActionDelay9.Location = New System.Drawing.Point(189, 58)
        txtActionDelay9.Margin = New System.Windows.Forms.Padding(2)
        txtActionDelay9.Name = "txtActionDelay9"
        txtActionDelay9.Size = New System.Drawing.Size(64, 20)
        txtActionDelay9.TabIndex = 2
        txtActionDelay9.Text = "0"
        txtActionDelay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label67.Location = New System.Drawing.Point(4, 76)
        Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(129, 23)
        Label67.TabIndex = 3077
        Label67.Text = "#9 MSG Number"
        Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label68.Location = New System.Drawing.Point(2, 256)
        Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(131, 23)
        Label68.TabIndex = 3093
        Label68.Text = "#10 MSG Number"
        cbxMSG10.ItemHeight = 13
        cbxMSG10.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        cbxMSG10.Location = New System.Drawing.Point(188, 258)
        cbxMSG10.Margin = New System.Windows.Forms.Padding(2)
        cbxMSG10.Name = "cbxMSG10"
        cbxMSG10.Size = New System.Drawing.Size(64, 21)
        cbxMSG10.TabIndex = 11
        cbxMSG10.Text = "None"
        cbxMSG9.ItemHeight = 13
        cbxMSG9.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        cbxMSG9.Location = New System.Drawing.Point(190, 78)
        cbxMSG9.Margin = New System.Windows.Forms.Padding(2)
        cbxMSG9.Name = "cbxMSG9"
        cbxMSG9.Size = New System.Drawing.Size(64, 21)
        cbxMSG9.TabIndex = 3
        cbxMSG9.Text = "None"
        Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label69.Location = New System.Drawing.Point(3, 54)
        Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(130, 22)
        Label69.TabIndex = 3071
        Label69.Text = "#9 Action Delay(Sec)"
        Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label70.Location = New System.Drawing.Point(3, 232)
        Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(130, 22)
        Label70.TabIndex = 3086
        Label70.Text = "#10 Action Delay(Sec)"
        TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabPage6.Controls.Add(Me.txtAlarmStatus12)
        TabPage6.Controls.Add(Me.Label124)
        TabPage6.Controls.Add(Me.txtAlarmStatus11)
        TabPage6.Controls.Add(Me.Label123)
        TabPage6.Controls.Add(Me.Label71)
        TabPage6.Controls.Add(Me.Label72)
        TabPage6.Controls.Add(Me.Label73)
        TabPage6.Controls.Add(Me.Label74)
        TabPage6.Controls.Add(Me.Label75)
        TabPage6.Controls.Add(Me.txtClearPoint11)
        TabPage6.Controls.Add(Me.txtClearPoint12)
        TabPage6.Controls.Add(Me.Label76)
        TabPage6.Controls.Add(Me.cbxAction11)
        TabPage6.Controls.Add(Me.txtHoldValue11)
        TabPage6.Controls.Add(Me.Label77)
        TabPage6.Controls.Add(Me.txtSetPoint11)
        TabPage6.Controls.Add(Me.Label78)
        TabPage6.Controls.Add(Me.Label79)
        TabPage6.Controls.Add(Me.txtHoldValue12)
        TabPage6.Controls.Add(Me.cbxAction12)
        TabPage6.Controls.Add(Me.cbxSourceID11)
        TabPage6.Controls.Add(Me.Label80)
        TabPage6.Controls.Add(Me.cbxSourceID12)
        TabPage6.Controls.Add(Me.txtActionDelay12)
        TabPage6.Controls.Add(Me.txtSetPoint12)
        TabPage6.Controls.Add(Me.txtActionDelay11)
        TabPage6.Controls.Add(Me.Label81)
        TabPage6.Controls.Add(Me.Label82)
        TabPage6.Controls.Add(Me.cbxMSG12)
        TabPage6.Controls.Add(Me.cbxMSG11)
        TabPage6.Controls.Add(Me.Label83)
        TabPage6.Controls.Add(Me.Label84)
        TabPage6.Location = New System.Drawing.Point(4, 25)
        TabPage6.Name = "TabPage6"
        TabPage6.Size = New System.Drawing.Size(430, 367)
        TabPage6.TabIndex = 5
        TabPage6.Text = "Arm#11-#12"
        TabPage6.UseVisualStyleBackColor = True
        txtAlarmStatus12.Location = New System.Drawing.Point(188, 343)
        txtAlarmStatus12.Margin = New System.Windows.Forms.Padding(2)
        txtAlarmStatus12.Name = "txtAlarmStatus12"
        txtAlarmStatus12.ReadOnly = True
        txtAlarmStatus12.Size = New System.Drawing.Size(64, 20)
        txtAlarmStatus12.TabIndex = 15
        txtAlarmStatus12.Text = "0"
        txtAlarmStatus12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label124.Location = New System.Drawing.Point(4, 346)
        Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(130, 22)
        Label124.TabIndex = 3099
        Label124.Text = "#12 Alarm Status"
        txtAlarmStatus11.Location = New System.Drawing.Point(188, 167)
        txtAlarmStatus11.Margin = New System.Windows.Forms.Padding(2)
        txtAlarmStatus11.Name = "txtAlarmStatus11"
        txtAlarmStatus11.ReadOnly = True
        txtAlarmStatus11.Size = New System.Drawing.Size(64, 20)
        txtAlarmStatus11.TabIndex = 7
        txtAlarmStatus11.Text = "0"
        txtAlarmStatus11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label123.Location = New System.Drawing.Point(2, 170)
        Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(130, 22)
        Label123.TabIndex = 3097
        Label123.Text = "#11 Alarm Status"
        Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label71.Location = New System.Drawing.Point(4, 326)
        Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(130, 22)
        Label71.TabIndex = 3094
        Label71.Text = "#12 Clear Point"
        Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label72.Location = New System.Drawing.Point(3, 99)
        Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(130, 22)
        Label72.TabIndex = 3074
        Label72.Text = "#11 Set Point"
        Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label73.Location = New System.Drawing.Point(3, 213)
        Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(89, 23)
        Label73.TabIndex = 3095
        Label73.Text = "#12 Action"
        Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label74.Location = New System.Drawing.Point(4, 146)
        Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(130, 22)
        Label74.TabIndex = 3082
        Label74.Text = "#11 Clear Point"
        Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label75.Location = New System.Drawing.Point(3, 9)
        Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(90, 22)
        Label75.TabIndex = 3069
        Label75.Text = "#11 Source ID"
        txtClearPoint11.Location = New System.Drawing.Point(189, 143)
        txtClearPoint11.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint11.Name = "txtClearPoint11"
        txtClearPoint11.Size = New System.Drawing.Size(64, 20)
        txtClearPoint11.TabIndex = 6
        txtClearPoint11.Text = "0"
        txtClearPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtClearPoint12.Location = New System.Drawing.Point(189, 323)
        txtClearPoint12.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint12.Name = "txtClearPoint12"
        txtClearPoint12.Size = New System.Drawing.Size(64, 20)
        txtClearPoint12.TabIndex = 14
        txtClearPoint12.Text = "0"
        txtClearPoint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label76.Location = New System.Drawing.Point(4, 124)
        Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(181, 22)
        Label76.TabIndex = 3078
        Label76.Text = "#11 Current Output Hold Value "
        cbxAction11.ItemHeight = 13
        cbxAction11.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction11.Location = New System.Drawing.Point(188, 33)
        cbxAction11.Margin = New System.Windows.Forms.Padding(2)
        cbxAction11.Name = "cbxAction11"
        cbxAction11.Size = New System.Drawing.Size(234, 21)
        cbxAction11.TabIndex = 1
        cbxAction11.Text = "Do nothing"
        txtHoldValue11.Location = New System.Drawing.Point(189, 121)
        txtHoldValue11.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue11.Name = "txtHoldValue11"
        txtHoldValue11.Size = New System.Drawing.Size(64, 20)
        txtHoldValue11.TabIndex = 5
        txtHoldValue11.Text = "0"
        txtHoldValue11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label77.Location = New System.Drawing.Point(4, 304)
        Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(181, 22)
        Label77.TabIndex = 3091
        Label77.Text = "#12 Current Output Hold Value "
        txtSetPoint11.Location = New System.Drawing.Point(189, 99)
        txtSetPoint11.Margin = New System.Windows.Forms.Padding(2)
        txtSetPoint11.Name = "txtSetPoint11"
        txtSetPoint11.Size = New System.Drawing.Size(64, 20)
        txtSetPoint11.TabIndex = 4
        txtSetPoint11.Text = "0"
        txtSetPoint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label78.Location = New System.Drawing.Point(4, 192)
        Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(90, 22)
        Label78.TabIndex = 3083
        Label78.Text = "#12 Source ID"
        Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label79.Location = New System.Drawing.Point(3, 31)
        Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(89, 23)
        Label79.TabIndex = 3079
        Label79.Text = "#11 Action"
        txtHoldValue12.Location = New System.Drawing.Point(189, 301)
        txtHoldValue12.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue12.Name = "txtHoldValue12"
        txtHoldValue12.Size = New System.Drawing.Size(64, 20)
        txtHoldValue12.TabIndex = 13
        txtHoldValue12.Text = "0"
        txtHoldValue12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        cbxAction12.ItemHeight = 13
        cbxAction12.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction12.Location = New System.Drawing.Point(189, 213)
        cbxAction12.Margin = New System.Windows.Forms.Padding(2)
        cbxAction12.Name = "cbxAction12"
        cbxAction12.Size = New System.Drawing.Size(233, 21)
        cbxAction12.TabIndex = 9
        cbxAction12.Text = "Do nothing"
        cbxSourceID11.ItemHeight = 13
        cbxSourceID11.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        cbxSourceID11.Location = New System.Drawing.Point(189, 10)
        cbxSourceID11.Margin = New System.Windows.Forms.Padding(2)
        cbxSourceID11.Name = "cbxSourceID11"
        cbxSourceID11.Size = New System.Drawing.Size(111, 21)
        cbxSourceID11.TabIndex = 0
        cbxSourceID11.Text = "Main Board"
        Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label80.Location = New System.Drawing.Point(4, 279)
        Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(130, 22)
        Label80.TabIndex = 3087
        Label80.Text = "#12 Set Point"
        cbxSourceID12.ItemHeight = 13
        cbxSourceID12.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        cbxSourceID12.Location = New System.Drawing.Point(189, 188)
        cbxSourceID12.Margin = New System.Windows.Forms.Padding(2)
        cbxSourceID12.Name = "cbxSourceID12"
        cbxSourceID12.Size = New System.Drawing.Size(111, 21)
        cbxSourceID12.TabIndex = 8
        cbxSourceID12.Text = "Main Board"
        txtActionDelay12.Location = New System.Drawing.Point(189, 234)
        txtActionDelay12.Margin = New System.Windows.Forms.Padding(2)
        txtActionDelay12.Name = "txtActionDelay12"
        txtActionDelay12.Size = New System.Drawing.Size(64, 20)
        txtActionDelay12.TabIndex = 10
        txtActionDelay12.Text = "0"
        txtActionDelay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtSetPoint12.Location = New System.Drawing.Point(189, 279)
        txtSetPoint12.Margin = New System.Windows.Forms.Padding(2)
        txtSetPoint12.Name = "txtSetPoint12"
        txtSetPoint12.Size = New System.Drawing.Size(64, 20)
        txtSetPoint12.TabIndex = 12
        txtSetPoint12.Text = "0"
        txtSetPoint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtActionDelay11.Location = New System.Drawing.Point(190, 58)
        txtActionDelay11.Margin = New System.Windows.Forms.Padding(2)
        txtActionDelay11.Name = "txtActionDelay11"
        txtActionDelay11.Size = New System.Drawing.Size(64, 20)
        txtActionDelay11.TabIndex = 2
        txtActionDelay11.Text = "0"
        txtActionDelay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label81.Location = New System.Drawing.Point(4, 76)
        Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(152, 23)
        Label81.TabIndex = 3077
        Label81.Text = "#11 MSG Number"
        Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label82.Location = New System.Drawing.Point(2, 256)
        Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(151, 23)
        Label82.TabIndex = 3093
        Label82.Text = "#12 MSG Number"
        cbxMSG12.ItemHeight = 13
        cbxMSG12.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        cbxMSG12.Location = New System.Drawing.Point(189, 256)
        cbxMSG12.Margin = New System.Windows.Forms.Padding(2)
        cbxMSG12.Name = "cbxMSG12"
        cbxMSG12.Size = New System.Drawing.Size(64, 21)
        cbxMSG12.TabIndex = 11
        cbxMSG12.Text = "None"
        cbxMSG11.ItemHeight = 13
        cbxMSG11.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        cbxMSG11.Location = New System.Drawing.Point(190, 78)
        cbxMSG11.Margin = New System.Windows.Forms.Padding(2)
        cbxMSG11.Name = "cbxMSG11"
        cbxMSG11.Size = New System.Drawing.Size(64, 21)
        cbxMSG11.TabIndex = 3
        cbxMSG11.Text = "None"
        Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label83.Location = New System.Drawing.Point(4, 54)
        Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(130, 22)
        Label83.TabIndex = 3071
        Label83.Text = "#11 Action Delay(Sec)"
        Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label84.Location = New System.Drawing.Point(2, 236)
        Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(130, 22)
        Label84.TabIndex = 3086
        Label84.Text = "#12 Action Delay(Sec)"
        TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabPage7.Controls.Add(Me.txtAlarmStatus14)
        TabPage7.Controls.Add(Me.Label126)
        TabPage7.Controls.Add(Me.txtAlarmStatus13)
        TabPage7.Controls.Add(Me.Label125)
        TabPage7.Controls.Add(Me.Label85)
        TabPage7.Controls.Add(Me.Label86)
        TabPage7.Controls.Add(Me.Label87)
        TabPage7.Controls.Add(Me.Label88)
        TabPage7.Controls.Add(Me.Label89)
        TabPage7.Controls.Add(Me.txtClearPoint13)
        TabPage7.Controls.Add(Me.txtClearPoint14)
        TabPage7.Controls.Add(Me.Label90)
        TabPage7.Controls.Add(Me.cbxAction13)
        TabPage7.Controls.Add(Me.txtHoldValue13)
        TabPage7.Controls.Add(Me.Label91)
        TabPage7.Controls.Add(Me.txtSetPoint13)
        TabPage7.Controls.Add(Me.Label92)
        TabPage7.Controls.Add(Me.Label93)
        TabPage7.Controls.Add(Me.txtHoldValue14)
        TabPage7.Controls.Add(Me.cbxAction14)
        TabPage7.Controls.Add(Me.cbxSourceID13)
        TabPage7.Controls.Add(Me.Label94)
        TabPage7.Controls.Add(Me.cbxSourceID14)
        TabPage7.Controls.Add(Me.txtActionDelay14)
        TabPage7.Controls.Add(Me.txtSetPoint14)
        TabPage7.Controls.Add(Me.txtActionDelay13)
        TabPage7.Controls.Add(Me.Label95)
        TabPage7.Controls.Add(Me.Label96)
        TabPage7.Controls.Add(Me.cbxMSG14)
        TabPage7.Controls.Add(Me.cbxMSG13)
        TabPage7.Controls.Add(Me.Label97)
        TabPage7.Controls.Add(Me.Label98)
        TabPage7.Location = New System.Drawing.Point(4, 25)
        TabPage7.Name = "TabPage7"
        TabPage7.Size = New System.Drawing.Size(430, 367)
        TabPage7.TabIndex = 6
        TabPage7.Text = "Arm#13-#14"
        TabPage7.UseVisualStyleBackColor = True
        txtAlarmStatus14.Location = New System.Drawing.Point(187, 341)
        txtAlarmStatus14.Margin = New System.Windows.Forms.Padding(2)
        txtAlarmStatus14.Name = "txtAlarmStatus14"
        txtAlarmStatus14.ReadOnly = True
        txtAlarmStatus14.Size = New System.Drawing.Size(64, 20)
        txtAlarmStatus14.TabIndex = 15
        txtAlarmStatus14.Text = "0"
        txtAlarmStatus14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label126.Location = New System.Drawing.Point(3, 344)
        Label126.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(130, 22)
        Label126.TabIndex = 3099
        Label126.Text = "#14 Alarm Status"
        txtAlarmStatus13.Location = New System.Drawing.Point(187, 158)
        txtAlarmStatus13.Margin = New System.Windows.Forms.Padding(2)
        txtAlarmStatus13.Name = "txtAlarmStatus13"
        txtAlarmStatus13.ReadOnly = True
        txtAlarmStatus13.Size = New System.Drawing.Size(64, 20)
        txtAlarmStatus13.TabIndex = 7
        txtAlarmStatus13.Text = "0"
        txtAlarmStatus13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label125.Location = New System.Drawing.Point(4, 158)
        Label125.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(130, 22)
        Label125.TabIndex = 3097
        Label125.Text = "#13 Alarm Status"
        Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label85.Location = New System.Drawing.Point(3, 322)
        Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(130, 22)
        Label85.TabIndex = 3094
        Label85.Text = "#14 Clear Point"
        Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label86.Location = New System.Drawing.Point(2, 92)
        Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(130, 22)
        Label86.TabIndex = 3074
        Label86.Text = "#13 Set Point"
        Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label87.Location = New System.Drawing.Point(4, 202)
        Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(89, 23)
        Label87.TabIndex = 3095
        Label87.Text = "#14 Action"
        Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label88.Location = New System.Drawing.Point(3, 136)
        Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(130, 22)
        Label88.TabIndex = 3082
        Label88.Text = "#13 Clear Point"
        Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label89.Location = New System.Drawing.Point(1, 4)
        Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(90, 22)
        Label89.TabIndex = 3069
        Label89.Text = "#13 Source ID"
        txtClearPoint13.Location = New System.Drawing.Point(187, 137)
        txtClearPoint13.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint13.Name = "txtClearPoint13"
        txtClearPoint13.Size = New System.Drawing.Size(64, 20)
        txtClearPoint13.TabIndex = 6
        txtClearPoint13.Text = "0"
        txtClearPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtClearPoint14.Location = New System.Drawing.Point(188, 320)
        txtClearPoint14.Margin = New System.Windows.Forms.Padding(2)
        txtClearPoint14.Name = "txtClearPoint14"
        txtClearPoint14.Size = New System.Drawing.Size(64, 20)
        txtClearPoint14.TabIndex = 14
        txtClearPoint14.Text = "0"
        txtClearPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label90.Location = New System.Drawing.Point(2, 113)
        Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(181, 22)
        Label90.TabIndex = 3078
        Label90.Text = "#13 Current Output Hold Value "
        cbxAction13.ItemHeight = 13
        cbxAction13.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction13.Location = New System.Drawing.Point(190, 26)
        cbxAction13.Margin = New System.Windows.Forms.Padding(2)
        cbxAction13.Name = "cbxAction13"
        cbxAction13.Size = New System.Drawing.Size(234, 21)
        cbxAction13.TabIndex = 1
        cbxAction13.Text = "Do nothing"
        txtHoldValue13.Location = New System.Drawing.Point(187, 115)
        txtHoldValue13.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue13.Name = "txtHoldValue13"
        txtHoldValue13.Size = New System.Drawing.Size(64, 20)
        txtHoldValue13.TabIndex = 5
        txtHoldValue13.Text = "0"
        txtHoldValue13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label91.Location = New System.Drawing.Point(3, 296)
        Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(181, 22)
        Label91.TabIndex = 3091
        Label91.Text = "#14 Current Output Hold Value "
        txtSetPoint13.Location = New System.Drawing.Point(188, 93)
        txtSetPoint13.Margin = New System.Windows.Forms.Padding(2)
        txtSetPoint13.Name = "txtSetPoint13"
        txtSetPoint13.Size = New System.Drawing.Size(64, 20)
        txtSetPoint13.TabIndex = 4
        txtSetPoint13.Text = "0"
        txtSetPoint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label92.Location = New System.Drawing.Point(3, 180)
        Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(90, 22)
        Label92.TabIndex = 3083
        Label92.Text = "#14 Source ID"
        Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label93.Location = New System.Drawing.Point(2, 24)
        Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(89, 23)
        Label93.TabIndex = 3079
        Label93.Text = "#13 Action"
        txtHoldValue14.Location = New System.Drawing.Point(188, 298)
        txtHoldValue14.Margin = New System.Windows.Forms.Padding(2)
        txtHoldValue14.Name = "txtHoldValue14"
        txtHoldValue14.Size = New System.Drawing.Size(64, 20)
        txtHoldValue14.TabIndex = 13
        txtHoldValue14.Text = "0"
        txtHoldValue14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        cbxAction14.ItemHeight = 13
        cbxAction14.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        cbxAction14.Location = New System.Drawing.Point(189, 206)
        cbxAction14.Margin = New System.Windows.Forms.Padding(2)
        cbxAction14.Name = "cbxAction14"
        cbxAction14.Size = New System.Drawing.Size(233, 21)
        cbxAction14.TabIndex = 9
        cbxAction14.Text = "Do nothing"
        cbxSourceID13.ItemHeight = 13
        cbxSourceID13.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        cbxSourceID13.Location = New System.Drawing.Point(189, 1)
        cbxSourceID13.Margin = New System.Windows.Forms.Padding(2)
        cbxSourceID13.Name = "cbxSourceID13"
        cbxSourceID13.Size = New System.Drawing.Size(111, 21)
        cbxSourceID13.TabIndex = 0
        cbxSourceID13.Text = "Main Board"
        Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label94.Location = New System.Drawing.Point(3, 274)
        Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(130, 22)
        Label94.TabIndex = 3087
        Label94.Text = "#14 Set Point"
        cbxSourceID14.ItemHeight = 13
    End Sub

End Class
