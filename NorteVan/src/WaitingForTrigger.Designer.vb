Partial Class WaitingForTrigger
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

    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents CancelWaitButton As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.CancelWaitButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'InfoLabel
        '
        Me.InfoLabel.Location = New System.Drawing.Point(12, 12)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(268, 40)
        Me.InfoLabel.TabIndex = 0
        Me.InfoLabel.Text = "Waiting for trigger ..."
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelWaitButton
        '
        Me.CancelWaitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelWaitButton.Location = New System.Drawing.Point(108, 60)
        Me.CancelWaitButton.Name = "CancelWaitButton"
        Me.CancelWaitButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelWaitButton.TabIndex = 1
        Me.CancelWaitButton.Text = "Cancel"
        Me.CancelWaitButton.UseCompatibleTextRendering = True
        '
        'WaitingForTrigger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CancelWaitButton
        Me.ClientSize = New System.Drawing.Size(292, 95)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelWaitButton)
        Me.Controls.Add(Me.InfoLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "WaitingForTrigger"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Waiting for Trigger"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
