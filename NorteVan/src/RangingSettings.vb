''' <summary>
''' Dialog that shows and edits one Form1.NGUAutorangeSettings value held in _AllSettings: upshift
''' approach, upshift and downshift thresholds, smallest range and dead time. Values arrive through
''' the AllSettings setter, the per-field properties, a read via Form1.GetNGUAutorangeSettings or a
''' .arg file. They are clamped and mirrored into combo boxes and NumericUpDown fields whose unit
''' (µs, ms or s) is chosen by size. User edits flow back through the change handlers, scaled to
''' seconds by Multiplier. SettingValues is raised during threshold, dead-time and bulk updates so
''' the guarded handlers don't write half-configured control values back into _AllSettings.
''' </summary>
Public Class RangingSettings
    ' all settings
    Private _AllSettings As Form1.NGUAutorangeSettings

    ' multiplier
    Private Multiplier() As Double = {0.000001, 0.001, 1.0} ' multiplies a value in source unit to base unit

    ' temporary triggers
    Private SettingValues As Boolean = False ' avoids infinite loop while setting values
    Private ExtendedValues As Boolean = False ' indicates settings outside or load

    ''' <summary>
    ''' An entry's position in this array is the number written to and read from a settings file for
    ''' the interpolation type.
    ''' </summary>
    Private AvailableInterpolationTypes() As String = {"PAR", "NON", "LVAL", "LINEAR"}

    ' extended values
    Private DeadTime As Double = Double.NaN 'Dead time before next range
    Private InterpolationType As String = ""


    ' upshift threshold in s
    Public Property UpshiftThreshold As Double
        Get
            Return _AllSettings.UpshiftThreshold
        End Get
        Set(value As Double)
            ' Raised first so the SelectedIndexChanged event fired by the unit combo box below is
            ' ignored and SetUpThresholdUnit runs just once, explicitly.
            SettingValues = True

            ' Clamps to 2 µs .. 130 ms: 0.2 becomes 0.13, 0.000001 becomes 0.000002, 0.005 is
            ' kept.
            If value < 0.13 Then
                If value > 0.000002 Then
                    _AllSettings.UpshiftThreshold = value
                Else
                    _AllSettings.UpshiftThreshold = 0.000002
                End If
            Else
                _AllSettings.UpshiftThreshold = 0.13
            End If

            ' The unit follows the magnitude: 1 ms or more is shown in ms, anything smaller in µs,
            ' so 0.005 appears as 5.000 ms and 0.0005 as 500 µs.
            If _AllSettings.UpshiftThreshold >= 0.001 Then
                UpThresholdUnitComboBox.SelectedIndex = 1 ' ms
            Else
                UpThresholdUnitComboBox.SelectedIndex = 0 ' µs
            End If

            SetUpThresholdUnit() ' make range settings

            SettingValues = False
        End Set
    End Property

    ' downshift threshold in s
    Public Property DownshiftThreshold As Double
        Get
            Return _AllSettings.DownshiftThreshold
        End Get
        Set(value As Double)
            ' Raised before the unit combo box changes below, for the same reason as in
            ' UpshiftThreshold.
            SettingValues = True

            ' Same 2 µs .. 130 ms limits as the upshift threshold.
            If value < 0.13 Then
                If value > 0.000002 Then
                    _AllSettings.DownshiftThreshold = value
                Else
                    _AllSettings.DownshiftThreshold = 0.000002
                End If
            Else
                _AllSettings.DownshiftThreshold = 0.13
            End If

            If _AllSettings.DownshiftThreshold >= 0.001 Then
                DownThresholdUnitComboBox.SelectedIndex = 1 ' ms
            Else
                DownThresholdUnitComboBox.SelectedIndex = 0 ' µs
            End If

            SetDownThresholdUnit() ' make range settings

            SettingValues = False
        End Set
    End Property

    ' upshift approach
    Public Property UpApproachIndex As Integer
        Get
            Return ApproachComboBox.SelectedIndex
        End Get
        Set(value As Integer)
            ' Only 0 and 1 are valid; other values fall back to 0. There is no SettingValues guard
            ' here, so ApproachComboBox_SelectedIndexChanged runs and writes the approach into
            ' _AllSettings.
            If value >= 0 And value <= 1 Then
                ApproachComboBox.SelectedIndex = value
            Else
                ApproachComboBox.SelectedIndex = 0
            End If
        End Set
    End Property

    ' smallest range
    Public Property SmallestRangeIndex As Integer
        Get
            Return SmallestComboBox.SelectedIndex
        End Get
        Set(value As Integer)
            ' Indices 0 .. 3 are accepted, anything else becomes 0;
            ' SmallestComboBox_SelectedIndexChanged then maps the index into
            ' _AllSettings.SmallestRange.
            If value >= 0 And value <= 3 Then
                SmallestComboBox.SelectedIndex = value
            Else
                SmallestComboBox.SelectedIndex = 0
            End If
        End Set
    End Property

    Public Property AllSettings As Form1.NGUAutorangeSettings
        Get
            Return _AllSettings
        End Get
        Set(value As Form1.NGUAutorangeSettings)
            ' The whole value is stored first, then its numbers are clamped and every control is
            ' driven from it. ApproachComboBox's handler has no guard, so it writes back Top for
            ' index 0 and Stepwise for index 1.
            _AllSettings = value

            SettingValues = True

            ' get upshift approach
            Select Case value.UpshiftApproach
                Case Form1.NGUUpshiftApproach.Top
                    ApproachComboBox.SelectedIndex = 0
                Case Else
                    ApproachComboBox.SelectedIndex = 1
            End Select

            ' get interpolation time
            If value.DeadTime <= 0.001 Then
                ' Values up to 1 ms are kept. Larger ones, and NaN, which fails the <= test, take
                ' the Else branch and become 0.001, the 1000 µs maximum of the µs field.
                _AllSettings.DeadTime = value.DeadTime
            Else
                _AllSettings.DeadTime = 0.001
            End If

            ' set interpolation time
            InterpolUnitComboBox.SelectedIndex = 0
            ' This setter always shows dead time in µs, so 0.0005 s appears as 500.
            SetInterpolUnit()


            ' get upshift threshold
            If value.UpshiftThreshold < 0.13 Then
                ' Same 2 µs .. 130 ms clamp and unit choice as the UpshiftThreshold property,
                ' repeated here because the property setter is not called.
                If value.UpshiftThreshold > 0.000002 Then
                    _AllSettings.UpshiftThreshold = value.UpshiftThreshold
                Else
                    _AllSettings.UpshiftThreshold = 0.000002
                End If
            Else
                _AllSettings.UpshiftThreshold = 0.13
            End If

            ' set upshift threshold
            If _AllSettings.UpshiftThreshold >= 0.001 Then
                UpThresholdUnitComboBox.SelectedIndex = 1 ' ms
            Else
                UpThresholdUnitComboBox.SelectedIndex = 0 ' µs
            End If

            SetUpThresholdUnit() ' make range settings


            ' get downshift threshold
            If value.DownshiftThreshold < 0.13 Then
                If value.DownshiftThreshold > 0.000002 Then
                    _AllSettings.DownshiftThreshold = value.DownshiftThreshold
                Else
                    _AllSettings.DownshiftThreshold = 0.000002
                End If
            Else
                _AllSettings.DownshiftThreshold = 0.13
            End If

            ' set downshift threshold
            If _AllSettings.DownshiftThreshold >= 0.001 Then
                DownThresholdUnitComboBox.SelectedIndex = 1 ' ms
            Else
                DownThresholdUnitComboBox.SelectedIndex = 0 ' µs
            End If

            SetDownThresholdUnit() ' make range settings


            ' get smallest range the ranging algorithm will switch
            Select Case value.SmallestRange
                Case Form1.NGUSmallestRange.uA10
                    SmallestComboBox.SelectedIndex = 0 '10 µA
                Case Form1.NGUSmallestRange.mA1
                    SmallestComboBox.SelectedIndex = 1 '1 mA
                Case Form1.NGUSmallestRange.mA10
                    SmallestComboBox.SelectedIndex = 2 '10 mA
                ' Any SmallestRange other than the three listed, mA100 included, lands on index 3.
                Case Else
                    SmallestComboBox.SelectedIndex = 3 '100 mA = no switch to smallest range
            End Select

            SettingValues = False
        End Set
    End Property

    Public Property ReadButtonEnabled As Boolean
        Get
            Return ReadButton.Enabled
        End Get

        Set(value As Boolean)
            ReadButton.Enabled = value
        End Set
    End Property

    ' adjust the numeric settings on changes
    Private Sub SetUpThresholdUnit()
        ' Reconfigures the NumericUpDown for the unit chosen in the combo box, then shows
        ' _AllSettings.UpshiftThreshold in it. Callers raise SettingValues first because each
        ' Value, Minimum and Maximum change here can fire ValueChanged.
        Try
            Select Case UpThresholdUnitComboBox.SelectedIndex
                Case 0
                    UpThresholdNumericUpDown.DecimalPlaces = 0
                    UpThresholdNumericUpDown.Increment = 1
                    ' The value is parked at a bound before each bound moves, so the limits can
                    ' change without the current value getting in the way. An out-of-range Value
                    ' throws ArgumentOutOfRangeException, which the Catch logs.
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Minimum
                    UpThresholdNumericUpDown.Maximum = 30000
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Maximum
                    UpThresholdNumericUpDown.Minimum = 2
                    ' The µs range ends at 30000, i.e. 30 ms; the setters pick ms from 1 ms
                    ' upward. For example 0.0005 s becomes 500.
                    UpThresholdNumericUpDown.Value = 1000000 * _AllSettings.UpshiftThreshold
                Case 1
                    UpThresholdNumericUpDown.DecimalPlaces = 3
                    UpThresholdNumericUpDown.Increment = 0.1
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Minimum
                    UpThresholdNumericUpDown.Maximum = 130
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Maximum
                    UpThresholdNumericUpDown.Minimum = 0.002
                    ' The ms range 0.002 .. 130 covers the whole 2 µs .. 130 ms clamp; 0.02 s
                    ' becomes 20.000.
                    UpThresholdNumericUpDown.Value = 1000 * _AllSettings.UpshiftThreshold
                Case 2
                    UpThresholdNumericUpDown.DecimalPlaces = 6
                    UpThresholdNumericUpDown.Increment = 0.01
                    ' Case 2 shows raw seconds, matching Multiplier(2) = 1.0. Here the order is
                    ' reversed: the value is parked at the maximum before the minimum is raised.
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Maximum
                    UpThresholdNumericUpDown.Minimum = 0.000002
                    UpThresholdNumericUpDown.Value = UpThresholdNumericUpDown.Minimum
                    UpThresholdNumericUpDown.Maximum = 0.13
                    UpThresholdNumericUpDown.Value = _AllSettings.UpshiftThreshold
            End Select
        Catch ex As Exception
            ' Errors are only logged, and the control keeps whatever state it had reached.
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub SetDownThresholdUnit()
        ' Same steps as SetUpThresholdUnit, applied to the downshift controls and
        ' _AllSettings.DownshiftThreshold.
        Try
            Select Case DownThresholdUnitComboBox.SelectedIndex
                Case 0
                    DownThresholdNumericUpDown.DecimalPlaces = 0
                    DownThresholdNumericUpDown.Increment = 1
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Minimum
                    DownThresholdNumericUpDown.Maximum = 30000
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Maximum
                    DownThresholdNumericUpDown.Minimum = 2
                    DownThresholdNumericUpDown.Value = 1000000 * _AllSettings.DownshiftThreshold
                Case 1
                    DownThresholdNumericUpDown.DecimalPlaces = 3
                    DownThresholdNumericUpDown.Increment = 0.1
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Minimum
                    ' Downshift in ms stops at 130 (130 ms), the same as upshift.
                    DownThresholdNumericUpDown.Maximum = 130
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Maximum
                    DownThresholdNumericUpDown.Minimum = 0.002
                    DownThresholdNumericUpDown.Value = 1000 * _AllSettings.DownshiftThreshold
                Case 2
                    DownThresholdNumericUpDown.DecimalPlaces = 6
                    DownThresholdNumericUpDown.Increment = 0.01
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Maximum
                    DownThresholdNumericUpDown.Minimum = 0.000002
                    DownThresholdNumericUpDown.Value = DownThresholdNumericUpDown.Minimum
                    DownThresholdNumericUpDown.Maximum = 0.13
                    DownThresholdNumericUpDown.Value = _AllSettings.DownshiftThreshold
            End Select
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub SetInterpolUnit()
        ' Only µs (0) and ms (1) are handled; any other index leaves the control unchanged. The µs
        ' field allows 0 .. 1000, up to the same 1 ms cap AllSettings applies, so 0.00025 s shows
        ' as 250.
        Try
            Select Case InterpolUnitComboBox.SelectedIndex
                Case 0
                    InterpolNumericUpDown.DecimalPlaces = 0
                    InterpolNumericUpDown.Increment = 1
                    InterpolNumericUpDown.Value = InterpolNumericUpDown.Minimum
                    InterpolNumericUpDown.Maximum = 1000
                    InterpolNumericUpDown.Value = InterpolNumericUpDown.Maximum
                    InterpolNumericUpDown.Minimum = 0
                    InterpolNumericUpDown.Value = 1000000 * _AllSettings.DeadTime
                Case 1
                    InterpolNumericUpDown.DecimalPlaces = 3
                    InterpolNumericUpDown.Increment = 0.1
                    InterpolNumericUpDown.Value = InterpolNumericUpDown.Minimum
                    InterpolNumericUpDown.Maximum = 1
                    InterpolNumericUpDown.Value = InterpolNumericUpDown.Maximum
                    InterpolNumericUpDown.Minimum = 0
                    InterpolNumericUpDown.Value = 1000 * _AllSettings.DeadTime
            End Select
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ' save current settings
    Private Sub SaveSettings(FilePath As String)
        ' Writes one value per line: header, approach (0 for Top, 1 otherwise), upshift and
        ' downshift thresholds in seconds, smallest range 0..3, then dead time and interpolation
        ' index only when set. LoadSettings reads the lines in this same order.
        Try
            If IO.File.Exists(FilePath) = True Then
                IO.File.Delete(FilePath)
            End If

            ' open new file
            FileOpen(2, FilePath, OpenMode.Output)
            PrintLine(2, "RS_1GP122_RNGSET")

            With _AllSettings
                Select Case .UpshiftApproach
                    Case Form1.NGUUpshiftApproach.Top
                        PrintLine(2, "0")
                    Case Else
                        PrintLine(2, "1")
                End Select
                ' Invariant culture keeps '.' as the decimal separator, which Val on load expects
                ' whatever the locale; 0.02 is written as 0.02.
                PrintLine(2, .UpshiftThreshold.ToString(Globalization.CultureInfo.InvariantCulture))
                PrintLine(2, .DownshiftThreshold.ToString(Globalization.CultureInfo.InvariantCulture))
                Select Case .SmallestRange
                    Case Form1.NGUSmallestRange.uA10
                        PrintLine(2, "0")
                    Case Form1.NGUSmallestRange.mA1
                        PrintLine(2, "1")
                    Case Form1.NGUSmallestRange.mA10
                        PrintLine(2, "2")
                    Case Else
                        PrintLine(2, "3")
                End Select

                ' A NaN dead time writes no line, so the file then ends after the smallest range.
                If Not Double.IsNaN(.DeadTime) Then
                    PrintLine(2, .DeadTime.ToString(Globalization.CultureInfo.InvariantCulture))
                End If

                If Not .InterpolationType = "" Then
                    ' Matches the upper-cased name by prefix and writes that array index: 'linear'
                    ' becomes LINEAR and writes 3.
                    For i As Integer = 0 To 3
                        If .InterpolationType.ToUpper.StartsWith(AvailableInterpolationTypes(i)) Then
                            PrintLine(2, i.ToString)
                        End If
                    Next
                End If

            End With


            FileClose(2)
        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen, so file 2 is
            ' released even when the failure came mid-write.
            FileClose()
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ' load settings
    Private Sub LoadSettings(Filepath As String)
        Dim Inputstring As String
        Dim validator As Double
        Dim Settings As Form1.NGUAutorangeSettings = Nothing
        ' Nothing is applied unless the first line starts with the header and at least one more
        ' line follows. The collected Settings reach the dialog only through the AllSettings
        ' setter, which clamps and redisplays them.
        Try
            If IO.File.Exists(Filepath) = True Then
                FileOpen(1, Filepath, OpenMode.Input)

                If LineInput(1).StartsWith("RS_1GP122_RNGSET") = True Then
                    If EOF(1) = False Then
                        ' read in order of file

                        ' upshift approach
                        Inputstring = LineInput(1)
                        ' Only 1 selects Stepwise; any other text, including an empty line, gives
                        ' Top.
                        If Val(Inputstring) = 1 Then
                            Settings.UpshiftApproach = Form1.NGUUpshiftApproach.Stepwise
                        Else
                            Settings.UpshiftApproach = Form1.NGUUpshiftApproach.Top
                        End If

                        ' upshift threshold
                        Inputstring = LineInput(1)
                        validator = Val(Inputstring)
                        ' Out-of-range thresholds are not stored, so Settings keeps its existing
                        ' field, which AllSettings then clamps into 2 µs .. 130 ms.
                        If validator >= 0.000002 And validator <= 0.13 Then
                            Settings.UpshiftThreshold = validator
                        End If

                        ' downshift threshold
                        Inputstring = LineInput(1)
                        validator = Val(Inputstring)
                        If validator >= 0.000002 And validator <= 0.13 Then
                            Settings.DownshiftThreshold = validator
                        End If

                        ' smallest range
                        Inputstring = LineInput(1)
                        ' Val turns '2' into 2; unknown numbers map to mA100, the same as index 3.
                        Select Case Val(Inputstring)
                            Case 0
                                Settings.SmallestRange = Form1.NGUSmallestRange.uA10
                            Case 1
                                Settings.SmallestRange = Form1.NGUSmallestRange.mA1
                            Case 2
                                Settings.SmallestRange = Form1.NGUSmallestRange.mA10
                            Case Else
                                Settings.SmallestRange = Form1.NGUSmallestRange.mA100
                        End Select

                        ' Dead time and interpolation lines are optional, so EOF is checked before
                        ' each. An accepted dead time of 0..1 s is still capped to 1 ms by
                        ' AllSettings, so 0.5 becomes 0.001.
                        If EOF(1) = False Then
                            Inputstring = LineInput(1)
                            validator = Val(Inputstring)
                            If validator >= 0 And validator <= 1 Then
                                Settings.DeadTime = validator
                            End If
                        End If

                        If EOF(1) = False Then
                            Inputstring = LineInput(1)
                            ' Val of a non-numeric line is 0, which selects the first name in the
                            ' array.
                            Dim Selector As Integer = CInt(Val(Inputstring))
                            If Selector > -1 And Selector < 4 Then
                                Settings.InterpolationType = AvailableInterpolationTypes(Selector)
                            End If
                        End If

                        AllSettings = Settings
                    End If
                End If

                FileClose(1)
            End If
        Catch ex As Exception
            ' LineInput past the end of file throws, for example when a required line is missing.
            ' The Catch then closes all FileOpen files and logs, and no settings are applied.
            FileClose()
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ' reset additional values
    Private Sub ResetAdditionalValues()
        ' Only the class-level DeadTime and InterpolationType fields are cleared; _AllSettings is
        ' left as it is.
        Try
            InterpolationType = ""
            DeadTime = Double.NaN
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub UpThresholdUnitComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UpThresholdUnitComboBox.SelectedIndexChanged
        ' Skipped when code changes the combo box, since the caller then runs SetUpThresholdUnit
        ' itself. A user change re-shows the stored value in the new unit, so switching 5 ms to µs
        ' shows 5000.
        If Not SettingValues Then
            SettingValues = True

            SetUpThresholdUnit() ' set up numeric field

            SettingValues = False
        End If
    End Sub

    Private Sub DownThresholdUnitComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DownThresholdUnitComboBox.SelectedIndexChanged
        ' Same guarded reconfiguration as the upshift unit handler.
        If Not SettingValues Then
            SettingValues = True

            SetDownThresholdUnit() ' set up numeric field

            SettingValues = False
        End If
    End Sub

    Private Sub UpThresholdNumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles UpThresholdNumericUpDown.ValueChanged
        ' Only user edits reach the conversion. For example, 250 with µs selected stores 250 ×
        ' 0.000001 = 0.00025 s.
        If Not SettingValues Then
            SettingValues = True

            _AllSettings.UpshiftThreshold = Multiplier(UpThresholdUnitComboBox.SelectedIndex) * Convert.ToDouble(UpThresholdNumericUpDown.Value)

            SettingValues = False
        End If
    End Sub

    Private Sub DownThresholdNumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles DownThresholdNumericUpDown.ValueChanged
        If Not SettingValues Then
            SettingValues = True

            _AllSettings.DownshiftThreshold = Multiplier(DownThresholdUnitComboBox.SelectedIndex) * Convert.ToDouble(DownThresholdNumericUpDown.Value)

            SettingValues = False
        End If
    End Sub

    ''' <summary>
    ''' No SettingValues check, so SelectedIndex changes made from code also update
    ''' _AllSettings.UpshiftApproach.
    ''' </summary>
    Private Sub ApproachComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ApproachComboBox.SelectedIndexChanged
        Select Case ApproachComboBox.SelectedIndex
            Case 0
                _AllSettings.UpshiftApproach = Form1.NGUUpshiftApproach.Top
            Case Else
                _AllSettings.UpshiftApproach = Form1.NGUUpshiftApproach.Stepwise
        End Select
    End Sub

    Private Sub ReadButton_Click(sender As Object, e As EventArgs) Handles ReadButton.Click
        Dim Settings As Form1.NGUAutorangeSettings = Nothing
        Try
            ResetAdditionalValues()

            ' On True, Settings is applied through AllSettings. On False, the button is disabled
            ' after the warning, so the dialog stops offering reads.
            If Form1.GetNGUAutorangeSettings(Settings) = True Then
                AllSettings = Settings
            Else
                MessageBox.Show("Reading Autorange Settings from NGU failed.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ReadButton.Enabled = False
            End If



        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' The caller learns the outcome through DialogResult; _AllSettings is not reverted by
        ' either button.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DeclineButton_Click(sender As Object, e As EventArgs) Handles DeclineButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Try
            With OpenFileDialog1
                ' The extra values are reset even if the file dialog is then cancelled.
                ResetAdditionalValues()

                .FileName = ""
                .InitialDirectory = Form1.DataDirectory
                .Filter = "Autorange settings (*.arg)|*.arg"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    LoadSettings(.FileName)
                End If
            End With
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            With SaveFileDialog1
                .FileName = "autorange_settings"
                .InitialDirectory = Form1.DataDirectory
                .Filter = "Autorange settings (*.arg)|*.arg"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    SaveSettings(.FileName)
                End If
            End With

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub SmallestComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SmallestComboBox.SelectedIndexChanged
        ' Skipped inside the AllSettings setter, since _AllSettings already holds
        ' value.SmallestRange there; user selections and SmallestRangeIndex do reach the mapping.
        If Not SettingValues Then
            SettingValues = True

            Select Case SmallestComboBox.SelectedIndex
                Case 0
                    _AllSettings.SmallestRange = Form1.NGUSmallestRange.uA10
                Case 1
                    _AllSettings.SmallestRange = Form1.NGUSmallestRange.mA1
                Case 2
                    _AllSettings.SmallestRange = Form1.NGUSmallestRange.mA10
                Case Else
                    _AllSettings.SmallestRange = Form1.NGUSmallestRange.mA100 ' maximum range
            End Select

            SettingValues = False
        End If
    End Sub

    Private Sub InterpolUnitComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InterpolUnitComboBox.SelectedIndexChanged
        ' A user unit change re-reads _AllSettings.DeadTime into the new unit, so 500 µs shows as
        ' 0.500 ms.
        If Not SettingValues Then
            SettingValues = True

            SetInterpolUnit() ' set up numeric field

            SettingValues = False
        End If
    End Sub

    Private Sub InterpolNumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles InterpolNumericUpDown.ValueChanged
        If Not SettingValues Then
            SettingValues = True

            ' Converts the shown value to seconds: 0.250 with ms selected stores 0.00025 s.
            _AllSettings.DeadTime = Multiplier(InterpolUnitComboBox.SelectedIndex) * Convert.ToDouble(InterpolNumericUpDown.Value)

            SettingValues = False
        End If
    End Sub
End Class
