Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RunScriptButton = New System.Windows.Forms.Button()
        Me.BrowseScriptButton = New System.Windows.Forms.Button()
        Me.ScriptFileTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CommandComboBox = New System.Windows.Forms.ComboBox()
        Me.TORNETRATimeSetButton = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TORNETRAResponseTextBox = New System.Windows.Forms.TextBox()
        Me.TORNETRAErrButton = New System.Windows.Forms.Button()
        Me.NGMIDNButton = New System.Windows.Forms.Button()
        Me.TORNETRASndQueryButton = New System.Windows.Forms.Button()
        Me.TORNETRASndCommandButton = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripTORNETRAStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripCMWStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ProtocolComboBox = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.RCTabPage = New System.Windows.Forms.TabPage()
        Me.EnvironmentGroupBox = New System.Windows.Forms.GroupBox()
        Me.DataFolderComboBox = New System.Windows.Forms.ComboBox()
        Me.OpenDataFolderButton = New System.Windows.Forms.Button()
        Me.BrowseWorkingFolderButton = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OpenWorkingFolderButton = New System.Windows.Forms.Button()
        Me.WorkingFolderTextBox = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.InstrumentInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.FTPButton = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.VNCButton = New System.Windows.Forms.Button()
        Me.LXIButton = New System.Windows.Forms.Button()
        Me.OptionsTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.InterfaceTextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SoftwareTextBox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SerialTextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OrderNoTextBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.InstrumentTypeTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ConnectionGroupBox = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ReconnectCheckBox = New System.Windows.Forms.CheckBox()
        Me.DisconnectButton = New System.Windows.Forms.Button()
        Me.IPButton = New System.Windows.Forms.Button()
        Me.FindTORNETRAButton = New System.Windows.Forms.Button()
        Me.TORNETRAResourceComboBox = New System.Windows.Forms.ComboBox()
        Me.LoggingTabPage = New System.Windows.Forms.TabPage()
        Me.LoggingConfigureGroupBox = New System.Windows.Forms.GroupBox()
        Me.LoggingSpeedGroupBox = New System.Windows.Forms.GroupBox()
        Me.DataCollectionRadioButton = New System.Windows.Forms.RadioButton()
        Me.FastSpeedRadioButton = New System.Windows.Forms.RadioButton()
        Me.StandardSpeedRadioButton = New System.Windows.Forms.RadioButton()
        Me.FastLoggingGroupBox = New System.Windows.Forms.GroupBox()
        Me.LoggingCh5CheckBox = New System.Windows.Forms.CheckBox()
        Me.FLogFileClearButton = New System.Windows.Forms.Button()
        Me.FLogFileTextBox = New System.Windows.Forms.TextBox()
        Me.FLogFileBrowseButton = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LoggingCh4CheckBox = New System.Windows.Forms.CheckBox()
        Me.LoggingCh3CheckBox = New System.Windows.Forms.CheckBox()
        Me.FLogSetButton = New System.Windows.Forms.Button()
        Me.LoggingCh2CheckBox = New System.Windows.Forms.CheckBox()
        Me.LoggingCh1CheckBox = New System.Windows.Forms.CheckBox()
        Me.RangeGroupBox = New System.Windows.Forms.GroupBox()
        Me.AutoRangeSettingsButton = New System.Windows.Forms.Button()
        Me.CurrentAutoRangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current10uARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current1mARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current10mARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current100mARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current10ARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current2ARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current3ARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.Current1ARangeRadioButton = New System.Windows.Forms.RadioButton()
        Me.SampleRateComboBox = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.FLogDurationNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.TriggeredFLogCheckBox = New System.Windows.Forms.CheckBox()
        Me.DataCollectionGroupBox = New System.Windows.Forms.GroupBox()
        Me.DCLogFileGroupBox = New System.Windows.Forms.GroupBox()
        Me.DCCh5CheckBox = New System.Windows.Forms.CheckBox()
        Me.SeparateFileRadioButton = New System.Windows.Forms.RadioButton()
        Me.DCCh4CheckBox = New System.Windows.Forms.CheckBox()
        Me.CommonFileRadioButton = New System.Windows.Forms.RadioButton()
        Me.DCCh3CheckBox = New System.Windows.Forms.CheckBox()
        Me.DCCh1CheckBox = New System.Windows.Forms.CheckBox()
        Me.DCCh2CheckBox = New System.Windows.Forms.CheckBox()
        Me.DCTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.DCDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DCIntervalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DCDurationNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DCCountNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DCSpanModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.DCDurationModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.DCCountModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.DCUnlimitedModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.StandardLoggingGroupBox = New System.Windows.Forms.GroupBox()
        Me.LoggingTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.LoggingDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TriggeredLoggingCheckBox = New System.Windows.Forms.CheckBox()
        Me.LoggingSetButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LoggingIntervalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.LoggingDurationNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LoggingCountNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SpanModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.DurationModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.CountModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.UnlimitedModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.LoggingDataGroupBox = New System.Windows.Forms.GroupBox()
        Me.AutoRescanCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LogFileComboBox = New System.Windows.Forms.ComboBox()
        Me.ImportProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LoggingSaveButton = New System.Windows.Forms.Button()
        Me.LoggingDiagramButton = New System.Windows.Forms.Button()
        Me.DataSelectionGroupBox = New System.Windows.Forms.GroupBox()
        Me.PowerDataCheckBox = New System.Windows.Forms.CheckBox()
        Me.CurrentDataCheckBox = New System.Windows.Forms.CheckBox()
        Me.VoltageDataCheckBox = New System.Windows.Forms.CheckBox()
        Me.ChannelDataGroupBox = New System.Windows.Forms.GroupBox()
        Me.Ch5DataCheckBox = New System.Windows.Forms.CheckBox()
        Me.Ch4DataCheckBox = New System.Windows.Forms.CheckBox()
        Me.Ch3DataCheckBox = New System.Windows.Forms.CheckBox()
        Me.Ch2DataCheckBox = New System.Windows.Forms.CheckBox()
        Me.Ch1DataCheckBox = New System.Windows.Forms.CheckBox()
        Me.FileDataGroupBox = New System.Windows.Forms.GroupBox()
        Me.AllFilesRadioButton = New System.Windows.Forms.RadioButton()
        Me.SingleFileRadioButton = New System.Windows.Forms.RadioButton()
        Me.DataCompressionGroupBox = New System.Windows.Forms.GroupBox()
        Me.AverageRadioButton = New System.Windows.Forms.RadioButton()
        Me.NegPeakRadioButton = New System.Windows.Forms.RadioButton()
        Me.PosPeakRadioButton = New System.Windows.Forms.RadioButton()
        Me.LoggingControlGroupBox = New System.Windows.Forms.GroupBox()
        Me.LiveStatisticsCheckBox = New System.Windows.Forms.CheckBox()
        Me.LoggingProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LoggingStopButton = New System.Windows.Forms.Button()
        Me.LoggingStartButton = New System.Windows.Forms.Button()
        Me.LiveChartCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ChartLengthNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ChannelControlGroupBox = New System.Windows.Forms.GroupBox()
        Me.DCCh5Button = New System.Windows.Forms.Button()
        Me.LiveChartCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ChartLengthNumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.DCCh4Button = New System.Windows.Forms.Button()
        Me.DCCh3Button = New System.Windows.Forms.Button()
        Me.DCCh2Button = New System.Windows.Forms.Button()
        Me.DCCh1Button = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FLogTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LogTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WatchdogTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Ch1Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Ch2Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Ch3Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Ch4Timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.RCTabPage.SuspendLayout()
        Me.EnvironmentGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.InstrumentInfoGroupBox.SuspendLayout()
        Me.ConnectionGroupBox.SuspendLayout()
        Me.LoggingTabPage.SuspendLayout()
        Me.LoggingConfigureGroupBox.SuspendLayout()
        Me.LoggingSpeedGroupBox.SuspendLayout()
        Me.FastLoggingGroupBox.SuspendLayout()
        Me.RangeGroupBox.SuspendLayout()
        CType(Me.FLogDurationNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataCollectionGroupBox.SuspendLayout()
        Me.DCLogFileGroupBox.SuspendLayout()
        CType(Me.DCIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DCDurationNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DCCountNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StandardLoggingGroupBox.SuspendLayout()
        CType(Me.LoggingIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoggingDurationNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoggingCountNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoggingDataGroupBox.SuspendLayout()
        Me.DataSelectionGroupBox.SuspendLayout()
        Me.ChannelDataGroupBox.SuspendLayout()
        Me.FileDataGroupBox.SuspendLayout()
        Me.DataCompressionGroupBox.SuspendLayout()
        Me.LoggingControlGroupBox.SuspendLayout()
        CType(Me.ChartLengthNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChannelControlGroupBox.SuspendLayout()
        CType(Me.ChartLengthNumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "VISA Resource"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RunScriptButton)
        Me.GroupBox3.Controls.Add(Me.BrowseScriptButton)
        Me.GroupBox3.Controls.Add(Me.ScriptFileTextBox)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.CommandComboBox)
        Me.GroupBox3.Controls.Add(Me.TORNETRATimeSetButton)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TORNETRAResponseTextBox)
        Me.GroupBox3.Controls.Add(Me.TORNETRAErrButton)
        Me.GroupBox3.Controls.Add(Me.NGMIDNButton)
        Me.GroupBox3.Controls.Add(Me.TORNETRASndQueryButton)
        Me.GroupBox3.Controls.Add(Me.TORNETRASndCommandButton)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 289)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(731, 159)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Communication"
        '
        'RunScriptButton
        '
        Me.RunScriptButton.Enabled = False
        Me.RunScriptButton.Location = New System.Drawing.Point(615, 121)
        Me.RunScriptButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RunScriptButton.Name = "RunScriptButton"
        Me.RunScriptButton.Size = New System.Drawing.Size(100, 29)
        Me.RunScriptButton.TabIndex = 12
        Me.RunScriptButton.Text = "Run"
        Me.RunScriptButton.UseVisualStyleBackColor = True
        '
        'BrowseScriptButton
        '
        Me.BrowseScriptButton.Location = New System.Drawing.Point(104, 121)
        Me.BrowseScriptButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BrowseScriptButton.Name = "BrowseScriptButton"
        Me.BrowseScriptButton.Size = New System.Drawing.Size(69, 29)
        Me.BrowseScriptButton.TabIndex = 11
        Me.BrowseScriptButton.Text = "..."
        Me.BrowseScriptButton.UseVisualStyleBackColor = True
        '
        'ScriptFileTextBox
        '
        Me.ScriptFileTextBox.Location = New System.Drawing.Point(179, 126)
        Me.ScriptFileTextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.ScriptFileTextBox.Name = "ScriptFileTextBox"
        Me.ScriptFileTextBox.ReadOnly = True
        Me.ScriptFileTextBox.Size = New System.Drawing.Size(428, 26)
        Me.ScriptFileTextBox.TabIndex = 10
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 129)
        Me.Label29.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 20)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "SCPI Script"
        '
        'CommandComboBox
        '
        Me.CommandComboBox.FormattingEnabled = True
        Me.CommandComboBox.Location = New System.Drawing.Point(231, 25)
        Me.CommandComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommandComboBox.Name = "CommandComboBox"
        Me.CommandComboBox.Size = New System.Drawing.Size(483, 28)
        Me.CommandComboBox.TabIndex = 1
        '
        'TORNETRATimeSetButton
        '
        Me.TORNETRATimeSetButton.Location = New System.Drawing.Point(616, 59)
        Me.TORNETRATimeSetButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRATimeSetButton.Name = "TORNETRATimeSetButton"
        Me.TORNETRATimeSetButton.Size = New System.Drawing.Size(100, 29)
        Me.TORNETRATimeSetButton.TabIndex = 6
        Me.TORNETRATimeSetButton.Text = "Time set"
        Me.TORNETRATimeSetButton.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 96)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 20)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Response"
        '
        'TORNETRAResponseTextBox
        '
        Me.TORNETRAResponseTextBox.Location = New System.Drawing.Point(104, 91)
        Me.TORNETRAResponseTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRAResponseTextBox.Name = "TORNETRAResponseTextBox"
        Me.TORNETRAResponseTextBox.ReadOnly = True
        Me.TORNETRAResponseTextBox.Size = New System.Drawing.Size(613, 26)
        Me.TORNETRAResponseTextBox.TabIndex = 7
        '
        'TORNETRAErrButton
        '
        Me.TORNETRAErrButton.Location = New System.Drawing.Point(489, 59)
        Me.TORNETRAErrButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRAErrButton.Name = "TORNETRAErrButton"
        Me.TORNETRAErrButton.Size = New System.Drawing.Size(120, 29)
        Me.TORNETRAErrButton.TabIndex = 5
        Me.TORNETRAErrButton.Text = "Syst:Err?"
        Me.TORNETRAErrButton.UseVisualStyleBackColor = True
        '
        'NGMIDNButton
        '
        Me.NGMIDNButton.Location = New System.Drawing.Point(360, 59)
        Me.NGMIDNButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NGMIDNButton.Name = "NGMIDNButton"
        Me.NGMIDNButton.Size = New System.Drawing.Size(120, 29)
        Me.NGMIDNButton.TabIndex = 4
        Me.NGMIDNButton.Text = "*IDN?"
        Me.NGMIDNButton.UseVisualStyleBackColor = True
        '
        'TORNETRASndQueryButton
        '
        Me.TORNETRASndQueryButton.Location = New System.Drawing.Point(231, 59)
        Me.TORNETRASndQueryButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRASndQueryButton.Name = "TORNETRASndQueryButton"
        Me.TORNETRASndQueryButton.Size = New System.Drawing.Size(120, 29)
        Me.TORNETRASndQueryButton.TabIndex = 3
        Me.TORNETRASndQueryButton.Text = "Snd Query"
        Me.TORNETRASndQueryButton.UseVisualStyleBackColor = True
        '
        'TORNETRASndCommandButton
        '
        Me.TORNETRASndCommandButton.Location = New System.Drawing.Point(104, 59)
        Me.TORNETRASndCommandButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRASndCommandButton.Name = "TORNETRASndCommandButton"
        Me.TORNETRASndCommandButton.Size = New System.Drawing.Size(120, 29)
        Me.TORNETRASndCommandButton.TabIndex = 2
        Me.TORNETRASndCommandButton.Text = "Snd Command"
        Me.TORNETRASndCommandButton.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 29)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(177, 20)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "SCPI Command / Query"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTORNETRAStatusLabel, Me.ToolStripCMWStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(5, -13)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(116, 26)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripTORNETRAStatusLabel
        '
        Me.ToolStripTORNETRAStatusLabel.Name = "ToolStripTORNETRAStatusLabel"
        Me.ToolStripTORNETRAStatusLabel.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripTORNETRAStatusLabel.Text = "TORNETRA:"
        '
        'ToolStripCMWStatusLabel
        '
        Me.ToolStripCMWStatusLabel.Name = "ToolStripCMWStatusLabel"
        Me.ToolStripCMWStatusLabel.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripCMWStatusLabel.Text = "CMW:"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 33)
        '
        'ProtocolComboBox
        '
        Me.ProtocolComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProtocolComboBox.DropDownWidth = 350
        Me.ProtocolComboBox.FormattingEnabled = True
        Me.ProtocolComboBox.Location = New System.Drawing.Point(2, 9)
        Me.ProtocolComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ProtocolComboBox.Name = "ProtocolComboBox"
        Me.ProtocolComboBox.Size = New System.Drawing.Size(755, 28)
        Me.ProtocolComboBox.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.RCTabPage)
        Me.TabControl1.Controls.Add(Me.LoggingTabPage)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(766, 604)
        Me.TabControl1.TabIndex = 1
        '
        'RCTabPage
        '
        Me.RCTabPage.Controls.Add(Me.EnvironmentGroupBox)
        Me.RCTabPage.Controls.Add(Me.GroupBox1)
        Me.RCTabPage.Location = New System.Drawing.Point(4, 29)
        Me.RCTabPage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RCTabPage.Name = "RCTabPage"
        Me.RCTabPage.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RCTabPage.Size = New System.Drawing.Size(758, 571)
        Me.RCTabPage.TabIndex = 0
        Me.RCTabPage.Text = "Remote Control"
        Me.RCTabPage.UseVisualStyleBackColor = True
        '
        'EnvironmentGroupBox
        '
        Me.EnvironmentGroupBox.Controls.Add(Me.DataFolderComboBox)
        Me.EnvironmentGroupBox.Controls.Add(Me.OpenDataFolderButton)
        Me.EnvironmentGroupBox.Controls.Add(Me.BrowseWorkingFolderButton)
        Me.EnvironmentGroupBox.Controls.Add(Me.Label7)
        Me.EnvironmentGroupBox.Controls.Add(Me.OpenWorkingFolderButton)
        Me.EnvironmentGroupBox.Controls.Add(Me.WorkingFolderTextBox)
        Me.EnvironmentGroupBox.Controls.Add(Me.Label47)
        Me.EnvironmentGroupBox.Location = New System.Drawing.Point(4, 469)
        Me.EnvironmentGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EnvironmentGroupBox.Name = "EnvironmentGroupBox"
        Me.EnvironmentGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EnvironmentGroupBox.Size = New System.Drawing.Size(751, 95)
        Me.EnvironmentGroupBox.TabIndex = 3
        Me.EnvironmentGroupBox.TabStop = False
        Me.EnvironmentGroupBox.Text = "Environment"
        '
        'DataFolderComboBox
        '
        Me.DataFolderComboBox.FormattingEnabled = True
        Me.DataFolderComboBox.Location = New System.Drawing.Point(185, 61)
        Me.DataFolderComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataFolderComboBox.Name = "DataFolderComboBox"
        Me.DataFolderComboBox.Size = New System.Drawing.Size(429, 28)
        Me.DataFolderComboBox.TabIndex = 3
        '
        'OpenDataFolderButton
        '
        Me.OpenDataFolderButton.Location = New System.Drawing.Point(624, 59)
        Me.OpenDataFolderButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OpenDataFolderButton.Name = "OpenDataFolderButton"
        Me.OpenDataFolderButton.Size = New System.Drawing.Size(100, 29)
        Me.OpenDataFolderButton.TabIndex = 4
        Me.OpenDataFolderButton.Text = "Open"
        Me.OpenDataFolderButton.UseVisualStyleBackColor = True
        '
        'BrowseWorkingFolderButton
        '
        Me.BrowseWorkingFolderButton.Location = New System.Drawing.Point(111, 59)
        Me.BrowseWorkingFolderButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BrowseWorkingFolderButton.Name = "BrowseWorkingFolderButton"
        Me.BrowseWorkingFolderButton.Size = New System.Drawing.Size(69, 29)
        Me.BrowseWorkingFolderButton.TabIndex = 2
        Me.BrowseWorkingFolderButton.Text = "..."
        Me.BrowseWorkingFolderButton.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 65)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 20)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Data Folder"
        '
        'OpenWorkingFolderButton
        '
        Me.OpenWorkingFolderButton.Location = New System.Drawing.Point(624, 21)
        Me.OpenWorkingFolderButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OpenWorkingFolderButton.Name = "OpenWorkingFolderButton"
        Me.OpenWorkingFolderButton.Size = New System.Drawing.Size(100, 29)
        Me.OpenWorkingFolderButton.TabIndex = 1
        Me.OpenWorkingFolderButton.Text = "Open"
        Me.OpenWorkingFolderButton.UseVisualStyleBackColor = True
        '
        'WorkingFolderTextBox
        '
        Me.WorkingFolderTextBox.Location = New System.Drawing.Point(185, 25)
        Me.WorkingFolderTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WorkingFolderTextBox.Name = "WorkingFolderTextBox"
        Me.WorkingFolderTextBox.ReadOnly = True
        Me.WorkingFolderTextBox.Size = New System.Drawing.Size(429, 26)
        Me.WorkingFolderTextBox.TabIndex = 0
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(19, 30)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(116, 20)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Working Folder"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.InstrumentInfoGroupBox)
        Me.GroupBox1.Controls.Add(Me.ConnectionGroupBox)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(751, 454)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TORNETRA"
        '
        'InstrumentInfoGroupBox
        '
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label30)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.FTPButton)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label28)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label27)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label26)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.VNCButton)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.LXIButton)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.OptionsTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label9)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.InterfaceTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label19)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.SoftwareTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label18)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.SerialTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label17)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.OrderNoTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label16)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.InstrumentTypeTextBox)
        Me.InstrumentInfoGroupBox.Controls.Add(Me.Label13)
        Me.InstrumentInfoGroupBox.Location = New System.Drawing.Point(9, 129)
        Me.InstrumentInfoGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.InstrumentInfoGroupBox.Name = "InstrumentInfoGroupBox"
        Me.InstrumentInfoGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.InstrumentInfoGroupBox.Size = New System.Drawing.Size(731, 155)
        Me.InstrumentInfoGroupBox.TabIndex = 4
        Me.InstrumentInfoGroupBox.TabStop = False
        Me.InstrumentInfoGroupBox.Text = "Instrument"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(571, 126)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 20)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "FTP"
        '
        'FTPButton
        '
        Me.FTPButton.Enabled = False
        Me.FTPButton.Location = New System.Drawing.Point(616, 119)
        Me.FTPButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FTPButton.Name = "FTPButton"
        Me.FTPButton.Size = New System.Drawing.Size(100, 29)
        Me.FTPButton.TabIndex = 20
        Me.FTPButton.Text = "Open"
        Me.FTPButton.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(311, 126)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 20)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Web Page"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(131, 126)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 20)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "VNC"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 126)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 20)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Web Interface"
        '
        'VNCButton
        '
        Me.VNCButton.Enabled = False
        Me.VNCButton.Location = New System.Drawing.Point(179, 119)
        Me.VNCButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.VNCButton.Name = "VNCButton"
        Me.VNCButton.Size = New System.Drawing.Size(100, 29)
        Me.VNCButton.TabIndex = 16
        Me.VNCButton.Text = "Open"
        Me.VNCButton.UseVisualStyleBackColor = True
        '
        'LXIButton
        '
        Me.LXIButton.Enabled = False
        Me.LXIButton.Location = New System.Drawing.Point(399, 119)
        Me.LXIButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LXIButton.Name = "LXIButton"
        Me.LXIButton.Size = New System.Drawing.Size(100, 29)
        Me.LXIButton.TabIndex = 15
        Me.LXIButton.Text = "Open"
        Me.LXIButton.UseVisualStyleBackColor = True
        '
        'OptionsTextBox
        '
        Me.OptionsTextBox.Location = New System.Drawing.Point(360, 55)
        Me.OptionsTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptionsTextBox.Name = "OptionsTextBox"
        Me.OptionsTextBox.ReadOnly = True
        Me.OptionsTextBox.Size = New System.Drawing.Size(355, 26)
        Me.OptionsTextBox.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(259, 59)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 20)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Options"
        '
        'InterfaceTextBox
        '
        Me.InterfaceTextBox.Location = New System.Drawing.Point(104, 89)
        Me.InterfaceTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.InterfaceTextBox.Name = "InterfaceTextBox"
        Me.InterfaceTextBox.ReadOnly = True
        Me.InterfaceTextBox.Size = New System.Drawing.Size(119, 26)
        Me.InterfaceTextBox.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 91)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 20)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Interface"
        '
        'SoftwareTextBox
        '
        Me.SoftwareTextBox.Location = New System.Drawing.Point(359, 89)
        Me.SoftwareTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SoftwareTextBox.Name = "SoftwareTextBox"
        Me.SoftwareTextBox.ReadOnly = True
        Me.SoftwareTextBox.Size = New System.Drawing.Size(355, 26)
        Me.SoftwareTextBox.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(256, 91)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "SW/FW"
        '
        'SerialTextBox
        '
        Me.SerialTextBox.Location = New System.Drawing.Point(104, 55)
        Me.SerialTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SerialTextBox.Name = "SerialTextBox"
        Me.SerialTextBox.ReadOnly = True
        Me.SerialTextBox.Size = New System.Drawing.Size(119, 26)
        Me.SerialTextBox.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 59)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 20)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Serial"
        '
        'OrderNoTextBox
        '
        Me.OrderNoTextBox.Location = New System.Drawing.Point(360, 21)
        Me.OrderNoTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OrderNoTextBox.Name = "OrderNoTextBox"
        Me.OrderNoTextBox.ReadOnly = True
        Me.OrderNoTextBox.Size = New System.Drawing.Size(355, 26)
        Me.OrderNoTextBox.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(259, 29)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 20)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Order No."
        '
        'InstrumentTypeTextBox
        '
        Me.InstrumentTypeTextBox.Location = New System.Drawing.Point(104, 21)
        Me.InstrumentTypeTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.InstrumentTypeTextBox.Name = "InstrumentTypeTextBox"
        Me.InstrumentTypeTextBox.ReadOnly = True
        Me.InstrumentTypeTextBox.Size = New System.Drawing.Size(119, 26)
        Me.InstrumentTypeTextBox.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 29)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Type"
        '
        'ConnectionGroupBox
        '
        Me.ConnectionGroupBox.Controls.Add(Me.Button2)
        Me.ConnectionGroupBox.Controls.Add(Me.Button1)
        Me.ConnectionGroupBox.Controls.Add(Me.ReconnectCheckBox)
        Me.ConnectionGroupBox.Controls.Add(Me.DisconnectButton)
        Me.ConnectionGroupBox.Controls.Add(Me.IPButton)
        Me.ConnectionGroupBox.Controls.Add(Me.FindTORNETRAButton)
        Me.ConnectionGroupBox.Controls.Add(Me.TORNETRAResourceComboBox)
        Me.ConnectionGroupBox.Controls.Add(Me.Label2)
        Me.ConnectionGroupBox.Location = New System.Drawing.Point(9, 21)
        Me.ConnectionGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ConnectionGroupBox.Name = "ConnectionGroupBox"
        Me.ConnectionGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ConnectionGroupBox.Size = New System.Drawing.Size(731, 96)
        Me.ConnectionGroupBox.TabIndex = 1
        Me.ConnectionGroupBox.TabStop = False
        Me.ConnectionGroupBox.Text = "Connection"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(59, 59)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 29)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(231, 59)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Connect"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ReconnectCheckBox
        '
        Me.ReconnectCheckBox.AutoSize = True
        Me.ReconnectCheckBox.Location = New System.Drawing.Point(469, 61)
        Me.ReconnectCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ReconnectCheckBox.Name = "ReconnectCheckBox"
        Me.ReconnectCheckBox.Size = New System.Drawing.Size(260, 24)
        Me.ReconnectCheckBox.TabIndex = 7
        Me.ReconnectCheckBox.Text = "Reconnect at next program start"
        Me.ReconnectCheckBox.UseVisualStyleBackColor = True
        '
        'DisconnectButton
        '
        Me.DisconnectButton.Enabled = False
        Me.DisconnectButton.Location = New System.Drawing.Point(341, 59)
        Me.DisconnectButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DisconnectButton.Name = "DisconnectButton"
        Me.DisconnectButton.Size = New System.Drawing.Size(100, 29)
        Me.DisconnectButton.TabIndex = 6
        Me.DisconnectButton.Text = "Disconnect"
        Me.DisconnectButton.UseVisualStyleBackColor = True
        '
        'IPButton
        '
        Me.IPButton.Location = New System.Drawing.Point(180, 20)
        Me.IPButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IPButton.Name = "IPButton"
        Me.IPButton.Size = New System.Drawing.Size(44, 29)
        Me.IPButton.TabIndex = 1
        Me.IPButton.Text = "IP"
        Me.IPButton.UseVisualStyleBackColor = True
        '
        'FindTORNETRAButton
        '
        Me.FindTORNETRAButton.Location = New System.Drawing.Point(121, 20)
        Me.FindTORNETRAButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FindTORNETRAButton.Name = "FindTORNETRAButton"
        Me.FindTORNETRAButton.Size = New System.Drawing.Size(51, 29)
        Me.FindTORNETRAButton.TabIndex = 0
        Me.FindTORNETRAButton.Text = "Find"
        Me.FindTORNETRAButton.UseVisualStyleBackColor = True
        '
        'TORNETRAResourceComboBox
        '
        Me.TORNETRAResourceComboBox.FormattingEnabled = True
        Me.TORNETRAResourceComboBox.Location = New System.Drawing.Point(231, 21)
        Me.TORNETRAResourceComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TORNETRAResourceComboBox.Name = "TORNETRAResourceComboBox"
        Me.TORNETRAResourceComboBox.Size = New System.Drawing.Size(484, 28)
        Me.TORNETRAResourceComboBox.TabIndex = 2
        '
        'LoggingTabPage
        '
        Me.LoggingTabPage.Controls.Add(Me.LoggingConfigureGroupBox)
        Me.LoggingTabPage.Controls.Add(Me.LoggingDataGroupBox)
        Me.LoggingTabPage.Controls.Add(Me.LoggingControlGroupBox)
        Me.LoggingTabPage.Controls.Add(Me.ChannelControlGroupBox)
        Me.LoggingTabPage.Location = New System.Drawing.Point(4, 29)
        Me.LoggingTabPage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingTabPage.Name = "LoggingTabPage"
        Me.LoggingTabPage.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingTabPage.Size = New System.Drawing.Size(758, 571)
        Me.LoggingTabPage.TabIndex = 1
        Me.LoggingTabPage.Text = "Logging"
        Me.LoggingTabPage.UseVisualStyleBackColor = True
        '
        'LoggingConfigureGroupBox
        '
        Me.LoggingConfigureGroupBox.Controls.Add(Me.LoggingSpeedGroupBox)
        Me.LoggingConfigureGroupBox.Controls.Add(Me.FastLoggingGroupBox)
        Me.LoggingConfigureGroupBox.Controls.Add(Me.DataCollectionGroupBox)
        Me.LoggingConfigureGroupBox.Controls.Add(Me.StandardLoggingGroupBox)
        Me.LoggingConfigureGroupBox.Location = New System.Drawing.Point(9, 9)
        Me.LoggingConfigureGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingConfigureGroupBox.Name = "LoggingConfigureGroupBox"
        Me.LoggingConfigureGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingConfigureGroupBox.Size = New System.Drawing.Size(749, 281)
        Me.LoggingConfigureGroupBox.TabIndex = 0
        Me.LoggingConfigureGroupBox.TabStop = False
        Me.LoggingConfigureGroupBox.Text = "Configure"
        '
        'LoggingSpeedGroupBox
        '
        Me.LoggingSpeedGroupBox.Controls.Add(Me.DataCollectionRadioButton)
        Me.LoggingSpeedGroupBox.Controls.Add(Me.FastSpeedRadioButton)
        Me.LoggingSpeedGroupBox.Controls.Add(Me.StandardSpeedRadioButton)
        Me.LoggingSpeedGroupBox.Location = New System.Drawing.Point(9, 20)
        Me.LoggingSpeedGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingSpeedGroupBox.Name = "LoggingSpeedGroupBox"
        Me.LoggingSpeedGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingSpeedGroupBox.Size = New System.Drawing.Size(731, 41)
        Me.LoggingSpeedGroupBox.TabIndex = 0
        Me.LoggingSpeedGroupBox.TabStop = False
        Me.LoggingSpeedGroupBox.Text = "Data Logging Mode"
        '
        'DataCollectionRadioButton
        '
        Me.DataCollectionRadioButton.AutoSize = True
        Me.DataCollectionRadioButton.Location = New System.Drawing.Point(435, 14)
        Me.DataCollectionRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataCollectionRadioButton.Name = "DataCollectionRadioButton"
        Me.DataCollectionRadioButton.Size = New System.Drawing.Size(138, 24)
        Me.DataCollectionRadioButton.TabIndex = 3
        Me.DataCollectionRadioButton.TabStop = True
        Me.DataCollectionRadioButton.Text = "Data Collection"
        Me.DataCollectionRadioButton.UseVisualStyleBackColor = True
        '
        'FastSpeedRadioButton
        '
        Me.FastSpeedRadioButton.AutoSize = True
        Me.FastSpeedRadioButton.Location = New System.Drawing.Point(291, 14)
        Me.FastSpeedRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FastSpeedRadioButton.Name = "FastSpeedRadioButton"
        Me.FastSpeedRadioButton.Size = New System.Drawing.Size(62, 24)
        Me.FastSpeedRadioButton.TabIndex = 1
        Me.FastSpeedRadioButton.Text = "Fast"
        Me.FastSpeedRadioButton.UseVisualStyleBackColor = True
        '
        'StandardSpeedRadioButton
        '
        Me.StandardSpeedRadioButton.AutoSize = True
        Me.StandardSpeedRadioButton.Location = New System.Drawing.Point(131, 14)
        Me.StandardSpeedRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StandardSpeedRadioButton.Name = "StandardSpeedRadioButton"
        Me.StandardSpeedRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.StandardSpeedRadioButton.TabIndex = 0
        Me.StandardSpeedRadioButton.Text = "Standard"
        Me.StandardSpeedRadioButton.UseVisualStyleBackColor = True
        '
        'FastLoggingGroupBox
        '
        Me.FastLoggingGroupBox.Controls.Add(Me.LoggingCh5CheckBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.FLogFileClearButton)
        Me.FastLoggingGroupBox.Controls.Add(Me.FLogFileTextBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.FLogFileBrowseButton)
        Me.FastLoggingGroupBox.Controls.Add(Me.Label25)
        Me.FastLoggingGroupBox.Controls.Add(Me.LoggingCh4CheckBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.LoggingCh3CheckBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.FLogSetButton)
        Me.FastLoggingGroupBox.Controls.Add(Me.LoggingCh2CheckBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.LoggingCh1CheckBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.RangeGroupBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.SampleRateComboBox)
        Me.FastLoggingGroupBox.Controls.Add(Me.Label22)
        Me.FastLoggingGroupBox.Controls.Add(Me.Label21)
        Me.FastLoggingGroupBox.Controls.Add(Me.Label20)
        Me.FastLoggingGroupBox.Controls.Add(Me.FLogDurationNumericUpDown)
        Me.FastLoggingGroupBox.Controls.Add(Me.TriggeredFLogCheckBox)
        Me.FastLoggingGroupBox.Enabled = False
        Me.FastLoggingGroupBox.Location = New System.Drawing.Point(9, 70)
        Me.FastLoggingGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FastLoggingGroupBox.Name = "FastLoggingGroupBox"
        Me.FastLoggingGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FastLoggingGroupBox.Size = New System.Drawing.Size(731, 199)
        Me.FastLoggingGroupBox.TabIndex = 5
        Me.FastLoggingGroupBox.TabStop = False
        Me.FastLoggingGroupBox.Text = "Fast Logging"
        '
        'LoggingCh5CheckBox
        '
        Me.LoggingCh5CheckBox.AutoSize = True
        Me.LoggingCh5CheckBox.Enabled = False
        Me.LoggingCh5CheckBox.Location = New System.Drawing.Point(334, 30)
        Me.LoggingCh5CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCh5CheckBox.Name = "LoggingCh5CheckBox"
        Me.LoggingCh5CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.LoggingCh5CheckBox.TabIndex = 15
        Me.LoggingCh5CheckBox.Text = "Ch 5"
        Me.LoggingCh5CheckBox.UseVisualStyleBackColor = True
        Me.LoggingCh5CheckBox.Visible = False
        '
        'FLogFileClearButton
        '
        Me.FLogFileClearButton.Location = New System.Drawing.Point(609, 155)
        Me.FLogFileClearButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FLogFileClearButton.Name = "FLogFileClearButton"
        Me.FLogFileClearButton.Size = New System.Drawing.Size(100, 29)
        Me.FLogFileClearButton.TabIndex = 12
        Me.FLogFileClearButton.Text = "Clear"
        Me.FLogFileClearButton.UseVisualStyleBackColor = True
        '
        'FLogFileTextBox
        '
        Me.FLogFileTextBox.Location = New System.Drawing.Point(79, 159)
        Me.FLogFileTextBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FLogFileTextBox.Name = "FLogFileTextBox"
        Me.FLogFileTextBox.ReadOnly = True
        Me.FLogFileTextBox.Size = New System.Drawing.Size(413, 26)
        Me.FLogFileTextBox.TabIndex = 10
        '
        'FLogFileBrowseButton
        '
        Me.FLogFileBrowseButton.Location = New System.Drawing.Point(500, 155)
        Me.FLogFileBrowseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FLogFileBrowseButton.Name = "FLogFileBrowseButton"
        Me.FLogFileBrowseButton.Size = New System.Drawing.Size(100, 29)
        Me.FLogFileBrowseButton.TabIndex = 11
        Me.FLogFileBrowseButton.Text = "Browse ..."
        Me.FLogFileBrowseButton.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 161)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 20)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Log file"
        '
        'LoggingCh4CheckBox
        '
        Me.LoggingCh4CheckBox.AutoSize = True
        Me.LoggingCh4CheckBox.Enabled = False
        Me.LoggingCh4CheckBox.Location = New System.Drawing.Point(259, 30)
        Me.LoggingCh4CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCh4CheckBox.Name = "LoggingCh4CheckBox"
        Me.LoggingCh4CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.LoggingCh4CheckBox.TabIndex = 4
        Me.LoggingCh4CheckBox.Text = "Ch 4"
        Me.LoggingCh4CheckBox.UseVisualStyleBackColor = True
        Me.LoggingCh4CheckBox.Visible = False
        '
        'LoggingCh3CheckBox
        '
        Me.LoggingCh3CheckBox.AutoSize = True
        Me.LoggingCh3CheckBox.Location = New System.Drawing.Point(179, 30)
        Me.LoggingCh3CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCh3CheckBox.Name = "LoggingCh3CheckBox"
        Me.LoggingCh3CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.LoggingCh3CheckBox.TabIndex = 3
        Me.LoggingCh3CheckBox.Text = "Ch 3"
        Me.LoggingCh3CheckBox.UseVisualStyleBackColor = True
        Me.LoggingCh3CheckBox.Visible = False
        '
        'FLogSetButton
        '
        Me.FLogSetButton.Location = New System.Drawing.Point(609, 121)
        Me.FLogSetButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FLogSetButton.Name = "FLogSetButton"
        Me.FLogSetButton.Size = New System.Drawing.Size(100, 29)
        Me.FLogSetButton.TabIndex = 9
        Me.FLogSetButton.Text = "Set"
        Me.FLogSetButton.UseVisualStyleBackColor = True
        '
        'LoggingCh2CheckBox
        '
        Me.LoggingCh2CheckBox.AutoSize = True
        Me.LoggingCh2CheckBox.Enabled = False
        Me.LoggingCh2CheckBox.Location = New System.Drawing.Point(99, 30)
        Me.LoggingCh2CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCh2CheckBox.Name = "LoggingCh2CheckBox"
        Me.LoggingCh2CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.LoggingCh2CheckBox.TabIndex = 2
        Me.LoggingCh2CheckBox.Text = "Ch 2"
        Me.LoggingCh2CheckBox.UseVisualStyleBackColor = True
        '
        'LoggingCh1CheckBox
        '
        Me.LoggingCh1CheckBox.AutoSize = True
        Me.LoggingCh1CheckBox.Checked = True
        Me.LoggingCh1CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LoggingCh1CheckBox.Location = New System.Drawing.Point(19, 30)
        Me.LoggingCh1CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCh1CheckBox.Name = "LoggingCh1CheckBox"
        Me.LoggingCh1CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.LoggingCh1CheckBox.TabIndex = 1
        Me.LoggingCh1CheckBox.Text = "Ch 1"
        Me.LoggingCh1CheckBox.UseVisualStyleBackColor = True
        '
        'RangeGroupBox
        '
        Me.RangeGroupBox.Controls.Add(Me.AutoRangeSettingsButton)
        Me.RangeGroupBox.Controls.Add(Me.CurrentAutoRangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current10uARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current1mARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current10mARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current100mARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current10ARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current2ARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current3ARangeRadioButton)
        Me.RangeGroupBox.Controls.Add(Me.Current1ARangeRadioButton)
        Me.RangeGroupBox.Location = New System.Drawing.Point(9, 59)
        Me.RangeGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RangeGroupBox.MaximumSize = New System.Drawing.Size(716, 59)
        Me.RangeGroupBox.MinimumSize = New System.Drawing.Size(716, 59)
        Me.RangeGroupBox.Name = "RangeGroupBox"
        Me.RangeGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RangeGroupBox.Size = New System.Drawing.Size(716, 59)
        Me.RangeGroupBox.TabIndex = 5
        Me.RangeGroupBox.TabStop = False
        Me.RangeGroupBox.Text = "Current Measurement Range"
        '
        'AutoRangeSettingsButton
        '
        Me.AutoRangeSettingsButton.Location = New System.Drawing.Point(599, 21)
        Me.AutoRangeSettingsButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AutoRangeSettingsButton.Name = "AutoRangeSettingsButton"
        Me.AutoRangeSettingsButton.Size = New System.Drawing.Size(100, 29)
        Me.AutoRangeSettingsButton.TabIndex = 10
        Me.AutoRangeSettingsButton.Text = "Settings"
        Me.AutoRangeSettingsButton.UseVisualStyleBackColor = True
        Me.AutoRangeSettingsButton.Visible = False
        '
        'CurrentAutoRangeRadioButton
        '
        Me.CurrentAutoRangeRadioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentAutoRangeRadioButton.AutoSize = True
        Me.CurrentAutoRangeRadioButton.Checked = True
        Me.CurrentAutoRangeRadioButton.Location = New System.Drawing.Point(508, 25)
        Me.CurrentAutoRangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CurrentAutoRangeRadioButton.Name = "CurrentAutoRangeRadioButton"
        Me.CurrentAutoRangeRadioButton.Size = New System.Drawing.Size(64, 24)
        Me.CurrentAutoRangeRadioButton.TabIndex = 4
        Me.CurrentAutoRangeRadioButton.TabStop = True
        Me.CurrentAutoRangeRadioButton.Text = "Auto"
        Me.CurrentAutoRangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current10uARangeRadioButton
        '
        Me.Current10uARangeRadioButton.AutoSize = True
        Me.Current10uARangeRadioButton.Location = New System.Drawing.Point(411, 25)
        Me.Current10uARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current10uARangeRadioButton.Name = "Current10uARangeRadioButton"
        Me.Current10uARangeRadioButton.Size = New System.Drawing.Size(89, 24)
        Me.Current10uARangeRadioButton.TabIndex = 7
        Me.Current10uARangeRadioButton.Text = "0.01 mA"
        Me.Current10uARangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current1mARangeRadioButton
        '
        Me.Current1mARangeRadioButton.AutoSize = True
        Me.Current1mARangeRadioButton.Location = New System.Drawing.Point(331, 25)
        Me.Current1mARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current1mARangeRadioButton.Name = "Current1mARangeRadioButton"
        Me.Current1mARangeRadioButton.Size = New System.Drawing.Size(67, 24)
        Me.Current1mARangeRadioButton.TabIndex = 5
        Me.Current1mARangeRadioButton.Text = "1 mA"
        Me.Current1mARangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current10mARangeRadioButton
        '
        Me.Current10mARangeRadioButton.AutoSize = True
        Me.Current10mARangeRadioButton.Location = New System.Drawing.Point(249, 25)
        Me.Current10mARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current10mARangeRadioButton.Name = "Current10mARangeRadioButton"
        Me.Current10mARangeRadioButton.Size = New System.Drawing.Size(76, 24)
        Me.Current10mARangeRadioButton.TabIndex = 3
        Me.Current10mARangeRadioButton.Text = "10 mA"
        Me.Current10mARangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current100mARangeRadioButton
        '
        Me.Current100mARangeRadioButton.AutoSize = True
        Me.Current100mARangeRadioButton.Location = New System.Drawing.Point(169, 25)
        Me.Current100mARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current100mARangeRadioButton.Name = "Current100mARangeRadioButton"
        Me.Current100mARangeRadioButton.Size = New System.Drawing.Size(85, 24)
        Me.Current100mARangeRadioButton.TabIndex = 2
        Me.Current100mARangeRadioButton.Text = "100 mA"
        Me.Current100mARangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current10ARangeRadioButton
        '
        Me.Current10ARangeRadioButton.AutoSize = True
        Me.Current10ARangeRadioButton.Location = New System.Drawing.Point(9, 25)
        Me.Current10ARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current10ARangeRadioButton.Name = "Current10ARangeRadioButton"
        Me.Current10ARangeRadioButton.Size = New System.Drawing.Size(63, 24)
        Me.Current10ARangeRadioButton.TabIndex = 0
        Me.Current10ARangeRadioButton.Text = "10 A"
        Me.Current10ARangeRadioButton.UseVisualStyleBackColor = True
        '
        'Current2ARangeRadioButton
        '
        Me.Current2ARangeRadioButton.AutoSize = True
        Me.Current2ARangeRadioButton.Location = New System.Drawing.Point(89, 25)
        Me.Current2ARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current2ARangeRadioButton.Name = "Current2ARangeRadioButton"
        Me.Current2ARangeRadioButton.Size = New System.Drawing.Size(54, 24)
        Me.Current2ARangeRadioButton.TabIndex = 11
        Me.Current2ARangeRadioButton.Text = "2 A"
        Me.Current2ARangeRadioButton.UseVisualStyleBackColor = True
        Me.Current2ARangeRadioButton.Visible = False
        '
        'Current3ARangeRadioButton
        '
        Me.Current3ARangeRadioButton.AutoSize = True
        Me.Current3ARangeRadioButton.Location = New System.Drawing.Point(89, 25)
        Me.Current3ARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current3ARangeRadioButton.Name = "Current3ARangeRadioButton"
        Me.Current3ARangeRadioButton.Size = New System.Drawing.Size(54, 24)
        Me.Current3ARangeRadioButton.TabIndex = 8
        Me.Current3ARangeRadioButton.Text = "3 A"
        Me.Current3ARangeRadioButton.UseVisualStyleBackColor = True
        Me.Current3ARangeRadioButton.Visible = False
        '
        'Current1ARangeRadioButton
        '
        Me.Current1ARangeRadioButton.AutoSize = True
        Me.Current1ARangeRadioButton.Location = New System.Drawing.Point(89, 25)
        Me.Current1ARangeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Current1ARangeRadioButton.Name = "Current1ARangeRadioButton"
        Me.Current1ARangeRadioButton.Size = New System.Drawing.Size(54, 24)
        Me.Current1ARangeRadioButton.TabIndex = 1
        Me.Current1ARangeRadioButton.Text = "1 A"
        Me.Current1ARangeRadioButton.UseVisualStyleBackColor = True
        '
        'SampleRateComboBox
        '
        Me.SampleRateComboBox.FormattingEnabled = True
        Me.SampleRateComboBox.Items.AddRange(New Object() {"15", "30", "61", "122", "244", "488", "976", "1953", "3906", "7812", "15625", "31.25k", "62.5k", "125k", "250k", "500k"})
        Me.SampleRateComboBox.Location = New System.Drawing.Point(131, 124)
        Me.SampleRateComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SampleRateComboBox.Name = "SampleRateComboBox"
        Me.SampleRateComboBox.Size = New System.Drawing.Size(89, 28)
        Me.SampleRateComboBox.TabIndex = 6
        Me.SampleRateComboBox.Text = "Select ..."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 129)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 20)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Sample Rate"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(260, 129)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 20)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Duration"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(439, 129)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 20)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "s"
        '
        'FLogDurationNumericUpDown
        '
        Me.FLogDurationNumericUpDown.DecimalPlaces = 1
        Me.FLogDurationNumericUpDown.Location = New System.Drawing.Point(344, 124)
        Me.FLogDurationNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FLogDurationNumericUpDown.Maximum = New Decimal(New Integer() {349000, 0, 0, 0})
        Me.FLogDurationNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.FLogDurationNumericUpDown.Name = "FLogDurationNumericUpDown"
        Me.FLogDurationNumericUpDown.Size = New System.Drawing.Size(89, 26)
        Me.FLogDurationNumericUpDown.TabIndex = 7
        Me.FLogDurationNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TriggeredFLogCheckBox
        '
        Me.TriggeredFLogCheckBox.AutoSize = True
        Me.TriggeredFLogCheckBox.Location = New System.Drawing.Point(460, 126)
        Me.TriggeredFLogCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TriggeredFLogCheckBox.Name = "TriggeredFLogCheckBox"
        Me.TriggeredFLogCheckBox.Size = New System.Drawing.Size(98, 24)
        Me.TriggeredFLogCheckBox.TabIndex = 8
        Me.TriggeredFLogCheckBox.Text = "Triggered"
        Me.TriggeredFLogCheckBox.UseVisualStyleBackColor = True
        '
        'DataCollectionGroupBox
        '
        Me.DataCollectionGroupBox.Controls.Add(Me.DCLogFileGroupBox)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCTimePicker)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCDatePicker)
        Me.DataCollectionGroupBox.Controls.Add(Me.Label10)
        Me.DataCollectionGroupBox.Controls.Add(Me.Label11)
        Me.DataCollectionGroupBox.Controls.Add(Me.Label12)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCIntervalNumericUpDown)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCDurationNumericUpDown)
        Me.DataCollectionGroupBox.Controls.Add(Me.Label23)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCCountNumericUpDown)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCSpanModeRadioButton)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCDurationModeRadioButton)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCCountModeRadioButton)
        Me.DataCollectionGroupBox.Controls.Add(Me.DCUnlimitedModeRadioButton)
        Me.DataCollectionGroupBox.Location = New System.Drawing.Point(9, 70)
        Me.DataCollectionGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataCollectionGroupBox.Name = "DataCollectionGroupBox"
        Me.DataCollectionGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataCollectionGroupBox.Size = New System.Drawing.Size(731, 195)
        Me.DataCollectionGroupBox.TabIndex = 6
        Me.DataCollectionGroupBox.TabStop = False
        Me.DataCollectionGroupBox.Text = "Data Collection"
        '
        'DCLogFileGroupBox
        '
        Me.DCLogFileGroupBox.Controls.Add(Me.DCCh5CheckBox)
        Me.DCLogFileGroupBox.Controls.Add(Me.SeparateFileRadioButton)
        Me.DCLogFileGroupBox.Controls.Add(Me.DCCh4CheckBox)
        Me.DCLogFileGroupBox.Controls.Add(Me.CommonFileRadioButton)
        Me.DCLogFileGroupBox.Controls.Add(Me.DCCh3CheckBox)
        Me.DCLogFileGroupBox.Controls.Add(Me.DCCh1CheckBox)
        Me.DCLogFileGroupBox.Controls.Add(Me.DCCh2CheckBox)
        Me.DCLogFileGroupBox.Location = New System.Drawing.Point(11, 16)
        Me.DCLogFileGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCLogFileGroupBox.Name = "DCLogFileGroupBox"
        Me.DCLogFileGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCLogFileGroupBox.Size = New System.Drawing.Size(716, 49)
        Me.DCLogFileGroupBox.TabIndex = 5
        Me.DCLogFileGroupBox.TabStop = False
        Me.DCLogFileGroupBox.Text = "Log File"
        '
        'DCCh5CheckBox
        '
        Me.DCCh5CheckBox.AutoSize = True
        Me.DCCh5CheckBox.Enabled = False
        Me.DCCh5CheckBox.Location = New System.Drawing.Point(499, 15)
        Me.DCCh5CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh5CheckBox.Name = "DCCh5CheckBox"
        Me.DCCh5CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.DCCh5CheckBox.TabIndex = 5
        Me.DCCh5CheckBox.Text = "Ch 5"
        Me.DCCh5CheckBox.UseVisualStyleBackColor = True
        Me.DCCh5CheckBox.Visible = False
        '
        'SeparateFileRadioButton
        '
        Me.SeparateFileRadioButton.AutoSize = True
        Me.SeparateFileRadioButton.Location = New System.Drawing.Point(611, 14)
        Me.SeparateFileRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SeparateFileRadioButton.Name = "SeparateFileRadioButton"
        Me.SeparateFileRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.SeparateFileRadioButton.TabIndex = 1
        Me.SeparateFileRadioButton.Text = "Separate"
        Me.SeparateFileRadioButton.UseVisualStyleBackColor = True
        Me.SeparateFileRadioButton.Visible = False
        '
        'DCCh4CheckBox
        '
        Me.DCCh4CheckBox.AutoSize = True
        Me.DCCh4CheckBox.Enabled = False
        Me.DCCh4CheckBox.Location = New System.Drawing.Point(431, 15)
        Me.DCCh4CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh4CheckBox.Name = "DCCh4CheckBox"
        Me.DCCh4CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.DCCh4CheckBox.TabIndex = 4
        Me.DCCh4CheckBox.Text = "Ch 4"
        Me.DCCh4CheckBox.UseVisualStyleBackColor = True
        Me.DCCh4CheckBox.Visible = False
        '
        'CommonFileRadioButton
        '
        Me.CommonFileRadioButton.AutoSize = True
        Me.CommonFileRadioButton.Checked = True
        Me.CommonFileRadioButton.Location = New System.Drawing.Point(121, 14)
        Me.CommonFileRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommonFileRadioButton.Name = "CommonFileRadioButton"
        Me.CommonFileRadioButton.Size = New System.Drawing.Size(94, 24)
        Me.CommonFileRadioButton.TabIndex = 0
        Me.CommonFileRadioButton.TabStop = True
        Me.CommonFileRadioButton.Text = "Common"
        Me.CommonFileRadioButton.UseVisualStyleBackColor = True
        Me.CommonFileRadioButton.Visible = False
        '
        'DCCh3CheckBox
        '
        Me.DCCh3CheckBox.AutoSize = True
        Me.DCCh3CheckBox.Location = New System.Drawing.Point(364, 15)
        Me.DCCh3CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh3CheckBox.Name = "DCCh3CheckBox"
        Me.DCCh3CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.DCCh3CheckBox.TabIndex = 3
        Me.DCCh3CheckBox.Text = "Ch 3"
        Me.DCCh3CheckBox.UseVisualStyleBackColor = True
        Me.DCCh3CheckBox.Visible = False
        '
        'DCCh1CheckBox
        '
        Me.DCCh1CheckBox.AutoSize = True
        Me.DCCh1CheckBox.Checked = True
        Me.DCCh1CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DCCh1CheckBox.Location = New System.Drawing.Point(229, 15)
        Me.DCCh1CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh1CheckBox.Name = "DCCh1CheckBox"
        Me.DCCh1CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.DCCh1CheckBox.TabIndex = 1
        Me.DCCh1CheckBox.Text = "Ch 1"
        Me.DCCh1CheckBox.UseVisualStyleBackColor = True
        '
        'DCCh2CheckBox
        '
        Me.DCCh2CheckBox.AutoSize = True
        Me.DCCh2CheckBox.Enabled = False
        Me.DCCh2CheckBox.Location = New System.Drawing.Point(296, 15)
        Me.DCCh2CheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh2CheckBox.Name = "DCCh2CheckBox"
        Me.DCCh2CheckBox.Size = New System.Drawing.Size(64, 24)
        Me.DCCh2CheckBox.TabIndex = 2
        Me.DCCh2CheckBox.Text = "Ch 2"
        Me.DCCh2CheckBox.UseVisualStyleBackColor = True
        Me.DCCh2CheckBox.Visible = False
        '
        'DCTimePicker
        '
        Me.DCTimePicker.Enabled = False
        Me.DCTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DCTimePicker.Location = New System.Drawing.Point(611, 99)
        Me.DCTimePicker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCTimePicker.Name = "DCTimePicker"
        Me.DCTimePicker.ShowUpDown = True
        Me.DCTimePicker.Size = New System.Drawing.Size(105, 26)
        Me.DCTimePicker.TabIndex = 14
        '
        'DCDatePicker
        '
        Me.DCDatePicker.Enabled = False
        Me.DCDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DCDatePicker.Location = New System.Drawing.Point(461, 99)
        Me.DCDatePicker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCDatePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DCDatePicker.MinDate = New Date(2019, 1, 1, 0, 0, 0, 0)
        Me.DCDatePicker.Name = "DCDatePicker"
        Me.DCDatePicker.Size = New System.Drawing.Size(128, 26)
        Me.DCDatePicker.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(535, 71)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Start at"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(231, 135)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 20)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "s"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(409, 101)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 20)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "s"
        '
        'DCIntervalNumericUpDown
        '
        Me.DCIntervalNumericUpDown.DecimalPlaces = 1
        Me.DCIntervalNumericUpDown.Location = New System.Drawing.Point(131, 131)
        Me.DCIntervalNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCIntervalNumericUpDown.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DCIntervalNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.DCIntervalNumericUpDown.Name = "DCIntervalNumericUpDown"
        Me.DCIntervalNumericUpDown.Size = New System.Drawing.Size(91, 26)
        Me.DCIntervalNumericUpDown.TabIndex = 9
        Me.DCIntervalNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'DCDurationNumericUpDown
        '
        Me.DCDurationNumericUpDown.DecimalPlaces = 1
        Me.DCDurationNumericUpDown.Enabled = False
        Me.DCDurationNumericUpDown.Location = New System.Drawing.Point(309, 99)
        Me.DCDurationNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCDurationNumericUpDown.Maximum = New Decimal(New Integer() {349000, 0, 0, 0})
        Me.DCDurationNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.DCDurationNumericUpDown.Name = "DCDurationNumericUpDown"
        Me.DCDurationNumericUpDown.Size = New System.Drawing.Size(89, 26)
        Me.DCDurationNumericUpDown.TabIndex = 11
        Me.DCDurationNumericUpDown.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(69, 135)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 20)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Interval"
        '
        'DCCountNumericUpDown
        '
        Me.DCCountNumericUpDown.Enabled = False
        Me.DCCountNumericUpDown.Location = New System.Drawing.Point(131, 99)
        Me.DCCountNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCountNumericUpDown.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.DCCountNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DCCountNumericUpDown.Name = "DCCountNumericUpDown"
        Me.DCCountNumericUpDown.Size = New System.Drawing.Size(91, 26)
        Me.DCCountNumericUpDown.TabIndex = 8
        Me.DCCountNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'DCSpanModeRadioButton
        '
        Me.DCSpanModeRadioButton.AutoSize = True
        Me.DCSpanModeRadioButton.Location = New System.Drawing.Point(461, 70)
        Me.DCSpanModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCSpanModeRadioButton.Name = "DCSpanModeRadioButton"
        Me.DCSpanModeRadioButton.Size = New System.Drawing.Size(68, 24)
        Me.DCSpanModeRadioButton.TabIndex = 12
        Me.DCSpanModeRadioButton.Text = "Span"
        Me.DCSpanModeRadioButton.UseVisualStyleBackColor = True
        '
        'DCDurationModeRadioButton
        '
        Me.DCDurationModeRadioButton.AutoSize = True
        Me.DCDurationModeRadioButton.Location = New System.Drawing.Point(309, 70)
        Me.DCDurationModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCDurationModeRadioButton.Name = "DCDurationModeRadioButton"
        Me.DCDurationModeRadioButton.Size = New System.Drawing.Size(91, 24)
        Me.DCDurationModeRadioButton.TabIndex = 10
        Me.DCDurationModeRadioButton.Text = "Duration"
        Me.DCDurationModeRadioButton.UseVisualStyleBackColor = True
        '
        'DCCountModeRadioButton
        '
        Me.DCCountModeRadioButton.AutoSize = True
        Me.DCCountModeRadioButton.Location = New System.Drawing.Point(131, 70)
        Me.DCCountModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCountModeRadioButton.Name = "DCCountModeRadioButton"
        Me.DCCountModeRadioButton.Size = New System.Drawing.Size(73, 24)
        Me.DCCountModeRadioButton.TabIndex = 7
        Me.DCCountModeRadioButton.Text = "Count"
        Me.DCCountModeRadioButton.UseVisualStyleBackColor = True
        '
        'DCUnlimitedModeRadioButton
        '
        Me.DCUnlimitedModeRadioButton.AutoSize = True
        Me.DCUnlimitedModeRadioButton.Checked = True
        Me.DCUnlimitedModeRadioButton.Location = New System.Drawing.Point(20, 70)
        Me.DCUnlimitedModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCUnlimitedModeRadioButton.Name = "DCUnlimitedModeRadioButton"
        Me.DCUnlimitedModeRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.DCUnlimitedModeRadioButton.TabIndex = 6
        Me.DCUnlimitedModeRadioButton.TabStop = True
        Me.DCUnlimitedModeRadioButton.Text = "Unlimited"
        Me.DCUnlimitedModeRadioButton.UseVisualStyleBackColor = True
        '
        'StandardLoggingGroupBox
        '
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingTimePicker)
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingDatePicker)
        Me.StandardLoggingGroupBox.Controls.Add(Me.Label3)
        Me.StandardLoggingGroupBox.Controls.Add(Me.TriggeredLoggingCheckBox)
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingSetButton)
        Me.StandardLoggingGroupBox.Controls.Add(Me.Label5)
        Me.StandardLoggingGroupBox.Controls.Add(Me.Label1)
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingIntervalNumericUpDown)
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingDurationNumericUpDown)
        Me.StandardLoggingGroupBox.Controls.Add(Me.Label4)
        Me.StandardLoggingGroupBox.Controls.Add(Me.LoggingCountNumericUpDown)
        Me.StandardLoggingGroupBox.Controls.Add(Me.SpanModeRadioButton)
        Me.StandardLoggingGroupBox.Controls.Add(Me.DurationModeRadioButton)
        Me.StandardLoggingGroupBox.Controls.Add(Me.CountModeRadioButton)
        Me.StandardLoggingGroupBox.Controls.Add(Me.UnlimitedModeRadioButton)
        Me.StandardLoggingGroupBox.Enabled = False
        Me.StandardLoggingGroupBox.Location = New System.Drawing.Point(9, 70)
        Me.StandardLoggingGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StandardLoggingGroupBox.Name = "StandardLoggingGroupBox"
        Me.StandardLoggingGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StandardLoggingGroupBox.Size = New System.Drawing.Size(731, 196)
        Me.StandardLoggingGroupBox.TabIndex = 4
        Me.StandardLoggingGroupBox.TabStop = False
        Me.StandardLoggingGroupBox.Text = "Standard Logging"
        '
        'LoggingTimePicker
        '
        Me.LoggingTimePicker.Enabled = False
        Me.LoggingTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.LoggingTimePicker.Location = New System.Drawing.Point(611, 89)
        Me.LoggingTimePicker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingTimePicker.Name = "LoggingTimePicker"
        Me.LoggingTimePicker.ShowUpDown = True
        Me.LoggingTimePicker.Size = New System.Drawing.Size(105, 26)
        Me.LoggingTimePicker.TabIndex = 7
        '
        'LoggingDatePicker
        '
        Me.LoggingDatePicker.Enabled = False
        Me.LoggingDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.LoggingDatePicker.Location = New System.Drawing.Point(460, 89)
        Me.LoggingDatePicker.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingDatePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.LoggingDatePicker.MinDate = New Date(2019, 1, 1, 0, 0, 0, 0)
        Me.LoggingDatePicker.Name = "LoggingDatePicker"
        Me.LoggingDatePicker.Size = New System.Drawing.Size(128, 26)
        Me.LoggingDatePicker.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(531, 61)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Start at"
        '
        'TriggeredLoggingCheckBox
        '
        Me.TriggeredLoggingCheckBox.AutoSize = True
        Me.TriggeredLoggingCheckBox.Location = New System.Drawing.Point(305, 121)
        Me.TriggeredLoggingCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TriggeredLoggingCheckBox.Name = "TriggeredLoggingCheckBox"
        Me.TriggeredLoggingCheckBox.Size = New System.Drawing.Size(98, 24)
        Me.TriggeredLoggingCheckBox.TabIndex = 9
        Me.TriggeredLoggingCheckBox.Text = "Triggered"
        Me.TriggeredLoggingCheckBox.UseVisualStyleBackColor = True
        '
        'LoggingSetButton
        '
        Me.LoggingSetButton.Location = New System.Drawing.Point(609, 121)
        Me.LoggingSetButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingSetButton.Name = "LoggingSetButton"
        Me.LoggingSetButton.Size = New System.Drawing.Size(100, 29)
        Me.LoggingSetButton.TabIndex = 10
        Me.LoggingSetButton.Text = "Set"
        Me.LoggingSetButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(229, 124)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "s"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(405, 90)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "s"
        '
        'LoggingIntervalNumericUpDown
        '
        Me.LoggingIntervalNumericUpDown.DecimalPlaces = 1
        Me.LoggingIntervalNumericUpDown.Location = New System.Drawing.Point(131, 121)
        Me.LoggingIntervalNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingIntervalNumericUpDown.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.LoggingIntervalNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.LoggingIntervalNumericUpDown.Name = "LoggingIntervalNumericUpDown"
        Me.LoggingIntervalNumericUpDown.Size = New System.Drawing.Size(91, 26)
        Me.LoggingIntervalNumericUpDown.TabIndex = 8
        Me.LoggingIntervalNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'LoggingDurationNumericUpDown
        '
        Me.LoggingDurationNumericUpDown.DecimalPlaces = 1
        Me.LoggingDurationNumericUpDown.Enabled = False
        Me.LoggingDurationNumericUpDown.Location = New System.Drawing.Point(309, 89)
        Me.LoggingDurationNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingDurationNumericUpDown.Maximum = New Decimal(New Integer() {349000, 0, 0, 0})
        Me.LoggingDurationNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.LoggingDurationNumericUpDown.Name = "LoggingDurationNumericUpDown"
        Me.LoggingDurationNumericUpDown.Size = New System.Drawing.Size(89, 26)
        Me.LoggingDurationNumericUpDown.TabIndex = 5
        Me.LoggingDurationNumericUpDown.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 124)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Interval"
        '
        'LoggingCountNumericUpDown
        '
        Me.LoggingCountNumericUpDown.Enabled = False
        Me.LoggingCountNumericUpDown.Location = New System.Drawing.Point(131, 89)
        Me.LoggingCountNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingCountNumericUpDown.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.LoggingCountNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.LoggingCountNumericUpDown.Name = "LoggingCountNumericUpDown"
        Me.LoggingCountNumericUpDown.Size = New System.Drawing.Size(91, 26)
        Me.LoggingCountNumericUpDown.TabIndex = 4
        Me.LoggingCountNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SpanModeRadioButton
        '
        Me.SpanModeRadioButton.AutoSize = True
        Me.SpanModeRadioButton.Location = New System.Drawing.Point(460, 59)
        Me.SpanModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SpanModeRadioButton.Name = "SpanModeRadioButton"
        Me.SpanModeRadioButton.Size = New System.Drawing.Size(68, 24)
        Me.SpanModeRadioButton.TabIndex = 3
        Me.SpanModeRadioButton.Text = "Span"
        Me.SpanModeRadioButton.UseVisualStyleBackColor = True
        '
        'DurationModeRadioButton
        '
        Me.DurationModeRadioButton.AutoSize = True
        Me.DurationModeRadioButton.Location = New System.Drawing.Point(309, 59)
        Me.DurationModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DurationModeRadioButton.Name = "DurationModeRadioButton"
        Me.DurationModeRadioButton.Size = New System.Drawing.Size(91, 24)
        Me.DurationModeRadioButton.TabIndex = 2
        Me.DurationModeRadioButton.Text = "Duration"
        Me.DurationModeRadioButton.UseVisualStyleBackColor = True
        '
        'CountModeRadioButton
        '
        Me.CountModeRadioButton.AutoSize = True
        Me.CountModeRadioButton.Location = New System.Drawing.Point(131, 59)
        Me.CountModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CountModeRadioButton.Name = "CountModeRadioButton"
        Me.CountModeRadioButton.Size = New System.Drawing.Size(73, 24)
        Me.CountModeRadioButton.TabIndex = 1
        Me.CountModeRadioButton.Text = "Count"
        Me.CountModeRadioButton.UseVisualStyleBackColor = True
        '
        'UnlimitedModeRadioButton
        '
        Me.UnlimitedModeRadioButton.AutoSize = True
        Me.UnlimitedModeRadioButton.Checked = True
        Me.UnlimitedModeRadioButton.Location = New System.Drawing.Point(19, 59)
        Me.UnlimitedModeRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UnlimitedModeRadioButton.Name = "UnlimitedModeRadioButton"
        Me.UnlimitedModeRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.UnlimitedModeRadioButton.TabIndex = 0
        Me.UnlimitedModeRadioButton.TabStop = True
        Me.UnlimitedModeRadioButton.Text = "Unlimited"
        Me.UnlimitedModeRadioButton.UseVisualStyleBackColor = True
        '
        'LoggingDataGroupBox
        '
        Me.LoggingDataGroupBox.Controls.Add(Me.AutoRescanCheckBox)
        Me.LoggingDataGroupBox.Controls.Add(Me.Label6)
        Me.LoggingDataGroupBox.Controls.Add(Me.LogFileComboBox)
        Me.LoggingDataGroupBox.Controls.Add(Me.ImportProgressBar)
        Me.LoggingDataGroupBox.Controls.Add(Me.LoggingSaveButton)
        Me.LoggingDataGroupBox.Controls.Add(Me.LoggingDiagramButton)
        Me.LoggingDataGroupBox.Controls.Add(Me.DataSelectionGroupBox)
        Me.LoggingDataGroupBox.Controls.Add(Me.ChannelDataGroupBox)
        Me.LoggingDataGroupBox.Controls.Add(Me.FileDataGroupBox)
        Me.LoggingDataGroupBox.Controls.Add(Me.DataCompressionGroupBox)
        Me.LoggingDataGroupBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LoggingDataGroupBox.Location = New System.Drawing.Point(4, 368)
        Me.LoggingDataGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingDataGroupBox.Name = "LoggingDataGroupBox"
        Me.LoggingDataGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingDataGroupBox.Size = New System.Drawing.Size(750, 199)
        Me.LoggingDataGroupBox.TabIndex = 3
        Me.LoggingDataGroupBox.TabStop = False
        Me.LoggingDataGroupBox.Text = "Chart"
        '
        'AutoRescanCheckBox
        '
        Me.AutoRescanCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoRescanCheckBox.AutoSize = True
        Me.AutoRescanCheckBox.Checked = True
        Me.AutoRescanCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoRescanCheckBox.Location = New System.Drawing.Point(599, 108)
        Me.AutoRescanCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AutoRescanCheckBox.Name = "AutoRescanCheckBox"
        Me.AutoRescanCheckBox.Size = New System.Drawing.Size(153, 24)
        Me.AutoRescanCheckBox.TabIndex = 4
        Me.AutoRescanCheckBox.Text = "Rescan on Zoom"
        Me.AutoRescanCheckBox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 41)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Log file"
        '
        'LogFileComboBox
        '
        Me.LogFileComboBox.FormattingEnabled = True
        Me.LogFileComboBox.Location = New System.Drawing.Point(71, 39)
        Me.LogFileComboBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LogFileComboBox.Name = "LogFileComboBox"
        Me.LogFileComboBox.Size = New System.Drawing.Size(664, 28)
        Me.LogFileComboBox.TabIndex = 0
        '
        'ImportProgressBar
        '
        Me.ImportProgressBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImportProgressBar.Location = New System.Drawing.Point(449, 159)
        Me.ImportProgressBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ImportProgressBar.Name = "ImportProgressBar"
        Me.ImportProgressBar.Size = New System.Drawing.Size(289, 26)
        Me.ImportProgressBar.TabIndex = 6
        '
        'LoggingSaveButton
        '
        Me.LoggingSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LoggingSaveButton.Location = New System.Drawing.Point(229, 159)
        Me.LoggingSaveButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingSaveButton.Name = "LoggingSaveButton"
        Me.LoggingSaveButton.Size = New System.Drawing.Size(211, 29)
        Me.LoggingSaveButton.TabIndex = 6
        Me.LoggingSaveButton.Text = "Save as ..."
        Me.LoggingSaveButton.UseVisualStyleBackColor = True
        '
        'LoggingDiagramButton
        '
        Me.LoggingDiagramButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LoggingDiagramButton.Location = New System.Drawing.Point(9, 159)
        Me.LoggingDiagramButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingDiagramButton.Name = "LoggingDiagramButton"
        Me.LoggingDiagramButton.Size = New System.Drawing.Size(211, 29)
        Me.LoggingDiagramButton.TabIndex = 5
        Me.LoggingDiagramButton.Text = "Show Chart"
        Me.LoggingDiagramButton.UseVisualStyleBackColor = True
        '
        'DataSelectionGroupBox
        '
        Me.DataSelectionGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataSelectionGroupBox.Controls.Add(Me.PowerDataCheckBox)
        Me.DataSelectionGroupBox.Controls.Add(Me.CurrentDataCheckBox)
        Me.DataSelectionGroupBox.Controls.Add(Me.VoltageDataCheckBox)
        Me.DataSelectionGroupBox.Location = New System.Drawing.Point(9, 89)
        Me.DataSelectionGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataSelectionGroupBox.Name = "DataSelectionGroupBox"
        Me.DataSelectionGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataSelectionGroupBox.Size = New System.Drawing.Size(260, 60)
        Me.DataSelectionGroupBox.TabIndex = 2
        Me.DataSelectionGroupBox.TabStop = False
        Me.DataSelectionGroupBox.Text = "Data Selection"
        '
        'PowerDataCheckBox
        '
        Me.PowerDataCheckBox.AutoSize = True
        Me.PowerDataCheckBox.Location = New System.Drawing.Point(189, 21)
        Me.PowerDataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PowerDataCheckBox.Name = "PowerDataCheckBox"
        Me.PowerDataCheckBox.Size = New System.Drawing.Size(75, 24)
        Me.PowerDataCheckBox.TabIndex = 2
        Me.PowerDataCheckBox.Text = "Power"
        Me.PowerDataCheckBox.UseVisualStyleBackColor = True
        '
        'CurrentDataCheckBox
        '
        Me.CurrentDataCheckBox.AutoSize = True
        Me.CurrentDataCheckBox.Checked = True
        Me.CurrentDataCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrentDataCheckBox.Location = New System.Drawing.Point(99, 21)
        Me.CurrentDataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CurrentDataCheckBox.Name = "CurrentDataCheckBox"
        Me.CurrentDataCheckBox.Size = New System.Drawing.Size(84, 24)
        Me.CurrentDataCheckBox.TabIndex = 1
        Me.CurrentDataCheckBox.Text = "Current"
        Me.CurrentDataCheckBox.UseVisualStyleBackColor = True
        '
        'VoltageDataCheckBox
        '
        Me.VoltageDataCheckBox.AutoSize = True
        Me.VoltageDataCheckBox.Location = New System.Drawing.Point(9, 21)
        Me.VoltageDataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.VoltageDataCheckBox.Name = "VoltageDataCheckBox"
        Me.VoltageDataCheckBox.Size = New System.Drawing.Size(86, 24)
        Me.VoltageDataCheckBox.TabIndex = 0
        Me.VoltageDataCheckBox.Text = "Voltage"
        Me.VoltageDataCheckBox.UseVisualStyleBackColor = True
        '
        'ChannelDataGroupBox
        '
        Me.ChannelDataGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChannelDataGroupBox.Controls.Add(Me.Ch5DataCheckBox)
        Me.ChannelDataGroupBox.Controls.Add(Me.Ch4DataCheckBox)
        Me.ChannelDataGroupBox.Controls.Add(Me.Ch3DataCheckBox)
        Me.ChannelDataGroupBox.Controls.Add(Me.Ch2DataCheckBox)
        Me.ChannelDataGroupBox.Controls.Add(Me.Ch1DataCheckBox)
        Me.ChannelDataGroupBox.Location = New System.Drawing.Point(279, 89)
        Me.ChannelDataGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChannelDataGroupBox.Name = "ChannelDataGroupBox"
        Me.ChannelDataGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChannelDataGroupBox.Size = New System.Drawing.Size(309, 60)
        Me.ChannelDataGroupBox.TabIndex = 10
        Me.ChannelDataGroupBox.TabStop = False
        Me.ChannelDataGroupBox.Text = "Data From"
        '
        'Ch5DataCheckBox
        '
        Me.Ch5DataCheckBox.AutoSize = True
        Me.Ch5DataCheckBox.Location = New System.Drawing.Point(249, 21)
        Me.Ch5DataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch5DataCheckBox.Name = "Ch5DataCheckBox"
        Me.Ch5DataCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Ch5DataCheckBox.TabIndex = 7
        Me.Ch5DataCheckBox.Text = "Ch 5"
        Me.Ch5DataCheckBox.UseVisualStyleBackColor = True
        Me.Ch5DataCheckBox.Visible = False
        '
        'Ch4DataCheckBox
        '
        Me.Ch4DataCheckBox.AutoSize = True
        Me.Ch4DataCheckBox.Location = New System.Drawing.Point(189, 21)
        Me.Ch4DataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch4DataCheckBox.Name = "Ch4DataCheckBox"
        Me.Ch4DataCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Ch4DataCheckBox.TabIndex = 6
        Me.Ch4DataCheckBox.Text = "Ch 4"
        Me.Ch4DataCheckBox.UseVisualStyleBackColor = True
        '
        'Ch3DataCheckBox
        '
        Me.Ch3DataCheckBox.AutoSize = True
        Me.Ch3DataCheckBox.Location = New System.Drawing.Point(129, 21)
        Me.Ch3DataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch3DataCheckBox.Name = "Ch3DataCheckBox"
        Me.Ch3DataCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Ch3DataCheckBox.TabIndex = 5
        Me.Ch3DataCheckBox.Text = "Ch 3"
        Me.Ch3DataCheckBox.UseVisualStyleBackColor = True
        '
        'Ch2DataCheckBox
        '
        Me.Ch2DataCheckBox.AutoSize = True
        Me.Ch2DataCheckBox.Location = New System.Drawing.Point(69, 21)
        Me.Ch2DataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch2DataCheckBox.Name = "Ch2DataCheckBox"
        Me.Ch2DataCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Ch2DataCheckBox.TabIndex = 4
        Me.Ch2DataCheckBox.Text = "Ch 2"
        Me.Ch2DataCheckBox.UseVisualStyleBackColor = True
        '
        'Ch1DataCheckBox
        '
        Me.Ch1DataCheckBox.AutoSize = True
        Me.Ch1DataCheckBox.Checked = True
        Me.Ch1DataCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ch1DataCheckBox.Location = New System.Drawing.Point(9, 21)
        Me.Ch1DataCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch1DataCheckBox.Name = "Ch1DataCheckBox"
        Me.Ch1DataCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Ch1DataCheckBox.TabIndex = 3
        Me.Ch1DataCheckBox.Text = "Ch 1"
        Me.Ch1DataCheckBox.UseVisualStyleBackColor = True
        '
        'FileDataGroupBox
        '
        Me.FileDataGroupBox.Controls.Add(Me.AllFilesRadioButton)
        Me.FileDataGroupBox.Controls.Add(Me.SingleFileRadioButton)
        Me.FileDataGroupBox.Location = New System.Drawing.Point(9, 21)
        Me.FileDataGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FileDataGroupBox.Name = "FileDataGroupBox"
        Me.FileDataGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FileDataGroupBox.Size = New System.Drawing.Size(261, 60)
        Me.FileDataGroupBox.TabIndex = 1
        Me.FileDataGroupBox.TabStop = False
        Me.FileDataGroupBox.Text = "Data From"
        '
        'AllFilesRadioButton
        '
        Me.AllFilesRadioButton.AutoSize = True
        Me.AllFilesRadioButton.Checked = True
        Me.AllFilesRadioButton.Location = New System.Drawing.Point(125, 21)
        Me.AllFilesRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AllFilesRadioButton.Name = "AllFilesRadioButton"
        Me.AllFilesRadioButton.Size = New System.Drawing.Size(84, 24)
        Me.AllFilesRadioButton.TabIndex = 1
        Me.AllFilesRadioButton.TabStop = True
        Me.AllFilesRadioButton.Text = "All Files"
        Me.AllFilesRadioButton.UseVisualStyleBackColor = True
        '
        'SingleFileRadioButton
        '
        Me.SingleFileRadioButton.AutoSize = True
        Me.SingleFileRadioButton.Location = New System.Drawing.Point(9, 21)
        Me.SingleFileRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SingleFileRadioButton.Name = "SingleFileRadioButton"
        Me.SingleFileRadioButton.Size = New System.Drawing.Size(103, 24)
        Me.SingleFileRadioButton.TabIndex = 0
        Me.SingleFileRadioButton.Text = "Single File"
        Me.SingleFileRadioButton.UseVisualStyleBackColor = True
        '
        'DataCompressionGroupBox
        '
        Me.DataCompressionGroupBox.Controls.Add(Me.AverageRadioButton)
        Me.DataCompressionGroupBox.Controls.Add(Me.NegPeakRadioButton)
        Me.DataCompressionGroupBox.Controls.Add(Me.PosPeakRadioButton)
        Me.DataCompressionGroupBox.Location = New System.Drawing.Point(279, 90)
        Me.DataCompressionGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataCompressionGroupBox.Name = "DataCompressionGroupBox"
        Me.DataCompressionGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataCompressionGroupBox.Size = New System.Drawing.Size(309, 60)
        Me.DataCompressionGroupBox.TabIndex = 3
        Me.DataCompressionGroupBox.TabStop = False
        Me.DataCompressionGroupBox.Text = "Data Compression"
        '
        'AverageRadioButton
        '
        Me.AverageRadioButton.AutoSize = True
        Me.AverageRadioButton.Location = New System.Drawing.Point(211, 21)
        Me.AverageRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AverageRadioButton.Name = "AverageRadioButton"
        Me.AverageRadioButton.Size = New System.Drawing.Size(89, 24)
        Me.AverageRadioButton.TabIndex = 2
        Me.AverageRadioButton.TabStop = True
        Me.AverageRadioButton.Text = "Average"
        Me.AverageRadioButton.UseVisualStyleBackColor = True
        '
        'NegPeakRadioButton
        '
        Me.NegPeakRadioButton.AutoSize = True
        Me.NegPeakRadioButton.Location = New System.Drawing.Point(109, 21)
        Me.NegPeakRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NegPeakRadioButton.Name = "NegPeakRadioButton"
        Me.NegPeakRadioButton.Size = New System.Drawing.Size(99, 24)
        Me.NegPeakRadioButton.TabIndex = 1
        Me.NegPeakRadioButton.TabStop = True
        Me.NegPeakRadioButton.Text = "Neg Peak"
        Me.NegPeakRadioButton.UseVisualStyleBackColor = True
        '
        'PosPeakRadioButton
        '
        Me.PosPeakRadioButton.AutoSize = True
        Me.PosPeakRadioButton.Checked = True
        Me.PosPeakRadioButton.Location = New System.Drawing.Point(9, 21)
        Me.PosPeakRadioButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PosPeakRadioButton.Name = "PosPeakRadioButton"
        Me.PosPeakRadioButton.Size = New System.Drawing.Size(97, 24)
        Me.PosPeakRadioButton.TabIndex = 0
        Me.PosPeakRadioButton.TabStop = True
        Me.PosPeakRadioButton.Text = "Pos Peak"
        Me.PosPeakRadioButton.UseVisualStyleBackColor = True
        '
        'LoggingControlGroupBox
        '
        Me.LoggingControlGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LoggingControlGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.LoggingControlGroupBox.Controls.Add(Me.LiveStatisticsCheckBox)
        Me.LoggingControlGroupBox.Controls.Add(Me.LoggingProgressBar)
        Me.LoggingControlGroupBox.Controls.Add(Me.LoggingStopButton)
        Me.LoggingControlGroupBox.Controls.Add(Me.LoggingStartButton)
        Me.LoggingControlGroupBox.Controls.Add(Me.LiveChartCheckBox)
        Me.LoggingControlGroupBox.Controls.Add(Me.Label8)
        Me.LoggingControlGroupBox.Controls.Add(Me.ChartLengthNumericUpDown)
        Me.LoggingControlGroupBox.Location = New System.Drawing.Point(9, 291)
        Me.LoggingControlGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingControlGroupBox.Name = "LoggingControlGroupBox"
        Me.LoggingControlGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingControlGroupBox.Size = New System.Drawing.Size(749, 71)
        Me.LoggingControlGroupBox.TabIndex = 2
        Me.LoggingControlGroupBox.TabStop = False
        Me.LoggingControlGroupBox.Text = "Control"
        '
        'LiveStatisticsCheckBox
        '
        Me.LiveStatisticsCheckBox.AutoSize = True
        Me.LiveStatisticsCheckBox.Location = New System.Drawing.Point(469, 30)
        Me.LiveStatisticsCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveStatisticsCheckBox.Name = "LiveStatisticsCheckBox"
        Me.LiveStatisticsCheckBox.Size = New System.Drawing.Size(96, 24)
        Me.LiveStatisticsCheckBox.TabIndex = 4
        Me.LiveStatisticsCheckBox.Text = "Statistics"
        Me.LiveStatisticsCheckBox.UseVisualStyleBackColor = True
        '
        'LoggingProgressBar
        '
        Me.LoggingProgressBar.ForeColor = System.Drawing.Color.LimeGreen
        Me.LoggingProgressBar.Location = New System.Drawing.Point(569, 29)
        Me.LoggingProgressBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingProgressBar.Name = "LoggingProgressBar"
        Me.LoggingProgressBar.Size = New System.Drawing.Size(169, 26)
        Me.LoggingProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.LoggingProgressBar.TabIndex = 3
        Me.LoggingProgressBar.Visible = False
        '
        'LoggingStopButton
        '
        Me.LoggingStopButton.Enabled = False
        Me.LoggingStopButton.Location = New System.Drawing.Point(131, 25)
        Me.LoggingStopButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingStopButton.Name = "LoggingStopButton"
        Me.LoggingStopButton.Size = New System.Drawing.Size(100, 29)
        Me.LoggingStopButton.TabIndex = 1
        Me.LoggingStopButton.Text = "Stop"
        Me.LoggingStopButton.UseVisualStyleBackColor = True
        '
        'LoggingStartButton
        '
        Me.LoggingStartButton.BackColor = System.Drawing.Color.Transparent
        Me.LoggingStartButton.Enabled = False
        Me.LoggingStartButton.Location = New System.Drawing.Point(19, 25)
        Me.LoggingStartButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoggingStartButton.Name = "LoggingStartButton"
        Me.LoggingStartButton.Size = New System.Drawing.Size(100, 29)
        Me.LoggingStartButton.TabIndex = 0
        Me.LoggingStartButton.Text = "Start"
        Me.LoggingStartButton.UseVisualStyleBackColor = False
        '
        'LiveChartCheckBox
        '
        Me.LiveChartCheckBox.AutoSize = True
        Me.LiveChartCheckBox.Location = New System.Drawing.Point(244, 30)
        Me.LiveChartCheckBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveChartCheckBox.Name = "LiveChartCheckBox"
        Me.LiveChartCheckBox.Size = New System.Drawing.Size(102, 24)
        Me.LiveChartCheckBox.TabIndex = 2
        Me.LiveChartCheckBox.Text = "Live Chart"
        Me.LiveChartCheckBox.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(445, 31)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 20)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "s"
        '
        'ChartLengthNumericUpDown
        '
        Me.ChartLengthNumericUpDown.DecimalPlaces = 1
        Me.ChartLengthNumericUpDown.Location = New System.Drawing.Point(351, 29)
        Me.ChartLengthNumericUpDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartLengthNumericUpDown.Maximum = New Decimal(New Integer() {349000, 0, 0, 0})
        Me.ChartLengthNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ChartLengthNumericUpDown.Name = "ChartLengthNumericUpDown"
        Me.ChartLengthNumericUpDown.Size = New System.Drawing.Size(89, 26)
        Me.ChartLengthNumericUpDown.TabIndex = 3
        Me.ChartLengthNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ChannelControlGroupBox
        '
        Me.ChannelControlGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChannelControlGroupBox.Controls.Add(Me.DCCh5Button)
        Me.ChannelControlGroupBox.Controls.Add(Me.LiveChartCheckBox2)
        Me.ChannelControlGroupBox.Controls.Add(Me.Label24)
        Me.ChannelControlGroupBox.Controls.Add(Me.ChartLengthNumericUpDown2)
        Me.ChannelControlGroupBox.Controls.Add(Me.DCCh4Button)
        Me.ChannelControlGroupBox.Controls.Add(Me.DCCh3Button)
        Me.ChannelControlGroupBox.Controls.Add(Me.DCCh2Button)
        Me.ChannelControlGroupBox.Controls.Add(Me.DCCh1Button)
        Me.ChannelControlGroupBox.Location = New System.Drawing.Point(9, 291)
        Me.ChannelControlGroupBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChannelControlGroupBox.Name = "ChannelControlGroupBox"
        Me.ChannelControlGroupBox.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChannelControlGroupBox.Size = New System.Drawing.Size(749, 71)
        Me.ChannelControlGroupBox.TabIndex = 1
        Me.ChannelControlGroupBox.TabStop = False
        Me.ChannelControlGroupBox.Text = "Control"
        '
        'DCCh5Button
        '
        Me.DCCh5Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DCCh5Button.Location = New System.Drawing.Point(426, 25)
        Me.DCCh5Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh5Button.Name = "DCCh5Button"
        Me.DCCh5Button.Size = New System.Drawing.Size(94, 29)
        Me.DCCh5Button.TabIndex = 20
        Me.DCCh5Button.Text = "Channel 5"
        Me.DCCh5Button.UseVisualStyleBackColor = True
        '
        'LiveChartCheckBox2
        '
        Me.LiveChartCheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LiveChartCheckBox2.AutoSize = True
        Me.LiveChartCheckBox2.Location = New System.Drawing.Point(544, 27)
        Me.LiveChartCheckBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveChartCheckBox2.Name = "LiveChartCheckBox2"
        Me.LiveChartCheckBox2.Size = New System.Drawing.Size(102, 24)
        Me.LiveChartCheckBox2.TabIndex = 5
        Me.LiveChartCheckBox2.Text = "Live Chart"
        Me.LiveChartCheckBox2.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(711, 31)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 20)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "s"
        '
        'ChartLengthNumericUpDown2
        '
        Me.ChartLengthNumericUpDown2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChartLengthNumericUpDown2.Location = New System.Drawing.Point(644, 29)
        Me.ChartLengthNumericUpDown2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartLengthNumericUpDown2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ChartLengthNumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ChartLengthNumericUpDown2.Name = "ChartLengthNumericUpDown2"
        Me.ChartLengthNumericUpDown2.Size = New System.Drawing.Size(61, 26)
        Me.ChartLengthNumericUpDown2.TabIndex = 6
        Me.ChartLengthNumericUpDown2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'DCCh4Button
        '
        Me.DCCh4Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DCCh4Button.Location = New System.Drawing.Point(325, 25)
        Me.DCCh4Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh4Button.Name = "DCCh4Button"
        Me.DCCh4Button.Size = New System.Drawing.Size(94, 29)
        Me.DCCh4Button.TabIndex = 4
        Me.DCCh4Button.Text = "Channel 4"
        Me.DCCh4Button.UseVisualStyleBackColor = True
        '
        'DCCh3Button
        '
        Me.DCCh3Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DCCh3Button.Location = New System.Drawing.Point(224, 25)
        Me.DCCh3Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh3Button.Name = "DCCh3Button"
        Me.DCCh3Button.Size = New System.Drawing.Size(94, 29)
        Me.DCCh3Button.TabIndex = 3
        Me.DCCh3Button.Text = "Channel 3"
        Me.DCCh3Button.UseVisualStyleBackColor = True
        '
        'DCCh2Button
        '
        Me.DCCh2Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DCCh2Button.Location = New System.Drawing.Point(121, 25)
        Me.DCCh2Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh2Button.Name = "DCCh2Button"
        Me.DCCh2Button.Size = New System.Drawing.Size(94, 29)
        Me.DCCh2Button.TabIndex = 2
        Me.DCCh2Button.Text = "Channel 2"
        Me.DCCh2Button.UseVisualStyleBackColor = True
        '
        'DCCh1Button
        '
        Me.DCCh1Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DCCh1Button.Location = New System.Drawing.Point(19, 25)
        Me.DCCh1Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DCCh1Button.Name = "DCCh1Button"
        Me.DCCh1Button.Size = New System.Drawing.Size(94, 29)
        Me.DCCh1Button.TabIndex = 1
        Me.DCCh1Button.Text = "Channel 1"
        Me.DCCh1Button.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ProtocolComboBox)
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 604)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 46)
        Me.Panel1.TabIndex = 18
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FLogTimer
        '
        Me.FLogTimer.Interval = 25
        '
        'LogTimer
        '
        Me.LogTimer.Interval = 200
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(766, 650)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(784, 951)
        Me.MinimumSize = New System.Drawing.Size(784, 572)
        Me.Name = "Form1"
        Me.Text = "NGx Logging & Charting Tool"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.RCTabPage.ResumeLayout(False)
        Me.EnvironmentGroupBox.ResumeLayout(False)
        Me.EnvironmentGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.InstrumentInfoGroupBox.ResumeLayout(False)
        Me.InstrumentInfoGroupBox.PerformLayout()
        Me.ConnectionGroupBox.ResumeLayout(False)
        Me.ConnectionGroupBox.PerformLayout()
        Me.LoggingTabPage.ResumeLayout(False)
        Me.LoggingConfigureGroupBox.ResumeLayout(False)
        Me.LoggingSpeedGroupBox.ResumeLayout(False)
        Me.LoggingSpeedGroupBox.PerformLayout()
        Me.FastLoggingGroupBox.ResumeLayout(False)
        Me.FastLoggingGroupBox.PerformLayout()
        Me.RangeGroupBox.ResumeLayout(False)
        Me.RangeGroupBox.PerformLayout()
        CType(Me.FLogDurationNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataCollectionGroupBox.ResumeLayout(False)
        Me.DataCollectionGroupBox.PerformLayout()
        Me.DCLogFileGroupBox.ResumeLayout(False)
        Me.DCLogFileGroupBox.PerformLayout()
        CType(Me.DCIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DCDurationNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DCCountNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StandardLoggingGroupBox.ResumeLayout(False)
        Me.StandardLoggingGroupBox.PerformLayout()
        CType(Me.LoggingIntervalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoggingDurationNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoggingCountNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoggingDataGroupBox.ResumeLayout(False)
        Me.LoggingDataGroupBox.PerformLayout()
        Me.DataSelectionGroupBox.ResumeLayout(False)
        Me.DataSelectionGroupBox.PerformLayout()
        Me.ChannelDataGroupBox.ResumeLayout(False)
        Me.ChannelDataGroupBox.PerformLayout()
        Me.FileDataGroupBox.ResumeLayout(False)
        Me.FileDataGroupBox.PerformLayout()
        Me.DataCompressionGroupBox.ResumeLayout(False)
        Me.DataCompressionGroupBox.PerformLayout()
        Me.LoggingControlGroupBox.ResumeLayout(False)
        Me.LoggingControlGroupBox.PerformLayout()
        CType(Me.ChartLengthNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChannelControlGroupBox.ResumeLayout(False)
        Me.ChannelControlGroupBox.PerformLayout()
        CType(Me.ChartLengthNumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
