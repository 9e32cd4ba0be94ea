Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'TabPage20
        '
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(631, 205)
        Me.TabPage20.TabIndex = 19
        Me.TabPage20.Text = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'panTalratraPro1
        '
        Me.panTalratraPro1.Controls.Add(Me.GroupBox5)
        Me.panTalratraPro1.Controls.Add(Me.btnRefreshDG1)
        Me.panTalratraPro1.Controls.Add(Me.txtTotalCount1)
        Me.panTalratraPro1.Controls.Add(Me.Label19)
        Me.panTalratraPro1.Controls.Add(Me.txtCALDensity1)
        Me.panTalratraPro1.Controls.Add(Me.Label20)
        Me.panTalratraPro1.Controls.Add(Me.DataGridView1)
        Me.panTalratraPro1.Location = New System.Drawing.Point(11, 0)
        Me.panTalratraPro1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panTalratraPro1.Name = "panTalratraPro1"
        Me.panTalratraPro1.Size = New System.Drawing.Size(608, 205)
        Me.panTalratraPro1.TabIndex = 355
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtCALTime1)
        Me.GroupBox5.Controls.Add(Me.txtCALDate1)
        Me.GroupBox5.Controls.Add(Me.Label101)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Location = New System.Drawing.Point(470, 96)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(135, 72)
        Me.GroupBox5.TabIndex = 501
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "CAL #1 "
        '
        'txtCALTime1
        '
        Me.txtCALTime1.Enabled = False
        Me.txtCALTime1.Location = New System.Drawing.Point(55, 42)
        Me.txtCALTime1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCALTime1.Name = "txtCALTime1"
        Me.txtCALTime1.Size = New System.Drawing.Size(75, 22)
        Me.txtCALTime1.TabIndex = 501
        '
        'txtCALDate1
        '
        Me.txtCALDate1.Enabled = False
        Me.txtCALDate1.Location = New System.Drawing.Point(55, 18)
        Me.txtCALDate1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCALDate1.Name = "txtCALDate1"
        Me.txtCALDate1.Size = New System.Drawing.Size(75, 22)
        Me.txtCALDate1.TabIndex = 500
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 42)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(39, 17)
        Me.Label101.TabIndex = 247
        Me.Label101.Text = "Time"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 18)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(38, 17)
        Me.Label99.TabIndex = 246
        Me.Label99.Text = "Date"
        '
        'btnRefreshDG1
        '
        Me.btnRefreshDG1.Location = New System.Drawing.Point(476, 173)
        Me.btnRefreshDG1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshDG1.Name = "btnRefreshDG1"
        Me.btnRefreshDG1.Size = New System.Drawing.Size(77, 26)
        Me.btnRefreshDG1.TabIndex = 500
        Me.btnRefreshDG1.Text = "&Refresh"
        Me.btnRefreshDG1.UseVisualStyleBackColor = True
        '
        'txtTotalCount1
        '
        Me.txtTotalCount1.Location = New System.Drawing.Point(476, 68)
        Me.txtTotalCount1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalCount1.Name = "txtTotalCount1"
        Me.txtTotalCount1.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalCount1.TabIndex = 499
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(468, 6)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 17)
        Me.Label19.TabIndex = 498
        Me.Label19.Text = "Density #1"
        '
        'txtCALDensity1
        '
        Me.txtCALDensity1.Location = New System.Drawing.Point(476, 26)
        Me.txtCALDensity1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensity1.Name = "txtCALDensity1"
        Me.txtCALDensity1.Size = New System.Drawing.Size(100, 22)
        Me.txtCALDensity1.TabIndex = 497
        Me.txtCALDensity1.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(468, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 17)
        Me.Label20.TabIndex = 496
        Me.Label20.Text = "Total Counts #1"
        '
        'DataGridView1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(7, 6)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1.RowTemplate.Height = 28
        Me.DataGridView1.Size = New System.Drawing.Size(455, 192)
        Me.DataGridView1.TabIndex = 484
        '
        'PanBreakTable1
        '
        Me.PanBreakTable1.Controls.Add(Me.Label23)
        Me.PanBreakTable1.Controls.Add(Me.Label29)
        Me.PanBreakTable1.Controls.Add(Me.Label30)
        Me.PanBreakTable1.Controls.Add(Me.Label34)
        Me.PanBreakTable1.Controls.Add(Me.Label37)
        Me.PanBreakTable1.Controls.Add(Me.txtCountB5)
        Me.PanBreakTable1.Controls.Add(Me.txtCALB5)
        Me.PanBreakTable1.Controls.Add(Me.txtCALSTDRatioB5)
        Me.PanBreakTable1.Controls.Add(Me.txtCountB4)
        Me.PanBreakTable1.Controls.Add(Me.txtCALB4)
        Me.PanBreakTable1.Controls.Add(Me.txtCALSTDRatioB4)
        Me.PanBreakTable1.Controls.Add(Me.txtCountB3)
        Me.PanBreakTable1.Controls.Add(Me.txtCALB3)
        Me.PanBreakTable1.Controls.Add(Me.txtCALSTDRatioB3)
        Me.PanBreakTable1.Controls.Add(Me.txtCountB2)
        Me.PanBreakTable1.Controls.Add(Me.txtCALB2)
        Me.PanBreakTable1.Controls.Add(Me.txtCALSTDRatioB2)
        Me.PanBreakTable1.Controls.Add(Me.txtCountB1)
        Me.PanBreakTable1.Controls.Add(Me.txtCALB1)
        Me.PanBreakTable1.Controls.Add(Me.txtCALSTDRatioB1)
        Me.PanBreakTable1.Controls.Add(Me.Label44)
        Me.PanBreakTable1.Controls.Add(Me.Label45)
        Me.PanBreakTable1.Controls.Add(Me.Label46)
        Me.PanBreakTable1.Controls.Add(Me.Label48)
        Me.PanBreakTable1.Controls.Add(Me.btnRefreshB1)
        Me.PanBreakTable1.Enabled = False
        Me.PanBreakTable1.Location = New System.Drawing.Point(3, 11)
        Me.PanBreakTable1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanBreakTable1.Name = "PanBreakTable1"
        Me.PanBreakTable1.Size = New System.Drawing.Size(580, 181)
        Me.PanBreakTable1.TabIndex = 401
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(34, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 17)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "5"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(34, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 17)
        Me.Label29.TabIndex = 66
        Me.Label29.Text = "4"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(34, 85)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 17)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "3"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(34, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 17)
        Me.Label34.TabIndex = 64
        Me.Label34.Text = "2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(34, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 17)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "1"
        '
        'txtCountB5
        '
        Me.txtCountB5.Location = New System.Drawing.Point(228, 126)
        Me.txtCountB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB5.Name = "txtCountB5"
        Me.txtCountB5.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB5.TabIndex = 62
        Me.txtCountB5.Text = "0"
        Me.txtCountB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB5
        '
        Me.txtCALB5.Location = New System.Drawing.Point(94, 127)
        Me.txtCALB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB5.Name = "txtCALB5"
        Me.txtCALB5.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB5.TabIndex = 60
        Me.txtCALB5.Text = "0"
        Me.txtCALB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB5
        '
        Me.txtCALSTDRatioB5.Enabled = False
        Me.txtCALSTDRatioB5.Location = New System.Drawing.Point(360, 127)
        Me.txtCALSTDRatioB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB5.Name = "txtCALSTDRatioB5"
        Me.txtCALSTDRatioB5.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB5.TabIndex = 61
        Me.txtCALSTDRatioB5.Text = "0"
        Me.txtCALSTDRatioB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB4
        '
        Me.txtCountB4.Location = New System.Drawing.Point(228, 103)
        Me.txtCountB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB4.Name = "txtCountB4"
        Me.txtCountB4.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB4.TabIndex = 59
        Me.txtCountB4.Text = "0"
        Me.txtCountB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB4
        '
        Me.txtCALB4.Location = New System.Drawing.Point(94, 103)
        Me.txtCALB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB4.Name = "txtCALB4"
        Me.txtCALB4.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB4.TabIndex = 57
        Me.txtCALB4.Text = "0"
        Me.txtCALB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB4
        '
        Me.txtCALSTDRatioB4.Enabled = False
        Me.txtCALSTDRatioB4.Location = New System.Drawing.Point(360, 103)
        Me.txtCALSTDRatioB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB4.Name = "txtCALSTDRatioB4"
        Me.txtCALSTDRatioB4.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB4.TabIndex = 58
        Me.txtCALSTDRatioB4.Text = "1"
        Me.txtCALSTDRatioB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB3
        '
        Me.txtCountB3.Location = New System.Drawing.Point(228, 80)
        Me.txtCountB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB3.Name = "txtCountB3"
        Me.txtCountB3.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB3.TabIndex = 56
        Me.txtCountB3.Text = "0"
        Me.txtCountB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB3
        '
        Me.txtCALB3.Location = New System.Drawing.Point(94, 80)
        Me.txtCALB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB3.Name = "txtCALB3"
        Me.txtCALB3.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB3.TabIndex = 54
        Me.txtCALB3.Text = "0"
        Me.txtCALB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB3
        '
        Me.txtCALSTDRatioB3.Enabled = False
        Me.txtCALSTDRatioB3.Location = New System.Drawing.Point(360, 80)
        Me.txtCALSTDRatioB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB3.Name = "txtCALSTDRatioB3"
        Me.txtCALSTDRatioB3.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB3.TabIndex = 55
        Me.txtCALSTDRatioB3.Text = "0"
        Me.txtCALSTDRatioB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB2
        '
        Me.txtCountB2.Location = New System.Drawing.Point(228, 58)
        Me.txtCountB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB2.Name = "txtCountB2"
        Me.txtCountB2.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB2.TabIndex = 53
        Me.txtCountB2.Text = "0"
        Me.txtCountB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB2
        '
        Me.txtCALB2.Location = New System.Drawing.Point(94, 58)
        Me.txtCALB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB2.Name = "txtCALB2"
        Me.txtCALB2.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB2.TabIndex = 51
        Me.txtCALB2.Text = "0"
        Me.txtCALB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB2
        '
        Me.txtCALSTDRatioB2.Enabled = False
        Me.txtCALSTDRatioB2.Location = New System.Drawing.Point(360, 56)
        Me.txtCALSTDRatioB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB2.Name = "txtCALSTDRatioB2"
        Me.txtCALSTDRatioB2.Size = New System.Drawing.Size(64, 22)
        Me.txtCALSTDRatioB2.TabIndex = 52
        Me.txtCALSTDRatioB2.Text = "0"
        Me.txtCALSTDRatioB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB1
        '
        Me.txtCountB1.Location = New System.Drawing.Point(228, 33)
        Me.txtCountB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB1.Name = "txtCountB1"
        Me.txtCountB1.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB1.TabIndex = 50
        Me.txtCountB1.Text = "0"
        Me.txtCountB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB1
        '
        Me.txtCALB1.Location = New System.Drawing.Point(94, 33)
        Me.txtCALB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB1.Name = "txtCALB1"
        Me.txtCALB1.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB1.TabIndex = 48
        Me.txtCALB1.Text = "0"
        Me.txtCALB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB1
        '
        Me.txtCALSTDRatioB1.Enabled = False
        Me.txtCALSTDRatioB1.Location = New System.Drawing.Point(360, 34)
        Me.txtCALSTDRatioB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB1.Name = "txtCALSTDRatioB1"
        Me.txtCALSTDRatioB1.Size = New System.Drawing.Size(64, 22)
        Me.txtCALSTDRatioB1.TabIndex = 49
        Me.txtCALSTDRatioB1.Text = "0"
        Me.txtCALSTDRatioB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(335, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(107, 17)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "CAL/ STD Ratio"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(248, 9)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 17)
        Me.Label45.TabIndex = 46
        Me.Label45.Text = "Count"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(103, 9)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 17)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "Point"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(20, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(40, 17)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "Point"
        '
        'btnRefreshB1
        '
        Me.btnRefreshB1.Location = New System.Drawing.Point(9, 153)
        Me.btnRefreshB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshB1.Name = "btnRefreshB1"
        Me.btnRefreshB1.Size = New System.Drawing.Size(87, 26)
        Me.btnRefreshB1.TabIndex = 10
        Me.btnRefreshB1.Text = "&Refresh"
        Me.btnRefreshB1.UseVisualStyleBackColor = True
        Me.btnRefreshB1.Visible = False
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.panTalratraPro2)
        Me.TabPage21.Controls.Add(Me.PanBreakTable2)
        Me.TabPage21.Location = New System.Drawing.Point(4, 25)
        Me.TabPage21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(631, 205)
        Me.TabPage21.TabIndex = 20
        Me.TabPage21.Text = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'panTalratraPro2
        '
        Me.panTalratraPro2.Controls.Add(Me.GroupBox6)
        Me.panTalratraPro2.Controls.Add(Me.btnRefreshDG2)
        Me.panTalratraPro2.Controls.Add(Me.txtTotalCount2)
        Me.panTalratraPro2.Controls.Add(Me.txtCALDensity2)
        Me.panTalratraPro2.Controls.Add(Me.Label42)
        Me.panTalratraPro2.Controls.Add(Me.Label51)
        Me.panTalratraPro2.Controls.Add(Me.DataGridView2)
        Me.panTalratraPro2.Location = New System.Drawing.Point(11, 0)
        Me.panTalratraPro2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panTalratraPro2.Name = "panTalratraPro2"
        Me.panTalratraPro2.Size = New System.Drawing.Size(608, 205)
        Me.panTalratraPro2.TabIndex = 356
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtCALTime2)
        Me.GroupBox6.Controls.Add(Me.txtCALDate2)
        Me.GroupBox6.Controls.Add(Me.Label102)
        Me.GroupBox6.Controls.Add(Me.Label104)
        Me.GroupBox6.Location = New System.Drawing.Point(470, 96)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(135, 72)
        Me.GroupBox6.TabIndex = 516
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "CAL #2"
        '
        'txtCALTime2
        '
        Me.txtCALTime2.Enabled = False
        Me.txtCALTime2.Location = New System.Drawing.Point(55, 42)
        Me.txtCALTime2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCALTime2.Name = "txtCALTime2"
        Me.txtCALTime2.Size = New System.Drawing.Size(75, 22)
        Me.txtCALTime2.TabIndex = 501
        '
        'txtCALDate2
        '
        Me.txtCALDate2.Enabled = False
        Me.txtCALDate2.Location = New System.Drawing.Point(55, 18)
        Me.txtCALDate2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCALDate2.Name = "txtCALDate2"
        Me.txtCALDate2.Size = New System.Drawing.Size(75, 22)
        Me.txtCALDate2.TabIndex = 500
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 42)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(39, 17)
        Me.Label102.TabIndex = 247
        Me.Label102.Text = "Time"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 18)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(38, 17)
        Me.Label104.TabIndex = 246
        Me.Label104.Text = "Date"
        '
        'btnRefreshDG2
        '
        Me.btnRefreshDG2.Location = New System.Drawing.Point(476, 173)
        Me.btnRefreshDG2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshDG2.Name = "btnRefreshDG2"
        Me.btnRefreshDG2.Size = New System.Drawing.Size(77, 26)
        Me.btnRefreshDG2.TabIndex = 515
        Me.btnRefreshDG2.Text = "&Refresh"
        Me.btnRefreshDG2.UseVisualStyleBackColor = True
        '
        'txtTotalCount2
        '
        Me.txtTotalCount2.Location = New System.Drawing.Point(476, 68)
        Me.txtTotalCount2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalCount2.Name = "txtTotalCount2"
        Me.txtTotalCount2.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalCount2.TabIndex = 514
        '
        'txtCALDensity2
        '
        Me.txtCALDensity2.Location = New System.Drawing.Point(476, 26)
        Me.txtCALDensity2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALDensity2.Name = "txtCALDensity2"
        Me.txtCALDensity2.Size = New System.Drawing.Size(100, 22)
        Me.txtCALDensity2.TabIndex = 513
        Me.txtCALDensity2.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(468, 6)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 17)
        Me.Label42.TabIndex = 498
        Me.Label42.Text = "Density #2"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(468, 51)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(108, 17)
        Me.Label51.TabIndex = 496
        Me.Label51.Text = "Total Counts #2"
        '
        'DataGridView2
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView2.Location = New System.Drawing.Point(7, 6)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView2.RowTemplate.Height = 28
        Me.DataGridView2.Size = New System.Drawing.Size(455, 192)
        Me.DataGridView2.TabIndex = 484
        '
        'PanBreakTable2
        '
        Me.PanBreakTable2.Controls.Add(Me.Label49)
        Me.PanBreakTable2.Controls.Add(Me.Label52)
        Me.PanBreakTable2.Controls.Add(Me.Label53)
        Me.PanBreakTable2.Controls.Add(Me.Label54)
        Me.PanBreakTable2.Controls.Add(Me.Label55)
        Me.PanBreakTable2.Controls.Add(Me.txtCountB10)
        Me.PanBreakTable2.Controls.Add(Me.txtCALB10)
        Me.PanBreakTable2.Controls.Add(Me.txtCALSTDRatioB10)
        Me.PanBreakTable2.Controls.Add(Me.txtCountB9)
        Me.PanBreakTable2.Controls.Add(Me.txtCALB9)
        Me.PanBreakTable2.Controls.Add(Me.txtCALSTDRatioB9)
        Me.PanBreakTable2.Controls.Add(Me.txtCountB8)
        Me.PanBreakTable2.Controls.Add(Me.txtCALB8)
        Me.PanBreakTable2.Controls.Add(Me.txtCALSTDRatioB8)
        Me.PanBreakTable2.Controls.Add(Me.txtCountB7)
        Me.PanBreakTable2.Controls.Add(Me.txtCALB7)
        Me.PanBreakTable2.Controls.Add(Me.txtCALSTDRatioB7)
        Me.PanBreakTable2.Controls.Add(Me.txtCountB6)
        Me.PanBreakTable2.Controls.Add(Me.txtCALB6)
        Me.PanBreakTable2.Controls.Add(Me.txtCALSTDRatioB6)
        Me.PanBreakTable2.Controls.Add(Me.Label56)
        Me.PanBreakTable2.Controls.Add(Me.Label57)
        Me.PanBreakTable2.Controls.Add(Me.Label58)
        Me.PanBreakTable2.Controls.Add(Me.Label59)
        Me.PanBreakTable2.Controls.Add(Me.btnRefreshB2)
        Me.PanBreakTable2.Enabled = False
        Me.PanBreakTable2.Location = New System.Drawing.Point(7, 13)
        Me.PanBreakTable2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanBreakTable2.Name = "PanBreakTable2"
        Me.PanBreakTable2.Size = New System.Drawing.Size(580, 181)
        Me.PanBreakTable2.TabIndex = 402
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(26, 132)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 17)
        Me.Label49.TabIndex = 67
        Me.Label49.Text = "10"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(34, 108)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(16, 17)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "9"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(34, 85)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 17)
        Me.Label53.TabIndex = 65
        Me.Label53.Text = "8"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(34, 62)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 17)
        Me.Label54.TabIndex = 64
        Me.Label54.Text = "7"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(34, 35)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 17)
        Me.Label55.TabIndex = 63
        Me.Label55.Text = "6"
        '
        'txtCountB10
        '
        Me.txtCountB10.Location = New System.Drawing.Point(228, 126)
        Me.txtCountB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB10.Name = "txtCountB10"
        Me.txtCountB10.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB10.TabIndex = 62
        Me.txtCountB10.Text = "0"
        Me.txtCountB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB10
        '
        Me.txtCALB10.Location = New System.Drawing.Point(94, 127)
        Me.txtCALB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB10.Name = "txtCALB10"
        Me.txtCALB10.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB10.TabIndex = 60
        Me.txtCALB10.Text = "0"
        Me.txtCALB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB10
        '
        Me.txtCALSTDRatioB10.Enabled = False
        Me.txtCALSTDRatioB10.Location = New System.Drawing.Point(360, 127)
        Me.txtCALSTDRatioB10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB10.Name = "txtCALSTDRatioB10"
        Me.txtCALSTDRatioB10.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB10.TabIndex = 61
        Me.txtCALSTDRatioB10.Text = "0"
        Me.txtCALSTDRatioB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB9
        '
        Me.txtCountB9.Location = New System.Drawing.Point(228, 103)
        Me.txtCountB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB9.Name = "txtCountB9"
        Me.txtCountB9.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB9.TabIndex = 59
        Me.txtCountB9.Text = "0"
        Me.txtCountB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB9
        '
        Me.txtCALB9.Location = New System.Drawing.Point(94, 103)
        Me.txtCALB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB9.Name = "txtCALB9"
        Me.txtCALB9.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB9.TabIndex = 57
        Me.txtCALB9.Text = "0"
        Me.txtCALB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB9
        '
        Me.txtCALSTDRatioB9.Enabled = False
        Me.txtCALSTDRatioB9.Location = New System.Drawing.Point(360, 103)
        Me.txtCALSTDRatioB9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB9.Name = "txtCALSTDRatioB9"
        Me.txtCALSTDRatioB9.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB9.TabIndex = 58
        Me.txtCALSTDRatioB9.Text = "1"
        Me.txtCALSTDRatioB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB8
        '
        Me.txtCountB8.Location = New System.Drawing.Point(228, 80)
        Me.txtCountB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB8.Name = "txtCountB8"
        Me.txtCountB8.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB8.TabIndex = 56
        Me.txtCountB8.Text = "0"
        Me.txtCountB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB8
        '
        Me.txtCALB8.Location = New System.Drawing.Point(94, 80)
        Me.txtCALB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB8.Name = "txtCALB8"
        Me.txtCALB8.Size = New System.Drawing.Size(92, 22)
        Me.txtCALB8.TabIndex = 54
        Me.txtCALB8.Text = "0"
        Me.txtCALB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB8
        '
        Me.txtCALSTDRatioB8.Enabled = False
        Me.txtCALSTDRatioB8.Location = New System.Drawing.Point(360, 80)
        Me.txtCALSTDRatioB8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB8.Name = "txtCALSTDRatioB8"
        Me.txtCALSTDRatioB8.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB8.TabIndex = 55
        Me.txtCALSTDRatioB8.Text = "0"
        Me.txtCALSTDRatioB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB7
        '
        Me.txtCountB7.Location = New System.Drawing.Point(228, 58)
        Me.txtCountB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB7.Name = "txtCountB7"
        Me.txtCountB7.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB7.TabIndex = 53
        Me.txtCountB7.Text = "0"
        Me.txtCountB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB7
        '
        Me.txtCALB7.Location = New System.Drawing.Point(94, 58)
        Me.txtCALB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB7.Name = "txtCALB7"
        Me.txtCALB7.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB7.TabIndex = 51
        Me.txtCALB7.Text = "0"
        Me.txtCALB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB7
        '
        Me.txtCALSTDRatioB7.Enabled = False
        Me.txtCALSTDRatioB7.Location = New System.Drawing.Point(360, 56)
        Me.txtCALSTDRatioB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB7.Name = "txtCALSTDRatioB7"
        Me.txtCALSTDRatioB7.Size = New System.Drawing.Size(64, 22)
        Me.txtCALSTDRatioB7.TabIndex = 52
        Me.txtCALSTDRatioB7.Text = "0"
        Me.txtCALSTDRatioB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCountB6
        '
        Me.txtCountB6.Location = New System.Drawing.Point(228, 30)
        Me.txtCountB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB6.Name = "txtCountB6"
        Me.txtCountB6.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB6.TabIndex = 50
        Me.txtCountB6.Text = "0"
        Me.txtCountB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB6
        '
        Me.txtCALB6.Location = New System.Drawing.Point(94, 33)
        Me.txtCALB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB6.Name = "txtCALB6"
        Me.txtCALB6.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB6.TabIndex = 48
        Me.txtCALB6.Text = "0"
        Me.txtCALB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB6
        '
        Me.txtCALSTDRatioB6.Enabled = False
        Me.txtCALSTDRatioB6.Location = New System.Drawing.Point(360, 34)
        Me.txtCALSTDRatioB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB6.Name = "txtCALSTDRatioB6"
        Me.txtCALSTDRatioB6.Size = New System.Drawing.Size(64, 22)
        Me.txtCALSTDRatioB6.TabIndex = 49
        Me.txtCALSTDRatioB6.Text = "0"
        Me.txtCALSTDRatioB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(335, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(107, 17)
        Me.Label56.TabIndex = 47
        Me.Label56.Text = "CAL/ STD Ratio"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(248, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 17)
        Me.Label57.TabIndex = 46
        Me.Label57.Text = "Count"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(103, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 17)
        Me.Label58.TabIndex = 45
        Me.Label58.Text = "Point"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(20, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 17)
        Me.Label59.TabIndex = 44
        Me.Label59.Text = "Point"
        '
        'btnRefreshB2
        '
        Me.btnRefreshB2.Location = New System.Drawing.Point(9, 153)
        Me.btnRefreshB2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefreshB2.Name = "btnRefreshB2"
        Me.btnRefreshB2.Size = New System.Drawing.Size(87, 26)
        Me.btnRefreshB2.TabIndex = 10
        Me.btnRefreshB2.Text = "&Refresh"
        Me.btnRefreshB2.UseVisualStyleBackColor = True
        Me.btnRefreshB2.Visible = False
        '
        'TabPage22
        '
        Me.TabPage22.Location = New System.Drawing.Point(4, 25)
        Me.TabPage22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(631, 205)
        Me.TabPage22.TabIndex = 21
        Me.TabPage22.Text = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'TabPage23
        '
        Me.TabPage23.Location = New System.Drawing.Point(4, 25)
        Me.TabPage23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(631, 205)
        Me.TabPage23.TabIndex = 22
        Me.TabPage23.Text = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'TabPage24
        '
        Me.TabPage24.Location = New System.Drawing.Point(4, 25)
        Me.TabPage24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(631, 205)
        Me.TabPage24.TabIndex = 23
        Me.TabPage24.Text = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'TabPage25
        '
        Me.TabPage25.Location = New System.Drawing.Point(4, 25)
        Me.TabPage25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(631, 205)
        Me.TabPage25.TabIndex = 24
        Me.TabPage25.Text = "TabPage25"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.lblDensityUnit)
        Me.TabPage26.Controls.Add(Me.lblLevelUnit)
        Me.TabPage26.Controls.Add(Me.Label41)
        Me.TabPage26.Controls.Add(Me.txtDensitySTD)
        Me.TabPage26.Controls.Add(Me.txtCycleTimeSTD)
        Me.TabPage26.Controls.Add(Me.cboSTDType)
        Me.TabPage26.Controls.Add(Me.Label47)
        Me.TabPage26.Controls.Add(Me.lblSTDValue)
        Me.TabPage26.Location = New System.Drawing.Point(4, 25)
        Me.TabPage26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(631, 205)
        Me.TabPage26.TabIndex = 25
        Me.TabPage26.Text = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'lblDensityUnit
        '
        Me.lblDensityUnit.AutoSize = True
        Me.lblDensityUnit.Location = New System.Drawing.Point(357, 108)
        Me.lblDensityUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDensityUnit.Name = "lblDensityUnit"
        Me.lblDensityUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblDensityUnit.TabIndex = 144
        Me.lblDensityUnit.Text = "g/cc"
        '
        'lblLevelUnit
        '
        Me.lblLevelUnit.AutoSize = True
        Me.lblLevelUnit.Location = New System.Drawing.Point(359, 101)
        Me.lblLevelUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLevelUnit.Name = "lblLevelUnit"
        Me.lblLevelUnit.Size = New System.Drawing.Size(34, 17)
        Me.lblLevelUnit.TabIndex = 77
        Me.lblLevelUnit.Text = "g/cc"
        Me.lblLevelUnit.Visible = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(11, 22)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(171, 30)
        Me.Label41.TabIndex = 143
        Me.Label41.Text = "Standardization On"
        '
        'txtDensitySTD
        '
        Me.txtDensitySTD.Location = New System.Drawing.Point(190, 105)
        Me.txtDensitySTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDensitySTD.Name = "txtDensitySTD"
        Me.txtDensitySTD.Size = New System.Drawing.Size(159, 22)
        Me.txtDensitySTD.TabIndex = 2
        Me.txtDensitySTD.Text = "1"
        Me.txtDensitySTD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCycleTimeSTD
        '
        Me.txtCycleTimeSTD.Location = New System.Drawing.Point(190, 62)
        Me.txtCycleTimeSTD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCycleTimeSTD.Name = "txtCycleTimeSTD"
        Me.txtCycleTimeSTD.Size = New System.Drawing.Size(159, 22)
        Me.txtCycleTimeSTD.TabIndex = 1
        Me.txtCycleTimeSTD.Text = "60"
        Me.txtCycleTimeSTD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboSTDType
        '
        Me.cboSTDType.ItemHeight = 16
        Me.cboSTDType.Items.AddRange(New Object() {"None", "Pipe Empty", "Pipe Full", "Bypassed"})
        Me.cboSTDType.Location = New System.Drawing.Point(190, 22)
        Me.cboSTDType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSTDType.Name = "cboSTDType"
        Me.cboSTDType.Size = New System.Drawing.Size(159, 24)
        Me.cboSTDType.TabIndex = 0
        Me.cboSTDType.Text = "Pipe Full"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(11, 62)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(171, 30)
        Me.Label47.TabIndex = 141
        Me.Label47.Text = "STD Sample Time(sec)"
        '
        'lblSTDValue
        '
        Me.lblSTDValue.Location = New System.Drawing.Point(11, 101)
        Me.lblSTDValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTDValue.Name = "lblSTDValue"
        Me.lblSTDValue.Size = New System.Drawing.Size(171, 30)
        Me.lblSTDValue.TabIndex = 142
        Me.lblSTDValue.Text = "STD Value"
        Me.lblSTDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.lblAutoAbortSTD)
        Me.TabPage27.Controls.Add(Me.Label109)
        Me.TabPage27.Controls.Add(Me.txtLastSTDCount)
        Me.TabPage27.Controls.Add(Me.Label110)
        Me.TabPage27.Controls.Add(Me.txtLastSTDDT)
        Me.TabPage27.Controls.Add(Me.Panel2)
        Me.TabPage27.Controls.Add(Me.chkAutoSTD)
        Me.TabPage27.Controls.Add(Me.btnAbortSTD)
        Me.TabPage27.Controls.Add(Me.btnStartSTD)
        Me.TabPage27.Controls.Add(Me.btnRefreshSTD)
        Me.TabPage27.Controls.Add(Me.txtTimeLeftSTD)
        Me.TabPage27.Controls.Add(Me.Label38)
        Me.TabPage27.Location = New System.Drawing.Point(4, 25)
        Me.TabPage27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(631, 205)
        Me.TabPage27.TabIndex = 26
        Me.TabPage27.Text = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
    End Sub
End Class
