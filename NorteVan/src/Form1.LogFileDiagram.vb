' Draws time charts of voltage, current and power from a CSV log. The log is either a file the
' user browses to or one requested from the VISA session in NGx and spooled into TempLog.csv in
' the working folder. ShowLogFileDiagram reads the log twice. The first pass finds the field
' delimiter, the column header and a line count. The second pass folds each block of
' CompressionFactor lines into one maximum point per channel and tracks overall minima and maxima;
' the Curve arrays then feed RSMeasurementChart windows, grouped in a ChartContainer when several
' charts are expected.
Option Explicit On
Option Infer On

Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Variables"

#End Region


    ' display logfile (display last logfile or selected logfile)
    Private Sub ShowLogFileDiagram()
        ' Time stamp of the first data line. Every X value is seconds elapsed since it, and it is
        ' handed to each per-channel chart as StartTime.
        Dim Line As DateTime
        Dim TempFile As String
        Dim FirstLine As String
        Dim curCurrent As Double = 0
        Dim curVoltage As Double = 0
        Dim curPower As Double = 0
        Dim ValueCount As Integer = 0
        Dim LineCount As Integer = 0
        Dim idx As Integer
        ' Header fields of the log. Channel columns are recognised by the second character of a
        ' field, and the field count decides which channels exist.
        Dim FirstLineOfLogFile As String() = {}
        ' Tail of the previous 1024-character chunk that did not end in a line separator. It is
        ' put in front of the next chunk so a line cut across two reads is counted once.
        Dim WholeString As String = ""
        Dim substrings() As String
        Dim value As Integer

        ' Overall minima and maxima per channel index 0 to 4 start at 0, so every axis range
        ' computed from them includes zero. The arrMax arrays receive the compressed traces.
        Dim curMaxCurrent(4) As Double
        Dim curMinCurrent(4) As Double
        Dim arrMaxCurrent(4) As Curve
        Dim curMaxVoltage(4) As Double
        Dim curMinVoltage(4) As Double
        Dim arrMaxVoltage(4) As Curve
        Dim curMaxPower(4) As Double
        Dim curMinPower(4) As Double
        Dim arrMaxPower(4) As Curve
        Dim k As Integer

        ' Index idx 0 to 4 means the same channel in every array below and selects its check box.
        Dim Checkboxes() As CheckBox = {Ch1DataCheckBox, Ch2DataCheckBox, Ch3DataCheckBox, Ch4DataCheckBox, Ch5DataCheckBox}
        ' Index of the next compressed point, shared by all channels and advanced once per
        ' completed block.
        Dim ChannelIncrement As Integer = 0

        ' Running maximum of the current block per channel. It is reset to this very low value
        ' after each block, so any accepted reading replaces it.
        Dim ChartCurrent() As Double = {-10000000000, -10000000000, -10000000000, -10000000000, -10000000000}
        Dim ChartVoltage() As Double = {-10000000000, -10000000000, -10000000000, -10000000000, -10000000000}
        Dim ChartPower() As Double = {-10000000000, -10000000000, -10000000000, -10000000000, -10000000000}
        Dim AxStartTime As Double = 0
        Dim CurTime As Double

        Dim CompressionFactor As Integer
        Dim CurrentChart As RSMeasurementChart
        Dim PData As String = ""
        ' "?" means the separator is not known yet. DetermineValueSeparator and
        ' DetermineLineSeparator fill these in by reference.
        Dim ValueSeparator As Char = "?"c
        Dim LineSeparator As Char = "?"c
        Dim NewName As String = ""
        Dim catchmessage As String
        Dim NumberOfLines As Integer
        Dim LineLength As Integer
        ' A value of -1 means the header has no columns for that channel. Such a channel is
        ' skipped in every later loop, even when its box is ticked.
        Dim HorScaleMarks As Integer() = {-1, -1, -1, -1, -1}
        Dim PowerLastChannel As Boolean = False
        ' Double quotes are trimmed from both ends of each received chunk before it is written.
        Dim LinesToRemove As Char() = {""""c}
        Dim Channels As Byte = 0
        ' Created before the Try so the final Close after it works on every path, including the
        ' browse path where it is never shown.
        Dim Transfer As New TransferringData()
        Dim UnexpectedEOF As Boolean = False

        ' Reassigned before each stage so the error box in the Catch names the stage that failed.
        catchmessage = "Error while preparing Log Diagram"

        Try

            ' Default target for the instrument transfer. The browse path replaces it with the
            ' chosen file, so the second pass then reads that file in place.
            TempFile = WorkingFolder & "\TempLog.csv"

            ' Combo text beginning with "browse", in any case, means a local file. Any other text
            ' is taken as the name of a log on the instrument.
            If LogFileComboBox.Text.ToLower.StartsWith("browse") Then

                ' browse for logfile 
                catchmessage = "Error while reading Log file"
                With OpenFileDialog1
                    .Filter = "Comma Separated File (*.csv)|*.csv"
                    .InitialDirectory = FileSourceFolder
                    If LatestLogFile = "" Then
                        .FileName = ""
                    Else
                        .FileName = LatestLogFile
                    End If
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        LatestLogFile = .FileName
                        TempFile = .FileName
                        NewName = .FileName

                        ' Remembers the folder of the chosen file as everything before the last
                        ' "\" or "/", so "C:\logs\a.csv" gives "C:\logs".
                        FileSourceFolder = .FileName.Substring(0, .FileName.LastIndexOfAny({"\"c, "/"c}))

                        If IO.File.Exists(TempFile) Then
                            FileOpen(12, TempFile, OpenMode.Input)

                            ' Skips leading lines that start with "#" or a double quote. The first
                            ' other line is taken as the header.
                            Do
                                FirstLine = LineInput(12)
                            Loop While FirstLine.StartsWith("#") Or FirstLine.StartsWith(Chr(34))

                            ' An empty header line leaves ValueSeparator at "?".
                            If FirstLine <> "" Then
                                If Not DetermineValueSeparator(FirstLine, ValueSeparator) Then
                                    ErrorMessage("Invalid field delimiter.", "Evaluation aborted.")
                                    FileClose(12)
                                    Return
                                End If
                            End If

                            FirstLineOfLogFile = FirstLine.Split(ValueSeparator)

                            ' Counts every line after the header, blank ones included; this count
                            ' sets the compression. A cancelled dialog leaves LineCount at 0, so
                            ' nothing is drawn.
                            Do Until EOF(12)
                                LineCount += 1
                                FirstLine = LineInput(12)
                            Loop

                            FileClose(12)

                        End If

                    End If

                End With

            Else

                StandardSpeedRadioButton.Checked = True

                ' execute TORNETRA command for requesting Log file
                catchmessage = "Error during log file transfer"
                NewName = LogFileComboBox.Text

                ' Uses the open session or tries to open one with the given resource. If that
                ' fails, files are closed and the method returns with no message of its own.
                If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then

                    ' The empty-name check comes only after the session is available.
                    If LogFileComboBox.Text = "" Then
                        MessageBox.Show("No log file selected." & ControlChars.NewLine & "Select log file first!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' show transfer progress window
                    Transfer.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
                    Transfer.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
                    Transfer.Show()

                    ' Centres the progress window over this form. DoEvents lets it paint before
                    ' the blocking VISA reads begin.
                    Transfer.Location = New Point(Location.X + CInt(0.5 * (Width - Transfer.Width)), Location.Y + CInt(0.5 * (Height - Transfer.Height)))
                    Application.DoEvents()

                    ' execute TORNETRA command for requesting Log file
                    If VISAWrite(NGx, "DATA:DATA? '" & LogFileComboBox.Text & "'" & ControlChars.Lf) Then

                        ' read data and save to temp file

                        Try
                            ' Output mode creates the temp file or overwrites an earlier one.
                            FileOpen(11, TempFile, OpenMode.Output)
                        Catch exc As Exception
                            MessageBox.Show("Error opening log file '" & TempFile & "'.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ProgramLogging(exc.ToString)
                            FileClose()
                            Transfer.Close()
                            Return
                        End Try

                        ' Each read asks for up to 1024 characters. A read of exactly 1024 means
                        ' more may follow, so 2500 characters take three passes of 1024, 1024 and
                        ' 452.
                        Do
                            VISARead(NGx, 1024, PData)

                            ' The line separator is determined once, from the first chunk.
                            If LineSeparator = "?"c Then

                                If Not DetermineLineSeparator(PData, LineSeparator) Then
                                    ErrorMessage("Invalid line end marker.", "Evaluation aborted.")
                                    FileClose()
                                    Transfer.Close()
                                    Return
                                End If

                            End If

                            ' The length is taken before trimming so that removing quotes cannot
                            ' end the loop early.
                            LineLength = PData.Length

                            PData = PData.Trim(LinesToRemove)
                            ' Print adds no line end of its own, so the chunks join in the file
                            ' with their own line separators.
                            Print(11, PData)

                            PData = WholeString & PData
                            substrings = PData.Split(LineSeparator)

                            For value = 0 To substrings.Length - 1

                                ' A piece counts as a line only if it is longer than one character
                                ' and has no "#" in its first two characters. This drops comment
                                ' lines and stray separators.
                                If substrings(value).Length > 1 AndAlso Not substrings(value).Substring(0, 2).Contains("#") Then

                                    ' Every piece but the last is a complete line. The first one
                                    ' met while LineCount is 0 is the header, and it is counted as
                                    ' well.
                                    If value < substrings.Length - 1 Then

                                        If LineCount = 0 Then

                                            If Not DetermineValueSeparator(substrings(value), ValueSeparator) Then
                                                ErrorMessage("Invalid field delimiter.", "Evaluation aborted.")
                                                FileClose()
                                                Transfer.Close()
                                                Return
                                            End If

                                            FirstLineOfLogFile = substrings(value).Split(ValueSeparator)

                                        End If

                                        LineCount += 1

                                    Else

                                        ' The last piece may be a cut line, so it is kept in
                                        ' WholeString for the next chunk.
                                        If substrings(value).EndsWith(LineSeparator) Then
                                            WholeString = ""
                                            LineCount += 1
                                        Else
                                            WholeString = substrings(value)
                                        End If

                                    End If

                                End If

                            Next

                        Loop While LineLength = 1024

                        FileClose(11)

                        Transfer.Close()

                    End If
                Else
                    FileClose()
                    Transfer.Close()
                    Return
                End If

                ' Refreshes the status label after the session has been used.
                UpdateNGMVISAStatusLabel()

            End If

            If LineCount > 0 Then

                catchmessage = "Error while preparing chart"

                ' Compresses large logs. For 25000 lines, CInt(2.5 - 0.5) gives 2 and
                ' NumberOfLines 12500; 5000 lines give CInt(0) and are clamped to 1, so every line
                ' is kept.
                CompressionFactor = CInt(LineCount / 10000 - 0.5)

                If CompressionFactor < 1 Then
                    CompressionFactor = 1
                End If

                NumberOfLines = CInt(LineCount / CompressionFactor)

                ' The progress bar counts compressed points, matching ChannelIncrement below.
                ImportProgressBar.Maximum = NumberOfLines

                ' count and select channels

                idx = 0

                ' The Curve arrays have five elements (0 to 4). Arrays are only sized for
                ' checked channels.
                Do Until idx > 4

                    ' Only ticked channels get arrays. Every later access also tests the check
                    ' box, so unticked channels are never indexed.
                    If Checkboxes(idx).Checked Then

                        ReDim arrMaxCurrent(idx).XArray(NumberOfLines - 1)
                        ReDim arrMaxCurrent(idx).YArray(NumberOfLines - 1)
                        ReDim arrMaxVoltage(idx).XArray(NumberOfLines - 1)
                        ReDim arrMaxVoltage(idx).YArray(NumberOfLines - 1)
                        ReDim arrMaxPower(idx).XArray(NumberOfLines - 1)
                        ReDim arrMaxPower(idx).YArray(NumberOfLines - 1)

                    End If

                    idx += 1

                Loop

                ' load Column descriptors from first line of log file

                If FirstLineOfLogFile.Length > 1 Then

                    ' 1P122, 29 columns
                    ' channel 1: column 2 - 4 + 2Power
                    ' channel 2: column 5 - 7 + 5Power
                    ' channel 3: column 8 - 10 + 8Power
                    ' channel 4: column 11 - 13 + 11Power

                    If FirstLineOfLogFile(1).Substring(1, 1) = "1" Then ' if column 2 = Current Ch1
                        ' HorScaleMarks holds the zero-based column of a channel's first
                        ' value; the code then reads voltage, current and power at +0, +1 and
                        ' +2. Channel 1 starts at column 1, channel 2 at 4, channel 3 at 7.
                        HorScaleMarks(0) = 1
                    End If

                    ' Substring(1, 1) needs a header field of at least two characters. A shorter
                    ' field throws and ends in "Error while preparing chart".
                    If FirstLineOfLogFile(1).Substring(1, 1) = "2" Then ' if column 2 = Voltage Ch1
                        HorScaleMarks(0) = 2
                    End If

                    ' Channel 1 is counted whenever it is ticked. Channels 2 to 5 are counted only
                    ' when the header is long enough for their columns. Channels later sizes the
                    ' container.
                    If Checkboxes(0).Checked Then
                        Channels = 1
                    End If

                    If FirstLineOfLogFile.Length > 4 Then

                        If FirstLineOfLogFile(4).Substring(1, 1) = "2" Then ' if column 5 = Voltage Ch2
                            HorScaleMarks(1) = 4
                        End If

                        If Checkboxes(1).Checked Then
                            Channels += 1
                        End If

                    End If

                    If FirstLineOfLogFile.Length > 7 Then

                        If FirstLineOfLogFile(7).Substring(1, 1) = "3" Then ' if column 8 = Ch3
                            HorScaleMarks(2) = 7
                        End If

                        If Checkboxes(2).Checked Then
                            Channels += 1
                        End If

                    End If

                    If FirstLineOfLogFile.Length > 10 Then

                        If FirstLineOfLogFile(10).Substring(1, 1) = "4" Then ' if column 11 = Ch4
                            HorScaleMarks(3) = 10
                        End If

                        If Checkboxes(3).Checked Then
                            Channels += 1
                        End If

                    End If

                    If FirstLineOfLogFile.Length > 13 Then

                        If FirstLineOfLogFile(13).Substring(1, 1) = "5" Then ' if column 14 = Ch5
                            HorScaleMarks(4) = 13
                        End If

                        If Checkboxes(4).Checked Then
                            Channels += 1
                        End If

                    End If

                End If

                ' Second pass, over the same file the first pass used.
                FileOpen(12, TempFile, OpenMode.Input)

                Do
                    FirstLine = LineInput(12)
                Loop While FirstLine.StartsWith("#") Or FirstLine.StartsWith(Chr(34))

                If Not EOF(12) Then

                    ' Reads the first data line after the header. Its time stamp becomes the
                    ' origin for all X values.
                    FirstLine = LineInput(12)

                    If FirstLine <> "" Then
                        substrings = FirstLine.Split(ValueSeparator)
                        ' A data line with fewer than four fields aborts the evaluation.
                        If substrings.Length < 4 Then
                            ErrorMessage("Invalid log file.", "Evaluation aborted.")
                            FileClose(12)
                            Return
                        End If
                        ' A decimal comma is changed to a period before the time stamp is parsed.
                        Line = Convert.ToDateTime(substrings(0).Replace(",", "."))
                    End If

                    ' Each pass handles the line already read and then reads the next one.
                    Do

                        If FirstLine <> "" Then

                            substrings = FirstLine.Split(ValueSeparator)

                            ValueCount += 1
                            CurTime = Convert.ToDateTime(substrings(0).Replace(",", ".")).Subtract(Line).TotalSeconds
                            If ValueCount = 2 Then
                                If AxStartTime = 0 Then AxStartTime = CurTime
                            End If

                            idx = 0

                            Do Until idx > 4

                                If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then

                                    ' Val reads only a period as the decimal point and stops at
                                    ' the first other character, so "12,5" must become "12.5" or
                                    ' it would read as 12.
                                    curVoltage = Val(substrings(HorScaleMarks(idx)).Replace(",", "."))
                                    curCurrent = Val(substrings(HorScaleMarks(idx) + 1).Replace(",", "."))
                                    curPower = Val(substrings(HorScaleMarks(idx) + 2).Replace(",", "."))

                                    ' A voltage of 10000 or more, a current of 300 or more and a
                                    ' power of 300000 or more are left out of the block maximum.
                                    If curVoltage < 10000 Then
                                        If curVoltage > ChartVoltage(idx) Then ChartVoltage(idx) = curVoltage
                                    End If
                                    If curCurrent < 300 Then
                                        If curCurrent > ChartCurrent(idx) Then ChartCurrent(idx) = curCurrent
                                    End If
                                    If curPower < 300000 Then
                                        If curPower > ChartPower(idx) Then ChartPower(idx) = curPower
                                    End If

                                End If

                                idx += 1

                            Loop

                            ' A full block becomes one point: its maxima, placed at the time of
                            ' its last line. With a factor of 2 and lines at 0, 1, 2 and 3 s, the
                            ' points fall at 1 s and 3 s.
                            If ValueCount = CompressionFactor Then

                                idx = 0

                                Do Until idx > 4

                                    If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then

                                        ' The overall minima and maxima are taken over block
                                        ' maxima, not raw readings, so they match what is plotted.
                                        If ChartCurrent(idx) > curMaxCurrent(idx) Then
                                            curMaxCurrent(idx) = ChartCurrent(idx)
                                        End If

                                        If ChartCurrent(idx) < curMinCurrent(idx) Then
                                            curMinCurrent(idx) = ChartCurrent(idx)
                                        End If

                                        If ChartVoltage(idx) > curMaxVoltage(idx) Then
                                            curMaxVoltage(idx) = ChartVoltage(idx)
                                        End If

                                        If ChartVoltage(idx) < curMinVoltage(idx) Then
                                            curMinVoltage(idx) = ChartVoltage(idx)
                                        End If

                                        If ChartPower(idx) > curMaxPower(idx) Then
                                            curMaxPower(idx) = ChartPower(idx)
                                        End If

                                        If ChartPower(idx) < curMinPower(idx) Then
                                            curMinPower(idx) = ChartPower(idx)
                                        End If

                                        ' Points are stored only while the index is below
                                        ' NumberOfLines - 1, which keeps every write inside the
                                        ' arrays. Slots never written keep X = 0.
                                        If ChannelIncrement < NumberOfLines - 1 Then
                                            arrMaxCurrent(idx).XArray(ChannelIncrement) = CurTime
                                            arrMaxCurrent(idx).YArray(ChannelIncrement) = ChartCurrent(idx)

                                            arrMaxVoltage(idx).XArray(ChannelIncrement) = CurTime
                                            arrMaxVoltage(idx).YArray(ChannelIncrement) = ChartVoltage(idx)

                                            arrMaxPower(idx).XArray(ChannelIncrement) = CurTime
                                            arrMaxPower(idx).YArray(ChannelIncrement) = ChartPower(idx)
                                        End If

                                        ChartCurrent(idx) = -10000000000
                                        ChartVoltage(idx) = -10000000000
                                        ChartPower(idx) = -10000000000

                                    End If

                                    idx += 1

                                Loop

                                ' The index advances once per block for all channels together, and
                                ' the progress bar follows it.
                                ChannelIncrement += 1
                                ImportProgressBar.Value = ChannelIncrement
                                ValueCount = 0
                                Application.DoEvents()

                            End If

                        End If

                        FirstLine = LineInput(12)

                    Loop Until EOF(12)

                    FileClose(12)

                    idx = 0

                    Do Until idx > 4

                        If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then

                            ' If a minimum equals its maximum, the maximum is raised by 0.000001
                            ' so the axis span is not zero.
                            If curMaxCurrent(idx) = curMinCurrent(idx) Then curMaxCurrent(idx) = curMinCurrent(idx) + 0.000001
                            If curMaxVoltage(idx) = curMinVoltage(idx) Then curMaxVoltage(idx) = curMinVoltage(idx) + 0.000001
                            If curMaxPower(idx) = curMinPower(idx) Then curMaxPower(idx) = curMinPower(idx) + 0.000001

                            ' Trailing slots with X = 0.0 were never filled, so they are dropped
                            ' from the end, always keeping at least one. The Y array is shortened
                            ' in step.
                            While arrMaxCurrent(idx).XArray.Length > 1 AndAlso arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 1) = 0.0
                                ReDim Preserve arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 2)
                                ReDim Preserve arrMaxCurrent(idx).YArray(arrMaxCurrent(idx).YArray.Length - 2)
                            End While

                            While arrMaxVoltage(idx).XArray.Length > 1 AndAlso arrMaxVoltage(idx).XArray(arrMaxVoltage(idx).XArray.Length - 1) = 0.0
                                ReDim Preserve arrMaxVoltage(idx).XArray(arrMaxVoltage(idx).XArray.Length - 2)
                                ReDim Preserve arrMaxVoltage(idx).YArray(arrMaxVoltage(idx).YArray.Length - 2)
                            End While

                            While arrMaxPower(idx).XArray.Length > 1 AndAlso arrMaxPower(idx).XArray(arrMaxPower(idx).XArray.Length - 1) = 0.0
                                ReDim Preserve arrMaxPower(idx).XArray(arrMaxPower(idx).XArray.Length - 2)
                                ReDim Preserve arrMaxPower(idx).YArray(arrMaxPower(idx).YArray.Length - 2)
                            End While

                        End If

                        ' A trace needs two points for its spacing; a shorter log has no chart.
                        If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 AndAlso arrMaxCurrent(idx).XArray.Length < 2 Then
                            ' Exit Try skips all charting. The progress reset and the closing of
                            ' the transfer window after the Try still run.
                            MessageBox.Show("No Data!", "Show Chart", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Try
                        End If

                        idx += 1

                    Loop

                    ' Keeps the text between the last "/" and the last ".", so "logs/run1.csv"
                    ' gives "run1". With no "/", the start is 0 and the text runs up to the last
                    ' ".".
                    NewName = NewName.Substring(NewName.LastIndexOf("/"c) + 1, NewName.LastIndexOf("."c) - NewName.LastIndexOf("/"c) - 1)

                    ' Doubles the chart count when power charts come in addition to the current
                    ' and voltage charts.
                    If (VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked) And PowerDataCheckBox.Checked Then
                        Channels = 2 * Channels
                    End If

                    If VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked Then

                        ' The container is created under the same condition that later decides
                        ' whether charts are added to it.
                        If Channels > 1 Or ((VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked) And PowerDataCheckBox.Checked) Then

                            RSLiveChartContainer = New ChartContainer
                            RSLiveChartContainer.ChartCount = Channels

                            substrings = NGx.IDString.Split(","c)

                            With RSLiveChartContainer

                                .AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                                .AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
                                .WindowTitle = NewName
                                .ShowControls()
                                .SectionVisible = True
                                .Show()

                            End With

                        End If

                        idx = 0

                        Do Until idx > 4

                            If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then

                                CurrentChart = New RSMeasurementChart

                                With CurrentChart

                                    .AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                                    .AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)

                                    .ClearTraces()

                                    .Show()

                                    ' Axes start at 0 to 0.000001 and are widened below only by
                                    ' the data.
                                    .XAxisMin = 0
                                    .YAxisMin = 0
                                    .Y2AxisMin = 0
                                    .YAxisMax = 0.000001
                                    .Y2AxisMax = 0.000001
                                    .XAxisTitle = "Time / s"
                                    .ChannelNumber = idx
                                    .ValueSeparator = ValueSeparator
                                    .StartTime = Line

                                    ' Sets the X maximum one point spacing past the last point.
                                    ' Points at 98 and 100 s give 102.
                                    .XAxisMax = 2 * arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 1) - arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 2)

                                    ' Current goes on the Y axis and voltage on the Y2 axis. Each
                                    ' maximum gets 5% headroom, and a minimum can only move the
                                    ' axis below 0.
                                    If CurrentDataCheckBox.Checked Then
                                        If curMinCurrent(idx) < .YAxisMin Then .YAxisMin = curMinCurrent(idx)
                                        If 1.05 * curMaxCurrent(idx) > .YAxisMax Then .YAxisMax = 1.05 * curMaxCurrent(idx)
                                        .AddTrace(arrMaxCurrent(idx), "Current Ch" & (idx + 1).ToString, RSMeasurementChart.TraceType.Current, idx + 1)
                                    End If

                                    If VoltageDataCheckBox.Checked Then
                                        If curMinVoltage(idx) < .Y2AxisMin Then .Y2AxisMin = curMinVoltage(idx)
                                        If 1.05 * curMaxVoltage(idx) > .Y2AxisMax Then .Y2AxisMax = 1.05 * curMaxVoltage(idx)
                                        .AddTrace(arrMaxVoltage(idx), "Voltage Ch" & (idx + 1).ToString, RSMeasurementChart.TraceType.Voltage, idx + 1)
                                    End If

                                    .SetYAxes()
                                    .SetXAxis()

                                    ' The chart is given the source file, the compression and the
                                    ' raw line count along with the compressed trace.
                                    .FileCount = 1
                                    .CoreFileName = TempFile
                                    .FileType = "csv"

                                    .CompressionFactor = CompressionFactor
                                    .ValueCount = LineCount
                                    ' The point spacing comes from the first two points; the No
                                    ' Data check above guarantees at least two.
                                    .Period = arrMaxCurrent(idx).XArray(1) - arrMaxCurrent(idx).XArray(0)

                                    .Rescannable = False
                                    .AutoRescan = AutoRescanCheckBox.Checked

                                    .WindowTitle = NewName & " Ch" & (idx + 1).ToString

                                    ' Same test as the container creation, so RSLiveChartContainer
                                    ' exists whenever this branch adds to it.
                                    If Channels > 1 Or ((VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked) And PowerDataCheckBox.Checked) Then
                                        RSLiveChartContainer.AddElement(CurrentChart)
                                    Else
                                        .SectionVisible = True
                                    End If

                                End With

                            End If

                            idx += 1

                        Loop

                        ' Layout is made once, after every chart has been added.
                        If Channels > 1 Or ((VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked) And PowerDataCheckBox.Checked) Then
                            RSLiveChartContainer.ChartCount = Channels
                            RSLiveChartContainer.MakeLayout()
                        End If

                    End If

                    If PowerDataCheckBox.Checked Then ' show combined power data

                        CurrentChart = New RSMeasurementChart

                        With CurrentChart

                            .AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                            .AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)

                            .WindowTitle = NewName

                            .ClearTraces()

                            .Show()

                            .XAxisMin = 0
                            .YAxisMin = 0
                            .YAxisMax = 0.000001
                            .XAxisTitle = "Time / s"

                            .SectionVisible = True

                            .ValueSeparator = ValueSeparator

                            idx = 0
                            k = 0

                            ' One power chart holds at most two channels. The loop stops after
                            ' two traces or after channel index 4, and idx is left at the next
                            ' channel to check.
                            Do

                                ' The X range is taken from the current trace, whose times equal
                                ' the power trace's times.
                                If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then

                                    .XAxisMax = 2 * arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 1) - arrMaxCurrent(idx).XArray(arrMaxCurrent(idx).XArray.Length - 2)

                                    If curMinPower(idx) < .YAxisMin Then .YAxisMin = curMinPower(idx)
                                    If 1.05 * curMaxPower(idx) > .YAxisMax Then .YAxisMax = 1.05 * curMaxPower(idx)
                                    .AddTrace(arrMaxPower(idx), "Power Ch" & (idx + 1).ToString, RSMeasurementChart.TraceType.Power, idx + 1)

                                    .FileCount = 1
                                    .CoreFileName = TempFile
                                    .FileType = "csv"

                                    .CompressionFactor = CompressionFactor
                                    .ValueCount = LineCount
                                    .Period = arrMaxCurrent(idx).XArray(1) - arrMaxCurrent(idx).XArray(0)

                                    .Rescannable = False
                                    .AutoRescan = AutoRescanCheckBox.Checked

                                    k += 1

                                    .WindowTitle = NewName & " Ch" & (idx + 1).ToString

                                End If

                                idx += 1

                            Loop Until idx = 5 Or k = 2

                            .SetPowerYAxis()
                            .SetXAxis()

                            ' Current or voltage being ticked together with power is exactly the
                            ' case in which the container was created above.
                            If VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked Then
                                RSLiveChartContainer.AddElement(CurrentChart)
                            Else
                                .SectionVisible = True
                            End If

                        End With

                        ' if more than two channels are present 
                        If idx < 5 Then

                            Dim TraceNo As Integer

                            For TraceNo = idx To 4
                                ' Becomes true if any channel left after the first power chart is
                                ' both ticked and present in the header.
                                PowerLastChannel = PowerLastChannel Or (Checkboxes(TraceNo).Checked And HorScaleMarks(TraceNo) > -1)
                            Next

                        End If

                        If PowerLastChannel Then

                            ' show the power for the last enabled channel in the next window 
                            ' (windows are tied together if more than one Chart is possible) 
                            CurrentChart = New RSMeasurementChart

                            With CurrentChart

                                .AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                                .AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
                                .WindowTitle = NewName
                                .ClearTraces()
                                .Show()
                                .XAxisMin = 0
                                .YAxisMin = 0
                                .YAxisMax = 0.000001
                                .XAxisTitle = "Time / s"
                                .SectionVisible = True
                                .ValueSeparator = ValueSeparator

                                k = 0

                                ' Continues from the idx left by the first power chart and takes
                                ' up to two more channels.
                                Do

                                    If Checkboxes(idx).Checked And HorScaleMarks(idx) > -1 Then
                                        ' Here the X maximum is the last power time itself, with
                                        ' no extra spacing added.
                                        .XAxisMax = arrMaxPower(idx).XArray(arrMaxPower(idx).XArray.Length - 1)
                                        If curMinPower(idx) < .YAxisMin Then .YAxisMin = curMinPower(idx)
                                        If 1.05 * curMaxPower(idx) > .YAxisMax Then .YAxisMax = 1.05 * curMaxPower(idx)
                                        .AddTrace(arrMaxPower(idx), "Power Ch" & (idx + 1).ToString, RSMeasurementChart.TraceType.Power, idx + 1)
                                        .FileCount = 1
                                        .CoreFileName = TempFile
                                        .FileType = "csv"

                                        .CompressionFactor = CompressionFactor
                                        .ValueCount = LineCount
                                        .Period = arrMaxCurrent(idx).XArray(1) - arrMaxCurrent(idx).XArray(0)

                                        .Rescannable = False
                                        .AutoRescan = AutoRescanCheckBox.Checked

                                        k += 1

                                        .WindowTitle = NewName & " Ch" & (idx + 1).ToString

                                    End If
                                    idx += 1

                                Loop Until idx = 5 Or k = 2

                                .SetPowerYAxis()
                                .SetXAxis()

                                ' Otherwise the chart stays on its own, with SectionVisible set
                                ' above.
                                If VoltageDataCheckBox.Checked Or CurrentDataCheckBox.Checked Then
                                    RSLiveChartContainer.AddElement(CurrentChart)
                                End If

                            End With

                        End If

                    End If

                Else
                    ' Reached when the file ends before any data line follows the header.
                    MessageBox.Show("No Data!", "Show Chart", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If

        Catch exc As Exception

            Try
                ' Checking EOF(12) tells a read past the end of the log apart from other errors.
                ' If file 12 is not open, EOF throws and that error is ignored.
                If EOF(12) Then
                    MessageBox.Show("Unexpected end of Logfile.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    UnexpectedEOF = True
                End If
            Catch exc2 As Exception
                ' Do nothing
                ' do not handle output of exc, if 'EOF Channel 12' throws a second exception 
            End Try

            ProgramLogging(exc.ToString)

            If Not UnexpectedEOF Then MessageBox.Show(catchmessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' FileClose with no arguments closes every open file number, so neither 11 nor 12
            ' stays open after an error.
            FileClose()

        End Try

        ' Runs on every path, including the No Data exit, so the bar is always reset.
        ImportProgressBar.Value = 0

        Try
            ' The progress window is closed on every path, and a failure here is only logged.
            If Not (Transfer Is Nothing) Then Transfer.Close()
        Catch exc As Exception
            ProgramLogging(exc.ToString)
        End Try

    End Sub

End Class
