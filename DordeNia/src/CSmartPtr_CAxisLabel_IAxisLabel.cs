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

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CAxisLabel_IAxisLabel()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CAxisLabel_IAxisLabel(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CAxisLabel_IAxisLabel(CSmartPtr_CAxisLabel_IAxisLabel Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CAxisLabel_IAxisLabel(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CAxisLabel_IAxisLabel)CallNative(null, "Find", CSmartPtr_CAxisLabel_IAxisLabel0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CAxisLabel_IAxisLabel(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CAxisLabel_IAxisLabel)CallNative(null, "Create", CSmartPtr_CAxisLabel_IAxisLabel1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args));
		}

		public static CSmartPtr_CAxisLabel_IAxisLabel Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CAxisLabel_IAxisLabel(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CAxisLabel_IAxisLabel Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CAxisLabel_IAxisLabel(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe IAxisLabel op_MemberSelection()
		{
			return (CIAxisLabel)ConvertReturn(typeof(CIAxisLabel), "CalteVik::IAxisLabel*", new System.IntPtr(base.Reference));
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
			Reference = (CalteVik.ct*)Copy.ToPointer();
			base.Reference = (global::CalteVik.IAxisLabel*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CAxisLabel_IAxisLabel Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CIAxisLabel)Other).Reference;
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
