using System;
using System.Windows;
using System.Windows.Forms;

namespace DordeNia
{
    /// <summary>
    /// Pixel layouts for image data handed to the chart. The numeric values are part of the
    /// contract with the native side, so existing members must keep their numbers.
    /// </summary>
    public enum ImageSourceFormat
	{
		/// <summary>
		/// Names list channel order as stored in memory, so RGB24 and BGR24 differ only in byte
		/// order, and ARGB32 and ABGR32 likewise.
		/// </summary>
		ISF_RGB24			        = 0
			, ISF_BGR24					= 1
			, ISF_ARGB32				= 2
			, ISF_ABGR32				= 3
			, ISF_YUV420				= 4
 			, ISF_YUV444_packed	= 5 // aka "packed YUV444", to be exact: V0-U0-Y0-X0-V1-U1-Y1-X1
			, ISF_8BIT_INDEXED		= 6
			, ISF_FLOAT_INDEXED	= 7 // 32 bit float
      , ISF_16BIT_SIGNED_INTEGER = 8
      , ISF_16BIT_COUNTER = 9
			, ISF_1BIT_MONOCHROME = 10
	} ;

	/// <summary>
	/// Bit values that can be combined into a mask of input sources. IE_ALL is 255, all eight low
	/// bits set, so it also covers bits no member uses yet.
	/// </summary>
	public enum InputEvent
	{
		 /// <summary>
		 /// For example, IE_MOUSE | IE_WHEEL gives 17, which enables mouse and wheel but not
		 /// keyboard, gestures or update events.
		 /// </summary>
		 IE_ALL			 =   255
			,IE_MOUSE		 =     1
			,IE_KEYBOARD =     2
			,IE_GESTURES =		  4
			,IE_UPDATE	 =     8
			,IE_WHEEL	 =    16
	} ;

   /// <summary>
   /// Selects the color space in which colors between two key colors are blended.
   /// </summary>
   public enum InterpolationColorSpace
   {
      ICS_RGB              = 0
      ,ICS_HSV              = 1
   }
	
	/// <summary>
	/// How values between stored samples are filled in. The three step modes differ only in where
	/// the step sits relative to the sample.
	/// </summary>
	public enum InterpolationMode
	{
		 IM_NONE							 = 0
			, IM_LINEAR						 = 1
			, IM_STEP_CENTERED		 = 2
			, IM_STEP_EARLY				 = 3
			, IM_STEP_LATE				 = 4
			, IM_PHYSICAL					 = 5
			, IM_LOG							 = 6
			, IM_EXP_LEVEL				 = 7
			, IM_EXP_POWER				 = 8
			, IM_SINC_ADVANCED		 = 9
	} ;

   /// <summary>
   /// Says whether each stored value marks the lower edge, the middle or the upper edge of its
   /// interval.
   /// </summary>
   public enum IntervalPositionOfValues
   {
      IPV_LOWER_THRESHOLDS = 0
      ,IPV_MEAN_VALUES      = 1
      ,IPV_UPPER_THRESHOLDS = 2
   }

	/// <summary>
	/// Key codes sit above 0x1000000, which leaves the bits used by ModifierKey (0x02000000 to
	/// 0x08000000) free. A key and its modifiers can therefore be OR-ed into one int, e.g. KEY_LEFT
	/// | MOK_SHIFT is 0x3000012.
	/// </summary>
	public enum Key
	{
		 KEY_ESCAPE			       = 0x1000000
			, KEY_RETURN				   = 0x1000004
      , KEY_ENTER                = 0x1000005
			, KEY_LEFT					   = 0x1000012
			, KEY_UP						   = 0x1000013
			, KEY_RIGHT					 = 0x1000014
			, KEY_DOWN					 = 0x1000015
			, KEY_PAGEUP       = 0x1000016
			, KEY_PAGEDOWN	   = 0x1000017
      , KEY_CANCEL       = 0x1020001
    } ;

