' Logs voltage, current and power readings from the connected NGx instrument to open log files,
' either for all channels in one row or for one channel per timer, and stops logging once the
' chosen count or time limit is reached. StartLogFile writes the header of a log file, and the
' CollectData routines then append rows to that open file number until StopLogging runs. Other
' helpers keep the UI in step with the instrument. They sort log file names, fill the sample rate
' and command combo boxes, enable or disable controls from the channel count and running timers,
' and build the VISA status label. RunScript plays a text file of SCPI commands line by line and
' shows each result in a RunSCPI window.
Option Strict Off
Option Explicit On

Imports System.ComponentModel.ByteConverter

Imports System.ComponentModel.Design
Imports System.Text.StringBuilder
Imports System.Diagnostics
Imports System.Drawing.Point
Imports System.IO
Imports System.Math
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Logging Timer Callback Procedures, incl Collect Data"

    ''' <summary>
    ''' Timer callback for combined logging, which writes one row holding every channel to file 97.
    ''' CollectionOngoing(0) is a guard: a tick that arrives while the previous read is still
    ''' running is skipped rather than overlapping it on the same instrument connection.
    ''' </summary>
    Private Sub CollectData()
        Dim CollectedData As String = ""
        Dim QueryResult As String = ""         'Instrument response to query

        ' Both arrays are indexed by zero-based channel (channel 1 is element 0), so every reading
        ' lands at its channel's position, whatever order the channels were read in.
        Dim V(NGx.ChannelCount - 1) As Single
        Dim I(NGx.ChannelCount - 1) As Single
        Dim TStamp As TimeSpan

        Dim Channel As Byte

        Dim Abort As Boolean = False

        Try

            If Not CollectionOngoing(0) Then
                CollectionOngoing(0) = True
                If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                    ' One timestamp is taken per row, so the text column and the live chart offset
                    ' from LogStartTime describe the same moment.
                    Dim ts As Date = Date.Now
                    CollectedData = ts.ToString("HH:mm:ss.f")
                    If ActiveChannelCount > 1 Then
                        ' For these model families each active channel is selected with INST OUT
                        ' and queried on its own. Other models accept ChannelList and answer with
                        ' one comma-separated list.
                        If NGx.IDString.Contains("NGA") Or NGx.IDString.Contains("NGE") Or NGx.IDString.Contains("NGC") Then
                            For Channel = 0 To ActiveChannelCount - 1
                                SCPIWrite(NGx, "INST OUT" & ActiveChannelNumber(Channel).ToString)
                                SCPIQuery(NGx, "MEAS:VOLT? ", QueryResult)
                                ' ActiveChannelNumber holds one-based channel numbers, hence the
                                ' -1. For example, an active channel 3 is stored in V(2).
                                V(ActiveChannelNumber(Channel) - 1) = Val(QueryResult)
                                SCPIQuery(NGx, "MEAS:CURR? ", QueryResult)
                                I(ActiveChannelNumber(Channel) - 1) = Val(QueryResult)
                            Next
                        Else
                            SCPIQuery(NGx, "MEAS:VOLT? " & ChannelList, QueryResult)
                            ' The i-th value in the reply belongs to the i-th entry of
                            ' ActiveChannelNumber. With replies "5.0,12.0" and active channels 1
                            ' and 3, V(0)=5.0 and V(2)=12.0.
                            Dim r() As String = QueryResult.Split(",")
                            For Channel = 0 To r.Length - 1
                                V(ActiveChannelNumber(Channel) - 1) = Val(r(Channel))
                            Next
                            SCPIQuery(NGx, "MEAS:CURR? " & ChannelList, QueryResult)
                            r = QueryResult.Split(",")
                            For Channel = 0 To r.Length - 1
                                I(ActiveChannelNumber(Channel) - 1) = Val(r(Channel))
                            Next
                        End If
                    Else
                        ' When at most one channel is active, the checkboxes decide which channel
                        ' is read. INST OUT is sent only on instruments with more than one output.
                        For Channel = 0 To NGx.ChannelCount - 1
                            If DCChCheckBox(Channel).Checked Then
                                If NGx.ChannelCount > 1 Then
                                    SCPIWrite(NGx, "INST OUT" & (Channel + 1).ToString)
                                End If
                                SCPIQuery(NGx, "MEAS:VOLT?", QueryResult)
                                V(Channel) = Val(QueryResult)
                                SCPIQuery(NGx, "MEAS:CURR?", QueryResult)
                                I(Channel) = Val(QueryResult)
                            End If
                        Next
                    End If
                    For Channel = 0 To NGx.ChannelCount - 1
                        If DCChCheckBox(Channel).Checked Then
                            CollectedData &= Separator & V(Channel).ToString(ValueFormatString)
                            CollectedData &= Separator & I(Channel).ToString(ValueFormatString)
                            CollectedData &= Separator & (I(Channel) * V(Channel)).ToString(ValueFormatString)
                            If LiveChartCheckBox.Checked Then
                                TStamp = ts.Subtract(LogStartTime)
                                SlowUpdateLiveChart(Channel + 1, V(Channel), I(Channel), TStamp, DCIntervalNumericUpDown.Value)
                            End If
                        Else
                            CollectedData &= Separator & "nan" & Separator & "nan" & Separator & "nan"
                        End If
                    Next
                    ' CollectionCount rises only when a row was really written, and it drives the
                    ' Count stop condition below.
                    CollectionCount += 1
                    PrintLine(97, CollectedData)
                    If DCCountModeRadioButton.Checked Then
                        Abort = CollectionCount >= DCCountNumericUpDown.Value
                    ElseIf DCDurationModeRadioButton.Checked Then
                        ' Time-based modes compare the seconds since LogStartTime against the
                        ' duration setting. For example, with a duration of 60, the first row
                        ' written at 60 s or later triggers the stop.
                        Abort = ((Date.Now.Subtract(LogStartTime)).TotalSeconds >= CDbl(DCDurationNumericUpDown.Value))
                    ElseIf DCSpanModeRadioButton.Checked Then
                        Abort = ((Date.Now.Subtract(LogStartTime)).TotalSeconds >= CDbl(DCDurationNumericUpDown.Value))
                    End If
                End If
                ' The guard is cleared before StopLogging is called, so the flag is already free
                ' when logging stops.
                CollectionOngoing(0) = False
                If Abort Then StopLogging()
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString())
            ' The guard is cleared on error too; otherwise one failed read would block every later
            ' tick.
            CollectionOngoing(0) = False
        End Try

    End Sub

    ''' <summary>
    ''' Per-channel timer callback. Channel is zero-based; it selects file 97+Channel, the INST OUT
    ''' number Channel+1 and its own guard, counter and start time. For example, Channel 1 writes to
    ''' file 98 after sending INST OUT2.
    ''' </summary>
    Private Sub CollectData(ByVal Channel As Byte)
        Dim CollectedData As String = ""
        Dim QueryResult As String = ""         'Instrument response to query

        Dim V, I As Single
        Dim Abort As Boolean = False
        Dim TStamp As TimeSpan

        Try

            If Not CollectionOngoing(Channel) Then
                CollectionOngoing(Channel) = True
                ' If the connection cannot be opened, the row is still written with a
                ' timestamp-free "nan" triple and still counts toward the stop condition.
                If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                    CollectedData = Date.Now.ToString("HH:mm:ss.f")
                    If NGx.ChannelCount > 1 Then
                        ' Output selection is needed only on multi-channel instruments. The
                        ' following MEAS queries then apply to that output.
                        SCPIWrite(NGx, "INST OUT" & (Channel + 1).ToString)
                    End If
                    SCPIQuery(NGx, "MEAS:VOLT?", QueryResult)
                    V = Val(QueryResult)
                    SCPIQuery(NGx, "MEAS:CURR?", QueryResult)
                    I = Val(QueryResult)
                    CollectedData &= Separator & V.ToString(ValueFormatString)
                    CollectedData &= Separator & I.ToString(ValueFormatString)
                    CollectedData &= Separator & (I * V).ToString(ValueFormatString)
                    If LiveChartCheckBox.Checked Then
                        TStamp = ((Date.Now).Subtract(LogStartTime))
                        SlowUpdateLiveChart(Channel + 1, V, I, TStamp, DCIntervalNumericUpDown.Value)
                    End If
                Else
                    CollectedData &= Separator & "nan" & Separator & "nan" & Separator & "nan"
                End If
                PrintLine(97 + Channel, CollectedData)
                ' Each channel keeps its own count and start time, so separate channel timers
                ' reach their limits independently.
                ChannelCollectionCount(Channel) += 1
                If DCCountModeRadioButton.Checked Then
                    Abort = ChannelCollectionCount(Channel) >= DCCountNumericUpDown.Value
                ElseIf DCDurationModeRadioButton.Checked Then
                    Abort = ((Date.Now.Subtract(ChannelStartTime(Channel))).TotalSeconds >= CDbl(DCDurationNumericUpDown.Value))
                ElseIf DCSpanModeRadioButton.Checked Then
                    Abort = ((Date.Now.Subtract(ChannelStartTime(Channel))).TotalSeconds >= CDbl(DCDurationNumericUpDown.Value))
                End If
                CollectionOngoing(Channel) = False
                ' Only this channel's logging is stopped; other channel timers keep running.
                If Abort Then StopLogging(Channel)
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString())
            CollectionOngoing(Channel) = False
        End Try

    End Sub

