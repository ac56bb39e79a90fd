namespace DordeNia {
	#region DrareZo FAC Enumerations
	// FacScaleOrientation, FacPrefixNotation, FacScaleType, FacStateDataTarget and FacTupleDataAxes
	// stand in their own Fac*.cs files.
	/// <summary>
	/// SetCellAdjustmentGroup takes plain uint values, so callers cast these members, and each
	/// group's position is its number.
	/// </summary>
	public enum FacCellAdjustmentGroup{ FCAG_DISPLAY_UNIT = 0, FCAG_CHART_2D = 1, FCAG_CHART_3D = 2, FCAG_EYE = 3, FCAG_TUNE = 4, FCAG_AREA = 5, FCAG_LEGEND0 = 6, FCAG_LEGEND1 = 7, FCAG_COLOR_BAR = 8, FCAG_UNG = 9, FCAG_ITEM_A = 10, FCAG_ITEM_B = 11, FCAG_ITEM_C = 12, FCAG_NG_2D = 13, FCAG_NG_3D = 14, FCAG_OFF = 15 };
	/// <summary>
	/// These enums cross into native code as integers: keep each member's number.
	/// </summary>
	public enum FacBufferMode{ FBM_INVALID = 0, FBM_SHORT_DATA = 1, FBM_FLOAT_DATA = 2, FBM_DOUBLE_DATA = 3 };
	public enum FacCoordinateType{ FCT_OFF = 0, FCT_CARTESIAN = 1, FCT_SMITH = 2, FCT_POLAR = 3 };
	/// <summary>
	/// FCDM_XY draws the curve through its data points, FCDM_BOTH draws the points and the
	/// connection lines.
	/// </summary>
	public enum FacCurveDrawMode{ FCDM_OFF = 0, FCDM_XY = 1, FCDM_SYMBOL = 2, FCDM_BOTH = 3 };
	public enum FacDataAxis{ FDA_INVALID = 0, FDA_X = 1, FDA_Y = 2, FDA_Z = 3, FDA_EXTRA = 4, FDA_SIZE = 5 };
	/// <summary>
	/// FDM_HIDEOUTSIDE drags in X and Y like FDM_XY and hides the object while it is outside the
	/// view.
	/// </summary>
	public enum FacDragMode{ FDM_NONE = 0, FDM_X = 1, FDM_Y = 2, FDM_XY = 3, FDM_HIDEOUTSIDE = 4 };
	public enum FacGateDrawMode{ FGADM_OFF = 0, FGADM_LINE = 1, FGADM_AREA = 2, FGADM_BOTH = 3 };
	/// <summary>
	/// FGDM_FIX keeps the division the caller set; FGDM_AUTO lets the scale choose it.
	/// </summary>
	public enum FacGridDivisionMode{ FGDM_AUTO = 0, FGDM_FIX = 1 };
	public enum FacIllustration{ FIL_OFF = 0, FIL_LINE = 1, FIL_BARCHART = 2, FIL_SPECTRUM = 3, FIL_SCATTERPLOT = 4 };
	#endregion
}
