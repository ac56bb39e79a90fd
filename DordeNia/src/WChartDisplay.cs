/*
 * A Windows Forms user control that puts a chart engine on screen. Many public methods pass
 * straight through to the WChartDisplayCore held in m_pWCDCore. The control itself owns the update
 * timer, a single general-purpose timer, clone-name counting, the default context-menu actions,
 * keyboard and touch translation, and drag feedback. Both constructors set most fields to start
 * values and then run DoInitializeWChartDisplay, disposing the base control if that throws.
 * Redraws are driven by m_bChanges and m_bUpdatesEnabled: SetChanged, SetUpdate and
 * TriggerOneUpdate flag work and call UpdateTimerEventProcessor directly, while a nonzero update
 * delay starts a 16 ms tick timer that calls the same processor.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Diagnostics;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using DordeNia;
using CalteVik;

#pragma warning disable 1591


namespace DordeNia {

	[System.Windows.Markup.ContentProperty("Charts")]
	[ToolboxBitmap(typeof(WChartDisplay))]
	public partial class WChartDisplay : UserControl, WIChartDisplayCore
	{

		/// <summary>
		/// Class-name strings: each CLASS_ constant in this block holds exactly the text after its
		/// CLASS_ prefix, so CLASS_CBaseObject is "CBaseObject". Because these are plain strings, a
		/// mistyped literal elsewhere is not caught by the compiler, and using the constants keeps
		/// the spelling in one place.
		/// </summary>
		public const string	CLASS_CBaseObject						= "CBaseObject";					
		public const string	CLASS_CContextGroup						= "CContextGroup";					
		public const string	CLASS_CDiagramArea						= "CDiagramArea";					
		public const string	CLASS_CDisplayObject					= "CDisplayObject";					
		public const string	CLASS_CLayerDescription					= "CLayerDescription";				
		public const string	CLASS_CLayoutCell						= "CLayoutCell";					
		public const string	CLASS_CLayoutableObject					= "CLayoutableObject";				
		public const string	CLASS_CFontResource						= "CFontResource";					
		public const string	CLASS_CStyleResource					= "CStyleResource";					
		public const string	CLASS_CRectangle						= "CRectangle";						
		public const string	CLASS_CPolygonShape						= "CPolygonShape";					
		public const string	CLASS_CScale							= "CScale";							
		public const string	CLASS_CTextRectangle						= "CTextRectangle";					
		public const string	CLASS_CCoordinateSystem					= "CCoordinateSystem";				
		public const string	CLASS_CCoordinateSystemCartesian			= "CCoordinateSystemCartesian";		
		public const string	CLASS_CAxisLabel						= "CAxisLabel";						
		public const string	CLASS_CLabelFormatter					= "CLabelFormatter";				
		public const string	CLASS_CLabelFormatterDayTime				= "CLabelFormatterDayTime";			
		public const string	CLASS_CGridCartesian						= "CGridCartesian";					
		public const string	CLASS_CCurveCartesian					= "CCurveCartesian";				
		public const string	CLASS_CDataArrayC						= "CDataArrayC";					
		public const string	CLASS_CDataArrayD						= "CDataArrayD";					
		public const string	CLASS_CDataArrayF						= "CDataArrayF";					
		public const string	CLASS_CDataArrayS						= "CDataArrayS";					
		public const string	CLASS_CDataArrayU						= "CDataArrayU";					
		public const string	CLASS_CDataTupleArrayD					= "CDataTupleArrayD";				
		public const string	CLASS_CDataTupleArrayF					= "CDataTupleArrayF";				
		public const string	CLASS_CDataTupleArrayS					= "CDataTupleArrayS";				
		public const string	CLASS_CDataEquidistantD					= "CDataEquidistantD";				
		public const string	CLASS_CDataTripleD						= "CDataTripleD";					
		public const string	CLASS_CData2DimArrayC						= "CData2DimArrayC";				
		public const string	CLASS_CData2DimArrayD						= "CData2DimArrayD";				
		public const string	CLASS_CData2DimArrayF						= "CData2DimArrayF";				
		public const string	CLASS_CData2DimArrayS						= "CData2DimArrayS";				
		public const string	CLASS_CData2DimArrayU						= "CData2DimArrayU";				
		public const string	CLASS_CData2DimArrayUS					= "CData2DimArrayUS";				
		public const string	CLASS_CBufferDisplayObject				= "CBufferDisplayObject";			
		public const string	CLASS_CFocusControl						= "CFocusControl";					
		public const string	CLASS_CHotSpotObject						= "CHotSpotObject";					
		public const string	CLASS_CHotSpotLine						= "CHotSpotLine";					
		public const string	CLASS_CHotSpotSymbol						= "CHotSpotSymbol";					
		public const string	CLASS_CHotSpotRange						= "CHotSpotRange";					
		public const string	CLASS_CHotSpotText						= "CHotSpotText";					
		public const string	CLASS_CImage							= "CImage";							
		public const string	CLASS_CImageData							= "CImageData";						
		public const string	CLASS_CLayoutableItem					= "CLayoutableItem";				
		public const string	CLASS_CPieChart							= "CPieChart";						
		public const string	CLASS_CPolygonList						= "CPolygonList";					
		public const string	CLASS_CStyleResourceTable				= "CStyleResourceTable";			
		public const string	CLASS_CSymbolResource					= "CSymbolResource";				
		public const string	CLASS_CZoomRect							= "CZoomRect";						
		public const string	CLASS_CAnnotation						= "CAnnotation";					
		public const string	CLASS_CHotSpotAnnotation					= "CHotSpotAnnotation";				
		public const string	CLASS_CColorLegend						= "CColorLegend";					
		public const string	CLASS_CColorMap						= "CColorMap";						
		public const string	CLASS_CColorPalette						= "CColorPalette";					
		public const string	CLASS_CHistogram						= "CHistogram";						
		public const string	CLASS_CToleranceBar						= "CToleranceBar";					
		public const string	CLASS_CChartDisplaySupplier				= "CChartDisplaySupplier";			
		public const string	CLASS_CFontResourceSet					= "CFontResourceSet";				
		public const string	CLASS_CMarkerExt						= "CMarkerExt";						
		public const string	CLASS_CStyleResourceSet					= "CStyleResourceSet";				
		public const string	CLASS_CZoomOverview						= "CZoomOverview";					
		public const string	CLASS_CCoordinateSystemPolar				= "CCoordinateSystemPolar";			
		public const string	CLASS_CCoordinateSystemSmith				= "CCoordinateSystemSmith";			
		public const string	CLASS_CGridPolar							= "CGridPolar";						
		public const string	CLASS_CGridSmith							= "CGridSmith";						
		public const string	CLASS_CFacChartCartesian					= "CFacChartCartesian";				
		public const string	CLASS_CFacChartPolar						= "CFacChartPolar";					
		public const string	CLASS_CFacChartSmith						= "CFacChartSmith";					
		public const string	CLASS_CFacColorMap						= "CFacColorMap";					
		public const string	CLASS_CFacCurve							= "CFacCurve";						
		public const string	CLASS_CFacHistogram						= "CFacHistogram";					
		public const string	CLASS_CFacMarker							= "CFacMarker";						
		public const string	CLASS_CFacAnnotation						= "CFacAnnotation";					
		public const string	CLASS_CFacLegend							= "CFacLegend";						
		public const string	CLASS_CWidgetProxy						= "CWidgetProxy";					
		/// <summary>
		/// The 3D class names start with C3D instead of C, and the same rule holds: each value is
		/// the constant name without CLASS_.
		/// </summary>
		public const string	CLASS_C3DAxisLabel						= "C3DAxisLabel";					
		public const string	CLASS_C3DChartDisplaySupplier				= "C3DChartDisplaySupplier";		
		public const string	CLASS_C3DCoordinateSystem				= "C3DCoordinateSystem";			
		public const string	CLASS_C3DCoordinateSystemCartesian		= "C3DCoordinateSystemCartesian";	
		public const string	CLASS_C3DCoordinateSystemCylindrical		= "C3DCoordinateSystemCylindrical";	
		public const string	CLASS_C3DCoordinateSystemSpherical		= "C3DCoordinateSystemSpherical";	
		public const string	CLASS_C3DDiagramArea						= "C3DDiagramArea";					
		public const string	CLASS_C3DGridCartesian					= "C3DGridCartesian";				
		public const string	CLASS_C3DHotSpotLine						= "C3DHotSpotLine";					
		public const string	CLASS_C3DHotSpotObject					= "C3DHotSpotObject";				
		public const string	CLASS_C3DHotSpotPlane					= "C3DHotSpotPlane";				
		public const string	CLASS_C3DHotSpotSymbol					= "C3DHotSpotSymbol";				
		public const string	CLASS_C3DHotSpotText						= "C3DHotSpotText";					
		public const string	CLASS_C3DMarkerExt						= "C3DMarkerExt";					
		public const string	CLASS_C3DShape							= "C3DShape";						
		public const string	CLASS_C3DShapeGeometrical				= "C3DShapeGeometrical";			
		public const string	CLASS_C3DShapeUserDefined				= "C3DShapeUserDefined";			
		public const string	CLASS_C3DSurface							= "C3DSurface";						
		
		/// <summary>
		/// W-prefixed factory names that resolve to CFac strings. The first six have exactly the
		/// values of CLASS_CFacChartCartesian, CLASS_CFacChartPolar, CLASS_CFacChartSmith,
		/// CLASS_CFacCurve, CLASS_CFacHistogram and CLASS_CFacMarker, so either constant yields the
		/// same string.
		/// </summary>
		public const string	CLASS_WFacChartCartesian					= "CFacChartCartesian";	
		public const string	CLASS_WFacChartPolar						= "CFacChartPolar";	
		public const string	CLASS_WFacChartSmith						= "CFacChartSmith";	
		public const string	CLASS_WFacCurve							= "CFacCurve";	
		public const string	CLASS_WFacHistogram						= "CFacHistogram";	
		public const string	CLASS_WFacMarker							= "CFacMarker";	
		/// <summary>
		/// The 3D factory names below have no CLASS_ counterpart in this class, and their values
		/// start with CFac3D, unlike the C3D class names above.
		/// </summary>
		public const string	CLASS_WFac3DChartCartesian				= "CFac3DChartCartesian";	
		public const string	CLASS_WFac3DChartSpherical				= "CFac3DChartSpherical";	
		public const string	CLASS_WFac3DChartCylindrical				= "CFac3DChartCylindrical";	
		public const string	CLASS_WFac3DCurve						= "CFac3DCurve";	
		public const string	CLASS_WFac3DMarker						= "CFac3DMarker";	
		public const string	CLASS_WFac3DSurface						= "CFac3DSurface";	
		
		
		
		/// <summary>
		/// Default object, style, font and layer ids. Each WFAC_ value is an id string of
		/// underscore-joined parts, and most mirror their constant name in mixed case. Pairs such
		/// as fill and border for the same rectangle are separate ids, so changing one leaves the
		/// other untouched.
		/// </summary>
		public const string	WFAC_STYLEFILL_RECTANGLE_WINDOWBACKGROUND	= "StyleFill_Rectangle_WindowBackground";
		public const string	WFAC_STYLEBORDER_RECTANGLE_WINDOWBACKGROUND	= "StyleBorder_Rectangle_WindowBackground";

		public const string	WFAC_STYLEFILL_RECTANGLE_DIAGRAMBACKGROUND	= "StyleFill_Rectangle_DiagramBackground";
		public const string	WFAC_STYLEBORDER_RECTANGLE_DIAGRAMBACKGROUND	= "StyleBorder_Rectangle_DiagramBackground";

		/// <summary>
		/// Grid line styles come in major and minor pairs. The tick marks on axis labels have their
		/// own major and minor pair, separate from the grid lines.
		/// </summary>
		public const string	WFAC_STYLELINE_GRID_MAJOR				= "StyleLine_Grid_Major";
		public const string	WFAC_STYLELINE_GRID_MINOR				= "StyleLine_Grid_Minor";
		public const string	WFAC_STYLELINE_AXIS						= "StyleLine_Axis";
		public const string	WFAC_STYLELINE_AXISLABEL_TICKMAJOR			= "StyleLine_AxisLabel_TickMajor";
		public const string	WFAC_STYLELINE_AXISLABEL_TICKMINOR			= "StyleLine_AxisLabel_TickMinor";

		/// <summary>
		/// Axis label text styles; the matching font ids WFAC_FONTLABEL_AXISLABEL_MAJOR and _MINOR
		/// come further down, so style and font are chosen through separate ids.
		/// </summary>
		public const string	WFAC_STYLELABEL_AXISLABEL_MAJOR			= "StyleLabel_AxisLabel_Major";
		public const string	WFAC_STYLELABEL_AXISLABEL_MINOR			= "StyleLabel_AxisLabel_Minor";
		
		/// <summary>
		/// A value ending in an underscore is a prefix, not a full id. WFAC_STYLELINE_CURVE_1 is
		/// exactly this prefix followed by 1, which shows the pattern of a number appended to the
		/// prefix.
		/// </summary>
		public const string	WFAC_STYLELINE_CURVE_					= "StyleLine_Curve_";
		public const string	WFAC_STYLELINE_CURVE_1					= "StyleLine_Curve_1";
		/// <summary>
		/// WFAC_STYLESYMBOL_CURVE_1 likewise equals this prefix with 1 appended.
		/// </summary>
		public const string	WFAC_STYLESYMBOL_CURVE_				= "StyleSymbol_Curve_";
		public const string	WFAC_STYLESYMBOL_CURVE_1				= "StyleSymbol_Curve_1";
		
		/// <summary>
		/// Another prefix ending in an underscore, with no numbered sibling constant in this class.
		/// </summary>
		public const string	WFAC_STYLEFILL_HISTOGRAM_				= "StyleFill_Histogram_";
		public const string	WFAC_STYLELABEL_HISTOGRAM_BARTEXT			= "StyleLabel_Histogram_BarText";
		
		/// <summary>
		/// Hot-spot symbol styles cover three roles, symbol marker, cursor and display line, plus
		/// one token style.
		/// </summary>
		public const string	WFAC_STYLESYMBOL_HOTSPOTSYMBOL_SYMBOLMARKER	= "StyleSymbol_HotSpotSymbol_SymbolMarker";
		public const string	WFAC_STYLESYMBOL_HOTSPOTSYMBOL_CURSOR		= "StyleSymbol_HotSpotSymbol_Cursor";
		public const string	WFAC_STYLESYMBOL_HOTSPOTSYMBOL_DISPLAYLINE	= "StyleSymbol_HotSpotSymbol_DisplayLine";
		public const string	WFAC_STYLETOKEN_HOTSPOTSYMBOL				= "StyleToken_HotSpotSymbol";
		
		public const string	WFAC_STYLELINE_HOTSPOTLINE_CURSOR			= "StyleLine_HotSpotLine_Cursor";
		public const string	WFAC_STYLELINE_HOTSPOTLINE_DISPLAYLINE		= "StyleLine_HotSpotLine_DisplayLine";
		public const string	WFAC_STYLETEXT_HOTSPOTTEXT_SYMBOLMARKER		= "StyleText_HotSpotText_SymbolMarker";
		public const string	WFAC_STYLETEXT_HOTSPOTTEXT_CURSOR			= "StyleText_HotSpotText_Cursor";
		
		/// <summary>
		/// The values spell out StyleZoomOverview where the constant names use ZOV; the plain zoom
		/// rectangle style has no Overview part.
		/// </summary>
		public const string	WFAC_STYLE_ZOV_FULLSCALE_RECT			= "StyleZoomOverview_Fullscale_Rect";
		public const string	WFAC_STYLE_ZOV_VIEWPORT_RECT			= "StyleZoomOverview_Viewport_Rect";
		public const string	WFAC_STYLE_ZOV_ZOOM_RECT				= "StyleZoomOverview_Zoom_Rect";
		public const string	WFAC_STYLE_ZOOMRECT					= "StyleZoomRect";
		
		/// <summary>
		/// Range hot-spot styles: a normal line, a selected line and a fill, each its own id.
		/// </summary>
		public const string	WFAC_STYLELINE_HOTSPOTRANGE			= "StyleLine_HotSpotRange";
		public const string	WFAC_STYLELINE_HOTSPOTRANGE_SELECTED		= "StyleLine_HotSpotRange_Selected";
		public const string	WFAC_STYLEFILL_HOTSPOTRANGE			= "StyleFill_HotSpotRange";
		
		/// <summary>
		/// This style id begins StyleFont_, while WFAC_FONT_ANNOTATION further down is the distinct
		/// id Font_Annotation; the two are not interchangeable.
		/// </summary>
		public const string	WFAC_STYLEFONT_ANNOTATION       			  = "StyleFont_Annotation";
		public const string	WFAC_STYLEFILL_ANNOTATION_TEXTRECTANGLE		= "StyleFill_Annotation_TextRectangle";
		public const string	WFAC_STYLEBORDER_ANNOTATION_TEXTRECTANGLE	= "StyleBorder_Annotation_TextRectangle";
		public const string	WFAC_STYLELINE_ANNOTATION_ARROW           = "StyleLine_Annotation_Arrow";
		public const string	WFAC_STYLELINE_ANNOTATION_ADDITIONALLINE	= "StyleLine_Annotation_AdditionalLine";
		public const string	WFAC_STYLELINE_ANNOTATION_INNERDISTANCELINE = "StyleLine_Annotation_InnerDistanceLine";
		
		/// <summary>
		/// Also a prefix ending in an underscore, parallel to the curve style prefixes above.
		/// </summary>
		public const string	WFAC_SYMBOL_CURVE_					= "Symbol_Curve_";
		
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_SYMBOLMARKER		= "Symbol_HotSpotSymbol_SymbolMarker";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_CURSOR			= "Symbol_HotSpotSymbol_Cursor";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_DISPLAYLINE		= "Symbol_HotSpotSymbol_DisplayLine";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_RANGEMARKER		= "Symbol_HotSpotSymbol_RangeMarker";
		
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_BOTH         = "Symbol_HotSpotSymbol_MoveHandle_Both";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_HORIZONTAL   = "Symbol_HotSpotSymbol_MoveHandle_Horizontal";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_MOVEHANDLE_VERTICAL     = "Symbol_HotSpotSymbol_MoveHandle_Vertical";
		
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWRIGHT        = "Symbol_HotSpotSymbol_SwitchArrowRight";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWTOPRIGHT     = "Symbol_HotSpotSymbol_SwitchArrowTopRight";
		public const string	WFAC_SYMBOL_HOTSPOTSYMBOL_SWITCHARROWTOP          = "Symbol_HotSpotSymbol_SwitchArrowTop";
		
		/// <summary>
		/// Style table ids use the shorter StyleTable_ prefix in their values even though the
		/// constant names say STYLERESOURCETABLE.
		/// </summary>
		public const string	WFAC_STYLERESOURCETABLE_STATELINE			= "StyleTable_StateLine";
		public const string	WFAC_STYLERESOURCETABLE_STATEFILL			= "StyleTable_StateFill";
		
		public const string	WFAC_FONTLABEL_AXISLABEL_MAJOR			= "FontLabel_AxisLabel_Major";
		public const string	WFAC_FONTLABEL_AXISLABEL_MINOR			= "FontLabel_AxisLabel_Minor";
		public const string	WFAC_FONTLABEL_HISTOGRAM_BARTEXT			= "FontLabel_Histogram_BarText";
		
		public const string	WFAC_FONTTOKEN_HOTSPOTSYMBOL				= "FontToken_HotSpotSymbol";
		public const string	WFAC_FONT_HOTSPOTTEXT_SYMBOLMARKER		= "Font_HotSpotText_SymbolMarker";
		public const string	WFAC_FONT_HOTSPOTTEXT_CURSOR				= "Font_HotSpotText_Cursor";
		public const string	WFAC_FONT_ANNOTATION					    = "Font_Annotation";
		
		/// <summary>
		/// Layer description ids. The four buffer ids come as color-alpha and counter kinds, and
		/// each has a _Decay variant that is a separate id.
		/// </summary>
		public const string	WFAC_LAYERDESCRIPTION_BACKGROUND			= "LayerDescription_Background";
		public const string	WFAC_LAYERDESCRIPTION_CURVES				= "LayerDescription_Curves";
		public const string	WFAC_LAYERDESCRIPTION_LEGENDS				= "LayerDescription_Legends";
		public const string	WFAC_LAYERDESCRIPTION_EXCLUSIVEMARKERS		= "LayerDescription_ExclusiveMarkers";
		public const string	WFAC_LAYERDESCRIPTION_TOUCH				= "LayerDescription_Touch";
		public const string	WFAC_LAYERDESCRIPTION_BUFFER_COLOR_ALPHA		= "LayerDescription_Buffer_ColorAlpha";
		public const string	WFAC_LAYERDESCRIPTION_BUFFER_COLOR_ALPHA_DECAY	= "LayerDescription_Buffer_ColorAlpha_Decay";
		public const string	WFAC_LAYERDESCRIPTION_BUFFER_COUNTER			= "LayerDescription_Buffer_Counter";
		public const string	WFAC_LAYERDESCRIPTION_BUFFER_COUNTER_DECAY	= "LayerDescription_Buffer_Counter_Decay";
		
		public const string	WFAC_COLORPALETTE_BUFFERMODE				= "ColorPalette_BufferMode";
		
		public const string	WFAC_LABELFORMATTER_CARTESIAN				= "LabelFormatter_Cartesian";
		
		/// <summary>
		/// Context group ids; the last four add _3D to the 2D names for grids, axis labels, curves
		/// and markers.
		/// </summary>
		public const string	WFAC_CONTEXTGROUP_CHARTORDER				= "ContextGroup_ChartOrder";
		public const string	WFAC_CONTEXTGROUP_CHART					= "ContextGroup_Chart";
		public const string	WFAC_CONTEXTGROUP_OBJECTORDER				= "ContextGroup_ObjectOrder";
		public const string	WFAC_CONTEXTGROUP_RECTANGLES				= "ContextGroup_Rectangles";
		public const string	WFAC_CONTEXTGROUP_GRIDS					= "ContextGroup_Grids";
		public const string	WFAC_CONTEXTGROUP_AXISLABELS				= "ContextGroup_AxisLabels";
		public const string	WFAC_CONTEXTGROUP_CURVES					= "ContextGroup_Curves";
		public const string	WFAC_CONTEXTGROUP_MARKERS					= "ContextGroup_Markers";
		public const string	WFAC_CONTEXTGROUP_LEGENDS					= "ContextGroup_Legends";
		public const string	WFAC_CONTEXTGROUP_TOUCH					= "ContextGroup_Touch";
		public const string	WFAC_CONTEXTGROUP_GRIDS_3D				= "ContextGroup_Grids_3D";
		public const string	WFAC_CONTEXTGROUP_AXISLABELS_3D			= "ContextGroup_AxisLabels_3D";
		public const string	WFAC_CONTEXTGROUP_CURVES_3D				= "ContextGroup_Curves_3D";
		public const string	WFAC_CONTEXTGROUP_MARKERS_3D				= "ContextGroup_Markers_3D";
		
		public const string	WFAC_LAYOUTCELL_WINDOWBACKGROUND			= "LayoutCell_WindowBackground";
		
		public const string	WFAC_RECTANGLE_DIAGRAMBACKGROUND			= "Rectangle_DiagramBackground";
		public const string	WFAC_RECTANGLE_WINDOWBACKGROUND			= "Rectangle_WindowBackground";
		
		public const string	WFAC_TEXTRECTANGLE_CHARTTITLE				= "TextRectangle_ChartTitle";
		
		/// <summary>
		/// Scale ids for cartesian X and Y and for polar angular and radial; the 3D scale ids
		/// follow further down.
		/// </summary>
		public const string	WFAC_SCALE_CARTESIANX						= "Scale_CartesianX";
		public const string	WFAC_SCALE_CARTESIANY						= "Scale_CartesianY";
		public const string	WFAC_SCALE_POLARANGULAR					= "Scale_PolarAngular";
		public const string	WFAC_SCALE_POLARRADIAL					= "Scale_PolarRadial";
		
		public const string	WFAC_GRIDCARTESIAN_X						= "GridCartesian_X";
		public const string	WFAC_GRIDCARTESIAN_Y						= "GridCartesian_Y";
		
		public const string	WFAC_GRIDPOLAR_ANGULAR					= "GridPolar_Angular";
		public const string	WFAC_GRIDPOLAR_RADIAL					= "GridPolar_Radial";
		
		public const string	WFAC_GRIDSMITH_REAL						= "GridSmith_Real";
		public const string	WFAC_GRIDSMITH_IMAGINARY					= "GridSmith_Imaginary";
		
		/// <summary>
		/// Cartesian axis label ids cover the same six placements for X and for Y: StandardInside,
		/// OppositeInside, OppositeOutside, StandardOutside, InsidePhysical and InsideCentered.
		/// </summary>
		public const string	WFAC_AXISLABEL_CARTESIANXSTANDARDINSIDE	= "AxisLabel_CartesianXStandardInside";
		public const string	WFAC_AXISLABEL_CARTESIANXOPPOSITEINSIDE	= "AxisLabel_CartesianXOppositeInside";
		public const string	WFAC_AXISLABEL_CARTESIANXOPPOSITEOUTSIDE	= "AxisLabel_CartesianXOppositeOutside";
		public const string	WFAC_AXISLABEL_CARTESIANXSTANDARDOUTSIDE	= "AxisLabel_CartesianXStandardOutside";
		public const string	WFAC_AXISLABEL_CARTESIANXINSIDEPHYSICAL	= "AxisLabel_CartesianXInsidePhysical";
		public const string	WFAC_AXISLABEL_CARTESIANXINSIDECENTERED	= "AxisLabel_CartesianXInsideCentered";
		public const string	WFAC_AXISLABEL_CARTESIANYSTANDARDINSIDE	= "AxisLabel_CartesianYStandardInside";
		public const string	WFAC_AXISLABEL_CARTESIANYOPPOSITEINSIDE	= "AxisLabel_CartesianYOppositeInside";
		public const string	WFAC_AXISLABEL_CARTESIANYOPPOSITEOUTSIDE	= "AxisLabel_CartesianYOppositeOutside";
		public const string	WFAC_AXISLABEL_CARTESIANYSTANDARDOUTSIDE	= "AxisLabel_CartesianYStandardOutside";
		public const string	WFAC_AXISLABEL_CARTESIANYINSIDEPHYSICAL	= "AxisLabel_CartesianYInsidePhysical";
		public const string	WFAC_AXISLABEL_CARTESIANYINSIDECENTERED	= "AxisLabel_CartesianYInsideCentered";
		public const string	WFAC_AXISLABEL_POLARANGULAR				= "AxisLabel_PolarAngular";
		public const string	WFAC_AXISLABEL_POLARRADIAL				= "AxisLabel_PolarRadial";
		public const string	WFAC_AXISLABEL_SMITHREAL					= "AxisLabel_SmithReal";
		public const string	WFAC_AXISLABEL_SMITHIMAGINARY				= "AxisLabel_SmithImaginary";
		
		/// <summary>
		/// Ids for single objects: focus control, offset manager, diagram area, zoom overview and
		/// zoom rectangle.
		/// </summary>
		public const string	WFAC_FOCUSCTRL							= "FocusCtrl";
		public const string	WFAC_OFFSETMANAGER						= "OffsetManager";
		public const string	WFAC_DIAGRAMAREA							= "DiagramArea";
		public const string	WFAC_ZOOMOVERVIEW						= "ZoomOverview";
		public const string	WFAC_ZOOMRECT							= "ZoomRect";
		
		/// <summary>
		/// Polygon list ids use the short PL_ prefix in their values. X and Y each have Max, Min
		/// and Center variants for Scale and for View, twelve ids in all, plus one pan id.
		/// </summary>
		public const string	WFAC_POLYGONLIST_XSCALEMAX				= "PL_XScaleMax";
		public const string	WFAC_POLYGONLIST_XVIEWMAX					= "PL_XViewMax";
		public const string	WFAC_POLYGONLIST_XSCALEMIN				= "PL_XScaleMin";
		public const string	WFAC_POLYGONLIST_XVIEWMIN					= "PL_XViewMin";
		public const string	WFAC_POLYGONLIST_XSCALECENTER				= "PL_XScaleCenter";
		public const string	WFAC_POLYGONLIST_XVIEWCENTER				= "PL_XViewCenter";
		
		public const string	WFAC_POLYGONLIST_YSCALEMAX				= "PL_YScaleMax";
		public const string	WFAC_POLYGONLIST_YVIEWMAX					= "PL_YViewMax";
		public const string	WFAC_POLYGONLIST_YSCALEMIN				= "PL_YScaleMin";
		public const string	WFAC_POLYGONLIST_YVIEWMIN					= "PL_YViewMin";
		public const string	WFAC_POLYGONLIST_YSCALECENTER				= "PL_YScaleCenter";
		public const string	WFAC_POLYGONLIST_YVIEWCENTER				= "PL_YViewCenter";
		
		public const string	WFAC_POLYGONLIST_VIEWPAN 				= "PL_ViewPan";
		
		public const string	WFAC_HISTOGRAM							= "Histogram";
		
		public const string	WFAC_CURVECARTESIAN						= "CurveCartesian";
		
		public const string	WFAC_COLORMAP							= "ColorMap";
		public const string	WFAC_COLORMAP_COLORPALETTE				= "ColorMap_ColorPalette";
		
		/// <summary>
		/// Hot-spot symbol and hot-spot text ids share the role names SymbolMarker, Cursor,
		/// DisplayLine and RangeMarker, so one role has both a symbol id and a text id.
		/// </summary>
		public const string	WFAC_HOTSPOTSYMBOL_SYMBOLMARKER			= "HotSpotSymbol_SymbolMarker";
		public const string	WFAC_HOTSPOTSYMBOL_CURSOR					= "HotSpotSymbol_Cursor";
		public const string	WFAC_HOTSPOTSYMBOL_DISPLAYLINE			= "HotSpotSymbol_DisplayLine";
		public const string	WFAC_HOTSPOTSYMBOL_RANGEMARKER			= "HotSpotSymbol_RangeMarker";
		
		/// <summary>
		/// Hot-spot line ids exist for cursor and display line, plus additional vertical and
		/// horizontal marker lines.
		/// </summary>
		public const string	WFAC_HOTSPOTLINE_CURSOR					= "HotSpotLine_Cursor";
		public const string	WFAC_HOTSPOTLINE_DISPLAYLINE				= "HotSpotLine_DisplayLine";
		public const string	WFAC_HOTSPOTLINE_MARKER_ADDITIONAL_VERT	= "HotSpotLine_Marker_Additional_Vert";
		public const string	WFAC_HOTSPOTLINE_MARKER_ADDITIONAL_HOR	= "HotSpotLine_Marker_Additional_Hor";

		public const string	WFAC_HOTSPOTTEXT_SYMBOLMARKER				= "HotSpotText_SymbolMarker";
		public const string	WFAC_HOTSPOTTEXT_CURSOR					= "HotSpotText_Cursor";
		public const string	WFAC_HOTSPOTTEXT_DISPLAYLINE				= "HotSpotText_DisplayLine";
		public const string	WFAC_HOTSPOTTEXT_RANGEMARKER				= "HotSpotText_RangeMarker";
		
		public const string	WFAC_HOTSPOTRANGE_RANGEMARKER				= "HotSpotRange_RangeMarker";
		
		public const string	WFAC_HOTSPOTSYMBOL_ADDITIONALTRACEPOINT	= "HotSpotSymbol_AdditionalTracePoint";
		public const string	WFAC_HOTSPOTOBJECT_ADDITIONALTRACEPOINT	= "HotSpotObject_AdditionalTracePoint";
		
		public const string	WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_BOTHDIRECTIONS	= "HotSpotSymbol_MarkerMoveHandle_BothDirections";
		public const string	WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_HORIZONTAL		= "HotSpotSymbol_MarkerMoveHandle_Horizontal";
		public const string	WFAC_HOTSPOTSYMBOL_MARKERMOVEHANDLE_VERTICAL		= "HotSpotSymbol_MarkerMoveHandle_Vertical";
		public const string	WFAC_HOTSPOTOBJECT_MARKERMOVEHANDLE				= "HotSpotObject_MarkerMoveHandle";
		
		public const string	WFAC_HOTSPOTOBJECT_ADDITIONALLINE_VERT		  = "HotSpotObject_AdditionalLineVert";
		public const string	WFAC_HOTSPOTOBJECT_ADDITIONALLINE_HOR		   	= "HotSpotObject_AdditionalLineHor";
		
		public const string	WFAC_ANNOTATION							  = "Annotation";
		public const string	WFAC_HOTSPOTANNOTATION_POINT				  = "HotSpotAnnotation_Point";
		public const string	WFAC_HOTSPOTANNOTATION_DISTANCE_HORIZONTAL   = "HotSpotAnnotation_Distance_Horizontal";
		public const string	WFAC_HOTSPOTANNOTATION_DISTANCE_VERTICAL     = "HotSpotAnnotation_Distance_Vertical";
		
		
		public const string	WFAC_LEGEND = "Legend";
		public const string	WFAC_STYLELINE_LEGEND_GROUPSEPARATOR = "StyleLine_Legend_GroupSeparator";
		
		/// <summary>
		/// Marker extension ids for the same four roles as the hot-spot symbols.
		/// </summary>
		public const string	WFAC_MARKEREXT_SYMBOLMARKER				= "MarkerExt_SymbolMarker";
		public const string	WFAC_MARKEREXT_CURSOR					= "MarkerExt_Cursor";
		public const string	WFAC_MARKEREXT_DISPLAYLINE				= "MarkerExt_DisplayLine";
		public const string	WFAC_MARKEREXT_RANGEMARKER				= "MarkerExt_RangeMarker";
		
		public const string	WFAC_CDSUPPLIER							= "CDSupplier";
		
		
		/// <summary>
		/// 3D style ids: wall fill, label styles, grid line styles including axis and boundary, and
		/// tick styles.
		/// </summary>
		public const string	WFAC_STYLEFILL_GRID_3D_WALL				= "StyleFill_Grid_3D_Wall";
		
		public const string	WFAC_STYLELABEL_AXISLABEL_3D_MAJOR		= "StyleLabel_AxisLabel_3D_Major";
		public const string	WFAC_STYLELABEL_AXISLABEL_3D_MINOR		= "StyleLabel_AxisLabel_3D_Minor";
		
		public const string	WFAC_STYLELINE_GRID_3D_MAJOR				= "StyleLine_Grid_3D_Major";
		public const string	WFAC_STYLELINE_GRID_3D_MINOR				= "StyleLine_Grid_3D_Minor";
		public const string	WFAC_STYLELINE_GRID_3D_AXIS				= "StyleLine_Grid_3D_Axis";
		public const string	WFAC_STYLELINE_GRID_3D_BOUNDARY			= "StyleLine_Grid_3D_Boundary";
		public const string	WFAC_STYLELINE_AXISLABEL_3D_TICKMAJOR		= "StyleLine_AxisLabel_3D_TickMajor";
		public const string	WFAC_STYLELINE_AXISLABEL_3D_TICKMINOR		= "StyleLine_AxisLabel_3D_TickMinor";
		
		public const string	WFAC_FONTLABEL_AXISLABEL_3D_MAJOR			= "FontLabel_AxisLabel_3D_Major";
		public const string	WFAC_FONTLABEL_AXISLABEL_3D_MINOR			= "FontLabel_AxisLabel_3D_Minor";
		
		public const string	WFAC_LAYERDESCRIPTION_3D					= "LayerDescription_3D";
		
		/// <summary>
		/// 3D scale ids; the cylindrical and the spherical systems each have three, one per
		/// coordinate.
		/// </summary>
		public const string	WFAC_SCALE_3DCARTESIAN					= "Scale_3DCartesian";
		public const string	WFAC_SCALE_3DCYLINDRICAL_AZIMUTHPHI		= "Scale_3DCylindricalAzimuthPhi";
		public const string	WFAC_SCALE_3DCYLINDRICAL_HEIGHT			= "Scale_3DCylindricalHeight";
		public const string	WFAC_SCALE_3DCYLINDRICAL_RADIUS			= "Scale_3DCylindricalRadius";
		public const string	WFAC_SCALE_3DSPHERICAL_POLARTHETA			= "Scale_3DSphericalPolarTheta";
		public const string	WFAC_SCALE_3DSPHERICAL_AZIMUTHPHI			= "Scale_3DSphericalAzimuthPhi";
		public const string	WFAC_SCALE_3DSPHERICAL_RADIUS			= "Scale_3DSphericalRadius";
		
		public const string	WFAC_GRID_3DCARTESIAN					= "Grid_3DCartesian";
		public const string	WFAC_GRID_3DCYLINDRICALX					= "Grid_3DCylindricalX";
		public const string	WFAC_GRID_3DCYLINDRICALY					= "Grid_3DCylindricalY";
		public const string	WFAC_GRID_3DCYLINDRICALZ					= "Grid_3DCylindricalZ";
		public const string	WFAC_GRID_3DCYLINDRICALZ_AXIS				= "Grid_3DCylindricalZ_Axis";
		public const string	WFAC_GRID_3DSPHERICALX					= "Grid_3DSphericalX";
		public const string	WFAC_GRID_3DSPHERICALY					= "Grid_3DSphericalY";
		public const string	WFAC_GRID_3DSPHERICALZ					= "Grid_3DSphericalZ";
		
		public const string	WFAC_DIAGRAMAREA_3D						= "DiagramArea_3D";
		
		/// <summary>
		/// 3D coordinate system ids, one each for cartesian, cylindrical and spherical.
		/// </summary>
		public const string	WFAC_COORDINATESYSTEM_3DCARTESIAN			= "CoordinateSystem_3DCartesian";
		public const string	WFAC_COORDINATESYSTEM_3DCYLINDRICAL		= "CoordinateSystem_3DCylindrical";
		public const string	WFAC_COORDINATESYSTEM_3DSPHERICAL			= "CoordinateSystem_3DSpherical";
		
		public const string	WFAC_AXISLABEL_3DCARTESIAN_STANDARD		= "AxisLabel_3DCartesianStandard";
		public const string	WFAC_AXISLABEL_3DCYLINDRICAL_STANDARD		= "AxisLabel_3DCylindricalStandard";
		public const string	WFAC_AXISLABEL_3DSPHERICAL_STANDARD		= "AxisLabel_3DSphericalStandard";
		
		/// <summary>
		/// 3D marker and hot-spot ids; the line, text and plane ones have spherical variants.
		/// </summary>
		public const string	WFAC_MARKER3DEXT_SYMBOLMARKER			= "Marker3DExt_SymbolMarker";
		public const string	WFAC_MARKER3DEXT_CURSOR					= "Marker3DExt_Cursor";
		
		public const string	WFAC_HOTSPOT3DSYMBOL_SYMBOLMARKER			= "HotSpot3DSymbol_SymbolMarker";
		public const string	WFAC_HOTSPOT3DSYMBOL_CURSOR				= "HotSpot3DSymbol_Cursor";
		
		public const string	WFAC_HOTSPOT3DLINE_SYMBOLMARKER			= "HotSpot3DLine_SymbolMarker";
		public const string	WFAC_HOTSPOT3DLINE_CURSOR					= "HotSpot3DLine_Cursor";
		public const string	WFAC_HOTSPOT3DLINE_SYMBOLMARKER_SPHERICAL	= "HotSpot3DLine_SymbolMarker_Spherical";
		public const string	WFAC_HOTSPOT3DLINE_CURSOR_SPHERICAL		= "HotSpot3DLine_Cursor_Spherical";
		/// <summary>
		/// The values put 3DHotSpotLine and Groundmarks in a different order than the constant
		/// names do, so a search by value must use the value text, not the name.
		/// </summary>
		public const string	WFAC_STYLELINE_HOTSPOT3DLINE_GROUNDMARKS_SYMBOLMARKER	= "StyleLine_3DHotSpotLine_SymbolMarker_Groundmarks";
		public const string	WFAC_STYLELINE_HOTSPOT3DLINE_GROUNDMARKS_CURSOR		= "StyleLine_3DHotSpotLine_Cursor_Groundmarks";

		public const string	WFAC_HOTSPOT3DTEXT_SYMBOLMARKER			= "HotSpot3DText_SymbolMarker";
		public const string	WFAC_HOTSPOT3DTEXT_CURSOR					= "HotSpot3DText_Cursor";
		public const string	WFAC_HOTSPOT3DTEXT_SYMBOLMARKER_SPHERICAL	= "HotSpot3DText_SymbolMarker_Spherical";
		public const string	WFAC_HOTSPOT3DTEXT_CURSOR_SPHERICAL		= "HotSpot3DText_Cursor_Spherical";
		
		public const string	WFAC_HOTSPOT3DPLANE_PLANEMARKER			= "HotSpot3DPlane_PlaneMarker";
		public const string	WFAC_STYLELINE_HOTSPOT3DPLANE				= "StyleLine_HotSpot3DPlane";
		public const string	WFAC_STYLEFILL_HOTSPOT3DPLANE				= "StyleFill_HotSpot3DPlane";
		/// <summary>
		/// Spherical plane ids append Spherical with no underscore, while the spherical line and
		/// text ids above append _Spherical.
		/// </summary>
		public const string	WFAC_HOTSPOT3DPLANE_PLANEMARKER_SPHERICAL	= "HotSpot3DPlane_PlaneMarkerSpherical";
		public const string	WFAC_STYLELINE_HOTSPOT3DPLANE_SPHERICAL	= "StyleLine_HotSpot3DPlaneSpherical";
		public const string	WFAC_STYLEFILL_HOTSPOT3DPLANE_SPHERICAL	= "StyleFill_HotSpot3DPlaneSpherical";
		
		/// <summary>
		/// The 3D surface and curve ids put 3D after the noun (Surface3D, Curve3D), the reverse of
		/// the constant names.
		/// </summary>
		public const string	WFAC_3DSURFACE						= "Surface3D";
		public const string	WFAC_3DSURFACE_COLORPALETTE			= "Surface3D_ColorPalette";
		/// <summary>
		/// This value ends in an underscore and so is a prefix, like the curve style prefixes.
		/// </summary>
		public const string	WFAC_STYLEFILL_3DSURFACSLICE_			= "StyleFill_3DSurfaceSlice_";
		
		public const string	WFAC_3DCURVE						= "Curve3D";
		public const string	WFAC_3DCURVE_COLORPALETTE				= "Curve3D_ColorPalette";
		public const string	WFAC_SYMBOL_3DCURVE					= "Symbol_3DCurve";
		
		/// <summary>
		/// Data format names for drag and drop. The hot-spot format is the general one followed by
		/// /HotSpotValues; since one starts with the other, only an exact string comparison tells
		/// them apart.
		/// </summary>
		public const string DragApplicationId = "application/CalteVik";
		public const string DragApplicationHotSpotId = "application/CalteVik/HotSpotValues";


		/// <summary>
		/// Designer label created in InitializeComponent, showing the text ChartOutput.
		/// </summary>
		private System.Windows.Forms.Label label1;

		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Core object that almost every chart method forwards to. The constructors set it to null,
		/// so those wrappers rely on it being assigned during initialization; before that they
		/// throw NullReferenceException.
		/// </summary>
		internal  WChartDisplayCore m_pWCDCore;
	
	/// <summary>
	/// Native supplier pointers, both null after the constructors' field setup; AddFromXml calls
	/// UpdateWCDSupplier after loading XML.
	/// </summary>
	internal  unsafe  CWChartDisplaySupplier*	m_pWCDSupplier;
	internal unsafe CalteVik.IChartDisplaySupplier* m_pIChartDisplaySupplier;
		internal ContextMenuStrip m_pCurrentContextMenu;
		internal Stopwatch m_MyStopwatch;
		/// <summary>
		/// Maps each clone origin id to its CloneUsers counters. The constructors do not create
		/// this dictionary, so RequestUniqueNameForClone and ReleaseNameForClone need it assigned
		/// first.
		/// </summary>
		internal Dictionary<string, CloneUsers> m_CloneOriginIds;

		/// <summary>
		/// Counters for one clone origin id: iUserCount is the number of names handed out and not
		/// yet released, iNamesCount the highest suffix number issued so far (starting at 1 for the
		/// bare id and never lowered), and bOriginNameUsed whether the bare origin id is taken.
		/// </summary>
		internal class CloneUsers
		{
			public int iUserCount ;
			public int iNamesCount ;
			public bool bOriginNameUsed ;
		}


		/// <summary>
		/// WndProc passes WM_TOUCH to the pinch recognizer only while this is not PIM_None and the
		/// recognizer exists.
		/// </summary>
		private PinchMode m_ePinchMode;
		private WPinchGestureRecognizer m_pPinchGestureRecognizer;
		private WChartDisplayEventMapper m_pWChartDisplayEventMapper;
		
		/// <summary>
		/// Number of leading context menu entries that WChartDisplay_ContextMenuClosed puts back;
		/// zero makes that handler do nothing.
		/// </summary>
		private int m_iStaticContextMenuEntriesCount;

		/// <summary>
		/// Single general-purpose timer managed by AddTimer and RemoveTimer; only one timeout can
		/// run at a time, and its id is always 1.
		/// </summary>
		private System.Windows.Forms.Timer m_myTimer;
		private bool m_bTimerIsPeriodic;
		private int m_iTimerId;
		private bool m_bTimerRunning;
		/// <summary>
		/// Update tick timer, created on the first change from a zero to a nonzero update delay and
		/// kept afterwards; it ticks every 16 ms into UpdateTimerEventProcessor.
		/// </summary>
		private System.Windows.Forms.Timer m_myUpdateTimer;
		
		/// <summary>
		/// Time stamp of the last update; TriggerOneUpdate resets it to zero.
		/// </summary>
		private long m_iLastUpdate;
		private bool m_bInUpdate;
		private bool m_bNeedFollowupUpdate;
		/// <summary>
		/// Pending-work flag. It starts true in the constructors, and SetUpdate(true), SetChanged,
		/// TriggerOneUpdate and a change away from a zero update delay all set it again.
		/// </summary>
		private bool m_bChanges;
		/// <summary>
		/// Zero means no update timer is started; SetUpdateDelayTimeMS starts the 16 ms timer when
		/// this leaves zero and stops it when it returns to zero.
		/// </summary>
		private int m_iUpdateDelayTimeMS;
		
		private long m_iLastRefresh;
		private int m_iRefreshDelayTimeMS;
		
		private PerformanceDisplay m_ePerformanceDisplay;
		private int m_iFrameCount;
		private double m_dRenderTime;
		private double m_dBlitterTime;
		private double m_dCopyToBitmapTime;
		
		long m_iFirstTime;

		/// <summary>
		/// Context menu actions keyed by ContextMenuActions. The constructors leave it null, and
		/// PopulateDefaultContextMenuActions clears and refills whatever dictionary it holds.
		/// </summary>
		internal Dictionary<ContextMenuActions, ContextMenuActionDescription> m_AllowedContextMenuActions;
		internal bool m_bUseContextMenuSeparator;
		internal bool m_bUseKeyboardFocus;
		internal bool m_bDragObjectsUseTextData;

		/// <summary>
		/// Resources referenced by this control; CheckAddReferencedResource keeps nulls and
		/// duplicates out.
		/// </summary>
		internal List<IResourceHelper> m_ReferencedResources;
		
		private bool m_bUseOpenGL;

		/// <summary>
		/// m_bUpdatesEnabled decides whether SetChanged triggers an update; m_bOneUpdate records
		/// that TriggerOneUpdate turned updates on for one pass.
		/// </summary>
		private bool m_bUpdatesEnabled;
		private bool m_bOneUpdate;

		private unsafe  CWErrorHandler* m_pErrorHandler;

		private Microsoft.Win32.UserPreferenceChangedEventHandler m_UserPrefChanged;

		/// <summary>
		/// Mouse start position, -1 on both axes after construction.
		/// </summary>
		float m_fMouseStartPosX, m_fMouseStartPosY;

		/// <summary>
		/// False only when the control is built with WChartDisplay(false); the parameterless
		/// constructor sets it true.
		/// </summary>
		bool m_bWithGuiHandlers;

		/// <summary>
		/// Drag cursor used by WChartDisplay_GiveFeedback when m_bShowDragIcon is true and the drag
		/// effect includes Copy or Move.
		/// </summary>
		private System.Windows.Forms.Cursor m_CurrentCursor;
		private bool m_bShowDragIcon;
		/// <summary>
		/// WPF output image (System.Windows.Controls.Image) on the WPF path only. Typed object so that
		/// the class loads where WPF is absent (Mono); the WPF path casts it.
		/// </summary>
		private object m_pOutputImage;
		private unsafe CWRenderBitmap* m_pRenderBitmap;
		/// <summary>
		/// WPF bitmap (System.Windows.Media.Imaging.WriteableBitmap) behind m_pOutputImage; typed
		/// object for the same reason.
		/// </summary>
		private object m_pWriteableBitmap;

	/// <summary>
	/// Delegate instances kept in fields so that the same delegate added to Tick can later be
	/// removed with -=, as RemoveTimer does.
	/// </summary>
	EventHandler m_MyTimerHandler;
	EventHandler m_MyUpdateTimerHandler;
	ToolStripDropDownClosedEventHandler m_ContextMenuChangedHandler;
		
	/// <summary>
	/// Builds the control with or without GUI handlers, as recorded in m_bWithGuiHandlers;
	/// otherwise it matches the parameterless constructor.
	/// </summary>
	public unsafe WChartDisplay(Boolean bWithGuiHandlers)
	{
		// Start values before initialization runs: no core or supplier, no timers, updates enabled
		// with changes pending, performance display off, OpenGL requested, and drag objects using
		// text data.
		m_pWCDCore=null;
		m_pWCDSupplier=null;
		m_pIChartDisplaySupplier=null;
		m_pCurrentContextMenu=null;
		m_ePinchMode=PinchMode.PIM_None;
		m_pPinchGestureRecognizer=null;
		m_pWChartDisplayEventMapper=null;
		m_iStaticContextMenuEntriesCount=0;
		m_myTimer=null;
		m_bTimerIsPeriodic=false;
		m_iTimerId=0;
		m_bTimerRunning=false;
		m_myUpdateTimer=null;
		m_iLastUpdate=0L;
		m_bInUpdate=false;
		m_bNeedFollowupUpdate=false;
		m_bChanges=true;
		m_iUpdateDelayTimeMS=0;
		m_iLastRefresh=0L;
		m_iRefreshDelayTimeMS=0;
		m_ePerformanceDisplay=PerformanceDisplay.PD_OFF;
		m_iFrameCount=0;
		m_dRenderTime=0;
		m_dBlitterTime=0;
		m_dCopyToBitmapTime=0;
		m_AllowedContextMenuActions=  null;
		m_bUseContextMenuSeparator=true;
		m_bUseKeyboardFocus=false;
		m_bDragObjectsUseTextData=true;
		m_ReferencedResources=new List<IResourceHelper>();
		m_bUseOpenGL=true;
		m_bUpdatesEnabled=true;
		m_bOneUpdate=false;
		m_fMouseStartPosX=-1;
		m_fMouseStartPosY=-1;
		m_bWithGuiHandlers=bWithGuiHandlers;
		m_CurrentCursor=null;
		m_bShowDragIcon=false;
		m_pOutputImage=null;
		m_pRenderBitmap=null;
		m_pWriteableBitmap=null;

		// bCallDispose becomes true only after DoInitializeWChartDisplay returns. If that throws,
		// the finally block calls base.Dispose(true), not this class's override, so DoDispose does
		// not run for the half-built instance, and the exception still propagates to the caller.
		bool bCallDispose=false;
		try
		{
			DoInitializeWChartDisplay();
			bCallDispose=true;
		}
		finally
		{
		    if (bCallDispose!=true)
			    base.Dispose(true);
		}
	}
	/// <summary>
	/// Same setup as the other constructor, with m_bWithGuiHandlers fixed to true.
	/// </summary>
	public unsafe WChartDisplay()
	{
		m_pWCDCore=null;
		m_pWCDSupplier=null;
		m_pIChartDisplaySupplier=null;
		m_pCurrentContextMenu=null;
		m_ePinchMode=PinchMode.PIM_None;
		m_pPinchGestureRecognizer=null;
		m_pWChartDisplayEventMapper=null;
		m_iStaticContextMenuEntriesCount=0;
		m_myTimer=null;
		m_bTimerIsPeriodic=false;
		m_iTimerId=0;
		m_bTimerRunning=false;
		m_myUpdateTimer=null;
		m_iLastUpdate=0L;
		m_bInUpdate=false;
		m_bNeedFollowupUpdate=false;
		m_bChanges=true;
		m_iUpdateDelayTimeMS=0;
		m_iLastRefresh=0L;
		m_iRefreshDelayTimeMS=0;
		m_ePerformanceDisplay=PerformanceDisplay.PD_OFF;
		m_iFrameCount=0;
		m_dRenderTime=0;
		m_dBlitterTime=0;
		m_dCopyToBitmapTime=0;
		m_AllowedContextMenuActions=null;
		m_bUseContextMenuSeparator=true;
		m_bUseKeyboardFocus=false;
		m_bDragObjectsUseTextData=true;
		m_ReferencedResources=new List<IResourceHelper>();
		m_bUseOpenGL=true;
		m_bUpdatesEnabled=true;
		m_bOneUpdate=false;
		m_fMouseStartPosX=-1;
		m_fMouseStartPosY=-1;
		m_bWithGuiHandlers=true;
		m_CurrentCursor=null;
		m_bShowDragIcon=false;
		m_pOutputImage=null;
		m_pRenderBitmap=null;
		m_pWriteableBitmap=null;

		// Same dispose-on-failure guard as in the other constructor.
		bool bCallDispose=false;
		try
		{
			DoInitializeWChartDisplay();
			bCallDispose=true;
		}
		finally
		{
		    if (bCallDispose!=true)
			    base.Dispose(true);
		}
	}

	/// <summary>
	/// Style and font set accessors forward to the core and return its result; m_pWCDCore must
	/// already be assigned.
	/// </summary>
	public virtual bool SetColorStyleSet(FacColorStyleSet eColorStyleSet)
	{
		return m_pWCDCore.SetColorStyleSet(eColorStyleSet);
	}

	public virtual FacColorStyleSet GetColorStyleSet()
	{
		return m_pWCDCore.GetColorStyleSet();
	}

	public virtual bool SetFontStyleSet(FacFontStyleSet eFontStyleSet)
	{
		return m_pWCDCore.SetFontStyleSet(eFontStyleSet);
	}

	public virtual FacFontStyleSet GetFontStyleSet()
	{
		return m_pWCDCore.GetFontStyleSet();
	}

    public virtual PinchMode GetPinchMode()
    {
        return m_ePinchMode; 
    }

	/// <summary>
	/// The culture lives in the core; WChartDisplay_SystemEvents_UserPreferenceChanged reads it
	/// back with GetCulture and may set it again.
	/// </summary>
	public virtual bool SetCulture(String Culture)
	{
		return m_pWCDCore.SetCulture(Culture);
	}

	public virtual String GetCulture()
	{
		return m_pWCDCore.GetCulture();
	}

	/// <summary>
	/// Row and column position setters return the core's success flag; the All variants hand a
	/// whole list over in one call.
	/// </summary>
	public virtual bool SetCellRowPos(uint uRowIdx, double dPos)
	{
		return m_pWCDCore.SetCellRowPos(uRowIdx, dPos);
	}

	public virtual double GetCellRowPos(uint uRowIdx)
	{
		return m_pWCDCore.GetCellRowPos(uRowIdx);
	}

	public virtual bool SetAllCellRowPos(List<double> Positions)
	{
		return m_pWCDCore.SetAllCellRowPos(Positions);
	}

	public virtual bool SetCellColumnPos(uint uColumnIdx, double dPos)
	{
		return m_pWCDCore.SetCellColumnPos(uColumnIdx, dPos);
	}

	public virtual double GetCellColumnPos(uint uColumnIdx)
	{
		return m_pWCDCore.GetCellColumnPos(uColumnIdx);
	}

	public virtual bool SetAllCellColumnPos(List<double> Positions)
	{
		return m_pWCDCore.SetAllCellColumnPos(Positions);
	}

	public virtual void AdjustCellCount()
	{
		m_pWCDCore.AdjustCellCount();
	}

	/// <summary>
	/// Object creation, lookup and destruction all go to the core by string id. These wrappers add
	/// no checks of their own, so null or duplicate ids are handled entirely by the core.
	/// </summary>
	public virtual WP_BaseObject CreateObject(String pClassName, String pId)
	{
		return m_pWCDCore.CreateObject(pClassName, pId);
	}

	public virtual WP_BaseObject GetOrCreateObject(String pClassName, String pId)
	{
		return m_pWCDCore.GetOrCreateObject(pClassName, pId);
	}

	public virtual bool DestroyObject(String pId)
	{
		return m_pWCDCore.DestroyObject(pId);
	}

	public virtual void Clear()
	{
		m_pWCDCore.Clear();
	}

	public virtual WP_BaseObject FindObject(String pId)
	{
		return m_pWCDCore.FindObject(pId);
	}

	public virtual bool IsValidObject(String pId)
	{
		return m_pWCDCore.IsValidObject(pId);
	}

	/// <summary>
	/// The caller supplies the list and the core fills it.
	/// </summary>
	public virtual void GetAllObjectIds(List<String> objectIdList)
	{
		m_pWCDCore.GetAllObjectIds(objectIdList);
	}

	public virtual void GetFilteredObjectIds(String FilterString, FilterMethod eFilterMethod, List<String> objectIdList)
	{
		m_pWCDCore.GetFilteredObjectIds(FilterString, eFilterMethod, objectIdList);
	}

		public virtual IObjectManagement ObjectManager()
	{
		return m_pWCDCore.ObjectManager();
	}

	/// <summary>
	/// Enabling sets m_bChanges and runs UpdateTimerEventProcessor at once with null sender and
	/// args, so an update is attempted even when no timer is running. Disabling only clears the
	/// flag and leaves the update timer running.
	/// </summary>
	public void SetUpdate(Boolean bEnable)
	{
		if (bEnable == true)
		{
			m_bUpdatesEnabled=true;
			m_bChanges=true;
			UpdateTimerEventProcessor(null,null);
		}
		else
		{
			m_bUpdatesEnabled=false;
		}
	}

	/// <summary>
	/// Switches the update timer only when the delay changes. Example: 0 to 50 creates the timer if
	/// needed, starts it and flags changes; 50 to 100 only stores 100; 100 to 0 stops the timer but
	/// keeps the object for reuse.
	/// </summary>
	public void SetUpdateDelayTimeMS(Int32 iUpdateDelayTimeMS)
	{
		if ( m_iUpdateDelayTimeMS != iUpdateDelayTimeMS )
		{
			if ( m_iUpdateDelayTimeMS == 0 )
			{
				if (m_myUpdateTimer == null)
				{
					m_myUpdateTimer=new System.Windows.Forms.Timer();
					// The tick interval is fixed at 16 ms and does not follow the delay value
					// passed in.
					m_myUpdateTimer.Interval=16;
					// The null check above means the handler is attached only when the timer is
					// first created, so later changes away from zero do not add it twice.
					m_MyUpdateTimerHandler=UpdateTimerEventProcessor;
					m_myUpdateTimer.Tick += (m_MyUpdateTimerHandler);
				}
				m_myUpdateTimer.Start();
				m_bChanges=true;
			}
			
			// Returning to zero stops the timer, tested and used through a local copy of the
			// field.
			if ( iUpdateDelayTimeMS == 0 )
			{
				System.Windows.Forms.Timer pUpdateTimer = m_myUpdateTimer;
				if ( pUpdateTimer != null )
				{
					pUpdateTimer.Stop();
				}
			}
			// Stored last, so both checks above compare against the previous value.
			m_iUpdateDelayTimeMS = iUpdateDelayTimeMS;
		}
	}

		public Int32 GetUpdateDelayTimeMS()
		{
			return m_iUpdateDelayTimeMS;
		}

	/// <summary>
	/// Only stored; no timer is touched.
	/// </summary>
	public void SetRefreshDelayTimeMS(Int32 iRefreshDelayTimeMS)
		{
			m_iRefreshDelayTimeMS = iRefreshDelayTimeMS;
		}

	public Int32 GetRefreshDelayTimeMS()
		{
			return m_iRefreshDelayTimeMS;
		}

	/// <summary>
	/// Always marks changes, but triggers an update only while updates are enabled; otherwise the
	/// flag waits for SetUpdate(true) or TriggerOneUpdate.
	/// </summary>
	public void SetChanged()
		{
			m_bChanges=true;
			
			if ( m_bUpdatesEnabled == true )
			{
				SetUpdate(true);
			}
		}

	/// <summary>
	/// Forces one update even while updates are off: it marks changes, zeroes the last-update time
	/// and, if updates were disabled, enables them with m_bOneUpdate set before calling the
	/// processor directly.
	/// </summary>
	public void TriggerOneUpdate()
	{
		m_bChanges = true;
		m_iLastUpdate = 0;
		
		// If updates were already enabled, m_bOneUpdate keeps its current value.
		if ( m_bUpdatesEnabled == false )
		{
			m_bUpdatesEnabled = true;
			m_bOneUpdate = true;
		}
		
		UpdateTimerEventProcessor(null,null);
	}

	public virtual void TriggerZOrderUpdate()
	{
		m_pWCDCore.TriggerZOrderUpdate();
	}

	public virtual void SetEnableTextAntialiasing(Boolean bEnable)
	{
		m_pWCDCore.SetEnableTextAntialiasing(bEnable);
	}

	public virtual void SetEnableTextKerning(Boolean bEnable)
	{
		m_pWCDCore.SetEnableTextKerning(bEnable);
	}

	/// <summary>
	/// The font directory and font resource methods are static and go to the static methods of
	/// WChartDisplayCore, so no control instance is needed to call them.
	/// </summary>
	public static void AddCustomFontDirectory(String sFontPath)
	{
		WChartDisplayCore.AddCustomFontDirectory(sFontPath);
	}

	public static void ClearCustomFontDirectories()
	{
		WChartDisplayCore.ClearCustomFontDirectories();
	}

	public static void AddCustomFontResource(String sFontName, byte[] fontData)
	{
		WChartDisplayCore.AddCustomFontResource(sFontName, fontData);
	}

	public static void RemoveCustomFontResource(String sFontName)
	{
		WChartDisplayCore.RemoveCustomFontResource(sFontName);
	}

	public virtual void SetCustomResolution(int iResolution)
	{
		m_pWCDCore.SetCustomResolution(iResolution);
	}

	public virtual int GetCustomResolution()
	{
		return m_pWCDCore.GetCustomResolution();
	} 				  

	public virtual void SetPixelScaleWithResolution(Boolean bPixelScaleWithResolution)
	{
		m_pWCDCore.SetPixelScaleWithResolution(bPixelScaleWithResolution);
	}

	public virtual Boolean GetPixelScaleWithResolution()
	{
		return m_pWCDCore.GetPixelScaleWithResolution();
	}

	/// <summary>
	/// One overload takes a new size as ValueType, the other only a scale; both return the core's
	/// result.
	/// </summary>
	public virtual Boolean ExportToFile(String sFilename, ValueType NewSize, int iScale)
	{
		return m_pWCDCore.ExportToFile(sFilename, NewSize, iScale);
	}

	public virtual Boolean ExportToFile(String sFilename, int iScale)
	{
		return m_pWCDCore.ExportToFile(sFilename, iScale);
	}

	/// <summary>
	/// Copys current Chart information to clipboard
	/// </summary>
	/// <returns>true if successfull</returns>
	public bool CopyToClipboard(int iScale)
	{
		System.Drawing.Bitmap pBitmap = null;
		// ExportToBitmap fills pBitmap through ref. Because && short-circuits, the size checks run
		// only after a successful export; a zero-width or zero-height bitmap returns false and
		// leaves the clipboard untouched.
		if ( ExportToBitmap(ref pBitmap, iScale)
			&& pBitmap.Width > 0 
			&& pBitmap.Height > 0 )
		{
			// put the image into the clipboard
			System.Windows.Forms.Clipboard.SetData(DataFormats.Bitmap, pBitmap);
			return true;
		}
		return false;
	}

	/// <summary>
	/// SVG export to a file or to a string; feature version, data pixel resolution and line width
	/// scaling flag go to the core unchanged.
	/// </summary>
	public virtual Boolean ExportToSvg(String sFilename, int iSvgFeatureVersion, double dDataPixelResolution, Boolean bScaleLinewidth, ValueType NewSize)
	{
		return m_pWCDCore.ExportToSvg(sFilename, iSvgFeatureVersion, dDataPixelResolution, bScaleLinewidth, NewSize);
	}

	public virtual string ExportToSvgString(int iSvgFeatureVersion, double dDataPixelResolution, Boolean bScaleLinewidth, ValueType NewSize)
	{
		return m_pWCDCore.ExportToSvgString(iSvgFeatureVersion, dDataPixelResolution, bScaleLinewidth, NewSize);
	}

	/// <summary>
	/// Adds objects from XML only when the core has both its chart display wrapper and m_pCD;
	/// otherwise it returns false without calling the core.
	/// </summary>
	public virtual unsafe Boolean AddFromXml(String xmlStream)
	{
		WChartDisplayCore pWCD = m_pWCDCore;
		Boolean bRet = false;

		if ( pWCD.m_pChartDisplayWrapper != null && pWCD.m_pCD != null)
		{
			bRet = pWCD.AddFromXml(xmlStream);
			// UpdateWCDSupplier runs after every attempted add, whatever AddFromXml returned.
			UpdateWCDSupplier();
		}
		return bRet ;
	}

	public virtual void SaveToXml(ref String xmlStream)
	{
		m_pWCDCore.SaveToXml(ref xmlStream);
	}

	public virtual Boolean SetTemplatesFromXml(String xmlStream, Boolean bLocalForInstance)
	{
		return m_pWCDCore.SetTemplatesFromXml(xmlStream, bLocalForInstance);
	}

	public virtual void GetTemplatesToXml(ref String xmlStream)
	{
		m_pWCDCore.GetTemplatesToXml(ref xmlStream);
	}

	public virtual void TriggerTemplateUpdate()
	{
		m_pWCDCore.TriggerTemplateUpdate();
	}

	public virtual Boolean CloneObject(String OriginalId, String NewCloneId, BaseCloneOptions eBaseCloneOptions)
	{
		return m_pWCDCore.CloneObject(OriginalId, NewCloneId, eBaseCloneOptions);
	}

	/// <summary>
	/// Returns the dictionary itself, so callers can add or remove actions directly; it is null
	/// until a dictionary has been assigned.
	/// </summary>
	public Dictionary<ContextMenuActions, ContextMenuActionDescription> AllowedContextMenuActions
	{
		get {
				return m_AllowedContextMenuActions;
			}
	}
	
	public bool UseContextMenuSeparator
	{
		get {
				return m_bUseContextMenuSeparator;
			}
		set {
				m_bUseContextMenuSeparator=value;
			}
	}

	/// <summary>
	/// Both get and set go to the core's debug analysis mode.
	/// </summary>
	public virtual DebugAnalyseMode DebugAnalyse
	{
		get {return  m_pWCDCore.DebugAnalyse;}
		set {m_pWCDCore.DebugAnalyse=value;}
	}
		
	/// <summary>
	/// CDContextMenuOnOpeningEventHandler helper routine.
	/// </summary>
	public event CDContextMenuOnOpeningHandler CDContextMenuOnOpening;

	/// <summary>
	/// Each raise_ helper reads the event delegate into a local once and invokes that local, so a
	/// handler removed between the null check and the call cannot cause a NullReferenceException.
	/// </summary>
	protected void raise_CDContextMenuOnOpening(object value0, CDContextMenuOnOpeningArgs value1){
		// Copy to a temporary variable to be thread-safe.
		CDContextMenuOnOpeningHandler temp = CDContextMenuOnOpening;
		if (temp != null)
			temp(value0, value1);
		}


	/// <summary>
	/// Shared delegate for the five mouse events below: down, move, up, double-click and wheel.
	/// </summary>
	public delegate void MouseBeginHandler(object sender, MouseEventBeginArgs e);

	// Eventhandler that is raised whenever a mousebutton is pressed down and no start function is mapped to this button by the UI mapper
	/// <summary>
	/// MouseDownStart helper routine.
	/// </summary>
	public event MouseBeginHandler MouseDownStart;

	protected void raise_MouseDownStart(object value0, MouseEventBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		MouseBeginHandler temp = MouseDownStart;
		if (temp != null)
			temp(value0, value1);
		}


	// Eventhandler that is raised whenever the mouse moves and no move function is mapped to the pressed mousebutton by the UI mapper
	/// <summary>
	/// MouseMoveStart helper routine.
	/// </summary>
	public event MouseBeginHandler MouseMoveStart;

	protected void raise_MouseMoveStart(object value0, MouseEventBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		MouseBeginHandler temp = MouseMoveStart;
		if (temp != null)
			temp(value0, value1);
		}


	// Eventhandler that is raised whenever a mousebutton is released and no end function is mapped to this button by the UI mapper
	/// <summary>
	/// MouseUpStart helper routine.
	/// </summary>
	public event MouseBeginHandler MouseUpStart;

	protected void raise_MouseUpStart(object value0, MouseEventBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		MouseBeginHandler temp = MouseUpStart;
		if (temp != null)
			temp(value0, value1);
		}


	// Eventhandler that is raised whenever a mousebutton is pressed down very fast twice and no end function is mapped to this button by the UI mapper
	/// <summary>
	/// MouseDoubleClickStart helper routine.
	/// </summary>
	public event MouseBeginHandler MouseDoubleClickStart;

	protected void raise_MouseDoubleClickStart(object value0, MouseEventBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		MouseBeginHandler temp = MouseDoubleClickStart;
		if (temp != null)
			temp(value0, value1);
		}


	// Eventhandler that is raised whenever the mousewheel is scrolled and no end function is mapped to this button by the UI mapper
	/// <summary>
	/// MouseWheelStart helper routine.
	/// </summary>
	public event MouseBeginHandler MouseWheelStart;

	protected void raise_MouseWheelStart(object value0, MouseEventBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		MouseBeginHandler temp = MouseWheelStart;
		if (temp != null)
			temp(value0, value1);
		}


	// Eventhandler that is raised whenever a drag operation is started over this control
        public delegate void DragForwardHandler(object sender, DragForwardArgs e);

	/// <summary>
	/// DragEnterStart helper routine.
	/// </summary>
	public event DragForwardHandler DragEnterStart;

	protected void raise_DragEnterStart(object value0, DragForwardArgs value1){
		// Copy to a temporary variable to be thread-safe.
		DragForwardHandler temp = DragEnterStart;
		if (temp != null)
			temp(value0, value1);
		}


        public delegate void StringChecksumChangedHandler(object sender, int iHashCode);

	/// <summary>
	/// DragDropStart helper routine.
	/// </summary>
	public event DragForwardHandler DragDropStart;

	protected void raise_DragDropStart(object value0, DragForwardArgs value1){
		// Copy to a temporary variable to be thread-safe.
		DragForwardHandler temp = DragDropStart;
		if (temp != null)
			temp(value0, value1);
		}


	/// <summary>
	/// DragBegin helper routine.
	/// </summary>
	public delegate void DragBeginHandler(object sender, DragBeginArgs Data);

	/// <summary>
	/// DragBegin helper routine.
	/// </summary>
	public event DragBeginHandler DragBegin;

	protected void raise_DragBegin(object value0, DragBeginArgs value1){
		// Copy to a temporary variable to be thread-safe.
		DragBeginHandler temp = DragBegin;
		if (temp != null)
			temp(value0, value1);
		}


	/// <summary>
	/// DragEnd helper routine.
	/// </summary>
	public event EventHandler DragEnd;

	/// <summary>
	/// DragEnd uses the plain EventHandler signature, unlike the other drag events with their own
	/// argument types.
	/// </summary>
	protected void raise_DragEnd(object value0, System.EventArgs value1){
		// Copy to a temporary variable to be thread-safe.
		EventHandler temp = DragEnd;
		if (temp != null)
			temp(value0, value1);
		}


	/// <summary>
	/// FeedbackForwardArgs helper routine.
	/// </summary>
	public event FeedbackForwardHandler GiveFeedbackStart;

	/// <summary>
	/// WChartDisplay_GiveFeedback raises this when no custom mapper handled the feedback;
	/// subscribers report back through bHandled and CDCursor.
	/// </summary>
	protected void raise_GiveFeedbackStart(object value0, FeedbackForwardArgs value1){
		// Copy to a temporary variable to be thread-safe.
		FeedbackForwardHandler temp = GiveFeedbackStart;
		if (temp != null)
			temp(value0, value1);
		}


	public bool UseKeyboardFocus
	{
		get { return m_bUseKeyboardFocus; }
		set { m_bUseKeyboardFocus = value; }
	}

	public bool DragObjectsUseTextData
	{
		get { return m_bDragObjectsUseTextData; }
		set { m_bDragObjectsUseTextData = value; }
	}

	public WPinchGestureRecognizer GetPinchGestureRecognizer()
	{
		return m_pPinchGestureRecognizer;
	}


	/// <summary>
	/// Always returns true. Passing null removes the custom mapper, after which
	/// WChartDisplay_GiveFeedback uses only its own logic.
	/// </summary>
	public bool SetEventMapper(WChartDisplayEventMapper pEventMapper)
	{
		m_pWChartDisplayEventMapper = pEventMapper;
		return true;
	}

	public WChartDisplayEventMapper GetEventMapper() 
	{ 
		return m_pWChartDisplayEventMapper;
	}

	public virtual void SetSize(ValueType NewSize)
	{
		m_pWCDCore.SetSize(NewSize);
	}

	public virtual String GetTestXmlString()
	{
		return m_pWCDCore.GetTestXmlString();
	}


	/// <summary>
	/// Implicit conversion yields the core's chart display wrapper; it reads obj.m_pWCDCore, so obj
	/// must not be null.
	/// </summary>
	public static implicit operator CChartDisplay (WChartDisplay obj)
	{
		return obj.m_pWCDCore.m_pChartDisplayWrapper;
	}

	/// <summary>
	/// Yields the core object itself, so a WChartDisplay can be passed where a WChartDisplayCore is
	/// expected.
	/// </summary>
	public static implicit operator WChartDisplayCore (WChartDisplay obj)
	{
		return obj.m_pWCDCore;
	}

	public delegate void FeedbackForwardHandler(object sender, FeedbackForwardArgs e);

	/// <summary>
	/// Empty override: the default background fill is skipped, leaving the whole area to the Paint
	/// handler.
	/// </summary>
	protected override void OnPaintBackground (PaintEventArgs e)
	{}

	/// <summary>
	/// Marks navigation and confirm keys as input keys so that KeyDown reaches this control instead
	/// of being used for focus moves or dialog buttons. keyData includes modifier bits, so Shift+Up
	/// does not equal Keys.Up and falls through to the base check.
	/// </summary>
	protected override Boolean IsInputKey(Keys keyData)
	{
		if ((keyData == Keys.Down) ||
			(keyData == Keys.Enter) ||
			(keyData == Keys.Left) ||
			(keyData == Keys.Right) ||
			(keyData == Keys.Escape) ||
			(keyData == Keys.Up) ||
			(keyData == Keys.Cancel) ||
			(keyData == Keys.PageDown) ||
			(keyData == Keys.PageUp))
		{
			return true;
		}
		return base.IsInputKey (keyData);
	}

	/// <summary>
	/// Starts the single timer. Returns -1 if one is already running, otherwise 1, the only id
	/// used. The timer object is created once and reused; iTimeoutMS must be at least 1, since
	/// Timer.Interval rejects smaller values.
	/// </summary>
	internal int AddTimer(int iTimeoutMS, Boolean bPeriodic) 
	{
		if (m_bTimerRunning)
		{
			return -1;
		}
		if (m_myTimer == null)
		{
			m_myTimer = new System.Windows.Forms.Timer();
		}
		m_myTimer.Interval = iTimeoutMS;
		// The handler is attached on each successful call and RemoveTimer detaches it, so an
		// Add/Remove pair leaves no extra subscription behind.
		m_MyTimerHandler=TimerEventProcessor;
		m_myTimer.Tick += (m_MyTimerHandler);

		// bPeriodic is only stored here; the timer is started the same way either way.
		m_bTimerIsPeriodic = bPeriodic;
		m_iTimerId = 1;
		m_bTimerRunning = true;
		m_myTimer.Start();
		return m_iTimerId;
	}
	
	/// <summary>
	/// Ids that do not match, or a timer that is not running, are ignored. The timer object is
	/// stopped and its handler taken off, but the object is kept for the next AddTimer.
	/// </summary>
	internal void RemoveTimer(int iTimerId) 
	{
		// With no timer object yet, nothing happens.
		System.Windows.Forms.Timer pTimerHandle = m_myTimer;
		if (pTimerHandle != null)
		{
			if (iTimerId == m_iTimerId && m_bTimerRunning)
			{
				m_bTimerRunning = false;
				// The running flag is cleared before stopping, so AddTimer can start a new timeout
				// right after this returns.
				pTimerHandle.Stop();
				pTimerHandle.Tick -= m_MyTimerHandler;
			}
		}
	}
	
	/// <summary>
	/// Can only turn the check off, because the new value is ANDed with the current one. Example:
	/// current true with argument false gives false; after that, an argument of true gives true
	/// &amp;&amp; false, so it stays false.
	/// </summary>
	internal static void SetDoSecureResourceCheck(Boolean bDoSecureResourceCheck)
	{
		ChartDisplayGlobals.bDoSecureResourceCheck=bDoSecureResourceCheck==true && ChartDisplayGlobals.bDoSecureResourceCheck;
	}

	internal static Boolean GetDoSecureResourceCheck()
	{
		return ChartDisplayGlobals.bDoSecureResourceCheck;
	}

	internal unsafe CWErrorHandler* GetErrorHandler()
		{
			return m_pErrorHandler;
		}

	/// <summary>
	/// Null resources and ones already in the list are skipped, so each resource appears at most
	/// once.
	/// </summary>
	internal void CheckAddReferencedResource(IResourceHelper pResource, string ResourceName)
	{				
		if (pResource!=null && !m_ReferencedResources.Contains(pResource))
		{	
			m_ReferencedResources.Add(pResource);
		}		
	}

	/// <summary>
	/// Hands out unique names per clone origin id. Trace for origin X: the first call returns X
	/// (users 1, names 1), the second X_2, the third X_3 (users 3, names 3). If X itself is
	/// released, the next call returns X again without raising the names count. Null or empty ids
	/// give null.
	/// </summary>
	internal string RequestUniqueNameForClone(String CloneOriginId)
	{
		if(String.IsNullOrEmpty(CloneOriginId))
		{
			return null;
		}

		// The first user of an origin id gets the bare id and a new counter entry.
		if (!m_CloneOriginIds.ContainsKey(CloneOriginId))
		{
			CloneUsers pNewCloneUsers=new CloneUsers();
			
			pNewCloneUsers.iUserCount=1;
			pNewCloneUsers.iNamesCount=1;
			pNewCloneUsers.bOriginNameUsed=true;

			m_CloneOriginIds.Add(CloneOriginId, pNewCloneUsers);
			return CloneOriginId;
		}

		CloneUsers pCloneUsers=m_CloneOriginIds[CloneOriginId];
		pCloneUsers.iUserCount++;

		// A released bare id is handed out again before any new suffix is made.
		if(pCloneUsers.bOriginNameUsed==false)
		{
			pCloneUsers.bOriginNameUsed=true;
			return CloneOriginId;
		}

		// Suffix numbers only grow while the entry exists, so a released X_2 is not reissued until
		// every user has released and the entry is removed.
		pCloneUsers.iNamesCount++;

		return CloneOriginId + "_" + pCloneUsers.iNamesCount.ToString().Trim();
	}

	/// <summary>
	/// Undoes one RequestUniqueNameForClone: null, empty or unknown origin ids are ignored, the
	/// user count drops by one, and the bare id becomes free again only if MyName equals it.
	/// </summary>
	internal void ReleaseNameForClone(String MyName, String CloneOriginId)
	{				
		if(CloneOriginId!=null && CloneOriginId!="" && m_CloneOriginIds.ContainsKey(CloneOriginId))
		{
			CloneUsers pCloneUsers=m_CloneOriginIds[CloneOriginId];
			pCloneUsers.iUserCount--;			
			
			if(MyName==CloneOriginId)
			{
				pCloneUsers.bOriginNameUsed=false;
			}

			// When the last user releases, the entry goes away, so the next request for this
			// origin starts over with the bare id and a suffix count of 1.
			if(pCloneUsers.iUserCount==0)
			{
				m_CloneOriginIds.Remove(CloneOriginId);
			}
		}
	}

	/// <summary>
	/// Rebuilds the default context menu actions. Icons are read from embedded resources of the
	/// executing assembly, the link and undo-link entries have no icon, and
	/// m_AllowedContextMenuActions must already hold a dictionary.
	/// </summary>
	protected void PopulateDefaultContextMenuActions()
	{
		ContextMenuActionDescription linkAction = new ContextMenuActionDescription("Link to ", null);   // invalid icon
		ContextMenuActionDescription undoLinkAction = new ContextMenuActionDescription("Undo Link", null);   // invalid icon

		Assembly myAssembly=System.Reflection.Assembly.GetExecutingAssembly(); 

		System.Drawing.Bitmap selectIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_selectItem.png"));
		ContextMenuActionDescription selectAction = new ContextMenuActionDescription("Select Item", selectIcon);

		System.Drawing.Bitmap panIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_pan.png"));
		ContextMenuActionDescription panAction = new ContextMenuActionDescription("Pan", panIcon);

		System.Drawing.Bitmap zoomIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_zoom.png"));
		ContextMenuActionDescription zoomAction = new ContextMenuActionDescription("Zoom", zoomIcon);

		System.Drawing.Bitmap resetZoomIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_undozoom.png"));
		ContextMenuActionDescription resetZoomAction = new ContextMenuActionDescription("Reset Zoom", resetZoomIcon);

		// One autoscale icon bitmap is shared by all six autoscale entries.
		System.Drawing.Bitmap autoscaleIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_autoscale.png"));
		ContextMenuActionDescription autoscaleAction = new ContextMenuActionDescription("Autoscale", autoscaleIcon);
		ContextMenuActionDescription autoscaleXAction = new ContextMenuActionDescription("Autoscale X-Axis", autoscaleIcon);
		ContextMenuActionDescription autoscaleYAction = new ContextMenuActionDescription("Autoscale Y-Axis", autoscaleIcon);
		ContextMenuActionDescription autoscaleZAction = new ContextMenuActionDescription("Autoscale Z-Axis", autoscaleIcon);
		ContextMenuActionDescription autoscaleRAction = new ContextMenuActionDescription("Autoscale Radiu", autoscaleIcon);
		ContextMenuActionDescription autoscaleHAction = new ContextMenuActionDescription("Autoscale Height", autoscaleIcon);

		System.Drawing.Bitmap zoomToMarkerIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_zoomtomarker.png"));
		ContextMenuActionDescription zoomToMarkerAction = new ContextMenuActionDescription("Zoom To Marker", zoomToMarkerIcon);

		System.Drawing.Bitmap rotateIcon = new System.Drawing.Bitmap(myAssembly.GetManifestResourceStream("DordeNia.ca_rotate.png"));
		ContextMenuActionDescription rotateAction = new ContextMenuActionDescription("Rotate", rotateIcon);

		//clear the dictionary to get rid of any old actions that are no longer valid
		m_AllowedContextMenuActions.Clear();

		// Clear runs before these Adds because Dictionary.Add throws on a key already present, so
		// a second call would otherwise fail at CMA_LINK.
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_LINK, linkAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_UNDOLINK, undoLinkAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_SELECTITEM, selectAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_PAN, panAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_ZOOM, zoomAction);

		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_UNDOZOOM, resetZoomAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_ALL, autoscaleAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_X, autoscaleXAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_Y, autoscaleYAction);

		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_Z, autoscaleZAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_RADIUS, autoscaleRAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_AUTOSCALE_HEIGHT, autoscaleHAction);

		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_ZOOM_TOMARKER, zoomToMarkerAction);
		m_AllowedContextMenuActions.Add(ContextMenuActions.CMA_ROTATE, rotateAction);
	}

		/// <summary>
		/// Windows touch message number; only this message is intercepted.
		/// </summary>
		private const int WM_TOUCH = 0x0240;

		/// <summary>
		/// Touch messages go to the pinch recognizer only while a pinch mode is set and a
		/// recognizer exists. Every message, touch or not, then goes to base.WndProc, so normal
		/// handling still takes place.
		/// </summary>
		protected override unsafe void WndProc(ref Message m)
		{
		    if (m.Msg == WM_TOUCH && m_ePinchMode!=PinchMode.PIM_None && m_pPinchGestureRecognizer!=null)
		    {
                // LParam is handed on as a raw pointer and WParam as the input count; the
                // recognizer does the decoding.
                void *pBuffer = m.LParam.ToPointer();
                int iInputCount = m.WParam.ToInt32();
					
				m_pPinchGestureRecognizer.DoWndProcTouch(iInputCount, pBuffer);
		    }
			   
			base.WndProc(ref m);
		}

		/// <summary>
		/// Designer layout: a ChartOutput label at (13, 11), a fixed single border, a 148 by 148
		/// size and the wiring of paint, mouse, key, drag and size handlers. HandleDestroyed is
		/// attached last, after layout resumes.
		/// </summary>
		private void InitializeComponent() {
			this.label1 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Location = new System.Drawing.Point(13, 11);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(64, 13);
			this.label1.TabIndex = 0;
			this.label1.Text = "ChartOutput";
			// 
			// WChartDisplay
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Controls.Add(this.label1);
			this.Name = "WChartDisplay";
			this.Size = new System.Drawing.Size(148, 148);
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.WChartDisplay_Paint);
			this.DragOver += new System.Windows.Forms.DragEventHandler(this.WChartDisplay_DragOver);
			this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.WChartDisplay_MouseMove);
			this.MouseLeave += new System.EventHandler(this.WChartDisplay_MouseLeave);
			this.MouseDoubleClick += new System.Windows.Forms.MouseEventHandler(this.WChartDisplay_MouseDoubleClick);
			this.DragDrop += new System.Windows.Forms.DragEventHandler(this.WChartDisplay_DragDrop);
			this.KeyUp += new System.Windows.Forms.KeyEventHandler(this.WChartDisplay_KeyUp);
			this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.WChartDisplay_MouseDown);
			this.DragLeave += new System.EventHandler(this.WChartDisplay_DragLeave);
			this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.WChartDisplay_MouseUp);
			this.GiveFeedback += new System.Windows.Forms.GiveFeedbackEventHandler(this.WChartDisplay_GiveFeedback);
			this.DragEnter += new System.Windows.Forms.DragEventHandler(this.WChartDisplay_DragEnter);
			this.SizeChanged += new System.EventHandler(this.WChartDisplay_SizeChanged);
			this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.WChartDisplay_KeyDown);
			this.MouseWheel += new System.Windows.Forms.MouseEventHandler(this.WChartDisplay_MouseWheel);
			this.ResumeLayout(false);
			this.PerformLayout();
			this.HandleDestroyed += new System.EventHandler(WChartDisplay_HandleDestroyed);
		}




    /// <summary>
    /// Maps the keys the chart engine understands. For any other key it returns false and leaves
    /// both outputs untouched. PageUp and PageDown become KEY_PAGEUP and KEY_PAGEDOWN. The modifier mask
    /// is built up from zero so no earlier value carries over.
    /// </summary>
    private unsafe bool TranslateKey (KeyEventArgs e, Key *eKey, ModifierKey *eModifierKey)
	{
		// The same nine keys that IsInputKey claims as input keys are mapped here.
		switch (e.KeyCode)
		{
		case Keys.Cancel:
			*eKey = Key.KEY_CANCEL;
			break;
		case Keys.Enter:
			*eKey = Key.KEY_ENTER;
			break;
		case Keys.Escape:
			*eKey = Key.KEY_ESCAPE;
			break;
		case Keys.PageUp:
			*eKey = Key.KEY_PAGEUP;
			break;
		case Keys.PageDown:
			*eKey = Key.KEY_PAGEDOWN;
			break;
		case Keys.Left:
			*eKey = Key.KEY_LEFT;
			break;
		case Keys.Up:
			*eKey = Key.KEY_UP;
			break;
		case Keys.Right:
			*eKey = Key.KEY_RIGHT;
			break;
		case Keys.Down:
			*eKey = Key.KEY_DOWN;
			break;
		default:
			return false;
		}

		*eModifierKey = 0;
		*eModifierKey |= e.Shift ? ModifierKey.MOK_SHIFT : 0;
		*eModifierKey |= e.Control ? ModifierKey.MOK_CONTROL : 0;
		*eModifierKey |= e.Alt ? ModifierKey.MOK_ALT : 0;
		// Example: Ctrl+Shift+Left sets KEY_LEFT and MOK_SHIFT | MOK_CONTROL.
		return true;
	}

	/// <summary>
	/// Reads the static Control.ModifierKeys, the keyboard state at the moment of the call, not a
	/// value carried by an event. Example: with Shift and Alt held it returns MOK_SHIFT | MOK_ALT.
	/// </summary>
	ModifierKey GetCurrentModifierKey ()
	{
		ModifierKey eModifierKey = (ModifierKey)(0);
		eModifierKey |= ((ModifierKeys & Keys.Shift) != 0) ? ModifierKey.MOK_SHIFT : 0;
		eModifierKey |= ((ModifierKeys & Keys.Control) != 0) ? ModifierKey.MOK_CONTROL : 0;
		eModifierKey |= ((ModifierKeys & Keys.Alt) != 0) ? ModifierKey.MOK_ALT : 0;
		return eModifierKey;
	}

	private Boolean TranslateDragDataModifierKeys(DragEventArgs e, ModifierKey eModifierKeys)
	{
		return true;
	}

	/// <summary>
	/// GiveFeedbackForwardArgs hnadler for give feedback.
	/// </summary>
	public void WChartDisplay_GiveFeedback(Object sender, GiveFeedbackEventArgs e)
	{
		// A custom event mapper gets the first chance; if its CustomGiveFeedback returns true,
		// nothing else is done here.
		WChartDisplayEventMapper pCustomMapper=m_pWChartDisplayEventMapper;
		if ((pCustomMapper == null) || (pCustomMapper.CustomGiveFeedback(e) != true))
		{
			// Otherwise GiveFeedbackStart subscribers receive the event and the current cursor and
			// may replace CDCursor.
			FeedbackForwardArgs pFeedbackArgs=new FeedbackForwardArgs ();
			pFeedbackArgs.FeedbackArgs = e;
			pFeedbackArgs.CDCursor=Cursor.Current;
			
			raise_GiveFeedbackStart (sender, pFeedbackArgs);

			// A subscriber that set bHandled decides the cursor, and its CDCursor is applied only
			// when it turned default cursors off.
			if (pFeedbackArgs.bHandled == true)
			{
				if (pFeedbackArgs.FeedbackArgs.UseDefaultCursors==false)
				{
					Cursor.Current=pFeedbackArgs.CDCursor;
				}
			}
			else
			{
				// With no subscriber handling it, the stored drag cursor is shown only when one is
				// set, m_bShowDragIcon is true and the effect includes Copy or Move. Example: an
				// effect of Link alone fails both bit tests, so default cursors are used.
				if ((m_CurrentCursor != (System.Windows.Forms.Cursor)null) && (m_bShowDragIcon == true) && (((DragDropEffects.Copy & e.Effect) != (DragDropEffects)0) ||
					((DragDropEffects.Move & e.Effect) != (DragDropEffects)0)))
				{
					e.UseDefaultCursors = false;
					Cursor.Current=m_CurrentCursor;				
				}
				else
				{
					e.UseDefaultCursors = true;
				}
			}
		}
	}


	/// <summary>
	/// Restores the static entries after the menu closes: the first nCnt entries of
	/// m_pCurrentContextMenu move back in their original order. The count is capped at what that
	/// menu still holds. m_pCurrentContextMenu must be set whenever the static count is above zero.
	/// Each entry is removed from m_pCurrentContextMenu explicitly, because Mono's Add does not take
	/// it out of the collection of its former owner.
	/// </summary>
	public void WChartDisplay_ContextMenuClosed(Object sender, ToolStripDropDownClosedEventArgs e)
	{
		// The menu in ContextMenuStrip is emptied, then refilled from the front of
		// m_pCurrentContextMenu. Example: a count of 3 with 5 items in the current menu moves
		// items 0, 1 and 2; with only 2 items, nCnt is cut to 2.
		if (m_iStaticContextMenuEntriesCount > 0)
		{
			ContextMenuStrip.Items.Clear();
			int nCnt=m_iStaticContextMenuEntriesCount;
			if (nCnt > m_pCurrentContextMenu.Items.Count)
			{
				nCnt=m_pCurrentContextMenu.Items.Count;
			}

			if (0<nCnt)
			{
				// The loop counts down but always takes index 0, so the items arrive in their
				// original order.
				for (int i=nCnt ; (i--)>0 ;)
				{
					ToolStripItem pItem = m_pCurrentContextMenu.Items[0];
					m_pCurrentContextMenu.Items.RemoveAt(0);
					ContextMenuStrip.Items.Add(pItem);
				}
			}
		}
	}

	/// <summary>
	/// Only locale changes are acted on. A culture that GetCulture reports as an empty string is
	/// set again through SetCulture; any other culture is kept.
	/// </summary>
	public void WChartDisplay_SystemEvents_UserPreferenceChanged(Object sender, Microsoft.Win32.UserPreferenceChangedEventArgs e)
	{
		if (e.Category==Microsoft.Win32.UserPreferenceCategory.Locale)
		{
			if (GetCulture()=="")
			{
				SetCulture("");
			}
		}
	}

	/// <summary>
	/// Managed disposal runs DoDispose and finalizer disposal runs DoFinalize. In both branches the
	/// base class is disposed in a finally block, so it runs even when the custom step throws.
	/// </summary>
	[System.Runtime.ExceptionServices.HandleProcessCorruptedStateExceptions]
	protected override void Dispose(Boolean disposing)
	{
		if (disposing)
		{
			try
			{
				DoDispose();
			}
			finally
			{
				base.Dispose(true);
			}
		}
		else
		{
			try
			{
				DoFinalize();
			}
			finally
			{
				base.Dispose(false);
			}
		}
	}
	
}
}
