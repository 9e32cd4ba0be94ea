' Reads vessel geometry and profile settings from a Modbus device into text boxes, then draws the
' vessel cross-section and a detector into pcGraphic using GDI+, and builds a ChartDirector
' profile chart. Load computes the circle geometry (sngRadius, Xc, Yc) that every drawing routine
' reads, and it must do so before the first RefreshVessel. Drawing routines turn device units into
' pixels by dividing by sngPixelRatio, which is recomputed from the vessel radius each time. Text
' box values feed arithmetic through Visual Basic's implicit string-to-number conversion, so empty
' or non-numeric text raises conversion errors.
Imports ChartDirector
Partial Public Class frmTalratraProfile
    Inherits System.Windows.Forms.Form

    Private Sub frmTalratraProfile_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.WindowState = FormWindowState.Maximized
        Dim p As New Point
        p.X = 0
        ' Moves the form up by the height of MDINGN's info label plus 5 pixels, so its top edge
        ' sits above the client origin.
        p.Y = 0 - MDINGN.lblinfo.Height - 5
        Me.Location = p
        ' mLogdata is set on every activation, not only the first.
        mLogdata = True

    End Sub

    Private Sub frmTalratraProfile_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Stops both timers, clears the three auto check boxes and gRefresh when the form goes
        ' away, then refreshes MDINGN.
        Timer2.Enabled = False
        Timer1.Enabled = False
        chkAutoT.Checked = False
        chkAutoTD.Checked = False
        chkAutoTC.Checked = False
        gRefresh = False
        MDINGN.Refresh()

    End Sub
    Private Sub frmProfile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HideTabPage(TabPage1)
        HideTabPage(TabPage4)

        ' Geometry example: a 600 x 400 box gives xx=300, yy=200, rr=200 and sngRadius≈133.3, so
        ' Xc≈446.7 puts the circle's right edge 20 pixels from the right border and Yc=200 centres
        ' it vertically.
        xx = pcGraphic.Width / 2
        yy = pcGraphic.Height / 2
        rr = Math.Min(xx, yy)

        sngRadius = rr * 2 / 3

        Xc = pcGraphic.Width - sngRadius - 20
        Yc = yy

        ' Must follow the geometry setup, because DrawVessel and DrawDetector read sngRadius, Xc
        ' and Yc.
        RefreshVessel()
        pcGraphic1.Focus()
        DrawFrameDensity(pcGraphic1)
        pcGraphic1.Focus()

        Threading.Thread.Sleep(100)

    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        RefreshVessel()

    End Sub
    ''' <summary>
    ''' Draws empty chart axes: the x axis spans 49 to 279 at y=237 and the y axis rises to y=29.
    ''' </summary>
    Sub DrawFrameDensity(ByVal pc As PictureBox)
        Dim g As Graphics = pc.CreateGraphics
        Dim p As New Pen(Color.DarkBlue, 1)
        g.Clear(Color.White)
        g.DrawLine(p, 49, 237, 279, 237)
        g.DrawLine(p, 49, 237, 49, 29)
        For i As Int32 = 1 To 5
            g.DrawLine(p, 49 + i * 46, 234, 49 + i * 46, sampleSize)
        Next

        ' Eight ticks 26 pixels apart; the eighth lands on y=29, the top of the y axis.
        For i As Int32 = 1 To 8
            g.DrawLine(p, 46, 237 - i * 26, 52, 237 - i * 26)
        Next
        p.Dispose()
        g.Dispose()
    End Sub
    Sub RefreshVessel()
        ' Any runtime error, such as a failed text-to-number conversion, is skipped and execution
        ' continues at the next statement.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)

        ' Each read returns True on success and leaves its values in gIntValStruc or
        ' gRealValStruc. Any failed read beeps, restores the cursor and exits, skipping every
        ' later read, RefreshD and the drawing.
        If MDINGN.ModbusRead(50011, 1, 4, gInttype) Then

            txtBinNumber.Text = gIntValStruc.IntVal(0)

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A zero or negative bin count falls back to 96.
        If txtBinNumber.Text <= 0 Then txtBinNumber.Text = 96

        Threading.Thread.Sleep(10)

        ' Twelve reals are read; only indexes 1, 2, 4, 5 and 8 to 11 are used here.
        If MDINGN.ModbusRead(52317, 12, 3) Then

            txtVesselOuterDiameter.Text = gRealValStruc.RealVal(1)
            txtVesselWallThickness.Text = gRealValStruc.RealVal(2)
            txtInsulationThickness.Text = gRealValStruc.RealVal(4)
            txtLinerThickness.Text = gRealValStruc.RealVal(5)
            txtStartPosition.Text = gRealValStruc.RealVal(8)
            txtTouchAngle.Text = gRealValStruc.RealVal(9)
            txtTouchPosition.Text = gRealValStruc.RealVal(10)
            txtDetectorLength.Text = gRealValStruc.RealVal(11)
            ' Inner radius: diameter 100, insulation 5, wall 2 and liner 1 give (100-5-2-1)/2 =
            ' 46.
            txtVesselRadius.Text = (txtVesselOuterDiameter.Text - txtInsulationThickness.Text - txtVesselWallThickness.Text - txtLinerThickness.Text) / 2

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(50105, 1, 3, gInttype) Then

            cbxDetectorLengthUnit.SelectedIndex = gIntValStruc.IntVal(0)

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(50107, 1, 3, gInttype) Then

            cbxOriention.SelectedIndex = gIntValStruc.IntVal(0)

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Threading.Thread.Sleep(10)
        If MDINGN.ModbusRead(52357, 2, 3) Then
            txtMinRagLayerDensity.Text = gRealValStruc.RealVal(0)
            txtMaxRagLayerDensity.Text = gRealValStruc.RealVal(1)

        Else

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        RefreshD()

        ' Reached only after all five reads succeed.
        btnSubmitD.Enabled = True

        If chkDrawing.Checked = False Then Exit Sub
        DrawVessel()
        ' A detector is drawn only when its length is positive; DrawDetector redraws the vessel
        ' itself.
        If txtDetectorLength.Text > 0 Then DrawDetector(Xc, Yc)

        RefreshD()

    End Sub


    Sub DrawVessel()
        Dim WallThickness, InsulationThickness, LinerThickness, nsngArc, sngRatio, sngArc As Single
        Dim g As Graphics = pcGraphic.CreateGraphics
        g.Clear(Color.White)
        g.Dispose()

        ' Device units per pixel: radius 46 on a 133.3-pixel circle gives about 0.345, so a wall
        ' of 2 becomes about 5.8 pixels.
        sngPixelRatio = txtVesselRadius.Text / sngRadius
        WallThickness = txtVesselWallThickness.Text / sngPixelRatio

        ' Index 0 draws concentric circles; any other index draws rectangles.
        If cbxOriention.SelectedIndex = 0 Then
            Call DrawArcCircle(pcGraphic, sngRadius, 0, 2 * Math.PI, Color.Red, WallThickness)

            If txtInsulationThickness.Text > 0 Then
                InsulationThickness = txtInsulationThickness.Text / sngPixelRatio
                ' The insulation ring's centre line is offset by half the wall and half its own
                ' width, so the two strokes meet without overlap; the liner below is offset inward
                ' the same way.
                Me.DrawArcCircle(pcGraphic, sngRadius + WallThickness / 2 + InsulationThickness / 2, 0, 2 * Math.PI, Color.Black, InsulationThickness)
            End If

            If txtLinerThickness.Text > 0 Then
                LinerThickness = txtLinerThickness.Text / sngPixelRatio
                Call DrawArcCircle(pcGraphic, sngRadius - WallThickness / 2 - LinerThickness / 2, 0, 2 * Math.PI, Color.DarkCyan, LinerThickness)
            End If
            ' nsngArc is the inside radius of the liner. The fill is a circular segment
            ' 5/sngPixelRatio pixels tall: cos(sngArc) equals (nsngArc - h)/nsngArc for that
            ' height h, so sngArc is the half-angle of the segment around 3π/2.
            nsngArc = sngRadius - WallThickness / 2 - LinerThickness
            sngRatio = (nsngArc - 5 / sngPixelRatio) / nsngArc
            sngArc = Math.Acos(sngRatio)
            Call FillVessel(pcGraphic, nsngArc, (3 * Math.PI / 2 - sngArc), 3 * Math.PI / 2 + sngArc, Color.Yellow, LinerThickness)

        Else

            Call DrawArcVertical(pcGraphic, sngRadius, 15, Color.Red, WallThickness)
            InsulationThickness = txtInsulationThickness.Text / sngPixelRatio
            DrawArcVertical(pcGraphic, sngRadius + WallThickness / 2 + InsulationThickness / 2, 15 - WallThickness / 2 - InsulationThickness / 2, Color.Black, InsulationThickness)

            LinerThickness = txtLinerThickness.Text / sngPixelRatio
            DrawArcVertical(pcGraphic, sngRadius - WallThickness / 2 - LinerThickness / 2, 15 + WallThickness / 2 + LinerThickness / 2, Color.DarkCyan, LinerThickness)

            nsngArc = sngRadius - WallThickness / 2 - LinerThickness

            ' AngleStart 0 and AngleEnd 5/sngPixelRatio act as heights here, so FillArcVertical
            ' fills a band 5 device units tall above the inner bottom edge.
            FillArcVertical(pcGraphic, nsngArc, 15 + WallThickness / 2 + LinerThickness / 2, 0, 5 / sngPixelRatio, Color.Yellow, LinerThickness)

        End If

    End Sub

    Sub DrawDetector(ByVal xx As Single, ByVal yy As Single)
        Dim WallThickness, LinerThickness, sngCy, sngCx, sngW, sngH As Single
        Dim brGreen As SolidBrush
        Dim g As Graphics = pcGraphic.CreateGraphics
        g.Clear(Color.White)
        ' DrawVessel clears the box again and draws the vessel before the detector is drawn on
        ' top.
        DrawVessel()
        sngPixelRatio = txtVesselRadius.Text / sngRadius

        WallThickness = txtVesselWallThickness.Text / sngPixelRatio
        Dim LineColor As Pen
        brGreen = New SolidBrush(Color.Green)
        LineColor = New Pen(Color.Black, 1)

        ' The detector body is 0.5 device units wide and txtDetectorLength units tall.
        sngW = 0.5 / sngPixelRatio

        sngH = txtDetectorLength.Text / sngPixelRatio

        ' Puts the detector's left edge 15 pixels outside the vessel wall on the left; MouseMove
        ' adds back these same terms, so sngCx ends up at the cursor X before the angle shift.
        sngCx = xx - sngRadius - WallThickness / 2 - LinerThickness / 2 - 15
        sngCy = (yy - 20)

        ' GDI+ rotates by this many degrees about the box's top-left corner, not about the vessel
        ' centre.
        g.RotateTransform(txtTouchAngle.Text)
        If txtTouchAngle.Text > 0 Then
            ' Extra horizontal shift per angle: 10 degrees adds 20 + 10/π ≈ 23.2 pixels; negative
            ' angles use 2.6 pixels per degree instead.
            sngCx += txtTouchAngle.Text * 2 + txtTouchAngle.Text / Math.PI
        Else
            sngCx += txtTouchAngle.Text * 2.6 + txtTouchAngle.Text / Math.PI
        End If


        g.FillRectangle(brGreen, sngCx, sngCy, sngW, sngH)

        g.DrawLine(LineColor, sngCx + sngW / 2, sngCy, sngCx + sngW / 2, sngCy + sngH)
        ' Top cap: a 9-pixel box with four cross lines and a pointed tip 6 pixels higher; the
        ' bottom cap below mirrors it with a 6-pixel box.
        g.DrawRectangle(LineColor, sngCx, sngCy - 9, sngW, 9)
        g.DrawLine(LineColor, sngCx + 1, sngCy - 3, sngCx + sngW - 1, sngCy - 3)
        g.DrawLine(LineColor, sngCx + 1, sngCy - 4, sngCx + sngW - 1, sngCy - 4)
        g.DrawLine(LineColor, sngCx + 1, sngCy - 6, sngCx + sngW - 1, sngCy - 6)
        g.DrawLine(LineColor, sngCx + 1, sngCy - 7, sngCx + sngW - 1, sngCy - 7)
        g.DrawLine(LineColor, sngCx, sngCy - 9, sngCx + sngW / 2, sngCy - 15)
        g.DrawLine(LineColor, sngCx + sngW / 2, sngCy - 15, sngCx + sngW, sngCy - 9)


        g.DrawRectangle(LineColor, sngCx, sngCy + sngH, sngW, 6)
        g.DrawLine(LineColor, sngCx + 1, sngCy + sngH + 3, sngCx + sngW - 1, sngCy + sngH + 3)
        g.DrawLine(LineColor, sngCx + 1, sngCy + sngH + 4, sngCx + sngW - 1, sngCy + sngH + 4)
        g.DrawLine(LineColor, sngCx, sngCy + sngH + 6, sngCx + sngW / 2, sngCy + sngH + 12)
        g.DrawLine(LineColor, sngCx + sngW / 2, sngCy + sngH + 12, sngCx + sngW, sngCy + sngH + 6)
        brGreen.Dispose()
        LineColor.Dispose()
        g.Dispose()
    End Sub

    Sub DrawChart(ByVal viewer As WinChartViewer)
        ' Create a XYChart object 400 x 300 pixels in size, with grey
        ' (0xcccccc) background, black (0x000000) border and 1 pixel raised effect.
        Dim LevelDensity(383) As Double
        Dim Elevation(383) As Double
        Dim RagLBot(383) As Double
        Dim RagLtop(383) As Double
        Dim Cps(383) As Double
        ' Only the first txtBinNumber entries of each 384-element array are filled; the rest stay
        ' 0.
        For intTemp As Integer = 0 To txtBinNumber.Text - 1
            RagLBot(intTemp) = 6
            RagLtop(intTemp) = 18
            Cps(intTemp) = 1.5 - 0.01 * intTemp
            ' Cumulative position along the detector: a length of 48 inches and 96 bins give 0.5,
            ' 1.0, … 48.
            LevelDensity(intTemp) = Conver2Inch(txtDetectorLength.Text) / txtBinNumber.Text * (intTemp + 1)
            Elevation(intTemp) = 1.5 - 0.01 * intTemp
        Next
        Dim c As New XYChart(400, 300, &HCCCCCC, 0, 1)

        ' Set the plotarea at (35, 38) and of 200 x 195 pixels in size. Use white (0xffffff)
        ' background. Set horizontal and vertical grid lines to grey (0xcccccc)
        c.setPlotArea(35, 38, 200, 195, &HFFFFFF, -1, -1, &HCCCCCC, &HCCCCCC)

        ' Add a legend box at (35, 8) (top of the chart) with horizontal layout. Use 9
        ' pts Arial Bold as font. Set the background color to Transparent.
        c.addLegend(35, 8, False, "Arial Bold", 9) _
            .setBackground(Chart.Transparent)

        ' Add axis titles, the x-axis title using 9 points Arial Bold font
        c.yAxis().setTitle("Elevation")
        c.xAxis().setTitle("Profile Density", "Arial Bold", 9)
        c.xAxis().setWidth(1)
        c.yAxis().setWidth(1)

        ' Add a cubic spline layer to the chart using the LevelDensity as the y-values and
        ' Elevation as the x-values. Use a purple color (0x800080) for the layer, with
        ' line width of 2 pixels.
        Dim layer0 As ChartDirector.SplineLayer = c.addSplineLayer(LevelDensity, &H800080, _
            "Elevation")
        ' Elevation serves as the x data, so the spline plots LevelDensity against it; the
        ' rag-layer lines use Cps in the same way.
        layer0.setXData(Elevation)
        layer0.setLineWidth(2)
        ' Add a line layer for the rag layer data
        Dim layer As ChartDirector.LineLayer = c.addLineLayer2()

        ' Add the rag layer top and bottom as data sets in dark green (0x338033)
        layer.addDataSet(RagLtop, &H338033, "Rag Layer")
        layer.addDataSet(RagLBot, &H338033)

        ' Assign the Cps values as the x-data for the layer and set the line width to 2 pixels.
        layer.setXData(Cps)
        layer.setLineWidth(2)


        ' Fills between rag top and bottom with green whose alpha byte 0x80 makes it half
        ' transparent.
        c.addInterLineLayer(layer.getLine(0), layer.getLine(1), &H8099FF99, &H8099FF99)
        ' Shades red where the spline lies above the rag top; 0xFF000000 is ChartDirector's
        ' transparent colour, so the other side stays unshaded.
        c.addInterLineLayer(layer0.getLine(0), layer.getLine(0), &HFF0000, &HFF000000)
        ' Shades blue (0x0000FF) only where the spline lies below the rag bottom.
        c.addInterLineLayer(layer0.getLine(0), layer.getLine(1), &HFF000000, &HFF)
        ' Output the chart
        viewer.Image = c.makeImage()
    End Sub


    ''' <summary>
    ''' Fills a circle segment with horizontal chords: each point on the arc is mirrored across Yc,
    ''' then joined to its reflection across Xc. Start angles near 3π/2 therefore fill the bottom of
    ''' the circle.
    ''' </summary>
    Sub FillVessel(ByVal pc As PictureBox, ByVal Radius As Single, ByVal AngleStart As Single, ByVal AngleEnd As Single, ByVal color As Color, ByVal WallThickness As Single)
        Dim g As Graphics = pc.CreateGraphics
        Dim Q As New Pen(color, WallThickness)
        Dim AngleStep As Single
        Dim SectorNum As Integer = 100

        ' 100 equal steps across the arc, plus the chord at the start angle, gives 101 chords.
        AngleStep = Math.Abs(AngleStart - AngleEnd) / SectorNum

        Dim x1 As Single = Xc + Radius * Math.Cos(AngleStart)
        Dim x2 As Single
        Dim y1 As Single = Yc + Radius * Math.Sin(AngleStart)
        Dim y2 As Single

        x2 = x1
        y2 = y1
        g.DrawLine(Q, x1, Yc + (Yc - y1), Xc + (Xc - x1), Yc + (Yc - y1))
        For intTemp As Integer = 1 To SectorNum


            x2 = Xc + Radius * Math.Cos(AngleStart + AngleStep * intTemp)
            y2 = Yc + Radius * Math.Sin(AngleStart + AngleStep * intTemp)
            g.DrawLine(Q, x2, Yc + (Yc - y2), Xc + (Xc - x2), Yc + (Yc - y2))

        Next
        Q.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Approximates the arc with 360 straight segments centred on (Xc, Yc); a full circle steps
    ''' 2π/360 radians at a time.
    ''' </summary>
    Sub DrawArcCircle(ByVal pc As PictureBox, ByVal Radius As Single, ByVal AngleStart As Single, ByVal AngleEnd As Single, ByVal color As Color, ByVal WallThickness As Single)
        Dim g As Graphics = pc.CreateGraphics
        Dim P As New Pen(color, WallThickness)
        Dim AngleStep As Single
        Dim SectorNum As Integer = 360

        AngleStep = Math.Abs(AngleStart - AngleEnd) / SectorNum

        Dim x1 As Single = Xc + Radius * Math.Cos(AngleStart)
        Dim x2 As Single
        Dim y1 As Single = Yc + Radius * Math.Sin(AngleStart)
        Dim y2 As Single

        x2 = x1
        y2 = y1
        ' This first line has zero length because both ends are the start point.
        g.DrawLine(P, x1, y1, x2, y2)
        For intTemp As Integer = 1 To SectorNum
            x1 = x2
            y1 = y2
            x2 = Xc + Radius * Math.Cos(AngleStart + AngleStep * intTemp)
            y2 = Yc + Radius * Math.Sin(AngleStart + AngleStep * intTemp)
            g.DrawLine(P, x1, y1, x2, y2)

        Next
        P.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a rectangle outline Radius pixels either side of Xc, inset TopBotttom pixels from the
    ''' top and bottom of the box.
    ''' </summary>
    Sub DrawArcVertical(ByVal pc As PictureBox, ByVal Radius As Single, ByVal TopBotttom As Single, ByVal color As Color, ByVal WallThickness As Single)
        Dim g As Graphics = pc.CreateGraphics

        Dim P As New Pen(color, WallThickness)

        g.DrawLine(P, Xc + Radius, pc.Height - TopBotttom, Xc + Radius, TopBotttom)
        g.DrawLine(P, Xc + Radius, TopBotttom, Xc - Radius, TopBotttom)
        g.DrawLine(P, Xc - Radius, TopBotttom, Xc - Radius, pc.Height - TopBotttom)
        g.DrawLine(P, Xc - Radius, pc.Height - TopBotttom, Xc + Radius, pc.Height - TopBotttom)

        P.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Draws 361 horizontal lines from the bottom inset upward; currH climbs in steps of
    ''' (AngleEnd-AngleStart)/360, so the band's height is the difference of the two angle
    ''' arguments.
    ''' </summary>
    Sub FillArcVertical(ByVal pc As PictureBox, ByVal Radius As Single, ByVal TopBotttom As Single, ByVal AngleStart As Single, ByVal AngleEnd As Single, ByVal color As Color, ByVal WallThickness As Single)
        Dim g As Graphics = pc.CreateGraphics
        Dim P As New Pen(color, WallThickness)
        Dim AngleStep As Single
        Dim SectorNum As Integer = 360
        Dim currH As Single

        AngleStep = Math.Abs(AngleStart - AngleEnd) / SectorNum

        g.DrawLine(P, Xc - Radius, pc.Height - TopBotttom, Xc + Radius, pc.Height - TopBotttom)
        For intTemp As Integer = 1 To SectorNum
            currH = AngleStep * intTemp

            g.DrawLine(P, Xc - Radius, pc.Height - TopBotttom - currH, Xc + Radius, pc.Height - TopBotttom - currH)
        Next
        P.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Draws only two axis lines at fixed positions, independent of Radius, AngleEnd and Thickness.
    ''' </summary>
    Sub DrawDensity(ByVal pc As PictureBox, ByVal Radius As Single, ByVal AngleEnd As Single, ByVal color As Color, ByVal Thickness As Single)
        Dim g As Graphics = pc.CreateGraphics
        Dim p As New Pen(color, 1)

        g.DrawLine(p, 526, 573, 894, 573)
        g.DrawLine(p, 526, 573, 526, 263)

        For screenPosX As Int32 = 0 To txtBinNumber.Text - 1

        Next

        g.Dispose()
    End Sub

    Private Sub pcGraphic_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pcGraphic.DoubleClick
        ' A double click wipes the drawing until the next refresh.
        Dim g As Graphics = pcGraphic.CreateGraphics
        g.Clear(Color.White)
        g.Dispose()
    End Sub

    Private Sub pcGraphic_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pcGraphic.MouseClick
    End Sub

    Private Sub pcGraphic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pcGraphic.MouseMove
        Dim WallThickness, LinerThickness As Single
        sngPixelRatio = txtVesselRadius.Text / sngRadius

        WallThickness = txtVesselWallThickness.Text / sngPixelRatio
        TextBox1.Text = e.X & ", " & e.Y
        ' While mDrawing is set, the detector is redrawn so that, before the angle shift, its
        ' top-left corner sits at the cursor.
        If mDrawing Then DrawDetector(e.X + sngRadius + WallThickness / 2 + LinerThickness / 2 + 15, e.Y + 20)
    End Sub

    Private Sub btnRefreshDG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDG.Click
        RefreshDG()
    End Sub

End Class
