using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using DordeNia;

namespace DordeNia
{
    /// <summary>
    /// Contract of the chart core. The constants give each class name, and each fixed object,
    /// style, font and layer id, as one shared string so that every caller uses the same text. The
    /// MarshalAs attributes only take effect when a call crosses into unmanaged code.
    /// </summary>
    public interface WIChartDisplayCore
    {
        /// <summary>
        /// Each value here is the constant name with "CLASS_" removed, e.g. CLASS_CScale holds
        /// "CScale". Keep that pattern when adding entries, since the text, not the constant name,
        /// is what a caller passes. Because these are const, each value is copied into every
        /// assembly that uses it at build time, so a changed value reaches those callers only after
        /// they are rebuilt.
        /// </summary>
        public const string CLASS_CBaseObject = "CBaseObject";
        public const string CLASS_CContextGroup = "CContextGroup";
        public const string CLASS_CDiagramArea = "CDiagramArea";
        public const string CLASS_CDisplayObject = "CDisplayObject";
        public const string CLASS_CLayerDescription = "CLayerDescription";
        public const string CLASS_CLayoutCell = "CLayoutCell";
        public const string CLASS_CLayoutableObject = "CLayoutableObject";
        public const string CLASS_CFontResource = "CFontResource";
        public const string CLASS_CStyleResource = "CStyleResource";
        public const string CLASS_CRectangle = "CRectangle";
        public const string CLASS_CPolygonShape = "CPolygonShape";
        public const string CLASS_CScale = "CScale";
        public const string CLASS_CTextRectangle = "CTextRectangle";
        public const string CLASS_CCoordinateSystem = "CCoordinateSystem";
        public const string CLASS_CCoordinateSystemCartesian = "CCoordinateSystemCartesian";
        public const string CLASS_CAxisLabel = "CAxisLabel";
        public const string CLASS_CLabelFormatter = "CLabelFormatter";
        public const string CLASS_CLabelFormatterDayTime = "CLabelFormatterDayTime";
        public const string CLASS_CGridCartesian = "CGridCartesian";
        public const string CLASS_CCurveCartesian = "CCurveCartesian";
        public const string CLASS_CDataArrayC = "CDataArrayC";
        public const string CLASS_CDataArrayD = "CDataArrayD";
        public const string CLASS_CDataArrayF = "CDataArrayF";
        public const string CLASS_CDataArrayS = "CDataArrayS";
        public const string CLASS_CDataArrayU = "CDataArrayU";
        public const string CLASS_CDataTupleArrayD = "CDataTupleArrayD";
        public const string CLASS_CDataTupleArrayF = "CDataTupleArrayF";
        public const string CLASS_CDataTupleArrayS = "CDataTupleArrayS";
        public const string CLASS_CDataEquidistantD = "CDataEquidistantD";
        public const string CLASS_CDataTripleD = "CDataTripleD";
        public const string CLASS_CData2DimArrayC = "CData2DimArrayC";
        public const string CLASS_CData2DimArrayD = "CData2DimArrayD";
        public const string CLASS_CData2DimArrayF = "CData2DimArrayF";
        public const string CLASS_CData2DimArrayS = "CData2DimArrayS";
        public const string CLASS_CData2DimArrayU = "CData2DimArrayU";
        public const string CLASS_CData2DimArrayUS = "CData2DimArrayUS";
        public const string CLASS_CBufferDisplayObject = "CBufferDisplayObject";
        public const string CLASS_CFocusControl = "CFocusControl";
        public const string CLASS_CHotSpotObject = "CHotSpotObject";
        public const string CLASS_CHotSpotLine = "CHotSpotLine";
        public const string CLASS_CHotSpotSymbol = "CHotSpotSymbol";
        public const string CLASS_CHotSpotRange = "CHotSpotRange";
        public const string CLASS_CHotSpotText = "CHotSpotText";
        public const string CLASS_CImage = "CImage";
        public const string CLASS_CImageData = "CImageData";
        public const string CLASS_CLayoutableItem = "CLayoutableItem";
        public const string CLASS_CPieChart = "CPieChart";
        public const string CLASS_CPolygonList = "CPolygonList";
        public const string CLASS_CStyleResourceTable = "CStyleResourceTable";
        public const string CLASS_CSymbolResource = "CSymbolResource";
        public const string CLASS_CZoomRect = "CZoomRect";
        public const string CLASS_CAnnotation = "CAnnotation";
        public const string CLASS_CHotSpotAnnotation = "CHotSpotAnnotation";
        public const string CLASS_CColorLegend = "CColorLegend";
        public const string CLASS_CColorMap = "CColorMap";
        public const string CLASS_CColorPalette = "CColorPalette";
        public const string CLASS_CHistogram = "CHistogram";
        public const string CLASS_CToleranceBar = "CToleranceBar";
        public const string CLASS_CChartDisplaySupplier = "CChartDisplaySupplier";
        public const string CLASS_CFontResourceSet = "CFontResourceSet";
        public const string CLASS_CMarkerExt = "CMarkerExt";
        public const string CLASS_CStyleResourceSet = "CStyleResourceSet";
        public const string CLASS_CZoomOverview = "CZoomOverview";
        public const string CLASS_CCoordinateSystemPolar = "CCoordinateSystemPolar";
        public const string CLASS_CCoordinateSystemSmith = "CCoordinateSystemSmith";
        public const string CLASS_CGridPolar = "CGridPolar";
        public const string CLASS_CGridSmith = "CGridSmith";
        public const string CLASS_CFacChartCartesian = "CFacChartCartesian";
        public const string CLASS_CFacChartPolar = "CFacChartPolar";
        public const string CLASS_CFacChartSmith = "CFacChartSmith";
        public const string CLASS_CFacColorMap = "CFacColorMap";
        public const string CLASS_CFacCurve = "CFacCurve";
        public const string CLASS_CFacHistogram = "CFacHistogram";
        public const string CLASS_CFacMarker = "CFacMarker";
        public const string CLASS_CFacAnnotation = "CFacAnnotation";
        public const string CLASS_CFacLegend = "CFacLegend";
        public const string CLASS_CWidgetProxy = "CWidgetProxy";
        public const string CLASS_C3DAxisLabel = "C3DAxisLabel";
        public const string CLASS_C3DChartDisplaySupplier = "C3DChartDisplaySupplier";
        public const string CLASS_C3DCoordinateSystem = "C3DCoordinateSystem";
        public const string CLASS_C3DCoordinateSystemCartesian = "C3DCoordinateSystemCartesian";
        public const string CLASS_C3DCoordinateSystemCylindrical = "C3DCoordinateSystemCylindrical";
        public const string CLASS_C3DCoordinateSystemSpherical = "C3DCoordinateSystemSpherical";
        public const string CLASS_C3DDiagramArea = "C3DDiagramArea";
        public const string CLASS_C3DGridCartesian = "C3DGridCartesian";
        public const string CLASS_C3DHotSpotLine = "C3DHotSpotLine";
        public const string CLASS_C3DHotSpotObject = "C3DHotSpotObject";
        public const string CLASS_C3DHotSpotPlane = "C3DHotSpotPlane";
        public const string CLASS_C3DHotSpotSymbol = "C3DHotSpotSymbol";
        public const string CLASS_C3DHotSpotText = "C3DHotSpotText";
        public const string CLASS_C3DMarkerExt = "C3DMarkerExt";
        public const string CLASS_C3DShape = "C3DShape";
        public const string CLASS_C3DShapeGeometrical = "C3DShapeGeometrical";
        public const string CLASS_C3DShapeUserDefined = "C3DShapeUserDefined";
        public const string CLASS_C3DSurface = "C3DSurface";
        /// <summary>
        /// These W-named class keys hold the same text as the matching CLASS_CFac keys above, so
        /// either constant selects the same class name. Editing one value without the other makes
        /// the two names select different classes.
        /// </summary>
        public const string CLASS_WFacChartCartesian = "CFacChartCartesian";
        public const string CLASS_WFacChartPolar = "CFacChartPolar";
        public const string CLASS_WFacChartSmith = "CFacChartSmith";
        public const string CLASS_WFacCurve = "CFacCurve";
        public const string CLASS_WFacHistogram = "CFacHistogram";
        public const string CLASS_WFacMarker = "CFacMarker";
        /// <summary>
        /// The 3D factory keys have no CLASS_CFac3D counterparts in this list, so these constants
        /// are the only named source of their class-name text.
        /// </summary>
        public const string CLASS_WFac3DChartCartesian = "CFac3DChartCartesian";
        public const string CLASS_WFac3DChartSpherical = "CFac3DChartSpherical";
        public const string CLASS_WFac3DChartCylindrical = "CFac3DChartCylindrical";
        public const string CLASS_WFac3DMarker = "CFac3DMarker";
        public const string CLASS_WFac3DSurface = "CFac3DSurface";

