using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CSmartPtr_CScale_IScale : CIScale
	{
		#region Members
		/// <summary>
		/// Points at the native smart-pointer object, not at the IScale interface itself.
		/// </summary>
		public CalteVik.CSmartPtr_CScale_IScale* Reference;
		#endregion
		
		#region Construcion/Destruction

		#endregion
		
		#region Methods
		#endregion
		
		#region Members Function calls
		/// <summary>
		/// Entries 0 to 4 are overloads of the native constructor, and the trailing number keeps
		/// them apart. They differ only in how many arguments they take and of what type.
		/// </summary>
		List< String > CSmartPtr_CScale_IScale0_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}
		List< String > CSmartPtr_CScale_IScale1_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("char*");
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}
		List< String > CSmartPtr_CScale_IScale2_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("CalteVik::CPtr*");
			return Signature;
		}
		/// <summary>
		/// Takes another smart pointer of the same native type, while entry 4 takes nothing.
		/// </summary>
		List< String > CSmartPtr_CScale_IScale3_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>");
			return Signature;
		}
		List< String > CSmartPtr_CScale_IScale4_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		/// <summary>
		/// Create takes two strings and the display. Find takes one string and the display, the
		/// same shape as entry 0.
		/// </summary>
		List< String > Create5_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("char*");
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}
		List< String > Find6_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}
		List< String > operator__ref7_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		#endregion
	}
}
