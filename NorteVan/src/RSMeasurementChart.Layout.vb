' Builds the chart layout when the form loads: three cartesian charts share one display cell, one
' legend and one zoom group, and each gets the same hidden horizontal grid and the same visible
' vertical grid and labels. Named style and symbol resources are created first and then referred
' to by name from the legend, cursors and markers, so a renamed resource must be renamed at both
' ends. Four line cursors and four symbol markers are added, each paired with a data marker of the
' same id. The form's logo is copied pixel by pixel into a 32 by 32 image drawn in the current
' chart's diagram area. The completion flags are set only if every step succeeds; any exception is
' logged and swallowed.
Imports System.IO
Imports DordeNia

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

#Region "Layout Making Functions"

    ''' <summary>
    ''' Runs on the form's Load event, and the LayoutMade check turns later calls into no-ops. The
    ''' flag is set only at the end of the Try, so a run that fails leaves it False and a later call
    ''' starts again from the top.
    ''' </summary>
    Private Sub MakeLayout() Handles Me.Load
        If LayoutMade Then Exit Sub
        Dim iEnumObjectType As New List(Of Integer)
        Dim mystringlst As New List(Of String)
        Dim VLogoShapesize As New CQuantity(0, 2, "")
        ' These four quantities are passed together, in this order, to SetIndents on each of the
        ' three charts.
        Dim xcursorindent As New CQuantity(10, 0)
        Dim indent5 As New CQuantity(10, 0)
        Dim coloredrectunit As New CQuantity(10, 0)
        Dim indents As New CQuantity(10, 0)
        Dim VLogoCart As New CQuantity(10, 0)
        ' Size shared by both symbol resources, the cross and the circle, so the two marker kinds
        ' draw at the same size.
        Dim xmarker As New CQuantity(2, 2, "0")
        Dim GridContextGroup As New WP_ContextGroup("ContextGroup_Grids", MyChartDisplay)
        Dim imggrid As CQuantity
        Try
            ' Display-wide settings are applied before any chart object is created on the display.
            MyChartDisplay.SetColorStyleSet(FacColorStyleSet.FCSS_OEKH)
            MyChartDisplay.AutoScaleMode = Windows.Forms.AutoScaleMode.None
            'chart
            CurrentChart = New WP_FacChartCartesian("CFacChartCartesian", CurrentChartId, MyChartDisplay)
            VoltageChart = New WP_FacChartCartesian("CFacChartCartesian", VoltageChartId, MyChartDisplay)
            PowerChart = New WP_FacChartCartesian("CFacChartCartesian", PowerChartId, MyChartDisplay)

            ' The legend's chart list is built from the same three ids passed to the chart
            ' constructors, so the ids must match for the legend to pick up their curves.
            mystringlst.Add(CurrentChartId)
            mystringlst.Add(VoltageChartId)
            mystringlst.Add(PowerChartId)

            With CurrentChart
                .SetAxisLabelPosition(FacAxisLabelPosition.FALP_RIGHT,
                                        FacAxisLabelPosition.FALP_RIGHT)
                ' All three charts sit in layout cell (0,0) and start hidden; nothing in this
                ' method makes any of them visible.
                .SetCellPos(0, 0)
                .SetVisible(False)
                .SetIndents(coloredrectunit, indent5, indents, xcursorindent)
            End With

            With VoltageChart
                ' Only this chart takes FALP_LEFT as its second label position; the other two use
                ' FALP_RIGHT for both.
                .SetAxisLabelPosition(FacAxisLabelPosition.FALP_RIGHT,
                                      FacAxisLabelPosition.FALP_LEFT)
                .SetCellPos(0, 0)
                .SetVisible(False)
                .SetIndents(coloredrectunit, indent5, indents, xcursorindent)
            End With

            With PowerChart
                .SetAxisLabelPosition(FacAxisLabelPosition.FALP_RIGHT,
                                      FacAxisLabelPosition.FALP_RIGHT)
                .SetCellPos(0, 0)
                .SetVisible(False)
                .SetIndents(coloredrectunit, indent5, indents, xcursorindent)
            End With

            'axis Label Style
            Dim styleresource As New WP_StyleResource("CStyleResource", "AxisLabel", MyChartDisplay)
            ' The "AxisLabel" style is created here, ahead of the legend entries and the six axis
            ' label styles that refer to it by name; with no brush, only its foreground color
            ' takes effect.
            styleresource.SetBackground(New CColor(255, 255, 255))
            styleresource.SetForeground(New CColor(0, 0, 0))
            styleresource.SetFillStyle(FillStyle.FS_NO_BRUSH)

            'Legend
            Legend1 = New WP_FacLegend("CFacLegend", "LegendObjectId", MyChartDisplay)
            ' The legend lists curve objects only, drawn from all three charts named in
            ' mystringlst.
            iEnumObjectType.Add(FacLegendObjectType.FLOT_CURVE)
            With Legend1
                .SetLegendChartIds(mystringlst)
                .SetLegendObjectTypes(iEnumObjectType)
                .SetHorizontalPosition(FacLegendHorizontalPosition.FLHP_RIGHT)
                .SetVerticalPosition(FacLegendVerticalPosition.FLVP_TOP)
                .SetLegendTitle("")
                .SetVisible(True)
                With .GetSPLegend() 'S/P 1.1.5 2013-02-05
                    .SetEntryStyle("AxisLabel")
                End With
            End With

            '**************************************************************************************************************
            Dim fontsize As New CQuantity()
            fontsize.SetValue(12.0)
            ' The font resource name is read from the current chart's horizontal major axis label,
            ' and a WP_FontResource opened under that name changes its size to 12, its family and
            ' its weight. The other charts' label fonts change only if they use the same resource
            ' name.
            Dim FontResourcename As String = CurrentChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL) _
                                            .GetLabelFont(GridType.GT_MAJOR)
            Dim AxisLabelFont As New WP_FontResource(FontResourcename, MyChartDisplay)
            AxisLabelFont.SetSize(fontsize)
            AxisLabelFont.SetFamily("Microsoft Sans Serif")
            AxisLabelFont.SetBold(False)


            ' Each chart's coordinate system is kept in a field, and all three charts are put in
            ' zoom group 1 through the CIFacChartCartesian interface.
            CurrentCoordinateSystem = CurrentChart.GetSPCoordinateSystem().CoordinateSystem()
            CType(CurrentChart, CIFacChartCartesian).SetZoomGroup(1)
            VoltageCoordinateSystem = VoltageChart.GetSPCoordinateSystem().CoordinateSystem()
            CType(VoltageChart, CIFacChartCartesian).SetZoomGroup(1)
            PowerCoordinateSystem = PowerChart.GetSPCoordinateSystem().CoordinateSystem()
            CType(PowerChart, CIFacChartCartesian).SetZoomGroup(1)

            'axis label, graph style
            CType(CurrentChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel).SetBoundaryLabelsVisible(False)
            ' Boundary labels are hidden on the horizontal axes only, while major labels on both
            ' axes of every chart take the "AxisLabel" style.
            CType(CurrentChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel).SetLabelStyle(GridType.GT_MAJOR,
                                                                                                   "AxisLabel")
            CType(CurrentChart.GetSPAxisLabel(FacScaleOrientation.FSO_VERTICAL), CIAxisLabel).SetLabelStyle(GridType.GT_MAJOR,
                                                                                                   "AxisLabel")

            CType(VoltageChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel).SetBoundaryLabelsVisible(False)
            CType(VoltageChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel) _
                .SetLabelStyle(GridType.GT_MAJOR, "AxisLabel")
            CType(VoltageChart.GetSPAxisLabel(FacScaleOrientation.FSO_VERTICAL), CIAxisLabel) _
                .SetLabelStyle(GridType.GT_MAJOR, "AxisLabel")

            CType(PowerChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel).SetBoundaryLabelsVisible(False)
            CType(PowerChart.GetSPAxisLabel(FacScaleOrientation.FSO_HORIZONTAL), CIAxisLabel) _
                .SetLabelStyle(GridType.GT_MAJOR, "AxisLabel")
            CType(PowerChart.GetSPAxisLabel(FacScaleOrientation.FSO_VERTICAL), CIAxisLabel) _
                .SetLabelStyle(GridType.GT_MAJOR, "AxisLabel")

            'grid
            imggrid = New CQuantity()
            ' This single 5.0 quantity is the minimum line distance for all six grids, so changing
            ' it changes the grid spacing of every chart.
            imggrid.SetValue(5.0)

            'horiz grid
            With HorizontalGrid(CurrentChart)
                ' Fixed division from reference 0.0 with 5 minor divisions per major, but both
                ' major and minor lines are switched off, so in each chart only the vertical grid
                ' draws lines.
                .SetGridDivisionMode(GridDivisionMode.GDM_FIX)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, False)
                .SetGridVisible(GridType.GT_MINOR, False)
                'Horizontal Grid not visible
            End With

            'vertical grid
            With VerticalGrid(CurrentChart)
                ' The vertical grid divides automatically and draws both major and minor lines.
                .SetGridDivisionMode(GridDivisionMode.GDM_AUTOMATIC)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, True)
                .SetGridVisible(GridType.GT_MINOR, True)
            End With

            'hori Axis label invisible
            With HorizontalAxisLabel(CurrentChart)
                ' Horizontal axis labels are hidden entirely, while vertical axis labels show
                ' major labels only; the same four blocks repeat for the voltage and power charts
                ' below and should be kept in step.
                .SetLabelsVisible(GridType.GT_MAJOR, False)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With

            'vertical axis label
            With VerticalAxisLabel(CurrentChart)
                .SetLabelsVisible(GridType.GT_MAJOR, True)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With

            'horiz grid
            With HorizontalGrid(VoltageChart)
                ' Same settings as the current chart's horizontal grid above.
                .SetGridDivisionMode(GridDivisionMode.GDM_FIX)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, False)
                .SetGridVisible(GridType.GT_MINOR, False)
                'Horizontal Grid not visible
            End With

            'vertical grid
            With VerticalGrid(VoltageChart)
                .SetGridDivisionMode(GridDivisionMode.GDM_AUTOMATIC)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, True)
                .SetGridVisible(GridType.GT_MINOR, True)
            End With

            'hori Axis label invisible
            With HorizontalAxisLabel(VoltageChart)
                .SetLabelsVisible(GridType.GT_MAJOR, False)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With

            'vertical axis label
            With VerticalAxisLabel(VoltageChart)
                .SetLabelsVisible(GridType.GT_MAJOR, True)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With

            'horiz grid
            With HorizontalGrid(PowerChart)
                ' Same settings again, for the power chart.
                .SetGridDivisionMode(GridDivisionMode.GDM_FIX)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, False)
                .SetGridVisible(GridType.GT_MINOR, False)
                'Horizontal Grid not visible
            End With

            'vertical grid
            With VerticalGrid(PowerChart)
                .SetGridDivisionMode(GridDivisionMode.GDM_AUTOMATIC)
                .SetReferenceValue(0.0)
                .SetLineDistanceMin(imggrid)
                .SetMinorDivisionCount(5)
                .SetGridVisible(GridType.GT_MAJOR, True)
                .SetGridVisible(GridType.GT_MINOR, True)
            End With

            'hori Axis label invisible
            With HorizontalAxisLabel(PowerChart)
                .SetLabelsVisible(GridType.GT_MAJOR, False)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With

            'vertical axis label
            With VerticalAxisLabel(PowerChart)
                .SetLabelsVisible(GridType.GT_MAJOR, True)
                .SetLabelsVisible(GridType.GT_MINOR, False)
            End With


            ' The "LabelStyle" resource gives black text on a solid white brush and is set as the
            ' text style of every cursor and marker created below.
            Dim styleresource1 As New WP_StyleResource("CStyleResource", "LabelStyle", MyChartDisplay)
            With styleresource1
                .SetBackground(New CColor(255, 255, 255))
                .SetForeground(New CColor(0, 0, 0))
                .SetFillStyle(FillStyle.FS_SOLID_BRUSH)
            End With
            '**************************************************************************************************************
            'x Marker
            XCursor = New WP_FacMarker("CFacMarker", XCursorId, MyChartDisplay)
            ' Each cursor and marker is paired with a WP_FacDataMarker built from the same id, and
            ' the pair is kept in two separate fields.
            XCursorData = New WP_FacDataMarker(XCursorId, MyChartDisplay)

            With XCursor
                .SetMarkerType(FacMarkerType.FMT_CURSOR)
                ' XCursor and OCursor are vertical line cursors with no symbol and no Y tracking;
                ' their text sits on the line, aligned inside at the view minimum.
                .SetLineOrientation(FacLineOrientation.FLO_VLINE)
                .SetSymbolType(FacSymbolType.FSYT_NONE)
                .SetSymbolVisible(False)
                .SetFollowYData(False)
                .SetTextAlignment(0, FacTextHorizontalAlignment.FTHA_ON_LINE, _
                                   FacTextVerticalAlignment.FTVA_VIEWMIN_INSIDE)
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")

            End With

            OCursor = New WP_FacMarker("CFacMarker", OCursorId, MyChartDisplay)
            OCursorData = New WP_FacDataMarker(OCursorId, MyChartDisplay)

            With OCursor
                .SetMarkerType(FacMarkerType.FMT_CURSOR)
                .SetLineOrientation(FacLineOrientation.FLO_VLINE)
                .SetSymbolType(FacSymbolType.FSYT_NONE)
                .SetSymbolVisible(False)
                .SetFollowYData(False)
                .SetTextAlignment(0, FacTextHorizontalAlignment.FTHA_ON_LINE, _
                                   FacTextVerticalAlignment.FTVA_VIEWMIN_INSIDE)
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")

            End With
            ' HCursor1 and HCursor2 are horizontal line cursors whose text, placed above the line
            ' inside at the view minimum, is set to the <y_value/> tag.
            HCursor1 = New WP_FacMarker("CFacMarker", HCursor1Id, MyChartDisplay)
            With HCursor1
                .SetMarkerType(FacMarkerType.FMT_CURSOR)
                .SetLineOrientation(FacLineOrientation.FLO_HLINE)
                .SetFollowYData(False)
                .SetSymbolType(FacSymbolType.FSYT_NONE)
                .SetSymbolVisible(False)
                .SetTextAlignment(0, FacTextHorizontalAlignment.FTHA_VIEWMIN_INSIDE, _
                                  FacTextVerticalAlignment.FTVA_ABOVE_LINE)
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
                .SetText(0, "<y_value/>")
            End With
            HCursor1Data = New WP_FacDataMarker(HCursor1Id, MyChartDisplay)
            HCursor2 = New WP_FacMarker("CFacMarker", HCursor2Id, MyChartDisplay)
            With HCursor2
                .SetMarkerType(FacMarkerType.FMT_CURSOR)
                .SetLineOrientation(FacLineOrientation.FLO_HLINE)
                .SetFollowYData(False)
                .SetSymbolType(FacSymbolType.FSYT_NONE)
                .SetSymbolVisible(False)
                .SetTextAlignment(0, FacTextHorizontalAlignment.FTHA_VIEWMIN_INSIDE, _
                                FacTextVerticalAlignment.FTVA_ABOVE_LINE)
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
                .SetText(0, "<y_value/>")
            End With
            HCursor2Data = New WP_FacDataMarker(HCursor2Id, MyChartDisplay)


            ' The "Style" resource fills with no brush, and its Id becomes the symbol fill style
            ' of both circle markers.
            Dim markerresource As New WP_StyleResource("CStyleResource", "Style", MyChartDisplay)
            With markerresource
                .SetBackground(New CColor(0, 0, 0, 0))
                .SetFillStyle(FillStyle.FS_NO_BRUSH)
            End With

            ' The cross symbol resource is drawn centred at the xmarker size, and both X markers
            ' refer to it by the name "XMResource".
            Dim markerresource_XM As New WP_SymbolResource("CSymbolResource", "XMResource", MyChartDisplay)
            With markerresource_XM
                .SetSize(xmarker)
                .SetSymbolType(SymbolType.ST_CROSS_45)
                .SetDrawSymbolCentered(True)
            End With

            XMarker1 = New WP_FacMarker("CFacMarker", XMarker1Id, MyChartDisplay)
            With XMarker1
                ' The X markers draw the cross, follow the Y data, take both values but none of
                ' the colors from the reference trace, and start with the symbol hidden.
                .SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER)
                .GetSPHotSpotSymbol().SetSymbolResource("XMResource")
                .SetSymbolVisible(False)
                .SetFollowYData(True)
                .GetSPMarkerExt.SetTakeColorsFromRefTrace(False, False, False)
                .GetSPMarkerExt.SetTakeValuesFromRefTrace(True, True)
                .GetSPMarkerExt.SetEditableValues(False, True)
                .SetText(0, "<y_value/>")

                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
            End With
            XMarker1Data = New WP_FacDataMarker(XMarker1Id, MyChartDisplay)

            XMarker2 = New WP_FacMarker("CFacMarker", XMarker2Id, MyChartDisplay)
            With XMarker2
                .SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER)
                .GetSPHotSpotSymbol().SetSymbolResource("XMResource")
                .SetSymbolVisible(False)
                .SetFollowYData(True)
                .GetSPMarkerExt.SetTakeColorsFromRefTrace(False, False, False)
                .GetSPMarkerExt.SetTakeValuesFromRefTrace(True, True)
                .GetSPMarkerExt.SetEditableValues(False, True)
                .SetText(0, "<y_value/>")
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
            End With
            XMarker2Data = New WP_FacDataMarker(XMarker2Id, MyChartDisplay)

            Dim markerresource_OM As New WP_SymbolResource("CSymbolResource", "OMResource", MyChartDisplay)
            With markerresource_OM
                .SetSize(xmarker)
                ' The circle resource "OMResource" uses the same size and centring as the cross,
                ' so the two marker kinds differ only in shape.
                .SetSymbolType(SymbolType.ST_CIRCLE)
                .SetDrawSymbolCentered(True)
            End With

            OMarker1 = New WP_FacMarker("CFacMarker", OMarker1Id, MyChartDisplay)
            Dim FillResource_OM As String
            With OMarker1
                .SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER)
                .GetSPHotSpotSymbol().SetSymbolResource("OMResource")
                ' Unlike the X markers, the circle markers also get the "Style" resource as their
                ' symbol fill style.
                .GetSPHotSpotSymbol().SetFillStyle(markerresource.Id)

                .SetSymbolVisible(False)
                .SetFollowYData(True)
                .GetSPMarkerExt.SetTakeColorsFromRefTrace(False, False, False)
                .GetSPMarkerExt.SetTakeValuesFromRefTrace(True, True)
                .GetSPMarkerExt.SetEditableValues(False, True)
                FillResource_OM = .GetSPHotSpotText(0).GetStyleResource() 'S/P 1.1.5 2013-02-05
                .SetText(0, "<y_value/>")
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
            End With
            OMarker1Data = New WP_FacDataMarker(OMarker1Id, MyChartDisplay)

            OMarker2 = New WP_FacMarker("CFacMarker", OMarker2Id, MyChartDisplay)
            With OMarker2
                .SetMarkerType(FacMarkerType.FMT_SYMBOLMARKER)
                .GetSPHotSpotSymbol().SetSymbolResource("OMResource")
                .GetSPHotSpotSymbol().SetFillStyle(markerresource.Id)
                .SetSymbolVisible(False)
                .SetFollowYData(True)
                .GetSPMarkerExt.SetTakeColorsFromRefTrace(False, False, False)
                .GetSPMarkerExt.SetTakeValuesFromRefTrace(True, True)
                .GetSPMarkerExt.SetEditableValues(False, True)
                .SetText(0, "<y_value/>")
                .GetSPHotSpotText(0).SetStyleResource("LabelStyle")
            End With
            OMarker2Data = New WP_FacDataMarker(OMarker2Id, MyChartDisplay)
            ' Three entries are removed by their numeric values from the display's allowed context
            ' menu actions.
            MyChartDisplay.AllowedContextMenuActions.Remove(10)
            MyChartDisplay.AllowedContextMenuActions.Remove(11)
            MyChartDisplay.AllowedContextMenuActions.Remove(12)

            '*****************add images on the chart***********************
            Dim stream As MemoryStream = New MemoryStream()
            ' The logo is written to a memory stream as a BMP so that its raw pixel bytes can be
            ' read back after the header.
            Me.LogoLabel.Image.Save(stream, System.Drawing.Imaging.ImageFormat.Bmp)
            stream.Position = 54 'bmp files have 54 bytes in the header
            Dim imageData(4095) As Char
            Dim tempByteArray(0) As Byte
            ' The loops assume a 32 by 32 image with 4 bytes per pixel, 4096 bytes in all,
            ' matching the size of imageData. BMP stores rows bottom-up, so source row i goes to
            ' destination row 31 - i: for i = 0, j = 0, k = 0 the byte lands at 4 * (32 * 31) =
            ' 3968, the start of the last row, and for i = 31 it lands at 0.
            For i As Integer = 0 To 31 'we loop all the pixels of the image
                For j As Integer = 0 To 31
                    For k As Integer = 0 To 3
                        ' Each byte is widened to a char with ChrW, so a byte value from 0 to 255
                        ' becomes the char with that same code.
                        tempByteArray(0) = stream.ReadByte()
                        imageData(4 * (32 * (31 - i) + j) + k) =
                            ChrW(tempByteArray(0))
                    Next
                Next
            Next
            Dim DPData As WP_ImageData = New WP_ImageData("CImageData", "LogoImageData", MyChartDisplay)

            With DPData
                ' The ARGB32 format and the 32 by 32 size must agree with the 4096-char buffer
                ' filled above.
                .SetFormat(False, ImageSourceFormat.ISF_ARGB32)
                .SetSize(32, 32)
                ' The char array is turned into one string for the image data; the length passed
                ' is the pixel data length, header excluded.
                .SetData(New CMemoryPointer_char(New String(imageData), imageData.Length))
            End With

            Dim Image As New WP_Image("CImage", "LogoImage", MyChartDisplay)
            With Image
                ' The image takes its pixels from DPData by id.
                .SetData(DPData.Id())
                ' "Layer1" set here is overwritten after this block by the horizontal grid's
                ' layer, so the later value is the one that holds.
                .DisplayObject.SetLayerDescription("Layer1")
                .SetDestinationSize(32, 32)
                .LayoutableObject.SetAlignment(DordeNia.HorizontalAlignment.HA_RIGHT, _
                                               DordeNia.VerticalAlignment.VA_TOP)
                ' The image goes in the same layout cell as the current chart's diagram area,
                ' aligned top right, with a VLogoCart indent on each of the four sides.
                .LayoutableObject.SetLayoutCell(CurrentChart.GetSPDiagramArea.LayoutableObject.GetLayoutCell())
                .LayoutableObject.SetIndents(VLogoCart, VLogoCart, VLogoCart, VLogoCart)
            End With

            ' Reusing the grid's layer description puts the logo on the same layer as the current
            ' chart's horizontal grid.
            Image.DisplayObject.SetLayerDescription(HorizontalGrid(CurrentChart).DisplayObject().GetLayerDescription)
            ' The image is added to the object manager directly above the current chart's vertical
            ' axis label, which fixes its drawing order relative to that label.
            MyChartDisplay.ObjectManager.AddObject(Image.Id(), CurrentChart.GetSPAxisLabel _
                                                        (FacScaleOrientation.FSO_VERTICAL).Id(), _
                                                        ZPosition.ZP_ABOVE)

            ' A context group created inline receives the image placed above; the group object
            ' itself is not kept in any field.
            With (New WP_ContextGroup("ContextGroup_Curves", MyChartDisplay))
                .Add(Image.Id, "", ZPosition.ZP_ABOVE)
            End With

            ' Both flags are set only after every step above has run without an exception.
            _ViewportEventEnable = True
            LayoutMade = True
        Catch ex As Exception
            ' Any failure is logged through Form1 and not rethrown, so the form still loads,
            ' possibly with only part of the layout built.
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

#End Region

End Class
