<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PowerBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PowerBox))
        Me.MaximumGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MaximumPower1TextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.MaximumDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.MaximumPower2TextBox = New System.Windows.Forms.TextBox()
        Me.MinimumGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.MinimumPower1TextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MinimumDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MinimumPower2TextBox = New System.Windows.Forms.TextBox()
        Me.ELabel = New System.Windows.Forms.Label()
        Me.Energy1TextBox = New System.Windows.Forms.TextBox()
        Me.AverageGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.AveragePower1TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AverageDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AveragePower2TextBox = New System.Windows.Forms.TextBox()
        Me.RightPowerLabel = New System.Windows.Forms.Label()
        Me.RightDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.RightCurrentLabel = New System.Windows.Forms.Label()
        Me.RightPower2TextBox = New System.Windows.Forms.TextBox()
        Me.RightVoltageLabel = New System.Windows.Forms.Label()
        Me.RightPower1TextBox = New System.Windows.Forms.TextBox()
        Me.RightTimeLabel = New System.Windows.Forms.Label()
        Me.RightTimeTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DeltaDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DeltaPower2TextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DeltaPower1TextBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DeltaTimeTextBox = New System.Windows.Forms.TextBox()
        Me.LeftPowerLabel = New System.Windows.Forms.Label()
        Me.LeftDeltaPowerTextBox = New System.Windows.Forms.TextBox()
        Me.LeftCurrentLabel = New System.Windows.Forms.Label()
        Me.LeftPower2TextBox = New System.Windows.Forms.TextBox()
        Me.LeftVoltageLabel = New System.Windows.Forms.Label()
        Me.LeftPower1TextBox = New System.Windows.Forms.TextBox()
        Me.LeftTimeLabel = New System.Windows.Forms.Label()
        Me.LeftTimeTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Energy2TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DeltaEnergyTextBox = New System.Windows.Forms.TextBox()
        Me.MaximumGroupBox.SuspendLayout()
        Me.MinimumGroupBox.SuspendLayout()
        Me.AverageGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MaximumGroupBox
        '
        Me.MaximumGroupBox.Controls.Add(Me.Label33)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumPower1TextBox)
        Me.MaximumGroupBox.Controls.Add(Me.Label35)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumDeltaPowerTextBox)
        Me.MaximumGroupBox.Controls.Add(Me.Label37)
        Me.MaximumGroupBox.Controls.Add(Me.MaximumPower2TextBox)
        Me.MaximumGroupBox.Location = New System.Drawing.Point(256, 116)
        Me.MaximumGroupBox.Name = "MaximumGroupBox"
        Me.MaximumGroupBox.Size = New System.Drawing.Size(111, 102)
        Me.MaximumGroupBox.TabIndex = 63
        Me.MaximumGroupBox.TabStop = False
        Me.MaximumGroupBox.Text = "Maximum"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "P1"
        '
        'MaximumPower1TextBox
        '
        Me.MaximumPower1TextBox.Location = New System.Drawing.Point(32, 19)
        Me.MaximumPower1TextBox.Name = "MaximumPower1TextBox"
        Me.MaximumPower1TextBox.ReadOnly = True
        Me.MaximumPower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.MaximumPower1TextBox.TabIndex = 0
        Me.MaximumPower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 74)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 13)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "ΔP"
        '
        'MaximumDeltaPowerTextBox
        '
        Me.MaximumDeltaPowerTextBox.Location = New System.Drawing.Point(32, 71)
        Me.MaximumDeltaPowerTextBox.Name = "MaximumDeltaPowerTextBox"
        Me.MaximumDeltaPowerTextBox.ReadOnly = True
        Me.MaximumDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.MaximumDeltaPowerTextBox.TabIndex = 2
        Me.MaximumDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(20, 13)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "P2"
        '
        'MaximumPower2TextBox
        '
        Me.MaximumPower2TextBox.Location = New System.Drawing.Point(32, 45)
        Me.MaximumPower2TextBox.Name = "MaximumPower2TextBox"
        Me.MaximumPower2TextBox.ReadOnly = True
        Me.MaximumPower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.MaximumPower2TextBox.TabIndex = 1
        Me.MaximumPower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MinimumGroupBox
        '
        Me.MinimumGroupBox.Controls.Add(Me.Label15)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumPower1TextBox)
        Me.MinimumGroupBox.Controls.Add(Me.Label27)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumDeltaPowerTextBox)
        Me.MinimumGroupBox.Controls.Add(Me.Label29)
        Me.MinimumGroupBox.Controls.Add(Me.MinimumPower2TextBox)
        Me.MinimumGroupBox.Location = New System.Drawing.Point(12, 116)
        Me.MinimumGroupBox.Name = "MinimumGroupBox"
        Me.MinimumGroupBox.Size = New System.Drawing.Size(111, 102)
        Me.MinimumGroupBox.TabIndex = 60
        Me.MinimumGroupBox.TabStop = False
        Me.MinimumGroupBox.Text = "Minimum"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "P1"
        '
        'MinimumPower1TextBox
        '
        Me.MinimumPower1TextBox.Location = New System.Drawing.Point(32, 19)
        Me.MinimumPower1TextBox.Name = "MinimumPower1TextBox"
        Me.MinimumPower1TextBox.ReadOnly = True
        Me.MinimumPower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.MinimumPower1TextBox.TabIndex = 0
        Me.MinimumPower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 13)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "ΔP"
        '
        'MinimumDeltaPowerTextBox
        '
        Me.MinimumDeltaPowerTextBox.Location = New System.Drawing.Point(32, 71)
        Me.MinimumDeltaPowerTextBox.Name = "MinimumDeltaPowerTextBox"
        Me.MinimumDeltaPowerTextBox.ReadOnly = True
        Me.MinimumDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.MinimumDeltaPowerTextBox.TabIndex = 2
        Me.MinimumDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "P2"
        '
        'MinimumPower2TextBox
        '
        Me.MinimumPower2TextBox.Location = New System.Drawing.Point(32, 45)
        Me.MinimumPower2TextBox.Name = "MinimumPower2TextBox"
        Me.MinimumPower2TextBox.ReadOnly = True
        Me.MinimumPower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.MinimumPower2TextBox.TabIndex = 1
        Me.MinimumPower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ELabel
        '
        Me.ELabel.AutoSize = True
        Me.ELabel.Location = New System.Drawing.Point(18, 227)
        Me.ELabel.Name = "ELabel"
        Me.ELabel.Size = New System.Drawing.Size(20, 13)
        Me.ELabel.TabIndex = 76
        Me.ELabel.Text = "E1"
        '
        'Energy1TextBox
        '
        Me.Energy1TextBox.Location = New System.Drawing.Point(44, 224)
        Me.Energy1TextBox.Name = "Energy1TextBox"
        Me.Energy1TextBox.ReadOnly = True
        Me.Energy1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.Energy1TextBox.TabIndex = 64
        Me.Energy1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AverageGroupBox
        '
        Me.AverageGroupBox.Controls.Add(Me.Label31)
        Me.AverageGroupBox.Controls.Add(Me.AveragePower1TextBox)
        Me.AverageGroupBox.Controls.Add(Me.Label2)
        Me.AverageGroupBox.Controls.Add(Me.AverageDeltaPowerTextBox)
        Me.AverageGroupBox.Controls.Add(Me.Label6)
        Me.AverageGroupBox.Controls.Add(Me.AveragePower2TextBox)
        Me.AverageGroupBox.Location = New System.Drawing.Point(134, 116)
        Me.AverageGroupBox.Name = "AverageGroupBox"
        Me.AverageGroupBox.Size = New System.Drawing.Size(111, 102)
        Me.AverageGroupBox.TabIndex = 62
        Me.AverageGroupBox.TabStop = False
        Me.AverageGroupBox.Text = "Average"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "P1"
        '
        'AveragePower1TextBox
        '
        Me.AveragePower1TextBox.Location = New System.Drawing.Point(32, 19)
        Me.AveragePower1TextBox.Name = "AveragePower1TextBox"
        Me.AveragePower1TextBox.ReadOnly = True
        Me.AveragePower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.AveragePower1TextBox.TabIndex = 0
        Me.AveragePower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "ΔP"
        '
        'AverageDeltaPowerTextBox
        '
        Me.AverageDeltaPowerTextBox.Location = New System.Drawing.Point(32, 71)
        Me.AverageDeltaPowerTextBox.Name = "AverageDeltaPowerTextBox"
        Me.AverageDeltaPowerTextBox.ReadOnly = True
        Me.AverageDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.AverageDeltaPowerTextBox.TabIndex = 2
        Me.AverageDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "P2"
        '
        'AveragePower2TextBox
        '
        Me.AveragePower2TextBox.Location = New System.Drawing.Point(32, 45)
        Me.AveragePower2TextBox.Name = "AveragePower2TextBox"
        Me.AveragePower2TextBox.ReadOnly = True
        Me.AveragePower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.AveragePower2TextBox.TabIndex = 1
        Me.AveragePower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightPowerLabel
        '
        Me.RightPowerLabel.AutoSize = True
        Me.RightPowerLabel.Location = New System.Drawing.Point(256, 92)
        Me.RightPowerLabel.Name = "RightPowerLabel"
        Me.RightPowerLabel.Size = New System.Drawing.Size(32, 13)
        Me.RightPowerLabel.TabIndex = 74
        Me.RightPowerLabel.Text = "O-ΔP"
        '
        'RightDeltaPowerTextBox
        '
        Me.RightDeltaPowerTextBox.Location = New System.Drawing.Point(288, 89)
        Me.RightDeltaPowerTextBox.Name = "RightDeltaPowerTextBox"
        Me.RightDeltaPowerTextBox.ReadOnly = True
        Me.RightDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.RightDeltaPowerTextBox.TabIndex = 59
        Me.RightDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightCurrentLabel
        '
        Me.RightCurrentLabel.AutoSize = True
        Me.RightCurrentLabel.Location = New System.Drawing.Point(256, 66)
        Me.RightCurrentLabel.Name = "RightCurrentLabel"
        Me.RightCurrentLabel.Size = New System.Drawing.Size(31, 13)
        Me.RightCurrentLabel.TabIndex = 73
        Me.RightCurrentLabel.Text = "O-P2"
        '
        'RightPower2TextBox
        '
        Me.RightPower2TextBox.Location = New System.Drawing.Point(288, 63)
        Me.RightPower2TextBox.Name = "RightPower2TextBox"
        Me.RightPower2TextBox.ReadOnly = True
        Me.RightPower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.RightPower2TextBox.TabIndex = 57
        Me.RightPower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightVoltageLabel
        '
        Me.RightVoltageLabel.AutoSize = True
        Me.RightVoltageLabel.Location = New System.Drawing.Point(256, 40)
        Me.RightVoltageLabel.Name = "RightVoltageLabel"
        Me.RightVoltageLabel.Size = New System.Drawing.Size(31, 13)
        Me.RightVoltageLabel.TabIndex = 72
        Me.RightVoltageLabel.Text = "O-P1"
        '
        'RightPower1TextBox
        '
        Me.RightPower1TextBox.Location = New System.Drawing.Point(288, 37)
        Me.RightPower1TextBox.Name = "RightPower1TextBox"
        Me.RightPower1TextBox.ReadOnly = True
        Me.RightPower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.RightPower1TextBox.TabIndex = 56
        Me.RightPower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RightTimeLabel
        '
        Me.RightTimeLabel.AutoSize = True
        Me.RightTimeLabel.Location = New System.Drawing.Point(256, 14)
        Me.RightTimeLabel.Name = "RightTimeLabel"
        Me.RightTimeLabel.Size = New System.Drawing.Size(27, 13)
        Me.RightTimeLabel.TabIndex = 71
        Me.RightTimeLabel.Text = "O - t"
        '
        'RightTimeTextBox
        '
        Me.RightTimeTextBox.Location = New System.Drawing.Point(288, 10)
        Me.RightTimeTextBox.Name = "RightTimeTextBox"
        Me.RightTimeTextBox.ReadOnly = True
        Me.RightTimeTextBox.Size = New System.Drawing.Size(68, 20)
        Me.RightTimeTextBox.TabIndex = 55
        Me.RightTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(135, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "ΔΔP"
        '
        'DeltaDeltaPowerTextBox
        '
        Me.DeltaDeltaPowerTextBox.Location = New System.Drawing.Point(166, 89)
        Me.DeltaDeltaPowerTextBox.Name = "DeltaDeltaPowerTextBox"
        Me.DeltaDeltaPowerTextBox.ReadOnly = True
        Me.DeltaDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.DeltaDeltaPowerTextBox.TabIndex = 54
        Me.DeltaDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(135, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "Δ P2"
        '
        'DeltaPower2TextBox
        '
        Me.DeltaPower2TextBox.Location = New System.Drawing.Point(166, 63)
        Me.DeltaPower2TextBox.Name = "DeltaPower2TextBox"
        Me.DeltaPower2TextBox.ReadOnly = True
        Me.DeltaPower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.DeltaPower2TextBox.TabIndex = 52
        Me.DeltaPower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(135, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Δ P1"
        '
        'DeltaPower1TextBox
        '
        Me.DeltaPower1TextBox.Location = New System.Drawing.Point(166, 37)
        Me.DeltaPower1TextBox.Name = "DeltaPower1TextBox"
        Me.DeltaPower1TextBox.ReadOnly = True
        Me.DeltaPower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.DeltaPower1TextBox.TabIndex = 51
        Me.DeltaPower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(134, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "Δ t"
        '
        'DeltaTimeTextBox
        '
        Me.DeltaTimeTextBox.Location = New System.Drawing.Point(166, 10)
        Me.DeltaTimeTextBox.Name = "DeltaTimeTextBox"
        Me.DeltaTimeTextBox.ReadOnly = True
        Me.DeltaTimeTextBox.Size = New System.Drawing.Size(68, 20)
        Me.DeltaTimeTextBox.TabIndex = 50
        Me.DeltaTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftPowerLabel
        '
        Me.LeftPowerLabel.AutoSize = True
        Me.LeftPowerLabel.Location = New System.Drawing.Point(12, 92)
        Me.LeftPowerLabel.Name = "LeftPowerLabel"
        Me.LeftPowerLabel.Size = New System.Drawing.Size(31, 13)
        Me.LeftPowerLabel.TabIndex = 58
        Me.LeftPowerLabel.Text = "X-ΔP"
        '
        'LeftDeltaPowerTextBox
        '
        Me.LeftDeltaPowerTextBox.Location = New System.Drawing.Point(44, 89)
        Me.LeftDeltaPowerTextBox.Name = "LeftDeltaPowerTextBox"
        Me.LeftDeltaPowerTextBox.ReadOnly = True
        Me.LeftDeltaPowerTextBox.Size = New System.Drawing.Size(68, 20)
        Me.LeftDeltaPowerTextBox.TabIndex = 48
        Me.LeftDeltaPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftCurrentLabel
        '
        Me.LeftCurrentLabel.AutoSize = True
        Me.LeftCurrentLabel.Location = New System.Drawing.Point(12, 66)
        Me.LeftCurrentLabel.Name = "LeftCurrentLabel"
        Me.LeftCurrentLabel.Size = New System.Drawing.Size(30, 13)
        Me.LeftCurrentLabel.TabIndex = 53
        Me.LeftCurrentLabel.Text = "X-P2"
        '
        'LeftPower2TextBox
        '
        Me.LeftPower2TextBox.Location = New System.Drawing.Point(44, 63)
        Me.LeftPower2TextBox.Name = "LeftPower2TextBox"
        Me.LeftPower2TextBox.ReadOnly = True
        Me.LeftPower2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.LeftPower2TextBox.TabIndex = 47
        Me.LeftPower2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftVoltageLabel
        '
        Me.LeftVoltageLabel.AutoSize = True
        Me.LeftVoltageLabel.Location = New System.Drawing.Point(12, 40)
        Me.LeftVoltageLabel.Name = "LeftVoltageLabel"
        Me.LeftVoltageLabel.Size = New System.Drawing.Size(30, 13)
        Me.LeftVoltageLabel.TabIndex = 49
        Me.LeftVoltageLabel.Text = "X-P1"
        '
        'LeftPower1TextBox
        '
        Me.LeftPower1TextBox.Location = New System.Drawing.Point(44, 37)
        Me.LeftPower1TextBox.Name = "LeftPower1TextBox"
        Me.LeftPower1TextBox.ReadOnly = True
        Me.LeftPower1TextBox.Size = New System.Drawing.Size(68, 20)
        Me.LeftPower1TextBox.TabIndex = 45
        Me.LeftPower1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LeftTimeLabel
        '
        Me.LeftTimeLabel.AutoSize = True
        Me.LeftTimeLabel.Location = New System.Drawing.Point(12, 13)
        Me.LeftTimeLabel.Name = "LeftTimeLabel"
        Me.LeftTimeLabel.Size = New System.Drawing.Size(26, 13)
        Me.LeftTimeLabel.TabIndex = 46
        Me.LeftTimeLabel.Text = "X - t"
        '
        'LeftTimeTextBox
        '
        Me.LeftTimeTextBox.Location = New System.Drawing.Point(44, 10)
        Me.LeftTimeTextBox.Name = "LeftTimeTextBox"
        Me.LeftTimeTextBox.ReadOnly = True
        Me.LeftTimeTextBox.Size = New System.Drawing.Size(68, 20)
        Me.LeftTimeTextBox.TabIndex = 44
        Me.LeftTimeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 227)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "E2"
        '
        'Energy2TextBox
        '
        Me.Energy2TextBox.Location = New System.Drawing.Point(166, 224)
        Me.Energy2TextBox.Name = "Energy2TextBox"
        Me.Energy2TextBox.ReadOnly = True
        Me.Energy2TextBox.Size = New System.Drawing.Size(68, 20)
        Me.Energy2TextBox.TabIndex = 77
        Me.Energy2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "ΔE"
        '
        'DeltaEnergyTextBox
        '
        Me.DeltaEnergyTextBox.Location = New System.Drawing.Point(288, 224)
        Me.DeltaEnergyTextBox.Name = "DeltaEnergyTextBox"
        Me.DeltaEnergyTextBox.ReadOnly = True
        Me.DeltaEnergyTextBox.Size = New System.Drawing.Size(68, 20)
        Me.DeltaEnergyTextBox.TabIndex = 79
        Me.DeltaEnergyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PowerBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 253)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DeltaEnergyTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Energy2TextBox)
        Me.Controls.Add(Me.MaximumGroupBox)
        Me.Controls.Add(Me.MinimumGroupBox)
        Me.Controls.Add(Me.ELabel)
        Me.Controls.Add(Me.Energy1TextBox)
        Me.Controls.Add(Me.AverageGroupBox)
        Me.Controls.Add(Me.RightPowerLabel)
        Me.Controls.Add(Me.RightDeltaPowerTextBox)
        Me.Controls.Add(Me.RightCurrentLabel)
        Me.Controls.Add(Me.RightPower2TextBox)
        Me.Controls.Add(Me.RightVoltageLabel)
        Me.Controls.Add(Me.RightPower1TextBox)
        Me.Controls.Add(Me.RightTimeLabel)
        Me.Controls.Add(Me.RightTimeTextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DeltaDeltaPowerTextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DeltaPower2TextBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DeltaPower1TextBox)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DeltaTimeTextBox)
        Me.Controls.Add(Me.LeftPowerLabel)
        Me.Controls.Add(Me.LeftDeltaPowerTextBox)
        Me.Controls.Add(Me.LeftCurrentLabel)
        Me.Controls.Add(Me.LeftPower2TextBox)
        Me.Controls.Add(Me.LeftVoltageLabel)
        Me.Controls.Add(Me.LeftPower1TextBox)
        Me.Controls.Add(Me.LeftTimeLabel)
        Me.Controls.Add(Me.LeftTimeTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PowerBox"
        Me.Text = "PowerBox"
        Me.MaximumGroupBox.ResumeLayout(False)
        Me.MaximumGroupBox.PerformLayout()
        Me.MinimumGroupBox.ResumeLayout(False)
        Me.MinimumGroupBox.PerformLayout()
        Me.AverageGroupBox.ResumeLayout(False)
        Me.AverageGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MaximumGroupBox As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents MaximumPower1TextBox As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents MaximumDeltaPowerTextBox As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents MaximumPower2TextBox As TextBox
    Friend WithEvents MinimumGroupBox As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents MinimumPower1TextBox As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents MinimumDeltaPowerTextBox As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents MinimumPower2TextBox As TextBox
    Friend WithEvents ELabel As Label
    Friend WithEvents Energy1TextBox As TextBox
    Friend WithEvents AverageGroupBox As GroupBox
    Friend WithEvents Label31 As Label
    Friend WithEvents AveragePower1TextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents AverageDeltaPowerTextBox As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents AveragePower2TextBox As TextBox
    Friend WithEvents RightPowerLabel As Label
    Friend WithEvents RightDeltaPowerTextBox As TextBox
    Friend WithEvents RightCurrentLabel As Label
    Friend WithEvents RightPower2TextBox As TextBox
    Friend WithEvents RightVoltageLabel As Label
    Friend WithEvents RightPower1TextBox As TextBox
    Friend WithEvents RightTimeLabel As Label
    Friend WithEvents RightTimeTextBox As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents DeltaDeltaPowerTextBox As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents DeltaPower2TextBox As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents DeltaPower1TextBox As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents DeltaTimeTextBox As TextBox
    Friend WithEvents LeftPowerLabel As Label
    Friend WithEvents LeftDeltaPowerTextBox As TextBox
    Friend WithEvents LeftCurrentLabel As Label
    Friend WithEvents LeftPower2TextBox As TextBox
    Friend WithEvents LeftVoltageLabel As Label
    Friend WithEvents LeftPower1TextBox As TextBox
    Friend WithEvents LeftTimeLabel As Label
    Friend WithEvents LeftTimeTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Energy2TextBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DeltaEnergyTextBox As TextBox
End Class
