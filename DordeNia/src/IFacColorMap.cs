/*
 * Declares what a color map can be asked to do: reach its values through Data() or Data2Dim(),
 * link it to a chart by id, set visibility and a legend title, and hold a physical value range.
 */
using System.Runtime.InteropServices;

namespace DordeNia {
	#region DrareZo FAC FacColorMap
	public interface IFacColorMap {
		CSmartPtr_CBaseObject_IBaseObject BaseObject();
		IFacData Data();
		IFacData2Dim Data2Dim();
		/// <summary>
		/// pId is passed as a plain string by value, unlike the ref titles.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetChartId( string pId );
		string GetChartId();
		void SetVisible( [MarshalAs(UnmanagedType.U1)] bool bVisible );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetVisible();
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool IsVisible();

		void SetLegendTitle( ref string wsLegendTitle );
		string GetLegendTitle();
		/// <summary>
		/// The getter fills min and max through ref doubles.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetPhysicalValueRange( double dMin, double dMax );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool GetPhysicalValueRange( ref double dMin, ref double dMax );
		CSmartPtr_CColorMap_IColorMap GetSPColorMap();
		CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette();
	}
	#endregion
}
