Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting
Imports NorteVan

''' <summary>
''' The histogram (StatisticsChart, PDF), distribution (DistributionChart, CDF/CCDF) and mode-analysis
''' (ModeBox) windows, each fed the way RSMeasurementChart feeds it (DoHist, ModeAnalysis) with data made
''' from a recording the test computes (a current trace over time), for the whole recording and for the
''' span between two cursor times. The windows' own menu items are used for saving data, saving and
''' copying screenshots and the log axis; their file dialogs and message boxes are answered the way a
''' user would (Mono's managed dialogs).
''' </summary>
<Collection("NorteVan UI")>
Public Class HistogramTests
    Implements IDisposable

    Private Const BinCount As Integer = 1000
    Private Const Period As Double = 0.01
    Private ReadOnly WorkFolder As String = Path.Combine(Path.GetTempPath(), "NorteVan.HistogramTests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly OpenedForms As New List(Of Form)

    Public Sub New()
        Directory.CreateDirectory(WorkFolder)
        ' The windows' file dialogs start in the main window's data folder (Form1.DataDirectory, which
        ' Form1_Load sets); the main window is not loaded here, so it is given this test's folder.
        ' Without it Mono's dialog starts on the Desktop and stops on a message box if that is missing.
        NorteVan.My.MyProject.Forms.Form1.DataDirectory = WorkFolder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each OpenForm As Form In OpenedForms
            If Not OpenForm.IsDisposed Then OpenForm.Close()
            OpenForm.Dispose()
        Next
        NorteVan.My.MyProject.Forms.Form1 = Nothing
        Try
            Directory.Delete(WorkFolder, True)
        Catch ex As IOException
        End Try
    End Sub

#Region "Recording and histograms"

    ''' <summary>
    ''' A current trace of 2000 readings, one per Period: a slow swing between about 0.3 A and 1.7 A
    ''' with a small fast ripple. Reading k is taken at k * Period seconds.
    ''' </summary>
    Private Shared Function Recording() As Double()
        Dim Values(1999) As Double
        For k As Integer = 0 To Values.Length - 1
            Values(k) = 1.0 + 0.6 * Math.Sin(2 * Math.PI * k / 250.0) + 0.08 * Math.Sin(2 * Math.PI * k / 7.0)
        Next
        Return Values
    End Function

    ''' <summary>The readings whose time lies between the two cursor times (inclusive).</summary>
    Private Shared Function Between(Values() As Double, LeftTime As Double, RightTime As Double) As Double()
        Return Values.Where(Function(v, k) k * Period >= LeftTime - 0.000001 AndAlso k * Period <= RightTime + 0.000001).ToArray()
    End Function

    ''' <summary>
    ''' A histogram over 0..2 A in BinCount bins, filled with the program's Histogram class the way
    ''' RSMeasurementChart.CalculateHistogram fills it (ValueCount per reading, bin by CInt(x - 0.5)).
    ''' </summary>
    Private Shared Function MakeHistogram(Values() As Double) As Histogram
        Dim H As New Histogram(0.0, 2.0, BinCount)
        H.Reset(0.0, 2.0)
        For Each v As Double In Values
            H.ValueCount += 1
            H.Increment(CInt((v - H.Lo) / H.Interval - 0.5))
        Next
        Return H
    End Function

    Private Shared Function Counts(H As Histogram) As Integer()
        Return Enumerable.Range(0, H.BinCount).Select(Function(i) H(i)).ToArray()
    End Function

#End Region

#Region "Windows as RSMeasurementChart.DoHist and ModeAnalysis open them"

    Private Function OpenPdfChart(H As Histogram) As StatisticsChart
        Dim PDF_Chart As New StatisticsChart With {
            .AutoScaleMode = AutoScaleMode.Dpi,
            .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
            .Title = "Recording",
            .Log = False,
            .XTitle = "Current",
            .YTitle = "Occurrence / %",
            .ShowLegend = True,
            .StartPosition = FormStartPosition.Manual
        }
        OpenedForms.Add(PDF_Chart)
        PDF_Chart.Location = New Point(10, 10)
        PDF_Chart.ClearPlots()
        PDF_Chart.XUnit = "A"
        PDF_Chart.ShowPct = True
        PDF_Chart.XMin = H.Lo
        PDF_Chart.XMax = H.Hi
        PDF_Chart.YMin = 0
        PDF_Chart.YMajorInterval = 100
        PDF_Chart.YMinorInterval = 10
        PDF_Chart.XMajorInterval = H.Interval
        PDF_Chart.XMinorInterval = H.Interval
        PDF_Chart.AddHistogramPlot(H, "Current")
        PDF_Chart.Log = True
        PDF_Chart.Show()
        Application.DoEvents()
        Return PDF_Chart
    End Function

    Private Function OpenDistributionChart(H As Histogram, Complementary As Boolean) As DistributionChart
        Dim CDF_Chart As New DistributionChart With {
            .AutoScaleMode = AutoScaleMode.Dpi,
            .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
            .Title = "Recording",
            .Log = False,
            .Complementary = Complementary,
            .XTitle = "Current",
            .YTitle = If(Complementary, "CCDF / %", "CDF / %"),
            .ShowLegend = True,
            .StartPosition = FormStartPosition.Manual
        }
        OpenedForms.Add(CDF_Chart)
        CDF_Chart.Location = New Point(20, 20)
        CDF_Chart.ClearPlots()
        CDF_Chart.XUnit = "A"
        CDF_Chart.ShowPct = True
        CDF_Chart.XMin = H.Lo
        CDF_Chart.XMax = H.Hi
        CDF_Chart.YMin = 0
        CDF_Chart.YMax = 100
        CDF_Chart.YMajorInterval = 100
        CDF_Chart.YMinorInterval = 10
        CDF_Chart.XMajorInterval = H.Interval
        CDF_Chart.XMinorInterval = H.Interval
        CDF_Chart.AddHistogramPlot(H, "Current")
        CDF_Chart.Show()
        Application.DoEvents()
        Return CDF_Chart
    End Function

#End Region

#Region "Answering the windows' dialogs"

    ''' <summary>
    ''' Answers the next showing of Dialog (Mono's managed file dialog) as a user who types FileName
    ''' and presses Save. The dialog starts in FileName's folder unless the window sets its own. Gives
    ''' up after about ten seconds and closes whatever modal form is open, so a test fails instead of
    ''' hanging.
    ''' </summary>
    Private Shared Sub AnswerFileDialog(Dialog As FileDialog, FileName As String)
        ' Without a start folder Mono's dialog opens the last folder it saved in (a test folder that
        ' is gone by now) or the Desktop, and stops on a message box if that folder is missing.
        Dialog.InitialDirectory = Path.GetDirectoryName(FileName)
        Dim Ticks As Integer = 0
        Dim Answered As Boolean = False
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                Ticks += 1
                Dim DialogForm As Form = CType(GetType(FileDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), Form)
                If Not Answered AndAlso DialogForm IsNot Nothing AndAlso DialogForm.Visible Then
                    Answered = True
                    Dim NameBox As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), ComboBox)
                    NameBox.Text = FileName
                    ' Pressed after this tick, so the timer keeps watching while Save runs.
                    DialogForm.BeginInvoke(New MethodInvoker(
                        Sub() GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})))
                ElseIf Answered AndAlso Not DialogForm.Visible Then
                    Poll.Stop()
                ElseIf Ticks > 200 Then
                    Poll.Stop()
                    For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).Reverse().ToArray()
                        OpenForm.DialogResult = DialogResult.Cancel
                        OpenForm.Close()
                    Next
                End If
            End Sub
        Poll.Start()
    End Sub

    ''' <summary>Presses OK on the next message box, as a user would; the list gets its caption.</summary>
    Private Shared Function AnswerMessageBox() As List(Of String)
        Dim Answered As New List(Of String)
        Dim Ticks As Integer = 0
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Poll.Tick,
            Sub()
                Ticks += 1
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If OpenForm.GetType().Name.Contains("MessageBox") Then
                        Poll.Stop()
                        Answered.Add(OpenForm.Text)
                        OpenForm.DialogResult = DialogResult.OK
                        OpenForm.Close()
                        Return
                    End If
                Next
                If Ticks > 200 Then Poll.Stop()
            End Sub
        Poll.Start()
        Return Answered
    End Function

    ''' <summary>The histogram rows a window saved: one (from, to, count) per bin, as parsed back.</summary>
    Private Shared Function ReadHistogramFile(FileName As String, Separator As Char, ByRef Header As String, ByRef Name As String) As List(Of Double())
        Dim Lines() As String = File.ReadAllLines(FileName)
        Header = Lines(0)
        Name = Lines(1)
        Assert.Equal("From" & Separator & "to" & Separator & "Occurence", Lines(2))
        Return Lines.Skip(3).Where(Function(l) l.Length > 0).Select(Function(l) l.Split(Separator).Select(Function(f) Double.Parse(f, CultureInfo.CurrentCulture)).ToArray()).ToList()
    End Function

    ''' <summary>Clicks a Copy Screenshot item, confirms its message, and checks a picture arrived.</summary>
    Private Shared Sub CopyToClipboard(CopyItem As ToolStripItem)
        Clipboard.Clear()
        Assert.False(Clipboard.ContainsImage())
        AnswerMessageBox()
        CopyItem.PerformClick()
        Assert.True(Clipboard.ContainsImage())
    End Sub

    Private Shared Sub AssertColor(Expected As Color, Actual As Color)
        Assert.Equal(Expected.ToArgb(), Actual.ToArgb())
    End Sub

#End Region

#Region "Histograms (PDF)"

    <Fact>
    Public Sub PdfOfWholeRecording_BinSharesFollowTheReadings_AndSavedDataHoldsTheCounts()
        Dim Values() As Double = Recording()
        Dim H As Histogram = MakeHistogram(Values)
        Dim Chart As StatisticsChart = OpenPdfChart(H)

        ' Every reading lies in 0..2 A, so the bins hold all of them and the shares add up to 100 %.
        Assert.Equal(Values.Length, Counts(H).Sum())
        Dim Points As DataPointCollection = Chart.Chart1.Series("Current").Points
        Assert.Equal(BinCount, Points.Count)
        Assert.Equal(100.0, Points.Sum(Function(p) p.YValues(0)), 6)
        For Bin As Integer = 0 To BinCount - 1
            Assert.Equal(100.0 * H(Bin) / Values.Length, Points(Bin).YValues(0), 9)
            Assert.Equal(H.Lo + (Bin + 0.5) * H.Interval, Points(Bin).XValue, 9)
        Next

        ' Save Histogram Data as ... CSV: one row per bin with its limits and its count.
        Dim CsvFile As String = Path.Combine(WorkFolder, "pdf.csv")
        AnswerFileDialog(Chart.SaveFileDialog1, CsvFile)
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(CsvFile), "no data file written")
        Dim Header As String = Nothing, Name As String = Nothing
        Dim Rows As List(Of Double()) = ReadHistogramFile(CsvFile, ","c, Header, Name)
        Assert.Equal("1GP122 Histogram Data", Header)
        Assert.Equal("Current", Name)
        Assert.Equal(BinCount, Rows.Count)
        Assert.Equal(CDbl(Values.Length), Rows.Sum(Function(r) r(2)))
        For Bin As Integer = 0 To BinCount - 1
            Assert.Equal(H.Lo + Bin * H.Interval, Rows(Bin)(0), 9)
            Assert.Equal(H.Lo + (Bin + 1) * H.Interval, Rows(Bin)(1), 9)
            Assert.Equal(CDbl(H(Bin)), Rows(Bin)(2))
        Next

        ' The same as tab-separated text.
        Dim TxtFile As String = Path.Combine(WorkFolder, "pdf.txt")
        AnswerFileDialog(Chart.SaveFileDialog1, TxtFile)
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Rows = ReadHistogramFile(TxtFile, ControlChars.Tab, Header, Name)
        Assert.Equal(CDbl(Values.Length), Rows.Sum(Function(r) r(2)))

        ' A file that cannot be written is reported.
        Dim Told As List(Of String) = AnswerMessageBox()
        AnswerFileDialog(Chart.SaveFileDialog1, "/proc/pdf.csv")
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Assert.Single(Told)
    End Sub

    <Fact>
    Public Sub PdfBetweenCursors_CountsOnlyTheReadingsInTheSpan()
        Dim Values() As Double = Recording()
        ' Cursors at 4.00 s and 11.50 s: readings 400 to 1150.
        Dim InSpan() As Double = Between(Values, 4.0, 11.5)
        Assert.Equal(751, InSpan.Length)
        Dim H As Histogram = MakeHistogram(InSpan)
        Dim Chart As StatisticsChart = OpenPdfChart(H)

        Dim Points As DataPointCollection = Chart.Chart1.Series("Current").Points
        Assert.Equal(100.0, Points.Sum(Function(p) p.YValues(0)), 6)
        Assert.Equal(InSpan.Length, Counts(H).Sum())
        Assert.NotEqual(Counts(MakeHistogram(Values)), Counts(H))

        Dim CsvFile As String = Path.Combine(WorkFolder, "pdf-cursors.csv")
        AnswerFileDialog(Chart.SaveFileDialog1, CsvFile)
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Dim Header As String = Nothing, Name As String = Nothing
        Dim Rows As List(Of Double()) = ReadHistogramFile(CsvFile, ","c, Header, Name)
        Assert.Equal(CDbl(InSpan.Length), Rows.Sum(Function(r) r(2)))
    End Sub

    <Fact>
    Public Sub PdfLogarithmicAxis_MenuTogglesTheVerticalAxis()
        Dim Chart As StatisticsChart = OpenPdfChart(MakeHistogram(Recording()))
        ' DoHist switches the log axis on after plotting.
        Assert.True(Chart.Log)
        Assert.True(Chart.Chart1.ChartAreas(0).AxisY.IsLogarithmic)
        Assert.True(Chart.LogarithmicVerticalAxisToolStripMenuItem.Checked)

        Chart.LogarithmicVerticalAxisToolStripMenuItem.PerformClick()
        Assert.False(Chart.Chart1.ChartAreas(0).AxisY.IsLogarithmic)
        Assert.False(Chart.LogarithmicVerticalAxisToolStripMenuItem.Checked)
        Assert.Equal(0.0, Chart.Chart1.ChartAreas(0).AxisY.Minimum)

        Chart.LogarithmicVerticalAxisToolStripMenuItem.PerformClick()
        Assert.True(Chart.Chart1.ChartAreas(0).AxisY.IsLogarithmic)
        ' Four decades below the top, which is the tallest share rounded up to a power of ten.
        Dim Top As Double = Chart.Chart1.ChartAreas(0).AxisY.Maximum
        Assert.Equal(Top / 10000.0, Chart.Chart1.ChartAreas(0).AxisY.Minimum, 12)
        Assert.True(Top >= Chart.Chart1.Series("Current").Points.Max(Function(p) p.YValues(0)))

        ' Counts instead of shares: a bin of 40000 lifts the top to 1E5, whose labels need no decimals.
        Dim Tall As Histogram = MakeHistogram(Enumerable.Repeat(1.0, 40000).ToArray())
        Chart.ShowPct = False
        Chart.XMajorInterval = Tall.Interval
        Chart.AddHistogramPlot(Tall, "Counts")
        Assert.Equal("100000", (100000.0).ToString(Chart.Chart1.ChartAreas(0).AxisY.LabelStyle.Format))
    End Sub

    <Fact>
    Public Sub PdfVisibleSeries_HiddenPositionStaysHiddenWhenReplotted()
        Dim H As Histogram = MakeHistogram(Recording())
        Dim Chart As StatisticsChart = OpenPdfChart(H)
        Assert.True(Chart.SeriesIsVisible(0))
        Assert.True(Chart.Chart1.Series(0).Enabled)

        Chart.SeriesIsVisible(0) = False
        Chart.ClearPlots()
        Chart.XMajorInterval = H.Interval
        Chart.AddHistogramPlot(H, "Current")
        Assert.Equal(1, Chart.SeriesCount)
        Assert.False(Chart.Chart1.Series(0).Enabled)
    End Sub

    <Fact>
    Public Sub PdfScreenshots_HoldTheChartInPaperColors()
        Dim Chart As StatisticsChart = OpenPdfChart(MakeHistogram(Recording()))
        Dim ScreenColor As Color = Chart.Chart1.BackColor

        ' Save Screenshot as ...: the chart on a light background with a white plot area.
        Dim PngFile As String = Path.Combine(WorkFolder, "pdf.PNG")
        AnswerFileDialog(Chart.SaveFileDialog1, PngFile)
        Chart.SaveScreenshotAsToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(PngFile), "no screenshot written")
        Using Picture As New Bitmap(PngFile)
            Assert.Equal(Chart.Chart1.Size, Picture.Size)
            AssertColor(Color.White, Picture.GetPixel(Picture.Width \ 2, Picture.Height \ 2))
            AssertColor(Color.FromKnownColor(KnownColor.ControlLightLight), Picture.GetPixel(1, 1))
        End Using
        ' Restored to the screen colors afterwards.
        AssertColor(ScreenColor, Chart.Chart1.BackColor)
        AssertColor(Color.Black, Chart.Chart1.ChartAreas(0).BackColor)
        ' A name typed in lower case is saved too.
        AnswerFileDialog(Chart.SaveFileDialog1, Path.Combine(WorkFolder, "lower.png"))
        Chart.SaveScreenshotAsToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(Path.Combine(WorkFolder, "lower.png")), "no lower-case screenshot written")

        ' Copy Screenshot puts a picture on the clipboard (Mono's clipboard does not give it back).
        CopyToClipboard(Chart.CopyScreenshotToolStripMenuItem)

        ' The Screenshot property, taken the same way as the copy: the chart as shown now.
        Using Shot As Bitmap = CType(Chart.Screenshot, Bitmap)
            AssertColor(Color.Black, Shot.GetPixel(Chart.Chart1.Width \ 2, Chart.Chart1.Height \ 2))
            AssertColor(ScreenColor, Shot.GetPixel(1, 1))
        End Using
    End Sub

