/*
 * Wraps a native diagram area, reached through a raw pointer, as a managed object implementing the
 * DordeNia diagram area interface. Each public method forwards to the inherited CallNative and
 * casts what it returns. With the call it passes the pointer, the native method name and a list of
 * native parameter types. It also passes its own reflection info and the managed and native return
 * types. The pointer must be set by a constructor or SetIFReference before any call.
 */
using System;
using CalteVik;

namespace DordeNia
{
	public unsafe class CIDiagramArea : CWrapperHelper, DordeNia.IDiagramArea
	{
		/// <summary>
		/// Native pointer every call goes through; the parameterless constructor leaves it null.
		/// </summary>
		public CalteVik.IDiagramArea* Reference;

		public CIDiagramArea()
			: base()
		{
			Reference = null;
		}

		public CIDiagramArea(IntPtr Arg)
			: base()
		{
			// Reinterprets the address held in the IntPtr as the interface pointer, with no check
			// of what it points at.
			Reference = (CalteVik.IDiagramArea*)(Arg.ToPointer());
		}

		public CIDiagramArea(CalteVik.IDiagramArea* Arg)
			: base()
		{
			Reference = Arg;
		}

		public void SetIFReference(CalteVik.IDiagramArea* Arg)
		{
			Reference = Arg;
		}

		/// <summary>
		/// Each signature helper builds a fresh list of native parameter types in argument order;
		/// these four stay empty because their methods take no arguments.
		/// </summary>
		private System.Collections.Generic.List<String> BaseObject0_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> LayoutableObject1_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> GetWidth2_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> GetHeight3_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
			return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
		}

		public virtual unsafe int GetWidth()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetWidth", GetWidth2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			// Unboxing throws InvalidCastException unless CallNative returns a boxed int.
			return (int)__RetVal;
		}

		public virtual unsafe int GetHeight()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHeight", GetHeight3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}
	}
}
