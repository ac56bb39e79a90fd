Partial Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    Friend WithEvents MyChartDisplay As DordeNia.WChartDisplay
    Friend WithEvents LogoLabel As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents XCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeScaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHistogramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSelectedHistogramsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulseMeasurementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineOperationModesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeOperationModesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveScreenshotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHorizontalCursorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenterXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValueXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenterOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValueOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistEntireToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedEntireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulseEntireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulseCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeEntireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyzeCursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyScreenshotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SectionPanel As System.Windows.Forms.Panel
    Friend WithEvents LeftTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ControlsPanel As System.Windows.Forms.Panel
    Friend WithEvents GoToStartButton As System.Windows.Forms.Button
    Friend WithEvents BetweenCursorsButton As System.Windows.Forms.Button
    Friend WithEvents RestoreIntervalButton As System.Windows.Forms.Button
    Friend WithEvents ZoomInButton As System.Windows.Forms.Button
    Friend WithEvents ZoomOutButton As System.Windows.Forms.Button
    Friend WithEvents ShowAllButton As System.Windows.Forms.Button
    Friend WithEvents ChangeScaleButton As System.Windows.Forms.Button
    Friend WithEvents GoToEndButton As System.Windows.Forms.Button
    Friend WithEvents FastRightButton As System.Windows.Forms.Button
    Friend WithEvents RightButton As System.Windows.Forms.Button
    Friend WithEvents LeftButton As System.Windows.Forms.Button
End Class
