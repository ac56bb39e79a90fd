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

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CScale_IScale()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CScale_IScale(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CScale_IScale(CSmartPtr_CScale_IScale Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CScale_IScale(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CScale_IScale)CallNative(null, "Find", CSmartPtr_CScale_IScale0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CScale_IScale(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CScale_IScale)CallNative(null, "Create", CSmartPtr_CScale_IScale1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args));
		}

		public static CSmartPtr_CScale_IScale Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CScale_IScale(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CScale_IScale Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CScale_IScale(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe IScale op_MemberSelection()
		{
			return (CIScale)ConvertReturn(typeof(CIScale), "CalteVik::IScale*", new System.IntPtr(base.Reference));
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
			Reference = (CalteVik.CSmartPtr_CScale_IScale*)Copy.ToPointer();
			base.Reference = (global::CalteVik.IScale*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CScale_IScale Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CIScale)Other).Reference;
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
