Imports System.IO
Imports System.Threading
Imports System.Globalization
Imports System.Collections.Concurrent

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Logging: start, stop and settings"

    ''' <summary>
    ''' Ends whatever logging runs: fast logging (FLogTimer and the acquisition thread), standard
    ''' logging in the instrument (LogTimer, WatchdogTimer) and data collection (LogTimer with file
    ''' 97, or the per-channel timers with files 98 to 100). The instrument is told to stop too,
    ''' then the progress bar is hidden and the controls are enabled again.
    ''' </summary>
    Private Sub StopLogging()
        If InvokeRequired Then
            ' Timers and controls belong to the UI thread.
            Invoke(New MethodInvoker(AddressOf StopLogging))
            Return
        End If
        Try
            FLogTimer.Stop()
            LogTimer.Stop()
            WatchdogTimer.Stop()
            ' Per-channel data collection: each running channel closes its own file.
            For ch As Byte = 0 To CByte(LogRunning.Length - 1)
                If LogRunning(ch) Then StopLogging(ch)
            Next
            For Each ChTimer As System.Windows.Forms.Timer In New System.Windows.Forms.Timer() {Ch1Timer, Ch2Timer, Ch3Timer, Ch4Timer}
                ChTimer.Stop()
            Next

            ' The acquisition thread polls while Acquisition is True; it is given the time to finish
            ' a block transfer before more commands go to the instrument.
            Acquisition = False
            If FastLogAcquisitionThread IsNot Nothing AndAlso FastLogAcquisitionThread.IsAlive AndAlso
               Thread.CurrentThread.ManagedThreadId <> FastLogAcquisitionThread.ManagedThreadId Then
                If Not FastLogAcquisitionThread.Join(3000) Then
                    ProgramLogging("StopLogging: the fast-log acquisition thread did not end within 3 s.")
                End If
            End If

            ' Common data-collection file.
            FileClose(97)

            If NGx IsNot Nothing AndAlso NGx.IsOpen Then
                Try
                    If FastSpeedRadioButton.Checked Then
                        ' Fast logging is switched off on every channel that was logging.
                        Dim FLogChannels() As CheckBox = {LoggingCh1CheckBox, LoggingCh2CheckBox, LoggingCh3CheckBox, LoggingCh4CheckBox}
                        For ch As Integer = 1 To FLogChannels.Length
                            If FLogChannels(ch - 1).Checked Then
                                SCPIWriteNC(NGx, "INST " & ch.ToString)
                                SCPIWriteNC(NGx, "FLOG 0")
                            End If
                        Next
                    ElseIf StandardSpeedRadioButton.Checked And Not DataCollectionRadioButton.Checked Then
                        ' Standard logging runs in the instrument.
                        SCPIWriteNC(NGx, "LOG 0")
                    End If
                Catch ex As Exception
                    ProgramLogging(ex.ToString)
                End Try
            End If

            ' Live charts were opened without a close box while data came in.
            For Each Chart As RSMeasurementChart In RSRollingChart
                If Chart IsNot Nothing AndAlso Not Chart.IsDisposed Then Chart.ControlBox = True
            Next
            If RSLiveChartContainer IsNot Nothing AndAlso Not RSLiveChartContainer.IsDisposed Then RSLiveChartContainer.ControlBox = True

            ' Queued protocol lines of the acquisition thread.
            Dim NextCmd As String = ""
            While SCPIProtocolFIFO.TryDequeue(NextCmd)
                UpdateRemoteProtocol(NextCmd)
            End While

            LoggingProgressBar.Value = 0
            LoggingProgressBar.Hide()
            UpdateNGMVISAStatusLabel()
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' The data-collection timer of a zero-based channel; Nothing for a channel without one.
    ''' </summary>
    Private Function ChannelTimer(ByVal Channel As Byte) As System.Windows.Forms.Timer
        Select Case Channel
            Case 0
                Return Ch1Timer
            Case 1
                Return Ch2Timer
            Case 2
                Return Ch3Timer
            Case 3
                Return Ch4Timer
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Starts data collection of one channel (zero-based) into its own file, file number 97 +
    ''' Channel, named log-ch&lt;n&gt;-&lt;date&gt;.csv in the data folder. The channel's timer calls
    ''' CollectData(Channel), which stops it by count, duration or span.
    ''' </summary>
    Private Sub StartLogging(ByVal Channel As Byte)
        Dim ChTimer As System.Windows.Forms.Timer = ChannelTimer(Channel)
        Dim LogFile As String

        Try
            If ChTimer Is Nothing Then
                MessageBox.Show("Data collection is not available for channel " & (Channel + 1).ToString & ".", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                EnableControls(True)
                Return
            End If
            If Not (NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000)) Then
                MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbNewLine & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                EnableControls(True)
                Return
            End If

            If DCSpanModeRadioButton.Checked Then
                ' The collection begins at a time in the future.
                Dim StartAt As Date = DCDatePicker.Value.Date.AddSeconds(DCTimePicker.Value.TimeOfDay.TotalSeconds)
                If Not CheckStartTime(StartAt) Then
                    EnableControls(True)
                    Return
                End If
                Dim WaitingForStart As New WaitingForStart
                WaitingForStart.StartPosition = FormStartPosition.Manual
                WaitingForStart.Location = CenterWindow(Me, WaitingForStart)
                WaitingForStart.AutoScaleMode = AutoScaleMode.Dpi
                WaitingForStart.AutoScaleDimensions = New SizeF(96.0, 96.0)
                With WaitingForStart
                    .WindowCaption = "Waiting for Start of Data Collection Ch" & (Channel + 1).ToString
                    .StartTimeCaption = "Data collection will start at"
                    .StartDateTime = StartAt
                    If .ShowDialog <> DialogResult.OK Then
                        EnableControls(True)
                        Return
                    End If
                End With
            End If

            LogFile = DataFolder & "log-ch" & (Channel + 1).ToString & "-" & Date.Now.ToString("yyyyMMddTHHmmss.fff") & ".csv"
            StartLogFile(LogFile, 97 + Channel, NGx, Channel + 1)
            ChannelCollectionCount(Channel) = 0
            CollectionOngoing(Channel) = False
            ChannelStartTime(Channel) = Date.Now

            If LiveChartCheckBox.Checked Then
                LiveChartLength = Convert.ToDouble(ChartLengthNumericUpDown.Value)
                RSRollingChart(Channel) = New RSMeasurementChart
                With RSRollingChart(Channel)
                    .AutoScaleMode = AutoScaleMode.Dpi
                    .AutoScaleDimensions = New SizeF(96.0, 96.0)
                    .Live = True
                    .HideControls()
                    .CoreFileName = LogFile
                    .FileType = "csv"
                    ' The file holds this channel's columns only.
                    .ChannelNumber = 0
                    .XAxisMin = 0
                    .XAxisMax = 10
                    .ControlBox = False
                    .SectionVisible = False
                    .Show()
                    .LegendVisible = False
                    .ValueSeparator = Separator
                    .ClearTraces()
                    .DefaultXRange = LiveChartLength
                    .XAxisMax = LiveChartLength
                    .MaxLength = LiveChartLength
                    .FileCount = 1
                    .CompressionFactor = 1
                    .ValueCount = 1
                    .Period = Convert.ToDouble(DCIntervalNumericUpDown.Value)
                    .AutoRescan = AutoRescanCheckBox.Checked
                    .StartTime = ChannelStartTime(Channel)
                    Dim ID As String() = NGx.IDString.Split(","c)
                    If ID.Length > 2 Then
                        .WindowTitle = ID(1) & " " & ID(2).Substring(ID(2).IndexOf("/") + 1) & "  Ch" & (Channel + 1).ToString & "  " & ChannelStartTime(Channel).ToString
                    End If
                End With
            End If

            ' Seconds to milliseconds.
            ChTimer.Interval = CInt(1000 * DCIntervalNumericUpDown.Value)
            LogRunning(Channel) = True
            If DCChannelButton(Channel) IsNot Nothing Then DCChannelButton(Channel).BackColor = Color.LimeGreen
            ChTimer.Start()
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error during start of data collection.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            FileClose(97 + Channel)
            LogRunning(Channel) = False
            EnableControls(True)
        End Try
    End Sub

    ''' <summary>
    ''' Ends the data collection of one channel (zero-based): its timer, its file 97 + Channel and
    ''' the running mark on its button. With no channel left running the controls come back.
    ''' </summary>
    Private Sub StopLogging(ByVal Channel As Byte)
        Try
            Dim ChTimer As System.Windows.Forms.Timer = ChannelTimer(Channel)
            If ChTimer IsNot Nothing Then ChTimer.Stop()
            LogRunning(Channel) = False
            CollectionOngoing(Channel) = False
            FileClose(97 + Channel)
            If DCChannelButton(Channel) IsNot Nothing Then
                DCChannelButton(Channel).BackColor = Color.Transparent
                DCChannelButton(Channel).UseVisualStyleBackColor = True
            End If
            If RSRollingChart(Channel) IsNot Nothing AndAlso Not RSRollingChart(Channel).IsDisposed Then RSRollingChart(Channel).ControlBox = True
            If Not LogRunning.Contains(True) Then EnableControls(True)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the standard (instrument) logging settings: mode, count, duration, start time,
    ''' interval and the trigger arming.
    ''' </summary>
    Private Sub SetLogging()
        Dim Inv As CultureInfo = CultureInfo.InvariantCulture
        Try
            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                ' A log still running would keep the old settings.
                SCPIWrite(NGx, "LOG 0")
                If CountModeRadioButton.Checked Then
                    SCPIWrite(NGx, "LOG:MODE COUN")
                    SCPIWrite(NGx, "LOG:COUN " & LoggingCountNumericUpDown.Value.ToString("0", Inv))
                ElseIf DurationModeRadioButton.Checked Then
                    SCPIWrite(NGx, "LOG:MODE DUR")
                    SCPIWrite(NGx, "LOG:DUR " & LoggingDurationNumericUpDown.Value.ToString(Inv))
                ElseIf SpanModeRadioButton.Checked Then
                    Dim StartAt As Date = LoggingDatePicker.Value.Date.AddSeconds(LoggingTimePicker.Value.TimeOfDay.TotalSeconds)
                    SCPIWrite(NGx, "LOG:MODE SPAN")
                    SCPIWrite(NGx, "LOG:DUR " & LoggingDurationNumericUpDown.Value.ToString(Inv))
                    SCPIWrite(NGx, "LOG:STIM " & StartAt.Year.ToString & "," & StartAt.Month.ToString & "," & StartAt.Day.ToString & "," & StartAt.Hour.ToString & "," & StartAt.Minute.ToString & "," & StartAt.Second.ToString)
                Else
                    SCPIWrite(NGx, "LOG:MODE UNL")
                End If
                SCPIWrite(NGx, "LOG:INT " & LoggingIntervalNumericUpDown.Value.ToString(Inv))
                ' Start arms a triggered log with LOG:TRIG ON; an untriggered log clears an arming
                ' left from before (only where the trigger option exists).
                If Not TriggeredLoggingCheckBox.Checked AndAlso NGx.HasOptionInstalled("K103") AndAlso (NGx.IsNGU Or NGx.IsTORNETRA) Then
                    SCPIWrite(NGx, "LOG:TRIG OFF")
                End If
                UpdateNGMVISAStatusLabel()
            Else
                MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbNewLine & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch aex As AbortException
            MessageBox.Show(aex.Message & vbNewLine & "Logging settings not applied.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch sex As SCPIException
            MessageBox.Show("SCPI Error " & sex.Message & vbNewLine & "Logging settings not applied.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error while setting up logging.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The current range chosen by the range buttons, in amperes as SCPI text; "" for Auto or
    ''' when no button is checked.
    ''' </summary>
    Private Function SelectedCurrentRange() As String
        If Current10ARangeRadioButton.Checked Then Return "10"
        If Current3ARangeRadioButton.Checked Then Return "3"
        If Current2ARangeRadioButton.Checked Then Return "2"
        If Current1ARangeRadioButton.Checked Then Return "1"
        If Current100mARangeRadioButton.Checked Then Return "0.1"
        If Current10mARangeRadioButton.Checked Then Return "0.01"
        If Current1mARangeRadioButton.Checked Then Return "0.001"
        If Current10uARangeRadioButton.Checked Then Return "0.00001"
        Return ""
    End Function

    ''' <summary>
    ''' Sends the fast-logging settings for channels 1 and 2: sample rate (the token
    ''' SRateString(index) of the chosen rate), current range or auto-range with its settings,
    ''' and the duration. SampleRate takes the chosen rate, and the receive queues of the
    ''' acquisition thread are made new.
    ''' </summary>
    Private Sub SetFLogging(ByVal Ch1 As Boolean, ByVal Ch2 As Boolean)
        Dim Inv As CultureInfo = CultureInfo.InvariantCulture
        Dim ChannelMask() As Boolean = {Ch1, Ch2}
        Dim RateIndex As Integer = SampleRateComboBox.SelectedIndex
        Dim Range As String

        Try
            ' One queue per channel between the acquisition thread and the live chart. They are made
            ' before the checks, as Start stays available after a Set that is refused.
            ReDim ReceiveBuffer(1)
            For i As Integer = 0 To ReceiveBuffer.Length - 1
                ReceiveBuffer(i) = New ConcurrentQueue(Of SamplePair)
            Next
            If RateIndex < 0 OrElse RateIndex >= SRate.Length OrElse RateIndex >= SRateString.Length Then
                MessageBox.Show("Select sample rate first!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If Not (Ch1 Or Ch2) Then
                MessageBox.Show("No channel selected." & vbNewLine & "Select at least one channel!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' Samples per second of the coming fast log (.inf, .meta, chart and statistics timing).
            SampleRate = CInt(SRate(RateIndex))

            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                Range = SelectedCurrentRange()
                For ch As Integer = 1 To 2
                    If ChannelMask(ch - 1) Then
                        SCPIWrite(NGx, "INST " & ch.ToString)
                        SCPIWrite(NGx, "FLOG:STATE 0")
                        SCPIWrite(NGx, "FLOG:SRAT " & SRateString(RateIndex))
                        If CurrentAutoRangeRadioButton.Checked Then
                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO 1")
                            If NGx.IsNGU Then
                                With AutorangeSettings
                                    If .UpshiftApproach = NGUUpshiftApproach.Top Then
                                        SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:UP:APPR TOP")
                                    Else
                                        SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:UP:APPR STEP")
                                    End If
                                    If .UpshiftThreshold > 0 Then SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:UP:THR " & .UpshiftThreshold.ToString("R", Inv))
                                    If .DownshiftThreshold > 0 Then SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:DOWN:THR " & .DownshiftThreshold.ToString("R", Inv))
                                    Select Case .SmallestRange
                                        Case NGUSmallestRange.uA10
                                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:DOWN:MIN 0.00001")
                                        Case NGUSmallestRange.mA1
                                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:DOWN:MIN 0.001")
                                        Case NGUSmallestRange.mA10
                                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:DOWN:MIN 0.01")
                                        Case Else
                                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO:DOWN:MIN 0.1")
                                    End Select
                                    If .DeadTime >= 0 Then SCPIWrite(NGx, "FLOG:DTIME " & .DeadTime.ToString("R", Inv))
                                    If Not String.IsNullOrEmpty(.InterpolationType) Then SCPIWrite(NGx, "FLOG:INT " & .InterpolationType)
                                End With
                            End If
                        ElseIf Range <> "" Then
                            SCPIWrite(NGx, "SENS:CURR:RANG:AUTO 0")
                            SCPIWrite(NGx, "SENS:CURR:RANG " & Range)
                        End If
                        SCPIWrite(NGx, "FLOG:DUR " & FLogDurationNumericUpDown.Value.ToString(Inv))
                    End If
                Next
                UpdateNGMVISAStatusLabel()
            Else
                MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbNewLine & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch aex As AbortException
            MessageBox.Show(aex.Message & vbNewLine & "Fast logging settings not applied.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch sex As SCPIException
            MessageBox.Show("SCPI Error " & sex.Message & vbNewLine & "Fast logging settings not applied.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error while setting up fast logging.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the instrument clock to the PC's local date and time.
    ''' </summary>
    Private Sub SetTORNETRADateTime()
        Try
            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                Dim Clock As Date = Date.Now
                SCPIWrite(NGx, "SYST:DATE " & Clock.Year.ToString & "," & Clock.Month.ToString & "," & Clock.Day.ToString)
                SCPIWrite(NGx, "SYST:TIME " & Clock.Hour.ToString & "," & Clock.Minute.ToString & "," & Clock.Second.ToString)
                UpdateNGMVISAStatusLabel()
            Else
                MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbNewLine & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch aex As AbortException
            MessageBox.Show(aex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch sex As SCPIException
            MessageBox.Show("SCPI Error " & sex.Message & vbNewLine & "Clock not set.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error while setting the clock.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Waits (window WaitingForTrigger) until a selected channel reports the trigger of a
    ''' triggered instrument log in its questionable instrument-summary condition (&amp;H1800), as
    ''' the triggered fast log does. Cancel disarms and throws AbortException.
    ''' </summary>
    Private Sub WaitForLogTrigger()
        Dim ChannelMask() As Boolean = {LoggingCh1CheckBox.Checked, LoggingCh2CheckBox.Checked, LoggingCh3CheckBox.Checked, LoggingCh4CheckBox.Checked}
        Dim WaitingForTrigger As New WaitingForTrigger
        Dim Triggered As Boolean = False
        Dim Response As String

        ' Without a checked channel channel 1 is watched.
        If Not ChannelMask.Contains(True) Then ChannelMask(0) = True
        Application.DoEvents()
        WaitingForTrigger.StartPosition = FormStartPosition.Manual
        WaitingForTrigger.Location = CenterWindow(Me, WaitingForTrigger)
        WaitingForTrigger.Show()
        Try
            Do
                Delay(50)
                For Chn As Integer = 1 To ChannelMask.Length
                    If ChannelMask(Chn - 1) Then
                        SCPIWriteNC(NGx, "INST " & Chn.ToString)
                        Response = SCPIQueryNC(NGx, "STAT:QUES:INST:ISUM" & Chn.ToString & ":COND?")
                        Triggered = Triggered Or (CInt(Val(Response)) And &H1800) > 0
                    End If
                Next
            Loop Until WaitingForTrigger.Cancelled Or Triggered
        Finally
            WaitingForTrigger.Close()
        End Try
        If Not Triggered Then
            Try
                SCPIWriteNC(NGx, "LOG:TRIG OFF")
            Catch ex As Exception
                ProgramLogging(ex.ToString)
            End Try
            Throw New AbortException("Triggered logging cancelled by user.")
        End If
    End Sub

#End Region

#Region "Logging: log files of the instrument"

    ''' <summary>
    ''' Fills the log-file box: "Browse ..." first, then the log files the instrument lists
    ''' (DATA:LIST?, a comma-separated list of quoted names). Without a connection only
    ''' "Browse ..." is offered. The text shown before stays.
    ''' </summary>
    Private Sub PopulateLogFileComboBox()
        Dim Shown As String = LogFileComboBox.Text
        Dim Reply As String = ""
        Try
            LogFileComboBox.Items.Clear()
            LogFileComboBox.Items.Add("Browse ...")
            If NGx IsNot Nothing AndAlso (NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000)) Then
                Reply = SCPIQueryNC(NGx, "DATA:LIST?")
                For Each Entry As String In Reply.Split(","c)
                    Dim Name As String = Entry.Trim().Trim(""""c, "'"c).Trim()
                    If Name <> "" AndAlso Not LogFileComboBox.Items.Contains(Name) Then LogFileComboBox.Items.Add(Name)
                Next
                UpdateNGMVISAStatusLabel()
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        LogFileComboBox.Text = Shown
    End Sub

    ''' <summary>
    ''' Saves the log file chosen in the log-file box from the instrument (DATA:DATA? '&lt;file&gt;',
    ''' read in 1,024-byte chunks until a short one) into a CSV file chosen by the user.
    ''' </summary>
    Private Sub SaveLogFile()
        Dim LogFile As String = LogFileComboBox.Text.Trim()
        Dim Chunk As String = ""
        Dim ChunkLength As Integer
        Dim Received As New System.Text.StringBuilder
        Dim Content As String = ""
        Dim Transfer As TransferringData = Nothing

        Try
            If LogFile = "" OrElse LogFile.ToLower.StartsWith("browse") Then
                MessageBox.Show("No log file selected." & ControlChars.NewLine & "Select log file first!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            If Not (NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000)) Then
                MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbNewLine & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            With SaveFileDialog1
                .Filter = "Comma Separated File (*.csv)|*.csv"
                .InitialDirectory = DataFolderComboBox.Text
                Dim Name As String = LogFile.Substring(LogFile.LastIndexOfAny("/\".ToCharArray) + 1)
                If Name.Contains(".") Then Name = Name.Remove(Name.LastIndexOf("."c))
                .FileName = Name
                If .ShowDialog <> DialogResult.OK Then Return

                Transfer = New TransferringData
                Transfer.AutoScaleMode = AutoScaleMode.Dpi
                Transfer.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
                Transfer.Show()
                Transfer.Location = CenterWindow(Me, Transfer)
                Application.DoEvents()

                LogSCPI("DATA:DATA? '" & LogFile & "'")
                If Not VISAWrite(NGx, "DATA:DATA? '" & LogFile & "'" & ControlChars.Lf) Then
                    Throw New AbortException("Could not request the log file '" & LogFile & "'.")
                End If
                Do
                    If Not VISARead(NGx, 1024, Chunk) Then
                        ' A timeout after a full chunk only means that nothing more came.
                        If Chunk = "" Then Exit Do
                    End If
                    ChunkLength = Chunk.Length
                    Received.Append(Chunk)
                Loop While ChunkLength = 1024
                Content = Received.ToString
                ' The reply is one SCPI string: the file text in double quotes (inner quotes
                ' doubled) and the closing LF of the response.
                If Content.EndsWith(ControlChars.Lf) AndAlso Content.TrimEnd(ControlChars.Lf, ControlChars.Cr).EndsWith("""") Then
                    Content = Content.TrimEnd(ControlChars.Lf, ControlChars.Cr)
                End If
                If Content.Length >= 2 AndAlso Content.StartsWith("""") AndAlso Content.EndsWith("""") Then
                    Content = Content.Substring(1, Content.Length - 2).Replace("""""", """")
                End If
                File.WriteAllText(.FileName, Content)
            End With
            Transfer.Close()
            Transfer = Nothing
            If Content = "" Then
                MessageBox.Show("The log file '" & LogFile & "' is empty or was not sent.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Log file saved.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            UpdateNGMVISAStatusLabel()
        Catch aex As AbortException
            MessageBox.Show(aex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error while saving the log file.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        If Transfer IsNot Nothing Then Transfer.Close()
    End Sub

#End Region

#Region "Logging: fast-log data"

    ''' <summary>
    ''' Appends the records of one .raw file to an export: each 8-byte record (float32 voltage,
    ''' then float32 current, little-endian) gives a line "t,U,I", where t is StartSeconds plus
    ''' the running line count times SampleTime (seconds). Lines counts on across files.
    ''' </summary>
    Private Sub AppendFlogData(ByVal Writer As StreamWriter, ByVal RawFile As String, ByVal SampleTime As Double, ByVal StartSeconds As Double, ByRef Lines As Long)
        Dim Inv As CultureInfo = CultureInfo.InvariantCulture
        Dim Voltage As Single
        Dim Current As Single
        Dim Records As Long

        Using FStream As New FileStream(RawFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Using Reader As New BinaryReader(New BufferedStream(FStream, 65536))
                ' A partial record at the end of the file is left out.
                Records = FStream.Length \ 8
                For r As Long = 1 To Records
                    Voltage = Reader.ReadSingle()
                    Current = Reader.ReadSingle()
                    Writer.WriteLine((StartSeconds + Lines * SampleTime).ToString("0.000000", Inv) & "," &
                                     Voltage.ToString(ValueFormatString, Inv) & "," &
                                     Current.ToString(ValueFormatString, Inv))
                    Lines += 1
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads the IEEE 488.2 definite-length block that answers FLOG:DATA?: "#", one digit d, d
    ''' digits giving the byte count, the bytes, and the closing LF. True with the payload in
    ''' Payload; False on a timeout or a reply that is no such block.
    ''' </summary>
    Private Function ReadDefiniteLengthBlock(ByVal Instrument As InstrumentConnection, ByRef Payload() As Byte) As Boolean
        Dim Header As String = ""
        Dim Digits As Integer
        Dim LengthText As String = ""
        Dim Length As Integer
        Dim Tail() As Byte = {}

        Payload = New Byte() {}
        SyncLock Instrument
            ' "#" and the digit count.
            If Not VISARead(Instrument, 2, Header) Then Return False
            ' Leading blanks or a stray line end before the block are skipped.
            Header = Header.TrimStart(" "c, ControlChars.Cr, ControlChars.Lf)
            Do While Header.Length < 2
                Dim More As String = ""
                If Not VISARead(Instrument, 2 - Header.Length, More) OrElse More = "" Then Return False
                Header = (Header & More).TrimStart(" "c, ControlChars.Cr, ControlChars.Lf)
            Loop
            If Header(0) <> "#"c OrElse Not Char.IsDigit(Header(1)) Then
                ProgramLogging("FLOG:DATA? reply is no definite-length block: '" & Header & "'")
                Return False
            End If
            Digits = CInt(Val(Header(1)))
            If Digits = 0 Then
                ProgramLogging("FLOG:DATA? reply is an indefinite-length block, which is not read.")
                Return False
            End If
            If Not VISARead(Instrument, Digits, LengthText) OrElse LengthText.Length <> Digits Then Return False
            Length = CInt(Val(LengthText))
            If Length > 0 Then
                If Not VISAByteRead(Instrument, Length, Payload) Then Return False
            End If
            ' The closing LF of the response.
            VISAByteRead(Instrument, 1, Tail)
        End SyncLock
        Return True
    End Function

    ''' <summary>
    ''' Reads a FLOG:DATA? block and appends its payload to the .raw file PathName.
    ''' </summary>
    Private Function VISAReceive(ByVal Instrument As InstrumentConnection, ByVal PathName As String) As Boolean
        Dim Payload() As Byte = Nothing
        Try
            If Not ReadDefiniteLengthBlock(Instrument, Payload) Then Return False
            Using FStream As New FileStream(PathName, FileMode.Append, FileAccess.Write, FileShare.Read)
                FStream.Write(Payload, 0, Payload.Length)
            End Using
            Return True
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads a FLOG:DATA? block, appends its payload to the .raw file PathName and, while the
    ''' live chart is on, puts each 8-byte record (voltage, current) into the queue the chart
    ''' takes its points from (at most MaxBufferCapacity waiting pairs).
    ''' </summary>
    Private Function VISADirectReceive(ByVal Instrument As InstrumentConnection, ByVal Buffer As ConcurrentQueue(Of SamplePair), ByVal PathName As String) As Boolean
        Dim Payload() As Byte = Nothing
        Dim Sample As SamplePair
        Try
            If Not ReadDefiniteLengthBlock(Instrument, Payload) Then Return False
            Using FStream As New FileStream(PathName, FileMode.Append, FileAccess.Write, FileShare.Read)
                FStream.Write(Payload, 0, Payload.Length)
            End Using
            If Buffer IsNot Nothing AndAlso LiveChartCheckBox.Checked Then
                For Offset As Integer = 0 To Payload.Length - 8 Step 8
                    If Buffer.Count >= MaxBufferCapacity Then
                        ProgramLogging("Live chart queue full; " & ((Payload.Length - Offset) \ 8).ToString & " samples not charted.")
                        Exit For
                    End If
                    Sample.Voltage = BitConverter.ToSingle(Payload, Offset)
                    Sample.Current = BitConverter.ToSingle(Payload, Offset + 4)
                    Buffer.Enqueue(Sample)
                Next
            End If
            Return True
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            Return False
        End Try
    End Function

#End Region

#Region "Progress bar"

    ''' <summary>
    ''' Shows a progress-bar state in managed code: 1 (Green) normal, 2 (Red) error, 3 (Yellow)
    ''' paused. The state is kept in Tag and shown by the bar's colour.
    ''' </summary>
    Private Sub ChangeProgBarColor(ByVal Bar As ProgressBar, ByVal BarColor As ProgressBarColor)
        Try
            If Bar.InvokeRequired Then
                Bar.BeginInvoke(New MethodInvoker(Sub() ChangeProgBarColor(Bar, BarColor)))
                Return
            End If
            If TypeOf Bar.Tag Is ProgressBarColor AndAlso CType(Bar.Tag, ProgressBarColor) = BarColor Then Return
            Bar.Tag = BarColor
            Select Case BarColor
                Case ProgressBarColor.Red
                    Bar.ForeColor = Color.Red
                Case ProgressBarColor.Yellow
                    Bar.ForeColor = Color.Yellow
                Case Else
                    Bar.ForeColor = Color.LimeGreen
            End Select
            Bar.Invalidate()
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

#End Region

End Class
