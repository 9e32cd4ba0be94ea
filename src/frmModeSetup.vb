' Loads device settings into this form's combo boxes over Modbus, picking the register blocks by
' which tab is selected. Each MDINGN.ModbusRead call returns a Boolean and leaves its values in
' the shared gIntValStruc.IntVal buffer, so every block must be copied into the controls before
' the next read overwrites that buffer. Any failed read or runtime error beeps and stops early,
' leaving btnSubmit as it was. A successful load enables btnSubmit on every tab except TabPage3,
' which disables it. The wait cursor covers the whole run, and each exit path restores the default
' cursor.
Partial Public Class frmModeSetup
    Inherits System.Windows.Forms.Form

    Private Sub ReadOnce()
        ' Any runtime error ends the read the same way as a failed read. For example, an
        ' instrument value outside a combo box's item range makes SelectedIndex throw, so the
        ' handler beeps, resets the cursor and stops before Submit is enabled.
        On Error GoTo ReadFailed
        ' The reads below block the UI thread, so the wait cursor stays until one of the exit
        ' paths sets it back: a failure branch, the normal end, or ReadFailed.
        Cursor = Cursors.WaitCursor

        ' Tabs are compared by reference. If none of TabPage2 to TabPage7 is selected, no read is
        ' made and only the cursor is reset at the end.
        If TabControl1.SelectedTab Is TabPage2 Then
            ''Read ModeActions 1
            If MDINGN.ModbusRead(241, 26, 3, gInttype, gSwapByte) Then
                ' Each raw register value becomes the item index as it is: a value of 2 selects
                ' the third item, and -1 clears the selection. Even indices go to the first
                ' control of each pair and odd indices to its Action partner, so index 0 pairs
                ' with 1, 2 with 3, and so on up to 24 with 25.
                cbxSTDMode.SelectedIndex = gIntValStruc.IntVal(0)
                cbxSTDAction.SelectedIndex = gIntValStruc.IntVal(1)
                cbxCALMode.SelectedIndex = gIntValStruc.IntVal(2)
                cbxCALAction.SelectedIndex = gIntValStruc.IntVal(3)
                cbxHoldMode.SelectedIndex = gIntValStruc.IntVal(4)
                cbxHoldAction.SelectedIndex = gIntValStruc.IntVal(5)
                cbxXraySafe.SelectedIndex = gIntValStruc.IntVal(6)
                cbxXraySafeAction.SelectedIndex = gIntValStruc.IntVal(7)
                cbxXrayMode.SelectedIndex = gIntValStruc.IntVal(8)
                cbxXrayAction.SelectedIndex = gIntValStruc.IntVal(9)
                cbxRBPFail.SelectedIndex = gIntValStruc.IntVal(10)
                cbxRBPAction.SelectedIndex = gIntValStruc.IntVal(11)
                cbxIBPFail.SelectedIndex = gIntValStruc.IntVal(12)
                cbxIBPAction.SelectedIndex = gIntValStruc.IntVal(13)
                cbxSmartFail.SelectedIndex = gIntValStruc.IntVal(14)
                cbxSmartAction.SelectedIndex = gIntValStruc.IntVal(15)
                cbxSysAlm.SelectedIndex = gIntValStruc.IntVal(16)
                cbxSysAction.SelectedIndex = gIntValStruc.IntVal(17)
                cbxTotalAlm.SelectedIndex = gIntValStruc.IntVal(18)
                cbxTotalAction.SelectedIndex = gIntValStruc.IntVal(19)
                cbxCALAbortAlm.SelectedIndex = gIntValStruc.IntVal(20)
                cbxCALAbortAction.SelectedIndex = gIntValStruc.IntVal(21)
                cbxSensorOverAlm.SelectedIndex = gIntValStruc.IntVal(22)
                cbxSensorOverAction.SelectedIndex = gIntValStruc.IntVal(23)
                cbxSensorUnderAlm.SelectedIndex = gIntValStruc.IntVal(24)
                cbxSensorUnderAction.SelectedIndex = gIntValStruc.IntVal(25)
            Else
                ' On a failed read the method beeps, resets the cursor and returns, so btnSubmit
                ' keeps whatever state an earlier read left it in.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' There is a 10 ms pause between the two reads. The first block has already been
            ' copied out of gIntValStruc, which the next read replaces.
            Threading.Thread.Sleep(10)
            ''read Ao mapping
            If MDINGN.ModbusRead(267, 24, 3, gInttype, gSwapByte) Then
                ' This block starts at 267 = 241 + 26, directly after the first one. Its 24 values
                ' form groups of four for A, B and C: indices 0 to 11 are the Min/Max pairs and 12
                ' to 23 the Low/High pairs.
                cbxAOMinAlmA.SelectedIndex = gIntValStruc.IntVal(0)
                cbxAOMinActionA.SelectedIndex = gIntValStruc.IntVal(1)
                cbxAOMaxAlmA.SelectedIndex = gIntValStruc.IntVal(2)
                cbxAOMaxActionA.SelectedIndex = gIntValStruc.IntVal(3)
                cbxAOMinAlmB.SelectedIndex = gIntValStruc.IntVal(4)
                cbxAOMinActionB.SelectedIndex = gIntValStruc.IntVal(5)
                cbxAOMaxAlmB.SelectedIndex = gIntValStruc.IntVal(6)
                cbxAOMaxActionB.SelectedIndex = gIntValStruc.IntVal(7)
                cbxAOMinAlmC.SelectedIndex = gIntValStruc.IntVal(8)
                cbxAOMinActionC.SelectedIndex = gIntValStruc.IntVal(9)
                cbxAOMaxAlmC.SelectedIndex = gIntValStruc.IntVal(10)
                cbxAOMaxActionC.SelectedIndex = gIntValStruc.IntVal(11)

                cbxAOLowAlmA.SelectedIndex = gIntValStruc.IntVal(12)
                cbxAOLowActionA.SelectedIndex = gIntValStruc.IntVal(13)
                cbxAOHighAlmA.SelectedIndex = gIntValStruc.IntVal(14)
                cbxAOHighActionA.SelectedIndex = gIntValStruc.IntVal(15)
                cbxAOLowAlmB.SelectedIndex = gIntValStruc.IntVal(16)
                cbxAOLowActionB.SelectedIndex = gIntValStruc.IntVal(17)
                cbxAOHighAlmB.SelectedIndex = gIntValStruc.IntVal(18)
                cbxAOHighActionB.SelectedIndex = gIntValStruc.IntVal(19)
                cbxAOLowAlmC.SelectedIndex = gIntValStruc.IntVal(20)
                cbxAOLowActionC.SelectedIndex = gIntValStruc.IntVal(21)
                cbxAOHighAlmC.SelectedIndex = gIntValStruc.IntVal(22)
                cbxAOHighActionC.SelectedIndex = gIntValStruc.IntVal(23)
            Else
                ' If this second read fails, the combos filled from the first block keep their new
                ' values while Submit stays unchanged.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Submit is enabled only after both blocks, 50 values in all, have been placed without
            ' error.
            btnSubmit.Enabled = True

        ElseIf TabControl1.SelectedTab Is TabPage3 Then
            ' This branch alone lets pending window messages, such as the cursor change, be
            ' handled before the blocking read starts.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
            ' This reads 25 values from 221 through 245 with 4 as the third argument, unlike the 3
            ' used for the paired blocks. Each value fills one control, and there are no Action
            ' partners.
            If MDINGN.ModbusRead(221, 25, 4, gInttype, gSwapByte) Then
                ' The first 13 positions use the same layout as the 13-value blocks read on tabs 4
                ' to 7. For example, index 4 is the Xray mode and 12 the sensor-under alarm.
                cbxSTDModeS.SelectedIndex = gIntValStruc.IntVal(0)
                cbxCALModeS.SelectedIndex = gIntValStruc.IntVal(1)
                cbxHoldModeS.SelectedIndex = gIntValStruc.IntVal(2)
                cbxXraySafeS.SelectedIndex = gIntValStruc.IntVal(3)
                cbxXrayModeS.SelectedIndex = gIntValStruc.IntVal(4)

                cbxRBPFailS.SelectedIndex = gIntValStruc.IntVal(5)
                cbxIBPFailS.SelectedIndex = gIntValStruc.IntVal(6)

                cbxSmartFailS.SelectedIndex = gIntValStruc.IntVal(7)
                cbxSysAlmS.SelectedIndex = gIntValStruc.IntVal(8)
                cbxTotalAlmS.SelectedIndex = gIntValStruc.IntVal(9)
                cbxCALAbortAlmS.SelectedIndex = gIntValStruc.IntVal(10)

                cbxSensorOverAlmS.SelectedIndex = gIntValStruc.IntVal(11)
                cbxSensorUnderAlmS.SelectedIndex = gIntValStruc.IntVal(12)

                ' Indices 13 to 18 are the Min/Max controls for A, B and C in order, and 19 to 24
                ' are the Low/High controls.
                cbxAOMinAlmAS.SelectedIndex = gIntValStruc.IntVal(13)
                cbxAOMaxAlmAS.SelectedIndex = gIntValStruc.IntVal(14)
                cbxAOMinAlmBS.SelectedIndex = gIntValStruc.IntVal(15)
                cbxAOMaxAlmBS.SelectedIndex = gIntValStruc.IntVal(16)
                cbxAOMinAlmCS.SelectedIndex = gIntValStruc.IntVal(17)
                cbxAOMaxAlmCS.SelectedIndex = gIntValStruc.IntVal(18)

                cbxAOLowAlmAS.SelectedIndex = gIntValStruc.IntVal(19)
                cbxAOHighAlmAS.SelectedIndex = gIntValStruc.IntVal(20)
                cbxAOLowAlmBS.SelectedIndex = gIntValStruc.IntVal(21)
                cbxAOHighAlmBS.SelectedIndex = gIntValStruc.IntVal(22)
                cbxAOLowAlmCS.SelectedIndex = gIntValStruc.IntVal(23)
                cbxAOHighAlmCS.SelectedIndex = gIntValStruc.IntVal(24)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' After a successful read on this tab, Submit is turned off, so it is not available
            ' while these values are shown.
            btnSubmit.Enabled = False

        ElseIf TabControl1.SelectedTab Is TabPage4 Then
            ''tab4
            If MDINGN.ModbusRead(2311, 26, 3, gInttype, gSwapByte) Then
                ' The block at 2311 has the same 26-value layout as the block at 241, but only
                ' indices 0 to 3, 8 and 9, 12 and 13, and 18 to 25 are used. The values at 4 to 7,
                ' 10 and 11, and 14 to 17 are read and ignored.
                cbxSTDMode1.SelectedIndex = gIntValStruc.IntVal(0)
                cbxSTDAction1.SelectedIndex = gIntValStruc.IntVal(1)
                cbxCALMode1.SelectedIndex = gIntValStruc.IntVal(2)
                cbxCALAction1.SelectedIndex = gIntValStruc.IntVal(3)
                cbxXrayMode1.SelectedIndex = gIntValStruc.IntVal(8)
                cbxXrayAction1.SelectedIndex = gIntValStruc.IntVal(9)
                cbxIBPFail1.SelectedIndex = gIntValStruc.IntVal(12)
                cbxIBPAction1.SelectedIndex = gIntValStruc.IntVal(13)
                cbxTotalAlm1.SelectedIndex = gIntValStruc.IntVal(18)
                cbxTotalAction1.SelectedIndex = gIntValStruc.IntVal(19)
                cbxCALAbortAlm1.SelectedIndex = gIntValStruc.IntVal(20)
                cbxCALAbortAction1.SelectedIndex = gIntValStruc.IntVal(21)
                cbxSensorOverAlm1.SelectedIndex = gIntValStruc.IntVal(22)
                cbxSensorOverAction1.SelectedIndex = gIntValStruc.IntVal(23)
                cbxSensorUnderAlm1.SelectedIndex = gIntValStruc.IntVal(24)
                cbxSensorUnderAction1.SelectedIndex = gIntValStruc.IntVal(25)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' The same 10 ms pause as on TabPage2 separates the two reads. The first block has
            ' already been taken out of the shared buffer.
            Threading.Thread.Sleep(10)
            If MDINGN.ModbusRead(2061, 13, 4, gInttype, gSwapByte) Then
                ' This reads 13 values from 2061, and only indices 0, 1, 4, 6 and 9 to 12 are
                ' used. These are the same positions the TabPage3 block uses for the matching
                ' controls.
                cbxSTDModeS1.SelectedIndex = gIntValStruc.IntVal(0)
                cbxCALModeS1.SelectedIndex = gIntValStruc.IntVal(1)
                cbxXrayModeS1.SelectedIndex = gIntValStruc.IntVal(4)
                cbxIBPFailS1.SelectedIndex = gIntValStruc.IntVal(6)
                cbxTotalAlmS1.SelectedIndex = gIntValStruc.IntVal(9)
                cbxCALAbortAlmS1.SelectedIndex = gIntValStruc.IntVal(10)
                cbxSensorOverAlmS1.SelectedIndex = gIntValStruc.IntVal(11)
                cbxSensorUnderAlmS1.SelectedIndex = gIntValStruc.IntVal(12)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' As on TabPage2, Submit becomes available only after both reads for this tab succeed.
            btnSubmit.Enabled = True
        ElseIf TabControl1.SelectedTab Is TabPage5 Then


            ''tab5
            If MDINGN.ModbusRead(6311, 26, 3, gInttype, gSwapByte) Then
                ' This tab's addresses are 4000 above TabPage4's: 6311 = 2311 + 4000, and the
                ' second read's 6061 = 2061 + 4000. The index mapping is identical, with the
                ' controls suffixed 2 instead of 1.
                cbxSTDMode2.SelectedIndex = gIntValStruc.IntVal(0)
                cbxSTDAction2.SelectedIndex = gIntValStruc.IntVal(1)
                cbxCALMode2.SelectedIndex = gIntValStruc.IntVal(2)
                cbxCALAction2.SelectedIndex = gIntValStruc.IntVal(3)
                cbxXrayMode2.SelectedIndex = gIntValStruc.IntVal(8)
                cbxXrayAction2.SelectedIndex = gIntValStruc.IntVal(9)
                cbxIBPFail2.SelectedIndex = gIntValStruc.IntVal(12)
                cbxIBPAction2.SelectedIndex = gIntValStruc.IntVal(13)
                cbxTotalAlm2.SelectedIndex = gIntValStruc.IntVal(18)
                cbxTotalAction2.SelectedIndex = gIntValStruc.IntVal(19)
                cbxCALAbortAlm2.SelectedIndex = gIntValStruc.IntVal(20)
                cbxCALAbortAction2.SelectedIndex = gIntValStruc.IntVal(21)
                cbxSensorOverAlm2.SelectedIndex = gIntValStruc.IntVal(22)
                cbxSensorOverAction2.SelectedIndex = gIntValStruc.IntVal(23)
                cbxSensorUnderAlm2.SelectedIndex = gIntValStruc.IntVal(24)
                cbxSensorUnderAction2.SelectedIndex = gIntValStruc.IntVal(25)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' This read uses the same 13-value positions as the read at 2061, feeding the S2
            ' controls.
            If MDINGN.ModbusRead(6061, 13, 4, gInttype, gSwapByte) Then
                cbxSTDModeS2.SelectedIndex = gIntValStruc.IntVal(0)
                cbxCALModeS2.SelectedIndex = gIntValStruc.IntVal(1)
                cbxXrayModeS2.SelectedIndex = gIntValStruc.IntVal(4)
                cbxIBPFailS2.SelectedIndex = gIntValStruc.IntVal(6)
                cbxTotalAlmS2.SelectedIndex = gIntValStruc.IntVal(9)
                cbxCALAbortAlmS2.SelectedIndex = gIntValStruc.IntVal(10)
                cbxSensorOverAlmS2.SelectedIndex = gIntValStruc.IntVal(11)
                cbxSensorUnderAlmS2.SelectedIndex = gIntValStruc.IntVal(12)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            btnSubmit.Enabled = True
        ElseIf TabControl1.SelectedTab Is TabPage6 Then

            ' This tab pauses 10 ms before its first read as well, which tabs 4, 5 and 7 do not
            ' do.
            Threading.Thread.Sleep(10)
            ''tab6
            If MDINGN.ModbusRead(10311, 26, 3, gInttype, gSwapByte) Then
                ' The addresses step another 4000: 10311 = 6311 + 4000 here, and 10061 below. The
                ' controls are suffixed 3.
                cbxSTDMode3.SelectedIndex = gIntValStruc.IntVal(0)
                cbxSTDAction3.SelectedIndex = gIntValStruc.IntVal(1)
                cbxCALMode3.SelectedIndex = gIntValStruc.IntVal(2)
                cbxCALAction3.SelectedIndex = gIntValStruc.IntVal(3)
                cbxXrayMode3.SelectedIndex = gIntValStruc.IntVal(8)
                cbxXrayAction3.SelectedIndex = gIntValStruc.IntVal(9)
                cbxIBPFail3.SelectedIndex = gIntValStruc.IntVal(12)
                cbxIBPAction3.SelectedIndex = gIntValStruc.IntVal(13)
                cbxTotalAlm3.SelectedIndex = gIntValStruc.IntVal(18)
                cbxTotalAction3.SelectedIndex = gIntValStruc.IntVal(19)
                cbxCALAbortAlm3.SelectedIndex = gIntValStruc.IntVal(20)
                cbxCALAbortAction3.SelectedIndex = gIntValStruc.IntVal(21)
                cbxSensorOverAlm3.SelectedIndex = gIntValStruc.IntVal(22)
                cbxSensorOverAction3.SelectedIndex = gIntValStruc.IntVal(23)
                cbxSensorUnderAlm3.SelectedIndex = gIntValStruc.IntVal(24)
                cbxSensorUnderAction3.SelectedIndex = gIntValStruc.IntVal(25)

            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' The pause before this read matches the other tabs, and the index positions match the
            ' read at 2061.
            If MDINGN.ModbusRead(10061, 13, 4, gInttype, gSwapByte) Then
                cbxSTDModeS3.SelectedIndex = gIntValStruc.IntVal(0)
                cbxCALModeS3.SelectedIndex = gIntValStruc.IntVal(1)
                cbxXrayModeS3.SelectedIndex = gIntValStruc.IntVal(4)
                cbxIBPFailS3.SelectedIndex = gIntValStruc.IntVal(6)
                cbxTotalAlmS3.SelectedIndex = gIntValStruc.IntVal(9)
                cbxCALAbortAlmS3.SelectedIndex = gIntValStruc.IntVal(10)
                cbxSensorOverAlmS3.SelectedIndex = gIntValStruc.IntVal(11)
                cbxSensorUnderAlmS3.SelectedIndex = gIntValStruc.IntVal(12)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            btnSubmit.Enabled = True

        ElseIf TabControl1.SelectedTab Is TabPage7 Then
            ''tab7
            If MDINGN.ModbusRead(14311, 26, 3, gInttype, gSwapByte) Then
                ' The last step of 4000 gives 14311 and 14061, with controls suffixed 4 and the
                ' same index mapping as tabs 4 to 6.
                cbxSTDMode4.SelectedIndex = gIntValStruc.IntVal(0)
                cbxSTDAction4.SelectedIndex = gIntValStruc.IntVal(1)
                cbxCALMode4.SelectedIndex = gIntValStruc.IntVal(2)
                cbxCALAction4.SelectedIndex = gIntValStruc.IntVal(3)
                cbxXrayMode4.SelectedIndex = gIntValStruc.IntVal(8)
                cbxXrayAction4.SelectedIndex = gIntValStruc.IntVal(9)
                cbxIBPFail4.SelectedIndex = gIntValStruc.IntVal(12)
                cbxIBPAction4.SelectedIndex = gIntValStruc.IntVal(13)
                cbxTotalAlm4.SelectedIndex = gIntValStruc.IntVal(18)
                cbxTotalAction4.SelectedIndex = gIntValStruc.IntVal(19)
                cbxCALAbortAlm4.SelectedIndex = gIntValStruc.IntVal(20)
                cbxCALAbortAction4.SelectedIndex = gIntValStruc.IntVal(21)
                cbxSensorOverAlm4.SelectedIndex = gIntValStruc.IntVal(22)
                cbxSensorOverAction4.SelectedIndex = gIntValStruc.IntVal(23)
                cbxSensorUnderAlm4.SelectedIndex = gIntValStruc.IntVal(24)
                cbxSensorUnderAction4.SelectedIndex = gIntValStruc.IntVal(25)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If
            Threading.Thread.Sleep(10)
            ' This second read fills the S4 controls from the same positions as the other 13-value
            ' blocks.
            If MDINGN.ModbusRead(14061, 13, 4, gInttype, gSwapByte) Then
                cbxSTDModeS4.SelectedIndex = gIntValStruc.IntVal(0)
                cbxCALModeS4.SelectedIndex = gIntValStruc.IntVal(1)
                cbxXrayModeS4.SelectedIndex = gIntValStruc.IntVal(4)
                cbxIBPFailS4.SelectedIndex = gIntValStruc.IntVal(6)
                cbxTotalAlmS4.SelectedIndex = gIntValStruc.IntVal(9)
                cbxCALAbortAlmS4.SelectedIndex = gIntValStruc.IntVal(10)
                cbxSensorOverAlmS4.SelectedIndex = gIntValStruc.IntVal(11)
                cbxSensorUnderAlmS4.SelectedIndex = gIntValStruc.IntVal(12)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Submit is enabled only after both reads for this tab have succeeded.
            btnSubmit.Enabled = True
        End If
        ' On the normal path the cursor is reset here. The Exit Sub that follows is needed so that
        ' execution does not run on into ReadFailed and beep after a good load.
        Cursor = Cursors.Default
        Exit Sub

ReadFailed:
        ' This point is reached only through On Error. Submit is not changed, and any combos set
        ' before the error keep their new values. The error state is cleared when the Sub returns.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Cursor = Cursors.Default
    End Sub
End Class
