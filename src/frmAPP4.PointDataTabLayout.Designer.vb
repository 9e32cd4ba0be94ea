Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lblAutoAbortCAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortCAL.Name = "lblAutoAbortCAL"
        Me.lblAutoAbortCAL.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortCAL.TabIndex = 239
        Me.btnAbortCAL.Enabled = False
        Me.btnAbortCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortCAL.Location = New System.Drawing.Point(472, 167)
        Me.btnAbortCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortCAL.Name = "btnAbortCAL"
        Me.btnAbortCAL.Size = New System.Drawing.Size(93, 25)
        Me.btnAbortCAL.TabIndex = 5
        Me.btnAbortCAL.Text = "A&bort CAL"
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.txtCALSTDRatioLatest)
        Me.Panel3.Controls.Add(Me.btnAcceptCAL)
        Me.Panel3.Controls.Add(Me.btnRejectCAL)
        Me.Panel3.Controls.Add(Me.txtTemperatureCAL)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.txtDetAVGCountCAL)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Location = New System.Drawing.Point(9, 208)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(639, 118)
        Me.Panel3.TabIndex = 236
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(4, 37)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 30)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "CAL/Ref from Latest"
        Me.txtCALSTDRatioLatest.Location = New System.Drawing.Point(183, 37)
        Me.txtCALSTDRatioLatest.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioLatest.Name = "txtCALSTDRatioLatest"
        Me.txtCALSTDRatioLatest.Size = New System.Drawing.Size(89, 22)
        Me.txtCALSTDRatioLatest.TabIndex = 1
        Me.txtCALSTDRatioLatest.Text = "1"
        Me.btnAcceptCAL.Enabled = False
        Me.btnAcceptCAL.Location = New System.Drawing.Point(338, 54)
        Me.btnAcceptCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAcceptCAL.Name = "btnAcceptCAL"
        Me.btnAcceptCAL.Size = New System.Drawing.Size(115, 26)
        Me.btnAcceptCAL.TabIndex = 2
        Me.btnAcceptCAL.Text = "&Accept CAL"
        Me.btnAcceptCAL.UseVisualStyleBackColor = True
        Me.btnRejectCAL.Enabled = False
        Me.btnRejectCAL.Location = New System.Drawing.Point(488, 54)
        Me.btnRejectCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRejectCAL.Name = "btnRejectCAL"
        Me.btnRejectCAL.Size = New System.Drawing.Size(120, 26)
        Me.btnRejectCAL.TabIndex = 3
        Me.btnRejectCAL.Text = "R&eject CAL"
        Me.btnRejectCAL.UseVisualStyleBackColor = True
        Me.txtTemperatureCAL.Enabled = False
        Me.txtTemperatureCAL.Location = New System.Drawing.Point(183, 71)
        Me.txtTemperatureCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTemperatureCAL.Name = "txtTemperatureCAL"
        Me.txtTemperatureCAL.Size = New System.Drawing.Size(89, 22)
        Me.txtTemperatureCAL.TabIndex = 1
        Me.txtTemperatureCAL.Text = "0"
        Me.Label8.Location = New System.Drawing.Point(4, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(171, 30)
        Me.Label8.TabIndex = 207
        Me.Label8.Text = "Dector Avg Count"
        Me.txtDetAVGCountCAL.Location = New System.Drawing.Point(183, 4)
        Me.txtDetAVGCountCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCountCAL.Name = "txtDetAVGCountCAL"
        Me.txtDetAVGCountCAL.Size = New System.Drawing.Size(92, 22)
        Me.txtDetAVGCountCAL.TabIndex = 0
        Me.txtDetAVGCountCAL.Text = "0"
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(4, 66)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(171, 30)
        Me.Label42.TabIndex = 168
        Me.Label42.Text = "CAL Temperature"
        Me.btnStartCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStartCAL.Location = New System.Drawing.Point(10, 167)
        Me.btnStartCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartCAL.Name = "btnStartCAL"
        Me.btnStartCAL.Size = New System.Drawing.Size(93, 25)
        Me.btnStartCAL.TabIndex = 4
        Me.btnStartCAL.Text = "S&tart CAL"
        Me.txtTimeLeftCAL.Location = New System.Drawing.Point(314, 168)
        Me.txtTimeLeftCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftCAL.Name = "txtTimeLeftCAL"
        Me.txtTimeLeftCAL.ReadOnly = True
        Me.txtTimeLeftCAL.Size = New System.Drawing.Size(92, 22)
        Me.txtTimeLeftCAL.TabIndex = 238
        Me.txtTimeLeftCAL.TabStop = False
        Me.txtTimeLeftCAL.Text = "0"
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(149, 167)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(171, 25)
        Me.Label35.TabIndex = 237
        Me.Label35.Text = "Time Remaining(sec)"
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.panPoly)
        Me.TabPage2.Controls.Add(Me.PanBreakTable1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(687, 382)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Point Data"
        Me.panPoly.Controls.Add(Me.GroupBox30)
        Me.panPoly.Controls.Add(Me.GroupBox33)
        Me.panPoly.Controls.Add(Me.GroupBox31)
        Me.panPoly.Controls.Add(Me.GroupBox32)
        Me.panPoly.Controls.Add(Me.btnCALDataP)
        Me.panPoly.Controls.Add(Me.btnRefreshPOL)
        Me.panPoly.Location = New System.Drawing.Point(15, 9)
        Me.panPoly.Margin = New System.Windows.Forms.Padding(4)
        Me.panPoly.Name = "panPoly"
        Me.panPoly.Size = New System.Drawing.Size(636, 348)
        Me.panPoly.TabIndex = 3
        Me.GroupBox30.Controls.Add(Me.lblCAL2Unit)
        Me.GroupBox30.Controls.Add(Me.txtCALDensityP2)
        Me.GroupBox30.Controls.Add(Me.txtCALSTDRatioP2)
        Me.GroupBox30.Controls.Add(Me.Label40)
        Me.GroupBox30.Controls.Add(Me.Label43)
        Me.GroupBox30.Controls.Add(Me.txtCountP2)
        Me.GroupBox30.Controls.Add(Me.Label39)
        Me.GroupBox30.Location = New System.Drawing.Point(319, 5)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(314, 135)
        Me.GroupBox30.TabIndex = 404
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "CAL Point #2"
        Me.lblCAL2Unit.AutoSize = True
        Me.lblCAL2Unit.Location = New System.Drawing.Point(188, 34)
        Me.lblCAL2Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCAL2Unit.Name = "lblCAL2Unit"
        Me.lblCAL2Unit.Size = New System.Drawing.Size(34, 17)
        Me.lblCAL2Unit.TabIndex = 398
        Me.lblCAL2Unit.Text = "g/cc"
        Me.txtCALDensityP2.Location = New System.Drawing.Point(100, 31)
        Me.txtCALDensityP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensityP2.Name = "txtCALDensityP2"
        Me.txtCALDensityP2.Size = New System.Drawing.Size(83, 22)
        Me.txtCALDensityP2.TabIndex = 1
        Me.txtCALDensityP2.Text = "0"
        Me.txtCALDensityP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioP2.Location = New System.Drawing.Point(100, 61)
        Me.txtCALSTDRatioP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioP2.Name = "txtCALSTDRatioP2"
        Me.txtCALSTDRatioP2.Size = New System.Drawing.Size(83, 22)
        Me.txtCALSTDRatioP2.TabIndex = 3
        Me.txtCALSTDRatioP2.Text = "0"
        Me.txtCALSTDRatioP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(11, 57)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 30)
        Me.Label40.TabIndex = 222
        Me.Label40.Text = "CAL/Ref"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(11, 27)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 30)
        Me.Label43.TabIndex = 219
        Me.Label43.Text = "CAL Value"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCountP2.Location = New System.Drawing.Point(100, 91)
        Me.txtCountP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountP2.Name = "txtCountP2"
        Me.txtCountP2.Size = New System.Drawing.Size(84, 22)
        Me.txtCountP2.TabIndex = 5
        Me.txtCountP2.Text = "0"
        Me.txtCountP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(11, 87)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(81, 30)
        Me.Label39.TabIndex = 225
        Me.Label39.Text = "Count Rate"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox33.Controls.Add(Me.txtLastSTDDTCAL)
        Me.GroupBox33.Controls.Add(Me.Label308)
        Me.GroupBox33.Controls.Add(Me.Panel5)
        Me.GroupBox33.Location = New System.Drawing.Point(3, 223)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(630, 54)
        Me.GroupBox33.TabIndex = 403
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Last Standardization"
        Me.txtLastSTDDTCAL.Location = New System.Drawing.Point(149, 25)
        Me.txtLastSTDDTCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDDTCAL.Name = "txtLastSTDDTCAL"
        Me.txtLastSTDDTCAL.ReadOnly = True
        Me.txtLastSTDDTCAL.Size = New System.Drawing.Size(144, 22)
        Me.txtLastSTDDTCAL.TabIndex = 390
        Me.txtLastSTDDTCAL.TabStop = False
        Me.txtLastSTDDTCAL.Text = "0"
        Me.txtLastSTDDTCAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label308.Location = New System.Drawing.Point(6, 21)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(140, 30)
        Me.Label308.TabIndex = 389
        Me.Label308.Text = "Last STD Date/Time"
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.btnSubmitLastSTD)
        Me.Panel5.Controls.Add(Me.Label307)
        Me.Panel5.Controls.Add(Me.txtLastSTDCountCAL)
        Me.Panel5.Location = New System.Drawing.Point(297, 14)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(314, 35)
        Me.Panel5.TabIndex = 393
        Me.btnSubmitLastSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitLastSTD.Location = New System.Drawing.Point(241, 4)
        Me.btnSubmitLastSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitLastSTD.Name = "btnSubmitLastSTD"
        Me.btnSubmitLastSTD.Size = New System.Drawing.Size(62, 25)
        Me.btnSubmitLastSTD.TabIndex = 393
        Me.btnSubmitLastSTD.Text = "&Submit"
        Me.Label307.Location = New System.Drawing.Point(4, 1)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(110, 30)
        Me.Label307.TabIndex = 391
        Me.Label307.Text = "Last STD Count"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLastSTDCountCAL.Location = New System.Drawing.Point(112, 5)
        Me.txtLastSTDCountCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDCountCAL.Name = "txtLastSTDCountCAL"
        Me.txtLastSTDCountCAL.Size = New System.Drawing.Size(122, 22)
        Me.txtLastSTDCountCAL.TabIndex = 392
        Me.txtLastSTDCountCAL.TabStop = False
        Me.txtLastSTDCountCAL.Text = "0"
        Me.txtLastSTDCountCAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GroupBox31.Controls.Add(Me.txtCALDensityP1)
        Me.GroupBox31.Controls.Add(Me.lblCAL1Unit)
        Me.GroupBox31.Controls.Add(Me.Label11)
        Me.GroupBox31.Controls.Add(Me.txtCountP1)
        Me.GroupBox31.Controls.Add(Me.Label10)
        Me.GroupBox31.Controls.Add(Me.txtCALSTDRatioP1)
        Me.GroupBox31.Controls.Add(Me.Label9)
        Me.GroupBox31.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(310, 135)
        Me.GroupBox31.TabIndex = 401
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "CAL Point #1"
        Me.txtCALDensityP1.Location = New System.Drawing.Point(94, 31)
        Me.txtCALDensityP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensityP1.Name = "txtCALDensityP1"
        Me.txtCALDensityP1.Size = New System.Drawing.Size(83, 22)
        Me.txtCALDensityP1.TabIndex = 0
        Me.txtCALDensityP1.Text = "0"
        Me.txtCALDensityP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCAL1Unit.AutoSize = True
        Me.lblCAL1Unit.Location = New System.Drawing.Point(185, 34)
        Me.lblCAL1Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCAL1Unit.Name = "lblCAL1Unit"
        Me.lblCAL1Unit.Size = New System.Drawing.Size(34, 17)
        Me.lblCAL1Unit.TabIndex = 397
        Me.lblCAL1Unit.Text = "g/cc"
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(11, 87)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 30)
        Me.Label11.TabIndex = 218
        Me.Label11.Text = "Count Rate"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCountP1.Location = New System.Drawing.Point(94, 91)
        Me.txtCountP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountP1.Name = "txtCountP1"
        Me.txtCountP1.Size = New System.Drawing.Size(83, 22)
        Me.txtCountP1.TabIndex = 4
        Me.txtCountP1.Text = "0"
        Me.txtCountP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(11, 57)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 30)
        Me.Label10.TabIndex = 216
        Me.Label10.Text = "CAL/Ref"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCALSTDRatioP1.Location = New System.Drawing.Point(94, 61)
        Me.txtCALSTDRatioP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioP1.Name = "txtCALSTDRatioP1"
        Me.txtCALSTDRatioP1.Size = New System.Drawing.Size(83, 22)
        Me.txtCALSTDRatioP1.TabIndex = 2
        Me.txtCALSTDRatioP1.Text = "0"
        Me.txtCALSTDRatioP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(11, 27)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 30)
        Me.Label9.TabIndex = 162
        Me.Label9.Text = "CAL Value"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox32.Controls.Add(Me.txtDensitySlope)
        Me.GroupBox32.Controls.Add(Me.Label36)
        Me.GroupBox32.Controls.Add(Me.btnCalSlopeFactor)
        Me.GroupBox32.Location = New System.Drawing.Point(3, 146)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(630, 71)
        Me.GroupBox32.TabIndex = 402
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Slope Correction Factor"
        Me.txtDensitySlope.Location = New System.Drawing.Point(198, 26)
        Me.txtDensitySlope.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensitySlope.Name = "txtDensitySlope"
        Me.txtDensitySlope.Size = New System.Drawing.Size(96, 22)
        Me.txtDensitySlope.TabIndex = 6
        Me.txtDensitySlope.Text = "0"
        Me.txtDensitySlope.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(13, 22)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(158, 30)
        Me.Label36.TabIndex = 227
        Me.Label36.Text = "Slope Correction factor"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalSlopeFactor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalSlopeFactor.Location = New System.Drawing.Point(321, 24)
        Me.btnCalSlopeFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCalSlopeFactor.Name = "btnCalSlopeFactor"
        Me.btnCalSlopeFactor.Size = New System.Drawing.Size(287, 26)
        Me.btnCalSlopeFactor.TabIndex = 230
        Me.btnCalSlopeFactor.Text = "Calculate Slope Correction Factor"
        Me.btnCalSlopeFactor.UseVisualStyleBackColor = True
        Me.btnCALDataP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCALDataP.Location = New System.Drawing.Point(485, 297)
        Me.btnCALDataP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCALDataP.Name = "btnCALDataP"
        Me.btnCALDataP.Size = New System.Drawing.Size(78, 28)
        Me.btnCALDataP.TabIndex = 229
        Me.btnCALDataP.Text = "&Submit"
        Me.btnRefreshPOL.Location = New System.Drawing.Point(349, 297)
        Me.btnRefreshPOL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshPOL.Name = "btnRefreshPOL"
        Me.btnRefreshPOL.Size = New System.Drawing.Size(87, 26)
        Me.btnRefreshPOL.TabIndex = 228
        Me.btnRefreshPOL.Text = "&Refresh"
        Me.btnRefreshPOL.UseVisualStyleBackColor = True
        Me.PanBreakTable1.Controls.Add(Me.panSpan)
        Me.PanBreakTable1.Controls.Add(Me.Label59)
        Me.PanBreakTable1.Controls.Add(Me.btnRefreshB1)
        Me.PanBreakTable1.Controls.Add(Me.Label58)
        Me.PanBreakTable1.Controls.Add(Me.lblUnitM1)
        Me.PanBreakTable1.Controls.Add(Me.Label53)
        Me.PanBreakTable1.Controls.Add(Me.Label54)
        Me.PanBreakTable1.Controls.Add(Me.Label55)
        Me.PanBreakTable1.Controls.Add(Me.Label56)
        Me.PanBreakTable1.Controls.Add(Me.Label57)
        Me.PanBreakTable1.Controls.Add(Me.Label52)
        Me.PanBreakTable1.Controls.Add(Me.Label49)
        Me.PanBreakTable1.Controls.Add(Me.Label48)
        Me.PanBreakTable1.Controls.Add(Me.Label45)
        Me.PanBreakTable1.Controls.Add(Me.Label44)
        Me.PanBreakTable1.Controls.Add(Me.Label37)
        Me.PanBreakTable1.Controls.Add(Me.panB10)
        Me.PanBreakTable1.Controls.Add(Me.panB9)
        Me.PanBreakTable1.Controls.Add(Me.panB8)
        Me.PanBreakTable1.Controls.Add(Me.panB7)
        Me.PanBreakTable1.Controls.Add(Me.panB6)
        Me.PanBreakTable1.Controls.Add(Me.panB5)
        Me.PanBreakTable1.Controls.Add(Me.panB4)
        Me.PanBreakTable1.Controls.Add(Me.panB3)
        Me.PanBreakTable1.Controls.Add(Me.panB2)
        Me.PanBreakTable1.Controls.Add(Me.panB1)
        Me.PanBreakTable1.Location = New System.Drawing.Point(4, 4)
        Me.PanBreakTable1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanBreakTable1.Name = "PanBreakTable1"
        Me.PanBreakTable1.Size = New System.Drawing.Size(656, 367)
        Me.PanBreakTable1.TabIndex = 398
        Me.PanBreakTable1.Visible = False
        Me.panSpan.Controls.Add(Me.txtMaxSpanB)
        Me.panSpan.Controls.Add(Me.Label61)
        Me.panSpan.Controls.Add(Me.txtMinSpanB)
        Me.panSpan.Controls.Add(Me.Label60)
        Me.panSpan.Location = New System.Drawing.Point(58, 6)
        Me.panSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panSpan.Name = "panSpan"
        Me.panSpan.Size = New System.Drawing.Size(510, 26)
        Me.panSpan.TabIndex = 44
        Me.txtMaxSpanB.Enabled = False
        Me.txtMaxSpanB.Location = New System.Drawing.Point(402, 2)
        Me.txtMaxSpanB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpanB.Name = "txtMaxSpanB"
        Me.txtMaxSpanB.Size = New System.Drawing.Size(92, 22)
        Me.txtMaxSpanB.TabIndex = 44
        Me.txtMaxSpanB.Text = "0"
        Me.txtMaxSpanB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(265, 1)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(124, 22)
        Me.Label61.TabIndex = 45
        Me.Label61.Text = "Maximum Span"
        Me.txtMinSpanB.Enabled = False
        Me.txtMinSpanB.Location = New System.Drawing.Point(133, 2)
        Me.txtMinSpanB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpanB.Name = "txtMinSpanB"
        Me.txtMinSpanB.Size = New System.Drawing.Size(105, 22)
        Me.txtMinSpanB.TabIndex = 42
        Me.txtMinSpanB.Text = "0"
        Me.txtMinSpanB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(3, -1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 23)
        Me.Label60.TabIndex = 43
        Me.Label60.Text = "Minimum Span"
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(323, 35)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(107, 17)
        Me.Label59.TabIndex = 43
        Me.Label59.Text = "CAL/ STD Ratio"
        Me.btnRefreshB1.Location = New System.Drawing.Point(574, 7)
        Me.btnRefreshB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshB1.Name = "btnRefreshB1"
        Me.btnRefreshB1.Size = New System.Drawing.Size(73, 26)
        Me.btnRefreshB1.TabIndex = 1
        Me.btnRefreshB1.Text = "&Refresh"
        Me.btnRefreshB1.UseVisualStyleBackColor = True
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(236, 35)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(45, 17)
        Me.Label58.TabIndex = 42
        Me.Label58.Text = "Count"
        Me.lblUnitM1.AutoSize = True
        Me.lblUnitM1.Location = New System.Drawing.Point(91, 35)
        Me.lblUnitM1.Name = "lblUnitM1"
        Me.lblUnitM1.Size = New System.Drawing.Size(40, 17)
        Me.lblUnitM1.TabIndex = 41
        Me.lblUnitM1.Text = "Point"
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(24, 338)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 17)
        Me.Label53.TabIndex = 40
        Me.Label53.Text = "1"
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(24, 307)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 17)
        Me.Label54.TabIndex = 39
        Me.Label54.Text = "2"
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(24, 278)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 17)
        Me.Label55.TabIndex = 38
        Me.Label55.Text = "3"
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(24, 247)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 17)
        Me.Label56.TabIndex = 37
        Me.Label56.Text = "4"
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(24, 219)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 17)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "5"
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(24, 184)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(16, 17)
        Me.Label52.TabIndex = 35
        Me.Label52.Text = "6"
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(24, 154)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 17)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "7"
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(24, 124)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 17)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "8"
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(24, 94)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 17)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "9"
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 66)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 17)
        Me.Label44.TabIndex = 31
        Me.Label44.Text = "10"
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 17)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "Point"
        Me.panB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB10.Controls.Add(Me.btnDeleteB10)
        Me.panB10.Controls.Add(Me.btnSubmitB10)
        Me.panB10.Controls.Add(Me.txtCountB10)
        Me.panB10.Controls.Add(Me.txtCALB10)
        Me.panB10.Controls.Add(Me.txtCALSTDRatioB10)
        Me.panB10.Location = New System.Drawing.Point(53, 57)
        Me.panB10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB10.Name = "panB10"
        Me.panB10.Size = New System.Drawing.Size(525, 29)
        Me.panB10.TabIndex = 29
        Me.btnDeleteB10.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB10.Name = "btnDeleteB10"
        Me.btnDeleteB10.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB10.TabIndex = 22
        Me.btnDeleteB10.Text = "&Delete"
        Me.btnDeleteB10.UseVisualStyleBackColor = True
        Me.btnSubmitB10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB10.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB10.Name = "btnSubmitB10"
        Me.btnSubmitB10.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB10.TabIndex = 21
        Me.btnSubmitB10.Text = "&Submit"
        Me.txtCountB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB10.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB10.Name = "txtCountB10"
        Me.txtCountB10.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB10.TabIndex = 20
        Me.txtCountB10.Text = "0"
        Me.txtCountB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB10.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB10.Name = "txtCALB10"
        Me.txtCALB10.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB10.TabIndex = 18
        Me.txtCALB10.Text = "0"
        Me.txtCALB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB10.Enabled = False
        Me.txtCALSTDRatioB10.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB10.Name = "txtCALSTDRatioB10"
        Me.txtCALSTDRatioB10.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB10.TabIndex = 19
        Me.txtCALSTDRatioB10.Text = "0"
        Me.txtCALSTDRatioB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.panB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB9.Controls.Add(Me.btnDeleteB9)
        Me.panB9.Controls.Add(Me.btnSubmitB9)
        Me.panB9.Controls.Add(Me.txtCountB9)
        Me.panB9.Controls.Add(Me.txtCALB9)
        Me.panB9.Controls.Add(Me.txtCALSTDRatioB9)
        Me.panB9.Location = New System.Drawing.Point(53, 86)
        Me.panB9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB9.Name = "panB9"
        Me.panB9.Size = New System.Drawing.Size(525, 29)
        Me.panB9.TabIndex = 28
        Me.btnDeleteB9.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB9.Name = "btnDeleteB9"
        Me.btnDeleteB9.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB9.TabIndex = 20
        Me.btnDeleteB9.Text = "&Delete"
        Me.btnDeleteB9.UseVisualStyleBackColor = True
        Me.btnSubmitB9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB9.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB9.Name = "btnSubmitB9"
        Me.btnSubmitB9.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB9.TabIndex = 19
        Me.btnSubmitB9.Text = "&Submit"
        Me.txtCountB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB9.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB9.Name = "txtCountB9"
        Me.txtCountB9.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB9.TabIndex = 18
        Me.txtCountB9.Text = "0"
        Me.txtCountB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB9.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB9.Name = "txtCALB9"
        Me.txtCALB9.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB9.TabIndex = 16
        Me.txtCALB9.Text = "0"
        Me.txtCALB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB9.Enabled = False
        Me.txtCALSTDRatioB9.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB9.Name = "txtCALSTDRatioB9"
        Me.txtCALSTDRatioB9.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB9.TabIndex = 17
        Me.txtCALSTDRatioB9.Text = "1"
        Me.txtCALSTDRatioB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.panB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB8.Controls.Add(Me.btnDeleteB8)
        Me.panB8.Controls.Add(Me.btnSubmitB8)
        Me.panB8.Controls.Add(Me.txtCountB8)
        Me.panB8.Controls.Add(Me.txtCALSTDRatioB8)
        Me.panB8.Controls.Add(Me.txtCALB8)
        Me.panB8.Location = New System.Drawing.Point(53, 116)
        Me.panB8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB8.Name = "panB8"
        Me.panB8.Size = New System.Drawing.Size(525, 29)
        Me.panB8.TabIndex = 27
        Me.btnDeleteB8.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB8.Name = "btnDeleteB8"
        Me.btnDeleteB8.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB8.TabIndex = 18
        Me.btnDeleteB8.Text = "&Delete"
        Me.btnDeleteB8.UseVisualStyleBackColor = True
        Me.btnSubmitB8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB8.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB8.Name = "btnSubmitB8"
        Me.btnSubmitB8.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB8.TabIndex = 17
        Me.btnSubmitB8.Text = "&Submit"
        Me.txtCountB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB8.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB8.Name = "txtCountB8"
        Me.txtCountB8.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB8.TabIndex = 16
        Me.txtCountB8.Text = "0"
        Me.txtCountB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB8.Enabled = False
        Me.txtCALSTDRatioB8.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB8.Name = "txtCALSTDRatioB8"
        Me.txtCALSTDRatioB8.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB8.TabIndex = 15
        Me.txtCALSTDRatioB8.Text = "0"
        Me.txtCALSTDRatioB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB8.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB8.Name = "txtCALB8"
        Me.txtCALB8.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB8.TabIndex = 14
        Me.txtCALB8.Text = "0"
        Me.txtCALB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.panB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB7.Controls.Add(Me.btnDeleteB7)
        Me.panB7.Controls.Add(Me.btnSubmitB7)
        Me.panB7.Controls.Add(Me.txtCountB7)
        Me.panB7.Controls.Add(Me.txtCALB7)
        Me.panB7.Controls.Add(Me.txtCALSTDRatioB7)
        Me.panB7.Location = New System.Drawing.Point(53, 146)
        Me.panB7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB7.Name = "panB7"
        Me.panB7.Size = New System.Drawing.Size(525, 29)
        Me.panB7.TabIndex = 26
        Me.btnDeleteB7.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB7.Name = "btnDeleteB7"
        Me.btnDeleteB7.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB7.TabIndex = 16
        Me.btnDeleteB7.Text = "&Delete"
        Me.btnDeleteB7.UseVisualStyleBackColor = True
        Me.btnSubmitB7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB7.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB7.Name = "btnSubmitB7"
        Me.btnSubmitB7.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB7.TabIndex = 15
        Me.btnSubmitB7.Text = "&Submit"
        Me.txtCountB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB7.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB7.Name = "txtCountB7"
        Me.txtCountB7.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB7.TabIndex = 14
        Me.txtCountB7.Text = "0"
        Me.txtCountB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB7.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB7.Name = "txtCALB7"
        Me.txtCALB7.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB7.TabIndex = 12
        Me.txtCALB7.Text = "0"
        Me.txtCALB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB7.Enabled = False
        Me.txtCALSTDRatioB7.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB7.Name = "txtCALSTDRatioB7"
        Me.txtCALSTDRatioB7.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB7.TabIndex = 13
        Me.txtCALSTDRatioB7.Text = "0"
        Me.txtCALSTDRatioB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.panB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB6.Controls.Add(Me.btnDeleteB6)
        Me.panB6.Controls.Add(Me.btnSubmitB6)
        Me.panB6.Controls.Add(Me.txtCountB6)
        Me.panB6.Controls.Add(Me.txtCALB6)
        Me.panB6.Controls.Add(Me.txtCALSTDRatioB6)
        Me.panB6.Location = New System.Drawing.Point(53, 176)
        Me.panB6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB6.Name = "panB6"
        Me.panB6.Size = New System.Drawing.Size(525, 29)
        Me.panB6.TabIndex = 25
        Me.btnDeleteB6.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB6.Name = "btnDeleteB6"
        Me.btnDeleteB6.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB6.TabIndex = 14
        Me.btnDeleteB6.Text = "&Delete"
        Me.btnDeleteB6.UseVisualStyleBackColor = True
        Me.btnSubmitB6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB6.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB6.Name = "btnSubmitB6"
        Me.btnSubmitB6.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB6.TabIndex = 13
        Me.btnSubmitB6.Text = "&Submit"
        Me.txtCountB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB6.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB6.Name = "txtCountB6"
        Me.txtCountB6.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB6.TabIndex = 12
        Me.txtCountB6.Text = "0"
        Me.txtCountB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB6.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB6.Name = "txtCALB6"
        Me.txtCALB6.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB6.TabIndex = 10
        Me.txtCALB6.Text = "0"
        Me.txtCALB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCALSTDRatioB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB6.Enabled = False
        Me.txtCALSTDRatioB6.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB6.Name = "txtCALSTDRatioB6"
        Me.txtCALSTDRatioB6.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB6.TabIndex = 11
        Me.txtCALSTDRatioB6.Text = "0"
        Me.txtCALSTDRatioB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.panB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB5.Controls.Add(Me.btnDeleteB5)
        Me.panB5.Controls.Add(Me.btnSubmitB5)
        Me.panB5.Controls.Add(Me.txtCountB5)
        Me.panB5.Controls.Add(Me.txtCALB5)
        Me.panB5.Controls.Add(Me.txtCALSTDRatioB5)
        Me.panB5.Location = New System.Drawing.Point(53, 206)
        Me.panB5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    End Sub

End Class
