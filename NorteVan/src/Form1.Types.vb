' Defines Form1's helper types and the handlers behind its controls. InstrumentConnection keeps
' the state of one instrument link and parses the comma-separated identification reply in IDString
' to get the model, serial, channel count, family checks and options; parse errors are logged and
' defaults are returned. ChannelStatistics takes voltage/current pairs through Update and derives
' extremes, averages, RMS values, energy and charge from running sums. When a logging setting
' changes, the handlers disable the Start button and turn the matching Set button yellow, so the
' settings must be applied again before a new start. Other handlers keep paired controls in step,
' start and stop logging on each channel, and open, test or browse the NGx resource.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Math
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Imports System.Environment


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one instrument link. Open/close state, handle and status are written by the VISA
    ''' helpers, while the model and serial are derived each time from IDString. A bad or empty
    ''' IDString never throws from these members; they log the error and fall back to a default.
    ''' </summary>
    Private Class InstrumentConnection
        Public Description As String
        ''' <summary>
        ''' Returns the second comma-separated field of IDString. The third field is also split, so
        ''' fewer than three fields makes the index throw, which is logged, and the result is
        ''' "Unknown".
        ''' </summary>
        Public ReadOnly Property Type As String
            Get
                Dim _type As String = "Unknown"
                Try
                    Dim id As String() = IDString.Split(CChar(","))
                    Dim nameversion As String() = id(2).Split(CChar("/"))
                    _type = id(1)
                Catch ex As Exception
                    ProgramLogging(ex.ToString())
                End Try

                Return _type
            End Get
        End Property
        ''' <summary>
        ''' Returns the part after the first "/" in the third comma-separated field. For
        ''' "Maker,MODEL,1234/567,fw" Type is "MODEL" and Serial is "567".
        ''' </summary>
        Public ReadOnly Property Serial As String
            Get
                Dim _serial As String = "Unknown"
                Try
                    Dim id As String() = IDString.Split(CChar(","))
                    Dim nameversion As String() = id(2).Split(CChar("/"))
                    _serial = nameversion(1)
                Catch ex As Exception
                    ProgramLogging(ex.ToString())
                End Try

                Return _serial
            End Get
        End Property
        Public IDString As String
        Public InstrumentHandle As Integer
        Public IsOpen As Boolean
        Public Status As Integer
        Public StatusLabel As ToolStripStatusLabel
        Public SwVersion As Long
        Public FwVersionString As String
        Public VersionString As String
        Public InstalledOptions As String
        Public Resource As String


        ''' <summary>
        ''' A new connection starts closed with an empty IDString, so Type and Serial return
        ''' "Unknown", ChannelCount returns 1, and the family checks return False until an ID is
        ''' stored.
        ''' </summary>
        Public Sub New(ByVal _desc As String, ByVal _label As ToolStripStatusLabel)
            Me.Description = _desc
            Me.IDString = String.Empty
            Me.InstrumentHandle = 0
            Me.IsOpen = False
            Me.Status = VI_SUCCESS
            Me.StatusLabel = _label
            Me.InstalledOptions = "" 'initialized to blank string
        End Sub

        ''' <summary>
        ''' Reads the channel count from a digit in the model field (the second comma field). It
        ''' falls back to 1 when IDString has no second field or the substring call throws, for
        ''' example on an empty model.
        ''' </summary>
        Public Function ChannelCount() As Byte
            Dim chcount As Byte = 1

            Try
                Dim idparts As String() = Me.IDString.Split(CChar(","))
                If idparts.Length > 1 Then
                    Dim ch As Object
                    ' Old NGE firmware versions do not give the channel count
                    ' in the *IDN?-string, so calculate channel count based on GPIB filter
                    ' string
                    If idparts(1).StartsWith("NGE") Or idparts(1).StartsWith("NGC") Then
                        ' For NGE, NGC and HMP models the digit is the second-to-last character,
                        ' so a model "NGE103B" gives "3".
                        ch = idparts(1).Substring(idparts(1).Length - 2, 1)
                    ElseIf idparts(1).StartsWith("HMP") Then
                        ch = idparts(1).Substring(idparts(1).Length - 2, 1)
                    Else
                        ' Any other model takes its last character, so "XYZ04" gives "4" and a
                        ' channel count of 4.
                        ch = idparts(1).Substring(idparts(1).Length - 1)
                    End If

                    ' Val of a non-digit such as "B" is 0, so a model that doesn't end in the
                    ' expected pattern yields a channel count of 0, not the default 1.
                    chcount = CByte(Val(CStr(ch)))
                End If
            Catch ex As Exception
                ProgramLogging(ex.ToString)
            End Try

            Return chcount
        End Function

        ''' <summary>
        ''' Case-insensitive substring test over the whole ID reply. A Nothing IDString throws
        ''' inside the Try, and the result stays False.
        ''' </summary>
        Public Function IsNGU() As Boolean
            Dim result As Boolean = False
            Try
                result = (IDString.ToUpper.Contains("NGU"))
            Catch ex As Exception
                ProgramLogging(ex.ToString())
            End Try
            Return result
        End Function

        Public Function IsTORNETRA() As Boolean
            Dim result As Boolean = False
            Try
                result = (IDString.ToUpper.Contains("TORNETRA"))
            Catch ex As Exception
                ProgramLogging(ex.ToString())
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Returns True when CheckOption is a substring of InstalledOptions. It also returns True
        ''' when CheckOption starts with "K" and "K0" is installed, whatever the rest of the code.
        ''' Matching is by substring, so "K1" is found inside an installed "K10".
        ''' </summary>
        Public Function HasOptionInstalled(ByVal CheckOption As String) As Boolean
            Dim HasIt As Boolean = False
            Try
                'explicitly search for requested option
                HasIt = ((CheckOption.StartsWith("K") And Me.InstalledOptions.Contains("K0")) Or (Me.InstalledOptions.Contains(CheckOption)))
            Catch ex As Exception
                ProgramLogging(ex.ToString())
            End Try
            Return HasIt
        End Function

    End Class

    ''' <summary>
    ''' Running statistics for one channel. Only sums, sums of squares, extremes and a sample count
    ''' are kept, so memory stays constant however many samples arrive. Averages and RMS values are
    ''' computed on each read.
    ''' </summary>
    Private Class ChannelStatistics
        Inherits Object
        Private _PMax As Double
        Private _PMin As Double
        Private _PSum As Double
        Private _UMax As Double
        Private _UMin As Double
        Private _USum As Double
        Private _USquareSum As Double
        Private _IMax As Double
        Private _IMin As Double
        Private _ISum As Double
        Private _ISquareSum As Double
        ''' <summary>
        ''' Left at 0 until Interval is set, so Energy and Charge read 0 before that.
        ''' </summary>
        Private _Interval As Double
        Private _ValueCount As ULong

        ''' <summary>
        ''' The extremes start at the opposite sentinel (±1e6) so the first sample replaces both Max
        ''' and Min. With no samples, Max reads -1e6 and Min reads +1e6.
        ''' </summary>
        Public Sub New()
            'set initial values for statistics
            _PMax = -1000000.0
            _PMin = 1000000.0
            _PSum = 0
            _UMax = -1000000.0
            _UMin = 1000000.0
            _USum = 0
            _IMax = -1000000.0
            _IMin = 1000000.0
            _ISum = 0
            _ISquareSum = 0
            _ValueCount = 0
        End Sub

        ''' <summary>
        ''' Time step between samples. It multiplies the sums in Energy and Charge, so it must be
        ''' set in the same time unit the result is expected in.
        ''' </summary>
        Public Property Interval() As Double
            Get
                Return _Interval
            End Get
            Set(ByVal value As Double)
                _Interval = value
            End Set
        End Property

        '
        ' ValueCount:
        '   number of values collected
        '
        Public ReadOnly Property ValueCount() As ULong
            Get
                Return _ValueCount
            End Get
        End Property


        '
        ' Power statistics
        '

        Public ReadOnly Property PMax() As Double
            Get
                Return _PMax
            End Get
        End Property

        Public ReadOnly Property PMin() As Double
            Get
                Return _PMin
            End Get
        End Property

        ''' <summary>
        ''' The count is converted to Double for the division, so before any Update this returns NaN
        ''' (0/0) and does not throw. UAvg, IAvg and the RMS properties behave the same way.
        ''' </summary>
        Public ReadOnly Property PAvg() As Double
            Get
                Return _PSum / _ValueCount
            End Get
        End Property

        ''' <summary>
        ''' Rectangle-rule integral of power: the sum of power samples times the step. Three samples
        ''' of 2 with Interval 0.5 give 6 × 0.5 = 3.
        ''' </summary>
        Public ReadOnly Property Energy() As Double
            Get
                Return (_PSum) * _Interval
            End Get
        End Property

        '
        ' DC-component only
        '
        Public ReadOnly Property UMax() As Double
            Get
                Return _UMax
            End Get
        End Property

        Public ReadOnly Property UMin() As Double
            Get
                Return _UMin
            End Get
        End Property

        Public ReadOnly Property UAvg() As Double
            Get
                Return _USum / _ValueCount
            End Get
        End Property

        '
        ' AC+DC components
        '
        Public ReadOnly Property Urms() As Double
            Get
                ' Root of the mean square, including the DC part. Voltages 1 and 3 give sqrt(10/2)
                ' ≈ 2.236.
                Return Sqrt((_USquareSum) / _ValueCount)
            End Get
        End Property

        '
        ' AC components only
        '
        Public ReadOnly Property UAcRms() As Double
            Get
                ' Mean of squares minus the square of the mean is the variance, so its root is the
                ' RMS of the AC part alone. Voltages 1 and 3 give 10/2 − 16/4 = 1, so the result
                ' is 1, against a Urms of 2.236.
                Return Sqrt((_USquareSum) / _ValueCount - (_USum * _USum) / (ValueCount * ValueCount))
            End Get
        End Property


        Public ReadOnly Property IMax() As Double
            Get
                Return _IMax
            End Get
        End Property

        Public ReadOnly Property IMin() As Double
            Get
                Return _IMin
            End Get
        End Property

        Public ReadOnly Property IAvg() As Double
            Get
                Return (_ISum) / _ValueCount
            End Get
        End Property

        Public ReadOnly Property Irms() As Double
            Get
                Return Sqrt((_ISquareSum) / _ValueCount)
            End Get
        End Property

        Public ReadOnly Property IAcRms() As Double
            Get
                ' Same variance formula as UAcRms, applied to current.
                Return Sqrt((_ISquareSum) / _ValueCount - (_ISum * _ISum) / (ValueCount * ValueCount))
            End Get
        End Property

        Public ReadOnly Property Charge() As Double
            Get
                ' Sum of current samples times the step, the same rectangle rule as Energy.
                Return (_ISum) * _Interval
            End Get
        End Property


        ''' <summary>
        ''' Adds one voltage/current pair to every accumulator. Power is taken from the pair itself,
        ''' so PAvg is the mean of instantaneous V·I, not UAvg·IAvg.
        ''' </summary>
        Public Sub Update(ByVal Voltage As Double, ByVal Current As Double)
            Try
                Dim power As Double
                ' The count goes up before the sums. If a later step throws, the count stays one
                ' ahead of the sums, and the exception is only logged.
                _ValueCount += 1UL
                power = Voltage * Current

                _PSum += power
                If (power > _PMax) Then _PMax = power
                If (power < _PMin) Then _PMin = power

                _USum += Voltage
                _USquareSum += Voltage * Voltage
                If (Voltage > _UMax) Then _UMax = Voltage
                If (Voltage < _UMin) Then _UMin = Voltage

                _ISum += Current
                _ISquareSum += Current * Current
                If (Current > _IMax) Then _IMax = Current
                If (Current < _IMin) Then _IMin = Current
            Catch ex As Exception
                ProgramLogging(ex.ToString)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Carries only a message. Its own type lets a Catch tell an abort apart from SCPI or print
    ''' failures.
    ''' </summary>
    Private Class AbortException
        Inherits Exception

        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class

    ''' <summary>
    ''' Message-only exception type, kept apart from the others so callers can catch SCPI failures
    ''' on their own.
    ''' </summary>
    Private Class SCPIException
        Inherits Exception

        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class

    ''' <summary>
    ''' Message-only exception type for print failures.
    ''' </summary>
    Private Class PrintException
        Inherits Exception

        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class

    Private Structure BinaryCarryOver
        Public Array() As Byte
    End Structure

    ''' <summary>
    ''' The handlers below store the chosen mode in _DataCompression, in the order Average, then
    ''' NegPeak, otherwise PosPeak.
    ''' </summary>
    Public Enum CompressionMode
        PosPeak         ' 0
        NegPeak         ' 1
        Average         ' 2
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so a default 0 value matches no member.
    ''' </summary>
    Private Enum ProgressBarColor
        Green = 1
        Red = 2
        Yellow = 3
    End Enum

    Public Structure NGUAutorangeSettings
        Public UpshiftApproach As NGUUpshiftApproach 'overload/stepwise
        Public UpshiftThreshold As Double
        Public DownshiftThreshold As Double
        Public SmallestRange As NGUSmallestRange
        Public InterpolationType As String 'on/off
        Public DeadTime As Double
    End Structure

    Public Enum NGUUpshiftApproach
        Top
        Stepwise
    End Enum

    Public Enum NGUSmallestRange
        uA10
        mA1
        mA10
        mA100
    End Enum

    Public Structure Curve
        Public XArray As Double()
        Public YArray As Double()
    End Structure

    ''' <summary>
    ''' Fields declared with Dim in a Structure are Public. Single halves the size of each pair
    ''' compared with Double.
    ''' </summary>
    Public Structure SamplePair
        Dim Voltage As Single
        Dim Current As Single
    End Structure


    ''' <summary>
    ''' Each range change disables Start and flags FLogSetButton, not LoggingSetButton, so the new
    ''' range has to be applied through that Set button before logging starts again.
    ''' </summary>
    Private Sub Current10ARangeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Current10ARangeRadioButton.CheckedChanged
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub Current1ARangeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Current1ARangeRadioButton.CheckedChanged
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub Current100mARangeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Current100mARangeRadioButton.CheckedChanged
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub Current10mARangeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Current10mARangeRadioButton.CheckedChanged
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub CurrentAutoRangeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentAutoRangeRadioButton.CheckedChanged
        LoggingStartButton.Enabled = False
        FLogSetButton.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Count, duration, date, time, interval and trigger changes all flag LoggingSetButton and
    ''' block Start until the settings are applied again.
    ''' </summary>
    Private Sub LoggingCountNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggingCountNumericUpDown.ValueChanged
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub LoggingDurationNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggingDurationNumericUpDown.ValueChanged
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub LoggingDatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggingDatePicker.ValueChanged
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub LoggingTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggingTimePicker.ValueChanged
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub

    Private Sub LoggingIntervalNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggingIntervalNumericUpDown.ValueChanged
        ' Writing Value below raises ValueChanged again. LINUD_Updating makes that nested call
        ' skip all work, so the alignment runs only once.
        If Not LINUD_Updating Then
            LoggingStartButton.Enabled = False
            LoggingSetButton.BackColor = Color.Yellow
            ' Alignment only runs when the control shows three decimals; other precisions pass the
            ' value through unchanged.
            If LoggingIntervalNumericUpDown.DecimalPlaces = 3 Then
                'Align arbitrary interval value to a multiple of update time (8 msec)
                LINUD_Updating = True
                LoggingIntervalNumericUpDown.Value = CDec(RoundDown(Convert.ToDouble(LoggingIntervalNumericUpDown.Value), 8.0 / 1000.0))
                LINUD_Updating = False
            End If
        End If
    End Sub

    Private Sub TriggeredLoggingCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriggeredLoggingCheckBox.CheckedChanged
        LoggingStartButton.Enabled = False
        LoggingSetButton.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Opens the IPConn dialog centred on this form and, if a TCPIP resource is already in the
    ''' combo box, pre-fills it. On OK the new resource string replaces the combo text, and the ID
    ''' query and status label update run in that order.
    ''' </summary>
    Private Sub IPButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPButton.Click
        Dim getIP As New IPConn

        With getIP
            .Location = CenterWindow(Me, getIP)
            If TORNETRAResourceComboBox.Text.StartsWith("TCPIP0::") Then
                'if a resource string has already been selected, use it to populate the
                'hostname box on the VISA/LAN configuration form - makes life easier
                'when trying to add new login credentials
                .ResourceString = TORNETRAResourceComboBox.Text
            End If
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Setting Text raises TextChanged, which copies the string to TORNETRAResource
                ' before NGMIDQuery runs.
                TORNETRAResourceComboBox.Text = .ResourceString
                NGMIDQuery()
                UpdateNGMVISAStatusLabel()
            End If
        End With
    End Sub

    Private Sub WatchdogTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WatchdogTimer.Tick
    End Sub

    Private Sub DataFolderComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataFolderComboBox.SelectedIndexChanged
        ' Only an existing directory is accepted; otherwise DataFolder keeps its previous value.
        If Directory.Exists(CStr(DataFolderComboBox.SelectedItem)) Then
            ' The trailing backslash lets later code build paths by concatenation and lets the
            ' browse handlers replace the folder prefix with "...\".
            DataFolder = DataFolderComboBox.SelectedItem.ToString & "\"
        End If
    End Sub

    ''' <summary>
    ''' Derives the mode from all radio states and not from sender, so the same result comes
    ''' whichever button raised the event.
    ''' </summary>
    Private Sub PosPeakRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AverageRadioButton.Checked Then
            _DataCompression = CompressionMode.Average
        ElseIf NegPeakRadioButton.Checked Then
            _DataCompression = CompressionMode.NegPeak
        Else
            _DataCompression = CompressionMode.PosPeak
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the PosPeak handler, so either event leaves _DataCompression in step with the
    ''' radio group.
    ''' </summary>
    Private Sub NegPeakRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AverageRadioButton.Checked Then
            _DataCompression = CompressionMode.Average
        ElseIf NegPeakRadioButton.Checked Then
            _DataCompression = CompressionMode.NegPeak
        Else
            _DataCompression = CompressionMode.PosPeak
        End If
    End Sub

    Private Sub TORNETRAResourceComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TORNETRAResourceComboBox.SelectedIndexChanged
        Try
            ' During startup the test is skipped unless the reconnect option is checked, so
            ' loading the saved resource list does not try to open every entry.
            If Not StartUp Or ReconnectCheckBox.Checked Then
                ' An open session is closed first, so the test below always opens a fresh session.
                If NGx.IsOpen Then
                    VISAClose(NGx)
                End If
                ' Opens a session to the new resource only as a reachability check (third argument
                ' 1000) and closes it at once. Success leaves the connection closed.
                If OpenVISA(NGx, TORNETRAResourceComboBox.Text, 1000) Then
                    VISAClose(NGx)
                Else
                    MessageBox.Show("Could not open connection to the NGx." & ControlChars.CrLf _
                                    & "Check connection and resource string!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Disables every limit input. When another mode button is checked, its own handler turns its
    ''' inputs back on.
    ''' </summary>
    Private Sub DCUnlimitedModeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCUnlimitedModeRadioButton.CheckedChanged
        DCCountNumericUpDown.Enabled = False
        DCDurationNumericUpDown.Enabled = False
        DCDatePicker.Enabled = False
        DCTimePicker.Enabled = False
    End Sub

    Private Sub DCCountModeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCCountModeRadioButton.CheckedChanged
        DCCountNumericUpDown.Enabled = DCCountModeRadioButton.Checked
    End Sub

    Private Sub DCDurationModeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCDurationModeRadioButton.CheckedChanged
        ' The duration input serves both duration mode and span mode, so it stays enabled while
        ' either is checked.
        DCDurationNumericUpDown.Enabled = DCDurationModeRadioButton.Checked Or DCSpanModeRadioButton.Checked
    End Sub

    ''' <summary>
    ''' Span mode needs the date and time pickers and also the duration input, hence the same
    ''' combined test as the duration handler.
    ''' </summary>
    Private Sub DCSpanModeRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCSpanModeRadioButton.CheckedChanged
        DCDatePicker.Enabled = DCSpanModeRadioButton.Checked
        DCTimePicker.Enabled = DCSpanModeRadioButton.Checked
        DCDurationNumericUpDown.Enabled = DCDurationModeRadioButton.Checked Or DCSpanModeRadioButton.Checked
    End Sub

    ''' <summary>
    ''' Only this button's event is handled. The two options form a radio pair, so reading both
    ''' Checked states here shows exactly one of the two group boxes.
    ''' </summary>
    Private Sub CommonFileRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommonFileRadioButton.CheckedChanged
        LoggingControlGroupBox.Visible = CommonFileRadioButton.Checked
        ChannelControlGroupBox.Visible = SeparateFileRadioButton.Checked
    End Sub

    Private Sub LiveChartCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiveChartCheckBox.CheckedChanged
        ' The two checkboxes mirror each other. The loop ends because setting Checked to the value
        ' it already has raises no further CheckedChanged.
        LiveChartCheckBox2.Checked = LiveChartCheckBox.Checked
    End Sub

    Private Sub LiveChartCheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiveChartCheckBox2.CheckedChanged
        LiveChartCheckBox.Checked = LiveChartCheckBox2.Checked
    End Sub

    Private Sub ChartLengthNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartLengthNumericUpDown.ValueChanged
        ' Same mirroring as the live-chart checkboxes. NumericUpDown raises ValueChanged only when
        ' the value actually changes, so the two handlers don't loop.
        ChartLengthNumericUpDown2.Value = ChartLengthNumericUpDown.Value
    End Sub

    Private Sub ChartLengthNumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartLengthNumericUpDown2.ValueChanged
        ChartLengthNumericUpDown.Value = ChartLengthNumericUpDown2.Value
    End Sub

    ''' <summary>
    ''' Toggles logging on channel index 0. Controls are disabled before StartLogging and re-enabled
    ''' only after StopLogging. Buttons 2–4 do the same for indices 1–3.
    ''' </summary>
    Private Sub DCCh1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCCh1Button.Click
        If LogRunning(0) Then
            StopLogging(0)
            EnableControls(True)
        Else
            EnableControls(False)
            StartLogging(0)
        End If

    End Sub

    Private Sub DCCh2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCCh2Button.Click
        If LogRunning(1) Then
            StopLogging(1)
            EnableControls(True)
        Else
            EnableControls(False)
            StartLogging(1)
        End If

    End Sub

    Private Sub DCCh3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCCh3Button.Click
        If LogRunning(2) Then
            StopLogging(2)
            EnableControls(True)
        Else
            EnableControls(False)
            StartLogging(2)
        End If
    End Sub

    Private Sub DCCh4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCCh4Button.Click
        If LogRunning(3) Then
            StopLogging(3)
            EnableControls(True)
        Else
            EnableControls(False)
            StartLogging(3)
        End If
    End Sub

    ''' <summary>
    ''' Each channel timer polls its own zero-based channel index, so timer N feeds channel N−1.
    ''' </summary>
    Private Sub Ch1Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch1Timer.Tick
        CollectData(0)
    End Sub

    Private Sub Ch2Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch2Timer.Tick
        CollectData(1)
    End Sub

    Private Sub Ch3Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch3Timer.Tick
        CollectData(2)
    End Sub

    Private Sub Ch4Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch4Timer.Tick
        CollectData(3)
    End Sub


    Private Sub DisconnectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectButton.Click
        If NGx.IsOpen Then
            VISAClose(NGx)
        End If
    End Sub

    ''' <summary>
    ''' If the chosen file lies under DataFolder, the folder prefix is shown as "...\". With
    ''' DataFolder "C:\Data\", "C:\Data\a.raw" is shown as "...\a.raw"; paths elsewhere appear in
    ''' full.
    ''' </summary>
    Private Sub FLogFileBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLogFileBrowseButton.Click
        With SaveFileDialog1
            .InitialDirectory = DataFolder
            .Filter = "binary files (*.raw)|*.raw"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If .FileName.Contains(DataFolder) Then
                    FLogFileTextBox.Text = .FileName.Replace(DataFolder, "...\")
                Else
                    FLogFileTextBox.Text = .FileName
                End If
            End If
        End With
    End Sub

    Private Sub FLogFileClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLogFileClearButton.Click
        FLogFileTextBox.Clear()
    End Sub

    ''' <summary>
    ''' Opens the instrument's browser VNC page on port 5900 for TCP resources only. Any other
    ''' resource does nothing, and a parse or launch error is only logged.
    ''' </summary>
    Private Sub VNCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If NGx.Resource.StartsWith("TCP") Then
                ' Splitting on single colons leaves empty fields, so "TCPIP0::host::INSTR" splits
                ' to "TCPIP0","","host","","INSTR" and index 2 is the host.
                System.Diagnostics.Process.Start(String.Concat("http://", NGx.Resource.Split(CChar(":"))(2), "/common/novnc/vnc_lite.html?port=5900"))
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the root web page of the instrument host, taken from the resource string by the same
    ''' colon split as the VNC handler.
    ''' </summary>
    Private Sub LXIButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If NGx.Resource.StartsWith("TCP") Then
                System.Diagnostics.Process.Start(String.Concat("http://", NGx.Resource.Split(CChar(":"))(2)))
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The "...\" shortening follows the same rule as the raw-file browse. The Run button is
    ''' enabled only after a file has been chosen.
    ''' </summary>
    Private Sub BrowseScriptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseScriptButton.Click
        Try
            With OpenFileDialog1
                .InitialDirectory = DataFolder
                .Filter = "SCPI scripts (*.scpi)|*.scpi|Text file (*.txt)|*.txt"
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    If .FileName.Contains(DataFolder) Then
                        ScriptFileTextBox.Text = .FileName.Replace(DataFolder, "...\")
                    Else
                        ScriptFileTextBox.Text = .FileName
                    End If
                    RunScriptButton.Enabled = True
                End If
            End With
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub RunScriptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunScriptButton.Click
        RunScript()
    End Sub

    ''' <summary>
    ''' Closes any open session before NGMIDQuery, so the ID is re-read from the resource now in
    ''' use.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If NGx.IsOpen Then
            VISAClose(NGx)
        End If
        NGMIDQuery()
    End Sub

    Private Sub FTPButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTPButton.Click
        OpenFTP()
    End Sub

    Private Sub AutoRangeSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoRangeSettingsButton.Click
        EditAutorangeSettings()
    End Sub


    ''' <summary>
    ''' Opens the instrument host's root web page, with the host taken by the same colon split; only
    ''' TCP resources are handled.
    ''' </summary>
    Private Sub LXIButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LXIButton.Click
        Try
            If NGx.Resource.StartsWith("TCP") Then
                System.Diagnostics.Process.Start(String.Concat("http://", NGx.Resource.Split(CChar(":"))(2)))
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the VNC page on port 5900 of the instrument host, for TCP resources only.
    ''' </summary>
    Private Sub VNCButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VNCButton.Click
        Try
            If NGx.Resource.StartsWith("TCP") Then
                System.Diagnostics.Process.Start(String.Concat("http://", NGx.Resource.Split(CChar(":"))(2), "/common/novnc/vnc_lite.html?port=5900"))
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal chart window that scales by DPI from a 96-dpi design base.
    ''' </summary>
    Private Sub ShowRSChartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MeasChart As New RSMeasurementChart With {.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi, .AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)}
        MeasChart.Show()
    End Sub

    ''' <summary>
    ''' Shows the chart modally, so this handler waits until the chart window closes. DoEvents then
    ''' processes any pending messages.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim MeasChart As New RSMeasurementChart
        MeasChart.ShowDialog()
        Application.DoEvents()

    End Sub

    Private Sub LogFileComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogFileComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' TORNETRAResource follows every edit, typed text included, not only list selections.
    ''' </summary>
    Private Sub TORNETRAResourceComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TORNETRAResourceComboBox.TextChanged
        TORNETRAResource = TORNETRAResourceComboBox.Text
    End Sub

End Class