        public const string WFAC_STYLEFILL_RECTANGLE_WINDOWBACKGROUND = "StyleFill_Rectangle_WindowBackground"; // fill for window background
        public const string WFAC_STYLEBORDER_RECTANGLE_WINDOWBACKGROUND = "StyleBorder_Rectangle_WindowBackground"; // border for window background
        public const string WFAC_STYLEFILL_RECTANGLE_DIAGRAMBACKGROUND = "StyleFill_Rectangle_DiagramBackground"; // fill for background
        public const string WFAC_STYLEBORDER_RECTANGLE_DIAGRAMBACKGROUND = "StyleBorder_Rectangle_DiagramBackground"; // border for background
        public const string WFAC_STYLELINE_GRID_MAJOR = "StyleLine_Grid_Major"; // style for major grid lines
        public const string WFAC_STYLELINE_GRID_MINOR = "StyleLine_Grid_Minor"; // style for minor grid lines
        public const string WFAC_STYLELINE_AXIS = "StyleLine_Axis"; // style for axis lines
        public const string WFAC_STYLELINE_AXISLABEL_TICKMAJOR = "StyleLine_AxisLabel_TickMajor"; // style for major tick markers
        public const string WFAC_STYLELINE_AXISLABEL_TICKMINOR = "StyleLine_AxisLabel_TickMinor"; // style for minor tick markers
        public const string WFAC_STYLELABEL_AXISLABEL_MAJOR = "StyleLabel_AxisLabel_Major"; // style for labeling of major axis
        public const string WFAC_STYLELABEL_AXISLABEL_MINOR = "StyleLabel_AxisLabel_Minor"; // style for labeling of minor axis
        /// <summary>
        /// This is a prefix, not a complete key. Append the curve number to get the style id, e.g.
        /// "StyleLine_Curve_" + 3 gives "StyleLine_Curve_3". Per the next constant, the first curve
        /// is number 1.
        /// </summary>
        public const string WFAC_STYLELINE_CURVE_ = "StyleLine_Curve_"; // style for curve
        /// <summary>
        /// Written out in full rather than built from WFAC_STYLELINE_CURVE_, so a change to the
        /// prefix must be repeated here or the first curve ends up on a different key.
        /// </summary>
        public const string WFAC_STYLELINE_CURVE_1 = "StyleLine_Curve_1"; // style for first curve
        /// <summary>
        /// Prefix completed the same way as WFAC_STYLELINE_CURVE_: "StyleSymbol_Curve_" + 1 gives
        /// the value of WFAC_STYLESYMBOL_CURVE_1.
        /// </summary>
        public const string WFAC_STYLESYMBOL_CURVE_ = "StyleSymbol_Curve_"; // style for symbol
        /// <summary>
        /// Must stay equal to WFAC_STYLESYMBOL_CURVE_ followed by "1", for the same reason as
        /// WFAC_STYLELINE_CURVE_1.
        /// </summary>
        public const string WFAC_STYLESYMBOL_CURVE_1 = "StyleSymbol_Curve_1"; // style for symbol of first curve
        /// <summary>
        /// Prefix only; an index is appended to it, e.g. "StyleFill_Histogram_" + 2 gives
        /// "StyleFill_Histogram_2". Unlike the curve prefixes, no ready-made first entry is listed
        /// for it.
        /// </summary>
        public const string WFAC_STYLEFILL_HISTOGRAM_ = "StyleFill_Histogram_"; // style for fill of histogram bar
        public const string WFAC_STYLELABEL_HISTOGRAM_BARTEXT = "StyleLabel_Histogram_BarText"; // style for text of histogram bar
        public const string WFAC_STYLESYMBOL_HOTSPOTSYMBOL_SYMBOLMARKER = "StyleSymbol_HotSpotSymbol_SymbolMarker"; // style symbol hot spot symbol symbol marker
        public const string WFAC_STYLESYMBOL_HOTSPOTSYMBOL_CURSOR = "StyleSymbol_HotSpotSymbol_Cursor"; // style symbol hot spot symbol cursor
        public const string WFAC_STYLESYMBOL_HOTSPOTSYMBOL_DISPLAYLINE = "StyleSymbol_HotSpotSymbol_DisplayLine"; // style symbol hot spot symbol display line
        public const string WFAC_STYLETOKEN_HOTSPOTSYMBOL = "StyleToken_HotSpotSymbol";
        public const string WFAC_STYLELINE_HOTSPOTLINE_CURSOR = "StyleLine_HotSpotLine_Cursor"; // style line hot spot line cursor
        public const string WFAC_STYLELINE_HOTSPOTLINE_DISPLAYLINE = "StyleLine_HotSpotLine_DisplayLine"; // style line hot spot line display line
        public const string WFAC_STYLETEXT_HOTSPOTTEXT_SYMBOLMARKER = "StyleText_HotSpotText_SymbolMarker"; // style text hot spot text marker
        public const string WFAC_STYLETEXT_HOTSPOTTEXT_CURSOR = "StyleText_HotSpotText_Cursor"; // style text hot spot text cursor
        public const string WFAC_STYLE_ZOV_FULLSCALE_RECT = "StyleZoomOverview_Fullscale_Rect"; // style of the rectangle showing fullscale
        public const string WFAC_STYLE_ZOV_VIEWPORT_RECT = "StyleZoomOverview_Viewport_Rect"; // style of the rectangle showing viewport
        public const string WFAC_STYLE_ZOV_ZOOM_RECT = "StyleZoomOverview_Zoom_Rect"; // style of the rectangle triggering the zoom
        public const string WFAC_STYLE_ZOOMRECT = "StyleZoomRect"; // the style of the zoom rectangle
        public const string WFAC_STYLELINE_HOTSPOTRANGE = "StyleLine_HotSpotRange"; // the style of the outer boundary's line
        public const string WFAC_STYLELINE_HOTSPOTRANGE_SELECTED = "StyleLine_HotSpotRange_Selected"; // the style of the outer boundary's line in case it has been selected
        public const string WFAC_STYLEFILL_HOTSPOTRANGE = "StyleFill_HotSpotRange"; // the style of the inside between the boundaries
        public const string WFAC_STYLEFONT_ANNOTATION = "StyleFont_Annotation"; // font type for annotation
        public const string WFAC_STYLEFILL_ANNOTATION_TEXTRECTANGLE = "StyleFill_Annotation_TextRectangle"; // fill style for annotation textrectangle
        public const string WFAC_STYLEBORDER_ANNOTATION_TEXTRECTANGLE = "StyleBorder_Annotation_TextRectangle"; // border style for annotation textrectangle
        public const string WFAC_STYLELINE_ANNOTATION_ARROW = "StyleLine_Annotation_Arrow"; // line style for annotation arrow
        public const string WFAC_STYLELINE_ANNOTATION_ADDITIONALLINE = "StyleLine_Annotation_AdditionalLine"; // line style for annotation additional lines (window border, point connector, anchor line)
        public const string WFAC_STYLELINE_ANNOTATION_INNERDISTANCELINE = "StyleLine_Annotation_InnerDistanceLine"; // inner line style of the distance annotation

