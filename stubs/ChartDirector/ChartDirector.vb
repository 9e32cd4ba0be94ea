' A plain stand-in for the outside ChartDirector charting library (netchartdir.dll), a renderer that
' cannot be had here. It is not that library and draws nothing: it holds only the members this
' program calls, each doing nothing but what lets the program's code run, and makeImage gives a
' blank image of the chart's size.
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
            ' Both flags are dropped and the event args carry nothing, while ChartDirector hands
            ' them to the ViewPortChanged handler as NeedUpdateChart and NeedUpdateImageMap.
            RaiseEvent ViewPortChanged(Me, New WinViewPortEventArgs())
        End Sub
    End Class

    Public Class Chart
        Public Const Transparent As Integer = &HFF000000
        Public Const BottomLeft As Integer = 1, BottomCenter As Integer = 2, BottomRight As Integer = 3
        Public Const Left As Integer = 4, Center As Integer = 5
        Public Const TopLeft As Integer = 7, TopCenter As Integer = 8, TopRight As Integer = 9
        ''' <summary>
        ''' Each colour helper here gives 0 whatever its input, while ChartDirector turns a Color
        ''' into its own integer colour and gives distinct silver, gold, metal and glass values.
        ''' </summary>
        Public Shared Function CColor(ByVal c As System.Drawing.Color) As Integer
            Return 0
        End Function
        Public Shared Function silverColor() As Integer
            Return 0
        End Function
        Public Shared Function goldColor() As Integer
            Return 0
        End Function
        Public Shared Function metalColor(ByVal c As Integer) As Integer
            Return 0
        End Function
        Public Shared Function glassEffect() As Integer
            Return 0
        End Function
    End Class

    Public Class TextBox
        Public Sub setBackground(ByVal color As Integer, Optional ByVal edgeColor As Integer = Chart.Transparent, Optional ByVal raisedEffect As Integer = 0)
        End Sub
    End Class

    Public Class Mark
        Inherits TextBox
        Public Sub setAlignment(ByVal alignment As Integer)
        End Sub
        Public Function getLine() As Integer
            Return 0
        End Function
    End Class

    Public Class LegendBox
        Inherits TextBox
        Public Sub setWidth(ByVal width As Integer)
        End Sub
    End Class

    Public Class Axis
        Public Sub setTitle(ByVal text As String, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 8)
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
        End Sub
        Public Sub setLinearScale2(ByVal lowerLimit As Double, ByVal upperLimit As Double, ByVal labels As String())
        End Sub
        Public Sub setReverse()
        End Sub
        ''' <summary>
        ''' Gives 0 here, while ChartDirector gives the lowest value of the axis scale once the
        ''' chart has been laid out.
        ''' </summary>
        Public Function getMinValue() As Double
            Return 0
        End Function
        Public Function addMark(ByVal value As Double, ByVal lineColor As Integer, Optional ByVal text As String = "") As Mark
            Return New Mark()
        End Function
    End Class

    Public Class Layer
        Public Sub addDataSet(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "")
        End Sub
        Public Sub setXData(ByVal xData As Double())
        End Sub
        Public Sub setXData(ByVal xData As Date())
        End Sub
        Public Sub setLineWidth(ByVal width As Integer)
        End Sub
        ''' <summary>
        ''' Gives 0 here, while ChartDirector gives the line of the chosen data set, which
        ''' addInterLineLayer takes to fill the space between two lines.
        ''' </summary>
        Public Function getLine(Optional ByVal dataSet As Integer = 0) As Integer
            Return 0
        End Function
    End Class
    Public Class LineLayer
        Inherits Layer
    End Class
    Public Class SplineLayer
        Inherits Layer
    End Class
    Public Class AreaLayer
        Inherits Layer
    End Class

    ''' <summary>What every chart has: its size, texts and makeImage.</summary>
    Public MustInherit Class BaseChart
        Private ReadOnly W, H As Integer
        Friend Sub New(ByVal width As Integer, ByVal height As Integer)
            W = width : H = height
        End Sub
        Public Sub setRoundedFrame(Optional ByVal extColor As Integer = 0)
        End Sub
        Public Function addText(ByVal x As Integer, ByVal y As Integer, ByVal text As String, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 8, Optional ByVal fontColor As Integer = 0, Optional ByVal alignment As Integer = Chart.TopLeft) As TextBox
            Return New TextBox()
        End Function
        ''' <summary>
        ''' Gives an empty string here, while ChartDirector gives the value written out by the
        ''' format string.
        ''' </summary>
        Public Function formatValue(ByVal value As Double, ByVal formatString As String) As String
            Return ""
        End Function
        ''' <summary>A blank image of the chart's size.</summary>
        Public Function makeImage() As System.Drawing.Image
            Return New System.Drawing.Bitmap(Math.Max(W, 1), Math.Max(H, 1))
        End Function
    End Class

    Public Class XYChart
        Inherits BaseChart
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = 0, Optional ByVal edgeColor As Integer = 0, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height)
        End Sub
        Public Sub setPlotArea(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = 0, Optional ByVal altBgColor As Integer = 0, Optional ByVal edgeColor As Integer = 0, Optional ByVal hGridColor As Integer = 0, Optional ByVal vGridColor As Integer = 0)
        End Sub
        Public Sub setClipping()
        End Sub
        Public Sub swapXY()
        End Sub
        Public Sub setYAxisOnRight()
        End Sub
        Public Function xAxis() As Axis
            Return New Axis()
        End Function
        Public Function yAxis() As Axis
            Return New Axis()
        End Function
        Public Function addTitle(ByVal text As String, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 12) As TextBox
            Return New TextBox()
        End Function
        Public Function addLegend(ByVal x As Integer, ByVal y As Integer, Optional ByVal vertical As Boolean = True, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 8) As LegendBox
            Return New LegendBox()
        End Function
        Public Function addLegend2(ByVal x As Integer, ByVal y As Integer, ByVal noOfCols As Integer, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 8) As LegendBox
            Return New LegendBox()
        End Function
        Public Function addLineLayer2() As LineLayer
            Return New LineLayer()
        End Function
        Public Function addSplineLayer(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "") As SplineLayer
            Return New SplineLayer()
        End Function
        Public Function addAreaLayer2(Optional ByVal dataCombineMethod As Integer = 0) As AreaLayer
            Return New AreaLayer()
        End Function
        Public Function addAreaLayer(ByVal data As Double(), Optional ByVal color As Integer = 0, Optional ByVal name As String = "") As AreaLayer
            Return New AreaLayer()
        End Function
        Public Sub addInterLineLayer(ByVal line1 As Integer, ByVal line2 As Integer, ByVal color1 As Integer, Optional ByVal color2 As Integer = 0)
        End Sub
        Public Function gradientColor(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal color1 As Integer, ByVal color2 As Integer) As Integer
            Return 0
        End Function
        ''' <summary>
        ''' Gives an empty string here, while ChartDirector builds the HTML image map of the chart's
        ''' hot spots.
        ''' </summary>
        Public Function getHTMLImageMap(ByVal url As String, Optional ByVal queryFormat As String = "", Optional ByVal extraAttr As String = "") As String
            Return ""
        End Function
    End Class

    ''' <summary>What both meters have: a scale, zones and pointers.</summary>
    Public MustInherit Class BaseMeter
        Inherits BaseChart
        Friend Sub New(ByVal width As Integer, ByVal height As Integer)
            MyBase.New(width, height)
        End Sub
        Public Sub setScale(ByVal lowerLimit As Double, ByVal upperLimit As Double, Optional ByVal majorTickInc As Double = 0, Optional ByVal minorTickInc As Double = 0)
        End Sub
        Public Sub addZone(ByVal startValue As Double, ByVal endValue As Double, ByVal color As Integer, Optional ByVal edgeColor As Integer = 0)
        End Sub
        Public Sub addPointer(ByVal value As Double, Optional ByVal fillColor As Integer = 0)
        End Sub
    End Class

    Public Class LinearMeter
        Inherits BaseMeter
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = 0, Optional ByVal edgeColor As Integer = 0, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height)
        End Sub
        Public Sub setMeter(ByVal leftX As Integer, ByVal topY As Integer, ByVal width As Integer, ByVal height As Integer)
        End Sub
    End Class

    Public Class AngularMeter
        Inherits BaseMeter
        Public Sub New(ByVal width As Integer, ByVal height As Integer, Optional ByVal bgColor As Integer = 0, Optional ByVal edgeColor As Integer = 0, Optional ByVal raisedEffect As Integer = 0)
            MyBase.New(width, height)
        End Sub
        Public Sub setMeter(ByVal cx As Integer, ByVal cy As Integer, ByVal radius As Integer, ByVal startAngle As Double, ByVal endAngle As Double)
        End Sub
        Public Sub setBackground(ByVal bgColor As Integer, Optional ByVal edgeColor As Integer = 0, Optional ByVal raisedEffect As Integer = 0)
        End Sub
        ''' <summary>
        ''' Gives 0 and never opens the file, while ChartDirector loads that image as a pattern
        ''' colour for fills.
        ''' </summary>
        Public Function patternColor2(ByVal filename As String) As Integer
            Return 0
        End Function
        Public Function addTitle2(ByVal alignment As Integer, ByVal text As String, Optional ByVal font As String = "", Optional ByVal fontSize As Double = 12) As TextBox
            Return New TextBox()
        End Function
    End Class
End Namespace