	/// <summary>
	/// Distinguishes a key going down from the same key coming up.
	/// </summary>
	public enum KeyboardEvent
	{
		 KE_PRESS  = 0
			,KE_RELEASE  = 1
	} ;

	/// <summary>
	/// Number format of axis and legend labels. LF_STRINGVALUELIST shows text from a list instead
	/// of formatted numbers.
	/// </summary>
	public enum Labelformat
	{
      LF_FIXED = 0
      , LF_ENGINEERING = 1
      , LF_SCIENTIFIC = 2
      , LF_FIXED_ADVANCED = 3
      , LF_STRINGVALUELIST = 4
   };

   // Format of helper buffers for "LayerRYGB" and "LayerTernary". These helper buffers are used to cache and speed-up
   //  the rendering process for dynamic and slowly changing layers.

   public enum LayerBufferMode
   {
      /// <summary>
      /// Only LBM_UNBUFFERED skips the helper buffer. Every other mode keeps an extra buffer per
      /// layer, which costs memory in exchange for faster redraws.
      /// </summary>
      LBM_UNBUFFERED = 0                       // no helper buffer
      ,LBM_BUFFERED_STRETCHABLE = 1            // "Pixel Pump"
      ,LBM_BUFFERED_FIX = 2                    // "Drop Frame Accumulate v1"
      ,LBM_BUFFERED_COUNTER = 3                // "Drop Frame Accumulate v2"
      ,LBM_BUFFERED_COLOR_ALPHA = 4            // "Decay" colors with alpha channel
   } ;

	/// <summary>
	/// How old layer content fades from one update to the next. The UPDATECOUNT variants are named
	/// for counting updates.
	/// </summary>
	public enum LayerDecayFunction
	{
		 LDF_DECAY_NONE					= 0
			, LDF_DECAY_LINEAR				= 1 // fast for early cycles, slow in long run
			, LDF_DECAY_EXP						= 2 // slow for early cycles, fast in long run
			, LDF_DECAY_LINEAR_UPDATECOUNT  = 3
			, LDF_DECAY_EXP_UPDATECOUNT		  = 4
	} ;
	
	/// <summary>
	/// Rotation or mirroring applied to layer data before drawing. The rotations are clockwise in
	/// steps of 90 degrees.
	/// </summary>
	public enum LayerOrientation
	{
		 LO_NORMAL								      = 0
			,LO_TRANSPOSED						  = 1 // X and Y swaped
			,LO_90_DEGREE_COLOCKWISE	= 2
			,LO_180_DEGREE_COLOCKWISE	= 3
			,LO_270_DEGREE_COLOCKWISE	= 4
	} ;

	/// <summary>
	/// LT_FIXSIZE keeps the same pixel count whatever the window size, while LT_NORMAL resizes with
	/// the window.
	/// </summary>
	public enum LayerType
	{
		 LT_NORMAL	       = 0	// dynamic resize
			,LT_FIXSIZE		   = 1	// no matter the current size always try to draw having same number of pixels
	} ;

	/// <summary>
	/// LAYO_Count is not an orientation. It equals the number of real members and can be used to
	/// size arrays indexed by this enum.
	/// </summary>
	public enum LayoutOrientation
	{
		 LAYO_Col	 = 0 // horizontal
			,LAYO_Row	 = 1 // vertical
			,LAYO_Count = 2
	} ;

	/// <summary>
	/// Where grid lines are drawn inside a legend color bar.
	/// </summary>
	public enum LegendBarGridMode
	{
		 LBGM_NONE							            = 0
			,LBGM_AT_USERDEF_COLORS			      = 1
			, LBGM_AT_COLORS						        = 2
			, LBGM_FIX							              = 3
	} ;


