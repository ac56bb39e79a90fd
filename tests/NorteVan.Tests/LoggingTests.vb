Imports System.Drawing
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports NorteVan

''' <summary>
''' The logging jobs of the Logging tab, run from Form1 through the program's own code with the VISA
''' stand-in and the instrument stand-in: fast logging (new and old sample-rate tables, two channels,
''' triggered with the WaitingForTrigger window, auto-range settings), the export of a .raw file to
''' CSV, standard logging in the instrument (Set, Start, poll, file list, save), and data collection
''' into one file or one per channel (count, span with WaitingForStart, Stop). Buttons are clicked
''' (their Click event) and message boxes and file dialogs are answered the way a user would.
''' </summary>
<Collection("NorteVan UI")>
Public Class LoggingTests
    Implements IDisposable

    ''' <summary>
    ''' Created by Start and disposed in Dispose; tests that build Form1 themselves without Start
    ''' leave it Nothing, and Dispose checks for that.
    ''' </summary>
    Private Instrument As InstrumentStandIn
    ''' <summary>
    ''' The "N" format gives a GUID with no hyphens, so each test instance gets its own folder under
    ''' the temp path, and no two tests read each other's files; Dispose deletes it recursively.
    ''' </summary>
    Private ReadOnly ConfigFolder As String = Path.Combine(Path.GetTempPath(), "NorteVan.LoggingTests." & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Assigned in the constructor because it is built from ConfigFolder; it is a subfolder that
    ''' Start hands to Form1 as the place for log and raw files.
    ''' </summary>
    Private ReadOnly DataFolder As String
    ''' <summary>
    ''' Holds the value each environment variable had before this test first changed it; Dispose
    ''' writes these back, and a saved Nothing removes the variable again.
    ''' </summary>
    Private ReadOnly SavedSettings As New Dictionary(Of String, String)
    ''' <summary>
    ''' The Form1 under test, either from Start (shown and connected) or created directly by tests
    ''' that only call private methods.
    ''' </summary>
    Private Main As Form1
    ''' <summary>
    ''' Text of every message box answered by AnswerMessageBoxes, in the order they appeared; tests
    ''' assert it is empty or look for the program's wording.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the folders and saved settings
    ''' made here belong to one test only.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(ConfigFolder)
        DataFolder = Path.Combine(ConfigFolder, "data")
        Directory.CreateDirectory(DataFolder)
        ' The program keeps its working folder under the user's application data (XDG_CONFIG_HOME
        ' under Mono), so each test gets a fresh one.
        SetSetting("XDG_CONFIG_HOME", ConfigFolder)
        SetSetting("VISA_STUB_RESOURCES", "")
    End Sub

    ''' <summary>
    ''' Starts the instrument stand-in (with the given settings) and the program's main window, connects
    ''' through the Connect button and puts the data files into this test's folder.
    ''' </summary>
    Private Sub Start(ParamArray InstrumentSettings() As String)
        ' Arguments come as name/value pairs, hence Step 2; with no arguments the loop runs from 0
        ' to -2 and does nothing, and an unpaired trailing name is never read.
        For i As Integer = 0 To InstrumentSettings.Length - 2 Step 2
            SetSetting(InstrumentSettings(i), InstrumentSettings(i + 1))
        Next
        ' The pairs are placed in the environment before InstrumentStandIn is created, so they are
        ' already set when it is constructed.
        Instrument = New InstrumentStandIn
        ' The port is written invariantly and before Form1 is constructed, so the environment
        ' already holds it when the form is created.
        SetSetting("VISA_STUB_PORT", Instrument.Port.ToString(CultureInfo.InvariantCulture))
        Main = New Form1()
        ' Show and DoEvents let the form's load and layout messages run before the tab is
        ' switched; without them the tab change would happen on a form that has not finished
        ' showing.
        Main.Show()
        Application.DoEvents()
        Main.TabControl1.SelectedTab = Main.LoggingTabPage
        Application.DoEvents()
        ' The resource is typed into the combo box as a user would, then Button1 (Connect) is
        ' clicked, so the program connects through its own code path.
        Main.TORNETRAResourceComboBox.Text = Instrument.Resource
        Click(Main.Button1)
        ' Set after the connect click, so this folder, with a trailing separator, is the one in
        ' place for every logging run; FLogFileName is later asserted to start with DataFolder.
        SetField("DataFolder", DataFolder & Path.DirectorySeparatorChar)
        ' Live chart and statistics are switched off here; the tests that check them switch them
        ' back on.
        Main.LiveChartCheckBox.Checked = False
        Main.LiveStatisticsCheckBox.Checked = False
    End Sub

    ''' <summary>
    ''' Stops the timers, clears Acquisition, closes other forms and then Main; the Finally part
    ''' restores the environment, the time-zone cache, the instrument and the folder even if that
    ''' teardown throws.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Main IsNot Nothing Then
                ' Nothing may keep running behind the test.
                For Each Running As Windows.Forms.Timer In {Main.FLogTimer, Main.LogTimer, Main.WatchdogTimer, Main.Ch1Timer, Main.Ch2Timer, Main.Ch3Timer, Main.Ch4Timer}
                    Running.Stop()
                Next
                ' Cleared through reflection while Main still exists, before any window is closed.
                SetField("Acquisition", False)
                ' ToArray takes a snapshot because closing a form removes it from
                ' Application.OpenForms during the loop.
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If OpenForm IsNot Main Then OpenForm.Close()
                Next
                ' Close only when not yet disposed; Dispose is called after it either way.
                If Not Main.IsDisposed Then Main.Close()
                Main.Dispose()
            End If
        Finally
            For Each Setting In SavedSettings
                Environment.SetEnvironmentVariable(Setting.Key, Setting.Value)
            Next
            ' Clears .NET's cached local zone, so a TZ value set by one test and restored here is
            ' not still in effect for the next test.
            TimeZoneInfo.ClearCachedData()
            If Instrument IsNot Nothing Then Instrument.Dispose()
            ' A file still held open makes the recursive delete throw IOException; that is
            ' swallowed, so teardown finishes and the folder stays in the temp path.
            Try
                Directory.Delete(ConfigFolder, True)
            Catch ex As IOException
            End Try
        End Try
    End Sub

    Private Sub SetSetting(Name As String, Value As String)
        ' Only the first original is kept, so calling SetSetting twice for one name still restores
        ' the value from before the test, not the one in between.
        If Not SavedSettings.ContainsKey(Name) Then SavedSettings(Name) = Environment.GetEnvironmentVariable(Name)
        Environment.SetEnvironmentVariable(Name, Value)
    End Sub

#Region "Reaching into Form1, clicking and answering"

    ''' <summary>
    ''' Instance members of either visibility; Static is not included, so shared members of Form1
    ''' are not found through these flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Private Function GetField(Name As String) As Object
        ' A name that is not an instance field of Form1 gives Nothing from GetField, and the call
        ' then throws.
        Return GetType(Form1).GetField(Name, Flags).GetValue(Main)
    End Function

    Private Sub SetField(Name As String, Value As Object)
        GetType(Form1).GetField(Name, Flags).SetValue(Main, Value)
    End Sub

    ''' <summary>Calls a private member of Form1; ByRef arguments come back in Args.</summary>
    Private Function CallPrivate(Name As String, ParamArray Args() As Object) As Object
        ' Single picks the one overload whose name and parameter count match and whose every
        ' non-Nothing argument fits its parameter type (a ByRef type is unwrapped to its element
        ' type); a Nothing argument fits any parameter. Single throws if no overload or more than
        ' one matches. MethodInfo.Invoke writes ByRef results back into the Args array.
        Dim Method As MethodInfo = GetType(Form1).GetMethods(Flags).Single(
            Function(m) m.Name = Name AndAlso m.GetParameters().Length = Args.Length AndAlso
                        m.GetParameters().Select(Function(p, k) Args(k) Is Nothing OrElse
                            If(p.ParameterType.IsByRef, p.ParameterType.GetElementType(), p.ParameterType).IsAssignableFrom(Args(k).GetType())).All(Function(ok) ok))
        Return Method.Invoke(Main, Args)
    End Function

    ''' <summary>Raises the button's Click as a user's click does.</summary>
    Private Shared Sub Click(Button As Button)
        ' OnClick raises Click directly; PerformClick first checks that the button can be
        ' selected. DoEvents then runs the messages the handler queued.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Button, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Lets the program run (timers, threads) until Done or the time is up.</summary>
    Private Shared Function WaitFor(Done As Func(Of Boolean), Milliseconds As Integer) As Boolean
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' Done is checked before the clock, so a condition that is already true returns True at
        ' once; a Done that is always False, as with the 700 ms pause in the per-channel test,
        ' returns False after about Milliseconds.
        Do Until Done()
            If Watch.ElapsedMilliseconds > Milliseconds Then Return False
            ' DoEvents pumps the UI thread's messages, so Forms timers tick and calls marshalled
            ' to the UI thread run while the test waits.
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Private Shared Function MessageText(Box As Form) As String
        ' Gathers the caption plus every non-empty private string field of the box form, one per
        ' line, so Contains in the tests finds the message wherever the box keeps it.
        Dim Parts As New List(Of String) From {Box.Text}
        For Each Field As FieldInfo In Box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If Field.FieldType Is GetType(String) Then
                Dim Value As String = TryCast(Field.GetValue(Box), String)
                If Not String.IsNullOrEmpty(Value) Then Parts.Add(Value)
            End If
        Next
        Return String.Join(vbLf, Parts)
    End Function

    ''' <summary>
    ''' Presses OK on every message box that shows up and keeps its text in Messages, until Stop is
    ''' called on the returned timer.
    ''' </summary>
    Private Function AnswerMessageBoxes() As Windows.Forms.Timer
        ' A 50 ms Forms timer runs on the UI thread, and its ticks are dispatched by the message
        ' loop of a modal box too, so it can close a box that blocks the program's code.
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    ' Boxes are matched by a type name containing "MessageBox" and by being
                    ' visible; other open forms such as WaitingForTrigger are left alone.
                    If OpenForm.GetType().Name.Contains("MessageBox") AndAlso OpenForm.Visible Then
                        Messages.Add(MessageText(OpenForm))
                        ' DialogResult is set to OK before Close, so the code that showed the box
                        ' receives the OK answer.
                        OpenForm.DialogResult = DialogResult.OK
                        OpenForm.Close()
                    End If
                Next
            End Sub
        Poll.Start()
        ' The timer keeps running until the caller stops it, so callers stop it once the step
        ' under test is over.
        Return Poll
    End Function

    ''' <summary>Answers the next showing of the file dialog as a user who types FileName and presses Save.</summary>
    Private Shared Sub AnswerFileDialog(Dialog As FileDialog, FileName As String)
        ' Ticks counts the polls; after 200 polls of 50 ms, about 10 s, without a visible dialog,
        ' the timer stops and the dialog, if it opens later, is not answered.
        Dim Ticks As Integer = 0
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                Ticks += 1
                ' The dialog's window comes from FileDialog's private "form" field; it is Nothing
                ' or hidden until ShowDialog has shown it.
                Dim DialogForm As Form = CType(GetType(FileDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), Form)
                If DialogForm IsNot Nothing AndAlso DialogForm.Visible Then
                    ' Stopped first, so the dialog is answered once only, even though the Save
                    ' handler runs inside this tick.
                    Poll.Stop()
                    Dim NameBox As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), ComboBox)
                    NameBox.Text = FileName
                    ' The file name box and the Open/Save button handler are private members of
                    ' the FileDialog implementation in use, the managed one that the program's own
                    ' comments mention under Mono.
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})
                ElseIf Ticks > 200 Then
                    Poll.Stop()
                End If
            End Sub
        Poll.Start()
    End Sub

    Private Shared Function Number(Text As String) As Double
        ' Invariant culture with NumberStyles.Float, so "1.5E-3" and "-0.25" parse the same under
        ' any local culture; surrounding blanks are trimmed first.
        Return Double.Parse(Text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The index of a sample-rate token in the program's current table (SRateString).</summary>
    Private Function RateIndex(Token As String) As Integer
        ' SRateString holds the table the program chose for the connected instrument, so a token
        ' is looked up there rather than by a fixed index; a missing token fails with the whole
        ' table in the message.
        Dim Tokens() As String = CType(GetField("SRateString"), String())
        Dim Index As Integer = Array.IndexOf(Tokens, Token)
        Assert.True(Index >= 0, "Token " & Token & " is not in the sample-rate table " & String.Join(" ", Tokens))
        Return Index
    End Function

    ''' <summary>The raw records of a .raw file: (voltage, current) float32 pairs.</summary>
    Private Shared Function Records(RawFile As String) As List(Of Single())
        Dim Bytes() As Byte = File.ReadAllBytes(RawFile)
        Dim Result As New List(Of Single())
        ' Each 8-byte step gives one voltage/current pair read in the machine's byte order; a
        ' trailing piece shorter than 8 bytes is skipped, e.g. 16000 bytes give 2000 records and
        ' 10 bytes give 1.
        For Offset As Integer = 0 To Bytes.Length - 8 Step 8
            Result.Add({BitConverter.ToSingle(Bytes, Offset), BitConverter.ToSingle(Bytes, Offset + 4)})
        Next
        Return Result
    End Function

    Private Sub AssertNothingRunning()
        Assert.False(Main.FLogTimer.Enabled, "FLogTimer still runs")
        Assert.False(Main.LogTimer.Enabled, "LogTimer still runs")
        Assert.False(Main.WatchdogTimer.Enabled, "WatchdogTimer still runs")
        ' Or rather than OrElse reads all four Enabled flags; the assertion fails if any channel
        ' timer is on.
        Assert.False(Main.Ch1Timer.Enabled Or Main.Ch2Timer.Enabled Or Main.Ch3Timer.Enabled Or Main.Ch4Timer.Enabled, "a channel timer still runs")
        Dim Acquiring As Thread = CType(GetField("FastLogAcquisitionThread"), Thread)
        ' A Nothing thread means no fast log started one; otherwise the thread gets up to 3 s to
        ' end after the timers have stopped.
        If Acquiring IsNot Nothing Then Assert.True(Acquiring.Join(3000), "the acquisition thread still runs")
    End Sub

    ''' <summary>Set and Start of a fast log as a user does it; waits until the program stops it.</summary>
    Private Sub RunFastLog(Token As String, Seconds As Decimal, Ch1 As Boolean, Ch2 As Boolean, Optional Triggered As Boolean = False)
        ' Every checkbox is set, not only the selected ones, so settings from an earlier run on
        ' the same form cannot leak into this one.
        Main.FastSpeedRadioButton.Checked = True
        Main.LoggingCh1CheckBox.Checked = Ch1
        Main.LoggingCh2CheckBox.Checked = Ch2
        Main.LoggingCh3CheckBox.Checked = False
        Main.LoggingCh4CheckBox.Checked = False
        Main.TriggeredFLogCheckBox.Checked = Triggered
        Main.FLogFileTextBox.Text = ""
        ' The index is looked up by token, so the same helper works with the old and the new
        ' sample-rate table.
        Main.SampleRateComboBox.SelectedIndex = RateIndex(Token)
        Main.FLogDurationNumericUpDown.Value = Seconds
        ' Answering starts before Set, so a box raised during Set or the run is recorded and
        ' closed instead of blocking; the closing Assert.Empty then fails on it.
        Dim Answering = AnswerMessageBoxes()
        Click(Main.FLogSetButton)
        ' A successful Set is what enables Start; the test stops here if Set failed.
        Assert.True(Main.LoggingStartButton.Enabled)
        Click(Main.LoggingStartButton)
        ' The time limit is the duration plus 20 s, e.g. 2 s gives CInt(2D * 1000) + 20000 = 22000
        ' ms.
        Assert.True(WaitFor(Function() Not Main.FLogTimer.Enabled, CInt(Seconds * 1000) + 20000), "fast logging did not end")
        Answering.Stop()
        Assert.Empty(Messages)
    End Sub

#End Region

#Region "Fast logging"

    <Fact>
    Public Sub FastLog_NewRateTable_WritesRateTimesDurationRecords_InfAndMeta_AndExportsThemToCsv()
        Start()
        Main.Current100mARangeRadioButton.Checked = True
        RunFastLog("S001K", 2D, True, False)

        ' Set: the program's sample rate and the instrument's settings.
        Assert.Equal(1000, CInt(GetField("SampleRate")))
        ' Each query begins with INST 1 to select channel 1, so the read-back shows what Set sent
        ' to that channel.
        Assert.Equal("S001K", Instrument.Query("INST 1;:FLOG:SRAT?"))
        ' Compared to 9 decimal places: choosing the 100 mA range radio button must set the range
        ' to 0.1 A with auto range off.
        Assert.Equal(0.1, Number(Instrument.Query("INST 1;:SENS:CURR:RANG?")), 9)
        Assert.Equal("0", Instrument.Query("INST 1;:SENS:CURR:RANG:AUTO?"))
        Assert.Equal(2.0, Number(Instrument.Query("INST 1;:FLOG:DUR?")), 9)
        AssertNothingRunning()
        Assert.Equal("0", Instrument.Query("INST 1;:FLOG?"))

        Dim BaseName As String = CStr(GetField("FLogFileName"))
        Assert.StartsWith(DataFolder, BaseName)
        Dim RawFile As String = BaseName & "-ch1.raw"
        ' 1000 samples per second for 2 s at 8 bytes per record gives 16000 bytes.
        Assert.Equal(1000L * 2 * 8, New FileInfo(RawFile).Length)
        Dim Samples = Records(RawFile)
        ' The stand-in's values: a supply voltage with a current below the 10 A the chart rejects.
        Assert.All(Samples, Sub(r)
                                Assert.InRange(r(0), -100.0F, 100.0F)
                                Assert.InRange(r(1), -10.0F, 10.0F)
                            End Sub)
        ' Channel 2 was not selected, so no file is made for it.
        Assert.False(File.Exists(BaseName & "-ch2.raw"))

        ' The .inf file begins with the marker line and then the sample rate; the meta file holds
        ' the same rate as a key.
        Dim Inf() As String = File.ReadAllLines(BaseName & ".inf")
        Assert.Equal("RS_FLOG", Inf(0))
        Assert.Equal("1000", Inf(1))
        ' Each meta line is a tab-separated key and value; a line without a tab or a repeated key
        ' would throw here rather than fail an assertion.
        Dim Meta As Dictionary(Of String, String) = File.ReadAllLines(BaseName & "-ch1.meta").ToDictionary(Function(l) l.Split(ControlChars.Tab)(0), Function(l) l.Split(ControlChars.Tab)(1))
        Assert.Equal("1000", Meta("Samplerate"))
        ' The meta file counts channels from 0, so channel 1 is written as "0".
        Assert.Equal("0", Meta("ChannelIndex"))
        Assert.Equal(Main.SerialTextBox.Text, Meta("Serialnumber"))

        ' Export to CSV (SaveFlog with AppendFlogData): one line per record, t = start + k / rate.
        Dim CsvFile As String = Path.Combine(DataFolder, "export.csv")
        ' The False argument exports the one file; the next test passes True for a numbered set.
        Assert.True(CBool(CallPrivate("SaveFlog", RawFile, CsvFile, False)))
        Dim Lines() As String = File.ReadAllLines(CsvFile)
        Assert.Equal("#Logging Sample Rate,1000", Lines(0))
        Assert.Equal("Timestamp,U[V],I[A]", Lines(2))
        Assert.Equal(Samples.Count, Lines.Length - 3)
        ' The meta Time is read as a time of day, e.g. "12:00:00" gives 43200 s, which is the
        ' first timestamp.
        Dim StartSeconds As Double = TimeSpan.Parse(Meta("Time"), CultureInfo.InvariantCulture).TotalSeconds
        For k As Integer = 0 To Samples.Count - 1
            Dim Fields() As String = Lines(k + 3).Split(","c)
            ' At 1000 per second record k sits k ms after the start; e.g. k = 1500 gives start +
            ' 1.5 s, compared to 5 decimals.
            Assert.Equal(StartSeconds + k / 1000.0, Number(Fields(0)), 5)
            ' The tolerance is the larger of 1e-5 and 2e-6 of the value, e.g. 2.4e-5 for 12 V,
            ' which allows for text rounding of a float32.
            Assert.Equal(Samples(k)(0), Number(Fields(1)), Math.Max(0.00001, Math.Abs(Samples(k)(0)) * 0.000002))
            Assert.Equal(Samples(k)(1), Number(Fields(2)), Math.Max(0.00001, Math.Abs(Samples(k)(1)) * 0.000002))
        Next
    End Sub

    <Fact>
    Public Sub Export_AllFiles_WritesTheRecordsOfAllNumberedFilesInOrder()
        ' A set log_1.raw .. log_3.raw with log.meta, one record (U = n V, I = n / 4 A) per file; log_3.raw
        ' is the one opened.
        Dim Folder As String = Path.Combine(DataFolder, "run-1")
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(Path.Combine(Folder, "log.meta"), {"CalibrationType" & vbTab & "factory", "Samplerate" & vbTab & "1000", "Time" & vbTab & "12:00:00"})
        Dim AllRecords As New List(Of Byte)
        For n As Integer = 1 To 3
            ' Record n holds U = n and I = n / 4 as float32, e.g. 3 and 0.75 for log_3.raw.
            Dim Record() As Byte = BitConverter.GetBytes(CSng(n)).Concat(BitConverter.GetBytes(CSng(n / 4))).ToArray()
            File.WriteAllBytes(Path.Combine(Folder, "log_" & n & ".raw"), Record)
            AllRecords.AddRange(Record)
        Next
        ' There is no Start here: SaveFlog only reads and writes files, so no instrument or
        ' connection is needed.
        Main = New Form1()
        Main.Show()
        Dim Answering = AnswerMessageBoxes()
        ' Opening log_3.raw with True takes log_1 to log_3 in number order; the output's extension
        ' decides between CSV text and a raw byte copy.
        Assert.True(CBool(CallPrivate("SaveFlog", Path.Combine(Folder, "log_3.raw"), Path.Combine(Folder, "all.csv"), True)))
        Assert.True(CBool(CallPrivate("SaveFlog", Path.Combine(Folder, "log_3.raw"), Path.Combine(Folder, "all.raw"), True)))
        Answering.Stop()
        Assert.Empty(Messages)
        ' Skip(3) passes the header block; the voltage column must read 1, 2, 3, showing the
        ' numbered order.
        Assert.Equal({1.0, 2.0, 3.0}, File.ReadAllLines(Path.Combine(Folder, "all.csv")).Skip(3).Select(Function(l) Number(l.Split(","c)(1))))
        ' The raw output must be the three 8-byte records joined byte for byte, 24 bytes.
        Assert.Equal(AllRecords, File.ReadAllBytes(Path.Combine(Folder, "all.raw")))

        ' With an inf header instead, the combined file gets an inf header with the record count.
        File.Delete(Path.Combine(Folder, "log.meta"))
        File.WriteAllLines(Path.Combine(Folder, "log.inf"), {"RS_FLOG", "1000", "12:00:00"})
        Assert.True(CBool(CallPrivate("SaveFlog", Path.Combine(Folder, "log_3.raw"), Path.Combine(Folder, "inf.raw"), True)))
        ' The header lines of log.inf are carried over, followed by the line the export adds.
        Assert.Equal({"RS_FLOG", "1000", "12:00:00", "6"}, File.ReadAllLines(Path.Combine(Folder, "inf.inf")))
        ' The source had no meta file, so the export writes none.
        Assert.False(File.Exists(Path.Combine(Folder, "inf.meta")))
    End Sub

    <Fact>
    Public Sub Export_WithoutHeaderFile_WritesTheRecords()
        ' No .meta or .inf lies beside plain.raw, and its name has neither "-" nor "_".
        Dim RawFile As String = Path.Combine(DataFolder, "plain.raw")
        ' One record, U = 2 V and I = 0.5 A, with no header file beside it.
        File.WriteAllBytes(RawFile, BitConverter.GetBytes(2.0F).Concat(BitConverter.GetBytes(0.5F)).ToArray())
        Main = New Form1()
        Main.Show()
        Dim Answering = AnswerMessageBoxes()
        Assert.True(CBool(CallPrivate("SaveFlog", RawFile, Path.Combine(DataFolder, "plain.csv"), False)))
        Answering.Stop()
        Assert.Equal(2.0, Number(File.ReadAllLines(Path.Combine(DataFolder, "plain.csv"))(3).Split(","c)(1)))
    End Sub

    <Fact>
    Public Sub FastLog_LiveChartAndLiveStatistics_FollowTheRecords()
        Start()
        Main.LiveChartCheckBox.Checked = True
        Main.LiveStatisticsCheckBox.Checked = True
        Main.CurrentDataCheckBox.Checked = True
        Main.VoltageDataCheckBox.Checked = True
        ' Live chart and statistics are switched on after Start turned them off; 2 s at 1000 per
        ' second must give 2000 records.
        RunFastLog("S001K", 2D, True, False)
        AssertNothingRunning()
        Dim Samples = Records(CStr(GetField("FLogFileName")) & "-ch1.raw")
        Assert.Equal(2000, Samples.Count)

        ' RSRollingChart holds one chart per channel; index 0 is channel 1.
        Dim Chart As RSMeasurementChart = CType(GetField("RSRollingChart"), RSMeasurementChart())(0)
        Assert.NotNull(Chart)
        Assert.False(Chart.IsNew)
        Assert.True(Chart.ControlBox)
        ' The statistics saw the recorded samples (the last block may come after the final update).
        Dim Stats As Object = CType(GetField("LiveStatistics"), Array).GetValue(0)
        Dim IMin As Double = Samples.Min(Function(r) r(1)), IMax As Double = Samples.Max(Function(r) r(1))
        ' The statistics only need to have seen a subset of the records, so each value must lie
        ' within the recorded current range, with 1e-6 slack for float-to-double rounding.
        Assert.InRange(CDbl(Stats.IMax), IMin, IMax + 0.000001)
        Assert.InRange(CDbl(Stats.IMin), IMin - 0.000001, IMax)
        Assert.InRange(CDbl(Stats.IAvg), IMin - 0.000001, IMax + 0.000001)
        ' The live value box shows them with an SI prefix.
        Dim Box As ValueBox = CType(GetField("LiveValueBox"), ValueBox())(0)
        Assert.EndsWith("A", Box.MaximumCurrentTextBox.Text)
    End Sub

    <Fact>
    Public Sub FastLog_TwoChannelsLive_InOneChartContainer()
        Start()
        Main.LiveChartCheckBox.Checked = True
        Main.CurrentDataCheckBox.Checked = True
        Main.VoltageDataCheckBox.Checked = False
        ' Two channels for 1 s at 1000 per second give 8000 bytes per channel file.
        RunFastLog("S001K", 1D, True, True)
        AssertNothingRunning()
        Dim Container As ChartContainer = CType(GetField("RSLiveChartContainer"), ChartContainer)
        Assert.NotNull(Container)
        Assert.True(Container.ControlBox)
        Dim Charts() As RSMeasurementChart = CType(GetField("RSRollingChart"), RSMeasurementChart())
        For ch As Integer = 0 To 1
            Assert.NotNull(Charts(ch))
            Assert.True(Charts(ch).IsContained)
            Assert.False(Charts(ch).IsNew)
            Assert.Equal(1000L * 8, New FileInfo(CStr(GetField("FLogFileName")) & "-ch" & (ch + 1) & ".raw").Length)
        Next
    End Sub

    <Fact>
    Public Sub FastLog_LiveChart_BatchEndingMidGroup_CarriesItsTailToTheNextBatch()
        ' Two batches of 25 pairs at a compression factor of 10, as the acquisition thread queues them.
        Main = New Form1()
        Dim Chart As New RSMeasurementChart
        Chart.HideControls() : Chart.Live = True : Chart.ClearTraces() : Chart.Show()
        CType(GetField("RSRollingChart"), RSMeasurementChart())(0) = Chart
        ' The carry-over lists for channel index 0 are set to empty lists before UpdateLiveChart
        ' runs, so the first batch starts with none.
        CType(GetField("CurrentCarryOver"), List(Of Double)())(0) = New List(Of Double)
        CType(GetField("VoltageCarryOver"), List(Of Double)())(0) = New List(Of Double)
        SetField("LiveChartCompressionFactor", 10)
        SetField("SampleRate", 1000)
        Dim Queue As New Concurrent.ConcurrentQueue(Of Form1.SamplePair)
        ' Fifty pairs go in over two calls; the asserts below account for all of them: 40 counted,
        ' 5 carried over, 5 still queued.
        For Batch As Integer = 1 To 2
            For n As Integer = 1 To 25
                Queue.Enqueue(New Form1.SamplePair With {.Voltage = 5.0F, .Current = 0.5F})
            Next
            CallPrivate("UpdateLiveChart", CByte(1), Queue, False)
        Next
        ' Groups 1 .. 4 are charted, each pair counted once; the next five wait as carry-over, five in the queue.
        Assert.Equal(40L, CType(GetField("_PointCount"), Long())(0))
        Assert.Equal(5, CType(GetField("CurrentCarryOver"), List(Of Double)())(0).Count)
        Assert.Equal(5, Queue.Count)
    End Sub

    <Fact>
    Public Sub DataCollection_LiveChart_GetsTheCollectedValues()
        Start()
        ' Data collection of three readings at the 0.2 s interval from SetCollection, into one
        ' common file for channel 1.
        SetCollection(3)
        Main.LiveChartCheckBox.Checked = True
        Main.CurrentDataCheckBox.Checked = True
        Main.VoltageDataCheckBox.Checked = True
        Main.CommonFileRadioButton.Checked = True
        Main.DCCh1CheckBox.Checked = True
        Main.DCCh2CheckBox.Checked = False
        Main.DCCh3CheckBox.Checked = False
        Main.DCCh4CheckBox.Checked = False
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        ' LogTimer running means collection is going on; it is off again once the count is
        ' reached.
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "data collection did not end")
        Answering.Stop()
        Assert.Empty(Messages)
        AssertNothingRunning()
        Dim Chart As RSMeasurementChart = CType(GetField("RSRollingChart"), RSMeasurementChart())(0)
        Assert.NotNull(Chart)
        Assert.False(Chart.IsNew)
        Dim Header As String = Nothing
        ' The common file must hold exactly the three collected rows.
        Assert.Equal(3, DataRows(Directory.GetFiles(DataFolder, "log-*.csv").Single(), Header).Length)
    End Sub

    <Fact>
    Public Sub FastLog_OldRateTable_TwoChannelsStartedTogether()
        ' The version setting makes the program use the old table, which SRateVersion 0 confirms
        ' before anything else runs.
        Start("INSTRUMENT_VERSION", "02.100.000")
        Assert.Equal(CByte(0), CByte(GetField("SRateVersion")))
        Main.CurrentAutoRangeRadioButton.Checked = True
        ' "S976" only has to be present in the current table; RateIndex fails the test if the old
        ' table is not loaded.
        RunFastLog("S976", 1D, True, True)

        Assert.Equal(976, CInt(GetField("SampleRate")))
        ' INST 2 reads channel 2, showing that Set configured both channels, with auto range on.
        Assert.Equal("S976", Instrument.Query("INST 2;:FLOG:SRAT?"))
        Assert.Equal("1", Instrument.Query("INST 2;:SENS:CURR:RANG:AUTO?"))
        AssertNothingRunning()
        Dim BaseName As String = CStr(GetField("FLogFileName"))
        For ch As Integer = 1 To 2
            ' 976 records per second for 1 s at 8 bytes each gives 7808 bytes per channel file.
            Assert.Equal(976L * 8, New FileInfo(BaseName & "-ch" & ch & ".raw").Length)
            Assert.True(File.Exists(BaseName & "-ch" & ch & ".meta"))
        Next
    End Sub

    <Fact>
    Public Sub FastLog_Triggered_WaitsForTheTrigger_ThenLogs()
        ' The stand-in's external trigger comes 2 s after arming.
        Start("INSTRUMENT_TRIGGER_DELAY", "2")
        ' Taken before Start is clicked, so the 2 s trigger delay must lie between this time and
        ' the end of the run.
        Dim Armed As DateTime = DateTime.Now
        Dim SawWindow As Boolean = False
        Dim Watch As New Windows.Forms.Timer With {.Interval = 50}
        ' SawWindow accumulates with Or, so one visible WaitingForTrigger at any 50 ms tick is
        ' enough.
        AddHandler Watch.Tick, Sub() SawWindow = SawWindow Or Application.OpenForms.OfType(Of WaitingForTrigger)().Any(Function(w) w.Visible)
        Watch.Start()
        RunFastLog("S100", 1D, True, False, Triggered:=True)
        Watch.Stop()
        Assert.True(SawWindow)
        Assert.True(DateTime.Now.Subtract(Armed).TotalSeconds >= 2.0)
        AssertNothingRunning()
        ' The program counts the duration from 0.5 s before it noticed the trigger, so the last block
        ' (0.1 s at most) may come after its stop.
        Dim Bytes As Long = New FileInfo(CStr(GetField("FLogFileName")) & "-ch1.raw").Length
        Assert.Equal(0L, Bytes Mod 8)
        ' 1 s at 100 per second is 100 records, so the count must lie between 90 and 100 and be a
        ' whole number of records.
        Assert.InRange(Bytes \ 8, 90L, 100L)
    End Sub

    <Fact>
    Public Sub FastLog_TriggerWait_Cancelled_GivesTheProgramsMessage()
        ' With this trigger setting the wait is ended by the test's own Cancel timer below.
        Start("INSTRUMENT_TRIGGER_DELAY", "-1")
        Main.FastSpeedRadioButton.Checked = True
        Main.LoggingCh1CheckBox.Checked = True
        Main.LoggingCh2CheckBox.Checked = False
        Main.TriggeredFLogCheckBox.Checked = True
        Main.SampleRateComboBox.SelectedIndex = RateIndex("S100")
        Main.FLogDurationNumericUpDown.Value = 1D
        Click(Main.FLogSetButton)
        ' Ticks every 300 ms until a WaitingForTrigger is open, then stops itself before clicking
        ' Cancel, so the wait is cancelled once.
        Dim Cancel As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler Cancel.Tick,
            Sub()
                For Each Waiting As WaitingForTrigger In Application.OpenForms.OfType(Of WaitingForTrigger)().ToArray()
                    Cancel.Stop()
                    Waiting.CancelWaitButton.PerformClick()
                Next
            End Sub
        Cancel.Start()
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        ' The first message the program shows is the one checked, waiting up to 10 s for it.
        Assert.True(WaitFor(Function() Messages.Count > 0, 10000))
        Answering.Stop()
        Cancel.Stop()
        Assert.Contains("cancelled", Messages(0))
        ' After the cancel, the channel's trigger setting must read "0".
        Assert.Equal("0", Instrument.Query("INST 1;:FLOG:TRIG?"))
    End Sub

    <Fact>
    Public Sub FastLog_AutoRangeSettings_GoToTheInstrument_AndReadBack()
        Start("INSTRUMENT_MODEL", "NGU401")
        ' Settings is declared without New and its fields are assigned directly, so it is a
        ' structure; SetField stores a boxed copy in the form.
        Dim Settings As Form1.NGUAutorangeSettings
        Settings.UpshiftApproach = Form1.NGUUpshiftApproach.Stepwise
        Settings.UpshiftThreshold = 0.0002
        Settings.DownshiftThreshold = 0.05
        Settings.SmallestRange = Form1.NGUSmallestRange.mA1
        Settings.DeadTime = 0.001
        Settings.InterpolationType = "NON"
        ' Stored before Set is clicked, so it is in place when the program sends the settings to
        ' the instrument.
        SetField("AutorangeSettings", Settings)
        Main.FastSpeedRadioButton.Checked = True
        Main.LoggingCh1CheckBox.Checked = True
        Main.CurrentAutoRangeRadioButton.Checked = True
        Main.SampleRateComboBox.SelectedIndex = RateIndex("S010K")
        Dim Answering = AnswerMessageBoxes()
        Click(Main.FLogSetButton)
        Answering.Stop()
        Assert.Empty(Messages)

        ' Args starts with an empty structure; CallPrivate's Invoke puts the read-back value into
        ' Args(0) through the ByRef parameter.
        Dim Args() As Object = {New Form1.NGUAutorangeSettings()}
        Assert.True(CBool(CallPrivate("GetNGUAutorangeSettings", Args)))
        Dim Back As Form1.NGUAutorangeSettings = CType(Args(0), Form1.NGUAutorangeSettings)
        Assert.Equal(Form1.NGUUpshiftApproach.Stepwise, Back.UpshiftApproach)
        Assert.Equal(0.0002, Back.UpshiftThreshold, 9)
        Assert.Equal(0.05, Back.DownshiftThreshold, 9)
        Assert.Equal(Form1.NGUSmallestRange.mA1, Back.SmallestRange)
        Assert.Equal(0.001, Back.DeadTime, 9)
        ' StartsWith, since the read-back interpolation type may carry more than the three letters
        ' sent.
        Assert.StartsWith("NON", Back.InterpolationType)
        Assert.Equal(10000, CInt(GetField("SampleRate")))
    End Sub

    <Fact>
    Public Sub FastLog_WithoutSampleRate_GivesTheProgramsMessage()
        Start()
        Main.FastSpeedRadioButton.Checked = True
        Main.LoggingCh1CheckBox.Checked = True
        ' -1 clears the selection, so Set finds no sample rate.
        Main.SampleRateComboBox.SelectedIndex = -1
        Dim Answering = AnswerMessageBoxes()
        Click(Main.FLogSetButton)
        Answering.Stop()
        Assert.Single(Messages)
        Assert.Contains("Select sample rate first!", Messages(0))
    End Sub

    <Fact>
    Public Sub ProgressBarStates_AreShownInManagedCode()
        Start()
        ' ProgressBarColor is a non-public nested enum of Form1, so its values are made from
        ' numbers; 2 gives red and 1 lime green.
        Dim Red As Object = [Enum].ToObject(GetType(Form1).GetNestedType("ProgressBarColor", BindingFlags.NonPublic), 2)
        CallPrivate("ChangeProgBarColor", Main.LoggingProgressBar, Red)
        Assert.Equal(Color.Red.ToArgb(), Main.LoggingProgressBar.ForeColor.ToArgb())
        ' The chosen state is also kept as its number in the bar's Tag.
        Assert.Equal(2, CInt(Main.LoggingProgressBar.Tag))
        Dim Green As Object = [Enum].ToObject(Red.GetType(), 1)
        CallPrivate("ChangeProgBarColor", Main.LoggingProgressBar, Green)
        Assert.Equal(Color.LimeGreen.ToArgb(), Main.LoggingProgressBar.ForeColor.ToArgb())
    End Sub

