using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Inherits the coordinate-system wrapper but declares its own Reference field, which hides the
	/// inherited one rather than replacing it; code using a base-typed variable sees the other
	/// field.
	/// </summary>
	public unsafe class CSmartPtr_CCoordinateSystem_ICoordinateSystem : CICoordinateSystem
	{
		/// <summary>
		/// Typed to a different native type than the inherited Reference.
		/// </summary>
		public CalteVik.cl* Reference;

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem0_Signature()
		{
			List<string> S = new List<string>();

			// Overloads 0 and 1 differ by one leading char* entry; the numeric suffix separates
			// the otherwise same-named constructors.
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem1_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem2_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPtr*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem3_Signature()
		{
			List<string> S = new List<string>();

			// Copy-style overload taking another smart pointer of the same template arguments.
			S.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>");
			return S;
		}

		// Returns the call signature of the CSmartPtr method
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem4_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the Create method
		private List<string> Create5_Signature()
		{
			List<string> S = new List<string>();

			// Same parameter list as constructor overload 1.
			S.Add("char*");
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of the Find method
		private List<string> Find6_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of the operator-> method
		private List<string> operator__ref7_Signature()
		{
			// Suffix "_ref" stands for the arrow operator, since that symbol cannot appear in a C#
			// method name.
			List<string> S = new List<string>();

			return S;
		}

		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem(CSmartPtr_CCoordinateSystem_ICoordinateSystem Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CCoordinateSystem_ICoordinateSystem)CallNative(null, "Find", CSmartPtr_CCoordinateSystem_ICoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CCoordinateSystem_ICoordinateSystem)CallNative(null, "Create", CSmartPtr_CCoordinateSystem_ICoordinateSystem1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args));
		}

		public static CSmartPtr_CCoordinateSystem_ICoordinateSystem Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CCoordinateSystem_ICoordinateSystem(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CCoordinateSystem_ICoordinateSystem Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CCoordinateSystem_ICoordinateSystem(pId, pChartDisplay);
		}

		/// <summary>
		/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
		/// object pointer is the one the smart pointer held when it was attached.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe ICoordinateSystem op_MemberSelection()
		{
			return (CICoordinateSystem)ConvertReturn(typeof(CICoordinateSystem), "CalteVik::ICoordinateSystem*", new System.IntPtr(base.Reference));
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
			Reference = (CalteVik.cl*)Copy.ToPointer();
			base.Reference = (global::CalteVik.ICoordinateSystem*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CCoordinateSystem_ICoordinateSystem Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CICoordinateSystem)Other).Reference;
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
