<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlash))
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.btnDownLoad = New System.Windows.Forms.Button()
        Me.txtStatus = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTimeOut = New System.Windows.Forms.TextBox()
        Me.txtRetry = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CommTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnStop = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkProtocol = New System.Windows.Forms.CheckBox()
        Me.btnStartFlash = New System.Windows.Forms.Button()
        Me.rbSelectS19 = New System.Windows.Forms.RadioButton()
        Me.rbSelectHex = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.cboPCPort = New System.Windows.Forms.ComboBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(288, 176)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(224, 31)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "&Select Hex File(S19)"
        Me.btnSelect.UseVisualStyleBackColor = True
        Me.btnSelect.Visible = False
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 34)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "File Name"
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Location = New System.Drawing.Point(138, 97)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(584, 26)
        Me.txtFileName.TabIndex = 51
        Me.txtFileName.Text = " "
        '
        'btnDownLoad
        '
        Me.btnDownLoad.Enabled = False
        Me.btnDownLoad.Location = New System.Drawing.Point(296, 152)
        Me.btnDownLoad.Name = "btnDownLoad"
        Me.btnDownLoad.Size = New System.Drawing.Size(222, 31)
        Me.btnDownLoad.TabIndex = 53
        Me.btnDownLoad.Text = "&Download File to Gauge"
        Me.btnDownLoad.UseVisualStyleBackColor = True
        Me.btnDownLoad.Visible = False
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(16, 277)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(706, 265)
        Me.txtStatus.TabIndex = 56
        Me.txtStatus.TabStop = False
        Me.txtStatus.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(345, 229)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Retry(times)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(532, 229)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Time Out(sec)"
        '
        'txtTimeOut
        '
        Me.txtTimeOut.Location = New System.Drawing.Point(664, 229)
        Me.txtTimeOut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.Size = New System.Drawing.Size(40, 26)
        Me.txtTimeOut.TabIndex = 59
        Me.txtTimeOut.Text = "8"
        '
        'txtRetry
        '
        Me.txtRetry.Location = New System.Drawing.Point(474, 225)
        Me.txtRetry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRetry.Name = "txtRetry"
        Me.txtRetry.Size = New System.Drawing.Size(46, 26)
        Me.txtRetry.TabIndex = 60
        Me.txtRetry.Text = "5"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 560)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(724, 40)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 61
        '
        'CommTimer
        '
        Me.CommTimer.Interval = 8000
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(198, 225)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(141, 41)
        Me.btnStop.TabIndex = 63
        Me.btnStop.Text = "Stop Flash"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.Flash2
        Me.PictureBox1.Location = New System.Drawing.Point(380, 44)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(111, 112)
        Me.PictureBox1.TabIndex = 62
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'chkProtocol
        '
        Me.chkProtocol.AutoSize = True
        Me.chkProtocol.Location = New System.Drawing.Point(536, 184)
        Me.chkProtocol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkProtocol.Name = "chkProtocol"
        Me.chkProtocol.Size = New System.Drawing.Size(137, 24)
        Me.chkProtocol.TabIndex = 64
        Me.chkProtocol.Text = "Show Protocol"
        Me.chkProtocol.UseVisualStyleBackColor = True
        '
        'btnStartFlash
        '
        Me.btnStartFlash.Enabled = False
        Me.btnStartFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartFlash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnStartFlash.Image = My.Resources.Resources.Flash1
        Me.btnStartFlash.Location = New System.Drawing.Point(16, 137)
        Me.btnStartFlash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartFlash.Name = "btnStartFlash"
        Me.btnStartFlash.Size = New System.Drawing.Size(172, 126)
        Me.btnStartFlash.TabIndex = 107
        Me.btnStartFlash.Text = "&Start Flash"
        Me.btnStartFlash.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnStartFlash.UseVisualStyleBackColor = True
        '
        'rbSelectS19
        '
        Me.rbSelectS19.AutoSize = True
        Me.rbSelectS19.Checked = True
        Me.rbSelectS19.Location = New System.Drawing.Point(8, 37)
        Me.rbSelectS19.Name = "rbSelectS19"
        Me.rbSelectS19.Size = New System.Drawing.Size(217, 24)
        Me.rbSelectS19.TabIndex = 108
        Me.rbSelectS19.TabStop = True
        Me.rbSelectS19.Text = "Main Board Firmware S19"
        Me.rbSelectS19.UseVisualStyleBackColor = True
        '
        'rbSelectHex
        '
        Me.rbSelectHex.AutoSize = True
        Me.rbSelectHex.Location = New System.Drawing.Point(303, 37)
        Me.rbSelectHex.Name = "rbSelectHex"
        Me.rbSelectHex.Size = New System.Drawing.Size(208, 24)
        Me.rbSelectHex.TabIndex = 109
        Me.rbSelectHex.Text = "IBP Board Firmware Hex"
        Me.rbSelectHex.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSelectS19)
        Me.GroupBox1.Controls.Add(Me.rbSelectHex)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 79)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Firmware to Flash"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(536, 144)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(38, 20)
        Me.lblPort.TabIndex = 112
        Me.lblPort.Text = "Port"
        '
        'cboPCPort
        '
        Me.cboPCPort.FormattingEnabled = True
        Me.cboPCPort.Location = New System.Drawing.Point(600, 144)
        Me.cboPCPort.Name = "cboPCPort"
        Me.cboPCPort.Size = New System.Drawing.Size(106, 28)
        Me.cboPCPort.TabIndex = 111
        Me.cboPCPort.Text = "Com1"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(584, 48)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(128, 41)
        Me.btnBrowse.TabIndex = 113
        Me.btnBrowse.Text = "&Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'frmFlash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 600)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.cboPCPort)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnStartFlash)
        Me.Controls.Add(Me.chkProtocol)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txtRetry)
        Me.Controls.Add(Me.txtTimeOut)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.btnDownLoad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.btnSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFlash"
        Me.Text = "Flash Application Firmware"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnDownLoad As System.Windows.Forms.Button
    Friend WithEvents txtStatus As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents txtRetry As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CommTimer As System.Windows.Forms.Timer
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents chkProtocol As System.Windows.Forms.CheckBox
    Friend WithEvents btnStartFlash As System.Windows.Forms.Button
    Friend WithEvents rbSelectS19 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelectHex As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents cboPCPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
End Class
