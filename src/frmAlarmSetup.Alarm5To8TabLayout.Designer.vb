Partial Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtSetPoint4
        '
        Me.txtSetPoint4.Location = New System.Drawing.Point(194, 278)
        Me.txtSetPoint4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint4.Name = "txtSetPoint4"
        Me.txtSetPoint4.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint4.TabIndex = 12
        Me.txtSetPoint4.Text = "0"
        Me.txtSetPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay3
        '
        Me.txtActionDelay3.Location = New System.Drawing.Point(193, 52)
        Me.txtActionDelay3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay3.Name = "txtActionDelay3"
        Me.txtActionDelay3.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay3.TabIndex = 2
        Me.txtActionDelay3.Text = "0"
        Me.txtActionDelay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(7, 70)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 23)
        Me.Label7.TabIndex = 298
        Me.Label7.Text = "#3 MSG Number"
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 251)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 23)
        Me.Label11.TabIndex = 306
        Me.Label11.Text = "#4 MSG Number"
        '
        'cbxMSG4
        '
        Me.cbxMSG4.ItemHeight = 13
        Me.cbxMSG4.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG4.Location = New System.Drawing.Point(194, 253)
        Me.cbxMSG4.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG4.Name = "cbxMSG4"
        Me.cbxMSG4.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG4.TabIndex = 11
        Me.cbxMSG4.Text = "None"
        '
        'cbxMSG3
        '
        Me.cbxMSG3.ItemHeight = 13
        Me.cbxMSG3.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG3.Location = New System.Drawing.Point(193, 72)
        Me.cbxMSG3.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG3.Name = "cbxMSG3"
        Me.cbxMSG3.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG3.TabIndex = 3
        Me.cbxMSG3.Text = "None"
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(7, 48)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 22)
        Me.Label8.TabIndex = 295
        Me.Label8.Text = "#3 Action Delay(Sec)"
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 229)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 22)
        Me.Label12.TabIndex = 303
        Me.Label12.Text = "#4 Action Delay(Sec)"
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.txtAlarmStatus6)
        Me.TabPage3.Controls.Add(Me.Label118)
        Me.TabPage3.Controls.Add(Me.txtAlarmStatus5)
        Me.TabPage3.Controls.Add(Me.Label117)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.txtClearPoint5)
        Me.TabPage3.Controls.Add(Me.txtClearPoint6)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.cbxAction5)
        Me.TabPage3.Controls.Add(Me.txtHoldValue5)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.txtSetPoint5)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.txtHoldValue6)
        Me.TabPage3.Controls.Add(Me.cbxAction6)
        Me.TabPage3.Controls.Add(Me.cbxSourceID5)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.cbxSourceID6)
        Me.TabPage3.Controls.Add(Me.txtActionDelay6)
        Me.TabPage3.Controls.Add(Me.txtSetPoint6)
        Me.TabPage3.Controls.Add(Me.txtActionDelay5)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.cbxMSG6)
        Me.TabPage3.Controls.Add(Me.cbxMSG5)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(430, 367)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Arm#5-#6"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtAlarmStatus6
        '
        Me.txtAlarmStatus6.Location = New System.Drawing.Point(194, 347)
        Me.txtAlarmStatus6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus6.Name = "txtAlarmStatus6"
        Me.txtAlarmStatus6.ReadOnly = True
        Me.txtAlarmStatus6.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus6.TabIndex = 15
        Me.txtAlarmStatus6.Text = "0"
        Me.txtAlarmStatus6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label118
        '
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(10, 350)
        Me.Label118.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(130, 22)
        Me.Label118.TabIndex = 367
        Me.Label118.Text = "#6 Alarm Status"
        '
        'txtAlarmStatus5
        '
        Me.txtAlarmStatus5.Location = New System.Drawing.Point(193, 163)
        Me.txtAlarmStatus5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus5.Name = "txtAlarmStatus5"
        Me.txtAlarmStatus5.ReadOnly = True
        Me.txtAlarmStatus5.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus5.TabIndex = 7
        Me.txtAlarmStatus5.Text = "0"
        Me.txtAlarmStatus5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(9, 166)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(130, 22)
        Me.Label117.TabIndex = 365
        Me.Label117.Text = "#5 Alarm Status"
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(10, 321)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 22)
        Me.Label25.TabIndex = 362
        Me.Label25.Text = "#6 Clear Point"
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(7, 97)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 22)
        Me.Label26.TabIndex = 342
        Me.Label26.Text = "#5 Set Point"
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(9, 209)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 23)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "#6 Action"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(8, 144)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(130, 22)
        Me.Label28.TabIndex = 350
        Me.Label28.Text = "#5 Clear Point"
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(8, 9)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 22)
        Me.Label29.TabIndex = 337
        Me.Label29.Text = "#5 Source ID"
        '
        'txtClearPoint5
        '
        Me.txtClearPoint5.Location = New System.Drawing.Point(193, 141)
        Me.txtClearPoint5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint5.Name = "txtClearPoint5"
        Me.txtClearPoint5.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint5.TabIndex = 6
        Me.txtClearPoint5.Text = "0"
        Me.txtClearPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint6
        '
        Me.txtClearPoint6.Location = New System.Drawing.Point(195, 323)
        Me.txtClearPoint6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint6.Name = "txtClearPoint6"
        Me.txtClearPoint6.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint6.TabIndex = 14
        Me.txtClearPoint6.Text = "0"
        Me.txtClearPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(8, 122)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(181, 22)
        Me.Label30.TabIndex = 346
        Me.Label30.Text = "#5 Current Output Hold Value "
        '
        'cbxAction5
        '
        Me.cbxAction5.ItemHeight = 13
        Me.cbxAction5.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction5.Location = New System.Drawing.Point(194, 31)
        Me.cbxAction5.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction5.Name = "cbxAction5"
        Me.cbxAction5.Size = New System.Drawing.Size(234, 21)
        Me.cbxAction5.TabIndex = 1
        Me.cbxAction5.Text = "Do nothing"
        '
        'txtHoldValue5
        '
        Me.txtHoldValue5.Location = New System.Drawing.Point(193, 119)
        Me.txtHoldValue5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue5.Name = "txtHoldValue5"
        Me.txtHoldValue5.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue5.TabIndex = 5
        Me.txtHoldValue5.Text = "0"
        Me.txtHoldValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(11, 299)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(181, 22)
        Me.Label31.TabIndex = 359
        Me.Label31.Text = "#6 Current Output Hold Value "
        '
        'txtSetPoint5
        '
        Me.txtSetPoint5.Location = New System.Drawing.Point(193, 97)
        Me.txtSetPoint5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint5.Name = "txtSetPoint5"
        Me.txtSetPoint5.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint5.TabIndex = 4
        Me.txtSetPoint5.Text = "0"
        Me.txtSetPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(9, 188)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 22)
        Me.Label32.TabIndex = 351
        Me.Label32.Text = "#6 Source ID"
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(9, 29)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 23)
        Me.Label33.TabIndex = 347
        Me.Label33.Text = "#5 Action"
        '
        'txtHoldValue6
        '
        Me.txtHoldValue6.Location = New System.Drawing.Point(196, 301)
        Me.txtHoldValue6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue6.Name = "txtHoldValue6"
        Me.txtHoldValue6.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue6.TabIndex = 13
        Me.txtHoldValue6.Text = "0"
        Me.txtHoldValue6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction6
        '
        Me.cbxAction6.ItemHeight = 13
        Me.cbxAction6.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction6.Location = New System.Drawing.Point(195, 209)
        Me.cbxAction6.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction6.Name = "cbxAction6"
        Me.cbxAction6.Size = New System.Drawing.Size(233, 21)
        Me.cbxAction6.TabIndex = 9
        Me.cbxAction6.Text = "Do nothing"
        '
        'cbxSourceID5
        '
        Me.cbxSourceID5.ItemHeight = 13
        Me.cbxSourceID5.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID5.Location = New System.Drawing.Point(194, 10)
        Me.cbxSourceID5.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID5.Name = "cbxSourceID5"
        Me.cbxSourceID5.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID5.TabIndex = 0
        Me.cbxSourceID5.Text = "Main Board"
        '
        'Label35
        '
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(11, 277)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 22)
        Me.Label35.TabIndex = 355
        Me.Label35.Text = "#6 Set Point"
        '
        'cbxSourceID6
        '
        Me.cbxSourceID6.ItemHeight = 13
        Me.cbxSourceID6.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID6.Location = New System.Drawing.Point(194, 189)
        Me.cbxSourceID6.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID6.Name = "cbxSourceID6"
        Me.cbxSourceID6.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID6.TabIndex = 8
        Me.cbxSourceID6.Text = "Main Board"
        '
        'txtActionDelay6
        '
        Me.txtActionDelay6.Location = New System.Drawing.Point(196, 234)
        Me.txtActionDelay6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay6.Name = "txtActionDelay6"
        Me.txtActionDelay6.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay6.TabIndex = 10
        Me.txtActionDelay6.Text = "0"
        Me.txtActionDelay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint6
        '
        Me.txtSetPoint6.Location = New System.Drawing.Point(196, 279)
        Me.txtSetPoint6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint6.Name = "txtSetPoint6"
        Me.txtSetPoint6.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint6.TabIndex = 12
        Me.txtSetPoint6.Text = "0"
        Me.txtSetPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay5
        '
        Me.txtActionDelay5.Location = New System.Drawing.Point(194, 56)
        Me.txtActionDelay5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay5.Name = "txtActionDelay5"
        Me.txtActionDelay5.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay5.TabIndex = 2
        Me.txtActionDelay5.Text = "0"
        Me.txtActionDelay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(7, 74)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 23)
        Me.Label36.TabIndex = 345
        Me.Label36.Text = "#5 MSG Number"
        '
        'Label37
        '
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(10, 252)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 23)
        Me.Label37.TabIndex = 361
        Me.Label37.Text = "#6 MSG Number"
        '
        'cbxMSG6
        '
        Me.cbxMSG6.ItemHeight = 13
        Me.cbxMSG6.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG6.Location = New System.Drawing.Point(196, 254)
        Me.cbxMSG6.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG6.Name = "cbxMSG6"
        Me.cbxMSG6.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG6.TabIndex = 11
        Me.cbxMSG6.Text = "None"
        '
        'cbxMSG5
        '
        Me.cbxMSG5.ItemHeight = 13
        Me.cbxMSG5.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG5.Location = New System.Drawing.Point(193, 76)
        Me.cbxMSG5.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG5.Name = "cbxMSG5"
        Me.cbxMSG5.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG5.TabIndex = 3
        Me.cbxMSG5.Text = "None"
        '
        'Label38
        '
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(8, 52)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 22)
        Me.Label38.TabIndex = 339
        Me.Label38.Text = "#5 Action Delay(Sec)"
        '
        'Label39
        '
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(10, 230)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 22)
        Me.Label39.TabIndex = 354
        Me.Label39.Text = "#6 Action Delay(Sec)"
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.txtAlarmStatus8)
        Me.TabPage4.Controls.Add(Me.Label120)
        Me.TabPage4.Controls.Add(Me.txtAlarmStatus7)
        Me.TabPage4.Controls.Add(Me.Label119)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.txtClearPoint7)
        Me.TabPage4.Controls.Add(Me.txtClearPoint8)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.cbxAction7)
        Me.TabPage4.Controls.Add(Me.txtHoldValue7)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.txtSetPoint7)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.txtHoldValue8)
        Me.TabPage4.Controls.Add(Me.cbxAction8)
        Me.TabPage4.Controls.Add(Me.cbxSourceID7)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.cbxSourceID8)
        Me.TabPage4.Controls.Add(Me.txtActionDelay8)
        Me.TabPage4.Controls.Add(Me.txtSetPoint8)
        Me.TabPage4.Controls.Add(Me.txtActionDelay7)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.cbxMSG8)
        Me.TabPage4.Controls.Add(Me.cbxMSG7)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(430, 367)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Arm#7-#8"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtAlarmStatus8
        '
        Me.txtAlarmStatus8.Location = New System.Drawing.Point(187, 347)
        Me.txtAlarmStatus8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus8.Name = "txtAlarmStatus8"
        Me.txtAlarmStatus8.ReadOnly = True
        Me.txtAlarmStatus8.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus8.TabIndex = 15
        Me.txtAlarmStatus8.Text = "0"
        Me.txtAlarmStatus8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label120
        '
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(3, 350)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(130, 22)
        Me.Label120.TabIndex = 367
        Me.Label120.Text = "#8 Alarm Status"
        '
        'txtAlarmStatus7
        '
        Me.txtAlarmStatus7.Location = New System.Drawing.Point(189, 166)
        Me.txtAlarmStatus7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus7.Name = "txtAlarmStatus7"
        Me.txtAlarmStatus7.ReadOnly = True
        Me.txtAlarmStatus7.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus7.TabIndex = 7
        Me.txtAlarmStatus7.Text = "0"
        Me.txtAlarmStatus7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(5, 166)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(130, 22)
        Me.Label119.TabIndex = 365
        Me.Label119.Text = "#7 Alarm Status"
        '
        'Label40
        '
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(3, 329)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 22)
        Me.Label40.TabIndex = 362
        Me.Label40.Text = "#8 Clear Point"
        '
        'Label41
        '
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(4, 100)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 22)
        Me.Label41.TabIndex = 342
        Me.Label41.Text = "#7 Set Point"
        '
        'Label42
        '
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(5, 210)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 23)
        Me.Label42.TabIndex = 363
        Me.Label42.Text = "#8 Action"
        '
        'Label43
        '
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(5, 147)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 22)
        Me.Label43.TabIndex = 350
        Me.Label43.Text = "#7 Clear Point"
        '
        'Label44
        '
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(3, 10)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(90, 22)
        Me.Label44.TabIndex = 337
        Me.Label44.Text = "#7 Source ID"
        '
        'txtClearPoint7
        '
        Me.txtClearPoint7.Location = New System.Drawing.Point(190, 144)
        Me.txtClearPoint7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint7.Name = "txtClearPoint7"
        Me.txtClearPoint7.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint7.TabIndex = 6
        Me.txtClearPoint7.Text = "0"
        Me.txtClearPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint8
        '
        Me.txtClearPoint8.Location = New System.Drawing.Point(188, 326)
        Me.txtClearPoint8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtClearPoint8.Name = "txtClearPoint8"
        Me.txtClearPoint8.Size = New System.Drawing.Size(64, 20)
        Me.txtClearPoint8.TabIndex = 14
        Me.txtClearPoint8.Text = "0"
        Me.txtClearPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(5, 125)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(181, 22)
        Me.Label45.TabIndex = 346
        Me.Label45.Text = "#7 Current Output Hold Value "
        '
        'cbxAction7
        '
        Me.cbxAction7.ItemHeight = 13
        Me.cbxAction7.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction7.Location = New System.Drawing.Point(190, 36)
        Me.cbxAction7.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction7.Name = "cbxAction7"
        Me.cbxAction7.Size = New System.Drawing.Size(234, 21)
        Me.cbxAction7.TabIndex = 1
        Me.cbxAction7.Text = "Do nothing"
        '
        'txtHoldValue7
        '
        Me.txtHoldValue7.Location = New System.Drawing.Point(190, 122)
        Me.txtHoldValue7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue7.Name = "txtHoldValue7"
        Me.txtHoldValue7.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue7.TabIndex = 5
        Me.txtHoldValue7.Text = "0"
        Me.txtHoldValue7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(3, 307)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(181, 22)
        Me.Label46.TabIndex = 359
        Me.Label46.Text = "#8 Current Output Hold Value "
        '
        'txtSetPoint7
        '
        Me.txtSetPoint7.Location = New System.Drawing.Point(190, 100)
        Me.txtSetPoint7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint7.Name = "txtSetPoint7"
        Me.txtSetPoint7.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint7.TabIndex = 4
        Me.txtSetPoint7.Text = "0"
        Me.txtSetPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(4, 188)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 22)
        Me.Label47.TabIndex = 351
        Me.Label47.Text = "#8 Source ID"
        '
        'Label48
        '
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(4, 32)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(89, 23)
        Me.Label48.TabIndex = 347
        Me.Label48.Text = "#7 Action"
        '
        'txtHoldValue8
        '
        Me.txtHoldValue8.Location = New System.Drawing.Point(188, 304)
        Me.txtHoldValue8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHoldValue8.Name = "txtHoldValue8"
        Me.txtHoldValue8.Size = New System.Drawing.Size(64, 20)
        Me.txtHoldValue8.TabIndex = 13
        Me.txtHoldValue8.Text = "0"
        Me.txtHoldValue8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction8
        '
        Me.cbxAction8.ItemHeight = 13
        Me.cbxAction8.Items.AddRange(New Object() {"Do nothing", "Relay 1    ", "Relay 2", "Current Output A", "Current Output B", "Control Current C", "Finish Cal or STD cycle early", "Start Calibration Cycle", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction8.Location = New System.Drawing.Point(190, 214)
        Me.cbxAction8.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAction8.Name = "cbxAction8"
        Me.cbxAction8.Size = New System.Drawing.Size(233, 21)
        Me.cbxAction8.TabIndex = 9
        Me.cbxAction8.Text = "Do nothing"
        '
        'cbxSourceID7
        '
        Me.cbxSourceID7.ItemHeight = 13
        Me.cbxSourceID7.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID7.Location = New System.Drawing.Point(189, 11)
        Me.cbxSourceID7.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID7.Name = "cbxSourceID7"
        Me.cbxSourceID7.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID7.TabIndex = 0
        Me.cbxSourceID7.Text = "Main Board"
        '
        'Label49
        '
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(3, 280)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(130, 22)
        Me.Label49.TabIndex = 355
        Me.Label49.Text = "#8 Set Point"
        '
        'cbxSourceID8
        '
        Me.cbxSourceID8.ItemHeight = 13
        Me.cbxSourceID8.Items.AddRange(New Object() {"Main Board", "Detector #1", "Detector #2", "Detector #3", "Detector #4", "Detector #5", "Detector #6", "Detector #7", "Detector #8", "Detector #9", "Detector #10"})
        Me.cbxSourceID8.Location = New System.Drawing.Point(190, 189)
        Me.cbxSourceID8.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSourceID8.Name = "cbxSourceID8"
        Me.cbxSourceID8.Size = New System.Drawing.Size(111, 21)
        Me.cbxSourceID8.TabIndex = 8
        Me.cbxSourceID8.Text = "Main Board"
        '
        'txtActionDelay8
        '
        Me.txtActionDelay8.Location = New System.Drawing.Point(189, 237)
        Me.txtActionDelay8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay8.Name = "txtActionDelay8"
        Me.txtActionDelay8.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay8.TabIndex = 10
        Me.txtActionDelay8.Text = "0"
        Me.txtActionDelay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint8
        '
        Me.txtSetPoint8.Location = New System.Drawing.Point(188, 282)
        Me.txtSetPoint8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSetPoint8.Name = "txtSetPoint8"
        Me.txtSetPoint8.Size = New System.Drawing.Size(64, 20)
        Me.txtSetPoint8.TabIndex = 12
        Me.txtSetPoint8.Text = "0"
        Me.txtSetPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay7
        '
        Me.txtActionDelay7.Location = New System.Drawing.Point(190, 59)
        Me.txtActionDelay7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtActionDelay7.Name = "txtActionDelay7"
        Me.txtActionDelay7.Size = New System.Drawing.Size(64, 20)
        Me.txtActionDelay7.TabIndex = 2
        Me.txtActionDelay7.Text = "0"
        Me.txtActionDelay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(4, 77)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(129, 23)
        Me.Label50.TabIndex = 345
        Me.Label50.Text = "#7 MSG Number"
        '
        'Label51
        '
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(2, 255)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(131, 23)
        Me.Label51.TabIndex = 361
        Me.Label51.Text = "#8 MSG Number"
        '
        'cbxMSG8
        '
        Me.cbxMSG8.ItemHeight = 13
        Me.cbxMSG8.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG8.Location = New System.Drawing.Point(188, 257)
        Me.cbxMSG8.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG8.Name = "cbxMSG8"
        Me.cbxMSG8.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG8.TabIndex = 11
        Me.cbxMSG8.Text = "None"
        '
        'cbxMSG7
        '
        Me.cbxMSG7.ItemHeight = 13
        Me.cbxMSG7.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG7.Location = New System.Drawing.Point(190, 79)
        Me.cbxMSG7.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxMSG7.Name = "cbxMSG7"
        Me.cbxMSG7.Size = New System.Drawing.Size(64, 21)
        Me.cbxMSG7.TabIndex = 3
        Me.cbxMSG7.Text = "None"
        '
        'Label52
        '
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(4, 55)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(130, 22)
        Me.Label52.TabIndex = 339
        Me.Label52.Text = "#7 Action Delay(Sec)"
        '
        'Label53
        '
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(3, 233)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(130, 22)
        Me.Label53.TabIndex = 354
        Me.Label53.Text = "#8 Action Delay(Sec)"
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.txtAlarmStatus10)
        Me.TabPage5.Controls.Add(Me.Label122)
        Me.TabPage5.Controls.Add(Me.txtAlarmStatus9)
        Me.TabPage5.Controls.Add(Me.Label121)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Label57)
        Me.TabPage5.Controls.Add(Me.Label58)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.txtClearPoint9)
        Me.TabPage5.Controls.Add(Me.txtClearPoint10)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.cbxAction9)
        Me.TabPage5.Controls.Add(Me.txtHoldValue9)
        Me.TabPage5.Controls.Add(Me.Label61)
        Me.TabPage5.Controls.Add(Me.txtSetPoint9)
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.Label63)
        Me.TabPage5.Controls.Add(Me.txtHoldValue10)
        Me.TabPage5.Controls.Add(Me.cbxAction10)
        Me.TabPage5.Controls.Add(Me.cbxSourceID9)
        Me.TabPage5.Controls.Add(Me.Label66)
        Me.TabPage5.Controls.Add(Me.cbxSourceID10)
        Me.TabPage5.Controls.Add(Me.txtActionDelay10)
        Me.TabPage5.Controls.Add(Me.txtSetPoint10)
        Me.TabPage5.Controls.Add(Me.txtActionDelay9)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Controls.Add(Me.Label68)
        Me.TabPage5.Controls.Add(Me.cbxMSG10)
        Me.TabPage5.Controls.Add(Me.cbxMSG9)
        Me.TabPage5.Controls.Add(Me.Label69)
        Me.TabPage5.Controls.Add(Me.Label70)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(430, 367)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Arm#9-#10"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtAlarmStatus10
        '
        Me.txtAlarmStatus10.Location = New System.Drawing.Point(188, 347)
        Me.txtAlarmStatus10.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus10.Name = "txtAlarmStatus10"
        Me.txtAlarmStatus10.ReadOnly = True
        Me.txtAlarmStatus10.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus10.TabIndex = 15
        Me.txtAlarmStatus10.Text = "0"
        Me.txtAlarmStatus10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(0, 346)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(130, 22)
        Me.Label122.TabIndex = 3099
        Me.Label122.Text = "#10 Alarm Status"
        '
        'txtAlarmStatus9
        '
        Me.txtAlarmStatus9.Location = New System.Drawing.Point(189, 162)
        Me.txtAlarmStatus9.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlarmStatus9.Name = "txtAlarmStatus9"
        Me.txtAlarmStatus9.ReadOnly = True
        Me.txtAlarmStatus9.Size = New System.Drawing.Size(64, 20)
        Me.txtAlarmStatus9.TabIndex = 7
        Me.txtAlarmStatus9.Text = "0"
        Me.txtAlarmStatus9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(3, 165)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(130, 22)
        Me.Label121.TabIndex = 3097
        Me.Label121.Text = "#9 Alarm Status"
        '
        'Label54
        '
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(3, 323)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(130, 22)
        Me.Label54.TabIndex = 3094
        Me.Label54.Text = "#10 Clear Point"
        '
        'Label56
        '
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(3, 99)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(130, 22)
        Me.Label56.TabIndex = 3074
        Me.Label56.Text = "#9 Set Point"
        '
        'Label57
        '
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(3, 209)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 23)
        Me.Label57.TabIndex = 3095
        Me.Label57.Text = "#10 Action"
        '
        'Label58
        '
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub

End Class