	/// <summary>
	/// The two suffixed members reverse the direction of the plain vertical and horizontal bars.
	/// </summary>
	public enum LegendBarOrientation
	{
		 LBO_VERTICAL						= 0
			,LBO_HORIZONTAL					= 1
			,LBO_VERTICAL_BOTTOM_TO_TOP		= 2
			,LBO_HORIZONTAL_RIGHT_TO_LEFT	= 3
	} ;

	public enum LegendLabelOrientation
	{
		 LLO_LEFT_TO_RIGHT	= 0
			, LLO_BOTTOM_UP			= 1
			,LLO_TOP_DOWN			= 2
	} ;

	public enum LegendLabelPosition
	{
		 LLP_INSIDE_CENTER			= 0
			,LLP_OUTSIDE_STANDARD	= 1
			,LLP_OUTSIDE_OPPOSITE	= 2
	} ;

	/// <summary>
	/// Sort key for legend entries: object id, entry text, or a separate order value.
	/// </summary>
	public enum LegendObjectOrderRule
	{
		 LOOR_BYOBJECTID		= 0
			, LOOR_BYENTRYTEXT	= 1
			, LOOR_BYORDERVALUE	= 2
	} ;

	public enum LegendObjectType
	{
		 LOT_CURVE		 = 0
			,LOT_HISTOGRAM		= 1
			,LOT_MARKER			 = 2
			,LOT_PIECHART		 = 3
      ,LOT_3DSURFACE  = 4
	} ;

	/// <summary>
	/// What happens to a legend that does not fit: it is cut at the border or hidden entirely.
	/// </summary>
	public enum LegendOutsideBehavior
	{
		 LOB_CLIP	= 0
			,LOB_HIDE	= 1
	} ;

	public enum LegendTitleHorizontalAlignment
	{
		 LTHA_LEFT		 = 0
			,LTHA_CENTER	= 1
			,LTHA_RIGHT		= 2
	} ;

	public enum LegendUnitLabelAlignment
	{
       LULA_ALIGNED_WITH_LABELS     = 0
    ,  LULA_ALIGNED_OUTSIDE_LABELS  = 1
   } ;

	public enum LegendUnitLabelPosition
	{
		 LULP_SCALE_START				= 0
			,LULP_SCALE_CENTER				= 1
			,LULP_SCALE_END					= 2
	} ;

	/// <summary>
	/// Shape used to mark a limit: a triangle or a short tick.
	/// </summary>
	public enum LimitSymbol
	{
		 LS_TRIANGLE	= 0
			,LS_TICK		   = 1
	} ;

	public enum LineJoinStyle
	{
		 LJS_BEVEL	= 0
			,LJS_MITER	= 1
	} ;

	/// <summary>
	/// The three members follow the OpenGL line primitives described in the comment below. For n
	/// points, LINES draws n/2 segments, LINE_STRIP draws n-1, and LINE_LOOP draws n.
	/// </summary>
	public enum LineMode
	{
		 LM3D_LINES			      = 0
			,LM3D_LINE_STRIP	  = 1
			,LM3D_LINE_LOOP		  = 2
			/*	GL_LINES is a pair-wise line drawing primitive. The first vertex specifies a starting point,
       * the second vertex specifies the end point, and is followed by another pair.
       * GL_LINE_STRIP has the same general idea, except that the second point is followed by subsequent points,
       * and the last point of one pair is the initial point of the next pair (if there is one, of course).
       * GL_LINE_LOOP is the same thing, but it "connects the loop" by joining the last point to the initial point. */
	} ;

	/// <summary>
	/// LS_NO_LINE is 0, so a zero-initialized value means no outline is drawn.
	/// </summary>
	public enum LineStyle
	{
		 LS_NO_LINE						      = 0
			,LS_SOLID_LINE				      = 1
			,LS_DOT_LINE					      = 2
			,LS_DASH_LINE					      = 3
			,LS_DASH_DOT_LINE				    = 4
			,LS_DASH_DOT_DOT_LINE			= 5
	} ;
	
