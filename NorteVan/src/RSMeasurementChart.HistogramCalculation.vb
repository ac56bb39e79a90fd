' Computes voltage, current and power histograms for the time window a chart zoom selects, reading
' samples either from a CSV export or from one or more binary .raw files. The work runs in two
' passes over the same samples. The first finds each quantity's minimum and maximum, and those
' ranges reset the three Histogram objects. The second pass drops every sample into its bin. Both
' passes are skipped while _Rescanning is set, and then only each histogram's peak bin count is
' refreshed. A progress window spans both passes and is hidden on every exit.
Imports System.IO
Imports System.Media
Imports System.Text

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

#Region "declarations"

#End Region

#Region "methods"

    ''' <summary>
    ''' Calculates the histograms for the zoom interval. There are three histograms, one for current and one ofr voltage and one for power.
    ''' </summary>
    Private Function CalculateHistogram(ByVal LeftXValue As Double, ByVal RightXValue As Double, ByRef CurrentHist As Histogram, ByRef VoltageHist As Histogram, ByRef PowerHist As Histogram, ByRef VMin As Double, ByRef VMax As Double, ByRef IMin As Double, ByRef IMax As Double, ByRef PMin As Double, ByRef PMax As Double) As Boolean

        ' Stays Nothing on the CSV path and while rescanning, so the cleanup after the main Try
        ' closes it only when a raw file was opened.
        Dim fs As FileStream

        Dim br As BinaryReader
        ' v and i keep their last value from one sample to the next, so when a raw read is skipped
        ' the previous sample's value is reused for the limit checks and the power product.
        Dim v As Single = 0
        Dim i As Single = 0
        Dim p As Double = 0
        ' Counts the samples handled in the current pass; it drives the progress bar, ends each
        ' pass at ValuesToCalculate and is reset between passes.
        Dim VPNow As Integer = 0
        Dim StartIndex As Integer
        Dim ValuesToCalculate As Integer
        Dim CurrentFileNumber As Integer
        Dim ValuesPerFile As Integer
        Dim IndexInSelectedFile As Integer

        Dim CurrentFilePath As String
        Dim CurrentTime As Double
        '*****
        '** Implementierung CSV-Format
        Dim sNextLine As String = ""
        Dim sArr() As String
        Dim StartTimeOfLine As Date
        ' Indexed by _ChannelNumber, each slot holds the header column of that channel's voltage,
        ' and current and power are read from the next two columns. A slot left at -1 makes the
        ' column lookup throw, so the method ends in the Catch and returns False.
        Dim ChannelIndex() As Integer = {-1, -1, -1, -1, -1}
        ' Set to True only as the last step of the main Try and returned as the result, so any
        ' exception leaves it False.
        Dim HeaderInfoFound As Boolean = False
        '****
        Dim VoltageBinNo As Integer
        Dim Index As Integer


        Try
            ' While _Rescanning is True, the histograms and the ByRef ranges are left as they are
            ' and only the MaxIncidence loops below run.
            If Not _Rescanning Then
                ' Sentinels that the first accepted sample replaces; if a quantity has no accepted
                ' sample, Min stays 1e9 and Max stays -1e9, and that inverted range is what Reset
                ' receives.
                PMax = -1000000000.0
                PMin = 1000000000.0
                VMax = -1000000000.0
                VMin = 1000000000.0
                IMax = -1000000000.0
                IMin = 1000000000.0
                ' Zoom times divided by the sampling Period give sample indices, rounded by CInt.
                ' Example: LeftXValue 2.0, RightXValue 5.0 and Period 0.01 give StartIndex 200 and
                ' ValuesToCalculate 500 - 200 + 1 = 301, with both ends included.
                StartIndex = CInt(LeftXValue / Period)
                ValuesToCalculate = CInt(RightXValue / Period) - StartIndex + 1
                ProgressWindow.Location = Form1.CenterWindow(Me, ProgressWindow)
                ' Each pass reports up to ValuesToCalculate steps, and the second adds its count
                ' to ValuesToCalculate, so 301 samples fill a bar of 602.
                ProgressWindow.MaxProgress = 2 * ValuesToCalculate
                ProgressWindow.ProgressValue = 0
                ProgressWindow.Title = "Calculating ..."
                ProgressWindow.Show()
                '*****************************************************
                '**** Implementierung CSV Format *************************
                If FileType.ToLower = "csv" Then
                    If Not System.IO.File.Exists(CoreFileName) Then
                        ProgressWindow.Hide()
                        Return False
                    End If
                    ' Handle 12 serves both CSV passes; it is closed after each pass, and
                    ' FileClose() in the Catch closes it if an exception interrupts reading.
                    FileOpen(12, CoreFileName, OpenMode.Input)
                    ' Lines starting with # are skipped, and the first other line is taken as the
                    ' column header.
                    Do
                        sNextLine = LineInput(12)
                    Loop While sNextLine.StartsWith("#") And Not EOF(12)

                    If sNextLine <> "" Then
                        sArr = sNextLine.Split(_ValueSeparator)
                        If sArr.Length > 1 Then
                            ' The channel is read from the second character of header fields 1, 4,
                            ' 7, 10 and 13. A field shorter than two characters throws and ends in the
                            ' Catch.
                            If sArr(1).Substring(1, 1) = "1" Then
                                ChannelIndex(0) = 1
                            End If
                            If sArr(1).Substring(1, 1) = "2" Then
                                ChannelIndex(0) = 2
                            End If
                            ' Later slots are checked at columns 4, 7, 10 and 13, three apart to
                            ' match the voltage, current and power triple, each only when the
                            ' header is long enough.
                            If sArr.Length > 4 Then
                                If sArr(4).Substring(1, 1) = "2" Then
                                    ChannelIndex(1) = 4
                                End If
                            End If
                            If sArr.Length > 7 Then
                                If sArr(7).Substring(1, 1) = "3" Then
                                    ChannelIndex(2) = 7
                                End If
                            End If
                            If sArr.Length > 10 Then
                                If sArr(10).Substring(1, 1) = "4" Then
                                    ChannelIndex(3) = 10
                                End If
                            End If
                            If sArr.Length > 13 Then
                                If sArr(13).Substring(1, 1) = "5" Then
                                    ChannelIndex(4) = 13
                                End If
                            End If
                        End If
                    End If
                    If Not EOF(12) Then
                        sNextLine = LineInput(12)
                    End If
                    ' The first data line fixes StartTimeOfLine; every later timestamp becomes
                    ' seconds since it, the same unit as LeftXValue.
                    If sNextLine <> "" Then
                        sArr = sNextLine.Split(_ValueSeparator)
                        StartTimeOfLine = System.Convert.ToDateTime(sArr(0))
                    End If

                    ' Coarse skip that reads StartIndex - 999 lines unparsed, leaving about 1000
                    ' lines of margin before the window; for StartIndex below 1000 it does not
                    ' run. Example: StartIndex 1500 skips 501 lines.
                    For Index = 0 To StartIndex - 1000
                        If Not EOF(12) Then
                            sNextLine = LineInput(12)
                        End If
                    Next


                    ' Fine positioning by time: timestamps are parsed until one reaches
                    ' LeftXValue, and that line stays in sNextLine as the first one the next loop
                    ' processes.
                    If Not EOF(12) Then
                        Do
                            sNextLine = LineInput(12)
                            sArr = sNextLine.Split(_ValueSeparator)
                            CurrentTime = System.Convert.ToDateTime(sArr(0)).Subtract(StartTimeOfLine).TotalSeconds
                        Loop While CurrentTime < LeftXValue And Not EOF(12)
                    End If

                    ' Empty lines are passed over uncounted; every non-empty line counts toward
                    ' ValuesToCalculate, even when all three of its fields are NaN.
                    If Not EOF(12) Then
                        Do
                            If sNextLine <> "" Then
                                sArr = sNextLine.Split(_ValueSeparator)
                                VPNow = VPNow + 1
                                CurrentTime = System.Convert.ToDateTime(sArr(0)).Subtract(StartTimeOfLine).TotalSeconds

                                ' Fields starting with nan, in any case, are left out of the
                                ' range; Val takes the leading number of a field.
                                If Not sArr(ChannelIndex(_ChannelNumber)).ToLower.StartsWith("nan") Then
                                    v = Val(sArr(ChannelIndex(_ChannelNumber)))
                                    If v > VMax Then
                                        VMax = v
                                    End If
                                    If v < VMin Then
                                        VMin = v
                                    End If
                                End If
                                If Not sArr(ChannelIndex(_ChannelNumber) + 1).ToLower.StartsWith("nan") Then
                                    i = Val(sArr(ChannelIndex(_ChannelNumber) + 1))
                                    If i > IMax Then
                                        IMax = i
                                    End If
                                    If i < IMin Then
                                        IMin = i
                                    End If
                                End If
                                If Not sArr(ChannelIndex(_ChannelNumber) + 2).ToLower.StartsWith("nan") Then
                                    p = Val(sArr(ChannelIndex(_ChannelNumber) + 2))
                                    If p > PMax Then
                                        PMax = p
                                    End If
                                    If p < PMin Then
                                        PMin = p
                                    End If
                                End If
                            End If
                            sNextLine = LineInput(12)
                            ProgressWindow.ProgressValue = VPNow
                        Loop While VPNow < ValuesToCalculate And Not EOF(12)
                    End If
                    FileClose(12)
                Else
                    '*****************************************************
                    '*****************************************************
                    ValuesPerFile = CInt(_ValueCount / _FileCount)
                    ' In effect, floor(StartIndex / ValuesPerFile) + 1, a 1-based file number. The
                    ' excess over 0.5 stops Math.Round's round-half-to-even from pulling exact
                    ' multiples down. With 1000 per file, StartIndex 2000 gives 2.50000000000001,
                    ' which rounds to 3, and StartIndex 2500 gives 3.00000000000001, also 3.
                    CurrentFileNumber = System.Convert.ToInt32(Math.Round(StartIndex / ValuesPerFile + 0.50000000000001))
                    ' Offset of StartIndex in that file, in samples; for example 2500 - 2 * 1000 =
                    ' 500.
                    IndexInSelectedFile = StartIndex - (CurrentFileNumber - 1) * ValuesPerFile
                    ' A single file is named without a number, and several are numbered from 1.
                    If _FileCount > 1 Then
                        CurrentFilePath = CoreFileName & CurrentFileNumber.ToString() & ".raw"
                    Else
                        CurrentFilePath = CoreFileName & ".raw"
                    End If

                    If Not System.IO.File.Exists(CurrentFilePath) Then
                        ProgressWindow.Hide()
                        Return False
                    End If
                    fs = New System.IO.FileStream(CurrentFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    br = New System.IO.BinaryReader(fs)
                    ' A sample is 8 bytes, a Single voltage followed by a Single current, so
                    ' sample 500 starts at byte 4000.
                    fs.Position = IndexInSelectedFile * 8
                    Do
                        VPNow = VPNow + 1

                        ' The read is skipped when fewer than 4 bytes remain.
                        If fs.Position + 4 <= fs.Length Then
                            v = br.ReadSingle()
                            ' Voltages of 30 or more and currents of 10 or more are left out of
                            ' the ranges.
                            If v < 30 Then
                                If v > VMax Then
                                    VMax = v
                                End If
                                If v < VMin Then
                                    VMin = v
                                End If
                            End If
                        End If

                        If fs.Position + 4 <= fs.Length Then
                            i = br.ReadSingle()
                            If i < 10 Then
                                If i > IMax Then
                                    IMax = i
                                End If
                                If i < IMin Then
                                    IMin = i
                                End If
                            End If
                        End If

                        ' Power is not stored in the raw file; it is computed as the product, and
                        ' only when both values are under their limits.
                        If v < 30 And i < 10 Then
                            p = i * v
                            If p > PMax Then
                                PMax = p
                            End If
                            If p < PMin Then
                                PMin = p
                            End If
                        End If

                        ' Fewer than 8 bytes left means no whole sample remains, so while samples
                        ' are still needed the next numbered file is opened at its start. The name
                        ' always uses the numbered form, even when _FileCount is 1, and a missing
                        ' file returns False.
                        If fs.Position > fs.Length - 8 And VPNow < ValuesToCalculate Then
                            br = Nothing
                            fs.Close()
                            CurrentFileNumber = CurrentFileNumber + 1
                            CurrentFilePath = CoreFileName & CurrentFileNumber.ToString() & ".raw"
                            If Not System.IO.File.Exists(CurrentFilePath) Then
                                ProgressWindow.Hide()
                                Return False
                            End If
                            fs = New System.IO.FileStream(CurrentFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                            br = New System.IO.BinaryReader(fs)
                            fs.Position = 0
                        End If
                        ProgressWindow.ProgressValue = VPNow
                    Loop While VPNow < ValuesToCalculate
                    ' Closing here lets the second pass reopen the files from StartIndex.
                    br = Nothing
                    fs.Close()

                End If

                ' Reset with the ranges just found sets the Lo and Interval used for bin numbers.
                ' The second pass repeats the same positioning and filters so that it sees the
                ' same values.
                CurrentHist.Reset(IMin, IMax)

                VoltageHist.Reset(VMin, VMax)

                PowerHist.Reset(PMin, PMax)
                ' The count restarts, and second-pass progress is offset by ValuesToCalculate.
                VPNow = 0
                ' ******
                If FileType.ToLower = "csv" Then
                    If Not System.IO.File.Exists(CoreFileName) Then
                        ProgressWindow.Hide()
                        Return False
                    End If
                    FileOpen(12, CoreFileName, OpenMode.Input)
                    Do
                        sNextLine = LineInput(12)
                    Loop While sNextLine.StartsWith("#") And Not EOF(12)

                    If sNextLine <> "" Then
                        sArr = sNextLine.Split(_ValueSeparator)
                        If sArr.Length > 1 Then
                            If sArr(1).Substring(1, 1) = "1" Then
                                ChannelIndex(0) = 1
                            End If
                            If sArr(1).Substring(1, 1) = "2" Then
                                ChannelIndex(0) = 2
                            End If
                            If sArr.Length > 4 Then
                                If sArr(4).Substring(1, 1) = "2" Then
                                    ChannelIndex(1) = 4
                                End If
                            End If
                            If sArr.Length > 7 Then
                                If sArr(7).Substring(1, 1) = "3" Then
                                    ChannelIndex(2) = 7
                                End If
                            End If
                            If sArr.Length > 10 Then
                                If sArr(10).Substring(1, 1) = "4" Then
                                    ChannelIndex(3) = 10
                                End If
                            End If
                            If sArr.Length > 13 Then
                                If sArr(13).Substring(1, 1) = "5" Then
                                    ChannelIndex(4) = 13
                                End If
                            End If
                        End If
                    End If
                    If Not EOF(12) Then
                        sNextLine = LineInput(12)
                    End If
                    If sNextLine <> "" Then
                        sArr = sNextLine.Split(_ValueSeparator)
                        StartTimeOfLine = System.Convert.ToDateTime(sArr(0))
                    End If

                    For Index = 0 To StartIndex - 1000
                        If Not EOF(12) Then
                            sNextLine = LineInput(12)
                        End If
                    Next


                    If Not EOF(12) Then
                        Do
                            sNextLine = LineInput(12)
                            sArr = sNextLine.Split(_ValueSeparator)
                            CurrentTime = System.Convert.ToDateTime(sArr(0)).Subtract(StartTimeOfLine).TotalSeconds
                        Loop While CurrentTime < LeftXValue And Not EOF(12)
                    End If

                    If Not EOF(12) Then
                        Do
                            If sNextLine <> "" Then
                                sArr = sNextLine.Split(_ValueSeparator)
                                VPNow = VPNow + 1
                                CurrentTime = System.Convert.ToDateTime(sArr(0)).Subtract(StartTimeOfLine).TotalSeconds

                                ' A field is binned only when it is not NaN and the histogram is
                                ' Valid; ValueCount counts each binned value.
                                If Not sArr(ChannelIndex(_ChannelNumber)).ToLower.StartsWith("nan") And VoltageHist.Valid Then
                                    v = Val(sArr(ChannelIndex(_ChannelNumber)))
                                    VoltageHist.ValueCount += 1
                                    ' The bin is (value - Lo) / Interval - 0.5 rounded by CInt,
                                    ' the bin whose lower edge the value has passed. Example: Lo
                                    ' 0, Interval 0.5 and v 1.2 give 2.4 - 0.5 = 1.9, so bin 2. A
                                    ' value exactly on an edge follows round-half-to-even, and the
                                    ' number goes to Increment unchecked.
                                    VoltageBinNo = CInt((v - VoltageHist.Lo) / VoltageHist.Interval - 0.5)
                                    VoltageHist.Increment(VoltageBinNo)
                                End If
                                If Not sArr(ChannelIndex(_ChannelNumber) + 1).ToLower.StartsWith("nan") And CurrentHist.Valid Then
                                    i = Val(sArr(ChannelIndex(_ChannelNumber) + 1))
                                    CurrentHist.ValueCount += 1
                                    ' VoltageBinNo is reused as the bin number for current here
                                    ' and for power below.
                                    VoltageBinNo = CInt((i - CurrentHist.Lo) / CurrentHist.Interval - 0.5)
                                    CurrentHist.Increment(VoltageBinNo)
                                End If
                                If Not sArr(ChannelIndex(_ChannelNumber) + 2).ToLower.StartsWith("nan") And PowerHist.Valid Then
                                    p = Val(sArr(ChannelIndex(_ChannelNumber) + 2))
                                    PowerHist.ValueCount += 1
                                    VoltageBinNo = CInt((p - PowerHist.Lo) / PowerHist.Interval - 0.5)
                                    PowerHist.Increment(VoltageBinNo)
                                End If
                            End If
                            sNextLine = LineInput(12)
                            ProgressWindow.ProgressValue = ValuesToCalculate + VPNow
                        Loop While VPNow < ValuesToCalculate And Not EOF(12)
                    End If
                    FileClose(12)
                Else
                    '******************************
                    ValuesPerFile = CInt(_ValueCount / _FileCount)
                    CurrentFileNumber = System.Convert.ToInt32(Math.Round(StartIndex / ValuesPerFile + 0.50000000000001))
                    IndexInSelectedFile = StartIndex - (CurrentFileNumber - 1) * ValuesPerFile
                    If _FileCount > 1 Then
                        CurrentFilePath = CoreFileName & CurrentFileNumber.ToString() & ".raw"
                    Else
                        CurrentFilePath = CoreFileName & ".raw"
                    End If
                    If Not System.IO.File.Exists(CurrentFilePath) Then
                        ProgressWindow.Hide()
                        Return False
                    End If
                    fs = New System.IO.FileStream(CurrentFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    br = New System.IO.BinaryReader(fs)
                    ' Same offset as the first pass: IndexInSelectedFile samples of 8 bytes each.
                    fs.Position = IndexInSelectedFile * 8
                    Do
                        VPNow = VPNow + 1
                        'Voltage
                        If fs.Position + 4 <= fs.Length Then
                            v = br.ReadSingle()
                            ' The limits 30 and 10 are the same as in the first pass, so only
                            ' values that could set the range are binned.
                            If v < 30 And VoltageHist.Valid Then
                                VoltageHist.ValueCount += 1
                                VoltageBinNo = CInt((v - VoltageHist.Lo) / VoltageHist.Interval - 0.5)
                                VoltageHist.Increment(VoltageBinNo)
                            End If
                        End If

                        If fs.Position + 4 <= fs.Length Then
                            i = br.ReadSingle()
                            If i < 10 And CurrentHist.Valid Then
                                CurrentHist.ValueCount += 1
                                VoltageBinNo = CInt((i - CurrentHist.Lo) / CurrentHist.Interval - 0.5)
                                CurrentHist.Increment(VoltageBinNo)
                            End If
                        End If

                        ' v and i hold this sample's values, or an earlier sample's values if a
                        ' read was skipped.
                        If v < 30 And i < 10 And PowerHist.Valid Then
                            PowerHist.ValueCount += 1
                            p = i * v
                            VoltageBinNo = CInt((p - PowerHist.Lo) / PowerHist.Interval - 0.5)
                            PowerHist.Increment(VoltageBinNo)
                        End If

                        ' Same file switch as in the first pass; the stream still open after the
                        ' loop is closed by the cleanup Try below.
                        If fs.Position > fs.Length - 8 And VPNow < ValuesToCalculate Then
                            br = Nothing
                            fs.Close()
                            CurrentFileNumber = CurrentFileNumber + 1
                            CurrentFilePath = CoreFileName & CurrentFileNumber.ToString() & ".raw"
                            If Not System.IO.File.Exists(CurrentFilePath) Then
                                ProgressWindow.Hide()
                                Return False
                            End If
                            fs = New System.IO.FileStream(CurrentFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                            br = New System.IO.BinaryReader(fs)
                            fs.Position = 0
                        End If
                        ProgressWindow.ProgressValue = ValuesToCalculate + VPNow
                    Loop While VPNow < ValuesToCalculate
                End If

            End If

            'Maximum für Histogramm berechnen
            For Index = 0 To VoltageHist.BinCount - 1
                ' MaxIncidence only rises here, so it ends at the largest bin count or at its
                ' earlier value if that was larger; these loops also run while rescanning.
                If VoltageHist(Index) > VoltageHist.MaxIncidence Then VoltageHist.MaxIncidence = VoltageHist(Index)
            Next
            For Index = 0 To CurrentHist.BinCount - 1
                If CurrentHist(Index) > CurrentHist.MaxIncidence Then CurrentHist.MaxIncidence = CurrentHist(Index)
            Next
            For Index = 0 To PowerHist.BinCount - 1
                If PowerHist(Index) > PowerHist.MaxIncidence Then PowerHist.MaxIncidence = PowerHist(Index)
            Next

            HeaderInfoFound = True

        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen. Clearing
            ' _Rescanning makes the next call recalculate instead of only refreshing peaks.
            FileClose()
            Form1.ProgramLogging(ex.ToString)
            _Rescanning = False
        End Try
        Try
            ' Closes the stream of the last raw file read, or one left open by an exception; Close
            ' may also be called on an already closed stream.
            If (Not fs Is Nothing) Then

                br = Nothing

                fs.Close()

            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

        ' Hidden on both success and failure, after the files are closed.
        ProgressWindow.Hide()

        Return HeaderInfoFound
    End Function
#End Region

End Class
