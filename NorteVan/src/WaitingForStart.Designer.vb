Partial Class WaitingForStart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StartTimeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StartTimeLabel As System.Windows.Forms.Label
    Friend WithEvents RemainingLabel As System.Windows.Forms.Label
    Friend WithEvents StartNowButton As System.Windows.Forms.Button
    Friend WithEvents CancelWaitButton As System.Windows.Forms.Button
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StartTimeCaptionLabel = New System.Windows.Forms.Label()
        Me.StartTimeLabel = New System.Windows.Forms.Label()
        Me.RemainingLabel = New System.Windows.Forms.Label()
        Me.StartNowButton = New System.Windows.Forms.Button()
        Me.CancelWaitButton = New System.Windows.Forms.Button()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'StartTimeCaptionLabel
        '
        Me.StartTimeCaptionLabel.Location = New System.Drawing.Point(12, 12)
        Me.StartTimeCaptionLabel.Name = "StartTimeCaptionLabel"
        Me.StartTimeCaptionLabel.Size = New System.Drawing.Size(296, 20)
        Me.StartTimeCaptionLabel.TabIndex = 0
        Me.StartTimeCaptionLabel.Text = "Data collection will start at"
        Me.StartTimeCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartTimeLabel
        '
        Me.StartTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.StartTimeLabel.Location = New System.Drawing.Point(12, 36)
        Me.StartTimeLabel.Name = "StartTimeLabel"
        Me.StartTimeLabel.Size = New System.Drawing.Size(296, 20)
        Me.StartTimeLabel.TabIndex = 1
        Me.StartTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RemainingLabel
        '
        Me.RemainingLabel.Location = New System.Drawing.Point(12, 60)
        Me.RemainingLabel.Name = "RemainingLabel"
        Me.RemainingLabel.Size = New System.Drawing.Size(296, 20)
        Me.RemainingLabel.TabIndex = 2
        Me.RemainingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartNowButton
        '
        Me.StartNowButton.Location = New System.Drawing.Point(152, 92)
        Me.StartNowButton.Name = "StartNowButton"
        Me.StartNowButton.Size = New System.Drawing.Size(75, 23)
        Me.StartNowButton.TabIndex = 3
        Me.StartNowButton.Text = "Start now"
        Me.StartNowButton.UseCompatibleTextRendering = True
        '
        'CancelWaitButton
        '
        Me.CancelWaitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelWaitButton.Location = New System.Drawing.Point(233, 92)
        Me.CancelWaitButton.Name = "CancelWaitButton"
        Me.CancelWaitButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelWaitButton.TabIndex = 4
        Me.CancelWaitButton.Text = "Cancel"
        Me.CancelWaitButton.UseCompatibleTextRendering = True
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Interval = 200
        '
        'WaitingForStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CancelWaitButton
        Me.ClientSize = New System.Drawing.Size(320, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelWaitButton)
        Me.Controls.Add(Me.StartNowButton)
        Me.Controls.Add(Me.RemainingLabel)
        Me.Controls.Add(Me.StartTimeLabel)
        Me.Controls.Add(Me.StartTimeCaptionLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "WaitingForStart"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Waiting for Start of Data Collection"
        Me.ResumeLayout(False)

    End Sub
End Class
