/*
 * Declares the integer-backed option enumerations the chart API uses for display modes, text and
 * label alignment, scale and symbol kinds, zoom behaviour, and pixel and surface formats. Most
 * members carry explicit numbers, so their values stay fixed if members are reordered;
 * ScaleOrientation and ScaleType use implicit numbering from zero instead. Several enums share a
 * numeric layout with a 2D or 3D counterpart. Four of them end in a count member that equals the
 * number of members before it.
 */
namespace DordeNia
{
	#region Enums

	public enum OutsideBehaviourGroundmarks3D
	{
		OBGM3D_BLOCK_LIMITS = 0,
		OBGM3D_HIDE = 1
	}

	public enum ParameterEvaluation
	{
		PE_BY_VALUE = 0,
		PE_BY_REFERENCE = 1
	}

	public enum ParentCombination
	{
		PC_AND = 0,
		PC_OR = 1
	}

	public enum PerformanceDisplay
	{
		PD_OFF = 0,
		PD_OUTPUT_WINDOW = 1,
		PD_OUTPUT_DEBUG = 2,
		PD_OUTPUT_WINDOW_WITH_LAYOUT = 3,
		PD_OUTPUT_DEBUG_WITH_LAYOUT = 4
	}

	public enum PerformanceOptimization
	{
		PO_AUTOMATIC = 0,
		PO_NO_PIPELINING_DRAW_INDEXED = 1,
		PO_NO_PIPELINING_DRAW_RGBA = 2
	}

	/// <summary>
	/// Values 0 to 3 line up with ScaleType's implicit ST_LIN to ST_EXP_POWER, but 4 differs:
	/// PHST_ENUMERATION here, ST_RAD there, so a cast between the two enums is only meaningful
	/// below 4.
	/// </summary>
	public enum PhysicalScaleType
	{
		PHST_LIN = 0,
		PHST_LOG = 1,
		PHST_EXP_LEVEL = 2,
		PHST_EXP_POWER = 3,
		PHST_ENUMERATION = 4
	}

	public enum PinchGestureAction
	{
		PGA_NONE = 0,
		PGA_ZOOM = 1,
		PGA_ZOOM_WITHRESCALE = 2
	}

	public enum PinchMode
	{
		PIM_None = 0,
		PIM_ZoomSymmetrical = 1,
		PIM_ZoomDirectionThreshold = 2,
		PIM_ZoomDirectionRatio = 3
	}

	public enum PixelFormat
	{
		PF_RGBA = 0,
		PF_RGBA4 = 1,
		PF_RGB5_A1 = 2,
		PF_RGB = 3,
		PF_RGB5 = 4,
		PF_INTENSITY = 5,
		PF_INTENSITY_ALPHA = 6
	}

	public enum PolygonMode
	{
		PM_WINDING = 0,
		PM_ALTERNATE = 1
	}

	public enum PolygonShapeType
	{
		PST_RECTILINEAR = 0,
		PST_FREE = 1,
		PST_EYEDIAGRAMMASK = 2,
		PST_EYEDIAGRAMMASK_REPEAT = 3
	}

	public enum PositionPolicy
	{
		PP_AtPixelPos = 0,
		PP_AtHotSpotValue = 1
	}

	/// <summary>
	/// Same values as PositionPolicy, so an integer cast maps PP_AtPixelPos (0) to PP3D_AtPixelPos
	/// and PP_AtHotSpotValue (1) to PP3D_AtHotSpotValue.
	/// </summary>
	public enum PositionPolicy3D
	{
		PP3D_AtPixelPos = 0,
		PP3D_AtHotSpotValue = 1
	}

	public enum PreferredRotationMode3D
	{
		PRM3D_Z_VERTICAL = 0,
		PRM3D_CURRENT_HOR_VER = 1
	}

	public enum PrefixNotation
	{
		PN_NONE = 0,
		PN_BOTH = 1,
		PN_NEGATIV = 2,
		PN_POSITIV = 3
	}

	public enum QuadMode
	{
		QM3D_QUADS = 0,
		QM3D_QUAD_STRIP = 1
	}

	public enum QuantityUnit
	{
		QU_PIXEL = 0,
		QU_POINT = 1,
		QU_MILLIMETER = 2,
		QU_FONT = 3
	}

	public enum ReductionMode
	{
		RM_NONE = 0,
		RM_NEAREST = 1,
		RM_MIN = 2,
		RM_MAX = 3,
		RM_AVERAGE = 4,
		RM_MIN_COLUMN = 5,
		RM_MAX_COLUMN = 6
	}