	/// <summary>
	/// OB_BLOCK stops an object at the border, while OB_CLIP lets it move past the border and cuts
	/// off what lies outside.
	/// </summary>
	public enum OutsideBehaviour
	{
		 OB_BLOCK = 0
			,OB_CLIP  = 1
	} ;

	public enum OutsideBehaviour3D
	{
		OB3D_BLOCK_HOTSPOT = 0
		,OB3D_HIDE         = 1
		,OB3D_CLIPPING     = 2
	} ;
	
	public enum OutsideBehaviourCurve3D
	{
		 OBC3D_NONE			 = 0
		,OBC3D_CLIP			 = 1 // remove points and never draw outside View3D
		,OBC3D_BLOCKSYMBOLS	 = 2 // remove only symbols if they would be drawn outside of the View3D
	} ;
	
	/// <summary>
	/// Only NONE has an explicit value, so the rest count up from it: MSAA is 1 and MSM_FULL is 4.
	/// Inserting a member shifts every later value.
	/// </summary>
	public enum AntiAliasingMode3D
	{
		 NONE = 0
		,MSAA				// MultiSampling
		,MSM_CUSTOM	// MipScale
		,MSM_NECESSARY	// only necessary ones
		,MSM_FULL			// redundant ones as well
	} ;
	
	/// <summary>
	/// Flag values that can be combined; for example, EDGE_LEFT | EDGE_BOTTOM is 5, and all six
	/// edges together are 63.
	/// </summary>
	[Flags]
	public enum EdgeType
	{
		EDGE_NONE	=  0
		,EDGE_LEFT	=  1
		,EDGE_RIGHT	=  2
		,EDGE_BOTTOM =  4
		,EDGE_TOP	  =  8
		,EDGE_BACK	  = 16
		,EDGE_FRONT	  = 32
	} ;
	
	public enum EdgeMode3D
	{
		 EM3D_DATAAREA							   = 0
		,EM3D_VIEWPORT								 = 1
		,EM3D_SPECIFICATION_OF_BORDERS	= 2
	} ;
	
	public enum CurveJoint3D
	{
		 CJ3D_CURVE			= 0	// joint will be selected depending on curvature
		,CJ3D_BEVEL			= 1
		,CJ3D_ROUND			= 2
		,CJ3D_MITER			= 3
	} ;
	/// <summary>
	/// Only the first member is numbered, so EV3D_FRONT is 1 through EV3D_RIGHT at 6. Reordering
	/// the members changes their values.
	/// </summary>
	public enum ViewDirection3D
	{
		EV3D_DEFAULT			= 0
		,EV3D_FRONT			 
		,EV3D_BACK			 
		,EV3D_BOTTOM		 
		,EV3D_TOP			 
		,EV3D_LEFT			 
		,EV3D_RIGHT			 
	} ;
	
	public enum ContourLabelPosition3D
	{
		 INSTEAD_OF_CURVES = 0	// heading text of a contour line stands instead of the curve itself overwriting it
		,OUTSIDE_CURVES		 = 1	// contours lines will have their heading in black or any self defined color so that they are clearly visible,
									//  stems will have to be shorten to have empty space between the label
									//  but not be infinite as with "next to label text"
		,NEXT_TO_LABEL_TEXT	 = 2	// contour labels will get a little rectangle with the value in it without a filling of the rectangle all traces are visible even if covered by a contour.
	} ;	

	/// <summary>
	/// Bit values, so combinations add up: SC_YELLOW (8) is a value of its own and not the sum
	/// RED+GREEN, which would be 5. SC_NONE is -1 and has every bit set, so do not test it as a
	/// flag.
	/// </summary>
	public enum StandardColor3D
	{
		SC_NONE		= -1	
		,SC_RED		=  1	 	
		,SC_BLUE	=  2		
		,SC_GREEN	=  4		
		,SC_YELLOW	=  8			// = RED+GREEN
		,SC_WHITE	= 16			// = RED+GREEN+BLUE
		,SC_BLACK	= 32
	} ;

