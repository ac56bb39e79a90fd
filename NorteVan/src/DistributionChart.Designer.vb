<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DistributionChart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DistributionChart))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveScreenshotAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveHistogramDataAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ChartArea4.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.AxisX.MinorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.AxisX.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea4.AxisX.Title = "X Axis"
        ChartArea4.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea4.AxisX2.Interval = 1000000.0R
        ChartArea4.AxisY.IsLabelAutoFit = False
        ChartArea4.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ChartArea4.AxisY.MajorGrid.Interval = 10.0R
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.AxisY.MinorGrid.Enabled = True
        ChartArea4.AxisY.MinorGrid.Interval = 2.0R
        ChartArea4.AxisY.MinorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea4.AxisY.MinorTickMark.Enabled = True
        ChartArea4.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea4.AxisY2.Interval = 1000000.0R
        ChartArea4.BackColor = System.Drawing.Color.White
        ChartArea4.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.TopRight
        ChartArea4.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea4.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea4)
        Me.Chart1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.BackColor = System.Drawing.SystemColors.ControlLight
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend4.Enabled = False
        Legend4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Legend4.IsTextAutoFit = False
        Legend4.Name = "Legend1"
        Legend5.Enabled = False
        Legend5.Name = "Legend2"
        Me.Chart1.Legends.Add(Legend4)
        Me.Chart1.Legends.Add(Legend5)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(784, 504)
        Me.Chart1.TabIndex = 1
        Me.Chart1.Text = "Chart1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyScreenshotToolStripMenuItem, Me.SaveScreenshotAsToolStripMenuItem, Me.SaveHistogramDataAsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(213, 70)
        '
        'CopyScreenshotToolStripMenuItem
        '
        Me.CopyScreenshotToolStripMenuItem.Name = "CopyScreenshotToolStripMenuItem"
        Me.CopyScreenshotToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.CopyScreenshotToolStripMenuItem.Text = "Copy Screenshot"
        '
        'SaveScreenshotAsToolStripMenuItem
        '
        Me.SaveScreenshotAsToolStripMenuItem.Name = "SaveScreenshotAsToolStripMenuItem"
        Me.SaveScreenshotAsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveScreenshotAsToolStripMenuItem.Text = "Save Screenshot As ..."
        '
        'SaveHistogramDataAsToolStripMenuItem
        '
        Me.SaveHistogramDataAsToolStripMenuItem.Name = "SaveHistogramDataAsToolStripMenuItem"
        Me.SaveHistogramDataAsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveHistogramDataAsToolStripMenuItem.Text = "Save Histogram Data As ..."
        '
        'DistributionChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 504)
        Me.Controls.Add(Me.Chart1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DistributionChart"
        Me.Text = "Distribution"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents SaveScreenshotAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveHistogramDataAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyScreenshotToolStripMenuItem As ToolStripMenuItem
End Class