#End Region

#Region "File, Logging Settings  and Rangging Setting Management"

    ' Sorts Log files in reversed order per file number
    Private Sub SortLogFiles(Optional ByVal ShowLatest As Boolean = False)
        ' SortedFiles grows by one element per pick through ReDim Preserve, and it starts empty so
        ' that the first pick lands at index 0.
        Dim SortedFiles() As String = {}
        Dim j As Integer = 0

        Try
            If LogFileComboBox.Items.Count > 0 Then
                ' Selection sort in descending order: each pass finds the item with the greatest
                ' text after its last hyphen, moves it to SortedFiles and removes it from the box.
                ' For example, "log-1", "log-3", "log-2" become "log-3", "log-2", "log-1".
                Do Until LogFileComboBox.Items.Count <= 1
                    j = 0
                    For i As Integer = 1 To LogFileComboBox.Items.Count - 1
                        ' The suffixes are compared as strings, not as numbers, because both
                        ' operands are text.
                        If LogFileComboBox.Items(i).ToString.Substring(LogFileComboBox.Items(i).ToString.LastIndexOf("-") + 1) > LogFileComboBox.Items(j).ToString.Substring(LogFileComboBox.Items(j).ToString.LastIndexOf("-") + 1) Then
                            j = i
                        End If
                    Next
                    ReDim Preserve SortedFiles(SortedFiles.Length)
                    SortedFiles(SortedFiles.Length - 1) = LogFileComboBox.Items(j).ToString
                    LogFileComboBox.Items.RemoveAt(j)
                Loop
                ' The loop stops with one item left, which is the smallest one; it is appended
                ' last.
                ReDim Preserve SortedFiles(SortedFiles.Length)
                SortedFiles(SortedFiles.Length - 1) = LogFileComboBox.Items(0).ToString
                LogFileComboBox.Items.Clear()
                For j = 0 To SortedFiles.Length - 1
                    LogFileComboBox.Items.Add(SortedFiles(j))
                Next
                If ShowLatest Then LogFileComboBox.SelectedIndex = 1
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try

    End Sub

    Private Sub CheckSampleRates()
        Dim SRnumber As Integer
        Dim NewSRateEntry As String

        ' The instrument's software version decides which pair of sample rate tables is used.
        ' SRateVersion records the choice as 0 or 1 for code that reads it later.
        If NGx.SwVersion < 3000030000 Then
            SRate = OldSRate
            SRateString = OldSRateString
            SRateVersion = 0
        Else
            SRate = NewSRate
            SRateString = NewSRateString
            SRateVersion = 1
        End If
        ' The current index is saved before the list is rebuilt. It is restored if it still
        ' exists, or else clamped to the last entry.
        Dim SelectedSampleRate As Integer = SampleRateComboBox.SelectedIndex
        SampleRateComboBox.Items.Clear()
        For SRnumber = 0 To SRateString.Length - 1
            ' The first character of each table entry is dropped, then up to two leading zeros.
            ' For example, an entry "X005" shows as "5", while "X100" stays "100".
            NewSRateEntry = SRateString(SRnumber).Substring(1)
            If NewSRateEntry.StartsWith("0") Then NewSRateEntry = NewSRateEntry.Substring(1)
            If NewSRateEntry.StartsWith("0") Then NewSRateEntry = NewSRateEntry.Substring(1)
            SampleRateComboBox.Items.Add(NewSRateEntry)
        Next
        If SelectedSampleRate < SampleRateComboBox.Items.Count Then
            SampleRateComboBox.SelectedIndex = SelectedSampleRate
        Else
            SampleRateComboBox.SelectedIndex = SampleRateComboBox.Items.Count - 1
        End If

    End Sub

