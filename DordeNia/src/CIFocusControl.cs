/*
 * Wraps a raw native focus-control interface pointer held in Reference. Each public method boxes
 * its arguments into an object array and calls the inherited CallNative with that pointer, the
 * native method name, a list of native parameter type names, the reflected calling method, and the
 * managed and native return types. It then unboxes or casts the result. The layer description and
 * the focus are set and read as strings, and ClearFocus takes nothing and returns nothing.
 * BaseObject and LayoutableObject return smart-pointer wrappers.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	public unsafe class CIFocusControl : CWrapperHelper, IFocusControl
	{
		/// <summary>
		/// Only stored by the constructors and SetIFReference, never checked or released here.
		/// </summary>
		public CalteVik.IFocusControl* Reference;

		// Default constructor
		public CIFocusControl()
		{
			// If the body throws, base.Dispose(true) runs and the exception is rethrown unchanged;
			// the other constructors use the same guard.
			try
			{
				Reference = null;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor taking an IntPtr
		public CIFocusControl(IntPtr Arg)
		{
			try
			{
				// No check on the cast: IntPtr.Zero gives a null Reference, and any other value is
				// taken as a native IFocusControl address.
				Reference = (CalteVik.IFocusControl*)Arg;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor with convertible pointer type
		public CIFocusControl(CalteVik.IFocusControl* Arg)
		{
			try
			{
				Reference = Arg;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Sets the wrapped reference
		public void SetIFReference(CalteVik.IFocusControl* Arg)
		{
			// Replaces the pointer in place without releasing or checking the previous one.
			Reference = Arg;
		}

		// Returns the call signature of the BaseObject method
		private List<string> BaseObject0_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the LayoutableObject method
		private List<string> LayoutableObject1_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetLayerDescription method
		private List<string> SetLayerDescription2_Signature()
		{
			List<string> S = new List<string>();

			// String arguments are described as char*; the empty lists belong to the calls without
			// parameters.
			S.Add("char*");
			return S;
		}

		// Returns the call signature of the GetLayerDescription method
		private List<string> GetLayerDescription3_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetFocus method
		private List<string> SetFocus4_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			return S;
		}

		// Returns the call signature of the GetFocus method
		private List<string> GetFocus5_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the ClearFocus method
		private List<string> ClearFocus6_Signature()
		{
			List<string> S = new List<string>();

			return S;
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
			// Passes the full native smart-pointer type name with the managed wrapper type; the
			// cast yields null for a null result and throws for any other type.
			object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
			return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
		}

		public virtual unsafe bool SetLayerDescription(string pId)
		{
			object[] __Args = new object[] { pId };
			// The bool result is unboxed, so a null or non-bool result throws rather than reading
			// as false.
			object __RetVal = CallNative(Reference, "SetLayerDescription", SetLayerDescription2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLayerDescription()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLayerDescription", GetLayerDescription3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetFocus(string pId)
		{
			object[] __Args = new object[] { pId };
			// SetFocus reports success as a bool; GetFocus below returns the stored id as a
			// string, null if CallNative returns null.
			object __RetVal = CallNative(Reference, "SetFocus", SetFocus4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetFocus()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetFocus", GetFocus5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void ClearFocus()
		{
			object[] __Args = new object[] { };
			// No arguments, and the void result is discarded.
			CallNative(Reference, "ClearFocus", ClearFocus6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}
	}
}
