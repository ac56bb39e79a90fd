/*
 * Exposes the native ICoordinateSystemSmith interface, whose pointer sits in Reference, to managed
 * callers. The constructors and SetIFReference only store that pointer. Each public method boxes
 * its arguments into an object array and passes the inherited CallNative the current Reference,
 * the native method name, a parameter-type list from the matching _Signature helper, the executing
 * MethodBase and the managed and native return types. The returned object is then cast to the
 * declared result type.
 */
using System;
namespace DordeNia
{
	/// <summary>
	/// Wraps a native ICoordinateSystemSmith pointer held in Reference. Reference is null after the
	/// parameterless constructor, or when the IntPtr argument is IntPtr.Zero.
	/// </summary>
	public class CICoordinateSystemSmith : CWrapperHelper, ICoordinateSystemSmith {
	 	 /// <summary>
	 	 /// Public and unchecked, so code outside the class can rebind it directly, just as
	 	 /// SetIFReference does.
	 	 /// </summary>
	 	 public unsafe CalteVik.ICoordinateSystemSmith* Reference;
		 public unsafe CICoordinateSystemSmith() : base() {
			 // If the body throws before Success is set, base.Dispose(true) runs in finally and
			 // the exception still propagates. Every constructor here uses the same guard.
			 bool Success = false;
			 try{
				 Reference = null;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 public unsafe CICoordinateSystemSmith(System.IntPtr Arg) : base() {
			 bool Success = false;
			 try{
	 			 Reference = (CalteVik.ICoordinateSystemSmith*)Arg.ToPointer();
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 public unsafe CICoordinateSystemSmith(CalteVik.ICoordinateSystemSmith* Arg) : base() {
			 bool Success = false;
			 try{
				 Reference = Arg;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		/// <summary>
		/// Replaces Reference as given, with no null check, so passing null unbinds the wrapper.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.ICoordinateSystemSmith* Arg){
			Reference = Arg;
		}
	 /// <summary>
	 /// These three helpers return empty lists, so CoordinateSystem, BaseObject and
	 /// CoordinateSystemPolar pass no native parameters.
	 /// </summary>
	 private System.Collections.Generic.List<string>CoordinateSystem0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>BaseObject1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>CoordinateSystemPolar2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// SetSmithInverted takes one bool; its getter takes nothing.
	/// </summary>
	private System.Collections.Generic.List<string>SetSmithInverted3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetSmithInverted4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }

	public virtual unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem()
	{
		object[] __Args = new object[] { };
		// Both the managed smart-pointer type and its native template spelling go to CallNative,
		// and the returned object is then cast. A result of another type raises
		// InvalidCastException.
		object __RetVal = CallNative(Reference, "CoordinateSystem", CoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args);
		return (CSmartPtr_CCoordinateSystem_ICoordinateSystem)__RetVal;
	}

	public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
		return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
	}

	public virtual unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar CoordinateSystemPolar()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "CoordinateSystemPolar", CoordinateSystemPolar2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>", __Args);
		return (CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar)__RetVal;
	}

	public virtual unsafe void SetSmithInverted(bool bInverted)
	{
		// bInverted is boxed as a bool to match the single "bool" entry from
		// SetSmithInverted3_Signature; for example, true gives __Args = { true }.
		object[] __Args = new object[] { bInverted };
		// typeof(void) and "void" mark a call without a result, and whatever CallNative returns is
		// discarded.
		CallNative(Reference, "SetSmithInverted", SetSmithInverted3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe bool GetSmithInverted()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetSmithInverted", GetSmithInverted4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		// The unboxing cast needs a boxed bool: a null result throws NullReferenceException and
		// any other type throws InvalidCastException.
		return (bool)__RetVal;
	}
}
}
