using System;
using System.Collections.Generic;
using CalteVik;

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

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CColorPalette_IColorPalette()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CColorPalette_IColorPalette(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CColorPalette_IColorPalette(CSmartPtr_CColorPalette_IColorPalette Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CColorPalette_IColorPalette(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CColorPalette_IColorPalette)CallNative(null, "Find", CSmartPtr_CColorPalette_IColorPalette0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorPalette_IColorPalette), "CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CColorPalette_IColorPalette(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CColorPalette_IColorPalette)CallNative(null, "Create", CSmartPtr_CColorPalette_IColorPalette1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorPalette_IColorPalette), "CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>", __Args));
		}

		public static CSmartPtr_CColorPalette_IColorPalette Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CColorPalette_IColorPalette(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CColorPalette_IColorPalette Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CColorPalette_IColorPalette(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe IColorPalette op_MemberSelection()
		{
			return (CIColorPalette)ConvertReturn(typeof(CIColorPalette), "CalteVik::IColorPalette*", new System.IntPtr(base.Reference));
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
			Reference = (CalteVik.cz*)Copy.ToPointer();
			base.Reference = (global::CalteVik.IColorPalette*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CColorPalette_IColorPalette Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CIColorPalette)Other).Reference;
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
}
