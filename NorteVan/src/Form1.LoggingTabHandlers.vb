' Drives the logging tab of the main form for the instrument reached through NGx. It adapts
' controls to the instrument's channel count and ID string, sends typed SCPI commands, switches
' between standard logging, fast logging and data collection, and opens or exports recorded raw
' files. Most settings handlers mark the configuration as pending by turning a Set button yellow
' and disabling Start, and the Set handlers re-enable Start after applying the settings, so the UI
' steers the user through Set before Start. Long operations are bracketed by EnableControls(False)
' and EnableControls(True). LogTimer and FLogTimer then drive the running acquisition, each
' choosing its work from the current mode.
Option Explicit On
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Color
Imports ChartDisplayWfc

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Channel 1 controls are never touched. Channel n (2 to 5) is shown and enabled only when
    ''' ChannelCount exceeds n - 1. For example, ChannelCount = 3 shows channels 2 and 3, and hides
    ''' channels 4 and 5 and unchecks their logging boxes. Hidden data collection boxes keep their
    ''' checked state.
    ''' </summary>
    Private Sub CheckTORNETRAChannels()
        'check number of channels and update some GUI element on TORNETRA connect
        If NGx.ChannelCount > 1 Then
            LoggingCh2CheckBox.Visible = True
            DCCh2CheckBox.Visible = True
            LoggingCh2CheckBox.Enabled = True
            DCCh2CheckBox.Enabled = True
            DCCh2Button.Visible = True
            DCCh2Button.Enabled = True
        Else
            LoggingCh2CheckBox.Visible = False
            DCCh2CheckBox.Visible = False
            LoggingCh2CheckBox.Enabled = False
            DCCh2CheckBox.Enabled = False
            LoggingCh2CheckBox.Checked = False
            DCCh2Button.Visible = False
            DCCh2Button.Enabled = False
        End If
        If NGx.ChannelCount > 2 Then
            LoggingCh3CheckBox.Visible = True
            DCCh3CheckBox.Visible = True
            LoggingCh3CheckBox.Enabled = True
            DCCh3CheckBox.Enabled = True
            DCCh3Button.Visible = True
            DCCh3Button.Enabled = True
        Else
            LoggingCh3CheckBox.Visible = False
            DCCh3CheckBox.Visible = False
            LoggingCh3CheckBox.Enabled = False
            DCCh3CheckBox.Enabled = False
            LoggingCh3CheckBox.Checked = False
            DCCh3Button.Visible = False
            DCCh3Button.Enabled = False
        End If
        If NGx.ChannelCount > 3 Then
            LoggingCh4CheckBox.Visible = True
            DCCh4CheckBox.Visible = True
            LoggingCh4CheckBox.Enabled = True
            DCCh4CheckBox.Enabled = True
            DCCh4Button.Visible = True
            DCCh4Button.Enabled = True
        Else
            LoggingCh4CheckBox.Visible = False
            DCCh4CheckBox.Visible = False
            LoggingCh4CheckBox.Enabled = False
            DCCh4CheckBox.Enabled = False
            LoggingCh4CheckBox.Checked = False
            DCCh4Button.Visible = False
            DCCh4Button.Enabled = False
        End If
        If NGx.ChannelCount > 4 Then
            LoggingCh5CheckBox.Visible = True
            DCCh5CheckBox.Visible = True
            LoggingCh5CheckBox.Enabled = True
            DCCh5CheckBox.Enabled = True
            DCCh5Button.Visible = True
            DCCh5Button.Enabled = True
        Else
            LoggingCh5CheckBox.Visible = False
            DCCh5CheckBox.Visible = False
            LoggingCh5CheckBox.Enabled = False
            DCCh5CheckBox.Enabled = False
            LoggingCh5CheckBox.Checked = False
            DCCh5Button.Visible = False
            DCCh5Button.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adding just under one half before Math.Round moves any value that is not already a multiple
    ''' up to the next step. For example, 0.123 at resolution 0.1 gives 1.23 + 0.49999 = 1.72999,
    ''' which rounds to 2 and returns 0.2. 0.3 stays 0.3 because 3.49999 rounds to 3. If an
    ''' exception is thrown, it is logged and the unrounded value is returned.
    ''' </summary>
    Private Function RoundUp(ExactValue As Double, TargetResolution As Double) As Double
        Dim temp As Double = ExactValue
        Try
            temp = Math.Round((ExactValue / TargetResolution) + 0.49999) * TargetResolution
        Catch EX As Exception
            ProgramLogging(EX.ToString)
        End Try
        Return temp
    End Function

    ''' <summary>
    ''' This mirrors RoundUp by subtracting just under one half. For example, 0.179 at 0.1 gives
    ''' 1.79 - 0.499999 = 1.290001, which rounds to 1 and returns 0.1. On an exception it logs the
    ''' error and returns ExactValue unchanged.
    ''' </summary>
    Private Function RoundDown(ExactValue As Double, TargetResolution As Double) As Double
        Dim temp As Double = ExactValue
        Try
            temp = Math.Round((ExactValue / TargetResolution) - 0.499999) * TargetResolution
        Catch EX As Exception
            ProgramLogging(EX.ToString)
        End Try
        Return temp
    End Function

    ''' <summary>
    ''' Every decision here is a substring test on NGx.IDString, so an ID containing several of the
    ''' tested strings meets each matching branch in turn.
    ''' </summary>
    Private Sub CheckNGLNGM()
        'checks NGL/TORNETRA specific GUI elements and updates appropriatly
        If NGx.IDString.Contains("TORNETRA") Or NGx.IDString.Contains("NGU") Then
            FastSpeedRadioButton.Enabled = True

            If NGx.IDString.Contains("NGU") Then
                ' The group box width follows the number of visible range buttons: wide for NGU,
                ' narrow for TORNETRA.
                RangeGroupBox.Size = New System.Drawing.Size(524, 47)
                ' NGU411 offers a 2 A range in place of 10 A and 3 A. Any selection of a range
                ' that is hidden here (10 A, 3 A or 1 A) moves to 2 A, so the checked radio is
                ' always a visible one.
                If NGx.IDString.Contains("NGU411") Then
                    Current10ARangeRadioButton.Visible = False
                    Current3ARangeRadioButton.Visible = False
                    Current2ARangeRadioButton.Visible = True
                    If Current10ARangeRadioButton.Checked Or Current3ARangeRadioButton.Checked Or Current1ARangeRadioButton.Checked Then
                        Current2ARangeRadioButton.Checked = True
                    End If
                Else
                    ' Other NGU IDs get the 10 A and 3 A ranges. A 2 A or 1 A selection falls back
                    ' to 3 A.
                    Current10ARangeRadioButton.Visible = True
                    Current3ARangeRadioButton.Visible = True
                    Current2ARangeRadioButton.Visible = False
                    If Current2ARangeRadioButton.Checked Or Current1ARangeRadioButton.Checked Then
                        Current3ARangeRadioButton.Checked = True
                    End If
                End If
                Current1ARangeRadioButton.Visible = False
                AutoRangeSettingsButton.Visible = True
            Else 'TORNETRA
                ' The TORNETRA branch shows 1 A and hides 3 A and 2 A, moving those selections to
                ' 1 A. The 10 A button's visibility is left as it was.
                RangeGroupBox.Size = New System.Drawing.Size(303, 47)
                Current1ARangeRadioButton.Visible = True
                If Current3ARangeRadioButton.Checked Or Current2ARangeRadioButton.Checked Then
                    Current1ARangeRadioButton.Checked = True
                End If
                Current3ARangeRadioButton.Visible = False
                Current2ARangeRadioButton.Visible = False
                'Controls on TORNETRA not on NGU
                If Current1mARangeRadioButton.Checked Or Current10uARangeRadioButton.Checked Then
                    Current10mARangeRadioButton.Checked = True
                End If
                AutoRangeSettingsButton.Visible = False
            End If

            ' Without option K103, both triggered checkboxes are unchecked before being disabled,
            ' so a disabled box cannot carry a checked state into the logging setup.
            If NGx.HasOptionInstalled("K103") Then
                TriggeredLoggingCheckBox.Enabled = True
                TriggeredFLogCheckBox.Enabled = True
            Else
                TriggeredLoggingCheckBox.Checked = False
                TriggeredLoggingCheckBox.Enabled = False
                TriggeredFLogCheckBox.Checked = False
                TriggeredFLogCheckBox.Enabled = False
            End If
        Else
            FastSpeedRadioButton.Enabled = False
            ' Fast logging exists only for TORNETRA/NGU. A checked but disabled Fast radio falls back
            ' to Standard.
            If FastSpeedRadioButton.Checked Then StandardSpeedRadioButton.Checked = True
        End If

        ' This overrides earlier visibility. The checkbox shows for every TORNETRA/NGU, with or without
        ' K103, and is disabled there when K103 is absent.
        TriggeredLoggingCheckBox.Visible = NGx.IDString.Contains("TORNETRA") Or NGx.IDString.Contains("NGU")

        ' NGP IDs allow intervals in steps of 0.008 with three decimals. All other IDs use steps
        ' of 0.1 with one decimal.
        If NGx.IDString.Contains("NGP") Then
            LoggingIntervalNumericUpDown.DecimalPlaces = 3
            LoggingIntervalNumericUpDown.Minimum = 0.008
            LoggingIntervalNumericUpDown.Increment = 0.008
        Else
            ' DecimalPlaces = 3 shows the previous setup was for NGP, so the value is first
            ' rounded up to a multiple of 0.1. This happens before the precision drops and the
            ' minimum rises. For example, 0.008 becomes 0.08 + 0.49999, rounds to 1 and gives 0.1,
            ' and 0.256 becomes 0.3.
            If LoggingIntervalNumericUpDown.DecimalPlaces = 3 Then LoggingIntervalNumericUpDown.Value = RoundUp(LoggingIntervalNumericUpDown.Value, 0.1)
            LoggingIntervalNumericUpDown.DecimalPlaces = 1
            LoggingIntervalNumericUpDown.Minimum = 0.1
            LoggingIntervalNumericUpDown.Increment = 0.1
        End If

        ' NGE, NGA and NGC IDs get neither speed option; data collection is forced as their only
        ' mode.
        If NGx.IDString.Contains("NGE") Or NGx.IDString.Contains("NGA") Or NGx.IDString.Contains("NGC") Then
            FastSpeedRadioButton.Enabled = False
            StandardSpeedRadioButton.Enabled = False
            DataCollectionRadioButton.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Text ending in "?" is sent as a query and its reply is shown. Anything else is written with
    ''' no reply. AllCommands bypasses the CommandAllowed filter. The session is opened only if not
    ''' already open, and the Finally block closes it whether or not the transfer throws.
    ''' UpdateSCPICommands records the command only when no exception occurred.
    ''' </summary>
    Private Sub TORNETRASndCommandButton_Click(sender As Object, e As EventArgs) Handles TORNETRASndCommandButton.Click
        Dim response As String = ""
        Try
            EnableControls(False)
            TORNETRAResponseTextBox.Clear()
            If AllCommands OrElse CommandAllowed(CommandComboBox.Text) Then
                If NGx.IsOpen = True OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                    Try
                        If CommandComboBox.Text.EndsWith("?") Then
                            SCPIQuery(NGx, CommandComboBox.Text, response)
                            TORNETRAResponseTextBox.Text = response
                        Else
                            SCPIWrite(NGx, CommandComboBox.Text)
                        End If
                    Finally
                        VISAClose(NGx)
                    End Try
                    UpdateSCPICommands(CommandComboBox.Text)
                Else
                    MessageBox.Show("Could not open connection to the NGx." & vbNewLine & "Check connection and resource string!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch EX As AbortException
            MessageBox.Show(EX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Snd Command", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        UpdateNGMVISAStatusLabel()
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' A "?" is appended only when the text contains none anywhere. For example, "SYST:ERR" becomes
    ''' "SYST:ERR?". The changed text is then what the filter checks and the history records.
    ''' </summary>
    Private Sub TORNETRASndQueryButton_Click(sender As Object, e As EventArgs) Handles TORNETRASndQueryButton.Click
        Dim response As String = ""
        Try
            EnableControls(False)
            If Not (CommandComboBox.Text.Contains("?")) Then CommandComboBox.Text &= "?"
            If AllCommands OrElse CommandAllowed(CommandComboBox.Text) Then
                If NGx.IsOpen = True OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then
                    SCPIQuery(NGx, CommandComboBox.Text, response)
                    TORNETRAResponseTextBox.Text = response
                    VISAClose(NGx)
                    UpdateSCPICommands(CommandComboBox.Text)
                Else
                    MessageBox.Show("Could not open connection to the NGx." & vbNewLine & "Check connection and resource string!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch EX As AbortException
            MessageBox.Show(EX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Snd Query", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        UpdateNGMVISAStatusLabel()
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' The ID query is delegated wholly to NGMIDQuery.
    ''' </summary>
    Private Sub NGMIDNButton_Click(sender As Object, e As EventArgs) Handles NGMIDNButton.Click
        NGMIDQuery()
    End Sub

    ''' <summary>
    ''' The fixed error query is copied into the command box so the user sees what was sent. It
    ''' skips the CommandAllowed filter and is not added to the command history.
    ''' </summary>
    Private Sub TORNETRAErrButton_Click(sender As Object, e As EventArgs) Handles TORNETRAErrButton.Click
        Dim response As String = ""
        Try
            EnableControls(False)
            If NGx.IsOpen = True OrElse OpenVISA(NGx, TORNETRAResource, 1000) Then

                CommandComboBox.Text = "SYST:ERR?"
                SCPIQuery(NGx, "SYST:ERR?", response)
                TORNETRAResponseTextBox.Text = response
                VISAClose(NGx)

            Else
                MessageBox.Show("Could not open connection to the NGx." & vbNewLine & "Check connection and resource string!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch EX As AbortException
            MessageBox.Show(EX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "SYST:ERR?", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        UpdateNGMVISAStatusLabel()
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' This handler acts only on becoming checked, and then disables every mode input. The Count,
    ''' Duration and Span handlers re-enable their own inputs when their radio becomes checked, so
    ''' nothing needs restoring here.
    ''' </summary>
    Private Sub UnlimitedModeRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles UnlimitedModeRadioButton.CheckedChanged
        If UnlimitedModeRadioButton.Checked Then
            LoggingCountNumericUpDown.Enabled = False
            LoggingDurationNumericUpDown.Enabled = False
            LoggingDatePicker.Enabled = False
            LoggingTimePicker.Enabled = False
            LoggingStartButton.Enabled = False
            LoggingSetButton.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the radio being checked and the one being cleared, so Enabled
    ''' simply follows Checked.
    ''' </summary>
    Private Sub CountModeRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CountModeRadioButton.CheckedChanged
        LoggingCountNumericUpDown.Enabled = CountModeRadioButton.Checked
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' The duration input is shared by Duration and Span modes. Both handlers compute it from both
    ''' radios so that switching between these two modes leaves it enabled, whichever event fires
    ''' last.
    ''' </summary>
    Private Sub DurationModeRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles DurationModeRadioButton.CheckedChanged
        LoggingDurationNumericUpDown.Enabled = DurationModeRadioButton.Checked Or SpanModeRadioButton.Checked
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub SpanModeRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpanModeRadioButton.CheckedChanged
        ' The date and time pickers belong to span mode alone and follow its Checked state.
        LoggingDatePicker.Enabled = SpanModeRadioButton.Checked
        LoggingTimePicker.Enabled = SpanModeRadioButton.Checked

        LoggingDurationNumericUpDown.Enabled = DurationModeRadioButton.Checked Or SpanModeRadioButton.Checked
        ' Triggered logging is not offered in span mode, and only for NGU/TORNETRA.
        TriggeredLoggingCheckBox.Visible = Not SpanModeRadioButton.Checked And (NGx.IsNGU Or NGx.IsTORNETRA)
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' The file list is rebuilt from disk on every click and then sorted, so newly written log
    ''' files appear without a restart.
    ''' </summary>
    Private Sub LogFileComboBox_Click(sender As Object, e As EventArgs) Handles LogFileComboBox.Click
        PopulateLogFileComboBox()
        SortLogFiles(False)
    End Sub

    ''' <summary>
    ''' Applying the settings is what clears the pending marker: the Set button loses its yellow and
    ''' Start becomes available.
    ''' </summary>
    Private Sub LoggingSetButton_Click(sender As Object, e As EventArgs) Handles LoggingSetButton.Click
        EnableControls(False)
        SetLogging()
        EnableControls(True)
        LoggingSetButton.BackColor = Color.Transparent
        LoggingStartButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Stop is enabled before logging starts so the run can be stopped. This handler does not call
    ''' EnableControls(True), so the other controls stay disabled. Only four channel flags are
    ''' passed, so a channel 5 selection is not used here.
    ''' </summary>
    Private Sub LoggingStartButton_Click(sender As Object, e As EventArgs) Handles LoggingStartButton.Click
        EnableControls(False)
        LoggingStopButton.Enabled = True
        If DataCollectionRadioButton.Checked Then 'Data collection
            ' Hidden data collection checkboxes keep their checked state, because CheckTORNETRAChannels
            ' clears only the logging checkboxes. Visible is therefore ANDed in here so hidden
            ' channels are not collected.
            StartLogging(DCCh1CheckBox.Visible And DCCh1CheckBox.Checked, DCCh2CheckBox.Visible And DCCh2CheckBox.Checked, DCCh3CheckBox.Visible And DCCh3CheckBox.Checked, DCCh4CheckBox.Visible And DCCh4CheckBox.Checked)
        Else 'Standard logging
            ' Standard logging passes Checked alone. It depends on CheckTORNETRAChannels unchecking
            ' logging checkboxes for channels the instrument lacks.
            StartLogging(LoggingCh1CheckBox.Checked, LoggingCh2CheckBox.Checked, LoggingCh3CheckBox.Checked, LoggingCh4CheckBox.Checked)
        End If
    End Sub

    ''' <summary>
    ''' After stopping, the progress bar is recoloured green.
    ''' </summary>
    Private Sub LoggingStopButton_Click(sender As Object, e As EventArgs) Handles LoggingStopButton.Click
        StopLogging()
        ChangeProgBarColor(LoggingProgressBar, ProgressBarColor.Green)
    End Sub

    Private Sub TimeSetButton_Click(sender As Object, e As EventArgs) Handles TORNETRATimeSetButton.Click
        EnableControls(False)
        SetTORNETRADateTime()
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' Only standard speed goes to SaveLogFile. Every other mode takes the raw-file export path
    ''' below, which needs a data selection and a sample rate first.
    ''' </summary>
    Private Sub LoggingSaveButton_Click(sender As Object, e As EventArgs) Handles LoggingSaveButton.Click
        Dim SourceFile As String
        Dim OutStr As String

        EnableControls(False)
        If StandardSpeedRadioButton.Checked Then
            SaveLogFile()
        Else
            If Not (CurrentDataCheckBox.Checked Or VoltageDataCheckBox.Checked) Then
                MessageBox.Show("No data for diagram selected." & vbNewLine & "Select at least one of current and voltage!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf SampleRateComboBox.SelectedIndex = -1 Then
                MessageBox.Show("Select sample rate first!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                With OpenFileDialog1
                    .Filter = "Raw Data (*.raw)|*.raw"

                    ' The last chosen raw file is offered again. Without one, the dialog opens in
                    ' the folder shown in DataFolderComboBox.
                    If LatestFLogFile = "" Then
                        .InitialDirectory = DataFolderComboBox.Text
                        .FileName = ""
                    Else
                        .FileName = LatestFLogFile
                    End If
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then

                        LatestFLogFile = .FileName
                        SourceFile = .FileName
                        With SaveFileDialog1
                            .Filter = "Character-Separated Values (*.csv)|*.csv|Raw Data (*.raw)|*.raw"
                            .InitialDirectory = DataFolderComboBox.Text
                            ' The default output name is the source file name without folder or
                            ' extension. For example, "C:\data\run-ch1.raw" gives "run-ch1". The
                            ' user then picks csv or raw as the format.
                            OutStr = SourceFile.Substring(SourceFile.LastIndexOfAny("/\") + 1)
                            .FileName = OutStr.Remove(OutStr.LastIndexOf("."c))
                            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                                If SaveFlog(SourceFile, .FileName, AllFilesRadioButton.Checked) Then
                                    MessageBox.Show("Export completed.")
                                End If
                            End If
                        End With
                    End If
                End With
            End If
        End If
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' This applies only in fast mode. The list is rebuilt from SRateString while keeping the
    ''' previous index where possible. Setting SelectedIndex can raise SelectedIndexChanged, which
    ''' disables Start and marks fast-log settings pending.
    ''' </summary>
    Private Sub CheckMaxSampleRate()
        Dim Remain As Integer
        Dim temp As String
        If FastSpeedRadioButton.Checked Then
            Remain = SampleRateComboBox.SelectedIndex
            SampleRateComboBox.Items.Clear()

            If LoggingCh1CheckBox.Checked And LoggingCh2CheckBox.Checked Then
                ' With both channels 1 and 2 logged, the last entry of SRateString is left out
                ' of the list.
                For k As Integer = 0 To SRateString.Length - 2
                    ' Each entry loses its first character, then up to two leading zeros. For
                    ' example, text "050" after the first character is shown as "50".
                    temp = SRateString(k).Substring(1)
                    If temp.StartsWith("0") Then temp = temp.Substring(1)
                    If temp.StartsWith("0") Then temp = temp.Substring(1)
                    SampleRateComboBox.Items.Add(temp)
                Next
            Else
                For k As Integer = 0 To SRateString.Length - 1
                    temp = SRateString(k).Substring(1)
                    If temp.StartsWith("0") Then temp = temp.Substring(1)
                    If temp.StartsWith("0") Then temp = temp.Substring(1)
                    SampleRateComboBox.Items.Add(temp)
                Next
            End If

            ' A previous index of -1 (nothing selected) stays -1. An index beyond a shorter list
            ' clamps to its last item. For example, index 7 in an eight-item list becomes 6 when
            ' both channels are checked and the list holds seven items.
            If Remain < SampleRateComboBox.Items.Count Then
                SampleRateComboBox.SelectedIndex = Remain
            Else
                SampleRateComboBox.SelectedIndex = SampleRateComboBox.Items.Count - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' All visibility is recomputed from the three speed radios (standard, fast, data collection),
    ''' so calling this at any time brings the tab into line with the current mode.
    ''' </summary>
    Private Sub EnableLoggingConfig()

        StandardLoggingGroupBox.Visible = StandardSpeedRadioButton.Checked
        StandardLoggingGroupBox.Enabled = StandardSpeedRadioButton.Checked
        DataCollectionGroupBox.Visible = DataCollectionRadioButton.Checked
        DataCollectionGroupBox.Enabled = DataCollectionRadioButton.Checked
        Label6.Visible = StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        LogFileComboBox.Visible = StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        ChannelDataGroupBox.Visible = StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        PowerDataCheckBox.Visible = StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        ChannelDataGroupBox.Visible = StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        If StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked Then
            LoggingSaveButton.Text = "Save as ..."
            LoggingDiagramButton.Text = "Show Chart"
        Else
            LoggingSaveButton.Text = "Export ..."
            LoggingDiagramButton.Text = "Show Chart ..."
        End If

        'Fast Logging objects
        FastLoggingGroupBox.Visible = FastSpeedRadioButton.Checked
        FastLoggingGroupBox.Enabled = FastSpeedRadioButton.Checked
        FileDataGroupBox.Visible = FastSpeedRadioButton.Checked
        LiveChartCheckBox.Visible = FastSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        LiveStatisticsCheckBox.Visible = FastSpeedRadioButton.Checked
        DataCompressionGroupBox.Visible = FastSpeedRadioButton.Checked
        ChartLengthNumericUpDown.Visible = FastSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked
        Label8.Visible = FastSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked

        ' The per-channel control group appears only for data collection written to separate
        ' files. The general logging control group is always its opposite.
        ChannelControlGroupBox.Visible = DataCollectionRadioButton.Checked And SeparateFileRadioButton.Checked
        LoggingControlGroupBox.Visible = Not ChannelControlGroupBox.Visible

        If Not FastSpeedRadioButton.Checked Then
            LogFileComboBox.Text = "Browse ..."
        End If

        ' Data collection may start right away. The other modes keep Start disabled until their
        ' Set button applies the settings. The CheckMaxSampleRate call that follows can disable it
        ' again in fast mode.
        LoggingStartButton.Enabled = DataCollectionRadioButton.Checked
        CheckMaxSampleRate()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the radio leaving and the one entering, so EnableLoggingConfig
    ''' can run twice per switch, and the last run sees the final state. The yellow marker is kept
    ''' only while standard mode is selected.
    ''' </summary>
    Private Sub StandardSpeedRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles StandardSpeedRadioButton.CheckedChanged
        EnableLoggingConfig()
        If StandardSpeedRadioButton.Checked Then
            LoggingSetButton.BackColor = Color.Yellow
        Else
            LoggingSetButton.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Fast mode uses its own Set button, FLogSetButton, as the pending marker.
    ''' </summary>
    Private Sub FastSpeedRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles FastSpeedRadioButton.CheckedChanged
        EnableLoggingConfig()
        If FastSpeedRadioButton.Checked Then
            FLogSetButton.BackColor = Color.Yellow
        Else
            FLogSetButton.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub DataCollectionRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles DataCollectionRadioButton.CheckedChanged
        EnableLoggingConfig()
    End Sub

    ''' <summary>
    ''' DirectReceive selects the fast-log strategy. Either the live chart is refreshed and logging
    ''' stops once Acquisition turns False, or the handler polls for fast-log data through
    ''' LookForFLogData.
    ''' </summary>
    Private Sub FLogTimer_Tick(sender As Object, e As EventArgs) Handles FLogTimer.Tick
        If DirectReceive Then
            CheckLiveChartUpdate(LiveChartCheckBox.Checked)
            If Not Acquisition Then StopLogging()
        Else
            LookForFLogData()
        End If
    End Sub

    ''' <summary>
    ''' A name is two-channel only if the text after its last dash starts with "ch1.raw" or
    ''' "ch2.raw" and the partner file exists. For example, "C:\data\run-ch1.raw" with
    ''' "C:\data\run-ch2.raw" present returns True and Trunc "C:\data\run". The test is
    ''' case-sensitive, and Trunc is left unchanged when the result is False.
    ''' </summary>
    Private Function IsTwoChannel(FileName As String, ByRef Trunc As String) As Boolean
        'This routine determines whether there are two channels with corresponding files
        'and, if so, returns the truncated filename
        Dim FoundIndex As Integer
        Dim TestFile As String
        Dim RetVal As Boolean = False
        Try
            ' A dash at position 0 is not accepted, so Trunc is never empty.
            FoundIndex = FileName.LastIndexOf("-"c)
            If FoundIndex > 0 Then
                If FileName.Substring(FoundIndex + 1).StartsWith("ch1.raw") Then
                    TestFile = FileName.Replace("ch1.raw", "ch2.raw")
                    If IO.File.Exists(TestFile) Then
                        RetVal = True
                        Trunc = FileName.Substring(0, FoundIndex)
                    End If
                ElseIf FileName.Substring(FoundIndex + 1).StartsWith("ch2.raw") Then
                    TestFile = FileName.Replace("ch2.raw", "ch1.raw")
                    If IO.File.Exists(TestFile) Then
                        RetVal = True
                        Trunc = FileName.Substring(0, FoundIndex)
                    End If
                End If
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Standard and data collection modes chart the log file directly. Fast mode asks for a raw
    ''' file and charts it with the compression mode chosen by the radio buttons.
    ''' </summary>
    Private Sub LoggingDiagramButton_Click(sender As Object, e As EventArgs) Handles LoggingDiagramButton.Click
        EnableControls(False)
        If StandardSpeedRadioButton.Checked Or DataCollectionRadioButton.Checked Then
            ShowLogFileDiagram()
        Else
            If CurrentDataCheckBox.Checked Or VoltageDataCheckBox.Checked Then
                With OpenFileDialog1
                    If SampleRateComboBox.SelectedIndex = -1 Then
                        MessageBox.Show("Select sample rate first!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        .Filter = "Raw Data (*.raw)|*.raw|Comma Separated File (*.csv)|*.csv"
                        .InitialDirectory = FileSourceFolder
                        If LatestFLogFile = "" Then
                            .FileName = ""
                        Else
                            .FileName = LatestFLogFile
                        End If
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            If AverageRadioButton.Checked Then
                                _DataCompression = CompressionMode.Average
                            ElseIf NegPeakRadioButton.Checked Then
                                _DataCompression = CompressionMode.NegPeak
                            Else
                                _DataCompression = CompressionMode.PosPeak
                            End If
                            LatestFLogFile = .FileName
                            ' The folder is kept without a trailing separator and becomes the
                            ' starting folder for the next dialog.
                            FileSourceFolder = .FileName.Substring(0, .FileName.LastIndexOfAny({"\"c, "/"c}))
                            If .FileName.ToLower.EndsWith("raw") Then
                                ' In the single-file layout, a file with an existing partner
                                ' channel file is shown as two charts in one container. Otherwise
                                ' only the chosen file is imported. The separate-file layout goes
                                ' to ImportMulti.
                                If SingleFileRadioButton.Checked Then
                                    Dim MeasChart1 As RSMeasurementChart
                                    Dim Trunc As String = ""
                                    If IsTwoChannel(.FileName, Trunc) Then
                                        MeasChart1 = New RSMeasurementChart
                                        Dim MeasChart2 As New RSMeasurementChart
                                        ' Both charts are built from the truncated base name, so
                                        ' picking either the ch1 or the ch2 file opens the same
                                        ' pair.
                                        ImportData(Trunc & "-ch1.raw", MeasChart1, True)
                                        ImportData(Trunc & "-ch2.raw", MeasChart2, True)
                                        Dim NewChartContainer As New ChartContainer With {
                                            .WindowTitle = Trunc.Replace(DataFolder, "...\")
                                        }
                                        NewChartContainer.Show()
                                        NewChartContainer.SectionVisible = True
                                        NewChartContainer.ChartCount = 2
                                        NewChartContainer.AddElement(MeasChart1)
                                        NewChartContainer.AddElement(MeasChart2)
                                        NewChartContainer.AutoRescan = AutoRescanCheckBox.Checked
                                        NewChartContainer.Live = False
                                        NewChartContainer.AlignViews()
                                        NewChartContainer.ShowControls()
                                        NewChartContainer.MakeLayout()
                                        NewChartContainer.Show()
                                    Else
                                        Dim Dummy As String = .FileName
                                        Dim MeasChart As New RSMeasurementChart
                                        ImportData(Dummy, MeasChart, False)
                                    End If
                                Else
                                    ImportMulti(.FileName)
                                End If
                            Else
                                ' Only raw files can be charted here, even though the dialog also
                                ' lists csv.
                                MessageBox.Show("csv is currently not supported", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                End With
            Else
                MessageBox.Show("No data for diagram selected." & vbNewLine & "Select at least one of current and voltage!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        EnableControls(True)
    End Sub

    Private Sub OpenWorkingFolderButton_Click(sender As Object, e As EventArgs) Handles OpenWorkingFolderButton.Click
        Dim WorkingFolderProc As New Process
        Dim Quote As Char = Chr(34)
        WorkingFolderProc.StartInfo.FileName = "explorer.exe"
        ' The folder is expected to end with a separator, which is dropped before quoting. For
        ' example, "C:\work\" becomes "C:\work" in quotes. A backslash right before the closing
        ' quote would escape it when the argument line is parsed. The quotes keep paths with
        ' spaces as one argument.
        WorkingFolderProc.StartInfo.Arguments = Quote & WorkingFolder.Substring(0, WorkingFolder.Length - 1) & Quote
        WorkingFolderProc.Start()
    End Sub

    Private Sub OpenDataFolderButton_Click(sender As Object, e As EventArgs) Handles OpenDataFolderButton.Click
        Dim DataFolderProc As New Process
        Dim Quote As Char = Chr(34)
        DataFolderProc.StartInfo.FileName = "explorer.exe"
        ' The same trimming applies to DataFolder, which BrowseWorkingFolderButton_Click stores
        ' with a trailing "\".
        DataFolderProc.StartInfo.Arguments = Quote & DataFolder.Substring(0, DataFolder.Length - 1) & Quote
        DataFolderProc.Start()
    End Sub

    Private Sub BrowseWorkingFolderButton_Click(sender As Object, e As EventArgs) Handles BrowseWorkingFolderButton.Click
        With FolderBrowserDialog1
            .SelectedPath = DataFolderComboBox.Text
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The folder is shown and listed without a separator. The "\" is appended only
                ' after the list is updated, so DataLocations entries and the combo text stay
                ' separator-free while DataFolder can be concatenated with file names.
                DataFolder = .SelectedPath
                DataFolderComboBox.Text = DataFolder
                If Not (DataLocations.Contains(DataFolder)) Then
                    DataLocations.Add(DataFolder)

                    UpdateDataLocationItems()
                End If
                DataFolder &= "\"
            End If
        End With
    End Sub

    Private Sub FindTORNETRAButton_Click(sender As Object, e As EventArgs) Handles FindTORNETRAButton.Click

        ' The search accepts any of the listed model names, so the found instrument may be of a
        ' type whose controls are restricted by CheckNGLNGM.
        FindInstrument(NGx, {"TORNETRA", "NGL", "NGP", "NGU", "NGE", "NGA", "NGC", "HMP3", "HMP5", "NGT"})
    End Sub

    Private Sub LoggingCh1CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LoggingCh1CheckBox.CheckedChanged
        ' Triggered fast logging is not offered when channels 1 and 2 are both selected. It is
        ' unchecked when hidden so it cannot stay active unseen.
        TriggeredFLogCheckBox.Visible = Not (LoggingCh1CheckBox.Checked And LoggingCh2CheckBox.Checked)
        If Not TriggeredFLogCheckBox.Visible Then TriggeredFLogCheckBox.Checked = False
        ' In fast mode, a channel change invalidates the applied settings and may shorten the
        ' sample rate list, so the list is rebuilt.
        If FastSpeedRadioButton.Checked Then
            LoggingStartButton.Enabled = False
            FLogSetButton.BackColor = System.Drawing.Color.Yellow
            CheckMaxSampleRate()
        End If
    End Sub

    Private Sub LoggingCh2CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LoggingCh2CheckBox.CheckedChanged
        ' This repeats the channel 1 handler so either checkbox change keeps the triggered option
        ' and sample rates consistent.
        TriggeredFLogCheckBox.Visible = Not (LoggingCh1CheckBox.Checked And LoggingCh2CheckBox.Checked)
        If Not TriggeredFLogCheckBox.Visible Then TriggeredFLogCheckBox.Checked = False
        If FastSpeedRadioButton.Checked Then
            LoggingStartButton.Enabled = False
            FLogSetButton.BackColor = System.Drawing.Color.Yellow
            CheckMaxSampleRate()
        End If
    End Sub

    ''' <summary>
    ''' One timer serves both slow modes, choosing data collection or standard logging checks on
    ''' each tick.
    ''' </summary>
    Private Sub LogTimer_Tick(sender As Object, e As EventArgs) Handles LogTimer.Tick
        If DataCollectionRadioButton.Checked Then
            CollectData()
        Else
            CheckLogging()
        End If
    End Sub

    Private Sub FLogSetButton_Click(sender As Object, e As EventArgs) Handles FLogSetButton.Click
        EnableControls(False)
        ' Fast logging takes only the channel 1 and 2 selections.
        SetFLogging(LoggingCh1CheckBox.Checked, LoggingCh2CheckBox.Checked)
        EnableControls(True)
        LoggingStartButton.Enabled = True
        FLogSetButton.BackColor = Color.Transparent
    End Sub

    Private Sub SampleRateComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SampleRateComboBox.SelectedIndexChanged
        ' A new sample rate needs FLogSetButton to be pressed again before Start is available.
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub TriggeredFLogCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles TriggeredFLogCheckBox.CheckedChanged
        ' Toggling triggered fast logging likewise requires the fast-log settings to be applied
        ' again.
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = System.Drawing.Color.Yellow
    End Sub

End Class
