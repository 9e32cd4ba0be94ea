' Reads alarm settings and live alarm states from connected devices and shows them in sixteen
' alarm rows spread across owner-drawn tabs. RefreshOne, started from the refresh button, makes
' three MDINGN.ModbusRead calls one after another: integer settings, real-valued thresholds, then
' a status word. After each call it copies values from a shared global structure (gIntValStruc,
' gRealValStruc, gUIntValStruc), so each call must leave its results there before it returns. A
' failed read stops the refresh at that point, and btnSubmitArm is enabled only when the refresh
' runs to the end. The constructor turns on owner drawing, and TabControl1_DrawItem then paints
' every tab caption.
Partial Public Class frmAlarmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing the form closes it and releases its controls, so no values read into it are kept.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Setting DrawMode to OwnerDrawFixed must come after InitializeComponent, because the control
    ''' has to exist first. Without it, TabControl1 paints its own captions and TabControl1_DrawItem
    ''' is never raised.
    ''' </summary>
    Public Sub New()

        '此呼叫為設計工具所必須。
        InitializeComponent()

        '在 InitializeComponent() 呼叫之後加入任何初始設定。
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub
    ''' <summary>
    ''' Runs once per tab caption whenever the tab strip repaints. e.Index picks the page whose Text
    ''' is drawn centred in that tab's bounds.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim t As TabPage = Me.TabControl1.TabPages(e.Index)
        Dim strp As New StringFormat()
        ' The text rectangle starts 2 pixels below the tab's top and is 2 pixels shorter, so
        ' captions sit slightly lower than the tab's own bounds.
        Dim rec As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim b As Brush
        strp.Alignment = StringAlignment.Center
        Dim strt As String = t.Text
        ' Both branches fill the tab with a fully transparent brush, which leaves the background
        ' as it was. They differ only in text colour: blue for the selected tab, the page's
        ' ForeColor for the others.
        If Me.TabControl1.SelectedIndex = e.Index Then 'Selected
            b = New SolidBrush(Color.Transparent)
            g.FillRectangle(b, e.Bounds)
            b.Dispose()
            b = New SolidBrush(Color.Blue)
            g.DrawString(strt, Me.TabControl1.Font, b, rec, strp)
        Else
            b = New SolidBrush(Color.Transparent)
            g.FillRectangle(b, e.Bounds)
            b.Dispose()
            b = New SolidBrush(t.ForeColor)
            g.DrawString(strt, Me.TabControl1.Font, b, rec, strp)
        End If
        ' The brush and StringFormat are created on every paint, so they are disposed here to
        ' release their GDI handles.
        b.Dispose()
        strp.Dispose()
    End Sub

    Private Sub btnRefreshArm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshArm.Click
        Me.RefreshOne()
    End Sub

    ''' <summary>
    ''' Each of the three reads blocks the UI thread, and the two 50 ms pauses add to that wait. If
    ''' a read fails, rows filled by earlier reads keep their new values and later rows keep their
    ''' old ones.
    ''' </summary>
    Private Sub RefreshOne()
        ' Any run-time error, such as a SelectedIndex outside a combo box's item range, is skipped
        ' and the next line runs. That is why the error number is checked after the first block
        ' rather than caught.
        On Error Resume Next
        Dim blnFailed As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        ' The first read returns the integer settings; gInttype selects the integer layout and
        ' gSwapByte the byte order used by the decoder.
        If Not MDINGN.ModbusRead(DETECTOR_2241_MEMREAD, DETECTOR_64_16BIT, 3, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            ' Clears any error left from before, so the check after this block reports only errors
            ' from these 64 assignments.
            Err.Clear()
            ' Each alarm row n takes four consecutive values starting at IntVal(4*(n-1)): source,
            ' delay, action, message. For example, row 3 uses IntVal(8) through IntVal(11), and
            ' row 16 ends at IntVal(63). The integers become combo box indexes, so each value must
            ' be a valid item index.
            Me.cbxSourceID1.SelectedIndex = gIntValStruc.IntVal(0)
            ' The integer is converted implicitly to its decimal text for the delay box.
            Me.txtActionDelay1.Text = gIntValStruc.IntVal(1)
            Me.cbxAction1.SelectedIndex = gIntValStruc.IntVal(2)
            Me.cbxMSG1.SelectedIndex = gIntValStruc.IntVal(3)

            Me.cbxSourceID2.SelectedIndex = gIntValStruc.IntVal(4)
            Me.txtActionDelay2.Text = gIntValStruc.IntVal(5)
            Me.cbxAction2.SelectedIndex = gIntValStruc.IntVal(6)
            Me.cbxMSG2.SelectedIndex = gIntValStruc.IntVal(7)

            Me.cbxSourceID3.SelectedIndex = gIntValStruc.IntVal(8)
            Me.txtActionDelay3.Text = gIntValStruc.IntVal(9)
            Me.cbxAction3.SelectedIndex = gIntValStruc.IntVal(10)
            Me.cbxMSG3.SelectedIndex = gIntValStruc.IntVal(11)

            Me.cbxSourceID4.SelectedIndex = gIntValStruc.IntVal(12)
            Me.txtActionDelay4.Text = gIntValStruc.IntVal(13)
            Me.cbxAction4.SelectedIndex = gIntValStruc.IntVal(14)
            Me.cbxMSG4.SelectedIndex = gIntValStruc.IntVal(15)

            Me.cbxSourceID5.SelectedIndex = gIntValStruc.IntVal(16)
            Me.txtActionDelay5.Text = gIntValStruc.IntVal(17)
            Me.cbxAction5.SelectedIndex = gIntValStruc.IntVal(18)
            Me.cbxMSG5.SelectedIndex = gIntValStruc.IntVal(19)

            Me.cbxSourceID6.SelectedIndex = gIntValStruc.IntVal(20)
            Me.txtActionDelay6.Text = gIntValStruc.IntVal(21)
            Me.cbxAction6.SelectedIndex = gIntValStruc.IntVal(22)
            Me.cbxMSG6.SelectedIndex = gIntValStruc.IntVal(23)

            Me.cbxSourceID7.SelectedIndex = gIntValStruc.IntVal(24)
            Me.txtActionDelay7.Text = gIntValStruc.IntVal(25)
            Me.cbxAction7.SelectedIndex = gIntValStruc.IntVal(26)
            Me.cbxMSG7.SelectedIndex = gIntValStruc.IntVal(27)

            Me.cbxSourceID8.SelectedIndex = gIntValStruc.IntVal(28)
            Me.txtActionDelay8.Text = gIntValStruc.IntVal(29)
            Me.cbxAction8.SelectedIndex = gIntValStruc.IntVal(30)
            Me.cbxMSG8.SelectedIndex = gIntValStruc.IntVal(31)

            Me.cbxSourceID9.SelectedIndex = gIntValStruc.IntVal(32)
            Me.txtActionDelay9.Text = gIntValStruc.IntVal(33)
            Me.cbxAction9.SelectedIndex = gIntValStruc.IntVal(34)
            Me.cbxMSG9.SelectedIndex = gIntValStruc.IntVal(35)

            Me.cbxSourceID10.SelectedIndex = gIntValStruc.IntVal(36)
            Me.txtActionDelay10.Text = gIntValStruc.IntVal(37)
            Me.cbxAction10.SelectedIndex = gIntValStruc.IntVal(38)
            Me.cbxMSG10.SelectedIndex = gIntValStruc.IntVal(39)

            Me.cbxSourceID11.SelectedIndex = gIntValStruc.IntVal(40)
            Me.txtActionDelay11.Text = gIntValStruc.IntVal(41)
            Me.cbxAction11.SelectedIndex = gIntValStruc.IntVal(42)
            Me.cbxMSG11.SelectedIndex = gIntValStruc.IntVal(43)

            Me.cbxSourceID12.SelectedIndex = gIntValStruc.IntVal(44)
            Me.txtActionDelay12.Text = gIntValStruc.IntVal(45)
            Me.cbxAction12.SelectedIndex = gIntValStruc.IntVal(46)
            Me.cbxMSG12.SelectedIndex = gIntValStruc.IntVal(47)

            Me.cbxSourceID13.SelectedIndex = gIntValStruc.IntVal(48)
            Me.txtActionDelay13.Text = gIntValStruc.IntVal(49)
            Me.cbxAction13.SelectedIndex = gIntValStruc.IntVal(50)
            Me.cbxMSG13.SelectedIndex = gIntValStruc.IntVal(51)

            Me.cbxSourceID14.SelectedIndex = gIntValStruc.IntVal(52)
            Me.txtActionDelay14.Text = gIntValStruc.IntVal(53)
            Me.cbxAction14.SelectedIndex = gIntValStruc.IntVal(54)
            Me.cbxMSG14.SelectedIndex = gIntValStruc.IntVal(55)

            Me.cbxSourceID15.SelectedIndex = gIntValStruc.IntVal(56)
            Me.txtActionDelay15.Text = gIntValStruc.IntVal(57)
            Me.cbxAction15.SelectedIndex = gIntValStruc.IntVal(58)
            Me.cbxMSG15.SelectedIndex = gIntValStruc.IntVal(59)

            Me.cbxSourceID16.SelectedIndex = gIntValStruc.IntVal(60)
            Me.txtActionDelay16.Text = gIntValStruc.IntVal(61)
            Me.cbxAction16.SelectedIndex = gIntValStruc.IntVal(62)
            Me.cbxMSG16.SelectedIndex = gIntValStruc.IntVal(63)
            ' A failed assignment in this block leaves blnFailed True. The button is then disabled
            ' at the end even if the next two reads succeed.
            If Err.Number <> 0 Then blnFailed = True
        End If
        ' Leaves a 50 ms gap between consecutive requests; the form does not respond during this
        ' time.
        Threading.Thread.Sleep(50)
        ' The second read returns the real-valued thresholds, decoded with gRealtype into
        ' gRealValStruc.
        If Not MDINGN.ModbusRead(DETECTOR_4361_MEMREAD, DETECTOR_48_16BIT, 3, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            ' Each row n takes three consecutive reals starting at RealVal(3*(n-1)): set point,
            ' clear point, hold value. For example, row 2 uses 3 to 5, and row 16 uses 45 to 47.
            ' The values are turned into text with the current culture's default number format.
            Me.txtSetPoint1.Text = gRealValStruc.RealVal(0)
            Me.txtClearPoint1.Text = gRealValStruc.RealVal(1)
            Me.txtHoldValue1.Text = gRealValStruc.RealVal(2)

            Me.txtSetPoint2.Text = gRealValStruc.RealVal(3)
            Me.txtClearPoint2.Text = gRealValStruc.RealVal(4)
            Me.txtHoldValue2.Text = gRealValStruc.RealVal(5)

            Me.txtSetPoint3.Text = gRealValStruc.RealVal(6)
            Me.txtClearPoint3.Text = gRealValStruc.RealVal(7)
            Me.txtHoldValue3.Text = gRealValStruc.RealVal(8)

            Me.txtSetPoint4.Text = gRealValStruc.RealVal(9)
            Me.txtClearPoint4.Text = gRealValStruc.RealVal(10)
            Me.txtHoldValue4.Text = gRealValStruc.RealVal(11)

            Me.txtSetPoint5.Text = gRealValStruc.RealVal(12)
            Me.txtClearPoint5.Text = gRealValStruc.RealVal(13)
            Me.txtHoldValue5.Text = gRealValStruc.RealVal(14)

            Me.txtSetPoint6.Text = gRealValStruc.RealVal(15)
            Me.txtClearPoint6.Text = gRealValStruc.RealVal(16)
            Me.txtHoldValue6.Text = gRealValStruc.RealVal(17)

            Me.txtSetPoint7.Text = gRealValStruc.RealVal(18)
            Me.txtClearPoint7.Text = gRealValStruc.RealVal(19)
            Me.txtHoldValue7.Text = gRealValStruc.RealVal(20)

            Me.txtSetPoint8.Text = gRealValStruc.RealVal(21)
            Me.txtClearPoint8.Text = gRealValStruc.RealVal(22)
            Me.txtHoldValue8.Text = gRealValStruc.RealVal(23)

            Me.txtSetPoint9.Text = gRealValStruc.RealVal(24)
            Me.txtClearPoint9.Text = gRealValStruc.RealVal(25)
            Me.txtHoldValue9.Text = gRealValStruc.RealVal(26)

            Me.txtSetPoint10.Text = gRealValStruc.RealVal(27)
            Me.txtClearPoint10.Text = gRealValStruc.RealVal(28)
            Me.txtHoldValue10.Text = gRealValStruc.RealVal(29)

            Me.txtSetPoint11.Text = gRealValStruc.RealVal(30)
            Me.txtClearPoint11.Text = gRealValStruc.RealVal(31)
            Me.txtHoldValue11.Text = gRealValStruc.RealVal(32)

            Me.txtSetPoint12.Text = gRealValStruc.RealVal(33)
            Me.txtClearPoint12.Text = gRealValStruc.RealVal(34)
            Me.txtHoldValue12.Text = gRealValStruc.RealVal(35)

            Me.txtSetPoint13.Text = gRealValStruc.RealVal(36)
            Me.txtClearPoint13.Text = gRealValStruc.RealVal(37)
            Me.txtHoldValue13.Text = gRealValStruc.RealVal(38)

            Me.txtSetPoint14.Text = gRealValStruc.RealVal(39)
            Me.txtClearPoint14.Text = gRealValStruc.RealVal(40)
            Me.txtHoldValue14.Text = gRealValStruc.RealVal(41)

            Me.txtSetPoint15.Text = gRealValStruc.RealVal(42)
            Me.txtClearPoint15.Text = gRealValStruc.RealVal(43)
            Me.txtHoldValue15.Text = gRealValStruc.RealVal(44)

            Me.txtSetPoint16.Text = gRealValStruc.RealVal(45)
            Me.txtClearPoint16.Text = gRealValStruc.RealVal(46)
            Me.txtHoldValue16.Text = gRealValStruc.RealVal(47)

        End If
        Threading.Thread.Sleep(50)
        ' The third read returns the alarm status. Only IntVal(0) of gUIntValStruc is used
        ' afterwards, as a 16-bit mask.
        If Not MDINGN.ModbusRead(TAC_2051_MEMREAD, TAC_1_16BIT, 4, gUInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            ' Bit k of IntVal(0) (mask 2^k) drives alarm row k+1, so &H1 is row 1 and &H8000 is
            ' row 16. For example, a status word of &H0005 marks rows 1 and 3 as Set and every
            ' other row as Clear.
            If (gUIntValStruc.IntVal(0) And &H1UL) <> &H0UL Then
                Me.txtAlarmStatus1.Text = "Set"
            Else
                Me.txtAlarmStatus1.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H2UL) <> &H0UL Then
                Me.txtAlarmStatus2.Text = "Set"
            Else
                Me.txtAlarmStatus2.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H4UL) <> &H0UL Then
                Me.txtAlarmStatus3.Text = "Set"
            Else
                Me.txtAlarmStatus3.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H8UL) <> &H0UL Then
                Me.txtAlarmStatus4.Text = "Set"
            Else
                Me.txtAlarmStatus4.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H10UL) <> &H0UL Then
                Me.txtAlarmStatus5.Text = "Set"
            Else
                Me.txtAlarmStatus5.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H20UL) <> &H0UL Then
                Me.txtAlarmStatus6.Text = "Set"
            Else
                Me.txtAlarmStatus6.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H40UL) <> &H0UL Then
                Me.txtAlarmStatus7.Text = "Set"
            Else
                Me.txtAlarmStatus7.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H80UL) <> &H0UL Then
                Me.txtAlarmStatus8.Text = "Set"
            Else
                Me.txtAlarmStatus8.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H100UL) <> &H0UL Then
                Me.txtAlarmStatus9.Text = "Set"
            Else
                Me.txtAlarmStatus9.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H200UL) <> &H0UL Then
                Me.txtAlarmStatus10.Text = "Set"
            Else
                Me.txtAlarmStatus10.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H400UL) <> &H0UL Then
                Me.txtAlarmStatus11.Text = "Set"
            Else
                Me.txtAlarmStatus11.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H800UL) <> &H0UL Then
                Me.txtAlarmStatus12.Text = "Set"
            Else
                Me.txtAlarmStatus12.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H1000UL) <> &H0UL Then
                Me.txtAlarmStatus13.Text = "Set"
            Else
                Me.txtAlarmStatus13.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H2000UL) <> &H0UL Then
                Me.txtAlarmStatus14.Text = "Set"
            Else
                Me.txtAlarmStatus14.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H4000UL) <> &H0UL Then
                Me.txtAlarmStatus15.Text = "Set"
            Else
                Me.txtAlarmStatus15.Text = "Clear"
            End If
            If (gUIntValStruc.IntVal(0) And &H8000UL) <> &H0UL Then
                Me.txtAlarmStatus16.Text = "Set"
            Else
                Me.txtAlarmStatus16.Text = "Clear"
            End If
        End If


        ' Reached only when all three reads returned True. Each failed read has already reset the
        ' cursor before leaving early.
        Me.Cursor = Cursors.Default
        ' Submit is enabled only when all three reads succeed and every field was filled. Any
        ' failed read exits earlier and leaves the button as it was.
        If blnFailed Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
        End If
        Me.btnSubmitArm.Enabled = Not blnFailed
    End Sub


End Class