        /// <summary>
        /// Prefix for per-curve symbol ids, completed like the curve style prefixes, e.g.
        /// "Symbol_Curve_" + 1 gives "Symbol_Curve_1".
        /// </summary>
        public const string WFAC_SYMBOL_CURVE_ = "Symbol_Curve_"; // symbol for curve
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_SYMBOLMARKER = "Symbol_HotSpotSymbol_SymbolMarker"; // symbol hot spot symbol marker
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_CURSOR = "Symbol_HotSpotSymbol_Cursor"; // symbol hot spot symbol cursor
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_DISPLAYLINE = "Symbol_HotSpotSymbol_DisplayLine"; // symbol hot spot symbol "DisplayLine"
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_RANGEMARKER = "Symbol_HotSpotSymbol_RangeMarker"; // symbol hot spot symbol range marker
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_BOTH = "Symbol_HotSpotSymbol_MoveHandle_Both"; // symbol hot spot symbol move handle both directions
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_HORIZONTAL = "Symbol_HotSpotSymbol_MoveHandle_Horizontal"; // symbol hot spot symbol move handle horizontal direction
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_VERTICAL = "Symbol_HotSpotSymbol_MoveHandle_Vertical"; // symbol hot spot symbol move handle vertical direction
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWRIGHT = "Symbol_HotSpotSymbol_SwitchArrowRight"; // symbol hot spot symbol switch arrow right
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWTOPRIGHT = "Symbol_HotSpotSymbol_SwitchArrowTopRight"; // symbol hot spot symbol switch arrow top right
        public const string WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWTOP = "Symbol_HotSpotSymbol_SwitchArrowTop"; // symbol hot spot symbol switch arrow top

        public const string WFAC_STYLERESOURCETABLE_STATELINE = "StyleTable_StateLine";
        public const string WFAC_STYLERESOURCETABLE_STATEFILL = "StyleTable_StateFill";