	public enum ParameterValue
	{
		 PV_VALUE		= 0
		,PV_CONSTANT	= 1
		,PV_PARAMETER	= 2
		,PV_APPARENT	= 3	
	} ;
	/// <summary>
	/// The choice decides whether a hit is computed from curve geometry or read from the pixel
	/// depth buffer. Surfaces only return results in pixel mode.
	/// </summary>
	public enum NearestMouseMode3D
	{
		 NMM3D_NEAREST_VECTOR	 = 0	// restricted to 3D representation of 2D curves for surfaces result always NaN
		,NMM3D_NEAREST_PIXEL	 = 1	// only depends on target pixel, order must be determined thought zbuffer
	} ;

	public enum DirectedMarkerType
	{
		 UPPER_RIGHT = 0
		,UNDER_RIGHT = 1
		,UNDER_LEFT  = 2
		,UPPER_LEFT  = 3
	} ;
	
	/// <summary>
	/// Performance trade-off that applies to multicolor versus single-color curves.
	/// </summary>
	public enum OptimizeDrawing
	{
		 OPD_OptimizeSpace		 = 0 // Optimizes drawing performance for one or a few curves
		,OPD_MulticolorSpeed	 = 1 // Only optimizes drawing performance if using white curves. 
									 // Enables faster multicolor curves in 2D at the expense of performance for
									 // drawing white curves and subsequent multicolor curves
	} ;

	/// <summary>
	/// OPB_NEVER is documented as the memory-heavy choice and OPB_ALWAYS as the predictable one.
	/// </summary>
	public enum OptimizeAsBitmap
	{
		 OPB_DECIDE	=  0 // chart display decides if curve is optimized (checks buffer size automatically)
		,OPB_ALWAYS	=  1 // always optimize (easy allocation planning...)
		,OPB_NEVER	=  2 // never optimize (VERY memory consuming)
	} ;
	
	/// <summary>
	/// Decides how the color map shows values outside the physical range.
	/// </summary>
	public enum OutOfPhysicalRangeBehavior
	{
		 OORB_USE_BORDER_COLORS = 0	// values < physical minimum are shown with color beneath minimum value
									// values > physical maximum are shown with color over maximum value
		,OORB_USE_INVALID_COLOR = 1	// values out of physical range are shown in one definable color
	} ;
	
	public enum MeshMode
	{
		 MM_NONE		= 0
		,MM_AS_DATA		= 1
		,MM_AS_GRID		= 2
	} ;
	
	public enum MinificationMode
	{
		 MIN_NEAREST	 = 0
		,MIN_LINEAR		 = 1
		,MIN_MIPMAP		 = 2
	} ;
	
	public enum MagnificationMode
	{
		 MAG_NEAREST	= 0
		,MAG_LINEAR		= 1
	} ;

	/// <summary>
	/// Modifier bits start at 0x02000000, above every Key value, so they can be OR-ed onto a key
	/// code without collision.
	/// </summary>
	public enum ModifierKey
	{
		 MOK_NONE		  = 0x00000000
			,MOK_SHIFT		 = 0x02000000
			,MOK_CONTROL	= 0x04000000
			,MOK_ALT		    = 0x08000000
	} ;

	/// <summary>
	/// The values are consecutive from 0 and are not flags, so only one event type applies at a
	/// time.
	/// </summary>
	public enum MouseEventType 
	{
		 ME_LEFTBUTTONDOWN			= 0,
			ME_LEFTBUTTONUP				= 1,
			ME_LEFTBUTTONDBLCLICK	= 2,
			ME_MOVE						    = 3,
			ME_RIGHTBUTTONDOWN			= 4,
			ME_RIGHTBUTTONUP			= 5,
			ME_OVER						    = 6,
			ME_LEAVE					    = 7
	};

