<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RangingSettings
    Inherits System.Windows.Forms.Form

    'Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RangingSettings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ApproachComboBox = New System.Windows.Forms.ComboBox()
        Me.UpThresholdUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.UpThresholdNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DownThresholdNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DownThresholdUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.SmallestComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DeclineButton = New System.Windows.Forms.Button()
        Me.ReadButton = New System.Windows.Forms.Button()
        Me.LoadButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.InterpolNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.InterpolUnitComboBox = New System.Windows.Forms.ComboBox()
        CType(Me.UpThresholdNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DownThresholdNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InterpolNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Upshift Approach"
        '
        'ApproachComboBox
        '
        Me.ApproachComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApproachComboBox.FormattingEnabled = True
        Me.ApproachComboBox.Items.AddRange(New Object() {"Top", "Stepwise"})
        Me.ApproachComboBox.Location = New System.Drawing.Point(131, 32)
        Me.ApproachComboBox.Name = "ApproachComboBox"
        Me.ApproachComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ApproachComboBox.TabIndex = 0
        Me.ApproachComboBox.Text = "Select ..."
        '
        'UpThresholdUnitComboBox
        '
        Me.UpThresholdUnitComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpThresholdUnitComboBox.FormattingEnabled = True
        Me.UpThresholdUnitComboBox.Items.AddRange(New Object() {"µs", "ms", "s"})
        Me.UpThresholdUnitComboBox.Location = New System.Drawing.Point(210, 59)
        Me.UpThresholdUnitComboBox.Name = "UpThresholdUnitComboBox"
        Me.UpThresholdUnitComboBox.Size = New System.Drawing.Size(42, 21)
        Me.UpThresholdUnitComboBox.TabIndex = 2
        '
        'UpThresholdNumericUpDown
        '
        Me.UpThresholdNumericUpDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpThresholdNumericUpDown.Location = New System.Drawing.Point(131, 60)
        Me.UpThresholdNumericUpDown.Name = "UpThresholdNumericUpDown"
        Me.UpThresholdNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.UpThresholdNumericUpDown.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Upshift Threshold"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Downshift Threshold"
        '
        'DownThresholdNumericUpDown
        '
        Me.DownThresholdNumericUpDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DownThresholdNumericUpDown.Location = New System.Drawing.Point(131, 87)
        Me.DownThresholdNumericUpDown.Name = "DownThresholdNumericUpDown"
        Me.DownThresholdNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.DownThresholdNumericUpDown.TabIndex = 3
        '
        'DownThresholdUnitComboBox
        '
        Me.DownThresholdUnitComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DownThresholdUnitComboBox.FormattingEnabled = True
        Me.DownThresholdUnitComboBox.Items.AddRange(New Object() {"µs", "ms", "s"})
        Me.DownThresholdUnitComboBox.Location = New System.Drawing.Point(210, 86)
        Me.DownThresholdUnitComboBox.Name = "DownThresholdUnitComboBox"
        Me.DownThresholdUnitComboBox.Size = New System.Drawing.Size(42, 21)
        Me.DownThresholdUnitComboBox.TabIndex = 4
        '
        'SmallestComboBox
        '
        Me.SmallestComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SmallestComboBox.FormattingEnabled = True
        Me.SmallestComboBox.Items.AddRange(New Object() {"10 µA", "1 mA", "10 mA", "100 mA"})
        Me.SmallestComboBox.Location = New System.Drawing.Point(131, 113)
        Me.SmallestComboBox.Name = "SmallestComboBox"
        Me.SmallestComboBox.Size = New System.Drawing.Size(121, 21)
        Me.SmallestComboBox.TabIndex = 5
        Me.SmallestComboBox.Text = "Select ..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Smallest Range"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Location = New System.Drawing.Point(177, 167)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 10
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'DeclineButton
        '
        Me.DeclineButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeclineButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DeclineButton.Location = New System.Drawing.Point(95, 167)
        Me.DeclineButton.Name = "DeclineButton"
        Me.DeclineButton.Size = New System.Drawing.Size(75, 23)
        Me.DeclineButton.TabIndex = 9
        Me.DeclineButton.Text = "Cancel"
        Me.DeclineButton.UseVisualStyleBackColor = True
        '
        'ReadButton
        '
        Me.ReadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadButton.Location = New System.Drawing.Point(14, 139)
        Me.ReadButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ReadButton.Name = "ReadButton"
        Me.ReadButton.Size = New System.Drawing.Size(75, 23)
        Me.ReadButton.TabIndex = 6
        Me.ReadButton.Text = "Read"
        Me.ReadButton.UseVisualStyleBackColor = True
        '
        'LoadButton
        '
        Me.LoadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadButton.Location = New System.Drawing.Point(94, 139)
        Me.LoadButton.Margin = New System.Windows.Forms.Padding(2)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(75, 23)
        Me.LoadButton.TabIndex = 7
        Me.LoadButton.Text = "Load ..."
        Me.LoadButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(177, 139)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(2)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 8
        Me.SaveButton.Text = "Save as ..."
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Interpolation Time"
        '
        'InterpolNumericUpDown
        '
        Me.InterpolNumericUpDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InterpolNumericUpDown.Location = New System.Drawing.Point(131, 6)
        Me.InterpolNumericUpDown.Name = "InterpolNumericUpDown"
        Me.InterpolNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.InterpolNumericUpDown.TabIndex = 11
        '
        'InterpolUnitComboBox
        '
        Me.InterpolUnitComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InterpolUnitComboBox.FormattingEnabled = True
        Me.InterpolUnitComboBox.Items.AddRange(New Object() {"µs", "ms"})
        Me.InterpolUnitComboBox.Location = New System.Drawing.Point(210, 5)
        Me.InterpolUnitComboBox.Name = "InterpolUnitComboBox"
        Me.InterpolUnitComboBox.Size = New System.Drawing.Size(42, 21)
        Me.InterpolUnitComboBox.TabIndex = 12
        '
        'RangingSettings
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.DeclineButton
        Me.ClientSize = New System.Drawing.Size(266, 202)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.InterpolNumericUpDown)
        Me.Controls.Add(Me.InterpolUnitComboBox)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.LoadButton)
        Me.Controls.Add(Me.ReadButton)
        Me.Controls.Add(Me.DeclineButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SmallestComboBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DownThresholdNumericUpDown)
        Me.Controls.Add(Me.DownThresholdUnitComboBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UpThresholdNumericUpDown)
        Me.Controls.Add(Me.UpThresholdUnitComboBox)
        Me.Controls.Add(Me.ApproachComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(282, 241)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(282, 241)
        Me.Name = "RangingSettings"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Autorange Settings"
        CType(Me.UpThresholdNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DownThresholdNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InterpolNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ApproachComboBox As ComboBox
    Friend WithEvents UpThresholdUnitComboBox As ComboBox
    Friend WithEvents UpThresholdNumericUpDown As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DownThresholdNumericUpDown As NumericUpDown
    Friend WithEvents DownThresholdUnitComboBox As ComboBox
    Friend WithEvents SmallestComboBox As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents OkButton As Button
    Friend WithEvents DeclineButton As Button
    Friend WithEvents ReadButton As Button
    Friend WithEvents LoadButton As Button
    Friend WithEvents SaveButton As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label5 As Label
    Friend WithEvents InterpolNumericUpDown As NumericUpDown
    Friend WithEvents InterpolUnitComboBox As ComboBox
End Class
