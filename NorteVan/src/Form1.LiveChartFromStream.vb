Imports System.Runtime.InteropServices
Imports System.IO
Imports ChartDisplayWfc
Imports System.IO.Ports
Imports System.Collections.Concurrent
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compresses one batch of samples from a stream into chart points and either starts or rolls
    ''' the channel's chart. Channels are numbered from 1, so every per-channel array is indexed
    ''' with Channel - 1.
    ''' </summary>
    Private Sub UpdateLiveChart(Channel As Byte, DataStream As IO.MemoryStream, Statistics As Boolean)
        'Displays a live chart of a FLOAT32 timeseries of Current and Voltage
        'Assumes that whatever triggered this event is adding the datapoints to the FLOATfly object which is used to plot

        Dim LiveFlyReader As BinaryReader
        Dim UValue As Single = 0, IValue As Single = 0
        Dim count1 As Integer = 0
        Dim Counter As Integer
        Dim CurrentTrace, VoltageTrace As Curve
        ' The minimum and maximum start at opposite extremes so the first completed group sets
        ' both.
        Dim CurrentMax As Double = -10000000000.0, CurrentMin As Double = 10000000000.0, VoltageMax As Double = -10000000000.0, VoltageMin As Double = 10000000000.0
        Dim PointNumber As Integer
        Dim Pointer As Integer = 0
        Dim CurrentStack As Double = -10000000000.0, VoltageStack As Double = -10000000000.0
        ' The sample period is in seconds, and "/" is floating-point division here. For example, a
        ' SampleRate of 1000 gives 0.001.
        Dim ChargeIncrement As Double = 1 / SampleRate

        Try
            If RSRollingChart(Channel - 1) Is Nothing Then Exit Sub

            ' Disposing a BinaryReader would also close DataStream, so the reader is left
            ' undisposed here.
            LiveFlyReader = New BinaryReader(DataStream)
            ' The whole stream is read from the start on every call, regardless of where the
            ' writer left Position.
            DataStream.Position = 0 'reset to the start of the stream

            ' Each record is 8 bytes: a 4-byte voltage Single followed by a 4-byte current Single.
            ' VB's "/" yields a Double, and assigning it to an Integer rounds to nearest with ties
            ' to even. For example, 8004 bytes gives 1000.5, which becomes 1000.
            Counter = DataStream.Length / 8 'find the number of datapoints in the stream - each datapoint takes 8 bytes (four for voltage, four for current).
            ' CInt also rounds half to even. With a factor of 10, 1005 samples give 100 points and
            ' 1015 samples give 102, so PointNumber can exceed the number of complete groups by
            ' one.
            PointNumber = CInt(Counter / LiveChartCompressionFactor)

            ' A new chart restarts the per-channel sample count, so its time axis starts at zero.
            If RSRollingChart(Channel - 1).IsNew Then _PointCount(Channel - 1) = 0

            'values are split up into two chart traces
            ReDim CurrentTrace.XArray(PointNumber - 1), CurrentTrace.YArray(PointNumber - 1)
            ReDim VoltageTrace.XArray(PointNumber - 1), VoltageTrace.YArray(PointNumber - 1)

            Select Case _DataCompression
                Case CompressionMode.NegPeak
                    'Find the negative-going peak values of the waveforms
                    CurrentStack = 10000000000.0 : VoltageStack = 10000000000.0
                    Do
                        count1 += 1
                        ' "Or" evaluates both sides. The two lists are always added to and removed
                        ' from in pairs, so their counts stay equal.
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or DataStream.Position > 0 Then 'no values are stored from last time
                            ' These guards stop a read past the end when the stream ends in a
                            ' partial record.
                            If DataStream.Position + 4 <= DataStream.Length Then UValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream, then determine the peak values from these
                            If DataStream.Position + 4 <= DataStream.Length Then
                                IValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream, then determine the peak values from these
                                ' This checks whether the bytes still unread can finish the
                                ' current group. For example, with a factor of 10 and count1 at 3,
                                ' 56 bytes must remain. If they don't, the pair is queued for the
                                ' next call and is not folded into this call's peak.
                                If DataStream.Position + (8 * (LiveChartCompressionFactor - count1)) <= DataStream.Length Then 'there are enough values in the stream for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then If IValue < CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then If UValue < VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a peak value has been carried over from last time, compare it here.
                            ' Carried pairs are consumed first, oldest first, and begin the first
                            ' group of this call because count1 starts at zero.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then If IValue < CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then If UValue < VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        ' Statistics receive every pair, including values rejected from the chart
                        ' by the 10 A and 30 V limits.
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the chart data:
                        _PointCount(Channel - 1) += 1
                        ' A group closes after exactly LiveChartCompressionFactor pairs, whether
                        ' they came from the stream or from carry-over.
                        If count1 = LiveChartCompressionFactor Then    'the peak value for this compression event has been found
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            ' A slot left over after the last complete group stays at zero X and
                            ' is removed by the trim loops below.
                            If Pointer < PointNumber Then
                                ' X is elapsed time in seconds. For example, a _PointCount of 2500
                                ' at 1000 samples per second plots at 2.5 s.
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = 10000000000.0 : VoltageStack = 10000000000.0
                        End If
                    Loop Until DataStream.Position >= DataStream.Length - 7
                Case CompressionMode.Average 'compress data by averaging values together
                    ' Averaging starts from zero sums rather than from the peak-mode sentinels.
                    CurrentStack = 0 : VoltageStack = 0
                    Do
                        count1 += 1
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or DataStream.Position > 0 Then 'no values are stored from last time
                            If DataStream.Position + 4 <= DataStream.Length Then UValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream
                            If DataStream.Position + 4 <= DataStream.Length Then
                                IValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream
                                If DataStream.Position + (8 * (LiveChartCompressionFactor - count1)) <= DataStream.Length Then 'there are enough values in the stream for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then CurrentStack += IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then VoltageStack += UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a value has been carried over from last time, add it here.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then CurrentStack += IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then VoltageStack += UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the dataset and charts:
                        _PointCount(Channel - 1) += 1
                        If count1 = LiveChartCompressionFactor Then    'the average value for this compression event can be found
                            ' The sum is divided by the full factor even when samples over the
                            ' limits were skipped. For example, with a factor of 4 and currents of
                            ' 1, 1, 1 and 12 A, the average is 3 / 4 = 0.75 A.
                            CurrentStack = CurrentStack / LiveChartCompressionFactor
                            VoltageStack = VoltageStack / LiveChartCompressionFactor
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            If Pointer < PointNumber Then
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = 0 : VoltageStack = 0
                        End If
                    Loop Until DataStream.Position >= DataStream.Length - 7
                Case Else
                    'Find the positive-going peak values of the waveforms
                    CurrentStack = -10000000000.0 : VoltageStack = -10000000000.0
                    Do
                        count1 += 1
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or DataStream.Position > 0 Then 'no values are stored from last time
                            If DataStream.Position + 4 <= DataStream.Length Then UValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream, then determine the peak values from these
                            If DataStream.Position + 4 <= DataStream.Length Then
                                IValue = LiveFlyReader.ReadSingle() 'get the latest values from the CASU stream, then determine the peak values from these
                                If DataStream.Position + (8 * (LiveChartCompressionFactor - count1)) <= DataStream.Length Then 'there are enough values in the stream for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then If IValue > CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then If UValue > VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a peak value has been carried over from last time, compare it here.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then If IValue > CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then If UValue > VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the dataset and charts:
                        _PointCount(Channel - 1) += 1
                        If count1 = LiveChartCompressionFactor Then    'the peak value for this compression event has been found
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            If Pointer < PointNumber Then
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = -10000000000.0 : VoltageStack = -10000000000.0
                        End If
                    Loop Until DataStream.Position >= DataStream.Length - 7
            End Select

            'Perhaps the last point(s) have been excluded - if Length mod Compression factor <> 0 - in this case the arrays will have a zero value - they need shortening
            Do While CurrentTrace.XArray.Length > 0 AndAlso CurrentTrace.XArray(CurrentTrace.XArray.Length - 1) = 0
                ReDim Preserve CurrentTrace.XArray(CurrentTrace.XArray.Length - 2)
                ReDim Preserve CurrentTrace.YArray(CurrentTrace.YArray.Length - 2)
            Loop
            Do While VoltageTrace.XArray.Length > 0 AndAlso VoltageTrace.XArray(VoltageTrace.XArray.Length - 1) = 0
                ReDim Preserve VoltageTrace.XArray(VoltageTrace.XArray.Length - 2)
                ReDim Preserve VoltageTrace.YArray(VoltageTrace.YArray.Length - 2)
            Loop

            If RSRollingChart(Channel - 1) IsNot Nothing Then

                With RSRollingChart(Channel - 1)

                    ' A new chart takes its axis ranges only from this batch. Existing charts only
                    ' widen their ranges.
                    If .IsNew Then 'The chart may have been created in anticipation of a subsequent logging session
                        'Create the new chart:
                        .MaxLength = LiveChartLength
                        'Depending on the options selected to display, select the correct range limits:
                        If CurrentDataCheckBox.Checked Then
                            .YAxisMin = CurrentMin
                            .YAxisMax = CurrentMax
                            ' The trace name and channel passed here identify the trace within the
                            ' chart.
                            .AddTrace(CurrentTrace, "Current Ch" + Channel.ToString, RSMeasurementChart.TraceType.Current, Channel)
                        End If
                        If VoltageDataCheckBox.Checked Then
                            .Y2AxisMin = VoltageMin
                            .Y2AxisMax = VoltageMax
                            .AddTrace(VoltageTrace, "Voltage Ch" + Channel.ToString, RSMeasurementChart.TraceType.Voltage, Channel)
                        End If
                        .XAxisMin = 0
                        .XAxisMax = LiveChartLength
                        .SetXAxis()
                        .XAxisTitle = "Time / s"
                        .DefaultXRange = LiveChartLength
                        ' IDString must contain at least three comma-separated fields, or the
                        ' indexing throws and the Catch stops logging. The title uses field 2
                        ' after its first "/". With no "/", IndexOf returns -1, so the whole field
                        ' is used.
                        Dim IDStrings() As String = NGx.IDString.Split(",")
                        ' FLogStartTime.ToString uses the current culture's date format.
                        .WindowTitle = IDStrings(1) + " " + IDStrings(2).Substring(IDStrings(2).IndexOf("/") + 1) + "  Ch" + Channel.ToString + "  " + FLogStartTime.ToString
                        .FileCount = 1
                        .CompressionFactor = LiveChartCompressionFactor
                        ' ValueCount counts raw samples, not compressed points.
                        .ValueCount = Counter
                        .Period = ChargeIncrement

                        ' The statistics box gets the same title as the chart window.
                        If LiveStatisticsCheckBox.Checked Then LiveValueBox(Channel - 1).Title = IDStrings(1) + " " + IDStrings(2).Substring(IDStrings(2).IndexOf("/") + 1) + "  Ch" + Channel.ToString + "  " + FLogStartTime.ToString

                    Else
                        'Add to the pre-existing chart
                        If CurrentDataCheckBox.Checked Then
                            ' This branch assumes at least one of the two checkboxes is checked.
                            ' When current is unchecked, the voltage trace is rolled regardless of
                            ' its own checkbox.
                            If VoltageDataCheckBox.Checked Then 'both are enabled
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                                .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                            Else 'Just the current is enabled
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                            End If
                            ' Axis limits on an existing chart only grow and are never reduced
                            ' here.
                            If CurrentMin < .YAxisMin Then .YAxisMin = CurrentMin
                            If CurrentMax > .YAxisMax Then .YAxisMax = CurrentMax
                        Else 'Just the voltage is enabled
                            .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                        End If
                        If VoltageDataCheckBox.Checked Then
                            If VoltageMin < .Y2AxisMin Then .Y2AxisMin = VoltageMin
                            If VoltageMax > .Y2AxisMax Then .Y2AxisMax = VoltageMax
                        End If
                        ' When DirectReceive is set, FileCount keeps its earlier value.
                        If Not DirectReceive Then .FileCount = FLogCounter(Channel - 1)
                        ' This accumulates the raw sample total across calls.
                        .ValueCount += Counter
                        .SetXAxis()
                        .SetYAxes()
                    End If
                End With
            End If

            ' The boxes are refreshed once per batch, after every pair has been fed to the
            ' statistics.
            If Statistics Then
                LiveValueBox(Channel - 1).MaximumPower = LiveStatistics(Channel - 1).PMax
                LiveValueBox(Channel - 1).MinimumPower = LiveStatistics(Channel - 1).PMin
                LiveValueBox(Channel - 1).AveragePower = LiveStatistics(Channel - 1).PAvg
                LiveValueBox(Channel - 1).MaximumVoltage = LiveStatistics(Channel - 1).UMax
                LiveValueBox(Channel - 1).MinimumVoltage = LiveStatistics(Channel - 1).UMin
                LiveValueBox(Channel - 1).AverageVoltage = LiveStatistics(Channel - 1).UAvg
                LiveValueBox(Channel - 1).RMSVoltage = LiveStatistics(Channel - 1).Urms
                LiveValueBox(Channel - 1).AcRMSVoltage = LiveStatistics(Channel - 1).UAcRms
                LiveValueBox(Channel - 1).MaximumCurrent = LiveStatistics(Channel - 1).IMax
                LiveValueBox(Channel - 1).MinimumCurrent = LiveStatistics(Channel - 1).IMin
                LiveValueBox(Channel - 1).AverageCurrent = LiveStatistics(Channel - 1).IAvg
                LiveValueBox(Channel - 1).RMSCurrent = LiveStatistics(Channel - 1).Irms
                LiveValueBox(Channel - 1).AcRMSCurrent = LiveStatistics(Channel - 1).IAcRms
                LiveValueBox(Channel - 1).Energy = LiveStatistics(Channel - 1).Energy
                LiveValueBox(Channel - 1).Charge = LiveStatistics(Channel - 1).Charge
            End If

        Catch ex As Exception
            ' Any failure in this batch, including indexing errors, ends the logging session
            ' before the error text is logged.
            StopLogging()
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This overload does the same compression as the stream version, but takes pairs from a queue
    ''' that may still be filled concurrently.
    ''' </summary>
    Private Sub UpdateLiveChart(Channel As Byte, DataBuffer As ConcurrentQueue(Of SamplePair), Statistics As Boolean)
        'Displays a live chart of a FLOAT32 timeseries of Current and Voltage
        'Assumes that whatever triggered this event is adding the datapoints to the FLOATfly object which is used to plot

        Dim UValue As Single = 0, IValue As Single = 0
        Dim count1 As Integer = 0
        Dim SampleCounter As Integer = 0
        Dim Counter, CarriedIn As Integer
        Dim CurrentTrace, VoltageTrace As Curve
        Dim CurrentMax As Double = -10000000000.0, CurrentMin As Double = 10000000000.0, VoltageMax As Double = -10000000000.0, VoltageMin As Double = 10000000000.0
        Dim PointNumber As Integer
        Dim Pointer As Integer = 0
        Dim CurrentStack As Double = -10000000000.0, VoltageStack As Double = -10000000000.0
        ' This is the sample period in seconds, with floating-point division, as in the stream
        ' overload.
        Dim ChargeIncrement As Double = 1 / SampleRate
        Dim ConcurrentSample As SamplePair

        Try
            If RSRollingChart(Channel - 1) Is Nothing Then Exit Sub

            ' ConcurrentQueue.Count is a snapshot. Items enqueued during the loop are left for the
            ' next call.
            Counter = DataBuffer.Count 'find the number of datapoints in the queue
            ' Only the pairs carried in from the last call are drained; pairs carried from this one wait.
            CarriedIn = CurrentCarryOver(Channel - 1).Count
            ' Rounding here is half to even, as in the stream overload.
            PointNumber = CInt(Counter / LiveChartCompressionFactor)

            ' A new chart restarts the time axis at zero.
            If RSRollingChart(Channel - 1).IsNew Then _PointCount(Channel - 1) = 0

            'values are split up into two chart traces
            ReDim CurrentTrace.XArray(PointNumber - 1), CurrentTrace.YArray(PointNumber - 1)
            ReDim VoltageTrace.XArray(PointNumber - 1), VoltageTrace.YArray(PointNumber - 1)

            Select Case _DataCompression
                Case CompressionMode.NegPeak
                    'Find the negative-going peak values of the waveforms
                    CurrentStack = 10000000000.0 : VoltageStack = 10000000000.0
                    Do
                        count1 += 1 'Number of points processed so far in the current chart point
                        SampleCounter += 1 'Number of points processed so far in the entire dataset
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or SampleCounter > CarriedIn Then 'no values are stored from last time
                            If SampleCounter <= Counter Then 'Datapoints Are available
                                ' If another consumer empties the queue first, the method returns
                                ' without drawing this batch. Statistics already updated for the
                                ' dequeued pairs keep those updates.
                                If Not DataBuffer.TryDequeue(ConcurrentSample) Then Exit Sub
                                UValue = ConcurrentSample.Voltage
                                IValue = ConcurrentSample.Current
                                ' This checks whether the samples still left in this batch can
                                ' finish the current group. With Counter 15 and a factor of 10,
                                ' the last five samples are carried over to the next call.
                                If SampleCounter + LiveChartCompressionFactor - count1 <= Counter Then 'there are enough values in the queue for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then If IValue < CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then If UValue < VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a peak value has been carried over from last time, compare it here.
                            ' Carried pairs come first, oldest first, and start this call's first
                            ' group.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then If IValue < CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then If UValue < VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        ' Rejected values still reach the statistics.
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the chart data:
                        _PointCount(Channel - 1) += 1
                        If count1 = LiveChartCompressionFactor Then    'the peak value for this compression event has been found
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            ' Any slot left unwritten is trimmed below.
                            If Pointer < PointNumber Then
                                ' Elapsed seconds equal _PointCount times the sample period.
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = 10000000000.0 : VoltageStack = 10000000000.0
                        End If
                    Loop Until SampleCounter >= Counter
                Case CompressionMode.Average 'compress data by averaging values together
                    CurrentStack = 0 : VoltageStack = 0
                    Do
                        count1 += 1
                        SampleCounter += 1
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or SampleCounter > CarriedIn Then 'no values are stored from last time
                            If SampleCounter <= Counter Then 'Datapoints Are available
                                If Not DataBuffer.TryDequeue(ConcurrentSample) Then Exit Sub
                                UValue = ConcurrentSample.Voltage
                                IValue = ConcurrentSample.Current
                                If SampleCounter + LiveChartCompressionFactor - count1 <= Counter Then 'there are enough values in the queue for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then CurrentStack += IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then VoltageStack += UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a value has been carried over from last time, add it here.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then CurrentStack += IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then VoltageStack += UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the dataset and charts:
                        _PointCount(Channel - 1) += 1
                        If count1 = LiveChartCompressionFactor Then    'the average value for this compression event can be found
                            ' The divisor is always the full factor, including skipped samples.
                            CurrentStack = CurrentStack / LiveChartCompressionFactor
                            VoltageStack = VoltageStack / LiveChartCompressionFactor
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            If Pointer < PointNumber Then
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = 0 : VoltageStack = 0
                        End If
                    Loop Until SampleCounter >= Counter
                ' Every other compression mode uses positive peaks.
                Case Else
                    'Find the positive-going peak values of the waveforms
                    CurrentStack = -10000000000.0 : VoltageStack = -10000000000.0
                    Do
                        count1 += 1 'Number of points processed so far in the current chart point
                        SampleCounter += 1 'Number of points processed so far in the entire dataset
                        If VoltageCarryOver(Channel - 1).Count = 0 Or CurrentCarryOver(Channel - 1).Count = 0 Or SampleCounter > CarriedIn Then 'no values are stored from last time
                            If SampleCounter <= Counter Then 'Datapoints Are available
                                If Not DataBuffer.TryDequeue(ConcurrentSample) Then Exit Sub
                                UValue = ConcurrentSample.Voltage
                                IValue = ConcurrentSample.Current
                                If SampleCounter + LiveChartCompressionFactor - count1 <= Counter Then 'there are enough values in the queue for a complete compression event without carrying some over to the next call
                                    If IValue < 10.0 Then If IValue > CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                                    If UValue < 30.0 Then If UValue > VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                                Else ' compression event is split by the end of the most recent data collection
                                    VoltageCarryOver(Channel - 1).Add(UValue)
                                    CurrentCarryOver(Channel - 1).Add(IValue)
                                    Continue Do
                                End If
                            End If
                        Else 'a peak value has been carried over from last time, compare it here.
                            UValue = VoltageCarryOver(Channel - 1).Item(0)
                            VoltageCarryOver(Channel - 1).RemoveAt(0)
                            IValue = CurrentCarryOver(Channel - 1).Item(0)
                            CurrentCarryOver(Channel - 1).RemoveAt(0)
                            If IValue < 10.0 Then If IValue > CurrentStack Then CurrentStack = IValue 'current values over 10 A are considered erroneous and are discarded.
                            If UValue < 30.0 Then If UValue > VoltageStack Then VoltageStack = UValue 'voltage values over 30 Volts are considered erroneous and are discarded.
                        End If
                        If Statistics Then LiveStatistics(Channel - 1).Update(UValue, IValue)

                        'Update the dataset and charts:
                        _PointCount(Channel - 1) += 1
                        If count1 = LiveChartCompressionFactor Then    'the peak value for this compression event has been found
                            If CurrentStack > CurrentMax Then CurrentMax = CurrentStack
                            If CurrentStack < CurrentMin Then CurrentMin = CurrentStack
                            If VoltageStack > VoltageMax Then VoltageMax = VoltageStack
                            If VoltageStack < VoltageMin Then VoltageMin = VoltageStack
                            If Pointer < PointNumber Then
                                CurrentTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                CurrentTrace.YArray(Pointer) = CurrentStack
                                VoltageTrace.XArray(Pointer) = ChargeIncrement * _PointCount(Channel - 1)
                                VoltageTrace.YArray(Pointer) = VoltageStack
                            End If
                            Pointer += 1
                            count1 = 0 : CurrentStack = -10000000000.0 : VoltageStack = -10000000000.0
                        End If
                    Loop Until SampleCounter >= Counter
            End Select

            'Perhaps the last point(s) have been excluded - if Length mod Compression factor <> 0 - in this case the arrays will have a zero value - they need shortening
            Do While CurrentTrace.XArray.Length > 0 AndAlso CurrentTrace.XArray(CurrentTrace.XArray.Length - 1) = 0
                ReDim Preserve CurrentTrace.XArray(CurrentTrace.XArray.Length - 2)
                ReDim Preserve CurrentTrace.YArray(CurrentTrace.YArray.Length - 2)
            Loop
            Do While VoltageTrace.XArray.Length > 0 AndAlso VoltageTrace.XArray(VoltageTrace.XArray.Length - 1) = 0
                ReDim Preserve VoltageTrace.XArray(VoltageTrace.XArray.Length - 2)
                ReDim Preserve VoltageTrace.YArray(VoltageTrace.YArray.Length - 2)
            Loop

            If RSRollingChart(Channel - 1) IsNot Nothing Then

                With RSRollingChart(Channel - 1)

                    ' Only a new chart takes its ranges from this batch alone.
                    If .IsNew Then 'The chart may have been created in anticipation of a subsequent logging session
                        'Create the new chart:
                        .MaxLength = LiveChartLength
                        'Depending on the options selected to display, select the correct range limits:
                        If CurrentDataCheckBox.Checked Then
                            .YAxisMin = CurrentMin
                            .YAxisMax = CurrentMax
                            .AddTrace(CurrentTrace, "Current Ch" + Channel.ToString, RSMeasurementChart.TraceType.Current, Channel)
                        End If

                        If VoltageDataCheckBox.Checked Then
                            .Y2AxisMin = VoltageMin
                            .Y2AxisMax = VoltageMax
                            .AddTrace(VoltageTrace, "Voltage Ch" + Channel.ToString, RSMeasurementChart.TraceType.Voltage, Channel)
                        End If
                        .XAxisMin = 0
                        .XAxisMax = LiveChartLength
                        .SetXAxis()
                        .XAxisTitle = "Time / s"
                        .DefaultXRange = LiveChartLength
                        ' At least three comma-separated fields are required, or the Catch stops
                        ' logging.
                        Dim IDStrings() As String = NGx.IDString.Split(",")
                        .WindowTitle = IDStrings(1) + " " + IDStrings(2).Substring(IDStrings(2).IndexOf("/") + 1) + "  Ch" + Channel.ToString + "  " + FLogStartTime.ToString
                        .FileCount = 1
                        .CompressionFactor = LiveChartCompressionFactor
                        ' The count is of queued samples, not plotted points.
                        .ValueCount = Counter
                        .Period = ChargeIncrement

                        If LiveStatisticsCheckBox.Checked Then LiveValueBox(Channel - 1).Title = IDStrings(1) + " " + IDStrings(2).Substring(IDStrings(2).IndexOf("/") + 1) + "  Ch" + Channel.ToString + "  " + FLogStartTime.ToString
                    Else
                        'Add to the pre-existing chart
                        If CurrentDataCheckBox.Checked Then
                            ' With current unchecked, voltage is rolled unconditionally.
                            If VoltageDataCheckBox.Checked Then 'both are enabled
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                                .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                            Else 'Just the current is enabled
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                            End If
                            ' Existing axis limits only ever widen.
                            If CurrentMin < .YAxisMin Then .YAxisMin = CurrentMin
                            If CurrentMax > .YAxisMax Then .YAxisMax = CurrentMax
                        Else 'Just the voltage is enabled
                            .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                        End If
                        If VoltageDataCheckBox.Checked Then
                            If VoltageMin < .Y2AxisMin Then .Y2AxisMin = VoltageMin
                            If VoltageMax > .Y2AxisMax Then .Y2AxisMax = VoltageMax
                        End If
                        If Not DirectReceive Then .FileCount = FLogCounter(Channel - 1) 'Skips the roll over flash when logging multiple files.
                        ' Raw samples accumulate across calls.
                        .ValueCount += Counter
                        .SetXAxis()
                        .SetYAxes()
                    End If
                End With
            End If

            If Statistics Then
                LiveValueBox(Channel - 1).MaximumPower = LiveStatistics(Channel - 1).PMax
                LiveValueBox(Channel - 1).MinimumPower = LiveStatistics(Channel - 1).PMin
                LiveValueBox(Channel - 1).AveragePower = LiveStatistics(Channel - 1).PAvg
                LiveValueBox(Channel - 1).MaximumVoltage = LiveStatistics(Channel - 1).UMax
                LiveValueBox(Channel - 1).MinimumVoltage = LiveStatistics(Channel - 1).UMin
                LiveValueBox(Channel - 1).AverageVoltage = LiveStatistics(Channel - 1).UAvg
                LiveValueBox(Channel - 1).RMSVoltage = LiveStatistics(Channel - 1).Urms
                LiveValueBox(Channel - 1).AcRMSVoltage = LiveStatistics(Channel - 1).UAcRms
                LiveValueBox(Channel - 1).MaximumCurrent = LiveStatistics(Channel - 1).IMax
                LiveValueBox(Channel - 1).MinimumCurrent = LiveStatistics(Channel - 1).IMin
                LiveValueBox(Channel - 1).AverageCurrent = LiveStatistics(Channel - 1).IAvg
                LiveValueBox(Channel - 1).RMSCurrent = LiveStatistics(Channel - 1).Irms
                LiveValueBox(Channel - 1).AcRMSCurrent = LiveStatistics(Channel - 1).IAcRms
                LiveValueBox(Channel - 1).Energy = LiveStatistics(Channel - 1).Energy
                LiveValueBox(Channel - 1).Charge = LiveStatistics(Channel - 1).Charge
            End If

        Catch ex As Exception
            ' Any exception ends the logging session before the error text is logged.
            StopLogging()
            ProgramLogging(ex.ToString)
        End Try
    End Sub

End Class
