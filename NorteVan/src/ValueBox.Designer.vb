<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValueBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValueBox))
        Me.LeftTimeTextBox = New System.Windows.Forms.TextBox()
        Me.LeftTimeLabel = New System.Windows.Forms.Label()
        Me.LeftVoltageLabel = New System.Windows.Forms.Label()
        Me.LeftVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.LeftCurrentLabel = New System.Windows.Forms.Label()
        Me.LeftCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.LeftPowerLabel = New System.Windows.Forms.Label()
        Me.LeftPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DeltaCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DeltaVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.DeltaTimeLabel = New System.Windows.Forms.Label()
        Me.DeltaTimeTextBox = New System.Windows.Forms.TextBox()
        Me.RightPowerLabel = New System.Windows.Forms.Label()
        Me.RightPowerTextBox = New System.Windows.Forms.TextBox()
        Me.RightCurrentLabel = New System.Windows.Forms.Label()
        Me.RightCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.RightVoltageLabel = New System.Windows.Forms.Label()
        Me.RightVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.RightTimeLabel = New System.Windows.Forms.Label()
        Me.RightTimeTextBox = New System.Windows.Forms.TextBox()
        Me.AverageGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.AveragePowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AverageCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AverageVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.RMSGroupBox = New System.Windows.Forms.GroupBox()
        Me.QLabel2 = New System.Windows.Forms.Label()
        Me.ChargeTextBox2 = New System.Windows.Forms.TextBox()
        Me.RMsILabel = New System.Windows.Forms.Label()
        Me.RMSCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RMSVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.AcRMSGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AcRMSCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.AcRMSVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.QLabel = New System.Windows.Forms.Label()
        Me.ChargeTextBox = New System.Windows.Forms.TextBox()
        Me.ELabel = New System.Windows.Forms.Label()
        Me.EnergyTextBox = New System.Windows.Forms.TextBox()
        Me.MinimumGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.MinimumPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MinimumCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MinimumVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.MaximumGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MaximumPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.MaximumCurrentTextBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.MaximumVoltageTextBox = New System.Windows.Forms.TextBox()
        Me.ELabel2 = New System.Windows.Forms.Label()
        Me.EnergyTextBox2 = New System.Windows.Forms.TextBox()
        Me.AverageGroupBox.SuspendLayout()
        Me.RMSGroupBox.SuspendLayout()
        Me.AcRMSGroupBox.SuspendLayout()
        Me.MinimumGroupBox.SuspendLayout()
        Me.MaximumGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'LeftTimeTextBox
        '
        Me.LeftTimeTextBox.Location = New System.Drawing.Point(59, 15)
        Me.LeftTimeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LeftTimeTextBox.Name = "LeftTimeTextBox"
        Me.LeftTimeTextBox.ReadOnly = True
        Me.LeftTimeTextBox.Size = New System.Drawing.Size(89, 22)
        Me.LeftTimeTextBox.TabIndex = 0
        Me.LeftTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftTimeLabel
        '
        Me.LeftTimeLabel.AutoSize = True
        Me.LeftTimeLabel.Location = New System.Drawing.Point(16, 18)
        Me.LeftTimeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LeftTimeLabel.Name = "LeftTimeLabel"
        Me.LeftTimeLabel.Size = New System.Drawing.Size(28, 16)
        Me.LeftTimeLabel.TabIndex = 1
        Me.LeftTimeLabel.Text = "X - t"
        '
        'LeftVoltageLabel
        '
        Me.LeftVoltageLabel.AutoSize = True
        Me.LeftVoltageLabel.Location = New System.Drawing.Point(16, 82)
        Me.LeftVoltageLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LeftVoltageLabel.Name = "LeftVoltageLabel"
        Me.LeftVoltageLabel.Size = New System.Drawing.Size(35, 16)
        Me.LeftVoltageLabel.TabIndex = 4
        Me.LeftVoltageLabel.Text = "X - U"
        '
        'LeftVoltageTextBox
        '
        Me.LeftVoltageTextBox.Location = New System.Drawing.Point(59, 79)
        Me.LeftVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LeftVoltageTextBox.Name = "LeftVoltageTextBox"
        Me.LeftVoltageTextBox.ReadOnly = True
        Me.LeftVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.LeftVoltageTextBox.TabIndex = 2
        Me.LeftVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftCurrentLabel
        '
        Me.LeftCurrentLabel.AutoSize = True
        Me.LeftCurrentLabel.Location = New System.Drawing.Point(16, 114)
        Me.LeftCurrentLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LeftCurrentLabel.Name = "LeftCurrentLabel"
        Me.LeftCurrentLabel.Size = New System.Drawing.Size(28, 16)
        Me.LeftCurrentLabel.TabIndex = 7
        Me.LeftCurrentLabel.Text = "X - I"
        '
        'LeftCurrentTextBox
        '
        Me.LeftCurrentTextBox.Location = New System.Drawing.Point(59, 111)
        Me.LeftCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LeftCurrentTextBox.Name = "LeftCurrentTextBox"
        Me.LeftCurrentTextBox.ReadOnly = True
        Me.LeftCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.LeftCurrentTextBox.TabIndex = 3
        Me.LeftCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftPowerLabel
        '
        Me.LeftPowerLabel.AutoSize = True
        Me.LeftPowerLabel.Location = New System.Drawing.Point(16, 50)
        Me.LeftPowerLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LeftPowerLabel.Name = "LeftPowerLabel"
        Me.LeftPowerLabel.Size = New System.Drawing.Size(34, 16)
        Me.LeftPowerLabel.TabIndex = 10
        Me.LeftPowerLabel.Text = "X - P"
        '
        'LeftPowerTextBox
        '
        Me.LeftPowerTextBox.Location = New System.Drawing.Point(59, 47)
        Me.LeftPowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LeftPowerTextBox.Name = "LeftPowerTextBox"
        Me.LeftPowerTextBox.ReadOnly = True
        Me.LeftPowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.LeftPowerTextBox.TabIndex = 1
        Me.LeftPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(180, 50)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Δ P"
        '
        'DeltaPowerTextBox
        '
        Me.DeltaPowerTextBox.Location = New System.Drawing.Point(221, 47)
        Me.DeltaPowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DeltaPowerTextBox.Name = "DeltaPowerTextBox"
        Me.DeltaPowerTextBox.ReadOnly = True
        Me.DeltaPowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.DeltaPowerTextBox.TabIndex = 5
        Me.DeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(180, 114)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Δ I"
        '
        'DeltaCurrentTextBox
        '
        Me.DeltaCurrentTextBox.Location = New System.Drawing.Point(221, 111)
        Me.DeltaCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DeltaCurrentTextBox.Name = "DeltaCurrentTextBox"
        Me.DeltaCurrentTextBox.ReadOnly = True
        Me.DeltaCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.DeltaCurrentTextBox.TabIndex = 7
        Me.DeltaCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(180, 82)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Δ U"
        '
        'DeltaVoltageTextBox
        '
        Me.DeltaVoltageTextBox.Location = New System.Drawing.Point(221, 79)
        Me.DeltaVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DeltaVoltageTextBox.Name = "DeltaVoltageTextBox"
        Me.DeltaVoltageTextBox.ReadOnly = True
        Me.DeltaVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.DeltaVoltageTextBox.TabIndex = 6
        Me.DeltaVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DeltaTimeLabel
        '
        Me.DeltaTimeLabel.AutoSize = True
        Me.DeltaTimeLabel.Location = New System.Drawing.Point(179, 20)
        Me.DeltaTimeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DeltaTimeLabel.Name = "DeltaTimeLabel"
        Me.DeltaTimeLabel.Size = New System.Drawing.Size(22, 16)
        Me.DeltaTimeLabel.TabIndex = 13
        Me.DeltaTimeLabel.Text = "Δ t"
        '
        'DeltaTimeTextBox
        '
        Me.DeltaTimeTextBox.Location = New System.Drawing.Point(221, 15)
        Me.DeltaTimeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.DeltaTimeTextBox.Name = "DeltaTimeTextBox"
        Me.DeltaTimeTextBox.ReadOnly = True
        Me.DeltaTimeTextBox.Size = New System.Drawing.Size(89, 22)
        Me.DeltaTimeTextBox.TabIndex = 4
        Me.DeltaTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightPowerLabel
        '
        Me.RightPowerLabel.AutoSize = True
        Me.RightPowerLabel.Location = New System.Drawing.Point(341, 50)
        Me.RightPowerLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RightPowerLabel.Name = "RightPowerLabel"
        Me.RightPowerLabel.Size = New System.Drawing.Size(36, 16)
        Me.RightPowerLabel.TabIndex = 34
        Me.RightPowerLabel.Text = "O - P"
        '
        'RightPowerTextBox
        '
        Me.RightPowerTextBox.Location = New System.Drawing.Point(384, 47)
        Me.RightPowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RightPowerTextBox.Name = "RightPowerTextBox"
        Me.RightPowerTextBox.ReadOnly = True
        Me.RightPowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RightPowerTextBox.TabIndex = 9
        Me.RightPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightCurrentLabel
        '
        Me.RightCurrentLabel.AutoSize = True
        Me.RightCurrentLabel.Location = New System.Drawing.Point(341, 114)
        Me.RightCurrentLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RightCurrentLabel.Name = "RightCurrentLabel"
        Me.RightCurrentLabel.Size = New System.Drawing.Size(30, 16)
        Me.RightCurrentLabel.TabIndex = 31
        Me.RightCurrentLabel.Text = "O - I"
        '
        'RightCurrentTextBox
        '
        Me.RightCurrentTextBox.Location = New System.Drawing.Point(384, 111)
        Me.RightCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RightCurrentTextBox.Name = "RightCurrentTextBox"
        Me.RightCurrentTextBox.ReadOnly = True
        Me.RightCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RightCurrentTextBox.TabIndex = 11
        Me.RightCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightVoltageLabel
        '
        Me.RightVoltageLabel.AutoSize = True
        Me.RightVoltageLabel.Location = New System.Drawing.Point(341, 82)
        Me.RightVoltageLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RightVoltageLabel.Name = "RightVoltageLabel"
        Me.RightVoltageLabel.Size = New System.Drawing.Size(37, 16)
        Me.RightVoltageLabel.TabIndex = 28
        Me.RightVoltageLabel.Text = "O - U"
        '
        'RightVoltageTextBox
        '
        Me.RightVoltageTextBox.Location = New System.Drawing.Point(384, 79)
        Me.RightVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RightVoltageTextBox.Name = "RightVoltageTextBox"
        Me.RightVoltageTextBox.ReadOnly = True
        Me.RightVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RightVoltageTextBox.TabIndex = 10
        Me.RightVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightTimeLabel
        '
        Me.RightTimeLabel.AutoSize = True
        Me.RightTimeLabel.Location = New System.Drawing.Point(341, 20)
        Me.RightTimeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RightTimeLabel.Name = "RightTimeLabel"
        Me.RightTimeLabel.Size = New System.Drawing.Size(30, 16)
        Me.RightTimeLabel.TabIndex = 25
        Me.RightTimeLabel.Text = "O - t"
        '
        'RightTimeTextBox
        '
        Me.RightTimeTextBox.Location = New System.Drawing.Point(384, 15)
        Me.RightTimeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RightTimeTextBox.Name = "RightTimeTextBox"
        Me.RightTimeTextBox.ReadOnly = True
        Me.RightTimeTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RightTimeTextBox.TabIndex = 8
        Me.RightTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AverageGroupBox
        '
        Me.AverageGroupBox.Controls.Add(Me.Label31)
        Me.AverageGroupBox.Controls.Add(Me.AveragePowerTextBox)
        Me.AverageGroupBox.Controls.Add(Me.Label2)
        Me.AverageGroupBox.Controls.Add(Me.AverageCurrentTextBox)
        Me.AverageGroupBox.Controls.Add(Me.Label6)
        Me.AverageGroupBox.Controls.Add(Me.AverageVoltageTextBox)
        Me.AverageGroupBox.Location = New System.Drawing.Point(179, 145)
        Me.AverageGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AverageGroupBox.Name = "AverageGroupBox"
        Me.AverageGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.AverageGroupBox.Size = New System.Drawing.Size(148, 126)
        Me.AverageGroupBox.TabIndex = 13
        Me.AverageGroupBox.TabStop = False
        Me.AverageGroupBox.Text = "Average"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 27)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 16)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "P"
        '
        'AveragePowerTextBox
        '
        Me.AveragePowerTextBox.Location = New System.Drawing.Point(43, 23)
        Me.AveragePowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AveragePowerTextBox.Name = "AveragePowerTextBox"
        Me.AveragePowerTextBox.ReadOnly = True
        Me.AveragePowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.AveragePowerTextBox.TabIndex = 0
        Me.AveragePowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 91)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "I"
        '
        'AverageCurrentTextBox
        '
        Me.AverageCurrentTextBox.Location = New System.Drawing.Point(43, 87)
        Me.AverageCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AverageCurrentTextBox.Name = "AverageCurrentTextBox"
        Me.AverageCurrentTextBox.ReadOnly = True
        Me.AverageCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.AverageCurrentTextBox.TabIndex = 2
        Me.AverageCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 59)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "U"
        '
        'AverageVoltageTextBox
        '
        Me.AverageVoltageTextBox.Location = New System.Drawing.Point(43, 55)
        Me.AverageVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AverageVoltageTextBox.Name = "AverageVoltageTextBox"
        Me.AverageVoltageTextBox.ReadOnly = True
        Me.AverageVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.AverageVoltageTextBox.TabIndex = 1
        Me.AverageVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RMSGroupBox
        '
        Me.RMSGroupBox.Controls.Add(Me.RMsILabel)
        Me.RMSGroupBox.Controls.Add(Me.RMSCurrentTextBox)
        Me.RMSGroupBox.Controls.Add(Me.Label20)
        Me.RMSGroupBox.Controls.Add(Me.RMSVoltageTextBox)
        Me.RMSGroupBox.Location = New System.Drawing.Point(179, 278)
        Me.RMSGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RMSGroupBox.Name = "RMSGroupBox"
        Me.RMSGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.RMSGroupBox.Size = New System.Drawing.Size(148, 94)
        Me.RMSGroupBox.TabIndex = 17
        Me.RMSGroupBox.TabStop = False
        Me.RMSGroupBox.Text = "RMS"
        '
        'QLabel2
        '
        Me.QLabel2.AutoSize = True
        Me.QLabel2.Location = New System.Drawing.Point(187, 282)
        Me.QLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.QLabel2.Name = "QLabel2"
        Me.QLabel2.Size = New System.Drawing.Size(17, 16)
        Me.QLabel2.TabIndex = 47
        Me.QLabel2.Text = "Q"
        Me.QLabel2.Visible = False
        '
        'ChargeTextBox2
        '
        Me.ChargeTextBox2.Location = New System.Drawing.Point(221, 279)
        Me.ChargeTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ChargeTextBox2.Name = "ChargeTextBox2"
        Me.ChargeTextBox2.ReadOnly = True
        Me.ChargeTextBox2.Size = New System.Drawing.Size(89, 22)
        Me.ChargeTextBox2.TabIndex = 46
        Me.ChargeTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ChargeTextBox2.Visible = False
        '
        'RMsILabel
        '
        Me.RMsILabel.AutoSize = True
        Me.RMsILabel.Location = New System.Drawing.Point(8, 59)
        Me.RMsILabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RMsILabel.Name = "RMsILabel"
        Me.RMsILabel.Size = New System.Drawing.Size(10, 16)
        Me.RMsILabel.TabIndex = 13
        Me.RMsILabel.Text = "I"
        '
        'RMSCurrentTextBox
        '
        Me.RMSCurrentTextBox.Location = New System.Drawing.Point(43, 55)
        Me.RMSCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RMSCurrentTextBox.Name = "RMSCurrentTextBox"
        Me.RMSCurrentTextBox.ReadOnly = True
        Me.RMSCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RMSCurrentTextBox.TabIndex = 1
        Me.RMSCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 27)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 16)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "U"
        '
        'RMSVoltageTextBox
        '
        Me.RMSVoltageTextBox.Location = New System.Drawing.Point(43, 23)
        Me.RMSVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RMSVoltageTextBox.Name = "RMSVoltageTextBox"
        Me.RMSVoltageTextBox.ReadOnly = True
        Me.RMSVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.RMSVoltageTextBox.TabIndex = 0
        Me.RMSVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AcRMSGroupBox
        '
        Me.AcRMSGroupBox.Controls.Add(Me.Label23)
        Me.AcRMSGroupBox.Controls.Add(Me.AcRMSCurrentTextBox)
        Me.AcRMSGroupBox.Controls.Add(Me.Label25)
        Me.AcRMSGroupBox.Controls.Add(Me.AcRMSVoltageTextBox)
        Me.AcRMSGroupBox.Location = New System.Drawing.Point(341, 278)
        Me.AcRMSGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AcRMSGroupBox.Name = "AcRMSGroupBox"
        Me.AcRMSGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.AcRMSGroupBox.Size = New System.Drawing.Size(148, 94)
        Me.AcRMSGroupBox.TabIndex = 18
        Me.AcRMSGroupBox.TabStop = False
        Me.AcRMSGroupBox.Text = "AC-RMS"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 59)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 16)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "I"
        '
        'AcRMSCurrentTextBox
        '
        Me.AcRMSCurrentTextBox.Location = New System.Drawing.Point(43, 55)
        Me.AcRMSCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AcRMSCurrentTextBox.Name = "AcRMSCurrentTextBox"
        Me.AcRMSCurrentTextBox.ReadOnly = True
        Me.AcRMSCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.AcRMSCurrentTextBox.TabIndex = 1
        Me.AcRMSCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 27)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 16)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "U"
        '
        'AcRMSVoltageTextBox
        '
        Me.AcRMSVoltageTextBox.Location = New System.Drawing.Point(43, 23)
        Me.AcRMSVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AcRMSVoltageTextBox.Name = "AcRMSVoltageTextBox"
        Me.AcRMSVoltageTextBox.ReadOnly = True
        Me.AcRMSVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.AcRMSVoltageTextBox.TabIndex = 0
        Me.AcRMSVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'QLabel
        '
        Me.QLabel.AutoSize = True
        Me.QLabel.Location = New System.Drawing.Point(25, 338)
        Me.QLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.QLabel.Name = "QLabel"
        Me.QLabel.Size = New System.Drawing.Size(17, 16)
        Me.QLabel.TabIndex = 40
        Me.QLabel.Text = "Q"
        '
        'ChargeTextBox
        '
        Me.ChargeTextBox.Location = New System.Drawing.Point(59, 335)
        Me.ChargeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ChargeTextBox.Name = "ChargeTextBox"
        Me.ChargeTextBox.ReadOnly = True
        Me.ChargeTextBox.Size = New System.Drawing.Size(89, 22)
        Me.ChargeTextBox.TabIndex = 16
        Me.ChargeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ELabel
        '
        Me.ELabel.AutoSize = True
        Me.ELabel.Location = New System.Drawing.Point(24, 305)
        Me.ELabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ELabel.Name = "ELabel"
        Me.ELabel.Size = New System.Drawing.Size(16, 16)
        Me.ELabel.TabIndex = 43
        Me.ELabel.Text = "E"
        '
        'EnergyTextBox
        '
        Me.EnergyTextBox.Location = New System.Drawing.Point(59, 302)
        Me.EnergyTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.EnergyTextBox.Name = "EnergyTextBox"
        Me.EnergyTextBox.ReadOnly = True
        Me.EnergyTextBox.Size = New System.Drawing.Size(89, 22)
        Me.EnergyTextBox.TabIndex = 15
        Me.EnergyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MinimumGroupBox
        '
        Me.MinimumGroupBox.Controls.Add(Me.Label15)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumPowerTextBox)
        Me.MinimumGroupBox.Controls.Add(Me.Label27)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumCurrentTextBox)
        Me.MinimumGroupBox.Controls.Add(Me.Label29)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumVoltageTextBox)
        Me.MinimumGroupBox.Location = New System.Drawing.Point(16, 145)
        Me.MinimumGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumGroupBox.Name = "MinimumGroupBox"
        Me.MinimumGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.MinimumGroupBox.Size = New System.Drawing.Size(148, 126)
        Me.MinimumGroupBox.TabIndex = 12
        Me.MinimumGroupBox.TabStop = False
        Me.MinimumGroupBox.Text = "Minimum"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 27)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "P"
        '
        'MinimumPowerTextBox
        '
        Me.MinimumPowerTextBox.Location = New System.Drawing.Point(43, 23)
        Me.MinimumPowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumPowerTextBox.Name = "MinimumPowerTextBox"
        Me.MinimumPowerTextBox.ReadOnly = True
        Me.MinimumPowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MinimumPowerTextBox.TabIndex = 0
        Me.MinimumPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 91)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(10, 16)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "I"
        '
        'MinimumCurrentTextBox
        '
        Me.MinimumCurrentTextBox.Location = New System.Drawing.Point(43, 87)
        Me.MinimumCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumCurrentTextBox.Name = "MinimumCurrentTextBox"
        Me.MinimumCurrentTextBox.ReadOnly = True
        Me.MinimumCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MinimumCurrentTextBox.TabIndex = 2
        Me.MinimumCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 59)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 16)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "U"
        '
        'MinimumVoltageTextBox
        '
        Me.MinimumVoltageTextBox.Location = New System.Drawing.Point(43, 55)
        Me.MinimumVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumVoltageTextBox.Name = "MinimumVoltageTextBox"
        Me.MinimumVoltageTextBox.ReadOnly = True
        Me.MinimumVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MinimumVoltageTextBox.TabIndex = 1
        Me.MinimumVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MaximumGroupBox
        '
        Me.MaximumGroupBox.Controls.Add(Me.Label33)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumPowerTextBox)
        Me.MaximumGroupBox.Controls.Add(Me.Label35)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumCurrentTextBox)
        Me.MaximumGroupBox.Controls.Add(Me.Label37)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumVoltageTextBox)
        Me.MaximumGroupBox.Location = New System.Drawing.Point(341, 145)
        Me.MaximumGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumGroupBox.Name = "MaximumGroupBox"
        Me.MaximumGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.MaximumGroupBox.Size = New System.Drawing.Size(148, 126)
        Me.MaximumGroupBox.TabIndex = 14
        Me.MaximumGroupBox.TabStop = False
        Me.MaximumGroupBox.Text = "Maximum"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 27)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 16)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "P"
        '
        'MaximumPowerTextBox
        '
        Me.MaximumPowerTextBox.Location = New System.Drawing.Point(43, 23)
        Me.MaximumPowerTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumPowerTextBox.Name = "MaximumPowerTextBox"
        Me.MaximumPowerTextBox.ReadOnly = True
        Me.MaximumPowerTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MaximumPowerTextBox.TabIndex = 0
        Me.MaximumPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 91)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(10, 16)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "I"
        '
        'MaximumCurrentTextBox
        '
        Me.MaximumCurrentTextBox.Location = New System.Drawing.Point(43, 87)
        Me.MaximumCurrentTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumCurrentTextBox.Name = "MaximumCurrentTextBox"
        Me.MaximumCurrentTextBox.ReadOnly = True
        Me.MaximumCurrentTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MaximumCurrentTextBox.TabIndex = 2
        Me.MaximumCurrentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 59)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "U"
        '
        'MaximumVoltageTextBox
        '
        Me.MaximumVoltageTextBox.Location = New System.Drawing.Point(43, 55)
        Me.MaximumVoltageTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumVoltageTextBox.Name = "MaximumVoltageTextBox"
        Me.MaximumVoltageTextBox.ReadOnly = True
        Me.MaximumVoltageTextBox.Size = New System.Drawing.Size(89, 22)
        Me.MaximumVoltageTextBox.TabIndex = 1
        Me.MaximumVoltageTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ELabel2
        '
        Me.ELabel2.AutoSize = True
        Me.ELabel2.Location = New System.Drawing.Point(24, 282)
        Me.ELabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ELabel2.Name = "ELabel2"
        Me.ELabel2.Size = New System.Drawing.Size(16, 16)
        Me.ELabel2.TabIndex = 45
        Me.ELabel2.Text = "E"
        Me.ELabel2.Visible = False
        '
        'EnergyTextBox2
        '
        Me.EnergyTextBox2.Location = New System.Drawing.Point(59, 279)
        Me.EnergyTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.EnergyTextBox2.Name = "EnergyTextBox2"
        Me.EnergyTextBox2.ReadOnly = True
        Me.EnergyTextBox2.Size = New System.Drawing.Size(89, 22)
        Me.EnergyTextBox2.TabIndex = 44
        Me.EnergyTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EnergyTextBox2.Visible = False
        '
        'ValueBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 384)
        Me.Controls.Add(Me.QLabel2)
        Me.Controls.Add(Me.ELabel2)
        Me.Controls.Add(Me.ChargeTextBox2)
        Me.Controls.Add(Me.EnergyTextBox2)
        Me.Controls.Add(Me.MaximumGroupBox)
        Me.Controls.Add(Me.MinimumGroupBox)
        Me.Controls.Add(Me.ELabel)
        Me.Controls.Add(Me.EnergyTextBox)
        Me.Controls.Add(Me.QLabel)
        Me.Controls.Add(Me.ChargeTextBox)
        Me.Controls.Add(Me.AcRMSGroupBox)
        Me.Controls.Add(Me.RMSGroupBox)
        Me.Controls.Add(Me.AverageGroupBox)
        Me.Controls.Add(Me.RightPowerLabel)
        Me.Controls.Add(Me.RightPowerTextBox)
        Me.Controls.Add(Me.RightCurrentLabel)
        Me.Controls.Add(Me.RightCurrentTextBox)
        Me.Controls.Add(Me.RightVoltageLabel)
        Me.Controls.Add(Me.RightVoltageTextBox)
        Me.Controls.Add(Me.RightTimeLabel)
        Me.Controls.Add(Me.RightTimeTextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DeltaPowerTextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DeltaCurrentTextBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DeltaVoltageTextBox)
        Me.Controls.Add(Me.DeltaTimeLabel)
        Me.Controls.Add(Me.DeltaTimeTextBox)
        Me.Controls.Add(Me.LeftPowerLabel)
        Me.Controls.Add(Me.LeftPowerTextBox)
        Me.Controls.Add(Me.LeftCurrentLabel)
        Me.Controls.Add(Me.LeftCurrentTextBox)
        Me.Controls.Add(Me.LeftVoltageLabel)
        Me.Controls.Add(Me.LeftVoltageTextBox)
        Me.Controls.Add(Me.LeftTimeLabel)
        Me.Controls.Add(Me.LeftTimeTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "ValueBox"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.AverageGroupBox.ResumeLayout(False)
        Me.AverageGroupBox.PerformLayout()
        Me.RMSGroupBox.ResumeLayout(False)
        Me.RMSGroupBox.PerformLayout()
        Me.AcRMSGroupBox.ResumeLayout(False)
        Me.AcRMSGroupBox.PerformLayout()
        Me.MinimumGroupBox.ResumeLayout(False)
        Me.MinimumGroupBox.PerformLayout()
        Me.MaximumGroupBox.ResumeLayout(False)
        Me.MaximumGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LeftTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LeftTimeLabel As System.Windows.Forms.Label
    Friend WithEvents LeftVoltageLabel As System.Windows.Forms.Label
    Friend WithEvents LeftVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LeftCurrentLabel As System.Windows.Forms.Label
    Friend WithEvents LeftCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LeftPowerLabel As System.Windows.Forms.Label
    Friend WithEvents LeftPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DeltaPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DeltaCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DeltaVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DeltaTimeLabel As System.Windows.Forms.Label
    Friend WithEvents DeltaTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightPowerLabel As System.Windows.Forms.Label
    Friend WithEvents RightPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightCurrentLabel As System.Windows.Forms.Label
    Friend WithEvents RightCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightVoltageLabel As System.Windows.Forms.Label
    Friend WithEvents RightVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightTimeLabel As System.Windows.Forms.Label
    Friend WithEvents RightTimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AverageGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AverageCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AverageVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RMSGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RMsILabel As System.Windows.Forms.Label
    Friend WithEvents RMSCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RMSVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AcRMSGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents AcRMSCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents AcRMSVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ELabel As System.Windows.Forms.Label
    Friend WithEvents EnergyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents AveragePowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinimumGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MinimumPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MinimumCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MinimumVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaximumGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MaximumPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MaximumCurrentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents MaximumVoltageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ELabel2 As System.Windows.Forms.Label
    Friend WithEvents EnergyTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QLabel2 As System.Windows.Forms.Label
    Friend WithEvents ChargeTextBox2 As System.Windows.Forms.TextBox
End Class