        public const string WFAC_FONTLABEL_AXISLABEL_MAJOR = "FontLabel_AxisLabel_Major"; // font label axis label major
        public const string WFAC_FONTLABEL_AXISLABEL_MINOR = "FontLabel_AxisLabel_Minor"; // font label axis label minor
        public const string WFAC_FONTLABEL_HISTOGRAM_BARTEXT = "FontLabel_Histogram_BarText"; // font label histogram bar text
        public const string WFAC_FONTTOKEN_HOTSPOTSYMBOL = "FontToken_HotSpotSymbol";
        public const string WFAC_FONT_HOTSPOTTEXT_SYMBOLMARKER = "Font_HotSpotText_SymbolMarker"; // font for hot spot text font
        public const string WFAC_FONT_HOTSPOTTEXT_CURSOR = "Font_HotSpotText_Cursor"; // font for hot spot cursor font
        public const string WFAC_FONT_ANNOTATION = "Font_Annotation"; // font for annotation

        public const string WFAC_LAYERDESCRIPTION_BACKGROUND = "LayerDescription_Background";
        public const string WFAC_LAYERDESCRIPTION_CURVES = "LayerDescription_Curves";
        public const string WFAC_LAYERDESCRIPTION_LEGENDS = "LayerDescription_Legends";
        public const string WFAC_LAYERDESCRIPTION_EXCLUSIVEMARKERS = "LayerDescription_ExclusiveMarkers";
        public const string WFAC_LAYERDESCRIPTION_TOUCH = "LayerDescription_Touch";
        public const string WFAC_LAYERDESCRIPTION_BUFFER_COLOR_ALPHA = "LayerDescription_Buffer_ColorAlpha";
        public const string WFAC_LAYERDESCRIPTION_BUFFER_COLOR_ALPHA_DECAY = "LayerDescription_Buffer_ColorAlpha_Decay";
        public const string WFAC_LAYERDESCRIPTION_BUFFER_COUNTER = "LayerDescription_Buffer_Counter";
        public const string WFAC_LAYERDESCRIPTION_BUFFER_COUNTER_DECAY = "LayerDescription_Buffer_Counter_Decay";

        public const string WFAC_COLORPALETTE_BUFFERMODE = "ColorPalette_BufferMode";
        public const string WFAC_LABELFORMATTER_CARTESIAN = "LabelFormatter_Cartesian";

        public const string WFAC_CONTEXTGROUP_CHARTORDER = "ContextGroup_ChartOrder";
        public const string WFAC_CONTEXTGROUP_CHART = "ContextGroup_Chart";
        public const string WFAC_CONTEXTGROUP_OBJECTORDER = "ContextGroup_ObjectOrder";
        public const string WFAC_CONTEXTGROUP_RECTANGLES = "ContextGroup_Rectangles";
        public const string WFAC_CONTEXTGROUP_GRIDS = "ContextGroup_Grids";
        public const string WFAC_CONTEXTGROUP_AXISLABELS = "ContextGroup_AxisLabels";
        public const string WFAC_CONTEXTGROUP_CURVES = "ContextGroup_Curves";
        public const string WFAC_CONTEXTGROUP_MARKERS = "ContextGroup_Markers";
        public const string WFAC_CONTEXTGROUP_LEGENDS = "ContextGroup_Legends";
        public const string WFAC_CONTEXTGROUP_TOUCH = "ContextGroup_Touch";
        public const string WFAC_CONTEXTGROUP_GRIDS_3D = "ContextGroup_Grids_3D";
        public const string WFAC_CONTEXTGROUP_AXISLABELS_3D = "ContextGroup_AxisLabels_3D";
        public const string WFAC_CONTEXTGROUP_CURVES_3D = "ContextGroup_Curves_3D";
        public const string WFAC_CONTEXTGROUP_MARKERS_3D = "ContextGroup_Markers_3D";

        public const string WFAC_LAYOUTCELL_WINDOWBACKGROUND = "LayoutCell_WindowBackground";

        public const string WFAC_RECTANGLE_DIAGRAMBACKGROUND = "Rectangle_DiagramBackground";
        public const string WFAC_RECTANGLE_WINDOWBACKGROUND = "Rectangle_WindowBackground";

        public const string WFAC_TEXTRECTANGLE_CHARTTITLE = "TextRectangle_ChartTitle";

        public const string WFAC_SCALE_CARTESIANX = "Scale_CartesianX";
        public const string WFAC_SCALE_CARTESIANY = "Scale_CartesianY";
        public const string WFAC_SCALE_POLARANGULAR = "Scale_PolarAngular";
        public const string WFAC_SCALE_POLARRADIAL = "Scale_PolarRadial";

        public const string WFAC_GRIDCARTESIAN_X = "GridCartesian_X";
        public const string WFAC_GRIDCARTESIAN_Y = "GridCartesian_Y";
        public const string WFAC_GRIDPOLAR_ANGULAR = "GridPolar_Angular";
        public const string WFAC_GRIDPOLAR_RADIAL = "GridPolar_Radial";
        public const string WFAC_GRIDSMITH_REAL = "GridSmith_Real";
        public const string WFAC_GRIDSMITH_IMAGINARY = "GridSmith_Imaginary";

