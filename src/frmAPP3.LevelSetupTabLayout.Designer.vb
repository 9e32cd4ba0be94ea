Option Strict Off
Option Explicit On


Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class frmAPP3
	Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        '
        'Label317
        '
        Me.Label317.Location = New System.Drawing.Point(10, 177)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(216, 17)
        Me.Label317.TabIndex = 298
        Me.Label317.Text = "Detector Data Counts Hold Mode"
        '
        'txtSourceActivity
        '
        Me.txtSourceActivity.Location = New System.Drawing.Point(356, 120)
        Me.txtSourceActivity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSourceActivity.Name = "txtSourceActivity"
        Me.txtSourceActivity.Size = New System.Drawing.Size(120, 22)
        Me.txtSourceActivity.TabIndex = 4
        Me.txtSourceActivity.Text = "0"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label319.Location = New System.Drawing.Point(10, 121)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(216, 17)
        Me.Label319.TabIndex = 296
        Me.Label319.Text = "Radioactive Source Activity (mCi)"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label321.Location = New System.Drawing.Point(10, 9)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(209, 17)
        Me.Label321.TabIndex = 290
        Me.Label321.Text = "SourceType(Hi Voltage Control)"
        '
        'cbxSourceType
        '
        Me.cbxSourceType.FormattingEnabled = True
        Me.cbxSourceType.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxSourceType.Location = New System.Drawing.Point(356, 6)
        Me.cbxSourceType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceType.Name = "cbxSourceType"
        Me.cbxSourceType.Size = New System.Drawing.Size(120, 24)
        Me.cbxSourceType.TabIndex = 0
        Me.cbxSourceType.Text = "Cs137"
        '
        'txtSourceTag
        '
        Me.txtSourceTag.Location = New System.Drawing.Point(356, 64)
        Me.txtSourceTag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSourceTag.Name = "txtSourceTag"
        Me.txtSourceTag.Size = New System.Drawing.Size(120, 22)
        Me.txtSourceTag.TabIndex = 2
        Me.txtSourceTag.Text = "2"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label322.Location = New System.Drawing.Point(10, 65)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(214, 17)
        Me.Label322.TabIndex = 291
        Me.Label322.Text = "Radioactive Source Tag Number"
        '
        'txtSourceSerial
        '
        Me.txtSourceSerial.Location = New System.Drawing.Point(356, 36)
        Me.txtSourceSerial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSourceSerial.Name = "txtSourceSerial"
        Me.txtSourceSerial.Size = New System.Drawing.Size(120, 22)
        Me.txtSourceSerial.TabIndex = 1
        Me.txtSourceSerial.Text = "2"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label323.Location = New System.Drawing.Point(10, 37)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(225, 17)
        Me.Label323.TabIndex = 292
        Me.Label323.Text = "Radioactive Source Serial Number"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label324.Location = New System.Drawing.Point(10, 93)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(261, 17)
        Me.Label324.TabIndex = 293
        Me.Label324.Text = "Radioactive Source Assay Date(MM/YY)"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label325.Location = New System.Drawing.Point(10, 149)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(152, 17)
        Me.Label325.TabIndex = 294
        Me.Label325.Text = "Isotope Half Life (year)"
        '
        'txtHalfLife
        '
        Me.txtHalfLife.Location = New System.Drawing.Point(356, 148)
        Me.txtHalfLife.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHalfLife.Name = "txtHalfLife"
        Me.txtHalfLife.Size = New System.Drawing.Size(120, 22)
        Me.txtHalfLife.TabIndex = 5
        Me.txtHalfLife.Text = "0"
        '
        'TabLevelSetup
        '
        Me.TabLevelSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabLevelSetup.Controls.Add(Me.GroupBox27)
        Me.TabLevelSetup.Controls.Add(Me.cbxDetectorLengthUnit3)
        Me.TabLevelSetup.Controls.Add(Me.cbxisotopeL)
        Me.TabLevelSetup.Controls.Add(Me.Label318)
        Me.TabLevelSetup.Controls.Add(Me.Label320)
        Me.TabLevelSetup.Controls.Add(Me.Label342)
        Me.TabLevelSetup.Controls.Add(Me.txtDetectorLength3)
        Me.TabLevelSetup.Controls.Add(Me.cbxSourceHeadL)
        Me.TabLevelSetup.Controls.Add(Me.Label343)
        Me.TabLevelSetup.Controls.Add(Me.btnRefreshLevel)
        Me.TabLevelSetup.Controls.Add(Me.btnSubmitLevel)
        Me.TabLevelSetup.Controls.Add(Me.cbxLevelType)
        Me.TabLevelSetup.Controls.Add(Me.Label330)
        Me.TabLevelSetup.Controls.Add(Me.cbxVaporComp)
        Me.TabLevelSetup.Controls.Add(Me.lblDetStatus)
        Me.TabLevelSetup.Controls.Add(Me.cbxLevelUnit)
        Me.TabLevelSetup.Controls.Add(Me.Label332)
        Me.TabLevelSetup.Controls.Add(Me.cbxCascadeLevel)
        Me.TabLevelSetup.Controls.Add(Me.lblMaxSpanUnit)
        Me.TabLevelSetup.Controls.Add(Me.lblMinSpanUnit)
        Me.TabLevelSetup.Controls.Add(Me.Label329)
        Me.TabLevelSetup.Controls.Add(Me.txtMaxSpan)
        Me.TabLevelSetup.Controls.Add(Me.Label328)
        Me.TabLevelSetup.Controls.Add(Me.txtMinSpan)
        Me.TabLevelSetup.Controls.Add(Me.Label327)
        Me.TabLevelSetup.Controls.Add(Me.Label326)
        Me.TabLevelSetup.Location = New System.Drawing.Point(4, 28)
        Me.TabLevelSetup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabLevelSetup.Name = "TabLevelSetup"
        Me.TabLevelSetup.Size = New System.Drawing.Size(739, 388)
        Me.TabLevelSetup.TabIndex = 6
        Me.TabLevelSetup.Text = "Level "
        Me.TabLevelSetup.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit2)
        Me.GroupBox27.Controls.Add(Me.Label331)
        Me.GroupBox27.Controls.Add(Me.Label333)
        Me.GroupBox27.Controls.Add(Me.txtDetectorLength2)
        Me.GroupBox27.Controls.Add(Me.cbxDetectorLengthUnit1)
        Me.GroupBox27.Controls.Add(Me.Label336)
        Me.GroupBox27.Controls.Add(Me.Label337)
        Me.GroupBox27.Controls.Add(Me.txtDetectorLength1)
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox27.Location = New System.Drawing.Point(228, 144)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox27.Size = New System.Drawing.Size(307, 192)
        Me.GroupBox27.TabIndex = 360
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Detector Length/Unit"
        Me.GroupBox27.Visible = False
        '
        'cbxDetectorLengthUnit2
        '
        Me.cbxDetectorLengthUnit2.FormattingEnabled = True
        Me.cbxDetectorLengthUnit2.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit2.Location = New System.Drawing.Point(227, 76)
        Me.cbxDetectorLengthUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit2.Name = "cbxDetectorLengthUnit2"
        Me.cbxDetectorLengthUnit2.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit2.TabIndex = 352
        Me.cbxDetectorLengthUnit2.Text = "ft"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label331.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label331.Location = New System.Drawing.Point(5, 78)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(155, 17)
        Me.Label331.TabIndex = 354
        Me.Label331.Text = "Detector#2 Length Unit"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label333.Location = New System.Drawing.Point(5, 105)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(126, 17)
        Me.Label333.TabIndex = 353
        Me.Label333.Text = "Detector#2 Length"
        '
        'txtDetectorLength2
        '
        Me.txtDetectorLength2.Location = New System.Drawing.Point(227, 103)
        Me.txtDetectorLength2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength2.Name = "txtDetectorLength2"
        Me.txtDetectorLength2.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength2.TabIndex = 351
        Me.txtDetectorLength2.Text = "0"
        '
        'cbxDetectorLengthUnit1
        '
        Me.cbxDetectorLengthUnit1.FormattingEnabled = True
        Me.cbxDetectorLengthUnit1.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit1.Location = New System.Drawing.Point(227, 23)
        Me.cbxDetectorLengthUnit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit1.Name = "cbxDetectorLengthUnit1"
        Me.cbxDetectorLengthUnit1.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit1.TabIndex = 288
        Me.cbxDetectorLengthUnit1.Text = "ft"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label336.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label336.Location = New System.Drawing.Point(5, 26)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(155, 17)
        Me.Label336.TabIndex = 350
        Me.Label336.Text = "Detector#1 Length Unit"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label337.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label337.Location = New System.Drawing.Point(5, 52)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(126, 17)
        Me.Label337.TabIndex = 347
        Me.Label337.Text = "Detector#1 Length"
        '
        'txtDetectorLength1
        '
        Me.txtDetectorLength1.Location = New System.Drawing.Point(227, 50)
        Me.txtDetectorLength1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength1.Name = "txtDetectorLength1"
        Me.txtDetectorLength1.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength1.TabIndex = 285
        Me.txtDetectorLength1.Text = "0"
        '
        'cbxDetectorLengthUnit3
        '
        Me.cbxDetectorLengthUnit3.FormattingEnabled = True
        Me.cbxDetectorLengthUnit3.Items.AddRange(New Object() {"cm", "mm", "in", "ft"})
        Me.cbxDetectorLengthUnit3.Location = New System.Drawing.Point(228, 89)
        Me.cbxDetectorLengthUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDetectorLengthUnit3.Name = "cbxDetectorLengthUnit3"
        Me.cbxDetectorLengthUnit3.Size = New System.Drawing.Size(70, 24)
        Me.cbxDetectorLengthUnit3.TabIndex = 2
        Me.cbxDetectorLengthUnit3.Text = "ft"
        '
        'cbxisotopeL
        '
        Me.cbxisotopeL.ItemHeight = 16
        Me.cbxisotopeL.Items.AddRange(New Object() {"Cs137", "Co60", "Am241", "Other"})
        Me.cbxisotopeL.Location = New System.Drawing.Point(571, 110)
        Me.cbxisotopeL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxisotopeL.Name = "cbxisotopeL"
        Me.cbxisotopeL.Size = New System.Drawing.Size(155, 24)
        Me.cbxisotopeL.TabIndex = 5
        Me.cbxisotopeL.Text = "Cs137"
        '
        'Label318
        '
        Me.Label318.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label318.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label318.Location = New System.Drawing.Point(7, 96)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(196, 22)
        Me.Label318.TabIndex = 358
        Me.Label318.Text = "Detector#3 Length Unit"
        '
        'Label320
        '
        Me.Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label320.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label320.Location = New System.Drawing.Point(7, 121)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(174, 22)
        Me.Label320.TabIndex = 357
        Me.Label320.Text = "Detector#3 Length"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label342.Location = New System.Drawing.Point(340, 110)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(54, 17)
        Me.Label342.TabIndex = 366
        Me.Label342.Text = "Isotope"
        '
        'txtDetectorLength3
        '
        Me.txtDetectorLength3.Location = New System.Drawing.Point(228, 118)
        Me.txtDetectorLength3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDetectorLength3.Name = "txtDetectorLength3"
        Me.txtDetectorLength3.Size = New System.Drawing.Size(70, 22)
        Me.txtDetectorLength3.TabIndex = 3
        Me.txtDetectorLength3.Text = "0"
        '
        'cbxSourceHeadL
        '
        Me.cbxSourceHeadL.IntegralHeight = False
        Me.cbxSourceHeadL.ItemHeight = 16
        Me.cbxSourceHeadL.Items.AddRange(New Object() {"5176 source head", "5190 source head", "5193 source head", "5200 source head", "5201 source head", "5202 source head", "5203 source head", "5204 source head", "5206 source head", "5207 source head", "5208 source head", "5210 source head", "5211 source head", "6000 source head"})
        Me.cbxSourceHeadL.Location = New System.Drawing.Point(571, 81)
        Me.cbxSourceHeadL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxSourceHeadL.Name = "cbxSourceHeadL"
        Me.cbxSourceHeadL.Size = New System.Drawing.Size(155, 24)
        Me.cbxSourceHeadL.TabIndex = 4
        Me.cbxSourceHeadL.Text = "5201 source head"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label343.Location = New System.Drawing.Point(340, 81)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(95, 17)
        Me.Label343.TabIndex = 365
        Me.Label343.Text = "Source Head "
        '
        'btnRefreshLevel
        '
        Me.btnRefreshLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshLevel.Location = New System.Drawing.Point(518, 346)
        Me.btnRefreshLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshLevel.Name = "btnRefreshLevel"
        Me.btnRefreshLevel.Size = New System.Drawing.Size(80, 26)
        Me.btnRefreshLevel.TabIndex = 11
        Me.btnRefreshLevel.Text = "&Refresh"
        '
        'btnSubmitLevel
        '
        Me.btnSubmitLevel.Enabled = False
        Me.btnSubmitLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitLevel.Location = New System.Drawing.Point(641, 346)
        Me.btnSubmitLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitLevel.Name = "btnSubmitLevel"
        Me.btnSubmitLevel.Size = New System.Drawing.Size(80, 26)
        Me.btnSubmitLevel.TabIndex = 10
        Me.btnSubmitLevel.Text = "&Submit"
        '
        'cbxLevelType
        '
        Me.cbxLevelType.Enabled = False
        Me.cbxLevelType.FormattingEnabled = True
        Me.cbxLevelType.Items.AddRange(New Object() {"General Level", "Cascade Level"})
        Me.cbxLevelType.Location = New System.Drawing.Point(228, 8)
        Me.cbxLevelType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelType.Name = "cbxLevelType"
        Me.cbxLevelType.Size = New System.Drawing.Size(139, 24)
        Me.cbxLevelType.TabIndex = 0
        Me.cbxLevelType.Text = "General Level"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(8, 14)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(78, 17)
        Me.Label330.TabIndex = 225
        Me.Label330.Text = "Level Type"
        '
        'cbxVaporComp
        '
        Me.cbxVaporComp.FormattingEnabled = True
        Me.cbxVaporComp.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxVaporComp.Location = New System.Drawing.Point(571, 226)
        Me.cbxVaporComp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxVaporComp.Name = "cbxVaporComp"
        Me.cbxVaporComp.Size = New System.Drawing.Size(105, 24)
        Me.cbxVaporComp.TabIndex = 9
        Me.cbxVaporComp.Text = "No"
        '
        'lblDetStatus
        '
        Me.lblDetStatus.AutoSize = True
        Me.lblDetStatus.ForeColor = System.Drawing.Color.Green
        Me.lblDetStatus.Location = New System.Drawing.Point(8, 286)
        Me.lblDetStatus.Name = "lblDetStatus"
        Me.lblDetStatus.Size = New System.Drawing.Size(51, 17)
        Me.lblDetStatus.TabIndex = 223
        Me.lblDetStatus.Text = "Label3"
        Me.lblDetStatus.Visible = False
        '
        'cbxLevelUnit
        '
        Me.cbxLevelUnit.FormattingEnabled = True
        Me.cbxLevelUnit.Items.AddRange(New Object() {"%", "ft", "in", "yd", "cm", "m", "Not Used"})
        Me.cbxLevelUnit.Location = New System.Drawing.Point(571, 140)
        Me.cbxLevelUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxLevelUnit.Name = "cbxLevelUnit"
        Me.cbxLevelUnit.Size = New System.Drawing.Size(105, 24)
        Me.cbxLevelUnit.TabIndex = 6
        Me.cbxLevelUnit.Text = "%"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(8, 50)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(148, 17)
        Me.Label332.TabIndex = 49
        Me.Label332.Text = "Select Cascade Level "
        Me.Label332.Visible = False
        '
        'cbxCascadeLevel
        '
        Me.cbxCascadeLevel.FormattingEnabled = True
        Me.cbxCascadeLevel.Items.AddRange(New Object() {"Detector #1", "Detector #1 and Detector #2", "Detector #1, Detector #2 and Detector #3"})
        Me.cbxCascadeLevel.Location = New System.Drawing.Point(228, 43)
        Me.cbxCascadeLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxCascadeLevel.Name = "cbxCascadeLevel"
        Me.cbxCascadeLevel.Size = New System.Drawing.Size(312, 24)
        Me.cbxCascadeLevel.TabIndex = 1
        Me.cbxCascadeLevel.Text = "Detector #1"
        Me.cbxCascadeLevel.Visible = False
        '
        'lblMaxSpanUnit
        '
        Me.lblMaxSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMaxSpanUnit.Location = New System.Drawing.Point(678, 170)
        Me.lblMaxSpanUnit.Name = "lblMaxSpanUnit"
        Me.lblMaxSpanUnit.Size = New System.Drawing.Size(58, 18)
        Me.lblMaxSpanUnit.TabIndex = 47
        Me.lblMaxSpanUnit.Text = "%"
        '
        'lblMinSpanUnit
        '
        Me.lblMinSpanUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMinSpanUnit.Location = New System.Drawing.Point(680, 201)
        Me.lblMinSpanUnit.Name = "lblMinSpanUnit"
        Me.lblMinSpanUnit.Size = New System.Drawing.Size(60, 21)
        Me.lblMinSpanUnit.TabIndex = 46
        Me.lblMinSpanUnit.Text = "%"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label329.Location = New System.Drawing.Point(340, 225)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(195, 17)
        Me.Label329.TabIndex = 45
        Me.Label329.Text = "Vapor Density Compensation "
        '
        'txtMaxSpan
        '
        Me.txtMaxSpan.Location = New System.Drawing.Point(571, 198)
        Me.txtMaxSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxSpan.Name = "txtMaxSpan"
        Me.txtMaxSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMaxSpan.TabIndex = 8
        Me.txtMaxSpan.Text = "0"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label328.Location = New System.Drawing.Point(340, 196)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(103, 17)
        Me.Label328.TabIndex = 43
        Me.Label328.Text = "Maximum Span"
        '
        'txtMinSpan
        '
        Me.txtMinSpan.Location = New System.Drawing.Point(571, 170)
        Me.txtMinSpan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMinSpan.Name = "txtMinSpan"
        Me.txtMinSpan.Size = New System.Drawing.Size(105, 22)
        Me.txtMinSpan.TabIndex = 7
        Me.txtMinSpan.Text = "0"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label327.Location = New System.Drawing.Point(340, 167)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(100, 17)
        Me.Label327.TabIndex = 41
        Me.Label327.Text = "Minimum Span"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label326.Location = New System.Drawing.Point(340, 138)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(71, 17)
        Me.Label326.TabIndex = 39
        Me.Label326.Text = "Level Unit"
        '
        'tpStandardization
        '
        Me.tpStandardization.Controls.Add(Me.Panel1)
        Me.tpStandardization.Controls.Add(Me.chkSTD)
        Me.tpStandardization.Location = New System.Drawing.Point(4, 28)
        Me.tpStandardization.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpStandardization.Name = "tpStandardization"
        Me.tpStandardization.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpStandardization.Size = New System.Drawing.Size(757, 428)
        Me.tpStandardization.TabIndex = 1
        Me.tpStandardization.Text = "STD"
        Me.tpStandardization.ToolTipText = "Standardization"
        Me.tpStandardization.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox28)
        Me.Panel1.Controls.Add(Me.btnReadSTDOnce)
        Me.Panel1.Controls.Add(Me.lblAutoAbortSTD)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.btnAbortSTD)
        Me.Panel1.Controls.Add(Me.btnStartSTD)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 386)
        Me.Panel1.TabIndex = 136
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.txtDensitySTD)
        Me.GroupBox28.Controls.Add(Me.lblSTDValue)
        Me.GroupBox28.Controls.Add(Me.lblSTDUnit)
        Me.GroupBox28.Controls.Add(Me.txtCycleTimeSTD)
        Me.GroupBox28.Controls.Add(Me.Label47)
        Me.GroupBox28.Controls.Add(Me.Label41)
        Me.GroupBox28.Controls.Add(Me.cboSTDType)
        Me.GroupBox28.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(658, 142)
        Me.GroupBox28.TabIndex = 347
        Me.GroupBox28.TabStop = False
        '
        'txtDensitySTD
        '
        Me.txtDensitySTD.Location = New System.Drawing.Point(166, 93)
        Me.txtDensitySTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensitySTD.Name = "txtDensitySTD"
        Me.txtDensitySTD.Size = New System.Drawing.Size(122, 22)
        Me.txtDensitySTD.TabIndex = 2
        Me.txtDensitySTD.Text = "3"
        '
        'lblSTDValue
        '
        Me.lblSTDValue.Location = New System.Drawing.Point(17, 89)
        Me.lblSTDValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTDValue.Name = "lblSTDValue"
        Me.lblSTDValue.Size = New System.Drawing.Size(141, 30)
        Me.lblSTDValue.TabIndex = 128
        Me.lblSTDValue.Text = "STD value"
        Me.lblSTDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSTDUnit
        '
        Me.lblSTDUnit.AutoSize = True
        Me.lblSTDUnit.Location = New System.Drawing.Point(296, 96)
        Me.lblSTDUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTDUnit.Name = "lblSTDUnit"
        Me.lblSTDUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblSTDUnit.TabIndex = 210
        Me.lblSTDUnit.Text = "g/cc"
        '
        'txtCycleTimeSTD
        '
        Me.txtCycleTimeSTD.Location = New System.Drawing.Point(501, 38)
        Me.txtCycleTimeSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeSTD.Name = "txtCycleTimeSTD"
        Me.txtCycleTimeSTD.Size = New System.Drawing.Size(128, 22)
        Me.txtCycleTimeSTD.TabIndex = 1
        Me.txtCycleTimeSTD.Text = "8"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(333, 34)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(160, 30)
        Me.Label47.TabIndex = 127
        Me.Label47.Text = "STD Sample Time(sec)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(17, 35)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(141, 30)
        Me.Label41.TabIndex = 129
        Me.Label41.Text = "Standardization On"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSTDType
        '
        Me.cboSTDType.ItemHeight = 16
        Me.cboSTDType.Items.AddRange(New Object() {"None", "Pipe Empty", "Pipe Full", "Bypassed"})
        Me.cboSTDType.Location = New System.Drawing.Point(166, 38)
        Me.cboSTDType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSTDType.Name = "cboSTDType"
        Me.cboSTDType.Size = New System.Drawing.Size(122, 24)
        Me.cboSTDType.TabIndex = 0
        Me.cboSTDType.Text = "Pipe Full"
        '
        'btnReadSTDOnce
        '
        Me.btnReadSTDOnce.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReadSTDOnce.Location = New System.Drawing.Point(574, 358)
        Me.btnReadSTDOnce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReadSTDOnce.Name = "btnReadSTDOnce"
        Me.btnReadSTDOnce.Size = New System.Drawing.Size(83, 22)
        Me.btnReadSTDOnce.TabIndex = 345
        Me.btnReadSTDOnce.Text = "&Refresh"
        '
        'lblAutoAbortSTD
        '
        Me.lblAutoAbortSTD.AutoSize = True
        Me.lblAutoAbortSTD.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortSTD.Location = New System.Drawing.Point(407, 151)
        Me.lblAutoAbortSTD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortSTD.Name = "lblAutoAbortSTD"
        Me.lblAutoAbortSTD.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortSTD.TabIndex = 213
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label109)
        Me.Panel4.Controls.Add(Me.btnAccept)
        Me.Panel4.Controls.Add(Me.txtLastSTDCount)
        Me.Panel4.Controls.Add(Me.btnReject)
        Me.Panel4.Controls.Add(Me.Label110)
        Me.Panel4.Controls.Add(Me.txtLastSTDDT)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtDetAVGCount)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.txtTimeLeftSTD)
        Me.Panel4.Location = New System.Drawing.Point(14, 208)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(658, 142)
        Me.Panel4.TabIndex = 212
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(320, 64)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(171, 30)
        Me.Label109.TabIndex = 215
        Me.Label109.Text = "Last STD Count"
        '
        'btnAccept
        '
        Me.btnAccept.Enabled = False
        Me.btnAccept.Location = New System.Drawing.Point(8, 107)
        Me.btnAccept.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(115, 26)
        Me.btnAccept.TabIndex = 1
        Me.btnAccept.Text = "&Accept STD"
        Me.btnAccept.UseVisualStyleBackColor = True
        '
        'txtLastSTDCount
        '
        Me.txtLastSTDCount.Location = New System.Drawing.Point(499, 60)
        Me.txtLastSTDCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDCount.Name = "txtLastSTDCount"
        Me.txtLastSTDCount.ReadOnly = True
        Me.txtLastSTDCount.Size = New System.Drawing.Size(144, 22)
        Me.txtLastSTDCount.TabIndex = 216
        Me.txtLastSTDCount.TabStop = False
        Me.txtLastSTDCount.Text = "0"
        '
        'btnReject
        '
        Me.btnReject.Enabled = False
        Me.btnReject.Location = New System.Drawing.Point(209, 107)
        Me.btnReject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(120, 26)
        Me.btnReject.TabIndex = 0
        Me.btnReject.Text = "R&eject STD"
        Me.btnReject.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(320, 14)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(171, 30)
        Me.Label110.TabIndex = 213
        Me.Label110.Text = "Last STD Date/Time"
        '
        'txtLastSTDDT
        '
        Me.txtLastSTDDT.Location = New System.Drawing.Point(498, 14)
        Me.txtLastSTDDT.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastSTDDT.Name = "txtLastSTDDT"
        Me.txtLastSTDDT.ReadOnly = True
        Me.txtLastSTDDT.Size = New System.Drawing.Size(144, 22)
        Me.txtLastSTDDT.TabIndex = 214
        Me.txtLastSTDDT.TabStop = False
        Me.txtLastSTDDT.Text = "0"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 30)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Detector Avg Count"
        '
        'txtDetAVGCount
        '
        Me.txtDetAVGCount.Location = New System.Drawing.Point(184, 62)
        Me.txtDetAVGCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCount.Name = "txtDetAVGCount"
        Me.txtDetAVGCount.Size = New System.Drawing.Size(102, 22)
        Me.txtDetAVGCount.TabIndex = 208
        Me.txtDetAVGCount.Text = "0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(4, 14)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(171, 30)
        Me.Label38.TabIndex = 132
        Me.Label38.Text = "Time Remaining(sec)"
        '
        'txtTimeLeftSTD
        '
        Me.txtTimeLeftSTD.Location = New System.Drawing.Point(183, 11)
        Me.txtTimeLeftSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftSTD.Name = "txtTimeLeftSTD"
        Me.txtTimeLeftSTD.ReadOnly = True
        Me.txtTimeLeftSTD.Size = New System.Drawing.Size(103, 22)
        Me.txtTimeLeftSTD.TabIndex = 133
        Me.txtTimeLeftSTD.TabStop = False
        Me.txtTimeLeftSTD.Text = "0"
        '
        'btnAbortSTD
        '
        Me.btnAbortSTD.Enabled = False
        Me.btnAbortSTD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortSTD.Location = New System.Drawing.Point(225, 164)
        Me.btnAbortSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortSTD.Name = "btnAbortSTD"
        Me.btnAbortSTD.Size = New System.Drawing.Size(115, 26)
        Me.btnAbortSTD.TabIndex = 3
        Me.btnAbortSTD.Text = "Abort STD"
        '
        'btnStartSTD
        '
        Me.btnStartSTD.Location = New System.Drawing.Point(23, 164)
        Me.btnStartSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartSTD.Name = "btnStartSTD"
        Me.btnStartSTD.Size = New System.Drawing.Size(115, 26)
        Me.btnStartSTD.TabIndex = 4
        Me.btnStartSTD.Text = "Start STD"
        '
        'chkSTD
        '
        Me.chkSTD.AutoSize = True
        Me.chkSTD.Location = New System.Drawing.Point(667, 384)
        Me.chkSTD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSTD.Name = "chkSTD"
        Me.chkSTD.Size = New System.Drawing.Size(113, 21)
        Me.chkSTD.TabIndex = 344
        Me.chkSTD.Text = "Auto Refresh"
        Me.chkSTD.UseVisualStyleBackColor = True
        Me.chkSTD.Visible = False
        '
        'tpGaugeCalibrate
        '
        Me.tpGaugeCalibrate.Controls.Add(Me.btnCALDataB)
        Me.tpGaugeCalibrate.Controls.Add(Me.Panel2)
        Me.tpGaugeCalibrate.Location = New System.Drawing.Point(4, 28)
        Me.tpGaugeCalibrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tpGaugeCalibrate.Name = "tpGaugeCalibrate"
        Me.tpGaugeCalibrate.Size = New System.Drawing.Size(757, 428)
        Me.tpGaugeCalibrate.TabIndex = 2
        Me.tpGaugeCalibrate.Text = "Gauge Calibration   "
        Me.tpGaugeCalibrate.ToolTipText = "Gauge Calibration"
        Me.tpGaugeCalibrate.UseVisualStyleBackColor = True
        '
        'btnCALDataB
        '
        Me.btnCALDataB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCALDataB.Location = New System.Drawing.Point(680, 291)
        Me.btnCALDataB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCALDataB.Name = "btnCALDataB"
        Me.btnCALDataB.Size = New System.Drawing.Size(78, 26)
        Me.btnCALDataB.TabIndex = 0
        Me.btnCALDataB.Text = "&Submit"
        Me.btnCALDataB.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TabControl4)
        Me.Panel2.Location = New System.Drawing.Point(3, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(715, 415)
        Me.Panel2.TabIndex = 151
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage1)
        Me.TabControl4.Controls.Add(Me.TabPage2)
        Me.TabControl4.Location = New System.Drawing.Point(4, 5)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(701, 402)
        Me.TabControl4.TabIndex = 68
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lblAutoAbortCAL)
        Me.TabPage1.Controls.Add(Me.btnAbortCAL)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.btnStartCAL)
        Me.TabPage1.Controls.Add(Me.txtTimeLeftCAL)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.GroupBox29)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(693, 373)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CAL Data"
        '
        'lblAutoAbortCAL
        '
        Me.lblAutoAbortCAL.AutoSize = True
        Me.lblAutoAbortCAL.ForeColor = System.Drawing.Color.Red
        Me.lblAutoAbortCAL.Location = New System.Drawing.Point(328, 153)
        Me.lblAutoAbortCAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoAbortCAL.Name = "lblAutoAbortCAL"
        Me.lblAutoAbortCAL.Size = New System.Drawing.Size(0, 17)
        Me.lblAutoAbortCAL.TabIndex = 239
        '
        'btnAbortCAL
        '
        Me.btnAbortCAL.Enabled = False
        Me.btnAbortCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAbortCAL.Location = New System.Drawing.Point(509, 162)
        Me.btnAbortCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAbortCAL.Name = "btnAbortCAL"
        Me.btnAbortCAL.Size = New System.Drawing.Size(93, 25)
        Me.btnAbortCAL.TabIndex = 5
        Me.btnAbortCAL.Text = "A&bort CAL"
        '
        'Panel3
        '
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
        Me.Panel3.Size = New System.Drawing.Size(676, 118)
        Me.Panel3.TabIndex = 236
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(4, 37)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 17)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "CAL/Ref from Latest"
        '
        'txtCALSTDRatioLatest
        '
        Me.txtCALSTDRatioLatest.Location = New System.Drawing.Point(183, 38)
        Me.txtCALSTDRatioLatest.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioLatest.Name = "txtCALSTDRatioLatest"
        Me.txtCALSTDRatioLatest.Size = New System.Drawing.Size(89, 22)
        Me.txtCALSTDRatioLatest.TabIndex = 1
        Me.txtCALSTDRatioLatest.Text = "1"
        '
        'btnAcceptCAL
        '
        Me.btnAcceptCAL.Enabled = False
        Me.btnAcceptCAL.Location = New System.Drawing.Point(338, 54)
        Me.btnAcceptCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAcceptCAL.Name = "btnAcceptCAL"
        Me.btnAcceptCAL.Size = New System.Drawing.Size(115, 26)
        Me.btnAcceptCAL.TabIndex = 2
        Me.btnAcceptCAL.Text = "&Accept CAL"
        Me.btnAcceptCAL.UseVisualStyleBackColor = True
        '
        'btnRejectCAL
        '
        Me.btnRejectCAL.Enabled = False
        Me.btnRejectCAL.Location = New System.Drawing.Point(488, 54)
        Me.btnRejectCAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRejectCAL.Name = "btnRejectCAL"
        Me.btnRejectCAL.Size = New System.Drawing.Size(120, 26)
        Me.btnRejectCAL.TabIndex = 3
        Me.btnRejectCAL.Text = "R&eject CAL"
        Me.btnRejectCAL.UseVisualStyleBackColor = True
        '
        'txtTemperatureCAL
        '
        Me.txtTemperatureCAL.Enabled = False
        Me.txtTemperatureCAL.Location = New System.Drawing.Point(183, 71)
        Me.txtTemperatureCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTemperatureCAL.Name = "txtTemperatureCAL"
        Me.txtTemperatureCAL.Size = New System.Drawing.Size(89, 22)
        Me.txtTemperatureCAL.TabIndex = 1
        Me.txtTemperatureCAL.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 17)
        Me.Label8.TabIndex = 207
        Me.Label8.Text = "Dector Avg Count"
        '
        'txtDetAVGCountCAL
        '
        Me.txtDetAVGCountCAL.Location = New System.Drawing.Point(183, 4)
        Me.txtDetAVGCountCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDetAVGCountCAL.Name = "txtDetAVGCountCAL"
        Me.txtDetAVGCountCAL.Size = New System.Drawing.Size(92, 22)
        Me.txtDetAVGCountCAL.TabIndex = 0
        Me.txtDetAVGCountCAL.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(4, 66)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 17)
        Me.Label42.TabIndex = 168
        Me.Label42.Text = "CAL Temperature"
        '
        'btnStartCAL
        '
        Me.btnStartCAL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnStartCAL.Location = New System.Drawing.Point(21, 162)
        Me.btnStartCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartCAL.Name = "btnStartCAL"
        Me.btnStartCAL.Size = New System.Drawing.Size(93, 25)
        Me.btnStartCAL.TabIndex = 4
        Me.btnStartCAL.Text = "S&tart CAL"
        '
        'txtTimeLeftCAL
        '
        Me.txtTimeLeftCAL.Location = New System.Drawing.Point(328, 163)
        Me.txtTimeLeftCAL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeLeftCAL.Name = "txtTimeLeftCAL"
        Me.txtTimeLeftCAL.ReadOnly = True
        Me.txtTimeLeftCAL.Size = New System.Drawing.Size(92, 22)
        Me.txtTimeLeftCAL.TabIndex = 238
        Me.txtTimeLeftCAL.TabStop = False
        Me.txtTimeLeftCAL.Text = "0"
        '
        'Label35
        '
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(157, 162)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(171, 25)
        Me.Label35.TabIndex = 237
        Me.Label35.Text = "Time Remaining(sec)"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.cbxCALMethod)
        Me.GroupBox29.Controls.Add(Me.lblCALUnit)
        Me.GroupBox29.Controls.Add(Me.Label3)
        Me.GroupBox29.Controls.Add(Me.txtCycleTimeCAL)
        Me.GroupBox29.Controls.Add(Me.Label51)
        Me.GroupBox29.Controls.Add(Me.Label68)
        Me.GroupBox29.Controls.Add(Me.txtCALDensity)
        Me.GroupBox29.Controls.Add(Me.lblCALvalue)
        Me.GroupBox29.Controls.Add(Me.cbxCALPoint)
        Me.GroupBox29.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(681, 132)
        Me.GroupBox29.TabIndex = 242
        Me.GroupBox29.TabStop = False
        '
        'cbxCALMethod
        '
        Me.cbxCALMethod.FormattingEnabled = True
    End Sub
End Class
