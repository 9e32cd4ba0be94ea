Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO.Ports
Imports System.Drawing.Color
Imports System.Windows
Imports System.ComponentModel
Imports netchartdir
Imports System.Windows.Forms
Imports Nini.Config
Imports Nini
Imports System.Drawing
Partial Public Class frmTalratraDetector
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Panel1.Controls.Add(Me.txtResistanceRatio4)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold3)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio2)
        Me.Panel1.Controls.Add(Me.txtResistanceRatio0)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold2)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold1)
        Me.Panel1.Controls.Add(Me.Label98)
        Me.Panel1.Controls.Add(Me.txtAMPSumThreshold0)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold7)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold6)
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold5)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold4)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold3)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold2)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold1)
        Me.Panel1.Controls.Add(Me.Label91)
        Me.Panel1.Controls.Add(Me.txtAMPHighThreshold0)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold7)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold6)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold5)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold4)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold3)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold2)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold1)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.txtAMPLowThreshold0)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(948, 581)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(24, 544)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 32)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "&Cancel"
        '
        'btnSubmitGeneral
        '
        Me.btnSubmitGeneral.Enabled = False
        Me.btnSubmitGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitGeneral.Location = New System.Drawing.Point(824, 544)
        Me.btnSubmitGeneral.Name = "btnSubmitGeneral"
        Me.btnSubmitGeneral.Size = New System.Drawing.Size(87, 32)
        Me.btnSubmitGeneral.TabIndex = 32
        Me.btnSubmitGeneral.Text = "&Submit"
        '
        'btnRefreshGeneral
        '
        Me.btnRefreshGeneral.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshGeneral.Location = New System.Drawing.Point(624, 544)
        Me.btnRefreshGeneral.Name = "btnRefreshGeneral"
        Me.btnRefreshGeneral.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshGeneral.TabIndex = 33
        Me.btnRefreshGeneral.Text = "&Refresh"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(8, 488)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(243, 20)
        Me.Label74.TabIndex = 384
        Me.Label74.Text = "Pulse Sum Min Threshold 8 (mV) "
        '
        'txtAMPSumThreshold7
        '
        Me.txtAMPSumThreshold7.Location = New System.Drawing.Point(288, 488)
        Me.txtAMPSumThreshold7.Name = "txtAMPSumThreshold7"
        Me.txtAMPSumThreshold7.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold7.TabIndex = 15
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(8, 456)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(243, 20)
        Me.Label92.TabIndex = 382
        Me.Label92.Text = "Pulse Sum Min Threshold 7 (mV) "
        '
        'txtAMPSumThreshold6
        '
        Me.txtAMPSumThreshold6.Location = New System.Drawing.Point(288, 456)
        Me.txtAMPSumThreshold6.Name = "txtAMPSumThreshold6"
        Me.txtAMPSumThreshold6.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold6.TabIndex = 14
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(8, 424)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(243, 20)
        Me.Label93.TabIndex = 380
        Me.Label93.Text = "Pulse Sum Min Threshold 6 (mV) "
        '
        'txtAMPSumThreshold5
        '
        Me.txtAMPSumThreshold5.Location = New System.Drawing.Point(288, 424)
        Me.txtAMPSumThreshold5.Name = "txtAMPSumThreshold5"
        Me.txtAMPSumThreshold5.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold5.TabIndex = 13
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(8, 392)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(243, 20)
        Me.Label94.TabIndex = 378
        Me.Label94.Text = "Pulse Sum Min Threshold 5 (mV) "
        '
        'txtResistanceRatio7
        '
        Me.txtResistanceRatio7.Location = New System.Drawing.Point(760, 488)
        Me.txtResistanceRatio7.Name = "txtResistanceRatio7"
        Me.txtResistanceRatio7.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio7.TabIndex = 31
        '
        'txtResistanceRatio5
        '
        Me.txtResistanceRatio5.Location = New System.Drawing.Point(760, 424)
        Me.txtResistanceRatio5.Name = "txtResistanceRatio5"
        Me.txtResistanceRatio5.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio5.TabIndex = 29
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(480, 488)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(144, 20)
        Me.Label40.TabIndex = 322
        Me.Label40.Text = "Resistance Ratio 8"
        '
        'txtResistanceRatio3
        '
        Me.txtResistanceRatio3.Location = New System.Drawing.Point(760, 360)
        Me.txtResistanceRatio3.Name = "txtResistanceRatio3"
        Me.txtResistanceRatio3.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio3.TabIndex = 27
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(480, 424)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(144, 20)
        Me.Label38.TabIndex = 318
        Me.Label38.Text = "Resistance Ratio 6"
        '
        'txtResistanceRatio6
        '
        Me.txtResistanceRatio6.Location = New System.Drawing.Point(760, 456)
        Me.txtResistanceRatio6.Name = "txtResistanceRatio6"
        Me.txtResistanceRatio6.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio6.TabIndex = 30
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(480, 456)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(144, 20)
        Me.Label41.TabIndex = 319
        Me.Label41.Text = "Resistance Ratio 7"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(480, 296)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(144, 20)
        Me.Label35.TabIndex = 310
        Me.Label35.Text = "Resistance Ratio 2"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(480, 360)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(144, 20)
        Me.Label36.TabIndex = 314
        Me.Label36.Text = "Resistance Ratio 4"
        '
        'txtResistanceRatio1
        '
        Me.txtResistanceRatio1.Location = New System.Drawing.Point(760, 296)
        Me.txtResistanceRatio1.Name = "txtResistanceRatio1"
        Me.txtResistanceRatio1.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio1.TabIndex = 25
        '
        'txtAMPSumThreshold4
        '
        Me.txtAMPSumThreshold4.Location = New System.Drawing.Point(288, 392)
        Me.txtAMPSumThreshold4.Name = "txtAMPSumThreshold4"
        Me.txtAMPSumThreshold4.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold4.TabIndex = 12
        '
        'txtResistanceRatio4
        '
        Me.txtResistanceRatio4.Location = New System.Drawing.Point(760, 392)
        Me.txtResistanceRatio4.Name = "txtResistanceRatio4"
        Me.txtResistanceRatio4.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio4.TabIndex = 28
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(480, 392)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(144, 20)
        Me.Label39.TabIndex = 315
        Me.Label39.Text = "Resistance Ratio 5"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(8, 360)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(243, 20)
        Me.Label95.TabIndex = 376
        Me.Label95.Text = "Pulse Sum Min Threshold 4 (mV) "
        '
        'txtAMPSumThreshold3
        '
        Me.txtAMPSumThreshold3.Location = New System.Drawing.Point(288, 360)
        Me.txtAMPSumThreshold3.Name = "txtAMPSumThreshold3"
        Me.txtAMPSumThreshold3.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold3.TabIndex = 11
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(8, 328)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(243, 20)
        Me.Label96.TabIndex = 374
        Me.Label96.Text = "Pulse Sum Min Threshold 3 (mV) "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(480, 264)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(144, 20)
        Me.Label33.TabIndex = 306
        Me.Label33.Text = "Resistance Ratio 1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(480, 328)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(144, 20)
        Me.Label37.TabIndex = 311
        Me.Label37.Text = "Resistance Ratio 3"
        '
        'txtResistanceRatio2
        '
        Me.txtResistanceRatio2.Location = New System.Drawing.Point(760, 328)
        Me.txtResistanceRatio2.Name = "txtResistanceRatio2"
        Me.txtResistanceRatio2.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio2.TabIndex = 26
        '
        'txtResistanceRatio0
        '
        Me.txtResistanceRatio0.Location = New System.Drawing.Point(760, 264)
        Me.txtResistanceRatio0.Name = "txtResistanceRatio0"
        Me.txtResistanceRatio0.Size = New System.Drawing.Size(172, 26)
        Me.txtResistanceRatio0.TabIndex = 24
        '
        'txtAMPSumThreshold2
        '
        Me.txtAMPSumThreshold2.Location = New System.Drawing.Point(288, 328)
        Me.txtAMPSumThreshold2.Name = "txtAMPSumThreshold2"
        Me.txtAMPSumThreshold2.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold2.TabIndex = 10
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(8, 296)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(243, 20)
        Me.Label97.TabIndex = 372
        Me.Label97.Text = "Pulse Sum Min Threshold 2 (mV) "
        '
        'txtAMPSumThreshold1
        '
        Me.txtAMPSumThreshold1.Location = New System.Drawing.Point(288, 296)
        Me.txtAMPSumThreshold1.Name = "txtAMPSumThreshold1"
        Me.txtAMPSumThreshold1.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold1.TabIndex = 9
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(8, 264)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(243, 20)
        Me.Label98.TabIndex = 370
        Me.Label98.Text = "Pulse Sum Min Threshold 1 (mV) "
        '
        'txtAMPSumThreshold0
        '
        Me.txtAMPSumThreshold0.Location = New System.Drawing.Point(288, 264)
        Me.txtAMPSumThreshold0.Name = "txtAMPSumThreshold0"
        Me.txtAMPSumThreshold0.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPSumThreshold0.TabIndex = 8
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(480, 232)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(247, 20)
        Me.Label84.TabIndex = 368
        Me.Label84.Text = "Pulse Sum Max Threshold 8 (mV) "
        '
        'txtAMPHighThreshold7
        '
        Me.txtAMPHighThreshold7.Location = New System.Drawing.Point(760, 232)
        Me.txtAMPHighThreshold7.Name = "txtAMPHighThreshold7"
        Me.txtAMPHighThreshold7.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold7.TabIndex = 23
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(480, 200)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(247, 20)
        Me.Label85.TabIndex = 366
        Me.Label85.Text = "Pulse Sum Max Threshold 7 (mV) "
        '
        'txtAMPHighThreshold6
        '
        Me.txtAMPHighThreshold6.Location = New System.Drawing.Point(760, 200)
        Me.txtAMPHighThreshold6.Name = "txtAMPHighThreshold6"
        Me.txtAMPHighThreshold6.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold6.TabIndex = 22
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(480, 168)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(247, 20)
        Me.Label86.TabIndex = 364
        Me.Label86.Text = "Pulse Sum Max Threshold 6 (mV) "
        '
        'txtAMPHighThreshold5
        '
        Me.txtAMPHighThreshold5.Location = New System.Drawing.Point(760, 168)
        Me.txtAMPHighThreshold5.Name = "txtAMPHighThreshold5"
        Me.txtAMPHighThreshold5.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold5.TabIndex = 21
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(480, 136)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(247, 20)
        Me.Label87.TabIndex = 362
        Me.Label87.Text = "Pulse Sum Max Threshold 5 (mV) "
        '
        'txtAMPHighThreshold4
        '
        Me.txtAMPHighThreshold4.Location = New System.Drawing.Point(760, 136)
        Me.txtAMPHighThreshold4.Name = "txtAMPHighThreshold4"
        Me.txtAMPHighThreshold4.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold4.TabIndex = 20
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(480, 104)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(247, 20)
        Me.Label88.TabIndex = 360
        Me.Label88.Text = "Pulse Sum Max Threshold 4 (mV) "
        '
        'txtAMPHighThreshold3
        '
        Me.txtAMPHighThreshold3.Location = New System.Drawing.Point(760, 104)
        Me.txtAMPHighThreshold3.Name = "txtAMPHighThreshold3"
        Me.txtAMPHighThreshold3.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold3.TabIndex = 19
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(480, 72)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(247, 20)
        Me.Label89.TabIndex = 358
        Me.Label89.Text = "Pulse Sum Max Threshold 3 (mV) "
        '
        'txtAMPHighThreshold2
        '
        Me.txtAMPHighThreshold2.Location = New System.Drawing.Point(760, 72)
        Me.txtAMPHighThreshold2.Name = "txtAMPHighThreshold2"
        Me.txtAMPHighThreshold2.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold2.TabIndex = 18
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(480, 40)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(247, 20)
        Me.Label90.TabIndex = 356
        Me.Label90.Text = "Pulse Sum Max Threshold 2 (mV) "
        '
        'txtAMPHighThreshold1
        '
        Me.txtAMPHighThreshold1.Location = New System.Drawing.Point(760, 40)
        Me.txtAMPHighThreshold1.Name = "txtAMPHighThreshold1"
        Me.txtAMPHighThreshold1.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold1.TabIndex = 17
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(480, 8)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(247, 20)
        Me.Label91.TabIndex = 354
        Me.Label91.Text = "Pulse Sum Max Threshold 1 (mV) "
        '
        'txtAMPHighThreshold0
        '
        Me.txtAMPHighThreshold0.Location = New System.Drawing.Point(760, 8)
        Me.txtAMPHighThreshold0.Name = "txtAMPHighThreshold0"
        Me.txtAMPHighThreshold0.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPHighThreshold0.TabIndex = 16
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(8, 232)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(210, 20)
        Me.Label75.TabIndex = 350
        Me.Label75.Text = "Pulse Low Threshold 8 (mV) "
        '
        'txtAMPLowThreshold7
        '
        Me.txtAMPLowThreshold7.Location = New System.Drawing.Point(288, 232)
        Me.txtAMPLowThreshold7.Name = "txtAMPLowThreshold7"
        Me.txtAMPLowThreshold7.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold7.TabIndex = 7
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(8, 200)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(210, 20)
        Me.Label76.TabIndex = 348
        Me.Label76.Text = "Pulse Low Threshold 7 (mV) "
        '
        'txtAMPLowThreshold6
        '
        Me.txtAMPLowThreshold6.Location = New System.Drawing.Point(288, 200)
        Me.txtAMPLowThreshold6.Name = "txtAMPLowThreshold6"
        Me.txtAMPLowThreshold6.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold6.TabIndex = 6
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(8, 168)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(210, 20)
        Me.Label77.TabIndex = 346
        Me.Label77.Text = "Pulse Low Threshold 6 (mV) "
        '
        'txtAMPLowThreshold5
        '
        Me.txtAMPLowThreshold5.Location = New System.Drawing.Point(288, 168)
        Me.txtAMPLowThreshold5.Name = "txtAMPLowThreshold5"
        Me.txtAMPLowThreshold5.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold5.TabIndex = 5
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(8, 136)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(210, 20)
        Me.Label78.TabIndex = 344
        Me.Label78.Text = "Pulse Low Threshold 5 (mV) "
        '
        'txtAMPLowThreshold4
        '
        Me.txtAMPLowThreshold4.Location = New System.Drawing.Point(288, 136)
        Me.txtAMPLowThreshold4.Name = "txtAMPLowThreshold4"
        Me.txtAMPLowThreshold4.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold4.TabIndex = 4
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(8, 104)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(210, 20)
        Me.Label79.TabIndex = 342
        Me.Label79.Text = "Pulse Low Threshold 4 (mV) "
        '
        'txtAMPLowThreshold3
        '
        Me.txtAMPLowThreshold3.Location = New System.Drawing.Point(288, 104)
        Me.txtAMPLowThreshold3.Name = "txtAMPLowThreshold3"
        Me.txtAMPLowThreshold3.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold3.TabIndex = 3
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(8, 72)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(210, 20)
        Me.Label80.TabIndex = 340
        Me.Label80.Text = "Pulse Low Threshold 3 (mV) "
        '
        'txtAMPLowThreshold2
        '
        Me.txtAMPLowThreshold2.Location = New System.Drawing.Point(288, 72)
        Me.txtAMPLowThreshold2.Name = "txtAMPLowThreshold2"
        Me.txtAMPLowThreshold2.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold2.TabIndex = 2
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(8, 40)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(210, 20)
        Me.Label81.TabIndex = 338
        Me.Label81.Text = "Pulse Low Threshold 2 (mV) "
        '
        'txtAMPLowThreshold1
        '
        Me.txtAMPLowThreshold1.Location = New System.Drawing.Point(288, 40)
        Me.txtAMPLowThreshold1.Name = "txtAMPLowThreshold1"
        Me.txtAMPLowThreshold1.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold1.TabIndex = 1
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(8, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(210, 20)
        Me.Label83.TabIndex = 336
        Me.Label83.Text = "Pulse Low Threshold 1 (mV) "
        '
        'txtAMPLowThreshold0
        '
        Me.txtAMPLowThreshold0.Location = New System.Drawing.Point(288, 8)
        Me.txtAMPLowThreshold0.Name = "txtAMPLowThreshold0"
        Me.txtAMPLowThreshold0.Size = New System.Drawing.Size(172, 26)
        Me.txtAMPLowThreshold0.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(960, 588)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "RTD Input "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cboInCalibrationR)
        Me.Panel3.Controls.Add(Me.Label192)
        Me.Panel3.Controls.Add(Me.cbxRTDWireType)
        Me.Panel3.Controls.Add(Me.btnCancelR)
        Me.Panel3.Controls.Add(Me.btnRefreshAIR)
        Me.Panel3.Controls.Add(Me.btnSubmitAIR)
        Me.Panel3.Controls.Add(Me.txtStatusR)
        Me.Panel3.Controls.Add(Me.cboEUR)
        Me.Panel3.Controls.Add(Me.cboInputTypeR)
        Me.Panel3.Controls.Add(Me.Label193)
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Controls.Add(Me.Label201)
        Me.Panel3.Controls.Add(Me.txtRawValueR)
        Me.Panel3.Controls.Add(Me.txtManualValueR)
        Me.Panel3.Controls.Add(Me.Label202)
        Me.Panel3.Controls.Add(Me.Label203)
        Me.Panel3.Controls.Add(Me.txtMaxVoltR)
        Me.Panel3.Controls.Add(Me.Label204)
        Me.Panel3.Controls.Add(Me.Label205)
        Me.Panel3.Controls.Add(Me.Label206)
        Me.Panel3.Controls.Add(Me.Label207)
        Me.Panel3.Controls.Add(Me.cbxManualR)
        Me.Panel3.Controls.Add(Me.Label208)
        Me.Panel3.Controls.Add(Me.txtMinVoltR)
        Me.Panel3.Controls.Add(Me.txtLiveValueR)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(944, 592)
        Me.Panel3.TabIndex = 0
        '
        'cboInCalibrationR
        '
        Me.cboInCalibrationR.Enabled = False
        Me.cboInCalibrationR.ItemHeight = 20
        Me.cboInCalibrationR.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibrationR.Location = New System.Drawing.Point(624, 200)
        Me.cboInCalibrationR.Name = "cboInCalibrationR"
        Me.cboInCalibrationR.Size = New System.Drawing.Size(132, 28)
        Me.cboInCalibrationR.TabIndex = 409
        Me.cboInCalibrationR.Text = "Normal"
        Me.cboInCalibrationR.Visible = False
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(48, 184)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(116, 20)
        Me.Label192.TabIndex = 313
        Me.Label192.Text = "RTD Wire Type"
        '
        'cbxRTDWireType
        '
        Me.cbxRTDWireType.FormattingEnabled = True
        Me.cbxRTDWireType.Items.AddRange(New Object() {"3 Wire RTD", "4 Wire RTD"})
        Me.cbxRTDWireType.Location = New System.Drawing.Point(260, 184)
        Me.cbxRTDWireType.Name = "cbxRTDWireType"
        Me.cbxRTDWireType.Size = New System.Drawing.Size(150, 28)
        Me.cbxRTDWireType.TabIndex = 8
        Me.cbxRTDWireType.Text = "3 Wire RTD"
        '
        'btnCancelR
        '
        Me.btnCancelR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelR.Location = New System.Drawing.Point(24, 544)
        Me.btnCancelR.Name = "btnCancelR"
        Me.btnCancelR.Size = New System.Drawing.Size(87, 32)
        Me.btnCancelR.TabIndex = 302
        Me.btnCancelR.Text = "&Cancel"
        '
        'btnRefreshAIR
        '
        Me.btnRefreshAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAIR.Location = New System.Drawing.Point(624, 544)
        Me.btnRefreshAIR.Name = "btnRefreshAIR"
        Me.btnRefreshAIR.Size = New System.Drawing.Size(87, 32)
        Me.btnRefreshAIR.TabIndex = 301
        Me.btnRefreshAIR.Text = "&Refresh"
        '
        'btnSubmitAIR
        '
        Me.btnSubmitAIR.Enabled = False
        Me.btnSubmitAIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAIR.Location = New System.Drawing.Point(824, 544)
        Me.btnSubmitAIR.Name = "btnSubmitAIR"
        Me.btnSubmitAIR.Size = New System.Drawing.Size(87, 32)
        Me.btnSubmitAIR.TabIndex = 300
        Me.btnSubmitAIR.Text = "&Submit"
        '
        'txtStatusR
        '
        Me.txtStatusR.Enabled = False
        Me.txtStatusR.Location = New System.Drawing.Point(152, 496)
        Me.txtStatusR.Name = "txtStatusR"
        Me.txtStatusR.Size = New System.Drawing.Size(655, 26)
        Me.txtStatusR.TabIndex = 298
        '
        'cboEUR
        '
        Me.cboEUR.ItemHeight = 20
        Me.cboEUR.Items.AddRange(New Object() {"°C", "°F"})
        Me.cboEUR.Location = New System.Drawing.Point(260, 8)
        Me.cboEUR.Name = "cboEUR"
        Me.cboEUR.Size = New System.Drawing.Size(150, 28)
        Me.cboEUR.TabIndex = 0
        Me.cboEUR.Text = "°F"
        '
        'cboInputTypeR
        '
        Me.cboInputTypeR.ItemHeight = 20
        Me.cboInputTypeR.Items.AddRange(New Object() {"Not Used", "Temperature"})
        Me.cboInputTypeR.Location = New System.Drawing.Point(670, 8)
        Me.cboInputTypeR.Name = "cboInputTypeR"
        Me.cboInputTypeR.Size = New System.Drawing.Size(130, 28)
        Me.cboInputTypeR.TabIndex = 1
        Me.cboInputTypeR.Text = "Not Used"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(48, 8)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(127, 20)
        Me.Label193.TabIndex = 312
        Me.Label193.Text = "Engineering Unit"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label194)
        Me.GroupBox6.Controls.Add(Me.cbxCALPointR)
        Me.GroupBox6.Controls.Add(Me.txtRawMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtRawMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label195)
        Me.GroupBox6.Controls.Add(Me.Label196)
        Me.GroupBox6.Controls.Add(Me.Label197)
        Me.GroupBox6.Controls.Add(Me.txtEUMaxValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMidValueR)
        Me.GroupBox6.Controls.Add(Me.txtEUMinValueR)
        Me.GroupBox6.Controls.Add(Me.Label198)
        Me.GroupBox6.Controls.Add(Me.Label199)
        Me.GroupBox6.Controls.Add(Me.Label200)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(54, 248)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(774, 232)
        Me.GroupBox6.TabIndex = 303
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calibration Point"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(6, 166)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(132, 20)
        Me.Label194.TabIndex = 225
        Me.Label194.Text = "Calibration Points"
        '
        'cbxCALPointR
        '
        Me.cbxCALPointR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxCALPointR.Enabled = False
        Me.cbxCALPointR.ItemHeight = 20
        Me.cbxCALPointR.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxCALPointR.Location = New System.Drawing.Point(207, 166)
        Me.cbxCALPointR.Name = "cbxCALPointR"
        Me.cbxCALPointR.Size = New System.Drawing.Size(150, 28)
        Me.cbxCALPointR.TabIndex = 224
        Me.cbxCALPointR.Text = "2 Point CAL"
        '
        'txtRawMaxValueR
        '
        Me.txtRawMaxValueR.Location = New System.Drawing.Point(616, 120)
        Me.txtRawMaxValueR.Name = "txtRawMaxValueR"
        Me.txtRawMaxValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMaxValueR.TabIndex = 5
        Me.txtRawMaxValueR.Text = "0"
        '
        'txtRawMidValueR
        '
        Me.txtRawMidValueR.Location = New System.Drawing.Point(616, 77)
        Me.txtRawMidValueR.Name = "txtRawMidValueR"
        Me.txtRawMidValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMidValueR.TabIndex = 3
        Me.txtRawMidValueR.Text = "0"
        '
        'txtRawMinValueR
        '
        Me.txtRawMinValueR.Location = New System.Drawing.Point(616, 34)
        Me.txtRawMinValueR.Name = "txtRawMinValueR"
        Me.txtRawMinValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawMinValueR.TabIndex = 1
        Me.txtRawMinValueR.Text = "0"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(414, 120)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(141, 20)
        Me.Label195.TabIndex = 66
        Me.Label195.Text = "#3 Raw Max Value"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(414, 77)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(137, 20)
        Me.Label196.TabIndex = 65
        Me.Label196.Text = "#2 Raw Mid Value"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(414, 34)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(137, 20)
        Me.Label197.TabIndex = 64
        Me.Label197.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValueR
        '
        Me.txtEUMaxValueR.Location = New System.Drawing.Point(207, 122)
        Me.txtEUMaxValueR.Name = "txtEUMaxValueR"
        Me.txtEUMaxValueR.Size = New System.Drawing.Size(150, 26)
        Me.txtEUMaxValueR.TabIndex = 4
        Me.txtEUMaxValueR.Text = "0"
        '
        'txtEUMidValueR
        '
        Me.txtEUMidValueR.Location = New System.Drawing.Point(207, 78)
        Me.txtEUMidValueR.Name = "txtEUMidValueR"
        Me.txtEUMidValueR.Size = New System.Drawing.Size(150, 26)
        Me.txtEUMidValueR.TabIndex = 2
        Me.txtEUMidValueR.Text = "0"
        '
        'txtEUMinValueR
        '
        Me.txtEUMinValueR.Location = New System.Drawing.Point(207, 34)
        Me.txtEUMinValueR.Name = "txtEUMinValueR"
        Me.txtEUMinValueR.Size = New System.Drawing.Size(150, 26)
        Me.txtEUMinValueR.TabIndex = 0
        Me.txtEUMinValueR.Text = "0"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(6, 122)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(132, 20)
        Me.Label198.TabIndex = 60
        Me.Label198.Text = "#3 EU Max Value"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(6, 78)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(128, 20)
        Me.Label199.TabIndex = 59
        Me.Label199.Text = "#2 EU Mid Value"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(6, 34)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(128, 20)
        Me.Label200.TabIndex = 58
        Me.Label200.Text = "#1 EU Min Value"
        '
        'Label201
        '
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(60, 496)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(86, 26)
        Me.Label201.TabIndex = 311
        Me.Label201.Text = "Status"
        '
        'txtRawValueR
        '
        Me.txtRawValueR.Enabled = False
        Me.txtRawValueR.Location = New System.Drawing.Point(670, 96)
        Me.txtRawValueR.Name = "txtRawValueR"
        Me.txtRawValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtRawValueR.TabIndex = 5
        Me.txtRawValueR.Text = "0"
        '
        'txtManualValueR
        '
        Me.txtManualValueR.Location = New System.Drawing.Point(670, 140)
        Me.txtManualValueR.Name = "txtManualValueR"
        Me.txtManualValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtManualValueR.TabIndex = 7
        Me.txtManualValueR.Text = "0"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(468, 140)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(136, 20)
        Me.Label202.TabIndex = 310
        Me.Label202.Text = "Manual Value (°C)"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(48, 140)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(93, 20)
        Me.Label203.TabIndex = 309
        Me.Label203.Text = "Manual/Live"
        '
        'txtMaxVoltR
        '
        Me.txtMaxVoltR.Location = New System.Drawing.Point(261, 96)
        Me.txtMaxVoltR.Name = "txtMaxVoltR"
        Me.txtMaxVoltR.Size = New System.Drawing.Size(150, 26)
        Me.txtMaxVoltR.TabIndex = 4
        Me.txtMaxVoltR.Text = "10"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(468, 96)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(116, 20)
        Me.Label204.TabIndex = 308
        Me.Label204.Text = "Raw Value (°C)"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(468, 52)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(119, 20)
        Me.Label205.TabIndex = 307
        Me.Label205.Text = "Live Value (EU)"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(48, 96)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(106, 20)
        Me.Label206.TabIndex = 306
        Me.Label206.Text = "Maximum (°C)"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(48, 52)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(102, 20)
        Me.Label207.TabIndex = 305
        Me.Label207.Text = "Minimum (°C)"
        '
        'cbxManualR
        '
        Me.cbxManualR.ItemHeight = 20
        Me.cbxManualR.Items.AddRange(New Object() {"Live", "Manual"})
        Me.cbxManualR.Location = New System.Drawing.Point(260, 140)
        Me.cbxManualR.Name = "cbxManualR"
        Me.cbxManualR.Size = New System.Drawing.Size(150, 28)
        Me.cbxManualR.TabIndex = 6
        Me.cbxManualR.Text = "Live"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label208.Location = New System.Drawing.Point(468, 8)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(84, 20)
        Me.Label208.TabIndex = 304
        Me.Label208.Text = "Input Type"
        '
        'txtMinVoltR
        '
        Me.txtMinVoltR.Location = New System.Drawing.Point(260, 52)
        Me.txtMinVoltR.Name = "txtMinVoltR"
        Me.txtMinVoltR.Size = New System.Drawing.Size(150, 26)
        Me.txtMinVoltR.TabIndex = 2
        Me.txtMinVoltR.Text = "0"
        '
        'txtLiveValueR
        '
        Me.txtLiveValueR.Enabled = False
        Me.txtLiveValueR.Location = New System.Drawing.Point(670, 52)
        Me.txtLiveValueR.Name = "txtLiveValueR"
        Me.txtLiveValueR.Size = New System.Drawing.Size(130, 26)
        Me.txtLiveValueR.TabIndex = 3
        Me.txtLiveValueR.Text = "0"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(960, 588)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Status  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.txtSystemStatusSummary)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.txtSoftwareErr)
        Me.Panel2.Controls.Add(Me.Label223)
        Me.Panel2.Controls.Add(Me.txtSysyemErr2)
        Me.Panel2.Controls.Add(Me.txtCPLDVersion)
        Me.Panel2.Controls.Add(Me.txtSysyemErr1)
        Me.Panel2.Controls.Add(Me.txtPrempType)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.Label237)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.txtPowerType)
        Me.Panel2.Controls.Add(Me.txtADCBoardTemp)
        Me.Panel2.Controls.Add(Me.Label236)
        Me.Panel2.Controls.Add(Me.txtADCOutputVolt1)
        Me.Panel2.Controls.Add(Me.Label235)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.txtIBPVersion)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label222)
        Me.Panel2.Controls.Add(Me.txtADCOutputVolt2)
        Me.Panel2.Controls.Add(Me.txtCompileDTIBP)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.btnRefreshS)
        Me.Panel2.Controls.Add(Me.txtRTDTemperature)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.TextBox28)
        Me.Panel2.Controls.Add(Me.txtTalratraProBoardRev)
        Me.Panel2.Controls.Add(Me.txtADCHVVout)
        Me.Panel2.Controls.Add(Me.Label230)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label228)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label225)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label224)
        Me.Panel2.Controls.Add(Me.txtADCGCVout)
        Me.Panel2.Controls.Add(Me.cbxSystemStatusSummary)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.cbxSysyemErr1)
        Me.Panel2.Controls.Add(Me.txtADCHVMON)
        Me.Panel2.Controls.Add(Me.cbxSysyemErr2)
        Me.Panel2.Controls.Add(Me.txtADCHVIsense)
        Me.Panel2.Controls.Add(Me.cbxSoftwareErr)
        Me.Panel2.Controls.Add(Me.txtADCHV5Vref)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.txtPulsesignalAmpavgs)
        Me.Panel2.Controls.Add(Me.txtADCVref4096V)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.txtPulsesignalAmpavg)
        Me.Panel2.Controls.Add(Me.txtADC30VMonitorInput)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.txtADCVref1024V)
        Me.Panel2.Controls.Add(Me.txtADCATP)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.txtADC5VMonitorInput)
        Me.Panel2.Controls.Add(Me.txtADC12VMonitorInput)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Location = New System.Drawing.Point(4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 600)
        Me.Panel2.TabIndex = 458
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(24, 544)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 32)
        Me.Button3.TabIndex = 402
        Me.Button3.Text = "&Cancel"
        '
        'txtSystemStatusSummary
        '
        Me.txtSystemStatusSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSystemStatusSummary.ForeColor = System.Drawing.Color.Green
        Me.txtSystemStatusSummary.Location = New System.Drawing.Point(232, 552)
        Me.txtSystemStatusSummary.Name = "txtSystemStatusSummary"
        Me.txtSystemStatusSummary.ReadOnly = True
        Me.txtSystemStatusSummary.Size = New System.Drawing.Size(412, 26)
        Me.txtSystemStatusSummary.TabIndex = 401
        Me.txtSystemStatusSummary.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Enabled = False
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(636, 453)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(0, 20)
        Me.Label34.TabIndex = 309
        '
        'txtSoftwareErr
        '
        Me.txtSoftwareErr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSoftwareErr.ForeColor = System.Drawing.Color.Green
        Me.txtSoftwareErr.Location = New System.Drawing.Point(116, 533)
        Me.txtSoftwareErr.Name = "txtSoftwareErr"
        Me.txtSoftwareErr.ReadOnly = True
        Me.txtSoftwareErr.Size = New System.Drawing.Size(703, 26)
    End Sub
End Class
