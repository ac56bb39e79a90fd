<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IPConn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IPConn))
        Me.ResourceTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancButton = New System.Windows.Forms.Button()
        Me.ValidityLabel = New System.Windows.Forms.Label()
        Me.VXIRadioButton = New System.Windows.Forms.RadioButton()
        Me.HislipRadioButton = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'ResourceTextBox
        '
        Me.ResourceTextBox.Location = New System.Drawing.Point(16, 31)
        Me.ResourceTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ResourceTextBox.Name = "ResourceTextBox"
        Me.ResourceTextBox.Size = New System.Drawing.Size(345, 22)
        Me.ResourceTextBox.TabIndex = 0
        Me.ResourceTextBox.Text = "TCPIP0::aaa.bbb.ccc.ddd::inst0::INSTR"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "VISA Resource String"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(263, 90)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(4)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(100, 28)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancButton
        '
        Me.CancButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancButton.Location = New System.Drawing.Point(155, 90)
        Me.CancButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CancButton.Name = "CancButton"
        Me.CancButton.Size = New System.Drawing.Size(100, 28)
        Me.CancButton.TabIndex = 1
        Me.CancButton.Text = "Cancel"
        Me.CancButton.UseVisualStyleBackColor = True
        '
        'ValidityLabel
        '
        Me.ValidityLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ValidityLabel.AutoSize = True
        Me.ValidityLabel.ForeColor = System.Drawing.Color.Red
        Me.ValidityLabel.Location = New System.Drawing.Point(16, 96)
        Me.ValidityLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ValidityLabel.Name = "ValidityLabel"
        Me.ValidityLabel.Size = New System.Drawing.Size(57, 16)
        Me.ValidityLabel.TabIndex = 4
        Me.ValidityLabel.Text = "X Invalid"
        '
        'VXIRadioButton
        '
        Me.VXIRadioButton.AutoSize = True
        Me.VXIRadioButton.Checked = True
        Me.VXIRadioButton.Location = New System.Drawing.Point(19, 61)
        Me.VXIRadioButton.Name = "VXIRadioButton"
        Me.VXIRadioButton.Size = New System.Drawing.Size(66, 20)
        Me.VXIRadioButton.TabIndex = 5
        Me.VXIRadioButton.TabStop = True
        Me.VXIRadioButton.Text = "VXI-11"
        Me.VXIRadioButton.UseVisualStyleBackColor = True
        '
        'HislipRadioButton
        '
        Me.HislipRadioButton.AutoSize = True
        Me.HislipRadioButton.Location = New System.Drawing.Point(146, 61)
        Me.HislipRadioButton.Name = "HislipRadioButton"
        Me.HislipRadioButton.Size = New System.Drawing.Size(69, 20)
        Me.HislipRadioButton.TabIndex = 6
        Me.HislipRadioButton.Text = "HISLIP"
        Me.HislipRadioButton.UseVisualStyleBackColor = True
        '
        'IPConn
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancButton
        Me.ClientSize = New System.Drawing.Size(379, 132)
        Me.ControlBox = False
        Me.Controls.Add(Me.HislipRadioButton)
        Me.Controls.Add(Me.VXIRadioButton)
        Me.Controls.Add(Me.ValidityLabel)
        Me.Controls.Add(Me.CancButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ResourceTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(397, 200)
        Me.MinimumSize = New System.Drawing.Size(397, 169)
        Me.Name = "IPConn"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "NGx IP Connection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ResourceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancButton As System.Windows.Forms.Button
    Friend WithEvents ValidityLabel As System.Windows.Forms.Label
    Friend WithEvents VXIRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents HislipRadioButton As RadioButton
End Class
