Partial Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlarmSetup))
        Me.cbxSourceID14.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID14.Location = New System.Drawing.Point(187, 182)
        Me.cbxSourceID14.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID14.Name = "cbxSourceID14"
        Me.cbxSourceID14.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID14.TabIndex = 8
        Me.cbxSourceID14.Text = "Main Board"
        Me.txtActionDelay14.Location = New System.Drawing.Point(188, 229)
        Me.txtActionDelay14.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay14.Name = "txtActionDelay14"
        Me.txtActionDelay14.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay14.TabIndex = 10
        Me.txtActionDelay14.Text = "0"
        Me.txtActionDelay14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint14.Location = New System.Drawing.Point(188, 276)
        Me.txtSetPoint14.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint14.Name = "txtSetPoint14"
        Me.txtSetPoint14.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint14.TabIndex = 12
        Me.txtSetPoint14.Text = "0"
        Me.txtSetPoint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay13.Location = New System.Drawing.Point(189, 51)
        Me.txtActionDelay13.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay13.Name = "txtActionDelay13"
        Me.txtActionDelay13.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay13.TabIndex = 2
        Me.txtActionDelay13.Text = "0"
        Me.txtActionDelay13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(2, 69)
        Me.Label95.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(150, 23)
        Me.Label95.TabIndex = 3077
        Me.Label95.Text = "#13 MSG Number"
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(2, 251)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(149, 23)
        Me.Label96.TabIndex = 3093
        Me.Label96.Text = "#14 MSG Number"
        Me.cbxMSG14.ItemHeight = 13
        Me.cbxMSG14.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG14.Location = New System.Drawing.Point(188, 253)
        Me.cbxMSG14.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG14.Name = "cbxMSG14"
        Me.cbxMSG14.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG14.TabIndex = 11
        Me.cbxMSG14.Text = "None"
        Me.cbxMSG13.ItemHeight = 13
        Me.cbxMSG13.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG13.Location = New System.Drawing.Point(189, 71)
        Me.cbxMSG13.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG13.Name = "cbxMSG13"
        Me.cbxMSG13.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG13.TabIndex = 3
        Me.cbxMSG13.Text = "None"
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(3, 47)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(130, 22)
        Me.Label97.TabIndex = 3071
        Me.Label97.Text = "#13 Action Delay(Sec)"
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(2, 225)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(130, 22)
        Me.Label98.TabIndex = 3086
        Me.Label98.Text = "#14 Action Delay(Sec)"
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.txtAlarmStatus16)
        Me.TabPage8.Controls.Add(Me.Label128)
        Me.TabPage8.Controls.Add(Me.txtAlarmStatus15)
        Me.TabPage8.Controls.Add(Me.Label127)
        Me.TabPage8.Controls.Add(Me.Label99)
        Me.TabPage8.Controls.Add(Me.Label100)
        Me.TabPage8.Controls.Add(Me.Label101)
        Me.TabPage8.Controls.Add(Me.Label102)
        Me.TabPage8.Controls.Add(Me.Label103)
        Me.TabPage8.Controls.Add(Me.txtClearPoint15)
        Me.TabPage8.Controls.Add(Me.txtClearPoint16)
        Me.TabPage8.Controls.Add(Me.Label104)
        Me.TabPage8.Controls.Add(Me.cbxAction15)
        Me.TabPage8.Controls.Add(Me.txtHoldValue15)
        Me.TabPage8.Controls.Add(Me.Label105)
        Me.TabPage8.Controls.Add(Me.txtSetPoint15)
        Me.TabPage8.Controls.Add(Me.Label106)
        Me.TabPage8.Controls.Add(Me.Label107)
        Me.TabPage8.Controls.Add(Me.txtHoldValue16)
        Me.TabPage8.Controls.Add(Me.cbxAction16)
        Me.TabPage8.Controls.Add(Me.cbxSourceID15)
        Me.TabPage8.Controls.Add(Me.Label108)
        Me.TabPage8.Controls.Add(Me.cbxSourceID16)
        Me.TabPage8.Controls.Add(Me.txtActionDelay16)
        Me.TabPage8.Controls.Add(Me.txtSetPoint16)
        Me.TabPage8.Controls.Add(Me.txtActionDelay15)
        Me.TabPage8.Controls.Add(Me.Label109)
        Me.TabPage8.Controls.Add(Me.Label110)
        Me.TabPage8.Controls.Add(Me.cbxMSG16)
        Me.TabPage8.Controls.Add(Me.cbxMSG15)
        Me.TabPage8.Controls.Add(Me.Label111)
        Me.TabPage8.Controls.Add(Me.Label112)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(430, 367)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Arm#15-#16"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.txtAlarmStatus16.Location = New System.Drawing.Point(188, 340)
        Me.txtAlarmStatus16.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus16.Name = "txtAlarmStatus16"
        Me.txtAlarmStatus16.ReadOnly = True
        Me.txtAlarmStatus16.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus16.TabIndex = 15
        Me.txtAlarmStatus16.Text = "0"
        Me.txtAlarmStatus16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(5, 343)
        Me.Label128.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(130, 22)
        Me.Label128.TabIndex = 3099
        Me.Label128.Text = "#16 Alarm Status"
        Me.txtAlarmStatus15.Location = New System.Drawing.Point(188, 160)
        Me.txtAlarmStatus15.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus15.Name = "txtAlarmStatus15"
        Me.txtAlarmStatus15.ReadOnly = True
        Me.txtAlarmStatus15.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus15.TabIndex = 7
        Me.txtAlarmStatus15.Text = "0"
        Me.txtAlarmStatus15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(4, 156)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(130, 22)
        Me.Label127.TabIndex = 3097
        Me.Label127.Text = "#15 Alarm Status"
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(4, 321)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(130, 22)
        Me.Label99.TabIndex = 3094
        Me.Label99.Text = "#16 Clear Point"
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(2, 92)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(130, 22)
        Me.Label100.TabIndex = 3074
        Me.Label100.Text = "#15 Set Point"
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(3, 200)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(89, 23)
        Me.Label101.TabIndex = 3095
        Me.Label101.Text = "#16 Action"
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(5, 134)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(130, 22)
        Me.Label102.TabIndex = 3082
        Me.Label102.Text = "#15 Clear Point"
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(3, 5)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(90, 22)
        Me.Label103.TabIndex = 3069
        Me.Label103.Text = "#15 Source ID"
        Me.txtClearPoint15.Location = New System.Drawing.Point(188, 136)
        Me.txtClearPoint15.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint15.Name = "txtClearPoint15"
        Me.txtClearPoint15.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint15.TabIndex = 6
        Me.txtClearPoint15.Text = "0"
        Me.txtClearPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClearPoint16.Location = New System.Drawing.Point(188, 314)
        Me.txtClearPoint16.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint16.Name = "txtClearPoint16"
        Me.txtClearPoint16.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint16.TabIndex = 14
        Me.txtClearPoint16.Text = "0"
        Me.txtClearPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(3, 112)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(181, 22)
        Me.Label104.TabIndex = 3078
        Me.Label104.Text = "#15 Current Output Hold Value "
        Me.cbxAction15.ItemHeight = 13
        Me.cbxAction15.Items.AddRange(New Object() {"Do nothing", "Control Relay 1 turn OFF when in alarm", "Control Relay 1 turn ON when in alarm", "Control Relay 2 turn OFF when in alarm", "Control Relay 2 turn ON when in alarm", "Control Current Output A Hold at Fault Low", "Control Current Output A Hold at Fault High", "Control Current Output A Hold at Maximum ", "Control Current Output A Hold at Minimum ", "Control Current Output A Hold at Hold Value", "Control Current Output B Hold at Fault Low", "Control Current Output B Hold at Fault High", "Control Current Output B Hold at Maximum ", "Control Current Output B Hold at Minimum ", "Control Current Output B Hold at Hold Value", "Control Current Output C Hold at Fault Low", "Control Current Output C Hold at Fault High", "Control Current Output C Hold at Maximum ", "Control Current Output C Hold at Minimum ", "Control Current Output C Hold at Hold Value", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction15.Location = New System.Drawing.Point(190, 26)
        Me.cbxAction15.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction15.Name = "cbxAction15"
        Me.cbxAction15.Size = New System.Drawing.Size(234, 21)
        Me.cbxAction15.TabIndex = 1
        Me.cbxAction15.Text = "Do nothing"
        Me.txtHoldValue15.Location = New System.Drawing.Point(188, 114)
        Me.txtHoldValue15.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue15.Name = "txtHoldValue15"
        Me.txtHoldValue15.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue15.TabIndex = 5
        Me.txtHoldValue15.Text = "0"
        Me.txtHoldValue15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(3, 295)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(181, 22)
        Me.Label105.TabIndex = 3091
        Me.Label105.Text = "#16 Current Output Hold Value "
        Me.txtSetPoint15.Location = New System.Drawing.Point(188, 92)
        Me.txtSetPoint15.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint15.Name = "txtSetPoint15"
        Me.txtSetPoint15.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint15.TabIndex = 4
        Me.txtSetPoint15.Text = "0"
        Me.txtSetPoint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(2, 178)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(90, 22)
        Me.Label106.TabIndex = 3083
        Me.Label106.Text = "#16 Source ID"
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(4, 26)
        Me.Label107.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(89, 23)
        Me.Label107.TabIndex = 3079
        Me.Label107.Text = "#15 Action"
        Me.txtHoldValue16.Location = New System.Drawing.Point(188, 292)
        Me.txtHoldValue16.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue16.Name = "txtHoldValue16"
        Me.txtHoldValue16.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue16.TabIndex = 13
        Me.txtHoldValue16.Text = "0"
        Me.txtHoldValue16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cbxAction16.ItemHeight = 13
        Me.cbxAction16.Items.AddRange(New Object() {"Do nothing", "Control Relay 1 turn OFF when in alarm", "Control Relay 1 turn ON when in alarm", "Control Relay 2 turn OFF when in alarm", "Control Relay 2 turn ON when in alarm", "Control Current Output A Hold at Fault Low", "Control Current Output A Hold at Fault High", "Control Current Output A Hold at Maximum ", "Control Current Output A Hold at Minimum ", "Control Current Output A Hold at Hold Value", "Control Current Output B Hold at Fault Low", "Control Current Output B Hold at Fault High", "Control Current Output B Hold at Maximum ", "Control Current Output B Hold at Minimum ", "Control Current Output B Hold at Hold Value", "Control Current Output C Hold at Fault Low", "Control Current Output C Hold at Fault High", "Control Current Output C Hold at Maximum ", "Control Current Output C Hold at Minimum ", "Control Current Output C Hold at Hold Value", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction16.Location = New System.Drawing.Point(188, 204)
        Me.cbxAction16.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction16.Name = "cbxAction16"
        Me.cbxAction16.Size = New System.Drawing.Size(233, 21)
        Me.cbxAction16.TabIndex = 9
        Me.cbxAction16.Text = "Do nothing"
        Me.cbxSourceID15.ItemHeight = 13
        Me.cbxSourceID15.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID15.Location = New System.Drawing.Point(189, 2)
        Me.cbxSourceID15.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID15.Name = "cbxSourceID15"
        Me.cbxSourceID15.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID15.TabIndex = 0
        Me.cbxSourceID15.Text = "Main Board"
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(3, 268)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(130, 22)
        Me.Label108.TabIndex = 3087
        Me.Label108.Text = "#16 Set Point"
        Me.cbxSourceID16.ItemHeight = 13
        Me.cbxSourceID16.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID16.Location = New System.Drawing.Point(188, 180)
        Me.cbxSourceID16.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID16.Name = "cbxSourceID16"
        Me.cbxSourceID16.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID16.TabIndex = 8
        Me.cbxSourceID16.Text = "Main Board"
        Me.txtActionDelay16.Location = New System.Drawing.Point(188, 227)
        Me.txtActionDelay16.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay16.Name = "txtActionDelay16"
        Me.txtActionDelay16.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay16.TabIndex = 10
        Me.txtActionDelay16.Text = "0"
        Me.txtActionDelay16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSetPoint16.Location = New System.Drawing.Point(188, 270)
        Me.txtSetPoint16.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint16.Name = "txtSetPoint16"
        Me.txtSetPoint16.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint16.TabIndex = 12
        Me.txtSetPoint16.Text = "0"
        Me.txtSetPoint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActionDelay15.Location = New System.Drawing.Point(190, 51)
        Me.txtActionDelay15.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay15.Name = "txtActionDelay15"
        Me.txtActionDelay15.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay15.TabIndex = 2
        Me.txtActionDelay15.Text = "0"
        Me.txtActionDelay15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(3, 69)
        Me.Label109.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(142, 23)
        Me.Label109.TabIndex = 3077
        Me.Label109.Text = "#15 MSG Number"
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(2, 245)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(131, 23)
        Me.Label110.TabIndex = 3093
        Me.Label110.Text = "#16 MSG Number"
        Me.cbxMSG16.ItemHeight = 13
        Me.cbxMSG16.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG16.Location = New System.Drawing.Point(188, 247)
        Me.cbxMSG16.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG16.Name = "cbxMSG16"
        Me.cbxMSG16.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG16.TabIndex = 11
        Me.cbxMSG16.Text = "None"
        Me.cbxMSG15.ItemHeight = 13
        Me.cbxMSG15.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG15.Location = New System.Drawing.Point(189, 71)
        Me.cbxMSG15.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG15.Name = "cbxMSG15"
        Me.cbxMSG15.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG15.TabIndex = 3
        Me.cbxMSG15.Text = "None"
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(4, 47)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(130, 22)
        Me.Label111.TabIndex = 3071
        Me.Label111.Text = "#15 Action Delay(Sec)"
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(2, 223)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(130, 22)
        Me.Label112.TabIndex = 3086
        Me.Label112.Text = "#16 Action Delay(Sec)"
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(17, 408)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 22)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnRefreshArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshArm.Location = New System.Drawing.Point(251, 409)
        Me.btnRefreshArm.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRefreshArm.Name = "btnRefreshArm"
        Me.btnRefreshArm.Size = New System.Drawing.Size(58, 21)
        Me.btnRefreshArm.TabIndex = 1
        Me.btnRefreshArm.Text = "&Refresh"
        Me.btnSubmitArm.Enabled = False
        Me.btnSubmitArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitArm.Location = New System.Drawing.Point(341, 409)
        Me.btnSubmitArm.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubmitArm.Name = "btnSubmitArm"
        Me.btnSubmitArm.Size = New System.Drawing.Size(55, 23)
        Me.btnSubmitArm.TabIndex = 0
        Me.btnSubmitArm.Text = "&Submit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 432)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRefreshArm)
        Me.Controls.Add(Me.btnSubmitArm)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlarmSetup"
        Me.Text = "Alarm Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
