' Shows histograms as column series in a Windows Forms chart window, scales its axes, and exports
' the chart as an image, to the clipboard, or as bin tables in a text file. AddHistogramPlot
' records each histogram with its name, turns its bins into points, widens the stored x range and
' the y maximum, and then rebuilds both axes through SetXAxis and SetYAxis. Those two pick a grid
' step with Next125 and round the limits with NextHigher and NextLower. X limits are kept in base
' units in _XMin and _XMax, while every value written to the chart's x axis is multiplied by the
' factor of the engineering prefix chosen by SetXEngineering. The parallel lists _HistogramData
' and _HistogramName are grown, filtered and emptied together and are read by SaveData.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Public Class StatisticsChart
    ''' <summary>
    ''' Y axis mode that SetYAxis is called with whenever the axes are rebuilt: after a plot is
    ''' added, after a resize, and from the menu toggle.
    ''' </summary>
    Private _Log As Boolean = False
    Private _XTitle As String
    Private _XUnit As String
    Private _YTitle As String
    Private _Data(,) As Double
    Private _PointCount As Integer = 0
    Private _SeriesCount As Integer = 0
    ''' <summary>
    ''' X range in base units, before any engineering factor. AddHistogramPlot only widens it, so it
    ''' starts very wide unless a caller sets XMin and XMax first.
    ''' </summary>
    Private _XMin As Double = -1.0E11
    Private _XMax As Double = 1.0E+11
    Private _YMin As Double = 0.0
    ''' <summary>
    ''' Upper y value that SetYAxis rounds up from. AddHistogramPlot raises it to the tallest bin it
    ''' plots, and only the YMax setter lowers it.
    ''' </summary>
    Private _YMax As Double = 1.0E-09
    Private _XMajorDivision As Byte
    Private _XMinorDivision As Byte
    Private _YMajorDivision As Byte
    Private _YMinorDivision As Byte
    Private _ShowLegend As Boolean = True
    Private _ShowCursor As Boolean = False
    Private _DataPointSize As Byte
    Private _Comment As String = String.Empty
    ''' <summary>
    ''' One display flag per series slot. AddHistogramPlot appends True for each new slot and
    ''' applies a stored flag when the slot already exists.
    ''' </summary>
    Private _IsVisible(-1) As Boolean
    ''' <summary>
    ''' Transparent placeholder series on the secondary axes, put in by ClearPlots and taken out
    ''' when the next histogram is added.
    ''' </summary>
    Private _DummySeries As Series
    Private _ShowPct As Boolean = False
    ''' <summary>
    ''' Prefix and factor lists are parallel and indexed by _XEngineeringIndex. The factor turns
    ''' base units into display units, e.g. index 2 gives µ and 1e6, so 3.5e-6 is drawn as 3.5.
    ''' </summary>
    Private ReadOnly EngineeringPrefix() As String = {"", "m", "µ", "n", "p"}
    Private ReadOnly EngineeringFactor() As Double = {1.0, 1000.0, 1000000.0, 1.0E+09, 1.0E+12}
    ''' <summary>
    ''' Both values are chosen by SetXEngineering from the larger magnitude of the x limits.
    ''' </summary>
    Private _XEngineeringIndex As Byte = 0
    Private _XDecimals As Byte = 3
    ''' <summary>
    ''' Parallel to _HistogramName: entry n of each belongs to the same added plot.
    ''' </summary>
    Private _HistogramData(-1) As Histogram
    Private _HistogramName(-1) As String
    Private ReadOnly PlotColor() As Color = {Color.LightGreen, Color.Yellow, Color.LightBlue, Color.Orange, Color.Turquoise, Color.Violet, Color.GreenYellow, Color.Pink, Color.Gray, Color.Beige}
    ''' <summary>
    ''' Each new histogram series takes PaperColor(PlotCount mod 10), so colors repeat after ten
    ''' plots.
    ''' </summary>
    Private ReadOnly PaperColor() As Color = {Color.Green, Color.Gold, Color.DarkBlue, Color.DarkOrange, Color.DarkTurquoise, Color.Violet, Color.GreenYellow, Color.DeepPink, Color.DarkGray, Color.Brown}
    Private _FrequencyVerdict As Boolean = False
    Private ZoomCount As Integer = 0
    ''' <summary>
    ''' Histograms added since the last ClearPlots; it selects the next series color.
    ''' </summary>
    Private PlotCount As Integer = 0
    Private LineCount As Integer = 0
    Private LinearYAxis As Axis

    ''' <summary>
    ''' Busy-waits while pumping the message queue with DoEvents, so pending repaints run before the
    ''' caller continues. It returns once more than DelayTime milliseconds have passed by
    ''' Environment.TickCount.
    ''' </summary>
    Private Sub Delay(ByVal DelayTime As Long)
        ' Delay in ms
        Dim StartTime As Long
        StartTime = Environment.TickCount
        Do
            Application.DoEvents()
        Loop While Environment.TickCount - StartTime <= DelayTime
    End Sub

    Private Function Modulo(ByVal Number As Integer, ByVal Base As Integer) As Integer
        ' --- Synopsis
        '       Modulo operation which will always be positive.
        ' --- Arguments
        '       Number: The numerator operand
        '       Base:   The divisor operand
        ' --- Return Value
        '       A positive value equal to the remainder after the quotient of Number/Base has been truncated.
        Dim Remainder As Integer
        ' Rounding after subtracting just under one half acts as a floor, so the remainder takes
        ' the sign of Base. For Number -3 and Base 10: -0.3 - 0.4999999999 rounds to -1, giving
        ' Remainder -10 and a result of 7. For 13 the quotient 1.3 becomes 1, giving 3.
        Remainder = CInt(Base * Math.Round((Number / Base) - 0.4999999999))
        Return Number - Remainder
    End Function

    Public Property Title() As String
        Get
            ' The window caption serves as the chart title.
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Property XTitle() As String
        Get
            ' Returns the full axis text, unit part included, not the bare title stored in
            ' _XTitle.
            XTitle = Chart1.ChartAreas(0).AxisX.Title
        End Get
        Set(ByVal value As String)
            _XTitle = value
            ' Builds "title / prefix unit", e.g. "Time / µs" for title Time, unit s and index 2.
            ' XUnit and SetXEngineering rebuild the same text.
            Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
        End Set
    End Property

    Public Property XUnit() As String
        Get
            Return _XUnit
        End Get
        Set(ByVal value As String)
            _XUnit = value
            Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
        End Set
    End Property

    Public Property YTitle() As String
        Get
            YTitle = Chart1.ChartAreas(0).AxisY.Title
        End Get
        Set(ByVal value As String)
            _YTitle = value
            Chart1.ChartAreas(0).AxisY.Title = _YTitle
        End Set
    End Property

    Public Property Log() As Boolean
        Get
            Return Chart1.ChartAreas(0).AxisY.IsLogarithmic
        End Get
        Set(ByVal value As Boolean)
            ' Unlike YLog, this rebuilds the y axis at once and keeps the menu check mark in step.
            _Log = value
            SetYAxis(value)
            LogarithmicVerticalAxisToolStripMenuItem.Checked = value
        End Set
    End Property

    Public Property PointCount() As Integer
        Get
            Return _PointCount
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public ReadOnly Property SeriesCount() As Integer
        Get
            ' Counts every chart series, including the placeholder series when it is present.
            Return Chart1.Series.Count
        End Get
    End Property

    Public Property XMin() As Double
        Get
            XMin = _XMin
        End Get
        Set(ByVal value As Double)
            _XMin = value
            ' Re-chooses the engineering prefix and writes the scaled limits to the axis. The grid
            ' is only redrawn at the next SetXAxis.
            SetXEngineering(_XMax, _XMin)
        End Set
    End Property

    Public Property XMax() As Double
        Get
            XMax = _XMax
        End Get
        Set(ByVal value As Double)
            _XMax = value
            SetXEngineering(_XMax, _XMin)
        End Set
    End Property

    Public Property YMin() As Double
        Get
            YMin = _YMin
        End Get
        Set(ByVal value As Double)
            _YMin = value
            ' Written straight to the axis. The linear branch of SetYAxis resets the minimum to 0
            ' later.
            Chart1.ChartAreas(0).AxisY.Minimum = _YMin
        End Set
    End Property

    Public Property YMax() As Double
        Get
            YMax = _YMax
        End Get
        Set(ByVal value As Double)
            _YMax = value
            Chart1.ChartAreas(0).AxisY.Maximum = _YMax
        End Set
    End Property

    Public Property XMajorInterval() As Double
        Get
            ' Reported in base units: the chart holds the step multiplied by the current
            ' engineering factor. SetXAxis overwrites this grid interval, so after a plot or a
            ' resize this returns the width-derived step, and later histograms are checked against
            ' that step.
            Return Chart1.ChartAreas(0).AxisX.MajorGrid.Interval / EngineeringFactor(_XEngineeringIndex)
        End Get
        Set(ByVal value As Double)
            Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = EngineeringFactor(_XEngineeringIndex) * value
            ' Labels come every fifth major grid line. With factor 1e6 and a value of 2e-6, grid
            ' lines fall every 2 and labels every 10 display units. The result depends on the
            ' prefix in force, so XMin and XMax should be set first.
            Chart1.ChartAreas(0).AxisX.Interval = 5 * EngineeringFactor(_XEngineeringIndex) * value
            Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = EngineeringFactor(_XEngineeringIndex) * value
        End Set
    End Property

    Public Property XMinorInterval() As Double
        Get
            Return Chart1.ChartAreas(0).AxisX.MinorGrid.Interval / EngineeringFactor(_XEngineeringIndex)
        End Get
        Set(ByVal value As Double)
            Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = EngineeringFactor(_XEngineeringIndex) * value
            Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = EngineeringFactor(_XEngineeringIndex) * value
        End Set
    End Property

    Public Property YMajorInterval() As Double
        Get
            Return Chart1.ChartAreas(0).AxisY.MajorGrid.Interval
        End Get
        Set(ByVal value As Double)
            Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = value
            Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = value
        End Set
    End Property

    Public Property YMinorInterval() As Double
        Get
            Return Chart1.ChartAreas(0).AxisY.MinorGrid.Interval
        End Get
        Set(ByVal value As Double)
            Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = value
            Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = value
            ' Labels fall on every second minor grid line.
            Chart1.ChartAreas(0).AxisY.Interval = 2 * value
        End Set
    End Property

    Public Property ShowLegend() As Boolean
        Get
            Return _ShowLegend
        End Get
        Set(ByVal value As Boolean)
            _ShowLegend = value
            Chart1.Legends(0).Enabled = _ShowLegend
        End Set
    End Property

    Public Property ShowCursor() As Boolean
        Get
            Return _ShowCursor
        End Get
        Set(ByVal value As Boolean)
            _ShowCursor = value
        End Set
    End Property

    Default Public Property LegendText(ByVal Index As Byte) As String
        Get
            ' Index is a Byte, so only the upper bound matters. An index past the last series
            ' gives an empty string here, and the setter ignores it.
            If Index >= 0 And Index <= Chart1.Series.Count - 1 Then
                LegendText = Chart1.Series(Index).LegendText
            Else
                LegendText = String.Empty
            End If
        End Get
        Set(ByVal value As String)
            If Index >= 0 And Index <= Chart1.Series.Count - 1 Then
                Chart1.Series(Index).LegendText = value
            End If
        End Set
    End Property

    Public Property DataPointSize() As Byte
        Get
            Return _DataPointSize
        End Get
        Set(ByVal value As Byte)
            ' Only stored; no code in this class reads it back.
            _DataPointSize = value
        End Set
    End Property

    Public Property ShowPct()
        Get
            Return _ShowPct
        End Get
        Set(ByVal value)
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

    Public ReadOnly Property Image() As Image
        Get
            Return New Bitmap(Chart1.Width + 1, Chart1.Height + 1)
        End Get
    End Property

    Public Property SeriesIsVisible(ByVal SeriesIndex As Integer) As Boolean
        Get
            ' Slots past the flag list read as hidden, and writes to them are dropped.
            If SeriesIndex < _IsVisible.Length Then
                Return _IsVisible(SeriesIndex)
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If SeriesIndex < _IsVisible.Length Then
                _IsVisible(SeriesIndex) = value
            End If
        End Set
    End Property

    Public Property YLog() As Boolean
        Get
            Return _Log
        End Get
        Set(ByVal value As Boolean)
            ' Only stores the mode; it takes effect at the next axis rebuild (a new plot or a
            ' resize). The Log setter applies it at once.
            _Log = value
        End Set
    End Property

    Public Property Logo() As String
        Get
            ' Path of the image drawn behind the plot area.
            Return Chart1.ChartAreas(0).BackImage
        End Get
        Set(ByVal value As String)
            Chart1.ChartAreas(0).BackImage = value
        End Set
    End Property

    ''' <summary>
    ''' Picks the prefix from the larger magnitude of the two limits, then writes both limits scaled
    ''' by its factor. For max 2.5e-4 and min 0, 2.5e-4 is above 1e-6 but not above 1e-3, so the
    ''' index is 2 (µ); it is above 1e-4, so the decimals are 0, and the axis maximum becomes 250.
    ''' Exactly 1 falls into the milli branch and is drawn as 1000. A zero range falls through to
    ''' the last branch.
    ''' </summary>
    Private Sub SetXEngineering(ByVal MaxXValue As Double, ByVal MinXValue As Double)
        Dim AbsMaxValue As Double
        AbsMaxValue = Math.Abs(MaxXValue)
        If (Math.Abs(MinXValue) > AbsMaxValue) Then
            AbsMaxValue = Math.Abs(MinXValue)
        End If
        If (AbsMaxValue > 1) Then                   'Engineering notation in seconds
            _XEngineeringIndex = 0
            If (AbsMaxValue > 100.0) Then
                _XDecimals = 0                      'Last number is a ones digit
            ElseIf (AbsMaxValue > 10.0) Then
                _XDecimals = 1                      'Last number is a tenths digit
            Else
                _XDecimals = 2                      'Last number is a hundredths digit
            End If
        ElseIf (AbsMaxValue > 0.001) Then           'Milliseconds
            _XEngineeringIndex = 1
            If (AbsMaxValue > 0.1) Then
                _XDecimals = 0                      'Last number is a ones digit
            ElseIf (AbsMaxValue > 0.01) Then
                _XDecimals = 1                      'Last number is a tenths digit
            Else
                _XDecimals = 2                      'Last number is a hundredths digit
            End If
        ElseIf (AbsMaxValue > 0.000001) Then        'Microseconds
            _XEngineeringIndex = 2
            If (AbsMaxValue > 0.0001) Then
                _XDecimals = 0                      'Last number is a ones digit
            ElseIf (AbsMaxValue > 0.00001) Then
                _XDecimals = 1                      'Last number is a tenths digit
            Else
                _XDecimals = 2                      'Last number is a hundredths digit
            End If
        ElseIf (AbsMaxValue > 0.000000001) Then     'Nanoseconds
            _XEngineeringIndex = 3
            If (AbsMaxValue > 0.0000001) Then
                _XDecimals = 0                      'Last number is a ones digit
            ElseIf (AbsMaxValue > 1.0E-08) Then
                _XDecimals = 1                      'Last number is a tenths digit
            Else
                _XDecimals = 2                      'Last number is a hundredths digit
            End If
        Else                                        'Picoseconds
            _XEngineeringIndex = 4
            If (AbsMaxValue > 0.0000000001) Then
                _XDecimals = 0                      'Last number is a ones digit
            ElseIf (AbsMaxValue > 1.0E-11) Then
                _XDecimals = 1                      'Last number is a tenths digit
            Else
                _XDecimals = 2                      'Last number is a hundredths digit
            End If
        End If
        Chart1.ChartAreas(0).AxisX.Maximum = _XMax * EngineeringFactor(_XEngineeringIndex)
        Chart1.ChartAreas(0).AxisX.Minimum = _XMin * EngineeringFactor(_XEngineeringIndex)
        Chart1.ChartAreas(0).AxisX.Title = _XTitle & " / " & EngineeringPrefix(_XEngineeringIndex) & _XUnit
    End Sub

    Private Function Next125(ByVal Target As Double, ByRef DecimalPlaces As Integer) As Double

        ' --- Synopsis:
        '       Calculates the next larger 125 value, i.e.
        '       0.5, 10, 20, 50 or 100.
        '       Note that the 0 is excluded.

        Dim Next125Value As Double = 1.0
        Try
            If Target = 0 Then Return 1
            ' This is minus the floor of log10, so Factor is the power of ten at or below Target
            ' and Target / Factor lies in [1, 10). For Target 37: log10 1.568 minus 0.5 rounds to
            ' 1, so DecimalPlaces is -1 and Factor is 10.
            DecimalPlaces = -Math.Round(Math.Log10(Math.Abs(Target)) - 0.5)
            Dim Factor As Double = Math.Pow(10, -DecimalPlaces)
            ' The result is a step at or below Target: a ratio of 5 or more gives 5 × Factor, 2.5
            ' or more gives 2.5 × Factor, 2 or more gives 2 × Factor, and any ratio under 2 gives
            ' Factor itself. Target 37 has ratio 3.7, giving 25. Target 0.057 gives 0.05 with
            ' DecimalPlaces 2.
            If Target / Factor >= 5 Then
                Next125Value = 5 * Factor
            ElseIf Target / Factor >= 2.5 Then
                Next125Value = 2.5 * Factor
            ElseIf Target / Factor >= 2.0 Then
                Next125Value = 2 * Factor
            Else
                If Target / Factor >= 1.25 Then
                    Next125Value = 1.25 * Factor
                End If
                Next125Value = Factor
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        ' Steps of 1 or more need no decimals, so a negative count is clamped. The early return
        ' for zero skips this and leaves the caller's DecimalPlaces untouched.
        If DecimalPlaces < 0 Then DecimalPlaces = 0
        Return Next125Value
    End Function

    Private Function NextLower(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            ' Rounds down to a multiple of Quantization, e.g. NextLower(37, 10) gives round(3.2) ×
            ' 10 = 30. If an exception is logged, the function returns 0.
            NextLower = Quantization * Math.Round(OriginalValue / Quantization - 0.5)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function


    Private Function NextHigher(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            ' Rounds up to a multiple of Quantization, e.g. NextHigher(37, 10) gives round(4.2) ×
            ' 10 = 40. Math.Round rounds halves to even, so NextHigher(250, 25) gives round(10.5)
            ' = 10, which is 250.
            NextHigher = Quantization * Math.Round(OriginalValue / Quantization + 0.5)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function

    Private Function NextInterval(ByVal OldInterval As Double) As Double

        ' --- Synopsis
        '       Adapts the axis interval to changes in the range between the
        '       graph's minimum and maximum values.
        ' --- Arguments
        '	    OldInterval	    The current value of XMajorInterval.
        ' --- Return Values
        '       A value to which the XMajorInterval may be set.

        Dim Newbase As Double
        Dim NewInterval As Double
        NewInterval = OldInterval
        Try
            ' Newbase is the power of ten at or below the old interval, so the ratio compared
            ' below lies in [1, 10). The thresholds sit just under 10, 5, 2.5, 2 and 1.25 so that
            ' tiny floating errors still step up. For 2.5 the ratio is 2.5, which gives 5. For 10,
            ' log10 1 minus 0.5 rounds to 0 under half-to-even rounding, so Newbase is 1 and the
            ' result is 12.5.
            Newbase = Math.Pow(10, Math.Round(Math.Log10(OldInterval) - 0.5))
            If (OldInterval / Newbase >= 9.99) Then
                NewInterval = 12.5 * Newbase
            ElseIf (OldInterval / Newbase >= 4.99) Then
                NewInterval = 10.0 * Newbase
            ElseIf (OldInterval / Newbase >= 2.49) Then
                NewInterval = 5.0 * Newbase
            ElseIf (OldInterval / Newbase >= 1.99) Then
                NewInterval = 2.5 * Newbase
            ElseIf (OldInterval / Newbase >= 1.249) Then
                NewInterval = 2.0 * Newbase
            Else
                NewInterval = 1.25 * Newbase
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        Return NewInterval
    End Function

    Private Function Decimals(ByVal Value As Double) As Integer
        ' --- Synopsis
        '       Finds the number of decimal places the last digit of the argument has.
        '       Examples: Decimals(0.0) = 0
        '                 Decimals(1.0) = 0
        '                 Decimals(1.1) = 1
        '                 Decimals(1.01) = 2
        Decimals = -1
        Dim Y As Double
        Dim X As Double
        X = Value
        Try
            ' Each pass strips the integer part and shifts one more digit left, until no fraction
            ' is left. For 1.25 the fractions are 0.25, 0.5 and 0, so the count ends at 2. A
            ' negative fraction also ends the loop, so negative inputs report 0.
            Do
                Y = X - Math.Truncate(X)
                Decimals += 1
                X *= 10
            Loop While Y > 0
            If (Decimals < 0) Then Decimals = 0
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Function

    Public Sub SetYAxis(ByVal Logarithmic As Boolean)
        Dim Interval As Double
        Dim LabelOffset As Double
        Dim NumberFormat As String
        Dim DecimalPlaces As Integer
        Dim MaximumValue As Double
        ' Labels are regenerated from the interval settings below, so any custom labels from an
        ' earlier call are dropped first.
        Chart1.ChartAreas(0).AxisY.CustomLabels.Clear()
        If Logarithmic Then
            Dim E10 As Integer
            ' Rounds log10 of the maximum to the nearest whole decade and shows four decades below
            ' it. YMax 350 gives 2.544 + 0.5, converted to 3, so the axis runs from 0.1 to 1000.
            ' The interval of 1 puts one grid line and one label at each decade.
            E10 = Math.Log10(_YMax) + 0.5
            MaximumValue = Math.Pow(10, E10)
            Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = 1.0
            Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = 1.0
            Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = 1.0
            Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = 1.0
            Chart1.ChartAreas(0).AxisY.Maximum = MaximumValue
            Chart1.ChartAreas(0).AxisY.Minimum = MaximumValue / 10000.0
            Chart1.ChartAreas(0).AxisY.Crossing = Double.MinValue
            ' Gives the lowest label, Maximum / 10000, exactly its decimals: E10 = 2 needs F2 for
            ' 0.01, and from E10 = 4 on no decimals are needed.
            NumberFormat = "F" & Math.Max(0, 4 - E10).ToString
            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = NumberFormat
            Chart1.ChartAreas(0).AxisY.LabelStyle.Interval = 1.0
            Chart1.ChartAreas(0).AxisY.IsLogarithmic = True
        Else
            Chart1.ChartAreas(0).AxisY.IsLogarithmic = False
            Chart1.ChartAreas(0).AxisY.Minimum = 0.0
            ' Aims at about one grid step per 100 pixels of window height. YMax 87, YMin 0 and
            ' Height 400 give 21.75, which Next125 turns into 20 with 0 decimals. NextHigher(87,
            ' 20) then gives an axis top of 100, labelled F0.
            Interval = Next125(100.0 * (_YMax - _YMin) / Height, DecimalPlaces)
            MaximumValue = NextHigher(_YMax, Interval)
            Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = Interval
            Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = Interval
            Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = Interval
            Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = Interval

            NumberFormat = "F" & DecimalPlaces.ToString

            ' Set axis range
            Chart1.ChartAreas(0).AxisY.Maximum = MaximumValue

            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = NumberFormat

            ' This statement aligns the ticks with the origin and
            '  avoids uneven intervals if we are interested in interval resolutions
            '  other than powers of 10.
            LabelOffset = -Chart1.ChartAreas(0).AxisY.Minimum - Interval * Math.Round(-Chart1.ChartAreas(0).AxisY.Minimum / Interval)
            Chart1.ChartAreas(0).AxisY.Interval = Interval
            Chart1.ChartAreas(0).AxisY.IntervalOffset = LabelOffset
            Chart1.ChartAreas(0).AxisY.LabelStyle.Interval = Interval
            Chart1.ChartAreas(0).AxisY.LabelStyle.IntervalOffset = LabelOffset
            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = NumberFormat
            Chart1.ChartAreas(0).AxisY.MinorGrid.IntervalOffset = LabelOffset
            Chart1.ChartAreas(0).AxisY.MinorGrid.Interval = Interval
            Chart1.ChartAreas(0).AxisY.MajorGrid.IntervalOffset = LabelOffset
            Chart1.ChartAreas(0).AxisY.MajorTickMark.IntervalOffset = LabelOffset
            Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = Interval
        End If
    End Sub

    Public Sub SetXAxis()
        Dim DecimalPlaces As Integer
        Dim Interval As Double
        Dim LabelOffset As Double
        Dim NumberFormat As String
        Dim MaximumValue As Double
        Dim MinimumValue As Double
        Dim IntervalCount As Byte
        ' Same sizing as the y axis, but in display units and per 100 pixels of window width. A
        ' range of 0 to 250e-6 with factor 1e6 and Width 800 gives 31.25, which becomes 25. The
        ' limits round outward to 0 and 250, ten intervals.
        Interval = Next125(100.0 * EngineeringFactor(_XEngineeringIndex) * (_XMax - _XMin) / Width, DecimalPlaces)
        MaximumValue = NextHigher(EngineeringFactor(_XEngineeringIndex) * _XMax, Interval)
        MinimumValue = NextLower(EngineeringFactor(_XEngineeringIndex) * _XMin, Interval)
        IntervalCount = (MaximumValue - MinimumValue) / Interval
        ' Major and minor grid use one step, so no separate minor lines appear. These writes
        ' replace the intervals set through XMajorInterval and XMinorInterval.
        Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = Interval
        NumberFormat = "F" & DecimalPlaces.ToString

        ' Set axis range
        Chart1.ChartAreas(0).AxisX.Maximum = MaximumValue
        Chart1.ChartAreas(0).AxisX.Minimum = MinimumValue

        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = NumberFormat

        Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = Interval
        Chart1.ChartAreas(0).AxisX.LabelStyle.Interval = Interval

        ' This statement aligns the ticks with the origin and
        ' avoids uneven intervals if we are interested in interval resolutions
        ' other than powers of 10.
        LabelOffset = 0.0
        Chart1.ChartAreas(0).AxisX.LabelStyle.IntervalOffset = LabelOffset
        Chart1.ChartAreas(0).AxisX.MinorGrid.IntervalOffset = LabelOffset
        Chart1.ChartAreas(0).AxisX.MinorGrid.Interval = Interval
        Chart1.ChartAreas(0).AxisX.MajorGrid.IntervalOffset = LabelOffset
        Chart1.ChartAreas(0).AxisX.MajorTickMark.IntervalOffset = LabelOffset
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = Interval
    End Sub

    Public Sub AddHistogramPlot(ByVal CurveToPlot As Histogram, ByVal LegendText As String)
        ' --- Synopsis
        '       Adds a histogram to the graph.
        ' --- Arguments
        '       CurveToPlot: The histogram to be plotted.
        '       LegendText: Name of the new series.
        ' --- Return Value
        '       None
        Dim HistogramSeries As New Series
        Dim iHistogramPoint As Integer
        ' Arrays sized from the histogram's bin count.
        Dim XValues((2 * CurveToPlot.BinCount)) As Double
        Dim YValues((2 * CurveToPlot.BinCount)) As Double
        Dim DataPoint As New DataPoint
        ' Exact comparison in base units: the histogram's bin width must equal the current major
        ' grid step, or nothing is stored or drawn.
        If CurveToPlot.Interval <> XMajorInterval Then
            Throw New Exception("Interval of histogram plot does not match interval of histogram graph.")
        Else
            ' ClearPlots and DeleteHistogramPlot take entries out again, and SaveData exports
            ' every entry.
            ReDim Preserve _HistogramData(UBound(_HistogramData) + 1)
            _HistogramData(UBound(_HistogramData)) = CurveToPlot
            ReDim Preserve _HistogramName(UBound(_HistogramName) + 1)
            _HistogramName(UBound(_HistogramName)) = LegendText
            XValues(0) = XValues(1)
            YValues(0) = 0.0
            XValues(XValues.Length - 1) = XValues(XValues.Length - 2)
            YValues(YValues.Length - 1) = 0.0
            With HistogramSeries
                .ChartArea = "ChartArea1"
                .ChartType = SeriesChartType.Column
                .Name = LegendText
                .IsXValueIndexed = False
                ' Colors advance with PlotCount and wrap after ten plots.
                .Color = PaperColor(Modulo(PlotCount, 10))
                .XAxisType = AxisType.Primary
                .YAxisType = AxisType.Primary
                For iHistogramPoint = 0 To CurveToPlot.BinCount - 1
                    If ShowPct Then
                        ' Each bin becomes one column at its centre in display units. For Lo 0,
                        ' Interval 25e-6, bin 2 and factor 1e6, x is 62.5. With ShowPct the height
                        ' is the bin's share of ValueCount in percent, and _YMax is raised to
                        ' exactly that. Raw counts raise it to count + 1, so the top column stays
                        ' below the axis top.
                        DataPoint = New DataPoint(EngineeringFactor(_XEngineeringIndex) * (CurveToPlot.Lo + (iHistogramPoint + 0.5) * CurveToPlot.Interval), 100 * CurveToPlot(iHistogramPoint) / CurveToPlot.ValueCount)
                        If (100 * CurveToPlot(iHistogramPoint) / CurveToPlot.ValueCount > _YMax) Then _YMax = 100 * CurveToPlot(iHistogramPoint) / CurveToPlot.ValueCount
                    Else
                        DataPoint = New DataPoint(EngineeringFactor(_XEngineeringIndex) * (CurveToPlot.Lo + (iHistogramPoint + 0.5) * CurveToPlot.Interval), CurveToPlot(iHistogramPoint))
                        If (CurveToPlot(iHistogramPoint) + 1 > _YMax) Then _YMax = CurveToPlot(iHistogramPoint) + 1
                    End If
                    ' A logarithmic axis cannot show zero, so an empty bin is an empty point.
                    DataPoint.IsEmpty = (CurveToPlot(iHistogramPoint) = 0)
                    .Points.Add(DataPoint)
                Next iHistogramPoint
            End With
            ' #VALX and #VAL are chart keywords for the point's x and y values, shown with three
            ' decimals.
            HistogramSeries.ToolTip = "#VALX{F3} " & EngineeringPrefix(_XEngineeringIndex) & XUnit & ",  #VAL{F3} %"
            Chart1.Series.Add(HistogramSeries)
            ' Done after the real series is added, so the collection never becomes empty in
            ' between.
            If Chart1.Series.Contains(_DummySeries) Then
                Chart1.Series.Remove(_DummySeries)
            End If
            ' The placeholder is gone by now, so the series count equals the number of histogram
            ' slots. A slot beyond the flag list gets a new True flag and stays enabled. An
            ' existing slot, for example after ClearPlots, applies its stored flag to the series
            ' now at that position.
            If (_IsVisible.Length < Chart1.Series.Count) Then
                ReDim Preserve _IsVisible(_IsVisible.Length)
                _IsVisible(_IsVisible.Length - 1) = True
            Else
                HistogramSeries.Enabled = _IsVisible(Chart1.Series.Count - 1)
            End If
            PlotCount += 1

            ' Grows the base-unit range one grid step at a time until the histogram fits. The
            ' fields are written directly, so the engineering prefix is not re-chosen here.
            While CurveToPlot.Lo < _XMin
                _XMin -= XMajorInterval
            End While

            While CurveToPlot.Hi > _XMax
                _XMax += XMajorInterval
            End While

            ' Switched off after every add, whatever ShowLegend holds.
            Chart1.Legends(0).Enabled = False

            ' The new limits and _YMax only reach the chart through these two rebuilds.
            SetXAxis()
            SetYAxis(_Log)

            Chart1.Update()

        End If
    End Sub

    Public Sub DeleteHistogramPlot(ByVal LegendText As String)
        Dim i As Integer
        i = 0
        Do
            ' The index stays put after a removal so that the series moved into slot i is checked
            ' too.
            If Chart1.Series(i).Name = LegendText Then
                Chart1.Series.RemoveAt(i)
            Else
                i += 1
            End If
        Loop Until i = Chart1.Series.Count
        ' The deleted curve leaves the saved data too.
        Dim Kept() As Integer = Enumerable.Range(0, _HistogramName.Length).Where(Function(n) _HistogramName(n) <> LegendText).ToArray()
        _HistogramData = Kept.Select(Function(n) _HistogramData(n)).ToArray()
        _HistogramName = Kept.Select(Function(n) _HistogramName(n)).ToArray()
    End Sub

    Public Sub ClearPlots()
        ' Visibility flags survive a clear and are reapplied, slot by slot, to the plots added
        ' afterwards.
        Chart1.Series.Clear()
        ' A transparent series on the secondary axes and a second legend is kept in the chart
        ' while no histogram is shown.
        _DummySeries = New Series
        _DummySeries.XAxisType = AxisType.Secondary
        _DummySeries.YAxisType = AxisType.Secondary
        _DummySeries.Legend = "Legend2"
        _DummySeries.Color = Color.Transparent
        Chart1.Series.Add(_DummySeries)
        ReDim _HistogramData(-1)
        ReDim _HistogramName(-1)
        ' Colors start again at PaperColor(0).
        PlotCount = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ShowVerticalCursor(ByVal XValue As Double)
        With Chart1.ChartAreas(0).CursorX
            .Interval = XMajorInterval
            ' Position is in display units, as the cursor menu passes it.
            .Position = XValue
            .LineColor = Color.Red
            .LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
            .LineWidth = 3
        End With
    End Sub

    Friend Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    Friend Const SRCCOPY As Integer = &HCC0020      'from WinGDI.h

    Private Sub SaveImage(ByVal ImageFileName As String, ByVal Extension As String, ByVal Restore As Boolean)
        Dim ChartGraphics As Graphics
        Dim ChartImage As Image
        Dim ChartBackColor As Color
        Dim hSrcDC As IntPtr
        Dim hDestDC As IntPtr
        Dim iSeries As Integer

        ' Screenshots use a white background with dark series colors
        Chart1.ChartAreas(0).BackColor = Color.White
        ChartBackColor = Chart1.BackColor
        Chart1.BackColor = Color.FromKnownColor(KnownColor.ControlLightLight)

        ' Matching uses Color.ToString, which names only known colors, as "Color [Name]". Colors
        ' built from ARGB values keep their color.
        For iSeries = 0 To Chart1.Series.Count - 1
            Select Case Chart1.Series(iSeries).Color.ToString
                Case "Color [White]"
                    Chart1.Series(iSeries).Color = Color.Black
                Case "Color [LightGray]"
                    Chart1.Series(iSeries).Color = Color.DarkGray
                Case "Color [LightGreen]"
                    Chart1.Series(iSeries).Color = Color.Green
                Case "Color [Yellow]"
                    Chart1.Series(iSeries).Color = Color.Gold
                Case "Color [LightBlue]"
                    Chart1.Series(iSeries).Color = Color.DarkBlue
                Case "Color [Orange]"
                    Chart1.Series(iSeries).Color = Color.DarkOrange
                Case "Color [Turquoise]"
                    Chart1.Series(iSeries).Color = Color.DarkTurquoise
                Case "Color [Pink]"
                    Chart1.Series(iSeries).Color = Color.DeepPink
                Case "Color [Gray]"
                    Chart1.Series(iSeries).Color = Color.DarkGray
                Case "Color [Beige]"
                    Chart1.Series(iSeries).Color = Color.Brown
            End Select
        Next
        Chart1.Update()
        ' Lets the repaint run before the chart is drawn into the bitmap.
        Delay(10)

        ChartGraphics = Me.CreateGraphics
        ChartImage = New Bitmap(Chart1.Width, Chart1.Height, ChartGraphics)
        Dim memorygraph As Graphics = Graphics.FromImage(ChartImage)
        ' Chart1 fills the client area from (0, 0) and draws itself into the bitmap.
        hSrcDC = ChartGraphics.GetHdc
        hDestDC = memorygraph.GetHdc
        ChartGraphics.ReleaseHdc(hSrcDC)
        memorygraph.ReleaseHdc(hDestDC)
        Chart1.DrawToBitmap(ChartImage, Chart1.Bounds)

        ' Matches the last three letters in any case (".jpeg" and ".tiff" end in PEG and IFF); any
        ' other extension writes no file.
        Select Case UCase(Extension)
            Case "PNG"
                ChartImage.Save(ImageFileName, ImageFormat.Png)
            Case "BMP"
                ChartImage.Save(ImageFileName, ImageFormat.Bmp)
            Case "JPG", "PEG"
                ChartImage.Save(ImageFileName, ImageFormat.Jpeg)
            Case "GIF"
                ChartImage.Save(ImageFileName, ImageFormat.Gif)
            Case "TIF", "IFF"
                ChartImage.Save(ImageFileName, ImageFormat.Tiff)
            Case "WMF"
                ChartImage.Save(ImageFileName, ImageFormat.Wmf)
        End Select
        ' Without Restore the chart stays in the print colors. With it, the plot area is set to
        ' black, not to its earlier color.
        If (Restore) Then
            Chart1.ChartAreas(0).BackColor = Color.Black
            Chart1.BackColor = ChartBackColor
            For iSeries = 0 To Chart1.Series.Count - 1
                Select Case Chart1.Series(iSeries).Color.ToString
                    Case "Color [Black]"
                        Chart1.Series(iSeries).Color = Color.White
                    Case "Color [DarkGray]"
                        Chart1.Series(iSeries).Color = Color.LightGray
                    Case "Color [Green]"
                        Chart1.Series(iSeries).Color = Color.LightGreen
                    Case "Color [Gold]"
                        Chart1.Series(iSeries).Color = Color.Yellow
                    Case "Color [DarkBlue]"
                        Chart1.Series(iSeries).Color = Color.LightBlue
                    Case "Color [DarkOrange]"
                        Chart1.Series(iSeries).Color = Color.Orange
                    Case "Color [DarkTurquoise]"
                        Chart1.Series(iSeries).Color = Color.Turquoise
                    Case "Color [DeepPink]"
                        Chart1.Series(iSeries).Color = Color.Pink
                    Case "Color [Brown]"
                        Chart1.Series(iSeries).Color = Color.Beige
                End Select
            Next
            Chart1.Update()
            Delay(10)
        End If

    End Sub

    Private Sub CopyImage()
        Dim ChartGraphics As Graphics
        Dim ChartImage As Bitmap
        ChartGraphics = Me.CreateGraphics
        ChartImage = New Bitmap(Chart1.Width, Chart1.Height, ChartGraphics)
        Dim memorygraph As Graphics = Graphics.FromImage(ChartImage)
        Dim hSrcDC As IntPtr
        Dim hDestDC As IntPtr         ' Destination pixel (bitmap)
        hSrcDC = ChartGraphics.GetHdc
        hDestDC = memorygraph.GetHdc
        ChartGraphics.ReleaseHdc(hSrcDC)
        memorygraph.ReleaseHdc(hDestDC)
        Chart1.DrawToBitmap(ChartImage, Chart1.Bounds)
        ' Copies the chart as it is now, in the display colors, unlike SaveImage.
        Clipboard.SetImage(ChartImage)
    End Sub

    Public ReadOnly Property Screenshot() As Image
        Get
            Dim ChartGraphics As Graphics
            Dim ChartImage As Bitmap
            ' Forces a repaint and lets it run before the chart is drawn into the bitmap.
            Chart1.Refresh()
            Application.DoEvents()
            ChartGraphics = Me.CreateGraphics
            ChartImage = New Bitmap(Width - 4, Height - 7, ChartGraphics)
            Dim memorygraph As Graphics = Graphics.FromImage(ChartImage)
            Dim hSrcDC As IntPtr
            Dim hDestDC As IntPtr         ' Destination pixel (bitmap)
            hSrcDC = ChartGraphics.GetHdc
            hDestDC = memorygraph.GetHdc
            ChartGraphics.ReleaseHdc(hSrcDC)
            memorygraph.ReleaseHdc(hDestDC)
            Chart1.DrawToBitmap(ChartImage, Chart1.Bounds)
            Return ChartImage
        End Get
    End Property


    ''' <summary>
    ''' Public entry to SaveImage; the extension is matched on its last three letters there.
    ''' </summary>
    Public Sub SaveScreenshot(ByVal FileName As String, ByVal Extension As String, ByVal Restore As Boolean)
        SaveImage(FileName, Extension, Restore)
    End Sub

    ''' <summary>
    ''' Writes every stored histogram as a table in base units: a header line, then for each plot
    ''' its name, a column header and one row per bin with lower edge, upper edge and count. Bin 1
    ''' of a histogram with Lo 0 and Interval 25e-6 gives the edges 2.5E-05 and 5E-05.
    ''' </summary>
    Private Sub SaveData()
        Dim Separator As Char
        Dim OutputFileName As String
        Dim i As Integer
        Dim ii As Integer
        Try
            With SaveFileDialog1
                .InitialDirectory = Form1.DataDirectory
                .Title = "Save data as"
                .Filter = "Comma-separated values (*.csv)|*.csv|Tab-separated text (*.txt)|*.txt"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    OutputFileName = .FileName
                    ' The separator is a comma only when the chosen name ends in "csv"; any other
                    ' ending gives tabs.
                    If (OutputFileName.Substring(OutputFileName.Length - 3) = "csv") Then
                        Separator = ","c
                    Else
                        Separator = ControlChars.Tab
                    End If
                    FileOpen(19, OutputFileName, OpenMode.Output)

                    PrintLine(19, "1GP122 Histogram Data")
                    For i = 0 To _HistogramData.Length - 1
                        PrintLine(19, _HistogramName(i))
                        PrintLine(19, "From" & Separator & "to" & Separator & "Occurence")
                        For ii = 0 To _HistogramData(i).BinCount - 1
                            PrintLine(19, (_HistogramData(i).Lo + ii * _HistogramData(i).Interval).ToString & Separator & (_HistogramData(i).Lo + (ii + 1) * _HistogramData(i).Interval).ToString() & Separator & _HistogramData(i)(ii).ToString)
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
            MessageBox.Show("Error while saving the histogram data.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Runs after the Try, on cancel or on error as well as after a write.
        FileClose(19)
    End Sub


    Private Sub SelectVisibleSeriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectVisibleSeriesToolStripMenuItem.Click
        Dim TestSelectionBox As New SelectVisibleSeries
        Dim ShowX, ShowY As Integer
        ' Centres the dialog horizontally over this window; the vertical value is the window top
        ' minus half the height difference. Both values are clamped at 0 so the dialog stays on
        ' screen.
        ShowX = Me.Location.X + 0.5 * (Me.Width - TestSelectionBox.Width)
        ShowY = Me.Location.Y - 0.5 * (Me.Height - TestSelectionBox.Height)
        If ShowX < 0 Then
            ShowX = 0
        End If
        If ShowY < 0 Then
            ShowY = 0
        End If
        TestSelectionBox.Location = New Point(ShowX, ShowY)
        Dim i As Integer
        ' Series go into the dialog in chart order and are read back by the same index, so the
        ' order must not change while it is open. Only Enabled changes; the _IsVisible flags are
        ' not updated.
        For i = 0 To Chart1.Series.Count - 1
            TestSelectionBox.AddSeries(Chart1.Series(i).Name, Chart1.Series(i).Enabled)
        Next
        If TestSelectionBox.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i = 0 To Chart1.Series.Count - 1
                Chart1.Series(i).Enabled = TestSelectionBox(i)
            Next
        End If
        TestSelectionBox = Nothing
    End Sub

    Private Sub SaveScreenshotAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveScreenshotAsToolStripMenuItem.Click
        Dim FileName As String
        Dim Extension As String
        With SaveFileDialog1
            .Title = "Save screenshot as"
            .Filter = "(*.PNG)|*.PNG|(*.WMF)|*.WMF|Bitmap (*.BMP)|*.BMP|Jpeg (*.JPG)|*.JPG|TIFF (*.TIF)|*.TIF|GIF (*.GIF)|*.GIF"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = .FileName
                ' The last three characters of the file name are passed on as the extension;
                ' SaveImage maps them to a format.
                Extension = FileName.Substring(FileName.Length - 3)
                SaveImage(FileName, Extension, True)
            End If
        End With
    End Sub


    Private Sub StatisticsChart_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Both axis steps are derived from the window's Width and Height, so a resize recomputes
        ' them.
        SetXAxis()
        SetYAxis(_Log)
    End Sub


    Private Sub ShowCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCursorToolStripMenuItem.Click
        ' Places the cursor at the middle of the x range in display units, e.g. 125 for 0 to
        ' 250e-6 with factor 1e6.
        ShowVerticalCursor(0.5 * EngineeringFactor(_XEngineeringIndex) * (_XMax + _XMin))
    End Sub


    Private Sub SaveHistogramDataAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveHistogramDataAsToolStripMenuItem.Click
        SaveData()
    End Sub


    Private Sub LogarithmicVerticalAxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicVerticalAxisToolStripMenuItem.Click
        ' Flips the mode and keeps _Log, the axis and the check mark in step, as the Log setter
        ' does.
        If LogarithmicVerticalAxisToolStripMenuItem.Checked Then
            _Log = False
            SetYAxis(False)
            LogarithmicVerticalAxisToolStripMenuItem.Checked = False
        Else
            _Log = True
            SetYAxis(True)
            LogarithmicVerticalAxisToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub CopyScreenshotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyScreenshotToolStripMenuItem.Click
        CopyImage()
        MessageBox.Show("Screenshot has been copied to the clipboard.", Me.Text, MessageBoxButtons.OK)
    End Sub

End Class
