' The tools of the main window: setup wizard, analog I/O calibration, whole-gauge configuration file,
' diagnostic data logger, and the Help, File, View, Window and Language menus.
Public Class ToolsTests
    Implements IClassFixture(Of ToolsTests.Link)

    ' One gauge stand-in and connection for the class.
    Public Class Link
        Implements IDisposable
        ''' <summary>
        ''' The seeded values are the ones the tests wait for or expect: 12.3456 at 3005 is awaited
        ''' on screen as 12.346, 1234.56 at 8007 as 1234.6, the six values at 3155 are what
        ''' rejecting an output calibration puts back, 5000, 1000.5 and 25.5 at 4155, 4191 and 4007
        ''' form the logged detector row, 5000.5 at 4463 is the standardization count, and 4800 and
        ''' 0.95 at 4071 are the calibration count and the value accepted with it.
        ''' </summary>
        Public ReadOnly G As New Gauge(String.Join(vbLf, {"I @157 3 0", "I @161 15", "I @201 3", "H @2031 0", "H @4457 f32 1234.5",
            "I @3005 f32 12.3456", "I @8007 f32 25.5 1234.56", "H @3155 f32 4 4.1 12 12.2 20 20.3",
            "H @2001 0 0 0 3", "H @4521 u32 1 2", "I @4155 u32 5000", "I @4191 f32 1000.5", "I @4007 f32 25.5",
            "I @4137 u32 0x400", "H @4141 f32 1 0.077 2.65 0.08", "H @4463 f32 5000.5", "H @2177 3 14 24 9 5 7", "I @4071 f32 25 0 4800 0.95"}))
        ''' <summary>
        ''' Disconnect runs before the gauge is disposed, so the program's connection is ended while
        ''' its gauge still exists.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
            G.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Tests that need other values or a password start their own Gauge, disconnecting from this
    ''' one first and again at the end.
    ''' </summary>
    Private ReadOnly gauge As Gauge

    Public Sub New(ByVal l As Link)
        gauge = l.G
        ' Connects only when the program has no open port, uses another connection type or is on a
        ' port other than this gauge's, so a connection left by the previous test is reused; a
        ' test that ended with Disconnect makes the next constructor connect again.
        If Not gCommPortOpen OrElse gConnectType <> 1 OrElse gIPPort <> gauge.Port Then ConnectTcp(gauge)
    End Sub

    ' Pumps messages until cond holds or the time is up; act then runs from a timer tick, so it also runs inside
    ' a loop of the program's own that pumps messages (a polling loop that waits for Freeze) and ends it.
    ' On a time-out the program's polling loops are ended (gRefresh) so that the test fails instead of hanging.
    Private Shared Sub WhenThen(ByVal cond As Func(Of Boolean), Optional ByVal act As Action = Nothing, Optional ByVal ms As Integer = 8000)
        ' done ends the pump and makes later ticks return at once; met keeps the last result of
        ' cond for the final assertion.
        Dim done As Boolean = False, met As Boolean = False
        Dim start As Date = Date.Now
        ' A UI timer ticks on this thread only while messages are pumped, so cond and act are
        ' checked from inside whichever loop is pumping at the time, the program's included.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Guards against a tick handled after done is set, for example one
                               ' dispatched while act itself pumps messages.
                               If done Then Return
                               met = cond()
                               ' While cond is false and time remains, the tick waits another 50
                               ' ms; past the deadline it falls through with met still false.
                               If Not met AndAlso (Date.Now - start).TotalMilliseconds < ms Then Return
                               done = True
                               t.Stop()
                               If Not met Then gRefresh = False
                               ' act runs after a time-out too, once the polling loops have been
                               ' told to end; the assertion below then reports the failure.
                               If act IsNot Nothing Then act()
                           End Sub
        t.Start()
        ' Integer.MaxValue leaves ending the pump to the tick, which sets done either when cond
        ' holds or at the deadline.
        Pump(Function() done, Integer.MaxValue)
        t.Dispose()
        Assert.True(met, "timed out")
    End Sub

    <Fact>
    Public Sub CalibrateInputTwoPoints()
        Main.tbCalibrate.PerformClick()
        Dim c As frmCalibrate = MyProject.Forms.frmCalibrate
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage2))
        ' Next sets 6 to 1 while 7 stays 0; 6 returns to 0 once the high point is submitted.
        Assert.Equal(1, Int(6))
        Assert.Equal(0, Int(7))
        c.btnStartCAL1.PerformClick()
        ' Waits until the 12.3456 seeded at 3005 is shown rounded to 12.346, then freezes it from
        ' the tick, which also ends the program's polling loop.
        WhenThen(Function() c.txtRawMinValue1.Text = "12.346", Sub() c.btnFreezeCount1.PerformClick())
        c.txtEUMinValue1.Text = "4"
        c.btnSubmit1.PerformClick()
        ' Submit writes the typed engineering value followed by the frozen raw value: 4 and 12.346
        ' at 3011 here, 20 and 12.346 at 3019 for the high point.
        Assert.Equal({4.0F, 12.346F}, Reals(3011, 2))
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage4))
        c.btnStartCAL3.PerformClick()
        WhenThen(Function() c.txtRawMaxValue1.Text = "12.346", Sub() c.btnFreezeCount3.PerformClick())
        c.txtEUMaxValue1.Text = "20"
        c.btnSubmit3.PerformClick()
        Assert.Equal({20.0F, 12.346F}, Reals(3019, 2))
        Assert.Equal(0, Int(6))
        Assert.StartsWith(" Completed", c.txtCALType.Text)
        c.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub CalibrateOutputThenRejectRestoresOldPoints()
        Main.tbCalibrate.PerformClick()
        Dim c As frmCalibrate = MyProject.Forms.frmCalibrate
        ' Choosing output calibration leads through pages 5, 7 and 8 and sets 66 instead of the
        ' input flag.
        c.rbCALAOA.Checked = True
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage5))
        Assert.Equal(1, Int(66))
        c.btnStartCAL4.PerformClick()
        ' Starting a point writes its target to 3167: 4 here, 20 for the high point started with
        ' CAL6.
        Assert.Equal({4.0F}, Reals(3167, 1))
        c.btnFreezeCount4.PerformClick()
        c.txtAORawMinValue1.Text = "4.05"
        c.btnSubmit4.PerformClick()
        ' Submit stores the target and the typed reading as a pair: 4 and 4.05 at 3155, later 20
        ' and 19.9 at 3163.
        Assert.Equal({4.0F, 4.05F}, Reals(3155, 2))
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage7))
        c.btnStartCAL6.PerformClick()
        Assert.Equal({20.0F}, Reals(3167, 1))
        c.btnFreezeCount6.PerformClick()
        c.txtAORawMaxValue1.Text = "19.9"
        c.btnSubmit6.PerformClick()
        Assert.Equal({20.0F, 19.9F}, Reals(3163, 2))
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage8))
        c.btnReject.PerformClick()
        ' Reject writes back all six values seeded at 3155, overwriting both submitted pairs, and
        ' clears 66.
        Assert.Equal({4.0F, 4.1F, 12.0F, 12.2F, 20.0F, 20.3F}, Reals(3155, 6))
        Assert.Equal(0, Int(66))
        c.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub CalibrateDetectorRtdThenAbort()
        Main.tbCalibrate.PerformClick()
        Dim c As frmCalibrate = MyProject.Forms.frmCalibrate
        c.rbCALAIRTD.Checked = True
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage9))
        ' Selecting detector 2 changes the shown calibration type and, on Next, sets 6016.
        Click(c.rbDet2)
        Assert.Equal("Detector #2 Calibrate RTD(°C)", c.txtCALType.Text)
        Answering(Sub() c.btnNext.PerformClick())
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage2))
        Assert.Equal(1, Int(6016))
        c.btnStartCAL1.PerformClick()
        ' 1234.56 seeded at 8007 is awaited as 1234.6, rounded to one decimal.
        WhenThen(Function() c.txtRawMinValue1.Text = "1234.6", Sub() c.btnFreezeCount1.PerformClick())
        ' Abort clears 6016, returns the form to its first page and leaves gApp at 1.
        Answering(Sub() c.btnAbortCAL.PerformClick())
        Assert.Equal(0, Int(6016))
        Assert.True(c.TabControl1.TabPages.Contains(c.TabPage1))
        Assert.Equal(1, gApp)
        c.btnCancel.PerformClick()
    End Sub

    <Fact>
    Public Sub DataLoggerUnlocksWithCodeAndLogsDetectorCount()
        ' The log is deleted first so the wait below counts only lines written in this run.
        Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Det.txt")
        File.Delete(log)
        ' OnMouseDown is protected on ToolStripItem, so reflection invokes it with a right-button
        ' event to open the logger from tbRunTop.
        GetType(ToolStripItem).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.tbRunTop, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Dim d As frmDebug = MyProject.Forms.frmDebug
        ' The logger disables the main window while it is open; disposing it enables the window
        ' again.
        Assert.False(Main.Enabled)
        d.txtCode.Text = "brimerel"
        ' The code check is case-sensitive: the lower-case entry leaves Start disabled and the
        ' upper-case one enables it.
        Assert.False(d.btnStart.Enabled)
        d.txtCode.Text = "BRIMEREL"
        Assert.True(d.btnStart.Enabled)
        d.cbxSelect.SelectedIndex = 0
        d.cbxLogTimer.SelectedIndex = 0
        d.btnStart.PerformClick()
        ' Waits for the header and at least one data row, then stops logging from the tick.
        WhenThen(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length >= 2, Sub() d.btnStop.PerformClick())
        Dim lines() As String = File.ReadAllLines(log)
        ' With the first item of each list selected, the header names Det1 and two columns, and
        ' the row holds 5000, 1000.5 and 25.5, the values seeded at 4155, 4191 and 4007.
        Assert.EndsWith(", Det1, High Voltage, RTD Temp ", lines(0))
        Assert.EndsWith(", 5000, 1000.5, 25.5", lines(1))
        Assert.Equal("History Log Off", d.lblCollect.Text)
        d.Dispose()
        Assert.True(Main.Enabled)
        File.Delete(log)
    End Sub

    <Fact>
    Public Sub HelpAndToolbarWindowsOpenAndPrintWritesThePage()
        Main.AboutToolStripMenuItem.PerformClick()
        ' Each item opens its form as the active MDI child, checked right after its click.
        Assert.IsType(Of frmAbout1)(Main.ActiveMdiChild)
        Main.DebugToolStripMenuItem.PerformClick()
        Assert.IsType(Of frmCommDebug)(Main.ActiveMdiChild)
        Main.tbTest.PerformClick()
        Assert.IsType(Of Form1)(Main.ActiveMdiChild)
        ' File>Print sends the main window to the printer; this machine has none, so the page goes to document.png.
        File.Delete("document.png")
        Main.PrintToolStripMenuItem.PerformClick()
        Using page As Drawing.Image = Drawing.Image.FromFile("document.png")
            ' The page is drawn at the main window's width.
            Assert.Equal(Main.Width, page.Width)
        End Using
        File.Delete("document.png")
        Main.CloseAllToolStripMenuItem.PerformClick()
        ' DoEvents handles messages pending from the close before the children are counted.
        Application.DoEvents()
        Assert.Empty(Main.MdiChildren)
    End Sub

    <Fact>
    Public Sub LanguageViewAndWindowMenus()
        Dim items = {Main.tsEnglish, Main.tsChinese, Main.tsSpanish, Main.tsPortuguese}
        For Each x In {Tuple.Create(Main.tsChinese, "zh-CN"), Tuple.Create(Main.tsSpanish, "es-ES"), Tuple.Create(Main.tsPortuguese, "pt-BR"), Tuple.Create(Main.tsEnglish, "en-US")}
            x.Item1.PerformClick()
            ' After each click only the clicked language item is checked and the culture name
            ' matches; English comes last, so the program is left in en-US.
            Assert.Equal({x.Item1}, items.Where(Function(i) i.Checked))
            Assert.Equal(x.Item2, culture.Name)
        Next
        For Each x In {Tuple.Create(Main.ToolBarToolStripMenuItem, CType(Main.ToolStrip, Control)), Tuple.Create(Main.StatusBarToolStripMenuItem, CType(Main.StatusStrip, Control)), Tuple.Create(Main.TreeViewToolStripMenuItem, CType(Main.TreeView1, Control))}
            x.Item1.PerformClick()
            ' Each View item toggles its control: the first click hides it, the second shows it
            ' again.
            Assert.False(x.Item2.Visible)
            x.Item1.PerformClick()
            Assert.True(x.Item2.Visible)
        Next
        Main.tbTest.PerformClick()
        Dim child As Form = Main.ActiveMdiChild
        Main.TileVerticalToolStripMenuItem.PerformClick()
        Main.TileHorizontalToolStripMenuItem.PerformClick()
        Main.ArrangeIconsToolStripMenuItem.PerformClick()
        Main.CascadeToolStripMenuItem.PerformClick()
        ' Cascade, run last, places the test form at the origin of the MDI client area.
        Assert.Equal(Drawing.Point.Empty, child.Location)
        Main.CloseAllToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Assert.Empty(Main.MdiChildren)
    End Sub

    ' Tools>Configuration clicked while Application #1, which Connect opens, still reads its first values, and left
    ' open behind it: Upload to a name typed into the dialog (which opens in the shipped CFG folder), Download after
    ' the engineer password.
    <Fact>
    Public Sub ConfigurationFileUploadListDownloadAndDelete()
        Dim cfg As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CFG")
        ' Eight hex digits of a new GUID give a file name unlikely to exist already in CFG.
        Dim name As String = "up" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".cfg"
        ' The list is written to CFG\FileConfig.ini under Application.StartupPath (in a test: the runner's folder).
        Dim list As String = Path.Combine(Application.StartupPath, "CFG", "FileConfig.ini")
        ' The list is saved here and restored at the end, since Upload and Save add rows to it.
        Dim listBefore As String = If(File.Exists(list), File.ReadAllText(list), Nothing)
        Using g As New Gauge(String.Join(vbLf, {"I @157 3 0", "I @201 1", "H @2031 0", "H @4457 f32 1234.5", "H @2001 0 0 0 3"}), "--password 4321")
            ' Drops the class gauge so that ConnectTcp below attaches to this one, which carries
            ' the password.
            Disconnect()
            Dim during As New Timer With {.Interval = 10}
            AddHandler during.Tick, Sub()
                                        ' Acts only once the label shows Application #1 and
                                        ' gRefresh is false, then stops and clicks Configuration a
                                        ' single time.
                                        If Main.lblinfo.Text <> "Application #1" OrElse gRefresh Then Return
                                        during.Stop()
                                        Main.ToolStripConfiguration.PerformClick()
                                    End Sub
            during.Start()
            ' The timer ticks while ConnectTcp is still running, which lets the click land during
            ' the first reads.
            ConnectTcp(g)
            during.Dispose()
            Dim f As frmFileConfig = Assert.IsType(Of frmFileConfig)(Main.ActiveMdiChild)
            ' Only the name without extension is typed; the saved message and the text box show
            ' the name with .cfg.
            Choosing(name.Replace(".cfg", ""), Sub() f.btnUpload.PerformClick())
            Assert.EndsWith("CFG\" & name & " has Saved", Assert.Single(Messages))
            Assert.Equal(name, f.txtFileName.Text)
            Assert.Equal(name, f.ListView1.Items(f.ListView1.Items.Count - 1).Text)
            Dim up As New Nini.Config.IniConfigSource(Path.Combine(cfg, name))
            ' The uploaded file records 180 blocks; 1234.5 and 3 are the value seeded at 4457 and
            ' the fourth value seeded at 2001.
            Assert.Equal("180", up.Configs("TotalBlock").Get("Int1"))
            Assert.Equal("1234.5", up.Configs("Float4457T2").Get("Float1"))
            Assert.Equal("3", up.Configs("Int2001T8").Get("Int4"))
            Assert.True(f.btnViewFile.Enabled)
            ' After an upload View is enabled but stays hidden.
            Assert.False(f.btnViewFile.Visible)

            ' Download of the uploaded file, opened from the list, aborted after a few blocks.
            f.ListView1.Items(f.ListView1.Items.Count - 1).Selected = True
            f.btnOpen.PerformClick()
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' Aborts only while a download is running, past 3 and before
                                   ' 100 on the progress bar, so the abort lands between blocks.
                                   If Not f.btnAbort.Enabled OrElse f.pbFileConfig.Value < 3 OrElse f.pbFileConfig.Value = 100 Then Return
                                   t.Stop()
                                   f.btnAbort.PerformClick()
                               End Sub
            t.Start()
            ' 4321 answers the engineer password that Download asks for.
            Answering(Sub() f.btnDownLoad.PerformClick(), "4321")
            t.Dispose()
            Assert.Equal("Download Aborted", f.lblComplete.Text)
            ' Abort resets the progress to 0 and enables Panel1 again.
            Assert.Equal(0, f.pbFileConfig.Value)
            Assert.True(f.Panel1.Enabled)

            ' A file of three blocks, chosen with Browse and downloaded.
            Dim small As String = Path.Combine(Path.GetTempPath(), name)
            ' TotalBlock Int1 = 3 matches the three sections that follow; their values differ from
            ' the seeded ones, so each write shows in the checks below.
            File.WriteAllText(small, "[TotalBlock]" & vbLf & "Int1 = 3" & vbLf & "[Int2031T1]" & vbLf & "Int1 = 1" & vbLf &
                              "[Float4457T2]" & vbLf & "Float1 = 99.5" & vbLf & "Float2 = 2" & vbLf & "[ULong4521T2]" & vbLf & "ULong1 = 70000" & vbLf & "ULong2 = 5" & vbLf)
            ' The CFG copy is removed so that the Save step below has to create it again.
            File.Delete(Path.Combine(cfg, name))
            Choosing(small, Sub() f.btnOpenFileDownload.PerformClick())
            Assert.True(f.btnDownLoad.Enabled)
            Answering(Sub() f.btnDownLoad.PerformClick())
            Assert.Equal("Download configuration file " & name & " to Gauge is Successful!!!", f.lblComplete.Text)
            Assert.Equal(1, Int(2031))
            Assert.Equal({99.5F, 2.0F}, Reals(4457, 2))
            ' After ReadBack of 4521, gUnsignLongValStruc holds the two unsigned values written,
            ' 70000 and 5.
            Assert.True(ReadBack(4521, 2, 3, 4))
            Assert.Equal({70000UL, 5UL}, gUnsignLongValStruc.LongVal.Take(2))
            Assert.False(f.btnWrite2Flash.Enabled)

            ' Save to list copies the browsed file into CFG; Open and Delete work on the selected row.
            Answering(Sub() f.btnSave.PerformClick())
            Assert.True(File.Exists(Path.Combine(cfg, name)))
            f.ListView1.Items(f.ListView1.Items.Count - 1).Selected = True
            f.btnOpen.PerformClick()
            Assert.True(f.btnViewFile.Enabled)
            f.btnDelete.PerformClick()
            ' Delete removes both the file in CFG and its row in the list.
            Assert.False(File.Exists(Path.Combine(cfg, name)))
            Assert.DoesNotContain(name, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            File.Delete(small)
            f.btnCancel.PerformClick()
            Disconnect()
        End Using
        ' The list is put back as it was, or deleted if it did not exist before.
        If listBefore Is Nothing Then File.Delete(list) Else File.WriteAllText(list, listBefore)
    End Sub

    ' Opens the wizard (Tools>Wizard) and walks from the first page to the first page of a section: Next (the
    ' application type of application 1 is written), Next, the section's radio button, Next.
    Private Shared Function Wizard(ByVal section As Func(Of frmWizard, RadioButton)) As frmWizard
        Main.tbWizard.PerformClick()
        Dim w As frmWizard = MyProject.Forms.frmWizard
        Assert.Same(w.TabPage1, w.tcWizard.SelectedTab)
        Assert.True(w.TabPage1.Visible)
        w.cbxApplication1.SelectedIndex = 0
        NextPage(w)
        Assert.Equal(0, Int(2031))
        NextPage(w)
        Assert.Same(w.TabPage3, w.tcWizard.SelectedTab)
        Click(section(w))
        NextPage(w)
        Return w
    End Function

    Private Shared Sub NextPage(ByVal w As frmWizard)
        Do_(Sub() w.btnNext.PerformClick())
    End Sub

    <Fact>
    Public Sub WizardDensitySetupPageByPage()
        Dim w As frmWizard = Wizard(Function(x) x.rbDensitySetup)
        Assert.Same(w.TabPage4, w.tcWizard.SelectedTab)
        ' Indices 2 and 1 are written to 2032 and 2373 when Next leaves the page.
        w.cbxSourceHead.SelectedIndex = 2
        w.cbxisotope.SelectedIndex = 1
        w.cbxMaterialType.SelectedIndex = 0
        NextPage(w)
        Assert.Equal(2, Int(2032))
        Assert.Equal(1, Int(2373))
        Assert.Same(w.TabPage5, w.tcWizard.SelectedTab)
        ' 2.65 is the third value seeded at 4141, read back into the page.
        Assert.Equal("2.65", w.txtSolidGravity.Text)
        w.txtCarrierGravity.Text = "1.1"
        ' Back leaves 4141 unchanged: the typed carrier gravity is not written, and on the next
        ' visit the page shows the gauge's 1 again.
        w.btnBack.PerformClick()
        Assert.Same(w.TabPage4, w.tcWizard.SelectedTab)
        Assert.Equal({1.0F, 0.077F, 2.65F, 0.08F}, Reals(4141, 4))
        Assert.False(w.btnSkip.Visible)
        NextPage(w)
        Assert.Equal("1", w.txtCarrierGravity.Text)
        w.txtCarrierGravity.Text = "1.1"
        NextPage(w)
        Assert.Same(w.TabPage6, w.tcWizard.SelectedTab)
        ' Next writes all four values of the page to 4141, only the first changed to 1.1.
        Assert.Equal({1.1F, 0.077F, 2.65F, 0.08F}, Reals(4141, 4))
        w.txtPipeID.Text = "10.5"
        NextPage(w)
        ' After the pipe page the wizard returns to TabPage2, with 10.5 written to 4093.
        Assert.Same(w.TabPage2, w.tcWizard.SelectedTab)
        Assert.Equal({10.5F}, Reals(4093, 1))
        Answering(Sub() w.btnMain.PerformClick())
        Assert.Same(w.TabPage1, w.tcWizard.SelectedTab)
        ' Main returns to the first page and leaves a single tab.
        Assert.Equal(1, w.tcWizard.TabCount)
    End Sub

    <Fact>
    Public Sub WizardStandardizationRunAccepted()
        Dim w As frmWizard = Wizard(Function(x) x.rbStandardization)
        Assert.Same(w.TabPage26, w.tcWizard.SelectedTab)
        w.cboSTDType.SelectedIndex = 2
        w.txtCycleTimeSTD.Text = "10"
        NextPage(w)
        ' Type index 2 and cycle time 10 are written to 2171 and 2172 when Next leaves the page.
        Assert.Equal(2, Int(2171))
        Assert.Equal(10, Int(2172))
        Answering(Sub() w.btnStartSTD.PerformClick())
        Assert.Equal(1, Int(2173))
        ' The run ends when the program's polling loop clears gRefresh; 15000 ms allows more time
        ' than the default 8000.
        WhenThen(Function() Not gRefresh, ms:=15000)
        ' 5000.5 is the value seeded at 4463.
        Assert.Equal("5000.5", w.txtDetAVGCount.Text)
        Assert.True(w.btnAccept.Enabled)
        w.txtDensitySTD.Text = "1.05"
        Answering(Sub() w.btnAccept.PerformClick())
        ' Accept writes the average count to 4271 and the typed density to 4281, and sets 2175.
        Assert.Equal({5000.5F}, Reals(4271, 1))
        Assert.Equal({1.05F}, Reals(4281, 1))
        Assert.Equal(1, Int(2175))
        ' The last standardization text is built from the values seeded at 2177.
        Assert.Equal("14/03/24  09:05:07", w.txtLastSTDDT.Text)
        Assert.True(w.btnNext.Enabled)
    End Sub

    <Fact>
    Public Sub WizardStandardizationEmptyCycleTimeWritesNothing()
        Dim w As frmWizard = Wizard(Function(x) x.rbStandardization)
        ' Read before any change; an empty cycle time makes Next write neither value, although the
        ' type index changed.
        Dim before As Integer() = Ints(2171, 2)
        w.cboSTDType.SelectedIndex = 2
        w.txtCycleTimeSTD.Text = ""
        NextPage(w)
        Assert.Equal(before, Ints(2171, 2))
    End Sub

    <Fact>
    Public Sub WizardCalibrationRunAbortedThenAccepted()
        Dim w As frmWizard = Wizard(Function(x) x.rbGaugeCalibration)
        Assert.Same(w.TabPage17, w.tcWizard.SelectedTab)
        w.cbxCALMethod.SelectedIndex = 0
        w.txtCycleTimeCAL.Text = "30"
        NextPage(w)
        Assert.Same(w.TabPage18, w.tcWizard.SelectedTab)
        w.txtCALDensity.Text = "1.2"
        Answering(Sub() w.btnStartCAL.PerformClick())
        ' Method index 0 and cycle time 30 are written to 2201 and 2202 once Start is confirmed.
        Assert.Equal({0, 30}, {Int(2201), Int(2202)})
        Assert.Equal(1, Int(2203))
        ' Waits for 4800, the third value seeded at 4071, then aborts; the abort sets 2204.
        WhenThen(Function() w.txtDetAVGCountCAL.Text = "4800", Sub() Answering(Sub() w.btnAbortCAL.PerformClick()))
        Assert.Equal(1, Int(2204))
        Assert.True(w.btnStartCAL.Enabled)
        Answering(Sub() w.btnStartCAL.PerformClick())
        WhenThen(Function() Not gRefresh, ms:=15000)
        Assert.True(w.btnNext.Enabled)
        Answering(Sub() w.btnAcceptCAL.PerformClick())
        ' Accept writes the typed density 1.2 followed by 0.95 and 4800, the fourth and third
        ' values seeded at 4071.
        Assert.Equal({1.2F, 0.95F, 4800.0F}, Reals(4281, 3))
        Assert.Equal(1, Int(2205))
    End Sub

    <Fact>
    Public Sub WizardSectionFileSavedOpenedDownloadedAndUploaded()
        Dim cfg As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CFG")
        Dim saved As String = Path.Combine(cfg, "w" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".DEN")
        Dim w As frmWizard = Wizard(Function(x) x.rbDensitySetup)
        ' Only the isotope index changes; the saved Det1 section stores it as Int2 and the pipe ID
        ' 10.5 as Float5.
        w.cbxisotope.SelectedIndex = 1
        NextPage(w)
        NextPage(w)
        w.txtPipeID.Text = "10.5"
        NextPage(w)
        Choosing(saved, Sub() w.btnSaveFile.PerformClick())
        Dim det As Nini.Config.IConfig = New Nini.Config.IniConfigSource(saved).Configs("Det1")
        Assert.Equal("1", det.Get("Int2"))
        Assert.Equal("10.5", det.Get("Float5"))

        ' The user edits the file, opens it on the wizard type page and downloads it.
        Dim ini As New Nini.Config.IniConfigSource(saved)
        ' New values in the file make the download visibly change 2373 and 4093.
        ini.Configs("Det1").Set("Int2", 2)
        ini.Configs("Det1").Set("Float5", 7.25)
        ini.Save()
        ' Main and two Next clicks lead back to the type page, where files are opened.
        Answering(Sub() w.btnMain.PerformClick())
        NextPage(w)
        NextPage(w)
        Assert.Same(w.TabPage3, w.tcWizard.SelectedTab)
        Dim other As String = Path.Combine(cfg, "x" & Path.GetFileName(saved))
        ' A file without a Det1 section is refused on opening and Download stays disabled.
        File.WriteAllText(other, "[Det2]" & vbLf & "Int1 = 0" & vbLf)
        Choosing(other, Sub() w.btnOpenFileDownload.PerformClick())
        Assert.Equal({"Select wrong CFG file!!!"}, Messages)
        Assert.False(w.btnDownLoad.Enabled)
        Choosing(saved, Sub() w.btnOpenFileDownload.PerformClick())
        Assert.Equal(Path.GetFileName(saved), w.txtFileName.Text)
        Assert.False(w.btnViewFile.Visible)
        ' Download writes Int2 to 2373 and Float5 to 4093.
        Do_(Sub() w.btnDownLoad.PerformClick())
        Assert.Equal(2, Int(2373))
        Assert.Equal({7.25F}, Reals(4093, 1))

        ' Upload reads the section back from the gauge into a new file.
        File.Delete(other)
        ' The file was deleted just before, so Upload creates it anew.
        Choosing(other, Sub() w.btnUpload.PerformClick())
        det = New Nini.Config.IniConfigSource(other).Configs("Det1")
        Assert.Equal("2", det.Get("Int2"))
        Assert.Equal("7.25", det.Get("Float5"))
        File.Delete(saved)
        File.Delete(other)
    End Sub

    <Fact>
    Public Sub WizardFileWithAValueThatFailsConversionIsNotDownloaded()
        Dim bad As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CFG", "b" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".DEN")
        ' Int2 holds text that cannot convert to a number.
        File.WriteAllText(bad, "[Det1]" & vbLf & "Int1 = 3" & vbLf & "Int2 = x" & vbLf & "Int3 = 0" & vbLf & "Int4 = 0" & vbLf)
        Main.tbWizard.PerformClick()
        Dim w As frmWizard = MyProject.Forms.frmWizard
        w.cbxApplication1.SelectedIndex = 0
        NextPage(w)
        NextPage(w)
        Assert.Same(w.TabPage3, w.tcWizard.SelectedTab)
        Choosing(bad, Sub() w.btnOpenFileDownload.PerformClick())
        Dim before As Integer() = Ints(2032, 4)
        Do_(Sub() w.btnDownLoad.PerformClick())
        Assert.Equal({"Download configuration file to Gauge is Fail!!!"}, Messages)
        ' None of the four values at 2032 change, so Int1, Int3 and Int4, which would convert, are
        ' not written either.
        Assert.Equal(before, Ints(2032, 4))
        File.Delete(bad)
    End Sub

    <Fact>
    Public Sub ConfigurationFileMistakes()
        Dim list As String = Path.Combine(Application.StartupPath, "CFG", "FileConfig.ini")
        Dim listBefore As String = If(File.Exists(list), File.ReadAllText(list), Nothing)
        Main.tbFileConfig.PerformClick()
        Dim f As frmFileConfig = MyProject.Forms.frmFileConfig
        f.txtFileName.Text = ""
        Answering(Sub() f.btnSave.PerformClick())
        Assert.Equal({"No File Name available"}, Messages)
        ' Choosing Nothing cancels the dialog, so Download stays disabled.
        Choosing(Nothing, Sub() f.btnOpenFileDownload.PerformClick())
        Assert.False(f.btnDownLoad.Enabled)
        Dim wrong As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
        ' A file with a Det1 section but no TotalBlock is refused when Download is clicked.
        File.WriteAllText(wrong, "[Det1]" & vbLf & "Int1 = 0" & vbLf)
        Choosing(wrong, Sub() f.btnOpenFileDownload.PerformClick())
        Answering(Sub() f.btnDownLoad.PerformClick())
        Assert.Equal({"Select wrong CFG file!!!"}, Messages)
        Assert.True(f.Panel1.Enabled)
        File.Delete(wrong)
        f.btnCancel.PerformClick()
        If listBefore Is Nothing Then File.Delete(list) Else File.WriteAllText(list, listBefore)
    End Sub

    ' A configuration file opened for download and then deleted: Download writes nothing, not the file opened before.
    <Fact>
    Public Sub ConfigurationFileDownloadOfADeletedFileWritesNothing()
        Main.tbFileConfig.PerformClick()
        Dim f As frmFileConfig = MyProject.Forms.frmFileConfig
        Dim before As Integer = Int(2031)
        Dim gone As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
        ' The file sets 2031 one above its present value, so any write would show.
        File.WriteAllText(gone, "[TotalBlock]" & vbLf & "Int1 = 1" & vbLf & "[Int2031T1]" & vbLf & "Int1 = " & (before + 1) & vbLf)
        Choosing(gone, Sub() f.btnOpenFileDownload.PerformClick())
        ' Deleted after opening and before Download, so the download has only a missing file to
        ' read.
        File.Delete(gone)
        Answering(Sub() f.btnDownLoad.PerformClick())
        Assert.Equal({"Select wrong CFG file!!!"}, Messages)
        Assert.Equal(before, Int(2031))
        f.btnCancel.PerformClick()
    End Sub

    ' Calibration goes past its first page only with the engineer password while the gauge reports a lower level (the
    ' password check's own branches: SetupTests).
    <Fact>
    Public Sub CalibrateAsksForTheEngineerPassword()
        ' This gauge reports 1 at 201 and expects 4321 as the password.
        Using g As New Gauge("I @201 1" & vbLf & "H @4457 f32 1", "--password 4321")
            ConnectTcp(g)
            Main.tbCalibrate.PerformClick()
            Dim c As frmCalibrate = MyProject.Forms.frmCalibrate
            ' A wrong password brings a message, keeps the first page and leaves 6 at 0.
            Answering(Sub() c.btnNext.PerformClick(), "1111")
            Assert.Equal({"Enter Password Communication Fail!!!"}, Messages)
            Assert.Same(c.TabPage1, c.TabControl1.SelectedTab)
            Assert.Equal(0, Int(6))
            Answering(Sub() c.btnNext.PerformClick(), "4321")
            Assert.Empty(Messages)
            Assert.Same(c.TabPage2, c.TabControl1.SelectedTab)
            Assert.Equal(1, Int(6))
            c.btnCancel.PerformClick()
            ' Cancel clears 6 again.
            Assert.Equal(0, Int(6))
            ' Disconnect leaves the port closed, so the next constructor connects to the class
            ' gauge again.
            Disconnect()
        End Using
    End Sub

End Class