#End Region

#Region "Distributions (CDF, CCDF)"

    <Fact>
    Public Sub CdfOfWholeRecording_RisesToOneHundredPercent_AndSavedDataHoldsTheCounts()
        Dim Values() As Double = Recording()
        Dim H As Histogram = MakeHistogram(Values)
        Dim Chart As DistributionChart = OpenDistributionChart(H, False)

        Dim Points As DataPointCollection = Chart.Chart1.Series("Current").Points
        Assert.Equal(BinCount, Points.Count)
        Dim Cumulative As Integer = 0
        For Bin As Integer = 0 To BinCount - 1
            Cumulative += H(Bin)
            Assert.Equal(100.0 * Cumulative / Values.Length, Points(Bin).YValues(0), 6)
            If Bin > 0 Then Assert.True(Points(Bin).YValues(0) >= Points(Bin - 1).YValues(0))
        Next
        Assert.Equal(100.0, Points(BinCount - 1).YValues(0), 6)
        ' Half of a symmetric swing around 1.0 A lies below 1.0 A.
        Assert.InRange(Points(CInt(1.0 / H.Interval) - 1).YValues(0), 40.0, 60.0)

        Dim CsvFile As String = Path.Combine(WorkFolder, "cdf.csv")
        AnswerFileDialog(Chart.SaveFileDialog1, CsvFile)
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(CsvFile), "no data file written")
        Dim Header As String = Nothing, Name As String = Nothing
        Dim Rows As List(Of Double()) = ReadHistogramFile(CsvFile, ","c, Header, Name)
        Assert.Equal("LORBENEX Histogram Data", Header)
        Assert.Equal("Current", Name)
        Assert.Equal(BinCount, Rows.Count)
        Assert.Equal(CDbl(Values.Length), Rows.Sum(Function(r) r(2)))

        Dim Told As List(Of String) = AnswerMessageBox()
        AnswerFileDialog(Chart.SaveFileDialog1, "/proc/cdf.csv")
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Assert.Single(Told)
    End Sub

    <Fact>
    Public Sub CcdfBetweenCursors_FallsToZero()
        Dim InSpan() As Double = Between(Recording(), 2.5, 7.5)
        Dim H As Histogram = MakeHistogram(InSpan)
        Dim Chart As DistributionChart = OpenDistributionChart(H, True)

        Dim Points As DataPointCollection = Chart.Chart1.Series("Current").Points
        Assert.Equal(100.0 - 100.0 * H(0) / InSpan.Length, Points(0).YValues(0), 6)
        For Bin As Integer = 1 To BinCount - 1
            Assert.True(Points(Bin).YValues(0) <= Points(Bin - 1).YValues(0))
        Next
        Assert.Equal(0.0, Points(BinCount - 1).YValues(0), 6)

        Dim TxtFile As String = Path.Combine(WorkFolder, "ccdf.txt")
        AnswerFileDialog(Chart.SaveFileDialog1, TxtFile)
        Chart.SaveHistogramDataAsToolStripMenuItem.PerformClick()
        Dim Header As String = Nothing, Name As String = Nothing
        Dim Rows As List(Of Double()) = ReadHistogramFile(TxtFile, ControlChars.Tab, Header, Name)
        Assert.Equal(CDbl(InSpan.Length), Rows.Sum(Function(r) r(2)))
    End Sub

    <Fact>
    Public Sub CdfLogAxisAndVisibleSeries()
        Dim H As Histogram = MakeHistogram(Recording())
        Dim Chart As DistributionChart = OpenDistributionChart(H, False)
        ' Log is the X axis here.
        Chart.Log = True
        Assert.True(Chart.Chart1.ChartAreas(0).AxisX.IsLogarithmic)
        Assert.Equal(10.0, Chart.Chart1.ChartAreas(0).AxisX.LogarithmBase)
        Chart.Log = False
        Assert.False(Chart.Chart1.ChartAreas(0).AxisX.IsLogarithmic)

        Chart.SeriesIsVisible(0) = False
        Chart.ClearPlots()
        Chart.XMajorInterval = H.Interval
        Chart.AddHistogramPlot(H, "Current")
        Assert.False(Chart.Chart1.Series(0).Enabled)
    End Sub

    ''' <summary>Save Histogram Data as ... CSV; the curve names the saved file holds.</summary>
    Private Shared Function SavedCurveNames(Dialog As SaveFileDialog, SaveItem As ToolStripItem, FileName As String) As String()
        AnswerFileDialog(Dialog, FileName)
        SaveItem.PerformClick()
        Dim Lines() As String = File.ReadAllLines(FileName)
        Return Lines.Where(Function(l, k) k + 1 < Lines.Length AndAlso Lines(k + 1).StartsWith("From")).ToArray()
    End Function

    <Fact>
    Public Sub DeletedAndClearedCurvesLeaveTheChartAndTheSavedData()
        Dim H As Histogram = MakeHistogram(Recording())
        Dim Pdf As StatisticsChart = OpenPdfChart(H)
        Dim Cdf As DistributionChart = OpenDistributionChart(H, False)
        For Each Opened As (Chart As Object, Curves As SeriesCollection, Dialog As SaveFileDialog, SaveItem As ToolStripItem) In
                {(CObj(Pdf), Pdf.Chart1.Series, Pdf.SaveFileDialog1, CType(Pdf.SaveHistogramDataAsToolStripMenuItem, ToolStripItem)),
                 (CObj(Cdf), Cdf.Chart1.Series, Cdf.SaveFileDialog1, CType(Cdf.SaveHistogramDataAsToolStripMenuItem, ToolStripItem))}
            Opened.Chart.XMajorInterval = H.Interval
            Opened.Chart.AddHistogramPlot(H, "Current2")
            ' Deleting "Current" leaves "Current2", on the chart and in the data.
            Opened.Chart.DeleteHistogramPlot("Current")
            Assert.Equal(1, Opened.Curves.Cast(Of Series)().Count(Function(c) c.Name.StartsWith("Current")))
            Assert.Equal({"Current2"}, SavedCurveNames(Opened.Dialog, Opened.SaveItem, Path.Combine(WorkFolder, "deleted.csv")))
            Opened.Chart.ClearPlots()
            Assert.Empty(SavedCurveNames(Opened.Dialog, Opened.SaveItem, Path.Combine(WorkFolder, "cleared.csv")))
        Next
    End Sub

    <Fact>
    Public Sub CdfScreenshots_HoldTheChart()
        Dim Chart As DistributionChart = OpenDistributionChart(MakeHistogram(Recording()), False)
        Dim ScreenColor As Color = Chart.Chart1.BackColor

        Dim PngFile As String = Path.Combine(WorkFolder, "cdf.PNG")
        AnswerFileDialog(Chart.SaveFileDialog1, PngFile)
        Chart.SaveScreenshotAsToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(PngFile), "no screenshot written")
        Using Picture As New Bitmap(PngFile)
            Assert.Equal(Chart.Size, Picture.Size)
            AssertColor(Color.White, Picture.GetPixel(Chart.Chart1.Width \ 2, Chart.Chart1.Height \ 2))
            AssertColor(Color.FromKnownColor(KnownColor.ControlLightLight), Picture.GetPixel(1, 1))
        End Using
        AssertColor(ScreenColor, Chart.Chart1.BackColor)
        ' A four-letter extension typed in lower case is saved too.
        AnswerFileDialog(Chart.SaveFileDialog1, Path.Combine(WorkFolder, "cdf.jpeg"))
        Chart.SaveScreenshotAsToolStripMenuItem.PerformClick()
        Assert.True(ImageFormat.Jpeg.Equals(Image.FromFile(Path.Combine(WorkFolder, "cdf.jpeg")).RawFormat), "no jpeg screenshot written")

        CopyToClipboard(Chart.CopyScreenshotToolStripMenuItem)

        Using Shot As Bitmap = CType(Chart.Screenshot, Bitmap)
            AssertColor(Color.Black, Shot.GetPixel(Chart.Chart1.Width \ 2, Chart.Chart1.Height \ 2))
            AssertColor(ScreenColor, Shot.GetPixel(1, 1))
        End Using
    End Sub

#End Region

#Region "Mode analysis"

    ''' <summary>
    ''' The analysis of the readings between two times into modes by current range (half-open, first
    ''' match), in the layout of RSMeasurementChart.CalculateMode's results: each reading counts one
    ''' Period at 12 V.
    ''' </summary>
    Private Shared Function ModeResultsFor(Values() As Double) As TableCollection.OperationModeResultsDataTable
        Dim Modes() As (Name As String, Min As Double, Max As Double) = {("Sleep", 0.0, 0.6), ("Idle", 0.6, 1.2), ("Active", 1.2, 2.0)}
        Dim Results As New TableCollection.OperationModeResultsDataTable
        Dim TotalTime As Double = Values.Length * Period
        Dim TotalCharge As Double = Values.Sum() * Period
        Dim TotalEnergy As Double = Values.Sum() * 12.0 * Period
        For Each Mode In Modes
            Dim InMode() As Double = Values.Where(Function(v) v >= Mode.Min AndAlso v < Mode.Max).ToArray()
            Dim Time As Double = InMode.Length * Period
            Dim Charge As Double = InMode.Sum() * Period
            Dim Energy As Double = Charge * 12.0
            Results.AddOperationModeResultsRow(Mode.Name, Mode.Min, Mode.Max, If(InMode.Length > 0, InMode.Average(), 0.0),
                                               Charge, Charge / TotalCharge, Energy, Energy / TotalEnergy, Time, Time / TotalTime)
        Next
        Return Results
    End Function

    Private Function OpenModeBox(Results As TableCollection.OperationModeResultsDataTable) As ModeBox
        Dim oModeBox As New ModeBox
        OpenedForms.Add(oModeBox)
        oModeBox.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        oModeBox.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        oModeBox.Title = "Recording"
        oModeBox.Location = New System.Drawing.Point(30, 30)
        oModeBox.ModeResults = Results
        oModeBox.Show()
        Application.DoEvents()
        Return oModeBox
    End Function

    <Fact>
    Public Sub ModeAnalysis_TableChartsAndSavedData_AddUpToTheAnalysedSpan()
        Dim InSpan() As Double = Between(Recording(), 1.0, 15.0)
        Dim Span As Double = InSpan.Length * Period
        Dim Box As ModeBox = OpenModeBox(ModeResultsFor(InSpan))

        ' The table: one row per mode, times shown with their unit, adding up to the span.
        Assert.Equal(3, Box.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Assert.Equal(Span, Box.ModeResults.Sum(Function(r) r.Time), 9)
        Assert.Equal(Form1.SIString(Box.ModeResults(1).Time) & "s", Box.DataGridView1.Rows(1).Cells("TimeDataGridViewTextBoxColumn").Value)

        ' Charge ring, energy pie and time ring carry the shares by mode; the time shares make 1.
        Assert.Equal(New String() {"Sleep", "Idle", "Active"}, Box.Chart2.Series(0).Points.Select(Function(p) p.AxisLabel).ToArray())
        Assert.Equal(1.0, Box.Chart2.Series(0).Points.Sum(Function(p) p.YValues(0)), 9)
        Assert.Equal(1.0, Box.Chart1.Series(0).Points.Sum(Function(p) p.YValues(0)), 9)
        Assert.Equal(1.0, Box.Chart1.Series(1).Points.Sum(Function(p) p.YValues(0)), 9)
        For Index As Integer = 0 To 2
            Assert.Equal(Box.ModeResults(Index).TimeShare, Box.Chart2.Series(0).Points(Index).YValues(0))
            Assert.Equal(Box.ModeResults(Index).CapacityShare, Box.Chart1.Series(0).Points(Index).YValues(0))
            Assert.Equal(Box.ModeResults(Index).EnergyShare, Box.Chart1.Series(1).Points(Index).YValues(0))
        Next

        ' Save data: a title, a header and one row per mode with every value in E6.
        Dim CsvFile As String = Path.Combine(WorkFolder, "modes.csv")
        AnswerFileDialog(Box.SaveFileDialog1, CsvFile)
        Box.SaveDataToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(CsvFile), "no data file written")
        Dim Lines() As String = File.ReadAllLines(CsvFile)
        Assert.Equal("1GP122 OperationMode Data", Lines(0))
        Assert.StartsWith("Operation Mode,Minimum Current", Lines(1))
        Assert.Equal(5, Lines.Length)
        Dim SavedTime As Double = 0
        For Index As Integer = 0 To 2
            Dim Fields() As String = Lines(2 + Index).Split(","c)
            Assert.Equal(Box.ModeResults(Index).ModeName, Fields(0))
            ' Columns follow the results table: ..., Time (8), TimeShare (9).
            Assert.Equal(Box.ModeResults(Index).Time, Double.Parse(Fields(8), CultureInfo.CurrentCulture), 4)
            SavedTime += Double.Parse(Fields(8), CultureInfo.CurrentCulture)
        Next
        Assert.Equal(Span, SavedTime, 4)

        Dim TxtFile As String = Path.Combine(WorkFolder, "modes.txt")
        AnswerFileDialog(Box.SaveFileDialog1, TxtFile)
        Box.SaveDataToolStripMenuItem.PerformClick()
        Assert.Equal(10, File.ReadAllLines(TxtFile)(2).Split(ControlChars.Tab).Length)
    End Sub

    <Fact>
    Public Sub ModeAnalysisScreenshots_HoldChartsAndTable()
        Dim Box As ModeBox = OpenModeBox(ModeResultsFor(Recording()))

        Dim PngFile As String = Path.Combine(WorkFolder, "modes.png")
        AnswerFileDialog(Box.SaveFileDialog1, PngFile)
        Box.SaveScreenshotToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(PngFile), "no screenshot written")
        Using Picture As New Bitmap(PngFile)
            Assert.Equal(New Size(Box.Chart1.Width + Box.Chart2.Width, Box.Chart1.Height + Box.DataGridView1.Height), Picture.Size)
            ' Both charts' backgrounds, and the table below them with its text.
            AssertColor(Box.Chart1.BackColor, Picture.GetPixel(Box.Chart1.Width \ 2, Box.Chart1.Height \ 2))
            AssertColor(Box.Chart2.BackColor, Picture.GetPixel(Box.Chart2.Left + Box.Chart2.Width \ 2, Box.Chart2.Height \ 2))
            Dim TableColors As New HashSet(Of Integer)
            For x As Integer = 0 To Picture.Width - 1 Step 3
                For y As Integer = Box.DataGridView1.Top To Picture.Height - 1 Step 3
                    TableColors.Add(Picture.GetPixel(x, y).ToArgb())
                Next
            Next
            Assert.True(TableColors.Count > 2, "the table is missing from the screenshot")
        End Using

        CopyToClipboard(Box.CopyScreenshotToolStripMenuItem)
    End Sub

#End Region

End Class
