<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RescanProgress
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
        Me.ImportProgressBar = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'ImportProgressBar
        '
        Me.ImportProgressBar.Location = New System.Drawing.Point(12, 12)
        Me.ImportProgressBar.Name = "ImportProgressBar"
        Me.ImportProgressBar.Size = New System.Drawing.Size(201, 21)
        Me.ImportProgressBar.TabIndex = 7
        '
        'RescanProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(225, 44)
        Me.ControlBox = False
        Me.Controls.Add(Me.ImportProgressBar)
        Me.Name = "RescanProgress"
        Me.Text = "Rescanning ..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImportProgressBar As System.Windows.Forms.ProgressBar
End Class
