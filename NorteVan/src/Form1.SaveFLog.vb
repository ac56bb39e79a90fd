' Exports logged measurement data to either a text .csv or a binary .res result, taking the sample
' rate and start time from a header file found beside the data. It also provides helpers that
' guess the line, value and decimal separators of a text sample. SaveFlog first finds the header
' (.meta, then .inf). For csv it passes single or numbered raw files through AppendFlogData. For
' res it joins the numbered raw files' 4-byte records into one file and writes a companion .inf
' holding the record count. The form's controls are disabled and an announcement box is shown
' during the save, and both are restored at the shared exit label.
Imports System.IO
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variable Definitions"

#End Region

#Region "Functions"

    '****************************************************************************************
    '                                   Files
    '****************************************************************************************

    Private Function SaveFlog(ByVal OpenPathName As String, ByVal SavePathName As String, _
                              ByVal AllFiles As Boolean) As Boolean


        ' The result stays False unless the end of the Try block is reached, so a warning exit or
        ' a caught exception both report failure.
        SaveFlog = False

        Dim CalibrationType As String = ""
        Dim FlogDate As String = ""
        Dim FlogTime As TimeSpan
        Dim FlogTimeSeconds As Double
        ' Starts from the form's current SampleRate; a rate read from a header file replaces it
        ' below.
        Dim SampleTimeMs As Double = 1 / SampleRate
        ' Counts the records written: 4-byte records in the res branch, and it is handed to
        ' AppendFlogData in the csv branch.
        Dim Lines As Long = 0
        Dim FlogSampleRate As Integer

        Try

            Call EnableControls(False)

            AnnouncementBox.InfoText = "Saving data ..."
            AnnouncementBox.Show()

            ' A name without any "." makes Remove(-1) throw, which lands in the Catch and returns
            ' False.
            Dim BaseName As String = OpenPathName.Remove(OpenPathName.LastIndexOf("."c))

            '****************************************************************************************
            '                           Check res files
            '****************************************************************************************

            'Delete an existing result file
            If IO.File.Exists(SavePathName) Then
                ' The old result is removed before any header lookup, so even a save that fails
                ' later leaves no stale result behind.
                System.IO.File.Delete(SavePathName)
            End If

            '****************************************************************************************
            '           Get relevant data from *.meta or *.inf file in data dir
            '****************************************************************************************

            Dim SavedString As String

            ' Header lookup order: base name, then base name cut at the last "-", then cut at the
            ' last "_", so "log_3" falls back to "log.meta". A cut is tried only where the name
            ' has that character.
            Dim MeaFilename As String = BaseName + ".meta"
            If Not IO.File.Exists(MeaFilename) AndAlso BaseName.Contains("-") Then
                MeaFilename = BaseName.Remove(BaseName.LastIndexOf("-")) + ".meta"
            End If
            ' The "_" cut is taken from the full base name, not from the "-" result, so "a-b_3"
            ' tries "a-b_3.meta", then "a.meta", then "a-b.meta".
            If Not IO.File.Exists(MeaFilename) AndAlso BaseName.Contains("_") Then
                MeaFilename = BaseName.Remove(BaseName.LastIndexOf("_")) + ".meta"
            End If

            If IO.File.Exists(MeaFilename) Then

                Call FileOpen(33, MeaFilename, OpenMode.Input)

                ' Only a header whose first line starts with "CalibrationType" is parsed;
                ' otherwise the rate and start stay at their defaults.
                SavedString = LineInput(33)
                If SavedString.StartsWith("CalibrationType") Then

                    ' If no "Samplerate" line exists, LineInput reaches end of file and throws,
                    ' and the Catch closes the file.
                    Do
                        SavedString = LineInput(33)
                    Loop Until SavedString.StartsWith("Samplerate")
                    ' Takes the second tab-separated field. CalibrationType keeps this raw rate
                    ' text, which later becomes the csv rate header and the .inf rate line.
                    CalibrationType = SavedString.Split(Chr(9))(1)
                    ' Val reads the leading number, so "100" gives rate 100 and a sample time of
                    ' 1/100 = 0.01.
                    FlogSampleRate = CInt(Val(CalibrationType))
                    SampleTimeMs = 1 / FlogSampleRate

                    Do
                        SavedString = LineInput(33)
                    Loop Until SavedString.StartsWith("Time")
                    FlogDate = SavedString.Split(Chr(9))(1)
                    ' Parsing follows the current culture, and only the time of day is kept, e.g.
                    ' 14:30:05 gives 14*3600 + 30*60 + 5 = 52205 seconds.
                    Dim FlogDateTime As DateTime = DateTime.Parse(FlogDate)
                    FlogTime = FlogDateTime.TimeOfDay
                    FlogTimeSeconds = FlogTime.TotalSeconds

                End If

                Call FileClose(33)

            Else

                ' Reached only when no .meta candidate exists, using the same three-step name
                ' fallback.
                MeaFilename = BaseName + ".inf"
                If Not IO.File.Exists(MeaFilename) AndAlso BaseName.Contains("-") Then
                    MeaFilename = BaseName.Remove(BaseName.LastIndexOf("-")) + ".inf"
                End If
                If Not IO.File.Exists(MeaFilename) AndAlso BaseName.Contains("_") Then
                    MeaFilename = BaseName.Remove(BaseName.LastIndexOf("_")) + ".inf"
                End If

                If IO.File.Exists(MeaFilename) Then

                    Call FileOpen(33, MeaFilename, OpenMode.Input)

                    SavedString = LineInput(33)
                    ' The .inf layout is a fixed marker line, then the rate, then the start
                    ' date-time. Here CalibrationType and FlogDate stay empty, so the csv headers
                    ' get no values and the res branch writes no new .inf.
                    If SavedString.StartsWith("RS_FLOG") Then
                        SavedString = LineInput(33)
                        FlogSampleRate = CInt(Val(SavedString))
                        SampleTimeMs = 1 / FlogSampleRate

                        SavedString = LineInput(33)
                        Dim FlogDateTime As DateTime = DateTime.Parse(SavedString)
                        FlogTime = FlogDateTime.TimeOfDay
                        FlogTimeSeconds = FlogTime.TotalSeconds
                    End If

                    Call FileClose(33)

                End If

            End If

            '****************************************************************************************
            '           Build combined .raw file array and save combined .res file
            '****************************************************************************************

            Dim MaxBufferNumber As Integer = 0
            ' Probe index for numbered raw files; both branches start it at 0.
            Dim k As Integer = 0
            Dim CurrentFlogFile As String

            ' Any save path not ending exactly in ".csv" (case-sensitive) gets the binary res
            ' output.
            If SavePathName.EndsWith(".csv") Then


                '****************************************************************************************
                '                           Save combined *.csv file 
                '****************************************************************************************

                'Check sample time
                If SampleTimeMs = -1 Then
                    ' The selected rate is only used when the sample time is -1. With no selection
                    ' the user is warned, but the save continues.
                    If SampleRateComboBox.SelectedIndex > -1 Then
                        SampleTimeMs = 1 / SampleRate
                    Else
                        MessageBox.Show("No sample rate specified." & Chr(13) & Chr(10) & _
                                        "Select sample rate and re-try!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If

                'Create and open the result file
                If IO.File.Exists(SavePathName) Then
                    System.IO.File.Delete(SavePathName)
                End If
                Dim FlogStreamWriter As New StreamWriter(SavePathName)

                'Write headers 
                FlogStreamWriter.WriteLine("#Logging Sample Rate," + CalibrationType)
                ' When only an .inf header was found, these header lines carry empty values.
                FlogStreamWriter.WriteLine("#Logging Start," + FlogDate)
                FlogStreamWriter.WriteLine("Timestamp,U[V],I[A]")

                'Read binary raw files 
                If AllFiles Then

                    'Get the last data file index
                    Do
                        ' Probes "<prefix>1.raw", "<prefix>2.raw", and so on, stopping at the
                        ' first missing index, so with _1 to _3 present and _4 missing the result
                        ' is 3. With no "_" in the base name the prefix is empty and bare "1.raw"
                        ' is probed.
                        k = k + 1
                        CurrentFlogFile = BaseName.Remove(BaseName.LastIndexOf("_") + 1) + k.ToString + ".raw"
                        If IO.File.Exists(CurrentFlogFile) Then
                            MaxBufferNumber = k
                        End If
                    Loop While MaxBufferNumber = k

                    'Check data file index
                    If MaxBufferNumber = 0 Then

                        MessageBox.Show("The selected file is not one of multiple raw files." & Chr(13) & Chr(10) & _
                                        "Try 'Single'!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        FileClose(44)
                        FlogStreamWriter.Close()
                        ' Jumping to the label skips setting the result to True, but the UI is
                        ' still restored.
                        GoTo CleanUpAndExit

                    Else

                        ' The bar's maximum is the file count, so its value shows how many files
                        ' are done.
                        ImportProgressBar.Maximum = MaxBufferNumber

                        For i As Integer = 1 To MaxBufferNumber

                            CurrentFlogFile = BaseName.Remove(BaseName.LastIndexOf("_") + 1) + i.ToString + ".raw"
                            Call AppendFlogData(FlogStreamWriter, CurrentFlogFile, SampleTimeMs, FlogTimeSeconds, Lines)
                            ImportProgressBar.Value = i
                            ' Lets the form repaint while the export runs on the UI thread.
                            Application.DoEvents()

                        Next

                    End If

                Else

                    ' Single mode converts only the opened file itself, with no number probing.
                    Call AppendFlogData(FlogStreamWriter, OpenPathName, SampleTimeMs, FlogTimeSeconds, Lines)

                End If

                'Close files
                FlogStreamWriter.Close()
                FlogStreamWriter.Dispose()

            Else

                '****************************************************************************************
                '                           Save combined *.res file 
                '****************************************************************************************

                'Get the last data file index
                Do
                    ' The res branch always joins every numbered file; the AllFiles flag is not
                    ' consulted here.
                    k = k + 1
                    CurrentFlogFile = BaseName.Remove(BaseName.LastIndexOf("_") + 1) + k.ToString + ".raw"
                    If IO.File.Exists(CurrentFlogFile) Then
                        MaxBufferNumber = k
                    End If
                Loop While MaxBufferNumber = k

                'Check data file index
                If MaxBufferNumber = 0 Then

                    MessageBox.Show("The selected file is not one of multiple raw files." & Chr(13) & Chr(10) & _
                                    "Try 'Single'!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    GoTo CleanUpAndExit
                End If

                'Write header data to the inf file 
                If CalibrationType <> "" And FlogDate <> "" Then

                    ' The companion name swaps the extension, e.g. "out.res" becomes "out.inf".
                    If System.IO.File.Exists(SavePathName.Remove(SavePathName.LastIndexOf("."c) + 1) + "inf") Then
                        System.IO.File.Delete(SavePathName.Remove(SavePathName.LastIndexOf("."c) + 1) + "inf")
                    End If
                    Call FileOpen(44, SavePathName.Remove(SavePathName.LastIndexOf("."c) + 1) + "inf", OpenMode.Output)
                    Call PrintLine(44, "RS_FLOG")
                    Call PrintLine(44, CalibrationType)
                    Call PrintLine(44, FlogDate)
                    Call FileClose(44)

                End If

                'Copy meta data file (an inf header found instead keeps its .inf extension)
                If System.IO.File.Exists(MeaFilename) Then

                    ' The target keeps the header's own extension, e.g. "out.res" with "log.meta"
                    ' gives "out.meta". File.Copy does not overwrite, so an existing target is
                    ' deleted first.
                    If System.IO.File.Exists(SavePathName.Remove(SavePathName.LastIndexOf("."c)) + IO.Path.GetExtension(MeaFilename)) Then
                        System.IO.File.Delete(SavePathName.Remove(SavePathName.LastIndexOf("."c)) + IO.Path.GetExtension(MeaFilename))
                    End If

                    System.IO.File.Copy(MeaFilename, SavePathName.Remove(SavePathName.LastIndexOf("."c)) + IO.Path.GetExtension(MeaFilename))

                End If

                ImportProgressBar.Maximum = MaxBufferNumber
                Dim FStream As FileStream
                Dim FReader As BinaryReader
                ' FileMode.Create truncates an existing file or creates a new one.
                Dim ResFStream As New FileStream(SavePathName, FileMode.Create)
                Dim ResFWriter As New BinaryWriter(ResFStream)
                ResFStream.Position = 0
                Dim Bytes() As Byte

                Lines = 0

                'Write binary raw data to the result file 
                For i As Integer = 1 To MaxBufferNumber

                    'Open data file
                    CurrentFlogFile = BaseName.Remove(BaseName.LastIndexOf("_") + 1) + i.ToString + ".raw"
                    ' FileShare.ReadWrite allows opening a raw file that another process still has
                    ' open for writing.
                    FStream = New FileStream(CurrentFlogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    FReader = New BinaryReader(FStream)
                    FStream.Position = 0

                    'Read and write all lines in data file
                    Do While Not FStream.Position + 4 > FStream.Length

                        Bytes = FReader.ReadBytes(4)
                        ResFWriter.Write(Bytes)
                        Lines = Lines + 1

                    Loop

                    'Close files
                    ImportProgressBar.Value = i
                    Application.DoEvents()
                    FReader = Nothing
                    FStream.Close()
                Next

                'Update inf file 
                Call FileOpen(44, SavePathName.Remove(SavePathName.LastIndexOf("."c) + 1) + "inf", OpenMode.Append)
                ' Appends the total record count as a fourth line. If no .inf was written or
                ' copied, Append creates one holding only the count.
                Call PrintLine(44, Lines.ToString)
                Call FileClose(44)

                'Close files
                ResFWriter = Nothing
                ' Closing the underlying stream ends the res file.
                ResFStream.Close()

            End If

            SaveFlog = True

        Catch ex As Exception

            ' FileClose with no argument closes every FileOpen number, releasing 33 or 44 if an
            ' exception left them open.
            Call FileClose()
            ProgramLogging(ex.ToString)

        End Try

' Reached after success, after an exception and after the warning GoTo exits.
CleanUpAndExit:

        AnnouncementBox.Hide()
        ImportProgressBar.Value = 0
        Call EnableControls(True)

    End Function

    ''' <summary>
    ''' Tries CR and then LF, accepting the first that occurs at least once. "a" + CR + LF + "b"
    ''' gives CR, with the LF left at the start of the next piece. If neither occurs, the function
    ''' returns False and LineSeparator is unchanged.
    ''' </summary>
    Private Function DetermineLineSeparator(ByVal Instring As String, ByRef LineSeparator As Char) As Boolean

        DetermineLineSeparator = False

        Dim LineSep As Char = vbCr

        Try

            'check line separator
            If Instring.Split(LineSep).Length < 2 Then
                LineSep = vbLf
                If Instring.Split(LineSep).Length < 2 Then
                    Exit Function
                End If
            End If

            LineSeparator = LineSep

            DetermineLineSeparator = True

        Catch ex As Exception

            ' A Nothing input makes Split throw; it is logged here and the function returns False.
            ProgramLogging(ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Priority is comma, semicolon, then tab, so "1,5;2,3" yields comma even though semicolon is
    ''' the column separator. With none found, the function returns False and ValueSeparator is
    ''' unchanged.
    ''' </summary>
    Private Function DetermineValueSeparator(ByVal Instring As String, ByRef ValueSeparator As Char) As Boolean

        DetermineValueSeparator = False

        Dim ValSep As Char = ","

        Try

            'check value separator
            If Instring.Split(ValSep).Length < 2 Then
                ValSep = ";"
                If Instring.Split(ValSep).Length < 2 Then
                    ValSep = vbTab
                    If Instring.Split(ValSep).Length < 2 Then
                        Exit Function
                    End If
                End If
            End If

            ValueSeparator = ValSep

            DetermineValueSeparator = True

        Catch ex As Exception

            ProgramLogging(ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Only the second field is inspected, and a "." there wins. A comma decimal is only considered
    ''' when the value separator is not a comma: "0;1,25" with ";" gives ",", while "0,12" with ","
    ''' gives False because "12" has no ".".
    ''' </summary>
    Private Function DetermineDecimalSeparator(ByVal Instring As String, ByVal ValueSeparator As Char, ByRef DecimalSeparator As Char) As Boolean

        DetermineDecimalSeparator = False

        Dim DecSep As Char = "."

        Try

            Dim Values() As String

            'first line may contain stuff, so take first value row
            Values = Instring.Split(ValueSeparator)
            If Values.Length > 1 Then
                If Not Values(1).Split(DecSep).Length >= 2 Then
                    If ValueSeparator = "," Then
                        Exit Function
                    Else
                        DecSep = ","
                        If Not Values(1).Split(DecSep).Length >= 2 Then
                            Exit Function
                        End If
                    End If
                End If
            Else
                ' A row with a single field gives no second value to examine, so the function
                ' returns False.
                Exit Function
            End If

            DecimalSeparator = DecSep

            DetermineDecimalSeparator = True

        Catch ex As Exception

            ProgramLogging(ex.ToString)

        End Try

    End Function

#End Region

End Class