        public const string WFAC_AXISLABEL_CARTESIANXSTANDARDINSIDE = "AxisLabel_CartesianXStandardInside";
        public const string WFAC_AXISLABEL_CARTESIANXOPPOSITEINSIDE = "AxisLabel_CartesianXOppositeInside";
        public const string WFAC_AXISLABEL_CARTESIANXOPPOSITEOUTSIDE = "AxisLabel_CartesianXOppositeOutside";
        public const string WFAC_AXISLABEL_CARTESIANXSTANDARDOUTSIDE = "AxisLabel_CartesianXStandardOutside";
        public const string WFAC_AXISLABEL_CARTESIANXINSIDEPHYSICAL = "AxisLabel_CartesianXInsidePhysical";
        public const string WFAC_AXISLABEL_CARTESIANXINSIDECENTERED = "AxisLabel_CartesianXInsideCentered";
        public const string WFAC_AXISLABEL_CARTESIANYSTANDARDINSIDE = "AxisLabel_CartesianYStandardInside";
        public const string WFAC_AXISLABEL_CARTESIANYOPPOSITEINSIDE = "AxisLabel_CartesianYOppositeInside";
        public const string WFAC_AXISLABEL_CARTESIANYOPPOSITEOUTSIDE = "AxisLabel_CartesianYOppositeOutside";
        public const string WFAC_AXISLABEL_CARTESIANYSTANDARDOUTSIDE = "AxisLabel_CartesianYStandardOutside";
        public const string WFAC_AXISLABEL_CARTESIANYINSIDEPHYSICAL = "AxisLabel_CartesianYInsidePhysical";
        public const string WFAC_AXISLABEL_CARTESIANYINSIDECENTERED = "AxisLabel_CartesianYInsideCentered";
        public const string WFAC_AXISLABEL_POLARANGULAR = "AxisLabel_PolarAngular";
        public const string WFAC_AXISLABEL_POLARRADIAL = "AxisLabel_PolarRadial";
        public const string WFAC_AXISLABEL_SMITHREAL = "AxisLabel_SmithReal";
        public const string WFAC_AXISLABEL_SMITHIMAGINARY = "AxisLabel_SmithImaginary";

        public const string WFAC_FOCUSCTRL = "FocusCtrl";
        public const string WFAC_OFFSETMANAGER = "OffsetManager";
        public const string WFAC_DIAGRAMAREA = "DiagramArea";
        public const string WFAC_ZOOMOVERVIEW = "ZoomOverview";
        public const string WFAC_ZOOMRECT = "ZoomRect";
        /// <summary>
        /// All polygon list keys use the short "PL_" prefix rather than the word spelled in the
        /// constant names. X and Y each have Scale and View keys for Max, Min and Center, and
        /// PL_ViewPan has no X or Y form.
        /// </summary>
        public const string WFAC_POLYGONLIST_XSCALEMAX = "PL_XScaleMax";
        public const string WFAC_POLYGONLIST_XVIEWMAX = "PL_XViewMax";
        public const string WFAC_POLYGONLIST_XSCALEMIN = "PL_XScaleMin";
        public const string WFAC_POLYGONLIST_XVIEWMIN = "PL_XViewMin";
        public const string WFAC_POLYGONLIST_XSCALECENTER = "PL_XScaleCenter";
        public const string WFAC_POLYGONLIST_XVIEWCENTER = "PL_XViewCenter";
        public const string WFAC_POLYGONLIST_YSCALEMAX = "PL_YScaleMax";
        public const string WFAC_POLYGONLIST_YVIEWMAX = "PL_YViewMax";
        public const string WFAC_POLYGONLIST_YSCALEMIN = "PL_YScaleMin";
        public const string WFAC_POLYGONLIST_YVIEWMIN = "PL_YViewMin";
        public const string WFAC_POLYGONLIST_YSCALECENTER = "PL_YScaleCenter";
        public const string WFAC_POLYGONLIST_YVIEWCENTER = "PL_YViewCenter";
        public const string WFAC_POLYGONLIST_VIEWPAN = "PL_ViewPan";

        // Display objects for charts
        public const string WFAC_HISTOGRAM = "Histogram";
        public const string WFAC_CURVECARTESIAN = "CurveCartesian";
        public const string WFAC_COLORMAP = "ColorMap";
        public const string WFAC_COLORMAP_COLORPALETTE = "ColorMap_ColorPalette"; // color palette for colormap

        // Hotspot, Marker and Annotation objects for charts
        public const string WFAC_HOTSPOTSYMBOL_SYMBOLMARKER = "HotSpotSymbol_SymbolMarker"; // hot spot symbol for symbol marker
        public const string WFAC_HOTSPOTSYMBOL_CURSOR = "HotSpotSymbol_Cursor"; // hot spot symbol for cursor
        public const string WFAC_HOTSPOTSYMBOL_DISPLAYLINE = "HotSpotSymbol_DisplayLine"; // hot spot symbol for display line
        public const string WFAC_HOTSPOTSYMBOL_RANGEMARKER = "HotSpotSymbol_RangeMarker"; // hot spot symbol for range marker
        public const string WFAC_HOTSPOTLINE_CURSOR = "HotSpotLine_Cursor"; // hot spot line for cursor
        public const string WFAC_HOTSPOTLINE_DISPLAYLINE = "HotSpotLine_DisplayLine"; // hot spot line for display line
        public const string WFAC_HOTSPOTLINE_MARKER_ADDITIONAL_VERT = "HotSpotLine_Marker_Additional_Vert"; // hot spot line for drawing the grey additional trace points
        public const string WFAC_HOTSPOTLINE_MARKER_ADDITIONAL_HOR = "HotSpotLine_Marker_Additional_Hor"; // hot spot line for drawing the grey additional trace points
        public const string WFAC_HOTSPOTTEXT_SYMBOLMARKER = "HotSpotText_SymbolMarker"; // hot spot text for symbol marker
        public const string WFAC_HOTSPOTTEXT_CURSOR = "HotSpotText_Cursor"; // hot spot text for cursor
        public const string WFAC_HOTSPOTTEXT_DISPLAYLINE = "HotSpotText_DisplayLine"; // hot spot text for display line
        public const string WFAC_HOTSPOTTEXT_RANGEMARKER = "HotSpotText_RangeMarker"; // hot spot text range marker
        public const string WFAC_HOTSPOTRANGE_RANGEMARKER = "HotSpotRange_RangeMarker"; // hot spot range for range marker



