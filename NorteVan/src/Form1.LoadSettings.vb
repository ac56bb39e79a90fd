' Restores and saves the main form's state around startup and shutdown. Form1_Load builds the
' per-user working folder, reads command-line options and installs default autorange values. It
' then calls LoadSettings, which reads settings.sup line by line in a fixed order into controls,
' shared fields and AutorangeSettings, and then loads modes.xml through ReadModesTable. After
' that, the data folder is checked, the prohibited-command list is read if present, and the
' instrument connection is test-opened and closed. On closing, SaveSettings runs before the
' connection held in NGx is closed.
Imports System.Globalization
Imports System.Threading
Imports System.IO
Imports ChartDisplay

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Subroutines"
    ''' <summary>
    ''' Reads settings.sup as a positional format: after the header, each line holds one value, and
    ''' its meaning comes only from its position, so every read must stay in step with the writer of
    ''' the file. Numbers go through Val, which yields 0 for text it cannot parse, so a blank or
    ''' garbled line acts like 0. Blocks guarded by EOF let shorter files load, and controls past
    ''' the end keep their current values.
    ''' </summary>
    Private Sub LoadSettings()
        Dim SettingsFileName As String
        Dim Text As String
        Dim IntegerValue As Integer
        Dim DoubleValue As Double
        Dim DateValue As DateTime
        Dim i As Integer
        Dim SRateText As String
        Dim SRateIndex As Integer
        ' Indexed by a stored integer from 0 to 3 when the interpolation type is read near the end
        ' of the file.
        Dim InterpolationTypes As String() = New String() {"PAR", "NON", "LVAL", "LINEAR"}

        SettingsFileName = WorkingFolder & "settings.sup"
        Try
            If File.Exists(SettingsFileName) Then
                ' Uses VB file number 1. The Catch below closes every open file, so the handle is
                ' released even when a read throws midway.
                FileOpen(1, SettingsFileName, OpenMode.Input)
                Text = LineInput(1)
                ' If the header does not match, nothing is read, a warning is shown and the modes
                ' table is not loaded.
                If Text.StartsWith("RS_1GP122_SETUP") Then
                    Text = LineInput(1)
                    ' Val returns a Double, and assigning it to an Integer rounds it. For example,
                    ' "2" selects the third tab, but only when at least three tabs exist.
                    IntegerValue = Val(Text)
                    If IntegerValue < TabControl1.TabCount Then
                        TabControl1.SelectedIndex = IntegerValue
                    End If
                    Text = LineInput(1)
                    ' A count line is followed by exactly that many resource lines. A count of 0
                    ' or less reads none, and the entries are appended to whatever
                    ' TORNETRA_Resources already holds.
                    IntegerValue = Val(Text)
                    For i = 0 To IntegerValue - 1
                        Text = LineInput(1)
                        TORNETRA_Resources.Add(Text)
                    Next
                    ' The combo box items are rebuilt before the saved selection is written into
                    ' its Text.
                    Call UpdateTORNETRAResourceItems()
                    Text = LineInput(1)
                    TORNETRAResourceComboBox.Text = Text
                    Text = LineInput(1)
                    LoggingCh1CheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    LogCh2 = (Val(Text) = 1)
                    Text = LineInput(1)
                    ' 1 selects fast speed and 0 selects standard speed. Any other value, for
                    ' example 2, selects data collection, and the group box visibility for that
                    ' mode is settled by the later file-mode value.
                    If Val(Text) = 1 Then
                        FastSpeedRadioButton.Checked = True
                        LoggingControlGroupBox.Visible = True
                        ChannelControlGroupBox.Visible = False
                    ElseIf Val(Text) = 0 Then
                        StandardSpeedRadioButton.Checked = True
                        LoggingControlGroupBox.Visible = True
                        ChannelControlGroupBox.Visible = False
                    Else
                        DataCollectionRadioButton.Checked = True
                    End If
                    Text = LineInput(1)
                    ' Values outside 0 to 3 leave the current mode selection unchanged.
                    Select Case Val(Text)
                        Case 0
                            UnlimitedModeRadioButton.Checked = True
                        Case 1
                            CountModeRadioButton.Checked = True
                        Case 2
                            DurationModeRadioButton.Checked = True
                        Case 3
                            SpanModeRadioButton.Checked = True
                    End Select
                    Text = LineInput(1)
                    IntegerValue = Val(Text)
                    ' Setting a NumericUpDown Value outside Minimum..Maximum throws
                    ' ArgumentOutOfRangeException. That would jump to Catch and skip every later
                    ' setting, so an out-of-range value here only keeps the control's current
                    ' value.
                    If IntegerValue >= LoggingCountNumericUpDown.Minimum And IntegerValue <= LoggingCountNumericUpDown.Maximum Then
                        LoggingCountNumericUpDown.Value = IntegerValue
                    End If
                    Text = LineInput(1)
                    DoubleValue = Val(Text)
                    If DoubleValue >= LoggingDurationNumericUpDown.Minimum And DoubleValue <= LoggingDurationNumericUpDown.Maximum Then
                        LoggingDurationNumericUpDown.Value = DoubleValue
                    End If
                    Text = LineInput(1)
                    DoubleValue = Val(Text)
                    ' Dates are stored as OLE Automation doubles. FromOADate throws for values
                    ' outside its range, and that ends loading through Catch. The picker bounds
                    ' are checked because assigning outside MinDate..MaxDate also throws.
                    DateValue = DateTime.FromOADate(DoubleValue)
                    If DateValue >= LoggingDatePicker.MinDate And DateValue <= LoggingDatePicker.MaxDate Then
                        LoggingDatePicker.Value = DateValue
                    End If
                    Text = LineInput(1)
                    DoubleValue = Val(Text)
                    DateValue = DateTime.FromOADate(DoubleValue)
                    If DateValue >= LoggingTimePicker.MinDate And DateValue <= LoggingTimePicker.MaxDate Then
                        LoggingTimePicker.Value = DateValue
                    End If
                    Text = LineInput(1)
                    DoubleValue = Val(Text)
                    If DoubleValue >= LoggingIntervalNumericUpDown.Minimum And DoubleValue <= LoggingIntervalNumericUpDown.Maximum Then
                        LoggingIntervalNumericUpDown.Value = DoubleValue
                    End If
                    Text = LineInput(1)
                    TriggeredLoggingCheckBox.Checked = (Val(Text) = 1)
                    ' This marker line is read and discarded so the following reads stay aligned.
                    Text = LineInput(1) ' Fast Logging
                    Text = LineInput(1)
                    ' The sample rate index is held until the rate list is rebuilt later. If the
                    ' file ends before that block, the index is never applied.
                    SRateIndex = Val(Text)
                    Text = LineInput(1)
                    DoubleValue = Val(Text)
                    If DoubleValue >= FLogDurationNumericUpDown.Minimum And DoubleValue <= FLogDurationNumericUpDown.Maximum Then
                        FLogDurationNumericUpDown.Value = DoubleValue
                    End If
                    Text = LineInput(1)
                    TriggeredFLogCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    ' Codes 0 to 5 and 7 each select a range. Code 6 and values above 7 leave the
                    ' selection unchanged.
                    Select Case Val(Text)
                        Case 0
                            Current10ARangeRadioButton.Checked = True
                        Case 1
                            Current1ARangeRadioButton.Checked = True
                        Case 2
                            Current100mARangeRadioButton.Checked = True
                        Case 3
                            Current10mARangeRadioButton.Checked = True
                        Case 4
                            CurrentAutoRangeRadioButton.Checked = True
                        Case 5
                            Current1mARangeRadioButton.Checked = True
                        Case 7
                            Current10uARangeRadioButton.Checked = True
                    End Select
                    Text = LineInput(1)
                    VoltageDataCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    CurrentDataCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    PowerDataCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    Ch1DataCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    Ch2DataCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    AutoRescanCheckBox.Checked = (Val(Text) = 1)
                    Text = LineInput(1)
                    ' 0 selects all files and 1 selects a single file. Any other value leaves both
                    ' buttons as they were.
                    Select Case Val(Text)
                        Case 0
                            AllFilesRadioButton.Checked = True
                        Case 1
                            SingleFileRadioButton.Checked = True
                    End Select
                    ' Each guarded block is read only if lines remain. A file that stops here
                    ' still loads, and the later settings keep their current or default values.
                    If Not EOF(1) Then
                        Text = LineInput(1)
                        ' LogCh3 and LogCh4 are plain fields, while the next two lines drive
                        ' checkboxes.
                        LogCh3 = (Val(Text) = 1)
                        Text = LineInput(1)
                        LogCh4 = (Val(Text) = 1)
                        Text = LineInput(1)
                        Ch3DataCheckBox.Checked = (Val(Text) = 1)
                        Text = LineInput(1)
                        Ch4DataCheckBox.Checked = (Val(Text) = 1)
                    End If
                    If Not EOF(1) Then
                        Text = LineInput(1)
                        IntegerValue = Val(Text)
                        For i = 0 To IntegerValue - 1
                            Text = LineInput(1)
                            ' Locations already in the list are skipped, so loading twice adds no
                            ' duplicates.
                            If Not DataLocations.Contains(Text) Then
                                DataLocations.Add(Text)
                            End If
                        Next
                        Call UpdateDataLocationItems()
                        Text = LineInput(1)
                        ' The stored folder may no longer exist. Form1_Load checks it after
                        ' loading and falls back to the working folder.
                        DataFolderComboBox.Text = Text
                        DataFolder = Text
                        Text = LineInput(1)
                        IntegerValue = Val(Text)
                        For i = 0 To IntegerValue - 1
                            Text = LineInput(1)
                            ' Commands are appended as read, without a duplicate check.
                            SCPICommands.Add(Text)
                        Next
                        Call UpdateSCPICommands()
                        Text = LineInput(1)
                        ' 0 selects the old rate tables and any other value selects the new ones.
                        ' SRate and SRateString are switched together, so a combo index points at
                        ' matching entries in both.
                        SRateVersion = Val(Text)
                        If SRateVersion = 0 Then
                            SRate = OldSRate
                            SRateString = OldSRateString
                        Else
                            SRate = NewSRate
                            SRateString = NewSRateString
                        End If
                        SampleRateComboBox.Items.Clear()
                        For i = 0 To SRateString.Length - 1
                            ' The display text drops the first character and then strips up to two
                            ' leading zeros. For example, "A001" becomes "001", then "01", then
                            ' "1", while "A100" stays "100".
                            SRateText = SRateString(i).Substring(1)
                            If SRateText.StartsWith("0") Then SRateText = SRateText.Substring(1)
                            If SRateText.StartsWith("0") Then SRateText = SRateText.Substring(1)
                            SampleRateComboBox.Items.Add(SRateText)
                        Next
                        ' SRateIndex was read much earlier in the file. An index at or beyond the
                        ' item count leaves the selection unchanged.
                        If SRateIndex < SampleRateComboBox.Items.Count Then
                            SampleRateComboBox.SelectedIndex = SRateIndex
                        End If
                        Text = LineInput(1)
                        DoubleValue = Val(Text)
                        If DoubleValue >= ChartLengthNumericUpDown.Minimum And DoubleValue <= ChartLengthNumericUpDown.Maximum Then
                            ChartLengthNumericUpDown.Value = DoubleValue
                        End If
                        If Not EOF(1) Then
                            Text = LineInput(1)
                            DCCh1CheckBox.Checked = (Val(Text) = 1)
                            Text = LineInput(1)
                            DCCh2CheckBox.Checked = (Val(Text) = 1)
                            Text = LineInput(1)
                            DCCh3CheckBox.Checked = (Val(Text) = 1)
                            Text = LineInput(1)
                            DCCh4CheckBox.Checked = (Val(Text) = 1)
                            Text = LineInput(1)
                            IntegerValue = Val(Text)
                            ' 0 selects the common file and any other value selects separate
                            ' files. Group box visibility is changed only when data collection
                            ' mode was chosen by the speed value.
                            If IntegerValue = 0 Then
                                CommonFileRadioButton.Checked = True
                                If DataCollectionRadioButton.Checked Then
                                    LoggingControlGroupBox.Visible = True
                                    ChannelControlGroupBox.Visible = False
                                    LiveStatisticsCheckBox.Visible = False
                                End If
                            Else
                                SeparateFileRadioButton.Checked = True
                                If DataCollectionRadioButton.Checked Then
                                    LoggingControlGroupBox.Visible = False
                                    ChannelControlGroupBox.Visible = True
                                End If
                            End If

                            Text = LineInput(1)
                            IntegerValue = Val(Text)
                            Select Case IntegerValue
                                Case 0
                                    DCUnlimitedModeRadioButton.Checked = True
                                Case 1
                                    DCCountModeRadioButton.Checked = True
                                Case 2
                                    DCDurationModeRadioButton.Checked = True
                                Case 3
                                    DCSpanModeRadioButton.Checked = True
                            End Select
                            Text = LineInput(1)
                            IntegerValue = Val(Text)
                            If IntegerValue >= DCCountNumericUpDown.Minimum And IntegerValue <= DCCountNumericUpDown.Maximum Then
                                DCCountNumericUpDown.Value = IntegerValue
                            End If
                            Text = LineInput(1)
                            DoubleValue = Val(Text)
                            If DoubleValue >= DCDurationNumericUpDown.Minimum And DoubleValue <= DCDurationNumericUpDown.Maximum Then
                                DCDurationNumericUpDown.Value = DoubleValue
                            End If
                            Text = LineInput(1)
                            DoubleValue = Val(Text)
                            DateValue = DateTime.FromOADate(DoubleValue)
                            If DateValue >= DCDatePicker.MinDate And DateValue <= DCDatePicker.MaxDate Then
                                DCDatePicker.Value = DateValue
                            End If
                            Text = LineInput(1)
                            DoubleValue = Val(Text)
                            DateValue = DateTime.FromOADate(DoubleValue)
                            If DateValue >= DCTimePicker.MinDate And DateValue <= DCTimePicker.MaxDate Then
                                DCTimePicker.Value = DateValue
                            End If
                            Text = LineInput(1)
                            DoubleValue = Val(Text)
                            If DoubleValue >= DCIntervalNumericUpDown.Minimum And DoubleValue <= DCIntervalNumericUpDown.Maximum Then
                                DCIntervalNumericUpDown.Value = DoubleValue
                            End If
                            Text = LineInput(1)
                            ReconnectCheckBox.Checked = (Val(Text) = 1)
                            If Not EOF(1) Then
                                Text = LineInput(1)
                                ' These histogram flags are stored in fields only, and no control
                                ' changes here.
                                _ShowCurrentHistogram = (Val(Text) = 1)
                                Text = LineInput(1)
                                _ShowVoltageHistogram = (Val(Text) = 1)
                                Text = LineInput(1)
                                _ShowPowerHistogram = (Val(Text) = 1)
                                Text = LineInput(1)
                                _ShowPDF = (Val(Text) = 1)
                                Text = LineInput(1)
                                _ShowCDF = (Val(Text) = 1)
                                Text = LineInput(1)
                                _ShowCCDF = (Val(Text) = 1)
                            End If
                            ' Whatever the file-mode branch did, every mode other than data
                            ' collection ends with the logging group shown and the channel group
                            ' hidden.
                            If Not DataCollectionRadioButton.Checked Then
                                LoggingControlGroupBox.Visible = True
                                ChannelControlGroupBox.Visible = False
                            End If
                            If Not EOF(1) Then
                                With AutorangeSettings
                                    Text = LineInput(1)
                                    ' 1 selects the stepwise approach and any other value selects
                                    ' the top approach.
                                    If Val(Text) = 1 Then
                                        .UpshiftApproach = NGUUpshiftApproach.Stepwise
                                    Else
                                        .UpshiftApproach = NGUUpshiftApproach.Top
                                    End If
                                    Text = LineInput(1)
                                    DoubleValue = Val(Text)
                                    ' A threshold outside 0.000002 to 0.13 is ignored, and the
                                    ' value set by DefaultAutorangeSettings stays.
                                    If DoubleValue >= 0.000002 And DoubleValue <= 0.13 Then
                                        .UpshiftThreshold = DoubleValue
                                    End If
                                    Text = LineInput(1)
                                    DoubleValue = Val(Text)
                                    If DoubleValue >= 0.000002 And DoubleValue <= 0.13 Then
                                        .DownshiftThreshold = DoubleValue
                                    End If
                                    Text = LineInput(1)
                                    ' Values 0 to 2 map to the smaller ranges. Any other value,
                                    ' including 3 and negative values, selects mA100.
                                    Select Case Val(Text)
                                        Case 0
                                            .SmallestRange = NGUSmallestRange.uA10
                                        Case 1
                                            .SmallestRange = NGUSmallestRange.mA1
                                        Case 2
                                            .SmallestRange = NGUSmallestRange.mA10
                                        Case Else
                                            .SmallestRange = NGUSmallestRange.mA100
                                    End Select
                                    If Not EOF(1) Then
                                        Text = LineInput(1)
                                        DoubleValue = Val(Text)
                                        ' Dead time is accepted from 0 to 1 inclusive. Otherwise
                                        ' the value set by DefaultAutorangeSettings remains.
                                        If DoubleValue >= 0 And DoubleValue <= 1 Then .DeadTime = DoubleValue
                                        Text = LineInput(1)
                                        IntegerValue = Val(Text)
                                        ' For example, 3 gives "LINEAR", while -1 or 4 gives an
                                        ' empty string.
                                        If IntegerValue > -1 And IntegerValue < 4 Then
                                            .InterpolationType = InterpolationTypes(IntegerValue)
                                        Else
                                            .InterpolationType = ""
                                        End If
                                    End If
                                End With
                            End If
                        End If
                    End If
                    ' Reached only when the header matched and every unguarded line was read. A
                    ' file that ends before an unguarded line makes LineInput throw, and the modes
                    ' table is then not read.
                    ReadModesTable(WorkingFolder & "modes.xml")
                Else
                    MessageBox.Show("Invalid settings file '" & SettingsFileName & "'.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                FileClose(1)
            Else
                MessageBox.Show("Settings file '" & SettingsFileName & "' not found.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ' FileClose without arguments closes every file opened with FileOpen, so it is correct
            ' whether or not number 1 was already open.
            FileClose()
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first line must start with "tornetra_prohibit" in any letter case. Otherwise no command is
    ''' read. Blank lines are skipped, and entries are appended to Prohibited.
    ''' </summary>
    Private Sub ReadProhibitedCommands()
        Dim Text As String

        Try
            If File.Exists(WorkingFolder & "prohibit.txt") Then
                ' File number 33 keeps this reader apart from number 1, which LoadSettings uses.
                FileOpen(33, WorkingFolder & "prohibit.txt", OpenMode.Input)
                ' An empty file reads nothing, yet Form1_Load still sets AllCommands to False
                ' because the file exists.
                If Not EOF(33) Then
                    Text = LineInput(33)
                    If Text.ToLower.StartsWith("tornetra_prohibit") Then
                        Do While Not EOF(33)
                            Text = LineInput(33)
                            If Text <> "" Then
                                Prohibited.Add(Text)
                            End If
                        Loop
                    End If
                End If
                FileClose(33)
            End If
        Catch ex As Exception
            ' Closing number 33 here releases the handle when a read fails midway. The list keeps
            ' the entries added before the failure.
            FileClose(33)
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the modes table to XML with its inline schema, so ReadModesTable can rebuild the
    ''' column types. Errors are logged and not raised to the caller.
    ''' </summary>
    Private Sub SaveModesTable(FileName As String)
        _ModesTable.NewRow()

        Try
            ' Any existing file is deleted first so that WriteXml creates it fresh.
            If File.Exists(FileName) Then File.Delete(FileName)
            _ModesTable.WriteXml(FileName, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub ReadModesTable(FileName As String)
        Try
            If File.Exists(FileName) Then
                ' The table is cleared first, so the file's rows replace the current ones instead
                ' of being added to them.
                _ModesTable.Clear()
                _ModesTable.ReadXml(FileName)
            Else
                ' A missing file is reported to the user, and the table keeps its current rows.
                MessageBox.Show("File not found: " & FileName)
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Extension is passed to Directory.GetFiles as a search pattern, such as "*.xml", and only the
    ''' top folder is searched. There is no Catch, so I/O errors reach the caller.
    ''' </summary>
    Private Sub CopyDir(SourceDir As String, DestDir As String, Extension As String, Overwrite As Boolean)
        Dim Files As String()
        Dim ItemList As String()
        Dim TargetFileName As String

        Files = Directory.GetFiles(SourceDir, Extension)
        For Each FileName In Files
            ' The target name is the part after the last backslash. For example, "C:\a\b.xml"
            ' gives "b.xml".
            ItemList = FileName.Split("\")
            TargetFileName = DestDir & "\" & ItemList(ItemList.Length - 1)
            ' An existing target is kept unless Overwrite is True, in which case it is deleted and
            ' copied again.
            If File.Exists(TargetFileName) Then
                If Overwrite Then
                    File.Delete(TargetFileName)
                    File.Copy(FileName, TargetFileName)
                End If
            Else
                File.Copy(FileName, TargetFileName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' SaveSettings runs before the connection is closed, so settings are written even if closing
    ''' fails. Exceptions are logged and the form still closes, because Cancel is never set.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            SaveSettings()
            If NGx IsNot Nothing Then
                If NGx.IsOpen Then VISAClose(NGx)
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters here: folder paths, defaults and the NGx object must exist before
    ''' LoadSettings. Checks that depend on loaded values, such as the data folder, prohibit list
    ''' and reconnection, come after it.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim CMDArguments As String()
        Dim TORNETRAResourceString As String = ""
        Dim NGMCMDPresent As Boolean = False
        Dim WFDoesNotExist As Boolean = False

        CMDArguments = Environment.GetCommandLineArgs
        Try
            Application.EnableVisualStyles()
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            AutoScaleDimensions = New SizeF(96.0F, 96.0F)
            ' An empty name gives the invariant culture, so number and date formatting on this
            ' thread does not depend on the user's regional settings.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("")
            StartUp = True

            ' Element 0 is the program path. The loop stops one short of the end so that CMDIndex
            ' + 1 is always valid. For example, {exe, "-res", "X"} has length 3 and reads "X" at
            ' index 2. If several options match, the last one wins, and any argument starting with
            ' "-res" counts.
            If CMDArguments.Length > 2 Then
                For CMDIndex = 1 To CMDArguments.Length - 2
                    If CMDArguments(CMDIndex).StartsWith("-res") Then
                        TORNETRAResourceString = CMDArguments(CMDIndex + 1)
                        ' Surrounding double quotes are trimmed from the resource string.
                        TORNETRAResourceString = TORNETRAResourceString.Trim(Chr(34))
                        NGMCMDPresent = True
                    End If
                Next
            End If

            ' The working folder is created in two steps. WFDoesNotExist becomes True only when
            ' the inner folder is newly created, which means no settings file can exist yet and
            ' LoadSettings is skipped.
            ProgramFolder = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\VelreFen\1GP122"
            WorkingFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\VelreFen"
            If Not Directory.Exists(WorkingFolder) Then Directory.CreateDirectory(WorkingFolder)
            WorkingFolder &= "\1GP122"
            DataFolder = WorkingFolder
            If Not Directory.Exists(WorkingFolder) Then
                Directory.CreateDirectory(WorkingFolder)
                WFDoesNotExist = True
            End If
            WorkingFolderTextBox.Text = WorkingFolder
            DataFolderComboBox.Text = DataFolder
            ' The trailing backslash is added only after the text boxes are filled, so the
            ' displayed paths have none, while file names can be appended directly.
            WorkingFolder &= "\"
            ProgramFolder &= "\"
            LogFileName = WorkingFolder & "1GP122.log"
            Dim FI = New System.IO.FileInfo(LogFileName)
            ' The log file is deleted once it grows beyond 2,000,000 bytes, so the log starts
            ' fresh.
            If FI.Exists AndAlso FI.Length > 2000000 Then File.Delete(LogFileName)

            ' This is the default speed mode, which LoadSettings may replace.
            FastSpeedRadioButton.Checked = True
            NGx = New InstrumentConnection("TORNETRA", ToolStripTORNETRAStatusLabel)

            ' Defaults are installed before LoadSettings so that missing or rejected autorange
            ' values keep them.
            Call DefaultAutorangeSettings()

            If Not WFDoesNotExist Then
                LoadSettings()
                Try
                    ' The connection is test-opened and closed at once. This is skipped when a
                    ' command-line resource was given, because that case is handled after the
                    ' combo box is updated. Its own Catch lets Form1_Load continue after a
                    ' failure.
                    If ReconnectCheckBox.Checked And Not NGMCMDPresent And TORNETRAResource.Length > 0 Then
                        If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                            VISAClose(NGx)
                        Else
                            MessageBox.Show("Could not open connection to the NGx." & vbCrLf & "Check connection and resource string!", Text,
                                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                Catch ex As Exception
                    ProgramLogging(ex.ToString)
                End Try
            End If

            If Not Directory.Exists(DataFolder) Then
                ' If the loaded data folder does not exist, the working folder without its
                ' trailing backslash is used instead.
                DataFolder = WorkingFolder.Substring(0, WorkingFolder.Length - 1)
            End If
            DataFolderComboBox.Text = DataFolder

            ' From here on, DataFolder ends with a backslash, and the screenshot and file-source
            ' folders share it.
            If Not DataFolder.EndsWith("\") Then DataFolder &= "\"
            _ScreenshotFolder = DataFolder
            FileSourceFolder = DataFolder

            If StandardSpeedRadioButton.Checked Then
                FLogSetButton.BackColor = Color.Transparent
                LogFileComboBox.Text = "Browse ..."
            Else
                LoggingSetButton.BackColor = Color.Transparent
            End If

            ' Finding the file is enough to turn off AllCommands, even if its header is wrong and
            ' no command is read.
            If File.Exists(WorkingFolder & "prohibit.txt") Then
                Call ReadProhibitedCommands()
                AllCommands = False
            End If

            If DataCollectionRadioButton.Checked Then LoggingStartButton.Enabled = True

            ' These arrays map channel indexes 0 to 4 to their controls. The fifth checkbox is not
            ' set by LoadSettings.
            DCChCheckBox(0) = DCCh1CheckBox
            DCChCheckBox(1) = DCCh2CheckBox
            DCChCheckBox(2) = DCCh3CheckBox
            DCChCheckBox(3) = DCCh4CheckBox
            DCChCheckBox(4) = DCCh5CheckBox

            DCChannelButton(0) = DCCh1Button
            DCChannelButton(1) = DCCh2Button
            DCChannelButton(2) = DCCh3Button
            DCChannelButton(3) = DCCh4Button
            DCChannelButton(4) = DCCh5Button

            ' The command-line resource goes into the combo box before the connection test.
            If NGMCMDPresent Then TORNETRAResourceComboBox.Text = TORNETRAResourceString
            If NGMCMDPresent Or ReconnectCheckBox.Checked Then
                If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                    VISAClose(NGx)
                Else
                    MessageBox.Show("Could not open connection to the " & NGx.Description & "." & vbCrLf & "Check connection and resource string!",
                                    Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        ' StartUp stays True for every control change above and is cleared even when an exception
        ' was logged.
        StartUp = False
    End Sub
#End Region

End Class
