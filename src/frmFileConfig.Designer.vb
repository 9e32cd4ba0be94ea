<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileConfig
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.lvName = New System.Windows.Forms.ColumnHeader
        Me.lvTimeStamp = New System.Windows.Forms.ColumnHeader
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.btnUpload = New System.Windows.Forms.Button
        Me.btnViewFile = New System.Windows.Forms.Button
        Me.btnDownLoad = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.pbFileConfig = New System.Windows.Forms.ProgressBar
        Me.lblComplete = New System.Windows.Forms.Label
        Me.btnAbort = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOpenFileDownload = New System.Windows.Forms.Button
        Me.btnWrite2Flash = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnOpen)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Location = New System.Drawing.Point(284, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(522, 366)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Save Old Config Files"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(197, 320)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(82, 32)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(15, 320)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "S&ave to list"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 320)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 31)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvName, Me.lvTimeStamp})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(15, 31)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(499, 272)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'lvName
        '
        Me.lvName.Text = "File Name"
        Me.lvName.Width = 177
        '
        'lvTimeStamp
        '
        Me.lvTimeStamp.Text = "Date/Time"
        Me.lvTimeStamp.Width = 150
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Location = New System.Drawing.Point(16, 126)
        Me.txtFileName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(222, 26)
        Me.txtFileName.TabIndex = 1
        '
        'btnUpload
        '
        Me.btnUpload.Location = New System.Drawing.Point(16, 12)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(224, 31)
        Me.btnUpload.TabIndex = 0
        Me.btnUpload.Text = "&Upload CFG from Gauge"
        Me.btnUpload.UseVisualStyleBackColor = True
        '
        'btnViewFile
        '
        Me.btnViewFile.Enabled = False
        Me.btnViewFile.Location = New System.Drawing.Point(16, 188)
        Me.btnViewFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(128, 31)
        Me.btnViewFile.TabIndex = 2
        Me.btnViewFile.Text = "View CFG File"
        Me.btnViewFile.Visible = False
        '
        'btnDownLoad
        '
        Me.btnDownLoad.Enabled = False
        Me.btnDownLoad.Location = New System.Drawing.Point(16, 246)
        Me.btnDownLoad.Name = "btnDownLoad"
        Me.btnDownLoad.Size = New System.Drawing.Size(222, 31)
        Me.btnDownLoad.TabIndex = 3
        Me.btnDownLoad.Text = "&Download File to Gauge"
        Me.btnDownLoad.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(12, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 34)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "File Name"
        '
        'pbFileConfig
        '
        Me.pbFileConfig.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbFileConfig.Location = New System.Drawing.Point(0, 456)
        Me.pbFileConfig.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbFileConfig.Name = "pbFileConfig"
        Me.pbFileConfig.Size = New System.Drawing.Size(813, 32)
        Me.pbFileConfig.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbFileConfig.TabIndex = 58
        '
        'lblComplete
        '
        Me.lblComplete.ForeColor = System.Drawing.Color.Red
        Me.lblComplete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblComplete.Location = New System.Drawing.Point(16, 392)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Size = New System.Drawing.Size(686, 56)
        Me.lblComplete.TabIndex = 59
        '
        'btnAbort
        '
        Me.btnAbort.Enabled = False
        Me.btnAbort.Location = New System.Drawing.Point(712, 408)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(82, 31)
        Me.btnAbort.TabIndex = 0
        Me.btnAbort.Text = "&Abort"
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOpenFileDownload)
        Me.Panel1.Controls.Add(Me.btnUpload)
        Me.Panel1.Controls.Add(Me.txtFileName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnDownLoad)
        Me.Panel1.Controls.Add(Me.btnViewFile)
        Me.Panel1.Location = New System.Drawing.Point(18, 17)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(258, 303)
        Me.Panel1.TabIndex = 61
        '
        'btnOpenFileDownload
        '
        Me.btnOpenFileDownload.Location = New System.Drawing.Point(16, 49)
        Me.btnOpenFileDownload.Name = "btnOpenFileDownload"
        Me.btnOpenFileDownload.Size = New System.Drawing.Size(224, 34)
        Me.btnOpenFileDownload.TabIndex = 55
        Me.btnOpenFileDownload.Text = "&Browse file"
        Me.btnOpenFileDownload.UseVisualStyleBackColor = True
        '
        'btnWrite2Flash
        '
        Me.btnWrite2Flash.Enabled = False
        Me.btnWrite2Flash.Location = New System.Drawing.Point(34, 339)
        Me.btnWrite2Flash.Name = "btnWrite2Flash"
        Me.btnWrite2Flash.Size = New System.Drawing.Size(224, 31)
        Me.btnWrite2Flash.TabIndex = 62
        Me.btnWrite2Flash.Text = "&Write to Flash Again"
        Me.btnWrite2Flash.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(296, 320)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(72, 32)
        Me.btnOpen.TabIndex = 5
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'frmFileConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 488)
        Me.Controls.Add(Me.btnWrite2Flash)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAbort)
        Me.Controls.Add(Me.lblComplete)
        Me.Controls.Add(Me.pbFileConfig)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFileConfig"
        Me.Text = "File Configuration-Upload/Download"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents lvName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTimeStamp As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    Friend WithEvents btnViewFile As System.Windows.Forms.Button
    Friend WithEvents btnDownLoad As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbFileConfig As System.Windows.Forms.ProgressBar
    Friend WithEvents lblComplete As System.Windows.Forms.Label
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnWrite2Flash As Button
    Friend WithEvents btnOpenFileDownload As Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
End Class
