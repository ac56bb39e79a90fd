Imports DordeNia

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

#Region "Live Trace Functions"
    ''' <summary>
    ''' Returns the id of the X (equidistant) or Y (array) data object that AddTrace made for the
    ''' TraceIndex-th trace of one kind, e.g. "CurrentYData0".
    ''' </summary>
    Private Function TraceDataId(ByVal Kind As TraceType, ByVal TraceIndex As Integer, ByVal XData As Boolean) As String
        Dim KindName As String
        Select Case Kind
            Case TraceType.Voltage
                KindName = "Voltage"
            Case TraceType.Current
                KindName = "Current"
            Case Else
                KindName = "Power"
        End Select
        If XData Then
            Return KindName & "XData" & TraceIndex.ToString
        Else
            Return KindName & "YData" & TraceIndex.ToString
        End If
    End Function

    ''' <summary>
    ''' Starts a live trace with its first value, taken at time zero. Period is the sample period in
    ''' seconds; it spaces the points and, with MaxLength, sizes the ring buffer.
    ''' </summary>
    Public Sub StartTrace(ByVal Value As Single, ByVal Period As Double, ByVal TraceName As String, ByVal Kind As TraceType, ByVal TraceIndex As Integer, ByVal Channel As Byte)
        Dim TraceData As Form1.Curve
        Try
            ' A chart that was never shown has no layout yet; AddTrace needs it.
            If Not LayoutMade Then MakeLayout()
            ' Two X values give AddTrace the sample spacing; the trace itself holds one value.
            TraceData.XArray = New Double() {0.0, Period}
            TraceData.YArray = New Double() {Value}
            AddTrace(TraceData, TraceName, Kind, Channel)
            _XHighest = 0.0
            _XLowest = 0.0
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one live value measured Time after the start to a trace made by StartTrace.
    ''' </summary>
    Public Sub RollTrace(ByVal Value As Single, ByVal Time As TimeSpan, ByVal Kind As TraceType, ByVal TraceIndex As Integer)
        Try
            AppendToTrace(New Double() {Value}, Time.TotalSeconds, Kind, TraceIndex)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a block of live points to a trace made by AddTrace. The X values of TraceData are
    ''' the times of its Y values; the last one is the newest time.
    ''' </summary>
    Public Sub RollTrace(ByVal TraceData As Form1.Curve, ByVal Kind As TraceType, ByVal TraceIndex As Integer)
        Try
            If TraceData.YArray Is Nothing OrElse TraceData.YArray.Length = 0 Then Exit Sub
            AppendToTrace(TraceData.YArray, TraceData.XArray(TraceData.XArray.Length - 1), Kind, TraceIndex)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the values to the trace's ring buffer (MaxLength seconds long), moves the start of its
    ''' equidistant X data so that the newest value sits at NewestX, and lets the X axis follow
    ''' once the data run past its right end.
    ''' </summary>
    Private Sub AppendToTrace(ByVal Values As Double(), ByVal NewestX As Double, ByVal Kind As TraceType, ByVal TraceIndex As Integer)
        Dim TDatXRef As New DordeNia.WP_DataEquidistantD(TraceDataId(Kind, TraceIndex, True), MyChartDisplay)
        Dim TDatYRef As New DordeNia.WP_DataArrayD(TraceDataId(Kind, TraceIndex, False), MyChartDisplay)
        Dim Delta As Double
        Dim Count As UInteger
        Dim NewXMin As Double

        TDatYRef.AppendValues(Values)
        Count = TDatYRef.GetCount
        Delta = TDatXRef.GetDelta
        ' The oldest kept value lies Count - 1 steps before the newest one.
        TDatXRef.SetStart(NewestX - (CDbl(Count) - 1.0) * Delta)

        _XLowest = NewestX - (CDbl(Count) - 1.0) * Delta
        If NewestX > _XHighest Then _XHighest = NewestX

        ' The live view keeps its length and moves right with the data.
        If NewestX > _XAxisMax Then
            NewXMin = NewestX - _MaxLength
            If NewXMin < 0 Then NewXMin = 0
            XAxisMax = NewestX
            XAxisMin = NewXMin
        End If
        If _SectionVisible Then UpdateSection()
        MyChartDisplay.Invalidate()
    End Sub

    ''' <summary>
    ''' Replaces the data of a trace with a rescanned section. Kind: 0 current, 1 voltage, 2 power.
    ''' The X values of TraceData are equidistant; their first value and spacing become the
    ''' trace's start and delta.
    ''' </summary>
    Public Sub UpdateTrace(ByVal TraceData As Form1.Curve, ByVal Kind As Integer, Optional ByVal TraceIndex As Integer = 0)
        Dim Trace As TraceType
        Try
            Select Case Kind
                Case 0
                    Trace = TraceType.Current
                Case 1
                    Trace = TraceType.Voltage
                Case Else
                    Trace = TraceType.Power
            End Select
            If TraceData.YArray Is Nothing OrElse TraceData.YArray.Length = 0 Then Exit Sub

            Dim TDatXRef As New DordeNia.WP_DataEquidistantD(TraceDataId(Trace, TraceIndex, True), MyChartDisplay)
            Dim TDatYRef As New DordeNia.WP_DataArrayD(TraceDataId(Trace, TraceIndex, False), MyChartDisplay)

            TDatXRef.SetStart(TraceData.XArray(0))
            If TraceData.XArray.Length > 1 Then
                TDatXRef.SetDelta(TraceData.XArray(1) - TraceData.XArray(0))
            End If
            TDatYRef.SetValuesAndAdjustCount(TraceData.YArray, 0)
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub
#End Region

#Region "View Functions"
    ''' <summary>
    ''' Makes the visible X range (after zooming or panning) the scale range of all charts and
    ''' leaves the zoomed state, so the view becomes the new base view.
    ''' </summary>
    Public Sub ConfirmZoomPan()
        Dim XViewMin As Double
        Dim XViewMax As Double
        Dim SaveChanging As Boolean = _ViewportChanging
        Try
            If PrimaryGuiCoordinateSystem Is Nothing Then Exit Sub
            _ViewportChanging = True
            PrimaryGuiCoordinateSystem.GetViewportX(XViewMin, XViewMax)
            If XViewMax > XViewMin Then
                For Each Chart As WP_FacChartCartesian In New WP_FacChartCartesian() {CurrentChart, VoltageChart, PowerChart}
                    If Chart IsNot Nothing Then
                        Chart.SetScaleRangeManually(FacScaleOrientation.FSO_HORIZONTAL, XViewMin, XViewMax, FacScaleType.FST_LIN)
                    End If
                Next
            End If
            PrimaryGuiCoordinateSystem.SetZoomstate(False)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _ViewportChanging = SaveChanging
    End Sub

    ''' <summary>
    ''' Shows XMin..XMax as another chart (of a ChartContainer) does, without raising
    ''' ViewportChanged. ZoomState False makes the range the base view (see ConfirmZoomPan).
    ''' </summary>
    Public Sub ChangeViewport(ByVal XMin As Double, ByVal XMax As Double, ByVal ZoomState As Boolean)
        Dim SaveEventValue As Boolean = _ViewportEventEnable
        Dim SaveChanging As Boolean = _ViewportChanging
        Try
            If PrimaryGuiCoordinateSystem Is Nothing OrElse Not XMax > XMin Then Exit Sub
            _ViewportEventEnable = False
            _ViewportChanging = True
            _OldXViewMin = XMin
            _OldXViewMax = XMax
            PrimaryGuiCoordinateSystem.SetViewportX(XMin, XMax)
            If ZoomState Then
                PrimaryGuiCoordinateSystem.SetZoomstate(True)
            Else
                ConfirmZoomPan()
            End If
            ' Reloads the data around the new view when it leaves the loaded section.
            If _AutoRescan And Not _Live Then RescanWithMargin(XMin, XMax)
            If _SectionVisible Then UpdateSection()
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _ViewportChanging = SaveChanging
        _ViewportEventEnable = SaveEventValue
    End Sub
#End Region

#Region "Cursor Functions"
    ''' <summary>
    ''' Moves the X cursor and its markers like XCursorPosition, without raising XCursorMoved.
    ''' </summary>
    Public Sub MoveXCursor(ByVal XPosition As Double)
        Dim SaveEventValue As Boolean = _XCursorEventEnable
        _XCursorEventEnable = False
        XCursorPosition = XPosition
        _XCursorEventEnable = SaveEventValue
    End Sub

    ''' <summary>
    ''' Moves the O cursor and its markers like OCursorPosition, without raising OCursorMoved.
    ''' </summary>
    Public Sub MoveOCursor(ByVal XPosition As Double)
        Dim SaveEventValue As Boolean = _OCursorEventEnable
        _OCursorEventEnable = False
        OCursorPosition = XPosition
        _OCursorEventEnable = SaveEventValue
    End Sub
#End Region

#Region "Operation Mode Editing"
    ''' <summary>
    ''' Shows the limits of the operation mode being edited as the two horizontal cursors
    ''' (HCursor1 upper, HCursor2 lower). While they are shown, dragging them writes the limits
    ''' back to the editor.
    ''' </summary>
    Public Sub ShowHorizontalLines(ByVal LowerLimit As Double, ByVal UpperLimit As Double)
        Const LineNumber As UInteger = 0
        Try
            _DoHorizontalEvents = False
            HCursor1.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, UpperLimit)
            HCursor2.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, LowerLimit)
            HCursor1.SetVisible(True)
            HCursor2.SetVisible(True)
            ShowHorizontalCursorsToolStripMenuItem.Checked = True
            MyChartDisplay.Invalidate()
            _DoHorizontalEvents = True
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the limit lines of the operation mode editor.
    ''' </summary>
    Public Sub HideHorizontalLines()
        Try
            _DoHorizontalEvents = False
            HCursor1.SetVisible(False)
            HCursor2.SetVisible(False)
            ShowHorizontalCursorsToolStripMenuItem.Checked = False
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called when the operation mode editor closes: the horizontal cursors get back the
    ''' visibility they had before the editor was opened.
    ''' </summary>
    Public Sub EndEditOperationModes()
        Try
            _DoHorizontalEvents = False
            OpenOpModeEditor = Nothing
            HCursor1.SetVisible(VisibleBefore)
            HCursor2.SetVisible(VisibleBefore)
            ShowHorizontalCursorsToolStripMenuItem.Checked = VisibleBefore
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub
#End Region

End Class
