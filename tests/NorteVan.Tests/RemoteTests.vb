Imports System.Diagnostics
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports NorteVan

''' <summary>
''' The instrument stand-in (stubs/Instrument) as a process of its own for the remote tests: started
''' on a free port, stopped with the test. The test reads the values it expects from the stand-in
''' directly over TCP.
''' </summary>
Public NotInheritable Class InstrumentStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly StandIn As Process

    ''' <summary>The host the stand-in listens on: setting INSTRUMENT_HOST, else the loopback address.</summary>
    Public Shared ReadOnly Property Host As String
        Get
            Dim Setting As String = Environment.GetEnvironmentVariable("INSTRUMENT_HOST")
            If String.IsNullOrEmpty(Setting) Then Return IPAddress.Loopback.ToString()
            Return Setting
        End Get
    End Property

    Public Sub New()
        Dim Info As New ProcessStartInfo("dotnet", """" & StandInAssembly() & """ --port 0 --exit-with-stdin") With {
            .UseShellExecute = False,
            .RedirectStandardInput = True,
            .RedirectStandardOutput = True,
            .RedirectStandardError = False
        }
        Info.EnvironmentVariables("INSTRUMENT_QUIET") = "1"
        Info.EnvironmentVariables("INSTRUMENT_HOST") = Host
        StandIn = Process.Start(Info)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do
            Dim ReadLine = StandIn.StandardOutput.ReadLineAsync()
            If Not ReadLine.Wait(Math.Max(1, 60000 - CInt(Watch.ElapsedMilliseconds))) OrElse ReadLine.Result Is Nothing Then
                Throw New InvalidOperationException("The instrument stand-in did not start.")
            End If
            If ReadLine.Result.StartsWith("READY ") Then
                Port = Integer.Parse(ReadLine.Result.Substring(6).Trim(), CultureInfo.InvariantCulture)
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Setting INSTRUMENT_STANDIN_DLL, else stubs/Instrument/bin/**/Instrument.dll found upwards from
    ''' the test assembly.
    ''' </summary>
    Private Shared Function StandInAssembly() As String
        Dim Given As String = Environment.GetEnvironmentVariable("INSTRUMENT_STANDIN_DLL")
        If Not String.IsNullOrEmpty(Given) Then Return Given
        Dim Folder As New DirectoryInfo(Path.GetDirectoryName(GetType(InstrumentStandIn).Assembly.Location))
        Do While Folder IsNot Nothing
            Dim Candidate As String = Path.Combine(Folder.FullName, "stubs", "Instrument")
            If Directory.Exists(Candidate) Then
                Dim Builds = Directory.GetFiles(Candidate, "Instrument.dll", SearchOption.AllDirectories).
                    Where(Function(f) f.Contains(Path.DirectorySeparatorChar & "bin" & Path.DirectorySeparatorChar)).
                    OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).ToArray()
                If Builds.Length > 0 Then Return Builds(0)
                Throw New FileNotFoundException("Build stubs/Instrument first (dotnet build stubs/Instrument/Instrument.csproj).")
            End If
            Folder = Folder.Parent
        Loop
        Throw New DirectoryNotFoundException("stubs/Instrument not found above the test assembly.")
    End Function

    ''' <summary>
    ''' The repository folder (the one holding stubs/), found upwards from the test assembly, the
    ''' current folder or the stand-in build of setting INSTRUMENT_STANDIN_DLL (a build with
    ''' --artifacts-path puts the test assembly outside the repository).
    ''' </summary>
    Public Shared Function RepositoryFolder() As String
        For Each Start As String In {Path.GetDirectoryName(GetType(InstrumentStandIn).Assembly.Location), Environment.CurrentDirectory, Path.GetDirectoryName(StandInAssembly())}
            Dim Folder As New DirectoryInfo(Start)
            Do While Folder IsNot Nothing
                If Directory.Exists(Path.Combine(Folder.FullName, "stubs", "Instrument")) Then Return Folder.FullName
                Folder = Folder.Parent
            Loop
        Next
        Throw New DirectoryNotFoundException("stubs/ not found above the test assembly or the current folder.")
    End Function

    ''' <summary>The VISA resource of the stand-in (VXI-11 form).</summary>
    Public ReadOnly Property Resource As String
        Get
            Return "TCPIP0::" & Host & "::inst0::INSTR"
        End Get
    End Property

    ''' <summary>Asks the stand-in directly (its own TCP connection).</summary>
    Public Function Query(Command As String) As String
        Using Client As New TcpClient(Host, Port)
            Dim Stream As NetworkStream = Client.GetStream()
            Dim Bytes() As Byte = Encoding.ASCII.GetBytes(Command & vbLf)
            Stream.Write(Bytes, 0, Bytes.Length)
            Dim Reader As New StreamReader(Stream, Encoding.ASCII)
            Return Reader.ReadLine()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            StandIn.StandardInput.Close()
            If Not StandIn.WaitForExit(5000) Then StandIn.Kill()
        Catch ex As InvalidOperationException
        End Try
        StandIn.Dispose()
    End Sub
End Class

''' <summary>
''' Connecting and remote control from Form1 through the program's VISA layer, the VISA stand-in
''' (stubs/Visa, libvisa32.so) and the instrument stand-in: Connect, Find, Disconnect, command and
''' query, *IDN?, SYST:ERR?, a SCPI script with its RunSCPI protocol, and the program's own messages
''' for an empty resource and an unreachable address. Buttons are clicked (their Click event), and
''' message boxes and dialogs are answered the way a user would.
''' </summary>
<Collection("NorteVan UI")>
Public Class RemoteTests
    Implements IDisposable

    Private ReadOnly Instrument As New InstrumentStandIn
    Private ReadOnly ConfigFolder As String = Path.Combine(Path.GetTempPath(), "NorteVan.RemoteTests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly SavedSettings As New Dictionary(Of String, String)
    Private ReadOnly Main As Form1
    Private ReadOnly Messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(ConfigFolder)
        ' The program keeps its working folder under the user's application data (XDG_CONFIG_HOME
        ' under Mono), so each test gets a fresh one.
        SetSetting("XDG_CONFIG_HOME", ConfigFolder)
        SetSetting("VISA_STUB_PORT", Instrument.Port.ToString(CultureInfo.InvariantCulture))
        SetSetting("VISA_STUB_RESOURCES", "")
        Main = New Form1()
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not Main.IsDisposed Then Main.Close()
            Main.Dispose()
        Finally
            For Each Setting In SavedSettings
                Environment.SetEnvironmentVariable(Setting.Key, Setting.Value)
            Next
            Instrument.Dispose()
            Try
                Directory.Delete(ConfigFolder, True)
            Catch ex As IOException
            End Try
        End Try
    End Sub

    Private Sub SetSetting(Name As String, Value As String)
        If Not SavedSettings.ContainsKey(Name) Then SavedSettings(Name) = Environment.GetEnvironmentVariable(Name)
        Environment.SetEnvironmentVariable(Name, Value)
    End Sub

#Region "Clicking and answering"

    ''' <summary>Raises the button's Click as a user's click does (also on a tab page not shown).</summary>
    Private Shared Sub Click(Button As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Button, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>The text of a message box form (Mono's MessageBoxForm keeps it in a field).</summary>
    Private Shared Function MessageText(Box As Form) As String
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
    ''' Presses OK on every message box that shows up (as a user would) and keeps its text in
    ''' Messages, until Stop is called on the returned timer.
    ''' </summary>
    Private Function AnswerMessageBoxes() As Windows.Forms.Timer
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If OpenForm.GetType().Name.Contains("MessageBox") AndAlso OpenForm.Visible Then
                        Messages.Add(MessageText(OpenForm))
                        OpenForm.DialogResult = DialogResult.OK
                        OpenForm.Close()
                    End If
                Next
            End Sub
        Poll.Start()
        Return Poll
    End Function

    Private Sub Connect()
        Main.TORNETRAResourceComboBox.Text = Instrument.Resource
        Click(Main.Button1)
        Assert.Equal(Instrument.Query("*IDN?"), Main.TORNETRAResponseTextBox.Text)
    End Sub

#End Region

    <Fact>
    Public Sub Connect_FillsTheInstrumentFieldsAndEnablesTheConnectionButtons()
        Dim IDN As String = Instrument.Query("*IDN?")
        Dim Fields() As String = IDN.Split(","c)
        Dim Model As String = Fields(1)
        Dim ChannelCount As Integer = Integer.Parse(Model.Substring(Model.Length - 1), CultureInfo.InvariantCulture)

        Assert.False(Main.DisconnectButton.Enabled)
        Connect()

        Assert.Equal(Model, Main.InstrumentTypeTextBox.Text)
        Assert.Equal(Fields(2).Split("/"c)(0), Main.OrderNoTextBox.Text)
        Assert.Equal(Fields(2).Split("/"c)(1), Main.SerialTextBox.Text)
        Assert.Equal(Fields(3), Main.SoftwareTextBox.Text)
        Assert.Equal(Instrument.Query("*OPT?"), Main.OptionsTextBox.Text)
        Assert.Equal("LAN VXI-11", Main.InterfaceTextBox.Text)
        Assert.True(Main.DisconnectButton.Enabled)
        Assert.True(Main.VNCButton.Enabled)
        Assert.True(Main.LXIButton.Enabled)
        Assert.True(Main.FTPButton.Enabled)
        ' Channel controls follow the channel count (last digit of the model).
        Assert.Equal(ChannelCount > 1, Main.DCCh2Button.Enabled)
        Assert.Equal(ChannelCount > 3, Main.DCCh4Button.Enabled)
        Assert.Equal(ChannelCount > 4, Main.DCCh5Button.Enabled)
        Assert.Contains(Instrument.Resource, Main.ToolStripTORNETRAStatusLabel.Text)
        Assert.Contains("(open)", Main.ToolStripTORNETRAStatusLabel.Text)
        Assert.Contains(Instrument.Resource, Main.TORNETRAResourceComboBox.Items.Cast(Of Object).Select(Function(i) i.ToString()))

        Click(Main.DisconnectButton)
        Assert.False(Main.DisconnectButton.Enabled)
        Assert.Contains("(closed)", Main.ToolStripTORNETRAStatusLabel.Text)
        ' The identity stays on show, and the program log has the connection.
        Assert.Equal(Model, Main.InstrumentTypeTextBox.Text)
        Dim LogFile As String = Directory.GetFiles(ConfigFolder, "*.log", SearchOption.AllDirectories).Single()
        Assert.Contains(IDN, File.ReadAllText(LogFile))
    End Sub

    <Fact>
    Public Sub CommandsAndQueries_ShowTheAnswer_KeepAHistory_AndReportInstrumentErrors()
        Connect()

        Main.CommandComboBox.Text = "MEAS:VOLT"
        Click(Main.TORNETRASndQueryButton)
        ' The query button adds the "?".
        Assert.Equal("MEAS:VOLT?", Main.CommandComboBox.Text)
        Dim Volts As Double = Double.Parse(Main.TORNETRAResponseTextBox.Text, CultureInfo.InvariantCulture)
        Assert.InRange(Volts, 0.0, 100.0)

        Main.CommandComboBox.Text = "INST 1"
        Click(Main.TORNETRASndCommandButton)
        Assert.Equal("", Main.TORNETRAResponseTextBox.Text)
        Assert.Equal(New String() {"MEAS:VOLT?", "INST 1"}, Main.CommandComboBox.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())

        Click(Main.TORNETRAErrButton)
        Assert.Equal("SYST:ERR?", Main.CommandComboBox.Text)
        Assert.StartsWith("0", Main.TORNETRAResponseTextBox.Text)

        ' A command the instrument does not know: the program shows the instrument's error.
        Dim Answering = AnswerMessageBoxes()
        Main.CommandComboBox.Text = "NOSUCH:COMMand 1"
        Click(Main.TORNETRASndCommandButton)
        Answering.Stop()
        Assert.Single(Messages)
        Assert.Contains("-113", Messages(0))
        Assert.DoesNotContain("NOSUCH:COMMand 1", Main.CommandComboBox.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.Contains(Main.ProtocolComboBox.Items.Cast(Of Object).Select(Function(i) i.ToString()), Function(Line) Line.Contains("NOSUCH:COMMand 1"))
        ' The error check took the error off the queue.
        Click(Main.TORNETRAErrButton)
        Assert.StartsWith("0", Main.TORNETRAResponseTextBox.Text)

        ' *IDN? button
        Main.TORNETRAResponseTextBox.Clear()
        Click(Main.NGMIDNButton)
        Assert.Equal(Instrument.Query("*IDN?"), Main.TORNETRAResponseTextBox.Text)
    End Sub

    <Fact>
    Public Sub Script_RunsCommandsQueriesAndWaits_AndShowsEachInTheProtocolWindow()
        Dim ScriptFile As String = Path.Combine(ConfigFolder, "test.scpi")
        File.WriteAllLines(ScriptFile, {
            "# a comment line",
            "INST 1",
            "wait 300",
            "MEAS:VOLT?",
            "",
            "NOSUCH:QUERY?",
            "SYST:ERR?"})
        Connect()
        Dim Fields() As String = Instrument.Query("*IDN?").Split(","c)

        Main.ScriptFileTextBox.Text = ScriptFile
        Click(Main.RunScriptButton)

        Dim Protocol As RunSCPI = Application.OpenForms.OfType(Of RunSCPI)().Single()
        Try
            Assert.Equal(Fields(1) & " " & Fields(2).Split("/"c)(1), Protocol.Title)
            Dim Rows = Protocol.TableCollection.SCPIProtocolTable.Rows.Cast(Of TableCollection.SCPIProtocolTableRow)().ToArray()
            Assert.Equal(New String() {"INST 1", "MEAS:VOLT?", "NOSUCH:QUERY?", "SYST:ERR?"}, Rows.Select(Function(r) r.Command).ToArray())
            Assert.Equal(New String() {"Ok", "Ok", "SCPI Err", "Ok"}, Rows.Select(Function(r) r.Status).ToArray())
            Assert.Equal("", Rows(0).Response)
            Double.Parse(Rows(1).Response, CultureInfo.InvariantCulture)
            Assert.Contains("-113", Rows(2)._Error)
            Assert.StartsWith("0", Rows(3).Response)
            ' "wait 300" lies between the first two commands.
            Dim First As Date = Date.ParseExact(Rows(0).TimeStamp, "HH:mm:ss.fff", CultureInfo.InvariantCulture)
            Dim Second As Date = Date.ParseExact(Rows(1).TimeStamp, "HH:mm:ss.fff", CultureInfo.InvariantCulture)
            Assert.InRange((Second - First).TotalMilliseconds, 290.0, 10000.0)
            Assert.Equal(4, Protocol.ProtocolDataGridView.RowCount)
        Finally
            Protocol.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Find_ListsTheAnsweringInstruments_AndConnectsToTheChosenOne()
        Dim IDN As String = Instrument.Query("*IDN?")
        Dim Serial As String = IDN.Split(","c)(2).Split("/"c)(1)
        ' One instrument that answers and one resource that is not there.
        SetSetting("VISA_STUB_RESOURCES", Instrument.Resource & ";GPIB0::7::INSTR")
        Dim Offered As New List(Of String)
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                Dim Finder As InstConn = Application.OpenForms.OfType(Of InstConn)().FirstOrDefault()
                If Finder IsNot Nothing AndAlso Finder.Visible Then
                    Poll.Stop()
                    Offered.AddRange(Finder.ComboBox2.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                    Offered.Add("GPIB items: " & Finder.ComboBox1.Items.Count.ToString())
                    Finder.Button1.PerformClick()
                End If
            End Sub
        Poll.Start()
        Click(Main.FindTORNETRAButton)
        Poll.Stop()

        Assert.Equal(2, Offered.Count)
        Assert.Contains(Serial, Offered(0))
        Assert.EndsWith(Instrument.Resource, Offered(0))
        Assert.Equal("GPIB items: 0", Offered(1))
        Assert.Equal(Instrument.Resource, Main.TORNETRAResourceComboBox.Text)
        Assert.Equal(IDN, Main.TORNETRAResponseTextBox.Text)
        Assert.Equal(Serial, Main.SerialTextBox.Text)
        Assert.True(Main.DisconnectButton.Enabled)
    End Sub

    <Fact>
    Public Sub EmptyResourceAndUnreachableAddress_GiveTheProgramsMessage()
        Dim Answering = AnswerMessageBoxes()
        Main.TORNETRAResourceComboBox.Text = ""
        Click(Main.Button1)
        Assert.Single(Messages)
        Assert.Contains("Could not open connection", Messages(0))

        ' A port where nothing listens.
        Dim Closed As New TcpListener(IPAddress.Parse(InstrumentStandIn.Host), 0)
        Closed.Start()
        Dim ClosedPort As Integer = CType(Closed.LocalEndpoint, IPEndPoint).Port
        Closed.Stop()
        SetSetting("VISA_STUB_PORT", ClosedPort.ToString(CultureInfo.InvariantCulture))
        Main.TORNETRAResourceComboBox.Text = Instrument.Resource
        Click(Main.Button1)
        Answering.Stop()
        Assert.Equal(2, Messages.Count)
        Assert.Contains("Could not open connection", Messages(1))
        Assert.False(Main.DisconnectButton.Enabled)
        Assert.Equal("", Main.InstrumentTypeTextBox.Text)
    End Sub

    <Fact>
    Public Sub WebPageVncAndFtpButtons_OpenTheInstrumentsAddresses()
        Dim Fields() As String = Instrument.Query("*IDN?").Split(","c)
        Dim Host As String = InstrumentStandIn.Host
        Dim Launches As String = Path.Combine(ConfigFolder, "launch.log")
        Dim Bin As String = Path.Combine(InstrumentStandIn.RepositoryFolder(), "stubs", "bin")
        ' The stand-in launchers (stubs/bin): explorer.exe, and executables named after the two
        ' http:// addresses, all on PATH; each records what it was asked to open.
        Dim Maker As New ProcessStartInfo(Path.Combine(Bin, "make-url-launchers"), """" & Path.Combine(ConfigFolder, "url") & """ " & Host) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim UrlPaths As String
        Using Made As Process = Process.Start(Maker)
            UrlPaths = Made.StandardOutput.ReadToEnd().Trim()
            Made.WaitForExit()
        End Using
        SetSetting("PATH", UrlPaths & Path.PathSeparator & Bin & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        SetSetting("STUB_LAUNCH_LOG", Launches)
        Connect()

        Click(Main.LXIButton)
        Click(Main.VNCButton)
        Click(Main.FTPButton)

        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim Lines() As String = {}
        Do While Watch.ElapsedMilliseconds < 10000
            If File.Exists(Launches) Then Lines = File.ReadAllLines(Launches)
            If Lines.Length >= 3 Then Exit Do
            Threading.Thread.Sleep(50)
        Loop
        Assert.Contains("url" & vbTab & "http://" & Host, Lines)
        Assert.Contains("url" & vbTab & "http://" & Host & "/common/novnc/vnc_lite.html?port=5900", Lines)
        Assert.Contains("explorer.exe" & vbTab & "ftp://" & Fields(1) & ":" & Fields(2).Split("/"c)(1) & "@" & Host, Lines)
    End Sub

End Class
