' Polls the instrument for finished fast-log (FLog) blocks and turns them into per-channel rolling
' chart traces, progress-bar updates and watchdog restarts. FastLogAcquisition calls
' LookForFLogData about every 50 ms while Acquisition stays true. In direct-receive mode that path
' only stores progress, bar colour and received samples in shared fields and buffers, and
' CheckLiveChartUpdate later copies them onto the controls and drains queued protocol text;
' otherwise LookForFLogData and GetFLogData update the controls themselves. Both readers share
' FLogDataOperationRunning so that two instrument transactions never interleave, and each stops
' the session once FLogDuration plus half a second has elapsed. CheckLogging separately watches
' the instrument's logging condition bit and restores the idle UI when it clears.
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports NorteVan.RSSupportFunctions
Imports System.Math
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Adds one voltage/current sample to the 1-based channel's rolling chart: the first sample on a
  ''' new chart sets up the axes and starts the traces, and later samples are appended. Current is
  ''' plotted on the Y axis and voltage on Y2. Exceptions are logged rather than raised.
  ''' </summary>
  Private Sub SlowUpdateLiveChart(ByVal Channel As Byte, ByVal Voltage As Single, ByVal Current As Single, ByVal Time As TimeSpan, ByVal SamplePeriod As Double)
    Try
      If RSRollingChart(Channel - 1) IsNot Nothing Then
        With RSRollingChart(Channel - 1)
          ' Initial axis range comes from the first sample with 20 % headroom toward its sign,
          ' e.g. a current of 0.5 gives 0..0.6, -2 gives -2.4..0, and exactly 0 gives 0..0.01 so
          ' the axis never has zero span.
          If .IsNew Then
            .XAxisTitle = "Time / s"
            .XAxisMax = LiveChartLength
            .MaxLength = LiveChartLength
            If CurrentDataCheckBox.Checked Then
              If Current = 0 Then
                .YAxisMin = 0
                .YAxisMax = 0.01
              Else
                If Current > 0 Then
                  .YAxisMin = 0
                  .YAxisMax = 1.2 * Current
                Else
                  .YAxisMin = 1.2 * Current
                  .YAxisMax = 0
                End If
              End If
              ' The trace is seeded with this first value and the sample period, so later
              ' RollTrace calls extend it in time.
              .StartTrace(Current, SamplePeriod, "Current Ch" & Channel.ToString, RSMeasurementChart.TraceType.Current, 0, Channel)
            End If
            If VoltageDataCheckBox.Checked Then
              If Voltage = 0 Then
                .Y2AxisMin = 0
                .Y2AxisMax = 0.01
              Else
                If Voltage > 0 Then
                  .Y2AxisMin = 0
                  .Y2AxisMax = 1.2 * Voltage
                Else
                  .Y2AxisMin = 1.2 * Voltage
                  .Y2AxisMax = 0
                End If
              End If
              .StartTrace(Voltage, SamplePeriod, "Voltage Ch" & Channel.ToString, RSMeasurementChart.TraceType.Voltage, 0, Channel)
              .Show()
            End If
            .SetXAxis()
            .Show()
          Else
            ' When current is not plotted, voltage is still rolled through the Else branch, so a
            ' voltage-only chart keeps updating.
            If CurrentDataCheckBox.Checked Then
              .RollTrace(Current, Time, RSMeasurementChart.TraceType.Current, 0)
              If VoltageDataCheckBox.Checked Then
                .RollTrace(Voltage, Time, RSMeasurementChart.TraceType.Voltage, 0)
              End If
              ' Axes only ever widen to include new extremes; they are never shrunk back during a
              ' session.
              If Current < .YAxisMin Then .YAxisMin = Current
              If Current > .YAxisMax Then .YAxisMax = Current
            Else
              .RollTrace(Voltage, Time, RSMeasurementChart.TraceType.Voltage, 0)
            End If
            If VoltageDataCheckBox.Checked Then
              If Voltage < .Y2AxisMin Then .Y2AxisMin = Voltage
              If Voltage > .Y2AxisMax Then .Y2AxisMax = Voltage
            End If
            ' Applies the possibly widened limits after both traces have been rolled, so the chart
            ' is rescaled once per sample.
            .SetYAxes()
          End If
        End With
      End If
    Catch ex As Exception
      ProgramLogging(ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Poll loop that keeps calling LookForFLogData until Acquisition is cleared, either externally
  ''' or by LookForFLogData itself when the log duration has passed.
  ''' </summary>
  Private Sub FastLogAcquisition()
    Try
      While Acquisition
        ' The deadline is taken before the read, so the 50 ms period includes the read time; a
        ' read longer than 50 ms starts the next poll immediately.
        Dim NextPollTime As Long = Environment.TickCount + 50

        LookForFLogData()

        ' Sleeps in 10 ms slices, so a poll starts at most about 10 ms after its deadline.
        While Environment.TickCount < NextPollTime
          Thread.Sleep(10)
        End While
      End While
    Catch ex As Exception
      ProgramLogging(ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Copies results produced by the direct-receive path onto the form: chart data from
  ''' ReceiveBuffer, the stored progress value and bar colour, and any queued remote-protocol text.
  ''' </summary>
  Private Sub CheckLiveChartUpdate(ByVal LiveChart As Boolean)
    Dim ProcessCnt As Byte
    Dim CBoxes() As CheckBox = {LoggingCh1CheckBox, LoggingCh2CheckBox}
    Dim NextCmd As String = ""

    Try
      If LiveChart Then
        For ProcessCnt = 1 To 2
          ' Only channels whose logging checkbox is ticked and whose buffer already holds data are
          ' redrawn, so an empty buffer never reaches UpdateLiveChart.
          If (CBoxes(ProcessCnt - 1).Checked) AndAlso (ReceiveBuffer(ProcessCnt - 1).Count > 0) Then
            UpdateLiveChart(ProcessCnt, ReceiveBuffer(ProcessCnt - 1), LiveStatisticsCheckBox.Checked)
          End If
        Next
      End If

      ' The guard keeps the value within the bar's range; assigning a value above Maximum would
      ' make the ProgressBar throw.
      If LoggingProgress <= LoggingProgressBar.Maximum Then LoggingProgressBar.Value = LoggingProgress

      ' Applies the colour LookForFLogData chose (red after a questionable-status event, green at
      ' the end) because that path does not touch the bar in direct mode.
      ChangeProgBarColor(LoggingProgressBar, FLogProgBarColor)

      ' Drains every queued protocol entry in one call so the display catches up with all messages
      ' collected since the previous update.
      While SCPIProtocolFIFO.Count > 0
        SCPIProtocolFIFO.TryDequeue(NextCmd)
        UpdateRemoteProtocol(NextCmd)
      End While
    Catch ex As Exception
      ProgramLogging(ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Performs one status poll and, for each enabled channel that reports a finished FLog block,
  ''' pulls the block from the instrument into LatestFLogFile (or into the channel's receive buffer
  ''' in direct mode). Returns LatestFLogFile, which still holds the previous name when no new block
  ''' arrived.
  ''' </summary>
  Private Function LookForFLogData() As String
    Dim FLogCode As Integer
    Dim ProcessCnt As Byte
    ' Indexed by channel number 1 or 2, so channel 1 tests bit value 2 and channel 2 tests 4;
    ' element 0 is not used here.
    Dim ChBitMask() As Integer = {1, 2, 4}
    Dim CBoxes() As CheckBox = {LoggingCh1CheckBox, LoggingCh2CheckBox}
    Dim LoggingTime As Double
    Dim MemStreams(1) As MemoryStream
    ' Records whether this call set the busy flag, so a call that found it already set never
    ' clears it for the call that owns it.
    Dim OwnsFlag As Boolean = False

    Try
      ' Skips the whole transaction while another read is in progress, so status queries and block
      ' reads from overlapping calls cannot mix on the same session.
      If FLogDataOperationRunning = False Then
        FLogDataOperationRunning = True
        OwnsFlag = True

        ' Reuses the open session or tries to open one with a 1000 ms timeout; if neither works
        ' this poll only runs the duration check below.
        If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then

          '-------------------------------------------------------------
          ' Update progress bar
          LoggingTime = DateTime.Now.Subtract(FLogStartTime).TotalSeconds
          ' In direct mode the elapsed time is only stored for CheckLiveChartUpdate instead of
          ' being written to the control.
          If DirectReceive Then
            LoggingProgress = LoggingTime
          Else
            If LoggingTime <= LoggingProgressBar.Maximum Then LoggingProgressBar.Value = LoggingTime
          End If
          '-------------------------------------------------------------

          '-------------------------------------------------------------
          ' Check if any FLog is available
          If (CInt(Val(SCPIQueryNC(NGX, "*STB?"))) And &H80) > 0 Then
            ' Three nested status reads narrow down the source: the status byte must have bit
            ' &H80, the operation event register bit &H2000, and only then is the per-instrument
            ' event register read to find which channels reported.
            If (CInt(Val(SCPIQueryNC(NGX, "STATus:OPERation:EVENt?"))) And &H2000) > 0 Then
              ' Reading the event registers clears them on the instrument side per SCPI
              ' event-register rules, so each block is seen once.
              FLogCode = Val(SCPIQueryNC(NGX, "STATus:OPERation:INST:EVENt?"))
              '-------------------------------------------------------------

              '-------------------------------------------------------------
              ' Check for FLog data of either channel
              For ProcessCnt = 1 To 2
                ' AndAlso short-circuits, so the per-channel summary query is sent only for a
                ' ticked channel whose bit is set in FLogCode.
                If CBoxes(ProcessCnt - 1).Checked AndAlso ((FLogCode And ChBitMask(ProcessCnt)) > 0) AndAlso ((CInt(Val(SCPIQueryNC(NGX, "STATus:OPERation:INST:ISUM" & ProcessCnt.ToString & ":EVENt?"))) And &H1000) > 0) Then
                  '-----------------------------------------------------
                  ' Load latest FLOG data file, from NGx internal storage into PC local storage
                  If (Val(SCPIQueryNC(NGX, "STATus:QUEStionable:INSTrument:ISUMmary" & ProcessCnt.ToString & ":EVENt?")) And &H800) > 0 Then
                    ' A set &H800 bit in the channel's questionable summary turns the bar red; it
                    ' stays red until the end-of-log code below resets it to green.
                    If DirectReceive Then
                      FLogProgBarColor = ProgressBarColor.Red
                    Else
                      ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Red)
                    End If
                  End If
                  ' Counts received blocks per channel; in this path the count does not enter the
                  ' file name.
                  FLogCounter(ProcessCnt - 1) += 1
                  ' The name is fixed per channel, e.g. FLogFileName "run" and channel 2 give
                  ' "run-ch2.raw", so each new block targets the same file.
                  LatestFLogFile = FLogFileName & "-ch" & ProcessCnt.ToString & ".raw"
                  ' The channel has to be selected before FLOG:DATA? is sent, because the data
                  ' query returns the block of the selected channel.
                  SCPIWriteNC(NGx, "INST " & ProcessCnt.ToString)
                  SCPIWriteNC(NGx, "FLOG:DATA?")
                  ' Direct mode streams the block into the channel's shared buffer for
                  ' CheckLiveChartUpdate to plot; otherwise the block is stored first and the
                  ' chart is redrawn from the file right here.
                  If DirectReceive Then
                    MemStreams(ProcessCnt - 1) = New MemoryStream()
                    VISADirectReceive(NGx, ReceiveBuffer(ProcessCnt - 1), LatestFLogFile)
                  Else
                    VISAReceive(NGx, LatestFLogFile)
                    If LiveChartCheckBox.Checked Then UpdateLiveChart(ProcessCnt, LatestFLogFile, LiveStatisticsCheckBox.Checked)
                  End If
                  ' The watchdog is a form timer, so off the UI thread its restart is posted
                  ' through BeginInvoke instead of being called directly.
                  If InvokeRequired Then
                    ' The restart is skipped when logging has stopped before it runs.
                    BeginInvoke(New MethodInvoker(Sub()
                                                    If FLogTimer.Enabled Then
                                                      WatchdogTimer.Stop()
                                                      WatchdogTimer.Start()
                                                    End If
                                                  End Sub))
                  Else
                    WatchdogTimer.Stop()
                    WatchdogTimer.Start()
                  End If
                  '-----------------------------------------------------
                End If
              Next
              '-------------------------------------------------------------
            End If
          End If
          '-------------------------------------------------------------
        End If
      End If
    Catch ex As Exception
      ' Errors are only logged, so the duration check below still runs and the busy flag is still
      ' released.
      ProgramLogging(ex.ToString)
    End Try

    '-------------------------------------------------------------
    ' Monitor both channels and stop when no logging activity has been reported
    If (DateTime.Now.Subtract(FLogStartTime).TotalSeconds > (FLogDuration + 0.5)) Then
      ' Runs outside the Try and regardless of the busy flag, so logging ends on time even when
      ' the device is unreachable, e.g. FLogDuration 60 stops after 60.5 s.
      If DirectReceive Then
        Acquisition = False
      Else
        StopLogging()
      End If

      ' Direct mode only leaves the green colour for CheckLiveChartUpdate; the other mode resets
      ' and hides the bar itself.
      If DirectReceive Then
        FLogProgBarColor = ProgressBarColor.Green
      Else
        LoggingProgressBar.Value = 0
        ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Green)
        LoggingProgressBar.Hide()
      End If
    End If
    '-------------------------------------------------------------

    If OwnsFlag Then FLogDataOperationRunning = False

    ' Callers receive the shared field, so the name refers to the most recent block from any call,
    ' not necessarily one fetched now.
    Return LatestFLogFile
  End Function

  ''' <summary>
  ''' Reads FLog blocks straight from the instrument, decodes each 8-byte record into a voltage and
  ''' a current, compresses every LiveChartCompressionFactor records into one plotted point and
  ''' rolls the results into the channel's chart. The loop reuses the Channel parameter as its
  ''' counter, so both channels are scanned whatever value the caller passes.
  ''' </summary>
  Private Sub GetFLogData(ByVal Channel As Byte)
    Dim LenField As UInteger
    Dim FieldLength As UInteger
    Dim DataByteCount As Integer
    Dim Reply As String = ""
    Dim ChVal As Integer
    Dim ChBit As Integer
    Dim CBoxes() As CheckBox = {LoggingCh1CheckBox, LoggingCh2CheckBox}
    Dim LoggingTime As Double
    Dim LenFieldLen As UInteger

    Dim Voltage As Single = 0
    Dim Current As Single = 0
    Dim RecSetCounter As Integer = 0
    Dim FLogSets As Integer
    Dim CurrentTrace As Curve
    Dim VoltageTrace As Curve
    ' Extreme sentinels so the first bucket value replaces them in the min/max comparisons.
    Dim CMaximum As Double = -10000000000.0#
    Dim CMinimum As Double = 10000000000.0#
    Dim VMaximum As Double = -10000000000.0#
    Dim VMinimum As Double = 10000000000.0#
    Dim CurrentDataPoint As Integer
    Dim CurrentSum As Double = -10000000000.0#
    Dim VoltageSum As Double = -10000000000.0#
    ' Seconds per raw sample, used to turn the running sample count into the X coordinate, e.g.
    ' SampleRate 1000 gives 0.001 s.
    Dim SamplePeriod As Double = 1 / SampleRate
    Dim IDNString() As String
    ' One small stream is reused for every record: the writer overwrites its first 8 bytes and the
    ' reader decodes them, avoiding a new buffer per sample.
    Dim MemStream As New MemoryStream()
    Dim BinWriter As New BinaryWriter(MemStream)
    Dim BinReader As New BinaryReader(MemStream)
    Dim SampleData() As Byte = {}

    Try
      ' Same busy-flag guard as LookForFLogData, but this method clears the flag at the end
      ' whether or not this call set it.
      If FLogDataOperationRunning = False Then
        FLogDataOperationRunning = True
        If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then

          '-------------------------------------------------------------
          ' Update progress bar
          LoggingTime = DateTime.Now.Subtract(FLogStartTime).TotalSeconds
          If LoggingTime <= LoggingProgressBar.Maximum Then LoggingProgressBar.Value = LoggingTime
          '-------------------------------------------------------------

          '-------------------------------------------------------------
          ' Check if any FLog is available
          Reply = SCPIQueryNC(NGX, "*STB?")
          If (CInt(Val(Reply)) And &H80) > 0 Then
            Reply = SCPIQueryNC(NGX, "STATus:OPERation:EVENt?")
            If (CInt(Val(Reply)) And &H2000) > 0 Then
              Reply = SCPIQueryNC(NGX, "STATus:OPERation:INST:EVENt?")
              ChVal = Val(Reply)
              '-------------------------------------------------------------

              '-------------------------------------------------------------
              ' Check for FLog data of either channel
              For Channel = 1 To 2
                If CBoxes(Channel - 1).Checked Then
                  ' Gives 2 for channel 1 and 4 for channel 2, the same bits LookForFLogData takes
                  ' from its mask table.
                  ChBit = Pow(2, Channel)
                  If (ChVal And ChBit) > 0 Then
                    Reply = SCPIQueryNC(NGX, "STATus:OPERation:INST:ISUM" & Channel.ToString & ":EVENt?")
                    If (CInt(Val(Reply)) And &H1000) > 0 Then
                      '-----------------------------------------------------
                      ' Load latest FLOG data file, from NGx internal storage into PC local storage
                      FLogCounter(Channel - 1) += 1
                      ' Each block gets a unique name, e.g. FLogFileName "run", channel 2 and
                      ' third block give "run_2_3.raw".
                      LatestFLogFile = FLogFileName & "_" & Channel.ToString & "_" & FLogCounter(Channel - 1).ToString & ".raw"
                      SCPIWriteNC(NGx, "INST " & Channel.ToString)
                      SCPIWriteNC(NGx, "FLOG:DATA?")
                      ' Reads the first two characters of the reply, retrying until something
                      ' arrives; a failed read leaves the Try and releases the busy flag at the
                      ' end.
                      Do
                        If VISARead(NGx, 2, Reply) = False Then Exit Try
                      Loop Until Reply <> String.Empty

                      ' IEEE 488.2 definite-length block header: "#", one digit N, then N digits
                      ' of byte count, e.g. "#3800" gives FieldLength 3 and LenField 800 bytes.
                      If Reply.Substring(0, 1) = "#" Then
                        FieldLength = Val(Reply.Substring(1, 1))
                        If VISARead(NGx, FieldLength, Reply) = False Then Exit Try
                        LenField = Val(Reply)
                        LenFieldLen = LenField
                      End If
                      ' Each record is 8 bytes, so 800 bytes give 100 records; Convert.ToInt32
                      ' rounds halves to even, so 100 records with factor 8 give 12.5 rounded to
                      ' 12 point sets.
                      DataByteCount = Convert.ToInt32(LenField / 8)
                      FLogSets = Convert.ToInt32(DataByteCount / LiveChartCompressionFactor)
                      ' The running sample count restarts only for a new chart, so X values of
                      ' later blocks continue from where the previous block ended.
                      If RSRollingChart(Channel - 1).IsNew Then _PointCount(Channel - 1) = 0
                      CurrentDataPoint = 0
                      RecSetCounter = 0
                      CMaximum = -10000000000.0#
                      CMinimum = 10000000000.0#
                      VMaximum = -10000000000.0#
                      VMinimum = 10000000000.0#
                      ' Arrays are sized for the expected number of compressed points; slots never
                      ' written stay 0 and are trimmed after decoding.
                      ReDim CurrentTrace.XArray(FLogSets - 1)
                      ReDim CurrentTrace.YArray(FLogSets - 1)
                      ReDim VoltageTrace.XArray(FLogSets - 1)
                      ReDim VoltageTrace.YArray(FLogSets - 1)

                      ' The compression mode picks what one bucket of LiveChartCompressionFactor
                      ' records becomes: its minimum, its average or (default) its maximum.
                      Select Case _DataCompression
                        Case CompressionMode.NegPeak
                          ' Minimum mode starts each bucket from a large positive sentinel so any
                          ' accepted sample replaces it.
                          CurrentSum = 10000000000.0#
                          VoltageSum = 10000000000.0#
                          Do
                            RecSetCounter += 1
                            VISAByteRead(NGX, 8, SampleData)
                            LenFieldLen -= 8
                            ' Rewinding before the write makes the record overwrite the first 8
                            ' bytes, and rewinding again lets the reader start at the same record.
                            MemStream.Position = 0
                            BinWriter.Write(SampleData)
                            MemStream.Position = 0
                            ' BinaryReader decodes little-endian singles; the first 4 bytes of
                            ' each record are voltage and the next 4 are current.
                            Voltage = BinReader.ReadSingle
                            Current = BinReader.ReadSingle
                            ' Samples at or above 10 for current or 30 for voltage are excluded
                            ' from the bucket; if every sample of a bucket is excluded, the
                            ' sentinel itself becomes the point.
                            If (Current < 10) AndAlso (Current < CurrentSum) Then CurrentSum = Current
                            If (Voltage < 30) AndAlso (Voltage < VoltageSum) Then VoltageSum = Voltage
                            _PointCount(Channel - 1) += 1
                            ' The bucket is closed only after exactly the compression factor of
                            ' records; records left over at the end of a block never form a point.
                            If RecSetCounter = LiveChartCompressionFactor Then
                              If CurrentSum > CMaximum Then CMaximum = CurrentSum
                              If CurrentSum < CMinimum Then CMinimum = CurrentSum
                              If VoltageSum > VMaximum Then VMaximum = VoltageSum
                              If VoltageSum < VMinimum Then VMinimum = VoltageSum
                              ' Points are stored only while the index is below FLogSets - 1, so
                              ' the final preallocated slot is left at 0 and trimmed later.
                              If CurrentDataPoint < (FLogSets - 1) Then
                                CurrentTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                CurrentTrace.YArray(CurrentDataPoint) = CurrentSum
                                VoltageTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                VoltageTrace.YArray(CurrentDataPoint) = VoltageSum
                              End If

                              CurrentDataPoint += 1

                              ' Reset variables which accumulate measured values
                              RecSetCounter = 0
                              CurrentSum = 10000000000.0#
                              VoltageSum = 10000000000.0#
                            End If
                          Loop Until LenFieldLen <= 7
                        Case CompressionMode.Average
                          ' Average mode sums accepted samples and divides by the full factor, so
                          ' excluded samples count as zero: with factor 4 and currents 1, 1, 1, 12
                          ' the point is 3 / 4 = 0.75.
                          CurrentSum = 0.0#
                          VoltageSum = 0.0#
                          Do
                            RecSetCounter += 1
                            VISAByteRead(NGX, 8, SampleData)
                            LenFieldLen -= 8
                            MemStream.Position = 0
                            BinWriter.Write(SampleData)
                            MemStream.Position = 0
                            Voltage = BinReader.ReadSingle
                            Current = BinReader.ReadSingle
                            If (Current < 10) Then CurrentSum += Current
                            If (Voltage < 30) Then VoltageSum += Voltage
                            _PointCount(Channel - 1) += 1
                            If RecSetCounter = LiveChartCompressionFactor Then
                              ' Calculate average input values
                              CurrentSum /= LiveChartCompressionFactor										' Calculate average current per measured time interval
                              VoltageSum /= LiveChartCompressionFactor										' Calculate average voltage per measured time interval
                              If CurrentSum > CMaximum Then CMaximum = CurrentSum
                              If CurrentSum < CMinimum Then CMinimum = CurrentSum
                              If VoltageSum > VMaximum Then VMaximum = VoltageSum
                              If VoltageSum < VMinimum Then VMinimum = VoltageSum
                              If CurrentDataPoint < (FLogSets - 1) Then
                                CurrentTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                CurrentTrace.YArray(CurrentDataPoint) = CurrentSum
                                VoltageTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                VoltageTrace.YArray(CurrentDataPoint) = VoltageSum
                              End If

                              CurrentDataPoint += 1

                              ' Reset variables which accumulate measured values
                              RecSetCounter = 0
                              CurrentSum = 0.0#
                              VoltageSum = 0.0#
                            End If
                          Loop Until LenFieldLen <= 7
                        Case Else
                          ' The default mode keeps the bucket maximum, starting from a large
                          ' negative sentinel.
                          CurrentSum = -10000000000.0#
                          VoltageSum = -10000000000.0#
                          Do
                            RecSetCounter += 1
                            VISAByteRead(NGX, 8, SampleData)
                            LenFieldLen -= 8
                            MemStream.Position = 0
                            BinWriter.Write(SampleData)
                            MemStream.Position = 0
                            Voltage = BinReader.ReadSingle
                            Current = BinReader.ReadSingle
                            If (Current < 10) AndAlso (Current > CurrentSum) Then CurrentSum = Current
                            If (Voltage < 30) AndAlso (Voltage > VoltageSum) Then VoltageSum = Voltage
                            _PointCount(Channel - 1) += 1
                            If RecSetCounter = LiveChartCompressionFactor Then
                              If CurrentSum > CMaximum Then CMaximum = CurrentSum
                              If CurrentSum < CMinimum Then CMinimum = CurrentSum
                              If VoltageSum > VMaximum Then VMaximum = VoltageSum
                              If VoltageSum < VMinimum Then VMinimum = VoltageSum
                              If CurrentDataPoint < (FLogSets - 1) Then
                                CurrentTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                CurrentTrace.YArray(CurrentDataPoint) = CurrentSum
                                VoltageTrace.XArray(CurrentDataPoint) = SamplePeriod * _PointCount(Channel - 1)
                                VoltageTrace.YArray(CurrentDataPoint) = VoltageSum
                              End If

                              CurrentDataPoint += 1

                              ' Reset variables which accumulate measured values
                              RecSetCounter = 0
                              CurrentSum = -10000000000.0#
                              VoltageSum = -10000000000.0#
                            End If
                          Loop Until LenFieldLen <= 7
                      End Select
                      ' One more 8-byte read follows the sample loop, which ends once 7 bytes or
                      ' fewer of the declared length remain.
                      VISAByteRead(NGX, 8, SampleData)
                      ' Drops trailing entries whose X is still 0, i.e. slots never filled; an
                      ' all-zero array shrinks to empty and the length check ends the loop.
                      Do While CurrentTrace.XArray.Length > 0 AndAlso CurrentTrace.XArray(CurrentTrace.XArray.Length - 1) = 0.0#
                        ReDim Preserve CurrentTrace.XArray(CurrentTrace.XArray.Length - 2)
                        ReDim Preserve CurrentTrace.YArray(CurrentTrace.YArray.Length - 2)
                      Loop
                      Do While VoltageTrace.XArray.Length > 0 AndAlso VoltageTrace.XArray(VoltageTrace.XArray.Length - 1) = 0.0#
                        ReDim Preserve VoltageTrace.XArray(VoltageTrace.XArray.Length - 2)
                        ReDim Preserve VoltageTrace.YArray(VoltageTrace.YArray.Length - 2)
                      Loop

                      If RSRollingChart(Channel - 1) IsNot Nothing Then
                        With RSRollingChart(Channel - 1)
                          ' A new chart is set up from scratch with the first block's data; later
                          ' blocks are appended to the existing traces instead.
                          If .IsNew Then
                            .Live = True
                            .HideControls()
                            ' The title uses the second and third comma-separated fields of the
                            ' identification string, the third only after its "/"; without a "/",
                            ' IndexOf returns -1 and the whole field is kept.
                            IDNString = NGx.IDString.Split(","c)
                            .WindowTitle = IDNString(1) & " " & IDNString(2).Substring(IDNString(2).IndexOf("/") + 1) & "  Ch" & Channel.ToString & "  " & FLogStartTime.ToString
                            .XAxisTitle = "Time / s"
                            .ClearTraces()
                            .SectionVisible = True
                            ' The default visible range is LiveChartLength while the initial X
                            ' maximum is 10.
                            .DefaultXRange = (LiveChartLength)
                            .XAxisMax = 10
                            If CurrentDataCheckBox.Checked Then
                              .YAxisMin = CMinimum
                              .YAxisMax = CMaximum
                              .AddTrace(CurrentTrace, "Current Ch" & Channel.ToString, RSMeasurementChart.TraceType.Current, 1)
                            End If
                            If VoltageDataCheckBox.Checked Then
                              .Y2AxisMin = VMinimum
                              .Y2AxisMax = VMaximum
                              .AddTrace(VoltageTrace, "Voltage Ch" & Channel.ToString, RSMeasurementChart.TraceType.Voltage, 1)
                            End If
                            .FileCount = 1
                            .CompressionFactor = LiveChartCompressionFactor
                            ' The chart is given the compression factor, the raw record count and
                            ' the period of this block so it can relate plotted points to raw
                            ' samples.
                            .ValueCount = DataByteCount
                            .Period = SamplePeriod
                            .AutoRescan = AutoRescanCheckBox.Checked
                            .Show()
                          Else
                            ' Later blocks roll onto the existing traces and only widen the axes,
                            ' mirroring SlowUpdateLiveChart.
                            If CurrentDataCheckBox.Checked Then
                              If VoltageDataCheckBox.Checked Then
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                                .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                              Else
                                .RollTrace(CurrentTrace, RSMeasurementChart.TraceType.Current, 0)
                              End If
                              If CMinimum < .YAxisMin Then .YAxisMin = CMinimum
                              If CMaximum > .YAxisMax Then .YAxisMax = CMaximum
                            Else
                              .RollTrace(VoltageTrace, RSMeasurementChart.TraceType.Voltage, 0)
                            End If
                            If VoltageDataCheckBox.Checked Then
                              If VMinimum < .Y2AxisMin Then .Y2AxisMin = VMinimum
                              If VMaximum > .Y2AxisMax Then .Y2AxisMax = VMaximum
                            End If
                            .SetYAxes()
                          End If
                        End With
                      End If
                      ' The watchdog is restarted after every block that was handled, so it
                      ' expires only when blocks stop arriving.
                      WatchdogTimer.Stop()
                      WatchdogTimer.Start()
                      '-----------------------------------------------------
                    End If
                  End If
                End If
              Next
              '-------------------------------------------------------------

              '-------------------------------------------------------------
              ' Monitor both channels and stop when no logging activity has been reported
              If (DateTime.Now.Subtract(FLogStartTime).TotalSeconds > (FLogDuration + 0.5)) Then
                ' This duration check sits inside the status branch, so it runs only on polls
                ' where the instrument reported FLog activity.
                StopLogging()
                LoggingProgressBar.Value = 0
                ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Green)
                LoggingProgressBar.Hide()
              End If
              '-------------------------------------------------------------
            End If
          End If
          '-------------------------------------------------------------
        End If
      End If
    Catch ex As Exception
      ProgramLogging(ex.ToString)
    End Try
    ' Always clears the busy flag on exit, including after a failed read that left the Try early.
    FLogDataOperationRunning = False
  End Sub

  ''' <summary>
  ''' Checks once whether the instrument still reports logging and, when it does not, shuts down the
  ''' logging timers and restores the idle UI. FLogTimer is stopped on every call that finds the
  ''' device reachable, whatever the result.
  ''' </summary>
  Private Sub CheckLogging()
    Dim Logging As Boolean = False
    Dim Reply As String = ""
    Dim LoggingTime As Double

    Try
      If (NGx.IsOpen) OrElse (OpenVISA(NGx, TORNETRAResource, 1000)) Then
        ' Stopped before the status query, so FLog polling cannot run alongside this check on the
        ' same session.
        FLogTimer.Stop()

        '-------------------------------------------------------------
        ' Update progress bar and check if level logging or FLog active on either channel
        LoggingTime = DateTime.Now.Subtract(LogStartTime).TotalSeconds
        If LoggingTime <= LoggingProgressBar.Maximum Then LoggingProgressBar.Value = LoggingTime

        Reply = SCPIQueryNC(NGX, "STATus:OPERation:CONDition?")
        ' Only bit &H400 of the operation condition register counts; the condition register shows
        ' the current state rather than a latched event.
        Logging = Logging Or ((Val(Reply) And &H400) > 0)
        '-------------------------------------------------------------

        If Not Logging Then
          '-------------------------------------------------------------
          ' Stop logging
          LogTimer.Stop()

          ' Logging has ended, so the watchdog must not fire for the missing data blocks.
          WatchdogTimer.Stop()
          '-------------------------------------------------------------

          '-------------------------------------------------------------
          ' Update list of logfiles
          PopulateLogFileComboBox()
          ' The file list is rebuilt and then sorted so newly written log files appear.
          SortLogFiles(True)
          '-------------------------------------------------------------

          LoggingProgressBar.Value = 0
          ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Green)
          LoggingProgressBar.Hide()
          ' Re-enables the controls locked for the logging session, which marks the end of it for
          ' the user.
          EnableControls(True)
          '-------------------------------------------------------------
        End If
      End If
      ' The connection status label is refreshed whether or not logging ended.
      UpdateNGMVISAStatusLabel()
    Catch ex As AbortException
      ' An abort during the stop is reported to the user, while the session stays as it was.
      MessageBox.Show(ex.Message & vbNewLine & "Stop of logging aborted.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ProgramLogging(ex.ToString)
      MessageBox.Show("Error during stop of logging.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class
