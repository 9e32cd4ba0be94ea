Imports Nini
Imports Nini.Config
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.IO
Imports System.io.File
Imports System.Threading
Imports System.Media
Imports System.Windows.Forms
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the gauge setup named by mStr into a file the user picks. Unless mWizardOffline is
    ''' set, each value is first read from the gauge into its control. A template INI from the
    ''' application folder is then copied over the chosen file, the section named mStrDet is filled
    ''' from the controls, and the file is saved.
    ''' </summary>
    Private Sub btnUpload_Click(sender As System.Object, e As System.EventArgs) Handles btnUpload.Click
        ' The dialog's FileName does three jobs below: it is the target of the template copy, the
        ' file the INI source is loaded from and saved to, and the name shown in txtFileName. The
        ' dialog is disposed on the normal path and again in the InavlidData handler, so both ways
        ' out of the sub release it.
        Dim fdlg As SaveFileDialog
        ' The dialog is created before On Error GoTo is set, so it exists by the time any error
        ' can jump to the handler that disposes it.
        fdlg = New SaveFileDialog
        ' source holds the whole INI document. Every case except Standardization loads it from the
        ' copy just made at fdlg.FileName, while Standardization loads the template in the
        ' application folder instead. Values given through Set stay in memory until a Save call
        ' writes them out.
        Dim source As IniConfigSource
        ' sourceConfig points at one section of source at a time. In most cases it stays on the
        ' detector section named mStrDet. In the block-driven calibration path it moves to
        ' TotalBlock and then to each block section in turn, and ends on the last one read.
        Dim sourceConfig As IConfig
        ' Det_Index counts failed attempts for the current read only.
        Dim Det_Index As Byte
        ' Det_Count is how many block sections the density-mode calibration path reads.
        Dim Det_Count As Integer
        ' Str starts as a block section's full name and is cut down to the part after its prefix,
        ' for example from Int2201T2 to 2201T2.
        Dim Str As String
        Dim tempstr As String
        ' Str2 holds the CFG folder path, used after saving to decide how much of the chosen path
        ' to show.
        Dim Str2 As String
        ' ModbusIndex and ModbusLen are parsed from each block section's name.
        Dim ModbusIndex As Integer
        ' ModbusLen is also the upper bound of the inner key loop, so it sets how many keys each
        ' block section receives.
        Dim ModbusLen As Integer
        ' strarray holds the index part and the count part of a block section name.
        Dim strarray() As String
        ' i walks the values inside one block, from 1 up to ModbusLen, and i - 1 is the buffer
        ' position read back for key number i.
        Dim i As Byte
        ' J walks the block sections by position, from 1 up to Det_Count.
        Dim J As Byte

        ' Any run-time error here leaves the sub through InavlidData with a message and without
        ' saving. Examples are a gauge value that is out of range for a control's SelectedIndex,
        ' or a template that cannot be copied.
        On Error GoTo InavlidData

#Region "Form FileDialog Box Selection"
        ' The title joins the two form fields that the rbDet handlers also use to build mStrAll.
        ' mStrDet is the caption of the detector button last checked, and mStr is the setup type,
        ' so the title names the same detector section the file will receive.
        fdlg.Title = "Save " & mStrDet & " " & mStr & " CFG File As"
        ' The setup type fixes the default extension, and every type also offers *.CFG. "Density
        ' Setup" and "General Setup" share DEN. An mStr that is not listed leaves the dialog
        ' without an extension or filter, and none of the cases below matches it either.
        Select Case mStr
            Case "Density Setup", "General Setup"
                ' The filter string alternates a description and a pattern, separated by bars, so
                ' each case offers two choices. FilterIndex is left at its default, so the setup's
                ' own extension is preselected, and DefaultExt is added when the user types a name
                ' without an extension.
                fdlg.DefaultExt = "DEN"
                fdlg.Filter = "CFG File (*.DEN)|*.DEN|CFG File (*.CFG)|*.CFG"
            Case "Level Setup"
                fdlg.DefaultExt = "Lev"
                fdlg.Filter = "CFG File (*.Lev)|*.Lev|CFG File (*.CFG)|*.CFG"
            Case "Temp Compensation"
                fdlg.DefaultExt = "TMP"
                fdlg.Filter = "CFG File (*.TMP)|*.TMP|CFG File (*.CFG)|*.CFG"
            Case "Gauge Calibration"
                fdlg.DefaultExt = "CAL"
                fdlg.Filter = "CFG File (*.CAL)|*.CAL|CFG File (*.CFG)|*.CFG"
            Case "Standardization"
                fdlg.DefaultExt = "STD"
                fdlg.Filter = "CFG File (*.STD)|*.STD|CFG File (*.CFG)|*.CFG"
            Case "Measurement Setup"
                fdlg.DefaultExt = "MEA"
                fdlg.Filter = "CFG File (*.MEA)|*.MEA|CFG File (*.CFG)|*.CFG"
        End Select


