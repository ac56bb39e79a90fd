/*
 * Forwards four callback calls on a native GUI data callback object through the base class's
 * CallNative, in the same way as the other wrappers. Each method boxes its arguments in parameter
 * order alongside a numbered list of native parameter types. Afterwards it reads the IFacGuiData
 * argument back from element 0, along with any minimum, maximum or resolution values the method
 * has.
 */
#region Using Directives
using System;
using System.Collections.Generic;
using CalteVik;
#endregion
namespace DordeNia {
	#region Class Definition
	/// <summary>
	/// This wraps a raw native callback pointer. The constructors and SetIFReference follow the
	/// same rules as the chart wrapper: Reference is null by default, addresses are not checked,
	/// and Dispose(true) runs only when construction throws.
	/// </summary>
	public class CIFacGuiDataCallback : CWrapperHelper, IFacGuiDataCallback {
		public unsafe CalteVik.IFacGuiDataCallback* Reference;

		#region Constructors
		public unsafe CIFacGuiDataCallback() {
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

		public unsafe CIFacGuiDataCallback(IntPtr Arg) {
			bool Success = false;

			try
			{
				Reference = ((CalteVik.IFacGuiDataCallback*)Arg.ToPointer());

				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}

		public unsafe CIFacGuiDataCallback(CalteVik.IFacGuiDataCallback* Arg) {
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
		public unsafe void SetIFReference(CalteVik.IFacGuiDataCallback* Arg) {
			Reference = Arg;
		}
		#endregion
		
		#region Methods Signatures
		#region Signature GuiDataChanged0 (CalteVik::IFacGuiData*, int, int)
		/// <summary>
		/// Every list here starts with an IFacGuiData* entry. The pointer mark is kept, whereas
		/// const and &amp; are dropped elsewhere.
		/// </summary>
		private List<string> GuiDataChanged0_Signature () {
			List<string> Result = new List<string>();
		
			Result.Add("CalteVik::IFacGuiData*");
			Result.Add("int");
			Result.Add("int");
		
			return Result;
		}
		#endregion
		
		#region Signature GuiDataTerminated1 (CalteVik::IFacGuiData*, int)
		private List<string> GuiDataTerminated1_Signature () {
			List<string> Result = new List<string>();
		
			Result.Add("CalteVik::IFacGuiData*");
			Result.Add("int");
		
			return Result;
		}
		#endregion
		
		#region Signature GetMinMax_Int2 (CalteVik::IFacGuiData*, int, int, int, int)
		/// <summary>
		/// Int2 and Double3 differ in count and element type. After the data pointer, one has four
		/// ints and the other two ints plus three doubles.
		/// </summary>
		private List<string> GetMinMax_Int2_Signature () {
			List<string> Result = new List<string>();
		
			Result.Add("CalteVik::IFacGuiData*");
			Result.Add("int");
			Result.Add("int");
			Result.Add("int");
			Result.Add("int");
		
			return Result;
		}
		#endregion
		
		#region Signature GetMinMaxRes_Double3 (CalteVik::IFacGuiData*, int, int, double, double, double)
		/// <summary>
		/// The three double entries follow the data pointer and two ints, matching the minimum,
		/// maximum and resolution read back by GetMinMaxRes_Double.
		/// </summary>
		private List<string> GetMinMaxRes_Double3_Signature () {
			List<string> Result = new List<string>();
		
			Result.Add("CalteVik::IFacGuiData*");
			Result.Add("int");
			Result.Add("int");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
		
			return Result;
		}
		#endregion
		#endregion

		/// <summary>
		/// iSubItemIdx and iCallerCookie, at elements 1 and 2, are by value and not read back. Only
		/// pIGuiData, at element 0, is reassigned after the call.
		/// </summary>
		public virtual unsafe void GuiDataChanged(ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie)
		{
			object[] __Args = new object[] { pIGuiData, iSubItemIdx, iCallerCookie };
			CallNative(Reference, "GuiDataChanged", GuiDataChanged0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			pIGuiData = (IFacGuiData)__Args[0];
		}

		/// <summary>
		/// There are two elements: the data at 0, which is read back, and the cookie at 1, which is
		/// not.
		/// </summary>
		public virtual unsafe void GuiDataTerminated(ref IFacGuiData pIGuiData, int iCallerCookie)
		{
			object[] __Args = new object[] { pIGuiData, iCallerCookie };
			CallNative(Reference, "GuiDataTerminated", GuiDataTerminated1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			pIGuiData = (IFacGuiData)__Args[0];
		}

		public virtual unsafe bool GetMinMax_Int(ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie, ref int iMinimum, ref int iMaximum)
		{
			object[] __Args = new object[] { pIGuiData, iSubItemIdx, iCallerCookie, iMinimum, iMaximum };
			object __RetVal = CallNative(Reference, "GetMinMax_Int", GetMinMax_Int2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// iMinimum and iMaximum come from elements 3 and 4, after the data, item index and
			// cookie at 0 to 2. All three assignments run before the bool result is unboxed.
			pIGuiData = (IFacGuiData)__Args[0]; iMinimum = (int)__Args[3]; iMaximum = (int)__Args[4];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetMinMaxRes_Double(ref IFacGuiData pIGuiData, int iSubItemIdx, int iCallerCookie, ref double dMinimum, ref double dMaximum, ref double dResolution)
		{
			object[] __Args = new object[] { pIGuiData, iSubItemIdx, iCallerCookie, dMinimum, dMaximum, dResolution };
			object __RetVal = CallNative(Reference, "GetMinMaxRes_Double", GetMinMaxRes_Double3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// dMinimum, dMaximum and dResolution come from elements 3, 4 and 5. Elements 1 and 2
			// are not read back.
			pIGuiData = (IFacGuiData)__Args[0]; dMinimum = (double)__Args[3]; dMaximum = (double)__Args[4]; dResolution = (double)__Args[5];
			return (bool)__RetVal;
		}
	}
	#endregion
}
