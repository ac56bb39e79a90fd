' Rebuilds the chart's traces for the x range between LeftXValue and RightXValue by reading the
' recording again from disk, either as a CSV text file or as one or more raw binary files of
' Single pairs. The range is cut into groups of Points consecutive samples, and each group becomes
' one plotted point by averaging, taking the minimum or taking the maximum, as chosen by
' Form1.DataCompression. Current, voltage and power values are collected per channel into three
' Curve arrays, and the running extremes across all channels become the Y and Y2 axis ranges. The
' _Rescanning flag guards against overlapping runs while Application.DoEvents lets the window
' repaint and the progress window advance. After the traces are handed to UpdateTrace, the rescan
' controls are disabled, the axes are reset and the chart is redrawn, and the cleanup at the end
' closes any open file and hides the progress window.
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    Public Sub Rescan(ByVal LeftXValue As Double, ByVal RightXValue As Double)

        Dim FS As System.IO.FileStream
        Dim Count As Integer = 0
        Dim BR As System.IO.BinaryReader
        Dim Value1 As Single = 0
        Dim Value2 As Single = 0
        Dim ValuesPerFile As Integer
        Dim K As Integer
        Dim CurrentValue As Double = 0
        ' One entry per channel 0 to 4. CurvesToZero carries the current trace, CurvesToSample the
        ' voltage trace and Curves the power trace, as the drawing loop shows.
        Dim CurvesToZero(4) As Form1.Curve
        Dim CurvesToSample(4) As Form1.Curve
        Dim Curves(4) As Form1.Curve
        Dim I As Integer
        Dim Rescans As Integer = 0
        Dim CurrentFile As String
        Dim FileNo As Integer
        Dim Max As Double = -1.0E+10
        Dim Min As Double = 1.0E+10
        Dim Max2 As Double = -1.0E+10
        Dim Min2 As Double = 1.0E+10
        Dim MaxPower As Double = -1.0E+10
        Dim MinPower As Double = 1.0E+10
        Dim Mins(4) As Double
        Dim Volts(4) As Double
        Dim TotalPower(4) As Double
        Dim Tempstr As String = ""
        Dim StringSplit() As String
        Dim TraceChannel(4) As Integer
        Dim ShowTrace(4) As Boolean
        Mins(0) = -1.0E+10
        Mins(1) = -1.0E+10
        Mins(2) = -1.0E+10
        Mins(3) = -1.0E+10
        Mins(4) = -1.0E+10
        Volts(0) = -1.0E+10
        Volts(1) = -1.0E+10
        Volts(2) = -1.0E+10
        Volts(3) = -1.0E+10
        Volts(4) = -1.0E+10
        TotalPower(0) = -1.0E+10
        TotalPower(1) = -1.0E+10
        TotalPower(2) = -1.0E+10
        TotalPower(3) = -1.0E+10
        TotalPower(4) = -1.0E+10
        TraceChannel(0) = -1
        TraceChannel(1) = -1
        TraceChannel(2) = -1
        TraceChannel(3) = -1
        TraceChannel(4) = -1

        Try
            ' A set _NoRescan leaves at once, before any flag or the progress window is touched,
            ' so none of the cleanup at the end runs.
            If _NoRescan = True Then Exit Sub
            ' When a rescan is already running, for example when this is reached again through
            ' Application.DoEvents, the body is skipped, but the steps after this Try still run
            ' and clear _Rescanning and hide the progress window.
            If _Rescanning = False Then
                ' ConfirmZoomPan is called both before any file is read and again after the chart
                ' has been invalidated.
                ConfirmZoomPan()
                _Rescanning = True
                ' Automatic Y axes stay off while the ranges are rebuilt here; the cleanup at the
                ' end of the method turns them on again.
                _AutoYAxesEnabled = False
                Dim TotalCount As Integer
                Dim Points As Integer
                ' A negative left edge is clamped to 0, so StartPoint and the file offsets derived
                ' from it are never negative.
                If LeftXValue < 0 Then LeftXValue = 0
                ' The Double result is converted implicitly to Integer, which rounds to the
                ' nearest whole number with ties going to even; with LeftXValue 1.25 and Period
                ' 0.01, StartPoint is 125.
                Dim StartPoint As Integer = LeftXValue / Period
                ' The number of raw samples covered by the range; RightXValue 3.75 with Period
                ' 0.01 gives 375 - 125 = 250 samples.
                Dim ValuesToLoad As Integer = CInt(RightXValue / Period) - StartPoint
                If _Live = True Then
                    ' Points is the number of raw samples folded into each plotted point, which
                    ' keeps a plot at roughly 100000 to 200000 points; 250000 samples gives
                    ' Round(2.5 - 0.5) = 2, and 150000 gives Round(1.0) = 1. Both branches of this
                    ' If compute the same value.
                    Points = Convert.ToInt32(Math.Round((ValuesToLoad / 100000) - 0.5))
                Else
                    Points = Convert.ToInt32(Math.Round((ValuesToLoad / 100000) - 0.5))
                End If
                ' Ranges under about 150000 samples round to 0 here, and the clamp makes each
                ' plotted point one raw sample.
                If Points < 1 Then Points = 1

                ' The number of plotted points to produce; 250000 samples in groups of 2 gives
                ' 125000. It is also the progress maximum and the size of every curve array.
                TotalCount = Convert.ToInt32(ValuesToLoad / Points)

                ProgressWindow.Title = "Rescanning ..."
                ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                ProgressWindow.MaxProgress = TotalCount
                ProgressWindow.ProgressValue = 0
                ProgressWindow.Show()

                ' A file type of "csv", in any case, takes the text path; every other type takes
                ' the raw binary path in the Else branch.
                If _FileType.ToLower = "csv" Then
                    Dim Index As Integer
                    Dim StartTime As Double
                    Dim FirstDate As Date

                    ' Current and voltage come from the selected channel. Each power trace adds
                    ' its own channel. Channel numbers must be 0 to 4.
                    If _ShowCurrent Or _ShowVoltage Then ShowTrace(_ChannelNumber) = True
                    If _ShowPower = True Then
                        For I = 0 To PowerTraceCount - 1
                            If PowerTraceChannel(I) > -1 Then ShowTrace(PowerTraceChannel(I)) = True
                        Next
                    End If

                    ' A missing CSV file ends the rescan here, so the progress window and both
                    ' flags are restored by hand before leaving, because the cleanup after the Try
                    ' is skipped by Exit Sub.
                    If System.IO.File.Exists(CoreFileName) = False Then
                        ProgressWindow.Hide()
                        _Rescanning = False
                        _AutoYAxesEnabled = True
                        Exit Sub
                    End If

                    ' File number 12 is used by every LineInput and EOF call below; it is closed
                    ' after the Select Case, or by the FileClose call in the Catch when an
                    ' exception is thrown.
                    FileOpen(12, CoreFileName, OpenMode.Input)
                    'Move to the start
                    Do
                        ' Reading stops at the first line that does not start with "#", or at the
                        ' end of the file.
                        Tempstr = LineInput(12)
                    Loop While Tempstr.StartsWith("#") = True And EOF(12) = False

                    ' The first non-comment line is treated as a header, and a channel whose
                    ' header is not recognised keeps TraceChannel -1 and is never read, even if
                    ' ShowTrace marks it.
                    If Tempstr <> "" And EOF(12) = False Then
                        'Establish Start Time and find out if the channels have already been selected.
                        StringSplit = Tempstr.Split(_ValueSeparator)
                        If StringSplit.Length > 1 Then
                            ' Each channel takes three consecutive columns, and TraceChannel
                            ' stores the first of them; channel index 1 found at column 4 is later
                            ' read from columns 4, 5 and 6. The test looks at the second character
                            ' of the column's text, so a field shorter than two characters makes
                            ' Substring throw and the whole rescan ends in the Catch.
                            If StringSplit(1).Substring(1, 1) = "1" Then TraceChannel(0) = 1
                            If StringSplit(1).Substring(1, 1) = "2" Then TraceChannel(0) = 2
                            If StringSplit.Length > 4 Then
                                If StringSplit(4).Substring(1, 1) = "2" Then TraceChannel(1) = 4
                            End If
                            If StringSplit.Length > 7 Then
                                If StringSplit(7).Substring(1, 1) = "3" Then TraceChannel(2) = 7
                            End If
                            If StringSplit.Length > 10 Then
                                If StringSplit(10).Substring(1, 1) = "4" Then TraceChannel(3) = 10
                            End If
                            If StringSplit.Length > 13 Then
                                If StringSplit(13).Substring(1, 1) = "5" Then TraceChannel(4) = 13
                            End If
                        End If
                    End If
                    ' The line after the header is the first data line, and its timestamp is the
                    ' zero point for every x value.
                    If EOF(12) = False Then Tempstr = LineInput(12)
                    If Tempstr <> "" Then
                        StringSplit = Tempstr.Split(_ValueSeparator)
                        'Determine what is required
                        FirstDate = Convert.ToDateTime(StringSplit(0))
                        StartTime = 0

                    End If
                    For Index = 0 To 4
                        If ShowTrace(Index) = True Then
                            ' Arrays are sized only for channels that will be drawn; the other
                            ' channels keep Nothing arrays, which the drawing loop never reaches
                            ' because it checks ShowTrace first. Every slot starts at zero.
                            ReDim Curves(Index).XArray(TotalCount - 1)
                            ReDim Curves(Index).YArray(TotalCount - 1)
                            ReDim CurvesToZero(Index).XArray(TotalCount - 1)
                            ReDim CurvesToZero(Index).YArray(TotalCount - 1)
                            ReDim CurvesToSample(Index).XArray(TotalCount - 1)
                            ReDim CurvesToSample(Index).YArray(TotalCount - 1)
                        End If
                    Next
                    'Seek the chosen start point
                    For Index = 0 To StartPoint - 1000
                        ' The loop runs StartPoint - 999 times when StartPoint is at least 1000
                        ' and not at all below that, so it stops about 1000 lines short of the
                        ' target; StartPoint 5000 skips 4001 lines, and the timestamp search below
                        ' covers the rest.
                        If EOF(12) = False Then Tempstr = LineInput(12)
                    Next
                    'Find the first xvalue in the range
                    If EOF(12) = False Then
                        ' Lines are read until a timestamp reaches LeftXValue, so Tempstr holds
                        ' the first line inside the range when plotting starts.
                        Do While StartTime < LeftXValue And EOF(12) = False
                            Tempstr = LineInput(12)
                            StringSplit = Tempstr.Split(_ValueSeparator)
                            Dim CurDate As DateTime
                            CurDate = Convert.ToDateTime(StringSplit(0))
                            Dim Diff As TimeSpan
                            Diff = CurDate.Subtract(FirstDate)
                            StartTime = Diff.TotalSeconds
                        Loop
                    End If
                    'Plot the values.
                    Select Case Form1.DataCompression
                        ' In average mode each channel's three values are summed over a group and
                        ' divided by Points when the group is complete.
                        Case Form1.CompressionMode.Average
                            ' Only channels that will actually be read are zeroed; the others keep
                            ' the -1.0E+10 start value and are never used.
                            For Index = 0 To 4
                                If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                    Mins(Index) = 0
                                    Volts(Index) = 0
                                    TotalPower(Index) = 0
                                End If
                            Next
                            If EOF(12) = False Then
                                Do
                                    ' Empty lines are skipped without adding to Count, so they do
                                    ' not shorten a group.
                                    If Tempstr <> "" Then
                                        StringSplit = Tempstr.Split(_ValueSeparator)
                                        Count += 1
                                        'Determine which channels are on and plot up those in use.
                                        Dim TempDate As DateTime
                                        TempDate = Convert.ToDateTime(StringSplit(0))
                                        Dim TempSpan As TimeSpan
                                        TempSpan = TempDate.Subtract(FirstDate)
                                        StartTime = TempSpan.TotalSeconds

                                        For Index = 0 To 4
                                            If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                ' Value1 feeds the voltage trace, Value2 the current
                                                ' trace and CurrentValue the power trace, read from
                                                ' the channel's first, second and third columns. Val
                                                ' returns 0 for text it cannot parse.
                                                Value1 = Val(StringSplit(TraceChannel(Index)))
                                                Value2 = Val(StringSplit(TraceChannel(Index) + 1))
                                                CurrentValue = Val(StringSplit(TraceChannel(Index) + 2))
                                                ' Samples at or above these limits are left out of
                                                ' the sums, but the divisor at the end of the group
                                                ' is still Points whether or not every sample
                                                ' passed.
                                                If Value2 < 10000 Then Mins(Index) += Value2
                                                If Value1 < 30.0 Then Volts(Index) += Value1
                                                If CurrentValue < 300000 Then TotalPower(Index) += CurrentValue
                                            End If
                                        Next

                                        ' A group is complete once Points usable lines have been
                                        ' read, and one plotted point is written for each active
                                        ' channel.
                                        If Count = Points Then
                                            For Index = 0 To 4
                                                If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                    Mins(Index) = Mins(Index) / Points
                                                    Volts(Index) = Volts(Index) / Points
                                                    TotalPower(Index) = TotalPower(Index) / Points
                                                    ' Only slots 0 to TotalCount - 2 are written; the
                                                    ' last slot keeps its zero x and is removed by the
                                                    ' trimming loop before drawing.
                                                    If Rescans < TotalCount - 1 Then
                                                        ' The x value is the timestamp of the last line in
                                                        ' the group, in seconds since FirstDate.
                                                        CurvesToZero(Index).XArray(Rescans) = StartTime
                                                        ' The test against the start value lets a group with
                                                        ' no usable data repeat the previous y value, or 0
                                                        ' for the first point, instead of plotting the start
                                                        ' value.
                                                        If Mins(Index) > -10000000000.0 Then
                                                            ' Max2 and Min2 cover every channel together,
                                                            ' because all current traces share one y axis range.
                                                            If Mins(Index) > Max2 Then Max2 = Mins(Index)
                                                            If Mins(Index) < Min2 Then Min2 = Mins(Index)

                                                            CurvesToZero(Index).YArray(Rescans) = Mins(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToZero(Index).YArray(Rescans) = CurvesToZero(Index).YArray(Rescans - 1)
                                                        Else : CurvesToZero(Index).YArray(Rescans) = 0
                                                        End If

                                                        CurvesToSample(Index).XArray(Rescans) = StartTime
                                                        If Volts(Index) > -10000000000.0 Then
                                                            If Volts(Index) > Max Then Max = Volts(Index)
                                                            If Volts(Index) < Min Then Min = Volts(Index)

                                                            CurvesToSample(Index).YArray(Rescans) = Volts(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToSample(Index).YArray(Rescans) = CurvesToSample(Index).YArray(Rescans - 1)
                                                        Else : CurvesToSample(Index).YArray(Rescans) = 0
                                                        End If

                                                        Curves(Index).XArray(Rescans) = StartTime
                                                        If TotalPower(Index) > -10000000000.0 Then
                                                            If TotalPower(Index) > MaxPower Then MaxPower = TotalPower(Index)
                                                            If TotalPower(Index) < MinPower Then MinPower = TotalPower(Index)

                                                            Curves(Index).YArray(Rescans) = TotalPower(Index)
                                                        ElseIf Rescans > 0 Then
                                                            Curves(Index).YArray(Rescans) = Curves(Index).YArray(Rescans - 1)
                                                        Else : Curves(Index).YArray(Rescans) = 0
                                                        End If
                                                    End If
                                                    ' The sums go back to zero for the next group.
                                                    Mins(Index) = 0
                                                    Volts(Index) = 0
                                                    TotalPower(Index) = 0
                                                End If
                                            Next
                                            ' Rescans is both the index of the next plotted point
                                            ' and the progress value.
                                            Rescans += 1
                                            ProgressWindow.ProgressValue = Rescans
                                            Count = 0
                                            ' DoEvents lets the window repaint and take input
                                            ' between points; a call that arrives meanwhile is
                                            ' kept from rescanning by _Rescanning.
                                            Application.DoEvents()

                                        End If

                                    End If
                                    ' The next line is read after the current one has been
                                    ' processed, and the loop ends once TotalCount points exist or
                                    ' the file is at its end.
                                    Tempstr = LineInput(12)
                                Loop While Rescans < TotalCount And EOF(12) = False
                            End If
                        ' In negative-peak mode each group keeps the smallest usable value per
                        ' trace.
                        Case Form1.CompressionMode.NegPeak
                            For Index = 0 To 4
                                ' The accumulators start at 1.0E+10, so any usable sample lowers
                                ' them, and a group with no usable sample is caught by the tests
                                ' against 1.0E+10 below.
                                Mins(Index) = 1.0E+10
                                Volts(Index) = 1.0E+10
                                TotalPower(Index) = 1.0E+10
                            Next
                            If EOF(12) = False Then
                                Do
                                    If Tempstr <> "" Then
                                        StringSplit = Tempstr.Split(_ValueSeparator)
                                        Count += 1
                                        'Determine which channels are on and plot up those in use.
                                        Dim TempDate As DateTime
                                        TempDate = Convert.ToDateTime(StringSplit(0))
                                        Dim TempSpan As TimeSpan
                                        TempSpan = TempDate.Subtract(FirstDate)
                                        StartTime = TempSpan.TotalSeconds

                                        For Index = 0 To 4
                                            If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                Value1 = Val(StringSplit(TraceChannel(Index)))
                                                Value2 = Val(StringSplit(TraceChannel(Index) + 1))
                                                CurrentValue = Val(StringSplit(TraceChannel(Index) + 2))
                                                ' Values at or above the limits are ignored and
                                                ' cannot become the group minimum.
                                                If Value2 < 10000 Then
                                                    If Value2 < Mins(Index) Then Mins(Index) = Value2
                                                End If
                                                If Value1 < 30.0 Then
                                                    If Value1 < Volts(Index) Then Volts(Index) = Value1
                                                End If
                                                If CurrentValue < 300000 Then
                                                    If CurrentValue < TotalPower(Index) Then TotalPower(Index) = CurrentValue
                                                End If
                                            End If
                                        Next

                                        If Count = Points Then
                                            For Index = 0 To 4
                                                If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                    If Rescans < TotalCount - 1 Then
                                                        CurvesToZero(Index).XArray(Rescans) = StartTime
                                                        ' A value still at the start value means no sample
                                                        ' in the group passed, so the previous y is
                                                        ' repeated, or 0 for the first point.
                                                        If Mins(Index) < 10000000000.0 Then
                                                            If Mins(Index) > Max2 Then Max2 = Mins(Index)
                                                            If Mins(Index) < Min2 Then Min2 = Mins(Index)

                                                            CurvesToZero(Index).YArray(Rescans) = Mins(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToZero(Index).YArray(Rescans) = CurvesToZero(Index).YArray(Rescans - 1)
                                                        Else : CurvesToZero(Index).YArray(Rescans) = 0
                                                        End If

                                                        CurvesToSample(Index).XArray(Rescans) = StartTime
                                                        If Volts(Index) < 10000000000.0 Then
                                                            If Volts(Index) > Max Then Max = Volts(Index)
                                                            If Volts(Index) < Min Then Min = Volts(Index)

                                                            CurvesToSample(Index).YArray(Rescans) = Volts(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToSample(Index).YArray(Rescans) = CurvesToSample(Index).YArray(Rescans - 1)
                                                        Else : CurvesToSample(Index).YArray(Rescans) = 0
                                                        End If

                                                        Curves(Index).XArray(Rescans) = StartTime
                                                        If TotalPower(Index) < 10000000000.0 Then
                                                            If TotalPower(Index) > MaxPower Then MaxPower = TotalPower(Index)
                                                            If TotalPower(Index) < MinPower Then MinPower = TotalPower(Index)

                                                            Curves(Index).YArray(Rescans) = TotalPower(Index)
                                                        ElseIf Rescans > 0 Then
                                                            Curves(Index).YArray(Rescans) = Curves(Index).YArray(Rescans - 1)
                                                        Else : Curves(Index).YArray(Rescans) = 0
                                                        End If
                                                    End If
                                                    ' The accumulators go back to the start value so the
                                                    ' next group begins with no minimum.
                                                    Mins(Index) = 1.0E+10
                                                    Volts(Index) = 1.0E+10
                                                    TotalPower(Index) = 1.0E+10
                                                End If
                                            Next
                                            Rescans += 1
                                            ProgressWindow.ProgressValue = Rescans
                                            Count = 0
                                            Application.DoEvents()

                                        End If

                                    End If
                                    Tempstr = LineInput(12)
                                Loop While Rescans < TotalCount And EOF(12) = False
                            End If
                        ' Every other compression mode keeps the largest usable value per group,
                        ' starting from -1.0E+10 so any usable sample raises it.
                        Case Else
                            For Index = 0 To 4
                                Mins(Index) = -1.0E+10
                                Volts(Index) = -1.0E+10
                                TotalPower(Index) = -1.0E+10
                            Next
                            If EOF(12) = False Then
                                Do
                                    If Tempstr <> "" Then
                                        StringSplit = Tempstr.Split(_ValueSeparator)
                                        Count += 1
                                        'Determine which channels are on and plot up those in use.
                                        Dim TempDate As DateTime
                                        TempDate = Convert.ToDateTime(StringSplit(0))
                                        Dim TempSpan As TimeSpan
                                        TempSpan = TempDate.Subtract(FirstDate)
                                        StartTime = TempSpan.TotalSeconds

                                        For Index = 0 To 4
                                            If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                Value1 = Val(StringSplit(TraceChannel(Index)))
                                                Value2 = Val(StringSplit(TraceChannel(Index) + 1))
                                                CurrentValue = Val(StringSplit(TraceChannel(Index) + 2))
                                                If Value2 < 10000 Then
                                                    ' Only values under the limits can become the group
                                                    ' maximum.
                                                    If Value2 > Mins(Index) Then Mins(Index) = Value2
                                                End If
                                                If Value1 < 30.0 Then
                                                    If Value1 > Volts(Index) Then Volts(Index) = Value1
                                                End If
                                                If CurrentValue < 300000 Then
                                                    If CurrentValue > TotalPower(Index) Then TotalPower(Index) = CurrentValue
                                                End If
                                            End If
                                        Next

                                        If Count = Points Then
                                            For Index = 0 To 4
                                                If ShowTrace(Index) = True And TraceChannel(Index) > -1 Then
                                                    If Rescans < TotalCount - 1 Then
                                                        CurvesToZero(Index).XArray(Rescans) = StartTime
                                                        ' An accumulator still at -1.0E+10 means no sample
                                                        ' in the group passed, and the previous y value is
                                                        ' repeated.
                                                        If Mins(Index) > -10000000000.0 Then
                                                            If Mins(Index) > Max2 Then Max2 = Mins(Index)
                                                            If Mins(Index) < Min2 Then Min2 = Mins(Index)

                                                            CurvesToZero(Index).YArray(Rescans) = Mins(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToZero(Index).YArray(Rescans) = CurvesToZero(Index).YArray(Rescans - 1)
                                                        Else : CurvesToZero(Index).YArray(Rescans) = 0
                                                        End If

                                                        CurvesToSample(Index).XArray(Rescans) = StartTime
                                                        If Volts(Index) > -10000000000.0 Then
                                                            If Volts(Index) > Max Then Max = Volts(Index)
                                                            If Volts(Index) < Min Then Min = Volts(Index)

                                                            CurvesToSample(Index).YArray(Rescans) = Volts(Index)
                                                        ElseIf Rescans > 0 Then
                                                            CurvesToSample(Index).YArray(Rescans) = CurvesToSample(Index).YArray(Rescans - 1)
                                                        Else : CurvesToSample(Index).YArray(Rescans) = 0
                                                        End If

                                                        Curves(Index).XArray(Rescans) = StartTime
                                                        If TotalPower(Index) > -10000000000.0 Then
                                                            If TotalPower(Index) > MaxPower Then MaxPower = TotalPower(Index)
                                                            If TotalPower(Index) < MinPower Then MinPower = TotalPower(Index)

                                                            Curves(Index).YArray(Rescans) = TotalPower(Index)
                                                        ElseIf Rescans > 0 Then
                                                            Curves(Index).YArray(Rescans) = Curves(Index).YArray(Rescans - 1)
                                                        Else : Curves(Index).YArray(Rescans) = 0
                                                        End If
                                                    End If
                                                    ' The accumulators go back to -1.0E+10 so the next
                                                    ' group starts with no maximum.
                                                    Mins(Index) = -1.0E+10
                                                    Volts(Index) = -1.0E+10
                                                    TotalPower(Index) = -1.0E+10
                                                End If
                                            Next
                                            Rescans += 1
                                            ProgressWindow.ProgressValue = Rescans
                                            Count = 0
                                            Application.DoEvents()

                                        End If

                                    End If
                                    ' The end-of-file check comes before LineInput here.
                                    If EOF(12) = False Then
                                        Tempstr = LineInput(12)
                                    End If
                                Loop While Rescans < TotalCount And EOF(12) = False
                            End If
                    End Select
                    ' File 12 is closed before the drawing step so the text file is released.
                    FileClose(12)
                Else
                    ' Raw files hold only channel 0; each sample is two Singles, 8 bytes, Value1
                    ' for voltage followed by Value2 for current. Power arrays are not sized here.
                    ShowTrace(0) = True
                    ReDim CurvesToZero(0).XArray(TotalCount - 1)
                    ReDim CurvesToZero(0).YArray(TotalCount - 1)
                    ReDim CurvesToSample(0).XArray(TotalCount - 1)
                    ReDim CurvesToSample(0).YArray(TotalCount - 1)
                    ' The samples are assumed to be split evenly over _FileCount files; the
                    ' Integer assignment rounds the quotient.
                    ValuesPerFile = _ValueCount / _FileCount
                    ' The file number is 1-based and comes from a rounded-up quotient; the tiny
                    ' extra amount pushes exact halves up past the round-to-even rule. With
                    ' ValuesPerFile 1000, StartPoint 0 gives Round(0.5 + tiny) = 1, 999 gives 1
                    ' and 1000 gives 2.
                    FileNo = Convert.ToInt32(Math.Round((StartPoint / ValuesPerFile) + 0.50000000000001))
                    ' K is the sample index inside that file; StartPoint 2500 with 1000 samples
                    ' per file gives file 3 and K = 500.
                    K = StartPoint - ((FileNo - 1) * ValuesPerFile)

                    ' Recordings with several files use numbered names such as CoreFileName &
                    ' "3.raw"; a single recording has no number.
                    If FileCount > 1 Then
                        CurrentFile = CoreFileName & FileNo.ToString & ".raw"
                    Else
                        CurrentFile = CoreFileName & ".raw"
                    End If
                    ' A missing first file ends the rescan with the same manual reset as the CSV
                    ' path.
                    If System.IO.File.Exists(CurrentFile) = False Then
                        ProgressWindow.Hide()
                        _Rescanning = False
                        _AutoYAxesEnabled = True
                        Exit Sub
                    End If
                    ' FileShare.ReadWrite allows the file to be opened even while another handle
                    ' has it open for writing.
                    FS = New System.IO.FileStream(CurrentFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                    BR = New System.IO.BinaryReader(FS)
                    ' Each sample pair takes 8 bytes, so sample K begins at byte K * 8.
                    FS.Position = K * 8
                    Select Case Form1.DataCompression
                        Case Form1.CompressionMode.Average
                            Mins(0) = 0
                            Volts(0) = 0
                            Do
                                Count += 1
                                ' Each Single is read only if four whole bytes remain, so a
                                ' truncated file end never causes a read past the end.
                                If FS.Position + 4 <= FS.Length Then
                                    Value1 = BR.ReadSingle()
                                    ' Voltage values of 30 or more are left out of the sum.
                                    If Value1 < 30 Then Volts(0) += Value1
                                End If
                                If FS.Position + 4 <= FS.Length Then
                                    Value2 = BR.ReadSingle()
                                    ' Current values of 10 or more are left out of the sum; the
                                    ' divisor below is still Points.
                                    If Value2 < 10 Then Mins(0) += Value2
                                End If

                                If Count = Points Then
                                    Mins(0) = Mins(0) / Points
                                    Volts(0) = Volts(0) / Points
                                    If Rescans < TotalCount - 1 Then
                                        ' Raw files carry no timestamps, so x is rebuilt from the
                                        ' sample spacing; LeftXValue 2.0, Period 0.001, Points 2
                                        ' and Rescans 10 give 2.02.
                                        CurvesToZero(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Mins(0) > -10000000000.0 Then
                                            If Mins(0) > Max2 Then Max2 = Mins(0)
                                            If Mins(0) < Min2 Then Min2 = Mins(0)

                                            CurvesToZero(0).YArray(Rescans) = Mins(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToZero(0).YArray(Rescans) = CurvesToZero(0).YArray(Rescans - 1)
                                        Else : CurvesToZero(0).YArray(Rescans) = 0
                                        End If
                                        CurvesToSample(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Volts(0) > -10000000000.0 Then
                                            If Volts(0) > Max Then Max = Volts(0)
                                            If Volts(0) < Min Then Min = Volts(0)

                                            CurvesToSample(0).YArray(Rescans) = Volts(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToSample(0).YArray(Rescans) = CurvesToSample(0).YArray(Rescans - 1)
                                        Else : CurvesToSample(0).YArray(Rescans) = 0
                                        End If
                                    End If
                                    ' The counters and sums go back to their start values for the
                                    ' next group.
                                    Rescans += 1
                                    ProgressWindow.ProgressValue = Rescans
                                    Count = 0
                                    Mins(0) = 0
                                    Volts(0) = 0
                                    Application.DoEvents()


                                End If
                                ' With fewer than 8 bytes left no full sample pair remains, so
                                ' reading moves on to the next numbered file while plotted points
                                ' are still missing.
                                If FS.Position > FS.Length - 8 And Rescans < TotalCount Then
                                    'Dispose of the present binary reader 
                                    BR = Nothing
                                    FS.Close()
                                    FileNo += 1
                                    ' The next name always uses the numbered form.
                                    CurrentFile = CoreFileName & FileNo.ToString & ".raw"
                                    If System.IO.File.Exists(CurrentFile) = False Then
                                        Exit Do
                                    End If
                                    FS = New System.IO.FileStream(CurrentFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                                    BR = New System.IO.BinaryReader(FS)
                                    ' A following file continues the sequence, so it is read from
                                    ' its first byte.
                                    FS.Position = 0
                                End If
                            Loop While Rescans < TotalCount
                        Case Form1.CompressionMode.NegPeak
                            'Get the min value per section of size - Compression Factor
                            Mins(0) = 1.0E+10
                            Volts(0) = 1.0E+10
                            Do
                                Count += 1
                                If FS.Position + 4 <= FS.Length Then
                                    Value1 = BR.ReadSingle()
                                    If Value1 < 30 Then
                                        If Value1 < Volts(0) Then Volts(0) = Value1
                                    End If
                                End If
                                If FS.Position + 4 <= FS.Length Then
                                    Value2 = BR.ReadSingle()
                                    If Value2 < 10 Then
                                        If Value2 < Mins(0) Then Mins(0) = Value2
                                    End If
                                End If

                                ' A minimum still at 1.0E+10 fails the tests below, and the
                                ' previous y value is repeated.
                                If Count = Points Then
                                    If Rescans < TotalCount - 1 Then
                                        CurvesToZero(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Mins(0) < 10000000000.0 Then
                                            If Mins(0) > Max2 Then Max2 = Mins(0)
                                            If Mins(0) < Min2 Then Min2 = Mins(0)

                                            CurvesToZero(0).YArray(Rescans) = Mins(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToZero(0).YArray(Rescans) = CurvesToZero(0).YArray(Rescans - 1)
                                        Else : CurvesToZero(0).YArray(Rescans) = 0
                                        End If
                                        CurvesToSample(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Volts(0) < 10000000000.0 Then
                                            If Volts(0) > Max Then Max = Volts(0)
                                            If Volts(0) < Min Then Min = Volts(0)

                                            CurvesToSample(0).YArray(Rescans) = Volts(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToSample(0).YArray(Rescans) = CurvesToSample(0).YArray(Rescans - 1)
                                        Else : CurvesToSample(0).YArray(Rescans) = 0
                                        End If
                                    End If
                                    Rescans += 1
                                    ProgressWindow.ProgressValue = Rescans
                                    Count = 0
                                    Mins(0) = 1.0E+10
                                    Volts(0) = 1.0E+10
                                    Application.DoEvents()


                                End If
                                ' The move to the next file follows the same rule as in average
                                ' mode.
                                If FS.Position > FS.Length - 8 And Rescans < TotalCount Then
                                    'Dispose of the present binary reader 
                                    BR = Nothing
                                    FS.Close()
                                    FileNo += 1
                                    CurrentFile = CoreFileName & FileNo.ToString & ".raw"
                                    If System.IO.File.Exists(CurrentFile) = False Then
                                        Exit Do
                                    End If
                                    FS = New System.IO.FileStream(CurrentFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                                    BR = New System.IO.BinaryReader(FS)
                                    FS.Position = 0
                                End If
                            Loop While Rescans < TotalCount
                        ' The positive-peak raw loop mirrors the negative one with the comparisons
                        ' reversed and a start value of -1.0E+10.
                        Case Else
                            Mins(0) = -1.0E+10
                            Volts(0) = -1.0E+10
                            Do
                                Count += 1
                                If FS.Position + 4 <= FS.Length Then
                                    Value1 = BR.ReadSingle()
                                    If Value1 < 30 Then
                                        If Value1 > Volts(0) Then Volts(0) = Value1
                                    End If
                                End If
                                If FS.Position + 4 <= FS.Length Then
                                    Value2 = BR.ReadSingle()
                                    If Value2 < 10 Then
                                        If Value2 > Mins(0) Then Mins(0) = Value2
                                    End If
                                End If

                                ' Both x arrays get the same computed x for this group.
                                If Count = Points Then
                                    If Rescans < TotalCount - 1 Then
                                        CurvesToZero(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Mins(0) > -10000000000.0 Then
                                            If Mins(0) > Max2 Then Max2 = Mins(0)
                                            If Mins(0) < Min2 Then Min2 = Mins(0)

                                            CurvesToZero(0).YArray(Rescans) = Mins(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToZero(0).YArray(Rescans) = CurvesToZero(0).YArray(Rescans - 1)
                                        Else : CurvesToZero(0).YArray(Rescans) = 0
                                        End If
                                        CurvesToSample(0).XArray(Rescans) = LeftXValue + Period * Points * Rescans
                                        If Volts(0) > -10000000000.0 Then
                                            If Volts(0) > Max Then Max = Volts(0)
                                            If Volts(0) < Min Then Min = Volts(0)

                                            CurvesToSample(0).YArray(Rescans) = Volts(0)
                                        ElseIf Rescans > 0 Then
                                            CurvesToSample(0).YArray(Rescans) = CurvesToSample(0).YArray(Rescans - 1)
                                        Else : CurvesToSample(0).YArray(Rescans) = 0
                                        End If
                                    End If
                                    Rescans += 1
                                    ProgressWindow.ProgressValue = Rescans
                                    Count = 0
                                    Mins(0) = -1.0E+10
                                    Volts(0) = -1.0E+10
                                    Application.DoEvents()


                                End If
                                If FS.Position > FS.Length - 8 And Rescans < TotalCount Then
                                    'Dispose of the present binary reader 
                                    BR = Nothing
                                    FS.Close()
                                    FileNo += 1
                                    CurrentFile = CoreFileName & FileNo.ToString & ".raw"
                                    If System.IO.File.Exists(CurrentFile) = False Then
                                        ' As in the other two modes, a missing next file here
                                        ' leaves only the loop, so the points gathered so far are
                                        ' still drawn.
                                        Exit Do
                                    End If
                                    FS = New System.IO.FileStream(CurrentFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                                    BR = New System.IO.BinaryReader(FS)
                                    FS.Position = 0
                                End If
                            Loop While Rescans < TotalCount
                    End Select
                End If
                ' Every shown channel is drawn on the chart's three trace slots: 0 for current, 1
                ' for voltage and 2 for power.
                For I = 0 To 4
                    If ShowTrace(I) = True Then
                        If _ShowCurrent Then
                            ' Trailing entries whose x is exactly 0 are cut from both arrays
                            ' together; this drops the unwritten tail, and an array whose entries
                            ' are all zero shrinks to length 0 and is not drawn.
                            Do While CurvesToZero(I).XArray.Length > 0 AndAlso CurvesToZero(I).XArray(CurvesToZero(I).XArray.Length - 1) = 0
                                ReDim Preserve CurvesToZero(I).XArray(CurvesToZero(I).XArray.Length - 2)
                                ReDim Preserve CurvesToZero(I).YArray(CurvesToZero(I).YArray.Length - 2)
                            Loop
                            If CurvesToZero(I).XArray.Length > 0 Then
                                ' The current range spans every channel, because Max2 and Min2
                                ' were shared.
                                _YAxisMax = Max2
                                If Min2 = Max2 Then
                                    ' A flat trace would give a zero-height axis, so the minimum
                                    ' is pulled down by 1% of its size; Max2 5 gives Min2 4.95.
                                    ' When the value is 0 the range stays flat.
                                    Min2 = Max2 - 0.01 * Math.Abs(Max2)
                                End If
                                YAxisMin = Min2
                                UpdateTrace(CurvesToZero(I), 0)
                            End If
                        End If
                        If _ShowVoltage Then
                            Do While CurvesToSample(I).XArray.Length > 0 AndAlso CurvesToSample(I).XArray(CurvesToSample(I).XArray.Length - 1) = 0
                                ReDim Preserve CurvesToSample(I).XArray(CurvesToSample(I).XArray.Length - 2)
                                ReDim Preserve CurvesToSample(I).YArray(CurvesToSample(I).YArray.Length - 2)
                            Loop
                            If CurvesToSample(I).XArray.Length > 0 Then
                                _Y2AxisMax = Max
                                If Min = Max Then
                                    Min = Max - 0.01 * Math.Abs(Max)
                                End If
                                Y2AxisMin = Min
                                ' Voltage goes to slot 1 and uses the secondary Y2 axis.
                                UpdateTrace(CurvesToSample(I), 1)
                            End If
                        End If
                        If _ShowPower Then
                            Do While Curves(I).XArray.Length > 0 AndAlso Curves(I).XArray(Curves(I).XArray.Length - 1) = 0
                                ReDim Preserve Curves(I).XArray(Curves(I).XArray.Length - 2)
                                ReDim Preserve Curves(I).YArray(Curves(I).YArray.Length - 2)
                            Loop
                            If Curves(I).XArray.Length > 0 Then
                                ' Power uses the primary Y axis as current does, so when both are
                                ' shown the power range set here replaces the current range.
                                _YAxisMax = MaxPower
                                If MinPower = MaxPower Then
                                    MinPower = MaxPower - 0.01 * Math.Abs(MaxPower)
                                End If
                                YAxisMin = MinPower
                                UpdateTrace(Curves(I), 2)
                            End If
                        End If
                    End If
                Next
                ' CompressionFactor records how many raw samples stand behind each plotted point.
                CompressionFactor = Points
                ' The rescan menu item and button are disabled once the traces are redrawn.
                RescanToolStripMenuItem.Enabled = False
                RescanButton.Enabled = False
                ' The newest entry of _Rezoomable is marked False.
                _Rezoomable(_Rezoomable.Length - 1) = False
                ' SetYAxes runs after every range field above has been set.
                SetYAxes()
                _Rescanning = False
                ' Invalidate makes the chart repaint with the new traces.
                Me.MyChartDisplay.Invalidate()
                ConfirmZoomPan()
            End If
        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen, so file 12 is
            ' released even when the exception struck mid-read.
            FileClose()
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try
        Try
            ' FS is set only on the raw path; this also closes it when an exception stopped the
            ' raw loop.
            If FS Is Nothing = False Then
                BR = Nothing
                FS.Close()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        ' The flags and the progress window are reset after both normal completion and a caught
        ' exception.
        _Rescanning = False
        _AutoYAxesEnabled = True
        ProgressWindow.Hide()
    End Sub

End Class
