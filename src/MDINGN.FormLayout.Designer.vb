Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDINGN))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TreeViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripPCSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripFlash = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripCalibration = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripConfiguration = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripRestart = New System.Windows.Forms.ToolStripMenuItem()
        Me.otsLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEnglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsChinese = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSpanish = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPortuguese = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tbPCComm = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbFlash = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbWizard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbCalibrate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbFileConfig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbTest = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbtest1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbPasswordMode = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbGraphic = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tbRunTop = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.StatusRX = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTX = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblPort = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.slbComStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tslblEnable = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.slbPasswordMode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.treeViewImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.panDebug = New System.Windows.Forms.Panel()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.CircleRx = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.CircleTx = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MySerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolBoxImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.CommTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.RunTopTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPasswordMode = New System.Windows.Forms.Timer(Me.components)
        Me.cbxApplication1 = New System.Windows.Forms.ComboBox()
        Me.cboPCPort = New System.Windows.Forms.ComboBox()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.panDebug.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'NewToolStripMenuItem
        '
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'PrintPreviewToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        resources.ApplyResources(Me.PrintSetupToolStripMenuItem, "PrintSetupToolStripMenuItem")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        resources.ApplyResources(Me.EditMenu, "EditMenu")
        '
        'UndoToolStripMenuItem
        '
        resources.ApplyResources(Me.UndoToolStripMenuItem, "UndoToolStripMenuItem")
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        '
        'RedoToolStripMenuItem
        '
        resources.ApplyResources(Me.RedoToolStripMenuItem, "RedoToolStripMenuItem")
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'CutToolStripMenuItem
        '
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        '
        'CopyToolStripMenuItem
        '
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        '
        'PasteToolStripMenuItem
        '
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.TreeViewToolStripMenuItem, Me.DebugMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        resources.ApplyResources(Me.ViewMenu, "ViewMenu")
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        resources.ApplyResources(Me.ToolBarToolStripMenuItem, "ToolBarToolStripMenuItem")
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'TreeViewToolStripMenuItem
        '
        Me.TreeViewToolStripMenuItem.Checked = True
        Me.TreeViewToolStripMenuItem.CheckOnClick = True
        Me.TreeViewToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TreeViewToolStripMenuItem.Name = "TreeViewToolStripMenuItem"
        resources.ApplyResources(Me.TreeViewToolStripMenuItem, "TreeViewToolStripMenuItem")
        '
        'DebugMenuItem
        '
        Me.DebugMenuItem.CheckOnClick = True
        Me.DebugMenuItem.Name = "DebugMenuItem"
        resources.ApplyResources(Me.DebugMenuItem, "DebugMenuItem")
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPCSetup, Me.ToolStripFlash, Me.ToolStripWizard, Me.ToolStripCalibration, Me.ToolStripConfiguration, Me.ToolStripPassword, Me.ToolStripRestart, Me.otsLanguage})
        Me.ToolsMenu.Name = "ToolsMenu"
        resources.ApplyResources(Me.ToolsMenu, "ToolsMenu")
        '
        'ToolStripPCSetup
        '
        Me.ToolStripPCSetup.Name = "ToolStripPCSetup"
        resources.ApplyResources(Me.ToolStripPCSetup, "ToolStripPCSetup")
        '
        'ToolStripFlash
        '
        Me.ToolStripFlash.Name = "ToolStripFlash"
        resources.ApplyResources(Me.ToolStripFlash, "ToolStripFlash")
        '
        'ToolStripWizard
        '
        Me.ToolStripWizard.Name = "ToolStripWizard"
        resources.ApplyResources(Me.ToolStripWizard, "ToolStripWizard")
        '
        'ToolStripCalibration
        '
        Me.ToolStripCalibration.Name = "ToolStripCalibration"
        resources.ApplyResources(Me.ToolStripCalibration, "ToolStripCalibration")
        '
        'ToolStripConfiguration
        '
        Me.ToolStripConfiguration.Name = "ToolStripConfiguration"
        resources.ApplyResources(Me.ToolStripConfiguration, "ToolStripConfiguration")
        '
        'ToolStripPassword
        '
        Me.ToolStripPassword.Name = "ToolStripPassword"
        resources.ApplyResources(Me.ToolStripPassword, "ToolStripPassword")
        '
        'ToolStripRestart
        '
        Me.ToolStripRestart.Name = "ToolStripRestart"
        resources.ApplyResources(Me.ToolStripRestart, "ToolStripRestart")
        '
        'otsLanguage
        '
        Me.otsLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsEnglish, Me.tsChinese, Me.tsSpanish, Me.tsPortuguese})
        Me.otsLanguage.Name = "otsLanguage"
        resources.ApplyResources(Me.otsLanguage, "otsLanguage")
        '
        'tsEnglish
        '
        Me.tsEnglish.Checked = True
        Me.tsEnglish.CheckOnClick = True
        Me.tsEnglish.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsEnglish.Name = "tsEnglish"
        resources.ApplyResources(Me.tsEnglish, "tsEnglish")
        '
        'tsChinese
        '
        Me.tsChinese.CheckOnClick = True
        resources.ApplyResources(Me.tsChinese, "tsChinese")
        Me.tsChinese.Name = "tsChinese"
        '
        'tsSpanish
        '
        resources.ApplyResources(Me.tsSpanish, "tsSpanish")
        Me.tsSpanish.Name = "tsSpanish"
        '
        'tsPortuguese
        '
        resources.ApplyResources(Me.tsPortuguese, "tsPortuguese")
        Me.tsPortuguese.Name = "tsPortuguese"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        resources.ApplyResources(Me.WindowsMenu, "WindowsMenu")
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        resources.ApplyResources(Me.NewWindowToolStripMenuItem, "NewWindowToolStripMenuItem")
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        resources.ApplyResources(Me.CascadeToolStripMenuItem, "CascadeToolStripMenuItem")
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        resources.ApplyResources(Me.TileVerticalToolStripMenuItem, "TileVerticalToolStripMenuItem")
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        resources.ApplyResources(Me.TileHorizontalToolStripMenuItem, "TileHorizontalToolStripMenuItem")
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        resources.ApplyResources(Me.CloseAllToolStripMenuItem, "CloseAllToolStripMenuItem")
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        resources.ApplyResources(Me.ArrangeIconsToolStripMenuItem, "ArrangeIconsToolStripMenuItem")
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.DebugToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        resources.ApplyResources(Me.ContentsToolStripMenuItem, "ContentsToolStripMenuItem")
        '
        'IndexToolStripMenuItem
        '
        resources.ApplyResources(Me.IndexToolStripMenuItem, "IndexToolStripMenuItem")
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        '
        'DebugToolStripMenuItem
        '
        resources.ApplyResources(Me.DebugToolStripMenuItem, "DebugToolStripMenuItem")
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbPCComm, Me.ToolStripSeparator11, Me.tbFlash, Me.ToolStripSeparator15, Me.tbWizard, Me.ToolStripSeparator2, Me.tbCalibrate, Me.ToolStripSeparator12, Me.tbFileConfig, Me.ToolStripSeparator1, Me.tbTest, Me.ToolStripSeparator13, Me.tbtest1, Me.ToolStripSeparator14, Me.tbPasswordMode, Me.ToolStripSeparator16, Me.tbGraphic, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.HelpToolStripButton, Me.tbRunTop})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        '
        'tbPCComm
        '
        Me.tbPCComm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPCComm.Image = My.Resources.Resources.NET08
        resources.ApplyResources(Me.tbPCComm, "tbPCComm")
        Me.tbPCComm.Name = "tbPCComm"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'tbFlash
        '
        Me.tbFlash.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbFlash.Image = My.Resources.Resources.Flash
        resources.ApplyResources(Me.tbFlash, "tbFlash")
        Me.tbFlash.Name = "tbFlash"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'tbWizard
        '
        Me.tbWizard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbWizard.Image = My.Resources.Resources.wizard
        resources.ApplyResources(Me.tbWizard, "tbWizard")
        Me.tbWizard.Name = "tbWizard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tbCalibrate
        '
        Me.tbCalibrate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbCalibrate.Image = My.Resources.Resources.WRENCH
        resources.ApplyResources(Me.tbCalibrate, "tbCalibrate")
        Me.tbCalibrate.Name = "tbCalibrate"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'tbFileConfig
        '
        Me.tbFileConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbFileConfig.Image = My.Resources.Resources.staticdata
        resources.ApplyResources(Me.tbFileConfig, "tbFileConfig")
        Me.tbFileConfig.Name = "tbFileConfig"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tbTest
        '
        Me.tbTest.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbTest, "tbTest")
        Me.tbTest.Name = "tbTest"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'tbtest1
        '
        Me.tbtest1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tbtest1, "tbtest1")
        Me.tbtest1.Name = "tbtest1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'tbPasswordMode
        '
        Me.tbPasswordMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbPasswordMode.Image = My.Resources.Resources.SECUR01B
        resources.ApplyResources(Me.tbPasswordMode, "tbPasswordMode")
        Me.tbPasswordMode.Name = "tbPasswordMode"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'tbGraphic
        '
        Me.tbGraphic.Image = My.Resources.Resources.graph
        Me.tbGraphic.Name = "tbGraphic"
        resources.ApplyResources(Me.tbGraphic, "tbGraphic")
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintToolStripButton, "PrintToolStripButton")
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButton, "PrintPreviewToolStripButton")
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.HelpToolStripButton, "HelpToolStripButton")
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        '
        'tbRunTop
        '
        Me.tbRunTop.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.tbRunTop, "tbRunTop")
        Me.tbRunTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbRunTop.Image = My.Resources.Resources.n2
        Me.tbRunTop.Name = "tbRunTop"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripSplitButton1, Me.StatusRX, Me.StatusTX, Me.slblPort, Me.ToolStripSplitButton2, Me.slbComStatus, Me.ToolStripSplitButton3, Me.tslblEnable, Me.ToolStripSplitButton4, Me.slbPasswordMode, Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        resources.ApplyResources(Me.ToolStripStatusLabel, "ToolStripStatusLabel")
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripSplitButton1, "ToolStripSplitButton1")
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        '
        'StatusRX
        '
        Me.StatusRX.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.StatusRX.Name = "StatusRX"
        resources.ApplyResources(Me.StatusRX, "StatusRX")
        '
        'StatusTX
        '
        Me.StatusTX.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.StatusTX.Name = "StatusTX"
        resources.ApplyResources(Me.StatusTX, "StatusTX")
        '
        'slblPort
        '
        Me.slblPort.Name = "slblPort"
        resources.ApplyResources(Me.slblPort, "slblPort")
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripSplitButton2, "ToolStripSplitButton2")
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        '
        'slbComStatus
        '
        Me.slbComStatus.Name = "slbComStatus"
        resources.ApplyResources(Me.slbComStatus, "slbComStatus")
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripSplitButton3, "ToolStripSplitButton3")
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        '
        'tslblEnable
        '
        Me.tslblEnable.Name = "tslblEnable"
        resources.ApplyResources(Me.tslblEnable, "tslblEnable")
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripSplitButton4, "ToolStripSplitButton4")
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        '
        'slbPasswordMode
        '
        Me.slbPasswordMode.Name = "slbPasswordMode"
        resources.ApplyResources(Me.slbPasswordMode, "slbPasswordMode")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.HotTracking = True
        Me.TreeView1.ImageList = Me.treeViewImageList
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("TreeView1.Nodes"), System.Windows.Forms.TreeNode)})
        Me.TreeView1.ShowNodeToolTips = True
        '
        'treeViewImageList
        '
        Me.treeViewImageList.ImageStream = CType(resources.GetObject("treeViewImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeViewImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.treeViewImageList.Images.SetKeyName(0, "NOTE14.ICO")
        Me.treeViewImageList.Images.SetKeyName(1, "Write2.ico")
        Me.treeViewImageList.Images.SetKeyName(2, "PEN04.ICO")
        Me.treeViewImageList.Images.SetKeyName(3, "wrench.gif")
        Me.treeViewImageList.Images.SetKeyName(4, "NET08.ICO")
        Me.treeViewImageList.Images.SetKeyName(5, "Ap6.ico")
        Me.treeViewImageList.Images.SetKeyName(6, "0593.gif")
        Me.treeViewImageList.Images.SetKeyName(7, "Tools.ico")
        Me.treeViewImageList.Images.SetKeyName(8, "FIRE.ICO")
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Splitter1, "Splitter1")
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.TabStop = False
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator9, Me.ToolStripButton2, Me.ToolStripSeparator10, Me.ToolStripButton3})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Scanner1
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.CDROM01
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.WRENCH
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'lblinfo
        '
        resources.ApplyResources(Me.lblinfo, "lblinfo")
        Me.lblinfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblinfo.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblinfo.Name = "lblinfo"
        '
        'panDebug
        '
        Me.panDebug.Controls.Add(Me.txtStatus)
        resources.ApplyResources(Me.panDebug, "panDebug")
        Me.panDebug.Name = "panDebug"
        '
        'txtStatus
        '
        resources.ApplyResources(Me.txtStatus, "txtStatus")
        Me.txtStatus.BackColor = System.Drawing.Color.SeaShell
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.CircleRx, Me.CircleTx})
        Me.ShapeContainer2.TabStop = False
        '
        'CircleRx
        '
        resources.ApplyResources(Me.CircleRx, "CircleRx")
        Me.CircleRx.Name = "CircleRx"
        '
        'CircleTx
        '
        resources.ApplyResources(Me.CircleTx, "CircleTx")
        Me.CircleTx.Name = "CircleTx"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 900
        '
        'ToolBoxImageList
        '
        Me.ToolBoxImageList.ImageStream = CType(resources.GetObject("ToolBoxImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ToolBoxImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ToolBoxImageList.Images.SetKeyName(0, "n1.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(1, "n2.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(2, "n3.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(3, "n4.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(4, "n5.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(5, "n6.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(6, "n7.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(7, "n8.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(8, "NET08.ICO")
        Me.ToolBoxImageList.Images.SetKeyName(9, "wizard.bmp")
        Me.ToolBoxImageList.Images.SetKeyName(10, "Write2.ico")
        '
        'CommTimer
        '
        Me.CommTimer.Interval = 8000
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'RunTopTimer
        '
        Me.RunTopTimer.Interval = 500
        '
        'TimerPasswordMode
        '
        Me.TimerPasswordMode.Interval = 10000
        '
        'cbxApplication1
        '
        Me.cbxApplication1.Items.AddRange(New Object() {resources.GetString("cbxApplication1.Items"), resources.GetString("cbxApplication1.Items1"), resources.GetString("cbxApplication1.Items2"), resources.GetString("cbxApplication1.Items3")})
        resources.ApplyResources(Me.cbxApplication1, "cbxApplication1")
        Me.cbxApplication1.Name = "cbxApplication1"
        '
        'cboPCPort
        '
        Me.cboPCPort.FormattingEnabled = True
        resources.ApplyResources(Me.cboPCPort, "cboPCPort")
        Me.cboPCPort.Name = "cboPCPort"
        '
        'MDINGN
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Brimerel_Scientific_Single_LineWater
        Me.Controls.Add(Me.cboPCPort)
        Me.Controls.Add(Me.cbxApplication1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panDebug)
        Me.Controls.Add(Me.lblinfo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDINGN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.panDebug.ResumeLayout(False)
        Me.panDebug.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
