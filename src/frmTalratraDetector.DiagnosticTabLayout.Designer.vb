Partial Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()


        '
        'txtSoftwareErr
        '
        Me.txtSoftwareErr.TabIndex = 400
        Me.txtSoftwareErr.Visible = False
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(4, 5)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(200, 20)
        Me.Label223.TabIndex = 345
        Me.Label223.Text = "Talratra Pro Firmware Version"
        '
        'txtSysyemErr2
        '
        Me.txtSysyemErr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSysyemErr2.ForeColor = System.Drawing.Color.Green
        Me.txtSysyemErr2.Location = New System.Drawing.Point(236, 525)
        Me.txtSysyemErr2.Name = "txtSysyemErr2"
        Me.txtSysyemErr2.ReadOnly = True
        Me.txtSysyemErr2.Size = New System.Drawing.Size(703, 26)
        Me.txtSysyemErr2.TabIndex = 399
        Me.txtSysyemErr2.Visible = False
        '
        'txtCPLDVersion
        '
        Me.txtCPLDVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCPLDVersion.ForeColor = System.Drawing.Color.Green
        Me.txtCPLDVersion.Location = New System.Drawing.Point(724, 101)
        Me.txtCPLDVersion.Name = "txtCPLDVersion"
        Me.txtCPLDVersion.ReadOnly = True
        Me.txtCPLDVersion.Size = New System.Drawing.Size(204, 26)
        Me.txtCPLDVersion.TabIndex = 342
        '
        'txtSysyemErr1
        '
        Me.txtSysyemErr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSysyemErr1.ForeColor = System.Drawing.Color.Green
        Me.txtSysyemErr1.Location = New System.Drawing.Point(4, 517)
        Me.txtSysyemErr1.Name = "txtSysyemErr1"
        Me.txtSysyemErr1.ReadOnly = True
        Me.txtSysyemErr1.Size = New System.Drawing.Size(703, 26)
        Me.txtSysyemErr1.TabIndex = 398
        Me.txtSysyemErr1.Visible = False
        '
        'txtPrempType
        '
        Me.txtPrempType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrempType.ForeColor = System.Drawing.Color.Green
        Me.txtPrempType.Location = New System.Drawing.Point(724, 69)
        Me.txtPrempType.Name = "txtPrempType"
        Me.txtPrempType.ReadOnly = True
        Me.txtPrempType.Size = New System.Drawing.Size(204, 26)
        Me.txtPrempType.TabIndex = 341
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(4, 133)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(132, 20)
        Me.Label60.TabIndex = 397
        Me.Label60.Text = "ADC Vref 1.024V"
        '
        'Label237
        '
        Me.Label237.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(400, 37)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(143, 20)
        Me.Label237.TabIndex = 343
        Me.Label237.Text = "Power Supply Type"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(4, 101)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(159, 20)
        Me.Label58.TabIndex = 396
        Me.Label58.Text = "Pulse signal Amp avg"
        '
        'txtPowerType
        '
        Me.txtPowerType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPowerType.ForeColor = System.Drawing.Color.Green
        Me.txtPowerType.Location = New System.Drawing.Point(724, 37)
        Me.txtPowerType.Name = "txtPowerType"
        Me.txtPowerType.ReadOnly = True
        Me.txtPowerType.Size = New System.Drawing.Size(204, 26)
        Me.txtPowerType.TabIndex = 344
        '
        'txtADCBoardTemp
        '
        Me.txtADCBoardTemp.ForeColor = System.Drawing.Color.Green
        Me.txtADCBoardTemp.Location = New System.Drawing.Point(236, 357)
        Me.txtADCBoardTemp.Name = "txtADCBoardTemp"
        Me.txtADCBoardTemp.ReadOnly = True
        Me.txtADCBoardTemp.Size = New System.Drawing.Size(144, 26)
        Me.txtADCBoardTemp.TabIndex = 395
        '
        'Label236
        '
        Me.Label236.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(400, 69)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(102, 20)
        Me.Label236.TabIndex = 339
        Me.Label236.Text = "Preamp Type"
        '
        'txtADCOutputVolt1
        '
        Me.txtADCOutputVolt1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCOutputVolt1.ForeColor = System.Drawing.Color.Green
        Me.txtADCOutputVolt1.Location = New System.Drawing.Point(724, 261)
        Me.txtADCOutputVolt1.Name = "txtADCOutputVolt1"
        Me.txtADCOutputVolt1.ReadOnly = True
        Me.txtADCOutputVolt1.Size = New System.Drawing.Size(204, 26)
        Me.txtADCOutputVolt1.TabIndex = 393
        '
        'Label235
        '
        Me.Label235.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(400, 101)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(109, 20)
        Me.Label235.TabIndex = 340
        Me.Label235.Text = "CPLD Version"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(400, 261)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(138, 20)
        Me.Label56.TabIndex = 392
        Me.Label56.Text = "ADC output Volt 1"
        '
        'txtIBPVersion
        '
        Me.txtIBPVersion.ForeColor = System.Drawing.Color.Green
        Me.txtIBPVersion.Location = New System.Drawing.Point(236, 5)
        Me.txtIBPVersion.Name = "txtIBPVersion"
        Me.txtIBPVersion.ReadOnly = True
        Me.txtIBPVersion.Size = New System.Drawing.Size(144, 26)
        Me.txtIBPVersion.TabIndex = 346
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(400, 357)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(264, 20)
        Me.Label57.TabIndex = 387
        Me.Label57.Text = "Process Data Count Histogram Calc"
        Me.Label57.Visible = False
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(400, 5)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(211, 20)
        Me.Label222.TabIndex = 347
        Me.Label222.Text = "Talratra Pro Compile Date/Time"
        '
        'txtADCOutputVolt2
        '
        Me.txtADCOutputVolt2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCOutputVolt2.ForeColor = System.Drawing.Color.Green
        Me.txtADCOutputVolt2.Location = New System.Drawing.Point(724, 293)
        Me.txtADCOutputVolt2.Name = "txtADCOutputVolt2"
        Me.txtADCOutputVolt2.ReadOnly = True
        Me.txtADCOutputVolt2.Size = New System.Drawing.Size(204, 26)
        Me.txtADCOutputVolt2.TabIndex = 391
        '
        'txtCompileDTIBP
        '
        Me.txtCompileDTIBP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompileDTIBP.ForeColor = System.Drawing.Color.Green
        Me.txtCompileDTIBP.Location = New System.Drawing.Point(724, 5)
        Me.txtCompileDTIBP.Name = "txtCompileDTIBP"
        Me.txtCompileDTIBP.ReadOnly = True
        Me.txtCompileDTIBP.Size = New System.Drawing.Size(204, 26)
        Me.txtCompileDTIBP.TabIndex = 348
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(400, 293)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(138, 20)
        Me.Label59.TabIndex = 390
        Me.Label59.Text = "ADC output Volt 2"
        '
        'btnRefreshS
        '
        Me.btnRefreshS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshS.Location = New System.Drawing.Point(832, 544)
        Me.btnRefreshS.Name = "btnRefreshS"
        Me.btnRefreshS.Size = New System.Drawing.Size(95, 33)
        Me.btnRefreshS.TabIndex = 349
        Me.btnRefreshS.Text = "&Refresh"
        '
        'txtRTDTemperature
        '
        Me.txtRTDTemperature.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRTDTemperature.ForeColor = System.Drawing.Color.Green
        Me.txtRTDTemperature.Location = New System.Drawing.Point(724, 325)
        Me.txtRTDTemperature.Name = "txtRTDTemperature"
        Me.txtRTDTemperature.ReadOnly = True
        Me.txtRTDTemperature.Size = New System.Drawing.Size(204, 26)
        Me.txtRTDTemperature.TabIndex = 388
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 37)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(152, 20)
        Me.Label42.TabIndex = 350
        Me.Label42.Text = "Talratra Pro Board Rev"
        '
        'TextBox28
        '
        Me.TextBox28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox28.ForeColor = System.Drawing.Color.Green
        Me.TextBox28.Location = New System.Drawing.Point(724, 357)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(204, 26)
        Me.TextBox28.TabIndex = 389
        Me.TextBox28.Visible = False
        '
        'txtTalratraProBoardRev
        '
        Me.txtTalratraProBoardRev.ForeColor = System.Drawing.Color.Green
        Me.txtTalratraProBoardRev.Location = New System.Drawing.Point(236, 37)
        Me.txtTalratraProBoardRev.Name = "txtTalratraProBoardRev"
        Me.txtTalratraProBoardRev.ReadOnly = True
        Me.txtTalratraProBoardRev.Size = New System.Drawing.Size(144, 26)
        Me.txtTalratraProBoardRev.TabIndex = 351
        '
        'txtADCHVVout
        '
        Me.txtADCHVVout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCHVVout.ForeColor = System.Drawing.Color.Green
        Me.txtADCHVVout.Location = New System.Drawing.Point(724, 133)
        Me.txtADCHVVout.Name = "txtADCHVVout"
        Me.txtADCHVVout.ReadOnly = True
        Me.txtADCHVVout.Size = New System.Drawing.Size(204, 26)
        Me.txtADCHVVout.TabIndex = 385
        '
        'Label230
        '
        Me.Label230.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(4, 485)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(140, 20)
        Me.Label230.TabIndex = 354
        Me.Label230.Text = "Software Err Code"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(400, 133)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(108, 20)
        Me.Label52.TabIndex = 384
        Me.Label52.Text = "ADC HV Vout"
        '
        'Label228
        '
        Me.Label228.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(4, 453)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(151, 20)
        Me.Label228.TabIndex = 353
        Me.Label228.Text = "System Err Code #2"
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(400, 229)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(122, 20)
        Me.Label53.TabIndex = 379
        Me.Label53.Text = "ADC HV Isense"
        '
        'Label225
        '
        Me.Label225.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(4, 421)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(151, 20)
        Me.Label225.TabIndex = 352
        Me.Label225.Text = "System Err Code #1"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(400, 197)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(110, 20)
        Me.Label54.TabIndex = 378
        Me.Label54.Text = "ADC HV MON"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(4, 389)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(184, 20)
        Me.Label224.TabIndex = 355
        Me.Label224.Text = "System Status Summary"
        '
        'txtADCGCVout
        '
        Me.txtADCGCVout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCGCVout.ForeColor = System.Drawing.Color.Green
        Me.txtADCGCVout.Location = New System.Drawing.Point(724, 165)
        Me.txtADCGCVout.Name = "txtADCGCVout"
        Me.txtADCGCVout.ReadOnly = True
        Me.txtADCGCVout.Size = New System.Drawing.Size(204, 26)
        Me.txtADCGCVout.TabIndex = 383
        '
        'cbxSystemStatusSummary
        '
        Me.cbxSystemStatusSummary.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSystemStatusSummary.ForeColor = System.Drawing.Color.Green
        Me.cbxSystemStatusSummary.FormattingEnabled = True
        Me.cbxSystemStatusSummary.Location = New System.Drawing.Point(236, 389)
        Me.cbxSystemStatusSummary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSystemStatusSummary.Name = "cbxSystemStatusSummary"
        Me.cbxSystemStatusSummary.Size = New System.Drawing.Size(692, 28)
        Me.cbxSystemStatusSummary.TabIndex = 356
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(400, 165)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(109, 20)
        Me.Label55.TabIndex = 382
        Me.Label55.Text = "ADC GC Vout"
        '
        'cbxSysyemErr1
        '
        Me.cbxSysyemErr1.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysyemErr1.ForeColor = System.Drawing.Color.Green
        Me.cbxSysyemErr1.FormattingEnabled = True
        Me.cbxSysyemErr1.Location = New System.Drawing.Point(236, 421)
        Me.cbxSysyemErr1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysyemErr1.Name = "cbxSysyemErr1"
        Me.cbxSysyemErr1.Size = New System.Drawing.Size(692, 28)
        Me.cbxSysyemErr1.TabIndex = 357
        '
        'txtADCHVMON
        '
        Me.txtADCHVMON.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCHVMON.ForeColor = System.Drawing.Color.Green
        Me.txtADCHVMON.Location = New System.Drawing.Point(724, 197)
        Me.txtADCHVMON.Name = "txtADCHVMON"
        Me.txtADCHVMON.ReadOnly = True
        Me.txtADCHVMON.Size = New System.Drawing.Size(204, 26)
        Me.txtADCHVMON.TabIndex = 380
        '
        'cbxSysyemErr2
        '
        Me.cbxSysyemErr2.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSysyemErr2.ForeColor = System.Drawing.Color.Green
        Me.cbxSysyemErr2.FormattingEnabled = True
        Me.cbxSysyemErr2.Location = New System.Drawing.Point(236, 453)
        Me.cbxSysyemErr2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSysyemErr2.Name = "cbxSysyemErr2"
        Me.cbxSysyemErr2.Size = New System.Drawing.Size(692, 28)
        Me.cbxSysyemErr2.TabIndex = 358
        '
        'txtADCHVIsense
        '
        Me.txtADCHVIsense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCHVIsense.ForeColor = System.Drawing.Color.Green
        Me.txtADCHVIsense.Location = New System.Drawing.Point(724, 229)
        Me.txtADCHVIsense.Name = "txtADCHVIsense"
        Me.txtADCHVIsense.ReadOnly = True
        Me.txtADCHVIsense.Size = New System.Drawing.Size(204, 26)
        Me.txtADCHVIsense.TabIndex = 381
        '
        'cbxSoftwareErr
        '
        Me.cbxSoftwareErr.BackColor = System.Drawing.SystemColors.Control
        Me.cbxSoftwareErr.ForeColor = System.Drawing.Color.Green
        Me.cbxSoftwareErr.FormattingEnabled = True
        Me.cbxSoftwareErr.Location = New System.Drawing.Point(236, 485)
        Me.cbxSoftwareErr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxSoftwareErr.Name = "cbxSoftwareErr"
        Me.cbxSoftwareErr.Size = New System.Drawing.Size(692, 28)
        Me.cbxSoftwareErr.TabIndex = 359
        '
        'txtADCHV5Vref
        '
        Me.txtADCHV5Vref.ForeColor = System.Drawing.Color.Green
        Me.txtADCHV5Vref.Location = New System.Drawing.Point(236, 325)
        Me.txtADCHV5Vref.Name = "txtADCHV5Vref"
        Me.txtADCHV5Vref.ReadOnly = True
        Me.txtADCHV5Vref.Size = New System.Drawing.Size(144, 26)
        Me.txtADCHV5Vref.TabIndex = 377
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 69)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(171, 20)
        Me.Label44.TabIndex = 360
        Me.Label44.Text = "Pulse signal Amp avg/s"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(400, 325)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(167, 20)
        Me.Label49.TabIndex = 376
        Me.Label49.Text = "RTD Temperature (°C)"
        '
        'txtPulsesignalAmpavgs
        '
        Me.txtPulsesignalAmpavgs.ForeColor = System.Drawing.Color.Green
        Me.txtPulsesignalAmpavgs.Location = New System.Drawing.Point(236, 69)
        Me.txtPulsesignalAmpavgs.Name = "txtPulsesignalAmpavgs"
        Me.txtPulsesignalAmpavgs.ReadOnly = True
        Me.txtPulsesignalAmpavgs.Size = New System.Drawing.Size(144, 26)
        Me.txtPulsesignalAmpavgs.TabIndex = 361
        '
        'txtADCVref4096V
        '
        Me.txtADCVref4096V.ForeColor = System.Drawing.Color.Green
        Me.txtADCVref4096V.Location = New System.Drawing.Point(236, 293)
        Me.txtADCVref4096V.Name = "txtADCVref4096V"
        Me.txtADCVref4096V.ReadOnly = True
        Me.txtADCVref4096V.Size = New System.Drawing.Size(144, 26)
        Me.txtADCVref4096V.TabIndex = 375
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 165)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(163, 20)
        Me.Label43.TabIndex = 362
        Me.Label43.Text = "ADC 5V monitor input"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(4, 357)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(162, 20)
        Me.Label50.TabIndex = 374
        Me.Label50.Text = "ADC board Temp (°C)"
        '
        'txtPulsesignalAmpavg
        '
        Me.txtPulsesignalAmpavg.ForeColor = System.Drawing.Color.Green
        Me.txtPulsesignalAmpavg.Location = New System.Drawing.Point(236, 101)
        Me.txtPulsesignalAmpavg.Name = "txtPulsesignalAmpavg"
        Me.txtPulsesignalAmpavg.ReadOnly = True
        Me.txtPulsesignalAmpavg.Size = New System.Drawing.Size(144, 26)
        Me.txtPulsesignalAmpavg.TabIndex = 363
        '
        'txtADC30VMonitorInput
        '
        Me.txtADC30VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADC30VMonitorInput.Location = New System.Drawing.Point(236, 261)
        Me.txtADC30VMonitorInput.Name = "txtADC30VMonitorInput"
        Me.txtADC30VMonitorInput.ReadOnly = True
        Me.txtADC30VMonitorInput.Size = New System.Drawing.Size(144, 26)
        Me.txtADC30VMonitorInput.TabIndex = 373
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(4, 197)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(172, 20)
        Me.Label48.TabIndex = 364
        Me.Label48.Text = "ADC 12V monitor input"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 325)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(113, 20)
        Me.Label51.TabIndex = 372
        Me.Label51.Text = "ADC HV 5Vref"
        '
        'txtADCVref1024V
        '
        Me.txtADCVref1024V.ForeColor = System.Drawing.Color.Green
        Me.txtADCVref1024V.Location = New System.Drawing.Point(236, 133)
        Me.txtADCVref1024V.Name = "txtADCVref1024V"
        Me.txtADCVref1024V.ReadOnly = True
        Me.txtADCVref1024V.Size = New System.Drawing.Size(144, 26)
        Me.txtADCVref1024V.TabIndex = 365
        '
        'txtADCATP
        '
        Me.txtADCATP.ForeColor = System.Drawing.Color.Green
        Me.txtADCATP.Location = New System.Drawing.Point(236, 229)
        Me.txtADCATP.Name = "txtADCATP"
        Me.txtADCATP.ReadOnly = True
        Me.txtADCATP.Size = New System.Drawing.Size(144, 26)
        Me.txtADCATP.TabIndex = 371
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(4, 229)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 20)
        Me.Label47.TabIndex = 366
        Me.Label47.Text = "ADC ATP"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 293)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(132, 20)
        Me.Label45.TabIndex = 370
        Me.Label45.Text = "ADC Vref 4.096V"
        '
        'txtADC5VMonitorInput
        '
        Me.txtADC5VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADC5VMonitorInput.Location = New System.Drawing.Point(236, 165)
        Me.txtADC5VMonitorInput.Name = "txtADC5VMonitorInput"
        Me.txtADC5VMonitorInput.ReadOnly = True
        Me.txtADC5VMonitorInput.Size = New System.Drawing.Size(144, 26)
        Me.txtADC5VMonitorInput.TabIndex = 367
        '
        'txtADC12VMonitorInput
        '
        Me.txtADC12VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADC12VMonitorInput.Location = New System.Drawing.Point(236, 197)
        Me.txtADC12VMonitorInput.Name = "txtADC12VMonitorInput"
        Me.txtADC12VMonitorInput.ReadOnly = True
        Me.txtADC12VMonitorInput.Size = New System.Drawing.Size(144, 26)
        Me.txtADC12VMonitorInput.TabIndex = 369
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 261)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(172, 20)
        Me.Label46.TabIndex = 368
        Me.Label46.Text = "ADC 30V monitor input"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 32)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(960, 588)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Diagnostic "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblDetectorLength)
        Me.Panel4.Controls.Add(Me.lblBinSize)
        Me.Panel4.Controls.Add(Me.txtBinSize)
        Me.Panel4.Controls.Add(Me.Label128)
        Me.Panel4.Controls.Add(Me.Label106)
        Me.Panel4.Controls.Add(Me.txtBinNumber)
        Me.Panel4.Controls.Add(Me.txtXrayhistogramrelatedflag)
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.Label104)
        Me.Panel4.Controls.Add(Me.Label105)
        Me.Panel4.Controls.Add(Me.txtADCCountHVIsense)
        Me.Panel4.Controls.Add(Me.txtADCCount30VMonitorInput)
        Me.Panel4.Controls.Add(Me.Label107)
        Me.Panel4.Controls.Add(Me.txtADCCount12VMonitorInput)
        Me.Panel4.Controls.Add(Me.txtBottomDeadZone)
        Me.Panel4.Controls.Add(Me.Label109)
        Me.Panel4.Controls.Add(Me.Label111)
        Me.Panel4.Controls.Add(Me.txtDetectorLength)
        Me.Panel4.Controls.Add(Me.Label108)
        Me.Panel4.Controls.Add(Me.txtTopDeadZone)
        Me.Panel4.Controls.Add(Me.txtADCCountVref1024V)
        Me.Panel4.Controls.Add(Me.Label112)
        Me.Panel4.Controls.Add(Me.Label113)
        Me.Panel4.Controls.Add(Me.txtADCCount5VMonitorInput)
        Me.Panel4.Controls.Add(Me.Label114)
        Me.Panel4.Controls.Add(Me.btnRefreshD)
        Me.Panel4.Controls.Add(Me.Label110)
        Me.Panel4.Controls.Add(Me.Label115)
        Me.Panel4.Controls.Add(Me.txtADCCountVref4096V)
        Me.Panel4.Controls.Add(Me.txtADCCountHVVout)
        Me.Panel4.Controls.Add(Me.Label117)
        Me.Panel4.Controls.Add(Me.Label119)
        Me.Panel4.Controls.Add(Me.txtADCCountGCVout)
        Me.Panel4.Controls.Add(Me.Label123)
        Me.Panel4.Controls.Add(Me.txtADCCountBoardTemp)
        Me.Panel4.Controls.Add(Me.txtDACCountHVThresholdControl)
        Me.Panel4.Controls.Add(Me.Label124)
        Me.Panel4.Controls.Add(Me.Label125)
        Me.Panel4.Controls.Add(Me.txtADCCountHV5Vref)
        Me.Panel4.Controls.Add(Me.Label127)
        Me.Panel4.Controls.Add(Me.txtADCCountATP)
        Me.Panel4.Controls.Add(Me.Label129)
        Me.Panel4.Controls.Add(Me.txtADCCountRTD)
        Me.Panel4.Controls.Add(Me.txtDACCount)
        Me.Panel4.Controls.Add(Me.txtPowerMonStatus)
        Me.Panel4.Controls.Add(Me.txtVM_JP_U11Port)
        Me.Panel4.Controls.Add(Me.Label132)
        Me.Panel4.Location = New System.Drawing.Point(4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1016, 600)
        Me.Panel4.TabIndex = 459
        '
        'lblDetectorLength
        '
        Me.lblDetectorLength.AutoSize = True
        Me.lblDetectorLength.Location = New System.Drawing.Point(416, 296)
        Me.lblDetectorLength.Name = "lblDetectorLength"
        Me.lblDetectorLength.Size = New System.Drawing.Size(125, 20)
        Me.lblDetectorLength.TabIndex = 505
        Me.lblDetectorLength.Text = "Detector Length"
        '
        'lblBinSize
        '
        Me.lblBinSize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblBinSize.AutoSize = True
        Me.lblBinSize.Location = New System.Drawing.Point(8, 296)
        Me.lblBinSize.Name = "lblBinSize"
        Me.lblBinSize.Size = New System.Drawing.Size(128, 20)
        Me.lblBinSize.TabIndex = 503
        Me.lblBinSize.Text = "Profile Point Size"
        '
        'txtBinSize
        '
        Me.txtBinSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBinSize.ForeColor = System.Drawing.Color.Green
        Me.txtBinSize.Location = New System.Drawing.Point(256, 295)
        Me.txtBinSize.Name = "txtBinSize"
        Me.txtBinSize.ReadOnly = True
        Me.txtBinSize.Size = New System.Drawing.Size(144, 26)
        Me.txtBinSize.TabIndex = 502
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(8, 264)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(179, 20)
        Me.Label128.TabIndex = 501
        Me.Label128.Text = "Number of Profile Points"
        '
        'Label106
        '
        Me.Label106.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(416, 264)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(207, 20)
        Me.Label106.TabIndex = 404
        Me.Label106.Text = "X-ray, histogram related flag"
        '
        'txtBinNumber
        '
        Me.txtBinNumber.Location = New System.Drawing.Point(256, 264)
        Me.txtBinNumber.Name = "txtBinNumber"
        Me.txtBinNumber.ReadOnly = True
        Me.txtBinNumber.Size = New System.Drawing.Size(144, 26)
        Me.txtBinNumber.TabIndex = 500
        '
        'txtXrayhistogramrelatedflag
        '
        Me.txtXrayhistogramrelatedflag.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtXrayhistogramrelatedflag.ForeColor = System.Drawing.Color.Green
        Me.txtXrayhistogramrelatedflag.Location = New System.Drawing.Point(724, 261)
        Me.txtXrayhistogramrelatedflag.Name = "txtXrayhistogramrelatedflag"
        Me.txtXrayhistogramrelatedflag.ReadOnly = True
        Me.txtXrayhistogramrelatedflag.Size = New System.Drawing.Size(204, 26)
        Me.txtXrayhistogramrelatedflag.TabIndex = 403
        '
        'Button4
        '
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(24, 544)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(87, 32)
        Me.Button4.TabIndex = 402
        Me.Button4.Text = "&Cancel"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Enabled = False
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(636, 453)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(0, 20)
        Me.Label104.TabIndex = 309
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(8, 8)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(187, 20)
        Me.Label105.TabIndex = 345
        Me.Label105.Text = "ADC Counts Vref 1.024V"
        '
        'txtADCCountHVIsense
        '
        Me.txtADCCountHVIsense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCountHVIsense.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountHVIsense.Location = New System.Drawing.Point(724, 101)
        Me.txtADCCountHVIsense.Name = "txtADCCountHVIsense"
        Me.txtADCCountHVIsense.ReadOnly = True
        Me.txtADCCountHVIsense.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCountHVIsense.TabIndex = 342
        '
        'txtADCCount30VMonitorInput
        '
        Me.txtADCCount30VMonitorInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCount30VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADCCount30VMonitorInput.Location = New System.Drawing.Point(724, 69)
        Me.txtADCCount30VMonitorInput.Name = "txtADCCount30VMonitorInput"
        Me.txtADCCount30VMonitorInput.ReadOnly = True
        Me.txtADCCount30VMonitorInput.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCount30VMonitorInput.TabIndex = 341
        '
        'Label107
        '
        Me.Label107.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(8, 104)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(132, 20)
        Me.Label107.TabIndex = 343
        Me.Label107.Text = "ADC Counts ATP"
        '
        'txtADCCount12VMonitorInput
        '
        Me.txtADCCount12VMonitorInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCount12VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADCCount12VMonitorInput.Location = New System.Drawing.Point(724, 37)
        Me.txtADCCount12VMonitorInput.Name = "txtADCCount12VMonitorInput"
        Me.txtADCCount12VMonitorInput.ReadOnly = True
        Me.txtADCCount12VMonitorInput.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCount12VMonitorInput.TabIndex = 344
        '
        'txtBottomDeadZone
        '
        Me.txtBottomDeadZone.Location = New System.Drawing.Point(724, 328)
        Me.txtBottomDeadZone.Name = "txtBottomDeadZone"
        Me.txtBottomDeadZone.ReadOnly = True
        Me.txtBottomDeadZone.Size = New System.Drawing.Size(204, 26)
        Me.txtBottomDeadZone.TabIndex = 11
        '
        'Label109
        '
        Me.Label109.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(8, 40)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(187, 20)
        Me.Label109.TabIndex = 339
        Me.Label109.Text = "ADC Counts Vref 4.096V"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(8, 200)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(132, 20)
        Me.Label111.TabIndex = 392
        Me.Label111.Text = "VM_JP_U11 Port"
        '
        'txtDetectorLength
        '
        Me.txtDetectorLength.Location = New System.Drawing.Point(724, 292)
        Me.txtDetectorLength.Name = "txtDetectorLength"
        Me.txtDetectorLength.ReadOnly = True
        Me.txtDetectorLength.Size = New System.Drawing.Size(204, 26)
        Me.txtDetectorLength.TabIndex = 327
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(416, 325)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(234, 20)
        Me.Label108.TabIndex = 482
        Me.Label108.Text = "Bottom Dead Zone (# of Points)"
        '
        'txtTopDeadZone
        '
        Me.txtTopDeadZone.Location = New System.Drawing.Point(256, 328)
        Me.txtTopDeadZone.Name = "txtTopDeadZone"
        Me.txtTopDeadZone.ReadOnly = True
        Me.txtTopDeadZone.Size = New System.Drawing.Size(144, 26)
        Me.txtTopDeadZone.TabIndex = 10
        '
        'txtADCCountVref1024V
        '
        Me.txtADCCountVref1024V.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountVref1024V.Location = New System.Drawing.Point(256, 8)
        Me.txtADCCountVref1024V.Name = "txtADCCountVref1024V"
        Me.txtADCCountVref1024V.ReadOnly = True
        Me.txtADCCountVref1024V.Size = New System.Drawing.Size(144, 26)
        Me.txtADCCountVref1024V.TabIndex = 0
        '
        'Label112
        '
        Me.Label112.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(416, 232)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(254, 20)
        Me.Label112.TabIndex = 387
        Me.Label112.Text = "DAC Counts HV Threshold Control"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(416, 8)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(222, 20)
        Me.Label113.TabIndex = 347
        Me.Label113.Text = "ADC Counts  5V monitor input"
        '
        'txtADCCount5VMonitorInput
        '
        Me.txtADCCount5VMonitorInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCount5VMonitorInput.ForeColor = System.Drawing.Color.Green
        Me.txtADCCount5VMonitorInput.Location = New System.Drawing.Point(724, 5)
        Me.txtADCCount5VMonitorInput.Name = "txtADCCount5VMonitorInput"
        Me.txtADCCount5VMonitorInput.ReadOnly = True
        Me.txtADCCount5VMonitorInput.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCount5VMonitorInput.TabIndex = 1
        '
        'Label114
        '
        Me.Label114.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(8, 168)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(139, 20)
        Me.Label114.TabIndex = 390
        Me.Label114.Text = "Power Mon Status"
        '
        'btnRefreshD
        '
        Me.btnRefreshD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshD.Location = New System.Drawing.Point(832, 544)
        Me.btnRefreshD.Name = "btnRefreshD"
        Me.btnRefreshD.Size = New System.Drawing.Size(95, 33)
        Me.btnRefreshD.TabIndex = 349
        Me.btnRefreshD.Text = "&Refresh"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(8, 328)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(209, 20)
        Me.Label110.TabIndex = 484
        Me.Label110.Text = "Top Dead Zone (# of Points)"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(416, 40)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(227, 20)
        Me.Label115.TabIndex = 350
        Me.Label115.Text = "ADC Counts 12V monitor input"
        '
        'txtADCCountVref4096V
        '
        Me.txtADCCountVref4096V.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountVref4096V.Location = New System.Drawing.Point(256, 40)
        Me.txtADCCountVref4096V.Name = "txtADCCountVref4096V"
        Me.txtADCCountVref4096V.ReadOnly = True
        Me.txtADCCountVref4096V.Size = New System.Drawing.Size(144, 26)
        Me.txtADCCountVref4096V.TabIndex = 2
        '
        'txtADCCountHVVout
        '
        Me.txtADCCountHVVout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCountHVVout.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountHVVout.Location = New System.Drawing.Point(724, 133)
        Me.txtADCCountHVVout.Name = "txtADCCountHVVout"
        Me.txtADCCountHVVout.ReadOnly = True
        Me.txtADCCountHVVout.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCountHVVout.TabIndex = 385
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(416, 136)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(163, 20)
        Me.Label117.TabIndex = 384
        Me.Label117.Text = "ADC Counts HV Vout"
        '
        'Label119
        '
        Me.Label119.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(416, 104)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(177, 20)
        Me.Label119.TabIndex = 379
        Me.Label119.Text = "ADC Counts HV Isense"
        '
        'txtADCCountGCVout
        '
        Me.txtADCCountGCVout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCountGCVout.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountGCVout.Location = New System.Drawing.Point(724, 165)
        Me.txtADCCountGCVout.Name = "txtADCCountGCVout"
        Me.txtADCCountGCVout.ReadOnly = True
        Me.txtADCCountGCVout.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCountGCVout.TabIndex = 383
        '
        'Label123
        '
        Me.Label123.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(416, 168)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(164, 20)
        Me.Label123.TabIndex = 382
        Me.Label123.Text = "ADC Counts GC Vout"
        '
        'txtADCCountBoardTemp
        '
        Me.txtADCCountBoardTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtADCCountBoardTemp.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountBoardTemp.Location = New System.Drawing.Point(724, 197)
        Me.txtADCCountBoardTemp.Name = "txtADCCountBoardTemp"
        Me.txtADCCountBoardTemp.ReadOnly = True
        Me.txtADCCountBoardTemp.Size = New System.Drawing.Size(204, 26)
        Me.txtADCCountBoardTemp.TabIndex = 380
        '
        'txtDACCountHVThresholdControl
        '
        Me.txtDACCountHVThresholdControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDACCountHVThresholdControl.ForeColor = System.Drawing.Color.Green
        Me.txtDACCountHVThresholdControl.Location = New System.Drawing.Point(724, 229)
        Me.txtDACCountHVThresholdControl.Name = "txtDACCountHVThresholdControl"
        Me.txtDACCountHVThresholdControl.ReadOnly = True
        Me.txtDACCountHVThresholdControl.Size = New System.Drawing.Size(204, 26)
        Me.txtDACCountHVThresholdControl.TabIndex = 381
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(416, 72)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(227, 20)
        Me.Label124.TabIndex = 360
        Me.Label124.Text = "ADC Counts 30V monitor input"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(8, 136)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(135, 20)
        Me.Label125.TabIndex = 376
        Me.Label125.Text = "ADC Counts RTD"
        '
        'txtADCCountHV5Vref
        '
        Me.txtADCCountHV5Vref.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountHV5Vref.Location = New System.Drawing.Point(256, 72)
        Me.txtADCCountHV5Vref.Name = "txtADCCountHV5Vref"
        Me.txtADCCountHV5Vref.ReadOnly = True
        Me.txtADCCountHV5Vref.Size = New System.Drawing.Size(144, 26)
        Me.txtADCCountHV5Vref.TabIndex = 361
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(416, 200)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(189, 20)
        Me.Label127.TabIndex = 374
        Me.Label127.Text = "ADC Counts Board Temp"
        '
        'txtADCCountATP
        '
        Me.txtADCCountATP.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountATP.Location = New System.Drawing.Point(256, 104)
        Me.txtADCCountATP.Name = "txtADCCountATP"
        Me.txtADCCountATP.ReadOnly = True
        Me.txtADCCountATP.Size = New System.Drawing.Size(144, 26)
        Me.txtADCCountATP.TabIndex = 363
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(8, 72)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(168, 20)
        Me.Label129.TabIndex = 372
        Me.Label129.Text = "ADC Counts HV 5Vref"
        '
        'txtADCCountRTD
        '
        Me.txtADCCountRTD.ForeColor = System.Drawing.Color.Green
        Me.txtADCCountRTD.Location = New System.Drawing.Point(256, 136)
        Me.txtADCCountRTD.Name = "txtADCCountRTD"
        Me.txtADCCountRTD.ReadOnly = True
        Me.txtADCCountRTD.Size = New System.Drawing.Size(144, 26)
        Me.txtADCCountRTD.TabIndex = 365
        '
        'txtDACCount
        '
        Me.txtDACCount.ForeColor = System.Drawing.Color.Green
        Me.txtDACCount.Location = New System.Drawing.Point(256, 232)
        Me.txtDACCount.Name = "txtDACCount"
        Me.txtDACCount.ReadOnly = True
        Me.txtDACCount.Size = New System.Drawing.Size(144, 26)
        Me.txtDACCount.TabIndex = 371
        '
        'txtPowerMonStatus
        '
        Me.txtPowerMonStatus.ForeColor = System.Drawing.Color.Green
        Me.txtPowerMonStatus.Location = New System.Drawing.Point(256, 168)
        Me.txtPowerMonStatus.Name = "txtPowerMonStatus"
        Me.txtPowerMonStatus.ReadOnly = True
        Me.txtPowerMonStatus.Size = New System.Drawing.Size(144, 26)
        Me.txtPowerMonStatus.TabIndex = 367
        '
        'txtVM_JP_U11Port
        '
        Me.txtVM_JP_U11Port.ForeColor = System.Drawing.Color.Green
        Me.txtVM_JP_U11Port.Location = New System.Drawing.Point(256, 200)
        Me.txtVM_JP_U11Port.Name = "txtVM_JP_U11Port"
        Me.txtVM_JP_U11Port.ReadOnly = True
        Me.txtVM_JP_U11Port.Size = New System.Drawing.Size(144, 26)
        Me.txtVM_JP_U11Port.TabIndex = 369
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(8, 232)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(98, 20)
        Me.Label132.TabIndex = 368
        Me.Label132.Text = "DAC Counts"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.panTalratraPro)
        Me.TabPage6.Location = New System.Drawing.Point(4, 32)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(960, 588)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'panTalratraPro
        '
        Me.panTalratraPro.Controls.Add(Me.txtDecimalPlace4)
        Me.panTalratraPro.Controls.Add(Me.txtDecimalPlace3)
        Me.panTalratraPro.Controls.Add(Me.Label28)
        Me.panTalratraPro.Controls.Add(Me.Label27)
        Me.panTalratraPro.Controls.Add(Me.txtDecimalPlace2)
        Me.panTalratraPro.Controls.Add(Me.Label26)
        Me.panTalratraPro.Controls.Add(Me.GroupBox3)
        Me.panTalratraPro.Controls.Add(Me.txtDecimalPlace1)
        Me.panTalratraPro.Controls.Add(Me.Label309)
        Me.panTalratraPro.Controls.Add(Me.GroupBox2)
        Me.panTalratraPro.Controls.Add(Me.GroupBox1)
        Me.panTalratraPro.Controls.Add(Me.txtMaxRagLayerDensity)
        Me.panTalratraPro.Controls.Add(Me.Label1)
        Me.panTalratraPro.Controls.Add(Me.txtMinRagLayerDensity)
        Me.panTalratraPro.Controls.Add(Me.Label2)
        Me.panTalratraPro.Controls.Add(Me.btnSubmitMeaSetup)
        Me.panTalratraPro.Controls.Add(Me.btnRefreshMeaSetup)
        Me.panTalratraPro.Controls.Add(Me.gbM1)
        Me.panTalratraPro.Location = New System.Drawing.Point(4, 3)
        Me.panTalratraPro.Name = "panTalratraPro"
        Me.panTalratraPro.Size = New System.Drawing.Size(824, 576)
        Me.panTalratraPro.TabIndex = 401
        '
        'txtDecimalPlace4
        '
        Me.txtDecimalPlace4.Location = New System.Drawing.Point(680, 480)
        Me.txtDecimalPlace4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDecimalPlace4.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace4.Name = "txtDecimalPlace4"
        Me.txtDecimalPlace4.Size = New System.Drawing.Size(120, 26)
        Me.txtDecimalPlace4.TabIndex = 410
        Me.txtDecimalPlace4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDecimalPlace3
        '
        Me.txtDecimalPlace3.Location = New System.Drawing.Point(256, 480)
        Me.txtDecimalPlace3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDecimalPlace3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txtDecimalPlace3.Name = "txtDecimalPlace3"
        Me.txtDecimalPlace3.Size = New System.Drawing.Size(144, 26)
        Me.txtDecimalPlace3.TabIndex = 414
        Me.txtDecimalPlace3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(416, 480)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(184, 23)
        Me.Label28.TabIndex = 409
        Me.Label28.Text = "Mea#4 Decimal Place"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 480)
        Me.Label27.Name = "Label27"
    End Sub

End Class
