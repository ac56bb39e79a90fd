/*
 * Declares what a curve can be asked to do: take values through Data(), link to a chart by id, and
 * set its look through drag mode, style index, draw mode, coordinate type, scale types,
 * illustration and buffer mode. Further getters return CSmartPtr_ objects for its drawing object,
 * palette and style tables. Bools cross the boundary as single bytes.
 */
using System.Runtime.InteropServices;

namespace DordeNia {
	#region DrareZo FAC FacCurve
	public interface IFacCurve {
		CSmartPtr_CBaseObject_IBaseObject BaseObject();
		IFacData Data();

		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetChartId( string pId );
		string GetChartId();
		void SetVisible( [MarshalAs(UnmanagedType.U1)] bool bVisible );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetVisible();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool IsVisible();

		void SetLegendTitle( ref string wsLegendTitle );
		string GetLegendTitle();
		void SetCurveDragMode( FacDragMode eFacDragMode );
		FacDragMode GetCurveDragMode();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStyleIndex( int iStyleIndex );
		int GetStyleIndex();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetCurveDrawMode( FacCurveDrawMode eCurveDrawMode );
		FacCurveDrawMode GetCurveDrawMode();
		/// <summary>
		/// Takes one FacCoordinateType; for example, FCT_POLAR is 3.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetAxisTypes( FacCoordinateType eCoordinateType );
		FacCoordinateType GetAxisTypes();
		/// <summary>
		/// Three scale types are set at once. GetScaleTypes comes in a two-value form and a
		/// three-value form, and the three-value form names them X, Y and Y2.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetScaleTypes( FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2 );

		void GetScaleTypes( ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1 );
		void GetScaleTypes( ref FacScaleType eXFacScaleType, ref FacScaleType eYFacScaleType, ref FacScaleType eY2FacScaleType );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetIllustration( FacIllustration eIllustration );
		FacIllustration GetIllustration();
		/// <summary>
		/// FacBufferMode values are short 1, float 2 and double 3, with 0 meaning FBM_INVALID.
		/// </summary>
		void SetBufferMode( FacBufferMode eBufferMode );
		FacBufferMode GetBufferMode();
		CSmartPtr_CCurveCartesian_ICurveCartesian GetSPCurveCartesian();
		CSmartPtr_CBufferDisplayObject_IBufferDisplayObject GetSPBufferDisplayObject();
		CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette();
		CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPLineStyleTable();
		CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPSymbolLineStyleTable();
		CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPSymbolFillStyleTable();
	}
	#endregion
}
