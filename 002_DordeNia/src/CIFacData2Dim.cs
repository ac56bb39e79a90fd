#region Using Directives
using System;
using System.Collections.Generic;
using CalteVik;
#endregion
namespace DordeNia {
	#region Class Definition
	/// <summary>
	/// This follows the same wrapper pattern: a public raw pointer, null from the parameterless
	/// constructor, and Dispose(true) only when construction throws.
	/// </summary>
	public class CIFacData2Dim : CWrapperHelper, IFacData2Dim {
		public unsafe CalteVik.IFacData2Dim* Reference;
	
		#region Constructors
		public unsafe CIFacData2Dim() {
			bool Success = false;
			
			try
			{
				Reference = null;
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		
		public unsafe CIFacData2Dim(IntPtr Arg) {
			bool Success = false;
			
			try
			{
				Reference = ((CalteVik.IFacData2Dim*)Arg.ToPointer());
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		
		public unsafe CIFacData2Dim(CalteVik.IFacData2Dim* Arg) {
			bool Success = false;
			
			try
			{
				Reference = Arg;
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		#endregion
		
		#region IFReference Setters
		public unsafe void SetIFReference(CalteVik.IFacData2Dim* Arg) {
			Reference = Arg;
		}
		#endregion
		
		#region Methods Signatures
		#region Signature SetReservedDataCount0 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, unsigned int)
		/// <summary>
		/// This list is an axis plus three unsigned ints. Its first three entries match those of
		/// SetValue1 to 4, but the fourth is an unsigned int rather than a value.
		/// </summary>
		private List<string> SetReservedDataCount0_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue1 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, double)
		/// <summary>
		/// SetValue1 to 4 share their first three entries and differ only in the last: double,
		/// float, short or unsigned char. The base name is the same for all four, so an overload
		/// can be picked only by comparing that last entry.
		/// </summary>
		private List<string> SetValue1_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue2 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, float)
		private List<string> SetValue2_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("float");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue3 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, short)
		private List<string> SetValue3_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("short");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue4 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, unsigned char)
		private List<string> SetValue4_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("unsigned char");
			
			return Result;
		}
		#endregion
		#endregion
	}
	#endregion
}
