' Reads measurement setup and live values from a device through MDINGN.ModbusRead and shows them
' on the form, and owner-draws the tab headers of three tab controls. RefreshMeaSetup fills the
' decimal-place boxes, the measurement and elevation-based type combos and the density and
' elevation fields, then calls RefreshMeasurementData1. That method formats the four live values
' with those decimal places and picks unit labels from the measurement types. A True result from a
' read means its values are in the shared gIntValStruc or gRealValStruc, so each block copies them
' out right after its own call, before the next read refills them. Helpers hide, show and reorder
' pages on TabControl4 and remove pages from TabControl1.
Imports System.Net.Sockets
Imports System
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports Nini.Config
Imports System.Xml.Serialization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Globalization.CultureInfo
Imports Microsoft.VisualBasic.PowerPacks


Partial Public Class frmTalratraProApp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one tab header. The selected tab's title is blue and every other title uses its page's
    ''' ForeColor. The text is centred horizontally in the tab bounds, shifted down 2 pixels and
    ''' shortened by 2. The brushes and StringFormat are disposed here because a new set is created
    ''' for each tab every time the header is drawn.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl1.TabPages(e.Index)
        Dim br As Brush
        'we need to set TabControl.DrawMode to OwnerDraw Fixed in order for this to work
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl1.SelectedIndex = e.Index Then
            'since changing the color of the selected tab is bound to cause drawing issues as is, paint the existing backing as well
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue) 'set to whatever color you want
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub


    ''' <summary>
    ''' Same drawing as TabControl1_DrawItem, applied to TabControl3; a change to the colours or
    ''' offsets in one handler has to be copied to the others to keep the headers alike.
    ''' </summary>
    Private Sub TabControl3_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl3.TabPages(e.Index)
        Dim br As Brush
        'we need to set TabControl.DrawMode to OwnerDraw Fixed in order for this to work
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl3.SelectedIndex = e.Index Then
            'since changing the color of the selected tab is bound to cause drawing issues as is, paint the existing backing as well
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue) 'set to whatever color you want
            g.DrawString(strTitle, TabControl3.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, TabControl3.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Same drawing again for TabControl4, kept in step with the other two handlers.
    ''' </summary>
    Private Sub TabControl4_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl4.TabPages(e.Index)
        Dim br As Brush
        'we need to set TabControl.DrawMode to OwnerDraw Fixed in order for this to work
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        Dim strTitle As String = tp.Text
        If TabControl4.SelectedIndex = e.Index Then
            'since changing the color of the selected tab is bound to cause drawing issues as is, paint the existing backing as well
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue) 'set to whatever color you want
            g.DrawString(strTitle, TabControl4.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, TabControl4.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub

    Private Sub panTalratraPro_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panTalratraPro.Paint

    End Sub

    Private Sub GroupBox26_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The three tab controls are switched to OwnerDrawFixed only after InitializeComponent has
    ''' created them; without this mode the DrawItem handlers above are never raised and the tabs
    ''' keep their default look.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl3.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed

    End Sub

    ''' <summary>
    ''' Removes tp from TabControl1 only if it is there, so hiding a page that is already hidden
    ''' does nothing.
    ''' </summary>
    Private Sub HideTabPage(ByVal tp As TabPage)
        If TabControl1.TabPages.Contains(tp) Then
            TabControl1.TabPages.Remove(tp)
        End If
    End Sub
    ''' <summary>
    ''' Shows tp at the end of TabControl4 by passing the current page count as the target position.
    ''' </summary>
    Private Sub ShowTabPage2(ByVal tp As TabPage)
        ShowTabPage2(tp, TabControl4.TabPages.Count)
    End Sub
    ''' <summary>
    ''' A page already in TabControl4 stays where it is, even when index names another position;
    ''' otherwise it is inserted at index.
    ''' </summary>
    Private Sub ShowTabPage2(ByVal tp As TabPage, ByVal index As Integer)
        If TabControl4.TabPages.Contains(tp) Then
            Exit Sub
        Else
            InsertTabPage2(tp, index)
        End If
    End Sub

    ''' <summary>
    ''' Appends the page, then moves it left one slot at a time by swapping it with its left
    ''' neighbour until it reaches index. Example: with three pages and index 1, the page is added
    ''' at position 3, swapped to 2, then to 1. index may equal TabCount before the add, meaning
    ''' append; below 0 or above that throws ArgumentException.
    ''' </summary>
    Private Sub InsertTabPage2(ByVal tabpage As TabPage, ByVal index As Integer)
        If index < 0 Or index > TabControl4.TabCount Then
            Throw New ArgumentException("Index out of Range.")
        End If

        TabControl4.TabPages.Add(tabpage)

        ' After the add, TabCount - 1 is the new page's own position, so when index equals the old
        ' count no swap is needed.
        If index < TabControl4.TabCount - 1 Then
            Do Until TabControl4.TabPages.IndexOf(tabpage) = index
                SwapTabPages2(tabpage, TabControl4.TabPages(TabControl4.TabPages.IndexOf(tabpage) - 1))
            Loop
        End If
        ' The inserted page becomes the selected tab, including when it was simply appended.
        TabControl4.SelectedTab = tabpage
    End Sub

    ''' <summary>
    ''' Exchanges the positions of two pages in TabControl4; both must already be in the collection
    ''' or ArgumentException is thrown.
    ''' </summary>
    Private Sub SwapTabPages2(ByVal tp1 As TabPage, ByVal tp2 As TabPage)
        If Not TabControl4.TabPages.Contains(tp1) Or Not TabControl4.TabPages.Contains(tp2) Then
            Throw New ArgumentException("TabPages must be in the TabCotrols TabPageCollection.")
        Else
            ' Both positions are read before either assignment, since the first assignment changes
            ' where the pages are found.
            Dim Index1 As Integer = TabControl4.TabPages.IndexOf(tp1)
            Dim Index2 As Integer = TabControl4.TabPages.IndexOf(tp2)
            TabControl4.TabPages(Index1) = tp2
            TabControl4.TabPages(Index2) = tp1
        End If
    End Sub

    ''' <summary>
    ''' Removes tp from TabControl4 if present and ignores it otherwise, so ShowTabPage2 can later
    ''' put it back.
    ''' </summary>
    Private Sub HideTabPage2(ByVal tp As TabPage)
        If TabControl4.TabPages.Contains(tp) Then
            TabControl4.TabPages.Remove(tp)
        End If
    End Sub

    Private Sub btnRefreshMeaSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshMeaSetup.Click

        RefreshMeaSetup()

    End Sub
    ''' <summary>
    ''' Reads four blocks of setup values in order. A read that returns False beeps, restores the
    ''' cursor and exits at once. Fields from earlier blocks stay updated and later ones keep old
    ''' values. btnSubmitMeaSetup keeps its previous state, and RefreshMeasurementData1 is not
    ''' called.
    ''' </summary>
    Public Sub RefreshMeaSetup()
        ' Any runtime error, such as a SelectedIndex outside a combo's item range, stops the
        ' refresh: it beeps, restores the cursor and leaves btnSubmitMeaSetup disabled.
        On Error GoTo ReadFailed

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor


        ' Register 2051, four integers: the decimal places for measurements 1 to 4, which
        ' RefreshMeasurementData1 later uses to format the live values.
        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) = True Then
            txtDecimalPlace1.Text = gIntValStruc.IntVal(0)
            txtDecimalPlace2.Text = gIntValStruc.IntVal(1)
            txtDecimalPlace3.Text = gIntValStruc.IntVal(2)
            txtDecimalPlace4.Text = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(50109, 4, 3, gInttype, gSwapByte) = True Then
            ' A raw 255 selects the combo's last item instead of index 255; with eight items it
            ' selects index 7. Any other value is used directly as the index. The same rule
            ' applies to all four combos.
            If gIntValStruc.IntVal(0) = 255 Then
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
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        If MDINGN.ModbusRead(50115, 4, 3, gInttype, gSwapByte) = True Then
            ' There is no 255 mapping here, so a value outside the item range stops the refresh.
            cbxElevationBasedType1.SelectedIndex = gIntValStruc.IntVal(0)
            cbxElevationBasedType2.SelectedIndex = gIntValStruc.IntVal(1)
            cbxElevationBasedType3.SelectedIndex = gIntValStruc.IntVal(2)
            cbxElevationBasedType4.SelectedIndex = gIntValStruc.IntVal(3)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Ten reals in one block. Indices 0 and 1 are the min and max rag layer density, 2 to 5
        ' are the DBCP elevations and 6 to 9 are the EBCP densities, for measurements 1 to 4 in
        ' order.
        If MDINGN.ModbusRead(52357, 10, 3, gRealtype, gSwapByte) = True Then
            txtMinRagLayerDensity.Text = gRealValStruc.RealVal(0)
            txtMaxRagLayerDensity.Text = gRealValStruc.RealVal(1)

            txtDBCPElevation1.Text = gRealValStruc.RealVal(2)
            txtDBCPElevation2.Text = gRealValStruc.RealVal(3)
            txtDBCPElevation3.Text = gRealValStruc.RealVal(4)
            txtDBCPElevation4.Text = gRealValStruc.RealVal(5)

            txtEBCPDensity1.Text = gRealValStruc.RealVal(6)
            txtEBCPDensity2.Text = gRealValStruc.RealVal(7)
            txtEBCPDensity3.Text = gRealValStruc.RealVal(8)
            txtEBCPDensity4.Text = gRealValStruc.RealVal(9)

        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        ' Submit is enabled only after all four blocks were read and shown without error.
        btnSubmitMeaSetup.Enabled = True

        ' Live values are read last because their formatting and unit labels depend on the decimal
        ' places and measurement types just loaded.
        RefreshMeasurementData1()
        Exit Sub
ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
        btnSubmitMeaSetup.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads the four live values and the two unit selections, then sets each measurement's unit
    ''' label. With On Error Resume Next a failing statement is skipped and the next one runs. For
    ''' example, a non-numeric decimal-place box makes CInt fail, so that value's text box keeps its
    ''' old text while the rest still update.
    ''' </summary>
    Public Sub RefreshMeasurementData1()
        On Error Resume Next

        Thread.Sleep(10)
        Me.Cursor = Cursors.WaitCursor

        ' Four reals, one per measurement, each passed to ShowDecimal with the count from the
        ' matching decimal-place box.
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) = True Then
            txtMea1ValueA1.Text = ShowDecimal(gRealValStruc.RealVal(0), CInt(txtDecimalPlace1.Text))
            txtMea2ValueA1.Text = ShowDecimal(gRealValStruc.RealVal(1), CInt(txtDecimalPlace2.Text))
            txtMea3ValueA1.Text = ShowDecimal(gRealValStruc.RealVal(2), CInt(txtDecimalPlace3.Text))
            txtMea4ValueA1.Text = ShowDecimal(gRealValStruc.RealVal(3), CInt(txtDecimalPlace4.Text))
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Thread.Sleep(10)
        ' Two integers select the density unit and detector length unit items; their Text is used
        ' for the unit labels below.
        If MDINGN.ModbusRead(50104, 2, 3, gInttype, gSwapByte) = True Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(1)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        ' Type index 1 uses the density unit, index 6 shows N/A, and any other index uses the
        ' detector length unit; type 3, for example, gives the detector length unit's text. The
        ' same choice is repeated for measurements 2 to 4 and copied into each lblValue caption as
        ' "Value (unit)".
        If cbxMeasurementType1.SelectedIndex = 1 Then
            lblUnit1A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType1.SelectedIndex = 6 Then
            lblUnit1A1.Text = "N/A"
        Else
            lblUnit1A1.Text = cbxDetectorLengthUnit.Text
        End If
        lblValue1.Text = "Value (" & lblUnit1A1.Text & ")"

        If cbxMeasurementType2.SelectedIndex = 1 Then
            lblUnit2A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType2.SelectedIndex = 6 Then
            lblUnit2A1.Text = "N/A"
        Else
            lblUnit2A1.Text = cbxDetectorLengthUnit.Text
        End If
        lblValue2.Text = "Value (" & lblUnit2A1.Text & ")"

        If cbxMeasurementType3.SelectedIndex = 1 Then
            lblUnit3A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType3.SelectedIndex = 6 Then
            lblUnit3A1.Text = "N/A"
        Else
            lblUnit3A1.Text = cbxDetectorLengthUnit.Text
        End If
        lblValue3.Text = "Value (" & lblUnit3A1.Text & ")"

        If cbxMeasurementType4.SelectedIndex = 1 Then
            lblUnit4A1.Text = cbxDensityUnit.Text
        ElseIf cbxMeasurementType4.SelectedIndex = 6 Then
            lblUnit4A1.Text = "N/A"
        Else
            lblUnit4A1.Text = cbxDetectorLengthUnit.Text
        End If
        lblValue4.Text = "Value (" & lblUnit4A1.Text & ")"

    End Sub

#Region "TXC Tab Coding"

#End Region
End Class
