' Opens the MDI child window that matches the clicked tree-view node, using Modbus reads to decide
' whether a detector or application is present and which window variant to show. Each click first
' closes the active child. If the port is open, it then refreshes the version and application #1's
' type, so gApplication(0) and cbxApplication1 are current before any branch runs. Detector and
' application nodes test the bit mask read from register 161, and detector nodes also read
' register 2082 before choosing a window. Shared globals (gApp, gApplication, gIntValStruc) carry
' state between ModbusRead and the windows, and a failed read beeps and stops without opening
' anything.
#Region " Imports "

Imports System.Media
Imports System.Threading

#End Region

Partial Public Class MDINGN
    Inherits System.Windows.Forms.Form

#Region " Class Variable Declaration "

#End Region

#Region " Menu - Configure "

#End Region

#Region " Menu - Tree View "

    ''' <summary>
    ''' Only e.Node.Text chooses the branch, so a node whose text differs from every Case string by
    ''' even one character falls through the Select and opens nothing.
    ''' </summary>
    Public Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick

        ' Any runtime error moves on to the next statement. For example, if setting SelectedIndex
        ' throws because the device value is beyond the combo's item count, the handler still goes
        ' on to store that value in gApplication(0).
        On Error Resume Next

        ' A click that arrives while gModbusActive is set only clears the flag and opens nothing,
        ' so the user has to click again. It leaves the active child open: the exchange under way
        ' may be that child's own.
        If gModbusActive Then
            gModbusActive = False
            Exit Sub
        End If

        ' Disposing the active child can make another open child active, so the repeated test
        ' below closes up to two children per click.
        If Me.ActiveMdiChild Is Nothing = False Then
            Me.ActiveMdiChild.Dispose()
        End If

        If Me.ActiveMdiChild Is Nothing = False Then
            Me.ActiveMdiChild.Dispose()
        End If

        ' gRefresh is cleared and the label takes the node text before any device exchange, so
        ' both change even when a later read fails and the handler exits.
        gRefresh = False
        lblinfo.Text = e.Node.Text
        Dim SetA1, SetA2, AppNotUsed As Boolean

        ' With the port closed this block is skipped, so gApplication(0) and cbxApplication1 keep
        ' whatever values they held from earlier clicks.
        If gCommPortOpen Then
            Thread.Sleep(10)

            ' gApp is forced to 1 before ReadVersion and the read of register 2031, whatever a
            ' previous click left in it.
            gApp = 1
            ReadVersion()

            If ModbusRead(2031, 1, 3, gInttype, gSwapByte) = True Then

                ' The value 255 selects the combo's last entry, which the application branches
                ' below treat as "Not Used", and leaves gApplication(0) unchanged. Any other value
                ' is used directly as the index: 0 selects the first entry and stores 0 in
                ' gApplication(0).
                If gIntValStruc.IntVal(0) = 255 Then
                    cbxApplication1.SelectedIndex = cbxApplication1.Items.Count - 1
                Else
                    cbxApplication1.SelectedIndex = gIntValStruc.IntVal(0)
                    gApplication(0) = CByte(gIntValStruc.IntVal(0))
                End If
            Else
                ' A failed type read stops the whole click here, so no window opens for any node,
                ' including Communication Setup, until the read succeeds.
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

        End If

        ' Nodes that set gApp = 1 pin it before opening their window. The ones that don't keep the
        ' 1 set above when the port is open, or an older value when it is closed.
        Select Case e.Node.Text

            Case "Communication Setup"
                gApp = 1
                ' Dispose followed by use of the same name relies on VB default form instances:
                ' touching a disposed default instance creates a new one, so each click shows a
                ' freshly built window rather than reusing the old one's state.
                frmNGNSetup.Dispose()
                frmNGNSetup.MdiParent = Me
                frmNGNSetup.Show()
                frmNGNSetup.Focus()

            Case "System Control"
                gApp = 1
                frmSystemControl.Dispose()
                frmSystemControl.MdiParent = Me
                frmSystemControl.Show()
                frmSystemControl.Focus()

            Case "System Status"
                gApp = 1

                frmSystemStatus.Dispose()
                frmSystemStatus.MdiParent = Me
                frmSystemStatus.Show()

            ' No gApp assignment here or in Process Alarm Setup, so these windows see 1 with the
            ' port open and any value left by an earlier click otherwise.
            Case "User Text Message"
                frmUserText.Dispose()
                frmUserText.MdiParent = Me
                frmUserText.Show()

            Case "Process Alarm Setup"
                frmAlarmSetup.Dispose()
                frmAlarmSetup.MdiParent = Me
                frmAlarmSetup.Show()

            Case "Mode/Fault Alarm Setup"
                gApp = 1

                frmModeSetup.Dispose()
                frmModeSetup.MdiParent = Me
                frmModeSetup.Show()

            Case "Commands"
                gApp = 1

                frmAction.Dispose()
                frmAction.MdiParent = Me
                frmAction.Show()

            Case "Current/Vdc Input"
                gApp = 1

                frmAI.Dispose()
                frmAI.MdiParent = Me
                frmAI.Show()

            Case "Digital Input"
                gApp = 1

                frmDI.Dispose()
                frmDI.MdiParent = Me
                frmDI.Show()

            Case "Tachometer Input"
                gApp = 1

                frmPI.Dispose()
                frmPI.MdiParent = Me
                frmPI.Show()


            Case "Current Output"
                gApp = 1

                frmAO.Dispose()
                frmAO.MdiParent = Me
                frmAO.Show()


            Case "Relay Output"
                gApp = 1

                frmDO.Dispose()
                frmDO.MdiParent = Me
                frmDO.Show()

            Case "Detector" ' if not Talratra version
                gApp = 1
                ' When application #1 has type NITUSPRO this node opens nothing, and the user gets
                ' no message. With the port closed the test uses the last stored gApplication(0).
                If gApplication(0) = NITUSPRO Then
                Else
                    frmDetector.Dispose()
                    frmDetector.MdiParent = Me
                    frmDetector.Show()

                End If

            Case "Detector #1"
                ' Offline, the standard detector window opens without any presence or type check.
                If gCommPortOpen = False Then
                    frmDetector1.Dispose()
                    frmDetector1.MdiParent = Me
                    frmDetector1.Show()
                    Exit Sub
                End If

                gApp = 1

                ' Register 161 is a presence bit mask with one bit per detector: 1 for #1, 2 for
                ' #2, 4 for #3, 8 for #4. For example, a value of 5 (binary 0101) marks #1 and #3
                ' present, so this test passes and the #2 test fails.
                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 1) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' A detector whose bit is clear gets a message and no window. Because of this
                ' exit, the SetA1 = True test below always holds by the time it runs.
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist")
                    Exit Sub

                End If
                ' Pauses 10 ms between the presence read and the next Modbus exchange.
                Thread.Sleep(10)
                If SetA1 = True Then
                    ' A value of 0 at register 2082 selects the IP2010 window. Any other value
                    ' selects the standard window, or the Talratra one for #1.
                    If ModbusRead(2082, 1, 4, gInttype, gSwapByte) Then
                        If (gIntValStruc.IntVal(0) = 0) Then
                            SetA2 = True
                        Else
                            SetA2 = False
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                ' SetA2 is True only when the presence bit is set and register 2082 returned 0.
                ' Any other combination drops to the Talratra or standard window.
                If SetA1 = True And SetA2 = True Then
                    frmIP2010Det1.Dispose()
                    frmIP2010Det1.MdiParent = Me
                    frmIP2010Det1.Show()
                    Exit Sub

                Else


                    ' gApp is still 1 here, so this tests gApplication(0). Type 2 opens the Talratra
                    ' detector window instead of frmDetector1.
                    If gApplication(gApp - 1) = NITUSPRO Then
                        frmTalratraDetector.Dispose()
                        frmTalratraDetector.MdiParent = Me
                        frmTalratraDetector.Show()
                        frmTalratraDetector.Focus()
                    Else
                        frmDetector1.Dispose()
                        frmDetector1.MdiParent = Me
                        frmDetector1.Show()
                    End If
                End If

            Case "Detector #2"

                If gCommPortOpen = False Then
                    frmDetector2.Dispose()
                    frmDetector2.MdiParent = Me
                    frmDetector2.Show()
                    Exit Sub
                End If
                ' The presence read runs with gApp = 1, as in the other detector nodes. gApp is
                ' switched to this detector's number only for the later read of register 2082.
                gApp = 1

                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 2) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist")
                    Exit Sub
                End If
                Thread.Sleep(10)

                ' From here gApp = 2, so the read of register 2082 and the window opened below
                ' both run with gApp = 2.
                gApp = 2

                If SetA1 = True Then
                    If ModbusRead(2082, 1, 4, gInttype, gSwapByte) Then
                        If (gIntValStruc.IntVal(0) = 0) Then
                            SetA2 = True
                        Else
                            SetA2 = False
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                ' Only detector #1 has a Talratra branch. Detectors #2 to #4 choose between the
                ' IP2010 and standard windows alone.
                If SetA1 = True And SetA2 = True Then
                    frmIP2010Det2.Dispose()
                    frmIP2010Det2.MdiParent = Me
                    frmIP2010Det2.Show()

                Else
                    frmDetector2.Dispose()
                    frmDetector2.MdiParent = Me
                    frmDetector2.Show()
                End If

            Case "Detector #3"


                If gCommPortOpen = False Then
                    frmDetector3.Dispose()
                    frmDetector3.MdiParent = Me
                    frmDetector3.Show()
                    Exit Sub
                End If
                gApp = 1

                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 4) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist")
                    Exit Sub
                End If
                Thread.Sleep(10)

                ' gApp = 3 for the read of register 2082 and the window that follows.
                gApp = 3
                If SetA1 = True Then
                    If ModbusRead(2082, 1, 4, gInttype, gSwapByte) Then
                        If (gIntValStruc.IntVal(0) = 0) Then
                            SetA2 = True
                        Else
                            SetA2 = False
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                If SetA1 = True And SetA2 = True Then
                    frmIP2010Det3.Dispose()
                    frmIP2010Det3.MdiParent = Me
                    frmIP2010Det3.Show()

                Else
                    frmDetector3.Dispose()
                    frmDetector3.MdiParent = Me
                    frmDetector3.Show()
                End If
            Case "Detector #4"
                If gCommPortOpen = False Then
                    frmDetector4.Dispose()
                    frmDetector4.MdiParent = Me
                    frmDetector4.Show()
                    Exit Sub
                End If
                gApp = 1

                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 8) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist")
                    Exit Sub
                End If
                Thread.Sleep(10)

                ' gApp = 4 for the read of register 2082 and the window that follows.
                gApp = 4

                If SetA1 = True Then
                    If ModbusRead(2082, 1, 4, gInttype, gSwapByte) Then
                        If (gIntValStruc.IntVal(0) = 0) Then
                            SetA2 = True
                        Else
                            SetA2 = False
                        End If
                    Else
                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                If SetA1 = True And SetA2 = True Then
                    frmIP2010Det4.Dispose()
                    frmIP2010Det4.MdiParent = Me
                    frmIP2010Det4.Show()
                Else
                    frmDetector4.Dispose()
                    frmDetector4.MdiParent = Me
                    frmDetector4.Show()
                End If


            ' The combined application window opens without any presence or type check, even when
            ' the port is open.
            Case "Application"
                gApp = 1

                frmAppAll.Dispose()
                frmAppAll.MdiParent = Me
                frmAppAll.Show()
                frmAppAll.Focus()

            Case "Application #1"
                ' Offline, frmAPP1 opens directly and the Talratra variant is never chosen,
                ' whatever gApplication(0) holds.
                If gCommPortOpen = False Then
                    frmAPP1.Dispose()
                    frmAPP1.MdiParent = Me
                    frmAPP1.Show()
                    frmAPP1.Focus()
                    Exit Sub
                End If
                gApp = 1


                ' Same bit test as Detector #1. Its result is held in SetA1 and checked only after
                ' the type read below, so both reads happen even when the detector is absent.
                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 1) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' This repeats the read of register 2031 already made when the click began, so
                ' cbxApplication1 and gApplication(0) are refreshed again just before the choice
                ' below.
                If ModbusRead(2031, 1, 3, gInttype, gSwapByte) = True Then

                    If gIntValStruc.IntVal(0) = 255 Then
                        cbxApplication1.SelectedIndex = cbxApplication1.Items.Count - 1
                    Else
                        cbxApplication1.SelectedIndex = gIntValStruc.IntVal(0)
                        gApplication(0) = CByte(gIntValStruc.IntVal(0))
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' A missing detector is reported only after both reads succeed. If either read
                ' fails, the user hears just the beep.
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' "Not Used" is taken from the combo sitting on its last entry, which the 255 case
                ' above selects. The message only warns, and the application window still opens
                ' afterwards.
                If SetA1 = True And cbxApplication1.SelectedIndex = cbxApplication1.Items.Count - 1 Then
                    MsgBox("Application Type is set to" & Chr(34) & "Not Used" & Chr(34) & vbCrLf & "Configure Application using the Setup Wizard", MsgBoxStyle.Exclamation)

                End If

                Thread.Sleep(10)
                ' Resetting gApp to 1 makes gApplication(gApp - 1) read slot 0, the value just
                ' refreshed from register 2031.
                gApp = 1
                ' Only application #1 switches to the Talratra window for type 2. Applications #2 to
                ' #4 always open their own frmAPPn.
                If gApplication(gApp - 1) = NITUSPRO Then

                    frmTalratraProApp.Dispose()
                    frmTalratraProApp.MdiParent = Me
                    frmTalratraProApp.Show()
                    frmTalratraProApp.Focus()
                Else
                    frmAPP1.Dispose()
                    frmAPP1.MdiParent = Me
                    frmAPP1.Show()
                    frmAPP1.Focus()
                End If
            Case "Application #2"
                If gCommPortOpen = False Then
                    frmAPP2.Dispose()
                    frmAPP2.MdiParent = Me
                    frmAPP2.Show()
                    frmAPP2.Focus()
                    Exit Sub
                End If
                gApp = 1


                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 2) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Each application's type register sits 4000 above the previous one: 2031 + 4000 ×
                ' (n − 1), giving 2031, 6031, 10031 and 14031 for #1 to #4. The value is
                ' written to this application's own slot in gApplication.
                If ModbusRead(6031, 1, 3, gInttype, gSwapByte) = True Then

                    ' On 255 only AppNotUsed is set and gApplication(1) keeps its previous value.
                    ' AppNotUsed is a local, so it starts False on every click.
                    If gIntValStruc.IntVal(0) = 255 Then
                        AppNotUsed = True
                    Else
                        gApplication(1) = CByte(gIntValStruc.IntVal(0))
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' As with application #1, the "Not Used" warning does not stop frmAPP2 from
                ' opening below.
                If SetA1 = True And AppNotUsed Then
                    MsgBox("Application Type is set to" & Chr(34) & "Not Used" & Chr(34) & vbCrLf & "Configure Application using the Setup Wizard", MsgBoxStyle.Exclamation)

                End If
                Thread.Sleep(10)
                ' gApp is set to this application's number only after all reads, so the two reads
                ' above ran with gApp = 1 and the window opens with gApp = 2.
                gApp = 2
                frmAPP2.Dispose()
                frmAPP2.MdiParent = Me
                frmAPP2.Show()
                frmAPP2.Focus()
            Case "Application #3"
                If gCommPortOpen = False Then
                    frmAPP3.Dispose()
                    frmAPP3.MdiParent = Me
                    frmAPP3.Show()
                    frmAPP3.Focus()
                    Exit Sub
                End If
                gApp = 1


                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 4) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Type register for application #3. A value of 255 marks it unused and leaves
                ' gApplication(2) as it was.
                If ModbusRead(10031, 1, 3, gInttype, gSwapByte) = True Then

                    If gIntValStruc.IntVal(0) = 255 Then
                        AppNotUsed = True
                    Else
                        gApplication(2) = CByte(gIntValStruc.IntVal(0))
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Warning only; frmAPP3 still opens with gApp = 3.
                If SetA1 = True And AppNotUsed Then
                    MsgBox("Application Type is set to" & Chr(34) & "Not Used" & Chr(34) & vbCrLf & "Configure Application using the Setup Wizard", MsgBoxStyle.Exclamation)

                End If
                Thread.Sleep(10)
                gApp = 3

                frmAPP3.Dispose()
                frmAPP3.MdiParent = Me
                frmAPP3.Show()
                frmAPP3.Focus()

            Case "Application #4"
                If gCommPortOpen = False Then
                    frmAPP4.Dispose()
                    frmAPP4.MdiParent = Me
                    frmAPP4.Show()
                    frmAPP4.Focus()
                    Exit Sub
                End If
                gApp = 1


                If ModbusRead(161, 1, 4, gInttype, gSwapByte) Then
                    If (gIntValStruc.IntVal(0) And 8) Then
                        SetA1 = True
                        SetA2 = False
                    Else
                        SetA1 = False
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Type register for application #4. A value of 255 marks it unused and leaves
                ' gApplication(3) as it was.
                If ModbusRead(14031, 1, 3, gInttype, gSwapByte) = True Then

                    If gIntValStruc.IntVal(0) = 255 Then
                        AppNotUsed = True
                    Else
                        gApplication(3) = CByte(gIntValStruc.IntVal(0))
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                If SetA1 = False Then
                    MsgBox("Detector doesn't exist", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If SetA1 = True And AppNotUsed Then
                    MsgBox("Application Type is set to" & Chr(34) & "Not Used" & Chr(34) & vbCrLf & "Configure Application using the Setup Wizard", MsgBoxStyle.Exclamation)

                End If
                Thread.Sleep(10)
                ' All reads ran with gApp = 1. It becomes 4 only as frmAPP4 is rebuilt and shown.
                gApp = 4

                frmAPP4.Dispose()
                frmAPP4.MdiParent = Me
                frmAPP4.Show()
                frmAPP4.Focus()

        End Select
    End Sub


#End Region

End Class
