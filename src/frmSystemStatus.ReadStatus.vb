Partial Public Class frmSystemStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the device once and fills the diagnostics window. The status summary and the HV-stable
    ''' flag are always read. The TabPage1 branch reads versions, build dates and board
    ''' configuration. Every other tab reads live values, counters and error words, and TabPage3
    ''' adds the init and runtime error words. Reads run in a fixed order with a 50 ms pause between
    ''' them. The first failed read beeps, restores the cursor and leaves the method, so controls
    ''' filled by earlier reads show new values while later ones keep their old values. Everything
    ''' runs on the calling thread and blocks it: the TabPage1 path alone has 13 pauses, 650 ms
    ''' before any device response time is added.
    ''' </summary>
    Private Sub ReadOnce()
        ' Any runtime error, such as CLng on a text box that does not hold a number, a combo index
        ' outside the item list, or a value too large for its target, makes the failing statement
        ' get skipped and execution continue with the next one. No exception leaves this method,
        ' and a skipped assignment leaves its control or variable unchanged.
        On Error Resume Next
        ' i has two jobs in this method: the running entry number in the summary decode, and the
        ' loop counter in the character loops on TabPage1. Each For loop sets i from its own start
        ' value, so whatever the summary decode left in it has no effect there. Integer locals
        ' start at 0 on every call, and the summary numbering depends on that.
        Dim i As Integer
        ' ErrCount first holds the total of set bits in the summary word. Outside TabPage1 it is
        ' then reused as the running entry number for each later word. The TabPage1 branch never
        ' touches it after the summary decode.
        Dim ErrCount As Integer
        ' StartBit is used only outside the TabPage1 branch. There it holds the number of flagged
        ' conditions in the word being decoded, for example 2 for a word with two flagged bits,
        ' and it gives the "of N" part of every entry.
        Dim StartBit As Integer
        ' TempVarByte2 carries the date-order code from the register 209 read into the date
        ' formatting of the next read. The two reads must stay in this order, because the second
        ' read replaces the integer struct the code came from.
        Dim TempVarByte2 As Byte

        ' The counting pass adds to ErrCount, so it has to start at zero. As a local it is fresh
        ' on each call, and this assignment states that start value outright.
        ErrCount = 0
        ' The wait cursor stays until the method returns, and every exit path sets it back to
        ' Default first.
        Cursor = Cursors.WaitCursor

        ' Select Case True runs the first Case whose expression is True. A successful ModbusRead
        ' runs the decode below it, and a False result falls through to Case Else. Every read in
        ' this method is guarded the same way.
        Select Case True
            ' The summary word comes back in gUnsignLongValStruc. The decodes below read
            ' LongVal(0) only after this call has returned True.
            Case MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte)
                ' The summary is kept as decimal text because the HV check after this Select
                ' parses the text box, not the struct. Example: a word of 1024 is stored as
                ' "1024", parsed back to 1024, and its 0x400 bit selects the stable message.
                txtSystemStatusSummary.Text = CStr(gUnsignLongValStruc.LongVal(0))
                ' The first pass counts the set bits among 0 to 15 so the list entries can be
                ' numbered "n of N". Example: 1027 (0x403) sets bits 0, 1 and 10, giving 3, so the
                ' entries read "hardware init error (1 of 3)", "I2C related error (2 of 3)" and
                ' "HV ctl stable (3 of 3)". The count covers the status bits from 0x400 upward as
                ' well as the error bits, so a unit reporting only HV stable shows "(1 of 1)".
                If (gUnsignLongValStruc.LongVal(0) And &H1) = 1 Then
                    ' Counting pass: each of the sixteen tests adds one for a set bit, so ErrCount
                    ' ends between 0 and 16. Example: 0x8001 (32769) sets bits 0 and 15 and gives
                    ' 2.
                    ErrCount += 1
                End If
                ' Each mask is compared with its own decimal value, 2 for &H2, 4 for &H4 and so
                ' on, which is true exactly when that one bit is set. Changing a mask means
                ' changing both numbers, here and in the matching test of the listing pass.
                If (gUnsignLongValStruc.LongVal(0) And &H2) = 2 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4) = 4 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8) = 8 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10) = 16 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20) = 32 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H40) = 64 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80) = 128 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H100) = 256 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H200) = 512 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H400) = 1024 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H800) = 2048 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H1000) = 4096 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2000) = 8192 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4000) = 16384 Then
                    ErrCount += 1
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8000) = 32768 Then
                    ' 0x8000 is the highest bit tested. Bits from 0x10000 upward in the summary
                    ' word never add to ErrCount and never get a list entry.
                    ErrCount += 1
                End If
                ' The list is rebuilt from scratch on every read, so entries from a previous poll
                ' never remain. A zero word gives the single entry "None".
                cbxSystemStatusSummary.Items.Clear()
                ' The zero test is on the raw value, so "None" appears only when no bit at all is
                ' set. A word whose only set bits lie above 0x8000 adds no entry in either pass.
                If gUnsignLongValStruc.LongVal(0) = 0 Then
                    cbxSystemStatusSummary.Items.Add("None")
                    ' Setting Text along with adding the item makes the box read "None" right
                    ' away, and the later SelectedIndex = 0 picks the same item.
                    cbxSystemStatusSummary.Text = "None"
                End If
                ' The second pass must test the same masks in the same order as the counting pass,
                ' or the running number i would not end at the total. i starts at 0 here because
                ' it has not yet been used in this call.
                If (gUnsignLongValStruc.LongVal(0) And &H1) = 1 Then
                    ' i is raised before it is printed, so numbering runs from 1, and after the
                    ' last set bit i equals ErrCount. Example: for 0x403 the three entries get 1,
                    ' 2 and 3 of 3.
                    i += 1
                    ' Entries are added in ascending bit order, lowest first, which fixes their
                    ' place in the list: the entry for the lowest set bit sits at index 0, the one
                    ' for the next at index 1, and so on.
                    cbxSystemStatusSummary.Items.Add("hardware init error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "hardware init error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2) = 2 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("I2C related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "I2C related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4) = 4 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("DAC related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "DAC related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8) = 8 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "PREAMP board related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H10) = 16 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("Power Supply board error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "Power Supply board error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H20) = 32 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("SPI related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "SPI related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H40) = 64 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("internal AD related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "internal AD related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H80) = 128 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("UART related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "UART related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H100) = 256 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("CPLD related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "CPLD related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H200) = 512 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("software related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "software related error  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H400) = 1024 Then
                    i += 1
                    ' Bit 0x400 is listed here as a plain entry. The HV label below reads the same
                    ' bit again through the text box, not through this list, so the two stay in
                    ' step only because both come from the same read.
                    cbxSystemStatusSummary.Items.Add("HV ctl stable  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "HV ctl stable  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H800) = 2048 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("power down  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "power down  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H1000) = 4096 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("X-ray active  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "X-ray active  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H2000) = 8192 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "dynamic tracking active  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H4000) = 16384 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("cal or std done  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    cbxSystemStatusSummary.Text = "cal or std done  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If
                If (gUnsignLongValStruc.LongVal(0) And &H8000) = 32768 Then
                    i += 1
                    cbxSystemStatusSummary.Items.Add("cal or std pending  (" + CStr(i) + " of " + CStr(ErrCount) + ")")
                    ' The last listing test is 0x8000, matching the last counting test, so the
                    ' numbering ends at the same total that ErrCount holds.
                    cbxSystemStatusSummary.Text = "cal or std pending  (" + CStr(i) + " of " + CStr(ErrCount) + ")"
                End If

                ' Selecting index 0 replaces the text set in the branches above, so the box shows
                ' the entry for the lowest set bit, or "None" for a zero word.
                cbxSystemStatusSummary.SelectedIndex = 0
            Case Else
                ' On a failed summary read the system beep is the only sign of failure. No message
                ' box is shown, so a refresh driven by the timer does not stop and wait for the
                ' user.
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                Cursor = Cursors.Default
                ' Only a failure of this first read closes and reopens the serial port, with 100
                ' ms between the close and the open. Failures of the later reads only beep and
                ' leave the method, without touching the port.
                MDINGN.MySerialPort.Close()
                System.Threading.Thread.Sleep(100)
                ' If Open raises an error, On Error Resume Next skips it and the Exit Sub below
                ' still runs, so the method leaves either way.
                MDINGN.MySerialPort.Open()
                Exit Sub
        End Select
        ' The HV flag is taken from bit 0x400 of the summary, parsed back from the text box filled
        ' above. This line is reached only after a successful read, since the failure branch
        ' leaves the method. Example: a summary of 1040 (0x410) has bit 0x400 set, so gHVStable
        ' becomes True and the label turns dark green, while the 0x10 bit of the same word still
        ' lists a power supply board error.
        If ((CLng(txtSystemStatusSummary.Text) And &H400) = 1024) Then
            ' gHVStable is not declared in this method, so the value set here stays after the
            ' call. Only a later call that gets past the summary read changes it again.
            gHVStable = True
            lblHVControl.ForeColor = Color.DarkGreen
            lblHVControl.Text = "High Voltage Control is stable"
        Else
            gHVStable = False
            lblHVControl.ForeColor = Color.Red
            ' Both branches set color and text together, so the label shows either the green
            ' stable message or the red warning, never the color of one with the words of the
            ' other.
            lblHVControl.Text = "*** High Voltage Control is not stable ***"
        End If


        ' A 50 ms pause separates every pair of device reads in this method.
        System.Threading.Thread.Sleep(50)

        ' TabPage1 gets identification and configuration data; every other tab, including
        ' TabPage3, gets the live readings and error words.
        If TabControl1.SelectedTab Is TabPage1 Then
            ' On TabPage1 the reads run in a fixed sequence: date order, date and board values,
            ' combo indexes, the version and build-date blocks, CPLD numbers, temperature and
            ' references, bootloader data, and last the bootloader build date when the version
            ' check allows it.
            Select Case True
                ' One integer comes back in gIntValStruc.IntVal(0). With gInttype every read fills
                ' gIntValStruc, and the next read overwrites it, so the value is copied into
                ' TempVarByte2 before the following call.
                Case MDINGN.ModbusRead(209, 1, 3, gInttype, gSwapByte)
                    ' Register 209 selects the order of the three date fields read next. A value
                    ' that does not fit a Byte raises an error that is skipped, leaving
                    ' TempVarByte2 at its initial 0 and so selecting the first order.
                    TempVarByte2 = gIntValStruc.IntVal(0)
                ' Without the date-order value the date can't be laid out, so a failure here ends
                ' the pass before any identification read on TabPage1 runs. Every box on that page
                ' keeps the values from the last pass that got this far.
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            ' The pauses sit only between successful reads, because a failed read leaves the
            ' method before it reaches its pause.
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' This sixteen-value block replaces the whole of gIntValStruc, including the
                ' register 209 value that was already copied into TempVarByte2.
                Case MDINGN.ModbusRead(162, 16, 4, gInttype, gSwapByte)
                    ' Only 0, 1 and 2 build a date. Example with IntVal(0) to IntVal(2) = 3, 14,
                    ' 24: order 0 gives "14/03/24", order 1 gives "03/14/24" and order 2 gives
                    ' "24/14/03". Format with "00" pads single digits to two.
                    Select Case TempVarByte2
                        Case 0
                            ' Format with "00" pads but never shortens, so a field value of 123
                            ' shows as "123" and 5 shows as "05".
                            txtLastDateTime.Text = Format((gIntValStruc.IntVal(1)), "00") + "/" + Format((gIntValStruc.IntVal(0)), "00") + "/" + Format((gIntValStruc.IntVal(2)), "00")
                        Case 1
                            txtLastDateTime.Text = Format((gIntValStruc.IntVal(0)), "00") + "/" + Format((gIntValStruc.IntVal(1)), "00") + "/" + Format((gIntValStruc.IntVal(2)), "00")
                        Case 2
                            ' Order 2 reverses the register order, with IntVal(2) first and
                            ' IntVal(0) last, while order 1 keeps the register order.
                            txtLastDateTime.Text = Format((gIntValStruc.IntVal(2)), "00") + "/" + Format((gIntValStruc.IntVal(1)), "00") + "/" + Format((gIntValStruc.IntVal(0)), "00")
                    End Select
                    ' The time fields are IntVal(3) to IntVal(5), separated from the date by two
                    ' spaces. With 9, 5, 7 and order 0, the full text is "14/03/24  09:05:07".
                    txtLastDateTime.Text = txtLastDateTime.Text + "  " + Format((gIntValStruc.IntVal(3)), "00") + ":" + Format((gIntValStruc.IntVal(4)), "00") + ":" + Format((gIntValStruc.IntVal(5)), "00")
                    ' Indices 6 to 15 of the 16-value block are shown as plain numbers, one per
                    ' board or port box.
                    txtSIOBoard.Text = (gIntValStruc.IntVal(6))
                    ' Each of these Text assignments turns the integer into its decimal string, so
                    ' 12 shows as "12" with no padding, unlike the date and time fields above.
                    txtAnalogInput.Text = (gIntValStruc.IntVal(7))
                    txtDiscreteInput.Text = (gIntValStruc.IntVal(8))
                    txtPulseInput.Text = (gIntValStruc.IntVal(9))
                    txtAnalogOutput.Text = (gIntValStruc.IntVal(10))
                    txtDiscreteOutput.Text = (gIntValStruc.IntVal(11))
                    txtSerialPort.Text = (gIntValStruc.IntVal(12))
                    txtUSBPort.Text = (gIntValStruc.IntVal(13))
                    txtDetector.Text = (gIntValStruc.IntVal(14))
                    txtEthernetPort.Text = (gIntValStruc.IntVal(15))

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Three integers are read, but only IntVal(0) and IntVal(2) are used as combo
                ' indexes. IntVal(1) is read and not shown.
                Case MDINGN.ModbusRead(154, 3, 4, gInttype, gSwapByte)
                    ' The device values are used directly as combo indexes, so they must fall
                    ' inside each combo's item list. An out-of-range value is skipped and the
                    ' previous selection stays.
                    cbxPowerSupplyCount.SelectedIndex = gIntValStruc.IntVal(0)
                    cbxSmartIOType.SelectedIndex = gIntValStruc.IntVal(2)
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)
            Select Case True
                ' Chr turns each code into one character, so 65 and 66 become "A" and "B". A code
                ' outside the range Chr accepts raises an error that is skipped, and the box keeps
                ' its previous text.
                Case MDINGN.ModbusRead(1015, 4, 3, gInttype, gSwapByte)
                    ' The version text is a two-digit major number, a three-digit minor number,
                    ' and two character codes appended as they are. Example: 2, 15, 65, 66 gives
                    ' "02.015AB". The system, bootloader and IBP versions use the same layout.
                    txtFieldbusIOVersion.Text = Format((gIntValStruc.IntVal(0)), "00") + "." + Format((gIntValStruc.IntVal(1)), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)
            Select Case True
                ' The box is cleared first and rebuilt from the twenty codes, so each call
                ' replaces the text rather than adding to the last one. Example: codes 65, 66, 67
                ' at the start give "ABC" as the first three characters.
                Case MDINGN.ModbusRead(1019, 20, 3, gInttype, gSwapByte)
                    txtFieldbusIODT.Text = ""
                    ' Twenty registers, one character code each, concatenated without trimming or
                    ' added spacing.
                    For i = 0 To 19
                        txtFieldbusIODT.Text = txtFieldbusIODT.Text + Chr(gIntValStruc.IntVal(i))
                    Next i
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select

            System.Threading.Thread.Sleep(50)
            Select Case True
                ' txtSystemVersion must be filled before the check near the end of this branch
                ' that decides whether the bootloader build date is read. If this read fails, the
                ' method leaves before that check, so the check never sees text from an earlier
                ' pass in the same call.
                Case MDINGN.ModbusRead(157, 4, 4, gInttype, gSwapByte)
                    txtSystemVersion.Text = Format((gIntValStruc.IntVal(0)), "00") + "." + Format((gIntValStruc.IntVal(1)), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                Case MDINGN.ModbusRead(308, 14, 3, gInttype, gSwapByte)
                    ' Indices 0 to 3 of the 14-value block hold the version, and 4 to 13 the
                    ' ten-character part number.
                    txtRBPVersion.Text = Format((gIntValStruc.IntVal(0)), "00") + "." + Format((gIntValStruc.IntVal(1)), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
                    txtRBPPartNumber.Text = ""
                    For i = 4 To 13
                        txtRBPPartNumber.Text = txtRBPPartNumber.Text + Chr(gIntValStruc.IntVal(i))
                    Next i
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Nineteen codes, and with the gap the box holds 21 characters. Example: eleven
                ' codes spelling "ABCDEFGHIJK" then eight spelling "12345678" give "ABCDEFGHIJK
                ' 12345678".
                Case MDINGN.ModbusRead(178, 19, 4, gInttype, gSwapByte)
                    txtCompileDT.Text = ""
                    ' 19 character codes, with two spaces inserted after the eleventh (index 10),
                    ' so characters 11 to 18 are set apart from the first eleven. The system, RBP
                    ' and bootloader build dates share this spacing.
                    For i = 0 To 18
                        txtCompileDT.Text = txtCompileDT.Text + Chr(gIntValStruc.IntVal(i))
                        If (i = 10) Then
                            txtCompileDT.Text = txtCompileDT.Text + "  "
                        End If
                    Next i

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Same 19-code layout and two-space gap as txtCompileDT, read from another
                ' register block and shown in the RBP build-date box.
                Case MDINGN.ModbusRead(322, 19, 3, gInttype, gSwapByte)
                    txtRBPCompileDT.Text = ""
                    For i = 0 To 18
                        txtRBPCompileDT.Text = txtRBPCompileDT.Text + Chr(gIntValStruc.IntVal(i))
                        If (i = 10) Then
                            txtRBPCompileDT.Text = txtRBPCompileDT.Text + "  "
                        End If
                    Next i

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Two integers shown as plain numbers with no formatting, so 7 shows as "7", not
                ' "07".
                Case MDINGN.ModbusRead(121, 2, 4, gInttype, gSwapByte)
                    txtCPLDsoft.Text = (gIntValStruc.IntVal(0))
                    txtCPLDBoard.Text = (gIntValStruc.IntVal(1))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' With gRealtype the values come back in gRealValStruc.RealVal, not in the integer
                ' struct. Each real goes to its box through the default conversion to text, and no
                ' rounding is done here.
                Case MDINGN.ModbusRead(3081, 3, 4, gRealtype, gSwapByte)
                    ' On TabPage1 this address is read as three reals: the CPU temperature and two
                    ' reference voltages. The other tabs read only the first of them.
                    txtCPUTemp.Text = (gRealValStruc.RealVal(0))
                    txtVRef4096.Text = (gRealValStruc.RealVal(1))
                    txtVRef3000.Text = (gRealValStruc.RealVal(2))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                Case MDINGN.ModbusRead(1701, 24, 4, gInttype, gSwapByte)
                    ' The 24-value block carries the version in 0 to 3, the bootloader part number
                    ' in 4 to 13, and the CPU part number in 14 to 23. Each part number is ten
                    ' characters.
                    txtBootloaderVersion.Text = Format((gIntValStruc.IntVal(0)), "00") + "." + Format((gIntValStruc.IntVal(1)), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
                    txtBootloaderPartNumber.Text = ""

                    For i = 4 To 13
                        txtBootloaderPartNumber.Text = txtBootloaderPartNumber.Text + Chr(gIntValStruc.IntVal(i))
                    Next i
                    txtCPUPartNumber.Text = ""

                    For i = 14 To 23
                        txtCPUPartNumber.Text = txtCPUPartNumber.Text + Chr(gIntValStruc.IntVal(i))
                    Next i
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)
            ' The bootloader build date is read only when the system version shown above is
            ' greater than 3. Only the number up to the three minor digits is compared, not the
            ' two characters after it.
            If Val(Mid(txtSystemVersion.Text, 1, InStr(txtSystemVersion.Text, ".") + 3)) > 3 Then
                Select Case True
                    ' Same 19-code layout with the two-space gap after index 10. When the version
                    ' check fails, this read is skipped and txtBootloaderDT keeps the text it held
                    ' before.
                    Case MDINGN.ModbusRead(1725, 19, 4, gInttype, gSwapByte)
                        txtBootloaderDT.Text = ""
                        For i = 0 To 18
                            txtBootloaderDT.Text = txtBootloaderDT.Text + Chr(gIntValStruc.IntVal(i))
                            If (i = 10) Then
                                txtBootloaderDT.Text = txtBootloaderDT.Text + "  "
                            End If
                        Next i
                    ' A failure of this last TabPage1 read still leaves through the same beep
                    ' path, and every box filled earlier in the pass already shows its new value.
                    Case Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                        Cursor = Cursors.Default
                        Exit Sub
                End Select
            End If


        Else

            Select Case True
                ' Twenty integers are read, but only IntVal(0), IntVal(1), IntVal(3), IntVal(4)
                ' and IntVal(19) are shown. The rest of the block is not used in this method.
                Case MDINGN.ModbusRead(2081, 20, 4, gInttype, gSwapByte)
                    ' Power board type codes. A code other than 0, 1, 2 or 255 matches no case and
                    ' leaves the box showing its previous text.
                    Select Case (gIntValStruc.IntVal(0))
                        Case 0
                            txtPowerType.Text = "Remote Transmitter"
                        Case 1
                            txtPowerType.Text = "One Power Supply"
                        Case 2
                            txtPowerType.Text = "Gamma Backscatter"
                        Case 255
                            txtPowerType.Text = "Error"
                    End Select
                    ' Preamp type codes. As with the power type, a code outside 0, 1, 2 and 255
                    ' leaves the previous text in place.
                    Select Case (gIntValStruc.IntVal(1))
                        ' The preamp codes map differently from the power codes: 0 is Gamma
                        ' Backscatter here but Remote Transmitter for the power board, so each
                        ' decode needs its own table.
                        Case 0
                            txtPrempType.Text = "Gamma Backscatter"
                        Case 1
                            txtPrempType.Text = "PVT"
                        Case 2
                            txtPrempType.Text = "NaI"
                        Case 255
                            txtPrempType.Text = "Error"
                    End Select
                    ' From here on, StartBit holds the number of flagged conditions and ErrCount
                    ' the running number of each entry. This is the reverse of the summary decode
                    ' above, where ErrCount was the total and i the index. Both are reset before
                    ' each word is decoded, because values would otherwise carry over from the
                    ' previous word.
                    StartBit = 0
                    ErrCount = 0

                    ' Bits 0x01 to 0x10 of IntVal(3) are flagged when set; 0x20 and 0x40 are
                    ' flagged when clear. Example: 0x61 (97) flags only SW1, so the list reads
                    ' "SW1 (1 of 1)". 0x01 flags SW1 plus under- and over-voltage, each numbered
                    ' "of 3". 0x60 (96) flags nothing and shows "None".
                    If ((gIntValStruc.IntVal(3) And &H1) <> 0) Then
                        ' Counting pass for the CPLD word. Five bits count when set and two count
                        ' when clear, so the total runs from 0 to 7.
                        StartBit += 1
                    End If


                    If ((gIntValStruc.IntVal(3) And &H2) <> 0) Then
                        StartBit += 1
                    End If
                    If ((gIntValStruc.IntVal(3) And &H4) <> 0) Then
                        StartBit += 1
                    End If
                    If ((gIntValStruc.IntVal(3) And &H8) <> 0) Then
                        StartBit += 1
                    End If
                    If ((gIntValStruc.IntVal(3) And &H10) <> 0) Then
                        StartBit += 1
                    End If
                    If ((gIntValStruc.IntVal(3) And &H20) = 0) Then
                        StartBit += 1
                    End If
                    If ((gIntValStruc.IntVal(3) And &H40) = 0) Then
                        StartBit += 1
                    End If
                    cbxCPLDStatus.Items.Clear()
                    ' "None" depends on StartBit, not on the raw word, because two of the bits
                    ' count only when clear. A word of 0 therefore lists both the under-voltage
                    ' and over-voltage entries rather than "None".
                    If StartBit = 0 Then
                        cbxCPLDStatus.Items.Add("None")
                        cbxCPLDStatus.Text = "None"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H1) <> 0) Then
                        ' Each flagged condition takes the next running number, in the same order
                        ' as the counting pass. Example: 0x63 (99) sets 0x01 and 0x02 and leaves
                        ' both voltage bits set, so the list reads "SW1 (1 of 2)" and "SW2 (2 of
                        ' 2)".
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("SW1  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "SW1  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H2) <> 0) Then
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("SW2  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "SW2  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H4) <> 0) Then
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("SW4  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "SW3  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H8) <> 0) Then
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("SW8  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "SW8  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H10) <> 0) Then
                        ErrCount += 1
                        ' Power Board PG is flagged when bit 0x10 is set, unlike the two voltage
                        ' entries below, which are flagged when their bit is clear.
                        cbxCPLDStatus.Items.Add("Power Board PG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "Power Board PG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If

                    If ((gIntValStruc.IntVal(3) And &H20) = 0) Then
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("Under Voltage  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "Under Voltage  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    If ((gIntValStruc.IntVal(3) And &H40) = 0) Then
                        ErrCount += 1
                        cbxCPLDStatus.Items.Add("Over Voltage  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                        cbxCPLDStatus.Text = "Over Voltage  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                    End If
                    ' Index 0 is "None" when nothing is flagged, otherwise the lowest flagged
                    ' entry, so the box text shows the first list item.
                    cbxCPLDStatus.SelectedIndex = 0

                    ' IntVal(4) goes to the CPLD version box, and IntVal(19), the last of the 20
                    ' values, to txtHVControlTC.
                    txtCPLDVersion.Text = (gIntValStruc.IntVal(4))
                    txtHVControlTC.Text = (gIntValStruc.IntVal(19))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            ' Outside TabPage1 a full pass has 11 pauses, 550 ms, and TabPage3 adds one more for
            ' 600 ms, before any device response time is added.
            System.Threading.Thread.Sleep(50)

            Select Case True
                ' The single value read here is shown until the 14-value read of the same address
                ' further down replaces it in txtRTDTemp.
                Case MDINGN.ModbusRead(4171, 1, 4, gRealtype, gSwapByte)
                    txtRTDTemp.Text = (gRealValStruc.RealVal(0))

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select

            System.Threading.Thread.Sleep(50)
            Select Case True
                ' Only the first real at this address is read on these tabs. txtVRef4096 and
                ' txtVRef3000 aren't refreshed here and keep the values from the last TabPage1
                ' pass.
                Case MDINGN.ModbusRead(3081, 1, 4, gRealtype, gSwapByte)
                    txtCPUTemp.Text = (gRealValStruc.RealVal(0))

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select

            System.Threading.Thread.Sleep(50)
            Select Case True
                ' Fourteen unsigned words. Indices 8 to 10 are read but not shown, and the rest
                ' fill the error word boxes and the counters.
                Case MDINGN.ModbusRead(4131, 14, 4, gULongType, gSwapByte)
                    ' The error words go into text boxes first, and the decodes below parse them
                    ' back with CLng. The decodes run only after this read succeeded, since a
                    ' failure leaves the method before reaching them.
                    txtSysyemErr1.Text = CStr(gUnsignLongValStruc.LongVal(0))
                    txtSysyemErr2.Text = CStr(gUnsignLongValStruc.LongVal(1))
                    txtSoftwareErr.Text = CStr(gUnsignLongValStruc.LongVal(2))
                    ' This replaces the summary text from the first read, but the HV label and
                    ' gHVStable have already been set from the earlier value and are not
                    ' recomputed here.
                    txtSystemStatusSummary.Text = CStr(gUnsignLongValStruc.LongVal(3))
                    ' Writing txtDataCount raises its TextChanged event, and the handler wired to
                    ' it in the window's event code does nothing.
                    txtBaseCount.Text = CStr(gUnsignLongValStruc.LongVal(4))
                    txtTopCount.Text = CStr(gUnsignLongValStruc.LongVal(5))
                    txtDataCount.Text = CStr(gUnsignLongValStruc.LongVal(6))
                    txtCenterCount.Text = CStr(gUnsignLongValStruc.LongVal(7))
                    txtTopCountStable.Text = CStr(gUnsignLongValStruc.LongVal(11))
                    txtFilterDataCount.Text = CStr(gUnsignLongValStruc.LongVal(12))
                    txtCountPerSec.Text = CStr(gUnsignLongValStruc.LongVal(13))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            StartBit = 0
            ErrCount = 0
            ' System error word 1 has 32 flags, bits 0 to 31. CLng keeps the parsed value as a
            ' 64-bit Long, and 2147483648 is a Long literal, so bit 31 is tested as 2147483648
            ' rather than as a negative number. Example: 8388609 sets bits 0 and 23, giving "init
            ' PLL error (1 of 2)" and "I2C DAC startup one or more trial error (2 of 2)".
            If ((CLng(txtSysyemErr1.Text) And 1) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 2) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 4) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 8) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 16) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 32) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 64) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 128) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 256) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 512) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 1024) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 2048) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 4096) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 8192) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 16384) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 32768) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 65536) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 131072) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 262144) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 524288) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 1048576) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 2097152) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 4194304) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 8388608) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 16777216) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 33554432) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 67108864) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 134217728) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 268435456) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 536870912) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 1073741824) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr1.Text) And 2147483648) <> 0) Then
                StartBit += 1
            End If
            cbxSysyemErr1.Items.Clear()
            ' A zero word gives the single entry "None". Otherwise the list holds one entry per
            ' set bit in ascending bit order, and index 0 below selects the lowest.
            If (CDbl(txtSysyemErr1.Text) = 0) Then
                cbxSysyemErr1.Items.Add("None")
                cbxSysyemErr1.Text = "None"
            End If
            If ((CLng(txtSysyemErr1.Text) And 1) <> 0) Then
                ErrCount += 1
                ' Entries carry the running number first and the total second. With three set bits
                ' they read "(1 of 3)", "(2 of 3)" and "(3 of 3)" in ascending bit order.
                cbxSysyemErr1.Items.Add("init PLL error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init PLL error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 2) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init peripheral bus error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init peripheral bus error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 4) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init memory accelerator module error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init memory accelerator module error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 8) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init memeory map error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init memeory map error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 16) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init GPIO error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init GPIO error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 32) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init timer error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init timer error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 64) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init I2C error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init I2C error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 128) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init vector interrupt controller error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 256) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init timer 0 start error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init timer 0 start error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 512) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init timer 0 match register setup error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 1024) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init UART error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init UART error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 2048) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init PWM error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init PWM error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 4096) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init start PWM error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init start PWM error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 8192) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init SPI error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init SPI error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 16384) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init external ADC error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init external ADC error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 32768) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init internal ADC error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init internal ADC error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 65536) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 131072) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C address write error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C address write error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 262144) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C address write no ack error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C address write no ack error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 524288) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C address read error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C address read error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 1048576) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 2097152) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C write data error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C write data error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 4194304) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C read data error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C read data error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 8388608) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 16777216) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C cannot start error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C cannot start error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 33554432) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C cannot change state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C cannot change state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 67108864) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("I2C cannot stop error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "I2C cannot stop error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 134217728) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 268435456) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 536870912) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 1073741824) <> 0) Then
                ErrCount += 1
                cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr1.Text) And 2147483648) <> 0) Then

                ErrCount += 1
                cbxSysyemErr1.Items.Add("DAC output high voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr1.Text = "DAC output high voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            ' Selects the entry for the lowest set bit, or "None" for a zero word, and this
            ' replaces the text left by the last matching branch.
            cbxSysyemErr1.SelectedIndex = 0


            StartBit = 0
            ErrCount = 0
            ' System error word 2 decodes bits 0 to 26 only; higher bits are neither counted nor
            ' listed.
            If ((CLng(txtSysyemErr2.Text) And 1) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 2) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 4) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 8) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 16) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 32) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 64) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 128) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 256) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 512) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 1024) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 2048) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 4096) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 8192) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 16384) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 32768) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 65536) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 131072) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 262144) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 524288) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 1048576) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 2097152) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 4194304) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 8388608) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 16777216) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 33554432) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSysyemErr2.Text) And 67108864) <> 0) Then
                StartBit += 1
            End If
            ' The list for word 2 is cleared before the zero test, so it never holds entries from
            ' two different polls.
            cbxSysyemErr2.Items.Clear()
            If (CDbl(txtSysyemErr2.Text) = 0) Then
                cbxSysyemErr2.Items.Add("None")
                cbxSysyemErr2.Text = "None"
            End If
            If ((CLng(txtSysyemErr2.Text) And 1) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "PreAmp board type invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 2) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("PreAmp board under-voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "PreAmp board under-voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 4) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("PreAmp board over-voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "PreAmp board over-voltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 8) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("power supply board type invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "power supply board type invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 16) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("power supply board IO expander write range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "power supply board IO expander write range error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 32) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI transmit time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI transmit time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 64) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 128) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 256) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 512) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 1024) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 2048) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 4096) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 8192) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 16384) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And 32768) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("detector length invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "detector length invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (65536)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (131072)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (262144)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "UART invalid interrupt error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (524288)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "UART receive buffer overrun error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (1048576)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD read data ready high timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD read data ready high timeout error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (2097152)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD read data ready low timeout error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD read data ready low timeout error   (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (4194304)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD sequence error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD sequence error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (8388608)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD error byte set error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD error byte set error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (16777216)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD IBP undervoltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD IBP undervoltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (33554432)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD IBP overvoltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD IBP overvoltage error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSysyemErr2.Text) And (67108864)) <> 0) Then
                ErrCount += 1
                cbxSysyemErr2.Items.Add("CPLD power supply board power error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSysyemErr2.Text = "CPLD power supply board power error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            cbxSysyemErr2.SelectedIndex = 0

            StartBit = 0
            ErrCount = 0


            ' The software error word decodes bits 0 to 11 only; higher bits are neither counted
            ' nor listed.
            If ((CLng(txtSoftwareErr.Text) And (1)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (2)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (4)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (8)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (16)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (32)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (64)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (128)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (256)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (512)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (1024)) <> 0) Then
                StartBit += 1
            End If
            If ((CLng(txtSoftwareErr.Text) And (2048)) <> 0) Then
                StartBit += 1
            End If

            cbxSoftwareErr.Items.Clear()
            If (CDbl(txtSoftwareErr.Text) = 0) Then
                cbxSoftwareErr.Items.Add("None")
                cbxSoftwareErr.Text = "None"
            End If
            If ((CLng(txtSoftwareErr.Text) And (1)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "I2C send invalid slave write address  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (2)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "I2C send invalid slave read address  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (4)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (8)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (16)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("DAC invalid channel error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "DAC invalid channel error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (32)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("RTD state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "RTD state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (64)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "AD7792 channel invalid error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (128)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (256)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "AD7792 full calibration state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (512)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("AD7792 top level state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "AD7792 top level state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (1024)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "X-ray safeguard state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            If ((CLng(txtSoftwareErr.Text) And (2048)) <> 0) Then
                ErrCount += 1
                cbxSoftwareErr.Items.Add("dynamic tracking state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                cbxSoftwareErr.Text = "dynamic tracking state error  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
            End If
            cbxSoftwareErr.SelectedIndex = 0

            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Index 0 of this block overwrites the RTD temperature shown from the earlier
                ' single read in this branch.
                Case MDINGN.ModbusRead(4171, 14, 4, gRealtype, gSwapByte)
                    txtRTDTemp.Text = (gRealValStruc.RealVal(0))
                    ' Fourteen reals are read. Indices 4, 7, 8, 11 and 12 are not shown, and the
                    ' rest go to the temperature, voltage and DAC boxes.
                    txtAIRaw.Text = (gRealValStruc.RealVal(1))
                    txtIBPTemp.Text = (gRealValStruc.RealVal(2))
                    txtHVMonitor0.Text = (gRealValStruc.RealVal(3))
                    txtDACOutput0.Text = (gRealValStruc.RealVal(5))
                    txtDACOutput1.Text = (gRealValStruc.RealVal(6))
                    txtBatteryVotage.Text = (gRealValStruc.RealVal(9))
                    txtHV0AutoControl.Text = (gRealValStruc.RealVal(10))
                    txtIBPTempStable.Text = (gRealValStruc.RealVal(13))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select

            System.Threading.Thread.Sleep(50)

            Select Case True
                ' Two unsigned words, shown as decimal text in the two W count boxes.
                Case MDINGN.ModbusRead(4521, 2, 3, gULongType, gSwapByte)
                    txtWCount1.Text = CStr(gUnsignLongValStruc.LongVal(0))
                    txtMinWCount1.Text = CStr(gUnsignLongValStruc.LongVal(1))

                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                Case MDINGN.ModbusRead(2376, 1, 3, gInttype, gSwapByte)
                    txtLastTC.Text = (gIntValStruc.IntVal(0))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)
            Select Case True
                Case MDINGN.ModbusRead(4195, 1, 4, gRealtype, gSwapByte)
                    txtStableHVStep1.Text = (gRealValStruc.RealVal(0))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                Case MDINGN.ModbusRead(4545, 3, 3, gRealtype, gSwapByte)
                    txtLasHVControl1.Text = (gRealValStruc.RealVal(0))
                    txtLastHVStep1.Text = (gRealValStruc.RealVal(1))
                    txtLastTemp.Text = (gRealValStruc.RealVal(2))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)
            Select Case True
                Case MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte)
                    ' Same version layout as the system and Fieldbus versions. Example: 1, 7, 66,
                    ' 32 gives "01.007B " with a trailing space from code 32.
                    txtIBPVersion.Text = Format((gIntValStruc.IntVal(0)), "00") + "." + Format((gIntValStruc.IntVal(1)), "000") + Chr(gIntValStruc.IntVal(2)) + Chr(gIntValStruc.IntVal(3))
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            System.Threading.Thread.Sleep(50)

            Select Case True
                Case MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte)
                    txtCompileDTIBP.Text = ""
                    ' Twenty character codes joined without the two-space gap that the other build
                    ' dates get after index 10.
                    For i = 0 To 19
                        txtCompileDTIBP.Text = txtCompileDTIBP.Text + Chr(gIntValStruc.IntVal(i))
                    Next i
                Case Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                    Cursor = Cursors.Default
                    Exit Sub
            End Select
            ' TabPage3 gets three further reads on top of the live values: the HV channel flag,
            ' and the init and runtime error words.
            If TabControl1.SelectedTab Is TabPage3 Then

                Select Case True
                    ' Read only while TabPage3 is selected, so on other tabs the two HV labels
                    ' keep their last text.
                    Case MDINGN.ModbusRead(2371, 1, 3, gInttype, gSwapByte)
                        ' A flag of 1 marks both HV channel labels with an asterisk; any other
                        ' value shows them without it.
                        If gIntValStruc.IntVal(0) = 1 Then
                            lblHVMonitor0.Text = "HV Monitor Voltage 1*"
                            lblHV0Control.Text = "HV 1 Volt(Auto Control)*"
                        Else
                            lblHVMonitor0.Text = "HV Monitor Voltage 1"
                            lblHV0Control.Text = "HV 1 Volt(Auto Control)"
                        End If

                    Case Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                        Cursor = Cursors.Default
                        Exit Sub
                End Select

                System.Threading.Thread.Sleep(50)
                Select Case True
                    ' Three unsigned words. LongVal(0) holds the SYS INIT and RUNTIME summary
                    ' bits, LongVal(1) the init error bits 0 to 3, and LongVal(2) the runtime
                    ' error bits 0 to 5. Each combo is rebuilt with the same count-then-number
                    ' scheme. Example: LongVal(1) = 5 lists "MCF54451 INIT (1 of 2)" and "SYS INIT
                    ' (2 of 2)".
                    Case MDINGN.ModbusRead(3109, 3, 4, gULongType, gSwapByte)
                        StartBit = 0
                        ErrCount = 0

                        ' LongVal(0) decodes bits 0 and 1 only, so its total runs from 0 to 2.
                        If ((CLng(gUnsignLongValStruc.LongVal(0)) And (1)) <> 0) Then
                            StartBit += 1
                        End If


                        If ((CLng(gUnsignLongValStruc.LongVal(0)) And (2)) <> 0) Then
                            StartBit += 1
                        End If

                        cbxSysErrStatus.Items.Clear()
                        ' Here the zero test reads the struct directly, because these three words
                        ' are never copied into text boxes.
                        If (gUnsignLongValStruc.LongVal(0) = 0) Then
                            cbxSysErrStatus.Items.Add("None")
                            cbxSysErrStatus.Text = "None"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(0)) And (1)) <> 0) Then
                            ErrCount += 1
                            cbxSysErrStatus.Items.Add("SYS INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysErrStatus.Text = "SYS INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(0)) And (2)) <> 0) Then
                            ErrCount += 1
                            cbxSysErrStatus.Items.Add("RUNTIME  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysErrStatus.Text = "RUNTIME  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        cbxSysErrStatus.SelectedIndex = 0

                        StartBit = 0
                        ErrCount = 0

                        ' Init error word: four bits are decoded, so the total runs from 0 to 4.
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (1)) <> 0) Then
                            StartBit += 1
                        End If


                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (2)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (4)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (8)) <> 0) Then
                            StartBit += 1
                        End If
                        cbxSysInitErrStatus.Items.Clear()
                        If (gUnsignLongValStruc.LongVal(1) = 0) Then
                            cbxSysInitErrStatus.Items.Add("None")
                            cbxSysInitErrStatus.Text = "None"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (1)) <> 0) Then
                            ErrCount += 1
                            cbxSysInitErrStatus.Items.Add("MCF54451 INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysInitErrStatus.Text = "MCF54451 INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (2)) <> 0) Then
                            ErrCount += 1
                            cbxSysInitErrStatus.Items.Add("SCAN SYSCFG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysInitErrStatus.Text = "SCAN SYSCFG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (4)) <> 0) Then
                            ErrCount += 1
                            cbxSysInitErrStatus.Items.Add("SYS INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysInitErrStatus.Text = "SYS INIT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(1)) And (8)) <> 0) Then
                            ErrCount += 1
                            cbxSysInitErrStatus.Items.Add("SCAN DET  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxSysInitErrStatus.Text = "SCAN DET  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        cbxSysInitErrStatus.SelectedIndex = 0

                        StartBit = 0
                        ErrCount = 0

                        ' Example: a runtime word of 6 sets bits 1 and 2, so the list reads "RT
                        ' INPUTSCAN (1 of 2)" and "RT DET COM (2 of 2)".
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (1)) <> 0) Then
                            StartBit += 1
                        End If


                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (2)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (4)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (8)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (16)) <> 0) Then
                            StartBit += 1
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (32)) <> 0) Then
                            StartBit += 1
                        End If
                        cbxRunTimeErrStatus.Items.Clear()
                        If (gUnsignLongValStruc.LongVal(2) = 0) Then
                            cbxRunTimeErrStatus.Items.Add("None")
                            cbxRunTimeErrStatus.Text = "None"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (1)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT DIAG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT DIAG  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (2)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT INPUTSCAN  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT INPUTSCAN  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (4)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT DET COM  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT DET COM  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (8)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT MEAS  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT MEAS  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (16)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT OUTPUT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT OUTPUT  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        If ((CLng(gUnsignLongValStruc.LongVal(2)) And (32)) <> 0) Then
                            ErrCount += 1
                            cbxRunTimeErrStatus.Items.Add("RT COM  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")")
                            cbxRunTimeErrStatus.Text = "RT COM  (" + CStr(ErrCount) + " of " + CStr(StartBit) + ")"
                        End If
                        cbxRunTimeErrStatus.SelectedIndex = 0


                    ' A failure here leaves the three status combos with their earlier lists,
                    ' while the HV channel labels already show the result of the read just before.
                    Case Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)  '  error
                        Cursor = Cursors.Default
                        Exit Sub
                End Select
            End If
        End If

        ' Reached only when every read in the chosen branch succeeded; each early exit restores
        ' the cursor itself.
        Cursor = Cursors.Default

    End Sub

End Class
