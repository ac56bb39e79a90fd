' Feeds one channel's live chart from a binary log file in which each sample is a voltage Single
' followed by a current Single. Each run of LiveChartCompressionFactor samples becomes one plotted
' point, using the group minimum, the average or the maximum as _DataCompression selects. Samples
' at the end of a file that cannot fill a whole group go into per-channel carry-over lists, and
' the next call uses them first, so groups span file boundaries. _PointCount keeps growing across
' calls until the chart reports IsNew, and it sets each point's time. The first call for a chart
' sets up traces, axes and title; later calls roll new points onto the traces and only widen the
' axis ranges.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization
Imports ChartDisplayWFC
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "fields"



    ''' <summary>
    ''' Channel is 1-based, and every per-channel array is indexed with Channel - 1. Statistics
    ''' decides whether each sample goes to LiveStatistics and whether the results are copied to
    ''' LiveValueBox. An exception stops logging and is written to the program log. The stream and
    ''' all VB file numbers are closed after the main Try either way.
    ''' </summary>
    Private Sub UpdateLiveChart(ByVal Channel As Byte, ByVal PathName As String, ByVal Statistics As Boolean)
        Dim BinReader As BinaryReader
        Dim stream As FileStream
        Dim CVal As Single = 0
        Dim VVal As Single = 0
        Dim LineCnt As Integer = 0
        Dim points As Integer
        Dim CurveCurrent, CurveVoltage As Curve
        ' Running extremes of the plotted current points. They start far outside any sample value,
        ' so the first completed group replaces them. If no group completes in this call, they
        ' keep these starting values.
        Dim ChannelMax As Double = -10000000000
        Dim ChannelMin As Double = 10000000000

        Dim ChannelMaxVoltage As Double = -10000000000
        Dim ChannelMinVoltage As Double = 10000000000

        ' Group accumulators. CompCurrent and CompVoltage hold the running peak in the peak modes,
        ' and the CompAverage pair hold the sums in Average mode. CompValues counts the groups
        ' completed in this call and indexes the curve arrays.
        Dim CompVoltage As Double
        Dim CompCurrent As Double
        Dim CompValues As Integer = 0
        Dim CompAverageCurrent As Double = -10000000000
        Dim CompAverageVoltage As Double = -10000000000
        ' Seconds per sample, used to turn the cumulative sample count into an X value. The .inf
        ' file read below can replace it. With SampleRate 1000 it is 0.001 s.
        Dim CompInterval As Double = 1.0 / CDbl(SampleRate)
        Dim CompValueCount As Integer

        Try
            If RSRollingChart(Channel - 1) IsNot Nothing Then
                Dim Filename As String
                Dim FileInfo As String
                ' Derives the .inf path by cutting the extension, then everything after the last
                ' underscore, then three more characters. For "logA01_0007.bin" this gives
                ' "logA01_" and then "logA", so "logA.inf" is checked. A path without '.' or '_'
                ' makes Remove throw, and the Catch at the end handles that.
                Filename = PathName.Remove(PathName.LastIndexOf("."c))
                Filename = Filename.Remove(Filename.LastIndexOf("_"c) + 1)

                If File.Exists(Filename.Remove(Filename.Length - 3) & ".inf") Then
                    ' Uses VB file number 33. The argument-less FileClose at the end of the method
                    ' closes all such numbers, so this one is released even when an exception
                    ' skips FileClose(33).
                    FileOpen(33, Filename.Remove(Filename.Length - 3) & ".inf", OpenMode.Input)

                    FileInfo = LineInput(33)
                    ' The second line is read as a sample rate only when the first line starts
                    ' with "RS_FLOG". Val takes the leading number, so a second line of "500"
                    ' gives 1 / 500 = 0.002 s per sample.
                    If FileInfo.StartsWith("RS_FLOG") Then
                        FileInfo = LineInput(33)
                        CompInterval = 1.0 / CDbl(Val(FileInfo))
                    End If
                    FileClose(33)
                End If

                ' FileShare.ReadWrite lets this read open the file while another handle still has
                ' it open for writing.
                stream = New FileStream(PathName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                BinReader = New BinaryReader(stream)
                stream.Position = 0
                ' Each sample takes 8 bytes: voltage first, then current. For example, an
                ' 80000-byte file holds 10000 samples.
                points = CInt(stream.Length / 8)
                ' Number of curve slots; with 10000 samples and a factor of 10 there are 1000. The
                ' count ignores carried-over samples and CInt may round it up, so some slots can
                ' stay unwritten.
                CompValueCount = CInt(CDbl(points) / CDbl(LiveChartCompressionFactor))

                ' A new chart restarts the channel's time axis at zero. Otherwise X values
                ' continue from the previous call.
                If RSRollingChart(Channel - 1).IsNew Then
                    _PointCount(Channel - 1) = 0
                End If
                ' A slot count of 0 gives empty arrays, and no point is then written.
                ReDim CurveCurrent.XArray(CompValueCount - 1)
                ReDim CurveCurrent.YArray(CompValueCount - 1)
                ReDim CurveVoltage.XArray(CompValueCount - 1)
                ReDim CurveVoltage.YArray(CompValueCount - 1)

                Select Case _DataCompression
                    Case CompressionMode.NegPeak
                        ' The sentinels lie above any accepted value, so the first accepted sample
                        ' becomes the group minimum. If a group has no accepted sample, the
                        ' sentinel itself is plotted.
                        CompCurrent = 1.0E+10
                        CompVoltage = 1.0E+10

                        ' The loop always runs at least once. It ends when fewer than 8 bytes,
                        ' that is no further whole sample, remain after Position.
                        Do
                            ' LineCnt is the position inside the current group, from 1 up to
                            ' LiveChartCompressionFactor.
                            LineCnt += 1
                            ' Reads from the file unless both carry-over lists hold values and
                            ' nothing has been read yet. While Position is still 0, the Else
                            ' branch uses the carried samples first, so a group begun at the end
                            ' of the previous file is completed with this file's first samples.
                            If (VoltageCarryOver(Channel - 1).Count = 0) Or (CurrentCarryOver(Channel - 1).Count = 0) Or (stream.Position > 0) Then
                                If stream.Position + 4 <= stream.Length Then
                                    VVal = BinReader.ReadSingle
                                End If
                                If stream.Position + 4 <= stream.Length Then
                                    CVal = BinReader.ReadSingle
                                    ' Checks that the rest of the current group still fits in the
                                    ' file. Example with a factor of 10 and a 200-byte file (25
                                    ' samples, none carried): at sample 21, LineCnt is 1 and
                                    ' Position is 168. Since 168 + 72 = 240 > 200, samples 21 to
                                    ' 25 go to the carry-over lists.
                                    If stream.Position + 8 * (LiveChartCompressionFactor - LineCnt) <= stream.Length Then
                                        ' Current values of 10 or more and voltage values of 30 or
                                        ' more never enter the group minimum. They still reach the
                                        ' statistics below.
                                        If CVal < 10 AndAlso CVal < CompCurrent Then
                                            CompCurrent = CVal
                                        End If
                                        If VVal < 30 AndAlso VVal < CompVoltage Then
                                            CompVoltage = VVal
                                        End If
                                    Else
                                        ' Continue Do skips the point count, the statistics and
                                        ' group completion, so a carried sample is counted only
                                        ' when a later call uses it. LineCnt keeps rising, and the
                                        ' fit test stays false for the rest of the tail.
                                        VoltageCarryOver(Channel - 1).Add(VVal)
                                        CurrentCarryOver(Channel - 1).Add(CVal)
                                        Continue Do
                                    End If
                                End If
                            Else
                                ' Carried values are taken oldest first, which keeps sample order
                                ' across files. Position stays 0 until the lists are empty.
                                VVal = CSng(VoltageCarryOver(Channel - 1)(0))
                                VoltageCarryOver(Channel - 1).RemoveAt(0)

                                CVal = CSng(CurrentCarryOver(Channel - 1)(0))
                                CurrentCarryOver(Channel - 1).RemoveAt(0)
                                If CVal < 10 AndAlso CVal < CompCurrent Then
                                    CompCurrent = CVal
                                End If
                                If VVal < 30 AndAlso VVal < CompVoltage Then
                                    CompVoltage = VVal
                                End If

                            End If
                            If Statistics Then
                                ' The statistics see every sample that joins a group, including
                                ' those the limits keep out of the plotted value.
                                LiveStatistics(Channel - 1).Update(VVal, CVal)
                            End If

                            ' Cumulative sample count for the channel since the chart was new. It
                            ' sets the X value of the group that ends at this sample.
                            _PointCount(Channel - 1) += 1
                            ' When the group is complete, its value widens this call's axis ranges
                            ' and, if a slot is left, becomes a curve point.
                            If LineCnt = LiveChartCompressionFactor Then
                                If CompCurrent > ChannelMax Then
                                    ChannelMax = CompCurrent
                                End If
                                If CompCurrent < ChannelMin Then
                                    ChannelMin = CompCurrent
                                End If
                                If CompVoltage > ChannelMaxVoltage Then
                                    ChannelMaxVoltage = CompVoltage
                                End If
                                If CompVoltage < ChannelMinVoltage Then
                                    ChannelMinVoltage = CompVoltage
                                End If
                                ' Only the first CompValueCount slots are written. Any slot no
                                ' group reached stays at X = 0 for the trimming below. Groups
                                ' beyond that still widen the axis range but are not plotted.
                                If CompValues < CompValueCount Then
                                    ' X is the time of the group's last sample. With CompInterval
                                    ' 0.001 s and a factor of 10, the first group of a new chart
                                    ' lands at X = 10 * 0.001 = 0.01 s.
                                    CurveCurrent.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveCurrent.YArray(CompValues) = CompCurrent

                                    CurveVoltage.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveVoltage.YArray(CompValues) = CompVoltage

                                End If
                                CompValues += 1

                                ' Restarts the group and restores the sentinels, so the next
                                ' minimum starts fresh.
                                LineCnt = 0
                                CompCurrent = 1.0E+10
                                CompVoltage = 1.0E+10
                            End If
                        Loop Until stream.Position >= stream.Length - 7

                    Case CompressionMode.Average
                        ' Average mode sums the accepted samples of each group and divides by the
                        ' group size when the group completes.
                        CompAverageCurrent = 0
                        CompAverageVoltage = 0
                        Do
                            LineCnt += 1
                            If (VoltageCarryOver(Channel - 1).Count = 0) Or (CurrentCarryOver(Channel - 1).Count = 0) Or (stream.Position > 0) Then
                                If stream.Position + 4 <= stream.Length Then
                                    VVal = BinReader.ReadSingle
                                End If
                                If stream.Position + 4 <= stream.Length Then
                                    CVal = BinReader.ReadSingle
                                    If stream.Position + 8 * (LiveChartCompressionFactor - LineCnt) <= stream.Length Then
                                        If CVal < 10 Then
                                            CompAverageCurrent += CVal
                                        End If
                                        If VVal < 30 Then
                                            CompAverageVoltage += VVal
                                        End If
                                    Else
                                        ' The lists store Double, and CSng converts the values
                                        ' back when they are used.
                                        VoltageCarryOver(Channel - 1).Add(CDbl(VVal))
                                        CurrentCarryOver(Channel - 1).Add(CDbl(CVal))
                                        Continue Do
                                    End If
                                End If
                            Else
                                VVal = CSng(VoltageCarryOver(Channel - 1)(0))
                                VoltageCarryOver(Channel - 1).RemoveAt(0)

                                CVal = CSng(CurrentCarryOver(Channel - 1)(0))
                                CurrentCarryOver(Channel - 1).RemoveAt(0)
                                If CVal < 10 Then
                                    CompAverageCurrent += CVal
                                End If
                                If VVal < 30 Then
                                    CompAverageVoltage += VVal
                                End If
                            End If
                            If Statistics Then
                                LiveStatistics(Channel - 1).Update(VVal, CVal)
                            End If

                            _PointCount(Channel - 1) += 1
                            If LineCnt = LiveChartCompressionFactor Then
                                ' The divisor is always the full factor, so a sample the limits
                                ' leave out counts as zero. With a factor of 4 and currents 1, 1,
                                ' 1, 12, the plotted current is 3 / 4 = 0.75.
                                CompAverageCurrent /= CDbl(LiveChartCompressionFactor)
                                CompAverageVoltage /= CDbl(LiveChartCompressionFactor)
                                If CompAverageCurrent > ChannelMax Then
                                    ChannelMax = CompAverageCurrent
                                End If
                                If CompAverageCurrent < ChannelMin Then
                                    ChannelMin = CompAverageCurrent
                                End If
                                If CompAverageVoltage > ChannelMaxVoltage Then
                                    ChannelMaxVoltage = CompAverageVoltage
                                End If
                                If CompAverageVoltage < ChannelMinVoltage Then
                                    ChannelMinVoltage = CompAverageVoltage
                                End If

                                If CompValues < CompValueCount Then
                                    CurveCurrent.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveCurrent.YArray(CompValues) = CompAverageCurrent

                                    CurveVoltage.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveVoltage.YArray(CompValues) = CompAverageVoltage

                                End If
                                CompValues += 1
                                LineCnt = 0

                                CompAverageCurrent = 0
                                CompAverageVoltage = 0
                            End If
                        Loop Until stream.Position >= stream.Length - 7

                    ' Any other mode plots the group maximum. Its sentinels start below any value,
                    ' and the same limits of 10 and 30 apply.
                    Case Else
                        CompCurrent = -1.0E+10
                        CompVoltage = -1.0E+10
                        Do
                            LineCnt += 1
                            If (VoltageCarryOver(Channel - 1).Count = 0) Or (CurrentCarryOver(Channel - 1).Count = 0) Or (stream.Position > 0) Then
                                If stream.Position + 4 <= stream.Length Then
                                    VVal = BinReader.ReadSingle
                                End If
                                If stream.Position + 4 <= stream.Length Then
                                    CVal = BinReader.ReadSingle
                                    If stream.Position + 8 * (LiveChartCompressionFactor - LineCnt) <= stream.Length Then
                                        If CVal < 10 AndAlso CVal > CompCurrent Then
                                            CompCurrent = CVal
                                        End If
                                        If VVal < 30 AndAlso VVal > CompVoltage Then
                                            CompVoltage = VVal
                                        End If
                                    Else
                                        VoltageCarryOver(Channel - 1).Add(CDbl(VVal))
                                        CurrentCarryOver(Channel - 1).Add(CDbl(CVal))
                                        Continue Do
                                    End If
                                End If
                            Else
                                VVal = CSng(VoltageCarryOver(Channel - 1)(0))
                                VoltageCarryOver(Channel - 1).RemoveAt(0)

                                CVal = CSng(CurrentCarryOver(Channel - 1)(0))
                                CurrentCarryOver(Channel - 1).RemoveAt(0)
                                If CVal < 10 AndAlso CVal > CompCurrent Then
                                    CompCurrent = CVal
                                End If
                                If VVal < 30 AndAlso VVal > CompVoltage Then
                                    CompVoltage = VVal
                                End If
                            End If
                            If Statistics Then
                                LiveStatistics(Channel - 1).Update(VVal, CVal)
                            End If

                            _PointCount(Channel - 1) += 1
                            If LineCnt = LiveChartCompressionFactor Then

                                If CompCurrent > ChannelMax Then
                                    ChannelMax = CompCurrent
                                End If
                                If CompCurrent < ChannelMin Then
                                    ChannelMin = CompCurrent
                                End If
                                If CompVoltage > ChannelMaxVoltage Then
                                    ChannelMaxVoltage = CompVoltage
                                End If
                                If CompVoltage < ChannelMinVoltage Then
                                    ChannelMinVoltage = CompVoltage
                                End If

                                If CompValues < CompValueCount Then
                                    CurveCurrent.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveCurrent.YArray(CompValues) = CompCurrent

                                    CurveVoltage.XArray(CompValues) = CompInterval * _PointCount(Channel - 1)
                                    CurveVoltage.YArray(CompValues) = CompVoltage

                                End If
                                CompValues += 1


                                LineCnt = 0
                                CompCurrent = -1.0E+10
                                CompVoltage = -1.0E+10
                            End If
                        Loop Until stream.Position >= (stream.Length - 7)
                End Select
                ' Drops unwritten trailing slots, recognized by X = 0; written slots have X > 0
                ' while CompInterval is positive. If no slot was written, the arrays end up
                ' empty.
                Do While CurveCurrent.XArray.Length > 0 AndAlso CurveCurrent.XArray(CurveCurrent.XArray.Length - 1) = 0
                    ReDim Preserve CurveCurrent.XArray(CurveCurrent.XArray.Length - 2)
                    ReDim Preserve CurveCurrent.YArray(CurveCurrent.YArray.Length - 2)
                Loop
                ' Both curves get X values in the same slots, so trimming them separately leaves
                ' them the same length.
                Do While CurveVoltage.XArray.Length > 0 AndAlso CurveVoltage.XArray(CurveVoltage.XArray.Length - 1) = 0
                    ReDim Preserve CurveVoltage.XArray(CurveVoltage.XArray.Length - 2)
                    ReDim Preserve CurveVoltage.YArray(CurveVoltage.YArray.Length - 2)
                Loop

                If RSRollingChart(Channel - 1) IsNot Nothing Then
                    With RSRollingChart(Channel - 1)
                        ' For the first batch of this chart, the axis ranges come straight from
                        ' this call's extremes. A trace is added only for each checked data type.
                        If .IsNew Then
                            .MaxLength = LiveChartLength
                            If CurrentDataCheckBox.Checked Then
                                .YAxisMin = ChannelMin
                                .YAxisMax = ChannelMax
                                .AddTrace(CurveCurrent, "Current Ch" & Channel.ToString,
                                          RSMeasurementChart.TraceType.Current, Channel)
                            End If
                            If VoltageDataCheckBox.Checked Then
                                .Y2AxisMin = ChannelMinVoltage
                                .Y2AxisMax = ChannelMaxVoltage
                                .AddTrace(CurveVoltage, "Voltage Ch" & Channel.ToString,
                                          RSMeasurementChart.TraceType.Voltage, Channel)
                            End If
                            ' The X axis shows a window of LiveChartLength seconds starting at
                            ' zero.
                            .XAxisMin = 0
                            .XAxisMax = LiveChartLength
                            .SetXAxis()
                            .XAxisTitle = "Time / s"
                            .DefaultXRange = LiveChartLength

                            ' IDString is split on commas, and fields 1 and 2 are used, the second
                            ' only after its first '/'. If that field has no '/', IndexOf gives -1
                            ' and the whole field is used. Fewer than three fields makes the
                            ' indexing throw, and the Catch handles that.
                            Dim IDArray() As String = NGx.IDString.Split(","c)
                            .WindowTitle = IDArray(1) & " " & IDArray(2).Substring(IDArray(2).IndexOf("/") + 1) & _
                                "  Ch" & Channel.ToString & "  " & FLogStartTime.ToString

                            ' These record how the shown data was built: file count, compression
                            ' factor, raw sample count and seconds per sample. Later calls update
                            ' FileCount and ValueCount.
                            .FileCount = 1
                            .CompressionFactor = LiveChartCompressionFactor
                            .ValueCount = points
                            .Period = CompInterval

                            ' Add showing of Live capture value box

                            If LiveStatisticsCheckBox.Checked Then
                                ' The value box gets the same title text as the chart window.
                                LiveValueBox(Channel - 1).Title = IDArray(1) & " " &
                                IDArray(2).Substring(IDArray(2).IndexOf("/") + 1) & "  Ch" & Channel.ToString & "  " & FLogStartTime.ToString
                            End If

                        Else
                            ' Later batches are appended with RollTrace. When current is
                            ' unchecked, the voltage trace is rolled whatever the voltage box
                            ' says.
                            If CurrentDataCheckBox.Checked Then
                                If VoltageDataCheckBox.Checked Then
                                    .RollTrace(CurveCurrent, RSMeasurementChart.TraceType.Current, 0)
                                    .RollTrace(CurveVoltage, RSMeasurementChart.TraceType.Voltage, 0)
                                Else
                                    .RollTrace(CurveCurrent, RSMeasurementChart.TraceType.Current, 0)
                                End If
                                ' The axes only widen. A batch whose extremes fall inside the
                                ' current range leaves it unchanged. If no group completed, the
                                ' sentinel extremes change nothing.
                                If ChannelMin < .YAxisMin Then
                                    .YAxisMin = ChannelMin
                                End If
                                If ChannelMax > .YAxisMax Then
                                    .YAxisMax = ChannelMax
                                End If
                            Else
                                .RollTrace(CurveVoltage, RSMeasurementChart.TraceType.Voltage, 0)
                            End If
                            If VoltageDataCheckBox.Checked Then
                                If ChannelMinVoltage < .Y2AxisMin Then
                                    .Y2AxisMin = ChannelMinVoltage
                                End If
                                If ChannelMaxVoltage > .Y2AxisMax Then
                                    .Y2AxisMax = ChannelMaxVoltage
                                End If
                            End If
                            ' FileCount comes from the channel's FLogCounter. ValueCount adds this
                            ' file's sample count to the running total.
                            .FileCount = FLogCounter(Channel - 1)
                            .ValueCount += points
                            .SetXAxis()
                            .SetYAxes()
                        End If
                    End With
                End If

                ' The statistics were fed sample by sample in the loop, and their current results
                ' are copied to the value box here.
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

            End If

        Catch ex As Exception
            ' A failure anywhere in reading, parsing or updating the chart stops logging before
            ' the exception text is logged.
            StopLogging()
            ProgramLogging(ex.ToString)
        End Try

        Try

            ' stream is Nothing when the chart is missing or an exception came before the open.
            ' The reader is only dropped; the stream is what gets closed.
            If stream IsNot Nothing Then
                BinReader = Nothing
                stream.Close()
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try

        ' With no arguments, FileClose closes every file opened with FileOpen. This includes
        ' number 33 if the .inf read was interrupted.
        FileClose()
        ' The progress bar is reset on every exit path.
        ImportProgressBar.Value = 0
    End Sub

#End Region

End Class