	public enum RefTraceSortMethod
	{
		RTS_BY_OBJECTID = 0,
		RTS_BY_LEGENDTITLE = 1
	}

	public enum RelativePositionHorizontal3D
	{
		RPH3D_LEFT = 0,
		RPH3D_CENTER = 1,
		RPH3D_RIGHT = 2
	}

	public enum RelativePositionVertical3D
	{
		RPV3D_ABOVE = 0,
		RPV3D_CENTER = 1,
		RPV3D_BELOW = 2
	}

	/// <summary>
	/// Each value is the sum of one row bit (8 for the TOP members, 32 for MID, 16 for BOTTOM) and
	/// one column bit (1 LEFT, 4 CENTER, 2 RIGHT); for example RTA_MID_RIGHT is 32 + 2 = 34, so
	/// masking a value with a bit tests its row or column. The values are not contiguous, unlike
	/// TextAlignment.
	/// </summary>
	public enum RenderTextAlignment
	{
		/// <summary>
		/// No member is zero, so default(RenderTextAlignment), as held by an unassigned field, is 0
		/// and matches none of these nine names.
		/// </summary>
		RTA_TOP_LEFT = 9,
		RTA_TOP_CENTER = 12,
		RTA_TOP_RIGHT = 10,
		RTA_MID_LEFT = 33,
		RTA_MID_CENTER = 36,
		RTA_MID_RIGHT = 34,
		RTA_BOTTOM_LEFT = 17,
		RTA_BOTTOM_CENTER = 20,
		RTA_BOTTOM_RIGHT = 18
	}

	/// <summary>
	/// Same values as TextOrientation; UnitLabelOrientation repeats them and adds ULO_ALONG_AXIS as
	/// 3.
	/// </summary>
	public enum RenderTextOrientation
	{
		RTO_LEFT_TO_RIGHT = 0,
		RTO_BOTTOM_UP = 1,
		RTO_TOP_DOWN = 2
	}

	/// <summary>
	/// Shares the RM_ prefix with ReductionMode; C# always qualifies members by their enum, and
	/// RM_FLAT and RM_NONE are both 0, so they compare equal only after casting to int.
	/// </summary>
	public enum RotationMode
	{
		RM_FLAT = 0,
		RM_AXISALIGNED = 1,
		RM_DEFAULTPLANE = 2
	}

	/// <summary>
	/// Scaling Orientation
	/// </summary>
	public enum ScaleOrientation
	{
		/// <summary>
		/// No explicit numbers: SO_NONE is 0 and each following member is one higher, up to
		/// SO_3D_CARTESIAN at 7, so inserting a member shifts every value after it.
		/// </summary>
		SO_NONE,
		SO_HORIZONTAL,
		SO_VERTICAL,
		SO_ANGULAR,
		SO_RADIAL,
		SO_IMAGINARY,
		SO_REAL,
		SO_3D_CARTESIAN
	}

	public enum ScaleOrientation3D
	{
		SO3D_NONE = 0,
		SO3D_HORIZONTAL_X = 1,
		SO3D_HORIZONTAL_Y = 2,
		SO3D_VERTICAL_Z = 3,
		SO3D_POLARANGLE_THETA = 4,
		SO3D_AZIMUTH_PHI = 5,
		SO3D_RADIALDISTANCE = 6,
		SO3D_HEIGHT_CYLINDRICAL = 7,
		SO3D_RADIUS_CYLINDRICAL = 8
	}

	/// <summary>
	/// Configures the type of scaling used to convert visible elements of
	/// the bars data base into spacial dimensions.
	/// </summary>
	public enum ScaleType
	{
		/// <summary>
		/// Linear scale given by maximum and minimum and axis range.
		/// </summary>
		ST_LIN,
		/// <summary>
		/// Logarithmic scale given by maximum, minimum and axis range.
		/// </summary>
		ST_LOG,
		/// <summary>
		/// Implicit numbering continues from ST_LOG (1): ST_EXP_LEVEL is 2, ST_EXP_POWER 3, ST_RAD
		/// 4, ST_DEG 5.
		/// </summary>
		ST_EXP_LEVEL,
		ST_EXP_POWER,
		ST_RAD,
		/// <summary>
		/// ST_Count after this evaluates to 6, the number of members before it; that holds only
		/// while it stays last and no member above takes an explicit value.
		/// </summary>
		ST_DEG,
		/// <summary>Qty of the enum values.</summary>
		ST_Count
	}

