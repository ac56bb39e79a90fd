using System.Collections.Generic;

// CSmartPtr_CAxisLabel_IAxisLabel 
// CSmartPtr_CAxisLabel_IAxisLabel implements CIAxisLabel 

namespace DordeNia
{
	/// <summary>
	/// Declares no constructors, so Reference stays null unless it is assigned from outside.
	/// </summary>
	public class CSmartPtr_CAxisLabel_IAxisLabel : DordeNia.CIAxisLabel
	{
		public unsafe CalteVik.ct* Reference;  // Reference to native object

 		/// <summary>
 		/// Suffixes 0 to 4 are constructor overloads told apart only by their index. For example, 2
 		/// and 3 each take one argument of a different type.
 		/// </summary>
 		List<string> CSmartPtr_CAxisLabel_IAxisLabel0_Signature()
		{
			return new List<string>
			{ 
				"char*",
				"CalteVik::CChartDisplay*"
			};
		}


		List<string> CSmartPtr_CAxisLabel_IAxisLabel1_Signature()
		{
			return new List<string>
			{ 
				"char*",
				"char*",
				"CalteVik::CChartDisplay*"
			};
		}


		List<string> CSmartPtr_CAxisLabel_IAxisLabel2_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::CPtr*"
			};
		}


		List<string> CSmartPtr_CAxisLabel_IAxisLabel3_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>"
			};
		}


		List<string> CSmartPtr_CAxisLabel_IAxisLabel4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes the same three types as overload 1.
		/// </summary>
		List<string> Create5_Signature()
		{
			return new List<string>
			{ 
				"char*",
				"char*",
				"CalteVik::CChartDisplay*"
			};
		}


		List<string> Find6_Signature()
		{
			return new List<string>
			{ 
				"char*",
				"CalteVik::CChartDisplay*"
			};
		}


		/// <summary>
		/// Takes no parameters.
		/// </summary>
		List<string> operator__ref7_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
