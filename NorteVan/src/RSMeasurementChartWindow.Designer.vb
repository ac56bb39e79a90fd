Partial Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSMeasurementChart))
        Me.MyChartDisplay = New DordeNia.WChartDisplay()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RescanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValueXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValueOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToEndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnlargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShrinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetweenCursorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculateValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHistogramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistEntireToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSelectedHistogramsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedEntireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulseMeasurementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulseEntireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulseCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineOperationModesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalyzeOperationModesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalyzeEntireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalyzeCursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveOriginalSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Savex3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Savex6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Savex12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyOriginalSizeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copyx3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copyx6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copyx12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHorizontalCursorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoLabel = New System.Windows.Forms.Label()
        Me.SectionPanel = New System.Windows.Forms.Panel()
        Me.LeftTextBox = New System.Windows.Forms.TextBox()
        Me.RightTextBox = New System.Windows.Forms.TextBox()
        Me.ControlsPanel = New System.Windows.Forms.Panel()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.RescanButton = New System.Windows.Forms.Button()
        Me.ShowLabelsButton = New System.Windows.Forms.Button()
        Me.OToEndButton = New System.Windows.Forms.Button()
        Me.SetOPositionButton = New System.Windows.Forms.Button()
        Me.CenterOButton = New System.Windows.Forms.Button()
        Me.ShowOButton = New System.Windows.Forms.Button()
        Me.SetXPositionButton = New System.Windows.Forms.Button()
        Me.XToStartButton = New System.Windows.Forms.Button()
        Me.CenterXButton = New System.Windows.Forms.Button()
        Me.ShowXButton = New System.Windows.Forms.Button()
        Me.BetweenCursorsButton = New System.Windows.Forms.Button()
        Me.RestoreIntervalButton = New System.Windows.Forms.Button()
        Me.ZoomInButton = New System.Windows.Forms.Button()
        Me.ZoomOutButton = New System.Windows.Forms.Button()
        Me.ShowAllButton = New System.Windows.Forms.Button()
        Me.ChangeScaleButton = New System.Windows.Forms.Button()
        Me.GoToEndButton = New System.Windows.Forms.Button()
        Me.FastRightButton = New System.Windows.Forms.Button()
        Me.RightButton = New System.Windows.Forms.Button()
        Me.LeftButton = New System.Windows.Forms.Button()
        Me.FastLeftButton = New System.Windows.Forms.Button()
        Me.GoToStartButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SectionPanel.SuspendLayout()
        Me.ControlsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyChartDisplay
        '
        Me.MyChartDisplay.AllowDrop = True
        Me.MyChartDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.MyChartDisplay.BackgroundImage = CType(resources.GetObject("MyChartDisplay.BackgroundImage"),System.Drawing.Image)
        Me.MyChartDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MyChartDisplay.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MyChartDisplay.DebugAnalyse = DordeNia.DebugAnalyseMode.None
        Me.MyChartDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyChartDisplay.DragObjectsUseTextData = True
        Me.MyChartDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MyChartDisplay.Location = New System.Drawing.Point(0, 10)
        Me.MyChartDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.MyChartDisplay.Name = "MyChartDisplay"
        Me.MyChartDisplay.Size = New System.Drawing.Size(509, 295)
        Me.MyChartDisplay.TabIndex = 1
        Me.MyChartDisplay.UseContextMenuSeparator = False
        Me.MyChartDisplay.UseKeyboardFocus = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RescanToolStripMenuItem, Me.XCursorToolStripMenuItem, Me.OCursorToolStripMenuItem, Me.ChangeScaleToolStripMenuItem, Me.ToLeftToolStripMenuItem, Me.ToRightToolStripMenuItem, Me.FastLeftToolStripMenuItem, Me.FastRightToolStripMenuItem, Me.ToStartToolStripMenuItem, Me.ToEndToolStripMenuItem, Me.EnlargeToolStripMenuItem, Me.ShrinkToolStripMenuItem, Me.ShowAllToolStripMenuItem, Me.BetweenCursorsToolStripMenuItem, Me.CalculateValuesToolStripMenuItem, Me.ShowHistogramToolStripMenuItem, Me.ShowSelectedHistogramsToolStripMenuItem, Me.PulseMeasurementToolStripMenuItem, Me.DefineOperationModesToolStripMenuItem, Me.AnalyzeOperationModesToolStripMenuItem, Me.SaveScreenshotToolStripMenuItem, Me.CopyScreenshotToolStripMenuItem, Me.ShowHorizontalCursorsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(212, 510)
        '
        'RescanToolStripMenuItem
        '
        Me.RescanToolStripMenuItem.Name = "RescanToolStripMenuItem"
        Me.RescanToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RescanToolStripMenuItem.Text = "Rescan"
        Me.RescanToolStripMenuItem.Visible = False
        '
        'XCursorToolStripMenuItem
        '
        Me.XCursorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowXToolStripMenuItem, Me.CenterXToolStripMenuItem, Me.ValueXToolStripMenuItem})
        Me.XCursorToolStripMenuItem.Name = "XCursorToolStripMenuItem"
        Me.XCursorToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.XCursorToolStripMenuItem.Text = "X-Cursor"
        '
        'ShowXToolStripMenuItem
        '
        Me.ShowXToolStripMenuItem.Name = "ShowXToolStripMenuItem"
        Me.ShowXToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ShowXToolStripMenuItem.Text = "Show"
        '
        'CenterXToolStripMenuItem
        '
        Me.CenterXToolStripMenuItem.Enabled = False
        Me.CenterXToolStripMenuItem.Name = "CenterXToolStripMenuItem"
        Me.CenterXToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CenterXToolStripMenuItem.Text = "Center of Chart"
        '
        'ValueXToolStripMenuItem
        '
        Me.ValueXToolStripMenuItem.Enabled = False
        Me.ValueXToolStripMenuItem.Name = "ValueXToolStripMenuItem"
        Me.ValueXToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ValueXToolStripMenuItem.Text = "Set to Value"
        '
        'OCursorToolStripMenuItem
        '
        Me.OCursorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowOToolStripMenuItem, Me.CenterOToolStripMenuItem, Me.ValueOToolStripMenuItem})
        Me.OCursorToolStripMenuItem.Name = "OCursorToolStripMenuItem"
        Me.OCursorToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.OCursorToolStripMenuItem.Text = "O-Cursor"
        '
        'ShowOToolStripMenuItem
        '
        Me.ShowOToolStripMenuItem.Name = "ShowOToolStripMenuItem"
        Me.ShowOToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ShowOToolStripMenuItem.Text = "Show"
        '
        'CenterOToolStripMenuItem
        '
        Me.CenterOToolStripMenuItem.Enabled = False
        Me.CenterOToolStripMenuItem.Name = "CenterOToolStripMenuItem"
        Me.CenterOToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CenterOToolStripMenuItem.Text = "Center of Chart"
        '
        'ValueOToolStripMenuItem
        '
        Me.ValueOToolStripMenuItem.Enabled = False
        Me.ValueOToolStripMenuItem.Name = "ValueOToolStripMenuItem"
        Me.ValueOToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ValueOToolStripMenuItem.Text = "Set to Value"
        '
        'ChangeScaleToolStripMenuItem
        '
        Me.ChangeScaleToolStripMenuItem.Name = "ChangeScaleToolStripMenuItem"
        Me.ChangeScaleToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ChangeScaleToolStripMenuItem.Text = "Change Scale"
        '
        'ToLeftToolStripMenuItem
        '
        Me.ToLeftToolStripMenuItem.Name = "ToLeftToolStripMenuItem"
        Me.ToLeftToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ToLeftToolStripMenuItem.Text = "<"
        '
        'ToRightToolStripMenuItem
        '
        Me.ToRightToolStripMenuItem.Name = "ToRightToolStripMenuItem"
        Me.ToRightToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ToRightToolStripMenuItem.Text = ">"
        '
        'FastLeftToolStripMenuItem
        '
        Me.FastLeftToolStripMenuItem.Name = "FastLeftToolStripMenuItem"
        Me.FastLeftToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.FastLeftToolStripMenuItem.Text = "<<"
        '
        'FastRightToolStripMenuItem
        '
        Me.FastRightToolStripMenuItem.Name = "FastRightToolStripMenuItem"
        Me.FastRightToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.FastRightToolStripMenuItem.Text = ">>"
        '
        'ToStartToolStripMenuItem
        '
        Me.ToStartToolStripMenuItem.Name = "ToStartToolStripMenuItem"
        Me.ToStartToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ToStartToolStripMenuItem.Text = "|<<"
        '
        'ToEndToolStripMenuItem
        '
        Me.ToEndToolStripMenuItem.Name = "ToEndToolStripMenuItem"
        Me.ToEndToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ToEndToolStripMenuItem.Text = ">>|"
        '
        'EnlargeToolStripMenuItem
        '
        Me.EnlargeToolStripMenuItem.Name = "EnlargeToolStripMenuItem"
        Me.EnlargeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.EnlargeToolStripMenuItem.Text = "<|+|>"
        '
        'ShrinkToolStripMenuItem
        '
        Me.ShrinkToolStripMenuItem.Name = "ShrinkToolStripMenuItem"
        Me.ShrinkToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShrinkToolStripMenuItem.Text = ">|-|<"
        '
        'ShowAllToolStripMenuItem
        '
        Me.ShowAllToolStripMenuItem.Name = "ShowAllToolStripMenuItem"
        Me.ShowAllToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShowAllToolStripMenuItem.Text = "|<--->|"
        '
        'BetweenCursorsToolStripMenuItem
        '
        Me.BetweenCursorsToolStripMenuItem.Enabled = False
        Me.BetweenCursorsToolStripMenuItem.Name = "BetweenCursorsToolStripMenuItem"
        Me.BetweenCursorsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.BetweenCursorsToolStripMenuItem.Text = "X<--->O"
        '
        'CalculateValuesToolStripMenuItem
        '
        Me.CalculateValuesToolStripMenuItem.Enabled = False
        Me.CalculateValuesToolStripMenuItem.Name = "CalculateValuesToolStripMenuItem"
        Me.CalculateValuesToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CalculateValuesToolStripMenuItem.Text = "Calculate Values"
        '
        'ShowHistogramToolStripMenuItem
        '
        Me.ShowHistogramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HistEntireToolStripMenuItem1, Me.HistCursorToolStripMenuItem})
        Me.ShowHistogramToolStripMenuItem.Name = "ShowHistogramToolStripMenuItem"
        Me.ShowHistogramToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShowHistogramToolStripMenuItem.Text = "Show Histogram"
        '
        'HistEntireToolStripMenuItem1
        '
        Me.HistEntireToolStripMenuItem1.Name = "HistEntireToolStripMenuItem1"
        Me.HistEntireToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.HistEntireToolStripMenuItem1.Text = "Entire Waveform"
        '
        'HistCursorToolStripMenuItem
        '
        Me.HistCursorToolStripMenuItem.Enabled = False
        Me.HistCursorToolStripMenuItem.Name = "HistCursorToolStripMenuItem"
        Me.HistCursorToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HistCursorToolStripMenuItem.Text = "Between Cursors"
        '
        'ShowSelectedHistogramsToolStripMenuItem
        '
        Me.ShowSelectedHistogramsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectedEntireToolStripMenuItem, Me.SelectedCursorToolStripMenuItem})
        Me.ShowSelectedHistogramsToolStripMenuItem.Name = "ShowSelectedHistogramsToolStripMenuItem"
        Me.ShowSelectedHistogramsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShowSelectedHistogramsToolStripMenuItem.Text = "ShowSelected Histograms"
        '
        'SelectedEntireToolStripMenuItem
        '
        Me.SelectedEntireToolStripMenuItem.Name = "SelectedEntireToolStripMenuItem"
        Me.SelectedEntireToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SelectedEntireToolStripMenuItem.Text = "Entire Waveform"
        '
        'SelectedCursorToolStripMenuItem
        '
        Me.SelectedCursorToolStripMenuItem.Enabled = False
        Me.SelectedCursorToolStripMenuItem.Name = "SelectedCursorToolStripMenuItem"
        Me.SelectedCursorToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SelectedCursorToolStripMenuItem.Text = "Between Cursors"
        '
        'PulseMeasurementToolStripMenuItem
        '
        Me.PulseMeasurementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PulseEntireToolStripMenuItem, Me.PulseCursorToolStripMenuItem})
        Me.PulseMeasurementToolStripMenuItem.Name = "PulseMeasurementToolStripMenuItem"
        Me.PulseMeasurementToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.PulseMeasurementToolStripMenuItem.Text = "Pulse Measurement"
        '
        'PulseEntireToolStripMenuItem
        '
        Me.PulseEntireToolStripMenuItem.Name = "PulseEntireToolStripMenuItem"
        Me.PulseEntireToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PulseEntireToolStripMenuItem.Text = "Entire Waveform"
        '
        'PulseCursorToolStripMenuItem
        '
        Me.PulseCursorToolStripMenuItem.Enabled = False
        Me.PulseCursorToolStripMenuItem.Name = "PulseCursorToolStripMenuItem"
        Me.PulseCursorToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PulseCursorToolStripMenuItem.Text = "Between Cursors"
        '
        'DefineOperationModesToolStripMenuItem
        '
        Me.DefineOperationModesToolStripMenuItem.Name = "DefineOperationModesToolStripMenuItem"
        Me.DefineOperationModesToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DefineOperationModesToolStripMenuItem.Text = "Define Operation Modes"
        '
        'AnalyzeOperationModesToolStripMenuItem
        '
        Me.AnalyzeOperationModesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalyzeEntireToolStripMenuItem, Me.AnalyzeCursorToolStripMenuItem})
        Me.AnalyzeOperationModesToolStripMenuItem.Name = "AnalyzeOperationModesToolStripMenuItem"
        Me.AnalyzeOperationModesToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AnalyzeOperationModesToolStripMenuItem.Text = "Analyze Operation Modes"
        '
        'AnalyzeEntireToolStripMenuItem
        '
        Me.AnalyzeEntireToolStripMenuItem.Name = "AnalyzeEntireToolStripMenuItem"
        Me.AnalyzeEntireToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AnalyzeEntireToolStripMenuItem.Text = "Entire Waveform"
        '
        'AnalyzeCursorToolStripMenuItem
        '
        Me.AnalyzeCursorToolStripMenuItem.Enabled = False
        Me.AnalyzeCursorToolStripMenuItem.Name = "AnalyzeCursorToolStripMenuItem"
        Me.AnalyzeCursorToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AnalyzeCursorToolStripMenuItem.Text = "Between Cursors"
        '
        'SaveScreenshotToolStripMenuItem
        '
        Me.SaveScreenshotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveOriginalSizeToolStripMenuItem, Me.Savex3ToolStripMenuItem, Me.Savex6ToolStripMenuItem, Me.Savex12ToolStripMenuItem})
        Me.SaveScreenshotToolStripMenuItem.Name = "SaveScreenshotToolStripMenuItem"
        Me.SaveScreenshotToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SaveScreenshotToolStripMenuItem.Text = "Save Screenshot"
        '
        'SaveOriginalSizeToolStripMenuItem
        '
        Me.SaveOriginalSizeToolStripMenuItem.Name = "SaveOriginalSizeToolStripMenuItem"
        Me.SaveOriginalSizeToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.SaveOriginalSizeToolStripMenuItem.Text = "Original Size"
        '
        'Savex3ToolStripMenuItem
        '
        Me.Savex3ToolStripMenuItem.Name = "Savex3ToolStripMenuItem"
        Me.Savex3ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Savex3ToolStripMenuItem.Text = "Enlarge x 3"
        '
        'Savex6ToolStripMenuItem
        '
        Me.Savex6ToolStripMenuItem.Name = "Savex6ToolStripMenuItem"
        Me.Savex6ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Savex6ToolStripMenuItem.Text = "Enlarge x 6"
        '
        'Savex12ToolStripMenuItem
        '
        Me.Savex12ToolStripMenuItem.Name = "Savex12ToolStripMenuItem"
        Me.Savex12ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Savex12ToolStripMenuItem.Text = "Enlarge x 12"
        '
        'CopyScreenshotToolStripMenuItem
        '
        Me.CopyScreenshotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyOriginalSizeToolStripMenuItem1, Me.Copyx3ToolStripMenuItem, Me.Copyx6ToolStripMenuItem, Me.Copyx12ToolStripMenuItem})
        Me.CopyScreenshotToolStripMenuItem.Name = "CopyScreenshotToolStripMenuItem"
        Me.CopyScreenshotToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CopyScreenshotToolStripMenuItem.Text = "Copy Screenshot"
        '
        'CopyOriginalSizeToolStripMenuItem1
        '
        Me.CopyOriginalSizeToolStripMenuItem1.Name = "CopyOriginalSizeToolStripMenuItem1"
        Me.CopyOriginalSizeToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.CopyOriginalSizeToolStripMenuItem1.Text = "Original Size"
        '
        'Copyx3ToolStripMenuItem
        '
        Me.Copyx3ToolStripMenuItem.Name = "Copyx3ToolStripMenuItem"
        Me.Copyx3ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Copyx3ToolStripMenuItem.Text = "Enlarge x 3"
        '
        'Copyx6ToolStripMenuItem
        '
        Me.Copyx6ToolStripMenuItem.Name = "Copyx6ToolStripMenuItem"
        Me.Copyx6ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Copyx6ToolStripMenuItem.Text = "Enlarge x 6"
        '
        'Copyx12ToolStripMenuItem
        '
        Me.Copyx12ToolStripMenuItem.Name = "Copyx12ToolStripMenuItem"
        Me.Copyx12ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.Copyx12ToolStripMenuItem.Text = "Enlarge x 12"
        '
        'ShowHorizontalCursorsToolStripMenuItem
        '
        Me.ShowHorizontalCursorsToolStripMenuItem.Name = "ShowHorizontalCursorsToolStripMenuItem"
        Me.ShowHorizontalCursorsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShowHorizontalCursorsToolStripMenuItem.Text = "Show Horizontal Cursors"
        '
        'LogoLabel
        '
        Me.LogoLabel.BackColor = System.Drawing.Color.Transparent
        Me.LogoLabel.Image = CType(resources.GetObject("LogoLabel.Image"),System.Drawing.Image)
        Me.LogoLabel.Location = New System.Drawing.Point(440, 20)
        Me.LogoLabel.Name = "LogoLabel"
        Me.LogoLabel.Size = New System.Drawing.Size(32, 32)
        Me.LogoLabel.TabIndex = 2
        Me.LogoLabel.Visible = False
        '
        'SectionPanel
        '
        Me.SectionPanel.BackColor = System.Drawing.Color.SeaGreen
        Me.SectionPanel.Controls.Add(Me.LeftTextBox)
        Me.SectionPanel.Controls.Add(Me.RightTextBox)
        Me.SectionPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SectionPanel.Location = New System.Drawing.Point(0, 0)
        Me.SectionPanel.Name = "SectionPanel"
        Me.SectionPanel.Size = New System.Drawing.Size(509, 10)
        Me.SectionPanel.TabIndex = 3
        '
        'LeftTextBox
        '
        Me.LeftTextBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LeftTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LeftTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftTextBox.Location = New System.Drawing.Point(0, 0)
        Me.LeftTextBox.Name = "LeftTextBox"
        Me.LeftTextBox.Size = New System.Drawing.Size(100, 13)
        Me.LeftTextBox.TabIndex = 1
        '
        'RightTextBox
        '
        Me.RightTextBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RightTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RightTextBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightTextBox.Location = New System.Drawing.Point(409, 0)
        Me.RightTextBox.Name = "RightTextBox"
        Me.RightTextBox.Size = New System.Drawing.Size(100, 13)
        Me.RightTextBox.TabIndex = 0
        '
        'ControlsPanel
        '
        Me.ControlsPanel.Controls.Add(Me.CalculateButton)
        Me.ControlsPanel.Controls.Add(Me.RescanButton)
        Me.ControlsPanel.Controls.Add(Me.ShowLabelsButton)
        Me.ControlsPanel.Controls.Add(Me.OToEndButton)
        Me.ControlsPanel.Controls.Add(Me.SetOPositionButton)
        Me.ControlsPanel.Controls.Add(Me.CenterOButton)
        Me.ControlsPanel.Controls.Add(Me.ShowOButton)
        Me.ControlsPanel.Controls.Add(Me.SetXPositionButton)
        Me.ControlsPanel.Controls.Add(Me.XToStartButton)
        Me.ControlsPanel.Controls.Add(Me.CenterXButton)
        Me.ControlsPanel.Controls.Add(Me.ShowXButton)
        Me.ControlsPanel.Controls.Add(Me.BetweenCursorsButton)
        Me.ControlsPanel.Controls.Add(Me.RestoreIntervalButton)
        Me.ControlsPanel.Controls.Add(Me.ZoomInButton)
        Me.ControlsPanel.Controls.Add(Me.ZoomOutButton)
        Me.ControlsPanel.Controls.Add(Me.ShowAllButton)
        Me.ControlsPanel.Controls.Add(Me.ChangeScaleButton)
        Me.ControlsPanel.Controls.Add(Me.GoToEndButton)
        Me.ControlsPanel.Controls.Add(Me.FastRightButton)
        Me.ControlsPanel.Controls.Add(Me.RightButton)
        Me.ControlsPanel.Controls.Add(Me.LeftButton)
        Me.ControlsPanel.Controls.Add(Me.FastLeftButton)
        Me.ControlsPanel.Controls.Add(Me.GoToStartButton)
        Me.ControlsPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ControlsPanel.Location = New System.Drawing.Point(0, 305)
        Me.ControlsPanel.Name = "ControlsPanel"
        Me.ControlsPanel.Size = New System.Drawing.Size(509, 51)
        Me.ControlsPanel.TabIndex = 4
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CalculateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CalculateButton.Enabled = False
        Me.CalculateButton.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.Image = CType(resources.GetObject("CalculateButton.Image"),System.Drawing.Image)
        Me.CalculateButton.Location = New System.Drawing.Point(387, 26)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(34, 19)
        Me.CalculateButton.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.CalculateButton, "Calculate")
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'RescanButton
        '
        Me.RescanButton.BackgroundImage = CType(resources.GetObject("RescanButton.BackgroundImage"),System.Drawing.Image)
        Me.RescanButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RescanButton.Location = New System.Drawing.Point(423, 5)
        Me.RescanButton.Name = "RescanButton"
        Me.RescanButton.Size = New System.Drawing.Size(34, 19)
        Me.RescanButton.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.RescanButton, "Rescan")
        Me.RescanButton.UseVisualStyleBackColor = True
        '
        'ShowLabelsButton
        '
        Me.ShowLabelsButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ShowLabelsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowLabelsButton.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowLabelsButton.Image = CType(resources.GetObject("ShowLabelsButton.Image"),System.Drawing.Image)
        Me.ShowLabelsButton.Location = New System.Drawing.Point(387, 5)
        Me.ShowLabelsButton.Name = "ShowLabelsButton"
        Me.ShowLabelsButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowLabelsButton.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ShowLabelsButton, "Show / hide cursor labels")
        Me.ShowLabelsButton.UseVisualStyleBackColor = False
        '
        'OToEndButton
        '
        Me.OToEndButton.BackgroundImage = CType(resources.GetObject("OToEndButton.BackgroundImage"),System.Drawing.Image)
        Me.OToEndButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OToEndButton.Location = New System.Drawing.Point(343, 26)
        Me.OToEndButton.Name = "OToEndButton"
        Me.OToEndButton.Size = New System.Drawing.Size(34, 19)
        Me.OToEndButton.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.OToEndButton, "O cursor to end")
        Me.OToEndButton.UseVisualStyleBackColor = True
        '
        'SetOPositionButton
        '
        Me.SetOPositionButton.BackgroundImage = CType(resources.GetObject("SetOPositionButton.BackgroundImage"),System.Drawing.Image)
        Me.SetOPositionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SetOPositionButton.Location = New System.Drawing.Point(307, 26)
        Me.SetOPositionButton.Name = "SetOPositionButton"
        Me.SetOPositionButton.Size = New System.Drawing.Size(34, 19)
        Me.SetOPositionButton.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.SetOPositionButton, "Set O cursor position")
        Me.SetOPositionButton.UseVisualStyleBackColor = True
        '
        'CenterOButton
        '
        Me.CenterOButton.BackgroundImage = CType(resources.GetObject("CenterOButton.BackgroundImage"),System.Drawing.Image)
        Me.CenterOButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CenterOButton.Location = New System.Drawing.Point(343, 5)
        Me.CenterOButton.Name = "CenterOButton"
        Me.CenterOButton.Size = New System.Drawing.Size(34, 19)
        Me.CenterOButton.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CenterOButton, "O cursor to center")
        Me.CenterOButton.UseVisualStyleBackColor = True
        '
        'ShowOButton
        '
        Me.ShowOButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowOButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowOButton.Location = New System.Drawing.Point(307, 5)
        Me.ShowOButton.Name = "ShowOButton"
        Me.ShowOButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowOButton.TabIndex = 16
        Me.ShowOButton.Text = "O"
        Me.ToolTip1.SetToolTip(Me.ShowOButton, "Show / hide O cursor")
        Me.ShowOButton.UseCompatibleTextRendering = True
        Me.ShowOButton.UseVisualStyleBackColor = True
        '
        'SetXPositionButton
        '
        Me.SetXPositionButton.BackgroundImage = CType(resources.GetObject("SetXPositionButton.BackgroundImage"),System.Drawing.Image)
        Me.SetXPositionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SetXPositionButton.Location = New System.Drawing.Point(263, 26)
        Me.SetXPositionButton.Name = "SetXPositionButton"
        Me.SetXPositionButton.Size = New System.Drawing.Size(34, 19)
        Me.SetXPositionButton.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.SetXPositionButton, "Set X cursor position")
        Me.SetXPositionButton.UseVisualStyleBackColor = True
        '
        'XToStartButton
        '
        Me.XToStartButton.BackgroundImage = CType(resources.GetObject("XToStartButton.BackgroundImage"),System.Drawing.Image)
        Me.XToStartButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.XToStartButton.Location = New System.Drawing.Point(227, 26)
        Me.XToStartButton.Name = "XToStartButton"
        Me.XToStartButton.Size = New System.Drawing.Size(34, 19)
        Me.XToStartButton.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.XToStartButton, "X cursor to start")
        Me.XToStartButton.UseVisualStyleBackColor = True
        '
        'CenterXButton
        '
        Me.CenterXButton.BackgroundImage = CType(resources.GetObject("CenterXButton.BackgroundImage"),System.Drawing.Image)
        Me.CenterXButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CenterXButton.Location = New System.Drawing.Point(263, 5)
        Me.CenterXButton.Name = "CenterXButton"
        Me.CenterXButton.Size = New System.Drawing.Size(34, 19)
        Me.CenterXButton.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.CenterXButton, "X cursor to center")
        Me.CenterXButton.UseVisualStyleBackColor = True
        '
        'ShowXButton
        '
        Me.ShowXButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowXButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowXButton.Location = New System.Drawing.Point(227, 5)
        Me.ShowXButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ShowXButton.Name = "ShowXButton"
        Me.ShowXButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowXButton.TabIndex = 12
        Me.ShowXButton.Text = "X"
        Me.ToolTip1.SetToolTip(Me.ShowXButton, "Show / hide X cursor")
        Me.ShowXButton.UseCompatibleTextRendering = True
        Me.ShowXButton.UseVisualStyleBackColor = True
        '
        'BetweenCursorsButton
        '
        Me.BetweenCursorsButton.BackgroundImage = CType(resources.GetObject("BetweenCursorsButton.BackgroundImage"),System.Drawing.Image)
        Me.BetweenCursorsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BetweenCursorsButton.Location = New System.Drawing.Point(183, 26)
        Me.BetweenCursorsButton.Name = "BetweenCursorsButton"
        Me.BetweenCursorsButton.Size = New System.Drawing.Size(34, 19)
        Me.BetweenCursorsButton.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BetweenCursorsButton, "Zoom in between cursors")
        Me.BetweenCursorsButton.UseVisualStyleBackColor = True
        '
        'RestoreIntervalButton
        '
        Me.RestoreIntervalButton.BackgroundImage = CType(resources.GetObject("RestoreIntervalButton.BackgroundImage"),System.Drawing.Image)
        Me.RestoreIntervalButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RestoreIntervalButton.Location = New System.Drawing.Point(147, 26)
        Me.RestoreIntervalButton.Name = "RestoreIntervalButton"
        Me.RestoreIntervalButton.Size = New System.Drawing.Size(34, 19)
        Me.RestoreIntervalButton.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.RestoreIntervalButton, "Restore interval")
        Me.RestoreIntervalButton.UseVisualStyleBackColor = True
        '
        'ZoomInButton
        '
        Me.ZoomInButton.BackgroundImage = CType(resources.GetObject("ZoomInButton.BackgroundImage"),System.Drawing.Image)
        Me.ZoomInButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ZoomInButton.Location = New System.Drawing.Point(111, 26)
        Me.ZoomInButton.Name = "ZoomInButton"
        Me.ZoomInButton.Size = New System.Drawing.Size(34, 19)
        Me.ZoomInButton.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ZoomInButton, "Zoom in")
        Me.ZoomInButton.UseVisualStyleBackColor = True
        '
        'ZoomOutButton
        '
        Me.ZoomOutButton.BackgroundImage = CType(resources.GetObject("ZoomOutButton.BackgroundImage"),System.Drawing.Image)
        Me.ZoomOutButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ZoomOutButton.Location = New System.Drawing.Point(75, 26)
        Me.ZoomOutButton.Name = "ZoomOutButton"
        Me.ZoomOutButton.Size = New System.Drawing.Size(34, 19)
        Me.ZoomOutButton.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ZoomOutButton, "Zoom out")
        Me.ZoomOutButton.UseVisualStyleBackColor = True
        '
        'ShowAllButton
        '
        Me.ShowAllButton.BackgroundImage = CType(resources.GetObject("ShowAllButton.BackgroundImage"),System.Drawing.Image)
        Me.ShowAllButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowAllButton.Location = New System.Drawing.Point(39, 26)
        Me.ShowAllButton.Name = "ShowAllButton"
        Me.ShowAllButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowAllButton.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ShowAllButton, "Show all")
        Me.ShowAllButton.UseVisualStyleBackColor = True
        '
        'ChangeScaleButton
        '
        Me.ChangeScaleButton.BackgroundImage = CType(resources.GetObject("ChangeScaleButton.BackgroundImage"),System.Drawing.Image)
        Me.ChangeScaleButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChangeScaleButton.Location = New System.Drawing.Point(3, 26)
        Me.ChangeScaleButton.Name = "ChangeScaleButton"
        Me.ChangeScaleButton.Size = New System.Drawing.Size(34, 19)
        Me.ChangeScaleButton.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ChangeScaleButton, "Change scale")
        Me.ChangeScaleButton.UseVisualStyleBackColor = True
        '
        'GoToEndButton
        '
        Me.GoToEndButton.BackgroundImage = CType(resources.GetObject("GoToEndButton.BackgroundImage"),System.Drawing.Image)
        Me.GoToEndButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GoToEndButton.Location = New System.Drawing.Point(183, 5)
        Me.GoToEndButton.Name = "GoToEndButton"
        Me.GoToEndButton.Size = New System.Drawing.Size(34, 19)
        Me.GoToEndButton.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.GoToEndButton, "Go to end")
        Me.GoToEndButton.UseVisualStyleBackColor = True
        '
        'FastRightButton
        '
        Me.FastRightButton.BackgroundImage = CType(resources.GetObject("FastRightButton.BackgroundImage"),System.Drawing.Image)
        Me.FastRightButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FastRightButton.Location = New System.Drawing.Point(147, 5)
        Me.FastRightButton.Name = "FastRightButton"
        Me.FastRightButton.Size = New System.Drawing.Size(34, 19)
        Me.FastRightButton.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.FastRightButton, "Go fast right")
        Me.FastRightButton.UseVisualStyleBackColor = True
        '
        'RightButton
        '
        Me.RightButton.BackgroundImage = CType(resources.GetObject("RightButton.BackgroundImage"),System.Drawing.Image)
        Me.RightButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RightButton.Location = New System.Drawing.Point(111, 5)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(34, 19)
        Me.RightButton.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.RightButton, "Go right")
        Me.RightButton.UseVisualStyleBackColor = True
        '
        'LeftButton
        '
        Me.LeftButton.BackgroundImage = CType(resources.GetObject("LeftButton.BackgroundImage"),System.Drawing.Image)
        Me.LeftButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LeftButton.Location = New System.Drawing.Point(75, 5)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(34, 19)
        Me.LeftButton.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.LeftButton, "Go left")
        Me.LeftButton.UseVisualStyleBackColor = True
        '
        'FastLeftButton
        '
        Me.FastLeftButton.BackgroundImage = CType(resources.GetObject("FastLeftButton.BackgroundImage"),System.Drawing.Image)
        Me.FastLeftButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FastLeftButton.Location = New System.Drawing.Point(39, 5)
        Me.FastLeftButton.Name = "FastLeftButton"
        Me.FastLeftButton.Size = New System.Drawing.Size(34, 19)
        Me.FastLeftButton.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.FastLeftButton, "Go fast left")
        Me.FastLeftButton.UseVisualStyleBackColor = True
        '
        'GoToStartButton
        '
        Me.GoToStartButton.BackgroundImage = CType(resources.GetObject("GoToStartButton.BackgroundImage"),System.Drawing.Image)
        Me.GoToStartButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GoToStartButton.Location = New System.Drawing.Point(3, 5)
        Me.GoToStartButton.Name = "GoToStartButton"
        Me.GoToStartButton.Size = New System.Drawing.Size(34, 19)
        Me.GoToStartButton.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.GoToStartButton, "Go to start")
        Me.GoToStartButton.UseVisualStyleBackColor = True
        '
        'RSMeasurementChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 356)
        Me.Controls.Add(Me.LogoLabel)
        Me.Controls.Add(Me.MyChartDisplay)
        Me.Controls.Add(Me.SectionPanel)
        Me.Controls.Add(Me.ControlsPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "RSMeasurementChart"
        Me.Text = "RSMeasurementChart"
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.SectionPanel.ResumeLayout(false)
        Me.SectionPanel.PerformLayout
        Me.ControlsPanel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