	// this enum defines default mouse actions.
	// all this actions can be customized with functions of CChartDisplay
	// and therefor overwite the default behaviour
	public enum MouseMoveAction
	{
		 /// <summary>
		 /// The WITHRESCALE variants also adjust the scaling after the zoom, and the ONCE variants
		 /// end the action after a single zoom.
		 /// </summary>
		 MMA_NONE												= 0
		,MMA_PAN												= 1
		,MMA_PAN_ZOOMINFULLSCALE				= 2
		,MMA_SCALINGPAN									= 3
		,MMA_ZOOM												= 4
		,MMA_ZOOM_ONCE									= 5
		,MMA_ZOOM_WITHRESCALE						= 6
		,MMA_ZOOM_ONCE_WITHRESCALE			= 7
		,MMA_ROTATE									    = 8
	} ;

	/// <summary>
	/// MMP_MouseAtHotspot snaps the dragged object so the hotspot sits under the pointer. The other
	/// mode keeps the offset where the drag was grabbed.
	/// </summary>
	public enum MouseMovePositioning
	{
		 MMP_MouseAtHotspot				= 0 // mouse pointer will be beneath the hotspot
		,MMP_KeepRelativeMousePos	= 1 // mouse pointer will keep it's relative position inside coordsyst
	} ;

	public enum MouseWheelAction
	{
		 /// <summary>
		 /// The ONE_DIRECTION and COORDSYS_OR_AXIS variants limit the zoom to one axis when the
		 /// wheel is used over that axis.
		 /// </summary>
		 MWA_NONE															     = 0
		,MWA_ZOOM															     = 1
			,MWA_ZOOM_WITHRESCALE										     = 2
			,MWA_ZOOM_ONE_DIRECTION_ON_AXIS					 = 3
			,MWA_ZOOM_WITHRESCALE_ONE_DIRECTION_ON_AXIS = 4
			,MWA_ZOOM_COORDSYS_OR_AXIS							 = 5
			,MWA_ZOOM_WITHRESCALE_COORDSYS_OR_AXIS	     = 6
	} ;

	/// <summary>
	/// MA3D_ZOOM_WITHRESCALE is described as rescaling to the visible range, unlike the plain
	/// MA3D_ZOOM.
	/// </summary>
	public enum Move3DAction
	{
		 MA3D_NONE							  = 0
			, MA3D_ROTATE						  = 1
			, MA3D_PAN							  = 2
			, MA3D_SCALINGPAN					  = 3
			, MA3D_ZOOM							  = 4
			, MA3D_ZOOM_WITHRESCALE = 5 // normal zoom - scaling will be adjusted to the currently visible range
	} ;

	/// <summary>
	/// MD_ALL moves every side at once and is not a combination of the other four.
	/// </summary>
	public enum MoveDirection
	{
		 MD_LEFT		= 0,
			MD_RIGHT	= 1,
			MD_TOP			= 2,
			MD_BOTTOM	= 3,
			MD_ALL		= 4
	} ;

	/// <summary>
	/// MHD_BOTH is 3, which equals MHD_HORIZONTAL | MHD_VERTICAL, so testing either bit on it
	/// succeeds.
	/// </summary>
	[Flags]
	public enum MoveHandleDirection
	{
		 MHD_NONE				= 0
			, MHD_HORIZONTAL	= 1
			, MHD_VERTICAL		= 2
			, MHD_BOTH			= 3
	} ;

	/// <summary>
	/// Phases of an interactive operation. A sequence starts with OPS_Start, may repeat OPS_Update,
	/// and ends with either OPS_Finish or OPS_Cancel.
	/// </summary>
	public enum OperationState
	{
		 OPS_Start		= 0
			, OPS_Update	= 1
			, OPS_Finish	= 2
			, OPS_Cancel	= 3
	} ;
}
