Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label318
        '
        Me.Label318.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label318.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label318.Location = New System.Drawing.Point(3, 82)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(189, 22)
        Me.Label318.TabIndex = 358
        Me.Label318.Text = "Detector#3 Length Unit"
        '
        'txtDetectorLength2
        '
        Me.txtDetectorLength2.Location = New System.Drawing.Point(197, 47)
        Me.txtDetectorLength2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength2.Name = "txtDetectorLength2"
        Me.txtDetectorLength2.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength2.TabIndex = 351
        Me.txtDetectorLength2.Text = "0"
        Me.txtDetectorLength2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label320
        '
        Me.Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label320.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label320.Location = New System.Drawing.Point(3, 106)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(174, 22)
        Me.Label320.TabIndex = 357
        Me.Label320.Text = "Detector#3 Length"
        '
        'Label333
        '
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label333.Location = New System.Drawing.Point(3, 48)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(174, 22)
        Me.Label333.TabIndex = 353
        Me.Label333.Text = "Detector#2 Length"
        '
        'txtDetectorLength3
        '
        Me.txtDetectorLength3.Location = New System.Drawing.Point(197, 106)
        Me.txtDetectorLength3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength3.Name = "txtDetectorLength3"
        Me.txtDetectorLength3.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength3.TabIndex = 355
        Me.txtDetectorLength3.Text = "0"
        Me.txtDetectorLength3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label331
        '
        Me.Label331.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label331.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label331.Location = New System.Drawing.Point(3, 23)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(189, 22)
        Me.Label331.TabIndex = 354
        Me.Label331.Text = "Detector#2 Length Unit"
        '
        'cbxDetectorLengthUnit2
        '
        Me.cbxDetectorLengthUnit2.FormattingEnabled = True
        Me.cbxDetectorLengthUnit2.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit2.Location = New System.Drawing.Point(197, 20)
        Me.cbxDetectorLengthUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit2.Name = "cbxDetectorLengthUnit2"
        Me.cbxDetectorLengthUnit2.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit2.TabIndex = 352
        Me.cbxDetectorLengthUnit2.Text = "ft"
        '
        'panDetOne
        '
        Me.panDetOne.Controls.Add(Me.lblDetLengthUnit)
        Me.panDetOne.Controls.Add(Me.txtDetectorLength1)
        Me.panDetOne.Controls.Add(Me.lblDetLength)
        Me.panDetOne.Controls.Add(Me.cbxDetectorLengthUnit1)
        Me.panDetOne.Location = New System.Drawing.Point(5, 83)
        Me.panDetOne.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panDetOne.Name = "panDetOne"
        Me.panDetOne.Size = New System.Drawing.Size(307, 82)
        Me.panDetOne.TabIndex = 365
        '
        'lblDetLengthUnit
        '
        Me.lblDetLengthUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDetLengthUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetLengthUnit.Location = New System.Drawing.Point(12, 15)
        Me.lblDetLengthUnit.Name = "lblDetLengthUnit"
        Me.lblDetLengthUnit.Size = New System.Drawing.Size(196, 22)
        Me.lblDetLengthUnit.TabIndex = 364
        Me.lblDetLengthUnit.Text = "Detector#2 Length Unit"
        '
        'txtDetectorLength1
        '
        Me.txtDetectorLength1.Location = New System.Drawing.Point(213, 42)
        Me.txtDetectorLength1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength1.Name = "txtDetectorLength1"
        Me.txtDetectorLength1.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength1.TabIndex = 285
        Me.txtDetectorLength1.Text = "0"
        Me.txtDetectorLength1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDetLength
        '
        Me.lblDetLength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDetLength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetLength.Location = New System.Drawing.Point(12, 40)
        Me.lblDetLength.Name = "lblDetLength"
        Me.lblDetLength.Size = New System.Drawing.Size(174, 22)
        Me.lblDetLength.TabIndex = 363
        Me.lblDetLength.Text = "Detector#2 Length"
        '
        'cbxDetectorLengthUnit1
        '
        Me.cbxDetectorLengthUnit1.FormattingEnabled = True
        Me.cbxDetectorLengthUnit1.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit1.Location = New System.Drawing.Point(213, 15)
        Me.cbxDetectorLengthUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit1.Name = "cbxDetectorLengthUnit1"
        Me.cbxDetectorLengthUnit1.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit1.TabIndex = 288
        Me.cbxDetectorLengthUnit1.Text = "ft"
        '
        'cbxCascadeLevel
        '
        Me.cbxCascadeLevel.FormattingEnabled = True
        Me.cbxCascadeLevel.Items.AddRange(New Object() {"Detector #1", "Detector #1 and Detector #2", "Detector #1, Detector #2 and Detector #3"})
        Me.cbxCascadeLevel.Location = New System.Drawing.Point(5, 49)
        Me.cbxCascadeLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCascadeLevel.Name = "cbxCascadeLevel"
        Me.cbxCascadeLevel.Size = New System.Drawing.Size(312, 24)
        Me.cbxCascadeLevel.TabIndex = 360
        Me.cbxCascadeLevel.Text = "Detector #1 and Detector #2"
        '
        'lblCascade
        '
        Me.lblCascade.AutoSize = True
        Me.lblCascade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCascade.Location = New System.Drawing.Point(5, 23)
        Me.lblCascade.Name = "lblCascade"
        Me.lblCascade.Size = New System.Drawing.Size(148, 17)
        Me.lblCascade.TabIndex = 359
        Me.lblCascade.Text = "Select Cascade Level "
        '
        'panTalratraProD1
        '
        Me.panTalratraProD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTalratraProD1.Controls.Add(Me.gbBruteForce)
        Me.panTalratraProD1.Controls.Add(Me.lblStartPosition)
        Me.panTalratraProD1.Controls.Add(Me.txtStartPosition)
        Me.panTalratraProD1.Controls.Add(Me.Label128)
        Me.panTalratraProD1.Controls.Add(Me.txtBinNumberNP)
        Me.panTalratraProD1.Controls.Add(Me.lblBinSize)
        Me.panTalratraProD1.Controls.Add(Me.Label74)
        Me.panTalratraProD1.Controls.Add(Me.txtBinSize)
        Me.panTalratraProD1.Controls.Add(Me.cbxReconstructionMethod)
        Me.panTalratraProD1.Controls.Add(Me.lblDetectorLength)
        Me.panTalratraProD1.Controls.Add(Me.txtDetectorLength)
        Me.panTalratraProD1.Controls.Add(Me.Label64)
        Me.panTalratraProD1.Controls.Add(Me.cbxOriention)
        Me.panTalratraProD1.Controls.Add(Me.lblSourceElevation)
        Me.panTalratraProD1.Controls.Add(Me.txtSourceElevation)
        Me.panTalratraProD1.Location = New System.Drawing.Point(0, 6)
        Me.panTalratraProD1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panTalratraProD1.Name = "panTalratraProD1"
        Me.panTalratraProD1.Size = New System.Drawing.Size(619, 192)
        Me.panTalratraProD1.TabIndex = 541
        '
        'gbBruteForce
        '
        Me.gbBruteForce.Controls.Add(Me.Label105)
        Me.gbBruteForce.Controls.Add(Me.Label106)
        Me.gbBruteForce.Controls.Add(Me.Label107)
        Me.gbBruteForce.Controls.Add(Me.Label108)
        Me.gbBruteForce.Controls.Add(Me.Label112)
        Me.gbBruteForce.Controls.Add(Me.cbxBFSCALMode)
        Me.gbBruteForce.Controls.Add(Me.cbxBFPartMode)
        Me.gbBruteForce.Controls.Add(Me.txtNumberBFP)
        Me.gbBruteForce.Controls.Add(Me.txtBFMAXSCalLen)
        Me.gbBruteForce.Controls.Add(Me.txtBFMaxDenError)
        Me.gbBruteForce.ForeColor = System.Drawing.Color.Green
        Me.gbBruteForce.Location = New System.Drawing.Point(328, 29)
        Me.gbBruteForce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbBruteForce.Name = "gbBruteForce"
        Me.gbBruteForce.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbBruteForce.Size = New System.Drawing.Size(286, 158)
        Me.gbBruteForce.TabIndex = 539
        Me.gbBruteForce.TabStop = False
        Me.gbBruteForce.Text = "Brute Force"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(5, 50)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(106, 17)
        Me.Label105.TabIndex = 506
        Me.Label105.Text = "Self-CAL Mode "
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(5, 23)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(99, 17)
        Me.Label106.TabIndex = 502
        Me.Label106.Text = "Partition Mode"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(5, 132)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(121, 17)
        Me.Label107.TabIndex = 505
        Me.Label107.Text = "Partitions Number"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(5, 105)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(143, 17)
        Me.Label108.TabIndex = 504
        Me.Label108.Text = "Max Self CAL Length "
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Location = New System.Drawing.Point(5, 78)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(124, 17)
        Me.Label112.TabIndex = 503
        Me.Label112.Text = "Max Density Error "
        '
        'cbxBFSCALMode
        '
        Me.cbxBFSCALMode.ItemHeight = 16
        Me.cbxBFSCALMode.Items.AddRange(New Object() {"Two Point", "Self Calibration"})
        Me.cbxBFSCALMode.Location = New System.Drawing.Point(140, 47)
        Me.cbxBFSCALMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxBFSCALMode.Name = "cbxBFSCALMode"
        Me.cbxBFSCALMode.Size = New System.Drawing.Size(141, 24)
        Me.cbxBFSCALMode.TabIndex = 6
        Me.cbxBFSCALMode.Text = "Two Point"
        '
        'cbxBFPartMode
        '
        Me.cbxBFPartMode.ItemHeight = 16
        Me.cbxBFPartMode.Items.AddRange(New Object() {"Fixed Mode", "Adaptive Mode"})
        Me.cbxBFPartMode.Location = New System.Drawing.Point(140, 18)
        Me.cbxBFPartMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxBFPartMode.Name = "cbxBFPartMode"
        Me.cbxBFPartMode.Size = New System.Drawing.Size(141, 24)
        Me.cbxBFPartMode.TabIndex = 5
        Me.cbxBFPartMode.Text = "Fixed Mode"
        '
        'txtNumberBFP
        '
        Me.txtNumberBFP.Location = New System.Drawing.Point(164, 130)
        Me.txtNumberBFP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNumberBFP.Name = "txtNumberBFP"
        Me.txtNumberBFP.Size = New System.Drawing.Size(117, 22)
        Me.txtNumberBFP.TabIndex = 9
        '
        'txtBFMAXSCalLen
        '
        Me.txtBFMAXSCalLen.Location = New System.Drawing.Point(164, 103)
        Me.txtBFMAXSCalLen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBFMAXSCalLen.Name = "txtBFMAXSCalLen"
        Me.txtBFMAXSCalLen.Size = New System.Drawing.Size(117, 22)
        Me.txtBFMAXSCalLen.TabIndex = 8
        '
        'txtBFMaxDenError
        '
        Me.txtBFMaxDenError.Location = New System.Drawing.Point(164, 76)
        Me.txtBFMaxDenError.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBFMaxDenError.Name = "txtBFMaxDenError"
        Me.txtBFMaxDenError.Size = New System.Drawing.Size(117, 22)
        Me.txtBFMaxDenError.TabIndex = 7
        '
        'lblStartPosition
        '
        Me.lblStartPosition.AutoSize = True
        Me.lblStartPosition.Location = New System.Drawing.Point(3, 164)
        Me.lblStartPosition.Name = "lblStartPosition"
        Me.lblStartPosition.Size = New System.Drawing.Size(150, 17)
        Me.lblStartPosition.TabIndex = 537
        Me.lblStartPosition.Text = "Detector Start Position"
        '
        'txtStartPosition
        '
        Me.txtStartPosition.Location = New System.Drawing.Point(196, 162)
        Me.txtStartPosition.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStartPosition.Name = "txtStartPosition"
        Me.txtStartPosition.Size = New System.Drawing.Size(128, 22)
        Me.txtStartPosition.TabIndex = 2
        Me.txtStartPosition.Text = "2"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(3, 90)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(161, 17)
        Me.Label128.TabIndex = 535
        Me.Label128.Text = "Number of Profile Points"
        '
        'txtBinNumberNP
        '
        Me.txtBinNumberNP.Enabled = False
        Me.txtBinNumberNP.Location = New System.Drawing.Point(196, 87)
        Me.txtBinNumberNP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBinNumberNP.Name = "txtBinNumberNP"
        Me.txtBinNumberNP.ReadOnly = True
        Me.txtBinNumberNP.Size = New System.Drawing.Size(128, 22)
        Me.txtBinNumberNP.TabIndex = 534
        '
        'lblBinSize
        '
        Me.lblBinSize.AutoSize = True
        Me.lblBinSize.Location = New System.Drawing.Point(3, 65)
        Me.lblBinSize.Name = "lblBinSize"
        Me.lblBinSize.Size = New System.Drawing.Size(115, 17)
        Me.lblBinSize.TabIndex = 533
        Me.lblBinSize.Text = "Profile Point Size"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(154, 17)
        Me.Label74.TabIndex = 506
        Me.Label74.Text = "Reconstruction Method"
        '
        'txtBinSize
        '
        Me.txtBinSize.Enabled = False
        Me.txtBinSize.ForeColor = System.Drawing.Color.Green
        Me.txtBinSize.Location = New System.Drawing.Point(196, 62)
        Me.txtBinSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBinSize.Name = "txtBinSize"
        Me.txtBinSize.ReadOnly = True
        Me.txtBinSize.Size = New System.Drawing.Size(128, 22)
        Me.txtBinSize.TabIndex = 532
        '
        'cbxReconstructionMethod
        '
        Me.cbxReconstructionMethod.ItemHeight = 16
        Me.cbxReconstructionMethod.Items.AddRange(New Object() {"Piecewise Linear(PWLF)", "Brute Force(BF)"})
        Me.cbxReconstructionMethod.Location = New System.Drawing.Point(196, 2)
        Me.cbxReconstructionMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxReconstructionMethod.Name = "cbxReconstructionMethod"
        Me.cbxReconstructionMethod.Size = New System.Drawing.Size(200, 24)
        Me.cbxReconstructionMethod.TabIndex = 0
        Me.cbxReconstructionMethod.Text = "Piecewise Linear (PWLF)"
        '
        'lblDetectorLength
        '
        Me.lblDetectorLength.AutoSize = True
        Me.lblDetectorLength.Location = New System.Drawing.Point(3, 40)
        Me.lblDetectorLength.Name = "lblDetectorLength"
        Me.lblDetectorLength.Size = New System.Drawing.Size(110, 17)
        Me.lblDetectorLength.TabIndex = 519
        Me.lblDetectorLength.Text = "Detector Length"
        '
        'txtDetectorLength
        '
        Me.txtDetectorLength.Enabled = False
        Me.txtDetectorLength.Location = New System.Drawing.Point(196, 38)
        Me.txtDetectorLength.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength.Name = "txtDetectorLength"
        Me.txtDetectorLength.ReadOnly = True
        Me.txtDetectorLength.Size = New System.Drawing.Size(128, 22)
        Me.txtDetectorLength.TabIndex = 518
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(3, 114)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(124, 17)
        Me.Label64.TabIndex = 530
        Me.Label64.Text = "Vessel Orientation"
        '
        'cbxOriention
        '
        Me.cbxOriention.FormattingEnabled = True
        Me.cbxOriention.Items.AddRange(New Object() {"Horizontal", "Vertical"})
        Me.cbxOriention.Location = New System.Drawing.Point(196, 112)
        Me.cbxOriention.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxOriention.Name = "cbxOriention"
        Me.cbxOriention.Size = New System.Drawing.Size(128, 24)
        Me.cbxOriention.TabIndex = 0
        Me.cbxOriention.Text = "Horizontal"
        '
        'lblSourceElevation
        '
        Me.lblSourceElevation.AutoSize = True
        Me.lblSourceElevation.Location = New System.Drawing.Point(3, 139)
        Me.lblSourceElevation.Name = "lblSourceElevation"
        Me.lblSourceElevation.Size = New System.Drawing.Size(115, 17)
        Me.lblSourceElevation.TabIndex = 514
        Me.lblSourceElevation.Text = "Source Elevation"
        '
        'txtSourceElevation
        '
        Me.txtSourceElevation.Location = New System.Drawing.Point(196, 137)
        Me.txtSourceElevation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSourceElevation.Name = "txtSourceElevation"
        Me.txtSourceElevation.Size = New System.Drawing.Size(128, 22)
        Me.txtSourceElevation.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.gbPolyData)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(631, 205)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'gbPolyData
        '
        Me.gbPolyData.Controls.Add(Me.cbxProjectPolyOrder)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa9)
        Me.gbPolyData.Controls.Add(Me.Label103)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa8)
        Me.gbPolyData.Controls.Add(Me.txtProjectPolyOrder)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa4)
        Me.gbPolyData.Controls.Add(Me.Label86)
        Me.gbPolyData.Controls.Add(Me.Label126)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa0)
        Me.gbPolyData.Controls.Add(Me.Label120)
        Me.gbPolyData.Controls.Add(Me.Label85)
        Me.gbPolyData.Controls.Add(Me.Label121)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa2)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa6)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa3)
        Me.gbPolyData.Controls.Add(Me.Label122)
        Me.gbPolyData.Controls.Add(Me.Label84)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa7)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa1)
        Me.gbPolyData.Controls.Add(Me.Label116)
        Me.gbPolyData.Controls.Add(Me.Label83)
        Me.gbPolyData.Controls.Add(Me.txtDetectorCoeffa5)
        Me.gbPolyData.Controls.Add(Me.Label118)
        Me.gbPolyData.Location = New System.Drawing.Point(4, 13)
        Me.gbPolyData.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbPolyData.Name = "gbPolyData"
        Me.gbPolyData.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbPolyData.Size = New System.Drawing.Size(572, 179)
        Me.gbPolyData.TabIndex = 536
        Me.gbPolyData.TabStop = False
        '
        'cbxProjectPolyOrder
        '
        Me.cbxProjectPolyOrder.ItemHeight = 16
        Me.cbxProjectPolyOrder.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbxProjectPolyOrder.Location = New System.Drawing.Point(185, 13)
        Me.cbxProjectPolyOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxProjectPolyOrder.Name = "cbxProjectPolyOrder"
        Me.cbxProjectPolyOrder.Size = New System.Drawing.Size(93, 24)
        Me.cbxProjectPolyOrder.TabIndex = 0
        Me.cbxProjectPolyOrder.Text = "0"
        '
        'txtDetectorCoeffa9
        '
        Me.txtDetectorCoeffa9.Location = New System.Drawing.Point(462, 147)
        Me.txtDetectorCoeffa9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa9.Name = "txtDetectorCoeffa9"
        Me.txtDetectorCoeffa9.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa9.TabIndex = 10
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(14, 13)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(124, 17)
        Me.Label103.TabIndex = 460
        Me.Label103.Text = "Project Poly Order"
        '
        'txtDetectorCoeffa8
        '
        Me.txtDetectorCoeffa8.Location = New System.Drawing.Point(185, 147)
        Me.txtDetectorCoeffa8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa8.Name = "txtDetectorCoeffa8"
        Me.txtDetectorCoeffa8.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa8.TabIndex = 9
        '
        'txtProjectPolyOrder
        '
        Me.txtProjectPolyOrder.Location = New System.Drawing.Point(370, 13)
        Me.txtProjectPolyOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtProjectPolyOrder.Name = "txtProjectPolyOrder"
        Me.txtProjectPolyOrder.Size = New System.Drawing.Size(93, 22)
        Me.txtProjectPolyOrder.TabIndex = 0
        Me.txtProjectPolyOrder.Visible = False
        '
        'txtDetectorCoeffa4
        '
        Me.txtDetectorCoeffa4.Location = New System.Drawing.Point(185, 96)
        Me.txtDetectorCoeffa4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa4.Name = "txtDetectorCoeffa4"
        Me.txtDetectorCoeffa4.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa4.TabIndex = 5
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(14, 45)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(140, 17)
        Me.Label86.TabIndex = 510
        Me.Label86.Text = "Project Poly Coeff a0"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(292, 147)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(140, 17)
        Me.Label126.TabIndex = 517
        Me.Label126.Text = "Project Poly Coeff a9"
        '
        'txtDetectorCoeffa0
        '
        Me.txtDetectorCoeffa0.Location = New System.Drawing.Point(185, 45)
        Me.txtDetectorCoeffa0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa0.Name = "txtDetectorCoeffa0"
        Me.txtDetectorCoeffa0.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa0.TabIndex = 1
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(14, 96)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(140, 17)
        Me.Label120.TabIndex = 516
        Me.Label120.Text = "Project Poly Coeff a4"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(14, 70)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(140, 17)
        Me.Label85.TabIndex = 511
        Me.Label85.Text = "Project Poly Coeff a2"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(14, 147)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(140, 17)
        Me.Label121.TabIndex = 515
        Me.Label121.Text = "Project Poly Coeff a8"
        '
        'txtDetectorCoeffa2
        '
        Me.txtDetectorCoeffa2.Location = New System.Drawing.Point(185, 70)
        Me.txtDetectorCoeffa2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa2.Name = "txtDetectorCoeffa2"
        Me.txtDetectorCoeffa2.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa2.TabIndex = 3
        '
        'txtDetectorCoeffa6
        '
        Me.txtDetectorCoeffa6.Location = New System.Drawing.Point(185, 122)
        Me.txtDetectorCoeffa6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa6.Name = "txtDetectorCoeffa6"
        Me.txtDetectorCoeffa6.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa6.TabIndex = 7
        '
        'txtDetectorCoeffa3
        '
        Me.txtDetectorCoeffa3.Location = New System.Drawing.Point(462, 70)
        Me.txtDetectorCoeffa3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa3.Name = "txtDetectorCoeffa3"
        Me.txtDetectorCoeffa3.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa3.TabIndex = 4
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(14, 122)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(140, 17)
        Me.Label122.TabIndex = 514
        Me.Label122.Text = "Project Poly Coeff a6"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(292, 70)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(140, 17)
        Me.Label84.TabIndex = 509
        Me.Label84.Text = "Project Poly Coeff a3"
        '
        'txtDetectorCoeffa7
        '
        Me.txtDetectorCoeffa7.Location = New System.Drawing.Point(462, 122)
        Me.txtDetectorCoeffa7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa7.Name = "txtDetectorCoeffa7"
        Me.txtDetectorCoeffa7.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa7.TabIndex = 8
        '
        'txtDetectorCoeffa1
        '
        Me.txtDetectorCoeffa1.Location = New System.Drawing.Point(462, 45)
        Me.txtDetectorCoeffa1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa1.Name = "txtDetectorCoeffa1"
        Me.txtDetectorCoeffa1.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa1.TabIndex = 2
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(292, 122)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(140, 17)
        Me.Label116.TabIndex = 513
        Me.Label116.Text = "Project Poly Coeff a7"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(292, 45)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(140, 17)
        Me.Label83.TabIndex = 508
        Me.Label83.Text = "Project Poly Coeff a1"
        '
        'txtDetectorCoeffa5
        '
        Me.txtDetectorCoeffa5.Location = New System.Drawing.Point(462, 96)
        Me.txtDetectorCoeffa5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorCoeffa5.Name = "txtDetectorCoeffa5"
        Me.txtDetectorCoeffa5.Size = New System.Drawing.Size(93, 22)
        Me.txtDetectorCoeffa5.TabIndex = 6
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(292, 96)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(140, 17)
        Me.Label118.TabIndex = 512
        Me.Label118.Text = "Project Poly Coeff a5"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.gbTalratraPro4)
        Me.TabPage8.Controls.Add(Me.panL2)
        Me.TabPage8.Controls.Add(Me.panD2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(631, 205)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'gbTalratraPro4
        '
        Me.gbTalratraPro4.BackColor = System.Drawing.Color.Transparent
        Me.gbTalratraPro4.Controls.Add(Me.Label88)
        Me.gbTalratraPro4.Controls.Add(Me.txtResistanceRatio0)
        Me.gbTalratraPro4.Controls.Add(Me.Label98)
        Me.gbTalratraPro4.Controls.Add(Me.txtAMPSumThreshold0)
        Me.gbTalratraPro4.Controls.Add(Me.Label91)
        Me.gbTalratraPro4.Controls.Add(Me.txtAMPHighThreshold0)
        Me.gbTalratraPro4.Controls.Add(Me.Label87)
        Me.gbTalratraPro4.Controls.Add(Me.txtAMPLowThreshold0)
        Me.gbTalratraPro4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbTalratraPro4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbTalratraPro4.Location = New System.Drawing.Point(68, 26)
        Me.gbTalratraPro4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro4.Name = "gbTalratraPro4"
        Me.gbTalratraPro4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gbTalratraPro4.Size = New System.Drawing.Size(469, 165)
        Me.gbTalratraPro4.TabIndex = 538
        Me.gbTalratraPro4.TabStop = False
        Me.gbTalratraPro4.Text = "4 ft Detector"
        Me.gbTalratraPro4.Visible = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(15, 129)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(115, 17)
        Me.Label88.TabIndex = 374
        Me.Label88.Text = "Resistance Ratio"
        '
        'txtResistanceRatio0
        '
        Me.txtResistanceRatio0.Location = New System.Drawing.Point(264, 129)
        Me.txtResistanceRatio0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtResistanceRatio0.Name = "txtResistanceRatio0"
        Me.txtResistanceRatio0.Size = New System.Drawing.Size(153, 22)
        Me.txtResistanceRatio0.TabIndex = 3
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(15, 96)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(207, 17)
        Me.Label98.TabIndex = 372
        Me.Label98.Text = "Pulse Sum Min Threshold (mV) "
        '
        'txtAMPSumThreshold0
        '
        Me.txtAMPSumThreshold0.Location = New System.Drawing.Point(264, 96)
        Me.txtAMPSumThreshold0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAMPSumThreshold0.Name = "txtAMPSumThreshold0"
        Me.txtAMPSumThreshold0.Size = New System.Drawing.Size(153, 22)
        Me.txtAMPSumThreshold0.TabIndex = 2
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(15, 63)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(210, 17)
        Me.Label91.TabIndex = 356
        Me.Label91.Text = "Pulse Sum Max Threshold (mV) "
        '
        'txtAMPHighThreshold0
        '
        Me.txtAMPHighThreshold0.Location = New System.Drawing.Point(264, 63)
        Me.txtAMPHighThreshold0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAMPHighThreshold0.Name = "txtAMPHighThreshold0"
        Me.txtAMPHighThreshold0.Size = New System.Drawing.Size(153, 22)
        Me.txtAMPHighThreshold0.TabIndex = 1
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(15, 30)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(178, 17)
        Me.Label87.TabIndex = 338
        Me.Label87.Text = "Pulse Low Threshold (mV) "
        '
        'txtAMPLowThreshold0
        '
        Me.txtAMPLowThreshold0.Location = New System.Drawing.Point(264, 30)
        Me.txtAMPLowThreshold0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAMPLowThreshold0.Name = "txtAMPLowThreshold0"
        Me.txtAMPLowThreshold0.Size = New System.Drawing.Size(153, 22)
        Me.txtAMPLowThreshold0.TabIndex = 0
        '
        'panL2
        '
        Me.panL2.Controls.Add(Me.cbxVaporComp)
        Me.panL2.Controls.Add(Me.Label329)
        Me.panL2.Location = New System.Drawing.Point(60, 43)
        Me.panL2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panL2.Name = "panL2"
        Me.panL2.Size = New System.Drawing.Size(487, 94)
        Me.panL2.TabIndex = 86
        '
        'cbxVaporComp
        '
        Me.cbxVaporComp.FormattingEnabled = True
        Me.cbxVaporComp.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxVaporComp.Location = New System.Drawing.Point(263, 30)
        Me.cbxVaporComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxVaporComp.Name = "cbxVaporComp"
        Me.cbxVaporComp.Size = New System.Drawing.Size(105, 24)
        Me.cbxVaporComp.TabIndex = 226
        Me.cbxVaporComp.Text = "No"
        '
        'Label329
        '
        Me.Label329.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label329.Location = New System.Drawing.Point(33, 30)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(212, 28)
        Me.Label329.TabIndex = 225
        Me.Label329.Text = "Vapor Density Compensation "
        '
        'panD2
        '
        Me.panD2.Controls.Add(Me.lblSolPolyA)
        Me.panD2.Controls.Add(Me.txtSolPolyB)
        Me.panD2.Controls.Add(Me.txtSolPolyD)
        Me.panD2.Controls.Add(Me.lblSolPolyD)
        Me.panD2.Controls.Add(Me.lblSolPolyB)
        Me.panD2.Controls.Add(Me.lblSolPolyC)
        Me.panD2.Controls.Add(Me.txtSolPolyA)
        Me.panD2.Controls.Add(Me.txtSolPolyC)
        Me.panD2.Location = New System.Drawing.Point(7, 10)
        Me.panD2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panD2.Name = "panD2"
        Me.panD2.Size = New System.Drawing.Size(311, 184)
        Me.panD2.TabIndex = 85
        '
        'lblSolPolyA
        '
        Me.lblSolPolyA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyA.Location = New System.Drawing.Point(12, 12)
        Me.lblSolPolyA.Name = "lblSolPolyA"
        Me.lblSolPolyA.Size = New System.Drawing.Size(187, 28)
        Me.lblSolPolyA.TabIndex = 81
        Me.lblSolPolyA.Text = "Solution Poly A Coeff"
        '
        'txtSolPolyB
        '
        Me.txtSolPolyB.Location = New System.Drawing.Point(217, 49)
        Me.txtSolPolyB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyB.Name = "txtSolPolyB"
        Me.txtSolPolyB.Size = New System.Drawing.Size(75, 22)
        Me.txtSolPolyB.TabIndex = 1
        Me.txtSolPolyB.Text = "0"
        Me.txtSolPolyB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSolPolyD
        '
        Me.txtSolPolyD.Location = New System.Drawing.Point(217, 127)
        Me.txtSolPolyD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyD.Name = "txtSolPolyD"
        Me.txtSolPolyD.Size = New System.Drawing.Size(75, 22)
        Me.txtSolPolyD.TabIndex = 3
        Me.txtSolPolyD.Text = "0"
        Me.txtSolPolyD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSolPolyD
        '
        Me.lblSolPolyD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyD.Location = New System.Drawing.Point(12, 127)
        Me.lblSolPolyD.Name = "lblSolPolyD"
        Me.lblSolPolyD.Size = New System.Drawing.Size(187, 28)
        Me.lblSolPolyD.TabIndex = 84
        Me.lblSolPolyD.Text = "Solution Poly D Coeff"
        '
        'lblSolPolyB
        '
        Me.lblSolPolyB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyB.Location = New System.Drawing.Point(12, 49)
        Me.lblSolPolyB.Name = "lblSolPolyB"
        Me.lblSolPolyB.Size = New System.Drawing.Size(187, 28)
        Me.lblSolPolyB.TabIndex = 82
        Me.lblSolPolyB.Text = "Solution Poly B Coeff"
        '
        'lblSolPolyC
        '
        Me.lblSolPolyC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSolPolyC.Location = New System.Drawing.Point(12, 90)
        Me.lblSolPolyC.Name = "lblSolPolyC"
        Me.lblSolPolyC.Size = New System.Drawing.Size(187, 28)
        Me.lblSolPolyC.TabIndex = 83
        Me.lblSolPolyC.Text = "Solution Poly C Coeff"
        '
        'txtSolPolyA
        '
        Me.txtSolPolyA.Location = New System.Drawing.Point(217, 12)
        Me.txtSolPolyA.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyA.Name = "txtSolPolyA"
        Me.txtSolPolyA.Size = New System.Drawing.Size(75, 22)
        Me.txtSolPolyA.TabIndex = 0
        Me.txtSolPolyA.Text = "0"
        Me.txtSolPolyA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSolPolyC
        '
        Me.txtSolPolyC.Location = New System.Drawing.Point(217, 90)
        Me.txtSolPolyC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSolPolyC.Name = "txtSolPolyC"
        Me.txtSolPolyC.Size = New System.Drawing.Size(75, 22)
        Me.txtSolPolyC.TabIndex = 2
        Me.txtSolPolyC.Text = "0"
        Me.txtSolPolyC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.panOilfield)
        Me.TabPage9.Controls.Add(Me.panLevel)
        Me.TabPage9.Controls.Add(Me.panDensity)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(631, 205)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'panOilfield
        '
        Me.panOilfield.Controls.Add(Me.cbxOilfieldUnit)
        Me.panOilfield.Controls.Add(Me.Label22)
        Me.panOilfield.Location = New System.Drawing.Point(62, 113)
        Me.panOilfield.Margin = New System.Windows.Forms.Padding(4)
        Me.panOilfield.Name = "panOilfield"
        Me.panOilfield.Size = New System.Drawing.Size(180, 84)
        Me.panOilfield.TabIndex = 2
        Me.panOilfield.Visible = False
        '
        'cbxOilfieldUnit
        '
        Me.cbxOilfieldUnit.FormattingEnabled = True
        Me.cbxOilfieldUnit.Items.AddRange(New Object() {"English", "Metric"})
        Me.cbxOilfieldUnit.Location = New System.Drawing.Point(16, 38)
        Me.cbxOilfieldUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxOilfieldUnit.Name = "cbxOilfieldUnit"
        Me.cbxOilfieldUnit.Size = New System.Drawing.Size(155, 24)
        Me.cbxOilfieldUnit.TabIndex = 5
        Me.cbxOilfieldUnit.Text = "English"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 17)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Oilfield Unit"
        '
        'panLevel
        '
        Me.panLevel.Controls.Add(Me.cbxLevelType)
        Me.panLevel.Controls.Add(Me.Label4)
        Me.panLevel.Location = New System.Drawing.Point(252, 14)
        Me.panLevel.Margin = New System.Windows.Forms.Padding(4)
        Me.panLevel.Name = "panLevel"
        Me.panLevel.Size = New System.Drawing.Size(174, 91)
        Me.panLevel.TabIndex = 1
        Me.panLevel.Visible = False
        '
        'cbxLevelType
        '
        Me.cbxLevelType.FormattingEnabled = True
        Me.cbxLevelType.Items.AddRange(New Object() {"General Level", "Cascade Level"})
        Me.cbxLevelType.Location = New System.Drawing.Point(20, 43)
        Me.cbxLevelType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelType.Name = "cbxLevelType"
        Me.cbxLevelType.Size = New System.Drawing.Size(144, 24)
        Me.cbxLevelType.TabIndex = 3
        Me.cbxLevelType.Text = "General Level"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Level Type"
        '
        'panDensity
        '
        Me.panDensity.Controls.Add(Me.cbxDensityType)
        Me.panDensity.Controls.Add(Me.Label12)
        Me.panDensity.Location = New System.Drawing.Point(62, 14)
        Me.panDensity.Margin = New System.Windows.Forms.Padding(4)
        Me.panDensity.Name = "panDensity"
        Me.panDensity.Size = New System.Drawing.Size(180, 91)
        Me.panDensity.TabIndex = 0
        Me.panDensity.Visible = False
        '
        'cbxDensityType
        '
        Me.cbxDensityType.FormattingEnabled = True
        Me.cbxDensityType.Items.AddRange(New Object() {"General Density", "Oilfield"})
        Me.cbxDensityType.Location = New System.Drawing.Point(16, 51)
        Me.cbxDensityType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityType.Name = "cbxDensityType"
        Me.cbxDensityType.Size = New System.Drawing.Size(155, 24)
        Me.cbxDensityType.TabIndex = 5
        Me.cbxDensityType.Text = "General Density"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 17)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Density Type"
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(631, 205)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Location = New System.Drawing.Point(4, 25)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(631, 205)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.lblTemp20mA)
        Me.TabPage12.Controls.Add(Me.txtTemp20mA)
        Me.TabPage12.Controls.Add(Me.lblTemp4mA)
        Me.TabPage12.Controls.Add(Me.txtTemp4mA)
        Me.TabPage12.Controls.Add(Me.cbxTemperatureUnit)
        Me.TabPage12.Controls.Add(Me.Label26)
        Me.TabPage12.Controls.Add(Me.Label28)
        Me.TabPage12.Controls.Add(Me.lblTempHoldTC)
        Me.TabPage12.Controls.Add(Me.cbxTempInputSourceTC)
        Me.TabPage12.Controls.Add(Me.txtTempHoldTC)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage12.Name = "TabPage12"
    End Sub

End Class
