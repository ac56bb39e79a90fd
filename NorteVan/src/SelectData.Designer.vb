<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectData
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
        Me.QuantityGroupBox = New System.Windows.Forms.GroupBox()
        Me.CurrentCheckBox = New System.Windows.Forms.CheckBox()
        Me.VoltageCheckBox = New System.Windows.Forms.CheckBox()
        Me.PowerCheckBox = New System.Windows.Forms.CheckBox()
        Me.DistributionGroupBox = New System.Windows.Forms.GroupBox()
        Me.PDFCheckBox = New System.Windows.Forms.CheckBox()
        Me.CDFCheckBox = New System.Windows.Forms.CheckBox()
        Me.CCDFCheckBox = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancButton = New System.Windows.Forms.Button()
        Me.QuantityGroupBox.SuspendLayout()
        Me.DistributionGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'QuantityGroupBox
        '
        Me.QuantityGroupBox.Controls.Add(Me.CurrentCheckBox)
        Me.QuantityGroupBox.Controls.Add(Me.VoltageCheckBox)
        Me.QuantityGroupBox.Controls.Add(Me.PowerCheckBox)
        Me.QuantityGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.QuantityGroupBox.Name = "QuantityGroupBox"
        Me.QuantityGroupBox.Size = New System.Drawing.Size(120, 95)
        Me.QuantityGroupBox.TabIndex = 0
        Me.QuantityGroupBox.TabStop = False
        Me.QuantityGroupBox.Text = "Data"
        '
        'CurrentCheckBox
        '
        Me.CurrentCheckBox.AutoSize = True
        Me.CurrentCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.CurrentCheckBox.Name = "CurrentCheckBox"
        Me.CurrentCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.CurrentCheckBox.TabIndex = 0
        Me.CurrentCheckBox.Text = "Current"
        Me.CurrentCheckBox.UseVisualStyleBackColor = True
        '
        'VoltageCheckBox
        '
        Me.VoltageCheckBox.AutoSize = True
        Me.VoltageCheckBox.Location = New System.Drawing.Point(10, 43)
        Me.VoltageCheckBox.Name = "VoltageCheckBox"
        Me.VoltageCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.VoltageCheckBox.TabIndex = 1
        Me.VoltageCheckBox.Text = "Voltage"
        Me.VoltageCheckBox.UseVisualStyleBackColor = True
        '
        'PowerCheckBox
        '
        Me.PowerCheckBox.AutoSize = True
        Me.PowerCheckBox.Location = New System.Drawing.Point(10, 66)
        Me.PowerCheckBox.Name = "PowerCheckBox"
        Me.PowerCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.PowerCheckBox.TabIndex = 2
        Me.PowerCheckBox.Text = "Power"
        Me.PowerCheckBox.UseVisualStyleBackColor = True
        '
        'DistributionGroupBox
        '
        Me.DistributionGroupBox.Controls.Add(Me.PDFCheckBox)
        Me.DistributionGroupBox.Controls.Add(Me.CDFCheckBox)
        Me.DistributionGroupBox.Controls.Add(Me.CCDFCheckBox)
        Me.DistributionGroupBox.Location = New System.Drawing.Point(138, 12)
        Me.DistributionGroupBox.Name = "DistributionGroupBox"
        Me.DistributionGroupBox.Size = New System.Drawing.Size(120, 95)
        Me.DistributionGroupBox.TabIndex = 1
        Me.DistributionGroupBox.TabStop = False
        Me.DistributionGroupBox.Text = "Distribution"
        '
        'PDFCheckBox
        '
        Me.PDFCheckBox.AutoSize = True
        Me.PDFCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.PDFCheckBox.Name = "PDFCheckBox"
        Me.PDFCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.PDFCheckBox.TabIndex = 0
        Me.PDFCheckBox.Text = "PDF"
        Me.PDFCheckBox.UseVisualStyleBackColor = True
        '
        'CDFCheckBox
        '
        Me.CDFCheckBox.AutoSize = True
        Me.CDFCheckBox.Location = New System.Drawing.Point(10, 43)
        Me.CDFCheckBox.Name = "CDFCheckBox"
        Me.CDFCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.CDFCheckBox.TabIndex = 1
        Me.CDFCheckBox.Text = "CDF"
        Me.CDFCheckBox.UseVisualStyleBackColor = True
        '
        'CCDFCheckBox
        '
        Me.CCDFCheckBox.AutoSize = True
        Me.CCDFCheckBox.Location = New System.Drawing.Point(10, 66)
        Me.CCDFCheckBox.Name = "CCDFCheckBox"
        Me.CCDFCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.CCDFCheckBox.TabIndex = 2
        Me.CCDFCheckBox.Text = "CCDF"
        Me.CCDFCheckBox.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(183, 117)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancButton
        '
        Me.CancButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancButton.Location = New System.Drawing.Point(102, 117)
        Me.CancButton.Name = "CancButton"
        Me.CancButton.Size = New System.Drawing.Size(75, 23)
        Me.CancButton.TabIndex = 3
        Me.CancButton.Text = "Cancel"
        Me.CancButton.UseVisualStyleBackColor = True
        '
        'SelectData
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancButton
        Me.ClientSize = New System.Drawing.Size(270, 152)
        Me.Controls.Add(Me.CancButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.DistributionGroupBox)
        Me.Controls.Add(Me.QuantityGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Histograms"
        Me.QuantityGroupBox.ResumeLayout(False)
        Me.QuantityGroupBox.PerformLayout()
        Me.DistributionGroupBox.ResumeLayout(False)
        Me.DistributionGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QuantityGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CurrentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VoltageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PowerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DistributionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PDFCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CDFCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CCDFCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancButton As System.Windows.Forms.Button
End Class
