using System;
using System.Collections.Generic;
using RsVisualCpuNET;
using CalteVik;
using Helpertypes;

namespace DordeNia
{
	/// <summary>
	/// Managed view of the native CSmartPtr&lt;CColorPalette, IColorPalette&gt;. Its overload lists
	/// mirror the curve smart pointer, with only the template arguments changed.
	/// </summary>
	public class CSmartPtr_CColorPalette_IColorPalette : CIColorPalette
	{
#region Attributes
		public unsafe CalteVik.cz* Reference;
#endregion
#region CSmartPtr
		/// <summary>
		/// Overloads 0 to 4 describe the native constructors. Overload 3 copies from another
		/// palette smart pointer, and overload 4 takes no arguments.
		/// </summary>
		private List<String> CSmartPtr_CColorPalette_IColorPalette0_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CColorPalette_IColorPalette1_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CColorPalette_IColorPalette2_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::CPtr*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CColorPalette_IColorPalette3_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>");
			return lstSignature;
		}

		private List<String> CSmartPtr_CColorPalette_IColorPalette4_Signature()
		{
			List<String> lstSignature = new List<String>();
			return lstSignature;
		}

#endregion
#region Create
		/// <summary>
		/// Create takes the same parameter list as constructor overload 1.
		/// </summary>
		private List<String> Create5_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

#endregion
#region Find
		/// <summary>
		/// Find takes the same parameter list as constructor overload 0.
		/// </summary>
		private List<String> Find6_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

#endregion
#region operator __ref
		private List<String> operator__ref7_Signature()
		{
			List<String> lstSignature = new List<String>();
			return lstSignature;
		}

#endregion
	}
}
