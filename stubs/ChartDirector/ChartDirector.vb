' A plain stand-in for the outside ChartDirector charting library (netchartdir.dll), which cannot
' be had here. It is not that library: it is written from this program's calls only, with just the
' members the program calls. makeImage gives a bitmap of the chart's size with the data sets, zones,
' pointers and texts drawn plainly. Colours are Integers &HAARRGGBB where alpha 0 is opaque and
' alpha &HFF fully transparent, as the program's comments use them.
Namespace ChartDirector
    Public Class WinViewPortEventArgs
        Inherits System.EventArgs
    End Class

    ''' <summary>A picture box showing a chart's image; updateViewPort raises ViewPortChanged.</summary>
    Public Class WinChartViewer
        Inherits System.Windows.Forms.PictureBox
        Public Event ViewPortChanged(ByVal sender As Object, ByVal e As WinViewPortEventArgs)
        Public Property ImageMap As String
        ''' <summary>The viewer takes the size of the chart image it shows.</summary>
        Public Sub New()
            SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        End Sub
        Public Sub updateViewPort(ByVal needUpdateChart As Boolean, ByVal needUpdateImageMap As Boolean)
            RaiseEvent ViewPortChanged(Me, New WinViewPortEventArgs())
        End Sub
    End Class

    Public Class Chart
        Public Const Transparent As Integer = &HFF000000
        ' Alignments as on a number pad: 1 bottom left ... 5 centre ... 9 top right.
        Public Const BottomLeft As Integer = 1, BottomCenter As Integer = 2, BottomRight As Integer = 3
        Public Const Left As Integer = 4, Center As Integer = 5
        Public Const TopLeft As Integer = 7, TopCenter As Integer = 8, TopRight As Integer = 9

        Public Shared Function CColor(ByVal c As System.Drawing.Color) As Integer
            Return ((255 - CInt(c.A)) << 24) Or (CInt(c.R) << 16) Or (CInt(c.G) << 8) Or CInt(c.B)
        End Function
        Public Shared Function silverColor() As Integer
            Return &HC0C0C0
        End Function
        Public Shared Function goldColor() As Integer
            Return &HD4B040
        End Function
        Public Shared Function metalColor(ByVal c As Integer) As Integer
            Return c
        End Function
        Public Shared Function glassEffect() As Integer
            Return 1
        End Function

        Friend Shared Function ToColor(ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(255 - ((c >> 24) And &HFF), (c >> 16) And &HFF, (c >> 8) And &HFF, c And &HFF)
        End Function
        ''' <summary>Text without the <*...*> markup; <*br*> becomes a line break.</summary>
        Friend Shared Function Plain(ByVal s As String) As String
            Return System.Text.RegularExpressions.Regex.Replace(If(s, "").Replace("<*br*>", ChrW(10)), "<\*[^>]*\*>", "")
        End Function
    End Class

    ''' <summary>A text placed at (X, Y) by its alignment point.</summary>
    Public Class TextBox
        Friend X, Y, Align As Integer, Text, Font As String, Size As Double, Color As Integer, Bg As Integer = Chart.Transparent
        Friend Sub New(ByVal x As Integer, ByVal y As Integer, ByVal text As String, ByVal font As String, ByVal size As Double, ByVal color As Integer, ByVal align As Integer)
            Me.X = x : Me.Y = y : Me.Text = text : Me.Font = font : Me.Size = size : Me.Color = color : Me.Align = align
        End Sub
        Public Sub setBackground(ByVal color As Integer, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
            Bg = color
        End Sub
        Friend Function MakeFont() As System.Drawing.Font
            Dim style As System.Drawing.FontStyle = If(Font Like "*Bold*", System.Drawing.FontStyle.Bold, 0) Or If(Font Like "*Italic*", System.Drawing.FontStyle.Italic, 0)
            Dim family As String = Trim(Replace(Replace(If(Font, ""), "Bold", ""), "Italic", ""))
            Return New System.Drawing.Font(If(family = "", "Arial", family), CSng(Math.Max(Size, 1)), style)
        End Function
        Friend Sub Draw(ByVal g As System.Drawing.Graphics)
            Dim s As String = Chart.Plain(Text)
            If s = "" Then Return
            Using f As System.Drawing.Font = MakeFont(), b As New System.Drawing.SolidBrush(Chart.ToColor(Color)), bb As New System.Drawing.SolidBrush(Chart.ToColor(Bg))
                Dim sz As System.Drawing.SizeF = g.MeasureString(s, f)
                Dim col As Integer = (Align - 1) Mod 3, row As Integer = (Align - 1) \ 3
                Dim r As New System.Drawing.RectangleF(X - col * sz.Width / 2, Y - (2 - row) * sz.Height / 2, sz.Width, sz.Height)
                g.FillRectangle(bb, r)
                g.DrawString(s, f, b, r.Location)
            End Using
        End Sub
    End Class

    ''' <summary>A horizontal line at a value of the axis, with its text.</summary>
    Public Class Mark
        Inherits TextBox
        Friend Value As Double, Id As Integer
        Friend Sub New(ByVal value As Double, ByVal color As Integer, ByVal text As String, ByVal id As Integer)
            MyBase.New(0, 0, text, "", 8, color, Chart.Left)
            Me.Value = value : Me.Id = id
        End Sub
        Public Sub setAlignment(ByVal alignment As Integer)
            Align = alignment
        End Sub
        Public Function getLine() As Integer
            Return Id
        End Function
    End Class

    ''' <summary>The names and colours of the chart's data sets, laid out in columns.</summary>
    Public Class LegendBox
        Inherits TextBox
        Friend Cols, Wd As Integer
        Friend Sub New(ByVal x As Integer, ByVal y As Integer, ByVal cols As Integer, ByVal font As String, ByVal size As Double)
            MyBase.New(x, y, "", font, size, 0, Chart.TopLeft)
            Me.Cols = Math.Max(cols, 1)
        End Sub
        Public Sub setWidth(ByVal width As Integer)
            Wd = width
        End Sub
        Friend Sub DrawEntries(ByVal g As System.Drawing.Graphics, ByVal chartWidth As Integer, ByVal layers As System.Collections.Generic.List(Of Layer))
            Dim n As Integer = 0, cw As Integer = CInt(If(Wd > 0, Wd, chartWidth - X) / Cols)
            Using f As System.Drawing.Font = MakeFont(), b As New System.Drawing.SolidBrush(System.Drawing.Color.Black), bb As New System.Drawing.SolidBrush(Chart.ToColor(Bg))
                g.FillRectangle(bb, X, Y, If(Wd > 0, Wd, chartWidth - X), CInt(f.Height * Math.Ceiling(layers.Sum(Function(l) l.Names.Count) / Cols)))
                For Each l As Layer In layers
                    For i As Integer = 0 To l.Names.Count - 1
                        If l.Names(i) = "" Then Continue For
                        Dim x0 As Integer = X + (n Mod Cols) * cw, y0 As Integer = Y + (n \ Cols) * f.Height
                        Using cb As New System.Drawing.SolidBrush(Chart.ToColor(l.Colors(i)))
                            g.FillRectangle(cb, x0 + 2, y0 + 3, f.Height - 6, f.Height - 6)
                        End Using
                        g.DrawString(Chart.Plain(l.Names(i)), f, b, x0 + f.Height, y0)
                        n += 1
                    Next
                Next
            End Using
        End Sub
    End Class

    Public Class Axis
        Friend Title As TextBox, Lo, Hi As Double, Scaled, Reverse As Boolean
        Friend ReadOnly Marks As New System.Collections.Generic.List(Of Mark)
        Friend ReadOnly Owner As XYChart
        Friend Sub New(ByVal owner As XYChart)
            Me.Owner = owner
        End Sub
        Public Sub setTitle(ByVal text As String, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 8)
            Title = New TextBox(0, 0, text, font, fontSize, 0, Chart.TopLeft)
        End Sub
        Public Sub setTickDensity(ByVal majorTickSpacing As Integer, Optional ByVal minorTickSpacing As Integer = -1)
        End Sub
        Public Sub setWidth(ByVal width As Integer)
        End Sub
        Public Sub setLabelFormat(ByVal formatString As String)
        End Sub
        Public Sub setLabels(ByVal labels As String())
        End Sub
        Public Sub setLabelStep(ByVal labelStep As Integer)
        End Sub
        Public Sub setDateScale(ByVal lowerLimit As Date, ByVal upperLimit As Date)
            Lo = lowerLimit.ToOADate() : Hi = upperLimit.ToOADate() : Scaled = True
        End Sub
        Public Sub setLinearScale2(ByVal lowerLimit As Double, ByVal upperLimit As Double, ByVal labels As String())
            Lo = lowerLimit : Hi = upperLimit : Scaled = True
        End Sub
        Public Sub setReverse()
            Reverse = True
        End Sub
        Public Function getMinValue() As Double
            Return Lo
        End Function
        Public Function addMark(ByVal value As Double, ByVal lineColor As Integer, Optional ByVal text As String = "") As Mark
            Dim m As New Mark(value, lineColor, text, Owner.NextLine())
            Marks.Add(m)
            Return m
        End Function
    End Class

    ''' <summary>Data sets drawn as lines (LineLayer), curves (SplineLayer) or filled areas (AreaLayer).</summary>
    Public Class Layer
        Friend ReadOnly Owner As XYChart
        Friend ReadOnly Data As New System.Collections.Generic.List(Of Double())
        Friend ReadOnly Colors As New System.Collections.Generic.List(Of Integer)
        Friend ReadOnly Names As New System.Collections.Generic.List(Of String)
        Friend ReadOnly Ids As New System.Collections.Generic.List(Of Integer)
        Friend XData As Double(), LineWidth As Integer = 1
        Friend Sub New(ByVal owner As XYChart)
            Me.Owner = owner
        End Sub
        Public Sub addDataSet(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "")
            Me.Data.Add(data) : Colors.Add(color) : Names.Add(name) : Ids.Add(Owner.NextLine())
        End Sub
        Public Sub setXData(ByVal xData As Double())
            Me.XData = xData
        End Sub
        Public Sub setXData(ByVal xData As Date())
            Me.XData = Array.ConvertAll(xData, Function(d) d.ToOADate())
        End Sub
        Public Sub setLineWidth(ByVal width As Integer)
            LineWidth = width
        End Sub
        Public Function getLine(Optional ByVal dataSet As Integer = 0) As Integer
            Return If(dataSet >= 0 AndAlso dataSet < Ids.Count, Ids(dataSet), -1)
        End Function
    End Class
    Public Class LineLayer
        Inherits Layer
        Friend Sub New(ByVal owner As XYChart)
            MyBase.New(owner)
        End Sub
    End Class
    Public Class SplineLayer
        Inherits Layer
        Friend Sub New(ByVal owner As XYChart)
            MyBase.New(owner)
        End Sub
    End Class
    Public Class AreaLayer
        Inherits Layer
        Friend Sub New(ByVal owner As XYChart)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>What every chart has: size, background, texts and makeImage.</summary>
    Public MustInherit Class BaseChart
        Friend W, H, BgColor, EdgeColor As Integer
        Friend ReadOnly Texts As New System.Collections.Generic.List(Of TextBox)
        Friend Sub New(ByVal width As Integer, ByVal height As Integer, ByVal bgColor As Integer, ByVal edgeColor As Integer)
            W = width : H = height : Me.BgColor = bgColor : Me.EdgeColor = edgeColor
        End Sub
        Public Sub setRoundedFrame(Optional ByVal extColor As Integer = &HFFFFFF)
        End Sub
        Public Function addText(ByVal x As Integer, ByVal y As Integer, ByVal text As String, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 8, Optional ByVal fontColor As Integer = 0, Optional ByVal alignment As Integer = Chart.TopLeft) As TextBox
            Dim t As New TextBox(x, y, text, font, fontSize, fontColor, alignment)
            Texts.Add(t)
            Return t
        End Function
        ''' <summary>Puts the value into {value|N} (N decimals) of the format; a bare number N is the decimals.</summary>
        Public Function formatValue(ByVal value As Double, ByVal formatString As String) As String
            Dim f As String = If(System.Text.RegularExpressions.Regex.IsMatch(formatString, "^\d+$"), "{value|" & formatString & "}", formatString)
            Return System.Text.RegularExpressions.Regex.Replace(f, "\{value(\|(\d*))?\}", Function(m) If(m.Groups(2).Value = "", value.ToString(), value.ToString("F" & m.Groups(2).Value)))
        End Function
        Public Function makeImage() As System.Drawing.Image
            Dim bmp As New System.Drawing.Bitmap(Math.Max(W, 1), Math.Max(H, 1))
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                g.Clear(Chart.ToColor(BgColor))
                g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                DrawBody(g)
                For Each t As TextBox In Texts
                    t.Draw(g)
                Next
                Using p As New System.Drawing.Pen(Chart.ToColor(EdgeColor))
                    g.DrawRectangle(p, 0, 0, W - 1, H - 1)
                End Using
            End Using
            Return bmp
        End Function
        Friend MustOverride Sub DrawBody(ByVal g As System.Drawing.Graphics)
    End Class

    Public Class XYChart
        Inherits BaseChart
        Private px, py, pw, ph As Integer, pBg As Integer = Chart.Transparent, swap As Boolean, lines As Integer
        Private ReadOnly xa, ya As Axis
        Private ReadOnly layers As New System.Collections.Generic.List(Of Layer)
        Private legend As LegendBox
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = &HFFFFFF, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height, bgColor, edgeColor)
            px = 30 : py = 20 : pw = width - 50 : ph = height - 50
            xa = New Axis(Me) : ya = New Axis(Me)
        End Sub
        Friend Function NextLine() As Integer
            lines += 1
            Return lines - 1
        End Function
        Public Sub setPlotArea(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = Chart.Transparent, Optional ByVal altBgColor As Integer = -1, Optional ByVal edgeColor As Integer = -1, Optional ByVal hGridColor As Integer = &HC0C0C0, Optional ByVal vGridColor As Integer = Chart.Transparent)
            px = x : py = y : pw = width : ph = height : pBg = bgColor
        End Sub
        Public Sub setClipping()
        End Sub
        Public Sub swapXY()
            swap = True
        End Sub
        Public Sub setYAxisOnRight()
        End Sub
        Public Function xAxis() As Axis
            Return xa
        End Function
        Public Function yAxis() As Axis
            Return ya
        End Function
        Public Function addTitle(ByVal text As String, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 12) As TextBox
            Return addText(W \ 2, 0, text, font, fontSize, 0, Chart.TopCenter)
        End Function
        Public Function addLegend(ByVal x As Integer, ByVal y As Integer, Optional ByVal vertical As Boolean = True, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 8) As LegendBox
            legend = New LegendBox(x, y, If(vertical, 1, 10), font, fontSize)
            Return legend
        End Function
        Public Function addLegend2(ByVal x As Integer, ByVal y As Integer, ByVal noOfCols As Integer, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 8) As LegendBox
            legend = New LegendBox(x, y, noOfCols, font, fontSize)
            Return legend
        End Function
        Public Function addLineLayer2() As LineLayer
            Dim l As New LineLayer(Me)
            layers.Add(l)
            Return l
        End Function
        Public Function addSplineLayer(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "") As SplineLayer
            Dim l As New SplineLayer(Me)
            l.addDataSet(data, color, name)
            layers.Add(l)
            Return l
        End Function
        Public Function addAreaLayer2(Optional ByVal dataCombineMethod As Integer = 0) As AreaLayer
            Dim l As New AreaLayer(Me)
            layers.Add(l)
            Return l
        End Function
        Public Function addAreaLayer(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "") As AreaLayer
            Dim l As AreaLayer = addAreaLayer2()
            l.addDataSet(data, color, name)
            Return l
        End Function
        ''' <summary>Fills between two lines; this stand-in draws the lines only.</summary>
        Public Sub addInterLineLayer(ByVal line1 As Integer, ByVal line2 As Integer, ByVal color1 As Integer, Optional ByVal color2 As Integer = -1)
        End Sub
        ''' <summary>A gradient from color1 to color2; this stand-in gives the plain colour halfway between.</summary>
        Public Function gradientColor(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal color1 As Integer, ByVal color2 As Integer) As Integer
            Dim mid As Integer = 0
            For shift As Integer = 0 To 24 Step 8
                mid = mid Or ((((color1 >> shift) And &HFF) + ((color2 >> shift) And &HFF)) \ 2 << shift)
            Next
            Return mid
        End Function
        ''' <summary>The clickable areas of the chart; this stand-in has none.</summary>
        Public Function getHTMLImageMap(ByVal url As String, Optional ByVal queryFormat As String = "", Optional ByVal extraAttr As String = "") As String
            Return ""
        End Function

        Friend Overrides Sub DrawBody(ByVal g As System.Drawing.Graphics)
            Using b As New System.Drawing.SolidBrush(Chart.ToColor(pBg))
                g.FillRectangle(b, px, py, pw, ph)
            End Using
            g.DrawRectangle(System.Drawing.Pens.Gray, px, py, pw, ph)
            ' The value range covers every data set and mark, unless the y-axis has its own scale.
            Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
            For Each v As Double In layers.SelectMany(Function(l) l.Data.SelectMany(Function(d) d)).Concat(ya.Marks.Select(Function(m) m.Value))
                If Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) Then lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
            Next
            If ya.Scaled Then lo = ya.Lo : hi = ya.Hi
            If lo > hi Then lo = 0 : hi = 1
            If hi = lo Then hi = lo + 1
            g.SetClip(New System.Drawing.Rectangle(px, py, pw + 1, ph + 1))
            Dim pt = Function(fx As Double, fy As Double) If(swap, New System.Drawing.PointF(CSng(px + pw * fy), CSng(py + ph * fx)), New System.Drawing.PointF(CSng(px + pw * fx), CSng(py + ph * (1 - fy))))
            For Each l As Layer In layers
                For i As Integer = 0 To l.Data.Count - 1
                    Dim d As Double() = l.Data(i), xs As Double() = l.XData
                    If xs Is Nothing OrElse xs.Length <> d.Length OrElse xs.Max() = xs.Min() Then xs = Nothing
                    Dim pts As New System.Collections.Generic.List(Of System.Drawing.PointF)
                    For j As Integer = 0 To d.Length - 1
                        If Double.IsNaN(d(j)) OrElse Double.IsInfinity(d(j)) Then Continue For
                        Dim fx As Double = If(xs IsNot Nothing, (xs(j) - xs.Min()) / (xs.Max() - xs.Min()), If(d.Length > 1, j / (d.Length - 1), 0.5))
                        pts.Add(pt(If(xa.Reverse, 1 - fx, fx), (d(j) - lo) / (hi - lo)))
                    Next
                    If pts.Count < 2 Then Continue For
                    Using p As New System.Drawing.Pen(Chart.ToColor(l.Colors(i)), l.LineWidth), fb As New System.Drawing.SolidBrush(Chart.ToColor(l.Colors(i)))
                        If TypeOf l Is AreaLayer Then
                            Dim base0 As System.Drawing.PointF = pt(0, 0)
                            pts.Add(If(swap, New System.Drawing.PointF(base0.X, pts(pts.Count - 1).Y), New System.Drawing.PointF(pts(pts.Count - 1).X, base0.Y)))
                            pts.Add(If(swap, New System.Drawing.PointF(base0.X, pts(0).Y), New System.Drawing.PointF(pts(0).X, base0.Y)))
                            g.FillPolygon(fb, pts.ToArray())
                        ElseIf TypeOf l Is SplineLayer Then
                            g.DrawCurve(p, pts.ToArray())
                        Else
                            g.DrawLines(p, pts.ToArray())
                        End If
                    End Using
                Next
            Next
            For Each m As Mark In ya.Marks
                Dim a As System.Drawing.PointF = pt(0, (m.Value - lo) / (hi - lo)), e As System.Drawing.PointF = pt(1, (m.Value - lo) / (hi - lo))
                Using p As New System.Drawing.Pen(Chart.ToColor(m.Color))
                    g.DrawLine(p, a, e)
                End Using
                m.X = CInt(a.X) + 2 : m.Y = CInt(a.Y)
                m.Draw(g)
            Next
            g.ResetClip()
            Using f As New System.Drawing.Font("Arial", 7)
                g.DrawString(hi.ToString("G4"), f, System.Drawing.Brushes.Black, px - 30, py)
                g.DrawString(lo.ToString("G4"), f, System.Drawing.Brushes.Black, px - 30, py + ph - f.Height)
            End Using
            If xa.Title IsNot Nothing Then xa.Title.X = px + pw \ 2 : xa.Title.Y = py + ph + 14 : xa.Title.Align = Chart.TopCenter : xa.Title.Draw(g)
            If ya.Title IsNot Nothing Then ya.Title.X = px : ya.Title.Y = py : ya.Title.Align = Chart.BottomLeft : ya.Title.Draw(g)
            If legend IsNot Nothing Then legend.DrawEntries(g, W, layers)
        End Sub
    End Class

    ''' <summary>What both meters have: a scale, coloured zones and pointers.</summary>
    Public MustInherit Class BaseMeter
        Inherits BaseChart
        Friend Lo As Double = 0, Hi As Double = 100, Major As Double
        Friend ReadOnly Zones As New System.Collections.Generic.List(Of Double())
        Friend ReadOnly Pointers As New System.Collections.Generic.List(Of Double())
        Friend Sub New(ByVal width As Integer, ByVal height As Integer, ByVal bgColor As Integer, ByVal edgeColor As Integer)
            MyBase.New(width, height, bgColor, edgeColor)
        End Sub
        Public Sub setScale(ByVal lowerLimit As Double, ByVal upperLimit As Double, Optional ByVal majorTickInc As Double = 0, Optional ByVal minorTickInc As Double = 0)
            Lo = lowerLimit : Hi = upperLimit : Major = majorTickInc
        End Sub
        Public Sub addZone(ByVal startValue As Double, ByVal endValue As Double, ByVal color As Integer, Optional ByVal edgeColor As Integer = -1)
            Zones.Add(New Double() {startValue, endValue, color})
        End Sub
        Public Sub addPointer(ByVal value As Double, Optional ByVal fillColor As Integer = 0)
            Pointers.Add(New Double() {value, fillColor})
        End Sub
        ''' <summary>Where a value lies on the scale, 0 to 1.</summary>
        Friend Function Frac(ByVal v As Double) As Double
            If Hi = Lo Then Return 0
            Return Math.Max(0, Math.Min(1, (v - Lo) / (Hi - Lo)))
        End Function
        ''' <summary>The values of the major ticks.</summary>
        Friend Function Ticks() As System.Collections.Generic.IEnumerable(Of Double)
            If Major <= 0 OrElse Hi <= Lo Then Return New Double() {}
            Return Enumerable.Range(0, CInt(Math.Floor((Hi - Lo) / Major + 0.000001)) + 1).Select(Function(i) Lo + i * Major)
        End Function
    End Class

    Public Class LinearMeter
        Inherits BaseMeter
        Private mx, my, mw, mh As Integer
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = &HFFFFFF, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height, bgColor, edgeColor)
            mx = 5 : my = 5 : mw = width - 10 : mh = height - 10
        End Sub
        Public Sub setMeter(ByVal leftX As Integer, ByVal topY As Integer, ByVal width As Integer, ByVal height As Integer)
            mx = leftX : my = topY : mw = width : mh = height
        End Sub
        ''' <summary>The part of the meter between two values (upwards when the meter is taller than wide).</summary>
        Private Function Band(ByVal a As Double, ByVal b As Double) As System.Drawing.RectangleF
            Dim fa As Double = Frac(a), fb As Double = Frac(b)
            If mh >= mw Then Return New System.Drawing.RectangleF(mx, CSng(my + mh * (1 - Math.Max(fa, fb))), mw, CSng(mh * Math.Abs(fb - fa)))
            Return New System.Drawing.RectangleF(CSng(mx + mw * Math.Min(fa, fb)), my, CSng(mw * Math.Abs(fb - fa)), mh)
        End Function
        Friend Overrides Sub DrawBody(ByVal g As System.Drawing.Graphics)
            g.FillRectangle(System.Drawing.Brushes.White, mx, my, mw, mh)
            For Each z As Double() In Zones
                Using b As New System.Drawing.SolidBrush(Chart.ToColor(CInt(z(2))))
                    g.FillRectangle(b, Band(z(0), z(1)))
                End Using
            Next
            g.DrawRectangle(System.Drawing.Pens.Gray, mx, my, mw, mh)
            For Each v As Double In Ticks()
                Dim r As System.Drawing.RectangleF = Band(v, v)
                g.DrawLine(System.Drawing.Pens.Gray, r.Left, r.Top, If(mh >= mw, r.Left + mw \ 3, r.Right), If(mh >= mw, r.Bottom, r.Top + mh \ 3))
            Next
            For Each p As Double() In Pointers
                Dim r As System.Drawing.RectangleF = Band(p(0), p(0))
                r.Inflate(If(mh >= mw, 4, 0), If(mh >= mw, 0, 4))
                Using pen As New System.Drawing.Pen(Chart.ToColor(CInt(p(1))), 3)
                    g.DrawLine(pen, r.Left, r.Top, r.Right, r.Bottom)
                End Using
            Next
        End Sub
    End Class

    Public Class AngularMeter
        Inherits BaseMeter
        Private cx, cy, r As Integer, a0 As Double = -135, a1 As Double = 135
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = &HFFFFFF, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height, bgColor, edgeColor)
            cx = width \ 2 : cy = height \ 2 : r = Math.Min(width, height) \ 2 - 5
        End Sub
        ''' <summary>Centre, radius and the angles of the scale ends in degrees, 0 up and clockwise.</summary>
        Public Sub setMeter(ByVal cx As Integer, ByVal cy As Integer, ByVal radius As Integer, ByVal startAngle As Double, ByVal endAngle As Double)
            Me.cx = cx : Me.cy = cy : r = radius : a0 = startAngle : a1 = endAngle
        End Sub
        Public Sub setBackground(ByVal bgColor As Integer, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
            Me.BgColor = bgColor : Me.EdgeColor = edgeColor
        End Sub
        ''' <summary>A colour filled with the picture of a file; this stand-in gives a plain colour.</summary>
        Public Function patternColor2(ByVal filename As String) As Integer
            Return &HC8B090
        End Function
        Public Function addTitle2(ByVal alignment As Integer, ByVal text As String, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 12) As TextBox
            Dim col As Integer = (alignment - 1) Mod 3, row As Integer = (alignment - 1) \ 3
            Return addText(col * W \ 2, (2 - row) * H \ 2, text, font, fontSize, 0, alignment)
        End Function
        ''' <summary>The angle of a value in the degrees of System.Drawing (0 right, clockwise).</summary>
        Private Function Ang(ByVal v As Double) As Single
            Return CSng(a0 + (a1 - a0) * Frac(v) - 90)
        End Function
        Friend Overrides Sub DrawBody(ByVal g As System.Drawing.Graphics)
            If r <= 0 Then Return
            Dim rz As Single = r * 0.85F, wz As Single = Math.Max(r * 0.15F, 1)
            For Each z As Double() In Zones
                Using p As New System.Drawing.Pen(Chart.ToColor(CInt(z(2))), wz)
                    g.DrawArc(p, cx - rz, cy - rz, 2 * rz, 2 * rz, Ang(z(0)), Ang(z(1)) - Ang(z(0)))
                End Using
            Next
            For Each v As Double In Ticks()
                Dim a As Double = Ang(v) * Math.PI / 180
                g.DrawLine(System.Drawing.Pens.Gray, CSng(cx + (rz - wz) * Math.Cos(a)), CSng(cy + (rz - wz) * Math.Sin(a)), CSng(cx + r * Math.Cos(a)), CSng(cy + r * Math.Sin(a)))
            Next
            For Each p As Double() In Pointers
                Dim a As Double = Ang(p(0)) * Math.PI / 180
                Using pen As New System.Drawing.Pen(Chart.ToColor(CInt(p(1))), 3)
                    g.DrawLine(pen, cx, cy, CSng(cx + rz * Math.Cos(a)), CSng(cy + rz * Math.Sin(a)))
                End Using
            Next
        End Sub
    End Class
End Namespace
