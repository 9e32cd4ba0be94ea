Partial Public Class frmIP2010Det4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.txtCPLDVersion.TabIndex = 308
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
        Me.TabPage17.Size = New System.Drawing.Size(1044, 802)
        Me.TabPage17.TabIndex = 8
        Me.TabPage17.Text = "Diagnosis"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'txtAccTC2
        '
        Me.txtAccTC2.Location = New System.Drawing.Point(753, 125)
        Me.txtAccTC2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccTC2.Name = "txtAccTC2"
        Me.txtAccTC2.ReadOnly = True
        Me.txtAccTC2.Size = New System.Drawing.Size(174, 26)
        Me.txtAccTC2.TabIndex = 445
        '
        'txtAccWC2
        '
        Me.txtAccWC2.Location = New System.Drawing.Point(753, 88)
        Me.txtAccWC2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccWC2.Name = "txtAccWC2"
        Me.txtAccWC2.ReadOnly = True
        Me.txtAccWC2.Size = New System.Drawing.Size(174, 26)
        Me.txtAccWC2.TabIndex = 444
        '
        'txtAccTC1
        '
        Me.txtAccTC1.Location = New System.Drawing.Point(753, 51)
        Me.txtAccTC1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccTC1.Name = "txtAccTC1"
        Me.txtAccTC1.ReadOnly = True
        Me.txtAccTC1.Size = New System.Drawing.Size(174, 26)
        Me.txtAccTC1.TabIndex = 443
        '
        'txtLasHVControl2D
        '
        Me.txtLasHVControl2D.Location = New System.Drawing.Point(753, 232)
        Me.txtLasHVControl2D.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLasHVControl2D.Name = "txtLasHVControl2D"
        Me.txtLasHVControl2D.ReadOnly = True
        Me.txtLasHVControl2D.Size = New System.Drawing.Size(175, 26)
        Me.txtLasHVControl2D.TabIndex = 442
        '
        'txtAccWC1
        '
        Me.txtAccWC1.Location = New System.Drawing.Point(753, 14)
        Me.txtAccWC1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccWC1.Name = "txtAccWC1"
        Me.txtAccWC1.ReadOnly = True
        Me.txtAccWC1.Size = New System.Drawing.Size(174, 26)
        Me.txtAccWC1.TabIndex = 441
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(513, 125)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(190, 20)
        Me.Label262.TabIndex = 440
        Me.Label262.Text = "Accumulated Tail Count 2"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(513, 89)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(222, 20)
        Me.Label259.TabIndex = 439
        Me.Label259.Text = "Accumulated Window Count 2"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(513, 54)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(190, 20)
        Me.Label246.TabIndex = 438
        Me.Label246.Text = "Accumulated Tail Count 1"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(513, 18)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(222, 20)
        Me.Label220.TabIndex = 437
        Me.Label220.Text = "Accumulated Window Count 1"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(513, 234)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(186, 20)
        Me.Label218.TabIndex = 436
        Me.Label218.Text = "Last Hi Voltage 2 Control"
        '
        'lblHV1Diag
        '
        Me.lblHV1Diag.AutoSize = True
        Me.lblHV1Diag.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV1Diag.Location = New System.Drawing.Point(512, 646)
        Me.lblHV1Diag.Name = "lblHV1Diag"
        Me.lblHV1Diag.Size = New System.Drawing.Size(120, 25)
        Me.lblHV1Diag.TabIndex = 435
        Me.lblHV1Diag.Text = "HV2 Status"
        '
        'txtMinWCount1D
        '
        Me.txtMinWCount1D.ForeColor = System.Drawing.Color.Red
        Me.txtMinWCount1D.Location = New System.Drawing.Point(248, 161)
        Me.txtMinWCount1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinWCount1D.Name = "txtMinWCount1D"
        Me.txtMinWCount1D.ReadOnly = True
        Me.txtMinWCount1D.Size = New System.Drawing.Size(145, 26)
        Me.txtMinWCount1D.TabIndex = 434
        '
        'txtLastTCD
        '
        Me.txtLastTCD.ForeColor = System.Drawing.Color.Red
        Me.txtLastTCD.Location = New System.Drawing.Point(753, 450)
        Me.txtLastTCD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTCD.Name = "txtLastTCD"
        Me.txtLastTCD.ReadOnly = True
        Me.txtLastTCD.Size = New System.Drawing.Size(174, 26)
        Me.txtLastTCD.TabIndex = 433
        '
        'lblHV0Diag
        '
        Me.lblHV0Diag.AutoSize = True
        Me.lblHV0Diag.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHV0Diag.ForeColor = System.Drawing.Color.Black
        Me.lblHV0Diag.Location = New System.Drawing.Point(21, 646)
        Me.lblHV0Diag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHV0Diag.Name = "lblHV0Diag"
        Me.lblHV0Diag.Size = New System.Drawing.Size(120, 25)
        Me.lblHV0Diag.TabIndex = 432
        Me.lblHV0Diag.Text = "HV1 Status"
        '
        'chkAuto2
        '
        Me.chkAuto2.AutoSize = True
        Me.chkAuto2.Location = New System.Drawing.Point(330, 732)
        Me.chkAuto2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAuto2.Name = "chkAuto2"
        Me.chkAuto2.Size = New System.Drawing.Size(130, 24)
        Me.chkAuto2.TabIndex = 431
        Me.chkAuto2.Text = "Auto Refresh"
        Me.chkAuto2.UseVisualStyleBackColor = True
        '
        'btnRefreshD
        '
        Me.btnRefreshD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshD.Location = New System.Drawing.Point(701, 726)
        Me.btnRefreshD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshD.Name = "btnRefreshD"
        Me.btnRefreshD.Size = New System.Drawing.Size(94, 32)
        Me.btnRefreshD.TabIndex = 430
        Me.btnRefreshD.Text = "&Refresh"
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(26, 732)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(93, 32)
        Me.Button3.TabIndex = 429
        Me.Button3.Text = "&Cancel"
        '
        'cbxSysInitErrStatus
        '
        Me.cbxSysInitErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysInitErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxSysInitErrStatus.FormattingEnabled = True
        Me.cbxSysInitErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxSysInitErrStatus.Location = New System.Drawing.Point(248, 592)
        Me.cbxSysInitErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysInitErrStatus.Name = "cbxSysInitErrStatus"
        Me.cbxSysInitErrStatus.Size = New System.Drawing.Size(680, 28)
        Me.cbxSysInitErrStatus.TabIndex = 428
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(22, 594)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(179, 20)
        Me.Label238.TabIndex = 427
        Me.Label238.Text = "Main Sys Init  Err Status"
        '
        'cbxRunTimeErrStatus
        '
        Me.cbxRunTimeErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxRunTimeErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxRunTimeErrStatus.FormattingEnabled = True
        Me.cbxRunTimeErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxRunTimeErrStatus.Location = New System.Drawing.Point(248, 552)
        Me.cbxRunTimeErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxRunTimeErrStatus.Name = "cbxRunTimeErrStatus"
        Me.cbxRunTimeErrStatus.Size = New System.Drawing.Size(680, 28)
        Me.cbxRunTimeErrStatus.TabIndex = 426
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(22, 552)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(183, 20)
        Me.Label239.TabIndex = 425
        Me.Label239.Text = "Main Runtime Err Status"
        '
        'cbxSysErrStatus
        '
        Me.cbxSysErrStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysErrStatus.ForeColor = System.Drawing.Color.Green
        Me.cbxSysErrStatus.FormattingEnabled = True
        Me.cbxSysErrStatus.Items.AddRange(New Object() {"SYSINIT", "RUNTIME"})
        Me.cbxSysErrStatus.Location = New System.Drawing.Point(248, 512)
        Me.cbxSysErrStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysErrStatus.Name = "cbxSysErrStatus"
        Me.cbxSysErrStatus.Size = New System.Drawing.Size(680, 28)
        Me.cbxSysErrStatus.TabIndex = 424
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(22, 512)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(149, 20)
        Me.Label240.TabIndex = 423
        Me.Label240.Text = "Main Sys Err Status"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label241.Location = New System.Drawing.Point(22, 161)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(200, 20)
        Me.Label241.TabIndex = 422
        Me.Label241.Text = "Min CPLD 1 Window Count"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label242.Location = New System.Drawing.Point(513, 450)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(146, 20)
        Me.Label242.TabIndex = 421
        Me.Label242.Text = "Last HV Control TC"
        '
        'txtStableHVStep1
        '
        Me.txtStableHVStep1.Location = New System.Drawing.Point(753, 306)
        Me.txtStableHVStep1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStableHVStep1.Name = "txtStableHVStep1"
        Me.txtStableHVStep1.ReadOnly = True
        Me.txtStableHVStep1.Size = New System.Drawing.Size(174, 26)
        Me.txtStableHVStep1.TabIndex = 420
        '
        'Label243
        '
        Me.Label243.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(22, 454)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(150, 20)
        Me.Label243.TabIndex = 385
        Me.Label243.Text = "HV Control TC (sec)"
        '
        'txtLastTempD
        '
        Me.txtLastTempD.Location = New System.Drawing.Point(248, 306)
        Me.txtLastTempD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastTempD.Name = "txtLastTempD"
        Me.txtLastTempD.ReadOnly = True
        Me.txtLastTempD.Size = New System.Drawing.Size(145, 26)
        Me.txtLastTempD.TabIndex = 400
        '
        'txtHVControlTC
        '
        Me.txtHVControlTC.ForeColor = System.Drawing.Color.Green
        Me.txtHVControlTC.Location = New System.Drawing.Point(248, 454)
        Me.txtHVControlTC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVControlTC.Name = "txtHVControlTC"
        Me.txtHVControlTC.ReadOnly = True
        Me.txtHVControlTC.Size = New System.Drawing.Size(145, 26)
        Me.txtHVControlTC.TabIndex = 389
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(22, 348)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(152, 20)
        Me.Label244.TabIndex = 388
        Me.Label244.Text = "RTD Raw Temp (°C)"
        '
        'txtRTDTempD
        '
        Me.txtRTDTempD.ForeColor = System.Drawing.Color.Green
        Me.txtRTDTempD.Location = New System.Drawing.Point(248, 342)
        Me.txtRTDTempD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRTDTempD.Name = "txtRTDTempD"
        Me.txtRTDTempD.ReadOnly = True
        Me.txtRTDTempD.Size = New System.Drawing.Size(145, 26)
        Me.txtRTDTempD.TabIndex = 390
        '
        'lblHV0Control
        '
        Me.lblHV0Control.AutoSize = True
        Me.lblHV0Control.Location = New System.Drawing.Point(513, 378)
        Me.lblHV0Control.Name = "lblHV0Control"
        Me.lblHV0Control.Size = New System.Drawing.Size(180, 20)
        Me.lblHV0Control.TabIndex = 411
        Me.lblHV0Control.Text = "HV 1 Volt (Auto Control)"
        '
        'txtHV0AutoControl
        '
        Me.txtHV0AutoControl.ForeColor = System.Drawing.Color.Green
        Me.txtHV0AutoControl.Location = New System.Drawing.Point(753, 378)
        Me.txtHV0AutoControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHV0AutoControl.Name = "txtHV0AutoControl"
        Me.txtHV0AutoControl.ReadOnly = True
        Me.txtHV0AutoControl.Size = New System.Drawing.Size(174, 26)
        Me.txtHV0AutoControl.TabIndex = 412
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label245.Location = New System.Drawing.Point(513, 306)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(184, 20)
        Me.Label245.TabIndex = 419
        Me.Label245.Text = "Stable Hi Voltage 1 Step"
        '
        'lblHV1Control
        '
        Me.lblHV1Control.AutoSize = True
        Me.lblHV1Control.Enabled = False
        Me.lblHV1Control.Location = New System.Drawing.Point(513, 414)
        Me.lblHV1Control.Name = "lblHV1Control"
        Me.lblHV1Control.Size = New System.Drawing.Size(180, 20)
        Me.lblHV1Control.TabIndex = 413
        Me.lblHV1Control.Text = "HV 2 Volt (Auto Control)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtCPUTemp
        '
        Me.txtCPUTemp.ForeColor = System.Drawing.Color.Green
        Me.txtCPUTemp.Location = New System.Drawing.Point(248, 269)
        Me.txtCPUTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCPUTemp.Name = "txtCPUTemp"
        Me.txtCPUTemp.ReadOnly = True
        Me.txtCPUTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtCPUTemp.TabIndex = 384
        '
        'txtHV1AutoControl
        '
        Me.txtHV1AutoControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtHV1AutoControl.Location = New System.Drawing.Point(753, 414)
        Me.txtHV1AutoControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHV1AutoControl.Name = "txtHV1AutoControl"
        Me.txtHV1AutoControl.ReadOnly = True
        Me.txtHV1AutoControl.Size = New System.Drawing.Size(174, 26)
        Me.txtHV1AutoControl.TabIndex = 414
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label247.Location = New System.Drawing.Point(22, 305)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(165, 20)
        Me.Label247.TabIndex = 404
        Me.Label247.Text = "Last Board Temp (°C) "
        '
        'Label248
        '
        Me.Label248.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(22, 18)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(91, 20)
        Me.Label248.TabIndex = 409
        Me.Label248.Text = "Data Count"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(513, 342)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(133, 20)
        Me.Label249.TabIndex = 396
        Me.Label249.Text = "Top Count Stable"
        '
        'txtTopCountStable
        '
        Me.txtTopCountStable.ForeColor = System.Drawing.Color.Green
        Me.txtTopCountStable.Location = New System.Drawing.Point(753, 342)
        Me.txtTopCountStable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTopCountStable.Name = "txtTopCountStable"
        Me.txtTopCountStable.ReadOnly = True
        Me.txtTopCountStable.Size = New System.Drawing.Size(174, 26)
        Me.txtTopCountStable.TabIndex = 397
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(22, 269)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(163, 20)
        Me.Label250.TabIndex = 383
        Me.Label250.Text = "CPU Board Temp (°C)"
        '
        'txtTopCount
        '
        Me.txtTopCount.ForeColor = System.Drawing.Color.Green
        Me.txtTopCount.Location = New System.Drawing.Point(248, 52)
        Me.txtTopCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTopCount.Name = "txtTopCount"
        Me.txtTopCount.ReadOnly = True
        Me.txtTopCount.Size = New System.Drawing.Size(145, 26)
        Me.txtTopCount.TabIndex = 408
        '
        'txtDataCount
        '
        Me.txtDataCount.ForeColor = System.Drawing.Color.Green
        Me.txtDataCount.Location = New System.Drawing.Point(248, 18)
        Me.txtDataCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDataCount.Name = "txtDataCount"
        Me.txtDataCount.ReadOnly = True
        Me.txtDataCount.Size = New System.Drawing.Size(145, 26)
        Me.txtDataCount.TabIndex = 410
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(22, 52)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(83, 20)
        Me.Label251.TabIndex = 406
        Me.Label251.Text = "Top Count"
        '
        'txtWCount1D
        '
        Me.txtWCount1D.Location = New System.Drawing.Point(753, 161)
        Me.txtWCount1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtWCount1D.Name = "txtWCount1D"
        Me.txtWCount1D.ReadOnly = True
        Me.txtWCount1D.Size = New System.Drawing.Size(175, 26)
        Me.txtWCount1D.TabIndex = 417
        '
        'Label252
        '
        Me.Label252.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(22, 89)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(104, 20)
        Me.Label252.TabIndex = 415
        Me.Label252.Text = "Center Count"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label253.Location = New System.Drawing.Point(513, 161)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(193, 20)
        Me.Label253.TabIndex = 418
        Me.Label253.Text = "Last CPLD Window Count"
        '
        'txtLastHV0StepD
        '
        Me.txtLastHV0StepD.Location = New System.Drawing.Point(753, 270)
        Me.txtLastHV0StepD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLastHV0StepD.Name = "txtLastHV0StepD"
        Me.txtLastHV0StepD.ReadOnly = True
        Me.txtLastHV0StepD.Size = New System.Drawing.Size(174, 26)
        Me.txtLastHV0StepD.TabIndex = 398
        '
        'txtIBPTempStable
        '
        Me.txtIBPTempStable.ForeColor = System.Drawing.Color.Green
        Me.txtIBPTempStable.Location = New System.Drawing.Point(248, 412)
        Me.txtIBPTempStable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIBPTempStable.Name = "txtIBPTempStable"
        Me.txtIBPTempStable.ReadOnly = True
        Me.txtIBPTempStable.Size = New System.Drawing.Size(145, 26)
        Me.txtIBPTempStable.TabIndex = 392
        '
        'txtLasHVControl1D
        '
        Me.txtLasHVControl1D.Location = New System.Drawing.Point(753, 198)
        Me.txtLasHVControl1D.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLasHVControl1D.Name = "txtLasHVControl1D"
        Me.txtLasHVControl1D.ReadOnly = True
        Me.txtLasHVControl1D.Size = New System.Drawing.Size(174, 26)
        Me.txtLasHVControl1D.TabIndex = 395
        '
        'txtCenterCount
        '
        Me.txtCenterCount.ForeColor = System.Drawing.Color.Green
        Me.txtCenterCount.Location = New System.Drawing.Point(248, 89)
        Me.txtCenterCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCenterCount.Name = "txtCenterCount"
        Me.txtCenterCount.ReadOnly = True
        Me.txtCenterCount.Size = New System.Drawing.Size(145, 26)
        Me.txtCenterCount.TabIndex = 416
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(22, 419)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(202, 20)
        Me.Label254.TabIndex = 391
        Me.Label254.Text = "IBP Board Temp (Stable°C)"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label255.Location = New System.Drawing.Point(513, 270)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(169, 20)
        Me.Label255.TabIndex = 403
        Me.Label255.Text = "Last Hi Voltage 1 Step"
        '
        'txtBaseCount
        '
        Me.txtBaseCount.ForeColor = System.Drawing.Color.Green
        Me.txtBaseCount.Location = New System.Drawing.Point(248, 125)
        Me.txtBaseCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBaseCount.Name = "txtBaseCount"
        Me.txtBaseCount.ReadOnly = True
        Me.txtBaseCount.Size = New System.Drawing.Size(145, 26)
        Me.txtBaseCount.TabIndex = 407
        '
        'Label256
        '
        Me.Label256.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(22, 125)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(93, 20)
        Me.Label256.TabIndex = 405
        Me.Label256.Text = "Base Count"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label257.Location = New System.Drawing.Point(513, 198)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(186, 20)
        Me.Label257.TabIndex = 402
        Me.Label257.Text = "Last Hi Voltage 1 Control"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(22, 382)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(156, 20)
        Me.Label258.TabIndex = 386
        Me.Label258.Text = "IBP Board Temp (°C)"
        '
        'txtIBPTemp
        '
        Me.txtIBPTemp.ForeColor = System.Drawing.Color.Green
        Me.txtIBPTemp.Location = New System.Drawing.Point(248, 376)
        Me.txtIBPTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIBPTemp.Name = "txtIBPTemp"
        Me.txtIBPTemp.ReadOnly = True
        Me.txtIBPTemp.Size = New System.Drawing.Size(145, 26)
        Me.txtIBPTemp.TabIndex = 387
        '
        'lblHVMonitor0
        '
        Me.lblHVMonitor0.AutoSize = True
        Me.lblHVMonitor0.Location = New System.Drawing.Point(22, 198)
        Me.lblHVMonitor0.Name = "lblHVMonitor0"
        Me.lblHVMonitor0.Size = New System.Drawing.Size(161, 20)
        Me.lblHVMonitor0.TabIndex = 393
        Me.lblHVMonitor0.Text = "HV Monitor Voltage 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtHVMonitor0
        '
        Me.txtHVMonitor0.ForeColor = System.Drawing.Color.Green
        Me.txtHVMonitor0.Location = New System.Drawing.Point(248, 198)
        Me.txtHVMonitor0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVMonitor0.Name = "txtHVMonitor0"
        Me.txtHVMonitor0.ReadOnly = True
        Me.txtHVMonitor0.Size = New System.Drawing.Size(145, 26)
        Me.txtHVMonitor0.TabIndex = 394
        '
        'txtHVMonitor1
        '
        Me.txtHVMonitor1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtHVMonitor1.Location = New System.Drawing.Point(248, 234)
        Me.txtHVMonitor1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHVMonitor1.Name = "txtHVMonitor1"
        Me.txtHVMonitor1.ReadOnly = True
        Me.txtHVMonitor1.Size = New System.Drawing.Size(145, 26)
        Me.txtHVMonitor1.TabIndex = 401
        '
        'lblHVMonitor1
        '
        Me.lblHVMonitor1.AutoSize = True
        Me.lblHVMonitor1.Enabled = False
        Me.lblHVMonitor1.Location = New System.Drawing.Point(22, 234)
        Me.lblHVMonitor1.Name = "lblHVMonitor1"
        Me.lblHVMonitor1.Size = New System.Drawing.Size(161, 20)
        Me.lblHVMonitor1.TabIndex = 399
        Me.lblHVMonitor1.Text = "HV Monitor Voltage 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.cbxDensityUnit2.Text = "g/cc"
        Me.cbxDensityUnit2.Visible = False
        '
        'Label169
        '
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(1074, 286)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(250, 34)
        Me.Label169.TabIndex = 106
        Me.Label169.Text = "Measurement #2 Density Unit"
        Me.Label169.Visible = False
        '
        'cbxMeasurement4
        '
        Me.cbxMeasurement4.ItemHeight = 20
        Me.cbxMeasurement4.Location = New System.Drawing.Point(1335, 432)
        Me.cbxMeasurement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement4.Name = "cbxMeasurement4"
        Me.cbxMeasurement4.Size = New System.Drawing.Size(193, 28)
        Me.cbxMeasurement4.TabIndex = 101
        Me.cbxMeasurement4.Text = "Density"
        Me.cbxMeasurement4.Visible = False
        '
        'Label170
        '
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(1074, 438)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(198, 35)
        Me.Label170.TabIndex = 105
        Me.Label170.Text = "Measurement #4"
        Me.Label170.Visible = False
        '
        'cbxMeasurement3
        '
        Me.cbxMeasurement3.ItemHeight = 20
        Me.cbxMeasurement3.Location = New System.Drawing.Point(1335, 332)
        Me.cbxMeasurement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement3.Name = "cbxMeasurement3"
        Me.cbxMeasurement3.Size = New System.Drawing.Size(193, 28)
        Me.cbxMeasurement3.TabIndex = 99
        Me.cbxMeasurement3.Text = "Density"
        Me.cbxMeasurement3.Visible = False
        '
        'Label171
        '
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub

End Class
