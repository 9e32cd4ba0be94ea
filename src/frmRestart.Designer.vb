<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestart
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnWarm = New System.Windows.Forms.Button()
        Me.txtWarm = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCold = New System.Windows.Forms.Button()
        Me.txtCold = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnWarm)
        Me.GroupBox1.Controls.Add(Me.txtWarm)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(22, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 63)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter Code to perform Warm Start"
        '
        'btnWarm
        '
        Me.btnWarm.Location = New System.Drawing.Point(140, 28)
        Me.btnWarm.Name = "btnWarm"
        Me.btnWarm.Size = New System.Drawing.Size(77, 27)
        Me.btnWarm.TabIndex = 1
        Me.btnWarm.Text = "&Warm Start"
        Me.btnWarm.UseVisualStyleBackColor = True
        '
        'txtWarm
        '
        Me.txtWarm.Location = New System.Drawing.Point(20, 28)
        Me.txtWarm.Name = "txtWarm"
        Me.txtWarm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtWarm.Size = New System.Drawing.Size(63, 20)
        Me.txtWarm.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCold)
        Me.GroupBox2.Controls.Add(Me.txtCold)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(22, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 63)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Enter Code to perform Cold Start"
        '
        'btnCold
        '
        Me.btnCold.Location = New System.Drawing.Point(140, 28)
        Me.btnCold.Name = "btnCold"
        Me.btnCold.Size = New System.Drawing.Size(77, 27)
        Me.btnCold.TabIndex = 1
        Me.btnCold.Text = "&Cold Start"
        Me.btnCold.UseVisualStyleBackColor = True
        '
        'txtCold
        '
        Me.txtCold.Location = New System.Drawing.Point(20, 28)
        Me.txtCold.Name = "txtCold"
        Me.txtCold.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCold.Size = New System.Drawing.Size(63, 20)
        Me.txtCold.TabIndex = 1
        '
        'frmRestart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 262)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRestart"
        Me.Text = "Warm/Cold Start"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWarm As System.Windows.Forms.Button
    Friend WithEvents txtWarm As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCold As System.Windows.Forms.Button
    Friend WithEvents txtCold As System.Windows.Forms.TextBox
End Class
