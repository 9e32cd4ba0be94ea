' Polls a single count value from a device on a timer, keeps the most recent readings in a
' fixed-length sliding window with matching time stamps, and redraws WinChartViewer1 from that
' window. The run and freeze buttons share one handler that sets both timers to the sample period
' and turns them on or off together. On each data tick, dataRateTimer reads the value, optionally
' reads four more values for a history log, shifts the new sample and the current time into
' dataSeries1 and timeStamps, then calls drawChart1. chartUpdateTimer only requests a viewport
' update. TabControl2 is owner-drawn so its selected tab title can be coloured.
Partial Public Class frmIP2010Det1
    Inherits System.Windows.Forms.Form

    '
    ' Total sample size is 240
    '

    '
    ' The data for the charts
    '
    Dim dataSeries1(sampleSize - 1) As Double
    Dim dataSeries2(sampleSize - 1) As Double
    Dim dataSeries3(sampleSize - 1) As Double
    Dim dataSeries4(sampleSize - 1) As Double
    Dim dataSeries5(sampleSize - 1) As Double
    Dim dataSeries6(sampleSize - 1) As Double
    Dim dataSeries7(sampleSize - 1) As Double
    Dim dataSeries8(sampleSize - 1) As Double
    Dim dataSeries9(sampleSize - 1) As Double
    Dim dataSeries10(sampleSize - 1) As Double
    Dim dataSeriesA(sampleSize - 1) As Double
    Dim dataSeriesB(sampleSize - 1) As Double
    Dim dataSeriesC(sampleSize - 1) As Double
    ''' <summary>
    ''' Parallel to dataSeries1: index UBound holds the newest sample, and both arrays are shifted
    ''' together on every successful tick.
    ''' </summary>
    Dim timeStamps(sampleSize - 1) As Date

    Dim random As System.Random = New System.Random()

    '
    ' The next time stamp for data collection
    '
    Dim nextDataTime As Date = Date.Now

    Public Sub New()
        InitializeComponent()

        ' Holds only until the run or freeze state changes, when the interval is replaced by
        ' samplePeriod.Value.
        dataRateTimer.Interval = 250
        chartUpdateTimer.Interval = samplePeriod.Value

        ' Each time slot holds DateTime.MinValue until a real sample is shifted into it.
        For i As Integer = 0 To UBound(timeStamps)
            timeStamps(i) = DateTime.MinValue
        Next

        runPB.Checked = False
        GlobalVar.gNumberofDetector = 1
        ' Owner drawing makes TabControl2 raise DrawItem, which the handler below uses to paint
        ' each tab title.
        TabControl2.DrawMode = TabDrawMode.OwnerDrawFixed
        nudDetector.Maximum = 1
    End Sub

    ''' <summary>
    ''' Clears each tab with a transparent fill, then draws its text centred 2 pixels below the top
    ''' edge: blue for the selected tab, the tab's own ForeColor for the others.
    ''' </summary>
    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) _
        Handles TabControl2.DrawItem
        Dim g As Graphics = e.Graphics

        Dim tp As TabPage = TabControl2.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat()
        Dim strTitle As String = tp.Text
        Dim rect As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)

        sf.Alignment = StringAlignment.Center

        If TabControl2.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Blue)
            g.DrawString(strTitle, TabControl2.Font, br, rect, sf)
        Else
            br = New SolidBrush(Color.Transparent)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(tp.ForeColor)
            g.DrawString(strTitle, TabControl2.Font, br, rect, sf)

        End If
        br.Dispose()
        sf.Dispose()


    End Sub
    ''' <summary>
    ''' Both timers follow runPB alone, so freezing while runPB stays checked leaves them enabled,
    ''' and the data tick then stops itself.
    ''' </summary>
    Private Sub runPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles runPB.CheckedChanged, freezePB.CheckedChanged
        '
        ' Update the sampling interval
        '
        dataRateTimer.Interval = samplePeriod.Value
        chartUpdateTimer.Interval = samplePeriod.Value

        MDINGN.RunTopTimer.Enabled = False ' disable Top Timer

        ' IIf evaluates both branches and returns Object, so CType is needed to get a Color back.
        RunPB.BackColor = CType(IIf(runPB.Checked = True, Color.LightGreen, runPB.Parent.BackColor), Color)
        FreezePB.BackColor = CType(IIf(FreezePB.Checked = True, Color.LightGreen, FreezePB.Parent.BackColor), Color)


        '
        ' Pause or resume if necessary
        '
        chartUpdateTimer.Enabled = runPB.Checked
        dataRateTimer.Enabled = runPB.Checked
        ' Clearing gReadContinue here is matched by the data tick setting it back to True.
        If FreezePB.Checked = True Then
            GlobalVar.gReadContinue = False
        End If
    End Sub


    ''' <summary>
    ''' Both timers are kept at the same period so drawing keeps pace with sampling.
    ''' </summary>
    Private Sub samplePeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles samplePeriod.ValueChanged
        chartUpdateTimer.Interval = samplePeriod.Value
        dataRateTimer.Interval = samplePeriod.Value
    End Sub

    ''' <summary>
    ''' Requests a viewport update so the chart is redrawn when the threshold changes.
    ''' </summary>
    Private Sub alarmThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles alarmThreshold.ValueChanged
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub dataRateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles dataRateTimer.Tick
        ' A runtime error in any later statement is skipped and execution continues with the next
        ' line.
        On Error Resume Next
        '
        ' Get the data from the data sources
        '
        If (nextDataTime < Date.Now) Then nextDataTime = Date.Now
        ' The freeze check comes before any read, so a frozen chart gets no new samples.
        If FreezePB.Checked = True Then
            dataRateTimer.Enabled = False
            Exit Sub
        End If
        GlobalVar.gReadContinue = True
        System.Threading.Thread.Sleep(10) ' We have time so give up time-slice

        Dim DetectSelectIndex As Integer = 0


        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then ' Total spectrometer data
            ' A failed read ends the tick, so no stale count is logged or plotted.
            data1 = GlobalVar.gUnsignLongValStruc.LongVal(0)
        Else
            System.Media.SystemSounds.Beep.Play()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10) ' We have time so give up time-slice
        ' A failed log read also exits before the shift, so that sample is neither plotted nor
        ' logged.
        If GlobalVar.gHistLog = True Then
            If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then


                GlobalVar.Log2(data1 & ", " & GlobalVar.gRealValStruc.RealVal(0) & ", " & GlobalVar.gRealValStruc.RealVal(1) & ", " & GlobalVar.gRealValStruc.RealVal(2) & ", " & GlobalVar.gRealValStruc.RealVal(3))

            Else
                System.Media.SystemSounds.Beep.Play()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

        End If
        Me.Cursor = Cursors.Default
        '
        ' Get the latest time and data
        '
        shiftData(dataSeries1, data1)
        ' Shifting the time right after the value keeps both arrays on the same index.
        shiftData(timeStamps, DateTime.Now)
        nextDataTime = nextDataTime.AddMilliseconds(CType(dataRateTimer.Interval + 50, Double))

        '
        ' Draw the chart
        '
        drawChart1(WinChartViewer1)

        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Late-bound on Object, so one routine serves both the Double and Date arrays: [a, b, c] with
    ''' new value d becomes [b, c, d].
    ''' </summary>
    Private Sub shiftData(ByVal data As Object, ByVal newValue As Object)
        For i As Integer = 1 To UBound(data)
            data(i - 1) = data(i)
        Next
        data(UBound(data)) = newValue
    End Sub

    Private Sub chartUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chartUpdateTimer.Tick
        ' Fires on its own period and only requests a redraw; new data comes from dataRateTimer.
        WinChartViewer1.updateViewPort(True, False)
    End Sub

    Private Sub winChartViewer1_ViewPortChanged(ByVal sender As System.Object, ByVal e As ChartDirector.WinViewPortEventArgs) _
    Handles WinChartViewer1.ViewPortChanged

    End Sub
End Class
