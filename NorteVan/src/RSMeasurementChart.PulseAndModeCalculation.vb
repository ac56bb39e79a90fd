' Computes summary statistics over a time window of a recorded measurement, read either from one
' CSV file or from a series of binary .raw files. CalculatePulse finds a low and a high level for
' voltage and current, and CalculateMode splits the time, charge and energy of the window across
' current ranges. Both turn the window bounds into sample indexes through Period, open the data
' under file number 12 or a FileStream, and show ProgressWindow while they work. The CSV column
' layout comes from the first non-comment line. Both skip all work when _Rescanning is set, and
' both log any exception and return False.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TreeView
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs two full passes over the window. The first pass fills the Min and Max fields of Pulse.
    ''' The second pass sorts each reading into one of 16 equal-width bins between those limits. The
    ''' mean of the fullest bin in each half then becomes the Low or High value. Returns True when
    ''' the calculation finished or was skipped for rescanning, and False when a file is missing or
    ''' an exception occurs.
    ''' </summary>
    Private Function CalculatePulse(ByVal LeftXValue As Double, ByVal RightXValue As Double, ByRef Pulse As PulseResults) As Boolean
        Dim fileData As FileStream
        Dim TimeStamp As DateTime
        Dim NextFile As Integer
        Dim Readingsv As Single = 0
        Dim Readingsi As Single = 0
        Dim ValueCount As Integer = 0
        Dim StartIndex As Integer
        Dim Count As Integer
        Dim CurrentCount As Integer = 0
        Dim ValueSubIndex As Integer
        Dim BinaryRead As BinaryReader
        Dim filename As String
        Dim Delta As Double
        Dim Line As String = "" 'data line
        Dim LineParts() As String
        ' One entry per channel, indexed by _ChannelNumber: the CSV column holding that channel's
        ' voltage, with its current in the next column.
        Dim StartIndexes() As Integer = {-1, -1, -1, -1, -1}
        Dim MemoryRead As Boolean
        ' 16 histogram bins per quantity: VCount and ICount count the readings in each bin, and
        ' the ValueSum arrays add them up and later hold the bin means.
        Dim VBins(15) As Double
        Dim IBins(15) As Double
        Dim VCount(15) As Integer
        Dim ICount(15) As Integer
        Dim VValueSum(15) As Double
        Dim IValueSum(15) As Double
        Dim VStep As Double
        Dim IStep As Double

        Try
            ' While a rescan is running, nothing is computed and the function still returns True.
            If _Rescanning = False Then

                Dim MaxBin As Integer
                Dim MinBin As Integer
                Dim Index As Integer


                Dim LeftIndex As Integer
                Dim RightIndex As Integer
                Dim Values As Integer

                '--------------------------------------- get actual grid settings
                With Pulse
                    ' Assigning to an Integer rounds the quotient. With LeftXValue 12.34 s,
                    ' RightXValue 20 s and Period 0.01 s, LeftIndex is 1234, RightIndex is 2000
                    ' and Values is 767.
                    LeftIndex = LeftXValue / Period
                    RightIndex = (RightXValue / Period)
                    Values = RightIndex - LeftIndex + 1
                    ProgressWindow.Location = New Point(Me.Location.X + (Me.Width - ProgressWindow.Width) / 2, Me.Location.Y + (Me.Height - ProgressWindow.Height) / 2)
                    ' This call sets the window's final position and replaces the one computed on
                    ' the line above.
                    ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                    ' Each pass fills half of this range: the CSV passes divide their doubled
                    ' counter by four, and the raw passes divide by two.
                    ProgressWindow.MaxProgress = Values
                    ProgressWindow.ProgressValue = 0
                    ProgressWindow.Title = "Calculating ..."
                    ProgressWindow.Show()

                    ' The Min and Max fields of Pulse are only widened by the comparisons below,
                    ' so they must be put back to their start values before each calculation.
                    .Reset()

                    If FileType.ToLower = "csv" Then
                        ' use csv file


                        If System.IO.File.Exists(CoreFileName) = False Then
                            ProgressWindow.Hide()
                            Return False
                        End If

                        ' File number 12 is the same handle that both passes and CalculateMode
                        ' use, and the Catch block releases it with FileClose().
                        FileOpen(12, CoreFileName, OpenMode.Input)

                        'skip header lines
                        Do
                            ' Skips every line that starts with "#". The first other line is left
                            ' in Line and is read as the column header.
                            Line = LineInput(12)
                        Loop While Line.StartsWith("#") And EOF(12) = False

                        'find order of voltage and current columns ----------------------------------------------------------------------------------
                        If Line <> "" Then
                            LineParts = Line.Split(_ValueSeparator)
                            If LineParts.Length > 1 Then
                                ' The first line after the "#" header holds the column names. The
                                ' second character of columns 1, 4, 7, 10 and 13 gives the channel
                                ' digit. An entry left at -1 means that channel's columns were not
                                ' found.
                                If LineParts(1).Substring(1, 1) = "1" Then StartIndexes(0) = 1
                                If LineParts(1).Substring(1, 1) = "2" Then StartIndexes(0) = 2

                                If LineParts.Length > 4 Then
                                    If LineParts(4).Substring(1, 1) = "2" Then StartIndexes(1) = 4
                                End If

                                If LineParts.Length > 7 Then
                                    If LineParts(7).Substring(1, 1) = "3" Then StartIndexes(2) = 7
                                End If

                                If LineParts.Length > 10 Then
                                    If LineParts(10).Substring(1, 1) = "4" Then StartIndexes(3) = 10
                                End If

                                If LineParts.Length > 13 Then
                                    If LineParts(13).Substring(1, 1) = "5" Then StartIndexes(4) = 13
                                End If
                            End If
                        End If


                        'read first time value to get initial time
                        If EOF(12) = False Then Line = LineInput(12)
                        ' The first data row sets TimeStamp, and every Delta below is measured in
                        ' seconds from it, so LeftXValue and RightXValue are seconds from the
                        ' start of the file.
                        If Line <> "" Then
                            LineParts = Line.Split(_ValueSeparator)
                            TimeStamp = Convert.ToDateTime(LineParts(0))
                        End If

                        ' Jumps ahead by line count, assuming about one row per Period, but stops
                        ' 1000 rows short of LeftIndex. The time-based loop below then finds the
                        ' exact start. For LeftIndex below 1000 nothing is skipped.
                        For Index = 0 To LeftIndex - 1000
                            If EOF(12) = False Then Line = LineInput(12)
                        Next

                        'now data is read from start value to end value
                        If EOF(12) = False Then
                            ' Stops at the first row whose time is at or after LeftXValue. That
                            ' row stays in Line and becomes the first one the next loop processes.
                            Do
                                Line = LineInput(12)
                                LineParts = Line.Split(_ValueSeparator)
                                Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds
                            Loop While Delta < LeftXValue And EOF(12) = False
                        End If

                        If EOF(12) = False Then
                            Do
                                If Line <> "" Then


                                    LineParts = Line.Split(_ValueSeparator)


                                    ' ValueCount advances by two per data line, which is why the
                                    ' loop limit doubles Values and the progress value quarters it.
                                    ValueCount += 1

                                    Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds


                                    ValueCount += 1

                                    ' "nan" entries are left out of both the range and the count.
                                    ' Val turns the text into a number, and Count and CurrentCount
                                    ' give the base for the 1.25% threshold later on.
                                    If LineParts(StartIndexes(_ChannelNumber)).ToLower.StartsWith("nan") = False Then
                                        Readingsv = Val(LineParts(StartIndexes(_ChannelNumber)))
                                        Count += 1
                                        ' count the number of measurments (within range)
                                        If Readingsv > .VMax Then .VMax = Readingsv
                                        If Readingsv < .VMin Then .VMin = Readingsv
                                    End If
                                    If LineParts(StartIndexes(_ChannelNumber) + 1).ToLower.StartsWith("nan") = False Then
                                        Readingsi = Val(LineParts(StartIndexes(_ChannelNumber) + 1))
                                        CurrentCount += 1
                                        ' count the number of measurments (within range)
                                        If Readingsi > .IMax Then .IMax = Readingsi
                                        If Readingsi < .IMin Then .IMin = Readingsi
                                    End If

                                End If

                                ' The next row is read only after the current one has been
                                ' processed, so the loop works one row behind the reader.
                                Line = LineInput(12)

                                ' ValueCount has reached 2 * Values at the end of this pass, so
                                ' the bar stands at Values / 2, which is half of MaxProgress.
                                ProgressWindow.ProgressValue = ValueCount / 4

                            Loop While ValueCount < 2 * Values And EOF(12) = False

                        End If
                        FileClose(12)


                        ' Splits the range into 16 steps. The tiny addend keeps the step above
                        ' zero when every reading is the same, so the division in the bin formula
                        ' still works.
                        IStep = (.IMax - .IMin) / 16 + 0.0000000001
                        VStep = (.VMax - .VMin) / 16 + 0.0000000001


                        For Index = 0 To 15
                            IBins(Index) = .IMin + (Index * IStep)
                            VBins(Index) = .VMin + (Index * VStep)
                            IValueSum(Index) = 0
                            VValueSum(Index) = 0
                        Next


                        ' The second pass reopens the file and repeats the same skipping, so it
                        ' visits exactly the rows that the first pass used for the limits.
                        FileOpen(12, CoreFileName, OpenMode.Input)

                        'skip header lines
                        Do
                            Line = LineInput(12)
                        Loop While Line.StartsWith("#") And EOF(12) = False


                        ' Reads and drops the first data row so that the line positions match the
                        ' first pass. TimeStamp keeps the value read in the first pass.
                        If EOF(12) = False Then Line = LineInput(12)

                        For Index = 0 To LeftIndex - 1000
                            If EOF(12) = False Then Line = LineInput(12)
                        Next

                        'now data is read from start value to end value
                        If EOF(12) = False Then
                            Do
                                Line = LineInput(12)
                                LineParts = Line.Split(_ValueSeparator)
                                Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds
                            Loop While Delta < LeftXValue And EOF(12) = False
                        End If

                        ' Reset so that the second pass again stops after Values rows.
                        ValueCount = 0
                        If EOF(12) = False Then
                            Do
                                If Line <> "" Then
                                    LineParts = Line.Split(_ValueSeparator)


                                    ValueCount += 1

                                    Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds


                                    ValueCount += 1

                                    If LineParts(StartIndexes(_ChannelNumber)).ToLower.StartsWith("nan") = False Then
                                        Readingsv = Val(LineParts(StartIndexes(_ChannelNumber)))
                                        ' Converting to Integer rounds half to even, so
                                        ' subtracting 0.5 gives about the floor. With VMin 0 and
                                        ' VStep about 1, a reading of 5.3 gives 4.8, which goes to
                                        ' bin 5. The minimum gives -0.5, which goes to bin 0, and
                                        ' the maximum gives just under 15.5, which goes to bin 15.
                                        MaxBin = (Readingsv - .VMin) / VStep - 0.5
                                        VCount(MaxBin) += 1
                                        VValueSum(MaxBin) += Readingsv
                                    End If
                                    If LineParts(StartIndexes(_ChannelNumber) + 1).ToLower.StartsWith("nan") = False Then
                                        Readingsi = Val(LineParts(StartIndexes(_ChannelNumber) + 1))
                                        MinBin = (Readingsi - .IMin) / IStep - 0.5
                                        ICount(MinBin) += 1
                                        IValueSum(MinBin) += Readingsi
                                    End If
                                End If

                                Line = LineInput(12)

                                ' Carries on from Values / 2 and reaches Values when this pass
                                ' ends.
                                ProgressWindow.ProgressValue = (2 * Values + ValueCount) / 4

                            Loop While ValueCount < 2 * Values And EOF(12) = False

                        End If
                        FileClose(12)


                    Else
                        ' use raw files

                        ValueSubIndex = _ValueCount / _FileCount

                        ' The small addend makes an exact .5 round upward, which gives
                        ' floor(LeftIndex / ValueSubIndex) + 1. For example, with 1000 values per
                        ' file, LeftIndex 2500 gives file 3, LeftIndex 1999 gives file 2 and
                        ' LeftIndex 0 gives file 1.
                        NextFile = Convert.ToInt32(Math.Round((LeftIndex / ValueSubIndex) + 0.50000000000001))
                        ' The sample's position inside that file: LeftIndex 2500 with 1000 values
                        ' per file gives 500.
                        StartIndex = LeftIndex - (NextFile - 1) * ValueSubIndex

                        ' set filename
                        If _FileCount > 1 Then
                            ' With more than one file, the file number is added directly after
                            ' CoreFileName. A single file has no number.
                            filename = CoreFileName & NextFile.ToString & ".raw"
                        Else
                            filename = CoreFileName & ".raw"
                        End If

                        If System.IO.File.Exists(filename) = False Then
                            ProgressWindow.Hide()
                            Return False
                        End If


                        ' FileShare.ReadWrite lets the file be opened even while another process
                        ' still has it open for writing.
                        fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        BinaryRead = New BinaryReader(fileData)

                        ' set streamposition to actual grid value minus offset if necessary
                        fileData.Position = StartIndex * 8


                        ' number of values read = valuecount
                        Do
                            ValueCount += 1

                            ' only read if reasonable data are available - else - end of data!
                            If fileData.Position + 4 <= fileData.Length Then
                                ' Each sample takes 8 bytes, a Single voltage followed by a Single
                                ' current, which is why the start position is StartIndex * 8.
                                ' Voltages of 30 or more and currents of 10 or more are left out
                                ' of the limits and the counts.
                                Readingsv = BinaryRead.ReadSingle
                                If Readingsv < 30 Then
                                    Count += 1
                                    ' count the number of measurments (within range)
                                    If Readingsv > .VMax Then .VMax = Readingsv
                                    If Readingsv < .VMin Then .VMin = Readingsv
                                End If
                            End If

                            If fileData.Position + 4 <= fileData.Length Then
                                Readingsi = BinaryRead.ReadSingle
                                If Readingsi < 10 Then
                                    CurrentCount += 1
                                    ' count the number of measurments (within range)
                                    If Readingsi > .IMax Then .IMax = Readingsi
                                    If Readingsi < .IMin Then .IMin = Readingsi
                                End If
                            End If

                            'check file size against actual readings
                            If (fileData.Position > fileData.Length - 8) And (ValueCount < Values) Then
                                ' Once less than one full 8-byte sample is left and more values
                                ' are needed, the next numbered file is opened from its start. If
                                ' that file is missing, the function returns False.
                                BinaryRead = Nothing
                                fileData.Close()

                                NextFile += 1
                                filename = CoreFileName & NextFile.ToString & ".raw"

                                If System.IO.File.Exists(filename) = False Then
                                    ProgressWindow.Hide()
                                    Return False
                                End If

                                fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                BinaryRead = New BinaryReader(fileData)
                                fileData.Position = 0
                            End If

                            'progress info in GUI
                            ProgressWindow.ProgressValue = ValueCount / 2

                        Loop While ValueCount < Values

                        ' The first raw pass ends here. Its stream is closed before the second
                        ' pass opens the start file again.
                        BinaryRead = Nothing
                        fileData.Close()

                        ' Same step rule as the CSV path. The tiny addend keeps the step non-zero
                        ' when every reading is the same.
                        IStep = (.IMax - .IMin) / 16 + 0.0000000001
                        VStep = (.VMax - .VMin) / 16 + 0.0000000001


                        For Index = 0 To 15
                            IBins(Index) = .IMin + (Index * IStep)
                            VBins(Index) = .VMin + (Index * VStep)
                            IValueSum(Index) = 0
                            VValueSum(Index) = 0
                        Next


                        ' Selects the same start file and the same StartIndex as the first pass.
                        ' The first pass has already checked that the file exists.
                        NextFile = Convert.ToInt32(Math.Round((LeftIndex / ValueSubIndex) + 0.50000000000001))

                        ' set filename
                        If _FileCount > 1 Then
                            filename = CoreFileName & NextFile.ToString & ".raw"
                        Else
                            filename = CoreFileName & ".raw"
                        End If

                        fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        BinaryRead = New BinaryReader(fileData)

                        ' set streamposition to actual grid value minus offset if necessary
                        fileData.Position = StartIndex * 8


                        ' number of values read = valuecount
                        ValueCount = 0
                        Do
                            ValueCount += 1

                            ' only read if reasonable data are available - else - end of data!
                            If fileData.Position + 4 <= fileData.Length Then
                                Readingsv = BinaryRead.ReadSingle
                                If Readingsv < 30 Then
                                    ' Uses the same filters and the same rounding as the first
                                    ' pass, so every reading that was counted there also finds a
                                    ' bin from 0 to 15 here.
                                    MaxBin = (Readingsv - .VMin) / VStep - 0.5
                                    VCount(MaxBin) += 1
                                    VValueSum(MaxBin) += Readingsv
                                End If
                            End If

                            If fileData.Position + 4 <= fileData.Length Then
                                Readingsi = BinaryRead.ReadSingle
                                If Readingsi < 10 Then
                                    MinBin = (Readingsi - .IMin) / IStep - 0.5
                                    ICount(MinBin) += 1
                                    IValueSum(MinBin) += Readingsi
                                End If
                            End If

                            'check file size against actual readings
                            If (fileData.Position > fileData.Length - 8) And (ValueCount < Values) Then
                                BinaryRead = Nothing
                                fileData.Close()

                                NextFile += 1
                                filename = CoreFileName & NextFile.ToString & ".raw"

                                If System.IO.File.Exists(filename) = False Then
                                    ProgressWindow.Hide()
                                    Return False
                                End If

                                fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                BinaryRead = New BinaryReader(fileData)
                                fileData.Position = 0
                            End If

                            'progress info in GUI
                            ProgressWindow.ProgressValue = (Values + ValueCount) / 2

                        Loop While ValueCount < Values

                    End If


                    ' Turns each bin sum into a bin mean. An empty bin gives 0/0, which is NaN in
                    ' Double arithmetic, but the threshold test below never picks an empty bin.
                    For Index = 0 To 15
                        'always use mean value to calculate 
                        VValueSum(Index) = VValueSum(Index) / VCount(Index)
                        IValueSum(Index) = IValueSum(Index) / ICount(Index)
                    Next


                    'need low and high voltage and current

                    ' MaxBin is the fullest voltage bin, MinBin the fullest current bin

                    MaxBin = 0
                    MinBin = 0
                    ' Looks only at bins 0 to 7 for the low level. On a tie the lower bin index
                    ' stays.
                    For Index = 1 To 7
                        If VCount(Index) > VCount(MaxBin) Then MaxBin = Index
                    Next
                    For Index = 1 To 7
                        If ICount(Index) > ICount(MinBin) Then MinBin = Index
                    Next
                    ' A bin is used only if it holds more than 1.25% of the counted readings. With
                    ' 2000 voltage readings it needs at least 26. Otherwise the plain minimum is
                    ' used.
                    If VCount(MaxBin) > 0.0125 * Count Then
                        .VLow = VValueSum(MaxBin)
                    Else
                        .VLow = .VMin
                    End If
                    If ICount(MinBin) > 0.0125 * CurrentCount Then
                        .ILow = IValueSum(MinBin)
                    Else
                        .ILow = .IMin
                    End If

                    ' Bins 8 to 15, the upper half, give the high level, using the same tie rule
                    ' and threshold.
                    MaxBin = 8
                    MinBin = 8
                    For Index = 9 To 15
                        If VCount(Index) > VCount(MaxBin) Then MaxBin = Index
                    Next
                    For Index = 9 To 15
                        If ICount(Index) > ICount(MinBin) Then MinBin = Index
                    Next
                    If VCount(MaxBin) > 0.0125 * Count Then
                        .VHigh = VValueSum(MaxBin)
                    Else
                        .VHigh = .VMax
                    End If
                    If ICount(MinBin) > 0.0125 * CurrentCount Then
                        .IHigh = IValueSum(MinBin)
                    Else
                        .IHigh = .IMax
                    End If

                    ' Set only after all four levels are assigned. An exception before this point
                    ' leaves Valid as Reset left it.
                    .Valid = True

                End With
            End If
            ' Reached without an exception, so the function returns True, even when the
            ' _Rescanning guard skipped the calculation.
            MemoryRead = True


        Catch ex As Exception
            ' FileClose without arguments releases every file number that is still open, including
            ' 12. MemoryRead stays False, so the caller gets False.
            FileClose() ' close all files
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try
        
        Try
            ' On the CSV path fileData is never assigned, so this only closes a raw stream.
            If fileData IsNot Nothing Then
                BinaryRead = Nothing
                fileData.Close()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

        ' Hidden on every path that reaches the end, whether the calculation succeeded or failed.
        ProgressWindow.Hide()
        Return MemoryRead

    End Function

    ''' <summary>
    ''' Divides the window's time, charge (current × time) and energy (current × voltage × time)
    ''' among the rows of Modes by current range. It appends one result row per mode to ModeResults,
    ''' including each mode's share of the totals. Returns False when a file is missing or an
    ''' exception occurs.
    ''' </summary>
    Private Function CalculateMode(ByVal LeftXValue As Double, ByVal RightXValue As Double, ByRef Modes As TableCollection.OperationModesDataTable, ByRef ModeResults As TableCollection.OperationModeResultsDataTable) As Boolean
        Dim fileData As FileStream
        Dim TimeStamp As DateTime
        Dim NextFile As Integer
        Dim Readingsv As Single = 0
        Dim Readingsi As Single = 0
        Dim ValueCount As Integer = 0
        Dim StartIndex As Integer
        Dim ValueSubIndex As Integer
        Dim BinaryRead As BinaryReader
        Dim filename As String
        Dim Delta As Double
        Dim Line As String = "" 'data line
        Dim LineParts() As String
        Dim StartIndexes() As Integer = {-1, -1, -1, -1, -1}
        Dim ModeIndex As Integer
        Dim ModeRow As TableCollection.OperationModeResultsRow
        ' One slot per mode row. Cmin and Cmax hold the current range, SumE the time, Sum the
        ' current × time and SumC the current × voltage × time.
        Dim Cmin(Modes.Rows.Count - 1) As Double
        Dim Cmax(Modes.Rows.Count - 1) As Double
        Dim Sum(Modes.Rows.Count - 1) As Double
        Dim SumC(Modes.Rows.Count - 1) As Double
        Dim SumE(Modes.Rows.Count - 1) As Double
        ' Totals over every accepted reading, whether or not it fell into a mode. They form the
        ' denominators of the share columns.
        Dim TotalTime As Double
        Dim TotalSumC As Double
        Dim TotalSumE As Double
        ' The time of the last accepted CSV reading, so each reading is weighted by the gap since
        ' the one before it.
        Dim PrevTime As Double
        Dim dTime As Double
        Dim Found As Boolean
        Dim MemoryRead As Boolean

        Try

            If _Rescanning = False Then

                Dim LeftIndex As Integer
                Dim RightIndex As Integer
                Dim Values As Integer

                LeftIndex = LeftXValue / Period
                RightIndex = (RightXValue / Period)
                Values = RightIndex - LeftIndex + 1
                ProgressWindow.Location = New Point(Me.Location.X + (Me.Width - ProgressWindow.Width) / 2, Me.Location.Y + (Me.Height - ProgressWindow.Height) / 2)
                ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                ProgressWindow.MaxProgress = Values
                ProgressWindow.ProgressValue = 0
                ProgressWindow.Title = "Calculating ..."
                ProgressWindow.Show()


                'initialize bins
                For ModeIndex = 0 To Modes.Rows.Count - 1
                    ' Val reads each row's MinValue and MaxValue as numbers. The ranges are tested
                    ' in row order.
                    Cmin(ModeIndex) = Val(Modes.Rows(ModeIndex)("MinValue"))
                    Cmax(ModeIndex) = Val(Modes.Rows(ModeIndex)("MaxValue"))
                    Sum(ModeIndex) = 0
                    SumC(ModeIndex) = 0
                    SumE(ModeIndex) = 0
                    PrevTime = LeftXValue
                Next

                If FileType.ToLower = "csv" Then
                    ' use csv file

                    If System.IO.File.Exists(CoreFileName) = False Then
                        ProgressWindow.Hide()
                        Return False
                    End If

                    ' Opening the file, reading the header and finding the start row follow the
                    ' same steps as the CSV path in CalculatePulse.
                    FileOpen(12, CoreFileName, OpenMode.Input)

                    'skip header lines
                    Do
                        Line = LineInput(12)
                    Loop While Line.StartsWith("#") And EOF(12) = False

                    'find order of current and voltage columns ----------------------------------------------------------------------------------
                    If Line <> "" And EOF(12) = False Then
                        LineParts = Line.Split(_ValueSeparator)
                        If LineParts.Length > 1 Then
                            If LineParts(1).Substring(1, 1) = "1" Then StartIndexes(0) = 1
                            If LineParts(1).Substring(1, 1) = "2" Then StartIndexes(0) = 2

                            If LineParts.Length > 4 Then
                                If LineParts(4).Substring(1, 1) = "2" Then StartIndexes(1) = 4
                            End If

                            If LineParts.Length > 7 Then
                                If LineParts(7).Substring(1, 1) = "3" Then StartIndexes(2) = 7
                            End If

                            If LineParts.Length > 10 Then
                                If LineParts(10).Substring(1, 1) = "4" Then StartIndexes(3) = 10
                            End If

                            If LineParts.Length > 13 Then
                                If LineParts(13).Substring(1, 1) = "5" Then StartIndexes(4) = 13
                            End If
                        End If
                    End If


                    'read first time value to get initial time
                    If EOF(12) = False Then
                        ' TimeStamp is the first data row, so Delta and LeftXValue are both
                        ' seconds from the start of the file.
                        Line = LineInput(12)
                        LineParts = Line.Split(_ValueSeparator)
                        TimeStamp = Convert.ToDateTime(LineParts(0))
                    End If

                    ' Skips ahead to 1000 rows short of LeftIndex. The time loop below then finds
                    ' the exact start row.
                    For ModeIndex = 0 To LeftIndex - 1000
                        If EOF(12) = False Then Line = LineInput(12)
                    Next

                    'now data is read from start value to end value
                    If EOF(12) = False Then
                        Do
                            Line = LineInput(12)
                            LineParts = Line.Split(_ValueSeparator)
                            Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds
                        Loop While Delta < LeftXValue And EOF(12) = False
                    End If

                    If EOF(12) = False Then
                        Do
                            If Line <> "" Then
                                LineParts = Line.Split(_ValueSeparator)

                                ' Counts once per row here, so the loop stops after Values rows.
                                ValueCount += 1


                                ' need to find mode of actual value

                                If LineParts(StartIndexes(_ChannelNumber) + 1).ToLower.StartsWith("nan") = False Then

                                    ' Only the current column is checked for "nan". The row's time
                                    ' is read only when that check passes.
                                    Delta = Convert.ToDateTime(LineParts(0)).Subtract(TimeStamp).TotalSeconds

                                    Readingsv = Val(LineParts(StartIndexes(_ChannelNumber)))
                                    Readingsi = Val(LineParts(StartIndexes(_ChannelNumber) + 1))

                                    ' The first reading is weighted from LeftXValue: with
                                    ' LeftXValue 10 and a first reading at 10.2 s, dTime is 0.2. A
                                    ' reading at 10.5 s that follows then gets 0.3.
                                    dTime = Delta - PrevTime

                                    'update grid with this value
                                    TotalTime += dTime
                                    ' Added before the mode search, so readings outside every
                                    ' range still count in the totals and in the shares.
                                    TotalSumE += Readingsi * dTime
                                    TotalSumC += Readingsi * Readingsv * dTime
                                    ModeIndex = 0
                                    Found = False
                                    ' The first range with Cmin <= current < Cmax takes the
                                    ' reading, and later ranges are not checked. The body runs
                                    ' once before its test, so Modes must hold at least one row,
                                    ' or Cmin(0) raises an exception and the function returns
                                    ' False.
                                    Do
                                        If (Readingsi >= Cmin(ModeIndex)) And (Readingsi < Cmax(ModeIndex)) Then
                                            'mode found
                                            SumE(ModeIndex) += dTime
                                            Sum(ModeIndex) += Readingsi * dTime
                                            SumC(ModeIndex) += Readingsi * Readingsv * dTime
                                            Found = True
                                        End If
                                        ModeIndex += 1
                                    Loop While ModeIndex < Modes.Rows.Count And Found = False

                                    ' Moves forward only for readings that were accepted, so time
                                    ' covered by "nan" rows is added to the next valid reading.
                                    PrevTime = Delta
                                End If
                            End If

                            Line = LineInput(12)

                            ' The bar starts at the midpoint, Values / 2, and reaches Values when
                            ' the window has been read.
                            ProgressWindow.ProgressValue = (Values + ValueCount) / 2

                        Loop While ValueCount < Values And EOF(12) = False

                    End If
                    FileClose(12)


                Else
                    ' use raw files

                    ValueSubIndex = _ValueCount / _FileCount

                    ' Same numbering as in CalculatePulse: file floor(LeftIndex / ValueSubIndex) +
                    ' 1, at offset StartIndex.
                    NextFile = Convert.ToInt32(Math.Round((LeftIndex / ValueSubIndex) + 0.50000000000001))
                    StartIndex = LeftIndex - (NextFile - 1) * ValueSubIndex

                    ' set filename
                    If _FileCount > 1 Then
                        filename = CoreFileName & NextFile.ToString & ".raw"
                    Else
                        filename = CoreFileName & ".raw"
                    End If

                    If System.IO.File.Exists(filename) = False Then
                        ProgressWindow.Hide()
                        Return False
                    End If

                    NextFile = Convert.ToInt32(Math.Round((LeftIndex / ValueSubIndex) + 0.50000000000001))

                    ' set filename
                    If _FileCount > 1 Then
                        filename = CoreFileName & NextFile.ToString & ".raw"
                    Else
                        filename = CoreFileName & ".raw"
                    End If

                    ' Opens the start file, whose existence was checked above.
                    fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    BinaryRead = New BinaryReader(fileData)

                    ' set streamposition to actual grid value minus offset if necessary
                    fileData.Position = StartIndex * 8

                    ' number of values read = valuecount
                    ValueCount = 0
                    Do
                        ValueCount += 1

                        ' only read if reasonable data are available - else - end of data!
                        If fileData.Position + 4 <= fileData.Length Then
                            ' The voltage is not filtered here. It is only used as a factor in the
                            ' energy of the current that follows.
                            Readingsv = BinaryRead.ReadSingle

                        End If

                        If fileData.Position + 4 <= fileData.Length Then
                            Readingsi = BinaryRead.ReadSingle
                            ' Currents of 10 or more are left out. Each sample that passes counts
                            ' one Period of time, since raw samples have no time stamps.
                            If Readingsi < 10 Then


                                ' need to find mode of actual value


                                'update grid with this value
                                TotalTime += Period
                                TotalSumE += Readingsi * Period
                                TotalSumC += Readingsi * Readingsv * Period
                                ModeIndex = 0
                                Found = False
                                Do
                                    If (Readingsi >= Cmin(ModeIndex)) And (Readingsi < Cmax(ModeIndex)) Then
                                        'mode found
                                        SumE(ModeIndex) += Period
                                        Sum(ModeIndex) += Readingsi * Period
                                        SumC(ModeIndex) += Readingsi * Readingsv * Period
                                        Found = True
                                    End If
                                    ModeIndex += 1
                                Loop While ModeIndex < Modes.Rows.Count And Found = False

                            End If
                        End If

                        'check file size against actual readings
                        If (fileData.Position > fileData.Length - 8) And (ValueCount < Values) Then
                            ' When less than one full sample is left and more are needed, the next
                            ' numbered file continues the series. If it is missing, the function
                            ' returns False.
                            BinaryRead = Nothing
                            fileData.Close()

                            NextFile += 1
                            filename = CoreFileName & NextFile.ToString & ".raw"

                            If System.IO.File.Exists(filename) = False Then
                                ProgressWindow.Hide()
                                Return False
                            End If

                            fileData = New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                            BinaryRead = New BinaryReader(fileData)
                            fileData.Position = 0
                        End If

                        'progress info in GUI
                        ProgressWindow.ProgressValue = (Values + ValueCount) / 2

                    Loop While ValueCount < Values

                End If

                ' Rows are added to ModeResults here, and nothing in this function clears it
                ' beforehand.
                For ModeIndex = 0 To Modes.Rows.Count - 1

                    ModeRow = ModeResults.NewRow

                    ' The name and the current range are copied unchanged from the mode row, next
                    ' to the results.
                    ModeRow("ModeName") = Modes.Rows(ModeIndex)("ModeName")
                    ModeRow("MinValue") = Modes.Rows(ModeIndex)("MinValue")
                    ModeRow("MaxValue") = Modes.Rows(ModeIndex)("MaxValue")

                    ' Time holds SumE, the time spent in the mode. UsedCapacity holds Sum, the
                    ' current × time. UsedEnergy holds SumC, the current × voltage × time.
                    ModeRow("Time") = SumE(ModeIndex)
                    ' Each share is divided by the matching total over all accepted readings. A
                    ' zero denominator makes the Double result NaN or infinite.
                    ModeRow("TimeShare") = SumE(ModeIndex) / TotalTime
                    ' Time-weighted mean current in this mode. A mode that was never entered gives
                    ' 0/0, which is NaN.
                    ModeRow("AverageCurrent") = Sum(ModeIndex) / SumE(ModeIndex)
                    ModeRow("UsedCapacity") = Sum(ModeIndex)
                    ModeRow("CapacityShare") = Sum(ModeIndex) / TotalSumE
                    ModeRow("UsedEnergy") = SumC(ModeIndex)
                    ModeRow("EnergyShare") = SumC(ModeIndex) / TotalSumC

                    ModeResults.Rows.Add(ModeRow)

                Next
            End If

            ' Set even when _Rescanning skipped the calculation, so that case returns True.
            MemoryRead = True

        Catch ex As Exception
            ' Releases file number 12 and any other open VB file numbers, and logs the error. The
            ' function then returns False.
            FileClose() ' close all files
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try
        Try
            ' On the raw path this is the only place that closes the last stream opened by the
            ' loop.
            If fileData IsNot Nothing Then
                BinaryRead = Nothing
                fileData.Close()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


        ' Hidden on every path that reaches the end, after success and after a caught exception.
        ProgressWindow.Hide()
        Return MemoryRead

    End Function
End Class
