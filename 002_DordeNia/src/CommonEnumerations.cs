namespace DordeNia {
	#region DrareZo FAC Enumerations
	/// <summary>
	/// Members take implicit values from zero in the order listed, and these enums cross into
	/// native code as integers, so inserting or reordering members changes what the other side
	/// receives.
	/// </summary>
	public enum FacScaleOrientation{ xAxis, yAxis, y2Axis };
	/// <summary>
	/// SetCellAdjustmentGroup takes plain uint values, so callers cast these members, and each
	/// group's position is its number.
	/// </summary>
	public enum FacCellAdjustmentGroup{ gDisplayUnit, gChart2D, gChart3D, gEye, gTune, gArea, gLegend0, gLegend1, gColorBar, gUng, gItemA, gItemB, gItemC, gNG2D, gNG3D, gOff };
	public enum FacBufferMode{ eInvalid, eShortData, eFloatData, eDoubleData };
	public enum FacCoordinateType{ eOff, eCartesian, eSmith, ePolar };
	public enum FacCurveDrawMode{ eOff, eCurve, eSymbol, eBoth };
	public enum FacDataAxis{ eInvalidDataAxis, eX, eY, eZ, eExtra, eSize };
	public enum FacDragMode{ eNone, eX, eY, eXY };
	public enum FacGateDrawMode{ eOff, eLine, eArea, eBoth };
	public enum FacGridDivisionMode{ eAuto, eManual };
	public enum FacIllustration{ eOff, eCurve, eBarChart, eSpectrum, eScatterPlot };
	/// <summary>
	/// Ordered from smallest to largest prefix. Code that compares or steps through members by
	/// their integer value depends on this order.
	/// </summary>
	public enum FacPrefixNotation{ ePico, eNano, eMicro, eMilli, eUnity, eKilo, eMega, eGiga, eTera, ePeta };
	public enum FacScaleType{ eInvalid, eLinear, eLogarithmic, eReciprocal };
	public enum FacStateDataTarget{ eInvalidStateData, eXTarget, eYTarget, eExtra };
	public enum FacTupleDataAxes{ eInvalidTupleDataAxes, eXY, eTXMY };
	#endregion
}
