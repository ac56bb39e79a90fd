' Saves the form's current settings to a plain text file in the working folder, after first saving
' the modes table to XML. Each setting is written as one line, in a fixed order. Check boxes
' become "1" or "0", radio groups become small integer codes, and each list is written as a count
' followed by its items. Because a line's meaning depends only on its position, any reader must
' read lines in exactly this order. Any exception is caught, all open files are closed, and the
' error is logged instead of rethrown.
Option Explicit On
Option Infer Off
Imports System.IO
Imports System.Collections.ObjectModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region
#Region "File I/O"


    Private Sub SaveSettings()
        Dim I As Integer
        Dim sfile As String
        ' The path is built by plain concatenation, so WorkingFolder must already end with a path
        ' separator, or the file name will be joined onto the folder name.
        sfile = WorkingFolder + "settings.sup"
        Try
            ' The modes table is saved first, so if it throws, the Catch runs and the settings
            ' file is not touched.
            SaveModesTable(WorkingFolder + "modes.xml")
            ' The old file is deleted first so the new file replaces it completely rather than
            ' mixing with old content.
            If File.Exists(sfile) Then
                File.Delete(sfile)
            End If

            ' File number 2 is fixed, so no other file may hold number 2 while this runs, or
            ' FileOpen throws and the Catch takes over.
            FileOpen(2, sfile, OpenMode.Output)

            ' A fixed tag on the first line identifies the file format before any values.
            PrintLine(2, "RS_1GP122_SETUP")
            PrintLine(2, TabControl1.SelectedIndex.ToString)
            ' The count comes before the items so a reader knows how many lines belong to this
            ' list; an empty list writes just "0".
            PrintLine(2, TORNETRA_Resources.Count)
            For I = 0 To TORNETRA_Resources.Count - 1
                PrintLine(2, TORNETRA_Resources(I))
            Next I
            ' The combo box text is the current selection and is saved apart from the list, so it
            ' may hold text that is not in the list.
            PrintLine(2, TORNETRAResourceComboBox.Text)
            If LoggingCh1CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If LoggingCh2CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' Fast gives 1, Standard gives 0, and any other choice gives 2, so the saved code does
            ' not follow the order the buttons are tested in.
            If FastSpeedRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf StandardSpeedRadioButton.Checked Then
                PrintLine(2, "0")
            Else
                PrintLine(2, "2")
            End If
            ' Unlimited, Count and Duration give 0, 1 and 2; when none of these is checked, the
            ' fourth code 3 is written.
            If UnlimitedModeRadioButton.Checked Then
                PrintLine(2, "0")
            ElseIf CountModeRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf DurationModeRadioButton.Checked Then
                PrintLine(2, "2")
            Else
                PrintLine(2, "3")
            End If
            PrintLine(2, LoggingCountNumericUpDown.Value.ToString)
            PrintLine(2, LoggingDurationNumericUpDown.Value.ToString)

            ' The date and time are saved as OLE Automation doubles, where the fraction is the
            ' time of day, so noon gives .5. ToString uses the current culture, which can change
            ' the decimal separator.
            PrintLine(2, LoggingDatePicker.Value.ToOADate.ToString)
            PrintLine(2, LoggingTimePicker.Value.ToOADate.ToString)
            PrintLine(2, LoggingIntervalNumericUpDown.Value.ToString)
            If TriggeredLoggingCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' A constant line keeps a slot at this position, so every later line stays in its
            ' place.
            PrintLine(2, "0")
            PrintLine(2, SampleRateComboBox.SelectedIndex.ToString)
            PrintLine(2, FLogDurationNumericUpDown.Value.ToString)
            If TriggeredFLogCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' The 3 A, 2 A and 1 A ranges all save as 1, so they cannot be told apart on reload.
            ' The codes used are 0, 1, 2, 3, 5 and 7, and the fallback when no button is checked
            ' is 4.
            If Current10ARangeRadioButton.Checked Then
                PrintLine(2, "0")
            ElseIf Current3ARangeRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf Current2ARangeRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf Current1ARangeRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf Current100mARangeRadioButton.Checked Then
                PrintLine(2, "2")
            ElseIf Current10mARangeRadioButton.Checked Then
                PrintLine(2, "3")
            ElseIf Current1mARangeRadioButton.Checked Then
                PrintLine(2, "5")
            ElseIf Current10uARangeRadioButton.Checked Then
                PrintLine(2, "7")
            Else
                PrintLine(2, "4")
            End If
            If VoltageDataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If CurrentDataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If PowerDataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If Ch1DataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If Ch2DataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If AutoRescanCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' Single file gives 1 and anything else gives 0. SeparateFileRadioButton is saved on
            ' its own line further down.
            If SingleFileRadioButton.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If LoggingCh3CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If LoggingCh4CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If Ch3DataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If Ch4DataCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' Same count-then-items layout as the resource list. Each item must fit on one line,
            ' or every later position shifts.
            PrintLine(2, DataLocations.Count)
            For I = 0 To DataLocations.Count - 1
                PrintLine(2, DataLocations(I))
            Next I
            PrintLine(2, DataFolderComboBox.Text)

            ' Each command takes exactly one line. A command that contains a line break would
            ' shift every setting after it.
            PrintLine(2, SCPICommands.Count)
            For I = 0 To SCPICommands.Count - 1
                PrintLine(2, SCPICommands(I))
            Next I

            ' SRateVersion is written in its default string form, with no conversion.
            PrintLine(2, SRateVersion.ToString)
            PrintLine(2, ChartLengthNumericUpDown.Value.ToString)
            If DCCh1CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If DCCh2CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If DCCh3CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If DCCh4CheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If SeparateFileRadioButton.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            ' The DC mode group uses the same 0 to 3 codes as the logging mode group above.
            If DCUnlimitedModeRadioButton.Checked Then
                PrintLine(2, "0")
            ElseIf DCCountModeRadioButton.Checked Then
                PrintLine(2, "1")
            ElseIf DCDurationModeRadioButton.Checked Then
                PrintLine(2, "2")
            Else
                PrintLine(2, "3")
            End If
            PrintLine(2, DCCountNumericUpDown.Value.ToString)
            PrintLine(2, DCDurationNumericUpDown.Value.ToString)

            PrintLine(2, DCDatePicker.Value.ToOADate.ToString)
            PrintLine(2, DCTimePicker.Value.ToOADate.ToString)
            PrintLine(2, DCIntervalNumericUpDown.Value.ToString)
            If ReconnectCheckBox.Checked Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If

            ' These display flags come from private fields, not from controls, so they save
            ' whatever state the fields hold at this moment.
            If _ShowCurrentHistogram Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If _ShowVoltageHistogram Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If _ShowPowerHistogram Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If _ShowPDF Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If _ShowCDF Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            If _ShowCCDF Then
                PrintLine(2, "1")
            Else
                PrintLine(2, "0")
            End If
            With AutorangeSettings
                ' Top is saved as 0 and Stepwise as 1, as LoadSettings reads them.
                Select Case .UpshiftApproach
                    Case NGUUpshiftApproach.Top
                        PrintLine(2, "0")
                    Case Else
                        PrintLine(2, "1")
                End Select
                PrintLine(2, .UpshiftThreshold.ToString)
                PrintLine(2, .DownshiftThreshold.ToString)
                ' The codes are 0 for 10 µA, 1 for 1 mA and 2 for 10 mA; any other smallest range
                ' saves as 3.
                Select Case .SmallestRange
                    Case NGUSmallestRange.uA10
                        PrintLine(2, "0")
                    Case NGUSmallestRange.mA1
                        PrintLine(2, "1")
                    Case NGUSmallestRange.mA10
                        PrintLine(2, "2")
                    Case Else
                        PrintLine(2, "3")
                End Select
                PrintLine(2, .DeadTime)
                ' The interpolation type is a string mapped to a code; any string not listed,
                ' including an empty one, saves as -1.
                Select Case .InterpolationType
                    Case "PAR"
                        PrintLine(2, "0")
                    Case "NON"
                        PrintLine(2, "1")
                    Case "LVAL"
                        PrintLine(2, "2")
                    Case "LINEAR"
                        PrintLine(2, "3")
                    Case Else
                        PrintLine(2, "-1")
                End Select
            End With


            ' On success only file 2 is closed, which flushes the lines written above.
            FileClose(2)
        Catch ex As Exception
            ' FileClose with no arguments closes every file opened through FileOpen, so the handle
            ' is released even if the failure came partway through writing. Any lines already
            ' written stay in the file.
            FileClose()
            ' The full exception text is logged and the error is not rethrown, so the caller
            ' cannot tell whether the save succeeded.
            ProgramLogging(ex.ToString)
        End Try
    End Sub


#End Region

End Class