	public enum ScalingRegion
	{
		SR_MIN = 0,
		SR_MAX = 1,
		SR_CENTER = 2,
		SR_DECIDE_BY_POS = 3
	}

	public enum SelectionAlgorithm
	{
		SEA_PREFERMARKER_ALWAYSNEAREST = 0,
		SEA_PREFERMARKER_ALTERNATE = 1
	}

	/// <summary>
	/// Same values as TriangleMode (plain triangles 0, strip 1, fan 2); QuadMode follows the same
	/// plain-then-strip order for quads.
	/// </summary>
	public enum ShapePrimitive
	{
		SP3D_TRIANGLES = 0,
		SP3D_TRIANGLE_STRIP = 1,
		SP3D_TRIANGLE_FAN = 2
	}

	public enum ShowModulo
	{
		SM_REMAINDER = 0,
		SM_INTEGERQUOTIENT = 1
	}

	public enum SizePolicy
	{
		SP_CONTENT_SIZE = 0,
		SP_STRETCHED = 1
	}

	public enum SizePolicyGF
	{
		eSIZEPOLICY_PREFERRED = 0,
		eSIZEPOLICY_GROWTOMAX = 1,
		eSIZEPOLICY_SHRINK_TO_MAX_CONTENT = 2,
		eSIZEPOLICY_SHRINK_TO_ACTUAL_CONTENT = 3,
		/// <summary>
		/// Equals 4, the number of members above it (0 to 3).
		/// </summary>
		eSIZEPOLICY_Count = 4
	}

	public enum StartEventType
	{
		SE3D_NONE = 0,
		SE3D_MOUSE_LEFTBUTTON = 1,
		SE3D_MOUSE_RIGHTBUTTON = 2,
		SE3D_TOUCH_PINCH = 3,
		/// <summary>
		/// Equals 4, counting SE3D_NONE through SE3D_TOUCH_PINCH.
		/// </summary>
		SE3D_COUNT = 4
	}

	public enum StepCurveMode
	{
		SCM_BARTOP_STEPATPREVIOUS = 0,
		SCM_BARTOP_STEPBETWEEN = 1,
		SCM_BARTOP_STEPATNEXT = 2
	}

	public enum SubBarTextOutsideBehaviour
	{
		SBTOB_CLIP = 0,
		SBTOB_HIDE = 1
	}

	public enum SubBarTextPosition
	{
		SBTP_LEFT_INSIDE = 0,
		SBTP_CENTER_INSIDE = 1,
		SBTP_RIGHT_INSIDE = 2,
		SBTP_OTHER_LAYOUTCELL = 3
	}

	public enum SubBarVisibility
	{
		SBV_VISIBLE = 0,
		SBV_INVISIBLE = 1,
		SBV_INVISIBLE_AND_REMOVE = 2
	}

	public enum SupplierState
	{
		SUS_INACTIVE = 0,
		SUS_PRESELECTED = 1,
		SUS_SELECTED = 2,
		SUS_ACTIVE = 3
	}

	public enum SurfaceDrawMode
	{
		SDM_SURFACE = 0,
		SDM_SPHERICAL_SURFACE = 1,
		SDM_SLICES = 2,
		SDM_SURFACE_USER_TRIANGULATION = 3,
		SDM_HISTOGRAM_SLICES = 4,
		SDM_3DBARS = 5
	}

	public enum SurfaceInterpolationMode
	{
		SIM_LINEAR_PIXEL = 0,
		SIM_LINEAR_PHYSICAL = 1
	}

	public enum SurfaceShowMode
	{
		SSM_SURFACE_OR_DOTS = 0,
		SSM_SURFACE_AND_DOTS = 1,
		SSM_NO_SURFACE = 2,
		SSM_DOTS_WHERE_NO_SURFACE = 3
	}

	public enum SurfaceType
	{
		SUT_RASTER = 0,
		SUT_META = 1,
		SUT_PRINTER = 2,
		SUT_SVG = 3,
		/// <summary>
		/// Equals 4, counting SUT_RASTER through SUT_SVG.
		/// </summary>
		SUT_Count = 4
	}

	public enum SymbolAlignment
	{
		SA_HOTSPOT = 0,
		SA_XAXIS = 1,
		SA_YAXIS = 2,
		SA_ZAXIS = 3,
		SA_XYGROUNDMARK = 4,
		SA_XZGROUNDMARK = 5,
		SA_YZGROUNDMARK = 6
	}