#End Region

#Region "Standard logging in the instrument"

    <Fact>
    Public Sub StandardLog_Count_SetStartPoll_ListsTheFile_AndSavesIt()
        Start()
        Main.StandardSpeedRadioButton.Checked = True
        ' Five readings at 0.2 s, so the instrument's log lasts about 1 s.
        Main.CountModeRadioButton.Checked = True
        Main.LoggingCountNumericUpDown.Value = 5D
        Main.LoggingIntervalNumericUpDown.Value = 0.2D
        Main.TriggeredLoggingCheckBox.Checked = False
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingSetButton)
        ' Set alone must send mode, count and interval; each is read back before Start.
        Assert.Equal("COUN", Instrument.Query("LOG:MODE?"))
        Assert.Equal("5", Instrument.Query("LOG:COUN?"))
        Assert.Equal(0.2, Number(Instrument.Query("LOG:INT?")), 9)

        Click(Main.LoggingStartButton)
        ' Start polls through LogTimer, which is switched off when the log ends.
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "standard logging did not end")
        AssertNothingRunning()
        Answering.Stop()
        Assert.Empty(Messages)

        ' The list: "Browse ..." first, then the instrument's log files, the newest chosen.
        Assert.Equal("Browse ...", Main.LogFileComboBox.Items(0).ToString())
        ' DATA:LIST? answers a comma-separated list of quoted names; the quotes are trimmed to
        ' compare with the combo box items.
        Dim Listed() As String = Instrument.Query("DATA:LIST?").Split(","c).Select(Function(s) s.Trim(""""c)).ToArray()
        ' One item more than the instrument lists, for "Browse ..." at index 0, and the last
        ' listed name is the one chosen.
        Assert.Equal(Listed.Length + 1, Main.LogFileComboBox.Items.Count)
        Assert.Equal(Listed.Last(), Main.LogFileComboBox.Text)

        Dim CsvFile As String = Path.Combine(DataFolder, "saved.csv")
        ' Armed before the click because ShowDialog blocks; the answering timer runs inside the
        ' dialog's modal loop.
        AnswerFileDialog(Main.SaveFileDialog1, CsvFile)
        Answering = AnswerMessageBoxes()
        Click(Main.LoggingSaveButton)
        Answering.Stop()
        Assert.Contains("Log file saved.", Messages.Single())
        Dim Lines() As String = File.ReadAllLines(CsvFile)
        ' The saved CSV must contain no quote characters.
        Assert.DoesNotContain(Lines, Function(l) l.Contains(""""))
        Dim HeaderIndex As Integer = Array.FindIndex(Lines, Function(l) l.StartsWith("Timestamp"))
        Assert.True(HeaderIndex > 0)
        ' Exactly five non-empty rows follow the Timestamp header, one per logged reading.
        Assert.Equal(5, Lines.Skip(HeaderIndex + 1).Count(Function(l) l.Length > 0))
    End Sub

    ''' <summary>
    ''' Needs the stand-in to report the trigger of an instrument log in the questionable
    ''' instrument-summary condition (&amp;H1000 of &amp;H1800), as it does for a triggered fast log.
    ''' </summary>
    <Fact>
    Public Sub StandardLog_Triggered_WaitsForTheTrigger_ThenLogs()
        Start("INSTRUMENT_TRIGGER_DELAY", "2")
        Main.StandardSpeedRadioButton.Checked = True
        Main.CountModeRadioButton.Checked = True
        Main.LoggingCountNumericUpDown.Value = 3D
        Main.LoggingIntervalNumericUpDown.Value = 0.2D
        Main.LoggingCh1CheckBox.Checked = True
        Main.TriggeredLoggingCheckBox.Checked = True
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingSetButton)
        ' Taken after Set and before Start, so at least the 2 s delay must pass before the log
        ' ends.
        Dim Armed As DateTime = DateTime.Now
        Dim SawWindow As Boolean = False
        Dim Watch As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub() SawWindow = SawWindow Or Application.OpenForms.OfType(Of WaitingForTrigger)().Any(Function(w) w.Visible)
        Watch.Start()
        ' A trigger that never shows is given up after 15 s (Cancel), so the test fails instead of hanging.
        Dim GiveUp As New Windows.Forms.Timer With {.Interval = 15000}
        AddHandler GiveUp.Tick,
            Sub()
                GiveUp.Stop()
                For Each Waiting As WaitingForTrigger In Application.OpenForms.OfType(Of WaitingForTrigger)().ToArray()
                    Waiting.CancelWaitButton.PerformClick()
                Next
            End Sub
        GiveUp.Start()
        Click(Main.LoggingStartButton)
        ' The 20 s limit is longer than GiveUp's 15 s, so a missing trigger ends in a cancel
        ' rather than a WaitFor timeout.
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 20000), "triggered logging did not end")
        GiveUp.Stop()
        Watch.Stop()
        Answering.Stop()
        Assert.Empty(Messages)
        Assert.True(SawWindow)
        Assert.True(DateTime.Now.Subtract(Armed).TotalSeconds >= 2.0)
        AssertNothingRunning()
        Dim Newest As String = Instrument.Query("DATA:LIST?").Split(","c).Last().Trim(""""c)
        ' The newest listed file must hold exactly the three triggered readings.
        Assert.Equal("3", Instrument.Query("DATA:POIN? '" & Newest & "'"))
    End Sub

    <Fact>
    Public Sub StandardLog_TriggerWait_Cancelled_GivesTheProgramsMessage()
        Start("INSTRUMENT_TRIGGER_DELAY", "-1")
        Main.StandardSpeedRadioButton.Checked = True
        ' Unlimited mode, so only the cancel can end the wait.
        Main.UnlimitedModeRadioButton.Checked = True
        Main.LoggingCh1CheckBox.Checked = True
        Main.TriggeredLoggingCheckBox.Checked = True
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingSetButton)
        Dim Cancel As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler Cancel.Tick,
            Sub()
                For Each Waiting As WaitingForTrigger In Application.OpenForms.OfType(Of WaitingForTrigger)().ToArray()
                    Cancel.Stop()
                    Waiting.CancelWaitButton.PerformClick()
                Next
            End Sub
        Cancel.Start()
        Click(Main.LoggingStartButton)
        Assert.True(WaitFor(Function() Messages.Count > 0, 10000))
        Answering.Stop()
        Cancel.Stop()
        Assert.Contains("Triggered logging cancelled by user.", Messages(0))
        ' After the cancel no log runs, and the mode sent by Set stays in place.
        Assert.Equal("0", Instrument.Query("LOG?"))
        Assert.Equal("UNL", Instrument.Query("LOG:MODE?"))
    End Sub

    <Fact>
    Public Sub StandardLog_SaveWithoutAChosenFile_GivesTheProgramsMessage()
        Start()
        Main.StandardSpeedRadioButton.Checked = True
        ' Both an empty text and the "Browse ..." entry count as no file; Messages is cleared each
        ' time, so Single checks exactly one box per click.
        For Each Choice As String In {"", "Browse ..."}
            Messages.Clear()
            Main.LogFileComboBox.Text = Choice
            Dim Answering = AnswerMessageBoxes()
            Click(Main.LoggingSaveButton)
            Answering.Stop()
            Assert.Contains("No log file selected.", Messages.Single())
        Next
    End Sub

    <Fact>
    Public Sub StandardLog_SpanInThePast_GivesTheProgramsMessage()
        Start()
        Main.StandardSpeedRadioButton.Checked = True
        Main.SpanModeRadioButton.Checked = True
        ' Yesterday at 12:00 always lies in the past.
        Main.LoggingDatePicker.Value = DateTime.Today.AddDays(-1)
        Main.LoggingTimePicker.Value = DateTime.Today.AddHours(12)
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingSetButton)
        ' Set still sends span mode; the past start time is only rejected on Start.
        Assert.Equal("SPAN", Instrument.Query("LOG:MODE?"))
        Click(Main.LoggingStartButton)
        Answering.Stop()
        Assert.Contains("has already passed", Messages.Single())
        ' The rejected start leaves the instrument's log off.
        Assert.Equal("0", Instrument.Query("LOG?"))
    End Sub

    <Fact>
    Public Sub StandardLog_SpanAhead_ProgressAndPollingBeginAtTheStartTime()
        Start()
        Main.StandardSpeedRadioButton.Checked = True
        Main.SpanModeRadioButton.Checked = True
        Main.LoggingDurationNumericUpDown.Value = 2D
        ' Four seconds ahead; date and time are given to the two pickers separately.
        Dim StartAt As DateTime = DateTime.Now.AddSeconds(4)
        Main.LoggingDatePicker.Value = StartAt.Date
        Main.LoggingTimePicker.Value = StartAt
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingSetButton)
        ' While WaitingForStart shows, the log is neither polled nor shown as progressing.
        Dim RanWhileWaiting As Boolean = False
        Dim Watch As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Watch.Tick,
            Sub()
                If Application.OpenForms.OfType(Of WaitingForStart)().Any(Function(w) w.Visible) Then
                    ' Records a failure if, while WaitingForStart is visible, LogTimer runs or the
                    ' progress bar has moved above zero.
                    RanWhileWaiting = RanWhileWaiting Or Main.LogTimer.Enabled Or Main.LoggingProgressBar.Value > 0
                End If
            End Sub
        Watch.Start()
        Click(Main.LoggingStartButton)
        Watch.Stop()
        Assert.False(RanWhileWaiting)
        ' Click has returned only after the wait, and the assertion requires LogTimer to be
        ' running by then.
        Assert.True(Main.LogTimer.Enabled)
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "span logging did not end")
        Answering.Stop()
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ClockSet_SetsTheInstrumentClock()
        Start()
        Click(Main.TORNETRATimeSetButton)
        ' SYST:TIME? answers hours, minutes and seconds as comma-separated integers.
        Dim Parts() As Integer = Instrument.Query("SYST:TIME?").Split(","c).Select(Function(s) Integer.Parse(s, CultureInfo.InvariantCulture)).ToArray()
        Dim Clock As New TimeSpan(Parts(0), Parts(1), Parts(2))
        ' Up to 3 s difference is accepted for the time taken between setting and reading the
        ' clock.
        Assert.InRange(Math.Abs(Clock.Subtract(DateTime.Now.TimeOfDay).TotalSeconds), 0.0, 3.0)
        Assert.Equal(DateTime.Today.ToString("yyyy,MM,dd", CultureInfo.InvariantCulture), Instrument.Query("SYST:DATE?"))
    End Sub

#End Region

#Region "Data collection by the PC"

    ''' <summary>
    ''' Count mode at a 0.2 s interval; callers choose the file mode and channels.
    ''' </summary>
    Private Sub SetCollection(Count As Integer)
        Main.DataCollectionRadioButton.Checked = True
        Main.DCCountModeRadioButton.Checked = True
        Main.DCCountNumericUpDown.Value = Count
        Main.DCIntervalNumericUpDown.Value = 0.2D
    End Sub

    ''' <summary>The data rows of a collection file (after the # lines and the column header).</summary>
    Private Shared Function DataRows(LogFile As String, ByRef Header As String) As String()()
        ' Empty lines and lines starting with # are dropped; the first line left is the column
        ' header, and each later line is split at tabs.
        Dim Lines() As String = File.ReadAllLines(LogFile).Where(Function(l) l.Length > 0 AndAlso Not l.StartsWith("#")).ToArray()
        Header = Lines(0)
        Return Lines.Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    <Fact>
    Public Sub DataCollection_CommonFile_Count_WritesOneRowPerInterval()
        Start()
        SetCollection(3)
        Main.CommonFileRadioButton.Checked = True
        Main.DCCh1CheckBox.Checked = True
        Main.DCCh2CheckBox.Checked = True
        Main.DCCh3CheckBox.Checked = False
        Main.DCCh4CheckBox.Checked = False
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "data collection did not end")
        Answering.Stop()
        Assert.Empty(Messages)
        AssertNothingRunning()

        Dim LogFile As String = Directory.GetFiles(DataFolder, "log-*.csv").Single()
        Dim Header As String = Nothing
        Dim Rows = DataRows(LogFile, Header)
        ' Channel 1's columns come first: timestamp, then U1, I1 and P1.
        Assert.StartsWith("Timestamp" & ControlChars.Tab & "U1[V]" & ControlChars.Tab & "I1[A]" & ControlChars.Tab & "P1[W]", Header)
        Assert.Equal(3, Rows.Length)
        For Each Row In Rows
            Dim U As Double = Number(Row(1)), I As Double = Number(Row(2)), P As Double = Number(Row(3))
            Assert.Equal(U * I, P, Math.Max(0.0001, Math.Abs(P) * 0.00001))
            ' Columns run timestamp, then U, I, P per channel, so index 7 is U3; channel 3 is not
            ' collected and reads "nan".
            Assert.Equal("nan", Row(7))
        Next
    End Sub

    <Fact>
    Public Sub DataCollection_StampsFileNamesStartTimesAndRowsOnThe24HourClock()
        ' A local time zone in which it is now 15 h, where a 12-hour stamp would read 03.
        Dim Offset As Integer = (15 - DateTime.UtcNow.Hour + 24) Mod 24
        If Offset > 14 Then Offset -= 24
        ' Etc/GMT names use the reverse sign, so Etc/GMT-6 is six hours ahead of UTC; hence "-"
        ' for a positive offset.
        SetSetting("TZ", "Etc/GMT" & If(Offset > 0, "-", "+") & Math.Abs(Offset))
        ' .NET caches the local zone, so the cache is cleared for the new TZ to take effect before
        ' Form1 reads any time.
        TimeZoneInfo.ClearCachedData()
        Start()
        SetCollection(1)
        Main.CommonFileRadioButton.Checked = True
        Main.DCCh1CheckBox.Checked = True
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "data collection did not end")
        ' A second run with one file per channel, started by the channel button and tracked by
        ' LogRunning(0) rather than LogTimer.
        Main.SeparateFileRadioButton.Checked = True
        Click(Main.DCCh1Button)
        Assert.True(WaitFor(Function() Not CType(GetField("LogRunning"), Boolean())(0), 15000), "per-channel collection did not end")
        Answering.Stop()
        Assert.Empty(Messages)
        Dim Hour As Func(Of String, Integer) = Function(Stamp) Integer.Parse(Stamp.Substring(0, 2), CultureInfo.InvariantCulture)
        For Each LogFile As String In Directory.GetFiles(DataFolder, "log-*.csv")
            Dim Name As String = Path.GetFileName(LogFile)
            ' 13 to 23 accepts a run that crosses into 16 h, while a 12-hour stamp would give 03
            ' and fail; the same hour check covers the file name, the start line and the row.
            Assert.InRange(Hour(Name.Substring(Name.IndexOf("T"c) + 1)), 13, 23)
            Assert.InRange(Hour(File.ReadAllLines(LogFile).Single(Function(l) l.StartsWith("#Start Time")).Split(ControlChars.Tab)(1)), 13, 23)
            Dim Header As String = Nothing
            Assert.InRange(Hour(DataRows(LogFile, Header).Single()(0)), 13, 23)
        Next
    End Sub

    <Fact>
    Public Sub DataCollection_WithoutLiveChart_AfterALiveRun_ReadsItsOwnChannels()
        Start()
        SetCollection(2)
        Main.CommonFileRadioButton.Checked = True
        Main.CurrentDataCheckBox.Checked = True
        Main.VoltageDataCheckBox.Checked = True
        Dim Answering = AnswerMessageBoxes()
        ' Two runs into common files: channels 1 and 2 with the live chart, then channels 1 and 3
        ' without it.
        For Each Live As Boolean In {True, False}
            ' Channels 1 and 2 with the live chart, then channels 1 and 3 without it.
            Main.LiveChartCheckBox.Checked = Live
            Main.DCCh1CheckBox.Checked = True
            Main.DCCh2CheckBox.Checked = Live
            Main.DCCh3CheckBox.Checked = Not Live
            Main.DCCh4CheckBox.Checked = False
            Click(Main.LoggingStartButton)
            Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000), "data collection did not end")
        Next
        Answering.Stop()
        Assert.Empty(Messages)
        Dim Header As String = Nothing
        ' The stand-in's channel 3 is set to 12 V.
        For Each Row In DataRows(Directory.GetFiles(DataFolder, "log-*.csv").OrderBy(Function(f) f).Last(), Header)
            Assert.InRange(Number(Row(7)), 11.0, 13.0)
        Next
    End Sub

    <Fact>
    Public Sub DataCollection_PerChannel_TwoFiles_AndStopLeavesNoTimer()
        Start()
        SetCollection(3)
        Main.SeparateFileRadioButton.Checked = True
        Dim Answering = AnswerMessageBoxes()
        Click(Main.DCCh1Button)
        Click(Main.DCCh2Button)
        ' LogRunning holds one flag per channel; both channel buttons must have started their own
        ' collection.
        Dim Running() As Boolean = CType(GetField("LogRunning"), Boolean())
        Assert.True(Running(0) And Running(1))
        Assert.True(WaitFor(Function() Not (Running(0) Or Running(1)), 15000), "per-channel collection did not end")
        Answering.Stop()
        Assert.Empty(Messages)
        AssertNothingRunning()
        For ch As Integer = 1 To 2
            ' Each channel writes its own file, named with its channel number, containing only
            ' that channel's three columns.
            Dim LogFile As String = Directory.GetFiles(DataFolder, "log-ch" & ch & "-*.csv").Single()
            Dim Header As String = Nothing
            Dim Rows = DataRows(LogFile, Header)
            Assert.Equal("Timestamp" & ControlChars.Tab & "U" & ch & "[V]" & ControlChars.Tab & "I" & ch & "[A]" & ControlChars.Tab & "P" & ch & "[W]", Header)
            Assert.Equal(3, Rows.Length)
        Next

        ' Unlimited: runs until the button is clicked again.
        Main.DCUnlimitedModeRadioButton.Checked = True
        Click(Main.DCCh1Button)
        Assert.True(Main.Ch1Timer.Enabled)
        ' Always False, so this just pumps messages for 700 ms while collection runs.
        WaitFor(Function() False, 700)
        Click(Main.DCCh1Button)
        AssertNothingRunning()
        ' The newest of channel 1's files is the unlimited run's.
        Dim Newest As String = Directory.GetFiles(DataFolder, "log-ch1-*.csv").OrderBy(Function(f) f).Last()
        ' Closed: the file can be opened for writing again.
        Using Stream As New FileStream(Newest, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub

    <Fact>
    Public Sub DataCollection_Span_WaitsForTheStartTime_AndAPastStartGivesTheProgramsMessage()
        Start()
        SetCollection(2)
        Main.CommonFileRadioButton.Checked = True
        Main.DCCh1CheckBox.Checked = True
        Main.DCSpanModeRadioButton.Checked = True
        Main.DCDurationNumericUpDown.Value = 1D

        ' In the past: the program's own message, nothing starts.
        Main.DCDatePicker.Value = DateTime.Today.AddDays(-1)
        Main.DCTimePicker.Value = DateTime.Today.AddHours(12)
        Dim Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        Answering.Stop()
        Assert.Contains("has already passed", Messages.Single())
        Assert.False(Main.LogTimer.Enabled)
        Assert.Empty(Directory.GetFiles(DataFolder, "log-*.csv"))

        ' Three seconds ahead: WaitingForStart shows until then, then the collection runs.
        Messages.Clear()
        ' Three seconds ahead; WaitingForStart must be seen before the collection runs.
        Dim StartAt As DateTime = DateTime.Now.AddSeconds(3)
        Main.DCDatePicker.Value = StartAt.Date
        Main.DCTimePicker.Value = StartAt
        Dim SawWindow As Boolean = False
        Dim Watch As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub() SawWindow = SawWindow Or Application.OpenForms.OfType(Of WaitingForStart)().Any(Function(w) w.Visible)
        Watch.Start()
        Answering = AnswerMessageBoxes()
        Click(Main.LoggingStartButton)
        ' Milliseconds are dropped from the start time in this check, e.g. a start at 12:00:03.750
        ' only needs Now at or after 12:00:03.000.
        Assert.True(DateTime.Now >= StartAt.AddMilliseconds(-StartAt.Millisecond))
        Assert.True(WaitFor(Function() Not Main.LogTimer.Enabled, 15000))
        Answering.Stop()
        Watch.Stop()
        Assert.True(SawWindow)
        Assert.Empty(Messages)
        Dim Header As String = Nothing
        ' At least two rows, since the 1 s span at 0.2 s intervals gives room for more.
        Assert.True(DataRows(Directory.GetFiles(DataFolder, "log-*.csv").Single(), Header).Length >= 2)
    End Sub

#End Region

End Class