#End Region

#Region "GPIB Button Handlers"

    'Updates Combo
    Private Sub UpdateSCPICommands(ByVal NewCommand As String)
        Dim j As Integer
        Dim Position As Integer = -1

        Try
            ' If the command is already present, its position is found so it can be moved to the
            ' end instead of stored twice.
            For j = 0 To SCPICommands.Count - 1
                If SCPICommands(j) = NewCommand Then
                    Position = j
                End If
            Next
            If Position > -1 Then
                SCPICommands.RemoveAt(Position)
            End If
            SCPICommands.Add(NewCommand)
            ' The list keeps at most MaxSCPICommandsCount entries; the oldest entry, at index 0,
            ' is dropped first.
            If SCPICommands.Count > MaxSCPICommandsCount Then
                SCPICommands.RemoveAt(0)
            End If
            ' The combo box is rebuilt from SCPICommands, so the list stays the only source of its
            ' items.
            UpdateSCPICommands()
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Refills the command combo box in list order, so the newest command appears last.
    ''' </summary>
    Private Sub UpdateSCPICommands()
        CommandComboBox.Items.Clear()
        For Each subitem As String In SCPICommands
            CommandComboBox.Items.Add(subitem)
        Next
    End Sub

    Private Function CommandAllowed(ByVal SCPIString As String) As Boolean

        Dim ProhibitedCommand As String

        ' The result starts True and turns False only when some entry of Prohibited is found
        ' anywhere in the command. The match ignores case, so "syst:kill" matches an entry
        ' "SYST:KILL".
        CommandAllowed = True
        Try
            For Each ProhibitedCommand In Prohibited
                If SCPIString.ToLower.Contains(ProhibitedCommand.ToLower) Then
                    MessageBox.Show("Command blocked by blacklist!", Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    CommandAllowed = False
                    Exit For
                End If
            Next

        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Function

    ''' <summary>
    ''' Sends *IDN? and shows the reply. Controls are disabled during the exchange and re-enabled
    ''' after the Try in every case, together with a refresh of the status label.
    ''' </summary>
    Private Sub NGMIDQuery()
        Dim Answer As String = ""

        Try
            EnableControls(False)
            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                CommandComboBox.Text = "*IDN?"
                SCPIQuery(NGx, "*IDN?", Answer)
                TORNETRAResponseTextBox.Text = Answer
            Else
                MessageBox.Show("Could not open connection to the NGx." & Chr(13) & Chr(10) & "Check connection and resource string!", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch aex As AbortException
            MessageBox.Show(aex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "*IDN?", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
        UpdateNGMVISAStatusLabel()
        EnableControls(True)

    End Sub

#End Region

#Region "Script Execution and Controlling"


    ''' <summary>
    ''' Creates a fresh log file and writes its header; Channel -1 means one U/I/P column group per
    ''' instrument channel. The file stays open under FileNumber for the CollectData routines, and
    ''' LockWrite keeps other writers out while it is open.
    ''' </summary>
    Private Sub StartLogFile(ByVal PathName As String, ByVal FileNumber As Integer, ByVal Instrument As InstrumentConnection, Optional ByVal Channel As Integer = -1)

        Dim ChCounter As Integer

        Try
            ' An existing file with this name is deleted first, so each start begins an empty log.
            If File.Exists(PathName) Then File.Delete(PathName)
            FileOpen(FileNumber, PathName, OpenMode.Output, OpenAccess.Default, OpenShare.LockWrite)
            PrintLine(FileNumber, "#Device" & Separator & InstrumentTypeTextBox.Text)
            PrintLine(FileNumber, "#Device Name" & Separator & "Generated by 1GP122")
            PrintLine(FileNumber, "#Format" & Separator & "LOG")
            PrintLine(FileNumber, "#Date" & Separator & Date.Now.ToString("yyyy-MM-dd"))
            PrintLine(FileNumber, "#Version" & Separator & SoftwareTextBox.Text)
            PrintLine(FileNumber, "#Serial No." & Separator & SerialTextBox.Text)
            PrintLine(FileNumber, "#Logging Interval[s]" & Separator & DCIntervalNumericUpDown.Value.ToString())
            Dim LoggingMode As String
            If DCUnlimitedModeRadioButton.Checked Then
                LoggingMode = "Unlimited"
            ElseIf DCCountModeRadioButton.Checked Then
                LoggingMode = "Count"
            ElseIf DCDurationModeRadioButton.Checked Then
                LoggingMode = "Duration"
            Else
                LoggingMode = "Span"
            End If
            PrintLine(FileNumber, "#Mode" & Separator & LoggingMode)
            PrintLine(FileNumber, "#Start Time" & Separator & Date.Now.ToString("HH:mm:ss"))
            ' Stop Time, Actual Count and the calibration rows are written with empty values here.
            PrintLine(FileNumber, "#Stop Time" & Separator)
            PrintLine(FileNumber, "#Actual Count" & Separator)
            PrintLine(FileNumber, "#Calibration Ch1" & Separator)
            PrintLine(FileNumber, "#Calibration Date Ch1" & Separator)
            PrintLine(FileNumber, "#Calibration Ch2" & Separator)
            PrintLine(FileNumber, "#Calibration Date Ch2" & Separator)


            ' Print without a line end keeps every column title on one line; PrintLine(FileNumber)
            ' then ends that header row.
            Print(FileNumber, "Timestamp")
            If Channel = -1 Then
                For ChCounter = 1 To Instrument.ChannelCount
                    Print(FileNumber, Separator & "U" & ChCounter.ToString & "[V]" & Separator & "I" & ChCounter.ToString & "[A]" & Separator & "P" & ChCounter.ToString & "[W]")
                Next
            Else
                Print(FileNumber, Separator & "U" & Channel.ToString & "[V]" & Separator & "I" & Channel.ToString & "[A]" & Separator & "P" & Channel.ToString & "[W]")
            End If
            PrintLine(FileNumber)
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    'This Sub runs the selected script file
    Private Sub RunScript()

        Dim Script As RunSCPI = New RunSCPI
        Dim ScriptFile As String
        Dim ScriptLine As String
        Dim DelayTime As Long
        Dim QueryResult As String = ""
        Dim SCPILogTime As String
        Dim SCPIResultString As String = ""
        Dim SCPIErrorString As String = ""


        Try
            ' A name shown as "...\" is stored relative to the data folder and is expanded to
            ' DataFolder here.
            If ScriptFileTextBox.Text.StartsWith("...\") Then
                ScriptFile = ScriptFileTextBox.Text.Replace("...\", DataFolder)
            Else
                ScriptFile = ScriptFileTextBox.Text
            End If
            If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                FileOpen(22, ScriptFile, OpenMode.Input, OpenAccess.Default)
                ' The window title is built from the second comma field of the ID string and the
                ' text after the first "/" in the third field. The ID string therefore needs at
                ' least three fields and a "/" in the third one.
                Dim IDStrings() As String = NGx.IDString.Split(",")
                Dim ModelStrings() As String = IDStrings(2).Split("/")
                Script.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                Script.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
                Script.Title = IDStrings(1) & " " & ModelStrings(1)
                Script.Show()
                Do Until EOF(22)
                    ScriptLine = LineInput(22)
                    ' Empty lines and lines starting with "#" are skipped. "wait N" pauses for N,
                    ' parsed from the second space-separated word. Any other line containing "?"
                    ' is a query; the rest are writes.
                    If ScriptLine <> "" And Not ScriptLine.StartsWith("#") Then
                        If ScriptLine.ToLower.StartsWith("wait") Then
                            DelayTime = CLng(Val(ScriptLine.Split(" ")(1)))
                            Delay(DelayTime)
                        Else
                            SCPILogTime = Date.Now.ToString("HH:mm:ss.fff")
                            SCPIErrorString = ""
                            SCPIResultString = "Ok"
                            If ScriptLine.Contains("?") Then
                                ' SCPI errors are caught per line and shown in the result grid, so
                                ' the script goes on with the next line. Any other exception ends
                                ' the whole script through the outer Catch.
                                Try
                                    SCPIQuery(NGx, ScriptLine, QueryResult)
                                Catch ex As SCPIException
                                    SCPIResultString = "SCPI Err"
                                    SCPIErrorString = ex.Message
                                End Try
                            Else
                                Try
                                    ' The reply is cleared for writes, so a row never shows the
                                    ' previous query's answer.
                                    QueryResult = ""
                                    SCPIWrite(NGx, ScriptLine)
                                Catch ex As SCPIException
                                    SCPIResultString = "SCPI Err"
                                    SCPIErrorString = ex.Message
                                End Try
                            End If
                            Script.AddRow(SCPILogTime, ScriptLine, QueryResult, SCPIResultString, SCPIErrorString)
                        End If
                    End If
                Loop
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
        ' File 22 is closed after the Try block, whether the script finished or failed.
        FileClose(22)
    End Sub

#End Region

#Region "Helper procedures"

    Private Sub OpenFTP()
        Dim ftpProcess As New Process()
        Dim cDoubleString As Char = """"
        Dim IP As String = ""
        Dim FTPString As String = "ftp://"


        ' The host is taken from the VISA resource: the text two characters after the first ":" up
        ' to the next ":". For example, "TCPIP0::host::inst0::INSTR" gives "host".
        IP = NGx.Resource.Substring(NGx.Resource.IndexOf(":") + 2)
        IP = IP.Remove(IP.IndexOf(":"))

        FTPString &= NGx.Type & ":" & NGx.Serial & "@" & IP
        ftpProcess.StartInfo.FileName = "explorer.exe"

        ' The URL is quoted and handed to explorer.exe, using the instrument type as user name and
        ' the serial as password.
        ftpProcess.StartInfo.Arguments = cDoubleString & FTPString & cDoubleString
        ftpProcess.Start()
    End Sub


    ''' <summary>
    ''' Edits a copy of the autorange settings in a dialog; the new settings are kept only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub EditAutorangeSettings()
        Dim Settings As RangingSettings = New RangingSettings

        Settings.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        Settings.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        Settings.ReadButtonEnabled = NGx.IsNGU
        Settings.AllSettings = AutorangeSettings
        If Settings.ShowDialog() = DialogResult.OK Then
            AutorangeSettings = Settings.AllSettings
            ' New settings mark the fast-log setup as not yet applied. The yellow button keeps
            ' EnableControls from enabling the start button in fast mode until FLogSetButton
            ' returns to Transparent.
            LoggingStartButton.Enabled = False
            FLogSetButton.BackColor = Color.Yellow
        End If
        Settings = Nothing
    End Sub


    Private Sub EnableControls(ByVal Enable As Boolean)

        TORNETRAResourceComboBox.Enabled = Enable
        CommandComboBox.Enabled = Enable
        TORNETRASndCommandButton.Enabled = Enable
        TORNETRASndQueryButton.Enabled = Enable
        NGMIDNButton.Enabled = Enable
        TORNETRAErrButton.Enabled = Enable
        TORNETRATimeSetButton.Enabled = Enable


        OpenWorkingFolderButton.Enabled = Enable

        ' Checkboxes for channels 2 to 4 are enabled only when the instrument has that many
        ' channels. Unavailable channels are also unchecked, so they are not logged.
        LoggingCh1CheckBox.Enabled = Enable
        If NGx IsNot Nothing Then

            Try
                If NGx.ChannelCount > 1 Then
                    LoggingCh2CheckBox.Enabled = Enable
                Else
                    LoggingCh2CheckBox.Enabled = False
                    LoggingCh2CheckBox.Checked = False
                End If
                If NGx.ChannelCount > 2 Then
                    LoggingCh3CheckBox.Enabled = Enable
                Else
                    LoggingCh3CheckBox.Enabled = False
                    LoggingCh3CheckBox.Checked = False
                End If
                If NGx.ChannelCount > 3 Then
                    LoggingCh4CheckBox.Enabled = Enable
                Else
                    LoggingCh4CheckBox.Enabled = False
                    LoggingCh4CheckBox.Checked = False
                End If
            Catch ex2 As Exception
                LoggingCh2CheckBox.Enabled = False
                LoggingCh3CheckBox.Enabled = False
                LoggingCh4CheckBox.Enabled = False
                LoggingCh2CheckBox.Checked = False
                LoggingCh3CheckBox.Checked = False
                LoggingCh4CheckBox.Checked = False
            End Try
        End If
        LoggingConfigureGroupBox.Enabled = Enable
        ' In plain data collection the start button follows Enable. In the other modes it also
        ' needs the matching Set button back at Transparent, meaning the settings were applied.
        If DataCollectionRadioButton.Checked Then
            LoggingStartButton.Enabled = Enable
        ElseIf FastSpeedRadioButton.Checked Then
            LoggingStartButton.Enabled = (FLogSetButton.BackColor = Color.Transparent)
        Else
            LoggingStartButton.Enabled = (LoggingSetButton.BackColor = Color.Transparent)
        End If

        ' Stop is offered only while some logging timer is running.
        LoggingStopButton.Enabled = (Enable And (FLogTimer.Enabled Or LogTimer.Enabled Or Ch1Timer.Enabled Or Ch2Timer.Enabled Or Ch3Timer.Enabled Or Ch4Timer.Enabled))
        LoggingDataGroupBox.Enabled = Enable

    End Sub


    Private Sub UpdateNGMVISAStatusLabel()
        Dim Builder As New System.Text.StringBuilder

        Try
            If NGx Is Nothing OrElse NGx.StatusLabel Is Nothing Then Return
            ' e.g. "TORNETRA: NGU401 101234 at TCPIP0::host::inst0::INSTR (open)"
            Builder.Append(NGx.Description).Append(": ")
            If NGx.IDString <> "" Then Builder.Append(NGx.Type).Append(" ").Append(NGx.Serial).Append(" at ")
            If String.IsNullOrEmpty(NGx.Resource) Then
                Builder.Append("not connected")
            Else
                Builder.Append(NGx.Resource).Append(If(NGx.IsOpen, " (open)", " (closed)"))
            End If
            ' Negative VISA status codes lie below VI_SUCCESS, and they are appended in
            ' eight-digit hex.
            If NGx.Status < VI_SUCCESS Then Builder.Append("  VISA status 0x").Append(NGx.Status.ToString("X8"))
            NGx.StatusLabel.Text = Builder.ToString
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Queues a time-stamped protocol line instead of writing it to a control directly. The queue
    ''' is read elsewhere, so this can be called without touching the UI.
    ''' </summary>
    Private Sub EnqueueSCPIProtocol(ByVal ProtocolString As String)
        Dim TimeStampedString As String = Date.Now.ToString("HH:mm:ss.fff") & "   " & ProtocolString

        SCPIProtocolFIFO.Enqueue(TimeStampedString)

    End Sub


    Private Sub UpdateRemoteProtocol(ByVal ProtocolString As String)
        Dim TimeString As String = Date.Now.ToString("HH:mm:ss.fff") & "   " & ProtocolString

        ProtocolComboBox.Items.Add(TimeString)
        ' The protocol list keeps at most MaxProtocolLength lines, dropping the oldest first, and
        ' the newest line is shown as the combo text.
        If ProtocolComboBox.Items.Count > MaxProtocolLength Then ProtocolComboBox.Items.RemoveAt(0)
        ProtocolComboBox.Text = TimeString

    End Sub

    ''' <summary>
    ''' Rebuilds the resource combo box from TORNETRA_Resources; any selection in the box is cleared
    ''' along with its items.
    ''' </summary>
    Private Sub UpdateTORNETRAResourceItems()
        TORNETRAResourceComboBox.Items.Clear()
        For Each Resource As String In TORNETRA_Resources
            TORNETRAResourceComboBox.Items.Add(Resource)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the data folder combo box from DataLocations in stored order.
    ''' </summary>
    Private Sub UpdateDataLocationItems()
        DataFolderComboBox.Items.Clear()
        For Each Location As String In DataLocations
            DataFolderComboBox.Items.Add(Location)
        Next
    End Sub

#End Region

End Class