	public enum SymbolType
	{
		ST_NONE = 0,
		ST_SQUARE = 1,
		ST_TRIANGLE_UP = 2,
		ST_TRIANGLE_DOWN = 3,
		ST_TRIANGLE_RIGHT = 4,
		ST_TRIANGLE_LEFT = 5,
		ST_DIAMOND = 6,
		ST_CIRCLE = 7,
		ST_ASTERISK = 8,
		ST_ARROW_LEFT = 9,
		ST_ARROW_RIGHT = 10,
		ST_ARROW_UP = 11,
		ST_ARROW_DOWN = 12,
		ST_CROSS_30 = 13,
		ST_CROSS_45 = 14,
		ST_CROSS_60 = 15,
		ST_CROSS_90 = 16,
		ST_CROSS_NOTCH_45 = 17,
		ST_CROSS_NOTCH_90 = 18,
		ST_LINE_VERTICAL = 19,
		ST_LINE_HORIZONTAL = 20,
		ST_SQUARE_EXT = 21,
		ST_TOKEN_UP = 22,
		ST_TOKEN_DOWN = 23,
		ST_TRIANGLE_LEFT_2_OUTLINE = 24,
		ST_TRIANGLE_RIGHT_2_OUTLINE = 25,
		ST_DIAMOND_OUTLINE = 26,
		ST_3D_PYRAMID_UP = 27,
		ST_3D_PYRAMID_DOWN = 28,
		ST_3D_CUBE = 29
	}

	public enum TextAlignment
	{
		/// <summary>
		/// Numbered row by row in a 3 by 3 grid: row = value / 3 and column = value % 3, so
		/// TA_MID_RIGHT (5) gives row 1, column 2, and TA_BOTTOM_LEFT (6) gives row 2, column 0.
		/// </summary>
		TA_TOP_LEFT = 0,
		TA_TOP_CENTER = 1,
		TA_TOP_RIGHT = 2,
		TA_MID_LEFT = 3,
		TA_MID_CENTER = 4,
		TA_MID_RIGHT = 5,
		TA_BOTTOM_LEFT = 6,
		TA_BOTTOM_CENTER = 7,
		TA_BOTTOM_RIGHT = 8
	}

	public enum TextAlignment3D
	{
		TA3D_ATHOTSPOT = 0,
		TA3D_ATSUBELEMENT = 1
	}

	public enum TextHorizontalAlignment
	{
		/// <summary>
		/// Same numbering pattern as TextVerticalAlignment: inside and outside variants at 0 and 1,
		/// center at 2, the opposite side at 3 and 4.
		/// </summary>
		THA_LEFT_INSIDE = 0,
		THA_LEFT_OUTSIDE = 1,
		THA_CENTER = 2,
		THA_RIGHT_INSIDE = 3,
		THA_RIGHT_OUTSIDE = 4
	}

	public enum TextOrientation
	{
		TO_LEFT_TO_RIGHT = 0,
		TO_BOTTOM_UP = 1,
		TO_TOP_DOWN = 2
	}

	public enum TextVerticalAlignment
	{
		TVA_TOP_INSIDE = 0,
		TVA_TOP_OUTSIDE = 1,
		TVA_CENTER = 2,
		TVA_BOTTOM_INSIDE = 3,
		TVA_BOTTOM_OUTSIDE = 4
	}

	public enum TextVisibilityInformation
	{
		TVI_VISIBLE = 0,
		TVI_INVISIBLE = 1,
		TVI_ABBREVIATED = 2
	}

	public enum TextWidthMode
	{
		TWM_BARWIDTH = 0,
		TWM_TEXTWIDTH = 1,
		TWM_MINWIDTH = 2
	}

	public enum TextureFillMode
	{
		TFM_TILE = 0,
		TFM_TILE_START_TOPLEFT = 1,
		TFM_STRETCH = 2,
		TFM_STRETCH_ASPECT_RATIO = 3,
		TFM_CENTERED = 4
	}

	public enum TickLinePos
	{
		TLP_DEFAULTORIENTATION = 0,
		TLP_LEFT = 1,
		TLP_RIGHT = 2,
		TLP_TOP = 3,
		TLP_BOTTOM = 4,
		TLP_CENTERED = 5,
		TLP_OPPOSITE = 6
	}

	public enum TriangleMode
	{
		TM3D_TRIANGLES = 0,
		TM3D_TRIANGLE_STRIP = 1,
		TM3D_TRIANGLE_FAN = 2
	}

	public enum UnitLabelAlignmentHorizontal
	{
		ULAH_LEFT = 0,
		ULAH_RIGHT = 1,
		ULAH_CENTER = 2,
		ULAH_LABEL = 3,
		ULAH_OUTSIDE_LABELS = 4
	}

