Imports System.Reflection
Imports NorteVan

''' <summary>The chart window's mode editor, Change Scale dialog and rescan. Needs Xvfb under Mono.</summary>
<Collection("NorteVan UI")>
Public Class ChartToolTests
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' Each test instance creates its own GUID-named folder in the temp path. Dispose deletes it.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "h16tool" & Guid.NewGuid.ToString("N"))).FullName

    ' A shown chart with a current trace sampled every 0.1 s over 0 .. 9.9 s (y = 2 x).
    Private Shared Function RampChart() As RSMeasurementChart
        Dim Chart As New RSMeasurementChart, Ramp As Form1.Curve
        ' This builds the same ramp as in ChartTests: 100 samples at i × 0.1 s, with y = 2 x.
        Ramp.XArray = Enumerable.Range(0, 100).Select(Function(i) i * 0.1).ToArray()
        Ramp.YArray = Ramp.XArray.Select(Function(x) 2 * x).ToArray()
        Chart.Show() : Application.DoEvents()
        Chart.XAxisMin = 0 : Chart.XAxisMax = 9.9 : Chart.YAxisMin = 0 : Chart.YAxisMax = 20
        Chart.AddTrace(Ramp, "Current", RSMeasurementChart.TraceType.Current, 1)
        Chart.SetYAxes() : Chart.SetXAxis()
        Return Chart
    End Function

    ''' <summary>
    ''' Like PrivateMember, it tries a property and then a field, but on the target's runtime type,
    ''' so it works for any form.
    ''' </summary>
    Private Shared Function Member(ByVal Target As Object, ByVal Name As String) As Object
        Dim Prop As PropertyInfo = Target.GetType().GetProperty(Name, Flags)
        If Prop IsNot Nothing Then Return Prop.GetValue(Target, Nothing)
        Return Target.GetType().GetField(Name, Flags).GetValue(Target)
    End Function

    ' Runs Act; meanwhile answers the dialog form Find gives once visible, or closes it after 10 s.
    Private Shared Sub Answer(Of T As Form)(ByVal Act As Action, ByVal Find As Func(Of T), ByVal Answer As Action(Of T))
        ' A WinForms timer ticks on the UI thread, and it keeps ticking while a modal dialog
        ' started by Act runs its own message loop.
        Dim Poll As New Windows.Forms.Timer With {.Interval = 50}, Ticks As Integer = 0
        AddHandler Poll.Tick,
            Sub()
                Ticks += 1
                Dim Found As T = Find()
                If Found Is Nothing OrElse Not Found.Visible Then Return
                Poll.Stop()
                ' 200 ticks × 50 ms = 10 s. A dialog that first becomes visible after that is
                ' closed instead of answered, so Act can return.
                If Ticks < 200 Then Answer(Found) Else Found.Close()
            End Sub
        Poll.Start()
        Act()
        ' The timer is stopped after Act even if no dialog was ever found.
        Poll.Stop()
    End Sub

    ' Runs Act while Mono's file dialog gets FileName typed and Open/Save pressed.
    Private Shared Sub AnswerFile(ByVal Dialog As FileDialog, ByVal FileName As String, ByVal Act As Action)
        Dim FD As Type = GetType(FileDialog)
        ' The dialog's form comes from its private form field. The file name goes into its private
        ' combo box, and the Open/Save button handler is invoked as a click would.
        Answer(Of Form)(Act, Function() CType(FD.GetField("form", Flags).GetValue(Dialog), Form),
            Sub(DialogForm)
                CType(FD.GetField("fileNameComboBox", Flags).GetValue(Dialog), ComboBox).Text = FileName
                FD.GetMethod("OnClickOpenSaveButton", Flags).Invoke(Dialog, New Object() {Nothing, EventArgs.Empty})
            End Sub)
    End Sub

    <Fact>
    Public Sub ModeTableSavedAndLoadedGivesTheSameRowsAndHLinesFollowTheLimits()
        ' The data directory of Form1's default instance points to this test's folder. Dispose
        ' resets that instance afterwards.
        NorteVan.My.MyProject.Forms.Form1.DataDirectory = Folder
        Dim Chart As RSMeasurementChart = RampChart()
        Chart.DefineOperationModesToolStripMenuItem.PerformClick()
        ' The editor is already open when PerformClick returns, so Single finds exactly one.
        Dim Editor As OperationModeEditor = Application.OpenForms.OfType(Of OperationModeEditor)().Single()
        Application.DoEvents()
        Dim Table As TableCollection.OperationModesDataTable = Editor.ModesDefinitionTable
        Table.Clear()
        Table.AddOperationModesRow("Sleep", 0.5, 1.5) : Table.AddOperationModesRow("Run", 4.0, 12.0)
        Dim Xml As String = Path.Combine(Folder, "modes.xml")
        ' The table is saved, cleared and loaded again. The joined rows must come back as they
        ' were, with 4.0 and 12.0 printed as "4" and "12".
        AnswerFile(Editor.SaveFileDialog1, Xml, Sub() Editor.SaveButton.PerformClick())
        Table.Clear()
        AnswerFile(Editor.OpenFileDialog1, Xml, Sub() Editor.LoadButton.PerformClick())
        Assert.Equal("Sleep 0.5 1.5|Run 4 12", String.Join("|", Table.Select(Function(r) String.Join(" ", r.ItemArray))))

        ' Run's limits edited, its row selected: the H lines are its limits.
        Table(1).MinValue = 3.0 : Table(1).MaxValue = 9.0
        Dim Grid As DataGridView = Editor.OperationModesDataGridView
        ' Putting the current cell on row 0 first makes the move to row 1 a real change of row.
        ' The H lines then take Run's edited limits, 9 above and 3 below.
        Grid.CurrentCell = Grid(1, 0)
        Grid.CurrentCell = Grid(1, 1)
        Dim YOf As Func(Of String, Double) = Function(Name) CType(Member(Chart, Name), DordeNia.WFacGuiDataDisplayObject).GetPosY
        Assert.Equal(9.0, YOf("HCursor1DisplayObject"), 9)
        Assert.Equal(3.0, YOf("HCursor2DisplayObject"), 9)
        ' Declining closes the editing, which hides the horizontal lines and unchecks their menu
        ' item.
        Editor.DeclineButton.PerformClick()
        Assert.False(Chart.ShowHorizontalCursorsToolStripMenuItem.Checked)
        Table.Clear()
    End Sub

    ' The time range only: the entered current range is overwritten by SetYAxes.
    <Fact>
    Public Sub ChangeScaleTimeRangeBecomesTheAxisRange()
        Dim Chart As RSMeasurementChart = RampChart()
        ' The dialog opened by the button is answered from inside the timer: the ranges are
        ' entered and Button1 is pressed.
        Answer(Of ChangeScale)(Sub() Chart.ChangeScaleButton.PerformClick(), Function() Application.OpenForms.OfType(Of ChangeScale)().FirstOrDefault(),
            Sub(CS)
                CS.Xmin = 2.5 : CS.Xmax = 7.5 : CS.Imin = 1 : CS.Imax = 15
                CS.Button1.PerformClick()
            End Sub)
        Dim Min, Max As Double, Kind As DordeNia.FacScaleType, Auto As Boolean
        Dim Axis As DordeNia.WP_FacChartCartesian = CType(Member(Chart, "CurrentChart"), DordeNia.WP_FacChartCartesian)
        ' GetScaleRange returns its results through ByRef arguments. Only the horizontal range is
        ' checked, because the current range entered is replaced.
        Axis.GetScaleRange(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, Min, Max, Kind, Auto)
        Assert.Equal({2.5, 7.5}, {Min, Max})
    End Sub

    <Fact>
    Public Sub RescanOfAZoomedRangeLoadsThatRange()
        ' A 10 s .raw recording at 10 ms: per sample a Single voltage, then a Single current.
        Dim BaseName As String = Path.Combine(Folder, "rec")
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To 999
                ' Each sample is a constant 5 V followed by a current of n × 0.001. 1000 samples
                ' at 10 ms make 10 s.
                Writer.Write(5.0F) : Writer.Write(CSng(n * 0.001))
            Next
        End Using
        Dim Chart As RSMeasurementChart = RampChart()
        Chart.FileType = "raw" : Chart.CoreFileName = BaseName : Chart.FileCount = 1
        Chart.ValueCount = 1000 : Chart.Period = 0.01
        Chart.ChangeViewport(2.0, 4.0, False)
        ' The rescan must load the file samples of the 2 .. 4 s view. The spacing becomes the file
        ' period 0.01 instead of the ramp's 0.1, and the loaded end lands between 3.99 and 4.0 s,
        ' which means 199 or 200 samples.
        Chart.Rescan(Chart.XViewMin, Chart.XViewMax)
        Dim XData As New DordeNia.WP_DataEquidistantD("CurrentXData0", Chart.MyChartDisplay)
        Dim YData As New DordeNia.WP_DataArrayD("CurrentYData0", Chart.MyChartDisplay)
        Assert.Equal(2.0, XData.GetStart, 9)
        Assert.Equal(0.01, XData.GetDelta, 9)
        Assert.InRange(XData.GetStart + XData.GetDelta * YData.GetCount, 3.99 - 0.000001, 4.0 + 0.000001)
        ' ProgressWindow is read through Member and must be hidden again when the rescan returns.
        Assert.False(CType(Member(Chart, "ProgressWindow"), Form).Visible)
    End Sub

    <Fact>
    Public Sub RestoreIntervalShowsTheDefaultRangeAroundTheViewsCentre()
        Dim Chart As RSMeasurementChart = RampChart()
        ' Restoring centres the default range on the view's middle: (4 + 5) / 2 = 4.5, and 4.5 ± 6
        ' / 2 gives 1.5 .. 7.5.
        Chart.DefaultXRange = 6.0
        Chart.ChangeViewport(4.0, 5.0, False)
        Chart.RestoreIntervalButton.PerformClick()
        Assert.Equal(1.5, Chart.XViewMin, 9)
        Assert.Equal(7.5, Chart.XViewMax, 9)
    End Sub

    <Fact>
    Public Sub RescanOfAnAveragedRangePastTheRecordingsEndDrawsWhatItFoundAndAllowsTheNextRescan()
        Dim BaseName As String = Path.Combine(Folder, "avg")
        Using Writer As New BinaryWriter(File.Create(BaseName & ".raw"))
            For n As Integer = 0 To 999
                Writer.Write(5.0F) : Writer.Write(CSng(n * 0.001))
            Next
        End Using
        ' Average compression is set on Form1's default instance before the chart is built.
        ' Dispose discards that instance.
        NorteVan.My.MyProject.Forms.Form1.DataCompression = Form1.CompressionMode.Average
        Dim Chart As RSMeasurementChart = RampChart()
        Chart.FileType = "raw" : Chart.CoreFileName = BaseName : Chart.FileCount = 1
        Chart.ValueCount = 1000 : Chart.Period = 0.01
        ' The range 8 .. 12 s reaches past the recording's 10 s end. Afterwards _Rescanning must
        ' be False and the progress window hidden, otherwise the next Rescan of 2 .. 4 s could not
        ' start at 2.0.
        Chart.Rescan(8.0, 12.0)
        Assert.False(CBool(Member(Chart, "_Rescanning")))
        Assert.False(CType(Member(Chart, "ProgressWindow"), Form).Visible)
        Chart.Rescan(2.0, 4.0)
        Assert.Equal(2.0, New DordeNia.WP_DataEquidistantD("CurrentXData0", Chart.MyChartDisplay).GetStart, 9)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a copy first, because closing a form removes it from Application.OpenForms
        ' during the loop.
        For Each OpenForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            OpenForm.Close()
        Next
        ' Setting the default instance to Nothing means the next access creates a new Form1,
        ' without the DataDirectory or DataCompression set by a test.
        NorteVan.My.MyProject.Forms.Form1 = Nothing
        Try
            ' An IOException from the delete is caught and ignored, and the folder stays in the
            ' temp path.
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
