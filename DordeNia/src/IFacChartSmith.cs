/*
 * Declares what a Smith chart can be asked to do, laid out like the polar chart: cell placement,
 * visibility, indents, real and imaginary axis labels, scale ranges set by hand or by autoscale,
 * an autoscale region and minimum range, titles, a zoom group, and getters for CSmartPtr_ objects
 * of its parts. Bools cross as single bytes through UnmanagedType.U1. Getters that return several
 * values fill ref variables, which the caller must assign first.
 */
using System.Runtime.InteropServices;

namespace DordeNia {
	#region DrareZo FAC FacChart Smith
	public interface IFacChartSmith {
		CSmartPtr_CBaseObject_IBaseObject BaseObject();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetCellPos( uint uCellRowPos, uint uCellColPos );
		void GetCellPos( ref uint uCellRowPos, ref uint uCellColPos );
		/// <summary>
		/// Takes raw uints, so enum members are cast; (uint)FacCellAdjustmentGroup.FCAG_CHART_2D is
		/// 1 and FCAG_OFF is 15.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetCellAdjustmentGroup( uint uRowAdjustGroup, uint uColAdjustGroup );
		void GetCellAdjustmentGroup( ref uint uRowAdjustGroup, ref uint uColAdjustGroup );
		void SetVisible( [MarshalAs(UnmanagedType.U1)] bool bVisible );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetVisible();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetIndents( ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom );
		void GetIndents( ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom );
		/// <summary>
		/// Real and imaginary axis labels are switched separately, and each has its own getter.
		/// </summary>
		void SetRealAxisLabels( [MarshalAs(UnmanagedType.U1)] bool bRealAxisLabels );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetRealAxisLabels();
		void SetImaginaryAxisLabels( [MarshalAs(UnmanagedType.U1)] bool bImaginaryAxisLabels );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetImaginaryAxisLabels();
		/// <summary>
		/// The longer overload also sets a FacScaleType for the orientation along with the range.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeManually( FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeManually( FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeAutomatically( FacScaleOrientation eScaleOrientation );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeAutomatically( FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool IsScaleRangeSetAutomatically( FacScaleOrientation eScaleOrientation );
		/// <summary>
		/// Returns min, max, scale type and the automatic flag in one call; the flag is a ref bool
		/// marshaled as one byte.
		/// </summary>
		void GetScaleRange( FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, [MarshalAs(UnmanagedType.U1)] ref bool bIsSetAutomatically );
		/// <summary>
		/// The Smith chart declares one autoscale region, given by RMax shares and a timeout, with
		/// a matching ref getter.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAutoscaleRegion( double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAutoscaleRegion( ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAutoscaleMinRange( double dScaleMin, double dScaleMax );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAutoscaleMinRange( ref double dScaleMin, ref double dScaleMax );
		void TriggerAutoscale();
		/// <summary>
		/// wsChartTitle is ref, so callers pass a string variable, not a literal.
		/// </summary>
		void SetChartTitle( ref string wsChartTitle );
		string GetChartTitle();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetRealAxisTitle( ref string wsRealAxisTitle );
		string GetRealAxisTitle();

		void SetZoomGroup( int iZoomGroup );
		int GetZoomGroup();
		CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell();
		CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground();
		CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea();
		/// <summary>
		/// Returns a Smith-specific coordinate-system type, while the scale and axis-label getters
		/// below return the same types as the polar chart.
		/// </summary>
		CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith GetSPCoordinateSystem();
		CSmartPtr_CScale_IScale GetSPScale( FacScaleOrientation eScaleOrientation );
		/// <summary>
		/// The grid type is Smith-specific, and the orientation chooses which axis's grid is
		/// returned.
		/// </summary>
		CSmartPtr_CGridSmith_IGridSmith GetSPGrid( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle();
	}
	#endregion
}
