' Imports binary .raw recordings of paired voltage and current samples and plots them in an
' RSMeasurementChart. ImportMulti handles a series of numbered files whose names share a prefix
' ending in an underscore. It takes the sample period from .inf files and reduces all the files
' into one pair of curves. Paths without an underscore go to ImportData, which reads one file and
' may take its sample rate from a .meta file. Both read 8-byte records of two Singles, group them
' into blocks of CompressionFactor records and reduce each block according to the form's
' _DataCompression mode (lowest value, mean or highest), tracking axis ranges as they go. Both
' drive the shared ImportProgressBar, call DoEvents once per block, and at the end reset the bar
' and close every VB file number.
Imports System.IO
Imports System.Runtime
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every numbered .raw file of a series into one voltage curve and one current curve and
    ''' shows them in a new chart. In each 8-byte record the first Single is voltage and the second
    ''' is current. Errors are logged through ProgramLogging and never rethrown. The chart is shown
    ''' only after all files have been read, and the progress bar and file numbers are cleaned up in
    ''' every case.
    ''' </summary>
    Private Sub ImportMulti(ByVal PathName As String)
        ' Stays Nothing until the first file opens; the cleanup after the main Try relies on that
        ' to skip Close.
        Dim MyStream As FileStream
        Dim MyReader As BinaryReader

        ' Both hold Singles read from the file: NewFloat holds the first of each record and
        ' NewShort the second, despite its name and type.
        Dim NewFloat As Single = 0
        Dim NewShort As Single = 0
        ' Counts the records in the current block; when it reaches CompressionFactor, the block is
        ' reduced to one point. It is not reset between files, so a block may span the end of one
        ' file and the start of the next.
        Dim ValueIndex As Integer = 0

        Dim ValueCount As Integer
        Dim CompressionFactor As Integer

        Dim VCurve As New Curve
        Dim CCurve As New Curve

        Dim ArraySize As Integer

        ' Start values lie far outside real readings, so the first reduced block replaces them:
        ' minimums start high and maximums start low.
        Dim MinVolts As Double = 10000000000.0
        Dim MinCurrent As Double = 10000000000.0
        Dim MaxVolts As Double = -10000000000.0
        Dim MaxCurrent As Double = -10000000000.0

        ' Next free slot in the curve arrays. It carries on across files, so the whole series
        ' forms one continuous time axis.
        Dim ArrayIndex As Integer = 0

        ' Per-block accumulators; their start value depends on the compression mode, and they are
        ' reset to it after each block.
        Dim PeakCurrent As Double = -10000000000.0
        Dim PeakVoltage As Double = -10000000000.0

        ' Default period from the form's SampleRate; an .inf file found below overrides it.
        Dim IntervalTime As Double = 1 / SampleRate

        Dim BaseName As String
        Dim LastFile As Integer = 0
        Dim FileCount As Integer = 0

        Try

            Dim RawFileName As String
            Dim FirstLine As String
            Dim MyChart As New RSMeasurementChart

            ' An underscore in the path marks a multi-file series; otherwise the single-file
            ' import runs with this method's chart.
            If PathName.Contains("_") Then
                ' Example: C:\data\run_01_3.raw gives BaseName C:\data\run_01_, the prefix every
                ' file of the series shares before its number.
                BaseName = PathName.Remove(PathName.LastIndexOf("."c))
                BaseName = BaseName.Remove(BaseName.LastIndexOf("_"c) + 1)
                ' Drops the last three characters of BaseName to find an .inf file; for the
                ' example that is C:\data\run_.inf. If its first line starts with RS_FLOG, the
                ' second line is a rate whose reciprocal becomes the period.
                If File.Exists(BaseName.Remove(BaseName.Length - 3) & ".inf") Then
                    FileOpen(33, BaseName.Remove(BaseName.Length - 3) & ".inf", OpenMode.Input)
                    FirstLine = LineInput(33)
                    If FirstLine.StartsWith("RS_FLOG") Then
                        FirstLine = LineInput(33)
                        IntervalTime = 1 / Val(FirstLine)
                    End If
                    FileClose(33)
                End If

                ' Probes BaseName1.raw, BaseName2.raw and so on, and stops at the first missing
                ' number, so LastFile is the length of the unbroken run from 1. Example: _1, _2
                ' and _3 exist but _4 does not, so LastFile is 3. A gap at _2 would leave LastFile
                ' at 1 even if _3 exists.
                Do
                    FileCount += 1
                    RawFileName = BaseName & FileCount.ToString & ".raw"
                    If File.Exists(RawFileName) Then
                        LastFile = FileCount
                    End If
                Loop While LastFile = FileCount

                ' LastFile 0 means even file 1 is missing, so the chosen file does not belong to a
                ' numbered series.
                If LastFile = 0 Then
                    MessageBox.Show("The selected file is not one of multiple raw files." & vbCrLf & "Try 'Single'!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else

                    ' Strips the trailing underscore and then the last underscore-separated part,
                    ' giving C:\data\run.inf for the example. BaseName needs a second underscore;
                    ' without one, LastIndexOf returns -1, Remove throws, and the outer Catch logs
                    ' it.
                    Dim CoreName As String = BaseName.Remove(BaseName.LastIndexOf("_"c))
                    CoreName = CoreName.Remove(CoreName.LastIndexOf("_"c)) & ".inf"
                    If File.Exists(CoreName) Then
                        ' This file is read after the first .inf, so when both start with RS_FLOG
                        ' its rate wins. A read failure is logged and the import goes on with the
                        ' period found so far; FileClose(1) still runs after the inner Try.
                        Try
                            FileOpen(1, CoreName, OpenMode.Input)
                            If Not EOF(1) Then
                                FirstLine = LineInput(1)
                                If FirstLine.StartsWith("RS_FLOG") Then
                                    If Not EOF(1) Then
                                        FirstLine = LineInput(1)
                                        IntervalTime = 1 / Val(FirstLine)
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ProgramLogging(ex.ToString)
                        End Try
                        FileClose(1)
                    End If

                    ' Seeds the block accumulators for the mode. NegPeak looks for the lowest
                    ' value, so it starts high; Average sums from zero; the peak mode looks for
                    ' the highest value, so it starts low.
                    Select Case _DataCompression
                        Case CompressionMode.NegPeak
                            PeakCurrent = 10000000000.0
                            PeakVoltage = 10000000000.0
                        Case CompressionMode.Average
                            PeakCurrent = 0
                            PeakVoltage = 0
                        Case Else
                            PeakCurrent = -10000000000.0
                            PeakVoltage = -10000000000.0
                    End Select

                    ' FileCount is reused as the loop index over the series found above.
                    For FileCount = 1 To LastFile

                        RawFileName = BaseName & FileCount.ToString & ".raw"

                        ' FileShare.ReadWrite lets the file be opened even while another process
                        ' still has it open for writing.
                        MyStream = New FileStream(RawFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        MyReader = New BinaryReader(MyStream)
                        MyStream.Position = 0

                        ' The arrays are sized once, from the first file, and never grown later.
                        If FileCount = 1 Then
                            ' Total records are estimated as LastFile times the first file's
                            ' length divided by 8. Example: 3 files of 3,200,000 bytes give
                            ' 1,200,000 records. 1,200,000 / 100,000 rounds to 12, and minus 0.5
                            ' gives 11.5, which Convert.ToInt32 rounds to even, 12. ArraySize is
                            ' then 100,000. Fewer than 150,000 records yield factor 1 after the
                            ' clamp.
                            ValueCount = Convert.ToInt32(LastFile * MyStream.Length / 8)
                            CompressionFactor = Convert.ToInt32(Math.Round(ValueCount / 100000) - 0.5)
                            If CompressionFactor < 1 Then
                                CompressionFactor = 1
                            End If

                            ArraySize = Convert.ToInt32(ValueCount / CompressionFactor)
                            ' Progress counts reduced points, so the bar's range is ArraySize.
                            ImportProgressBar.Maximum = ArraySize

                            ' All four arrays share ArraySize, and CCurve and VCurve are always
                            ' filled at the same index, so their X values match.
                            ReDim CCurve.XArray(ArraySize - 1)
                            ReDim CCurve.YArray(ArraySize - 1)
                            ReDim VCurve.XArray(ArraySize - 1)
                            ReDim VCurve.YArray(ArraySize - 1)
                        End If

                        ' Files shorter than one record are skipped. The Do loops below test only
                        ' after their first pass, so without this check they would run once on
                        ' such a file.
                        If MyStream.Length > 7 Then

                            Select Case _DataCompression
                                Case CompressionMode.NegPeak
                                    ' The loop continues while a full 8-byte record remains; a
                                    ' remainder shorter than that is not read.
                                    Do
                                        ValueIndex += 1
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewFloat = MyReader.ReadSingle
                                            ' Only voltages below 30 and currents below 10000
                                            ' count; larger readings are left out of the block. A
                                            ' block in which no value passes keeps the start value
                                            ' as its point.
                                            If NewFloat < 30 Then
                                                If NewFloat < PeakVoltage Then
                                                    PeakVoltage = NewFloat
                                                End If
                                            End If
                                        End If
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewShort = MyReader.ReadSingle
                                            If NewShort < 10000 Then
                                                If NewShort < PeakCurrent Then
                                                    PeakCurrent = NewShort
                                                End If
                                            End If
                                        End If
                                        ' Block complete: fold its value into the axis ranges,
                                        ' store it, then reset the counter and accumulators.
                                        If ValueIndex = CompressionFactor Then
                                            If PeakCurrent > MaxCurrent Then
                                                MaxCurrent = PeakCurrent
                                            End If
                                            If PeakCurrent < MinCurrent Then
                                                MinCurrent = PeakCurrent
                                            End If
                                            If PeakVoltage > MaxVolts Then
                                                MaxVolts = PeakVoltage
                                            End If
                                            If PeakVoltage < MinVolts Then
                                                MinVolts = PeakVoltage
                                            End If
                                            ' The guard keeps writes inside the arrays when later
                                            ' files hold more records than the first-file
                                            ' estimate. It also leaves the last slot unwritten, so
                                            ' its X stays 0 and is trimmed below.
                                            If ArrayIndex < ArraySize - 1 Then
                                                ' X is the block's start time: period ×
                                                ' CompressionFactor × block index. Example: a period
                                                ' of 0.001 s, factor 12 and block 5 give 0.06 s.
                                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                CCurve.YArray(ArrayIndex) = PeakCurrent
                                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                VCurve.YArray(ArrayIndex) = PeakVoltage
                                            End If
                                            ArrayIndex += 1
                                            ' ArrayIndex can pass ArraySize when surplus blocks
                                            ' are dropped, so the value is clamped to the bar's
                                            ' Maximum.
                                            ImportProgressBar.Value = Math.Min(ArrayIndex, ImportProgressBar.Maximum)
                                            ValueIndex = 0
                                            PeakCurrent = 10000000000.0
                                            PeakVoltage = 10000000000.0
                                            ' Lets the window repaint the progress bar and handle
                                            ' input during a long import, which continues in the
                                            ' same call.
                                            System.Windows.Forms.Application.DoEvents()
                                        End If
                                    Loop While MyStream.Position < MyStream.Length - 7

                                ' Average mode sums the filtered values of a block and divides
                                ' them by CompressionFactor.
                                Case CompressionMode.Average
                                    Do
                                        ValueIndex += 1
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewFloat = MyReader.ReadSingle
                                            If NewFloat < 30 Then
                                                PeakVoltage += NewFloat
                                            End If
                                        End If
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewShort = MyReader.ReadSingle
                                            If NewShort < 10000 Then
                                                PeakCurrent += NewShort
                                            End If
                                        End If
                                        If ValueIndex = CompressionFactor Then
                                            ' The divisor is CompressionFactor whether or not
                                            ' every sample passed the filter. Example: factor 4
                                            ' with voltages 2, 2, 2 and 40 gives 6 / 4 = 1.5,
                                            ' since 40 is not below 30.
                                            PeakCurrent /= CompressionFactor
                                            PeakVoltage /= CompressionFactor
                                            If PeakCurrent > MaxCurrent Then
                                                MaxCurrent = PeakCurrent
                                            End If
                                            If PeakCurrent < MinCurrent Then
                                                MinCurrent = PeakCurrent
                                            End If
                                            If PeakVoltage > MaxVolts Then
                                                MaxVolts = PeakVoltage
                                            End If
                                            If PeakVoltage < MinVolts Then
                                                MinVolts = PeakVoltage
                                            End If
                                            If ArrayIndex < ArraySize - 1 Then
                                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                CCurve.YArray(ArrayIndex) = PeakCurrent
                                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                VCurve.YArray(ArrayIndex) = PeakVoltage
                                            End If
                                            ArrayIndex += 1
                                            ImportProgressBar.Value = Math.Min(ArrayIndex, ImportProgressBar.Maximum)
                                            ValueIndex = 0
                                            PeakCurrent = 0
                                            PeakVoltage = 0
                                            System.Windows.Forms.Application.DoEvents()
                                        End If
                                    Loop While MyStream.Position < MyStream.Length - 7

                                ' Peak mode (any mode other than NegPeak and Average) keeps the
                                ' highest filtered value of each block.
                                Case Else
                                    Do
                                        ValueIndex += 1
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewFloat = MyReader.ReadSingle
                                            If NewFloat < 30 Then
                                                If NewFloat > PeakVoltage Then
                                                    PeakVoltage = NewFloat
                                                End If
                                            End If
                                        End If
                                        If MyStream.Position + 4 <= MyStream.Length Then
                                            NewShort = MyReader.ReadSingle
                                            If NewShort < 10000 Then
                                                If NewShort > PeakCurrent Then
                                                    PeakCurrent = NewShort
                                                End If
                                            End If
                                        End If
                                        If ValueIndex = CompressionFactor Then
                                            If PeakCurrent > MaxCurrent Then
                                                MaxCurrent = PeakCurrent
                                            End If
                                            If PeakCurrent < MinCurrent Then
                                                MinCurrent = PeakCurrent
                                            End If
                                            If PeakVoltage > MaxVolts Then
                                                MaxVolts = PeakVoltage
                                            End If
                                            If PeakVoltage < MinVolts Then
                                                MinVolts = PeakVoltage
                                            End If
                                            If ArrayIndex < ArraySize - 1 Then
                                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                CCurve.YArray(ArrayIndex) = PeakCurrent
                                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                                VCurve.YArray(ArrayIndex) = PeakVoltage
                                            End If
                                            ArrayIndex += 1
                                            ImportProgressBar.Value = Math.Min(ArrayIndex, ImportProgressBar.Maximum)
                                            ValueIndex = 0
                                            PeakCurrent = -10000000000.0
                                            PeakVoltage = -10000000000.0
                                            System.Windows.Forms.Application.DoEvents()
                                        End If
                                    Loop While MyStream.Position < MyStream.Length - 7

                            End Select

                        End If

                        ' Each file is closed before the next one opens; MyStream keeps the last
                        ' stream for the cleanup below.
                        MyReader = Nothing
                        MyStream.Close()
                    Next

                    ' Trims trailing slots whose X is still 0: the last slot, which is never
                    ' written, and any slots left empty when the files held fewer records than
                    ' estimated. Slot 0 also has X = 0, so trimming stops only at a written block
                    ' with index above 0.
                    Do While CCurve.XArray(CCurve.XArray.Length - 1) = 0
                        ReDim Preserve CCurve.XArray(CCurve.XArray.Length - 2)
                        ReDim Preserve CCurve.YArray(CCurve.YArray.Length - 2)
                    Loop

                    ' VCurve holds the same X values, so it is trimmed to the same length.
                    Do While VCurve.XArray(VCurve.XArray.Length - 1) = 0
                        ReDim Preserve VCurve.XArray(VCurve.XArray.Length - 2)
                        ReDim Preserve VCurve.YArray(VCurve.YArray.Length - 2)
                    Loop

                    With MyChart
                        .AutoScaleMode = AutoScaleMode.Dpi
                        .AutoScaleDimensions = New SizeF(96, 96)
                        .Show()
                        ' BaseName is a prefix of PathName, so its last \ or / index also cuts
                        ' the folder off PathName.
                        .WindowTitle = PathName.Substring(BaseName.LastIndexOfAny({"\"c, "/"c}) + 1)
                        .CoreFileName = BaseName
                        .XAxisMin = 0
                        ' The X axis ends at the start time of the last kept block.
                        .XAxisMax = CCurve.XArray(CCurve.XArray.Length - 1)
                        .XAxisTitle = "Time / s"
                        .SectionVisible = True

                        ' Current goes on the primary Y axis and voltage on the secondary one;
                        ' each trace and its range is added only when its check box is set.
                        If CurrentDataCheckBox.Checked Then
                            .YAxisMin = MinCurrent
                            .YAxisMax = MaxCurrent
                            .AddTrace(CCurve, "Current", RSMeasurementChart.TraceType.Current, 1)
                        End If

                        If VoltageDataCheckBox.Checked Then
                            .Y2AxisMin = MinVolts
                            .Y2AxisMax = MaxVolts
                            .AddTrace(VCurve, "Voltage", RSMeasurementChart.TraceType.Voltage, 1)
                        End If

                        ' Records on the chart how the curves were built: number of files, file
                        ' type, factor, estimated record count and period.
                        .FileCount = LastFile
                        .FileType = "raw"
                        .CompressionFactor = CompressionFactor
                        .ValueCount = ValueCount
                        .Period = IntervalTime
                        .AutoRescan = AutoRescanCheckBox.Checked

                        .SetYAxes()
                        .SetXAxis()
                    End With

                End If
            Else
                ' Single-file path: ImportData fills and shows MyChart, and its Boolean result is
                ' not used here.
                Call ImportData(PathName, MyChart)
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)

        End Try

        ' Runs whether or not the import failed, closing the last stream if one was opened;
        ' closing a stream already closed in the loop has no further effect.
        Try
            If MyStream IsNot Nothing Then
                MyReader = Nothing
                MyStream.Close()
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString)

        End Try

        ' Closes every file number opened with FileOpen, including an .inf file left open when an
        ' exception skipped its FileClose.
        FileClose()

        ' Resets the shared progress bar for the next import.
        ImportProgressBar.Value = 0

    End Sub

    ''' <summary>
    ''' Reads one .raw file into a voltage curve and a current curve and sets up MyChart with them;
    ''' a .meta file beside it may give the sample rate. With IsContained, the chart's controls are
    ''' hidden and the chart itself is hidden once it is filled. Returns True only when the whole
    ''' import ran without an exception; errors are logged, not rethrown.
    ''' </summary>
    Private Function ImportData(ByVal PathName As String, ByRef MyChart As RSMeasurementChart, Optional ByVal IsContained As Boolean = False) As Boolean
        Dim MyStream As FileStream
        Dim MyReader As BinaryReader

        Dim NewFloat As Single = 0
        Dim NewShort As Single = 0
        Dim ValueIndex As Integer = 0

        Dim ValueCount As Integer
        Dim CompressionFactor As Integer

        Dim VCurve As New Curve
        Dim CCurve As New Curve

        Dim ArraySize As Integer

        Dim MinVolts As Double = 10000000000.0
        Dim MinCurrent As Double = 10000000000.0
        Dim MaxVolts As Double = -10000000000.0
        Dim MaxCurrent As Double = -10000000000.0

        Dim ArrayIndex As Integer = 0

        Dim PeakCurrent As Double = -10000000000.0
        Dim PeakVoltage As Double = -10000000000.0

        ' Default period from the rate selected in SampleRateComboBox; a samplerate line in the
        ' .meta file overrides it.
        Dim IntervalTime As Double = 1 / SRate(SampleRateComboBox.SelectedIndex)

        Dim BaseName As String
        Dim MetaLine As String
        Dim MetaString() As String

        Dim IsOk As Boolean = False

        Try
            BaseName = PathName.Remove(PathName.LastIndexOf("."c))

            If File.Exists(BaseName & ".meta") Then
                FileOpen(33, BaseName & ".meta", OpenMode.Input)
                ' Reads lines until one starts with samplerate in any letter case, or until the
                ' file ends. The tab-separated second field is the rate. Example: SampleRate, a
                ' tab, then 2000 gives a period of 0.0005 s. If no line matches, the default
                ' period stays.
                Do
                    MetaLine = LineInput(33)
                Loop Until EOF(33) OrElse MetaLine.ToLower.StartsWith("samplerate")
                If MetaLine.ToLower.StartsWith("samplerate") Then
                    MetaString = MetaLine.Split(vbTab)
                    If MetaString.Length > 1 Then
                        IntervalTime = 1 / Val(MetaString(1))
                    End If
                End If
                FileClose(33)
            End If

            MyStream = New FileStream(PathName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            MyReader = New BinaryReader(MyStream)
            MyStream.Position = 0

            ' Each record is 8 bytes: two Singles.
            ValueCount = Convert.ToInt32(MyStream.Length / 8)
            ' The message only informs the user; the import continues with this file.
            If ValueCount < 2 Then
                MessageBox.Show("The file " & vbCrLf & PathName & vbCrLf & "does not contain data.")
            End If
            ' Aims at about 50,000 points, half the multi-file target. Example: a 4,800,000-byte
            ' file holds 600,000 records. 600,000 / 50,000 = 12, and minus 0.5 gives 11.5, which
            ' Convert.ToInt32 rounds to even, 12, so ArraySize is 50,000.
            CompressionFactor = Convert.ToInt32(Math.Round(ValueCount / 50000) - 0.5)
            If CompressionFactor < 1 Then
                CompressionFactor = 1
            End If

            ArraySize = Convert.ToInt32(ValueCount / CompressionFactor)
            ImportProgressBar.Maximum = ArraySize

            ReDim VCurve.XArray(ArraySize - 1)
            ReDim VCurve.YArray(ArraySize - 1)
            ReDim CCurve.XArray(ArraySize - 1)
            ReDim CCurve.YArray(ArraySize - 1)

            ' Unlike ImportMulti, the accumulators are seeded inside each mode's branch.
            Select Case _DataCompression
                Case CompressionMode.NegPeak
                    PeakVoltage = 10000000000.0
                    PeakCurrent = 10000000000.0
                    ' The names are crossed here. PeakCurrent takes the first Single of each
                    ' record and ends up in VCurve and the volts range, while PeakVoltage takes
                    ' the second and ends up in CCurve and the current range. On the chart the
                    ' first value is voltage and the second current, as in ImportMulti.
                    Do
                        ValueIndex += 1
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewFloat = MyReader.ReadSingle
                        End If
                        ' Both values are filtered only after the second read succeeds. The second
                        ' value counts only below 10 and the first only below 30.
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewShort = MyReader.ReadSingle
                            If NewShort < 10 Then
                                If NewShort < PeakVoltage Then
                                    PeakVoltage = NewShort
                                End If
                            End If
                            If NewFloat < 30 Then
                                If NewFloat < PeakCurrent Then
                                    PeakCurrent = NewFloat
                                End If
                            End If
                        End If
                        If ValueIndex = CompressionFactor Then
                            If PeakVoltage > MaxCurrent Then
                                MaxCurrent = PeakVoltage
                            End If
                            If PeakVoltage < MinCurrent Then
                                MinCurrent = PeakVoltage
                            End If
                            If PeakCurrent > MaxVolts Then
                                MaxVolts = PeakCurrent
                            End If
                            If PeakCurrent < MinVolts Then
                                MinVolts = PeakCurrent
                            End If
                            ' As in ImportMulti, the last slot is never written, so its zero X
                            ' marks where the trim stops.
                            If ArrayIndex < ArraySize - 1 Then
                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                CCurve.YArray(ArrayIndex) = PeakVoltage
                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                VCurve.YArray(ArrayIndex) = PeakCurrent
                            End If
                            ArrayIndex += 1
                            ImportProgressBar.Value = ArrayIndex
                            ValueIndex = 0
                            PeakCurrent = 10000000000.0
                            PeakVoltage = 10000000000.0
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Loop While MyStream.Position < MyStream.Length - 7

                Case CompressionMode.Average
                    PeakCurrent = 0
                    PeakVoltage = 0
                    Do
                        ValueIndex += 1
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewFloat = MyReader.ReadSingle
                        End If
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewShort = MyReader.ReadSingle
                            If NewShort < 10 Then
                                PeakVoltage += NewShort
                            End If
                            If NewFloat < 30 Then
                                PeakCurrent += NewFloat
                            End If
                        End If
                        If ValueIndex = CompressionFactor Then
                            ' Divides by CompressionFactor even when some samples failed the
                            ' filter, as in ImportMulti.
                            PeakCurrent /= CompressionFactor
                            PeakVoltage /= CompressionFactor
                            If PeakVoltage > MaxCurrent Then
                                MaxCurrent = PeakVoltage
                            End If
                            If PeakVoltage < MinCurrent Then
                                MinCurrent = PeakVoltage
                            End If
                            If PeakCurrent > MaxVolts Then
                                MaxVolts = PeakCurrent
                            End If
                            If PeakCurrent < MinVolts Then
                                MinVolts = PeakCurrent
                            End If
                            If ArrayIndex < ArraySize - 1 Then
                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                CCurve.YArray(ArrayIndex) = PeakVoltage
                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                VCurve.YArray(ArrayIndex) = PeakCurrent
                            End If
                            ArrayIndex += 1
                            ImportProgressBar.Value = ArrayIndex
                            ValueIndex = 0
                            PeakCurrent = 0
                            PeakVoltage = 0
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Loop While MyStream.Position < MyStream.Length - 7

                Case Else
                    PeakVoltage = -10000000000.0
                    PeakCurrent = -10000000000.0
                    Do
                        ValueIndex += 1
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewFloat = MyReader.ReadSingle
                        End If
                        If MyStream.Position + 4 <= MyStream.Length Then
                            NewShort = MyReader.ReadSingle
                            If NewShort < 10 Then
                                If NewShort > PeakVoltage Then
                                    PeakVoltage = NewShort
                                End If
                            End If
                            If NewFloat < 30 Then
                                If NewFloat > PeakCurrent Then
                                    PeakCurrent = NewFloat
                                End If
                            End If
                        End If
                        If ValueIndex = CompressionFactor Then
                            ' In this mode the current range also requires the value to lie
                            ' between -10 and 10. A block where no second value passed the filter
                            ' keeps the -1E10 start value, and this test keeps that value out of
                            ' MinCurrent.
                            If PeakVoltage > MaxCurrent AndAlso PeakVoltage < 10 Then
                                MaxCurrent = PeakVoltage
                            End If
                            If PeakVoltage < MinCurrent AndAlso PeakVoltage > -10 Then
                                MinCurrent = PeakVoltage
                            End If
                            If PeakCurrent > MaxVolts Then
                                MaxVolts = PeakCurrent
                            End If
                            If PeakCurrent < MinVolts Then
                                MinVolts = PeakCurrent
                            End If
                            If ArrayIndex < ArraySize - 1 Then
                                CCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                CCurve.YArray(ArrayIndex) = PeakVoltage
                                VCurve.XArray(ArrayIndex) = IntervalTime * CompressionFactor * ArrayIndex
                                VCurve.YArray(ArrayIndex) = PeakCurrent
                            End If
                            ArrayIndex += 1
                            ImportProgressBar.Value = ArrayIndex
                            ValueIndex = 0
                            PeakCurrent = -10000000000.0
                            PeakVoltage = -10000000000.0
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Loop While MyStream.Position < MyStream.Length - 7

            End Select

            ' Removes the unwritten tail so that XAxisMax below reads the last real block time.
            Do While CCurve.XArray(CCurve.XArray.Length - 1) = 0
                ReDim Preserve CCurve.XArray(CCurve.XArray.Length - 2)
                ReDim Preserve CCurve.YArray(CCurve.YArray.Length - 2)
            Loop

            Do While VCurve.XArray(VCurve.XArray.Length - 1) = 0
                ReDim Preserve VCurve.XArray(VCurve.XArray.Length - 2)
                ReDim Preserve VCurve.YArray(VCurve.YArray.Length - 2)
            Loop

            With MyChart
                .AutoScaleMode = AutoScaleMode.Dpi
                .AutoScaleDimensions = New SizeF(96, 96)
                ' For a contained import, the chart's controls are hidden before it is shown.
                If IsContained Then
                    .HideControls()
                End If

                .Show()
                ' Lets the new window process pending messages before its axes and traces are set.
                System.Windows.Forms.Application.DoEvents()
                .WindowTitle = PathName.Substring(BaseName.LastIndexOfAny({"\"c, "/"c}) + 1)
                .CoreFileName = BaseName
                .XAxisMin = 0
                .XAxisMax = CCurve.XArray(CCurve.XArray.Length - 1)
                .XAxisTitle = "Time / s"
                .SectionVisible = True

                If CurrentDataCheckBox.Checked Then
                    .YAxisMin = MinCurrent
                    .YAxisMax = MaxCurrent
                    .AddTrace(CCurve, "Current", RSMeasurementChart.TraceType.Current, 1)
                End If

                If VoltageDataCheckBox.Checked Then
                    .Y2AxisMin = MinVolts
                    .Y2AxisMax = MaxVolts
                    .AddTrace(VCurve, "Voltage", RSMeasurementChart.TraceType.Voltage, 1)
                End If

                ' Here the axes are applied before the file details are stored, the reverse of the
                ' order in ImportMulti.
                .SetYAxes()
                .SetXAxis()

                ' A single file counts as a series of one; CoreFileName is set again with the same
                ' value.
                .FileCount = 1
                .CoreFileName = BaseName
                .FileType = "raw"
                .CompressionFactor = CompressionFactor
                .ValueCount = ValueCount
                .Period = IntervalTime

                .AutoRescan = AutoRescanCheckBox.Checked
                ' A contained chart is hidden once it is filled; the caller already holds it
                ' through the ByRef parameter.
                If IsContained Then
                    .Hide()
                End If

            End With

            ' Reached only when no exception occurred above.
            IsOk = True

        Catch ex As Exception
            ProgramLogging(ex.ToString)

        End Try

        ' MyStream is never closed inside the Try, so this block closes it after success and
        ' failure alike.
        Try
            If MyStream IsNot Nothing Then
                MyReader = Nothing
                MyStream.Close()
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString)

        End Try

        ' Closes the .meta file number if an exception skipped FileClose(33).
        FileClose()

        ImportProgressBar.Value = 0

        Return IsOk

    End Function

    ''' <summary>
    ''' Has no body, so calling it reads nothing and changes nothing.
    ''' </summary>
    Private Sub ImportCsv(ByVal PathName As String)

    End Sub


End Class
