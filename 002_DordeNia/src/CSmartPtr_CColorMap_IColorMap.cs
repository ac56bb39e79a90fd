#region Using Directives
using System.Collections.Generic;
using CalteVik;
#endregion
namespace DordeNia {
	#region Class Definition
	/// <summary>
	/// This class declares its own Reference pointer and has no constructors of its own. Reference
	/// therefore stays null unless code outside the class assigns it.
	/// </summary>
	public class CSmartPtr_CColorMap_IColorMap : CIColorMap {
		public unsafe CalteVik.dj* Reference;
		
		#region Methods Signatures
		#region Signature CSmartPtr_CColorMap_IColorMap0 (char*, CalteVik::CChartDisplay*)
		/// <summary>
		/// Lists 0 to 4 carry the class name and describe its native constructors. List 4 is empty,
		/// and list 3 takes another smart pointer of the same type with const and &amp; dropped.
		/// </summary>
		private List<string> CSmartPtr_CColorMap_IColorMap0_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("char*");
			Result.Add("CalteVik::CChartDisplay*");
			
			return Result;
		}
		#endregion
		
		#region Signature CSmartPtr_CColorMap_IColorMap1 (char*, char*, CalteVik::CChartDisplay*)
		/// <summary>
		/// This list has the same entries as Create5, and list 0 matches Find6, so each of these
		/// pairs can be told apart only by name.
		/// </summary>
		private List<string> CSmartPtr_CColorMap_IColorMap1_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("char*");
			Result.Add("char*");
			Result.Add("CalteVik::CChartDisplay*");
			
			return Result;
		}
		#endregion
		
		#region Signature CSmartPtr_CColorMap_IColorMap2 (CalteVik::CPtr*)
		private List<string> CSmartPtr_CColorMap_IColorMap2_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::CPtr*");
			
			return Result;
		}
		#endregion
		
		#region Signature CSmartPtr_CColorMap_IColorMap3 (const CalteVik::CSmartPtr<CalteVik::CColorMap,CalteVik::IColorMap>&)
		private List<string> CSmartPtr_CColorMap_IColorMap3_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::CSmartPtr<CalteVik::CColorMap,CalteVik::IColorMap>");
			
			return Result;
		}
		#endregion
		
		#region Signature CSmartPtr_CColorMap_IColorMap4()
		private List<string> CSmartPtr_CColorMap_IColorMap4_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature Create5 (char*, char*, CalteVik::CChartDisplay*)
		private List<string> Create5_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("char*");
			Result.Add("char*");
			Result.Add("CalteVik::CChartDisplay*");
			
			return Result;
		}
		#endregion
		
		#region Signature Find6 (char*, CalteVik::CChartDisplay*)
		private List<string> Find6_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("char*");
			Result.Add("CalteVik::CChartDisplay*");
			
			return Result;
		}
		#endregion
		
		#region Signature operator__ref7()
		/// <summary>
		/// The empty list means operator__ref7 takes no parameter.
		/// </summary>
		private List<string> operator__ref7_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		#endregion
	}
	#endregion
}