	public enum UnitLabelAlignmentVertical
	{
		ULAV_TOP = 0,
		ULAV_BOTTOM = 1,
		ULAV_CENTER = 2,
		ULAV_LABEL = 3,
		ULAV_OUTSIDE_LABELS = 4
	}

	/// <summary>
	/// Values 0 to 2 match TextOrientation and RenderTextOrientation; only ULO_ALONG_AXIS (3) has
	/// no counterpart there.
	/// </summary>
	public enum UnitLabelOrientation
	{
		ULO_LEFT_TO_RIGHT = 0,
		ULO_BOTTOM_UP = 1,
		ULO_TOP_DOWN = 2,
		ULO_ALONG_AXIS = 3
	}

	public enum UnitLabelOutsideBehaviour
	{
		ULOB_NONE = 0,
		ULOB_HIDE = 1,
		ULOB_CLIP = 2,
		ULOB_ELLIPSIS_MIDDLE = 3,
		ULOB_ELLIPSIS_END = 4
	}

	public enum UnitLabelPosition
	{
		ULP_TOP_LEFT = 0,
		ULP_TOP_RIGHT = 1,
		ULP_BOTTOM_LEFT = 2,
		ULP_BOTTOM_RIGHT = 3,
		ULP_TOP_CENTER = 4,
		ULP_BOTTOM_CENTER = 5,
		ULP_CENTER_LEFT = 6,
		ULP_CENTER_RIGHT = 7
	}

	public enum VerticalAlignment
	{
		VA_TOP = 0,
		VA_CENTER = 1,
		VA_BOTTOM = 2
	}

	public enum ViewChangeAction
	{
		VCA_CLEAR = 0,
		VCA_KEEP = 1,
		VCA_KEEP_UNTIL_NEW_DATA = 2
	}

	public enum ViewConstraint
	{
		VC_NONE = 0,
		VC_VIEW_FROM_SCALE = 1,
		VC_SAME_RESOLUTION_XY = 2,
		VC_SAME_RESOLUTION_XY_SETASPECTRATIO = 3
	}

	public enum ViewportChangeDirection
	{
		/// <summary>
		/// Numbered 0 to 2 in axis order, so a value can be used directly as an index into a
		/// three-element per-axis array.
		/// </summary>
		X = 0,
		Y = 1,
		Z = 2
	}

	/// <summary>
	/// Native IChartDisplaySupplier::ZoomDirection: the axes a zoom, pinch or scale drag acts on.
	/// </summary>
	public enum ZoomDirection
	{
		/// <summary>
		/// Same numeric layout as ZoomMode (XY 0, X 1, Y 2), so an integer cast maps ZD_X to ZM_X
		/// and ZD_Y to ZM_Y.
		/// </summary>
		ZD_XY = 0,
		ZD_X = 1,
		ZD_Y = 2
	}

	/// <summary>
	/// Native IZoomRect::ZoomMode: the axes a zoom rectangle spans.
	/// </summary>
	public enum ZoomMode
	{
		ZM_XY = 0,
		ZM_X = 1,
		ZM_Y = 2
	}

	/// <summary>
	/// Native IChartDisplaySupplier::ZoomMultipleDiagrams: whether a zoom in one diagram also zooms
	/// the diagrams that share its axes.
	/// </summary>
	public enum ZoomMultipleDiagrams
	{
		/// <summary>
		/// ZMD_SINGLE is 0 and therefore the value of default(ZoomMultipleDiagrams), as held by an
		/// unassigned field.
		/// </summary>
		ZMD_SINGLE = 0,
		ZMD_SAME_X = 1,
		ZMD_SAME_Y = 2,
		ZMD_ALL = 3
	}

	/// <summary>
	/// Native IChartDisplaySupplier::ZoomStartPolicy: the point the zoom rectangle is calculated
	/// from. ZSP_CENTER_POINT is zero, the default.
	/// </summary>
	public enum ZoomStartPolicy
	{
		ZSP_CENTER_POINT = 0,
		ZSP_CORNER_POINT = 1
	}

	/// <summary>
	/// Native ICoreTypes::ZPosition: places an object above or below the one it is added or moved
	/// next to (IContextGroup.Add/MoveTo, IObjectManagement).
	/// </summary>
	public enum ZPosition
	{
		/// <summary>
		/// ZP_ABOVE is 0 and therefore the value of default(ZPosition), as held by an unassigned
		/// field.
		/// </summary>
		ZP_ABOVE = 0,
		ZP_BELOW = 1
	}

	#endregion Enums
}
