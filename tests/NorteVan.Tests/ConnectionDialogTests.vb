Imports System.Globalization
Imports System.Reflection
Imports NorteVan

''' <summary>IP dialog, autorange settings, and the chart of a downloaded standard log. Main is
''' My.Forms.Form1 as in the program: the dialogs call the default instance.</summary>
<Collection("NorteVan UI")>
Public Class ConnectionDialogTests
    Implements IDisposable

    Private Instrument As InstrumentStandIn
    Private Main As Form1
    ''' <summary>
    ''' A folder unique to each test instance, named with a fresh GUID. It serves as the config home
    ''' and as Form1's data folder, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "NorteVan.Dlg." & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Holds each environment variable's value from before the test, keyed by name, so that Dispose
    ''' can put it back.
    ''' </summary>
    Private ReadOnly Saved As New Dictionary(Of String, String)
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Sub SetSetting(Name As String, Value As String)
        ' Only the first change to a name records the old value, so setting the same name twice
        ' still restores the value from before the test. An unset variable is recorded as Nothing,
        ' and restoring Nothing removes the variable again.
        If Not Saved.ContainsKey(Name) Then Saved(Name) = Environment.GetEnvironmentVariable(Name)
        Environment.SetEnvironmentVariable(Name, Value)
    End Sub

    Private Sub Start(Optional Model As String = Nothing)
        Directory.CreateDirectory(Folder)
        SetSetting("XDG_CONFIG_HOME", Folder)
        SetSetting("VISA_STUB_RESOURCES", "")
        If Model IsNot Nothing Then SetSetting("INSTRUMENT_MODEL", Model)
        Instrument = New InstrumentStandIn
        SetSetting("VISA_STUB_PORT", Instrument.Port.ToString(CultureInfo.InvariantCulture))
        Main = NorteVan.My.MyProject.Forms.Form1
        Main.Show()
        Application.DoEvents()
        ' Written after Show and DoEvents, so it replaces any value the form set while loading.
        ' The trailing separator is there so that a file name can be appended to it directly.
        GetType(Form1).GetField("DataFolder", Flags).SetValue(Main, Folder & Path.DirectorySeparatorChar)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Main IsNot Nothing Then
                ' Stopping the log timer first means no further tick runs while the windows are
                ' being closed.
                Main.LogTimer.Stop()
                ' ToArray takes a snapshot, because closing a form removes it from
                ' Application.OpenForms while the loop runs.
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If OpenForm IsNot Main Then OpenForm.Close()
                Next
                If Not Main.IsDisposed Then Main.Close()
                Main.Dispose()
            End If
        Finally
            For Each Setting In Saved
                Environment.SetEnvironmentVariable(Setting.Key, Setting.Value)
            Next
            If Instrument IsNot Nothing Then Instrument.Dispose()
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        End Try
    End Sub

    Private Shared Sub Click(Button As Button)
        ' Calls the button's protected OnClick, which raises its Click event. DoEvents then
        ' handles any messages the handler posted.
        GetType(Button).GetMethod("OnClick", Flags).Invoke(Button, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Act on the next visible dialog of type T.</summary>
    Private Shared Sub OnDialog(Of T As Form)(Act As Action(Of T))
        ' Must be called before the click that opens the dialog, because ShowDialog blocks. The
        ' timer still ticks inside the dialog's modal loop. It stops at the first visible T, so
        ' Act runs once; if no such dialog appears, it polls on with no limit.
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                Dim Dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                If Dialog IsNot Nothing Then
                    Poll.Stop()
                    Act(Dialog)
                End If
            End Sub
        Poll.Start()
    End Sub

    ''' <summary>Types FileName into the file dialog's next showing and presses Open/Save.</summary>
    Private Shared Sub AnswerFileDialog(Dialog As FileDialog, FileName As String)
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                ' Reads the file dialog's private form and file-name box through reflection and
                ' calls its private Open/Save handler, as a user typing the name and pressing the
                ' button would.
                Dim DialogForm As Form = CType(GetType(FileDialog).GetField("form", Flags).GetValue(Dialog), Form)
                If DialogForm IsNot Nothing AndAlso DialogForm.Visible Then
                    Poll.Stop()
                    CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Dialog), ComboBox).Text = FileName
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Flags).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})
                End If
            End Sub
        Poll.Start()
    End Sub

    <Theory>
    <InlineData(False, "inst0", "LAN VXI-11")>
    <InlineData(True, "hislip0", "LAN HiSLIP")>
    Public Sub IPDialog_BuildsTheResource_AndConnects(HiSLIP As Boolean, Port As String, Interface_ As String)
        Start()
        ' The dialog is always given an inst0 resource, so the expected text shows that choosing
        ' HiSLIP rewrites the port part. For example, True expects TCPIP0::host::hislip0::INSTR.
        Dim Resource As String = "TCPIP0::" & InstrumentStandIn.Host & "::" & Port & "::INSTR"
        OnDialog(Of IPConn)(
            Sub(d)
                d.ResourceTextBox.Text = "TCPIP0::" & InstrumentStandIn.Host & "::inst0::INSTR"
                If HiSLIP Then d.HislipRadioButton.Checked = True
                Click(d.OkButton)
            End Sub)
        Click(Main.IPButton)
        Assert.Equal(Resource, Main.TORNETRAResourceComboBox.Text)
        Assert.Equal(Instrument.Query("*IDN?"), Main.TORNETRAResponseTextBox.Text)
        ' The instrument type is the second comma-separated field of the *IDN? reply, which is the
        ' model field in the standard reply layout.
        Assert.Equal(Instrument.Query("*IDN?").Split(","c)(1), Main.InstrumentTypeTextBox.Text)
        Assert.Equal(Interface_, Main.InterfaceTextBox.Text)
    End Sub

    <Fact>
    Public Sub RangingSettings_ReadSaveLoad_AndCancelKeepsTheOldValues()
        Start("NGU401")
        Instrument.Query("INST 1;:SENS:CURR:RANG:AUTO:UP:APPR TOP;:SENS:CURR:RANG:AUTO:UP:THR 0.0005;:SENS:CURR:RANG:AUTO:DOWN:THR 0.02;:SENS:CURR:RANG:AUTO:DOWN:MIN 0.001;*OPC?")
        Main.TORNETRAResourceComboBox.Text = Instrument.Resource
        Click(Main.Button1)
        Dim ArgFile As String = Path.Combine(Folder, "ranges.arg")
        Dim Read, Loaded As Form1.NGUAutorangeSettings
        ' The order matters: read, save, change, then load. A loaded threshold of 0.0005 rather
        ' than 0.05 proves that Load replaced the changed value. Each file dialog answer is armed
        ' before its button is clicked.
        OnDialog(Of RangingSettings)(
            Sub(d)
                Click(d.ReadButton)
                Read = d.AllSettings
                AnswerFileDialog(d.SaveFileDialog1, ArgFile)
                Click(d.SaveButton)
                d.UpshiftThreshold = 0.05
                AnswerFileDialog(d.OpenFileDialog1, ArgFile)
                Click(d.LoadButton)
                Loaded = d.AllSettings
                Click(d.OkButton)
            End Sub)
        Click(Main.AutoRangeSettingsButton)
        Assert.Equal(Form1.NGUUpshiftApproach.Top, Read.UpshiftApproach)
        Assert.Equal({0.0005, 0.02}, {Read.UpshiftThreshold, Read.DownshiftThreshold})
        Assert.Equal(Form1.NGUSmallestRange.mA1, Read.SmallestRange)
        Assert.StartsWith("RS_1GP122_RNGSET", File.ReadAllLines(ArgFile)(0))
        ' Compared to 9 decimal places because the values make a round trip through the text file.
        Assert.Equal(Read.UpshiftThreshold, Loaded.UpshiftThreshold, 9)
        Assert.Equal(Read.DownshiftThreshold, Loaded.DownshiftThreshold, 9)
        Dim Field As FieldInfo = GetType(Form1).GetField("AutorangeSettings", Flags)
        ' After OK, Form1's private AutorangeSettings field holds the values read from the
        ' instrument.
        Assert.Equal(0.0005, CType(Field.GetValue(Main), Form1.NGUAutorangeSettings).UpshiftThreshold, 9)

        ' Second opening: the value is changed and the dialog is declined, so the field must still
        ' hold 0.0005.
        OnDialog(Of RangingSettings)(
            Sub(d)
                d.UpshiftThreshold = 0.05
                Click(d.DeclineButton)
            End Sub)
        Click(Main.AutoRangeSettingsButton)
        Assert.Equal(0.0005, CType(Field.GetValue(Main), Form1.NGUAutorangeSettings).UpshiftThreshold, 9)
    End Sub

    <Fact>
    Public Sub StandardLog_Diagram_DownloadsTheLog_AndChartsItsRows()
        Start()
        Main.TabControl1.SelectedTab = Main.LoggingTabPage
        Main.TORNETRAResourceComboBox.Text = Instrument.Resource
        Click(Main.Button1)
        Main.StandardSpeedRadioButton.Checked = True
        Main.CountModeRadioButton.Checked = True
        ' Count mode with 5 readings at 0.2 s apart gives about 1 s of logging, well inside the 15
        ' s limit below.
        Main.LoggingCountNumericUpDown.Value = 5D
        Main.LoggingIntervalNumericUpDown.Value = 0.2D
        Main.TriggeredLoggingCheckBox.Checked = False
        Click(Main.LoggingSetButton)
        Click(Main.LoggingStartButton)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' Pumps messages until the log timer stops itself. The Sleep keeps the loop from spinning,
        ' and if the limit is reached, the next assert fails.
        Do While Main.LogTimer.Enabled AndAlso Watch.ElapsedMilliseconds < 15000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.False(Main.LogTimer.Enabled)
        ' Only channel 1's current and voltage stay selected, so the chart should hold exactly
        ' those two series, each with the 5 logged rows.
        For Each Box As CheckBox In {Main.Ch2DataCheckBox, Main.Ch3DataCheckBox, Main.Ch4DataCheckBox, Main.Ch5DataCheckBox, Main.PowerDataCheckBox}
            Box.Checked = False
        Next
        Main.Ch1DataCheckBox.Checked = True
        Main.CurrentDataCheckBox.Checked = True
        Main.VoltageDataCheckBox.Checked = True

        Click(Main.LoggingDiagramButton)
        Dim Chart As RSMeasurementChart = Application.OpenForms.OfType(Of RSMeasurementChart)().Single()
        For Each Id As String In {"CurrentYData0", "VoltageYData0"}
            Assert.Equal(5UI, New DordeNia.WP_DataArrayD(Id, Chart.MyChartDisplay).GetCount)
        Next
        ' No progress window may remain visible once the diagram is open.
        Assert.Empty(Application.OpenForms.OfType(Of TransferringData)().Where(Function(f) f.Visible))
    End Sub

End Class