        public const string WFAC_HOTSPOTSYMBOL_ADDITIONALTRACEPOINT = "HotSpotSymbol_AdditionalTracePoint"; // hot spot symbol for the two additional trace points
        public const string WFAC_HOTSPOTOBJECT_ADDITIONALTRACEPOINT = "HotSpotObject_AdditionalTracePoint"; // hot spot object for the two additional trace points
        public const string WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_BOTHDIRECTIONS = "HotSpotSymbol_MarkerMoveHandle_BothDirections"; //  hot spot symbol for marker move handle both directions
        public const string WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_HORIZONTAL = "HotSpotSymbol_MarkerMoveHandle_Horizontal"; //  hot spot symbol for marker move handle horizontal direction
        public const string WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_VERTICAL = "HotSpotSymbol_MarkerMoveHandle_Vertical"; //  hot spot symbol for marker move handle vertical direction
        public const string WFAC_HOTSPOTOBJECT_MARKERMOVEHANDLE = "HotSpotObject_MarkerMoveHandle"; //  hot spot object for marker move handle for moving the additional trace points
        public const string WFAC_HOTSPOTOBJECT_ADDITIONALLINE_VERT = "HotSpotObject_AdditionalLineVert"; // hot spot object for the additional lines
        public const string WFAC_HOTSPOTOBJECT_ADDITIONALLINE_HOR = "HotSpotObject_AdditionalLineHor"; // hot spot object for the additional lines
        public const string WFAC_ANNOTATION = "Annotation";
        public const string WFAC_HOTSPOTANNOTATION_POINT = "HotSpotAnnotation_Point"; // hot spot annotation point (when adding a new annotation)
        public const string WFAC_HOTSPOTANNOTATION_DISTANCE_HORIZONTAL = "HotSpotAnnotation_Distance_Horizontal"; // hot spot annotation line for horizontal distance
        public const string WFAC_HOTSPOTANNOTATION_DISTANCE_VERTICAL = "HotSpotAnnotation_Distance_Vertical"; // hot spot annotation line for vertical distance


        public const string WFAC_LEGEND = "Legend";
        public const string WFAC_STYLELINE_LEGEND_GROUPSEPARATOR = "StyleLine_Legend_GroupSeparator";

        public const string WFAC_MARKEREXT_SYMBOLMARKER = "MarkerExt_SymbolMarker"; // marker  for symbol marker
        public const string WFAC_MARKEREXT_CURSOR = "MarkerExt_Cursor"; // marker  for cursor
        public const string WFAC_MARKEREXT_DISPLAYLINE = "MarkerExt_DisplayLine"; // marker  for display line
        public const string WFAC_MARKEREXT_RANGEMARKER = "MarkerExt_RangeMarker"; // marker  for range marker

        public const string WFAC_CDSUPPLIER = "CDSupplier";

        // 3D
        public const string WFAC_STYLEFILL_GRID_3D_WALL = "StyleFill_Grid_3D_Wall"; // style for filling in grid wall
        public const string WFAC_STYLELABEL_AXISLABEL_3D_MAJOR = "StyleLabel_AxisLabel_3D_Major"; // style for labeling of major axis
        public const string WFAC_STYLELABEL_AXISLABEL_3D_MINOR = "StyleLabel_AxisLabel_3D_Minor"; // style for labeling of minor axis
        public const string WFAC_STYLELINE_GRID_3D_MAJOR = "StyleLine_Grid_3D_Major"; // style for major grid lines
        public const string WFAC_STYLELINE_GRID_3D_MINOR = "StyleLine_Grid_3D_Minor"; // style for minor grid lines
        public const string WFAC_STYLELINE_GRID_3D_AXIS = "StyleLine_Grid_3D_Axis"; // style for styleline for axis lines
        public const string WFAC_STYLELINE_GRID_3D_BOUNDARY = "StyleLine_Grid_3D_Boundary"; // style for boundary lines
        public const string WFAC_STYLELINE_AXISLABEL_3D_TICKMAJOR = "StyleLine_AxisLabel_3D_TickMajor"; // style for major tick markers
        public const string WFAC_STYLELINE_AXISLABEL_3D_TICKMINOR = "StyleLine_AxisLabel_3D_TickMinor"; // style for minor tick markers

        // Fonts
        public const string WFAC_FONTLABEL_AXISLABEL_3D_MAJOR = "FontLabel_AxisLabel_3D_Major";
        public const string WFAC_FONTLABEL_AXISLABEL_3D_MINOR = "FontLabel_AxisLabel_3D_Minor";

        // Layer Descriptions
        public const string WFAC_LAYERDESCRIPTION_3D = "LayerDescription_3D";

        // Scales
        public const string WFAC_SCALE_3DCARTESIAN = "Scale_3DCartesian";
        public const string WFAC_SCALE_3DCYLINDRICAL_AZIMUTHPHI = "Scale_3DCylindricalAzimuthPhi";
        public const string WFAC_SCALE_3DCYLINDRICAL_HEIGHT = "Scale_3DCylindricalHeight";
        public const string WFAC_SCALE_3DCYLINDRICAL_RADIUS = "Scale_3DCylindricalRadius";
        public const string WFAC_SCALE_3DSPHERICAL_POLARTHETA = "Scale_3DSphericalPolarTheta";
        public const string WFAC_SCALE_3DSPHERICAL_AZIMUTHPHI = "Scale_3DSphericalAzimuthPhi";
        public const string WFAC_SCALE_3DSPHERICAL_RADIUS = "Scale_3DSphericalRadius";

        // Grids
        public const string WFAC_GRID_3DCARTESIAN = "Grid_3DCartesian";
        public const string WFAC_GRID_3DCYLINDRICALX = "Grid_3DCylindricalX";
        public const string WFAC_GRID_3DCYLINDRICALY = "Grid_3DCylindricalY";
        public const string WFAC_GRID_3DCYLINDRICALZ = "Grid_3DCylindricalZ";
        public const string WFAC_GRID_3DCYLINDRICALZ_AXIS = "Grid_3DCylindricalZ_Axis";
        public const string WFAC_GRID_3DSPHERICALX = "Grid_3DSphericalX";
        public const string WFAC_GRID_3DSPHERICALY = "Grid_3DSphericalY";
        public const string WFAC_GRID_3DSPHERICALZ = "Grid_3DSphericalZ";

