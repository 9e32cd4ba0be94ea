<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebug
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCollect = New System.Windows.Forms.Label()
        Me.gbSetup = New System.Windows.Forms.GroupBox()
        Me.chkCurrentInput1 = New System.Windows.Forms.CheckBox()
        Me.chkVdc1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbxSelect = New System.Windows.Forms.ComboBox()
        Me.chkMeasurement1 = New System.Windows.Forms.CheckBox()
        Me.chkMeasurement4 = New System.Windows.Forms.CheckBox()
        Me.chkMeasurement3 = New System.Windows.Forms.CheckBox()
        Me.chkMeasurement2 = New System.Windows.Forms.CheckBox()
        Me.chkRTD = New System.Windows.Forms.CheckBox()
        Me.chkCount = New System.Windows.Forms.CheckBox()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.rbHistogram = New System.Windows.Forms.RadioButton()
        Me.rbDetCount = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbxLogTimer = New System.Windows.Forms.ComboBox()
        Me.rbIP2010 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbxSelectIP2010 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gbSetup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(4, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(451, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Close this window will turn off history Log"
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Location = New System.Drawing.Point(8, 216)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(167, 36)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start Log Data"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(9, 98)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCode.Size = New System.Drawing.Size(167, 26)
        Me.txtCode.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 73)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Enter Permission Code"
        '
        'lblCollect
        '
        Me.lblCollect.AutoSize = True
        Me.lblCollect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollect.ForeColor = System.Drawing.Color.Red
        Me.lblCollect.Location = New System.Drawing.Point(13, 394)
        Me.lblCollect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCollect.Name = "lblCollect"
        Me.lblCollect.Size = New System.Drawing.Size(171, 29)
        Me.lblCollect.TabIndex = 4
        Me.lblCollect.Text = "History Log Off"
        '
        'gbSetup
        '
        Me.gbSetup.Controls.Add(Me.chkCurrentInput1)
        Me.gbSetup.Controls.Add(Me.chkVdc1)
        Me.gbSetup.Controls.Add(Me.Label3)
        Me.gbSetup.Controls.Add(Me.cbxSelect)
        Me.gbSetup.Controls.Add(Me.chkMeasurement1)
        Me.gbSetup.Enabled = False
        Me.gbSetup.Location = New System.Drawing.Point(248, 88)
        Me.gbSetup.Name = "gbSetup"
        Me.gbSetup.Size = New System.Drawing.Size(320, 193)
        Me.gbSetup.TabIndex = 5
        Me.gbSetup.TabStop = False
        Me.gbSetup.Text = "Log Det count, High Volt, RTD data"
        '
        'chkCurrentInput1
        '
        Me.chkCurrentInput1.AutoSize = True
        Me.chkCurrentInput1.Location = New System.Drawing.Point(16, 66)
        Me.chkCurrentInput1.Name = "chkCurrentInput1"
        Me.chkCurrentInput1.Size = New System.Drawing.Size(267, 24)
        Me.chkCurrentInput1.TabIndex = 6
        Me.chkCurrentInput1.Text = "Current Input #1 Present Current"
        Me.chkCurrentInput1.UseVisualStyleBackColor = True
        '
        'chkVdc1
        '
        Me.chkVdc1.AutoSize = True
        Me.chkVdc1.Location = New System.Drawing.Point(16, 108)
        Me.chkVdc1.Name = "chkVdc1"
        Me.chkVdc1.Size = New System.Drawing.Size(244, 24)
        Me.chkVdc1.TabIndex = 5
        Me.chkVdc1.Text = "Vdc Input #1 Present Voltage"
        Me.chkVdc1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Select Detector"
        '
        'cbxSelect
        '
        Me.cbxSelect.FormattingEnabled = True
        Me.cbxSelect.Items.AddRange(New Object() {"Detector #1", "Detector #2", "Detector #3", "Detector #4", "All Detectors"})
        Me.cbxSelect.Location = New System.Drawing.Point(167, 32)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(132, 28)
        Me.cbxSelect.TabIndex = 3
        Me.cbxSelect.Text = "Detector #1"
        '
        'chkMeasurement1
        '
        Me.chkMeasurement1.AutoSize = True
        Me.chkMeasurement1.Location = New System.Drawing.Point(16, 148)
        Me.chkMeasurement1.Name = "chkMeasurement1"
        Me.chkMeasurement1.Size = New System.Drawing.Size(186, 24)
        Me.chkMeasurement1.TabIndex = 2
        Me.chkMeasurement1.Text = "Measurement #1 - #4"
        Me.chkMeasurement1.UseVisualStyleBackColor = True
        '
        'chkMeasurement4
        '
        Me.chkMeasurement4.AutoSize = True
        Me.chkMeasurement4.Location = New System.Drawing.Point(648, 257)
        Me.chkMeasurement4.Name = "chkMeasurement4"
        Me.chkMeasurement4.Size = New System.Drawing.Size(155, 24)
        Me.chkMeasurement4.TabIndex = 5
        Me.chkMeasurement4.Text = "Measurement #4"
        Me.chkMeasurement4.UseVisualStyleBackColor = True
        Me.chkMeasurement4.Visible = False
        '
        'chkMeasurement3
        '
        Me.chkMeasurement3.AutoSize = True
        Me.chkMeasurement3.Location = New System.Drawing.Point(648, 221)
        Me.chkMeasurement3.Name = "chkMeasurement3"
        Me.chkMeasurement3.Size = New System.Drawing.Size(155, 24)
        Me.chkMeasurement3.TabIndex = 4
        Me.chkMeasurement3.Text = "Measurement #3"
        Me.chkMeasurement3.UseVisualStyleBackColor = True
        Me.chkMeasurement3.Visible = False
        '
        'chkMeasurement2
        '
        Me.chkMeasurement2.AutoSize = True
        Me.chkMeasurement2.Location = New System.Drawing.Point(648, 182)
        Me.chkMeasurement2.Name = "chkMeasurement2"
        Me.chkMeasurement2.Size = New System.Drawing.Size(155, 24)
        Me.chkMeasurement2.TabIndex = 3
        Me.chkMeasurement2.Text = "Measurement #2"
        Me.chkMeasurement2.UseVisualStyleBackColor = True
        Me.chkMeasurement2.Visible = False
        '
        'chkRTD
        '
        Me.chkRTD.AutoSize = True
        Me.chkRTD.Location = New System.Drawing.Point(640, 96)
        Me.chkRTD.Name = "chkRTD"
        Me.chkRTD.Size = New System.Drawing.Size(163, 24)
        Me.chkRTD.TabIndex = 1
        Me.chkRTD.Text = "RTD Temperature"
        Me.chkRTD.UseVisualStyleBackColor = True
        Me.chkRTD.Visible = False
        '
        'chkCount
        '
        Me.chkCount.AutoSize = True
        Me.chkCount.Checked = True
        Me.chkCount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCount.Location = New System.Drawing.Point(669, 152)
        Me.chkCount.Name = "chkCount"
        Me.chkCount.Size = New System.Drawing.Size(78, 24)
        Me.chkCount.TabIndex = 0
        Me.chkCount.Text = "Count"
        Me.chkCount.UseVisualStyleBackColor = True
        Me.chkCount.Visible = False
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(8, 268)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(167, 36)
        Me.btnStop.TabIndex = 6
        Me.btnStop.Text = "Stop Log Data"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'rbHistogram
        '
        Me.rbHistogram.AutoSize = True
        Me.rbHistogram.Location = New System.Drawing.Point(240, 446)
        Me.rbHistogram.Name = "rbHistogram"
        Me.rbHistogram.Size = New System.Drawing.Size(107, 24)
        Me.rbHistogram.TabIndex = 7
        Me.rbHistogram.Text = "Histogram"
        Me.rbHistogram.UseVisualStyleBackColor = True
        '
        'rbDetCount
        '
        Me.rbDetCount.AutoSize = True
        Me.rbDetCount.Checked = True
        Me.rbDetCount.Location = New System.Drawing.Point(240, 56)
        Me.rbDetCount.Name = "rbDetCount"
        Me.rbDetCount.Size = New System.Drawing.Size(143, 24)
        Me.rbDetCount.TabIndex = 8
        Me.rbDetCount.TabStop = True
        Me.rbDetCount.Text = "Detector Count"
        Me.rbDetCount.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Log Time Period"
        '
        'cbxLogTimer
        '
        Me.cbxLogTimer.FormattingEnabled = True
        Me.cbxLogTimer.Items.AddRange(New Object() {"1 Second", "2 Second", "3 Second", "4 Second", "5 Second", "10 Second", "20 Second", "30 Second", "1 Minute", "2 Minute", "3 Minute", "4 Minute", "5 Minute", "10 Minute", "20 Minute", "30 Minute", "1 Hour"})
        Me.cbxLogTimer.Location = New System.Drawing.Point(8, 168)
        Me.cbxLogTimer.Name = "cbxLogTimer"
        Me.cbxLogTimer.Size = New System.Drawing.Size(167, 28)
        Me.cbxLogTimer.TabIndex = 9
        Me.cbxLogTimer.Text = "1 Second"
        '
        'rbIP2010
        '
        Me.rbIP2010.AutoSize = True
        Me.rbIP2010.Location = New System.Drawing.Point(240, 287)
        Me.rbIP2010.Name = "rbIP2010"
        Me.rbIP2010.Size = New System.Drawing.Size(193, 24)
        Me.rbIP2010.TabIndex = 11
        Me.rbIP2010.Text = "InterfacePRO(IP2010)"
        Me.rbIP2010.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(264, 314)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Select Detector"
        '
        'cbxSelectIP2010
        '
        Me.cbxSelectIP2010.FormattingEnabled = True
        Me.cbxSelectIP2010.Items.AddRange(New Object() {"Detector #1", "Detector #2", "Detector #3", "Detector #4"})
        Me.cbxSelectIP2010.Location = New System.Drawing.Point(415, 311)
        Me.cbxSelectIP2010.Name = "cbxSelectIP2010"
        Me.cbxSelectIP2010.Size = New System.Drawing.Size(132, 28)
        Me.cbxSelectIP2010.TabIndex = 12
        Me.cbxSelectIP2010.Text = "Detector #1"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(264, 342)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(353, 101)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Log Data count, High Volt 1, High Volt 2, RTD data, Accum. Window Count 1, Accum." & _
            " Tail Count 1, Accum. Window Count 1, Accum. Tail Count 1"
        '
        'frmDebug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 478)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbxSelectIP2010)
        Me.Controls.Add(Me.rbIP2010)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbxLogTimer)
        Me.Controls.Add(Me.rbDetCount)
        Me.Controls.Add(Me.rbHistogram)
        Me.Controls.Add(Me.chkMeasurement4)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.chkMeasurement3)
        Me.Controls.Add(Me.chkRTD)
        Me.Controls.Add(Me.gbSetup)
        Me.Controls.Add(Me.chkCount)
        Me.Controls.Add(Me.chkMeasurement2)
        Me.Controls.Add(Me.lblCollect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDebug"
        Me.Text = "Debug"
        Me.gbSetup.ResumeLayout(False)
        Me.gbSetup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCollect As System.Windows.Forms.Label
    Friend WithEvents gbSetup As System.Windows.Forms.GroupBox
    Friend WithEvents chkMeasurement4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMeasurement3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMeasurement2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMeasurement1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTD As System.Windows.Forms.CheckBox
    Friend WithEvents chkCount As System.Windows.Forms.CheckBox
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkVdc1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCurrentInput1 As System.Windows.Forms.CheckBox
    Friend WithEvents rbHistogram As System.Windows.Forms.RadioButton
    Friend WithEvents rbDetCount As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxLogTimer As System.Windows.Forms.ComboBox
    Friend WithEvents rbIP2010 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbxSelectIP2010 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
