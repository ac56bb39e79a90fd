using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native smart pointer to a layoutable object. It derives from CILayoutableObject, so
	/// it can stand wherever that wrapper is expected.
	/// </summary>
	public class CSmartPtr_CLayoutableObject_ILayoutableObject : CILayoutableObject
	{
		public unsafe CalteVik.be* Reference;
		private List<string> CSmartPtr_CLayoutableObject_ILayoutableObject0_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}

		private List<string> CSmartPtr_CLayoutableObject_ILayoutableObject1_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}

		private List<string> CSmartPtr_CLayoutableObject_ILayoutableObject2_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPtr*");
			return Signature;
		}

		private List<string> CSmartPtr_CLayoutableObject_ILayoutableObject3_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>");
			return Signature;
		}

		private List<string> CSmartPtr_CLayoutableObject_ILayoutableObject4_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Create5_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}

		private List<string> Find6_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("char*");
			Signature.Add("CalteVik::CChartDisplay*");
			return Signature;
		}

		/// <summary>
		/// SpecialName sets the same metadata flag the runtime uses for operator members. The
		/// native ILayoutableObject pointer is converted to a CILayoutableObject, which is then
		/// returned through the ILayoutableObject type.
		/// </summary>
		[global::System.Runtime.CompilerServices.SpecialName]
		public virtual unsafe ILayoutableObject op_MemberSelection()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			// Only Reference is passed to the native side. With no arguments, ConvertArgs and
			// ReConvertArgs work on empty lists.
			CalteVik.ILayoutableObject* NativeResult = NativeMethods.SmartPtr_LayoutableObject_MemberSelection(Reference);
			IntPtr Intermediate = new IntPtr(NativeResult);
			CILayoutableObject Result = (CILayoutableObject)this.ConvertReturn(typeof(CILayoutableObject), "CalteVik::ILayoutableObject*", Intermediate);
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			this.FreeMemory();
			return Result;
		}

		private List<string> operator__ref7_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}


		/// <summary>
		/// An empty smart pointer: no object until one is attached.
		/// </summary>
		public unsafe CSmartPtr_CLayoutableObject_ILayoutableObject()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg is the address of a native smart pointer (object pointer first), as the native side
		/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
		/// </summary>
		public unsafe CSmartPtr_CLayoutableObject_ILayoutableObject(System.IntPtr Arg)
		{
			AttachSmartPtr(Arg);
		}

		public unsafe CSmartPtr_CLayoutableObject_ILayoutableObject(CSmartPtr_CLayoutableObject_ILayoutableObject Arg)
		{
			AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
		}

		/// <summary>
		/// Finds the object with the id pId in the chart display; empty when there is none.
		/// </summary>
		public unsafe CSmartPtr_CLayoutableObject_ILayoutableObject(string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CLayoutableObject_ILayoutableObject)CallNative(null, "Find", CSmartPtr_CLayoutableObject_ILayoutableObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args));
		}

		/// <summary>
		/// Creates an object of the class pClassName with the id pId in the chart display, or takes
		/// the one that already has that id.
		/// </summary>
		public unsafe CSmartPtr_CLayoutableObject_ILayoutableObject(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			object[] __Args = new object[] { pClassName, pId, pChartDisplay };
			TakeSmartPtr((CSmartPtr_CLayoutableObject_ILayoutableObject)CallNative(null, "Create", CSmartPtr_CLayoutableObject_ILayoutableObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args));
		}

		public static CSmartPtr_CLayoutableObject_ILayoutableObject Create(string pClassName, string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CLayoutableObject_ILayoutableObject(pClassName, pId, pChartDisplay);
		}

		public static CSmartPtr_CLayoutableObject_ILayoutableObject Find(string pId, CChartDisplay pChartDisplay)
		{
			return new CSmartPtr_CLayoutableObject_ILayoutableObject(pId, pChartDisplay);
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
			Reference = (CalteVik.be*)Copy.ToPointer();
			base.Reference = (global::CalteVik.ILayoutableObject*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
			SetSPBase(Reference);
		}

		/// <summary>
		/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
		/// </summary>
		private unsafe void TakeSmartPtr(CSmartPtr_CLayoutableObject_ILayoutableObject Other)
		{
			ReleaseSmartPtr();
			if (Other == null)
			{
				base.Reference = null;
				return;
			}
			Reference = Other.Reference;
			base.Reference = ((CILayoutableObject)Other).Reference;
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
