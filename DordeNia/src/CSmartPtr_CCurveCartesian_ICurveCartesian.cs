using System;
using System.Collections.Generic;
using CalteVik;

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

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CCurveCartesian_ICurveCartesian()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CCurveCartesian_ICurveCartesian(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CCurveCartesian_ICurveCartesian(CSmartPtr_CCurveCartesian_ICurveCartesian Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CCurveCartesian_ICurveCartesian(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CCurveCartesian_ICurveCartesian)CallNative(null, "Find", CSmartPtr_CCurveCartesian_ICurveCartesian0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCurveCartesian_ICurveCartesian), "CalteVik::CSmartPtr<CalteVik::CCurveCartesian,CalteVik::ICurveCartesian>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CCurveCartesian_ICurveCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CCurveCartesian_ICurveCartesian)CallNative(null, "Create", CSmartPtr_CCurveCartesian_ICurveCartesian1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCurveCartesian_ICurveCartesian), "CalteVik::CSmartPtr<CalteVik::CCurveCartesian,CalteVik::ICurveCartesian>", __Args));
		}

		public static CSmartPtr_CCurveCartesian_ICurveCartesian Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CCurveCartesian_ICurveCartesian(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CCurveCartesian_ICurveCartesian Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CCurveCartesian_ICurveCartesian(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe ICurveCartesian op_MemberSelection()
		{
			return (CICurveCartesian)ConvertReturn(typeof(CICurveCartesian), "CalteVik::ICurveCartesian*", new System.IntPtr(base.Reference));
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
			Reference = (CalteVik.cy*)Copy.ToPointer();
			base.Reference = (global::CalteVik.ICurveCartesian*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CCurveCartesian_ICurveCartesian Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CICurveCartesian)Other).Reference;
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
