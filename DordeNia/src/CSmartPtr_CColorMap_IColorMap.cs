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

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CColorMap_IColorMap()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CColorMap_IColorMap(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CColorMap_IColorMap(CSmartPtr_CColorMap_IColorMap Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CColorMap_IColorMap(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CColorMap_IColorMap)CallNative(null, "Find", CSmartPtr_CColorMap_IColorMap0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorMap_IColorMap), "CalteVik::CSmartPtr<CalteVik::CColorMap,CalteVik::IColorMap>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CColorMap_IColorMap(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CColorMap_IColorMap)CallNative(null, "Create", CSmartPtr_CColorMap_IColorMap1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorMap_IColorMap), "CalteVik::CSmartPtr<CalteVik::CColorMap,CalteVik::IColorMap>", __Args));
		}

		public static CSmartPtr_CColorMap_IColorMap Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CColorMap_IColorMap(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CColorMap_IColorMap Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CColorMap_IColorMap(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe IColorMap op_MemberSelection()
		{
			return (CIColorMap)ConvertReturn(typeof(CIColorMap), "CalteVik::IColorMap*", new System.IntPtr(base.Reference));
		}

		/// <summary>
		/// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
		/// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
		/// </summary>
		private unsafe void AttachSmartPtr(System.IntPtr Arg)
		{
			ReleaseSmartPtr();
			if (Arg == System.IntPtr.Zero)
			{
				base.Reference = null;
				return;
			}
			int Size = sizeof(global::CalteVik.CSmartPtrBase);
			System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
			System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
			Reference = (CalteVik.dj*)Copy.ToPointer();
			base.Reference = (global::CalteVik.IColorMap*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CColorMap_IColorMap Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CIColorMap)Other).Reference;
			Other.Reference = null;
			Other.SetSPBase(null);
			SetSPBase(Reference);
		}

		private unsafe void ReleaseSmartPtr()
		{
			if (Reference != null)
			{
				SetSPBase(null);
				System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
				Reference = null;
			}
		}

		protected override unsafe void ReleaseUnmanaged()
		{
			ReleaseSmartPtr();
			base.ReleaseUnmanaged();
		}
	}
	#endregion
}
