Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.lblAutoAbortSTD.AutoSize = True
        Me.lblAutoAbortSTD.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortSTD.Location = New System.Drawing.Point(301, 164)
        Me.lblAutoAbortSTD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortSTD.Name = "lblAutoAbortSTD"
        Me.lblAutoAbortSTD.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortSTD.TabIndex = 241
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(2, 124)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(153, 30)
        Me.Label109.TabIndex = 219
        Me.Label109.Text = "Last STD Count"
        '
        'txtLastSTDCount
        '
        Me.txtLastSTDCount.Location = New System.Drawing.Point(184, 126)
        Me.txtLastSTDCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDCount.Name = "txtLastSTDCount"
        Me.txtLastSTDCount.ReadOnly = True
        Me.txtLastSTDCount.Size = New System.Drawing.Size(136, 22)
        Me.txtLastSTDCount.TabIndex = 220
        Me.txtLastSTDCount.Text = "0"
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(2, 90)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(153, 30)
        Me.Label110.TabIndex = 217
        Me.Label110.Text = "Last STD Date/Time"
        '
        'txtLastSTDDT
        '
        Me.txtLastSTDDT.Location = New System.Drawing.Point(184, 90)
        Me.txtLastSTDDT.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDDT.Name = "txtLastSTDDT"
        Me.txtLastSTDDT.ReadOnly = True
        Me.txtLastSTDDT.Size = New System.Drawing.Size(136, 22)
        Me.txtLastSTDDT.TabIndex = 218
        Me.txtLastSTDDT.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnAccept)
        Me.Panel2.Controls.Add(Me.btnReject)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtDetAVGCount)
        Me.Panel2.Location = New System.Drawing.Point(326, 13)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(289, 134)
        Me.Panel2.TabIndex = 211
        '
        'btnAccept
        '
        Me.btnAccept.Enabled = False
        Me.btnAccept.Location = New System.Drawing.Point(8, 75)
        Me.btnAccept.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(115, 34)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "Acce&pt STD"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'btnReject
        '
        Me.btnReject.Enabled = False
        Me.btnReject.Location = New System.Drawing.Point(158, 75)
        Me.btnReject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(120, 34)
        Me.btnReject.TabIndex = 2
        Me.btnReject.Text = "R&eject STD"
        Me.btnReject.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 26)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 30)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "Detector Avg Count"
        '
        'txtDetAVGCount
        '
        Me.txtDetAVGCount.Location = New System.Drawing.Point(185, 26)
        Me.txtDetAVGCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCount.Name = "txtDetAVGCount"
        Me.txtDetAVGCount.Size = New System.Drawing.Size(92, 22)
        Me.txtDetAVGCount.TabIndex = 0
        Me.txtDetAVGCount.Text = "0"
        '
        'chkAutoSTD
        '
        Me.chkAutoSTD.AutoSize = True
        Me.chkAutoSTD.Location = New System.Drawing.Point(12, 158)
        Me.chkAutoSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAutoSTD.Name = "chkAutoSTD"
        Me.chkAutoSTD.Size = New System.Drawing.Size(113, 21)
        Me.chkAutoSTD.TabIndex = 206
        Me.chkAutoSTD.Text = "Auto Refresh"
        Me.chkAutoSTD.UseVisualStyleBackColor = True
        Me.chkAutoSTD.Visible = False
        '
        'btnAbortSTD
        '
        Me.btnAbortSTD.Enabled = False
        Me.btnAbortSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortSTD.Location = New System.Drawing.Point(184, 13)
        Me.btnAbortSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortSTD.Name = "btnAbortSTD"
        Me.btnAbortSTD.Size = New System.Drawing.Size(93, 30)
        Me.btnAbortSTD.TabIndex = 1
        Me.btnAbortSTD.Text = "&Abort STD"
        '
        'btnStartSTD
        '
        Me.btnStartSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStartSTD.Location = New System.Drawing.Point(4, 13)
        Me.btnStartSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartSTD.Name = "btnStartSTD"
        Me.btnStartSTD.Size = New System.Drawing.Size(93, 30)
        Me.btnStartSTD.TabIndex = 0
        Me.btnStartSTD.Text = "&Start STD"
        '
        'btnRefreshSTD
        '
        Me.btnRefreshSTD.Location = New System.Drawing.Point(184, 158)
        Me.btnRefreshSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshSTD.Name = "btnRefreshSTD"
        Me.btnRefreshSTD.Size = New System.Drawing.Size(93, 30)
        Me.btnRefreshSTD.TabIndex = 2
        Me.btnRefreshSTD.Text = "&Refresh"
        Me.btnRefreshSTD.UseVisualStyleBackColor = True
        '
        'txtTimeLeftSTD
        '
        Me.txtTimeLeftSTD.Location = New System.Drawing.Point(184, 55)
        Me.txtTimeLeftSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftSTD.Name = "txtTimeLeftSTD"
        Me.txtTimeLeftSTD.ReadOnly = True
        Me.txtTimeLeftSTD.Size = New System.Drawing.Size(136, 22)
        Me.txtTimeLeftSTD.TabIndex = 139
        Me.txtTimeLeftSTD.Text = "0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(2, 55)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(171, 30)
        Me.Label38.TabIndex = 138
        Me.Label38.Text = "Time Remaining(sec)"
        '
        'TabPage28
        '
        Me.TabPage28.Location = New System.Drawing.Point(4, 25)
        Me.TabPage28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(631, 205)
        Me.TabPage28.TabIndex = 27
        Me.TabPage28.Text = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'TabPage29
        '
        Me.TabPage29.Location = New System.Drawing.Point(4, 25)
        Me.TabPage29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(631, 205)
        Me.TabPage29.TabIndex = 28
        Me.TabPage29.Text = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'TabPage30
        '
        Me.TabPage30.Location = New System.Drawing.Point(4, 25)
        Me.TabPage30.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(631, 205)
        Me.TabPage30.TabIndex = 29
        Me.TabPage30.Text = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.gbM1)
        Me.TabPage31.Location = New System.Drawing.Point(4, 25)
        Me.TabPage31.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(631, 205)
        Me.TabPage31.TabIndex = 30
        Me.TabPage31.Text = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'gbM1
        '
        Me.gbM1.Controls.Add(Me.lblElevationBasedType1)
        Me.gbM1.Controls.Add(Me.txtDBCPElevation1)
        Me.gbM1.Controls.Add(Me.cbxElevationBasedType1)
        Me.gbM1.Controls.Add(Me.cbxMeasurementType1)
        Me.gbM1.Controls.Add(Me.Label61)
        Me.gbM1.Controls.Add(Me.Label62)
        Me.gbM1.Controls.Add(Me.lblEBCPDensity1)
        Me.gbM1.Controls.Add(Me.txtDecimalPlace1)
        Me.gbM1.Controls.Add(Me.txtEBCPDensity1)
        Me.gbM1.Controls.Add(Me.lblDBCPElevation1)
        Me.gbM1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbM1.ForeColor = System.Drawing.Color.Green
        Me.gbM1.Location = New System.Drawing.Point(14, 13)
        Me.gbM1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbM1.Name = "gbM1"
        Me.gbM1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbM1.Size = New System.Drawing.Size(583, 186)
        Me.gbM1.TabIndex = 1
        Me.gbM1.TabStop = False
        Me.gbM1.Text = "Measurement #1"
        '
        'lblElevationBasedType1
        '
        Me.lblElevationBasedType1.AutoSize = True
        Me.lblElevationBasedType1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblElevationBasedType1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblElevationBasedType1.Location = New System.Drawing.Point(14, 130)
        Me.lblElevationBasedType1.Name = "lblElevationBasedType1"
        Me.lblElevationBasedType1.Size = New System.Drawing.Size(146, 17)
        Me.lblElevationBasedType1.TabIndex = 427
        Me.lblElevationBasedType1.Text = "Elevation Based Type"
        '
        'txtDBCPElevation1
        '
        Me.txtDBCPElevation1.Location = New System.Drawing.Point(263, 83)
        Me.txtDBCPElevation1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDBCPElevation1.Name = "txtDBCPElevation1"
        Me.txtDBCPElevation1.Size = New System.Drawing.Size(228, 22)
        Me.txtDBCPElevation1.TabIndex = 2
        Me.txtDBCPElevation1.Text = "0"
        '
        'cbxElevationBasedType1
        '
        Me.cbxElevationBasedType1.FormattingEnabled = True
        Me.cbxElevationBasedType1.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cbxElevationBasedType1.Location = New System.Drawing.Point(263, 133)
        Me.cbxElevationBasedType1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxElevationBasedType1.Name = "cbxElevationBasedType1"
        Me.cbxElevationBasedType1.Size = New System.Drawing.Size(228, 24)
        Me.cbxElevationBasedType1.TabIndex = 4
        Me.cbxElevationBasedType1.Text = "Greater than"
        '
        'cbxMeasurementType1
        '
        Me.cbxMeasurementType1.ItemHeight = 16
        Me.cbxMeasurementType1.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType1.Location = New System.Drawing.Point(263, 32)
        Me.cbxMeasurementType1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurementType1.Name = "cbxMeasurementType1"
        Me.cbxMeasurementType1.Size = New System.Drawing.Size(228, 24)
        Me.cbxMeasurementType1.TabIndex = 0
        Me.cbxMeasurementType1.Text = "Rag Layer Top Elevation"
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(14, 32)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(78, 21)
        Me.Label61.TabIndex = 402
        Me.Label61.Text = "Type"
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(14, 58)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(171, 18)
        Me.Label62.TabIndex = 113
        Me.Label62.Text = "Decimal Place"
        '
        'lblEBCPDensity1
        '
        Me.lblEBCPDensity1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEBCPDensity1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEBCPDensity1.Location = New System.Drawing.Point(14, 106)
        Me.lblEBCPDensity1.Name = "lblEBCPDensity1"
        Me.lblEBCPDensity1.Size = New System.Drawing.Size(242, 18)
        Me.lblEBCPDensity1.TabIndex = 406
        Me.lblEBCPDensity1.Text = "Interface Densiy Compare Value"
        '
        'txtDecimalPlace1
        '
        Me.txtDecimalPlace1.Location = New System.Drawing.Point(263, 58)
        Me.txtDecimalPlace1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace1.Name = "txtDecimalPlace1"
        Me.txtDecimalPlace1.Size = New System.Drawing.Size(228, 22)
        Me.txtDecimalPlace1.TabIndex = 1
        Me.txtDecimalPlace1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtEBCPDensity1
        '
        Me.txtEBCPDensity1.Location = New System.Drawing.Point(263, 108)
        Me.txtEBCPDensity1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEBCPDensity1.Name = "txtEBCPDensity1"
        Me.txtEBCPDensity1.Size = New System.Drawing.Size(228, 22)
        Me.txtEBCPDensity1.TabIndex = 3
        Me.txtEBCPDensity1.Text = "0"
        '
        'lblDBCPElevation1
        '
        Me.lblDBCPElevation1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBCPElevation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDBCPElevation1.Location = New System.Drawing.Point(14, 82)
        Me.lblDBCPElevation1.Name = "lblDBCPElevation1"
        Me.lblDBCPElevation1.Size = New System.Drawing.Size(199, 18)
        Me.lblDBCPElevation1.TabIndex = 110
        Me.lblDBCPElevation1.Text = "Point Density Elevation"
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.GroupBox2)
        Me.TabPage32.Location = New System.Drawing.Point(4, 25)
        Me.TabPage32.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(631, 205)
        Me.TabPage32.TabIndex = 31
        Me.TabPage32.Text = "TabPage32"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblElevationBasedType2)
        Me.GroupBox2.Controls.Add(Me.txtDBCPElevation2)
        Me.GroupBox2.Controls.Add(Me.cbxElevationBasedType2)
        Me.GroupBox2.Controls.Add(Me.cbxMeasurementType2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.lblEBCPDensity2)
        Me.GroupBox2.Controls.Add(Me.txtDecimalPlace2)
        Me.GroupBox2.Controls.Add(Me.txtEBCPDensity2)
        Me.GroupBox2.Controls.Add(Me.lblDBCPElevation2)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(583, 186)
        Me.GroupBox2.TabIndex = 540
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Measurement #2"
        '
        'lblElevationBasedType2
        '
        Me.lblElevationBasedType2.AutoSize = True
        Me.lblElevationBasedType2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblElevationBasedType2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblElevationBasedType2.Location = New System.Drawing.Point(14, 130)
        Me.lblElevationBasedType2.Name = "lblElevationBasedType2"
        Me.lblElevationBasedType2.Size = New System.Drawing.Size(146, 17)
        Me.lblElevationBasedType2.TabIndex = 427
        Me.lblElevationBasedType2.Text = "Elevation Based Type"
        '
        'txtDBCPElevation2
        '
        Me.txtDBCPElevation2.Location = New System.Drawing.Point(263, 83)
        Me.txtDBCPElevation2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDBCPElevation2.Name = "txtDBCPElevation2"
        Me.txtDBCPElevation2.Size = New System.Drawing.Size(228, 22)
        Me.txtDBCPElevation2.TabIndex = 2
        Me.txtDBCPElevation2.Text = "0"
        '
        'cbxElevationBasedType2
        '
        Me.cbxElevationBasedType2.FormattingEnabled = True
        Me.cbxElevationBasedType2.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cbxElevationBasedType2.Location = New System.Drawing.Point(263, 133)
        Me.cbxElevationBasedType2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxElevationBasedType2.Name = "cbxElevationBasedType2"
        Me.cbxElevationBasedType2.Size = New System.Drawing.Size(228, 24)
        Me.cbxElevationBasedType2.TabIndex = 4
        Me.cbxElevationBasedType2.Text = "Greater than"
        '
        'cbxMeasurementType2
        '
        Me.cbxMeasurementType2.ItemHeight = 16
        Me.cbxMeasurementType2.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType2.Location = New System.Drawing.Point(263, 32)
        Me.cbxMeasurementType2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurementType2.Name = "cbxMeasurementType2"
        Me.cbxMeasurementType2.Size = New System.Drawing.Size(228, 24)
        Me.cbxMeasurementType2.TabIndex = 0
        Me.cbxMeasurementType2.Text = "Rag Layer Top Elevation"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(14, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 21)
        Me.Label5.TabIndex = 402
        Me.Label5.Text = "Type"
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(14, 58)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(171, 18)
        Me.Label63.TabIndex = 113
        Me.Label63.Text = "Decimal Place"
        '
        'lblEBCPDensity2
        '
        Me.lblEBCPDensity2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEBCPDensity2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEBCPDensity2.Location = New System.Drawing.Point(14, 106)
        Me.lblEBCPDensity2.Name = "lblEBCPDensity2"
        Me.lblEBCPDensity2.Size = New System.Drawing.Size(242, 18)
        Me.lblEBCPDensity2.TabIndex = 406
        Me.lblEBCPDensity2.Text = "Interface Densiy Compare Value"
        '
        'txtDecimalPlace2
        '
        Me.txtDecimalPlace2.Location = New System.Drawing.Point(263, 58)
        Me.txtDecimalPlace2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace2.Name = "txtDecimalPlace2"
        Me.txtDecimalPlace2.Size = New System.Drawing.Size(228, 22)
        Me.txtDecimalPlace2.TabIndex = 1
        Me.txtDecimalPlace2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtEBCPDensity2
        '
        Me.txtEBCPDensity2.Location = New System.Drawing.Point(263, 108)
        Me.txtEBCPDensity2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEBCPDensity2.Name = "txtEBCPDensity2"
        Me.txtEBCPDensity2.Size = New System.Drawing.Size(228, 22)
        Me.txtEBCPDensity2.TabIndex = 3
        Me.txtEBCPDensity2.Text = "0"
        '
        'lblDBCPElevation2
        '
        Me.lblDBCPElevation2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBCPElevation2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDBCPElevation2.Location = New System.Drawing.Point(14, 82)
        Me.lblDBCPElevation2.Name = "lblDBCPElevation2"
        Me.lblDBCPElevation2.Size = New System.Drawing.Size(199, 18)
        Me.lblDBCPElevation2.TabIndex = 110
        Me.lblDBCPElevation2.Text = "Point Density Elevation"
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.GroupBox3)
        Me.TabPage33.Location = New System.Drawing.Point(4, 25)
        Me.TabPage33.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(631, 205)
        Me.TabPage33.TabIndex = 32
        Me.TabPage33.Text = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblElevationBasedType3)
        Me.GroupBox3.Controls.Add(Me.txtDBCPElevation3)
        Me.GroupBox3.Controls.Add(Me.cbxElevationBasedType3)
        Me.GroupBox3.Controls.Add(Me.cbxMeasurementType3)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.lblEBCPDensity3)
        Me.GroupBox3.Controls.Add(Me.txtDecimalPlace3)
        Me.GroupBox3.Controls.Add(Me.txtEBCPDensity3)
        Me.GroupBox3.Controls.Add(Me.lblDBCPElevation3)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(583, 186)
        Me.GroupBox3.TabIndex = 540
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Measurement #3"
        '
        'lblElevationBasedType3
        '
        Me.lblElevationBasedType3.AutoSize = True
        Me.lblElevationBasedType3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblElevationBasedType3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblElevationBasedType3.Location = New System.Drawing.Point(14, 130)
        Me.lblElevationBasedType3.Name = "lblElevationBasedType3"
        Me.lblElevationBasedType3.Size = New System.Drawing.Size(146, 17)
        Me.lblElevationBasedType3.TabIndex = 427
        Me.lblElevationBasedType3.Text = "Elevation Based Type"
        '
        'txtDBCPElevation3
        '
        Me.txtDBCPElevation3.Location = New System.Drawing.Point(263, 83)
        Me.txtDBCPElevation3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDBCPElevation3.Name = "txtDBCPElevation3"
        Me.txtDBCPElevation3.Size = New System.Drawing.Size(228, 22)
        Me.txtDBCPElevation3.TabIndex = 2
        Me.txtDBCPElevation3.Text = "0"
        '
        'cbxElevationBasedType3
        '
        Me.cbxElevationBasedType3.FormattingEnabled = True
        Me.cbxElevationBasedType3.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cbxElevationBasedType3.Location = New System.Drawing.Point(263, 133)
        Me.cbxElevationBasedType3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxElevationBasedType3.Name = "cbxElevationBasedType3"
        Me.cbxElevationBasedType3.Size = New System.Drawing.Size(228, 24)
        Me.cbxElevationBasedType3.TabIndex = 4
        Me.cbxElevationBasedType3.Text = "Greater than"
        '
        'cbxMeasurementType3
        '
        Me.cbxMeasurementType3.ItemHeight = 16
        Me.cbxMeasurementType3.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType3.Location = New System.Drawing.Point(263, 32)
        Me.cbxMeasurementType3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurementType3.Name = "cbxMeasurementType3"
        Me.cbxMeasurementType3.Size = New System.Drawing.Size(228, 24)
        Me.cbxMeasurementType3.TabIndex = 0
        Me.cbxMeasurementType3.Text = "Rag Layer Top Elevation"
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(14, 32)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(78, 21)
        Me.Label69.TabIndex = 402
        Me.Label69.Text = "Type"
        '
        'Label80
        '
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(14, 58)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(171, 18)
        Me.Label80.TabIndex = 113
        Me.Label80.Text = "Decimal Place"
        '
        'lblEBCPDensity3
        '
        Me.lblEBCPDensity3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEBCPDensity3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEBCPDensity3.Location = New System.Drawing.Point(14, 106)
        Me.lblEBCPDensity3.Name = "lblEBCPDensity3"
        Me.lblEBCPDensity3.Size = New System.Drawing.Size(242, 18)
        Me.lblEBCPDensity3.TabIndex = 406
        Me.lblEBCPDensity3.Text = "Interface Densiy Compare Value"
        '
        'txtDecimalPlace3
        '
        Me.txtDecimalPlace3.Location = New System.Drawing.Point(263, 58)
        Me.txtDecimalPlace3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace3.Name = "txtDecimalPlace3"
        Me.txtDecimalPlace3.Size = New System.Drawing.Size(228, 22)
        Me.txtDecimalPlace3.TabIndex = 1
        Me.txtDecimalPlace3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtEBCPDensity3
        '
        Me.txtEBCPDensity3.Location = New System.Drawing.Point(263, 108)
        Me.txtEBCPDensity3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEBCPDensity3.Name = "txtEBCPDensity3"
        Me.txtEBCPDensity3.Size = New System.Drawing.Size(228, 22)
        Me.txtEBCPDensity3.TabIndex = 3
        Me.txtEBCPDensity3.Text = "0"
        '
        'lblDBCPElevation3
        '
        Me.lblDBCPElevation3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBCPElevation3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDBCPElevation3.Location = New System.Drawing.Point(14, 82)
        Me.lblDBCPElevation3.Name = "lblDBCPElevation3"
        Me.lblDBCPElevation3.Size = New System.Drawing.Size(199, 18)
        Me.lblDBCPElevation3.TabIndex = 110
        Me.lblDBCPElevation3.Text = "Point Density Elevation"
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.GroupBox4)
        Me.TabPage34.Location = New System.Drawing.Point(4, 25)
        Me.TabPage34.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Size = New System.Drawing.Size(631, 205)
        Me.TabPage34.TabIndex = 33
        Me.TabPage34.Text = "TabPage34"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblElevationBasedType4)
        Me.GroupBox4.Controls.Add(Me.txtDBCPElevation4)
        Me.GroupBox4.Controls.Add(Me.cbxElevationBasedType4)
        Me.GroupBox4.Controls.Add(Me.cbxMeasurementType4)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.lblEBCPDensity4)
        Me.GroupBox4.Controls.Add(Me.txtDecimalPlace4)
        Me.GroupBox4.Controls.Add(Me.txtEBCPDensity4)
        Me.GroupBox4.Controls.Add(Me.lblDBCPElevation4)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.ForeColor = System.Drawing.Color.Green
        Me.GroupBox4.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(583, 186)
        Me.GroupBox4.TabIndex = 540
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Measurement #4"
        '
        'lblElevationBasedType4
        '
        Me.lblElevationBasedType4.AutoSize = True
        Me.lblElevationBasedType4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblElevationBasedType4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblElevationBasedType4.Location = New System.Drawing.Point(14, 130)
        Me.lblElevationBasedType4.Name = "lblElevationBasedType4"
        Me.lblElevationBasedType4.Size = New System.Drawing.Size(146, 17)
        Me.lblElevationBasedType4.TabIndex = 427
        Me.lblElevationBasedType4.Text = "Elevation Based Type"
        '
        'txtDBCPElevation4
        '
        Me.txtDBCPElevation4.Location = New System.Drawing.Point(263, 83)
        Me.txtDBCPElevation4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDBCPElevation4.Name = "txtDBCPElevation4"
        Me.txtDBCPElevation4.Size = New System.Drawing.Size(228, 22)
        Me.txtDBCPElevation4.TabIndex = 2
        Me.txtDBCPElevation4.Text = "0"
        '
        'cbxElevationBasedType4
        '
        Me.cbxElevationBasedType4.FormattingEnabled = True
        Me.cbxElevationBasedType4.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cbxElevationBasedType4.Location = New System.Drawing.Point(263, 133)
        Me.cbxElevationBasedType4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxElevationBasedType4.Name = "cbxElevationBasedType4"
        Me.cbxElevationBasedType4.Size = New System.Drawing.Size(228, 24)
        Me.cbxElevationBasedType4.TabIndex = 4
        Me.cbxElevationBasedType4.Text = "Greater than"
        '
        'cbxMeasurementType4
        '
        Me.cbxMeasurementType4.ItemHeight = 16
        Me.cbxMeasurementType4.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType4.Location = New System.Drawing.Point(263, 32)
        Me.cbxMeasurementType4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurementType4.Name = "cbxMeasurementType4"
        Me.cbxMeasurementType4.Size = New System.Drawing.Size(228, 24)
        Me.cbxMeasurementType4.TabIndex = 0
        Me.cbxMeasurementType4.Text = "Rag Layer Top Elevation"
        '
        'Label81
        '
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(14, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(78, 21)
        Me.Label81.TabIndex = 402
        Me.Label81.Text = "Type"
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(14, 58)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(171, 18)
        Me.Label89.TabIndex = 113
        Me.Label89.Text = "Decimal Place"
        '
        'lblEBCPDensity4
        '
        Me.lblEBCPDensity4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEBCPDensity4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEBCPDensity4.Location = New System.Drawing.Point(14, 106)
        Me.lblEBCPDensity4.Name = "lblEBCPDensity4"
        Me.lblEBCPDensity4.Size = New System.Drawing.Size(242, 18)
        Me.lblEBCPDensity4.TabIndex = 406
        Me.lblEBCPDensity4.Text = "Interface Densiy Compare Value"
        '
        'txtDecimalPlace4
        '
        Me.txtDecimalPlace4.Location = New System.Drawing.Point(263, 58)
        Me.txtDecimalPlace4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDecimalPlace4.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace4.Name = "txtDecimalPlace4"
        Me.txtDecimalPlace4.Size = New System.Drawing.Size(228, 22)
        Me.txtDecimalPlace4.TabIndex = 1
        Me.txtDecimalPlace4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtEBCPDensity4
        '
        Me.txtEBCPDensity4.Location = New System.Drawing.Point(263, 108)
        Me.txtEBCPDensity4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEBCPDensity4.Name = "txtEBCPDensity4"
        Me.txtEBCPDensity4.Size = New System.Drawing.Size(228, 22)
        Me.txtEBCPDensity4.TabIndex = 3
        Me.txtEBCPDensity4.Text = "0"
        '
        'lblDBCPElevation4
        '
        Me.lblDBCPElevation4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBCPElevation4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDBCPElevation4.Location = New System.Drawing.Point(14, 82)
        Me.lblDBCPElevation4.Name = "lblDBCPElevation4"
        Me.lblDBCPElevation4.Size = New System.Drawing.Size(199, 18)
        Me.lblDBCPElevation4.TabIndex = 110
        Me.lblDBCPElevation4.Text = "Point Density Elevation"
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.lblUnit2A1)
        Me.TabPage35.Controls.Add(Me.lblUnit1A1)
        Me.TabPage35.Controls.Add(Me.txtMaxRagLayerDensityNP)
        Me.TabPage35.Controls.Add(Me.Label92)
        Me.TabPage35.Controls.Add(Me.Label90)
        Me.TabPage35.Controls.Add(Me.txtMinRagLayerDensityNP)
        Me.TabPage35.Location = New System.Drawing.Point(4, 25)
        Me.TabPage35.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(631, 205)
        Me.TabPage35.TabIndex = 34
        Me.TabPage35.Text = "TabPage35"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'lblUnit2A1
        '
        Me.lblUnit2A1.AutoSize = True
        Me.lblUnit2A1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit2A1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit2A1.Location = New System.Drawing.Point(100, 96)
        Me.lblUnit2A1.Name = "lblUnit2A1"
        Me.lblUnit2A1.Size = New System.Drawing.Size(194, 17)
        Me.lblUnit2A1.TabIndex = 435
        Me.lblUnit2A1.Text = "Max Rag Layer Density (g/cc)"
        '
        'lblUnit1A1
        '
        Me.lblUnit1A1.AutoSize = True
        Me.lblUnit1A1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit1A1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnit1A1.Location = New System.Drawing.Point(100, 58)
        Me.lblUnit1A1.Name = "lblUnit1A1"
        Me.lblUnit1A1.Size = New System.Drawing.Size(191, 17)
        Me.lblUnit1A1.TabIndex = 432
        Me.lblUnit1A1.Text = "Min Rag Layer Density (g/cc)"
        '
        'txtMaxRagLayerDensityNP
        '
        Me.txtMaxRagLayerDensityNP.Location = New System.Drawing.Point(403, 96)
        Me.txtMaxRagLayerDensityNP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxRagLayerDensityNP.Name = "txtMaxRagLayerDensityNP"
        Me.txtMaxRagLayerDensityNP.Size = New System.Drawing.Size(87, 22)
        Me.txtMaxRagLayerDensityNP.TabIndex = 1
        Me.txtMaxRagLayerDensityNP.Text = "0"
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(330, 164)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(185, 18)
        Me.Label92.TabIndex = 409
        Me.Label92.Text = "Max Rag Layer Density"
        Me.Label92.Visible = False
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(119, 158)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(185, 18)
        Me.Label90.TabIndex = 407
        Me.Label90.Text = "Min Rag Layer Density"
        Me.Label90.Visible = False
        '
        'txtMinRagLayerDensityNP
        '
        Me.txtMinRagLayerDensityNP.Location = New System.Drawing.Point(403, 58)
        Me.txtMinRagLayerDensityNP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinRagLayerDensityNP.Name = "txtMinRagLayerDensityNP"
        Me.txtMinRagLayerDensityNP.Size = New System.Drawing.Size(87, 22)
        Me.txtMinRagLayerDensityNP.TabIndex = 0
        Me.txtMinRagLayerDensityNP.Text = "0"
        '
        'cbxApplication10
        '
        Me.cbxApplication10.FormattingEnabled = True
        Me.cbxApplication10.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication10.Location = New System.Drawing.Point(1317, 293)
        Me.cbxApplication10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication10.Name = "cbxApplication10"
        Me.cbxApplication10.Size = New System.Drawing.Size(81, 24)
        Me.cbxApplication10.TabIndex = 19
        Me.cbxApplication10.Text = "None"
        Me.cbxApplication10.Visible = False
        '
        'cbxApplication9
        '
        Me.cbxApplication9.FormattingEnabled = True
        Me.cbxApplication9.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication9.Location = New System.Drawing.Point(1317, 267)
        Me.cbxApplication9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication9.Name = "cbxApplication9"
        Me.cbxApplication9.Size = New System.Drawing.Size(81, 24)
        Me.cbxApplication9.TabIndex = 17
        Me.cbxApplication9.Text = "None"
        Me.cbxApplication9.Visible = False
        '
        'cbxApplication8
        '
        Me.cbxApplication8.FormattingEnabled = True
        Me.cbxApplication8.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication8.Location = New System.Drawing.Point(1317, 240)
        Me.cbxApplication8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication8.Name = "cbxApplication8"
        Me.cbxApplication8.Size = New System.Drawing.Size(81, 24)
        Me.cbxApplication8.TabIndex = 15
        Me.cbxApplication8.Text = "None"
        Me.cbxApplication8.Visible = False
        '
        'cbxApplication7
        '
        Me.cbxApplication7.FormattingEnabled = True
        Me.cbxApplication7.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication7.Location = New System.Drawing.Point(1317, 212)
        Me.cbxApplication7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication7.Name = "cbxApplication7"
        Me.cbxApplication7.Size = New System.Drawing.Size(81, 24)
        Me.cbxApplication7.TabIndex = 13
        Me.cbxApplication7.Text = "None"
        Me.cbxApplication7.Visible = False
        '
        'cbxApplication6
        '
        Me.cbxApplication6.FormattingEnabled = True
        Me.cbxApplication6.Items.AddRange(New Object() {"None", "Density", "Level", "MOLA", "Interface"})
        Me.cbxApplication6.Location = New System.Drawing.Point(1317, 186)
        Me.cbxApplication6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxApplication6.Name = "cbxApplication6"
        Me.cbxApplication6.Size = New System.Drawing.Size(81, 24)
        Me.cbxApplication6.TabIndex = 11
        Me.cbxApplication6.Text = "None"
        Me.cbxApplication6.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1205, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 17)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "Application"
        Me.Label13.Visible = False
        '
        'rbDet10
        '
        Me.rbDet10.AutoSize = True
        Me.rbDet10.Location = New System.Drawing.Point(1127, 299)
        Me.rbDet10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet10.Name = "rbDet10"
        Me.rbDet10.Size = New System.Drawing.Size(67, 21)
        Me.rbDet10.TabIndex = 18
        Me.rbDet10.Text = "Det10"
        Me.rbDet10.UseVisualStyleBackColor = True
        Me.rbDet10.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1205, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 17)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "Application"
        Me.Label14.Visible = False
        '
        'rbDet9
        '
        Me.rbDet9.AutoSize = True
        Me.rbDet9.Location = New System.Drawing.Point(1127, 272)
        Me.rbDet9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet9.Name = "rbDet9"
        Me.rbDet9.Size = New System.Drawing.Size(59, 21)
        Me.rbDet9.TabIndex = 16
        Me.rbDet9.Text = "Det9"
        Me.rbDet9.UseVisualStyleBackColor = True
        Me.rbDet9.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1205, 245)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 17)
        Me.Label15.TabIndex = 82
        Me.Label15.Text = "Application"
        Me.Label15.Visible = False
        '
        'rbDet8
        '
        Me.rbDet8.AutoSize = True
        Me.rbDet8.Location = New System.Drawing.Point(1127, 245)
        Me.rbDet8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet8.Name = "rbDet8"
        Me.rbDet8.Size = New System.Drawing.Size(59, 21)
        Me.rbDet8.TabIndex = 14
        Me.rbDet8.Text = "Det8"
        Me.rbDet8.UseVisualStyleBackColor = True
        Me.rbDet8.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1205, 218)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 17)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Application"
        Me.Label16.Visible = False
        '
        'rbDet7
        '
        Me.rbDet7.AutoSize = True
        Me.rbDet7.Location = New System.Drawing.Point(1127, 218)
        Me.rbDet7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbDet7.Name = "rbDet7"
        Me.rbDet7.Size = New System.Drawing.Size(59, 21)
        Me.rbDet7.TabIndex = 12
        Me.rbDet7.Text = "Det7"
        Me.rbDet7.UseVisualStyleBackColor = True
        Me.rbDet7.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1205, 191)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "Application"
        Me.Label18.Visible = False
        '
        'rbDet6
        '
        Me.rbDet6.AutoSize = True
        Me.rbDet6.Location = New System.Drawing.Point(1127, 191)
    End Sub
End Class
