' Starts a logging session on the instrument reached through the NGx VISA session, in one of three
' modes picked from the form's radio buttons: fast logging streamed per channel to raw files,
' timed data collection into a CSV file on the PC, or logging held inside the instrument. Fast
' logging deletes old output files, resets the status registers, optionally builds live chart
' windows, arms each selected channel and then hands reception to a worker thread or to file
' polling, writing .inf and .meta description files at the end. Data collection builds charts and
' the SCPI channel list, waits for an optional start time, opens the log file and starts LogTimer.
' Instrument logging switches LOG on, checks SYST:ERR?, waits for a trigger or start time and then
' starts the watchdog and log timers. AbortException from any path undoes what was begun and
' re-enables the controls.
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Logging"

    ''' <summary>
    ''' Ch1 to Ch4 pick the channels to log; Ch3 and Ch4 default to off so two-channel callers can
    ''' omit them.
    ''' </summary>
    Private Sub StartLogging(Ch1 As Boolean, Ch2 As Boolean, Optional Ch3 As Boolean = False, Optional Ch4 As Boolean = False)

        ' Index 0 to 3 of this mask stands for channel 1 to 4, so every loop below tests
        ' ChannelMask(ch - 1).
        Dim ChannelMask() As Boolean = {Ch1, Ch2, Ch3, Ch4}
        Dim SCPIError As String = ""
        ' Created up front but shown only while triggered fast logging waits for its trigger.
        Dim WaitingForTrigger As New WaitingForTrigger
        ' Starts False and is only ever ORed with True, so one triggered channel ends the trigger
        ' wait.
        Dim TriggeredLogging As Boolean
        Dim Response As String
        ' Stays empty except in the data-collection path, where it holds the CSV file name used by
        ' the charts and StartLogFile.
        Dim MetaFile As String = ""
        Try
            ' Nothing is started unless the session is already open or OpenVISA succeeds;
            ' otherwise only the status label update after this block runs.
            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Green)
                If FastSpeedRadioButton.Checked Then
                    ' We are logging in fast (Fourier) speed
                    LoggingControlGroupBox.BackColor = Color.Transparent
                    ' A one-second VISA timeout is set for the many short commands and queries
                    ' that follow.
                    SetVISATimeout(NGx, 1000)
                    If DirectReceive Then
                        ' A name typed by the user is reused as the base name: "...\" stands for
                        ' DataFolder, the extension and any "-chN" suffix are removed, so
                        ' "...\Run-ch1.raw" becomes DataFolder & "Run", and the per-channel
                        ' suffixes are added again below.
                        If FLogFileTextBox.Text <> String.Empty Then
                            FLogFileName = FLogFileTextBox.Text.Replace("...\", DataFolder)
                            If FLogFileName.Contains(".") Then
                                FLogFileName = FLogFileName.Substring(0, FLogFileName.LastIndexOf("."))
                            End If
                            If FLogFileName.LastIndexOf("-ch") > -1 Then
                                FLogFileName = FLogFileName.Substring(0, FLogFileName.LastIndexOf("-ch"))
                            End If
                        Else
                            ' With no name given, the base name is "Log" plus the current date and
                            ' time with spaces, colons, slashes, backslashes and dots replaced so
                            ' they are valid in a file name, plus the selected sample rate; the
                            ' shortened form is written back to the text box.
                            FLogFileName = DataFolder & "Log" & Date.Now.ToString.Replace(" ", "_").Replace(":", "-").Replace("/", "_").Replace("\", "-").Replace(".", "-") & "_" & SampleRateComboBox.SelectedItem
                            FLogFileTextBox.Text = FLogFileName.Replace(DataFolder, "...\")
                        End If
                    Else
                        ' Without direct reception, a new folder with the timestamped name is made
                        ' first and the base name is built from the same timestamp again.
                        Dim path As String = DataFolder & "Log" & Date.Now.ToString.Replace(" ", "_").Replace(":", "-").Replace("/", "_").Replace("\", "-").Replace(".", "-") & "_" & SampleRateComboBox.SelectedItem
                        Directory.CreateDirectory(path)
                        FLogFileName = path & "Log" & Date.Now.ToString.Replace(" ", "_").Replace(":", "-").Replace("/", "_").Replace("\", "-").Replace(".", "-") & "_" & SampleRateComboBox.SelectedItem
                    End If
                    ' Old .inf and .meta files with the same base name are removed so they cannot
                    ' be mistaken for the output of this run.
                    If System.IO.File.Exists(FLogFileName & ".inf") Then
                        System.IO.File.Delete(FLogFileName & ".inf")
                    End If
                    If System.IO.File.Exists(FLogFileName & ".meta") Then
                        System.IO.File.Delete(FLogFileName & ".meta")
                    End If
                    ' Both counters restart at zero for the new run.
                    FLogCounter(0) = 0
                    FLogCounter(1) = 0

                    ' Determine the fast logging trigger detection status mask
                    SCPIWriteNC(NGx, "*CLS")
                    ' Each selected channel has fast logging switched off and its target set to
                    ' SCPI before anything is armed; reading the two event registers clears them,
                    ' since SCPI event registers reset on read, and old raw, meta and inf files
                    ' for that channel are deleted.
                    For i As Integer = 1 To 4
                        If ChannelMask(i - 1) Then
                            SCPIWriteNC(NGx, "INST " & i.ToString)
                            SCPIWriteNC(NGx, "FLOG:STATE 0")
                            SCPIWriteNC(NGx, "FLOG:TARGet SCPI")
                            SCPIQueryNC(NGx, "STATus:OPERation:INST:EVENt?")
                            SCPIQueryNC(NGx, "STATus:OPERation:INST:ISUM" & i.ToString & ":EVENt?")
                            If System.IO.File.Exists(FLogFileName & "-ch" & i.ToString & ".raw") Then
                                System.IO.File.Delete(FLogFileName & "-ch" & i.ToString & ".raw")
                            End If
                            If System.IO.File.Exists(FLogFileName & "-ch" & i.ToString & ".meta") Then
                                System.IO.File.Delete(FLogFileName & "-ch" & i.ToString & ".meta")
                            End If
                            If System.IO.File.Exists(FLogFileName & "-ch" & i.ToString & ".inf") Then
                                System.IO.File.Delete(FLogFileName & "-ch" & i.ToString & ".inf")
                            End If
                        End If
                    Next

                    ' The operation status registers are set to enable bit mask 8192 and
                    ' instrument mask 7, catching only positive transitions; the two event queries
                    ' afterwards clear any events already latched.
                    SCPIWriteNC(NGx, "STATus:OPERation:ENABle 8192")
                    SCPIWriteNC(NGx, "STATus:OPERation:PTRansition 8192")
                    SCPIWriteNC(NGx, "STATus:OPERation:NTRansition 0")
                    SCPIWriteNC(NGx, "STATus:OPERation:INST:ENABle 7")
                    SCPIWriteNC(NGx, "STATus:OPERation:INST:PTRansition 7")
                    SCPIWriteNC(NGx, "STATus:OPERation:INST:NTRansition 0")
                    SCPIQueryNC(NGx, ":STATus:OPERation:EVENt?")
                    SCPIQueryNC(NGx, ":STATus:OPERation:INST:EVENt?")

                    If LiveChartCheckBox.Checked Then
                        ' We want to see live data displayed.
                        LiveChartLength = Convert.ToDouble(ChartLengthNumericUpDown.Value)
                        ' The live chart is thinned so it holds about 100000 points: a 10 s chart
                        ' at 50000 samples/s gives 10 * 50000 / 100000 = 5; a 1 s chart gives 0.5,
                        ' which Convert.ToInt32 rounds to 0, so the value is raised to 1.
                        LiveChartCompressionFactor = Convert.ToInt32(LiveChartLength * SampleRate / 100000)
                        If LiveChartCompressionFactor < 1 Then
                            LiveChartCompressionFactor = 1
                        End If
                        ' Only when channels 1 and 2 are both selected are their charts placed
                        ' inside one container window.
                        If (ChannelMask(0) And ChannelMask(1)) Then
                            RSLiveChartContainer = New ChartContainer
                            Dim ID As String() = NGx.IDString.Split(",")
                            With RSLiveChartContainer
                                ' The title takes the second comma field of the ID string and the
                                ' part of the third field after its first "/"; with no "/" IndexOf
                                ' gives -1 and the whole third field is used.
                                .WindowTitle = ID(1) & " " & ID(2).Substring(ID(2).IndexOf("/") + 1) & "  " & Date.Now.ToString
                                .Show()
                                .SectionVisible = True
                                .ChartCount = 2
                                .ControlBox = False
                            End With
                        End If
                        ' Fast logging shows live charts for channels 1 and 2 only; channels 3 and
                        ' 4 are logged but not charted.
                        For ch = 1 To 2    ' Display up to 2 live charts
                            If ChannelMask(ch - 1) Then
                                RSRollingChart(ch - 1) = New RSMeasurementChart
                                With RSRollingChart(ch - 1)
                                    .ControlBox = False
                                    .AutoScaleMode = AutoScaleMode.Dpi
                                    .AutoScaleDimensions = New SizeF(96.0, 96.0)
                                    .HideControls()
                                    .Live = True
                                    .ClearTraces()
                                    .SectionVisible = True
                                    .DefaultXRange = LiveChartLength
                                    .FileType = "raw"
                                    .AutoRescan = AutoRescanCheckBox.Checked
                                    ' The chart reads the same per-channel base name that the raw
                                    ' data is written under.
                                    .CoreFileName = FLogFileName & "-ch" & ch.ToString
                                    If Not DirectReceive Then   ' we will look periodically for a data file to be read
                                        .CoreFileName = .CoreFileName & "_"
                                    End If
                                End With
                                If ChannelMask(0) And ChannelMask(1) Then
                                    RSLiveChartContainer.AddElement(RSRollingChart(ch - 1))
                                Else
                                    RSRollingChart(ch - 1).Show()
                                End If
                                ' New lists are made for both carry-over buffers of each charted
                                ' channel, so no values remain from a previous run.
                                VoltageCarryOver(ch - 1) = New List(Of Double)
                                CurrentCarryOver(ch - 1) = New List(Of Double)
                                If LiveStatisticsCheckBox.Checked Then
                                    LiveStatistics(ch - 1) = New ChannelStatistics
                                    ' The statistics interval is one sample period, e.g. 1 / 50000
                                    ' = 20 µs at 50000 samples/s.
                                    LiveStatistics(ch - 1).Interval = 1.0 / SampleRate
                                    LiveValueBox(ch - 1) = New ValueBox
                                    LiveValueBox(ch - 1).ShowCursors = False
                                    LiveValueBox(ch - 1).StartPosition = FormStartPosition.Manual
                                    ' A chart inside the container has its location relative to
                                    ' the container, so the container's position is added to place
                                    ' the value box just right of the chart.
                                    If RSRollingChart(ch - 1).IsContained Then
                                        LiveValueBox(ch - 1).Location = New Point(RSLiveChartContainer.Location.X + RSRollingChart(ch - 1).Location.X + RSRollingChart(ch - 1).Width, RSLiveChartContainer.Location.Y + RSRollingChart(ch - 1).Location.Y)
                                    Else
                                        LiveValueBox(ch - 1).Location = New Point(RSRollingChart(ch - 1).Location.X + RSRollingChart(ch - 1).Width, RSRollingChart(ch - 1).Location.Y)
                                    End If
                                    LiveValueBox(ch - 1).Show()
                                End If
                            End If
                        Next
                        If (ChannelMask(0) And ChannelMask(1)) Then
                            ' The container arranges its charts only after all of them have been
                            ' added.
                            RSLiveChartContainer.MakeLayout()
                        End If
                    End If
                    ' Now switch the instruments on fast logging.
                    For ch = 1 To 4
                        If ChannelMask(ch - 1) Then
                            SCPIWriteNC(NGx, "INST " & ch.ToString)
                            ' Triggered fast logging is used only if the box is checked and the
                            ' instrument reports option K103; if the command fails, the box is
                            ' cleared, so the trigger wait and the start-time offset further down
                            ' are skipped.
                            If TriggeredFLogCheckBox.Checked AndAlso NGx.HasOptionInstalled("K103") Then
                                Try
                                    SCPIWriteNC(NGx, "FLOG:TRIGgered 1")
                                Catch ex As Exception
                                    MessageBox.Show("Triggered fast logging not available.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    TriggeredFLogCheckBox.Checked = False
                                End Try
                            ElseIf ChannelMask(0) And ChannelMask(1) Then
                                ' All selected channels are started together
                                ' so the data can be displayed in Live format.
                                Try
                                    ' With both channels 1 and 2 selected and no user trigger, the
                                    ' channels are still armed as triggered so the *TRG below
                                    ' starts them together.
                                    SCPIWriteNC(NGx, "FLOG:TRIGgered 1")
                                Catch ex As Exception
                                    MessageBox.Show("Triggered fast logging not available.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                End Try
                            Else
                                ' A single selected channel starts fast logging right away.
                                SCPIWriteNC(NGx, "FLOG 1")
                            End If
                        End If
                    Next
                    ' One *TRG starts all armed channels; if FLOG? still answers with a leading
                    ' "0", the trigger is sent a second time.
                    If (ChannelMask(0) And ChannelMask(1)) Then
                        ' trigger all channels at once 
                        SCPIWriteNC(NGx, "*TRG")
                        Response = SCPIQueryNC(NGx, "FLOG?")
                        If Response.StartsWith("0") Then
                            SCPIWriteNC(NGx, "*TRG")
                        End If
                    End If

                    If TriggeredFLogCheckBox.Checked AndAlso NGx.HasOptionInstalled("K103") Then
                        ' Check whether a trigger has arrived
                        Application.DoEvents()
                        WaitingForTrigger.Show()
                        ' Every 50 ms each selected channel's questionable instrument condition
                        ' register is read and masked with &H1800; the loop ends when any channel
                        ' has either bit set or the user cancels the dialog.
                        Do
                            Delay(50)
                            For Chn = 1 To 4
                                If ChannelMask(Chn - 1) Then
                                    SCPIWriteNC(NGx, "INST " & Chn.ToString)
                                    Response = SCPIQueryNC(NGx, "STAT:QUES:INST:ISUM" & Chn.ToString & ":COND?")
                                    TriggeredLogging = TriggeredLogging Or (Val(Response) And &H1800) > 0
                                End If
                            Next
                        Loop Until WaitingForTrigger.Cancelled Or TriggeredLogging
                        WaitingForTrigger.Close()
                        ' On cancel, triggered fast logging is switched off and the AbortException
                        ' is handled by the outer catch, which sends "LOG 0" and "LOG:MODE UNL"
                        ' because this path is not data collection.
                        If Not TriggeredLogging Then
                            Try
                                SCPIWriteNC(NGx, "FLOG:TRIGgered 0")
                            Catch ex As Exception
                                ProgramLogging(ex.ToString)
                            End Try
                            Throw New AbortException("Triggered fast logging cancelled by user.")
                        End If
                    End If
                    If TriggeredFLogCheckBox.Checked Then
                        ' After a trigger wait the start time is set half a second earlier than
                        ' now; otherwise it is the current time.
                        FLogStartTime = Date.Now.AddSeconds(-0.5)
                    Else
                        FLogStartTime = Date.Now
                    End If
                    FLogDuration = Convert.ToDouble(FLogDurationNumericUpDown.Value)
                    LoggingProgressBar.Value = 0
                    ' The progress bar runs from 0 to the fast logging duration set by the user.
                    LoggingProgressBar.Maximum = FLogDuration
                    LoggingProgressBar.Show()
                    WatchdogTimer.Interval = 1000
                    ' Acquisition is set before the worker thread starts so FastLogAcquisition
                    ' finds it true from its first pass.
                    If DirectReceive Then
                        ' Retrieve the data.
                        Acquisition = True
                        FastLogAcquisitionThread = New Thread(AddressOf FastLogAcquisition)
                        FastLogAcquisitionThread.Start()
                        CheckLiveChartUpdate(LiveChartCheckBox.Checked) ' update charts at average speed
                    Else
                        ' No direct reception; look for a file and read it.
                        LookForFLogData()
                    End If
                    ' Check for reception of the data at every second.
                    FLogTimer.Start()
                    ' Both timers start before the description files are written, so reception
                    ' already runs while these files are being created.
                    WatchdogTimer.Start()
                    ' The .inf file holds three lines: the marker "RS_FLOG", the sample rate and
                    ' the start time in general date format.
                    FileOpen(31, FLogFileName & ".inf", OpenMode.Output)
                    PrintLine(31, "RS_FLOG")
                    PrintLine(31, SampleRate.ToString)
                    PrintLine(31, FLogStartTime.ToString("G"))
                    FileClose(31)
                    For ch = 1 To 4
                        ' Each selected channel gets a tab-separated key/value .meta file;
                        ' ChannelIndex is zero-based, so channel 1 is written as 0.
                        If ChannelMask(ch - 1) Then
                            FileOpen(31, FLogFileName & "-ch" & ch.ToString & ".meta", OpenMode.Output)
                            PrintLine(31, "CalibrationType" & vbTab & "factory")
                            PrintLine(31, "ChannelIndex" & vbTab & (ch - 1).ToString)
                            PrintLine(31, "Date" & vbTab & FLogStartTime.ToString("yyyy-MM-dd"))
                            PrintLine(31, "DeviceName" & vbTab & "rs-instrument.local")
                            PrintLine(31, "DeviceType" & vbTab & NGx.Type)
                            PrintLine(31, "Samplerate" & vbTab & SampleRate.ToString)
                            PrintLine(31, "Serialnumber" & vbTab & NGx.Serial)
                            PrintLine(31, "Time" & vbTab & FLogStartTime.ToString("HH:mm:ss"))
                            PrintLine(31, "Version" & vbTab & NGx.VersionString)
                            FileClose(31)
                        End If
                    Next
                Else
                    ' We are not fast logging
                    If DataCollectionRadioButton.Checked Then

                        ' We are storing data points in data files from 
                        ' which the rolling chart can be refreshed periodically; the interval of
                        ' refreshes can be chosen, so as not to overtax the computer.

                        ' Set the filename of the log file.
                        MetaFile = "log-" & DateTime.Now.ToString("yyyyMMddTHHmmss.fff") & ".csv"

                        ' The count of charted channels decides whether charts go in a maximized
                        ' container (more than one) or in a window of their own.
                        ActiveChannelCount = 0
                        If LiveChartCheckBox.Checked Then
                            LiveChartLength = Convert.ToDouble(ChartLengthNumericUpDown.Value)
                            For ch = 0 To ChannelMask.Length - 1
                                If ChannelMask(ch) Then ActiveChannelCount += 1
                            Next
                            If ActiveChannelCount > 1 Then
                                ' show the live charts  in a container 
                                RSLiveChartContainer = New ChartContainer()
                                RSLiveChartContainer.Show()
                                RSLiveChartContainer.WindowState = FormWindowState.Maximized
                                RSLiveChartContainer.ChartCount = ActiveChannelCount
                            End If
                            ' Builds the SCPI channel list: "(@" has length 2, so the first
                            ' channel is appended without a comma and later ones with one;
                            ' channels 1 and 3 give "(@1,3)" and ActiveChannelNumber {1, 3}.
                            ChannelList = "(@"
                            ActiveChannelNumber = {}
                            ' RSRollingChart is re-created with indexes 0 to 4, so charts from an
                            ' earlier run are dropped.
                            ReDim RSRollingChart(4)
                            For ch = 1 To 4                ' Display up to 4 live charts
                                If ChannelMask(ch - 1) Then
                                    ' ActiveChannelNumber grows by one element for each selected
                                    ' channel, keeping the channel numbers in ascending order.
                                    ReDim Preserve ActiveChannelNumber(ActiveChannelNumber.Length)
                                    ActiveChannelNumber(ActiveChannelNumber.Length - 1) = ch
                                    If ChannelList.Length > 2 Then
                                        ChannelList &= "," & ch.ToString
                                    Else
                                        ChannelList &= ch.ToString
                                    End If
                                    ChannelCollectionCount(ch - 1) = 0
                                    RSRollingChart(ch - 1) = New RSMeasurementChart
                                    With RSRollingChart(ch - 1)
                                        .AutoScaleMode = AutoScaleMode.Dpi
                                        .AutoScaleDimensions = New SizeF(96.0, 96.0)
                                        .Live = True
                                        .HideControls()
                                        ' Every channel chart reads the same CSV file and picks
                                        ' its column through ChannelNumber.
                                        .CoreFileName = DataFolder & MetaFile
                                        .FileType = "csv"
                                        .ChannelNumber = ch - 1                  ' Array is zero-based!
                                        .XAxisMin = 0
                                        .XAxisMax = 10                      ' Strange, but first (aborted) trace in next line throws an error otherwise.
                                        .ControlBox = False
                                        If ActiveChannelCount > 1 Then
                                            RSLiveChartContainer.AddElement(RSRollingChart(ch - 1))
                                        Else
                                            .SectionVisible = False
                                            .Show()
                                        End If
                                        .LegendVisible = False
                                        .ValueSeparator = Separator
                                        .ClearTraces()
                                        ' The visible X range, the axis maximum and the kept
                                        ' length all equal the chart length set by the user.
                                        .DefaultXRange = LiveChartLength
                                        .XAxisMax = LiveChartLength
                                        .MaxLength = LiveChartLength
                                        .FileCount = 1
                                        .CompressionFactor = 1
                                        .ValueCount = 1
                                        ' The chart refresh period equals the data-collection
                                        ' interval in seconds.
                                        .Period = Convert.ToDouble(DCIntervalNumericUpDown.Value)
                                        .AutoRescan = AutoRescanCheckBox.Checked
                                        Dim ShowCurrentData = CurrentDataCheckBox.Checked
                                        Dim ShowVoltageData = VoltageDataCheckBox.Checked

                                    End With
                                End If
                            Next
                            ChannelList &= ")"
                            If ActiveChannelCount > 1 Then
                                RSLiveChartContainer.MakeLayout()
                            End If
                        End If
                        ' The collection flag and counter are reset before the start-time wait, so
                        ' the timer starts from a clean state.
                        CollectionOngoing(0) = False
                        CollectionCount = 0
                        ' The collection interval is entered in seconds and LogTimer needs
                        ' milliseconds: 2.5 s becomes 2500 ms.
                        LogTimer.Interval = 1000 * DCIntervalNumericUpDown.Value
                        If DCSpanModeRadioButton.Checked Then
                            ' We want logging to begin at some time in the future.
                            If CheckStartTime(DCDatePicker.Value.Date.AddSeconds(DCTimePicker.Value.TimeOfDay.TotalSeconds)) Then
                                Dim WaitingForStart As New WaitingForStart
                                WaitingForStart.StartPosition = FormStartPosition.Manual
                                WaitingForStart.Location = CenterWindow(Me, WaitingForStart)
                                WaitingForStart.AutoScaleMode = AutoScaleMode.Dpi
                                WaitingForStart.AutoScaleDimensions = New SizeF(96.0, 96.0)
                                With WaitingForStart
                                    .StartDateTime = DCDatePicker.Value.Date.AddSeconds(DCTimePicker.Value.TimeOfDay.TotalSeconds)
                                    If .ShowDialog <> DialogResult.OK Then
                                        Throw New AbortException("Cancelled by user.")
                                    End If
                                End With
                            Else
                                Exit Sub
                            End If
                        End If
                        ' Initializing Log File
                        StartLogFile(DataFolder & MetaFile, 97, NGx, -1)
                        CollectionCount = 0
                        LogStartTime = Date.Now
                        For ch = 1 To 4
                            If ChannelMask(ch - 1) Then
                                ' All selected channels share the single LogStartTime as their
                                ' start time.
                                ChannelStartTime(ch - 1) = LogStartTime
                                If LiveChartCheckBox.Checked Then
                                    RSRollingChart(ch - 1).StartTime = ChannelStartTime(ch - 1)
                                    Dim ID As String() = NGx.IDString.Split(",")
                                    ' A single chart carries the instrument and channel in its own
                                    ' title; with several charts the container gets the title and
                                    ' the charts get none.
                                    If ActiveChannelCount = 1 Then
                                        RSRollingChart(ch - 1).WindowTitle = ID(1) & " " & ID(2).Substring(ID(2).IndexOf("/") + 1) & "  Ch" & ch.ToString & "  " & ChannelStartTime(ch - 1).ToString
                                    Else
                                        RSRollingChart(ch - 1).WindowTitle = ""
                                        RSLiveChartContainer.WindowTitle = ID(1) & " " & ID(2).Substring(ID(2).IndexOf("/") + 1) & "  " & ChannelStartTime(ch - 1).ToString
                                    End If
                                End If
                            End If
                        Next
                        LogTimer.Start()
                    Else
                        ' We're not collecting data points into data files but into the NGx.
                        If CountModeRadioButton.Checked Then
                            ' We are logging at a given rate for a given count.
                            LogDuration = LoggingIntervalNumericUpDown.Value * LoggingCountNumericUpDown.Value
                            LoggingProgressBar.Maximum = LogDuration
                            LoggingProgressBar.Value = 0
                            LoggingProgressBar.Show()
                        End If
                        If SpanModeRadioButton.Checked Then
                            If Not CheckStartTime(LoggingDatePicker.Value.Date.AddSeconds(LoggingTimePicker.Value.TimeOfDay.TotalSeconds)) Then
                                Exit Sub
                            End If
                        End If
                        ' Span mode also takes its length from the duration field, after its start
                        ' time has been checked.
                        If DurationModeRadioButton.Checked Or SpanModeRadioButton.Checked Then
                            ' We are logging for a given duration.
                            LogDuration = LoggingDurationNumericUpDown.Value
                            LoggingProgressBar.Maximum = LogDuration
                            LoggingProgressBar.Value = 0
                            LoggingProgressBar.Show()
                        End If
                        If UnlimitedModeRadioButton.Checked Then
                            ' We don't want a progress bar then.
                            LoggingProgressBar.Hide()
                        End If
                        Try
                            ' After switching logging on, SYST:ERR? is read into SCPIError; a SCPI
                            ' error reply starting with "0" means no error.
                            If TriggeredLoggingCheckBox.Checked Then
                                SCPIWrite(NGx, "LOG:TRIG ON")
                                SCPIQuery(NGx, "SYST:ERR?", SCPIError)
                            Else
                                SCPIWriteNC(NGx, "LOG ON")
                                SCPIQuery(NGx, "SYST:ERR?", SCPIError)
                            End If
                        Catch ex As Exception
                            ' Only the triggered case clears its check box when switching on
                            ' fails, so the later WaitForLogTrigger call is skipped.
                            If TriggeredLoggingCheckBox.Checked Then
                                MessageBox.Show("Triggered logging not available.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                TriggeredLoggingCheckBox.Checked = False
                            End If
                        End Try
                        ' Any error reply not starting with "0" stops logging and aborts; if an
                        ' exception came before the error query, SCPIError is still empty and the
                        ' start is aborted too.
                        If Not SCPIError.StartsWith("0") Then
                            StopLogging()
                            Throw New AbortException("SCPI Error " & SCPIError)
                        End If
                        If TriggeredLoggingCheckBox.Checked Then
                            WaitForLogTrigger()
                        End If
                        ' Here the wait dialog follows LOG ON; as in the data-collection path,
                        ' LogStartTime is taken and the timers start only after the wait.
                        If SpanModeRadioButton.Checked Then
                            ' We want logging to begin at some time in the future.
                            Dim WaitingForStart As New WaitingForStart
                            WaitingForStart.StartPosition = FormStartPosition.Manual
                            WaitingForStart.Location = CenterWindow(Me, WaitingForStart)
                            WaitingForStart.AutoScaleMode = AutoScaleMode.Dpi
                            WaitingForStart.AutoScaleDimensions = New SizeF(96.0, 96.0)
                            With WaitingForStart
                                .WindowCaption = "Waiting for Start of Logging"
                                .StartTimeCaption = "Logging will start at"
                                .StartNowButtonVisible = False
                                .StartDateTime = LoggingDatePicker.Value.Date.AddSeconds(LoggingTimePicker.Value.TimeOfDay.TotalSeconds)
                                If .ShowDialog <> DialogResult.OK Then
                                    Throw New AbortException("Cancelled by user.")
                                End If
                            End With
                        End If
                        ' Unlimited mode starts neither timer here; for the other modes the
                        ' watchdog allows the duration plus one second, e.g. 60 s gives 61000 ms.
                        If Not UnlimitedModeRadioButton.Checked Then
                            LogStartTime = Date.Now
                            WatchdogTimer.Interval = 1000 * (LogDuration + 1.0)
                            WatchdogTimer.Start()
                            LogTimer.Start()
                        End If
                    End If
                End If
            End If
            ' Reached after every start that was not aborted or left early, and also when the VISA
            ' session could not be opened.
            UpdateNGMVISAStatusLabel()
        Catch aex As AbortException
            ' Data collection may have left file 31 open, so it is closed; the other modes switch
            ' instrument logging off and return its mode to unlimited.
            If DataCollectionRadioButton.Checked Then
                FileClose(31)
            Else
                SCPIWrite(NGx, "LOG 0")
                SCPIWrite(NGx, "LOG:MODE UNL")
            End If
            MessageBox.Show(aex.Message & vbCrLf & "Start of logging aborted.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            EnableControls(True)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error during start of logging.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            FileClose(31)
            EnableControls(True)
        End Try

    End Sub


#End Region


End Class
