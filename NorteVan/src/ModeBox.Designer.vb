<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModeBox
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModeBox))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ModeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgCurrent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeShare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Energy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnergyShare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeShareDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperationModeResultsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableCollection = New NorteVan.TableCollection()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.CopyScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.OperationModeResultsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModeName, Me.MinValue, Me.MaxValue, Me.AvgCurrent, Me.Charge, Me.ChargeShare, Me.Energy, Me.EnergyShare, Me.TimeDataGridViewTextBoxColumn, Me.TimeShareDataGridViewTextBoxColumn})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.DataSource = Me.OperationModeResultsBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Location = New System.Drawing.Point(0, 323)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(687, 261)
        Me.DataGridView1.TabIndex = 0
        '
        'ModeName
        '
        Me.ModeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ModeName.DataPropertyName = "ModeName"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ModeName.DefaultCellStyle = DataGridViewCellStyle1
        Me.ModeName.HeaderText = "Operation Mode"
        Me.ModeName.Name = "ModeName"
        Me.ModeName.ReadOnly = True
        Me.ModeName.Width = 99
        '
        'MinValue
        '
        Me.MinValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MinValue.DataPropertyName = "MinValue"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MinValue.DefaultCellStyle = DataGridViewCellStyle2
        Me.MinValue.HeaderText = "Minimum Current"
        Me.MinValue.Name = "MinValue"
        Me.MinValue.ReadOnly = True
        Me.MinValue.Width = 65
        '
        'MaxValue
        '
        Me.MaxValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MaxValue.DataPropertyName = "MaxValue"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MaxValue.DefaultCellStyle = DataGridViewCellStyle3
        Me.MaxValue.HeaderText = "Maximum Current"
        Me.MaxValue.Name = "MaxValue"
        Me.MaxValue.ReadOnly = True
        Me.MaxValue.Width = 65
        '
        'AvgCurrent
        '
        Me.AvgCurrent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.AvgCurrent.DataPropertyName = "AverageCurrent"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AvgCurrent.DefaultCellStyle = DataGridViewCellStyle4
        Me.AvgCurrent.HeaderText = "Average Current"
        Me.AvgCurrent.Name = "AvgCurrent"
        Me.AvgCurrent.ReadOnly = True
        Me.AvgCurrent.Width = 65
        '
        'Charge
        '
        Me.Charge.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Charge.DataPropertyName = "UsedCapacity"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Charge.DefaultCellStyle = DataGridViewCellStyle5
        Me.Charge.HeaderText = "Consumed Charge"
        Me.Charge.Name = "Charge"
        Me.Charge.ReadOnly = True
        Me.Charge.Width = 65
        '
        'ChargeShare
        '
        Me.ChargeShare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ChargeShare.DataPropertyName = "CapacityShare"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ChargeShare.DefaultCellStyle = DataGridViewCellStyle6
        Me.ChargeShare.HeaderText = "Charge Share"
        Me.ChargeShare.Name = "ChargeShare"
        Me.ChargeShare.ReadOnly = True
        Me.ChargeShare.Width = 65
        '
        'Energy
        '
        Me.Energy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Energy.DataPropertyName = "UsedEnergy"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Energy.DefaultCellStyle = DataGridViewCellStyle7
        Me.Energy.HeaderText = "Consumed Energy"
        Me.Energy.Name = "Energy"
        Me.Energy.ReadOnly = True
        Me.Energy.Width = 65
        '
        'EnergyShare
        '
        Me.EnergyShare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.EnergyShare.DataPropertyName = "EnergyShare"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EnergyShare.DefaultCellStyle = DataGridViewCellStyle8
        Me.EnergyShare.HeaderText = "Energy Share"
        Me.EnergyShare.Name = "EnergyShare"
        Me.EnergyShare.ReadOnly = True
        Me.EnergyShare.Width = 65
        '
        'TimeDataGridViewTextBoxColumn
        '
        Me.TimeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.TimeDataGridViewTextBoxColumn.DataPropertyName = "Time"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TimeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.TimeDataGridViewTextBoxColumn.HeaderText = "Time"
        Me.TimeDataGridViewTextBoxColumn.Name = "TimeDataGridViewTextBoxColumn"
        Me.TimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.TimeDataGridViewTextBoxColumn.Width = 65
        '
        'TimeShareDataGridViewTextBoxColumn
        '
        Me.TimeShareDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.TimeShareDataGridViewTextBoxColumn.DataPropertyName = "TimeShare"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TimeShareDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.TimeShareDataGridViewTextBoxColumn.HeaderText = "Time Share"
        Me.TimeShareDataGridViewTextBoxColumn.Name = "TimeShareDataGridViewTextBoxColumn"
        Me.TimeShareDataGridViewTextBoxColumn.ReadOnly = True
        Me.TimeShareDataGridViewTextBoxColumn.Width = 65
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyScreenshotToolStripMenuItem, Me.SaveScreenshotToolStripMenuItem, Me.SaveDataToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(198, 92)
        '
        'SaveScreenshotToolStripMenuItem
        '
        Me.SaveScreenshotToolStripMenuItem.Name = "SaveScreenshotToolStripMenuItem"
        Me.SaveScreenshotToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveScreenshotToolStripMenuItem.Text = "Save Screenshot as ..."
        '
        'SaveDataToolStripMenuItem
        '
        Me.SaveDataToolStripMenuItem.Name = "SaveDataToolStripMenuItem"
        Me.SaveDataToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveDataToolStripMenuItem.Text = "Save Analysis Data as ..."
        '
        'OperationModeResultsBindingSource
        '
        Me.OperationModeResultsBindingSource.DataMember = "OperationModeResults"
        Me.OperationModeResultsBindingSource.DataSource = Me.TableCollection
        '
        'TableCollection
        '
        Me.TableCollection.DataSetName = "TableCollection"
        Me.TableCollection.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Chart1
        '
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 95.0!
        ChartArea1.Position.Width = 95.0!
        ChartArea1.Position.X = 3.0!
        ChartArea2.BackColor = System.Drawing.Color.Transparent
        ChartArea2.Name = "ChartArea2"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 45.5!
        ChartArea2.Position.Width = 45.0!
        ChartArea2.Position.X = 28.0!
        ChartArea2.Position.Y = 25.0!
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Left
        Legend1.Alignment = System.Drawing.StringAlignment.Far
        Legend1.BackColor = System.Drawing.Color.White
        Legend1.LegendItemOrder = System.Windows.Forms.DataVisualization.Charting.LegendItemOrder.ReversedSeriesOrder
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.LimeGreen, System.Drawing.Color.GreenYellow, System.Drawing.Color.DarkOrange, System.Drawing.Color.Tomato, System.Drawing.Color.Red, System.Drawing.Color.SteelBlue, System.Drawing.Color.MediumPurple, System.Drawing.Color.Fuchsia}
        Series1.BorderColor = System.Drawing.Color.Black
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series1.CustomProperties = "CollectedLabel=-, DoughnutRadius=50, CollectedLegendText=-, PieLabelStyle=Disabl" &
    "ed"
        Series1.IsValueShownAsLabel = True
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.ToolTip = "C(dt)"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
        Series2.BorderColor = System.Drawing.Color.Black
        Series2.ChartArea = "ChartArea2"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.CustomProperties = "CollectedLabel=-, CollectedLegendText=-, PieLabelStyle=Disabled"
        Series2.IsValueShownAsLabel = True
        Series2.IsVisibleInLegend = False
        Series2.Legend = "Legend1"
        Series2.Name = "Series2"
        Series2.ToolTip = "C(st)"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(344, 323)
        Me.Chart1.TabIndex = 1
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        Title1.DockedToChartArea = "ChartArea1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "ChargeTitle"
        Title1.Position.Auto = False
        Title1.Position.Height = 7.416111!
        Title1.Position.Width = 87.33638!
        Title1.Position.X = 7.878278!
        Title1.Position.Y = 5.0!
        Title1.Text = "Charge"
        Title2.DockedToChartArea = "ChartArea2"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "EnergyTitle"
        Title2.Position.Auto = False
        Title2.Position.Height = 6.245146!
        Title2.Position.Width = 40.33264!
        Title2.Position.X = 31.38015!
        Title2.Position.Y = 30.0!
        Title2.Text = "Energy"
        Me.Chart1.Titles.Add(Title1)
        Me.Chart1.Titles.Add(Title2)
        '
        'Chart2
        '
        ChartArea3.BackColor = System.Drawing.Color.Transparent
        ChartArea3.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea3.Name = "ChartArea1"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 95.0!
        ChartArea3.Position.Width = 95.0!
        ChartArea3.Position.X = 3.0!
        ChartArea4.BackColor = System.Drawing.Color.Transparent
        ChartArea4.Name = "ChartArea2"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 45.5!
        ChartArea4.Position.Width = 45.0!
        ChartArea4.Position.X = 28.0!
        ChartArea4.Position.Y = 25.0!
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Me.Chart2.ChartAreas.Add(ChartArea4)
        Me.Chart2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Alignment = System.Drawing.StringAlignment.Far
        Legend2.BackColor = System.Drawing.Color.White
        Legend2.LegendItemOrder = System.Windows.Forms.DataVisualization.Charting.LegendItemOrder.ReversedSeriesOrder
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(344, 0)
        Me.Chart2.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.Chart2.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.LimeGreen, System.Drawing.Color.GreenYellow, System.Drawing.Color.DarkOrange, System.Drawing.Color.Tomato, System.Drawing.Color.Red, System.Drawing.Color.SteelBlue, System.Drawing.Color.MediumPurple, System.Drawing.Color.Fuchsia}
        Series3.BorderColor = System.Drawing.Color.Black
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series3.CustomProperties = "CollectedLabel=-, DoughnutRadius=50, CollectedLegendText=-, PieLabelStyle=Disabl" &
    "ed"
        Series3.IsValueShownAsLabel = True
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Series3.ToolTip = "C(dt)"
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(343, 323)
        Me.Chart2.TabIndex = 2
        Me.Chart2.TabStop = False
        Me.Chart2.Text = "Chart2"
        Title3.DockedToChartArea = "ChartArea1"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.Name = "TimeTitle"
        Title3.Position.Auto = False
        Title3.Position.Height = 7.416111!
        Title3.Position.Width = 87.33638!
        Title3.Position.X = 7.878278!
        Title3.Position.Y = 5.0!
        Title3.Text = "Time"
        Me.Chart2.Titles.Add(Title3)
        '
        'CopyScreenshotToolStripMenuItem
        '
        Me.CopyScreenshotToolStripMenuItem.Name = "CopyScreenshotToolStripMenuItem"
        Me.CopyScreenshotToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CopyScreenshotToolStripMenuItem.Text = "Copy Screenshot"
        '
        'ModeBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 584)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ModeBox"
        Me.Text = "Operation Mode Analysis"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.OperationModeResultsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents OperationModeResultsBindingSource As BindingSource
    Friend WithEvents TableCollection As TableCollection
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SaveDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveScreenshotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ModeName As DataGridViewTextBoxColumn
    Friend WithEvents MinValue As DataGridViewTextBoxColumn
    Friend WithEvents MaxValue As DataGridViewTextBoxColumn
    Friend WithEvents AvgCurrent As DataGridViewTextBoxColumn
    Friend WithEvents Charge As DataGridViewTextBoxColumn
    Friend WithEvents ChargeShare As DataGridViewTextBoxColumn
    Friend WithEvents Energy As DataGridViewTextBoxColumn
    Friend WithEvents EnergyShare As DataGridViewTextBoxColumn
    Friend WithEvents TimeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TimeShareDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CopyScreenshotToolStripMenuItem As ToolStripMenuItem
End Class
