Partial Class frmPCSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPCSetup))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MySerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.lblUnitID = New System.Windows.Forms.Label()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.lblBaudrate = New System.Windows.Forms.Label()
        Me.lblParity = New System.Windows.Forms.Label()
        Me.lblStopBits = New System.Windows.Forms.Label()
        Me.lblDataBits = New System.Windows.Forms.Label()
        Me.txtPCId = New System.Windows.Forms.TextBox()
        Me.cboPCPort = New System.Windows.Forms.ComboBox()
        Me.cboPCBaudrate = New System.Windows.Forms.ComboBox()
        Me.cboPCParity = New System.Windows.Forms.ComboBox()
        Me.cboPCDataBits = New System.Windows.Forms.ComboBox()
        Me.cboPCStopBits = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtTimeout = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboDataType = New System.Windows.Forms.ComboBox()
        Me.btnWrite = New System.Windows.Forms.Button()
        Me.txtD6 = New System.Windows.Forms.TextBox()
        Me.txtD5 = New System.Windows.Forms.TextBox()
        Me.txtD4 = New System.Windows.Forms.TextBox()
        Me.txtD3 = New System.Windows.Forms.TextBox()
        Me.txtD2 = New System.Windows.Forms.TextBox()
        Me.txtD1 = New System.Windows.Forms.TextBox()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.txtCount = New System.Windows.Forms.TextBox()
        Me.txtStartAddress = New System.Windows.Forms.TextBox()
        Me.ckPort = New System.Windows.Forms.CheckBox()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.clstPorts = New System.Windows.Forms.CheckedListBox()
        Me.btnCheckForPorts = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.lvName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPort = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvBaudrate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvParity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvDatabits = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvStopbits = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvIPAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvIPPort = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.rtbDisplay = New System.Windows.Forms.RichTextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.mtxtIPAddress1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtIPPort = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.panIP = New System.Windows.Forms.Panel()
        Me.mtxtIPAddress = New System.Windows.Forms.TextBox()
        Me.cbxDensityUnit4 = New System.Windows.Forms.ComboBox()
        Me.cbxDensityUnit3 = New System.Windows.Forms.ComboBox()
        Me.cbxDensityUnit2 = New System.Windows.Forms.ComboBox()
        Me.cbxMeasurement4 = New System.Windows.Forms.ComboBox()
        Me.cbxMeasurement3 = New System.Windows.Forms.ComboBox()
        Me.cbxMeasurement2 = New System.Windows.Forms.ComboBox()
        Me.cbxVelocityUnit = New System.Windows.Forms.ComboBox()
        Me.cbxDensityUnitOther = New System.Windows.Forms.ComboBox()
        Me.cbxPressUnit = New System.Windows.Forms.ComboBox()
        Me.cbxTempUnit = New System.Windows.Forms.ComboBox()
        Me.cbxMassTimeUnit = New System.Windows.Forms.ComboBox()
        Me.cbxFlowTimeUnit = New System.Windows.Forms.ComboBox()
        Me.cbxMassVolumeUnit = New System.Windows.Forms.ComboBox()
        Me.cbxFlowVolumeUnit = New System.Windows.Forms.ComboBox()
        Me.cbxFlowInput = New System.Windows.Forms.ComboBox()
        Me.cbxPressureInput = New System.Windows.Forms.ComboBox()
        Me.cbxDensityInput = New System.Windows.Forms.ComboBox()
        Me.cbxTempInput = New System.Windows.Forms.ComboBox()
        Me.cbxDensityUnit = New System.Windows.Forms.ComboBox()
        Me.cbxPrimary = New System.Windows.Forms.ComboBox()
        Me.cbxMaterialType = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panIP.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(723, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'lblUnitID
        '
        Me.lblUnitID.AutoSize = True
        Me.lblUnitID.Location = New System.Drawing.Point(7, 58)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(50, 17)
        Me.lblUnitID.TabIndex = 2
        Me.lblUnitID.Text = "Unit ID"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(7, 90)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(34, 17)
        Me.lblPort.TabIndex = 3
        Me.lblPort.Text = "Port"
        '
        'lblBaudrate
        '
        Me.lblBaudrate.AutoSize = True
        Me.lblBaudrate.Location = New System.Drawing.Point(7, 122)
        Me.lblBaudrate.Name = "lblBaudrate"
        Me.lblBaudrate.Size = New System.Drawing.Size(66, 17)
        Me.lblBaudrate.TabIndex = 4
        Me.lblBaudrate.Text = "Baudrate"
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Location = New System.Drawing.Point(7, 154)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(44, 17)
        Me.lblParity.TabIndex = 5
        Me.lblParity.Text = "Parity"
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Location = New System.Drawing.Point(7, 218)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.Size = New System.Drawing.Size(64, 17)
        Me.lblStopBits.TabIndex = 7
        Me.lblStopBits.Text = "Stop Bits"
        '
        'lblDataBits
        '
        Me.lblDataBits.AutoSize = True
        Me.lblDataBits.Location = New System.Drawing.Point(7, 186)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.Size = New System.Drawing.Size(65, 17)
        Me.lblDataBits.TabIndex = 6
        Me.lblDataBits.Text = "Data Bits"
        '
        'txtPCId
        '
        Me.txtPCId.Location = New System.Drawing.Point(127, 56)
        Me.txtPCId.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPCId.Name = "txtPCId"
        Me.txtPCId.Size = New System.Drawing.Size(93, 22)
        Me.txtPCId.TabIndex = 1
        Me.txtPCId.Text = "1"
        '
        'cboPCPort
        '
        Me.cboPCPort.FormattingEnabled = True
        Me.cboPCPort.Location = New System.Drawing.Point(127, 86)
        Me.cboPCPort.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPCPort.Name = "cboPCPort"
        Me.cboPCPort.Size = New System.Drawing.Size(93, 24)
        Me.cboPCPort.TabIndex = 2
        Me.cboPCPort.Text = "Com1"
        '
        'cboPCBaudrate
        '
        Me.cboPCBaudrate.FormattingEnabled = True
        Me.cboPCBaudrate.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.cboPCBaudrate.Location = New System.Drawing.Point(127, 118)
        Me.cboPCBaudrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPCBaudrate.Name = "cboPCBaudrate"
        Me.cboPCBaudrate.Size = New System.Drawing.Size(93, 24)
        Me.cboPCBaudrate.TabIndex = 3
        Me.cboPCBaudrate.Text = "9600"
        '
        'cboPCParity
        '
        Me.cboPCParity.FormattingEnabled = True
        Me.cboPCParity.Location = New System.Drawing.Point(127, 150)
        Me.cboPCParity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPCParity.Name = "cboPCParity"
        Me.cboPCParity.Size = New System.Drawing.Size(93, 24)
        Me.cboPCParity.TabIndex = 4
        Me.cboPCParity.Text = "None"
        '
        'cboPCDataBits
        '
        Me.cboPCDataBits.FormattingEnabled = True
        Me.cboPCDataBits.Items.AddRange(New Object() {"7", "8"})
        Me.cboPCDataBits.Location = New System.Drawing.Point(127, 182)
        Me.cboPCDataBits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPCDataBits.Name = "cboPCDataBits"
        Me.cboPCDataBits.Size = New System.Drawing.Size(93, 24)
        Me.cboPCDataBits.TabIndex = 5
        Me.cboPCDataBits.Text = "8"
        '
        'cboPCStopBits
        '
        Me.cboPCStopBits.FormattingEnabled = True
        Me.cboPCStopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cboPCStopBits.Location = New System.Drawing.Point(127, 214)
        Me.cboPCStopBits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPCStopBits.Name = "cboPCStopBits"
        Me.cboPCStopBits.Size = New System.Drawing.Size(93, 24)
        Me.cboPCStopBits.TabIndex = 6
        Me.cboPCStopBits.Text = "1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(725, 50)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 34)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "&Send"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTimeout)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cboDataType)
        Me.GroupBox1.Controls.Add(Me.btnWrite)
        Me.GroupBox1.Controls.Add(Me.txtD6)
        Me.GroupBox1.Controls.Add(Me.txtD5)
        Me.GroupBox1.Controls.Add(Me.txtD4)
        Me.GroupBox1.Controls.Add(Me.txtD3)
        Me.GroupBox1.Controls.Add(Me.txtD2)
        Me.GroupBox1.Controls.Add(Me.txtD1)
        Me.GroupBox1.Controls.Add(Me.btnTest)
        Me.GroupBox1.Controls.Add(Me.txtCount)
        Me.GroupBox1.Controls.Add(Me.txtStartAddress)
        Me.GroupBox1.Controls.Add(Me.ckPort)
        Me.GroupBox1.Controls.Add(Me.btnDisconnect)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.lblUnitID)
        Me.GroupBox1.Controls.Add(Me.cboPCStopBits)
        Me.GroupBox1.Controls.Add(Me.cboPCDataBits)
        Me.GroupBox1.Controls.Add(Me.lblPort)
        Me.GroupBox1.Controls.Add(Me.cboPCParity)
        Me.GroupBox1.Controls.Add(Me.lblBaudrate)
        Me.GroupBox1.Controls.Add(Me.cboPCBaudrate)
        Me.GroupBox1.Controls.Add(Me.lblParity)
        Me.GroupBox1.Controls.Add(Me.cboPCPort)
        Me.GroupBox1.Controls.Add(Me.lblDataBits)
        Me.GroupBox1.Controls.Add(Me.txtPCId)
        Me.GroupBox1.Controls.Add(Me.lblStopBits)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 82)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(225, 322)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setup Parameters"
        '
        'txtTimeout
        '
        Me.txtTimeout.Location = New System.Drawing.Point(127, 246)
        Me.txtTimeout.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.Size = New System.Drawing.Size(93, 22)
        Me.txtTimeout.TabIndex = 7
        Me.txtTimeout.Text = "8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 250)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 17)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Time Out (sec)"
        '
        'cboDataType
        '
        Me.cboDataType.FormattingEnabled = True
        Me.cboDataType.Items.AddRange(New Object() {"Float", "Integer", "Byte"})
        Me.cboDataType.Location = New System.Drawing.Point(9, 382)
        Me.cboDataType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboDataType.Name = "cboDataType"
        Me.cboDataType.Size = New System.Drawing.Size(63, 24)
        Me.cboDataType.TabIndex = 33
        Me.cboDataType.Text = "Float"
        Me.cboDataType.Visible = False
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(163, 379)
        Me.btnWrite.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(64, 26)
        Me.btnWrite.TabIndex = 30
        Me.btnWrite.Text = "&Write"
        Me.btnWrite.UseVisualStyleBackColor = True
        Me.btnWrite.Visible = False
        '
        'txtD6
        '
        Me.txtD6.Location = New System.Drawing.Point(151, 357)
        Me.txtD6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD6.Name = "txtD6"
        Me.txtD6.Size = New System.Drawing.Size(65, 22)
        Me.txtD6.TabIndex = 29
        Me.txtD6.Text = "7001"
        Me.txtD6.Visible = False
        '
        'txtD5
        '
        Me.txtD5.Location = New System.Drawing.Point(80, 354)
        Me.txtD5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD5.Name = "txtD5"
        Me.txtD5.Size = New System.Drawing.Size(65, 22)
        Me.txtD5.TabIndex = 28
        Me.txtD5.Text = "600"
        Me.txtD5.Visible = False
        '
        'txtD4
        '
        Me.txtD4.Location = New System.Drawing.Point(11, 354)
        Me.txtD4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD4.Name = "txtD4"
        Me.txtD4.Size = New System.Drawing.Size(64, 22)
        Me.txtD4.TabIndex = 27
        Me.txtD4.Text = "14.747"
        Me.txtD4.Visible = False
        '
        'txtD3
        '
        Me.txtD3.Location = New System.Drawing.Point(147, 377)
        Me.txtD3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD3.Name = "txtD3"
        Me.txtD3.Size = New System.Drawing.Size(65, 22)
        Me.txtD3.TabIndex = 26
        Me.txtD3.Text = "98"
        Me.txtD3.Visible = False
        '
        'txtD2
        '
        Me.txtD2.Location = New System.Drawing.Point(76, 375)
        Me.txtD2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD2.Name = "txtD2"
        Me.txtD2.Size = New System.Drawing.Size(65, 22)
        Me.txtD2.TabIndex = 25
        Me.txtD2.Text = "900"
        Me.txtD2.Visible = False
        '
        'txtD1
        '
        Me.txtD1.Location = New System.Drawing.Point(7, 375)
        Me.txtD1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtD1.Name = "txtD1"
        Me.txtD1.Size = New System.Drawing.Size(64, 22)
        Me.txtD1.TabIndex = 24
        Me.txtD1.Text = "0.819"
        Me.txtD1.Visible = False
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(93, 377)
        Me.btnTest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(64, 32)
        Me.btnTest.TabIndex = 21
        Me.btnTest.Text = "&Read"
        Me.btnTest.UseVisualStyleBackColor = True
        Me.btnTest.Visible = False
        '
        'txtCount
        '
        Me.txtCount.Location = New System.Drawing.Point(76, 347)
        Me.txtCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(41, 22)
        Me.txtCount.TabIndex = 23
        Me.txtCount.Text = "3"
        Me.txtCount.Visible = False
        '
        'txtStartAddress
        '
        Me.txtStartAddress.Location = New System.Drawing.Point(5, 347)
        Me.txtStartAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStartAddress.Name = "txtStartAddress"
        Me.txtStartAddress.Size = New System.Drawing.Size(65, 22)
        Me.txtStartAddress.TabIndex = 21
        Me.txtStartAddress.Text = "7001"
        Me.txtStartAddress.Visible = False
        '
        'ckPort
        '
        Me.ckPort.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckPort.AutoSize = True
        Me.ckPort.ForeColor = System.Drawing.Color.Green
        Me.ckPort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ckPort.Location = New System.Drawing.Point(11, 285)
        Me.ckPort.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ckPort.Name = "ckPort"
        Me.ckPort.Size = New System.Drawing.Size(70, 27)
        Me.ckPort.TabIndex = 8
        Me.ckPort.Text = "Co&nnect"
        Me.ckPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckPort.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Location = New System.Drawing.Point(122, 285)
        Me.btnDisconnect.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(98, 27)
        Me.btnDisconnect.TabIndex = 9
        Me.btnDisconnect.Text = "D&isconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(127, 26)
        Me.txtName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(93, 22)
        Me.txtName.TabIndex = 0
        '
        'txtSend
        '
        Me.txtSend.Location = New System.Drawing.Point(716, 134)
        Me.txtSend.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(199, 22)
        Me.txtSend.TabIndex = 21
        Me.txtSend.Text = "01031b590003d33c"
        Me.txtSend.Visible = False
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(800, 96)
        Me.cmdSend.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(75, 28)
        Me.cmdSend.TabIndex = 22
        Me.cmdSend.Text = "Send"
        Me.cmdSend.UseVisualStyleBackColor = True
        Me.cmdSend.Visible = False
        '
        'clstPorts
        '
        Me.clstPorts.AccessibleDescription = "Checked ListBox to display the 4 main COM ports."
        Me.clstPorts.AccessibleName = "ComPorts CheckedListBox"
        Me.clstPorts.Enabled = False
        Me.clstPorts.Items.AddRange(New Object() {"Com1", "Com2", "Com3", "Com4", "Com5", "Com6", "Com7", "Com8"})
        Me.clstPorts.Location = New System.Drawing.Point(725, 297)
        Me.clstPorts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.clstPorts.Name = "clstPorts"
        Me.clstPorts.Size = New System.Drawing.Size(200, 38)
        Me.clstPorts.TabIndex = 20
        Me.clstPorts.TabStop = False
        Me.clstPorts.Visible = False
        '
        'btnCheckForPorts
        '
        Me.btnCheckForPorts.AccessibleDescription = "Button to check available ports."
        Me.btnCheckForPorts.AccessibleName = "Check Ports Button"
        Me.btnCheckForPorts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCheckForPorts.Location = New System.Drawing.Point(715, 260)
        Me.btnCheckForPorts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCheckForPorts.Name = "btnCheckForPorts"
        Me.btnCheckForPorts.Size = New System.Drawing.Size(200, 27)
        Me.btnCheckForPorts.TabIndex = 19
        Me.btnCheckForPorts.Text = "Check for &Ports"
        Me.btnCheckForPorts.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnOpen)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Location = New System.Drawing.Point(234, 82)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(473, 270)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Saved Setup Parameters"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(218, 231)
        Me.btnOpen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(94, 31)
        Me.btnOpen.TabIndex = 2
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(116, 231)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(94, 31)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(13, 231)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 31)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "S&ave to List"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 232)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 31)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvName, Me.lvID, Me.lvPort, Me.lvBaudrate, Me.lvParity, Me.lvDatabits, Me.lvStopbits, Me.lvIPAddress, Me.lvIPPort})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(5, 25)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(461, 201)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'lvName
        '
        Me.lvName.Text = "Name"
        Me.lvName.Width = 68
        '
        'lvID
        '
        Me.lvID.Text = "Unit ID"
        Me.lvID.Width = 54
        '
        'lvPort
        '
        Me.lvPort.Text = "Port"
        Me.lvPort.Width = 47
        '
        'lvBaudrate
        '
        Me.lvBaudrate.Text = "Baudrate"
        Me.lvBaudrate.Width = 68
        '
        'lvParity
        '
        Me.lvParity.Text = "Parity"
        Me.lvParity.Width = 47
        '
        'lvDatabits
        '
        Me.lvDatabits.Text = "Databits"
        Me.lvDatabits.Width = 71
        '
        'lvStopbits
        '
        Me.lvStopbits.Text = "Stopbits"
        Me.lvStopbits.Width = 70
        '
        'lvIPAddress
        '
        Me.lvIPAddress.Text = "IP Address"
        '
        'lvIPPort
        '
        Me.lvIPPort.Text = "IP Port"
        '
        'txtStatus
        '
        Me.txtStatus.AccessibleDescription = "TextBox to display information and status."
        Me.txtStatus.AccessibleName = "Status TextBox"
        Me.txtStatus.Location = New System.Drawing.Point(697, 365)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(438, 41)
        Me.txtStatus.TabIndex = 18
        Me.txtStatus.Visible = False
        '
        'rtbDisplay
        '
        Me.rtbDisplay.Location = New System.Drawing.Point(715, 163)
        Me.rtbDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbDisplay.Name = "rtbDisplay"
        Me.rtbDisplay.Size = New System.Drawing.Size(214, 79)
        Me.rtbDisplay.TabIndex = 19
        Me.rtbDisplay.Text = ""
        Me.rtbDisplay.Visible = False
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(113, 407)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(107, 25)
        Me.btnClear.TabIndex = 22
        Me.btnClear.Text = "Clear &MSG"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 17)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "IP Address"
        '
        'mtxtIPAddress1
        '
        Me.mtxtIPAddress1.Location = New System.Drawing.Point(327, 32)
        Me.mtxtIPAddress1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mtxtIPAddress1.Mask = "###.###.###.###"
        Me.mtxtIPAddress1.Name = "mtxtIPAddress1"
        Me.mtxtIPAddress1.Size = New System.Drawing.Size(125, 22)
        Me.mtxtIPAddress1.TabIndex = 23
        Me.mtxtIPAddress1.Text = "192168000001"
        Me.mtxtIPAddress1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtIPAddress1.Visible = False
        '
        'txtIPPort
        '
        Me.txtIPPort.Location = New System.Drawing.Point(192, 32)
        Me.txtIPPort.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIPPort.Name = "txtIPPort"
        Me.txtIPPort.Size = New System.Drawing.Size(125, 22)
        Me.txtIPPort.TabIndex = 1
        Me.txtIPPort.Text = "5002"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 17)
        Me.Label26.TabIndex = 276
        Me.Label26.Text = "IP Port Number"
        '
        'panIP
        '
        Me.panIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panIP.Controls.Add(Me.mtxtIPAddress)
        Me.panIP.Controls.Add(Me.Label21)
        Me.panIP.Controls.Add(Me.txtIPPort)
        Me.panIP.Controls.Add(Me.mtxtIPAddress1)
        Me.panIP.Controls.Add(Me.Label26)
        Me.panIP.Enabled = False
        Me.panIP.Location = New System.Drawing.Point(234, 359)
        Me.panIP.Margin = New System.Windows.Forms.Padding(4)
        Me.panIP.Name = "panIP"
        Me.panIP.Size = New System.Drawing.Size(471, 68)
        Me.panIP.TabIndex = 4
        '
        'mtxtIPAddress
        '
        Me.mtxtIPAddress.Location = New System.Drawing.Point(192, 6)
        Me.mtxtIPAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mtxtIPAddress.Name = "mtxtIPAddress"
        Me.mtxtIPAddress.Size = New System.Drawing.Size(125, 22)
        Me.mtxtIPAddress.TabIndex = 0
        Me.mtxtIPAddress.Text = "192.168.000.001"
        '
        'cbxDensityUnit4
        '
        Me.cbxDensityUnit4.ItemHeight = 16
        Me.cbxDensityUnit4.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit4.Location = New System.Drawing.Point(1146, 82)
        Me.cbxDensityUnit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit4.Name = "cbxDensityUnit4"
        Me.cbxDensityUnit4.Size = New System.Drawing.Size(172, 24)
        Me.cbxDensityUnit4.TabIndex = 404
        Me.cbxDensityUnit4.Text = "g/cc"
        Me.cbxDensityUnit4.Visible = False
        '
        'cbxDensityUnit3
        '
        Me.cbxDensityUnit3.ItemHeight = 16
        Me.cbxDensityUnit3.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit3.Location = New System.Drawing.Point(1146, 60)
        Me.cbxDensityUnit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit3.Name = "cbxDensityUnit3"
        Me.cbxDensityUnit3.Size = New System.Drawing.Size(172, 24)
        Me.cbxDensityUnit3.TabIndex = 403
        Me.cbxDensityUnit3.Text = "g/cc"
        Me.cbxDensityUnit3.Visible = False
        '
        'cbxDensityUnit2
        '
        Me.cbxDensityUnit2.ItemHeight = 16
        Me.cbxDensityUnit2.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit2.Location = New System.Drawing.Point(1147, 34)
        Me.cbxDensityUnit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit2.Name = "cbxDensityUnit2"
        Me.cbxDensityUnit2.Size = New System.Drawing.Size(172, 24)
        Me.cbxDensityUnit2.TabIndex = 402
        Me.cbxDensityUnit2.Text = "g/cc"
        Me.cbxDensityUnit2.Visible = False
        '
        'cbxMeasurement4
        '
        Me.cbxMeasurement4.ItemHeight = 16
        Me.cbxMeasurement4.Location = New System.Drawing.Point(901, 74)
        Me.cbxMeasurement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement4.Name = "cbxMeasurement4"
        Me.cbxMeasurement4.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement4.TabIndex = 401
        Me.cbxMeasurement4.Text = "Density"
        Me.cbxMeasurement4.Visible = False
        '
        'cbxMeasurement3
        '
        Me.cbxMeasurement3.ItemHeight = 16
        Me.cbxMeasurement3.Location = New System.Drawing.Point(901, 47)
        Me.cbxMeasurement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement3.Name = "cbxMeasurement3"
        Me.cbxMeasurement3.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement3.TabIndex = 400
        Me.cbxMeasurement3.Text = "Density"
        Me.cbxMeasurement3.Visible = False
        '
        'cbxMeasurement2
        '
        Me.cbxMeasurement2.ItemHeight = 16
        Me.cbxMeasurement2.Location = New System.Drawing.Point(901, 20)
        Me.cbxMeasurement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMeasurement2.Name = "cbxMeasurement2"
        Me.cbxMeasurement2.Size = New System.Drawing.Size(227, 24)
        Me.cbxMeasurement2.TabIndex = 399
        Me.cbxMeasurement2.Text = "Density"
        Me.cbxMeasurement2.Visible = False
        '
        'cbxVelocityUnit
        '
        Me.cbxVelocityUnit.ItemHeight = 16
        Me.cbxVelocityUnit.Items.AddRange(New Object() {"ft/sec", "m/sec"})
        Me.cbxVelocityUnit.Location = New System.Drawing.Point(1162, 208)
        Me.cbxVelocityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxVelocityUnit.Name = "cbxVelocityUnit"
        Me.cbxVelocityUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxVelocityUnit.TabIndex = 398
        Me.cbxVelocityUnit.Text = "ft/sec"
        Me.cbxVelocityUnit.Visible = False
        '
        'cbxDensityUnitOther
        '
        Me.cbxDensityUnitOther.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnitOther.ItemHeight = 16
        Me.cbxDensityUnitOther.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnitOther.Location = New System.Drawing.Point(1161, 126)
        Me.cbxDensityUnitOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnitOther.Name = "cbxDensityUnitOther"
        Me.cbxDensityUnitOther.Size = New System.Drawing.Size(129, 24)
        Me.cbxDensityUnitOther.TabIndex = 388
        Me.cbxDensityUnitOther.Text = "g/cc"
        Me.cbxDensityUnitOther.Visible = False
        '
        'cbxPressUnit
        '
        Me.cbxPressUnit.ItemHeight = 16
        Me.cbxPressUnit.Items.AddRange(New Object() {"PSI_G   ", "KPA_G", "BAR_G", "PASCAL_G"})
        Me.cbxPressUnit.Location = New System.Drawing.Point(1162, 180)
        Me.cbxPressUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressUnit.Name = "cbxPressUnit"
        Me.cbxPressUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxPressUnit.TabIndex = 392
        Me.cbxPressUnit.Text = "PSI_G   "
        Me.cbxPressUnit.Visible = False
        '
        'cbxTempUnit
        '
        Me.cbxTempUnit.ItemHeight = 16
        Me.cbxTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbxTempUnit.Location = New System.Drawing.Point(1162, 153)
        Me.cbxTempUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempUnit.Name = "cbxTempUnit"
        Me.cbxTempUnit.Size = New System.Drawing.Size(129, 24)
        Me.cbxTempUnit.TabIndex = 390
        Me.cbxTempUnit.Text = "°F"
        Me.cbxTempUnit.Visible = False
        '
        'cbxMassTimeUnit
        '
        Me.cbxMassTimeUnit.ItemHeight = 16
        Me.cbxMassTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxMassTimeUnit.Location = New System.Drawing.Point(926, 328)
        Me.cbxMassTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassTimeUnit.Name = "cbxMassTimeUnit"
        Me.cbxMassTimeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxMassTimeUnit.TabIndex = 397
        Me.cbxMassTimeUnit.Text = "Minutes"
        Me.cbxMassTimeUnit.Visible = False
        '
        'cbxFlowTimeUnit
        '
        Me.cbxFlowTimeUnit.ItemHeight = 16
        Me.cbxFlowTimeUnit.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.cbxFlowTimeUnit.Location = New System.Drawing.Point(926, 268)
        Me.cbxFlowTimeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowTimeUnit.Name = "cbxFlowTimeUnit"
        Me.cbxFlowTimeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowTimeUnit.TabIndex = 395
        Me.cbxFlowTimeUnit.Text = "Minutes"
        Me.cbxFlowTimeUnit.Visible = False
        '
        'cbxMassVolumeUnit
        '
        Me.cbxMassVolumeUnit.ItemHeight = 16
        Me.cbxMassVolumeUnit.Items.AddRange(New Object() {"Pounds", "Short Tons", "Long Tons", "Metric Tons", "Grams", "Kilograms", "Ounce"})
        Me.cbxMassVolumeUnit.Location = New System.Drawing.Point(926, 296)
        Me.cbxMassVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMassVolumeUnit.Name = "cbxMassVolumeUnit"
        Me.cbxMassVolumeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxMassVolumeUnit.TabIndex = 396
        Me.cbxMassVolumeUnit.Text = "Short Tons"
        Me.cbxMassVolumeUnit.Visible = False
        '
        'cbxFlowVolumeUnit
        '
        Me.cbxFlowVolumeUnit.ItemHeight = 16
        Me.cbxFlowVolumeUnit.Items.AddRange(New Object() {"US Gallon", "UK Gallon", "Cubic cm", "Cubic metre", "Cubic inch", "Cubic feet", "Cubic yard", "Custom Units"})
        Me.cbxFlowVolumeUnit.Location = New System.Drawing.Point(926, 238)
        Me.cbxFlowVolumeUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowVolumeUnit.Name = "cbxFlowVolumeUnit"
        Me.cbxFlowVolumeUnit.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowVolumeUnit.TabIndex = 394
        Me.cbxFlowVolumeUnit.Text = "US Gallon"
        Me.cbxFlowVolumeUnit.Visible = False
        '
        'cbxFlowInput
        '
        Me.cbxFlowInput.ItemHeight = 16
        Me.cbxFlowInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxFlowInput.Location = New System.Drawing.Point(927, 210)
        Me.cbxFlowInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxFlowInput.Name = "cbxFlowInput"
        Me.cbxFlowInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxFlowInput.TabIndex = 393
        Me.cbxFlowInput.Text = "Not Used/Calculated"
        Me.cbxFlowInput.Visible = False
        '
        'cbxPressureInput
        '
        Me.cbxPressureInput.ItemHeight = 16
        Me.cbxPressureInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxPressureInput.Location = New System.Drawing.Point(927, 182)
        Me.cbxPressureInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPressureInput.Name = "cbxPressureInput"
        Me.cbxPressureInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxPressureInput.TabIndex = 391
        Me.cbxPressureInput.Text = "Not Used/Calculated"
        Me.cbxPressureInput.Visible = False
        '
        'cbxDensityInput
        '
        Me.cbxDensityInput.ItemHeight = 16
        Me.cbxDensityInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input"})
        Me.cbxDensityInput.Location = New System.Drawing.Point(926, 126)
        Me.cbxDensityInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityInput.Name = "cbxDensityInput"
        Me.cbxDensityInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxDensityInput.TabIndex = 387
        Me.cbxDensityInput.Text = "Not Used/Calculated"
        Me.cbxDensityInput.Visible = False
        '
        'cbxTempInput
        '
        Me.cbxTempInput.ItemHeight = 16
        Me.cbxTempInput.Items.AddRange(New Object() {"Not Used/Calculated", "Manual Value ", "Main Board 4-20mA #1", "Main Board 4-20mA #2", "Main Board 0-10v #1", "Main Board 0-10v #2", "Det Board 4-20mA Input", "Det Board RTD Input"})
        Me.cbxTempInput.Location = New System.Drawing.Point(926, 154)
        Me.cbxTempInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxTempInput.Name = "cbxTempInput"
        Me.cbxTempInput.Size = New System.Drawing.Size(215, 24)
        Me.cbxTempInput.TabIndex = 389
        Me.cbxTempInput.Text = "Not Used/Calculated"
        Me.cbxTempInput.Visible = False
        '
        'cbxDensityUnit
        '
        Me.cbxDensityUnit.AutoCompleteCustomSource.AddRange(New String() {"Not Used", "100-ohm American RTD", "Manual entry"})
        Me.cbxDensityUnit.ItemHeight = 16
        Me.cbxDensityUnit.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API   ", "degBaum lt", "degBaum hv"})
        Me.cbxDensityUnit.Location = New System.Drawing.Point(1149, 300)
        Me.cbxDensityUnit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxDensityUnit.Name = "cbxDensityUnit"
        Me.cbxDensityUnit.Size = New System.Drawing.Size(151, 24)
        Me.cbxDensityUnit.TabIndex = 386
        Me.cbxDensityUnit.Text = "g/cc"
        Me.cbxDensityUnit.Visible = False
        '
        'cbxPrimary
        '
        Me.cbxPrimary.ItemHeight = 16
        Me.cbxPrimary.Items.AddRange(New Object() {"Density", "Solids content/vol", "Carrier content/vol", "Solids/carrier", "% by weight solids", "% by weight carrier", "% by volume solids", "% by volume carrier"})
        Me.cbxPrimary.Location = New System.Drawing.Point(1145, 273)
        Me.cbxPrimary.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxPrimary.Name = "cbxPrimary"
        Me.cbxPrimary.Size = New System.Drawing.Size(155, 24)
        Me.cbxPrimary.TabIndex = 385
        Me.cbxPrimary.Text = "Density"
        Me.cbxPrimary.Visible = False
        '
        'cbxMaterialType
        '
        Me.cbxMaterialType.ItemHeight = 16
        Me.cbxMaterialType.Items.AddRange(New Object() {"Slurry", "Solution", "Single Phase", "Emulsion"})
        Me.cbxMaterialType.Location = New System.Drawing.Point(1152, 238)
        Me.cbxMaterialType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbxMaterialType.Name = "cbxMaterialType"
        Me.cbxMaterialType.Size = New System.Drawing.Size(148, 24)
        Me.cbxMaterialType.TabIndex = 384
        Me.cbxMaterialType.Text = "Slurry"
        Me.cbxMaterialType.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 470)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1319, 32)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 405
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Black
        Me.lblWait.Location = New System.Drawing.Point(176, 444)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(379, 17)
        Me.lblWait.TabIndex = 406
        Me.lblWait.Text = "Update Applications Type and Units. Please Wait..."
        Me.lblWait.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Brimerel_Scientific_Single_Line2
        Me.PictureBox1.Location = New System.Drawing.Point(-18, -4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(354, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 407
        Me.PictureBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 407)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(211, 29)
        Me.Button2.TabIndex = 66
        Me.Button2.Text = "&Refresh Comm Port"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmPCSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(708, 523)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cbxDensityUnit4)
        Me.Controls.Add(Me.cbxDensityUnit3)
        Me.Controls.Add(Me.cbxDensityUnit2)
        Me.Controls.Add(Me.cbxMeasurement4)
        Me.Controls.Add(Me.cbxMeasurement3)
        Me.Controls.Add(Me.cbxMeasurement2)
        Me.Controls.Add(Me.cbxVelocityUnit)
        Me.Controls.Add(Me.cbxDensityUnitOther)
        Me.Controls.Add(Me.cbxPressUnit)
        Me.Controls.Add(Me.cbxTempUnit)
        Me.Controls.Add(Me.cbxMassTimeUnit)
        Me.Controls.Add(Me.cbxFlowTimeUnit)
        Me.Controls.Add(Me.cbxMassVolumeUnit)
        Me.Controls.Add(Me.cbxFlowVolumeUnit)
        Me.Controls.Add(Me.cbxFlowInput)
        Me.Controls.Add(Me.cbxPressureInput)
        Me.Controls.Add(Me.cbxDensityInput)
        Me.Controls.Add(Me.cbxTempInput)
        Me.Controls.Add(Me.cbxDensityUnit)
        Me.Controls.Add(Me.cbxPrimary)
        Me.Controls.Add(Me.cbxMaterialType)
        Me.Controls.Add(Me.panIP)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.clstPorts)
        Me.Controls.Add(Me.rtbDisplay)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.btnCheckForPorts)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPCSetup"
        Me.Text = "PC Communication Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.panIP.ResumeLayout(False)
        Me.panIP.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
