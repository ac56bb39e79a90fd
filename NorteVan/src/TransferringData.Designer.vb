<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransferringData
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
        Me.TransferLabel = New System.Windows.Forms.Label
        Me.TransferProgressBar = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'TransferLabel
        '
        Me.TransferLabel.Location = New System.Drawing.Point(12, 9)
        Me.TransferLabel.Name = "TransferLabel"
        Me.TransferLabel.Size = New System.Drawing.Size(240, 20)
        Me.TransferLabel.TabIndex = 0
        Me.TransferLabel.Text = "Transferring data from the instrument ..."
        Me.TransferLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TransferProgressBar
        '
        Me.TransferProgressBar.Location = New System.Drawing.Point(12, 35)
        Me.TransferProgressBar.MarqueeAnimationSpeed = 50
        Me.TransferProgressBar.Name = "TransferProgressBar"
        Me.TransferProgressBar.Size = New System.Drawing.Size(240, 18)
        Me.TransferProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.TransferProgressBar.TabIndex = 1
        '
        'TransferringData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 64)
        Me.ControlBox = False
        Me.Controls.Add(Me.TransferProgressBar)
        Me.Controls.Add(Me.TransferLabel)
        Me.Name = "TransferringData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Transferring Data"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TransferLabel As System.Windows.Forms.Label
    Friend WithEvents TransferProgressBar As System.Windows.Forms.ProgressBar
End Class
