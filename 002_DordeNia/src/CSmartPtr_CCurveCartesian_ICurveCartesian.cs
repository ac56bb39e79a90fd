using System;
using System.Collections.Generic;
using RsVisualCpuNET;
using CalteVik;
using Helpertypes;

namespace DordeNia
{
	/// <summary>
	/// Managed view of the native CSmartPtr&lt;CCurveCartesian, ICurveCartesian&gt;. Reference has
	/// its own native pointer type, separate from the one in the base class.
	/// </summary>
	public class CSmartPtr_CCurveCartesian_ICurveCartesian : CICurveCartesian
	{
#region Attributes
		public unsafe CalteVik.cy* Reference;
#endregion
#region CSmartPtr
		/// <summary>
		/// Overloads 0 to 4 describe the native constructors: name plus display, two strings plus
		/// display, a CPtr*, a copy from another smart pointer, and no arguments.
		/// </summary>
		private List<String> CSmartPtr_CCurveCartesian_ICurveCartesian0_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CCurveCartesian_ICurveCartesian1_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CCurveCartesian_ICurveCartesian2_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::CPtr*");
			return lstSignature;
		}

		private List<String> CSmartPtr_CCurveCartesian_ICurveCartesian3_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::CSmartPtr<CalteVik::CCurveCartesian,CalteVik::ICurveCartesian>");
			return lstSignature;
		}

		/// <summary>
		/// An empty list marks the parameterless overload.
		/// </summary>
		private List<String> CSmartPtr_CCurveCartesian_ICurveCartesian4_Signature()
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
		private List<String> Find6_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("char*");
			lstSignature.Add("CalteVik::CChartDisplay*");
			return lstSignature;
		}

#endregion
#region operator __ref
		/// <summary>
		/// The operator takes no parameters, so its list is empty.
		/// </summary>
		private List<String> operator__ref7_Signature()
		{
			List<String> lstSignature = new List<String>();
			return lstSignature;
		}

#endregion
	}
}
