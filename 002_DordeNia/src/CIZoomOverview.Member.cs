using System.Collections.Generic;


namespace DordeNia
{
	public partial class CIZoomOverview: IZoomOverview
	{
		/// <summary>
		/// Each method returns a new list naming, in order, the native parameter types of the
		/// numbered member; an empty list means no parameters.
		/// </summary>
		List<string> BaseObject0_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> ContextGroup1_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> DisplayObject2_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> LayoutableObject3_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// Text arguments are listed as the native type "char*", not as a managed string.
		/// </summary>
		List<string> SetRefCoordSystem4_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetRefCoordSystem5_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetRelativeSize6_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// The getter lists the same two floats as the setter, so the values are taken as
		/// parameters rather than one return value.
		/// </summary>
		List<string> GetRelativeSize7_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		List<string> SetRelativeOffset8_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// Same two-float shape as GetRelativeSize7, which implies output parameters.
		/// </summary>
		List<string> GetRelativeOffset9_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// Flags are listed as "bool"; the getters take nothing and list no types.
		/// </summary>
		List<string> SetShowTraces10_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShowTraces11_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetShowMarkers12_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShowMarkers13_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetShrinkSymbols14_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShrinkSymbols15_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The four style setters from 16 through 22 share one "char*" parameter, and each getter
		/// lists none.
		/// </summary>
		List<string> SetDiagramFillStyle16_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetDiagramFillStyle17_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetDiagramBorderStyle18_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetDiagramBorderStyle19_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetViewportFillStyle20_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetViewportFillStyle21_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetViewportBorderStyle22_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetViewportBorderStyle23_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The only non-primitive parameter in the list is given by its native qualified type name,
		/// CalteVik::CQuantity.
		/// </summary>
		List<string> SetMinViewportSize24_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("CalteVik::CQuantity");
			return  vSigList ;
		}
		List<string> GetMinViewportSize25_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The numeric suffix counts across all members from 0, so inserting a member shifts every
		/// later name.
		/// </summary>
		List<string> Activate26_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> Deactivate27_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> GetActive28_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> UpdateViewport29_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> GetClonedCoordinateSystem30_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
	}
}
