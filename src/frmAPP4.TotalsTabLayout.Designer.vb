Partial Class frmAPP4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'panB5
        '
        Me.panB5.Name = "panB5"
        Me.panB5.Size = New System.Drawing.Size(525, 29)
        Me.panB5.TabIndex = 24
        '
        'btnDeleteB5
        '
        Me.btnDeleteB5.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB5.Name = "btnDeleteB5"
        Me.btnDeleteB5.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB5.TabIndex = 12
        Me.btnDeleteB5.Text = "&Delete"
        Me.btnDeleteB5.UseVisualStyleBackColor = True
        '
        'btnSubmitB5
        '
        Me.btnSubmitB5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB5.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB5.Name = "btnSubmitB5"
        Me.btnSubmitB5.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB5.TabIndex = 11
        Me.btnSubmitB5.Text = "&Submit"
        '
        'txtCountB5
        '
        Me.txtCountB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB5.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB5.Name = "txtCountB5"
        Me.txtCountB5.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB5.TabIndex = 10
        Me.txtCountB5.Text = "0"
        Me.txtCountB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB5
        '
        Me.txtCALB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB5.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB5.Name = "txtCALB5"
        Me.txtCALB5.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB5.TabIndex = 8
        Me.txtCALB5.Text = "0"
        Me.txtCALB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB5
        '
        Me.txtCALSTDRatioB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB5.Enabled = False
        Me.txtCALSTDRatioB5.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB5.Name = "txtCALSTDRatioB5"
        Me.txtCALSTDRatioB5.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB5.TabIndex = 9
        Me.txtCALSTDRatioB5.Text = "0"
        Me.txtCALSTDRatioB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panB4
        '
        Me.panB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB4.Controls.Add(Me.btnDeleteB4)
        Me.panB4.Controls.Add(Me.btnSubmitB4)
        Me.panB4.Controls.Add(Me.txtCountB4)
        Me.panB4.Controls.Add(Me.txtCALB4)
        Me.panB4.Controls.Add(Me.txtCALSTDRatioB4)
        Me.panB4.Location = New System.Drawing.Point(53, 237)
        Me.panB4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB4.Name = "panB4"
        Me.panB4.Size = New System.Drawing.Size(525, 29)
        Me.panB4.TabIndex = 23
        '
        'btnDeleteB4
        '
        Me.btnDeleteB4.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB4.Name = "btnDeleteB4"
        Me.btnDeleteB4.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB4.TabIndex = 10
        Me.btnDeleteB4.Text = "&Delete"
        Me.btnDeleteB4.UseVisualStyleBackColor = True
        '
        'btnSubmitB4
        '
        Me.btnSubmitB4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB4.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB4.Name = "btnSubmitB4"
        Me.btnSubmitB4.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB4.TabIndex = 9
        Me.btnSubmitB4.Text = "&Submit"
        '
        'txtCountB4
        '
        Me.txtCountB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB4.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB4.Name = "txtCountB4"
        Me.txtCountB4.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB4.TabIndex = 8
        Me.txtCountB4.Text = "0"
        Me.txtCountB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB4
        '
        Me.txtCALB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB4.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB4.Name = "txtCALB4"
        Me.txtCALB4.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB4.TabIndex = 6
        Me.txtCALB4.Text = "0"
        Me.txtCALB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB4
        '
        Me.txtCALSTDRatioB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB4.Enabled = False
        Me.txtCALSTDRatioB4.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB4.Name = "txtCALSTDRatioB4"
        Me.txtCALSTDRatioB4.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB4.TabIndex = 7
        Me.txtCALSTDRatioB4.Text = "1"
        Me.txtCALSTDRatioB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panB3
        '
        Me.panB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB3.Controls.Add(Me.btnDeleteB3)
        Me.panB3.Controls.Add(Me.btnSubmitB3)
        Me.panB3.Controls.Add(Me.txtCountB3)
        Me.panB3.Controls.Add(Me.txtCALB3)
        Me.panB3.Controls.Add(Me.txtCALSTDRatioB3)
        Me.panB3.Location = New System.Drawing.Point(53, 267)
        Me.panB3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB3.Name = "panB3"
        Me.panB3.Size = New System.Drawing.Size(525, 29)
        Me.panB3.TabIndex = 22
        '
        'btnDeleteB3
        '
        Me.btnDeleteB3.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB3.Name = "btnDeleteB3"
        Me.btnDeleteB3.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB3.TabIndex = 8
        Me.btnDeleteB3.Text = "&Delete"
        Me.btnDeleteB3.UseVisualStyleBackColor = True
        '
        'btnSubmitB3
        '
        Me.btnSubmitB3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB3.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB3.Name = "btnSubmitB3"
        Me.btnSubmitB3.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB3.TabIndex = 7
        Me.btnSubmitB3.Text = "&Submit"
        '
        'txtCountB3
        '
        Me.txtCountB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB3.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB3.Name = "txtCountB3"
        Me.txtCountB3.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB3.TabIndex = 6
        Me.txtCountB3.Text = "0"
        Me.txtCountB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB3
        '
        Me.txtCALB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB3.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB3.Name = "txtCALB3"
        Me.txtCALB3.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB3.TabIndex = 4
        Me.txtCALB3.Text = "0"
        Me.txtCALB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB3
        '
        Me.txtCALSTDRatioB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB3.Enabled = False
        Me.txtCALSTDRatioB3.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB3.Name = "txtCALSTDRatioB3"
        Me.txtCALSTDRatioB3.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB3.TabIndex = 5
        Me.txtCALSTDRatioB3.Text = "0"
        Me.txtCALSTDRatioB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panB2
        '
        Me.panB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB2.Controls.Add(Me.btnDeleteB2)
        Me.panB2.Controls.Add(Me.btnSubmitB2)
        Me.panB2.Controls.Add(Me.txtCountB2)
        Me.panB2.Controls.Add(Me.txtCALB2)
        Me.panB2.Controls.Add(Me.txtCALSTDRatioB2)
        Me.panB2.Location = New System.Drawing.Point(53, 298)
        Me.panB2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB2.Name = "panB2"
        Me.panB2.Size = New System.Drawing.Size(525, 29)
        Me.panB2.TabIndex = 21
        '
        'btnDeleteB2
        '
        Me.btnDeleteB2.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB2.Name = "btnDeleteB2"
        Me.btnDeleteB2.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB2.TabIndex = 6
        Me.btnDeleteB2.Text = "&Delete"
        Me.btnDeleteB2.UseVisualStyleBackColor = True
        '
        'btnSubmitB2
        '
        Me.btnSubmitB2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB2.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB2.Name = "btnSubmitB2"
        Me.btnSubmitB2.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB2.TabIndex = 5
        Me.btnSubmitB2.Text = "&Submit"
        '
        'txtCountB2
        '
        Me.txtCountB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB2.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB2.Name = "txtCountB2"
        Me.txtCountB2.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB2.TabIndex = 4
        Me.txtCountB2.Text = "0"
        Me.txtCountB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB2
        '
        Me.txtCALB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB2.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB2.Name = "txtCALB2"
        Me.txtCALB2.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB2.TabIndex = 2
        Me.txtCALB2.Text = "0"
        Me.txtCALB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB2
        '
        Me.txtCALSTDRatioB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB2.Enabled = False
        Me.txtCALSTDRatioB2.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB2.Name = "txtCALSTDRatioB2"
        Me.txtCALSTDRatioB2.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB2.TabIndex = 3
        Me.txtCALSTDRatioB2.Text = "0"
        Me.txtCALSTDRatioB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panB1
        '
        Me.panB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panB1.Controls.Add(Me.btnDeleteB1)
        Me.panB1.Controls.Add(Me.btnSubmitB1)
        Me.panB1.Controls.Add(Me.txtCountB1)
        Me.panB1.Controls.Add(Me.txtCALB1)
        Me.panB1.Controls.Add(Me.txtCALSTDRatioB1)
        Me.panB1.Location = New System.Drawing.Point(53, 329)
        Me.panB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panB1.Name = "panB1"
        Me.panB1.Size = New System.Drawing.Size(525, 29)
        Me.panB1.TabIndex = 20
        '
        'btnDeleteB1
        '
        Me.btnDeleteB1.Location = New System.Drawing.Point(349, 2)
        Me.btnDeleteB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteB1.Name = "btnDeleteB1"
        Me.btnDeleteB1.Size = New System.Drawing.Size(76, 22)
        Me.btnDeleteB1.TabIndex = 4
        Me.btnDeleteB1.Text = "&Delete"
        Me.btnDeleteB1.UseVisualStyleBackColor = True
        '
        'btnSubmitB1
        '
        Me.btnSubmitB1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitB1.Location = New System.Drawing.Point(442, 2)
        Me.btnSubmitB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitB1.Name = "btnSubmitB1"
        Me.btnSubmitB1.Size = New System.Drawing.Size(76, 22)
        Me.btnSubmitB1.TabIndex = 3
        Me.btnSubmitB1.Text = "&Submit"
        '
        'txtCountB1
        '
        Me.txtCountB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountB1.Location = New System.Drawing.Point(136, 2)
        Me.txtCountB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCountB1.Name = "txtCountB1"
        Me.txtCountB1.Size = New System.Drawing.Size(91, 22)
        Me.txtCountB1.TabIndex = 2
        Me.txtCountB1.Text = "0"
        Me.txtCountB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALB1
        '
        Me.txtCALB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALB1.Location = New System.Drawing.Point(4, 2)
        Me.txtCALB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALB1.Name = "txtCALB1"
        Me.txtCALB1.Size = New System.Drawing.Size(91, 22)
        Me.txtCALB1.TabIndex = 0
        Me.txtCALB1.Text = "0"
        Me.txtCALB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCALSTDRatioB1
        '
        Me.txtCALSTDRatioB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCALSTDRatioB1.Enabled = False
        Me.txtCALSTDRatioB1.Location = New System.Drawing.Point(269, 2)
        Me.txtCALSTDRatioB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCALSTDRatioB1.Name = "txtCALSTDRatioB1"
        Me.txtCALSTDRatioB1.Size = New System.Drawing.Size(65, 22)
        Me.txtCALSTDRatioB1.TabIndex = 1
        Me.txtCALSTDRatioB1.Text = "0"
        Me.txtCALSTDRatioB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tpTotal
        '
        Me.tpTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpTotal.Controls.Add(Me.GroupBox25)
        Me.tpTotal.Controls.Add(Me.GroupBox8)
        Me.tpTotal.Controls.Add(Me.GroupBox7)
        Me.tpTotal.Controls.Add(Me.GroupBox6)
        Me.tpTotal.Controls.Add(Me.GroupBox5)
        Me.tpTotal.Controls.Add(Me.btnRefreshTotal)
        Me.tpTotal.Controls.Add(Me.btnSubmitTotal)
        Me.tpTotal.Location = New System.Drawing.Point(4, 28)
        Me.tpTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.tpTotal.Name = "tpTotal"
        Me.tpTotal.Size = New System.Drawing.Size(757, 428)
        Me.tpTotal.TabIndex = 3
        Me.tpTotal.Text = "Totals"
        Me.tpTotal.ToolTipText = "Total"
        Me.tpTotal.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.btnSubmitAllTotal)
        Me.GroupBox25.Controls.Add(Me.Label95)
        Me.GroupBox25.Controls.Add(Me.cbxAllTotals)
        Me.GroupBox25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox25.Location = New System.Drawing.Point(5, 360)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox25.Size = New System.Drawing.Size(369, 45)
        Me.GroupBox25.TabIndex = 385
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "All Totalizer"
        '
        'btnSubmitAllTotal
        '
        Me.btnSubmitAllTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAllTotal.Location = New System.Drawing.Point(284, 16)
        Me.btnSubmitAllTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSubmitAllTotal.Name = "btnSubmitAllTotal"
        Me.btnSubmitAllTotal.Size = New System.Drawing.Size(80, 21)
        Me.btnSubmitAllTotal.TabIndex = 1
        Me.btnSubmitAllTotal.Text = "&Submit"
        '
        'Label95
        '
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(5, 18)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(114, 22)
        Me.Label95.TabIndex = 350
        Me.Label95.Text = "Selection"
        '
        'cbxAllTotals
        '
        Me.cbxAllTotals.IntegralHeight = False
        Me.cbxAllTotals.ItemHeight = 16
        Me.cbxAllTotals.Items.AddRange(New Object() {"Disable", "Enable", "Clear", "Inhibit"})
        Me.cbxAllTotals.Location = New System.Drawing.Point(124, 14)
        Me.cbxAllTotals.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxAllTotals.Name = "cbxAllTotals"
        Me.cbxAllTotals.Size = New System.Drawing.Size(136, 24)
        Me.cbxAllTotals.TabIndex = 0
        Me.cbxAllTotals.Text = "Disable"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtEU4)
        Me.GroupBox8.Controls.Add(Me.Label96)
        Me.GroupBox8.Controls.Add(Me.txtUnitPPulse4)
        Me.GroupBox8.Controls.Add(Me.txtTotalValue4)
        Me.GroupBox8.Controls.Add(Me.Label97)
        Me.GroupBox8.Controls.Add(Me.txtThresholdLimit4)
        Me.GroupBox8.Controls.Add(Me.Label98)
        Me.GroupBox8.Controls.Add(Me.Label104)
        Me.GroupBox8.Controls.Add(Me.cbxTotalOutput4)
        Me.GroupBox8.Controls.Add(Me.cbxTotal4)
        Me.GroupBox8.Controls.Add(Me.Label106)
        Me.GroupBox8.Controls.Add(Me.cbxTotalSource4)
        Me.GroupBox8.Controls.Add(Me.Label107)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(380, 184)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(369, 172)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Totalizer #4"
        '
        'txtEU4
        '
        Me.txtEU4.Enabled = False
        Me.txtEU4.Location = New System.Drawing.Point(150, 68)
        Me.txtEU4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEU4.Name = "txtEU4"
        Me.txtEU4.Size = New System.Drawing.Size(214, 22)
        Me.txtEU4.TabIndex = 2
        Me.txtEU4.TabStop = False
        '
        'Label96
        '
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(5, 142)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(140, 18)
        Me.Label96.TabIndex = 358
        Me.Label96.Text = "Totalizer Value"
        '
        'txtUnitPPulse4
        '
        Me.txtUnitPPulse4.Location = New System.Drawing.Point(150, 115)
        Me.txtUnitPPulse4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUnitPPulse4.Name = "txtUnitPPulse4"
        Me.txtUnitPPulse4.Size = New System.Drawing.Size(214, 22)
        Me.txtUnitPPulse4.TabIndex = 4
        Me.txtUnitPPulse4.Text = "0"
        '
        'txtTotalValue4
        '
        Me.txtTotalValue4.Location = New System.Drawing.Point(150, 141)
        Me.txtTotalValue4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalValue4.Name = "txtTotalValue4"
        Me.txtTotalValue4.ReadOnly = True
        Me.txtTotalValue4.Size = New System.Drawing.Size(105, 22)
        Me.txtTotalValue4.TabIndex = 356
        Me.txtTotalValue4.TabStop = False
        Me.txtTotalValue4.Text = "0"
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(4, 118)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(141, 18)
        Me.Label97.TabIndex = 355
        Me.Label97.Text = "Units/Pulse"
        '
        'txtThresholdLimit4
        '
        Me.txtThresholdLimit4.Location = New System.Drawing.Point(150, 90)
        Me.txtThresholdLimit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtThresholdLimit4.Name = "txtThresholdLimit4"
        Me.txtThresholdLimit4.Size = New System.Drawing.Size(214, 22)
        Me.txtThresholdLimit4.TabIndex = 3
        Me.txtThresholdLimit4.Text = "0"
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(5, 93)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(127, 21)
        Me.Label98.TabIndex = 354
        Me.Label98.Text = "Threshold Limit"
        '
        'Label104
        '
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(5, 68)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(163, 20)
        Me.Label104.TabIndex = 352
        Me.Label104.Text = "Threshold Unit"
        '
        'cbxTotalOutput4
        '
        Me.cbxTotalOutput4.ItemHeight = 16
        Me.cbxTotalOutput4.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic meter", "Cubic inch", "Cubic feet", "Cubic yard", "Ounces", "Pounds", "Short Tons", "Long Tons", "Kilograms", "Metric Tons", "Grams"})
        Me.cbxTotalOutput4.Location = New System.Drawing.Point(256, 140)
        Me.cbxTotalOutput4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalOutput4.Name = "cbxTotalOutput4"
        Me.cbxTotalOutput4.Size = New System.Drawing.Size(108, 24)
        Me.cbxTotalOutput4.TabIndex = 5
        Me.cbxTotalOutput4.Text = "None"
        '
        'cbxTotal4
        '
        Me.cbxTotal4.IntegralHeight = False
        Me.cbxTotal4.ItemHeight = 16
        Me.cbxTotal4.Items.AddRange(New Object() {"Disable", "Enable", "Clear", "Inhibit"})
        Me.cbxTotal4.Location = New System.Drawing.Point(150, 16)
        Me.cbxTotal4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotal4.Name = "cbxTotal4"
        Me.cbxTotal4.Size = New System.Drawing.Size(214, 24)
        Me.cbxTotal4.TabIndex = 0
        Me.cbxTotal4.Text = "Disable"
        '
        'Label106
        '
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(5, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(127, 22)
        Me.Label106.TabIndex = 350
        Me.Label106.Text = "Selection"
        '
        'cbxTotalSource4
        '
        Me.cbxTotalSource4.IntegralHeight = False
        Me.cbxTotalSource4.ItemHeight = 16
        Me.cbxTotalSource4.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxTotalSource4.Location = New System.Drawing.Point(150, 41)
        Me.cbxTotalSource4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalSource4.Name = "cbxTotalSource4"
        Me.cbxTotalSource4.Size = New System.Drawing.Size(214, 24)
        Me.cbxTotalSource4.TabIndex = 1
        Me.cbxTotalSource4.Text = "None"
        '
        'Label107
        '
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(5, 43)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(114, 22)
        Me.Label107.TabIndex = 347
        Me.Label107.Text = "Input"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtEU3)
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.txtUnitPPulse3)
        Me.GroupBox7.Controls.Add(Me.txtTotalValue3)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Controls.Add(Me.txtThresholdLimit3)
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Controls.Add(Me.Label77)
        Me.GroupBox7.Controls.Add(Me.cbxTotalOutput3)
        Me.GroupBox7.Controls.Add(Me.cbxTotal3)
        Me.GroupBox7.Controls.Add(Me.Label78)
        Me.GroupBox7.Controls.Add(Me.cbxTotalSource3)
        Me.GroupBox7.Controls.Add(Me.Label79)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(5, 184)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(369, 172)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Totalizer #3"
        '
        'txtEU3
        '
        Me.txtEU3.Enabled = False
        Me.txtEU3.Location = New System.Drawing.Point(148, 66)
        Me.txtEU3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEU3.Name = "txtEU3"
        Me.txtEU3.Size = New System.Drawing.Size(216, 22)
        Me.txtEU3.TabIndex = 2
        Me.txtEU3.TabStop = False
        '
        'Label73
        '
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(5, 142)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(127, 18)
        Me.Label73.TabIndex = 358
        Me.Label73.Text = "Totalizer Value"
        '
        'txtUnitPPulse3
        '
        Me.txtUnitPPulse3.Location = New System.Drawing.Point(148, 115)
        Me.txtUnitPPulse3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUnitPPulse3.Name = "txtUnitPPulse3"
        Me.txtUnitPPulse3.Size = New System.Drawing.Size(216, 22)
        Me.txtUnitPPulse3.TabIndex = 4
        Me.txtUnitPPulse3.Text = "0"
        '
        'txtTotalValue3
        '
        Me.txtTotalValue3.Location = New System.Drawing.Point(148, 141)
        Me.txtTotalValue3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalValue3.Name = "txtTotalValue3"
        Me.txtTotalValue3.ReadOnly = True
        Me.txtTotalValue3.Size = New System.Drawing.Size(101, 22)
        Me.txtTotalValue3.TabIndex = 356
        Me.txtTotalValue3.TabStop = False
        Me.txtTotalValue3.Text = "0"
        '
        'Label74
        '
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(4, 118)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(140, 18)
        Me.Label74.TabIndex = 355
        Me.Label74.Text = "Units/Pulse"
        '
        'txtThresholdLimit3
        '
        Me.txtThresholdLimit3.Location = New System.Drawing.Point(148, 90)
        Me.txtThresholdLimit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtThresholdLimit3.Name = "txtThresholdLimit3"
        Me.txtThresholdLimit3.Size = New System.Drawing.Size(216, 22)
        Me.txtThresholdLimit3.TabIndex = 3
        Me.txtThresholdLimit3.Text = "0"
        '
        'Label75
        '
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(5, 93)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(127, 21)
        Me.Label75.TabIndex = 354
        Me.Label75.Text = "Threshold Limit"
        '
        'Label77
        '
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(5, 68)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(138, 20)
        Me.Label77.TabIndex = 352
        Me.Label77.Text = "Threshold Unit"
        '
        'cbxTotalOutput3
        '
        Me.cbxTotalOutput3.ItemHeight = 16
        Me.cbxTotalOutput3.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic meter", "Cubic inch", "Cubic feet", "Cubic yard", "Ounces", "Pounds", "Short Tons", "Long Tons", "Kilograms", "Metric Tons", "Grams"})
        Me.cbxTotalOutput3.Location = New System.Drawing.Point(254, 142)
        Me.cbxTotalOutput3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalOutput3.Name = "cbxTotalOutput3"
        Me.cbxTotalOutput3.Size = New System.Drawing.Size(110, 24)
        Me.cbxTotalOutput3.TabIndex = 5
        Me.cbxTotalOutput3.Text = "None"
        '
        'cbxTotal3
        '
        Me.cbxTotal3.IntegralHeight = False
        Me.cbxTotal3.ItemHeight = 16
        Me.cbxTotal3.Items.AddRange(New Object() {"Disable", "Enable", "Clear", "Inhibit"})
        Me.cbxTotal3.Location = New System.Drawing.Point(148, 16)
        Me.cbxTotal3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotal3.Name = "cbxTotal3"
        Me.cbxTotal3.Size = New System.Drawing.Size(216, 24)
        Me.cbxTotal3.TabIndex = 0
        Me.cbxTotal3.Text = "Disable"
        '
        'Label78
        '
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(5, 18)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(127, 22)
        Me.Label78.TabIndex = 350
        Me.Label78.Text = "Selection"
        '
        'cbxTotalSource3
        '
        Me.cbxTotalSource3.IntegralHeight = False
        Me.cbxTotalSource3.ItemHeight = 16
        Me.cbxTotalSource3.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxTotalSource3.Location = New System.Drawing.Point(148, 41)
        Me.cbxTotalSource3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalSource3.Name = "cbxTotalSource3"
        Me.cbxTotalSource3.Size = New System.Drawing.Size(216, 24)
        Me.cbxTotalSource3.TabIndex = 1
        Me.cbxTotalSource3.Text = "None"
        '
        'Label79
        '
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(5, 43)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(114, 22)
        Me.Label79.TabIndex = 347
        Me.Label79.Text = "Input"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtEU2)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.txtUnitPPulse2)
        Me.GroupBox6.Controls.Add(Me.txtTotalValue2)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.txtThresholdLimit2)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.cbxTotalOutput2)
        Me.GroupBox6.Controls.Add(Me.cbxTotal2)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.cbxTotalSource2)
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(380, 7)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(369, 172)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Totalizer #2"
        '
        'txtEU2
        '
        Me.txtEU2.Enabled = False
        Me.txtEU2.Location = New System.Drawing.Point(150, 67)
        Me.txtEU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEU2.Name = "txtEU2"
        Me.txtEU2.Size = New System.Drawing.Size(214, 22)
        Me.txtEU2.TabIndex = 2
        Me.txtEU2.TabStop = False
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(5, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 18)
        Me.Label14.TabIndex = 358
        Me.Label14.Text = "Totalizer Value"
        '
        'txtUnitPPulse2
        '
        Me.txtUnitPPulse2.Location = New System.Drawing.Point(150, 115)
        Me.txtUnitPPulse2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUnitPPulse2.Name = "txtUnitPPulse2"
        Me.txtUnitPPulse2.Size = New System.Drawing.Size(214, 22)
        Me.txtUnitPPulse2.TabIndex = 4
        Me.txtUnitPPulse2.Text = "0"
        '
        'txtTotalValue2
        '
        Me.txtTotalValue2.Location = New System.Drawing.Point(150, 140)
        Me.txtTotalValue2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalValue2.Name = "txtTotalValue2"
        Me.txtTotalValue2.ReadOnly = True
        Me.txtTotalValue2.Size = New System.Drawing.Size(105, 22)
        Me.txtTotalValue2.TabIndex = 356
        Me.txtTotalValue2.TabStop = False
        Me.txtTotalValue2.Text = "0"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(4, 118)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(141, 18)
        Me.Label34.TabIndex = 355
        Me.Label34.Text = "Units/Pulse"
        '
        'txtThresholdLimit2
        '
        Me.txtThresholdLimit2.Location = New System.Drawing.Point(150, 90)
        Me.txtThresholdLimit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtThresholdLimit2.Name = "txtThresholdLimit2"
        Me.txtThresholdLimit2.Size = New System.Drawing.Size(214, 22)
        Me.txtThresholdLimit2.TabIndex = 3
        Me.txtThresholdLimit2.Text = "0"
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(5, 93)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(127, 21)
        Me.Label50.TabIndex = 354
        Me.Label50.Text = "Threshold Limit"
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(5, 68)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(140, 20)
        Me.Label69.TabIndex = 352
        Me.Label69.Text = "Threshold Unit"
        '
        'cbxTotalOutput2
        '
        Me.cbxTotalOutput2.ItemHeight = 16
        Me.cbxTotalOutput2.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic meter", "Cubic inch", "Cubic feet", "Cubic yard", "Ounces", "Pounds", "Short Tons", "Long Tons", "Kilograms", "Metric Tons", "Grams"})
        Me.cbxTotalOutput2.Location = New System.Drawing.Point(256, 141)
        Me.cbxTotalOutput2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalOutput2.Name = "cbxTotalOutput2"
        Me.cbxTotalOutput2.Size = New System.Drawing.Size(108, 24)
        Me.cbxTotalOutput2.TabIndex = 5
        Me.cbxTotalOutput2.Text = "None"
        '
        'cbxTotal2
        '
        Me.cbxTotal2.IntegralHeight = False
        Me.cbxTotal2.ItemHeight = 16
        Me.cbxTotal2.Items.AddRange(New Object() {"Disable", "Enable", "Clear", "Inhibit"})
        Me.cbxTotal2.Location = New System.Drawing.Point(150, 16)
        Me.cbxTotal2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotal2.Name = "cbxTotal2"
        Me.cbxTotal2.Size = New System.Drawing.Size(214, 24)
        Me.cbxTotal2.TabIndex = 0
        Me.cbxTotal2.Text = "Disable"
        '
        'Label70
        '
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(5, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(127, 22)
        Me.Label70.TabIndex = 350
        Me.Label70.Text = "Selection"
        '
        'cbxTotalSource2
        '
        Me.cbxTotalSource2.IntegralHeight = False
        Me.cbxTotalSource2.ItemHeight = 16
        Me.cbxTotalSource2.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cbxTotalSource2.Location = New System.Drawing.Point(150, 41)
        Me.cbxTotalSource2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalSource2.Name = "cbxTotalSource2"
        Me.cbxTotalSource2.Size = New System.Drawing.Size(214, 24)
        Me.cbxTotalSource2.TabIndex = 1
        Me.cbxTotalSource2.Text = "None"
        '
        'Label71
        '
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(5, 43)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(114, 22)
        Me.Label71.TabIndex = 347
        Me.Label71.Text = "Input"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.txtEU1)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txtUnitPPulse1)
        Me.GroupBox5.Controls.Add(Me.txtTotalValue1)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.txtThresholdLimit1)
        Me.GroupBox5.Controls.Add(Me.Label72)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.cbxTotalOutput1)
        Me.GroupBox5.Controls.Add(Me.cbxTotal1)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Controls.Add(Me.cbxTotalSource1)
        Me.GroupBox5.Controls.Add(Me.Label108)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(369, 172)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Totalizer #1"
        '
        'txtEU1
        '
        Me.txtEU1.Enabled = False
        Me.txtEU1.Location = New System.Drawing.Point(148, 67)
        Me.txtEU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEU1.Name = "txtEU1"
        Me.txtEU1.Size = New System.Drawing.Size(216, 22)
        Me.txtEU1.TabIndex = 2
        Me.txtEU1.TabStop = False
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(5, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 18)
        Me.Label12.TabIndex = 358
        Me.Label12.Text = "Totalizer Value"
        '
        'txtUnitPPulse1
        '
        Me.txtUnitPPulse1.Location = New System.Drawing.Point(148, 115)
        Me.txtUnitPPulse1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUnitPPulse1.Name = "txtUnitPPulse1"
        Me.txtUnitPPulse1.Size = New System.Drawing.Size(216, 22)
        Me.txtUnitPPulse1.TabIndex = 4
        Me.txtUnitPPulse1.Text = "0"
        '
        'txtTotalValue1
        '
        Me.txtTotalValue1.Location = New System.Drawing.Point(148, 140)
        Me.txtTotalValue1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTotalValue1.Name = "txtTotalValue1"
        Me.txtTotalValue1.ReadOnly = True
        Me.txtTotalValue1.Size = New System.Drawing.Size(101, 22)
        Me.txtTotalValue1.TabIndex = 356
        Me.txtTotalValue1.TabStop = False
        Me.txtTotalValue1.Text = "0"
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(4, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 18)
        Me.Label13.TabIndex = 355
        Me.Label13.Text = "Units/Pulse"
        '
        'txtThresholdLimit1
        '
        Me.txtThresholdLimit1.Location = New System.Drawing.Point(148, 90)
        Me.txtThresholdLimit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtThresholdLimit1.Name = "txtThresholdLimit1"
        Me.txtThresholdLimit1.Size = New System.Drawing.Size(216, 22)
        Me.txtThresholdLimit1.TabIndex = 3
        Me.txtThresholdLimit1.Text = "0"
        '
        'Label72
        '
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(5, 93)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(127, 21)
        Me.Label72.TabIndex = 354
        Me.Label72.Text = "Threshold Limit"
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(5, 68)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(138, 20)
        Me.Label76.TabIndex = 352
        Me.Label76.Text = "Threshold Unit"
        '
        'cbxTotalOutput1
        '
        Me.cbxTotalOutput1.ItemHeight = 16
        Me.cbxTotalOutput1.Items.AddRange(New Object() {"None", "US Gallon", "UK Gallon", "Cubic cm", "Cubic meter", "Cubic inch", "Cubic feet", "Cubic yard", "Ounces", "Pounds", "Short Tons", "Long Tons", "Kilograms", "Metric Tons", "Grams"})
        Me.cbxTotalOutput1.Location = New System.Drawing.Point(254, 140)
        Me.cbxTotalOutput1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTotalOutput1.Name = "cbxTotalOutput1"
        Me.cbxTotalOutput1.Size = New System.Drawing.Size(110, 24)
        Me.cbxTotalOutput1.TabIndex = 5
        Me.cbxTotalOutput1.Text = "None"
        '
        'cbxTotal1
        '
        Me.cbxTotal1.IntegralHeight = False
        Me.cbxTotal1.ItemHeight = 16
    End Sub

End Class
