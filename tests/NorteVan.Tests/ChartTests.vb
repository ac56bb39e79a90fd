Imports System.Reflection
Imports NorteVan

''' <summary>
''' The measurement chart's jobs, run through the program's own code: live traces, cursors and the
''' values at them, views, calculations between the cursors, screenshots, operation mode lines,
''' the ChartContainer keeping its charts in step, and the small dialogs the chart opens.
''' Needs an X display (Xvfb) under Mono.
''' </summary>
<Collection("NorteVan UI")>
Public Class ChartTests

    Private Const Tolerance As Double = 0.000000001

    ' A chart as Form1 makes it for a file: shown first (Load builds the layout), then the trace.
    ' The trace is a ramp y = 2 x sampled every 0.1 s from 0 to 9.9 s.
    Private Shared Function NewChartWithRamp(Optional ByVal Contained As Boolean = False) As RSMeasurementChart
        ' With Contained set, HideControls runs before Show and the form is hidden again at the
        ' end, so the container tests can take the chart with AddElement while it is not a visible
        ' window of its own.
        Dim Chart As New RSMeasurementChart
        Dim Ramp As Form1.Curve
        ' ReDim with upper bound 99 gives 100 elements. Sample i lies at i × 0.1 s with value 2 ×
        ' i × 0.1, so index 25 is 2.5 s → 5.0 and index 70 is 7.0 s → 14.0, the values the cursor
        ' tests expect.
        ReDim Ramp.XArray(99)
        ReDim Ramp.YArray(99)
        For i As Integer = 0 To 99
            Ramp.XArray(i) = i * 0.1
            Ramp.YArray(i) = 2.0 * i * 0.1
        Next
        If Contained Then Chart.HideControls()
        Chart.Show()
        ' Pumps the messages queued by Show before any axis limit or trace is set, so the layout
        ' built on Load exists when AddTrace needs it.
        Application.DoEvents()
        ' The axis limits must be in place before AddTrace and before SetYAxes/SetXAxis apply
        ' them; 0 .. 20 on Y covers the ramp's highest value of 19.8.
        Chart.XAxisMin = 0
        Chart.XAxisMax = 9.9
        Chart.YAxisMin = 0
        Chart.YAxisMax = 20
        Chart.AddTrace(Ramp, "Current", RSMeasurementChart.TraceType.Current, 1)
        Chart.SetYAxes()
        Chart.SetXAxis()
        If Contained Then Chart.Hide()
        Return Chart
    End Function

    ''' <summary>
    ''' Looks for a non-public instance property first and falls back to a field of that name. A
    ''' name that is neither makes GetField return Nothing, and the call then fails with a
    ''' NullReferenceException rather than returning a value.
    ''' </summary>
    Private Shared Function PrivateMember(ByVal Chart As RSMeasurementChart, ByVal Name As String) As Object
        Dim Prop As PropertyInfo = GetType(RSMeasurementChart).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If Prop IsNot Nothing Then Return Prop.GetValue(Chart, Nothing)
        Return GetType(RSMeasurementChart).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Chart)
    End Function

    ''' <summary>
    ''' Resolves the method on the target's runtime type. For ByRef parameters MethodInfo.Invoke
    ''' writes the new values back into Args, which is why callers read their results from the array
    ''' after the call.
    ''' </summary>
    Private Shared Function CallPrivate(ByVal Target As Object, ByVal Name As String, ByVal Args As Object()) As Object
        Return Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    <Fact>
    Public Sub LoadBuildsTheLayout()
        Dim Chart As New RSMeasurementChart
        Try
            Chart.Show()
            Application.DoEvents()
            ' LayoutMade is read straight from the chart's private state, because Show plus one
            ' message pump is all it takes to set it.
            Assert.True(CBool(PrivateMember(Chart, "LayoutMade")))
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub XCursorShowsTheRecordedSampleAtItsTime()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            ' The X cursor is made visible before it is positioned. The value read back is
            ' compared to 9 decimal places.
            Chart.ShowX(True)
            Chart.XCursorPosition = 2.5
            Assert.Equal(2.5, Chart.XCursorPosition, 9)
            ' XMarker1 follows the ramp: the sample at 2.5 s is 5.0.
            Dim Marker As DordeNia.WFacGuiDataDisplayObject = CType(PrivateMember(Chart, "XMarker1DisplayObject"), DordeNia.WFacGuiDataDisplayObject)
            ' The marker's Y is the trace value at the cursor time: 2.5 s is sample 25 of the
            ' ramp, and 2 × 2.5 = 5.0.
            Assert.Equal(5.0, Marker.GetPosY, 9)

            ' The O cursor is checked the same way: 7.0 s is sample 70, and its marker must read 2
            ' × 7.0 = 14.0.
            Chart.MoveOCursor(7.0)
            Assert.Equal(7.0, Chart.OCursorPosition, 9)
            Dim OMarker As DordeNia.WFacGuiDataDisplayObject = CType(PrivateMember(Chart, "OMarker1DisplayObject"), DordeNia.WFacGuiDataDisplayObject)
            Assert.Equal(14.0, OMarker.GetPosY, 9)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CursorMenuItemsAreHandled()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            ' The menu click toggles the cursor, so the first click shows it, which checks
            ' XCursorToolStripMenuItem, and the click further down hides it again.
            Chart.ShowXToolStripMenuItem.PerformClick()
            Assert.True(Chart.XCursorToolStripMenuItem.Checked)
            Chart.ChangeViewport(2.0, 4.0, False)
            ' Centering puts the cursor in the middle of the 2 .. 4 s view set just above: (2 + 4)
            ' / 2 = 3.0 s.
            Chart.CenterXToolStripMenuItem.PerformClick()
            Assert.Equal(3.0, Chart.XCursorPosition, 9)
            Chart.ShowXToolStripMenuItem.PerformClick()
            Assert.False(Chart.XCursorToolStripMenuItem.Checked)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChangeViewportShowsTheAskedRange()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            ' When the third argument is False, the view must match exactly and ZoomState must
            ' stay False.
            Chart.ChangeViewport(2.0, 4.0, False)
            Assert.Equal(2.0, Chart.XViewMin, 9)
            Assert.Equal(4.0, Chart.XViewMax, 9)
            Assert.False(Chart.ZoomState)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LiveTraceKeepsMaxLengthSecondsAndScrolls()
        Dim Chart As New RSMeasurementChart
        Try
            ' Live is switched on before Show, and MaxLength is given in seconds, like the axis
            ' range.
            Chart.Live = True
            Chart.Show()
            Application.DoEvents()
            Chart.XAxisMin = 0
            Chart.XAxisMax = 10
            Chart.MaxLength = 10
            ' The trace starts with a sample at 0 s, and each RollTrace adds the next one at t = 1
            ' .. 25. With a 1 s step and a 10 s MaxLength, only the last 10 samples remain.
            Chart.StartTrace(0.0F, 1.0, "Current Ch1", RSMeasurementChart.TraceType.Current, 0, 1)
            For t As Integer = 1 To 25
                Chart.RollTrace(CSng(t), TimeSpan.FromSeconds(t), RSMeasurementChart.TraceType.Current, 0)
            Next
            ' Ring buffer of 10 s / 1 s = 10 values: the samples of 16 s .. 25 s.
            Dim YData As New DordeNia.WP_DataArrayD("CurrentYData0", Chart.MyChartDisplay)
            ' GetCount returns an unsigned integer, hence the UI literal.
            Assert.Equal(10UI, YData.GetCount)
            Dim XData As New DordeNia.WP_DataEquidistantD("CurrentXData0", Chart.MyChartDisplay)
            ' The oldest kept sample is the one at 16 s. The X axis scrolls so its right end
            ' follows the newest sample at 25 s, and its left end is 25 − 10 = 15 s, a full
            ' MaxLength earlier.
            Assert.Equal(16.0, XData.GetStart, 9)
            Assert.Equal(25.0, Chart.XAxisMax, 9)
            Assert.Equal(15.0, Chart.XAxisMin, 9)
            Assert.Equal(25.0, Chart.XHighest, 9)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LiveCurveBlocksAreAppended()
        Dim Chart As New RSMeasurementChart
        Try
            Chart.Live = True
            Chart.Show()
            Application.DoEvents()
            ' A MaxLength of 100 s is far above the 2 s of data, so no sample is dropped and the
            ' count shows appending alone.
            Chart.MaxLength = 100
            Chart.XAxisMin = 0
            Chart.XAxisMax = 100
            Dim First As Form1.Curve
            First.XArray = New Double() {0.0, 0.5, 1.0}
            First.YArray = New Double() {1.0, 2.0, 3.0}
            Chart.AddTrace(First, "Voltage Ch1", RSMeasurementChart.TraceType.Voltage, 1)
            Dim Block As Form1.Curve
            Block.XArray = New Double() {1.5, 2.0}
            Block.YArray = New Double() {4.0, 5.0}
            ' The two-sample block is added after the three samples from AddTrace, giving 3 + 2 =
            ' 5 values. XHighest follows the last X value of the block, 2.0.
            Chart.RollTrace(Block, RSMeasurementChart.TraceType.Voltage, 0)
            Dim YData As New DordeNia.WP_DataArrayD("VoltageYData0", Chart.MyChartDisplay)
            Assert.Equal(5UI, YData.GetCount)
            Assert.Equal(2.0, Chart.XHighest, 9)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateTraceReplacesTheSection()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            Dim Section As Form1.Curve
            ' The section's spacing 3.01 − 3.00 = 0.01 and its 4 samples must replace the ramp's
            ' 0.1 s spacing and 100 samples. What is checked is the start, the delta and the
            ' count.
            Section.XArray = New Double() {3.0, 3.01, 3.02, 3.03}
            Section.YArray = New Double() {6.0, 6.02, 6.04, 6.06}
            Chart.UpdateTrace(Section, 0)
            Dim XData As New DordeNia.WP_DataEquidistantD("CurrentXData0", Chart.MyChartDisplay)
            Dim YData As New DordeNia.WP_DataArrayD("CurrentYData0", Chart.MyChartDisplay)
            Assert.Equal(3.0, XData.GetStart, 9)
            Assert.Equal(0.01, XData.GetDelta, 9)
            Assert.Equal(4UI, YData.GetCount)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClearTracesEmptiesTheChartForNewTraces()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            ' IsNew is False once a trace has been added and becomes True again after ClearTraces.
            Assert.False(Chart.IsNew)
            Chart.ClearTraces()
            Assert.True(Chart.IsNew)
            Dim Flat As Form1.Curve
            Flat.XArray = New Double() {0.0, 0.2, 0.4}
            Flat.YArray = New Double() {1.0, 1.0, 1.0}
            ' After clearing, the new trace reuses the names ending in 0, and those data objects
            ' now hold 3 samples spaced 0.2 s apart.
            Chart.AddTrace(Flat, "Current", RSMeasurementChart.TraceType.Current, 1)
            Dim XData As New DordeNia.WP_DataEquidistantD("CurrentXData0", Chart.MyChartDisplay)
            Dim YData As New DordeNia.WP_DataArrayD("CurrentYData0", Chart.MyChartDisplay)
            Assert.Equal(0.2, XData.GetDelta, 9)
            Assert.Equal(3UI, YData.GetCount)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CalculateValuesGivesAveragesRmsAndEnergyOfTheData()
        ' A fast-log .raw file: per sample a Single voltage then a Single current. Voltage ramps
        ' 0 .. 9.99 V, current is a square pulse of 2 A for the first half, 0 A after.
        Const Samples As Integer = 1000
        Const Period As Double = 0.001
        ' Each run gets its own folder under the temp path, named with a fresh GUID. The Finally
        ' block deletes it with everything in it.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "h7calc" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim BaseName As String = Path.Combine(Folder, "ramp")
        ' The written Single values are kept, so the expected statistics are computed from exactly
        ' the numbers in the file. That is also why several asserts only use 6 decimal places.
        Dim V(Samples - 1) As Single, I(Samples - 1) As Single
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To Samples - 1
                V(n) = CSng(n * 0.01)
                I(n) = If(n < Samples \ 2, 2.0F, 0.0F)
                Writer.Write(V(n))
                Writer.Write(I(n))
            Next
        End Using
        Dim Chart As New RSMeasurementChart
        Try
            ' The chart is told only the base name without ".raw", the file type, one file, the
            ' sample count and the period, so the calculation reads the binary file itself.
            Chart.FileType = "raw"
            Chart.CoreFileName = BaseName
            Chart.FileCount = 1
            Chart.ValueCount = Samples
            Chart.Period = Period
            Dim Calc As New CalculationResults
            ' The range runs from 0 to (1000 − 1) × 0.001 = 0.999 s, the time of the last sample,
            ' so all 1000 samples are included.
            Dim Args As Object() = {0.0, (Samples - 1) * Period, Calc}
            ' CalculateIU reports success as a Boolean, and its results come back through Args(2).
            Assert.True(CBool(CallPrivate(Chart, "CalculateIU", Args)))
            Calc = CType(Args(2), CalculationResults)

            Dim VSum, VSq, ISum, ISq, PSum As Double
            For n As Integer = 0 To Samples - 1
                VSum += V(n) : VSq += CDbl(V(n) * V(n))
                ISum += I(n) : ISq += CDbl(I(n) * I(n))
                PSum += CDbl(I(n) * V(n))
            Next
            Assert.True(Calc.Valid)
            Assert.Equal(VSum / Samples, Calc.VAvg, 6)
            ' The current is 2 A for 500 samples and 0 A for 500: the mean is 1.0, the RMS is
            ' sqrt(4 × 500 / 1000) = sqrt 2, and the AC RMS is sqrt(2 − 1²) = 1.0.
            Assert.Equal(1.0, Calc.IAvg, 9)
            Assert.Equal(Math.Sqrt(VSq / Samples), Calc.VRms, 6)
            Assert.Equal(Math.Sqrt(2.0), Calc.IRms, 9)
            Assert.Equal(1.0, Calc.IAcRms, 6)
            Assert.Equal(2.0, Calc.IMax, 9)
            Assert.Equal(0.0, Calc.IMin, 9)
            ' Charge and energy are sums times the period. For the current that is 1000 A × 0.001
            ' s = 1.0 As.
            Assert.Equal(ISum * Period, Calc.Charge, 9)
            Assert.Equal(PSum * Period, Calc.Energy, 6)
        Finally
            Chart.Close()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CalculateValuesWindowShowsTheSamplesAtTheCursorsAndTheStatisticsBetween()
        ' The recording: 1000 samples at 1 ms, voltage ramp 0.01 V per sample, current 2 A for the
        ' first 500 samples and 0 A after. The chart shows it as ImportData does (current, then
        ' voltage) and reads the statistics from the .raw file.
        Const Samples As Integer = 1000
        Const Period As Double = 0.001
        ' This test has its own GUID-named temp folder, deleted in the outer Finally.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "h7docalc" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim BaseName As String = Path.Combine(Folder, "pulse")
        Dim V(Samples - 1) As Single, I(Samples - 1) As Single
        Dim CCurve, VCurve As Form1.Curve
        ReDim CCurve.XArray(Samples - 1) : ReDim CCurve.YArray(Samples - 1)
        ReDim VCurve.XArray(Samples - 1) : ReDim VCurve.YArray(Samples - 1)
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To Samples - 1
                V(n) = CSng(n * 0.01)
                I(n) = If(n < Samples \ 2, 2.0F, 0.0F)
                Writer.Write(V(n))
                Writer.Write(I(n))
                ' The curves on screen and the .raw file hold the same samples, so a value at a
                ' cursor can be compared with a statistic read from the file.
                CCurve.XArray(n) = n * Period : CCurve.YArray(n) = I(n)
                VCurve.XArray(n) = n * Period : VCurve.YArray(n) = V(n)
            Next
        End Using
        Dim Chart As New RSMeasurementChart
        Try
            Chart.Show()
            Application.DoEvents()
            Chart.XAxisMin = 0
            Chart.XAxisMax = (Samples - 1) * Period
            Chart.YAxisMin = 0 : Chart.YAxisMax = 2
            ' The current trace is added first, on the Y axis (0 .. 2). The voltage trace follows
            ' on the second axis, whose limits Y2AxisMin/Y2AxisMax are set just before it.
            Chart.AddTrace(CCurve, "Current", RSMeasurementChart.TraceType.Current, 1)
            Chart.Y2AxisMin = 0 : Chart.Y2AxisMax = 10
            Chart.AddTrace(VCurve, "Voltage", RSMeasurementChart.TraceType.Voltage, 1)
            Chart.SetYAxes()
            Chart.SetXAxis()
            Chart.FileCount = 1
            Chart.CoreFileName = BaseName
            Chart.FileType = "raw"
            Chart.ValueCount = Samples
            Chart.Period = Period
            Chart.ShowX(True)
            Chart.ShowO(True)
            ' With both cursors shown, 0.1 s and 0.7 s fall exactly on samples 100 and 700.
            Chart.XCursorPosition = 0.1
            Chart.OCursorPosition = 0.7

            ' DoCalc opens a ValueBox, and the most recent open one is taken because earlier tests
            ' may have left forms of that type.
            Chart.DoCalc()
            Dim Box As ValueBox = Application.OpenForms.OfType(Of ValueBox)().Last()
            Try
                ' Expected texts are formatted with the ValueBox's own private Engineeringstring,
                ' so the asserts test the values and not the number format.
                Dim Eng As Func(Of Double, String) = Function(x) CStr(CallPrivate(Box, "Engineeringstring", New Object() {x}))
                ' Values at the cursors are the recorded samples at 0.1 s (n = 100) and 0.7 s (n = 700).
                Assert.Equal(Eng(0.1) & "s", Box.LeftTimeTextBox.Text)
                Assert.Equal(Eng(0.7) & "s", Box.RightTimeTextBox.Text)
                Assert.Equal(Eng(I(100)) & "A", Box.LeftCurrentTextBox.Text)
                Assert.Equal(Eng(I(700)) & "A", Box.RightCurrentTextBox.Text)
                Assert.Equal(Eng(V(100)) & "V", Box.LeftVoltageTextBox.Text)
                Assert.Equal(Eng(V(700)) & "V", Box.RightVoltageTextBox.Text)
                ' Statistics over samples 100 .. 700.
                Dim Count As Integer = 0
                Dim ISum, VSum, ISq, PSum As Double
                For n As Integer = 100 To 700
                    Count += 1
                    ISum += I(n) : VSum += V(n) : ISq += CDbl(I(n) * I(n)) : PSum += CDbl(I(n) * V(n))
                Next
                Assert.Equal(Eng(ISum / Count) & "A", Box.AverageCurrentTextBox.Text)
                Assert.Equal(Eng(VSum / Count) & "V", Box.AverageVoltageTextBox.Text)
                Assert.Equal(Eng(PSum * Period) & "Ws", Box.EnergyTextBox.Text)
                Assert.Equal(Eng(ISum * Period) & "As", Box.ChargeTextBox.Text)
                Assert.Equal(Eng(Math.Sqrt(ISq / Count)) & "A", Box.RMSCurrentTextBox.Text)
            Finally
                ' The inner Finally closes the dialog even when an assert fails, before the outer
                ' one closes the chart and deletes the folder.
                Box.Close()
            End Try
        Finally
            Chart.Close()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub PulseMeasurementFindsTheHighAndLowLevels()
        ' A square pulse: 5 V / 2 A for 300 samples, 1 V / 0.5 A for the other 700.
        Const Samples As Integer = 1000
        Const Period As Double = 0.001
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "h7pulse" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim BaseName As String = Path.Combine(Folder, "square")
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To Samples - 1
                ' (n Mod 100) < 30 makes samples 0–29 of every hundred high, so 300 of the 1000
                ' samples are 5 V / 2 A and 700 are 1 V / 0.5 A.
                Dim High As Boolean = (n Mod 100) < 30
                Writer.Write(If(High, 5.0F, 1.0F))
                Writer.Write(If(High, 2.0F, 0.5F))
            Next
        End Using
        Dim Chart As New RSMeasurementChart
        Try
            Chart.FileType = "raw"
            Chart.CoreFileName = BaseName
            Chart.FileCount = 1
            Chart.ValueCount = Samples
            Chart.Period = Period
            Dim Pulse As New PulseResults
            Dim Args As Object() = {0.0, (Samples - 1) * Period, Pulse}
            ' CalculatePulse is called through reflection with the whole recording. The
            ' PulseResults come back in Args(2).
            Assert.True(CBool(CallPrivate(Chart, "CalculatePulse", Args)))
            Pulse = CType(Args(2), PulseResults)
            Assert.True(Pulse.Valid)
            Assert.Equal(5.0, Pulse.VHigh, 6)
            Assert.Equal(1.0, Pulse.VLow, 6)
            Assert.Equal(2.0, Pulse.IHigh, 6)
            Assert.Equal(0.5, Pulse.ILow, 6)
            ' Only one side is checked per quantity: the highest voltage equals the high level (5
            ' V), and the lowest current equals the low level (0.5 A).
            Assert.Equal(5.0, Pulse.VMax, 6)
            Assert.Equal(0.5, Pulse.IMin, 6)
        Finally
            Chart.Close()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub OperationModesShareTimeCapacityAndEnergy()
        ' 5 V / 2 A for 30 % of the samples ("Active"), 1 V / 0.5 A for 70 % ("Idle").
        Const Samples As Integer = 1000
        Const Period As Double = 0.001
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "h7modes" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim BaseName As String = Path.Combine(Folder, "square")
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To Samples - 1
                ' The same pattern as in the pulse test: 300 samples at 5 V / 2 A and 700 at 1 V /
                ' 0.5 A.
                Dim High As Boolean = (n Mod 100) < 30
                Writer.Write(If(High, 5.0F, 1.0F))
                Writer.Write(If(High, 2.0F, 0.5F))
            Next
        End Using
        Dim Chart As New RSMeasurementChart
        Try
            Chart.FileType = "raw"
            Chart.CoreFileName = BaseName
            Chart.FileCount = 1
            Chart.ValueCount = Samples
            Chart.Period = Period
            Dim Modes As New TableCollection.OperationModesDataTable
            ' The rows are filled by column name. The current levels fall into the two limit
            ' ranges: 0.5 A lies in Idle's 0 .. 1, and 2 A lies in Active's 1 .. 3.
            For Each Mode As Object() In {New Object() {"Idle", 0.0, 1.0}, New Object() {"Active", 1.0, 3.0}}
                Dim Row As DataRow = Modes.NewRow()
                Row("ModeName") = Mode(0) : Row("MinValue") = Mode(1) : Row("MaxValue") = Mode(2)
                Modes.Rows.Add(Row)
            Next
            Dim Results As New TableCollection.OperationModeResultsDataTable
            Dim Args As Object() = {0.0, (Samples - 1) * Period, Modes, Results}
            Assert.True(CBool(CallPrivate(Chart, "CalculateMode", Args)))
            Results = CType(Args(3), TableCollection.OperationModeResultsDataTable)
            ' There is one result row per mode, in the order of the mode table, so row 0 is Idle
            ' and row 1 is Active.
            Assert.Equal(2, Results.Rows.Count)
            Assert.Equal(0.7, CDbl(Results.Rows(0)("TimeShare")), 6)
            Assert.Equal(0.3, CDbl(Results.Rows(1)("TimeShare")), 6)
            Assert.Equal(0.5, CDbl(Results.Rows(0)("AverageCurrent")), 6)
            Assert.Equal(2.0, CDbl(Results.Rows(1)("AverageCurrent")), 6)
            ' Capacity is current × time: Idle gives 0.5 A × 700 × 1 ms = 0.35 As, and Active
            ' gives 2 A × 300 × 1 ms = 0.6 As. Energy also multiplies by the voltage: 1 V × 0.35 =
            ' 0.35 Ws and 5 V × 0.6 = 3.0 Ws.
            Assert.Equal(0.35, CDbl(Results.Rows(0)("UsedCapacity")), 6)
            Assert.Equal(0.6, CDbl(Results.Rows(1)("UsedCapacity")), 6)
            Assert.Equal(0.35, CDbl(Results.Rows(0)("UsedEnergy")), 6)
            Assert.Equal(3.0, CDbl(Results.Rows(1)("UsedEnergy")), 6)
        Finally
            Chart.Close()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ScreenshotTimesThreeIsThreeTimesTheChart()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "h7shot" & Guid.NewGuid.ToString("N") & ".png")
        Try
            ' The export factor 3 must scale both the width and the height of the display
            ' control's current size.
            Chart.MyChartDisplay.ExportToFile(FileName, 3)
            Using Shot As New Drawing.Bitmap(FileName)
                Assert.Equal(3 * Chart.MyChartDisplay.Width, Shot.Width)
                Assert.Equal(3 * Chart.MyChartDisplay.Height, Shot.Height)
            End Using
        Finally
            Chart.Close()
            ' The image file lies directly in the temp path, not in a folder of its own, so it is
            ' deleted on its own if it was written.
            If File.Exists(FileName) Then File.Delete(FileName)
        End Try
    End Sub

    <Fact>
    Public Sub OperationModeLimitsAreTheHorizontalCursors()
        Dim Chart As RSMeasurementChart = NewChartWithRamp()
        Try
            ' The lower limit is passed first. HCursor1 carries the upper line (4.5) and HCursor2
            ' the lower one (1.5).
            Chart.ShowHorizontalLines(1.5, 4.5)
            Dim Upper As DordeNia.WFacGuiDataDisplayObject = CType(PrivateMember(Chart, "HCursor1DisplayObject"), DordeNia.WFacGuiDataDisplayObject)
            Dim Lower As DordeNia.WFacGuiDataDisplayObject = CType(PrivateMember(Chart, "HCursor2DisplayObject"), DordeNia.WFacGuiDataDisplayObject)
            Assert.Equal(4.5, Upper.GetPosY, 9)
            Assert.Equal(1.5, Lower.GetPosY, 9)
            Assert.True(Chart.ShowHorizontalCursorsToolStripMenuItem.Checked)
            Chart.HideHorizontalLines()
            Assert.False(Chart.ShowHorizontalCursorsToolStripMenuItem.Checked)
            ' Ending the mode editing while the lines are already hidden must leave the menu item
            ' unchecked.
            Chart.EndEditOperationModes()
            Assert.False(Chart.ShowHorizontalCursorsToolStripMenuItem.Checked)
        Finally
            Chart.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ContainerKeepsTheCursorsOfItsChartsInStep()
        Dim ChartA As RSMeasurementChart = NewChartWithRamp(True)
        Dim ChartB As RSMeasurementChart = NewChartWithRamp(True)
        Dim Container As New ChartContainer
        Try
            Container.Show()
            ' The chart count is set before the charts are added.
            Container.ChartCount = 2
            Container.AddElement(ChartA)
            Container.AddElement(ChartB)
            ChartA.ShowX(True)
            ChartB.ShowX(True)
            ' Both charts have cursor events enabled, so a move on A is passed on through the
            ' container.
            ChartA.XCursorEventEnable = True
            ChartB.XCursorEventEnable = True
            ' The user drags chart A's X cursor to 6 s: the engine moves the cursor's data and
            ' reports PosChanged to the chart.
            ChartA.MoveXCursor(6.0)
            ' The private PosChanged handler is called with A's own cursor object as sender. The
            ' container then moves B's cursor to 6 s, where B's ramp gives 2 × 6 = 12.0 at its
            ' marker.
            CallPrivate(ChartA, "XCursorDisplayObject_PosChanged", New Object() {PrivateMember(ChartA, "XCursorDisplayObject"), New DordeNia.DOPosChangedArgs()})
            Assert.Equal(6.0, ChartB.XCursorPosition, 9)
            Dim MarkerB As DordeNia.WFacGuiDataDisplayObject = CType(PrivateMember(ChartB, "XMarker1DisplayObject"), DordeNia.WFacGuiDataDisplayObject)
            Assert.Equal(12.0, MarkerB.GetPosY, 9)
        Finally
            Container.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ContainerAlignsTheViewsOfItsCharts()
        Dim ChartA As RSMeasurementChart = NewChartWithRamp(True)
        Dim ChartB As RSMeasurementChart = NewChartWithRamp(True)
        Dim Container As New ChartContainer
        Try
            Container.Show()
            Container.ChartCount = 2
            Container.AddElement(ChartA)
            Container.AddElement(ChartB)
            ChartA.ChangeViewport(2.0, 4.0, False)
            ' AlignViews gives B the 2 .. 4 s view of A and leaves A's own view as it was.
            Container.AlignViews()
            Assert.Equal(2.0, ChartB.XViewMin, 9)
            Assert.Equal(4.0, ChartB.XViewMax, 9)
            Assert.Equal(2.0, ChartA.XViewMin, 9)
            Assert.Equal(4.0, ChartA.XViewMax, 9)
        Finally
            Container.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ValueEntryShowsAndReadsTheValue()
        Using Entry As New ValueEntry
            Entry.DecimalPlaces = 2
            Entry.Caption = "X Cursor Position"
            Entry.Unit = "s"
            Entry.Value = 1.23456
            ' The display rounds 1.23456 to DecimalPlaces = 2. The expected text is built with the
            ' current culture, so the decimal separator matches on any machine.
            Assert.Equal((1.23).ToString("F2"), Entry.ValueTextBox.Text)
            Assert.Equal("X Cursor Position", Entry.Text)
            Entry.ValueTextBox.Text = (4.5).ToString()
            ' TakeEntry parses the typed text and returns True, and Value then holds the parsed
            ' 4.5.
            Assert.True(Entry.TakeEntry())
            Assert.Equal(4.5, Entry.Value, 9)
        End Using
    End Sub

    <Fact>
    Public Sub ValueEntryRefusesAnEmptyValue()
        Using Entry As New ValueEntry
            Entry.Value = 2.0
            Entry.ValueTextBox.Text = ""
            ' For empty text TakeEntry returns False, and the previous Value of 2.0 is kept.
            Assert.False(Entry.TakeEntry())
            Assert.Equal(2.0, Entry.Value, 9)
        End Using
    End Sub

    <Fact>
    Public Sub SelectDataKeepsTheChoices()
        Using SD As New SelectData
            ' The flags are set to a mix of True and False, so a property that read back another
            ' box's state, or a fixed value, would fail.
            SD.CurrentChecked = True
            SD.VoltageChecked = False
            SD.PowerChecked = True
            SD.PDFChecked = False
            SD.CDFChecked = True
            SD.CCDFChecked = True
            Assert.True(SD.CurrentChecked)
            Assert.False(SD.VoltageChecked)
            Assert.True(SD.PowerChecked)
            Assert.False(SD.PDFChecked)
            Assert.True(SD.CDFChecked)
            Assert.True(SD.CCDFChecked)
        End Using
    End Sub

    <Fact>
    Public Sub SelectVisibleSeriesListsTheSeries()
        Using Box As New SelectVisibleSeries
            Box.AddSeries("Current", True)
            Box.AddSeries("Voltage", False)
            ' The default indexer returns the checked state of series i, in the order the series
            ' were added.
            Assert.True(Box(0))
            Assert.False(Box(1))
            ' Checking the item in the list box directly is enough for the indexer to report it.
            Box.SeriesCheckedListBox.SetItemChecked(1, True)
            Assert.True(Box(1))
        End Using
    End Sub

End Class
