' Adds measured voltage, current or power traces to a multi-chart display built from DordeNia
' objects, and shows or collapses the controls panel. AddTrace turns a curve's Y samples into a
' library data array on an equidistant time axis. It wires that array to a new curve, colour style
' and chart, then picks again which chart is primary and carries the time axis title, legend and
' horizontal grid. It shares form state with the rest of the class: per-kind trace counters that
' name and colour each new object, the sample spacing fixed by the first trace, the parallel
' AllCurves and AllNames lists, and the cursors and markers tied to the first or latest trace.
' ShowControls and HideControls resize the controls panel and move the logo label further left
' whenever voltage is shown.
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kind chooses the branch: Voltage and Current have their own cases, and any other value is
    ''' treated as power. Channel only changes legend and axis text.
    ''' </summary>
    Public Sub AddTrace(ByVal TraceData As NorteVan.Form1.Curve, ByVal TraceName As String, ByVal Kind As TraceType, Optional ByVal Channel As Integer = 1)

        Dim Curve As DordeNia.WP_FacCurve
        Dim XLabel As String = ""
        Dim YLabel As String = ""
        Dim StyleResource As DordeNia.WP_StyleResource
        Dim TColor As DordeNia.CColor
        Dim DotNETColor As Drawing.Color
        Dim TChartId As String = ""
        ' The display height is read once, and every vertical unit label is offset by half of it
        ' upward. For example, a 400 px display gives a -200 px offset.
        Dim Height As Integer = MyChartDisplay.Height()

        Try

            Dim TDatXRef As DordeNia.WP_DataEquidistantD
            Dim TDatYRef As DordeNia.WP_DataArrayD

            Select Case Kind

                Case TraceType.Voltage

                    ' The counter is raised before any object is built, so the nth voltage trace
                    ' uses suffix n-1 for its data, curve and style Ids and indexes
                    ' VoltagePlotColor with n-1. The palette must hold at least as many colours as
                    ' traces added.
                    _ShowVoltage = True

                    VoltTraceCount += 1

                    TDatXRef = New DordeNia.WP_DataEquidistantD("CDataEquidistantD", _
                                                                         "VoltageXData" & (VoltTraceCount - 1).ToString, MyChartDisplay)
                    TDatXRef.SetStart(0)

                    ' A negative _XInterval means no spacing has been fixed yet. The first trace
                    ' of any kind sets it from its first two X samples, and later traces reuse it
                    ' whatever their own spacing. XArray therefore needs at least two elements, or
                    ' the exception below is logged and the trace is dropped part-way.
                    If _XInterval < 0 Then
                        _XInterval = TraceData.XArray(1) - TraceData.XArray(0)
                    End If

                    TDatXRef.SetDelta(_XInterval)

                    TDatYRef = New DordeNia.WP_DataArrayD("CDataArrayD", _
                                                                   "VoltageYData" & (VoltTraceCount - 1).ToString, MyChartDisplay)
                    TDatYRef.SetValuesAndAdjustCount(TraceData.YArray, 0)
                    Curve = New DordeNia.WP_FacCurve("CFacCurve", _
                        VoltageCurveId & (VoltTraceCount - 1).ToString, MyChartDisplay)
                    Curve.SetChartId(VoltageChartId)
                    TChartId = VoltageChartId
                    Curve.SetLegendTitle("Voltage Ch" & Channel.ToString)
                    Curve.SetCurveDrawMode(DordeNia.FacCurveDrawMode.FCDM_BOTH)
                    ' Slot 0 of the cartesian curve takes the X data object and slot 1 the Y data
                    ' object, both referenced by Id rather than by instance.
                    Curve.GetSPCurveCartesian.SetData(0, TDatXRef.Id)
                    Curve.GetSPCurveCartesian.SetData(1, TDatYRef.Id)

                    DotNETColor = VoltagePlotColor(VoltTraceCount - 1)
                    TColor = New DordeNia.CColor(DotNETColor.R, DotNETColor.G, DotNETColor.B, DotNETColor.A)
                    ' The style resource is created per trace so that each curve keeps its own
                    ' foreground colour, converted channel by channel from the .NET Color
                    ' including alpha.
                    With Curve.GetSPCurveCartesian
                        StyleResource = New DordeNia.WP_StyleResource("CStyleResource", _
                                         "VoltageStyle" & (VoltTraceCount - 1).ToString, MyChartDisplay)
                        StyleResource.SetForeground(TColor)
                        .SetLineStyleDefault(StyleResource.Id)
                    End With

                    VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelVAlign(DordeNia.UnitLabelAlignmentVertical.ULAV_BOTTOM)
                    VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelOrientation(DordeNia.UnitLabelOrientation.ULO_BOTTOM_UP)
                    VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelYOffset(
                        New DordeNia.CQuantity(-0.5 * Height, DordeNia.QuantityUnit.QU_PIXEL, "UnitLabelPosition"))

                    VoltageChart.SetVisible(True)
                    VoltageChart.SetAxisTitle("", "Voltage Ch" & Channel.ToString & " / V")

                    ' Voltage becomes primary only while the current chart is hidden. Current
                    ' always takes over (see below) and power only when both others are hidden, so
                    ' the priority is current, then voltage, then power.
                    If CurrentChart.GetVisible = False Then
                        PrimaryChart = VoltageChart
                    End If

                    ' Rebuilt on every voltage trace so that it always refers to the voltage chart
                    ' in its present state.
                    VoltageGuiCoordinateSystem = New DordeNia.WFacGuiDataCoordinateSystem(MyChartDisplay, VoltageChart.Id)

                Case TraceType.Current

                    _ShowCurrent = True

                    CurrentTraceCount += 1

                    TDatXRef = New DordeNia.WP_DataEquidistantD("CDataEquidistantD", _
                                                                         "CurrentXData" & (CurrentTraceCount - 1).ToString, MyChartDisplay)
                    TDatXRef.SetStart(0)

                    If _XInterval < 0 Then
                        _XInterval = TraceData.XArray(1) - TraceData.XArray(0)
                    End If

                    TDatXRef.SetDelta(_XInterval)

                    TDatYRef = New DordeNia.WP_DataArrayD("CDataArrayD", _
                                                                   "CurrentYData" & (CurrentTraceCount - 1).ToString, MyChartDisplay)
                    TDatYRef.SetValuesAndAdjustCount(TraceData.YArray, 0)

                    Curve = New DordeNia.WP_FacCurve("CFacCurve", _
                                                              CurrentCurveId & (CurrentTraceCount - 1).ToString, MyChartDisplay)

                    Curve.SetChartId(CurrentChartId)

                    Curve.SetCurveDrawMode(DordeNia.FacCurveDrawMode.FCDM_BOTH)
                    Curve.GetSPCurveCartesian.SetData(0, TDatXRef.Id)
                    Curve.GetSPCurveCartesian.SetData(1, TDatYRef.Id)

                    TChartId = CurrentChartId
                    Curve.SetLegendTitle("Current Ch" & Channel.ToString)

                    DotNETColor = CurrentPlotColor(CurrentTraceCount - 1)
                    TColor = New DordeNia.CColor(DotNETColor.R, DotNETColor.G, DotNETColor.B, DotNETColor.A)
                    With Curve.GetSPCurveCartesian
                        StyleResource = New DordeNia.WP_StyleResource("CStyleResource", _
                                         "CurrentStyle" & (CurrentTraceCount - 1).ToString, MyChartDisplay)
                        StyleResource.SetForeground(TColor)
                        .SetLineStyleDefault(StyleResource.Id)
                    End With

                    ' The current chart turns on its own horizontal grid here. The grids of the
                    ' voltage and power charts are handled after the Select.
                    With HorizontalGrid(CurrentChart)
                        .SetGridVisible(DordeNia.GridType.GT_MAJOR, True)
                        .SetGridVisible(DordeNia.GridType.GT_MINOR, True)
                    End With

                    CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelVAlign(DordeNia.UnitLabelAlignmentVertical.ULAV_BOTTOM)
                    CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelYOffset(
                        New DordeNia.CQuantity(-0.5 * Height, DordeNia.QuantityUnit.QU_PIXEL, "UnitLabelPosition"))

                    CurrentChart.SetVisible(True)
                    CurrentChart.SetAxisTitle("", "Current Ch" & Channel.ToString & " / A")

                    PrimaryChart = CurrentChart

                    HorizontalAxisLabel(CurrentChart).SetLabelsVisible(DordeNia.GridType.GT_MAJOR, True)

                    ' Each current trace moves both horizontal cursors onto its own curve and
                    ' current chart and leaves them hidden. The cursors therefore always follow
                    ' the most recently added current trace.
                    HCursor1.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                    HCursor1DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, HCursor1.GetSPMarkerExt.Id)
                    HCursor1.SetChartId(TChartId)
                    HCursor1.SetVisible(False)
                    HCursor1.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                    HCursor2.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                    HCursor2DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, HCursor2.GetSPMarkerExt.Id)
                    HCursor2.SetChartId(TChartId)
                    HCursor2.SetVisible(False)

                    CurrentGuiCoordinateSystem = New DordeNia.WFacGuiDataCoordinateSystem(MyChartDisplay, CurrentChart.Id)

                Case Else

                    _ShowPower = True

                    PowerTraceCount += 1

                    TDatXRef = New DordeNia.WP_DataEquidistantD("CDataEquidistantD", _
                                                                         "PowerXData" & (PowerTraceCount - 1).ToString, MyChartDisplay)
                    TDatXRef.SetStart(0)

                    If _XInterval < 0 Then
                        _XInterval = TraceData.XArray(1) - TraceData.XArray(0)
                    End If

                    TDatXRef.SetDelta(_XInterval)

                    TDatYRef = New DordeNia.WP_DataArrayD("CDataArrayD", _
                                                                   "PowerYData" & (PowerTraceCount - 1).ToString, MyChartDisplay)
                    TDatYRef.SetValuesAndAdjustCount(TraceData.YArray, 0)

                    Curve = New DordeNia.WP_FacCurve("CFacCurve", _
                                                              PowerCurveId & (PowerTraceCount - 1).ToString, MyChartDisplay)

                    Curve.SetChartId(PowerChartId)

                    Curve.SetCurveDrawMode(DordeNia.FacCurveDrawMode.FCDM_BOTH)
                    Curve.GetSPCurveCartesian.SetData(0, TDatXRef.Id)
                    Curve.GetSPCurveCartesian.SetData(1, TDatYRef.Id)

                    TChartId = PowerChartId
                    Curve.SetLegendTitle("Power Ch" & Channel.ToString)

                    DotNETColor = PowerPlotColor(PowerTraceCount - 1)
                    TColor = New DordeNia.CColor(DotNETColor.R, DotNETColor.G, DotNETColor.B, DotNETColor.A)
                    With Curve.GetSPCurveCartesian
                        StyleResource = New DordeNia.WP_StyleResource("CStyleResource", _
                                         "PowerStyle" & (PowerTraceCount - 1).ToString, MyChartDisplay)
                        StyleResource.SetForeground(TColor)
                        .SetLineStyleDefault(StyleResource.Id)
                    End With
                    PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelVAlign(DordeNia.UnitLabelAlignmentVertical.ULAV_BOTTOM)

                    PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).SetUnitLabelYOffset(
                        New DordeNia.CQuantity(-0.5 * Height, DordeNia.QuantityUnit.QU_PIXEL, "UnitLabelPosition"))
                    PowerChart.SetVisible(True)
                    ' With a single power trace the axis names its channel. Once several share the
                    ' chart, the title falls back to a generic one because one channel number no
                    ' longer fits.
                    If PowerTraceCount = 1 Then

                        PowerChart.SetAxisTitle("", "Power Ch" & Channel.ToString & " / W")

                    Else

                        PowerChart.SetAxisTitle("", "Power / W")

                    End If

                    If (CurrentChart.GetVisible = False) And (VoltageChart.GetVisible = False) Then

                        PrimaryChart = PowerChart

                    End If

                    PowerGuiCoordinateSystem = New DordeNia.WFacGuiDataCoordinateSystem(MyChartDisplay, PowerChart.Id)

            End Select

            ' In live mode the Y array becomes a ring buffer that holds _MaxLength worth of time.
            ' For example, _MaxLength 10 and a spacing of 0.001 give 10000 samples;
            ' Convert.ToUInt32 rounds the quotient. This spacing comes from this trace's own X
            ' samples, not from _XInterval.
            If _Live Then

                TDatYRef.SetRingbufferMode(True)
                TDatYRef.SetRingbufferCapacity(Convert.ToUInt32(_MaxLength / (TraceData.XArray(1) - TraceData.XArray(0))))

            End If

            ' AllCurves and AllNames each grow by one in step, so the same index names and finds a
            ' trace. Both arrays must already exist, even if empty, because Length is read on
            ' them.
            ReDim Preserve AllCurves(AllCurves.Length)
            AllCurves(AllCurves.Length - 1) = Curve

            ReDim Preserve AllNames(AllNames.Length)
            AllNames(AllNames.Length - 1) = TraceName

            ' Recreated after the Select because the branch may have changed which chart is
            ' primary.
            PrimaryGuiCoordinateSystem = New DordeNia.WFacGuiDataCoordinateSystem(MyChartDisplay, PrimaryChart.Id)

            If _SectionVisible Then
                UpdateSection()
            End If

            ' Only the X title is replaced. The Y title that the branch set on the primary chart
            ' is read back and kept.
            PrimaryChart.GetAxisTitle(XLabel, YLabel)
            PrimaryChart.SetAxisTitle("Time / s", YLabel)
            PrimaryChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_HORIZONTAL).SetUnitLabelHAlign(DordeNia.UnitLabelAlignmentHorizontal.ULAH_LEFT)
            PrimaryChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_HORIZONTAL).SetUnitLabelXOffset(New DordeNia.CQuantity(-0.5 * MyChartDisplay.Width, DordeNia.QuantityUnit.QU_PIXEL, "UnitLabelPosition"))
            PrimaryChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_HORIZONTAL).SetBoundaryLabelsVisible(True)

            ' Horizontal grids and labels are cleared on the voltage and power charts first and
            ' switched back on for the primary chart afterwards. Only one chart draws the time
            ' grid, even when the primary chart is one of those two. This order must be kept.
            With HorizontalGrid(VoltageChart)
                .SetGridVisible(DordeNia.GridType.GT_MAJOR, False)
                .SetGridVisible(DordeNia.GridType.GT_MINOR, False)
            End With
            With HorizontalAxisLabel(VoltageChart)
                .SetLabelsVisible(DordeNia.GridType.GT_MAJOR, False)
                .SetLabelsVisible(DordeNia.GridType.GT_MINOR, False)
            End With

            With HorizontalGrid(PowerChart)
                .SetGridVisible(DordeNia.GridType.GT_MAJOR, False)
                .SetGridVisible(DordeNia.GridType.GT_MINOR, False)
            End With
            With HorizontalAxisLabel(PowerChart)
                .SetLabelsVisible(DordeNia.GridType.GT_MAJOR, False)
                .SetLabelsVisible(DordeNia.GridType.GT_MINOR, False)
            End With

            ' The legend sits on whichever chart is now primary.
            Legend1.SetChartId(PrimaryChart.Id)

            With HorizontalGrid(PrimaryChart)
                .SetGridVisible(DordeNia.GridType.GT_MAJOR, True)
                .SetGridVisible(DordeNia.GridType.GT_MINOR, True)
            End With
            HorizontalAxisLabel(PrimaryChart).SetLabelsVisible(DordeNia.GridType.GT_MAJOR, True)

            ' On the very first trace of any kind, the X and O cursors and the first marker pair
            ' are created and tied to that curve. For example, with an axis of 0 to 10, X sits at
            ' 4 and O at 6, i.e. 40% and 60% of the range. All of them start hidden.
            If VoltTraceCount + CurrentTraceCount + PowerTraceCount = 1 Then

                XCursorDisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, XCursor.GetSPMarkerExt.Id)

                XCursor.SetChartId(TChartId)
                XCursor.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.4 * _XAxisMax + 0.6 * _XAxisMin, 1.0)
                XCursor.SetVisible(False)

                OCursorDisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, OCursor.GetSPMarkerExt.Id)

                OCursor.SetChartId(TChartId)
                OCursor.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.6 * _XAxisMax + 0.4 * _XAxisMin, 1.0)
                OCursor.SetVisible(False)

                XMarker1.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                XMarker1DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, XMarker1.GetSPMarkerExt.Id)
                XMarker1.SetChartId(TChartId)
                XMarker1.SetVisible(False)
                XMarker1.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.4 * _XAxisMax + 0.6 * _XAxisMin, 1.0)

                OMarker1.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                OMarker1DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, OMarker1.GetSPMarkerExt.Id)
                OMarker1.SetChartId(TChartId)
                OMarker1.SetVisible(False)
                OMarker1.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.6 * _XAxisMax + 0.4 * _XAxisMin, 1.0)

            Else

                XMarker2.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                XMarker2DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, XMarker2.GetSPMarkerExt.Id)
                XMarker2.SetChartId(TChartId)
                XMarker2.SetVisible(False)
                XMarker2.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.4 * _XAxisMax + 0.6 * _XAxisMin, 1.0)
                OMarker2.GetSPMarkerExt.SetReferencedTrace(Curve.GetSPCurveCartesian.Id)
                OMarker2DisplayObject = New DordeNia.WFacGuiDataDisplayObject(MyChartDisplay, OMarker2.GetSPMarkerExt.Id)
                OMarker2.SetChartId(TChartId)
                OMarker2.SetVisible(False)
                OMarker2.Data.SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, 0UI, 0.6 * _XAxisMax + 0.4 * _XAxisMin, 1.0)

            End If

            ' The logo label moves 95 px in from the right edge while the voltage chart is
            ' visible, and 35 px otherwise. ShowControls uses the same two offsets.
            If VoltageChart.GetVisible = True Then
                LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 95, LogoLabel.Location.Y)
            Else
                LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 35, LogoLabel.Location.Y)
            End If
            _IsNew = False

            ' Outside live mode the current axis range is kept as the lowest and highest X. In
            ' live mode those bounds are left alone.
            If Not _Live Then

                _XLowest = _XAxisMin
                _XHighest = _XAxisMax

            End If

            ' UpdateSection runs again here, after the grids, cursors and X bounds of this call
            ' have been set.
            If _SectionVisible Then

                UpdateSection()

            End If

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The panel is given a height of 50 px and shown, and the logo label is placed again from
    ''' _ShowVoltage rather than from the chart's visibility.
    ''' </summary>
    Public Sub ShowControls()

        ControlsPanel.Size = New Size(ControlsPanel.Width, 50)
        ControlsPanel.Visible = True
        If _ShowVoltage Then

            LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 95, LogoLabel.Location.Y)

        Else

            LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 35, LogoLabel.Location.Y)

        End If

    End Sub

    ''' <summary>
    ''' The panel is collapsed to zero height but its Visible flag is left unchanged. ShowControls
    ''' restores the height.
    ''' </summary>
    Public Sub HideControls()

        ControlsPanel.Size = New Size(ControlsPanel.Width, 0)

    End Sub

End Class
