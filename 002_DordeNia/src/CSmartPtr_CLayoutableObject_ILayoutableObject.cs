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


	}
}
