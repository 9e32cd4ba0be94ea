Partial Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Label231
        '
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(467, 21)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(152, 20)
        Me.Label231.TabIndex = 314
        Me.Label231.Text = "CAL/STD Count/sec"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.Location = New System.Drawing.Point(25, 92)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(146, 20)
        Me.Label232.TabIndex = 315
        Me.Label232.Text = "Aanlog Input (Raw)"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.Location = New System.Drawing.Point(25, 21)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(148, 20)
        Me.Label233.TabIndex = 313
        Me.Label233.Text = "Filtered Data Count"
        '
        'txtFilterDataCount
        '
        Me.txtFilterDataCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilterDataCount.ForeColor = System.Drawing.Color.Green
        Me.txtFilterDataCount.Location = New System.Drawing.Point(250, 21)
        Me.txtFilterDataCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFilterDataCount.Name = "txtFilterDataCount"
        Me.txtFilterDataCount.ReadOnly = True
        Me.txtFilterDataCount.Size = New System.Drawing.Size(145, 26)
        Me.txtFilterDataCount.TabIndex = 316
        '
        'txtAIRaw
        '
        Me.txtAIRaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAIRaw.ForeColor = System.Drawing.Color.Green
        Me.txtAIRaw.Location = New System.Drawing.Point(250, 92)
        Me.txtAIRaw.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAIRaw.Name = "txtAIRaw"
        Me.txtAIRaw.ReadOnly = True
        Me.txtAIRaw.Size = New System.Drawing.Size(145, 26)
        Me.txtAIRaw.TabIndex = 317
        '
        'Label234
        '
        Me.Label234.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.Location = New System.Drawing.Point(25, 238)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(102, 20)
        Me.Label234.TabIndex = 305
        Me.Label234.Text = "CPLD Status"
        '
        'Label235
        '
        Me.Label235.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label235.AutoSize = True
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.Location = New System.Drawing.Point(467, 165)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(109, 20)
        Me.Label235.TabIndex = 306
        Me.Label235.Text = "CPLD Version"
        '
        'Label236
        '
        Me.Label236.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label236.AutoSize = True
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(467, 129)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(102, 20)
        Me.Label236.TabIndex = 304
        Me.Label236.Text = "Preamp Type"
        '
        'txtPowerType
        '
        Me.txtPowerType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPowerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerType.ForeColor = System.Drawing.Color.Green
        Me.txtPowerType.Location = New System.Drawing.Point(674, 92)
        Me.txtPowerType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPowerType.Name = "txtPowerType"
        Me.txtPowerType.ReadOnly = True
        Me.txtPowerType.Size = New System.Drawing.Size(216, 26)
        Me.txtPowerType.TabIndex = 310
        '
        'Label237
        '
        Me.Label237.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(467, 92)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(143, 20)
        Me.Label237.TabIndex = 309
        Me.Label237.Text = "Power Supply Type"
        '
        'txtPrempType
        '
        Me.txtPrempType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrempType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrempType.ForeColor = System.Drawing.Color.Green
        Me.txtPrempType.Location = New System.Drawing.Point(674, 129)
        Me.txtPrempType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrempType.Name = "txtPrempType"
        Me.txtPrempType.ReadOnly = True
        Me.txtPrempType.Size = New System.Drawing.Size(216, 26)
        Me.txtPrempType.TabIndex = 307
        '
        'txtCPLDVersion
        '
        Me.txtCPLDVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCPLDVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPLDVersion.ForeColor = System.Drawing.Color.Green
        Me.txtCPLDVersion.Location = New System.Drawing.Point(674, 165)
        Me.txtCPLDVersion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCPLDVersion.Name = "txtCPLDVersion"
        Me.txtCPLDVersion.ReadOnly = True
        Me.txtCPLDVersion.Size = New System.Drawing.Size(216, 26)
        Me.txtCPLDVersion.TabIndex = 308
        '
        'TabPage17
        '
        Me.TabPage17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage17.Controls.Add(Me.txtAccTC2)
        Me.TabPage17.Controls.Add(Me.txtAccWC2)
        Me.TabPage17.Controls.Add(Me.txtAccTC1)
        Me.TabPage17.Controls.Add(Me.txtLasHVControl2D)
        Me.TabPage17.Controls.Add(Me.txtAccWC1)
        Me.TabPage17.Controls.Add(Me.Label262)
        Me.TabPage17.Controls.Add(Me.Label259)
        Me.TabPage17.Controls.Add(Me.Label246)
        Me.TabPage17.Controls.Add(Me.Label220)
        Me.TabPage17.Controls.Add(Me.Label218)
        Me.TabPage17.Controls.Add(Me.lblHV1Diag)
        Me.TabPage17.Controls.Add(Me.txtMinWCount1D)
        Me.TabPage17.Controls.Add(Me.txtLastTCD)
        Me.TabPage17.Controls.Add(Me.lblHV0Diag)
        Me.TabPage17.Controls.Add(Me.chkAuto2)
        Me.TabPage17.Controls.Add(Me.btnRefreshD)
        Me.TabPage17.Controls.Add(Me.Button3)
        Me.TabPage17.Controls.Add(Me.cbxSysInitErrStatus)
        Me.TabPage17.Controls.Add(Me.Label238)
        Me.TabPage17.Controls.Add(Me.cbxRunTimeErrStatus)
        Me.TabPage17.Controls.Add(Me.Label239)
        Me.TabPage17.Controls.Add(Me.cbxSysErrStatus)
        Me.TabPage17.Controls.Add(Me.Label240)
        Me.TabPage17.Controls.Add(Me.Label241)
        Me.TabPage17.Controls.Add(Me.Label242)
        Me.TabPage17.Controls.Add(Me.txtStableHVStep1)
        Me.TabPage17.Controls.Add(Me.Label243)
        Me.TabPage17.Controls.Add(Me.txtLastTempD)
        Me.TabPage17.Controls.Add(Me.txtHVControlTC)
        Me.TabPage17.Controls.Add(Me.Label244)
        Me.TabPage17.Controls.Add(Me.txtRTDTempD)
        Me.TabPage17.Controls.Add(Me.lblHV0Control)
        Me.TabPage17.Controls.Add(Me.txtHV0AutoControl)
        Me.TabPage17.Controls.Add(Me.Label245)
        Me.TabPage17.Controls.Add(Me.lblHV1Control)
        Me.TabPage17.Controls.Add(Me.txtCPUTemp)
        Me.TabPage17.Controls.Add(Me.txtHV1AutoControl)
        Me.TabPage17.Controls.Add(Me.Label247)
        Me.TabPage17.Controls.Add(Me.Label248)
        Me.TabPage17.Controls.Add(Me.Label249)
        Me.TabPage17.Controls.Add(Me.txtTopCountStable)
        Me.TabPage17.Controls.Add(Me.Label250)
        Me.TabPage17.Controls.Add(Me.txtTopCount)
        Me.TabPage17.Controls.Add(Me.txtDataCount)
        Me.TabPage17.Controls.Add(Me.Label251)
        Me.TabPage17.Controls.Add(Me.txtWCount1D)
        Me.TabPage17.Controls.Add(Me.Label252)
        Me.TabPage17.Controls.Add(Me.Label253)
        Me.TabPage17.Controls.Add(Me.txtLastHV0StepD)
        Me.TabPage17.Controls.Add(Me.txtIBPTempStable)
        Me.TabPage17.Controls.Add(Me.txtLasHVControl1D)
        Me.TabPage17.Controls.Add(Me.txtCenterCount)
        Me.TabPage17.Controls.Add(Me.Label254)
        Me.TabPage17.Controls.Add(Me.Label255)
        Me.TabPage17.Controls.Add(Me.txtBaseCount)
        Me.TabPage17.Controls.Add(Me.Label256)
        Me.TabPage17.Controls.Add(Me.Label257)
        Me.TabPage17.Controls.Add(Me.Label258)
        Me.TabPage17.Controls.Add(Me.txtIBPTemp)
        Me.TabPage17.Controls.Add(Me.lblHVMonitor0)
        Me.TabPage17.Controls.Add(Me.txtHVMonitor0)
        Me.TabPage17.Controls.Add(Me.txtHVMonitor1)
        Me.TabPage17.Controls.Add(Me.lblHVMonitor1)
        Me.TabPage17.Location = New System.Drawing.Point(4, 32)
        Me.TabPage17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(1047, 802)
        Me.TabPage17.TabIndex = 8
        Me.TabPage17.Text = "Diagnosis"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'txtAccTC2
        '
        Me.txtAccTC2.Location = New System.Drawing.Point(779, 127)
        Me.txtAccTC2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccTC2.Name = "txtAccTC2"
        Me.txtAccTC2.ReadOnly = True
        Me.txtAccTC2.Size = New System.Drawing.Size(174, 26)
        Me.txtAccTC2.TabIndex = 382
        '
        'txtAccWC2
        '
        Me.txtAccWC2.Location = New System.Drawing.Point(779, 91)
        Me.txtAccWC2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccWC2.Name = "txtAccWC2"
        Me.txtAccWC2.ReadOnly = True
        Me.txtAccWC2.Size = New System.Drawing.Size(174, 26)
        Me.txtAccWC2.TabIndex = 381
        '
        'txtAccTC1
        '
        Me.txtAccTC1.Location = New System.Drawing.Point(779, 55)
        Me.txtAccTC1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccTC1.Name = "txtAccTC1"
        Me.txtAccTC1.ReadOnly = True
        Me.txtAccTC1.Size = New System.Drawing.Size(174, 26)
        Me.txtAccTC1.TabIndex = 380
        '
        'txtLasHVControl2D
        '
        Me.txtLasHVControl2D.Location = New System.Drawing.Point(779, 235)
        Me.txtLasHVControl2D.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLasHVControl2D.Name = "txtLasHVControl2D"
        Me.txtLasHVControl2D.ReadOnly = True
        Me.txtLasHVControl2D.Size = New System.Drawing.Size(175, 26)
        Me.txtLasHVControl2D.TabIndex = 379
        '
        'txtAccWC1
        '
        Me.txtAccWC1.Location = New System.Drawing.Point(779, 19)
        Me.txtAccWC1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccWC1.Name = "txtAccWC1"
        Me.txtAccWC1.ReadOnly = True
        Me.txtAccWC1.Size = New System.Drawing.Size(174, 26)
        Me.txtAccWC1.TabIndex = 378
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(514, 130)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(190, 20)
        Me.Label262.TabIndex = 377
        Me.Label262.Text = "Accumulated Tail Count 2"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(514, 94)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(222, 20)
        Me.Label259.TabIndex = 376
        Me.Label259.Text = "Accumulated Window Count 2"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(514, 58)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(190, 20)
        Me.Label246.TabIndex = 375
        Me.Label246.Text = "Accumulated Tail Count 1"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(514, 22)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(222, 20)
        Me.Label220.TabIndex = 374
        Me.Label220.Text = "Accumulated Window Count 1"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(514, 238)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(186, 20)
        Me.Label218.TabIndex = 373
        Me.Label218.Text = "Last Hi Voltage 2 Control"
        '
        'lblHV1Diag
        '
        Me.lblHV1Diag.AutoSize = True
        Me.lblHV1Diag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV1Diag.Location = New System.Drawing.Point(513, 651)
        Me.lblHV1Diag.Name = "lblHV1Diag"
        Me.lblHV1Diag.Size = New System.Drawing.Size(92, 20)
        Me.lblHV1Diag.TabIndex = 372
        Me.lblHV1Diag.Text = "HV2 Status"
        '
        'txtMinWCount1D
        '
        Me.txtMinWCount1D.ForeColor = System.Drawing.Color.Red
        Me.txtMinWCount1D.Location = New System.Drawing.Point(258, 166)
        Me.txtMinWCount1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinWCount1D.Name = "txtMinWCount1D"
        Me.txtMinWCount1D.ReadOnly = True
        Me.txtMinWCount1D.Size = New System.Drawing.Size(145, 26)
        Me.txtMinWCount1D.TabIndex = 371
        '
        'txtLastTCD
        '
        Me.txtLastTCD.ForeColor = System.Drawing.Color.Red
        Me.txtLastTCD.Location = New System.Drawing.Point(780, 451)
        Me.txtLastTCD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTCD.Name = "txtLastTCD"
        Me.txtLastTCD.ReadOnly = True
        Me.txtLastTCD.Size = New System.Drawing.Size(174, 26)
        Me.txtLastTCD.TabIndex = 370
        '
        'lblHV0Diag
        '
        Me.lblHV0Diag.AutoSize = True
        Me.lblHV0Diag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV0Diag.ForeColor = System.Drawing.Color.Black
        Me.lblHV0Diag.Location = New System.Drawing.Point(22, 651)
        Me.lblHV0Diag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHV0Diag.Name = "lblHV0Diag"
        Me.lblHV0Diag.Size = New System.Drawing.Size(92, 20)
        Me.lblHV0Diag.TabIndex = 369
        Me.lblHV0Diag.Text = "HV1 Status"
        '
        'chkAuto2
        '
        Me.chkAuto2.AutoSize = True
        Me.chkAuto2.Location = New System.Drawing.Point(331, 738)
        Me.chkAuto2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAuto2.Name = "chkAuto2"
        Me.chkAuto2.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto2.TabIndex = 368
        Me.chkAuto2.Text = "Auto Refresh"
        Me.chkAuto2.UseVisualStyleBackColor = True
        '
        'btnRefreshD
        '
        Me.btnRefreshD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshD.Location = New System.Drawing.Point(702, 731)
        Me.btnRefreshD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshD.Name = "btnRefreshD"
        Me.btnRefreshD.Size = New System.Drawing.Size(94, 32)
        Me.btnRefreshD.TabIndex = 367
        Me.btnRefreshD.Text = "&Refresh"
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(27, 738)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(93, 32)
        Me.Button3.TabIndex = 366
        Me.Button3.Text = "&Cancel"
        '
        'cbxSysInitErrStatus
        '
        Me.cbxSysInitErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysInitErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxSysInitErrStatus.FormattingEnabled = True
        Me.cbxSysInitErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxSysInitErrStatus.Location = New System.Drawing.Point(258, 598)
        Me.cbxSysInitErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysInitErrStatus.Name = "cbxSysInitErrStatus"
        Me.cbxSysInitErrStatus.Size = New System.Drawing.Size(695, 28)
        Me.cbxSysInitErrStatus.TabIndex = 365
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(24, 599)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(179, 20)
        Me.Label238.TabIndex = 364
        Me.Label238.Text = "Main Sys Init  Err Status"
        '
        'cbxRunTimeErrStatus
        '
        Me.cbxRunTimeErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxRunTimeErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxRunTimeErrStatus.FormattingEnabled = True
        Me.cbxRunTimeErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxRunTimeErrStatus.Location = New System.Drawing.Point(258, 558)
        Me.cbxRunTimeErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxRunTimeErrStatus.Name = "cbxRunTimeErrStatus"
        Me.cbxRunTimeErrStatus.Size = New System.Drawing.Size(695, 28)
        Me.cbxRunTimeErrStatus.TabIndex = 363
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(24, 558)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(183, 20)
        Me.Label239.TabIndex = 362
        Me.Label239.Text = "Main Runtime Err Status"
        '
        'cbxSysErrStatus
        '
        Me.cbxSysErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxSysErrStatus.FormattingEnabled = True
        Me.cbxSysErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxSysErrStatus.Location = New System.Drawing.Point(258, 518)
        Me.cbxSysErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysErrStatus.Name = "cbxSysErrStatus"
        Me.cbxSysErrStatus.Size = New System.Drawing.Size(695, 28)
        Me.cbxSysErrStatus.TabIndex = 361
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(24, 518)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(149, 20)
        Me.Label240.TabIndex = 360
        Me.Label240.Text = "Main Sys Err Status"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label241.Location = New System.Drawing.Point(24, 166)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(200, 20)
        Me.Label241.TabIndex = 358
        Me.Label241.Text = "Min CPLD 1 Window Count"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label242.Location = New System.Drawing.Point(514, 454)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(146, 20)
        Me.Label242.TabIndex = 357
        Me.Label242.Text = "Last HV Control TC"
        '
        'txtStableHVStep1
        '
        Me.txtStableHVStep1.Location = New System.Drawing.Point(779, 307)
        Me.txtStableHVStep1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStableHVStep1.Name = "txtStableHVStep1"
        Me.txtStableHVStep1.ReadOnly = True
        Me.txtStableHVStep1.Size = New System.Drawing.Size(174, 26)
        Me.txtStableHVStep1.TabIndex = 355
        '
        'Label243
        '
        Me.Label243.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(24, 454)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(150, 20)
        Me.Label243.TabIndex = 320
        Me.Label243.Text = "HV Control TC (sec)"
        '
        'txtLastTempD
        '
        Me.txtLastTempD.Location = New System.Drawing.Point(258, 310)
        Me.txtLastTempD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTempD.Name = "txtLastTempD"
        Me.txtLastTempD.ReadOnly = True
        Me.txtLastTempD.Size = New System.Drawing.Size(145, 26)
        Me.txtLastTempD.TabIndex = 335
        '
        'txtHVControlTC
        '
        Me.txtHVControlTC.ForeColor = System.Drawing.Color.Green
        Me.txtHVControlTC.Location = New System.Drawing.Point(258, 454)
        Me.txtHVControlTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVControlTC.Name = "txtHVControlTC"
        Me.txtHVControlTC.ReadOnly = True
        Me.txtHVControlTC.Size = New System.Drawing.Size(145, 26)
        Me.txtHVControlTC.TabIndex = 324
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(24, 346)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(152, 20)
        Me.Label244.TabIndex = 323
        Me.Label244.Text = "RTD Raw Temp (°C)"
        '
        'txtRTDTempD
        '
        Me.txtRTDTempD.ForeColor = System.Drawing.Color.Green
        Me.txtRTDTempD.Location = New System.Drawing.Point(258, 346)
        Me.txtRTDTempD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRTDTempD.Name = "txtRTDTempD"
        Me.txtRTDTempD.ReadOnly = True
        Me.txtRTDTempD.Size = New System.Drawing.Size(145, 26)
        Me.txtRTDTempD.TabIndex = 325
        '
        'lblHV0Control
        '
        Me.lblHV0Control.AutoSize = True
        Me.lblHV0Control.Location = New System.Drawing.Point(514, 382)
        Me.lblHV0Control.Name = "lblHV0Control"
        Me.lblHV0Control.Size = New System.Drawing.Size(180, 20)
        Me.lblHV0Control.TabIndex = 346
        Me.lblHV0Control.Text = "HV 1 Volt (Auto Control)"
        '
        'txtHV0AutoControl
        '
        Me.txtHV0AutoControl.ForeColor = System.Drawing.Color.Green
        Me.txtHV0AutoControl.Location = New System.Drawing.Point(779, 379)
        Me.txtHV0AutoControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHV0AutoControl.Name = "txtHV0AutoControl"
        Me.txtHV0AutoControl.ReadOnly = True
        Me.txtHV0AutoControl.Size = New System.Drawing.Size(174, 26)
        Me.txtHV0AutoControl.TabIndex = 347
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label245.Location = New System.Drawing.Point(514, 310)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(184, 20)
        Me.Label245.TabIndex = 354
        Me.Label245.Text = "Stable Hi Voltage 1 Step"
        '
        'lblHV1Control
        '
        Me.lblHV1Control.AutoSize = True
        Me.lblHV1Control.Enabled = False
        Me.lblHV1Control.Location = New System.Drawing.Point(514, 418)
        Me.lblHV1Control.Name = "lblHV1Control"
        Me.lblHV1Control.Size = New System.Drawing.Size(180, 20)
        Me.lblHV1Control.TabIndex = 348
        Me.lblHV1Control.Text = "HV 2 Volt (Auto Control)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtCPUTemp
        '
        Me.txtCPUTemp.ForeColor = System.Drawing.Color.Green
        Me.txtCPUTemp.Location = New System.Drawing.Point(258, 274)
        Me.txtCPUTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCPUTemp.Name = "txtCPUTemp"
        Me.txtCPUTemp.ReadOnly = True
        Me.txtCPUTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtCPUTemp.TabIndex = 319
        '
        'txtHV1AutoControl
        '
        Me.txtHV1AutoControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtHV1AutoControl.Location = New System.Drawing.Point(779, 415)
        Me.txtHV1AutoControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHV1AutoControl.Name = "txtHV1AutoControl"
        Me.txtHV1AutoControl.ReadOnly = True
        Me.txtHV1AutoControl.Size = New System.Drawing.Size(174, 26)
        Me.txtHV1AutoControl.TabIndex = 349
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label247.Location = New System.Drawing.Point(24, 310)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(165, 20)
        Me.Label247.TabIndex = 339
        Me.Label247.Text = "Last Board Temp (°C) "
        '
        'Label248
        '
        Me.Label248.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(24, 22)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(91, 20)
        Me.Label248.TabIndex = 344
        Me.Label248.Text = "Data Count"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(514, 346)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(133, 20)
        Me.Label249.TabIndex = 331
        Me.Label249.Text = "Top Count Stable"
        '
        'txtTopCountStable
        '
        Me.txtTopCountStable.ForeColor = System.Drawing.Color.Green
        Me.txtTopCountStable.Location = New System.Drawing.Point(779, 343)
        Me.txtTopCountStable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTopCountStable.Name = "txtTopCountStable"
        Me.txtTopCountStable.ReadOnly = True
        Me.txtTopCountStable.Size = New System.Drawing.Size(174, 26)
        Me.txtTopCountStable.TabIndex = 332
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(24, 274)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(163, 20)
        Me.Label250.TabIndex = 318
        Me.Label250.Text = "CPU Board Temp (°C)"
        '
        'txtTopCount
        '
        Me.txtTopCount.ForeColor = System.Drawing.Color.Green
        Me.txtTopCount.Location = New System.Drawing.Point(258, 58)
        Me.txtTopCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTopCount.Name = "txtTopCount"
        Me.txtTopCount.ReadOnly = True
        Me.txtTopCount.Size = New System.Drawing.Size(145, 26)
        Me.txtTopCount.TabIndex = 343
        '
        'txtDataCount
        '
        Me.txtDataCount.ForeColor = System.Drawing.Color.Green
        Me.txtDataCount.Location = New System.Drawing.Point(258, 22)
        Me.txtDataCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDataCount.Name = "txtDataCount"
        Me.txtDataCount.ReadOnly = True
        Me.txtDataCount.Size = New System.Drawing.Size(145, 26)
        Me.txtDataCount.TabIndex = 345
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(24, 58)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(83, 20)
        Me.Label251.TabIndex = 341
        Me.Label251.Text = "Top Count"
        '
        'txtWCount1D
        '
        Me.txtWCount1D.Location = New System.Drawing.Point(779, 163)
        Me.txtWCount1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtWCount1D.Name = "txtWCount1D"
        Me.txtWCount1D.ReadOnly = True
        Me.txtWCount1D.Size = New System.Drawing.Size(175, 26)
        Me.txtWCount1D.TabIndex = 352
        '
        'Label252
        '
        Me.Label252.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(24, 94)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(104, 20)
        Me.Label252.TabIndex = 350
        Me.Label252.Text = "Center Count"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label253.Location = New System.Drawing.Point(514, 166)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(193, 20)
        Me.Label253.TabIndex = 353
        Me.Label253.Text = "Last CPLD Window Count"
        '
        'txtLastHV0StepD
        '
        Me.txtLastHV0StepD.Location = New System.Drawing.Point(779, 271)
        Me.txtLastHV0StepD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastHV0StepD.Name = "txtLastHV0StepD"
        Me.txtLastHV0StepD.ReadOnly = True
        Me.txtLastHV0StepD.Size = New System.Drawing.Size(174, 26)
        Me.txtLastHV0StepD.TabIndex = 333
        '
        'txtIBPTempStable
        '
        Me.txtIBPTempStable.ForeColor = System.Drawing.Color.Green
        Me.txtIBPTempStable.Location = New System.Drawing.Point(258, 418)
        Me.txtIBPTempStable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIBPTempStable.Name = "txtIBPTempStable"
        Me.txtIBPTempStable.ReadOnly = True
        Me.txtIBPTempStable.Size = New System.Drawing.Size(145, 26)
        Me.txtIBPTempStable.TabIndex = 327
        '
        'txtLasHVControl1D
        '
        Me.txtLasHVControl1D.Location = New System.Drawing.Point(779, 199)
        Me.txtLasHVControl1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLasHVControl1D.Name = "txtLasHVControl1D"
        Me.txtLasHVControl1D.ReadOnly = True
        Me.txtLasHVControl1D.Size = New System.Drawing.Size(174, 26)
        Me.txtLasHVControl1D.TabIndex = 330
        '
        'txtCenterCount
        '
        Me.txtCenterCount.ForeColor = System.Drawing.Color.Green
        Me.txtCenterCount.Location = New System.Drawing.Point(258, 94)
        Me.txtCenterCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCenterCount.Name = "txtCenterCount"
        Me.txtCenterCount.ReadOnly = True
        Me.txtCenterCount.Size = New System.Drawing.Size(145, 26)
        Me.txtCenterCount.TabIndex = 351
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(24, 418)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(202, 20)
        Me.Label254.TabIndex = 326
        Me.Label254.Text = "IBP Board Temp (Stable°C)"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label255.Location = New System.Drawing.Point(514, 274)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(169, 20)
        Me.Label255.TabIndex = 338
        Me.Label255.Text = "Last Hi Voltage 1 Step"
        '
        'txtBaseCount
        '
        Me.txtBaseCount.ForeColor = System.Drawing.Color.Green
        Me.txtBaseCount.Location = New System.Drawing.Point(258, 130)
        Me.txtBaseCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBaseCount.Name = "txtBaseCount"
        Me.txtBaseCount.ReadOnly = True
        Me.txtBaseCount.Size = New System.Drawing.Size(145, 26)
        Me.txtBaseCount.TabIndex = 342
        '
        'Label256
        '
        Me.Label256.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(24, 130)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(93, 20)
        Me.Label256.TabIndex = 340
        Me.Label256.Text = "Base Count"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label257.Location = New System.Drawing.Point(514, 202)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(186, 20)
        Me.Label257.TabIndex = 337
        Me.Label257.Text = "Last Hi Voltage 1 Control"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(24, 382)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(156, 20)
        Me.Label258.TabIndex = 321
        Me.Label258.Text = "IBP Board Temp (°C)"
        '
        'txtIBPTemp
        '
        Me.txtIBPTemp.ForeColor = System.Drawing.Color.Green
        Me.txtIBPTemp.Location = New System.Drawing.Point(258, 382)
        Me.txtIBPTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIBPTemp.Name = "txtIBPTemp"
        Me.txtIBPTemp.ReadOnly = True
        Me.txtIBPTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtIBPTemp.TabIndex = 322
        '
        'lblHVMonitor0
        '
        Me.lblHVMonitor0.AutoSize = True
        Me.lblHVMonitor0.Location = New System.Drawing.Point(24, 202)
        Me.lblHVMonitor0.Name = "lblHVMonitor0"
        Me.lblHVMonitor0.Size = New System.Drawing.Size(161, 20)
        Me.lblHVMonitor0.TabIndex = 328
        Me.lblHVMonitor0.Text = "HV Monitor Voltage 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtHVMonitor0
        '
        Me.txtHVMonitor0.ForeColor = System.Drawing.Color.Green
        Me.txtHVMonitor0.Location = New System.Drawing.Point(258, 202)
        Me.txtHVMonitor0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVMonitor0.Name = "txtHVMonitor0"
        Me.txtHVMonitor0.ReadOnly = True
        Me.txtHVMonitor0.Size = New System.Drawing.Size(145, 26)
        Me.txtHVMonitor0.TabIndex = 329
        '
        'txtHVMonitor1
        '
        Me.txtHVMonitor1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtHVMonitor1.Location = New System.Drawing.Point(258, 238)
        Me.txtHVMonitor1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVMonitor1.Name = "txtHVMonitor1"
        Me.txtHVMonitor1.ReadOnly = True
        Me.txtHVMonitor1.Size = New System.Drawing.Size(145, 26)
        Me.txtHVMonitor1.TabIndex = 336
        '
        'lblHVMonitor1
        '
        Me.lblHVMonitor1.AutoSize = True
        Me.lblHVMonitor1.Enabled = False
        Me.lblHVMonitor1.Location = New System.Drawing.Point(24, 238)
        Me.lblHVMonitor1.Name = "lblHVMonitor1"
        Me.lblHVMonitor1.Size = New System.Drawing.Size(161, 20)
        Me.lblHVMonitor1.TabIndex = 334
        Me.lblHVMonitor1.Text = "HV Monitor Voltage 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cbxDetectorLengthUnit
        '
        Me.cbxDetectorLengthUnit.FormattingEnabled = True
        Me.cbxDetectorLengthUnit.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit.Location = New System.Drawing.Point(1238, 721)
        Me.cbxDetectorLengthUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit.Name = "cbxDetectorLengthUnit"
        Me.cbxDetectorLengthUnit.Size = New System.Drawing.Size(178, 28)
        Me.cbxDetectorLengthUnit.TabIndex = 15
        Me.cbxDetectorLengthUnit.Text = "ft"
        Me.cbxDetectorLengthUnit.Visible = False
        '
        'txtDetectorLength
        '
        Me.txtDetectorLength.Location = New System.Drawing.Point(1218, 752)
        Me.txtDetectorLength.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDetectorLength.Name = "txtDetectorLength"
        Me.txtDetectorLength.Size = New System.Drawing.Size(176, 26)
        Me.txtDetectorLength.TabIndex = 290
        Me.txtDetectorLength.Visible = False
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label261.Location = New System.Drawing.Point(1087, 764)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(125, 20)
        Me.Label261.TabIndex = 291
        Me.Label261.Text = "Detector Length"
        Me.Label261.Visible = False
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label260.Location = New System.Drawing.Point(1082, 721)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(158, 20)
        Me.Label260.TabIndex = 289
        Me.Label260.Text = "Detector Length Unit"
        Me.Label260.Visible = False
        '
        'cboInCalibrationR
        '
        Me.cboInCalibrationR.Enabled = False
        Me.cboInCalibrationR.ItemHeight = 20
        Me.cboInCalibrationR.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibrationR.Location = New System.Drawing.Point(1161, 204)
        Me.cboInCalibrationR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboInCalibrationR.Name = "cboInCalibrationR"
        Me.cboInCalibrationR.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibrationR.TabIndex = 408
        Me.cboInCalibrationR.Text = "Normal"
        Me.cboInCalibrationR.Visible = False
        '
        'cboInCalibrationD
        '
        Me.cboInCalibrationD.Enabled = False
        Me.cboInCalibrationD.ItemHeight = 20
        Me.cboInCalibrationD.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibrationD.Location = New System.Drawing.Point(1161, 169)
        Me.cboInCalibrationD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboInCalibrationD.Name = "cboInCalibrationD"
        Me.cboInCalibrationD.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibrationD.TabIndex = 407
        Me.cboInCalibrationD.Text = "Normal"
        Me.cboInCalibrationD.Visible = False
        '
        'chartUpdateTimerRTD
        '
        Me.chartUpdateTimerRTD.Interval = 900
        '
        'cbxDensityUnit4
        '
        Me.cbxDensityUnit4.ItemHeight = 20
        Me.cbxDensityUnit4.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit4.Location = New System.Drawing.Point(1335, 485)
        Me.cbxDensityUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit4.Name = "cbxDensityUnit4"
        Me.cbxDensityUnit4.Size = New System.Drawing.Size(193, 28)
        Me.cbxDensityUnit4.TabIndex = 102
        Me.cbxDensityUnit4.Text = "g/cc"
        Me.cbxDensityUnit4.Visible = False
        '
        'Label167
        '
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(1074, 489)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(250, 34)
        Me.Label167.TabIndex = 108
        Me.Label167.Text = "Measurement #4 Density Unit"
        Me.Label167.Visible = False
        '
        'cbxDensityUnit3
        '
        Me.cbxDensityUnit3.ItemHeight = 20
        Me.cbxDensityUnit3.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit3.Location = New System.Drawing.Point(1335, 382)
        Me.cbxDensityUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit3.Name = "cbxDensityUnit3"
        Me.cbxDensityUnit3.Size = New System.Drawing.Size(193, 28)
        Me.cbxDensityUnit3.TabIndex = 100
        Me.cbxDensityUnit3.Text = "g/cc"
        Me.cbxDensityUnit3.Visible = False
        '
        'Label168
        '
        Me.Label168.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label168.Location = New System.Drawing.Point(1074, 388)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(250, 34)
        Me.Label168.TabIndex = 107
        Me.Label168.Text = "Measurement #3 Density Unit"
        Me.Label168.Visible = False
        '
        'cbxDensityUnit2
        '
        Me.cbxDensityUnit2.ItemHeight = 20
        Me.cbxDensityUnit2.Items.AddRange(New Object() {"None", "g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit2.Location = New System.Drawing.Point(1335, 282)
        Me.cbxDensityUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit2.Name = "cbxDensityUnit2"
        Me.cbxDensityUnit2.Size = New System.Drawing.Size(193, 28)
        Me.cbxDensityUnit2.TabIndex = 98


    End Sub

End Class
