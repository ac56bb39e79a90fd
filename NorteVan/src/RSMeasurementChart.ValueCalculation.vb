' Computes statistics for the span between two chart positions, given in seconds, by rereading the
' recorded measurements from disk rather than from the plotted points. Both functions turn the
' span into a start sample and a sample count using Period, show ProgressWindow while they scan,
' and fill the ByRef result object passed in. Data come either from one CSV file, located by
' timestamp, or from one or more numbered .raw files of interleaved single-precision voltage and
' current pairs, opened in sequence as each one runs out. While _Rescanning is True both return
' True without reading anything; on an exception they log it, clear _Rescanning and return False.
Imports System.IO

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Calc with minimum, maximum and mean voltage, current and power, plus charge and
    ''' energy, for the span; the .raw path also fills RMS and AC RMS values. Returns True on
    ''' success and False when a data file is missing or reading throws.
    ''' </summary>
    Private Function CalculateIU(ByVal LeftXValue As Double, ByVal RightXValue As Double, ByRef Calc As CalculationResults) As Boolean
        'Calculates the current and voltage (and power) between the lines
        Dim InputStr As FileStream = Nothing
        Dim InputBin As BinaryReader
        Dim V, E As Single
        Dim P As Double = 0
        Dim I As Integer = 0
        Dim Left As Integer
        Dim Range As Integer
        Dim L As Integer = 0
        Dim U_cnt As Integer = 0
        Dim P_cnt As Integer = 0
        Dim FilePath As String
        Dim FileIndex As Integer
        Dim SecsPerFile As Integer
        Dim T_Label As Double
        Dim Line As String = ""
        Dim Values() As String
        ' Start column of each channel block, indexed by _ChannelNumber; stays -1 until the header
        ' scan finds that block.
        Dim ValueIndices() As Integer = {-1, -1, -1, -1, -1}
        Dim Start_Time As DateTime

        '''''''''''''''''''
        '  Measurements   '
        '''''''''''''''''''
        Dim Sorted As Boolean

        Try
            ' During a rescan nothing is read and Calc is not touched, yet Sorted is still set and
            ' the function returns True.
            If _Rescanning = False Then
                With Calc
                    ' Calculate indices for the boundaries of the measurements
                    Left = CInt(LeftXValue / Me.Period)
                    ' Both ends count as samples: 10 s to 20 s with Period 0.5 gives Left = 20 and
                    ' Range = 40 - 20 + 1 = 21. CInt rounds halves to even.
                    Range = CInt(RightXValue / Me.Period) - Left + 1
                    ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                    ProgressWindow.MaxProgress = Range
                    ProgressWindow.ProgressValue = 0
                    ProgressWindow.Title = "Calculating ..."
                    ProgressWindow.Show()
                    ' Must run before the loops below, which only add to the sums and compare
                    ' against the current extremes.
                    .Reset()

                    If Me.FileType.ToLower = "csv" Then
                        ' read data from one *CSV file
                        If File.Exists(CoreFileName) = False Then
                            ProgressWindow.Hide()
                            Return False
                        End If
                        ' File number 12 is the handle for every LineInput and EOF call below; the
                        ' Catch closes it through FileClose() without arguments, which closes all
                        ' files opened with FileOpen.
                        FileOpen(12, CoreFileName, OpenMode.Input)
                        Do
                            ' Leading lines that start with # are skipped; the first other line is
                            ' taken as the column header.
                            Line = LineInput(12)
                        Loop While Line.StartsWith("#") And EOF(12) = False
                        If Line <> "" Then
                            Values = Line.Split(Me._ValueSeparator)
                            ' Determine column number(s) for current / voltage
                            If (Values.Length > 1) Then
                                ' Header cells are checked by their second character. Channel
                                ' blocks start at columns 1, 4, 7, 10 and 13, with three columns each:
                                ' voltage, current and power at offsets 0, 1 and 2. A header cell
                                ' shorter than two characters throws, and the method then returns
                                ' False. -1 marks a channel that was not found.
                                If Values(1).Substring(1, 1) = "1" Then ValueIndices(0) = 1
                                If Values(1).Substring(1, 1) = "2" Then ValueIndices(0) = 2
                            End If
                            If (Values.Length > 4) Then
                                If Values(4).Substring(1, 1) = "2" Then ValueIndices(1) = 4
                            End If
                            If (Values.Length > 7) Then
                                If Values(7).Substring(1, 1) = "3" Then ValueIndices(2) = 7
                            End If
                            If (Values.Length > 10) Then
                                If Values(10).Substring(1, 1) = "4" Then ValueIndices(3) = 10
                            End If
                            If (Values.Length > 13) Then
                                If Values(13).Substring(1, 1) = "5" Then ValueIndices(4) = 13
                            End If
                        End If
                        ' The first data row after the header supplies time zero; each later row's
                        ' first column is turned into seconds since that moment, the same scale as
                        ' LeftXValue.
                        If EOF(12) = False Then Line = LineInput(12)
                        If Line <> "" Then
                            Values = Line.Split(Me._ValueSeparator)
                            Start_Time = Convert.ToDateTime(Values(0))
                        End If
                        ' Coarse skip without parsing: when Left is at least 1000, Left - 999 rows
                        ' are discarded, leaving a margin of rows for the timestamp search below;
                        ' for smaller Left the body never runs.
                        For j = 0 To Left - 1000
                            If EOF(12) = False Then Line = LineInput(12)
                        Next
                        ' Reads rows until one is stamped at or after LeftXValue; that row is left
                        ' in Line and becomes the first one processed by the next loop.
                        If EOF(12) = False Then
                            Do
                                Line = LineInput(12)
                                Values = Line.Split(_ValueSeparator)
                                T_Label = Convert.ToDateTime(Values(0)).Subtract(Start_Time).TotalSeconds
                            Loop While (T_Label < LeftXValue And EOF(12) = False)
                        End If
                        If EOF(12) = False Then
                            Do
                                ' Empty lines are skipped and do not count toward I.
                                If Line <> "" Then
                                    Values = Line.Split(_ValueSeparator)
                                    T_Label = Convert.ToDateTime(Values(0)).Subtract(Start_Time).TotalSeconds
                                    I += 1
                                    ' Cells starting with nan are left out of their own count, so
                                    ' each mean divides only by the readings that were present. A
                                    ' channel whose index is still -1 makes Values(-1) throw,
                                    ' which ends in False.
                                    If Not Values(ValueIndices(_ChannelNumber)).ToLower.StartsWith("nan") Then
                                        V = Val(Values(ValueIndices(_ChannelNumber)))
                                        U_cnt += 1
                                        If V > .VMax Then .VMax = V
                                        If V < .VMin Then .VMin = V
                                        .VAvg += V
                                    End If
                                    If Not Values(ValueIndices(_ChannelNumber) + 1).ToLower.StartsWith("nan") Then
                                        E = Val(Values(ValueIndices(_ChannelNumber) + 1))
                                        P_cnt += 1
                                        If E > .IMax Then .IMax = E
                                        If E < .IMin Then .IMin = E
                                        .IAvg += E
                                        ' Charge is a rectangle sum of current over time: a
                                        ' current of 2.0 held for 10 rows at Period 0.5 adds 10.
                                        .Charge += (E * Period)
                                    End If
                                    If Not Values(ValueIndices(_ChannelNumber) + 2).ToLower.StartsWith("nan") Then
                                        P = Val(Values(ValueIndices(_ChannelNumber) + 2))
                                        L += 1
                                        If P > .PMax Then .PMax = P
                                        If P < .PMin Then .PMin = P
                                        .PAVg += P
                                        ' Energy integrates power the same way, one Period per
                                        ' accepted reading.
                                        .Energy += P * Period
                                    End If
                                End If
                                ' The next line is read before the loop test, so the EOF test
                                ' decides whether this newly read line gets processed.
                                Line = LineInput(12)
                                ProgressWindow.ProgressValue = I
                            Loop While I < Range * _CompressionFactor And EOF(12) = False
                            ' Each mean uses its own count (P_cnt, U_cnt, L), not I.
                            .IAvg = .IAvg / P_cnt
                            .VAvg = .VAvg / U_cnt
                            .PAVg = .PAVg / L
                            ' Valid is set only when the accumulation loop ran; if the file ended
                            ' during the search it is not set here.
                            .Valid = True
                            FileClose(12)
                        End If
                    Else
                        ' Current and voltage measurements recorded by TORNETRA
                        SecsPerFile = CInt(CDbl(Me._ValueCount) / Me._FileCount)
                        ' SecsPerFile is samples per .raw file. FileIndex is the 1-based file
                        ' holding sample Left: the added 0.50000000000001 makes Math.Round, which
                        ' rounds halves to even, act as floor plus one. With SecsPerFile 3600,
                        ' Left 5000 gives 1.389 + 0.5, rounded to 2; Left 3600 gives 1.5000…, also
                        ' 2; Left 0 gives 1.
                        FileIndex = Convert.ToInt32(Math.Round((Left / SecsPerFile) + 0.50000000000001))
                        ' Left becomes the offset inside the chosen file: 5000 - (2 - 1) * 3600 =
                        ' 1400.
                        Left -= (FileIndex - 1) * SecsPerFile
                        ' Recordings split over several files carry the index in the name, such as
                        ' CoreFileName followed by 2 and .raw; a single-file recording has no
                        ' index.
                        If _FileCount > 1 Then
                            FilePath = Me.CoreFileName + FileIndex.ToString + ".raw"
                        Else
                            FilePath = Me.CoreFileName + ".raw"
                        End If
                        If File.Exists(FilePath) = False Then
                            ProgressWindow.Hide()
                            Return (False)
                        End If
                        ' FileShare.ReadWrite lets the file be opened while another process still
                        ' holds it open for writing.
                        InputStr = New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        InputBin = New BinaryReader(InputStr)
                        ' Each sample is 8 bytes, a voltage Single followed by a current Single,
                        ' so sample Left starts at byte Left * 8.
                        InputStr.Position = Left * 8
                        Do
                            I += 1
                            ' A value is read only when four bytes remain; otherwise V keeps its
                            ' value from the previous sample, and the same holds for E below.
                            If InputStr.Position + 4 <= InputStr.Length Then
                                V = InputBin.ReadSingle
                                ' Voltage readings of 30 or more are left out of all voltage
                                ' statistics and counts.
                                If V < 30 Then
                                    U_cnt += 1
                                    If V > .VMax Then .VMax = V
                                    If V < .VMin Then .VMin = V
                                    .VAvg += V
                                    ' Sum of squares, turned into RMS after the loop.
                                    .VRms += CDbl(V * V)
                                End If
                            End If
                            If InputStr.Position + 4 <= InputStr.Length Then
                                E = InputBin.ReadSingle
                                ' Current readings of 10 or more are left out of all current
                                ' statistics, charge and counts.
                                If E < 10 Then
                                    P_cnt += 1
                                    If E > .IMax Then .IMax = E
                                    If E < .IMin Then .IMin = E
                                    .IAvg += E
                                    .IRms += CDbl(E * E)
                                    .Charge += E * Period
                                End If
                            End If
                            ' Power is taken only when both values pass their limits, so L can be
                            ' smaller than U_cnt and P_cnt, and PAVg divides by L.
                            If V < 30 And E < 10 Then
                                L += 1
                                P = CDbl(E * V)
                                If P > .PMax Then .PMax = P
                                If P < .PMin Then .PMin = P
                                .PAVg += P
                                .Energy += P * Period
                            End If
                            ' When less than one full sample remains and more are needed, the next
                            ' numbered file is opened at its start, letting a span cross file
                            ' boundaries. If that file is missing the function returns False at
                            ' once. The next name always carries an index, even when _FileCount is
                            ' 1.
                            If InputStr.Position > InputStr.Length - 8 And I < Range Then
                                InputBin = Nothing
                                InputStr.Close()
                                FileIndex += 1
                                FilePath = Me.CoreFileName + FileIndex.ToString + ".raw"
                                If File.Exists(FilePath) = False Then
                                    Return (False)
                                End If
                                InputStr = New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                InputBin = New BinaryReader(InputStr)
                                InputStr.Position = 0
                            End If
                            ProgressWindow.ProgressValue = I
                        Loop While I < Range
                        .IAvg = .IAvg / P_cnt
                        .VAvg = .VAvg / U_cnt
                        .PAVg = .PAVg / L
                        ' RMS is the square root of the mean square over the accepted readings
                        ' only.
                        .IRms = System.Math.Sqrt(.IRms / P_cnt)
                        .VRms = System.Math.Sqrt(.VRms / U_cnt)
                        ' AC RMS removes the mean: readings 1 and 3 give mean 2, RMS sqrt(5) ≈
                        ' 2.236 and AC RMS sqrt(5 - 4) = 1, the population standard deviation.
                        .IAcRms = System.Math.Sqrt((.IRms * .IRms) - (.IAvg * .IAvg))
                        .VAcRms = System.Math.Sqrt((.VRms * .VRms) - (.VAvg * .VAvg))
                        .Valid = True
                    End If
                End With
            End If
            ' Reached only without an exception; the Catch leaves Sorted False.
            Sorted = True
        Catch ex As Exception
            Call FileClose()
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try

        Try
            ' Closes the .raw stream on both the success and the failure path; the CSV path uses
            ' file number 12 instead, so InputStr stays Nothing there.
            If InputStr IsNot Nothing Then
                InputBin = Nothing
                InputStr.Close()
            End If
        Catch exception As Exception
            Form1.ProgramLogging(exception.ToString)
        End Try
        ' Runs on every path that reaches this point, including the rescan case where the window
        ' was never shown.
        ProgressWindow.Hide()
        Return Sorted
    End Function

    ''' <summary>
    ''' Fills Calc with minimum, maximum and mean power and energy for the span. On the CSV path
    ''' only the power column is read and results go into the array slot for _ChannelNumber; on the
    ''' .raw path power is computed from each voltage and current pair and stored in slot 0.
    ''' </summary>
    Private Function CalculatePower(ByVal LeftXValue As Double, ByVal RightXValue As Double, ByVal Channel1 As Integer, ByVal Channel2 As Integer, ByRef Calc As PowerResults) As Boolean
        Dim InputStr As FileStream = Nothing
        Dim InputBin As BinaryReader
        Dim V, E As Single
        Dim P As Double = 0
        Dim I As Integer = 0
        Dim Left As Integer
        Dim Range As Integer
        Dim L As Integer = 0
        Dim FilePath As String
        Dim FileIndex As Integer
        Dim SecsPerFile As Integer
        Dim T_Label As Double
        Dim Line As String = ""
        Dim Values() As String
        ' Four entries, so only channel blocks at columns 1, 4, 7 and 10 are recognised; the block
        ' at column 13 that CalculateIU checks is not looked for here.
        Dim ValueIndices() As Integer = {-1, -1, -1, -1}
        Dim Start_Time As DateTime
        Dim Sorted As Boolean

        Try
            If _Rescanning = False Then
                With Calc
                    ' Calculate indices for the boundaries of the measurements
                    Left = CInt(LeftXValue / Me.Period)
                    Range = CInt(RightXValue / Me.Period) - Left + 1
                    ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                    ProgressWindow.MaxProgress = Range
                    ProgressWindow.ProgressValue = 0
                    ProgressWindow.Title = "Calculating ..."
                    ProgressWindow.Show()
                    .Reset()
                    If Me.FileType.ToLower = "csv" Then
                        ' read data from one *CSV file
                        If File.Exists(CoreFileName) = False Then
                            ProgressWindow.Hide()
                            Return False
                        End If
                        ' CSV reading follows CalculateIU step by step: skip # lines, scan the
                        ' header, take the first data row as time zero, skip ahead coarsely, then
                        ' search by timestamp.
                        FileOpen(12, CoreFileName, OpenMode.Input)
                        Do
                            Line = LineInput(12)
                        Loop While Line.StartsWith("#") And EOF(12) = False
                        If Line <> "" Then
                            Values = Line.Split(Me._ValueSeparator)
                            ' Determine column number(s) for current / voltage
                            If (Values.Length > 1) Then
                                If Values(1).Substring(1, 1) = "1" Then ValueIndices(0) = 1
                                If Values(1).Substring(1, 1) = "2" Then ValueIndices(0) = 2
                            End If
                            If (Values.Length > 4) Then
                                If Values(4).Substring(1, 1) = "2" Then ValueIndices(1) = 4
                            End If
                            If (Values.Length > 7) Then
                                If Values(7).Substring(1, 1) = "3" Then ValueIndices(2) = 7
                            End If
                            If (Values.Length > 10) Then
                                If Values(10).Substring(1, 1) = "4" Then ValueIndices(3) = 10
                            End If
                        End If
                        If EOF(12) = False Then Line = LineInput(12)
                        If Line <> "" Then
                            Values = Line.Split(Me._ValueSeparator)
                            Start_Time = Convert.ToDateTime(Values(0))
                        End If
                        For j = 0 To Left - 1000
                            If EOF(12) = False Then Line = LineInput(12)
                        Next
                        If EOF(12) = False Then
                            Do
                                Line = LineInput(12)
                                Values = Line.Split(_ValueSeparator)
                                T_Label = Convert.ToDateTime(Values(0)).Subtract(Start_Time).TotalSeconds
                            Loop While (T_Label < LeftXValue And EOF(12) = False)
                        End If
                        If EOF(12) = False Then
                            Do
                                If Line <> "" Then
                                    Values = Line.Split(_ValueSeparator)
                                    T_Label = Convert.ToDateTime(Values(0)).Subtract(Start_Time).TotalSeconds
                                    I += 1
                                    ' Only the power column, offset 2 in the channel block, is
                                    ' read; nan cells are skipped and not counted in L.
                                    If Not Values(ValueIndices(Me._ChannelNumber) + 2).ToLower.StartsWith("nan") Then
                                        P = Val(Values(ValueIndices(Me._ChannelNumber) + 2))
                                        L += 1
                                        If P > .PMax(_ChannelNumber) Then .PMax(_ChannelNumber) = P
                                        If P < .PMin(_ChannelNumber) Then .PMin(_ChannelNumber) = P
                                        .PAvg(_ChannelNumber) += P
                                        ' Energy adds power times Period for each accepted
                                        ' reading, kept per channel.
                                        .Energy(Me._ChannelNumber) += P * Period
                                    End If
                                End If
                                Line = LineInput(12)
                                ProgressWindow.ProgressValue = I
                            Loop While I < Range * _CompressionFactor And EOF(12) = False
                            ' Mean over the L power readings found for the selected channel.
                            .PAvg(_ChannelNumber) = .PAvg(_ChannelNumber) / L
                            .Valid = True
                            FileClose(12)
                        End If
                    Else
                        ' IF .ATT file
                        SecsPerFile = CInt(CDbl(Me._ValueCount) / Me._FileCount)
                        ' File choice and in-file offset use the same floor-plus-one scheme as
                        ' CalculateIU.
                        FileIndex = Convert.ToInt32(Math.Round((Left / SecsPerFile) + 0.50000000000001))
                        Left -= (FileIndex - 1) * SecsPerFile
                        If _FileCount > 1 Then
                            FilePath = Me.CoreFileName + FileIndex.ToString + ".raw"
                        Else
                            FilePath = Me.CoreFileName + ".raw"
                        End If
                        If File.Exists(FilePath) = False Then
                            ProgressWindow.Hide()
                            Return (False)
                        End If
                        InputStr = New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        InputBin = New BinaryReader(InputStr)
                        ' Each sample is a voltage Single followed by a current Single, 8 bytes in
                        ' all.
                        InputStr.Position = Left * 8
                        Do
                            I += 1
                            ' Both Singles of a sample are read after a single check that four
                            ' bytes remain; when the check fails, V and E keep the previous
                            ' sample's values.
                            If InputStr.Position + 4 <= InputStr.Length Then
                                V = InputBin.ReadSingle
                                E = InputBin.ReadSingle
                            End If
                            ' Same limits as CalculateIU: a sample adds to power only when voltage
                            ' is below 30 and current below 10.
                            If V < 30 And E < 10 Then
                                L += 1
                                P = CDbl(E * V)
                                If P > .PMax(0) Then .PMax(0) = P
                                If P < .PMin(0) Then .PMin(0) = P
                                .PAvg(0) += P
                                .Energy(0) += P * Period
                            End If
                            ' Moves to the next numbered file when less than one sample remains
                            ' and more are needed; a missing file returns False at once.
                            If InputStr.Position > InputStr.Length - 8 And I < Range Then
                                InputBin = Nothing
                                InputStr.Close()
                                FileIndex += 1
                                FilePath = Me.CoreFileName + FileIndex.ToString + ".raw"
                                If File.Exists(FilePath) = False Then
                                    Return (False)
                                End If
                                InputStr = New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                InputBin = New BinaryReader(InputStr)
                                InputStr.Position = 0
                            End If
                            ProgressWindow.ProgressValue = I
                        Loop While I < Range
                        ' Mean power over the L accepted samples.
                        .PAvg(0) = .PAvg(0) / L
                        .Valid = True
                    End If
                End With
            End If
            ' Reached only without an exception; otherwise Sorted stays False.
            Sorted = True
        Catch ex As Exception
            Call FileClose()
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try

        Try
            ' Closes the .raw stream on success and after a caught exception alike.
            If InputStr IsNot Nothing Then
                InputBin = Nothing
                InputStr.Close()
            End If
        Catch exception As Exception
            Form1.ProgramLogging(exception.ToString)
        End Try
        ' Hidden on every path that reaches here, including the rescan case where it was never
        ' shown.
        ProgressWindow.Hide()
        Return Sorted
    End Function

End Class
