/*
 * Lets managed code read and set a native symbol resource's symbol type, centering flag, size and
 * size scale factor. Each member method except SetIFReference boxes its arguments into an object
 * array and hands them to the inherited CallNative. With them go Reference, the native member
 * name, a parameter-type list from the matching private _Signature method, its own MethodBase and
 * the managed and native return types, and the result is then cast back. Reference is shared by
 * every call and the parameterless constructor leaves it null, so SetIFReference must come before
 * any member call on such an instance.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
 /** \addtogroup WFCWrapper
  *  @{
  */
/// <summary>ISymbolResource</summary>
 public  class CISymbolResource: CWrapperHelper , ISymbolResource
 { 
/// <summary>
/// Stored as given, with no copy, so the native object must stay valid while this wrapper uses it.
/// </summary>
public unsafe CalteVik.ISymbolResource* Reference;
 //CTOR 
public unsafe CISymbolResource()
{
  bool noError = false;
   try{
    // Reference stays null until SetIFReference supplies a pointer.
    Reference = null; noError = true;
  }finally{ if(!noError ) this.Dispose( true); }
}

 //The ctor that accepts a pointer 
public unsafe CISymbolResource(IntPtr Arg)
{
  bool noError = false;
   try{
   // Unlike CRect_float, the pointer is taken directly, not passed through CopyObject.
   Reference = ( CalteVik.ISymbolResource*)Arg.ToPointer();  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}

 //CTOR
public unsafe CISymbolResource(CalteVik.ISymbolResource* Arg)
{
  bool noError = false;
   try{
   Reference = Arg;  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}


//Propogate IFReference  
public unsafe void  SetIFReference(CalteVik.ISymbolResource* Arg)
{
	// Overwrites Reference; the previous pointer is not released here.
	Reference =  Arg;
}

/// <summary>
/// Each signature method lists native C++ parameter type names in call order. The number suffix
/// counts declarations across the class, and each call builds a new list.
/// </summary>
private List<string>  BaseObject0_Signature()
{
return new List<string>();
}

private List<string>  GetSymbolType1_Signature()
{
return new List<string>();
}

private List<string>  SetSymbolType2_Signature()
{
  List<string> l = new List<string>();
  // The enum type is nested in the native interface.
  l.Add("CalteVik::ISymbolResource::SymbolType");
 return l;
}

private List<string>  GetDrawSymbolCentered3_Signature()
{
return new List<string>();
}

private List<string>  SetDrawSymbolCentered4_Signature()
{
  List<string> l = new List<string>();
  l.Add("bool");
 return l;
}

private List<string>  GetSize5_Signature()
{
return new List<string>();
}

private List<string>  SetSize6_Signature()
{
  List<string> l = new List<string>();
  l.Add("CalteVik::CQuantity");
 return l;
}

private List<string>  GetCurrentPixelSize7_Signature()
{
return new List<string>();
}

private List<string>  SetSizeScaleFactor8_Signature()
{
  List<string> l = new List<string>();
  l.Add("double");
 return l;
}

private List<string>  GetSizeScaleFactor9_Signature()
{
return new List<string>();
}

 #region METHODS
 #endregion

public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
{
   object[] __Args = new object[] { };
   // CallNative gets the native pointer, the native member name, the parameter list, this method's
   // MethodBase, the managed return type and the native return spelling, in that order, and then
   // the boxed arguments.
   object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
   // The cast unboxes the returned object; it throws InvalidCastException if the object is not
   // that exact type.
   return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
}

public virtual unsafe SymbolType GetSymbolType()
{
   object[] __Args = new object[] { };
   // The managed SymbolType is passed next to the nested native enum spelling, the same spelling
   // SetSymbolType2_Signature lists as its parameter.
   object __RetVal = CallNative(Reference, "GetSymbolType", GetSymbolType1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SymbolType), "CalteVik::ISymbolResource::SymbolType", __Args);
   return (SymbolType)__RetVal;
}

public virtual unsafe void SetSymbolType(SymbolType eType)
{
   // The array holds one element, eType, matching the single entry in SetSymbolType2_Signature;
   // count and order must stay in step with that list.
   object[] __Args = new object[] { eType };
   CallNative(Reference, "SetSymbolType", SetSymbolType2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetDrawSymbolCentered()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetDrawSymbolCentered", GetDrawSymbolCentered3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetDrawSymbolCentered(bool bDrawSymbolCentered)
{
   object[] __Args = new object[] { bDrawSymbolCentered };
   CallNative(Reference, "SetDrawSymbolCentered", SetDrawSymbolCentered4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe CQuantity GetSize()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetSize", GetSize5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetSize(ref CQuantity size)
{
   // size is boxed into the array, and after the call the element is read back into size. That
   // way, if the call stores a new value in __Args[0], it reaches the caller through the ref
   // parameter.
   object[] __Args = new object[] { size };
   CallNative(Reference, "SetSize", SetSize6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   size = (CQuantity)__Args[0];
}

public virtual unsafe Int32 GetCurrentPixelSize()
{
   object[] __Args = new object[] { };
   // The native return type is int and the managed one Int32, so the (Int32) unbox matches
   // exactly; a boxed value of any other type would throw.
   object __RetVal = CallNative(Reference, "GetCurrentPixelSize", GetCurrentPixelSize7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
   return (Int32)__RetVal;
}

public virtual unsafe void SetSizeScaleFactor(double dSizeScaleFactor)
{
   object[] __Args = new object[] { dSizeScaleFactor };
   CallNative(Reference, "SetSizeScaleFactor", SetSizeScaleFactor8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetSizeScaleFactor()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetSizeScaleFactor", GetSizeScaleFactor9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}
 }
/** @}*/ // end of group 
}// DordeNia