        // DiagramArea
        public const string WFAC_DIAGRAMAREA_3D = "DiagramArea_3D";

        // CoordinateSystem
        public const string WFAC_COORDINATESYSTEM_3DCARTESIAN = "CoordinateSystem_3DCartesian";
        public const string WFAC_COORDINATESYSTEM_3DCYLINDRICAL = "CoordinateSystem_3DCylindrical";
        public const string WFAC_COORDINATESYSTEM_3DSPHERICAL = "CoordinateSystem_3DSpherical";

        // AxisLabels
        public const string WFAC_AXISLABEL_3DCARTESIAN_STANDARD = "AxisLabel_3DCartesianStandard";
        public const string WFAC_AXISLABEL_3DCYLINDRICAL_STANDARD = "AxisLabel_3DCylindricalStandard";
        public const string WFAC_AXISLABEL_3DSPHERICAL_STANDARD = "AxisLabel_3DSphericalStandard";

        // Markers / Hotspots in 3D
        public const string WFAC_MARKER3DEXT_SYMBOLMARKER = "Marker3DExt_SymbolMarker"; // marker3d for symbol marker
        public const string WFAC_MARKER3DEXT_CURSOR = "Marker3DExt_Cursor"; // marker3d for cursor
        public const string WFAC_HOTSPOT3DSYMBOL_SYMBOLMARKER = "HotSpot3DSymbol_SymbolMarker"; // hot spot 3d symbol for symbol marker
        public const string WFAC_HOTSPOT3DSYMBOL_CURSOR = "HotSpot3DSymbol_Cursor"; // hot spot 3d symbol for cursor
        public const string WFAC_HOTSPOT3DLINE_SYMBOLMARKER = "HotSpot3DLine_SymbolMarker"; // hot spot 3d line for symbol marker
        public const string WFAC_HOTSPOT3DLINE_CURSOR = "HotSpot3DLine_Cursor"; // hot spot 3d line for cursor
        public const string WFAC_HOTSPOT3DLINE_SYMBOLMARKER_SPHERICAL = "HotSpot3DLine_SymbolMarker_Spherical"; // hot spot 3d line for symbol marker
        public const string WFAC_HOTSPOT3DLINE_CURSOR_SPHERICAL = "HotSpot3DLine_Cursor_Spherical"; // hot spot 3d line for cursor
        /// <summary>
        /// The key text starts with "StyleLine_3DHotSpotLine" and puts the marker kind before
        /// "Groundmarks", in a different order from the constant name. Searches or filters on key
        /// text must use the value as written. The cursor key below follows the same order.
        /// </summary>
        public const string WFAC_STYLELINE_HOTSPOT3DLINE_GROUNDMARKS_SYMBOLMARKER = "StyleLine_3DHotSpotLine_SymbolMarker_Groundmarks"; // style for position markings on the ground plane for symbol marker
        public const string WFAC_STYLELINE_HOTSPOT3DLINE_GROUNDMARKS_CURSOR = "StyleLine_3DHotSpotLine_Cursor_Groundmarks"; // style for position markings on the ground plane for cursor
        public const string WFAC_HOTSPOT3DTEXT_SYMBOLMARKER = "HotSpot3DText_SymbolMarker"; // hot spot 3d text for symbol marker
        public const string WFAC_HOTSPOT3DTEXT_CURSOR = "HotSpot3DText_Cursor"; // hot spot 3d text for cursor
        public const string WFAC_HOTSPOT3DTEXT_SYMBOLMARKER_SPHERICAL = "HotSpot3DText_SymbolMarker_Spherical"; // hot spot 3d text for symbol marker
        public const string WFAC_HOTSPOT3DTEXT_CURSOR_SPHERICAL = "HotSpot3DText_Cursor_Spherical"; // hot spot 3d text for cursor
        public const string WFAC_HOTSPOT3DPLANE_PLANEMARKER = "HotSpot3DPlane_PlaneMarker"; // hot spot 3d plane for plane marker
        public const string WFAC_STYLELINE_HOTSPOT3DPLANE = "StyleLine_HotSpot3DPlane"; // style line for plane border
        public const string WFAC_STYLEFILL_HOTSPOT3DPLANE = "StyleFill_HotSpot3DPlane"; // style fill for plane
        public const string WFAC_HOTSPOT3DPLANE_PLANEMARKER_SPHERICAL = "HotSpot3DPlane_PlaneMarkerSpherical"; // hot spot 3d plane for plane marker
        public const string WFAC_STYLELINE_HOTSPOT3DPLANE_SPHERICAL = "StyleLine_HotSpot3DPlaneSpherical"; // style line for plane border
        public const string WFAC_STYLEFILL_HOTSPOT3DPLANE_SPHERICAL = "StyleFill_HotSpot3DPlaneSpherical"; // style fill for plane

        // 3D Curves & Surface
        public const string WFAC_3DSURFACE = "Surface3D";
        public const string WFAC_3DSURFACE_COLORPALETTE = "Surface3D_ColorPalette";
        /// <summary>
        /// Prefix; an index is appended to it, e.g. "StyleFill_3DSurfaceSlice_" + 2 gives
        /// "StyleFill_3DSurfaceSlice_2".
        /// </summary>
        public const string WFAC_STYLEFILL_3DSURFACSLICE_ = "StyleFill_3DSurfaceSlice_";
        public const string WFAC_3DCURVE = "Curve3D";
        public const string WFAC_3DCURVE_COLORPALETTE = "Curve3D_ColorPalette";
        public const string WFAC_SYMBOL_3DCURVE = "Symbol_3DCurve";

