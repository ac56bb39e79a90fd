''' <summary>
''' A Windows Forms window that draws cumulative distributions of Histogram objects as line series
''' on Chart1 and exports them as image files, clipboard copies or delimited text. X values are kept
''' in raw units in _XMin and _XMax but drawn in scaled units. SetXEngineering picks a prefix and
''' factor from the larger bound, and every X quantity written to the chart is multiplied by that
''' factor. AddHistogramPlot stores each histogram with its name, builds a series of running
''' fractions and widens the X range to cover it. It then calls SetXAxis and SetYAxis, which choose
''' 1-2-2.5-5 grid steps of about 100 pixels from the form size; resizing re-runs both. ClearPlots
''' empties the stored histograms and installs a transparent placeholder series, which the next
''' AddHistogramPlot removes.
''' </summary>
Public Class DistributionChart
    ''' <summary>
    ''' Shared by Log and YLog. AddHistogramPlot and the resize handler pass it to SetYAxis, so it
    ''' decides there whether the Y axis is linear or logarithmic.
    ''' </summary>
    Dim _Log As Boolean = False
    Dim _XTitle As String
    Dim _XUnit As String
    Dim _YTitle As String
    Dim _Data(,) As Double
    Dim _PointCount As Integer = 0
    Dim _SeriesCount As Integer = 0
    ''' <summary>
    ''' Raw-unit X bounds. The ±1e11 defaults make SetXEngineering pick the unprefixed unit until
    ''' real bounds are set.
    ''' </summary>
    Dim _XMin As Double = -100000000000.0#
    Dim _XMax As Double = 100000000000.0#
    Dim _YMin As Double = 0
    ''' <summary>
    ''' Tiny positive default, so the first cumulative value in AddHistogramPlot raises it and the
    ''' linear Y range is never zero.
    ''' </summary>
    Dim _YMax As Double = 0.000000001#
    Dim _XMajorDivision As Byte
    Dim _XMinorDivision As Byte
    Dim _YMajorDivision As Byte
    Dim _YMinorDivision As Byte
    Dim _ShowLegend As Boolean = True
    Dim _ShowCursor As Boolean = False
    Dim _DataPointSize As Byte
    Dim _Comment As String = String.Empty
    ''' <summary>
    ''' One visibility flag per series index. ClearPlots does not reset it, so a new series at an
    ''' index used before takes its earlier flag.
    ''' </summary>
    Dim _IsVisible(-1) As Boolean
    ''' <summary>
    ''' Transparent placeholder series created by ClearPlots on the secondary axes; AddHistogramPlot
    ''' removes it once a real series is added.
    ''' </summary>
    Dim _DummySeries As DataVisualization.Charting.Series
    Dim _ShowPct As Boolean = False

    ''' <summary>
    ''' Import of the GDI BitBlt copy routine; SRCCOPY is the raster-operation value for a plain
    ''' copy, passed as dwRop.
    ''' </summary>
    Friend Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As IntPtr, ByVal x As Integer, _
    ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, _
    ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    Friend Const SRCCOPY As Integer = 13369376

    ''' <summary>
    ''' Parallel arrays indexed by _XEngineeringIndex. Multiplying a raw value by the factor gives
    ''' the number drawn beside the prefix, e.g. 0.005 with index 1 is drawn as 5 with "m".
    ''' </summary>
    Private EngineeringPrefix As String() = {"", "m", "µ", "n", "p"}
    Private EngineeringFactor As Double() = {1.0#, 1000.0#, 1000000.0#, 1000000000.0#, 1000000000000.0#}
    Private _XEngineeringIndex As Byte = 0
    Private _XDecimals As Byte = 3
    Private _HistogramData(-1) As Histogram
    Private _HistogramName(-1) As String
    Private PlotColor() As Color = {Color.LightGreen, Color.Yellow, Color.LightBlue, Color.Orange, Color.Turquoise, Color.Violet, Color.GreenYellow, Color.Pink, Color.Gray, Color.Beige}
    ''' <summary>
    ''' New series take PaperColor entries in turn, at index PlotCount modulo 10.
    ''' </summary>
    Private PaperColor() As Color = {Color.Green, Color.Gold, Color.DarkBlue, Color.DarkOrange, Color.DarkTurquoise, Color.Violet, Color.GreenYellow, Color.DeepPink, Color.DarkGray, Color.Brown}
    Dim _FrequencyVerdict As Boolean = False
    Dim _Complementary As Boolean = False
    Dim ZoomCount As Integer = 0
    Dim PlotCount As Integer = 0
    Dim LineCount As Integer = 0
    Dim LinearYAxis As DataVisualization.Charting.Axis

    ''' <summary>
    ''' Busy-waits while pumping window messages until more than DelayTime milliseconds have passed
    ''' by Environment.TickCount, so pending repaints run before the caller continues.
    ''' </summary>
    Private Sub Delay(ByVal DelayTime As Long)
        Dim StartDelay As Long
        StartDelay = Environment.TickCount
        Do
            Application.DoEvents()
            Loop Until Environment.TickCount - StartDelay > DelayTime
    End Sub

    ''' <summary>
    ''' Remainder that stays in 0..Base-1 for negative numbers too, because rounding after
    ''' subtracting 0.4999999999 acts as a floor. 13 and 10 give 1.3 -&gt; 1, remainder 3; -3 and 10
    ''' give -0.8 -&gt; -1, remainder 7.
    ''' </summary>
    Private Function Modulo(ByVal Number As Integer, ByVal Base As Integer) As Integer
        Dim Intermediate As Integer
        Intermediate = Base * Math.Round(Number / Base - 0.4999999999, 0)
        Modulo = Number - Intermediate
    End Function

    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal ChartTitle As String)
            Me.Text = ChartTitle
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the composed axis text (title, " / ", prefix, unit), not the bare title
    ''' passed to the setter.
    ''' </summary>
    Public Property XTitle() As String
        Get
            Return Me.Chart1.ChartAreas(0).AxisX.Title
        End Get
        Set(ByVal NewXTitle As String)
            _XTitle = NewXTitle
            Me.Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
        End Set
    End Property

    ''' <summary>
    ''' Setting the unit rebuilds the same composed axis title that XTitle builds, using the current
    ''' prefix.
    ''' </summary>
    Public Property XUnit() As String
        Get
            Return _XUnit
        End Get
        Set(ByVal NewXUnit As String)
            _XUnit = NewXUnit
            Me.Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
        End Set
    End Property

    Public Property YTitle() As String
        Get
            Return Me.Chart1.ChartAreas(0).AxisY.Title
        End Get
        Set(ByVal NewYTitle As String)
            _YTitle = NewYTitle
            Me.Chart1.ChartAreas(0).AxisY.Title = _YTitle
        End Set
    End Property

    ''' <summary>
    ''' Makes the X axis base-10 logarithmic and also stores _Log, which SetYAxis later applies to
    ''' the Y axis. YLog writes the same field without touching the X axis.
    ''' </summary>
    Public Property Log() As Boolean
        Get
            Return Me.Chart1.ChartAreas(0).AxisX.IsLogarithmic
        End Get
        Set(ByVal DoLogarithms As Boolean)
            _Log = DoLogarithms
            Me.Chart1.ChartAreas(0).AxisX.IsLogarithmic = _Log
            If _Log Then Me.Chart1.ChartAreas(0).AxisX.LogarithmBase = 10
        End Set
    End Property

    Public Property PointCount() As Integer
        Get
            Return _PointCount
        End Get
        Set(value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' Counts every chart series, including the placeholder series while it is present.
    ''' </summary>
    Public ReadOnly Property SeriesCount() As Integer
        Get
            SeriesCount = Me.Chart1.Series.Count
        End Get
    End Property

    ''' <summary>
    ''' Setting either bound re-runs SetXEngineering with both stored bounds, which may change the
    ''' prefix and rewrite the axis limits and title.
    ''' </summary>
    Public Property XMin() As Double
        Get
            Return _XMin
        End Get
        Set(ByVal Minimum As Double)
            _XMin = Minimum
            SetXEngineering(_XMax, _XMin)
        End Set
    End Property

    Public Property XMax() As Double
        Get
            Return _XMax
        End Get
        Set(ByVal Maximum As Double)
            _XMax = Maximum
            SetXEngineering(_XMax, _XMin)
        End Set
    End Property

    ''' <summary>
    ''' Writes straight to the axis, but SetYAxis overwrites the axis Minimum and Maximum when it
    ''' next runs; _YMin and _YMax still feed its step choice.
    ''' </summary>
    Public Property YMin() As Double
        Get
            Return _YMin
        End Get
        Set(ByVal Minimum As Double)
            _YMin = Minimum
            Me.Chart1.ChartAreas(0).AxisY.Minimum = _YMin
        End Set
    End Property

    Public Property YMax() As Double
        Get
            Return _YMax
        End Get
        Set(ByVal Maximum As Double)
            _YMax = Maximum
            Me.Chart1.ChartAreas(0).AxisY.Maximum = _YMax
        End Set
    End Property

    ''' <summary>
    ''' The chart holds scaled units, so the getter divides by the current factor and the setter
    ''' multiplies; labels are placed every five major steps. Example: index 1 and 0.002 put grid
    ''' lines every 2 and labels every 10. SetXAxis overwrites the grid interval with its own
    ''' choice.
    ''' </summary>
    Public Property XMajorInterval() As Double
        Get
            Return Me.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval / EngineeringFactor(_XEngineeringIndex)
        End Get
        Set(ByVal Interval As Double)
            Me.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = EngineeringFactor(_XEngineeringIndex) * Interval
            Me.Chart1.ChartAreas(0).AxisX.Interval = 5 * EngineeringFactor(_XEngineeringIndex) * Interval
            Me.Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = EngineeringFactor(_XEngineeringIndex) * Interval
        End Set
    End Property

    ''' <summary>
    ''' Same scaling as XMajorInterval, applied to the minor grid and ticks.
    ''' </summary>
    Public Property XMinorInterval() As Double
        Get
            Return Me.Chart1.ChartAreas(0).AxisX.MinorGrid.Interval / EngineeringFactor(_XEngineeringIndex)
        End Get
        Set(ByVal Interval As Double)
            Me.Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = EngineeringFactor(_XEngineeringIndex) * Interval
            Me.Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = EngineeringFactor(_XEngineeringIndex) * Interval
        End Set
    End Property

    Public Property YMajorInterval() As Double
        Get
            Return Me.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval
        End Get
        Set(ByVal Interval As Double)
            Me.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = Interval
            Me.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = Interval
        End Set
    End Property

    ''' <summary>
    ''' Labels are placed every second minor step.
    ''' </summary>
    Public Property YMinorInterval() As Double
        Get
            Return Me.Chart1.ChartAreas(0).AxisY.MinorGrid.Interval
        End Get
        Set(ByVal Interval As Double)
            Me.Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = Interval
            Me.Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = Interval
            Me.Chart1.ChartAreas(0).AxisY.Interval = 2 * Interval
        End Set
    End Property

    ''' <summary>
    ''' AddHistogramPlot disables the legend on each call, whatever this was set to.
    ''' </summary>
    Public Property ShowLegend() As Boolean
        Get
            Return _ShowLegend
        End Get
        Set(ByVal DoShow As Boolean)
            _ShowLegend = DoShow
            Me.Chart1.Legends(0).Enabled = _ShowLegend
        End Set
    End Property

    Public Property ShowCursor() As Boolean
        Get
            Return _ShowCursor
        End Get
        Set(ByVal NewShowCursor As Boolean)
            _ShowCursor = NewShowCursor
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property over the chart series. An index past the last series reads as
    ''' empty, and writes to it are ignored. Index 0 may be the placeholder series.
    ''' </summary>
    Default Public Property LegendText(ByVal Index As Byte) As String
        Get
            If (Index >= 0) And (Index <= (Me.Chart1.Series.Count - 1)) Then
                Return Me.Chart1.Series(Index).LegendText
            End If
            Return String.Empty
        End Get

        Set(ByVal Value As String)
            If (Index >= 0) And (Index <= (Me.Chart1.Series.Count - 1)) Then
                Me.Chart1.Series(Index).LegendText = Value
            End If
        End Set
    End Property

    Public Property DataPointSize() As Byte
        Get
            Return _DataPointSize
        End Get
        Set(ByVal Diameter As Byte)
            _DataPointSize = Diameter
        End Set
    End Property

    ''' <summary>
    ''' Typed Object but stored into a Boolean field, so the assigned value is converted to Boolean
    ''' on set; AddHistogramPlot tests it to choose percentages.
    ''' </summary>
    Public Property ShowPct() As Object
        Get
            Return _ShowPct
        End Get
        Set(ByVal value As Object)
            _ShowPct = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a new blank bitmap one pixel larger than Chart1 in each direction; nothing is drawn
    ''' into it.
    ''' </summary>
    Public ReadOnly Property Image() As Image
        Get
            Dim Im As New Bitmap(Me.Chart1.Width + 1, Me.Chart1.Height + 1)
            Return Im
        End Get
    End Property

    ''' <summary>
    ''' Reads past the end give False, and writes past the end are ignored; only AddHistogramPlot
    ''' adds entries.
    ''' </summary>
    Public Property SeriesIsVisible(ByVal SeriesIndex As Integer) As Boolean
        Get
            If SeriesIndex < _IsVisible.Length Then
                Return _IsVisible(SeriesIndex)
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If SeriesIndex < _IsVisible.Length Then _IsVisible(SeriesIndex) = value
        End Set
    End Property


    Public Property YLog() As Boolean
        Get
            Return _Log
        End Get
        Set(value As Boolean)
            _Log = value
        End Set
    End Property

    Public Property Complementary() As Boolean
        Get
            Return _Complementary
        End Get
        Set(value As Boolean)
            _Complementary = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and sets the chart area's background image, which is drawn behind the plot.
    ''' </summary>
    Public Property Logo() As String
        Get
            Dim Temp As String = Me.Chart1.ChartAreas(0).BackImage
            Return Temp
        End Get
        Set(value As String)
            Me.Chart1.ChartAreas(0).BackImage = value
        End Set
    End Property

    ''' <summary>
    ''' Picks the prefix from the larger absolute bound in steps of 1000 and stores a decimal count
    ''' for it, then writes the scaled limits and title. Example: bounds -0.02 and 0.05 give 0.05,
    ''' which is above 0.001 so index 1 (milli), and above 0.01 so one decimal; the axis runs from
    ''' -20 to 50.
    ''' </summary>
    Private Sub SetXEngineering(ByVal MaxXValue As Double, ByVal MinXValue As Double)
        Dim MaxValue As Double
        MaxValue = Math.Abs(MaxXValue)
        If Math.Abs(MinXValue) > MaxValue Then MaxValue = Math.Abs(MinXValue)
        If MaxValue > 1.0# Then
            _XEngineeringIndex = 0
            If MaxValue > 100.0# Then
                _XDecimals = 0
            ElseIf MaxValue > 10.0# Then
                _XDecimals = 1
            Else
                _XDecimals = 2
            End If
        ElseIf MaxValue > 0.001 Then
            _XEngineeringIndex = 1
            If MaxValue > 0.1 Then
                _XDecimals = 0
            ElseIf MaxValue > 0.01 Then
                _XDecimals = 1
            Else
                _XDecimals = 2
            End If
        ElseIf MaxValue > 0.000001 Then
            _XEngineeringIndex = 2
            If MaxValue > 0.0001 Then
                _XDecimals = 0
            ElseIf MaxValue > 0.00001 Then
                _XDecimals = 1
            Else
                _XDecimals = 2
            End If
        ElseIf MaxValue > 0.000000001 Then
            _XEngineeringIndex = 3
            If MaxValue > 0.0000001 Then
                _XDecimals = 0
            ElseIf MaxValue > 0.00000001 Then
                _XDecimals = 1
            Else
                _XDecimals = 2
            End If
        Else
            _XEngineeringIndex = 4
            If MaxValue > 0.0000000001 Then
                _XDecimals = 0
            ElseIf MaxValue > 0.00000000001 Then
                _XDecimals = 1
            Else
                _XDecimals = 2
            End If
        End If
        ' Axis limits are written in scaled units; SetXAxis later rounds them outward to whole
        ' grid steps.
        Me.Chart1.ChartAreas(0).AxisX.Maximum = _XMax * EngineeringFactor(_XEngineeringIndex)
        Me.Chart1.ChartAreas(0).AxisX.Minimum = _XMin * EngineeringFactor(_XEngineeringIndex)
        Me.Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
    End Sub

    ''' <summary>
    ''' Returns a step of 1, 2, 2.5 or 5 times a power of ten, not above Target, and sets
    ''' DecimalPlaces to the digits after the point of that power. Example: 7.3 gives power 1, ratio
    ''' 7.3, result 5 and 0 places; 0.37 gives power 0.1, ratio 3.7, result 0.25 and 1 place. Ratios
    ''' below 2 give the power itself.
    ''' </summary>
    Private Function Next125(ByVal Target As Double, ByRef DecimalPlaces As Integer) As Double
        Dim Quantized As Double = 1.0#
        Dim Quantization As Double
        Try

            ' Zero returns 1 at once and leaves the caller's DecimalPlaces as it was passed.
            If Target = 0.0# Then Return 1.0#

            ' Rounding log10 minus 0.5 acts as a floor of the exponent: log10(0.37) is -0.43, and
            ' subtracting 0.5 then rounding gives -1, so one place.
            DecimalPlaces = -Math.Round(Math.Log10(Math.Abs(Target)) - 0.5)
            Quantization = 10.0# ^ -DecimalPlaces
            If (Target / Quantization) >= 5.0# Then
                Quantized = 5.0# * Quantization
            ElseIf (Target / Quantization) >= 2.5# Then
                Quantized = 2.5# * Quantization
            ElseIf (Target / Quantization) >= 2.0# Then
                Quantized = 2.0# * Quantization
            Else
                If (Target / Quantization) >= 1.25# Then Quantized = 1.25# * Quantization
                Quantized = Quantization
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        ' Large targets give negative counts, e.g. 350 gives -2, which is clamped here so the
        ' format built from it becomes F0.
        If DecimalPlaces < 0 Then DecimalPlaces = 0
        Next125 = Quantized
    End Function

    ''' <summary>
    ''' Rounds down to a multiple of Quantization: 7.3 with step 2 gives 3.65 - 0.5 = 3.15, rounded
    ''' to 3, so 6. NextHigher below adds 0.5 instead and gives 8.
    ''' </summary>
    Private Function NextLower(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            NextLower = Quantization * Math.Round(OriginalValue / Quantization - 0.5#)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function

    Private Function NextHigher(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            NextHigher = Quantization * Math.Round(OriginalValue / Quantization + 0.5#)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Steps an interval to the next rung of the ladder 1, 1.25, 2, 2.5, 5, 10, 12.5 times a power
    ''' of ten. The thresholds sit just below each rung, so a value slightly under a rung is treated
    ''' as that rung. Example: 2 has power 1 and ratio 2, which is at least 1.99, so the result is
    ''' 2.5.
    ''' </summary>
    Private Function NextInterval(ByVal OldInterval As Double) As Double
        Dim EngineOrder As Double
        Dim Result As Double
        Result = OldInterval
        Try
            EngineOrder = 10.0# ^ Math.Round(Math.Log10(OldInterval) - 0.5)
            If (OldInterval / EngineOrder) >= 9.99 Then
                Result = 12.5 * EngineOrder
            ElseIf (OldInterval / EngineOrder) >= 4.99 Then
                Result = 10.0 * EngineOrder
            ElseIf (OldInterval / EngineOrder) >= 2.49 Then
                Result = 5.0 * EngineOrder
            ElseIf (OldInterval / EngineOrder) >= 1.99 Then
                Result = 2.5 * EngineOrder
            ElseIf (OldInterval / EngineOrder) >= 1.249 Then
                Result = 2.0 * EngineOrder
            Else : Result = 1.25 * EngineOrder
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        NextInterval = Result
    End Function

    ''' <summary>
    ''' Counts the digits after the point by shifting left one place at a time until no fraction is
    ''' left. Example: 0.25 leaves fractions 0.25, then 0.5, then 0, so the result is 2. A negative
    ''' fraction stops the loop at once and gives 0.
    ''' </summary>
    Private Function Decimals(ByVal Value As Double) As Integer
        Dim Modulus, Test As Double
        Decimals = -1
        Test = Value
        Try
            Do
                Modulus = Test - Fix(Test)
                Decimals = Decimals + 1
                Test = Test * 10
            Loop Until Modulus <= 0.0#
            If Decimals < 0 Then Decimals = 0
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Clears the custom labels, then builds one of two axes. The log axis is fixed from 0.1 to 100
    ''' with one-decade steps and one-decimal labels. The linear axis runs from 0 to _YMax rounded
    ''' up to a whole step.
    ''' </summary>
    Public Sub SetYAxis(ByVal Logarithmic As Boolean)
        Dim YInterval As Double, StartOffset As Double, YFormat As String
        Dim DecimalPlaces As Integer
        Dim YMaximum As Double

        Me.Chart1.ChartAreas(0).AxisY.CustomLabels.Clear()
        If Logarithmic Then
            Me.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = 1.0#
            Me.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = 1.0#
            Me.Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = 1.0#
            Me.Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = 1.0#
            Me.Chart1.ChartAreas(0).AxisY.Maximum = 100.0#
            Me.Chart1.ChartAreas(0).AxisY.Minimum = 0.1
            Me.Chart1.ChartAreas(0).AxisY.Crossing = Double.MinValue
            YFormat = "F1"
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Format = YFormat
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Interval = 1
            Me.Chart1.ChartAreas(0).AxisY.IsLogarithmic = True
        Else
            Me.Chart1.ChartAreas(0).AxisY.IsLogarithmic = False
            Me.Chart1.ChartAreas(0).AxisY.Minimum = 0.0#
            ' The step aims at one grid line per 100 pixels of form height. Example: _YMin 0,
            ' _YMax 1 and height 400 give 0.25, so steps of 0.25 up to a top of 1.0, labelled with
            ' F1.
            YInterval = Next125(100.0# * (_YMax - _YMin) / Me.Height, DecimalPlaces)
            YMaximum = NextHigher(_YMax, YInterval)
            Me.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = YInterval
            YFormat = "F" & DecimalPlaces.ToString
            Me.Chart1.ChartAreas(0).AxisY.Maximum = YMaximum
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Format = YFormat
            ' Offset that aligns grid lines and labels with whole multiples of the step, measured
            ' from the axis minimum; with the minimum fixed at 0 it is 0.
            StartOffset = -Me.Chart1.ChartAreas(0).AxisY.Minimum - YInterval * Math.Round(-Me.Chart1.ChartAreas(0).AxisY.Minimum / YInterval)
            Me.Chart1.ChartAreas(0).AxisY.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.IntervalOffset = StartOffset
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.IntervalOffset = StartOffset
            Me.Chart1.ChartAreas(0).AxisY.LabelStyle.Format = YFormat
            Me.Chart1.ChartAreas(0).AxisY.MinorGrid.IntervalOffset = StartOffset
            Me.Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = YInterval
            Me.Chart1.ChartAreas(0).AxisY.MajorGrid.IntervalOffset = StartOffset
            Me.Chart1.ChartAreas(0).AxisY.MajorTickMark.IntervalOffset = StartOffset
            Me.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = YInterval
        End If
    End Sub

    ''' <summary>
    ''' Builds the X axis in scaled units from the raw bounds. The step aims at one grid line per
    ''' 100 pixels of form width, and the limits are rounded outward to whole steps. Example: raw 0
    ''' to 0.05 with index 1 and width 800 give 100*1000*0.05/800 = 6.25, so step 5, limits 0 and
    ''' 50, and format F0. Grid lines and ticks all share this step, which is what XMajorInterval
    ''' then reads back.
    ''' </summary>
    Public Sub SetXAxis()
        Dim XInterval As Double, XFormat As String
        Dim DecimalPlaces As Integer
        Dim XMaximum As Double, XMinimum As Double, TempDivision As Byte

        XInterval = Next125(100.0 * EngineeringFactor(_XEngineeringIndex) * (_XMax - _XMin) / Me.Width, DecimalPlaces)
        XMaximum = NextHigher(EngineeringFactor(_XEngineeringIndex) * _XMax, XInterval)
        XMinimum = NextLower(EngineeringFactor(_XEngineeringIndex) * _XMin, XInterval)
        TempDivision = (XMaximum - XMinimum) / XInterval
        Me.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = XInterval
        XFormat = "F" & DecimalPlaces.ToString
        Me.Chart1.ChartAreas(0).AxisX.Maximum = XMaximum
        Me.Chart1.ChartAreas(0).AxisX.Minimum = XMinimum
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.Format = XFormat
        Me.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.LabelStyle.IntervalOffset = 0.0#
        Me.Chart1.ChartAreas(0).AxisX.MinorGrid.IntervalOffset = 0.0#
        Me.Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = XInterval
        Me.Chart1.ChartAreas(0).AxisX.MajorGrid.IntervalOffset = 0.0#
        Me.Chart1.ChartAreas(0).AxisX.MajorTickMark.IntervalOffset = 0.0#
        Me.Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = XInterval
    End Sub

    ''' <summary>
    ''' Adds one histogram as a line of running fractions of its values. Each bin adds its count
    ''' over ValueCount, or takes it away from 1 when Complementary is set. The histogram and its
    ''' name are kept for SaveData. Its Interval must equal XMajorInterval exactly; after SetXAxis,
    ''' that is the step SetXAxis chose. Otherwise an exception is thrown before anything is stored.
    ''' </summary>
    Public Sub AddHistogramPlot(ByVal CurveToPlot As Histogram, ByVal LegendText As String)
        Dim StaircaseX(-1) As Double
        Dim StaircaseY(-1) As Double
        Dim NewSeries As New DataVisualization.Charting.Series
        Dim CurvePoint As New DataVisualization.Charting.DataPoint()
        Dim HistogramIndex As Integer
        Dim CumulativeValue As Double

        ReDim StaircaseX((2 * CurveToPlot.BinCount))
        ReDim StaircaseY((2 * CurveToPlot.BinCount))

        If CurveToPlot.Interval <> Me.XMajorInterval Then
            Throw New Exception("Interval of histogram plot does not match interval of histogram graph.")
        End If

        ' Both saved arrays grow by one together, so the same index refers to a histogram and its
        ' name.
        ReDim Preserve _HistogramData(_HistogramData.Length)
        _HistogramData((_HistogramData.Length - 1)) = CurveToPlot
        ReDim Preserve _HistogramName(_HistogramName.Length)
        _HistogramName(_HistogramName.Length - 1) = LegendText

        StaircaseX(0) = StaircaseX(1)
        StaircaseY(0) = 0.0#
        StaircaseX((StaircaseX.Length - 1)) = StaircaseX((StaircaseX.Length - 2))
        StaircaseY((StaircaseY.Length - 1)) = 0.0#

        If Complementary Then
            CumulativeValue = 1.0#
        Else
            CumulativeValue = 0.0#
        End If
        NewSeries.ChartArea = "ChartArea1"
        NewSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
        NewSeries.Name = LegendText
        NewSeries.IsXValueIndexed = False
        ' The colour cycles through the ten PaperColor entries by plot number.
        NewSeries.Color = PaperColor(Modulo(PlotCount, 10))
        NewSeries.XAxisType = DataVisualization.Charting.AxisType.Primary
        NewSeries.YAxisType = DataVisualization.Charting.AxisType.Primary

        For HistogramIndex = 0 To CurveToPlot.BinCount - 1
            If Complementary Then
                CumulativeValue -= CDbl(CurveToPlot(HistogramIndex)) / CDbl(CurveToPlot.ValueCount)
            Else
                CumulativeValue += CDbl(CurveToPlot(HistogramIndex)) / CDbl(CurveToPlot.ValueCount)
            End If

            If ShowPct Then
                ' Each point sits at its bin centre, scaled. Lo 0, Interval 0.002 and index 1
                ' (factor 1000) put bin 1 at 0.003 * 1000 = 3. With ShowPct the Y value is in
                ' percent. _YMax grows to the largest value, so SetYAxis covers it.
                CurvePoint = New DataVisualization.Charting.DataPoint(EngineeringFactor(_XEngineeringIndex) * (CurveToPlot.Lo + (HistogramIndex + 0.5) * CurveToPlot.Interval), 100.0 * CumulativeValue)
                If (100.0 * CumulativeValue) > _YMax Then _YMax = 100.0 * CumulativeValue
            Else
                CurvePoint = New DataVisualization.Charting.DataPoint(EngineeringFactor(_XEngineeringIndex) * (CurveToPlot.Lo + (HistogramIndex + 0.5) * CurveToPlot.Interval), CumulativeValue)
                If (CumulativeValue > _YMax) Then _YMax = CumulativeValue
            End If
            NewSeries.Points.Add(CurvePoint)
        Next
        ' The tooltip shows X and Y with three decimals, plus the current prefix and unit.
        NewSeries.ToolTip = "#VALX{F3} " & EngineeringPrefix(_XEngineeringIndex) & XUnit & ",  #VAL{F3} %"
        Me.Chart1.Series.Add(NewSeries)

        ' The placeholder from ClearPlots goes once a real series exists, so the count test below
        ' counts only real series.
        If Me.Chart1.Series.Contains(_DummySeries) Then Me.Chart1.Series.Remove(_DummySeries)

        ' A new index gets a visibility flag set to True; an index kept from before a ClearPlots
        ' takes its saved flag.
        If _IsVisible.Length < Me.Chart1.Series.Count Then
            ReDim Preserve _IsVisible(_IsVisible.Length)
            _IsVisible(_IsVisible.Length - 1) = True
        Else
            NewSeries.Enabled = _IsVisible(Me.Chart1.Series.Count - 1)
        End If

        PlotCount += 1

        'Ensure XMin is more negative than Histogram Lo
        Do While CurveToPlot.Lo < _XMin
            ' The raw bounds widen one major step at a time until the histogram's Lo and Hi fit.
            ' The fields are written directly, so the prefix chosen by SetXEngineering stays as it
            ' was.
            _XMin -= XMajorInterval
        Loop

        'Ensure XMax is more positive than Histogram Hi
        Do While CurveToPlot.Hi > _XMax
            _XMax += XMajorInterval
        Loop

        ' The legend is turned off, and both axes are rebuilt from the updated bounds and _YMax
        ' before the chart redraws.
        Me.Chart1.Legends(0).Enabled = False
        SetXAxis()
        SetYAxis(_Log)
        Me.Chart1.Update()
    End Sub

    ''' <summary>
    ''' Removes every series whose name matches, then drops every saved histogram with that name, so
    ''' SaveData no longer writes it.
    ''' </summary>
    Public Sub DeleteHistogramPlot(ByVal LegendText As String)
        Dim SeriesToRemove As Integer = 0
        Do
            ' The index advances only when nothing was removed, because RemoveAt shifts later
            ' series down.
            If Me.Chart1.Series(SeriesToRemove).Name = LegendText Then
                Me.Chart1.Series.RemoveAt(SeriesToRemove)
            Else
                SeriesToRemove += 1
            End If
        Loop While SeriesToRemove <> Me.Chart1.Series.Count
        ' The deleted curve leaves the saved data too.
        Dim Kept() As Integer = Enumerable.Range(0, _HistogramName.Length).Where(Function(n) _HistogramName(n) <> LegendText).ToArray()
        _HistogramData = Kept.Select(Function(n) _HistogramData(n)).ToArray()
        _HistogramName = Kept.Select(Function(n) _HistogramName(n)).ToArray()
    End Sub

    ''' <summary>
    ''' Empties the chart and the saved histograms and restarts the colour cycle. The new
    ''' transparent placeholder sits on the secondary axes with legend "Legend2", apart from the
    ''' plotted data. _IsVisible and _YMax are kept.
    ''' </summary>
    Public Sub ClearPlots()
        Me.Chart1.Series.Clear()
        _DummySeries = New DataVisualization.Charting.Series
        _DummySeries.XAxisType = DataVisualization.Charting.AxisType.Secondary
        _DummySeries.YAxisType = DataVisualization.Charting.AxisType.Secondary
        _DummySeries.Legend = "Legend2"
        _DummySeries.Color = Color.Transparent
        Me.Chart1.Series.Add(_DummySeries)
        ReDim _HistogramData(-1)
        ReDim _HistogramName(-1)
        PlotCount = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Places a solid red X cursor, 3 wide, at XValue in the axis's scaled units, with its Interval
    ''' set to XMajorInterval.
    ''' </summary>
    Private Sub ShowVerticalCursor(ByVal XValue As Double)
        With Me.Chart1.ChartAreas(0).CursorX
            .Interval = Me.XMajorInterval
            .Position = XValue
            .LineColor = Color.Red
            .LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .LineWidth = 3
        End With
    End Sub

    ''' <summary>
    ''' Switches to light-background colours and draws Chart1 into a bitmap. It then saves the
    ''' bitmap in the format picked by Extension and, when Restore is True, switches the colours
    ''' back. An Extension that matches no case saves nothing.
    ''' </summary>
    Private Sub SaveImage(ByVal ImageFileName As String, ByVal Extension As String, ByVal Restore As Boolean)
        Dim ChartBackColor As Color
        Dim myGraphics As System.Drawing.Graphics
        Dim ptDevice As IntPtr
        Dim ptMemoryImage As IntPtr
        Dim ChartImage As Image
        Dim GC As System.Drawing.Graphics
        Dim Index As Integer
        Dim SeriesColor As Color
        Dim Comparison As String

        Me.Chart1.ChartAreas(0).BackColor = Color.White
        ChartBackColor = Me.Chart1.BackColor
        Me.Chart1.BackColor = Color.FromKnownColor(KnownColor.ControlLightLight)
        ' Colours are matched by their ToString text. Only named colours take the "Color [Name]"
        ' form, so colours built from ARGB values are left unchanged.
        For Index = 0 To Me.Chart1.Series.Count - 1
            SeriesColor = Me.Chart1.Series(Index).Color
            Comparison = SeriesColor.ToString()
            Select Case Comparison
                Case "Color [White]"
                    Me.Chart1.Series(Index).Color = Color.Black
                Case "Color [LightGray]"
                    Me.Chart1.Series(Index).Color = Color.DarkGray
                Case "Color [LightGreen]"
                    Me.Chart1.Series(Index).Color = Color.Green
                Case "Color [Yellow]"
                    Me.Chart1.Series(Index).Color = Color.Gold
                Case "Color [LightBlue]"
                    Me.Chart1.Series(Index).Color = Color.DarkBlue
                Case "Color [Orange]"
                    Me.Chart1.Series(Index).Color = Color.DarkOrange
                Case "Color [Turquoise]"
                    Me.Chart1.Series(Index).Color = Color.DarkTurquoise
                Case "Color [Pink]"
                    Me.Chart1.Series(Index).Color = Color.DeepPink
                Case "Color [Gray]"
                    Me.Chart1.Series(Index).Color = Color.DarkGray
                Case "Color [Beige]"
                    Me.Chart1.Series(Index).Color = Color.Brown
            End Select
        Next
        Me.Chart1.Update()
        ' The update and the short delay let the recoloured chart repaint before it is captured.
        Delay(10)

        myGraphics = Me.CreateGraphics()
        ' The bitmap is the size of the form; Chart1 is drawn into it at its own bounds.
        ChartImage = New Bitmap(Me.Width, Me.Height, myGraphics)
        GC = Graphics.FromImage(ChartImage)
        ptDevice = myGraphics.GetHdc()
        ptMemoryImage = GC.GetHdc()

        myGraphics.ReleaseHdc(ptDevice)
        GC.ReleaseHdc(ptMemoryImage)
        ' Chart1 fills the form from (0, 0) and draws itself into the bitmap.
        Me.Chart1.DrawToBitmap(ChartImage, Me.Chart1.Bounds)

        'save image
        Select Case UCase(Extension)
            ' Matches the last three characters of the name in any case; a ".jpeg" or ".tiff" name
            ' ends in PEG or IFF.
            Case "PNG"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Png)
            Case "BMP"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Bmp)
            Case "JPG", "PEG"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Jpeg)
            Case "GIF"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Gif)
            Case "TIF", "IFF"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Tiff)
            Case "WMF"
                ChartImage.Save(ImageFileName, Imaging.ImageFormat.Wmf)
        End Select


        ' Reverse mapping. Gray and LightGray both became DarkGray above, and both come back as
        ' LightGray.
        If Restore Then
            Me.Chart1.ChartAreas(0).BackColor = Color.Black
            Me.Chart1.BackColor = ChartBackColor

            'revert series colors to original colors
            For Index = 0 To Me.Chart1.Series.Count - 1
                SeriesColor = Me.Chart1.Series(Index).Color
                Comparison = SeriesColor.ToString()
                Select Case Comparison
                    Case "Color [Black]"
                        Me.Chart1.Series(Index).Color = Color.White
                    Case "Color [DarkGray]"
                        Me.Chart1.Series(Index).Color = Color.LightGray
                    Case "Color [Green]"
                        Me.Chart1.Series(Index).Color = Color.LightGreen
                    Case "Color [Gold]"
                        Me.Chart1.Series(Index).Color = Color.Yellow
                    Case "Color [DarkBlue]"
                        Me.Chart1.Series(Index).Color = Color.LightBlue
                    Case "Color [DarkOrange]"
                        Me.Chart1.Series(Index).Color = Color.Orange
                    Case "Color [DarkTurquoise]"
                        Me.Chart1.Series(Index).Color = Color.Turquoise
                    Case "Color [DeepPink]"
                        Me.Chart1.Series(Index).Color = Color.Pink
                    Case "Color [Brown]"
                        Me.Chart1.Series(Index).Color = Color.Beige
                End Select
            Next
            Me.Chart1.Update()
            Delay(10)
        End If

    End Sub

    ''' <summary>
    ''' Draws Chart1 into a bitmap the size of the chart and puts it on the clipboard, leaving the
    ''' on-screen colours unchanged.
    ''' </summary>
    Private Sub CopyImage()
        Dim myGraphics As System.Drawing.Graphics = Me.CreateGraphics()
        Dim ChartImage As New Bitmap(Me.Chart1.Width, Me.Chart1.Height, myGraphics)
        Dim GC As Graphics = Graphics.FromImage(ChartImage)
        Dim ptDevice As IntPtr = myGraphics.GetHdc()
        Dim ptMemoryImage As IntPtr = GC.GetHdc()
        myGraphics.ReleaseHdc(ptDevice)
        GC.ReleaseHdc(ptMemoryImage)
        Me.Chart1.DrawToBitmap(ChartImage, Me.Chart1.Bounds)
        Clipboard.SetImage(ChartImage)
    End Sub

    ''' <summary>
    ''' Refreshes and pumps messages so the chart is painted, then returns a new bitmap, slightly
    ''' smaller than the form, with Chart1 drawn into it. Each call makes a new bitmap, owned by the
    ''' caller.
    ''' </summary>
    Public ReadOnly Property Screenshot() As Image
        Get
            Chart1.Refresh()
            Application.DoEvents()

            Dim myGraphics As System.Drawing.Graphics = Me.CreateGraphics()
            Dim ChartImage As New Bitmap(Me.Width - 4, Me.Height - 7, myGraphics)
            Dim GC As Graphics = Graphics.FromImage(ChartImage)
            Dim ptDevice As IntPtr = myGraphics.GetHdc()
            Dim ptMemoryImage As IntPtr = GC.GetHdc()

            myGraphics.ReleaseHdc(ptDevice)
            GC.ReleaseHdc(ptMemoryImage)
            Me.Chart1.DrawToBitmap(ChartImage, Me.Chart1.Bounds)
            Return ChartImage
        End Get
    End Property

    ''' <summary>
    ''' Public entry to SaveImage; Extension is matched there.
    ''' </summary>
    Public Sub SaveScreenshot(ByVal FileName As String, ByVal Extension As String, ByVal Restore As Boolean)
        SaveImage(FileName, Extension, Restore)
    End Sub

    ''' <summary>
    ''' Asks for a file and writes every saved histogram as text: a title line, then for each
    ''' histogram its name, a column header and one row per bin. Each row holds the bin's lower
    ''' edge, upper edge and count. Edges are raw values, not scaled; with Lo 0 and Interval 0.5,
    ''' bin 2 reads 1, 1.5 and its count.
    ''' </summary>
    Private Sub SaveData()
        Try
            With SaveFileDialog1
                .InitialDirectory = Form1.DataDirectory
                .Title = "Save data as"
                .Filter = "Comma-separated values (*.csv)|*.csv|Tab-separated text (*.txt)|*.txt"
                Dim Extension As String
                Dim Delimiter As Char
                Dim SeriesIndex, PointIndex As Integer

                If .ShowDialog() = DialogResult.OK Then


                    Extension = .FileName
                    ' Only a name ending in "csv" gets commas; any other name, whatever its
                    ' extension, gets tabs.
                    If Extension.Substring(Extension.Length - 3) = "csv" Then
                        Delimiter = ","
                    Else
                        Delimiter = vbTab
                    End If

                    ' File number 19 is fixed. FileClose sits after the Try, so it still runs when
                    ' writing fails and the Catch has logged it and told the user.
                    FileOpen(19, .FileName, OpenMode.Output)
                    PrintLine(19, "LORBENEX Histogram Data")
                    For SeriesIndex = 0 To _HistogramData.Length - 1
                        PrintLine(19, _HistogramName(SeriesIndex))
                        PrintLine(19, "From" & Delimiter & "to" & Delimiter & "Occurence")
                        For PointIndex = 0 To _HistogramData(SeriesIndex).BinCount - 1
                            PrintLine(19, (_HistogramData(SeriesIndex).Lo + PointIndex * _HistogramData(SeriesIndex).Interval).ToString() & Delimiter & (_HistogramData(SeriesIndex).Lo + (PointIndex + 1) * _HistogramData(SeriesIndex).Interval).ToString() & Delimiter & _HistogramData(SeriesIndex)(PointIndex).ToString())
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
            MessageBox.Show("Error while saving the histogram data.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Also runs when the dialog is cancelled.
        FileClose(19)
    End Sub

    ''' <summary>
    ''' The last three characters of the chosen name become the extension passed to SaveImage, and
    ''' the colours are restored after saving.
    ''' </summary>
    Private Sub SaveScreenshotAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveScreenshotAsToolStripMenuItem.Click
        With SaveFileDialog1
            .Title = "Save screenshot as"
            .Filter = "(*.PNG)|*.PNG|(*.WMF)|*.WMF|Bitmap (*.BMP)|*.BMP|Jpeg (*.JPG)|*.JPG|TIFF (*.TIF)|*.TIF|GIF (*.GIF)|*.GIF"
            If .ShowDialog() = DialogResult.OK Then
                Dim Extension As String, FileName As String
                FileName = .FileName
                Extension = FileName.Substring(FileName.Length - 3)
                SaveImage(FileName, Extension, True)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both axis steps depend on the form's width and height, so a resize recomputes them.
    ''' </summary>
    Private Sub StatisticsChart_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        SetXAxis()
        SetYAxis(_Log)
    End Sub

    Private Sub SaveHistogramDataAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveHistogramDataAsToolStripMenuItem.Click
        SaveData()
    End Sub

    Private Sub CopyScreenshotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyScreenshotToolStripMenuItem.Click
        CopyImage()
        MessageBox.Show("Screenshot has been copied to the clipboard.", Text, MessageBoxButtons.OK)
    End Sub
End Class
