/*
 * Holds a pointer to a native IZoomOverview, set by one of the constructors or replaced later
 * through SetIFReference.
 */
using System;

namespace DordeNia
{
	public unsafe partial class CIZoomOverview : CWrapperHelper , IZoomOverview
	{
		public CalteVik.IZoomOverview* Reference ;
		
		public CIZoomOverview()
		{
			// Leaves the wrapper with no native object until SetIFReference supplies one.
			Reference = (CalteVik.IZoomOverview *)null ;
		}
		
		public CIZoomOverview(IntPtr Arg)
		{
			// The IntPtr's address is reinterpreted as the typed pointer without any check for
			// zero.
			Reference = (CalteVik.IZoomOverview *)Arg.ToPointer() ;
		}
		
		public CIZoomOverview(CalteVik.IZoomOverview *Arg)
		{
			Reference = Arg ;
		}
		
		public  void SetIFReference(CalteVik.IZoomOverview* Arg)
		{
			Reference = Arg ;
		}
	}
}