        /// <summary>
        /// Drag-and-drop format ids. DragApplicationHotSpotId is the full text of DragApplicationId
        /// followed by "/HotSpotValues". A check that only tests whether a format starts with
        /// DragApplicationId therefore also accepts hot spot data. Test for the longer id first
        /// when the two must be told apart.
        /// </summary>
        public const string DragApplicationId = "application/CalteVik";
        public const string DragApplicationHotSpotId = "application/CalteVik/HotSpotValues";


        #region internal functions

        //color/font style
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetColorStyleSet(FacColorStyleSet eColorStyleSet);
        /// <summary>
        /// Counterpart to SetColorStyleSet, whose bool result is marshalled as one byte like the
        /// other bool results here.
        /// </summary>
        FacColorStyleSet GetColorStyleSet();

        /// <summary>
        /// Like every bool result in this interface, this one is marshalled as a single byte (0 is
        /// false, any other value is true) instead of the 4-byte Win32 BOOL default. Removing the
        /// attribute changes the size the unmanaged side has to produce.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFontStyleSet(FacFontStyleSet eFontStyleSet);
        FacFontStyleSet GetFontStyleSet();

        //culture
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCulture(string Culture);
        string GetCulture();

        // rows and columns size
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellRowPos(uint uRowIdx, double dPos);
        /// <summary>
        /// Row indices are uint, so a negative value cannot be passed directly. An int index cast
        /// in an unchecked context wraps instead, e.g. (uint)-1 becomes 4294967295.
        /// </summary>
        double GetCellRowPos(uint uRowIdx);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAllCellRowPos(List<double> Positions);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellColumnPos(uint uColumnIdx, double dPos);
        /// <summary>
        /// Column indices are uint as well, with the same wrap-around on a cast from a negative
        /// int.
        /// </summary>
        double GetCellColumnPos(uint uColumnIdx);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAllCellColumnPos(List<double> Positions);
        void AdjustCellCount();


        // objects
        WP_BaseObject CreateObject(string pClassName, string pId);
        /// <summary>
        /// pClassName takes a class-name string such as a CLASS_ value, and pId takes an object id
        /// string. These are the same two inputs as CreateObject.
        /// </summary>
        WP_BaseObject GetOrCreateObject(string pClassName, string pId);
        [return: MarshalAs(UnmanagedType.U1)]
        bool DestroyObject(string pId);
        void Clear();
        WP_BaseObject FindObject(string pId);
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsValidObject(string pId);


        /// <summary>
        /// Returns nothing, so the ids come back only through objectIdList, which the caller
        /// creates and passes in.
        /// </summary>
        void GetAllObjectIds(List<string> objectIdList);
        /// <summary>
        /// Output works as in GetAllObjectIds: results come back only through the caller's
        /// objectIdList. FilterString and eFilterMethod together select which ids are returned.
        /// </summary>
        void GetFilteredObjectIds(string FilterString, FilterMethod eFilterMethod, List<string> objectIdList);

        // object manager
        IObjectManagement ObjectManager();

        void TriggerZOrderUpdate();

        // setter
        void SetEnableTextAntialiasing([MarshalAs(UnmanagedType.U1)] bool bEnable);
        /// <summary>
        /// The parameter-side MarshalAs passes bEnable as one byte, matching the byte-sized bool
        /// results elsewhere in this interface.
        /// </summary>
        void SetEnableTextKerning([MarshalAs(UnmanagedType.U1)] bool bEnable);
        void SetCustomResolution(int iResolution);
        int GetCustomResolution();
        /// <summary>
        /// Same one-byte marshalling for the bool parameter as in SetEnableTextAntialiasing.
        /// </summary>
        void SetPixelScaleWithResolution([MarshalAs(UnmanagedType.U1)] bool bPixelScaleWithResolution);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPixelScaleWithResolution();

        // export function
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToFile(string sFilename, ValueType NewSize, int iScale);
        /// <summary>
        /// This overload has no NewSize parameter. The overload above takes the same unchecked
        /// ValueType size as SetSize.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToFile(string sFilename, int iScale);
        /// <summary>
        /// bScaleLinewidth is marshalled as one byte. NewSize has the same unchecked ValueType
        /// typing as in SetSize.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToSvg(string sFilename, int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize);
        /// <summary>
        /// Takes the same arguments as ExportToSvg minus the file name, and hands the result back
        /// as its string return value.
        /// </summary>
        string ExportToSvgString(int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize);


				// serialization
				[return: MarshalAs(UnmanagedType.U1)]
				bool CreateFromXml(string xmlStream);
				[return: MarshalAs(UnmanagedType.U1)]
				bool AddFromXml(string xmlStream);
				/// <summary>
				/// Returns void with a ref parameter, so the XML reaches the caller only through
				/// xmlStream. Pass a local variable or field, because properties and literals
				/// cannot be passed by ref.
				/// </summary>
				void SaveToXml(ref string xmlStream);
				/// <summary>
				/// bLocalForInstance is marshalled as one byte, like the other bool parameters.
				/// </summary>
				[return: MarshalAs(UnmanagedType.U1)]
				bool SetTemplatesFromXml(string xmlStream, [MarshalAs(UnmanagedType.U1)] bool bLocalForInstance);

				/// <summary>
				/// Same ref-only output as SaveToXml: the template XML comes back through
				/// xmlStream.
				/// </summary>
				void GetTemplatesToXml(ref string xmlStream);
				void TriggerTemplateUpdate();

				// simple methods
				[return: MarshalAs(UnmanagedType.U1)]
				bool CloneObject(string OriginalId, string NewCloneId, BaseCloneOptions eBaseCloneOptions);

        // properties
        DebugAnalyseMode DebugAnalyse { get; set; }
        /// <summary>
        /// NewSize is typed ValueType, which is a class, so any boxed struct and also null compile
        /// here. The compiler cannot check which size type is passed, and a struct argument is
        /// boxed on every call.
        /// </summary>
        void SetSize(ValueType NewSize);
        string GetTestXmlString();

        #endregion
    }
}
