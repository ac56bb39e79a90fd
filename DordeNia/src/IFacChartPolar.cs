/*
 * Declares what a polar chart can be asked to do: place itself in a cell grid, show or hide
 * itself, set indents, switch axis labels and titles, set scale ranges by hand or by autoscale,
 * choose grid division, and return CSmartPtr_ objects for its inner parts. Every bool that crosses
 * the boundary, as argument or result, is marshaled as one byte through UnmanagedType.U1. Getters
 * that produce several values write them into ref parameters, so callers must pass variables that
 * already hold a value. Members that act on one axis take a FacScaleOrientation to choose it.
 */
using System.Runtime.InteropServices;

namespace DordeNia {
	#region DrareZo FAC FacChartPolar
	public interface IFacChartPolar {
		CSmartPtr_CBaseObject_IBaseObject BaseObject();
		/// <summary>
		/// U1 makes the bool result one byte wide on the native side, instead of the default
		/// four-byte BOOL.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetCellPos( uint uCellRowPos, uint uCellColPos );
		/// <summary>
		/// Both values come back through ref, and C# requires ref arguments to be assigned before
		/// the call.
		/// </summary>
		void GetCellPos( ref uint uCellRowPos, ref uint uCellColPos );
		/// <summary>
		/// Takes raw uints, so a FacCellAdjustmentGroup member must be cast; for example,
		/// (uint)FacCellAdjustmentGroup.FCAG_LEGEND0 is 6.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetCellAdjustmentGroup( uint uRowAdjustGroup, uint uColAdjustGroup );
		void GetCellAdjustmentGroup( ref uint uRowAdjustGroup, ref uint uColAdjustGroup );
		void SetVisible( [MarshalAs(UnmanagedType.U1)] bool bVisible );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetVisible();
		/// <summary>
		/// CQuantity is passed by ref even in the setter, so all four arguments must be assignable
		/// variables, not expressions.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetIndents( ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom );
		void GetIndents( ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom );
		void SetAngularAxisLabels( [MarshalAs(UnmanagedType.U1)] bool bAngularAxisLabels );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAngularAxisLabels();
		void SetRadialAxisLabels( [MarshalAs(UnmanagedType.U1)] bool bRadialAxisLabels );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetRadialAxisLabels();
		/// <summary>
		/// There are two overloads; the longer one also carries a FacScaleType for the same
		/// orientation along with min and max.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeManually( FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeManually( FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeAutomatically( FacScaleOrientation eScaleOrientation );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleRangeAutomatically( FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool IsScaleRangeSetAutomatically( FacScaleOrientation eScaleOrientation );
		/// <summary>
		/// Returns the range, type and mode all at once through ref parameters. The bool here is
		/// passed as one byte, like the return values.
		/// </summary>
		void GetScaleRange( FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, [MarshalAs(UnmanagedType.U1)] ref bool bIsSetAutomatically );
		/// <summary>
		/// The getter returns these four doubles through ref in the same order: share, share
		/// minimum, share maximum, timeout.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAutoscaleRegion( double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAutoscaleRegion( ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS );
		/// <summary>
		/// This pair works on RMin shares, while SetAutoscaleRegion works on RMax shares, and each
		/// takes its own timeout.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAutoscaleRegionRMin( double dRMinShare, double dRMinShareMin, double dRMinShareMax, double dTimeoutMS );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAutoscaleRegionRMin( ref double dRMinShare, ref double dRMinShareMin, ref double dRMinShareMax, ref double dTimeoutMS );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAutoscaleMinRange( double dScaleMin, double dScaleMax );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetAutoscaleMinRange( ref double dScaleMin, ref double dScaleMax );
		void TriggerAutoscale();
		/// <summary>
		/// The angular mode comes first and the radial mode second, and the getter fills them in
		/// the same order.
		/// </summary>
		void SetGridDivisionMode( FacGridDivisionMode eAngularGridDivisionMode, FacGridDivisionMode eRadialGridDivisionMode );
		void GetGridDivisionMode( ref FacGridDivisionMode eAngularGridDivisionMode, ref FacGridDivisionMode eRadialGridDivisionMode );
		/// <summary>
		/// wsChartTitle is ref, so a string literal cannot be passed directly; assign it to a
		/// variable first. The getter returns a plain string.
		/// </summary>
		void SetChartTitle( ref string wsChartTitle );
		string GetChartTitle();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetRadialAxisTitle( ref string wsRadialAxisTitle );
		string GetRadialAxisTitle();
		/// <summary>
		/// The angular unit string comes first and the radial one second, both by ref.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetLabelUnitString( ref string wsAngularUnitString, ref string wsRadialUnitString );
		void GetLabelUnitString( ref string wsAngularUnitString, ref string wsRadialUnitString );
		/// <summary>
		/// Only a radial prefix notation is taken here.
		/// </summary>
		void SetLabelPrefixNotation( FacPrefixNotation eRadialPrefixNotation );
		void GetLabelPrefixNotation( ref FacPrefixNotation eRadialPrefixNotation );
		void SetZoomGroup( int iZoomGroup );
		int GetZoomGroup();
		CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell();
		CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground();
		CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea();
		CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar GetSPCoordinateSystem();
		/// <summary>
		/// The orientation argument chooses which scale, grid, axis label or formatter these
		/// getters return.
		/// </summary>
		CSmartPtr_CScale_IScale GetSPScale( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CGridPolar_IGridPolar GetSPGrid( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter( FacScaleOrientation eScaleOrientation );
		CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle();
	}
	#endregion
}