#End Region

        ' App_Path() is joined directly to "CFG\" and to the template names, so it must end with a
        ' path separator.
        fdlg.InitialDirectory = App_Path() & "CFG\"
        ' OverwritePrompt only makes the dialog ask when the chosen file already exists. The
        ' dialog writes nothing itself; the file is created or replaced later by FileCopy or by a
        ' Save call.
        fdlg.OverwritePrompt = True
        ' Cancelling the dialog skips everything except disposing it.
        If fdlg.ShowDialog() = DialogResult.OK Then
            ' A short pause separates the closing of the dialog from the first Modbus request of
            ' whichever case runs next.
            Thread.Sleep(50)
            ' This Select tests the same strings as the one that set up the dialog, so a new setup
            ' type needs a case in both. If mStr matches no case here, source is never assigned,
            ' and the Save after the Select raises an error that goes to InavlidData.
            Select Case mStr
                '----------Upload Wizard_DensitySetup.ini------------------
                Case "Density Setup", "General Setup"
                    ' gApp is a 1-based index into gApplication. This test, not mStr, decides the
                    ' branch, so "Density Setup" and "General Setup" both land in whichever branch
                    ' gApplication selects. A value of 2 uses the general reads and the
                    ' Wizard_DensitySetupNP.ini template.
                    If gApplication(gApp - 1) <> NITUSPRO Then

                        ' Offline, none of the reads in this branch run, so the file receives
                        ' whatever the controls hold at that moment, whether typed in by the user
                        ' or left from an earlier load.
                        If Not mWizardOffline Then
                            ' Det_Index is a local Byte, so it starts at 0 anyway, but each read
                            ' below clears it again so it gets its own three attempts.
                            Det_Index = 0
                            ' The wait cursor stays on through all nine reads of this branch. A
                            ' failure part way through exits with the default cursor and writes no
                            ' file, yet the controls filled by the earlier, successful reads keep
                            ' showing the gauge values.
                            Me.Cursor = Cursors.WaitCursor
                            ' Every read below follows the same pattern. There are up to three
                            ' attempts 100 ms apart, counted in Det_Index. After the third failure
                            ' the sub beeps, restores the cursor and exits. Det_Index must be set
                            ' back to 0 before each read, or later reads get fewer attempts.
                            Do
                                ' The second argument is the number of values to read. The fourth
                                ' picks the buffer the branches read back: 2 gives
                                ' gIntValStruc.IntVal, 0 gives gRealValStruc.RealVal, 6 gives
                                ' gUIntValStruc.IntVal and 4 gives gUnsignLongValStruc.LongVal.
                                If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then
                                    ' An error from this assignment jumps straight to InavlidData,
                                    ' skipping the remaining reads and the template copy, so the
                                    ' chosen file is neither created nor changed.
                                    cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    ' The pause comes before the attempt is counted, so even the
                                    ' third failure waits 100 ms before the beep.
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    ' Traced: the first failure sets Det_Index to 1 and the second
                                    ' to 2, and both go round again. The third sets it to 3, the
                                    ' test fails, and the sub beeps and exits. Three failures
                                    ' therefore cost 300 ms of sleep.
                                    If Det_Index < 3 Then
                                        ' Continue Do returns to the top of the loop and skips the
                                        ' Exit Do below, which is what makes the same read run
                                        ' again.
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        ' Exit Sub leaves from inside the loop, so no template is
                                        ' copied and fdlg is not disposed on this exit path.
                                        Exit Sub
                                    End If
                                End If
                                ' This is reached only after a successful read, because every
                                ' failure either continues the loop or exits the sub. Without it
                                ' the loop would read the same register again and again.
                                Exit Do
                            Loop
                            ' Each pause puts a fixed gap between one request and the next: 50 ms
                            ' in most branches and 100 ms in the general setup branch.
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                ' The isotope list comes from 2373, far above the other registers
                                ' of this branch, and is saved as Int2 right after the source head
                                ' value.
                                If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then
                                    cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2035, 1, 3, gInttype, gSwapByte) Then
                                    ' The material type from 2035 is saved as Int4, while the
                                    ' structure unit read later from 2034 is saved as Int3, so key
                                    ' order follows neither read order nor address order.
                                    cbxMaterialType.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                ' Four reals occupy eight registers, 4141 through 4148, and
                                ' positions 0 to 3 go to carrier gravity, carrier MAC, solid
                                ' gravity and solid MAC in that order.
                                If MDINGN.ModbusRead(4141, 4, 3, gRealtype, gSwapByte) Then
                                    txtCarrierGravity.Text = gRealValStruc.RealVal(0)
                                    txtCarrierMAC.Text = gRealValStruc.RealVal(1)
                                    txtSolidGravity.Text = gRealValStruc.RealVal(2)
                                    txtSolidMAC.Text = gRealValStruc.RealVal(3)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
                                    ' The primary selection from 2063 is saved as Int6, and the
                                    ' density unit from 2061, read next, as Int5.
                                    cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
                                    cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2034, 1, 3, gInttype, gSwapByte) Then
                                    cbxStructureUnit.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2065, 1, 3, gInttype, gSwapByte) Then
                                    ' The value from 2065 fills cbxSolType, saved as Int7, the
                                    ' last of the values this branch reads into a list.
                                    cbxSolType.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(4093, 1, 3, gRealtype, gSwapByte) Then
                                    ' The pipe inner diameter from 4093 is one real, two registers
                                    ' wide, and is saved as Float5, between the gravity and MAC
                                    ' values and the four polynomial coefficients.
                                    txtPipeID.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                ' 4149 is 4141 plus eight registers, which is four real values of
                                ' two registers each. So these two blocks follow each other with
                                ' no gap.
                                If MDINGN.ModbusRead(4149, 4, 3, gRealtype, gSwapByte) Then
                                    ' The four coefficients A to D land in Float6 to Float9 in
                                    ' read order, unlike the values of the 4141 block, which are
                                    ' reordered.
                                    txtSolPolyA.Text = gRealValStruc.RealVal(0)
                                    txtSolPolyB.Text = gRealValStruc.RealVal(1)
                                    txtSolPolyC.Text = gRealValStruc.RealVal(2)
                                    txtSolPolyD.Text = gRealValStruc.RealVal(3)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            ' The default cursor comes back before the file work, which in this
                            ' branch makes no further Modbus requests.
                            Me.Cursor = Cursors.Default
                        End If
                        ' FileCopy overwrites an existing file of the same name, so the dialog's
                        ' overwrite prompt is the only confirmation. The copy comes after every
                        ' read, so a read that fails three times leaves the chosen file as it was.
                        FileCopy(App_Path() & "Wizard_DensitySetup.ini", fdlg.FileName)
                        ' Loading from fdlg.FileName means every section change acts on the copy,
                        ' and the template in the application folder is left as it was.
                        source = New IniConfigSource(fdlg.FileName)
                        ' The lookup returns Nothing when the template has no section of that
                        ' exact name, which the block below handles.
                        sourceConfig = source.Configs(mStrDet)
                        ' When the template has no section named mStrDet, its Det1 section is
                        ' removed and an empty section under mStrDet takes its place. The section
                        ' then holds only the keys Set below; nothing else from Det1 is carried
                        ' over.
                        If sourceConfig Is Nothing Then
                            ' Take out Det1 and replace with DetX
                            sourceConfig = source.Configs("Det1")
                            source.Configs.Remove(sourceConfig)
                            ' Add back with new name
                            sourceConfig = source.AddConfig(mStrDet)
                        End If

                        ' Each Int key stores the list's SelectedIndex, not its text. A ComboBox
                        ' with nothing selected reports -1, and that -1 is written to the file as
                        ' it is.
                        sourceConfig.Set("Int1", cbxSourceHead.SelectedIndex)
                        sourceConfig.Set("Int2", cbxisotope.SelectedIndex)
                        sourceConfig.Set("Int3", cbxStructureUnit.SelectedIndex)
                        sourceConfig.Set("Int4", cbxMaterialType.SelectedIndex)
                        sourceConfig.Set("Int5", cbxDensityUnit.SelectedIndex)
                        sourceConfig.Set("Int6", cbxPrimary.SelectedIndex)
                        ' Int1 to Int7 hold the seven values read from the gauge in this branch;
                        ' Int8 and Int9 follow from controls this branch does not read.
                        sourceConfig.Set("Int7", cbxSolType.SelectedIndex)
                        ' cbxDensityType and cbxOilfieldUnit are never read from the gauge in this
                        ' sub, so they are saved as currently shown, even online.
                        sourceConfig.Set("Int8", cbxDensityType.SelectedIndex)
                        sourceConfig.Set("Int9", cbxOilfieldUnit.SelectedIndex)

                        ' Key numbers do not follow read order. Float2 is solid gravity although
                        ' it arrived as the third value of the 4141 block, and Float3 is carrier
                        ' MAC from the second.
                        sourceConfig.Set("Float1", txtCarrierGravity.Text)
                        sourceConfig.Set("Float2", txtSolidGravity.Text)
                        sourceConfig.Set("Float3", txtCarrierMAC.Text)
                        sourceConfig.Set("Float4", txtSolidMAC.Text)
                        sourceConfig.Set("Float5", txtPipeID.Text)
                        sourceConfig.Set("Float6", txtSolPolyA.Text)
                        sourceConfig.Set("Float7", txtSolPolyB.Text)
                        sourceConfig.Set("Float8", txtSolPolyC.Text)
                        ' Float6 to Float9 complete the nine real keys; the same Float names in
                        ' other templates hold different values, so keys are only meaningful per
                        ' setup type.
                        sourceConfig.Set("Float9", txtSolPolyD.Text)

                    Else
                        '----------General Setup------------------
                        If Not mWizardOffline Then

                            Det_Index = 0

                            ' In this branch the default cursor comes back after the 50102 read
                            ' and again after the orientation read, with no wait cursor set in
                            ' between, so most of these reads run under the default cursor.
                            Me.Cursor = Cursors.WaitCursor
                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' The detector count from 50102 is saved as Int1 of the NP
                                ' template and the source type from 50013 as Int2, so these two
                                ' reads fix the first keys of the section.
                                If MDINGN.ModbusRead(50102, 1, 3, gInttype, gSwapByte) Then
                                    cbxNumberofDetector.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Me.Cursor = Cursors.Default

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' The source type is the second integer key, Int2, although its
                                ' register, 50013, is the lowest address read in this branch.
                                If MDINGN.ModbusRead(50013, 1, 3, gInttype, gSwapByte) Then
                                    cbxSourceType.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' This read returns two consecutive integers. The second becomes
                                ' cbxDetectorLength, whose index offsets the threshold and
                                ' resistance-ratio addresses further down.
                                If MDINGN.ModbusRead(50020, 2, 3, gInttype, gSwapByte) Then
                                    cbxBinSize.SelectedIndex = gIntValStruc.IntVal(0)
                                    cbxDetectorLength.SelectedIndex = gIntValStruc.IntVal(1)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' Register 52355 holds one real, two registers wide, and is saved
                                ' last of the nine geometry and timing floats, as Float9.
                                If MDINGN.ModbusRead(52355, 1, 3, gRealtype, gSwapByte) Then
                                    txtSampleTime.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' Two adjacent integers from 50104 fill the density unit list and
                                ' the detector length unit list, which are saved as Int8 and Int6.
                                If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) Then
                                    cbxDensityUnitNP.SelectedIndex = gIntValStruc.IntVal(0)
                                    cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(52331, 1, 3, gRealtype, gSwapByte) Then
                                    ' The source elevation from 52331 and the start position from
                                    ' 52333 are neighbouring reals read one at a time; they are
                                    ' saved as Float2 and Float1, in reverse of read order.
                                    txtSourceElevation.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(52333, 1, 3, gRealtype, gSwapByte) Then
                                    txtStartPosition.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(50107, 1, 3, gInttype, gSwapByte) Then
                                    ' The orientation from 50107 is saved as Int4, while 50106,
                                    ' read next, becomes Int7.
                                    cbxOriention.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Me.Cursor = Cursors.Default
                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(50106, 1, 3, gInttype, gSwapByte) Then
                                    cbxReconstructionMethod.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(52319, 4, 3, gRealtype, gSwapByte) Then
                                    ' Four reals from 52319 span 52319 to 52326. Positions 0, 1
                                    ' and 3 feed outer diameter, wall thickness and insulation
                                    ' thickness, which are saved as Float4, Float5 and Float6.
                                    txtVesselOuterDiameter.Text = gRealValStruc.RealVal(0)
                                    txtVesselWallThickness.Text = gRealValStruc.RealVal(1)
                                    txtInsulationThickness.Text = gRealValStruc.RealVal(3)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(50121, 1, 3, gInttype, gSwapByte) Then
                                    ' The correction method from 50121 is saved as Int3, ahead of
                                    ' orientation and the length values.
                                    cbxCorrectionMethod.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(52335, 2, 3, gRealtype, gSwapByte) Then
                                    ' Register 52335 follows the start position at 52333 directly,
                                    ' so touch angle and touch position continue that run of
                                    ' reals; they are saved as Float7 and Float8.
                                    txtTouchAngle.Text = gRealValStruc.RealVal(0)
                                    txtTouchPosition.Text = gRealValStruc.RealVal(1)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(50114, 1, 3, gUInttype, gSwapByte) Then
                                    ' The polynomial order is read with type 6 into gUIntValStruc,
                                    ' unlike the other selections in this branch, which use
                                    ' gIntValStruc.
                                    cbxProjectPolyOrder.SelectedIndex = (gUIntValStruc.IntVal(0))
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' Ten reals take twenty registers, 52377 to 52396. Coefficient a0
                                ' is position 0 and a9 position 9, and they are saved in the same
                                ' order as Float10 to Float19.
                                If MDINGN.ModbusRead(52377, 10, 3, gRealtype, gSwapByte) Then
                                    txtDetectorCoeffa0.Text = gRealValStruc.RealVal(0)
                                    txtDetectorCoeffa1.Text = gRealValStruc.RealVal(1)
                                    txtDetectorCoeffa2.Text = gRealValStruc.RealVal(2)
                                    txtDetectorCoeffa3.Text = gRealValStruc.RealVal(3)
                                    txtDetectorCoeffa4.Text = gRealValStruc.RealVal(4)
                                    txtDetectorCoeffa5.Text = gRealValStruc.RealVal(5)
                                    txtDetectorCoeffa6.Text = gRealValStruc.RealVal(6)
                                    txtDetectorCoeffa7.Text = gRealValStruc.RealVal(7)
                                    txtDetectorCoeffa8.Text = gRealValStruc.RealVal(8)
                                    txtDetectorCoeffa9.Text = gRealValStruc.RealVal(9)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' The register is offset by cbxDetectorLength.SelectedIndex, which
                                ' the 50020 read has just set, so that read must stay ahead of
                                ' this one. With index 2 the three threshold reads use 50024,
                                ' 50032 and 50040.
                                If MDINGN.ModbusRead(50022 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                                    ' The threshold values come back through gUIntValStruc and are
                                    ' placed in text boxes, and the file later takes them from
                                    ' that text as Int11, Int12 and Int13.
                                    txtAMPLowThreshold0.Text = gUIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' The high threshold table starts eight registers after the low
                                ' one, at 50030, and the sum table eight after that, at 50038.
                                ' With index 0 the first entry of each table is read: 50022, 50030
                                ' and 50038.
                                If MDINGN.ModbusRead(50030 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                                    txtAMPHighThreshold0.Text = gUIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop


                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(50038 + cbxDetectorLength.SelectedIndex, 1, 3, gUInttype, gSwapByte) Then
                                    txtAMPSumThreshold0.Text = gUIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Thread.Sleep(100)

                            Det_Index = 0

                            Do
                                ' Each step of the detector length index moves two registers here,
                                ' because a real value spans two registers. Index 2 reads register
                                ' 52205.
                                If MDINGN.ModbusRead(52201 + cbxDetectorLength.SelectedIndex * 2, 1, 3, gRealtype, gSwapByte) Then
                                    ' The resistance ratio is saved as Float3, between the source
                                    ' elevation and the vessel dimensions.
                                    txtResistanceRatio0.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Me.Cursor = Cursors.Default
                        End If
                        ' This branch uses its own template, Wizard_DensitySetupNP.ini, and fills
                        ' Int1 to Int13 and Float1 to Float19, many more keys than the other
                        ' density template.
                        FileCopy(App_Path() & "Wizard_DensitySetupNP.ini", fdlg.FileName)
                        source = New IniConfigSource(fdlg.FileName)
                        sourceConfig = source.Configs(mStrDet)
                        If sourceConfig Is Nothing Then
                            ' Take out Det1 and replace with DetX
                            sourceConfig = source.Configs("Det1")
                            source.Configs.Remove(sourceConfig)
                            ' Add back with new name
                            sourceConfig = source.AddConfig(mStrDet)
                        End If


                        ' The Int keys begin with counts and modes taken from list selections;
                        ' Int11 to Int13 are taken from text boxes even though they hold whole
                        ' numbers.
                        sourceConfig.Set("Int1", cbxNumberofDetector.SelectedIndex)
                        sourceConfig.Set("Int2", cbxSourceType.SelectedIndex)
                        sourceConfig.Set("Int3", cbxCorrectionMethod.SelectedIndex)
                        sourceConfig.Set("Int4", cbxOriention.SelectedIndex)
                        sourceConfig.Set("Int5", cbxDetectorLength.SelectedIndex)
                        sourceConfig.Set("Int6", cbxDetectorLengthUnit.SelectedIndex)
                        sourceConfig.Set("Int7", cbxReconstructionMethod.SelectedIndex)
                        sourceConfig.Set("Int8", cbxDensityUnitNP.SelectedIndex)
                        sourceConfig.Set("Int9", cbxBinSize.SelectedIndex)
                        sourceConfig.Set("Int10", cbxProjectPolyOrder.SelectedIndex)
                        sourceConfig.Set("Int11", txtAMPLowThreshold0.Text)
                        sourceConfig.Set("Int12", txtAMPHighThreshold0.Text)
                        sourceConfig.Set("Int13", txtAMPSumThreshold0.Text)

                        ' Float1 to Float9 hold the geometry and timing values, and Float10 to
                        ' Float19 the ten detector coefficients.
                        sourceConfig.Set("Float1", txtStartPosition.Text)
                        sourceConfig.Set("Float2", txtSourceElevation.Text)
                        sourceConfig.Set("Float3", txtResistanceRatio0.Text)
                        sourceConfig.Set("Float4", txtVesselOuterDiameter.Text)
                        sourceConfig.Set("Float5", txtVesselWallThickness.Text)
                        sourceConfig.Set("Float6", txtInsulationThickness.Text)
                        sourceConfig.Set("Float7", txtTouchAngle.Text)
                        sourceConfig.Set("Float8", txtTouchPosition.Text)
                        sourceConfig.Set("Float9", txtSampleTime.Text)

                        sourceConfig.Set("Float10", txtDetectorCoeffa0.Text)
                        sourceConfig.Set("Float11", txtDetectorCoeffa1.Text)
                        sourceConfig.Set("Float12", txtDetectorCoeffa2.Text)
                        sourceConfig.Set("Float13", txtDetectorCoeffa3.Text)
                        sourceConfig.Set("Float14", txtDetectorCoeffa4.Text)
                        sourceConfig.Set("Float15", txtDetectorCoeffa5.Text)
                        sourceConfig.Set("Float16", txtDetectorCoeffa6.Text)
                        sourceConfig.Set("Float17", txtDetectorCoeffa7.Text)
                        sourceConfig.Set("Float18", txtDetectorCoeffa8.Text)
                        sourceConfig.Set("Float19", txtDetectorCoeffa9.Text)
                    End If

                    '----------Upload Wizard_LevelSetup.ini------------------
                Case "Level Setup"
                    If Not mWizardOffline Then
                        Det_Index = 0

                        Me.Cursor = Cursors.WaitCursor
                        Do
                            ' Registers 2032 and 2373 are read here exactly as in the other
                            ' density branch and land in the same two controls, saved again as
                            ' Int1 and Int2.
                            If MDINGN.ModbusRead(2032, 1, 3, gInttype, gSwapByte) Then
                                cbxSourceHead.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(2373, 1, 3, gInttype, gSwapByte) Then
                                cbxisotope.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' Four adjacent integers from 2067 give the level unit, level type,
                            ' vapor compensation and cascade selection; only the level unit gets
                            ' the 255 handling.
                            If MDINGN.ModbusRead(2067, 4, 3, gInttype, gSwapByte) Then
                                ' As for the measurement types, 255 maps to the last entry of
                                ' cbxLevelUnit. Any other value must be a valid index into the
                                ' list.
                                If gIntValStruc.IntVal(0) = 255 Then
                                    ' Traced: for a unit list of six entries, a gauge value of 255
                                    ' selects index 5, and the file stores 5.
                                    cbxLevelUnit.SelectedIndex = (cbxLevelUnit.Items.Count - 1)
                                Else
                                    cbxLevelUnit.SelectedIndex = gIntValStruc.IntVal(0)
                                End If
                                cbxLevelType.SelectedIndex = gIntValStruc.IntVal(1)
                                cbxVaporComp.SelectedIndex = gIntValStruc.IntVal(2)
                                cbxCascadeLevel.SelectedIndex = gIntValStruc.IntVal(3) '----new
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(2036, 1, 3, gInttype, gSwapByte) Then
                                ' Detector 1's length unit and length come from 2036 and 4095, the
                                ' base registers that the other detectors repeat in 4000-register
                                ' steps.
                                cbxDetectorLengthUnit1.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        Threading.Thread.Sleep(50)
                        ' Det_Index is cleared between the last two reads outside the gApp test so
                        ' that the length read keeps all three attempts.
                        Det_Index = 0
                        Do
                            If MDINGN.ModbusRead(4095, 1, 3, gRealtype, gSwapByte) Then
                                txtDetectorLength1.Text = gRealValStruc.RealVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        ' The other detectors are read only when gApp is 1. Their register numbers
                        ' step by 4000 from one detector to the next: the length unit sits at
                        ' 2036, 6036, 10036 and 14036, and the length at 4095, 8095 and 12095. For
                        ' any other gApp those controls keep their current contents and are saved
                        ' as shown.
                        If gApp = 1 Then
                            Do
                                If MDINGN.ModbusRead(6036, 1, 3, gInttype, gSwapByte) Then
                                    cbxDetectorLengthUnit2.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(10036, 1, 3, gInttype, gSwapByte) Then
                                    cbxDetectorLengthUnit3.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                ' 14036 is 2036 plus three steps of 4000, the fourth detector's
                                ' copy of the length unit register.
                                If MDINGN.ModbusRead(14036, 1, 3, gInttype, gSwapByte) Then
                                    cbxDetectorLengthUnit4.SelectedIndex = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                ' 8095 is 4095 plus 4000, the second detector's copy of the length
                                ' register, and 12095 below is the third.
                                If MDINGN.ModbusRead(8095, 1, 3, gRealtype, gSwapByte) Then
                                    txtDetectorLength2.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(12095, 1, 3, gRealtype, gSwapByte) Then
                                    txtDetectorLength3.Text = gRealValStruc.RealVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0
                        End If

                        ' Det_Index is 0 here on both paths. It was reset before the If when gApp
                        ' is not 1, and at the end of the block when it is.
                        Do
                            ' Register 4281 is also the one btnAccept_Click writes with the Pipe
                            ' Full density, and the Standardization and Gauge Calibration cases
                            ' read it again under other names; here its value is shown as the
                            ' minimum span.
                            If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) Then
                                txtMinSpan.Text = gRealValStruc.RealVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' 4287 sits six registers, three reals, after 4281, and the value is
                            ' saved as Float5 next to the minimum span in Float4.
                            If MDINGN.ModbusRead(4287, 1, 3, gRealtype, gSwapByte) Then
                                txtMaxSpan.Text = gRealValStruc.RealVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        ' The default cursor comes back before the template copy, which happens
                        ' whether or not the reads ran.
                        Me.Cursor = Cursors.Default

                    End If
                    ' The template copy comes after the reads, so a failed read leaves any
                    ' existing file at the chosen path untouched.
                    FileCopy(App_Path() & "Wizard_LevelSetup.ini", fdlg.FileName)
                    source = New IniConfigSource(fdlg.FileName)
                    sourceConfig = Source.Configs(mStrDet)
                    If sourceConfig Is Nothing Then
                        ' Take out Det1 and replace with DetX
                        sourceConfig = source.Configs("Det1")
                        source.Configs.Remove(sourceConfig)
                        ' Add back with new name
                        sourceConfig = source.AddConfig(mStrDet)
                    End If

                    sourceConfig.Set("Int1", cbxSourceHead.SelectedIndex)
                    sourceConfig.Set("Int2", cbxisotope.SelectedIndex)
                    ' A gauge value of 255 is therefore saved as the last index of cbxLevelUnit,
                    ' not as 255.
                    sourceConfig.Set("Int3", cbxLevelUnit.SelectedIndex)
                    sourceConfig.Set("Int4", cbxLevelType.SelectedIndex)
                    sourceConfig.Set("Int5", cbxVaporComp.SelectedIndex)
                    sourceConfig.Set("Int6", cbxCascadeLevel.SelectedIndex)
                    ' Int7 to Int9 hold the length units of detectors 1 to 3, matching Float1 to
                    ' Float3 below.
                    sourceConfig.Set("Int7", cbxDetectorLengthUnit1.SelectedIndex)
                    sourceConfig.Set("Int8", cbxDetectorLengthUnit2.SelectedIndex)
                    sourceConfig.Set("Int9", cbxDetectorLengthUnit3.SelectedIndex)
                    sourceConfig.Set("Float1", txtDetectorLength1.Text)
                    sourceConfig.Set("Float2", txtDetectorLength2.Text)
                    sourceConfig.Set("Float3", txtDetectorLength3.Text)
                    ' Float4 and Float5 hold the span values read from 4281 and 4287.
                    sourceConfig.Set("Float4", txtMinSpan.Text)
                    sourceConfig.Set("Float5", txtMaxSpan.Text)

                    '----------Upload Wizard_TempComp.ini------------------
                Case "Temp Compensation"
                    '----------------------------------------------------
                    If Not mWizardOffline Then
                        ' Offline, this case goes straight to the template copy and saves the
                        ' controls as shown.
                        Me.Cursor = Cursors.WaitCursor
                        Det_Index = 0
                        Do
                            ' The input source from 2191 is saved as Int1, and the two polynomial
                            ' selections read later from 2192, the next register, follow as Int2
                            ' and Int3.
                            If MDINGN.ModbusRead(2191, 1, 3, gInttype, gSwapByte) Then
                                cbxTempInputSourceTC.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(2013, 1, 3, gInttype, gSwapByte) Then
                                cbxTemperatureUnit.SelectedIndex = gIntValStruc.IntVal(0)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(4231, 1, 3, gRealtype, gSwapByte) Then
                                ' The hold temperature from 4231 is saved as Float3, after the
                                ' reference temperature and co-factor.
                                txtTempHoldTC.Text = gRealValStruc.RealVal(0)

                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' The 4 mA and 20 mA values are adjacent reals at 4005 and 4007, read
                            ' in one request.
                            If MDINGN.ModbusRead(4005, 2, 3, gRealtype, gSwapByte) Then
                                txtTemp4mA.Text = gRealValStruc.RealVal(0)
                                txtTemp20mA.Text = gRealValStruc.RealVal(1)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(2192, 2, 3, gInttype, gSwapByte) Then
                                cboPolyeq1.SelectedIndex = gIntValStruc.IntVal(0)
                                cboPolyeq2.SelectedIndex = gIntValStruc.IntVal(1)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' The reference temperature and co-factor from 4265 and 4267 become
                            ' Float1 and Float2, the first real keys of the section.
                            If MDINGN.ModbusRead(4265, 2, 3, gRealtype, gSwapByte) Then
                                txtReferenceTemp.Text = gRealValStruc.RealVal(0)
                                txtTempCoFactor.Text = gRealValStruc.RealVal(1)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' Equation 1 has four coefficients over 4233 to 4240. Equation 2
                            ' starts at 4249 and has three, so its values fill Float8 to Float10
                            ' after equation 1's Float4 to Float7.
                            If MDINGN.ModbusRead(4233, 4, 3, gRealtype, gSwapByte) Then
                                txtCoefAeq1.Text = gRealValStruc.RealVal(0)
                                txtCoefBeq1.Text = gRealValStruc.RealVal(1)
                                txtCoefCeq1.Text = gRealValStruc.RealVal(2)
                                txtCoefDeq1.Text = gRealValStruc.RealVal(3)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            If MDINGN.ModbusRead(4249, 3, 3, gRealtype, gSwapByte) Then
                                txtCoefAeq2.Text = gRealValStruc.RealVal(0)
                                txtCoefBeq2.Text = gRealValStruc.RealVal(1)
                                txtCoefCeq2.Text = gRealValStruc.RealVal(2)

                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        ' The default cursor comes back before the template copy, on the only path
                        ' that reaches it.
                        Me.Cursor = Cursors.Default


                    End If
                    ' The template copy follows every read, so a failure above leaves the chosen
                    ' file as it was.
                    FileCopy(App_Path() & "Wizard_TempComp.ini", fdlg.FileName)
                    source = New IniConfigSource(fdlg.FileName)
                    sourceConfig = Source.Configs(mStrDet)
                    If sourceConfig Is Nothing Then
                        ' Take out Det1 and replace with DetX
                        sourceConfig = source.Configs("Det1")
                        source.Configs.Remove(sourceConfig)
                        ' Add back with new name
                        sourceConfig = source.AddConfig(mStrDet)
                    End If

                    ' The temperature unit is Int4 although it was the second value read. Float11
                    ' and Float12 hold the 4 mA and 20 mA values from the 4005 read.
                    sourceConfig.Set("Int1", cbxTempInputSourceTC.SelectedIndex)
                    sourceConfig.Set("Int2", cboPolyeq1.SelectedIndex)
                    sourceConfig.Set("Int3", cboPolyeq2.SelectedIndex)
                    sourceConfig.Set("Int4", cbxTemperatureUnit.SelectedIndex)
                    sourceConfig.Set("Float1", txtReferenceTemp.Text)
                    sourceConfig.Set("Float2", txtTempCoFactor.Text)
                    sourceConfig.Set("Float3", txtTempHoldTC.Text)
                    sourceConfig.Set("Float4", txtCoefAeq1.Text)
                    sourceConfig.Set("Float5", txtCoefBeq1.Text)
                    sourceConfig.Set("Float6", txtCoefCeq1.Text)
                    sourceConfig.Set("Float7", txtCoefDeq1.Text)
                    sourceConfig.Set("Float8", txtCoefAeq2.Text)
                    sourceConfig.Set("Float9", txtCoefBeq2.Text)
                    sourceConfig.Set("Float10", txtCoefCeq2.Text)
                    sourceConfig.Set("Float11", txtTemp4mA.Text)
                    sourceConfig.Set("Float12", txtTemp20mA.Text)
                    '----------------------------------------------------------
                    '----------Upload Wizard_STD.ini------------------
                Case "Standardization"
                    '-------------------------------------------------
                    source = New IniConfigSource(App_Path() & "Wizard_STD.ini")
                    ' Unlike the other cases, this one opens the template in the application
                    ' folder directly instead of copying it first, and picks its section before
                    ' the reads, because the reads below write into that section directly.
                    sourceConfig = source.Configs(mStrDet)
                    If sourceConfig Is Nothing Then
                        ' Take out Det1 and replace with DetX
                        sourceConfig = source.Configs("Det1")
                        source.Configs.Remove(sourceConfig)
                        ' Add back with new name
                        sourceConfig = source.AddConfig(mStrDet)
                    End If
                    If Not mWizardOffline Then
                        Me.Cursor = Cursors.WaitCursor
                        Det_Index = 0
                        Do
                            ' Two consecutive integers arrive here. The first selects the
                            ' standardization type, and the second is shown as text for the cycle
                            ' time and saved later as Int2.
                            If MDINGN.ModbusRead(2171, 2, 3, gInttype, gSwapByte) Then
                                ' btnAccept_Click later compares cboSTDType.Text with "Bypassed",
                                ' "Pipe Full" and "Not Empty", so the gauge's index only means
                                ' those types if the list holds them at the matching positions.
                                cboSTDType.SelectedIndex = gIntValStruc.IntVal(0)
                                txtCycleTimeSTD.Text = gIntValStruc.IntVal(1)
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        ' The template was loaded before this If. The chosen file is written
                        ' only after every read has succeeded.
                        Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' The seven integers from 2176 go straight from IntVal(0) to IntVal(6)
                            ' into Int3 to Int9, without being placed in any control.
                            If MDINGN.ModbusRead(2176, 7, 3, gInttype, gSwapByte) Then
                                ' btnStartSTD_Click reads the six date and time values from 2177,
                                ' so Int4 to Int9 here carry the same registers, 2177 to 2182, and
                                ' Int3 comes from 2176.
                                sourceConfig.Set("Int3", gIntValStruc.IntVal(0))
                                sourceConfig.Set("Int4", gIntValStruc.IntVal(1))
                                sourceConfig.Set("Int5", gIntValStruc.IntVal(2))
                                sourceConfig.Set("Int6", gIntValStruc.IntVal(3))
                                sourceConfig.Set("Int7", gIntValStruc.IntVal(4))
                                sourceConfig.Set("Int8", gIntValStruc.IntVal(5))
                                sourceConfig.Set("Int9", gIntValStruc.IntVal(6))
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' 4271 is where btnAccept_Click stores the standard count, so Float2
                            ' receives the count accepted last, or 1 if the last accept was in
                            ' Bypassed mode.
                            If MDINGN.ModbusRead(4271, 1, 3, gRealtype, gSwapByte) Then
                                sourceConfig.Set("Float2", gRealValStruc.RealVal(0))
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop

                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        Do
                            ' Four reals from 4457 cover 4457 to 4464. The first is the value
                            ' btnStartSTD_Click shows as the last standard count; it is saved as
                            ' Float3, the second as Float4 and the fourth as Float6.
                            If MDINGN.ModbusRead(4457, 4, 3, gRealtype, gSwapByte) Then
                                sourceConfig.Set("Float3", gRealValStruc.RealVal(0))
                                sourceConfig.Set("Float4", gRealValStruc.RealVal(1))
                                sourceConfig.Set("Float6", gRealValStruc.RealVal(3))
                            Else
                                Thread.Sleep(100)
                                Det_Index += 1
                                If Det_Index < 3 Then
                                    Continue Do
                                Else
                                    My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
                        Threading.Thread.Sleep(50)

                        Det_Index = 0

                        ' The Do wraps the application test so that Continue Do retries the same
                        ' register. A gApplication value of 0 reads 4281 and any other value reads
                        ' 4295, both into Float1.
                        Do
                            If gApplication(gApp - 1) = DENSITY Then
                                ' btnAccept_Click writes the Pipe Full density to 4281 and the Not
                                ' Empty density to 4295, the two registers chosen between here.
                                If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) Then
                                    sourceConfig.Set("Float1", gRealValStruc.RealVal(0))
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                            Else 'improvement 2 - density mode
                                If MDINGN.ModbusRead(4295, 1, 3, gRealtype, gSwapByte) Then
                                    sourceConfig.Set("Float1", gRealValStruc.RealVal(0))
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' A successful read on either branch reaches this Exit Do, because
                            ' both failure paths either continue the loop or exit the sub.
                            Exit Do
                        Loop

                        ' The default cursor comes back before Int1 and Int2 are set, which
                        ' offline take the controls as shown.
                        Me.Cursor = Cursors.Default


                    End If
                    ' Int1 and Int2 come from the controls, which online the 2171 read at the
                    ' start of this case has filled.
                    sourceConfig.Set("Int1", cboSTDType.SelectedIndex)
                    sourceConfig.Set("Int2", txtCycleTimeSTD.Text)
                    ' The edited template is written to the chosen path here; the template in the
                    ' application folder is not the target of this save.
                    source.Save(fdlg.FileName)

                    '----------Upload Wizard_CAL.ini------------------
                Case "Gauge Calibration"
                    ' Offline, this case skips all reads and the application test inside, and the
                    ' fixed CAL layout is written from the controls below.
                    If Not mWizardOffline Then
                        Me.Cursor = Cursors.WaitCursor
                        Det_Index = 0
                        Thread.Sleep(100)
                        ' A gApplication value of 2 takes the block-driven path below, which
                        ' writes gauge values straight into Wizard_CALNPro.ini. Any other value
                        ' fills the controls, and the fixed Wizard_CAL.ini layout is written after
                        ' this If.
                        If gApplication(gApp - 1) <> NITUSPRO Then

                            Do
                                ' Two adjacent integers from 2201 give the calibration method list
                                ' index and the cycle time, saved as Int1 and Int2.
                                If MDINGN.ModbusRead(2201, 2, 3, gInttype, gSwapByte) Then
                                    cbxCALMethod.SelectedIndex = gIntValStruc.IntVal(0)
                                    txtCycleTimeCAL.Text = gIntValStruc.IntVal(1)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)
                            Det_Index = 0
                            Do
                                ' Seven reals fill 4281 to 4294, fourteen registers, ending right
                                ' where the 4295 block begins. Point 1 and point 2 each give a
                                ' density, a standard ratio and a count, and the slope is last.
                                If MDINGN.ModbusRead(4281, 7, 3, gRealtype, gSwapByte) Then
                                    txtCALDensityP1.Text = gRealValStruc.RealVal(0)
                                    txtCALSTDRatioP1.Text = gRealValStruc.RealVal(1)
                                    txtCountP1.Text = gRealValStruc.RealVal(2)
                                    txtCALDensityP2.Text = gRealValStruc.RealVal(3)
                                    txtCALSTDRatioP2.Text = gRealValStruc.RealVal(4)
                                    txtCountP2.Text = gRealValStruc.RealVal(5)
                                    txtDensitySlope.Text = gRealValStruc.RealVal(6)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)
                            Det_Index = 0
                            Do
                                ' 4295 and 4315 are twenty registers apart, which matches ten real
                                ' values. B1 to B5 and B6 to B10 are therefore one run of twenty
                                ' values, read in two halves.
                                If MDINGN.ModbusRead(4295, 10, 3, gRealtype, gSwapByte) Then
                                    txtCALB1.Text = gRealValStruc.RealVal(0)
                                    txtCALSTDRatioB1.Text = gRealValStruc.RealVal(1)
                                    txtCALB2.Text = gRealValStruc.RealVal(2)
                                    txtCALSTDRatioB2.Text = gRealValStruc.RealVal(3)
                                    txtCALB3.Text = gRealValStruc.RealVal(4)
                                    txtCALSTDRatioB3.Text = gRealValStruc.RealVal(5)
                                    txtCALB4.Text = gRealValStruc.RealVal(6)
                                    txtCALSTDRatioB4.Text = gRealValStruc.RealVal(7)
                                    txtCALB5.Text = gRealValStruc.RealVal(8)
                                    ' Each B value is followed by its standard ratio, so even
                                    ' positions are B values and odd positions their ratios.
                                    txtCALSTDRatioB5.Text = gRealValStruc.RealVal(9)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(4315, 10, 3, gRealtype, gSwapByte) Then
                                    txtCALB6.Text = gRealValStruc.RealVal(0)
                                    txtCALSTDRatioB6.Text = gRealValStruc.RealVal(1)
                                    txtCALB7.Text = gRealValStruc.RealVal(2)
                                    txtCALSTDRatioB7.Text = gRealValStruc.RealVal(3)
                                    txtCALB8.Text = gRealValStruc.RealVal(4)
                                    txtCALSTDRatioB8.Text = gRealValStruc.RealVal(5)
                                    txtCALB9.Text = gRealValStruc.RealVal(6)
                                    txtCALSTDRatioB9.Text = gRealValStruc.RealVal(7)
                                    txtCALB10.Text = gRealValStruc.RealVal(8)
                                    txtCALSTDRatioB10.Text = gRealValStruc.RealVal(9)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Me.Cursor = Cursors.Default
                            Threading.Thread.Sleep(50)
                            Det_Index = 0
                            Do
                                ' Ten counts from 4471 to 4490 fill txtCountB1 to txtCountB10.
                                ' btnAccept_Click writes the Not Empty average count to 4471, so
                                ' that value shows here as the first count.
                                If MDINGN.ModbusRead(4471, 10, 3, gRealtype, gSwapByte) Then
                                    txtCountB1.Text = gRealValStruc.RealVal(0)
                                    txtCountB2.Text = gRealValStruc.RealVal(1)
                                    txtCountB3.Text = gRealValStruc.RealVal(2)
                                    txtCountB4.Text = gRealValStruc.RealVal(3)
                                    txtCountB5.Text = gRealValStruc.RealVal(4)
                                    txtCountB6.Text = gRealValStruc.RealVal(5)
                                    txtCountB7.Text = gRealValStruc.RealVal(6)
                                    txtCountB8.Text = gRealValStruc.RealVal(7)
                                    txtCountB9.Text = gRealValStruc.RealVal(8)
                                    txtCountB10.Text = gRealValStruc.RealVal(9)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Threading.Thread.Sleep(50)

                            Det_Index = 0

                            Do
                                If MDINGN.ModbusRead(2209, 1, 3, gInttype, gSwapByte) Then
                                    ' This value goes into the shared gCALPoint rather than a
                                    ' control, and is saved as Int3 of the CAL file.
                                    gCALPoint = gIntValStruc.IntVal(0)
                                Else
                                    Thread.Sleep(100)
                                    Det_Index += 1
                                    If Det_Index < 3 Then
                                        Continue Do
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                        Else ' Improvement 2 - Density Mode.
                            ' This path copies its template before reading anything, because the
                            ' list of blocks to read comes from the copied file itself.
                            FileCopy(App_Path() & "Wizard_CALNPro.ini", fdlg.FileName)
                            source = New IniConfigSource(fdlg.FileName)
                            ' The detector section is found or renamed here, but sourceConfig
                            ' moves to TotalBlock right after, so this path writes no keys into
                            ' the mStrDet section.
                            sourceConfig = source.Configs(mStrDet)
                            If sourceConfig Is Nothing Then
                                ' Take out Det1 and remplace with DetX
                                sourceConfig = source.Configs("Det1")
                                source.Configs.Remove(sourceConfig)
                                ' Add back with New name
                                sourceConfig = source.AddConfig(mStrDet)
                            End If

                            'Set Gauge Cal point
                            On Error Resume Next
                            ' Int1 of the TotalBlock section sets how many sections, taken by
                            ' position, the loop below reads.
                            sourceConfig = source.Configs("TotalBlock")
                            ' Det_Count is a local Integer that starts at 0. With Resume Next in
                            ' force, a missing TotalBlock section skips this assignment, Det_Count
                            ' stays 0, and no blocks are read. Resume Next also stays in effect
                            ' for the rest of the sub, so later errors no longer reach
                            ' InavlidData.
                            Det_Count = CInt(sourceConfig.Get("Int1"))
                            ' J is a Byte, so Det_Count must stay within 0 to 255. A count of 0
                            ' reads nothing. Sections are taken by position starting at 1, so the
                            ' block sections have to sit at the positions this count covers.
                            For J = 1 To Det_Count
                                sourceConfig = source.Configs(J)
                                ' Each block section's own name says what to read: a prefix, then
                                ' the Modbus index, a "T", then the value count. A section named
                                ' Int2201T2 reads two unsigned values starting at 2201 and stores
                                ' them in that same section as Int1 and Int2.
                                Str = CStr(sourceConfig.Name)
                                ' Int is tested first, then ULong, and anything else is read as
                                ' real values.
                                If Str.Substring(0, 3) = "Int" Then
                                    ' Dropping the three prefix characters leaves only the index,
                                    ' the T and the count, for example 2201T2.
                                    Str = Str.Remove(0, 3)
                                    tempstr = Str
                                    ' Split at T turns 2201T2 into the two strings 2201 and 2, so
                                    ' strarray(0) is the start address and strarray(1) the number
                                    ' of values.
                                    strarray = tempstr.Split("T")
                                    ModbusIndex = CInt(strarray(0))
                                    ' With Resume Next active, a part that CInt cannot convert
                                    ' leaves ModbusIndex or ModbusLen holding its value from the
                                    ' previous block.
                                    ModbusLen = CInt(strarray(1))
                                    'modbus index
                                    'modbus type
                                    'Value to configure
                                    If MDINGN.ModbusRead(ModbusIndex, ModbusLen, 3, gUInttype, gSwapByte) Then
                                        ' i is a Byte, so a block length above 255 cannot be
                                        ' counted through.
                                        For i = 1 To ModbusLen
                                            ' Key numbers restart at 1 in every block section, so
                                            ' value i of the block lands in key Int i. A block of
                                            ' length 3 writes Int1, Int2 and Int3.
                                            sourceConfig.Set("Int" & CStr(i), gUIntValStruc.IntVal(i - 1))
                                        Next i
                                    Else
                                        ' A failed block read is not retried like the fixed reads
                                        ' above. It reports the index and gFunctionCode and
                                        ' returns, and the values read from earlier blocks are
                                        ' lost with the unsaved source.
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        ' Panel1 is enabled again on this exit; nothing in this
                                        ' sub disables it.
                                        Panel1.Enabled = True
                                        MsgBox("*** Invalid response, Modbus index = " & ModbusIndex & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    ' The block loop runs on the UI thread, so this lets the form
                                    ' repaint and handle messages between blocks.
                                    Application.DoEvents()

                                ElseIf Str.Substring(0, 5) = "ULong" Then

                                    ' Removes the five letters of ULong, leaving the index, "T"
                                    ' and the count.
                                    Str = Str.Remove(0, 5)
                                    ' After the five prefix characters are dropped, the rest is
                                    ' parsed in the same way as for Int sections.
                                    tempstr = Str
                                    strarray = tempstr.Split("T")
                                    ModbusIndex = CInt(strarray(0))
                                    ModbusLen = CInt(strarray(1))
                                    'modbus index
                                    'modbus type
                                    'Value to configure
                                    If MDINGN.ModbusRead(ModbusIndex, ModbusLen, 3, gULongType, gSwapByte) Then
                                        For i = 1 To ModbusLen
                                            ' ULong keys also restart at 1 within each block
                                            ' section.
                                            sourceConfig.Set("ULong" & CStr(i), gUnsignLongValStruc.LongVal(i - 1))
                                        Next i
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        Panel1.Enabled = True
                                        ' The message names the start address of the failed block,
                                        ' so the section that failed can be found by its name.
                                        MsgBox("*** Invalid response, Modbus index = " & ModbusIndex & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    Application.DoEvents()
                                Else
                                    ' This branch also drops five characters, so any section name
                                    ' that reaches it needs a five-character prefix before the
                                    ' index; a name with such a prefix followed by 4281T7 is
                                    ' parsed as index 4281 and count 7.
                                    Str = Str.Remove(0, 5)
                                    tempstr = Str
                                    strarray = tempstr.Split("T")
                                    ModbusIndex = CInt(strarray(0))
                                    ModbusLen = CInt(strarray(1))
                                    'modbus index
                                    'modbus type
                                    'Value to configure
                                    If MDINGN.ModbusRead(ModbusIndex, ModbusLen, 3, gRealtype, gSwapByte) Then
                                        ' Real values are written as Float1 up to FloatN in the
                                        ' same section; a block of length 7 writes Float1 to
                                        ' Float7.
                                        For i = 1 To ModbusLen
                                            sourceConfig.Set("Float" & CStr(i), gRealValStruc.RealVal(i - 1))
                                        Next i
                                    Else
                                        My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                        Me.Cursor = Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        Panel1.Enabled = True
                                        MsgBox("*** Invalid response, Modbus index = " & ModbusIndex & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    ' DoEvents runs after each block of every kind, so the form
                                    ' stays responsive through a long list of blocks.
                                    Application.DoEvents()
                                End If

                            Next J
                        End If

                        ' The default cursor comes back here on both application paths of the
                        ' online block.
                        Me.Cursor = Cursors.Default

                    End If
                    ' The application is checked again outside the online block so that, offline,
                    ' the fixed layout is still written from the controls. Online in density mode
                    ' the block loop above has already prepared the file, so this step is skipped.
                    If mWizardOffline OrElse gApplication(gApp - 1) <> NITUSPRO Then 'improvement 2 - density mode.
                        FileCopy(App_Path() & "Wizard_CAL.ini", fdlg.FileName)
                        source = New IniConfigSource(fdlg.FileName)
                        sourceConfig = source.Configs(mStrDet)
                        If sourceConfig Is Nothing Then
                            ' Take out Det1 and replace with DetX
                            sourceConfig = source.Configs("Det1")
                            source.Configs.Remove(sourceConfig)
                            ' Add back with new name
                            sourceConfig = source.AddConfig(mStrDet)
                        End If


                        sourceConfig.Set("Int1", cbxCALMethod.SelectedIndex)
                        ' Int2 is taken from the cycle time text box, which online holds the
                        ' second integer of the 2201 read.
                        sourceConfig.Set("Int2", txtCycleTimeCAL.Text)
                        ' gCALPoint is only refreshed by the 2209 read above. Offline it keeps
                        ' whatever value it held before this sub ran.
                        sourceConfig.Set("Int3", gCALPoint)
                        ' Float1 to Float7 are the two points and the slope from 4281, Float8 to
                        ' Float27 the interleaved B values and ratios from 4295 and 4315 in
                        ' register order, and Float28 to Float37 the ten counts from 4471.
                        sourceConfig.Set("Float1", txtCALDensityP1.Text)
                        sourceConfig.Set("Float2", txtCALSTDRatioP1.Text)
                        sourceConfig.Set("Float3", txtCountP1.Text)
                        sourceConfig.Set("Float4", txtCALDensityP2.Text)
                        sourceConfig.Set("Float5", txtCALSTDRatioP2.Text)
                        sourceConfig.Set("Float6", txtCountP2.Text)
                        sourceConfig.Set("Float7", txtDensitySlope.Text)
                        sourceConfig.Set("Float8", txtCALB1.Text)
                        sourceConfig.Set("Float9", txtCALSTDRatioB1.Text)
                        sourceConfig.Set("Float10", txtCALB2.Text)
                        sourceConfig.Set("Float11", txtCALSTDRatioB2.Text)
                        sourceConfig.Set("Float12", txtCALB3.Text)
                        sourceConfig.Set("Float13", txtCALSTDRatioB3.Text)
                        sourceConfig.Set("Float14", txtCALB4.Text)
                        sourceConfig.Set("Float15", txtCALSTDRatioB4.Text)
                        sourceConfig.Set("Float16", txtCALB5.Text)
                        sourceConfig.Set("Float17", txtCALSTDRatioB5.Text)
                        sourceConfig.Set("Float18", txtCALB6.Text)
                        sourceConfig.Set("Float19", txtCALSTDRatioB6.Text)
                        sourceConfig.Set("Float20", txtCALB7.Text)
                        sourceConfig.Set("Float21", txtCALSTDRatioB7.Text)
                        sourceConfig.Set("Float22", txtCALB8.Text)
                        sourceConfig.Set("Float23", txtCALSTDRatioB8.Text)
                        sourceConfig.Set("Float24", txtCALB9.Text)
                        sourceConfig.Set("Float25", txtCALSTDRatioB9.Text)
                        sourceConfig.Set("Float26", txtCALB10.Text)
                        sourceConfig.Set("Float27", txtCALSTDRatioB10.Text)
                        sourceConfig.Set("Float28", txtCountB1.Text)
                        sourceConfig.Set("Float29", txtCountB2.Text)
                        sourceConfig.Set("Float30", txtCountB3.Text)
                        sourceConfig.Set("Float31", txtCountB4.Text)
                        sourceConfig.Set("Float32", txtCountB5.Text)
                        sourceConfig.Set("Float33", txtCountB6.Text)
                        sourceConfig.Set("Float34", txtCountB7.Text)
                        sourceConfig.Set("Float35", txtCountB8.Text)
                        sourceConfig.Set("Float36", txtCountB9.Text)
                        sourceConfig.Set("Float37", txtCountB10.Text)
                    End If
                ' Offline, the reads are skipped and the controls are saved as shown.
                Case "Measurement Setup"
                    '----------------------------------------------------
                    If Not mWizardOffline Then
                    ' The wait cursor covers the three reads of this case and is cleared at the
                    ' end of the online block.
                    Me.Cursor = Cursors.WaitCursor
                    Det_Index = 0

                    Do
                        ' Four adjacent integers from 2051 feed the four decimal place boxes in
                        ' order.
                        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
                            ' Decimal places arrive as integers, are held as text, and are saved
                            ' as Int5 to Int8.
                            txtDecimalPlace1.Text = gIntValStruc.IntVal(0)
                            txtDecimalPlace2.Text = gIntValStruc.IntVal(1)
                            txtDecimalPlace3.Text = gIntValStruc.IntVal(2)
                            txtDecimalPlace4.Text = gIntValStruc.IntVal(3)
                        Else
                            Thread.Sleep(100)
                            Det_Index += 1
                            If Det_Index < 3 Then
                                Continue Do
                            Else
                                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                        End If
                        Exit Do
                    Loop
                    Threading.Thread.Sleep(50)

                    Det_Index = 0

                    Do
                        If MDINGN.ModbusRead(50109, 4, 3, gInttype, gSwapByte) Then
                            ' A value of 255 selects the last entry of the list instead of index
                            ' 255. Any other value is used as the index directly and must be
                            ' within the list.
                            If gIntValStruc.IntVal(0) = 255 Then
                                ' Traced: with a list of five entries, a gauge value of 255
                                ' selects index 4, while a value of 3 selects index 3.
                                cbxMeasurementType1.SelectedIndex = cbxMeasurementType1.Items.Count - 1
                            Else
                                cbxMeasurementType1.SelectedIndex = gIntValStruc.IntVal(0)
                            End If
                            If gIntValStruc.IntVal(1) = 255 Then
                                cbxMeasurementType2.SelectedIndex = cbxMeasurementType2.Items.Count - 1
                            Else
                                cbxMeasurementType2.SelectedIndex = gIntValStruc.IntVal(1)
                            End If
                            If gIntValStruc.IntVal(2) = 255 Then
                                cbxMeasurementType3.SelectedIndex = cbxMeasurementType3.Items.Count - 1
                            Else
                                cbxMeasurementType3.SelectedIndex = gIntValStruc.IntVal(2)
                            End If
                            If gIntValStruc.IntVal(3) = 255 Then
                                cbxMeasurementType4.SelectedIndex = cbxMeasurementType4.Items.Count - 1
                            Else
                                cbxMeasurementType4.SelectedIndex = gIntValStruc.IntVal(3)
                            End If
                        Else
                            Thread.Sleep(100)
                            Det_Index += 1
                            If Det_Index < 3 Then
                                Continue Do
                            Else
                                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                        End If
                        Exit Do
                    Loop

                    Thread.Sleep(50)

                    Det_Index = 0

                    Do
                        If MDINGN.ModbusRead(50115, 4, 3, gInttype, gSwapByte) Then

                            ' The four elevation-based selections from 50115 to 50118 are saved as
                            ' Int9 to Int12, after the decimal places.
                            cbxElevationBasedType1.SelectedIndex = gIntValStruc.IntVal(0)
                            cbxElevationBasedType2.SelectedIndex = gIntValStruc.IntVal(1)
                            cbxElevationBasedType3.SelectedIndex = gIntValStruc.IntVal(2)
                            cbxElevationBasedType4.SelectedIndex = gIntValStruc.IntVal(3)

                        Else
                            Thread.Sleep(100)
                            Det_Index += 1
                            If Det_Index < 3 Then
                                Continue Do
                            Else
                                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                        End If
                        Exit Do
                    Loop
                    Thread.Sleep(50)

                    Det_Index = 0

                    Do
                        ' Ten reals from 52357 take twenty registers, through 52376, ending one
                        ' register before 52377, where the general setup's detector coefficients
                        ' begin.
                        If MDINGN.ModbusRead(52357, 10, 3, gRealtype, gSwapByte) Then
                            txtMinRagLayerDensityNP.Text = gRealValStruc.RealVal(0)
                            txtMaxRagLayerDensityNP.Text = gRealValStruc.RealVal(1)
                            txtDBCPElevation1.Text = gRealValStruc.RealVal(2)
                            txtDBCPElevation2.Text = gRealValStruc.RealVal(3)
                            txtDBCPElevation3.Text = gRealValStruc.RealVal(4)
                            txtDBCPElevation4.Text = gRealValStruc.RealVal(5)
                            txtEBCPDensity1.Text = gRealValStruc.RealVal(6)
                            txtEBCPDensity2.Text = gRealValStruc.RealVal(7)
                            txtEBCPDensity3.Text = gRealValStruc.RealVal(8)
                            txtEBCPDensity4.Text = gRealValStruc.RealVal(9)
                        Else
                            Thread.Sleep(100)
                            Det_Index += 1
                            If Det_Index < 3 Then
                                Continue Do
                            Else
                                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                        End If
                        Exit Do
                    Loop

                    Me.Cursor = Cursors.Default
                    End If
                    ' The template copy comes after every read, so a failure above leaves the
                    ' chosen file as it was.
                    FileCopy(App_Path() & "Wizard_MeasurementSetupNP.ini", fdlg.FileName)
                    source = New IniConfigSource(fdlg.FileName)
                    sourceConfig = source.Configs(mStrDet)
                    If sourceConfig Is Nothing Then
                        ' Take out Det1 and replace with DetX
                        sourceConfig = source.Configs("Det1")
                        source.Configs.Remove(sourceConfig)
                        ' Add back with new name
                        sourceConfig = source.AddConfig(mStrDet)
                    End If


                    ' Because of the 255 mapping above, a gauge value of 255 is stored as the last
                    ' list index, not as 255.
                    sourceConfig.Set("Int1", cbxMeasurementType1.SelectedIndex)
                    sourceConfig.Set("Int2", cbxMeasurementType2.SelectedIndex)
                    sourceConfig.Set("Int3", cbxMeasurementType3.SelectedIndex)
                    sourceConfig.Set("Int4", cbxMeasurementType4.SelectedIndex)

                    ' Int5 to Int8 are taken from the decimal place text boxes, which online hold
                    ' the integers read from 2051.
                    sourceConfig.Set("Int5", txtDecimalPlace1.Text)
                    sourceConfig.Set("Int6", txtDecimalPlace2.Text)
                    sourceConfig.Set("Int7", txtDecimalPlace3.Text)
                    sourceConfig.Set("Int8", txtDecimalPlace4.Text)
                    sourceConfig.Set("Int9", cbxElevationBasedType1.SelectedIndex)
                    sourceConfig.Set("Int10", cbxElevationBasedType2.SelectedIndex)
                    sourceConfig.Set("Int11", cbxElevationBasedType3.SelectedIndex)
                    sourceConfig.Set("Int12", cbxElevationBasedType4.SelectedIndex)

                    ' Float1 to Float10 follow the read order of the 52357 block exactly, from the
                    ' rag layer densities to the four densities.
                    sourceConfig.Set("Float1", txtMinRagLayerDensityNP.Text)
                    sourceConfig.Set("Float2", txtMaxRagLayerDensityNP.Text)
                    sourceConfig.Set("Float3", txtDBCPElevation1.Text)
                    sourceConfig.Set("Float4", txtDBCPElevation2.Text)
                    sourceConfig.Set("Float5", txtDBCPElevation3.Text)
                    sourceConfig.Set("Float6", txtDBCPElevation4.Text)
                    sourceConfig.Set("Float7", txtEBCPDensity1.Text)
                    sourceConfig.Set("Float8", txtEBCPDensity2.Text)
                    sourceConfig.Set("Float9", txtEBCPDensity3.Text)
                    sourceConfig.Set("Float10", txtEBCPDensity4.Text)

            End Select
            ' Every case is saved here to fdlg.FileName, the path the template was copied to.
            ' Standardization has already saved there from its loaded template; this repeats it.
            source.Save()

            ' mFileName keeps the full path. btnDownLoad and btnViewFile are enabled here only
            ' once the save has gone through.
            mFileName = fdlg.FileName
            ' The message runs before the CFG-folder check, so it always shows the full path.
            MsgBox(fdlg.FileName & " has Saved")
            ' Str2 is built the same way as the dialog's starting folder, so the test below
            ' matches files saved where the dialog opened.
            Str2 = App_Path() & "CFG\"
            ' When the file was saved inside the CFG folder, which is the dialog's starting
            ' directory, that folder's path is dropped from the shown name; otherwise the full
            ' path is shown.
            If fdlg.FileName.StartsWith(Str2, StringComparison.OrdinalIgnoreCase) Then
                ' Traced: with App_Path() returning P, Str2 is P followed by CFG\, and a file
                ' saved as that folder plus Tank1.DEN shows as Tank1.DEN. The test ignores case,
                ' so a path with different capital letters is still shortened.
                txtFileName.Text = fdlg.FileName.Remove(0, Str2.Length)
            Else
                txtFileName.Text = fdlg.FileName
            End If
            ' This sub only enables these two buttons and never disables them, so once one upload
            ' has been saved they stay enabled.
            btnDownLoad.Enabled = True
            btnViewFile.Enabled = True
        End If
        fdlg.Dispose()
        ' Exit Sub keeps the normal path from running into the handler below, which would show a
        ' failure message and dispose fdlg a second time.
        Exit Sub
InavlidData:
        ' The target of On Error GoTo. It restores the cursor, reports the error and ends the sub.
        Me.Cursor = Cursors.Default
        ' Err.Description carries the text of the error that caused the jump, such as a
        ' SelectedIndex out of range or a template that could not be copied.
        MsgBox("Saving " & mStr & " failed: " & Err.Description)
        fdlg.Dispose()
        Exit Sub
    End Sub


End Class
