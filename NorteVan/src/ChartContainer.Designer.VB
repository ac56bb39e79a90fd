<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartContainer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartContainer))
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
        Me.ChartsPanel = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SectionPanel = New System.Windows.Forms.Panel()
        Me.LeftTextBox = New System.Windows.Forms.TextBox()
        Me.RightTextBox = New System.Windows.Forms.TextBox()
        Me.ControlsPanel.SuspendLayout()
        Me.SectionPanel.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ControlsPanel.Location = New System.Drawing.Point(0, 374)
        Me.ControlsPanel.Name = "ControlsPanel"
        Me.ControlsPanel.Size = New System.Drawing.Size(652, 49)
        Me.ControlsPanel.TabIndex = 0
        Me.ControlsPanel.UseWaitCursor = True
        Me.ControlsPanel.Visible = False
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CalculateButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CalculateButton.Enabled = False
        Me.CalculateButton.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.Image = CType(resources.GetObject("CalculateButton.Image"), System.Drawing.Image)
        Me.CalculateButton.Location = New System.Drawing.Point(387, 26)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(34, 19)
        Me.CalculateButton.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.CalculateButton, "Calculate")
        Me.CalculateButton.UseCompatibleTextRendering = True
        Me.CalculateButton.UseVisualStyleBackColor = False
        Me.CalculateButton.UseWaitCursor = True
        '
        'RescanButton
        '
        Me.RescanButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RescanButton.Image = CType(resources.GetObject("RescanButton.Image"), System.Drawing.Image)
        Me.RescanButton.Location = New System.Drawing.Point(423, 4)
        Me.RescanButton.Name = "RescanButton"
        Me.RescanButton.Size = New System.Drawing.Size(34, 19)
        Me.RescanButton.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.RescanButton, "Rescan")
        Me.RescanButton.UseVisualStyleBackColor = True
        Me.RescanButton.UseWaitCursor = True
        '
        'ShowLabelsButton
        '
        Me.ShowLabelsButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ShowLabelsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowLabelsButton.Enabled = False
        Me.ShowLabelsButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowLabelsButton.Image = CType(resources.GetObject("ShowLabelsButton.Image"), System.Drawing.Image)
        Me.ShowLabelsButton.Location = New System.Drawing.Point(387, 4)
        Me.ShowLabelsButton.Name = "ShowLabelsButton"
        Me.ShowLabelsButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowLabelsButton.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ShowLabelsButton, "Show / hide cursor labels")
        Me.ShowLabelsButton.UseCompatibleTextRendering = True
        Me.ShowLabelsButton.UseVisualStyleBackColor = False
        Me.ShowLabelsButton.UseWaitCursor = True
        '
        'OToEndButton
        '
        Me.OToEndButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OToEndButton.Enabled = False
        Me.OToEndButton.Image = CType(resources.GetObject("OToEndButton.Image"), System.Drawing.Image)
        Me.OToEndButton.Location = New System.Drawing.Point(343, 26)
        Me.OToEndButton.Name = "OToEndButton"
        Me.OToEndButton.Size = New System.Drawing.Size(34, 19)
        Me.OToEndButton.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.OToEndButton, "O cursor to end")
        Me.OToEndButton.UseVisualStyleBackColor = True
        Me.OToEndButton.UseWaitCursor = True
        '
        'SetOPositionButton
        '
        Me.SetOPositionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SetOPositionButton.Enabled = False
        Me.SetOPositionButton.Image = CType(resources.GetObject("SetOPositionButton.Image"), System.Drawing.Image)
        Me.SetOPositionButton.Location = New System.Drawing.Point(307, 26)
        Me.SetOPositionButton.Name = "SetOPositionButton"
        Me.SetOPositionButton.Size = New System.Drawing.Size(34, 19)
        Me.SetOPositionButton.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.SetOPositionButton, "Set O cursor position")
        Me.SetOPositionButton.UseVisualStyleBackColor = True
        Me.SetOPositionButton.UseWaitCursor = True
        '
        'CenterOButton
        '
        Me.CenterOButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CenterOButton.Enabled = False
        Me.CenterOButton.Image = CType(resources.GetObject("CenterOButton.Image"), System.Drawing.Image)
        Me.CenterOButton.Location = New System.Drawing.Point(343, 4)
        Me.CenterOButton.Name = "CenterOButton"
        Me.CenterOButton.Size = New System.Drawing.Size(34, 19)
        Me.CenterOButton.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CenterOButton, "O cursor to center")
        Me.CenterOButton.UseVisualStyleBackColor = True
        Me.CenterOButton.UseWaitCursor = True
        '
        'ShowOButton
        '
        Me.ShowOButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowOButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowOButton.Location = New System.Drawing.Point(307, 4)
        Me.ShowOButton.Name = "ShowOButton"
        Me.ShowOButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowOButton.TabIndex = 16
        Me.ShowOButton.Text = "O"
        Me.ToolTip1.SetToolTip(Me.ShowOButton, "Show / hide O cursor")
        Me.ShowOButton.UseCompatibleTextRendering = True
        Me.ShowOButton.UseVisualStyleBackColor = True
        Me.ShowOButton.UseWaitCursor = True
        '
        'SetXPositionButton
        '
        Me.SetXPositionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SetXPositionButton.Enabled = False
        Me.SetXPositionButton.Image = CType(resources.GetObject("SetXPositionButton.Image"), System.Drawing.Image)
        Me.SetXPositionButton.Location = New System.Drawing.Point(263, 26)
        Me.SetXPositionButton.Name = "SetXPositionButton"
        Me.SetXPositionButton.Size = New System.Drawing.Size(34, 19)
        Me.SetXPositionButton.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.SetXPositionButton, "Set X cursor position")
        Me.SetXPositionButton.UseVisualStyleBackColor = True
        Me.SetXPositionButton.UseWaitCursor = True
        '
        'XToStartButton
        '
        Me.XToStartButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.XToStartButton.Enabled = False
        Me.XToStartButton.Image = CType(resources.GetObject("XToStartButton.Image"), System.Drawing.Image)
        Me.XToStartButton.Location = New System.Drawing.Point(227, 26)
        Me.XToStartButton.Name = "XToStartButton"
        Me.XToStartButton.Size = New System.Drawing.Size(34, 19)
        Me.XToStartButton.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.XToStartButton, "X cursor to start")
        Me.XToStartButton.UseVisualStyleBackColor = True
        Me.XToStartButton.UseWaitCursor = True
        '
        'CenterXButton
        '
        Me.CenterXButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CenterXButton.Enabled = False
        Me.CenterXButton.Image = CType(resources.GetObject("CenterXButton.Image"), System.Drawing.Image)
        Me.CenterXButton.Location = New System.Drawing.Point(263, 4)
        Me.CenterXButton.Name = "CenterXButton"
        Me.CenterXButton.Size = New System.Drawing.Size(34, 19)
        Me.CenterXButton.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.CenterXButton, "X cursor to center")
        Me.CenterXButton.UseVisualStyleBackColor = True
        Me.CenterXButton.UseWaitCursor = True
        '
        'ShowXButton
        '
        Me.ShowXButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowXButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowXButton.Location = New System.Drawing.Point(227, 4)
        Me.ShowXButton.Name = "ShowXButton"
        Me.ShowXButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowXButton.TabIndex = 12
        Me.ShowXButton.Text = "X"
        Me.ToolTip1.SetToolTip(Me.ShowXButton, "Show / hide X cursor")
        Me.ShowXButton.UseCompatibleTextRendering = True
        Me.ShowXButton.UseVisualStyleBackColor = True
        Me.ShowXButton.UseWaitCursor = True
        '
        'BetweenCursorsButton
        '
        Me.BetweenCursorsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BetweenCursorsButton.Image = CType(resources.GetObject("BetweenCursorsButton.Image"), System.Drawing.Image)
        Me.BetweenCursorsButton.Location = New System.Drawing.Point(183, 26)
        Me.BetweenCursorsButton.Name = "BetweenCursorsButton"
        Me.BetweenCursorsButton.Size = New System.Drawing.Size(34, 19)
        Me.BetweenCursorsButton.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BetweenCursorsButton, "Zoom in between cursors")
        Me.BetweenCursorsButton.UseVisualStyleBackColor = True
        Me.BetweenCursorsButton.UseWaitCursor = True
        '
        'RestoreIntervalButton
        '
        Me.RestoreIntervalButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RestoreIntervalButton.Image = CType(resources.GetObject("RestoreIntervalButton.Image"), System.Drawing.Image)
        Me.RestoreIntervalButton.Location = New System.Drawing.Point(147, 26)
        Me.RestoreIntervalButton.Name = "RestoreIntervalButton"
        Me.RestoreIntervalButton.Size = New System.Drawing.Size(34, 19)
        Me.RestoreIntervalButton.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.RestoreIntervalButton, "Restore interval")
        Me.RestoreIntervalButton.UseVisualStyleBackColor = True
        Me.RestoreIntervalButton.UseWaitCursor = True
        '
        'ZoomInButton
        '
        Me.ZoomInButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ZoomInButton.Image = CType(resources.GetObject("ZoomInButton.Image"), System.Drawing.Image)
        Me.ZoomInButton.Location = New System.Drawing.Point(111, 26)
        Me.ZoomInButton.Name = "ZoomInButton"
        Me.ZoomInButton.Size = New System.Drawing.Size(34, 19)
        Me.ZoomInButton.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ZoomInButton, "Zoom in")
        Me.ZoomInButton.UseVisualStyleBackColor = True
        Me.ZoomInButton.UseWaitCursor = True
        '
        'ZoomOutButton
        '
        Me.ZoomOutButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ZoomOutButton.Image = CType(resources.GetObject("ZoomOutButton.Image"), System.Drawing.Image)
        Me.ZoomOutButton.Location = New System.Drawing.Point(75, 26)
        Me.ZoomOutButton.Name = "ZoomOutButton"
        Me.ZoomOutButton.Size = New System.Drawing.Size(34, 19)
        Me.ZoomOutButton.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ZoomOutButton, "Zoom out")
        Me.ZoomOutButton.UseVisualStyleBackColor = True
        Me.ZoomOutButton.UseWaitCursor = True
        '
        'ShowAllButton
        '
        Me.ShowAllButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowAllButton.Image = CType(resources.GetObject("ShowAllButton.Image"), System.Drawing.Image)
        Me.ShowAllButton.Location = New System.Drawing.Point(39, 26)
        Me.ShowAllButton.Name = "ShowAllButton"
        Me.ShowAllButton.Size = New System.Drawing.Size(34, 19)
        Me.ShowAllButton.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ShowAllButton, "Show all")
        Me.ShowAllButton.UseVisualStyleBackColor = True
        Me.ShowAllButton.UseWaitCursor = True
        '
        'ChangeScaleButton
        '
        Me.ChangeScaleButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChangeScaleButton.Image = CType(resources.GetObject("ChangeScaleButton.Image"), System.Drawing.Image)
        Me.ChangeScaleButton.Location = New System.Drawing.Point(3, 26)
        Me.ChangeScaleButton.Name = "ChangeScaleButton"
        Me.ChangeScaleButton.Size = New System.Drawing.Size(34, 19)
        Me.ChangeScaleButton.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ChangeScaleButton, "Change scale")
        Me.ChangeScaleButton.UseVisualStyleBackColor = True
        Me.ChangeScaleButton.UseWaitCursor = True
        Me.ChangeScaleButton.Visible = False
        '
        'GoToEndButton
        '
        Me.GoToEndButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GoToEndButton.Image = CType(resources.GetObject("GoToEndButton.Image"), System.Drawing.Image)
        Me.GoToEndButton.Location = New System.Drawing.Point(183, 4)
        Me.GoToEndButton.Name = "GoToEndButton"
        Me.GoToEndButton.Size = New System.Drawing.Size(34, 19)
        Me.GoToEndButton.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.GoToEndButton, "Go to end")
        Me.GoToEndButton.UseVisualStyleBackColor = True
        Me.GoToEndButton.UseWaitCursor = True
        '
        'FastRightButton
        '
        Me.FastRightButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FastRightButton.Image = CType(resources.GetObject("FastRightButton.Image"), System.Drawing.Image)
        Me.FastRightButton.Location = New System.Drawing.Point(147, 4)
        Me.FastRightButton.Name = "FastRightButton"
        Me.FastRightButton.Size = New System.Drawing.Size(34, 19)
        Me.FastRightButton.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.FastRightButton, "Go fast right")
        Me.FastRightButton.UseVisualStyleBackColor = True
        Me.FastRightButton.UseWaitCursor = True
        '
        'RightButton
        '
        Me.RightButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RightButton.Image = CType(resources.GetObject("RightButton.Image"), System.Drawing.Image)
        Me.RightButton.Location = New System.Drawing.Point(111, 4)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(34, 19)
        Me.RightButton.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.RightButton, "Go right")
        Me.RightButton.UseVisualStyleBackColor = True
        Me.RightButton.UseWaitCursor = True
        '
        'LeftButton
        '
        Me.LeftButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LeftButton.Image = CType(resources.GetObject("LeftButton.Image"), System.Drawing.Image)
        Me.LeftButton.Location = New System.Drawing.Point(75, 4)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(34, 19)
        Me.LeftButton.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.LeftButton, "Go left")
        Me.LeftButton.UseVisualStyleBackColor = True
        Me.LeftButton.UseWaitCursor = True
        '
        'FastLeftButton
        '
        Me.FastLeftButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FastLeftButton.Image = CType(resources.GetObject("FastLeftButton.Image"), System.Drawing.Image)
        Me.FastLeftButton.Location = New System.Drawing.Point(39, 4)
        Me.FastLeftButton.Name = "FastLeftButton"
        Me.FastLeftButton.Size = New System.Drawing.Size(34, 19)
        Me.FastLeftButton.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.FastLeftButton, "Go fast left")
        Me.FastLeftButton.UseVisualStyleBackColor = True
        Me.FastLeftButton.UseWaitCursor = True
        '
        'GoToStartButton
        '
        Me.GoToStartButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GoToStartButton.Image = CType(resources.GetObject("GoToStartButton.Image"), System.Drawing.Image)
        Me.GoToStartButton.Location = New System.Drawing.Point(3, 4)
        Me.GoToStartButton.Name = "GoToStartButton"
        Me.GoToStartButton.Size = New System.Drawing.Size(34, 19)
        Me.GoToStartButton.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.GoToStartButton, "Go to start")
        Me.GoToStartButton.UseCompatibleTextRendering = True
        Me.GoToStartButton.UseVisualStyleBackColor = True
        Me.GoToStartButton.UseWaitCursor = True
        '
        'ChartsPanel
        '
        Me.ChartsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartsPanel.Location = New System.Drawing.Point(0, 10)
        Me.ChartsPanel.Name = "ChartsPanel"
        Me.ChartsPanel.Size = New System.Drawing.Size(652, 364)
        Me.ChartsPanel.TabIndex = 6
        '
        'SectionPanel
        '
        Me.SectionPanel.BackColor = System.Drawing.Color.SeaGreen
        Me.SectionPanel.Controls.Add(Me.LeftTextBox)
        Me.SectionPanel.Controls.Add(Me.RightTextBox)
        Me.SectionPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SectionPanel.Location = New System.Drawing.Point(0, 0)
        Me.SectionPanel.Name = "SectionPanel"
        Me.SectionPanel.Size = New System.Drawing.Size(652, 10)
        Me.SectionPanel.TabIndex = 7
        Me.SectionPanel.Visible = False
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
        Me.RightTextBox.Location = New System.Drawing.Point(552, 0)
        Me.RightTextBox.Name = "RightTextBox"
        Me.RightTextBox.Size = New System.Drawing.Size(100, 13)
        Me.RightTextBox.TabIndex = 0
        '
        'ChartContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 423)
        Me.Controls.Add(Me.ChartsPanel)
        Me.Controls.Add(Me.ControlsPanel)
        Me.Controls.Add(Me.SectionPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(498, 411)
        Me.Name = "ChartContainer"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.[Show]
        Me.Text = "ChartContainer"
        Me.ControlsPanel.ResumeLayout(False)
        Me.SectionPanel.ResumeLayout(False)
        Me.SectionPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ControlsPanel As Panel
    Friend WithEvents CalculateButton As Button
    Friend WithEvents RescanButton As Button
    Friend WithEvents ShowLabelsButton As Button
    Friend WithEvents OToEndButton As Button
    Friend WithEvents SetOPositionButton As Button
    Friend WithEvents CenterOButton As Button
    Friend WithEvents SetXPositionButton As Button
    Friend WithEvents XToStartButton As Button
    Friend WithEvents CenterXButton As Button
    Friend WithEvents ShowXButton As Button
    Friend WithEvents BetweenCursorsButton As Button
    Friend WithEvents RestoreIntervalButton As Button
    Friend WithEvents ZoomInButton As Button
    Friend WithEvents ZoomOutButton As Button
    Friend WithEvents ShowAllButton As Button
    Friend WithEvents ChangeScaleButton As Button
    Friend WithEvents GoToEndButton As Button
    Friend WithEvents FastRightButton As Button
    Friend WithEvents RightButton As Button
    Friend WithEvents LeftButton As Button
    Friend WithEvents FastLeftButton As Button
    Friend WithEvents GoToStartButton As Button
    Friend WithEvents ChartsPanel As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents SectionPanel As Panel
    Friend WithEvents LeftTextBox As TextBox
    Friend WithEvents RightTextBox As TextBox
    Friend WithEvents ShowOButton As Button
End Class
