Partial Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.TabPage7.Size = New System.Drawing.Size(894, 573)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Alm#3-#4"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'lblUnit4
        '
        Me.lblUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit4.Location = New System.Drawing.Point(411, 431)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit4.TabIndex = 347
        Me.lblUnit4.Text = " "
        '
        'lblUnit3
        '
        Me.lblUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit3.Location = New System.Drawing.Point(411, 142)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit3.TabIndex = 346
        Me.lblUnit3.Text = " "
        '
        'txtAlarmStatus4
        '
        Me.txtAlarmStatus4.Location = New System.Drawing.Point(309, 532)
        Me.txtAlarmStatus4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus4.Name = "txtAlarmStatus4"
        Me.txtAlarmStatus4.ReadOnly = True
        Me.txtAlarmStatus4.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus4.TabIndex = 15
        Me.txtAlarmStatus4.Text = "0"
        Me.txtAlarmStatus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(14, 538)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(195, 34)
        Me.Label116.TabIndex = 311
        Me.Label116.Text = "#4 Alarm Status"
        '
        'txtAlarmStatus3
        '
        Me.txtAlarmStatus3.Location = New System.Drawing.Point(308, 242)
        Me.txtAlarmStatus3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus3.Name = "txtAlarmStatus3"
        Me.txtAlarmStatus3.ReadOnly = True
        Me.txtAlarmStatus3.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus3.TabIndex = 7
        Me.txtAlarmStatus3.Text = "0"
        Me.txtAlarmStatus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label115
        '
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(12, 249)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(195, 34)
        Me.Label115.TabIndex = 309
        Me.Label115.Text = "#3 Alarm Status"
        '
        'Label44
        '
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(14, 506)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(195, 34)
        Me.Label44.TabIndex = 307
        Me.Label44.Text = "#4 Clear Point"
        '
        'Label45
        '
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(10, 142)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(195, 34)
        Me.Label45.TabIndex = 297
        Me.Label45.Text = "#3 Set Point"
        '
        'Label46
        '
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(12, 318)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(134, 35)
        Me.Label46.TabIndex = 307
        Me.Label46.Text = "#4 Action"
        '
        'Label47
        '
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(12, 215)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(195, 34)
        Me.Label47.TabIndex = 301
        Me.Label47.Text = "#3 Clear Point"
        '
        'Label48
        '
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(9, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(135, 34)
        Me.Label48.TabIndex = 293
        Me.Label48.Text = "#3 Source ID"
        '
        'txtClearPoint3
        '
        Me.txtClearPoint3.Location = New System.Drawing.Point(309, 209)
        Me.txtClearPoint3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint3.Name = "txtClearPoint3"
        Me.txtClearPoint3.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint3.TabIndex = 6
        Me.txtClearPoint3.Text = "0"
        Me.txtClearPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint4
        '
        Me.txtClearPoint4.Location = New System.Drawing.Point(310, 500)
        Me.txtClearPoint4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint4.Name = "txtClearPoint4"
        Me.txtClearPoint4.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint4.TabIndex = 14
        Me.txtClearPoint4.Text = "0"
        Me.txtClearPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(12, 182)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(291, 34)
        Me.Label49.TabIndex = 299
        Me.Label49.Text = "#3 Current Output EU Hold Value "
        '
        'cbxAction3
        '
        Me.cbxAction3.ItemHeight = 20
        Me.cbxAction3.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction3.Location = New System.Drawing.Point(308, 42)
        Me.cbxAction3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction3.Name = "cbxAction3"
        Me.cbxAction3.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction3.TabIndex = 1
        Me.cbxAction3.Text = "Do nothing"
        '
        'txtHoldValue3
        '
        Me.txtHoldValue3.Location = New System.Drawing.Point(309, 175)
        Me.txtHoldValue3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue3.Name = "txtHoldValue3"
        Me.txtHoldValue3.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue3.TabIndex = 5
        Me.txtHoldValue3.Text = "0"
        Me.txtHoldValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(14, 466)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(290, 34)
        Me.Label50.TabIndex = 305
        Me.Label50.Text = "#4 Current Output EU Hold Value "
        '
        'txtSetPoint3
        '
        Me.txtSetPoint3.Location = New System.Drawing.Point(309, 142)
        Me.txtSetPoint3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint3.Name = "txtSetPoint3"
        Me.txtSetPoint3.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint3.TabIndex = 4
        Me.txtSetPoint3.Text = "0"
        Me.txtSetPoint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(10, 282)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(135, 34)
        Me.Label51.TabIndex = 301
        Me.Label51.Text = "#4 Source ID"
        '
        'Label52
        '
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(10, 38)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(134, 35)
        Me.Label52.TabIndex = 299
        Me.Label52.Text = "#3 Action"
        '
        'txtHoldValue4
        '
        Me.txtHoldValue4.Location = New System.Drawing.Point(310, 460)
        Me.txtHoldValue4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue4.Name = "txtHoldValue4"
        Me.txtHoldValue4.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue4.TabIndex = 13
        Me.txtHoldValue4.Text = "0"
        Me.txtHoldValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction4
        '
        Me.cbxAction4.ItemHeight = 20
        Me.cbxAction4.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction4.Location = New System.Drawing.Point(309, 322)
        Me.cbxAction4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction4.Name = "cbxAction4"
        Me.cbxAction4.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction4.TabIndex = 9
        Me.cbxAction4.Text = "Do nothing"
        '
        'cbxSourceID3
        '
        Me.cbxSourceID3.ItemHeight = 20
        Me.cbxSourceID3.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID3.Location = New System.Drawing.Point(308, 5)
        Me.cbxSourceID3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID3.Name = "cbxSourceID3"
        Me.cbxSourceID3.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID3.TabIndex = 0
        Me.cbxSourceID3.Text = "None"
        '
        'Label53
        '
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(14, 425)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(195, 34)
        Me.Label53.TabIndex = 303
        Me.Label53.Text = "#4 Set Point"
        '
        'cbxSourceID4
        '
        Me.cbxSourceID4.ItemHeight = 20
        Me.cbxSourceID4.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID4.Location = New System.Drawing.Point(309, 282)
        Me.cbxSourceID4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID4.Name = "cbxSourceID4"
        Me.cbxSourceID4.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID4.TabIndex = 8
        Me.cbxSourceID4.Text = "None"
        '
        'txtActionDelay4
        '
        Me.txtActionDelay4.Location = New System.Drawing.Point(310, 358)
        Me.txtActionDelay4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay4.Name = "txtActionDelay4"
        Me.txtActionDelay4.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay4.TabIndex = 10
        Me.txtActionDelay4.Text = "0"
        Me.txtActionDelay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint4
        '
        Me.txtSetPoint4.Location = New System.Drawing.Point(310, 426)
        Me.txtSetPoint4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint4.Name = "txtSetPoint4"
        Me.txtSetPoint4.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint4.TabIndex = 12
        Me.txtSetPoint4.Text = "0"
        Me.txtSetPoint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay3
        '
        Me.txtActionDelay3.Location = New System.Drawing.Point(309, 78)
        Me.txtActionDelay3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay3.Name = "txtActionDelay3"
        Me.txtActionDelay3.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay3.TabIndex = 2
        Me.txtActionDelay3.Text = "0"
        Me.txtActionDelay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(10, 108)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(196, 35)
        Me.Label54.TabIndex = 298
        Me.Label54.Text = "#3 MSG Number"
        '
        'Label56
        '
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(12, 386)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(213, 35)
        Me.Label56.TabIndex = 306
        Me.Label56.Text = "#4 MSG Number"
        '
        'cbxMSG4
        '
        Me.cbxMSG4.ItemHeight = 20
        Me.cbxMSG4.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG4.Location = New System.Drawing.Point(310, 388)
        Me.cbxMSG4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG4.Name = "cbxMSG4"
        Me.cbxMSG4.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG4.TabIndex = 11
        Me.cbxMSG4.Text = "None"
        '
        'cbxMSG3
        '
        Me.cbxMSG3.ItemHeight = 20
        Me.cbxMSG3.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG3.Location = New System.Drawing.Point(309, 109)
        Me.cbxMSG3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG3.Name = "cbxMSG3"
        Me.cbxMSG3.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG3.TabIndex = 3
        Me.cbxMSG3.Text = "None"
        '
        'Label57
        '
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(10, 74)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(195, 34)
        Me.Label57.TabIndex = 295
        Me.Label57.Text = "#3 Action Delay(Sec)"
        '
        'Label58
        '
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(12, 352)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(195, 34)
        Me.Label58.TabIndex = 303
        Me.Label58.Text = "#4 Action Delay(Sec)"
        '
        'TabPage8
        '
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
        '
        'lblUnit6
        '
        Me.lblUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit6.Location = New System.Drawing.Point(412, 429)
        Me.lblUnit6.Name = "lblUnit6"
        Me.lblUnit6.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit6.TabIndex = 369
        Me.lblUnit6.Text = " "
        '
        'lblUnit5
        '
        Me.lblUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit5.Location = New System.Drawing.Point(408, 149)
        Me.lblUnit5.Name = "lblUnit5"
        Me.lblUnit5.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit5.TabIndex = 368
        Me.lblUnit5.Text = " "
        '
        'txtAlarmStatus6
        '
        Me.txtAlarmStatus6.Location = New System.Drawing.Point(308, 534)
        Me.txtAlarmStatus6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus6.Name = "txtAlarmStatus6"
        Me.txtAlarmStatus6.ReadOnly = True
        Me.txtAlarmStatus6.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus6.TabIndex = 15
        Me.txtAlarmStatus6.Text = "0"
        Me.txtAlarmStatus6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label118
        '
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(15, 538)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(195, 34)
        Me.Label118.TabIndex = 367
        Me.Label118.Text = "#6 Alarm Status"
        '
        'txtAlarmStatus5
        '
        Me.txtAlarmStatus5.Location = New System.Drawing.Point(306, 251)
        Me.txtAlarmStatus5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus5.Name = "txtAlarmStatus5"
        Me.txtAlarmStatus5.ReadOnly = True
        Me.txtAlarmStatus5.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus5.TabIndex = 7
        Me.txtAlarmStatus5.Text = "0"
        Me.txtAlarmStatus5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(14, 255)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(195, 34)
        Me.Label117.TabIndex = 365
        Me.Label117.Text = "#5 Alarm Status"
        '
        'Label59
        '
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(15, 494)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(195, 34)
        Me.Label59.TabIndex = 362
        Me.Label59.Text = "#6 Clear Point"
        '
        'Label60
        '
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(10, 149)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(195, 34)
        Me.Label60.TabIndex = 342
        Me.Label60.Text = "#5 Set Point"
        '
        'Label61
        '
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(14, 322)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(134, 35)
        Me.Label61.TabIndex = 363
        Me.Label61.Text = "#6 Action"
        '
        'Label62
        '
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(12, 222)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(195, 34)
        Me.Label62.TabIndex = 350
        Me.Label62.Text = "#5 Clear Point"
        '
        'Label63
        '
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(12, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 34)
        Me.Label63.TabIndex = 337
        Me.Label63.Text = "#5 Source ID"
        '
        'txtClearPoint5
        '
        Me.txtClearPoint5.Location = New System.Drawing.Point(306, 218)
        Me.txtClearPoint5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint5.Name = "txtClearPoint5"
        Me.txtClearPoint5.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint5.TabIndex = 6
        Me.txtClearPoint5.Text = "0"
        Me.txtClearPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint6
        '
        Me.txtClearPoint6.Location = New System.Drawing.Point(309, 498)
        Me.txtClearPoint6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint6.Name = "txtClearPoint6"
        Me.txtClearPoint6.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint6.TabIndex = 14
        Me.txtClearPoint6.Text = "0"
        Me.txtClearPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(12, 188)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(288, 34)
        Me.Label66.TabIndex = 346
        Me.Label66.Text = "#5 Current Output EU Hold Value "
        '
        'cbxAction5
        '
        Me.cbxAction5.ItemHeight = 20
        Me.cbxAction5.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction5.Location = New System.Drawing.Point(308, 48)
        Me.cbxAction5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction5.Name = "cbxAction5"
        Me.cbxAction5.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction5.TabIndex = 1
        Me.cbxAction5.Text = "Do nothing"
        '
        'txtHoldValue5
        '
        Me.txtHoldValue5.Location = New System.Drawing.Point(306, 182)
        Me.txtHoldValue5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue5.Name = "txtHoldValue5"
        Me.txtHoldValue5.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue5.TabIndex = 5
        Me.txtHoldValue5.Text = "0"
        Me.txtHoldValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(16, 460)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(288, 34)
        Me.Label67.TabIndex = 359
        Me.Label67.Text = "#6 Current Output EU Hold Value "
        '
        'txtSetPoint5
        '
        Me.txtSetPoint5.Location = New System.Drawing.Point(306, 149)
        Me.txtSetPoint5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint5.Name = "txtSetPoint5"
        Me.txtSetPoint5.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint5.TabIndex = 4
        Me.txtSetPoint5.Text = "0"
        Me.txtSetPoint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(14, 289)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(135, 34)
        Me.Label68.TabIndex = 351
        Me.Label68.Text = "#6 Source ID"
        '
        'Label69
        '
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(14, 45)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(134, 35)
        Me.Label69.TabIndex = 347
        Me.Label69.Text = "#5 Action"
        '
        'txtHoldValue6
        '
        Me.txtHoldValue6.Location = New System.Drawing.Point(310, 462)
        Me.txtHoldValue6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue6.Name = "txtHoldValue6"
        Me.txtHoldValue6.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue6.TabIndex = 13
        Me.txtHoldValue6.Text = "0"
        Me.txtHoldValue6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction6
        '
        Me.cbxAction6.ItemHeight = 20
        Me.cbxAction6.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction6.Location = New System.Drawing.Point(309, 322)
        Me.cbxAction6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction6.Name = "cbxAction6"
        Me.cbxAction6.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction6.TabIndex = 9
        Me.cbxAction6.Text = "Do nothing"
        '
        'cbxSourceID5
        '
        Me.cbxSourceID5.ItemHeight = 20
        Me.cbxSourceID5.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID5.Location = New System.Drawing.Point(308, 15)
        Me.cbxSourceID5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID5.Name = "cbxSourceID5"
        Me.cbxSourceID5.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID5.TabIndex = 0
        Me.cbxSourceID5.Text = "None"
        '
        'Label70
        '
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(16, 426)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(195, 34)
        Me.Label70.TabIndex = 355
        Me.Label70.Text = "#6 Set Point"
        '
        'cbxSourceID6
        '
        Me.cbxSourceID6.ItemHeight = 20
        Me.cbxSourceID6.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxSourceID6.Location = New System.Drawing.Point(308, 291)
        Me.cbxSourceID6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceID6.Name = "cbxSourceID6"
        Me.cbxSourceID6.Size = New System.Drawing.Size(164, 28)
        Me.cbxSourceID6.TabIndex = 8
        Me.cbxSourceID6.Text = "None"
        '
        'txtActionDelay6
        '
        Me.txtActionDelay6.Location = New System.Drawing.Point(310, 360)
        Me.txtActionDelay6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay6.Name = "txtActionDelay6"
        Me.txtActionDelay6.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay6.TabIndex = 10
        Me.txtActionDelay6.Text = "0"
        Me.txtActionDelay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetPoint6
        '
        Me.txtSetPoint6.Location = New System.Drawing.Point(310, 429)
        Me.txtSetPoint6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint6.Name = "txtSetPoint6"
        Me.txtSetPoint6.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint6.TabIndex = 12
        Me.txtSetPoint6.Text = "0"
        Me.txtSetPoint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtActionDelay5
        '
        Me.txtActionDelay5.Location = New System.Drawing.Point(308, 86)
        Me.txtActionDelay5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActionDelay5.Name = "txtActionDelay5"
        Me.txtActionDelay5.Size = New System.Drawing.Size(94, 26)
        Me.txtActionDelay5.TabIndex = 2
        Me.txtActionDelay5.Text = "0"
        Me.txtActionDelay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(10, 114)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(198, 35)
        Me.Label71.TabIndex = 345
        Me.Label71.Text = "#5 MSG Number"
        '
        'Label72
        '
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(15, 388)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(225, 35)
        Me.Label72.TabIndex = 361
        Me.Label72.Text = "#6 MSG Number"
        '
        'cbxMSG6
        '
        Me.cbxMSG6.ItemHeight = 20
        Me.cbxMSG6.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG6.Location = New System.Drawing.Point(310, 391)
        Me.cbxMSG6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG6.Name = "cbxMSG6"
        Me.cbxMSG6.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG6.TabIndex = 11
        Me.cbxMSG6.Text = "None"
        '
        'cbxMSG5
        '
        Me.cbxMSG5.ItemHeight = 20
        Me.cbxMSG5.Items.AddRange(New Object() {"None", "1", "2", "3", "4"})
        Me.cbxMSG5.Location = New System.Drawing.Point(306, 118)
        Me.cbxMSG5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMSG5.Name = "cbxMSG5"
        Me.cbxMSG5.Size = New System.Drawing.Size(94, 28)
        Me.cbxMSG5.TabIndex = 3
        Me.cbxMSG5.Text = "None"
        '
        'Label73
        '
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(12, 80)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(195, 34)
        Me.Label73.TabIndex = 339
        Me.Label73.Text = "#5 Action Delay(Sec)"
        '
        'Label74
        '
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(15, 354)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(195, 34)
        Me.Label74.TabIndex = 354
        Me.Label74.Text = "#6 Action Delay(Sec)"
        '
        'TabPage9
        '
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage9.Controls.Add(Me.lblUnit8)
        Me.TabPage9.Controls.Add(Me.lblUnit7)
        Me.TabPage9.Controls.Add(Me.txtAlarmStatus8)
        Me.TabPage9.Controls.Add(Me.Label120)
        Me.TabPage9.Controls.Add(Me.txtAlarmStatus7)
        Me.TabPage9.Controls.Add(Me.Label119)
        Me.TabPage9.Controls.Add(Me.Label75)
        Me.TabPage9.Controls.Add(Me.Label76)
        Me.TabPage9.Controls.Add(Me.Label77)
        Me.TabPage9.Controls.Add(Me.Label78)
        Me.TabPage9.Controls.Add(Me.Label79)
        Me.TabPage9.Controls.Add(Me.txtClearPoint7)
        Me.TabPage9.Controls.Add(Me.txtClearPoint8)
        Me.TabPage9.Controls.Add(Me.Label80)
        Me.TabPage9.Controls.Add(Me.cbxAction7)
        Me.TabPage9.Controls.Add(Me.txtHoldValue7)
        Me.TabPage9.Controls.Add(Me.Label81)
        Me.TabPage9.Controls.Add(Me.txtSetPoint7)
        Me.TabPage9.Controls.Add(Me.Label83)
        Me.TabPage9.Controls.Add(Me.Label84)
        Me.TabPage9.Controls.Add(Me.txtHoldValue8)
        Me.TabPage9.Controls.Add(Me.cbxAction8)
        Me.TabPage9.Controls.Add(Me.cbxSourceID7)
        Me.TabPage9.Controls.Add(Me.Label85)
        Me.TabPage9.Controls.Add(Me.cbxSourceID8)
        Me.TabPage9.Controls.Add(Me.txtActionDelay8)
        Me.TabPage9.Controls.Add(Me.txtSetPoint8)
        Me.TabPage9.Controls.Add(Me.txtActionDelay7)
        Me.TabPage9.Controls.Add(Me.Label86)
        Me.TabPage9.Controls.Add(Me.Label87)
        Me.TabPage9.Controls.Add(Me.cbxMSG8)
        Me.TabPage9.Controls.Add(Me.cbxMSG7)
        Me.TabPage9.Controls.Add(Me.Label88)
        Me.TabPage9.Controls.Add(Me.Label89)
        Me.TabPage9.Location = New System.Drawing.Point(4, 32)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(894, 573)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Alm#7-#8"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'lblUnit8
        '
        Me.lblUnit8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit8.Location = New System.Drawing.Point(408, 438)
        Me.lblUnit8.Name = "lblUnit8"
        Me.lblUnit8.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit8.TabIndex = 369
        Me.lblUnit8.Text = " "
        '
        'lblUnit7
        '
        Me.lblUnit7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit7.Location = New System.Drawing.Point(411, 154)
        Me.lblUnit7.Name = "lblUnit7"
        Me.lblUnit7.Size = New System.Drawing.Size(222, 35)
        Me.lblUnit7.TabIndex = 368
        Me.lblUnit7.Text = " "
        '
        'txtAlarmStatus8
        '
        Me.txtAlarmStatus8.Location = New System.Drawing.Point(306, 534)
        Me.txtAlarmStatus8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus8.Name = "txtAlarmStatus8"
        Me.txtAlarmStatus8.ReadOnly = True
        Me.txtAlarmStatus8.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus8.TabIndex = 15
        Me.txtAlarmStatus8.Text = "0"
        Me.txtAlarmStatus8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label120
        '
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(4, 538)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(195, 34)
        Me.Label120.TabIndex = 367
        Me.Label120.Text = "#8 Alarm Status"
        '
        'txtAlarmStatus7
        '
        Me.txtAlarmStatus7.Location = New System.Drawing.Point(308, 255)
        Me.txtAlarmStatus7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAlarmStatus7.Name = "txtAlarmStatus7"
        Me.txtAlarmStatus7.ReadOnly = True
        Me.txtAlarmStatus7.Size = New System.Drawing.Size(94, 26)
        Me.txtAlarmStatus7.TabIndex = 7
        Me.txtAlarmStatus7.Text = "0"
        Me.txtAlarmStatus7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(8, 255)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(195, 34)
        Me.Label119.TabIndex = 365
        Me.Label119.Text = "#7 Alarm Status"
        '
        'Label75
        '
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(4, 506)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(195, 34)
        Me.Label75.TabIndex = 362
        Me.Label75.Text = "#8 Clear Point"
        '
        'Label76
        '
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(6, 154)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(195, 34)
        Me.Label76.TabIndex = 342
        Me.Label76.Text = "#7 Set Point"
        '
        'Label77
        '
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(8, 322)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(134, 35)
        Me.Label77.TabIndex = 363
        Me.Label77.Text = "#8 Action"
        '
        'Label78
        '
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(8, 226)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(195, 34)
        Me.Label78.TabIndex = 350
        Me.Label78.Text = "#7 Clear Point"
        '
        'Label79
        '
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(4, 15)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(135, 34)
        Me.Label79.TabIndex = 337
        Me.Label79.Text = "#7 Source ID"
        '
        'txtClearPoint7
        '
        Me.txtClearPoint7.Location = New System.Drawing.Point(309, 222)
        Me.txtClearPoint7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint7.Name = "txtClearPoint7"
        Me.txtClearPoint7.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint7.TabIndex = 6
        Me.txtClearPoint7.Text = "0"
        Me.txtClearPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClearPoint8
        '
        Me.txtClearPoint8.Location = New System.Drawing.Point(306, 502)
        Me.txtClearPoint8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtClearPoint8.Name = "txtClearPoint8"
        Me.txtClearPoint8.Size = New System.Drawing.Size(94, 26)
        Me.txtClearPoint8.TabIndex = 14
        Me.txtClearPoint8.Text = "0"
        Me.txtClearPoint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(8, 192)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(296, 34)
        Me.Label80.TabIndex = 346
        Me.Label80.Text = "#7 Current Output EU Hold Value "
        '
        'cbxAction7
        '
        Me.cbxAction7.ItemHeight = 20
        Me.cbxAction7.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction7.Location = New System.Drawing.Point(309, 55)
        Me.cbxAction7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction7.Name = "cbxAction7"
        Me.cbxAction7.Size = New System.Drawing.Size(349, 28)
        Me.cbxAction7.TabIndex = 1
        Me.cbxAction7.Text = "Do nothing"
        '
        'txtHoldValue7
        '
        Me.txtHoldValue7.Location = New System.Drawing.Point(309, 188)
        Me.txtHoldValue7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue7.Name = "txtHoldValue7"
        Me.txtHoldValue7.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue7.TabIndex = 5
        Me.txtHoldValue7.Text = "0"
        Me.txtHoldValue7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(4, 472)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(296, 34)
        Me.Label81.TabIndex = 359
        Me.Label81.Text = "#8 Current Output EU Hold Value "
        '
        'txtSetPoint7
        '
        Me.txtSetPoint7.Location = New System.Drawing.Point(309, 154)
        Me.txtSetPoint7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSetPoint7.Name = "txtSetPoint7"
        Me.txtSetPoint7.Size = New System.Drawing.Size(94, 26)
        Me.txtSetPoint7.TabIndex = 4
        Me.txtSetPoint7.Text = "0"
        Me.txtSetPoint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(6, 289)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(135, 34)
        Me.Label83.TabIndex = 351
        Me.Label83.Text = "#8 Source ID"
        '
        'Label84
        '
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(6, 49)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(134, 35)
        Me.Label84.TabIndex = 347
        Me.Label84.Text = "#7 Action"
        '
        'txtHoldValue8
        '
        Me.txtHoldValue8.Location = New System.Drawing.Point(306, 468)
        Me.txtHoldValue8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHoldValue8.Name = "txtHoldValue8"
        Me.txtHoldValue8.Size = New System.Drawing.Size(94, 26)
        Me.txtHoldValue8.TabIndex = 13
        Me.txtHoldValue8.Text = "0"
        Me.txtHoldValue8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxAction8
        '
        Me.cbxAction8.ItemHeight = 20
        Me.cbxAction8.Items.AddRange(New Object() {"Do nothing", "Relay Output A    ", "Relay Output B", "Current Output A", "Current Output B", "Current Output C", "Not used", "Not used", "Clear all Holds", "Clear All Alarms", "Clear All Totalizers", "Inhibit All Totalizers", "Enable All Totalizers", "Inhibit Totalizer 1", "Enable Totalizer 1", "Zero Totalizer 1", "Inhibit Totalizer 2", "Enable Totalizer 2", "Zero Totalizer 2", "Inhibit Totalizer 3", "Enable Totalizer 3", "Zero Totalizer 3", "Inhibit Totalizer 4", "Enable Totalizer 4", "Zero Totalizer 4", "Show Custom Message on display", "Stop Custom Message on display"})
        Me.cbxAction8.Location = New System.Drawing.Point(309, 329)
        Me.cbxAction8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAction8.Name = "cbxAction8"
        Me.cbxAction8.Size = New System.Drawing.Size(348, 28)
        Me.cbxAction8.TabIndex = 9
        Me.cbxAction8.Text = "Do nothing"
        '
        'cbxSourceID7
        '
        Me.cbxSourceID7.ItemHeight = 20
    End Sub

End Class
