/*
 * Wraps an 8-byte native float size held through Reference, which is set in a constructor and
 * shared by every later call. The constructors copy from a pointer, start CopyObject with no
 * source, or also run the two-float native constructor. Width, Height, Set, SetWidth, SetHeight
 * and IsNull box their arguments into an object array for the inherited CallNative. They pass
 * Reference, the native member name, a parameter list from the matching _Signature method, the
 * current MethodBase and the return types.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
 /** \addtogroup WFCWrapper
  *  @{
  */
/// <summary>CSize<float></summary>
 public  class CSize_float: CWrapperHelper
 { 
/// <summary>
/// Native size this wrapper works on.
/// </summary>
public unsafe CalteVik.CSizeFloat* Reference;
 //The ctor that accepts a pointer 
public unsafe CSize_float(IntPtr Arg)
{
  // Set only after Reference is assigned, so a failed CopyObject reaches Dispose(true) in finally.
  bool noError = false;
   try{
   // 8 bytes is two 4-byte floats, the two values listed by Set5_Signature.
   Reference = ( CalteVik.CSizeFloat*)CopyObject(Arg.ToPointer(), 8);  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}

/// <summary>
/// Constructor overloads 0 to 2 take a native size, two floats, or nothing.
/// </summary>
private List<string>  CSize_float0_Signature()
{
  // Overload 0 takes another native size. The IntPtr constructor does not go through it and
  // instead copies 8 bytes with CopyObject.
  List<string> l = new List<string>();
  l.Add("CalteVik::CSize<float>");
 return l;
}

private List<string>  CSize_float1_Signature()
{
  List<string> l = new List<string>();
  l.Add("float");
  l.Add("float");
 return l;
}

private List<string>  CSize_float2_Signature()
{
return new List<string>();
}

private List<string>  Width3_Signature()
{
return new List<string>();
}

private List<string>  Height4_Signature()
{
return new List<string>();
}

private List<string>  Set5_Signature()
{
  List<string> l = new List<string>();
  l.Add("float");
  l.Add("float");
 return l;
}

private List<string>  SetWidth6_Signature()
{
  List<string> l = new List<string>();
  l.Add("float");
 return l;
}

private List<string>  SetHeight7_Signature()
{
  List<string> l = new List<string>();
  l.Add("float");
 return l;
}

private List<string>  IsNull8_Signature()
{
return new List<string>();
}

private List<string>  operator__not__equal9_Signature()
{
  List<string> l = new List<string>();
  l.Add("CalteVik::CSize<float>");
 return l;
}

private List<string>  operator__equal__equal10_Signature()
{
  List<string> l = new List<string>();
  l.Add("CalteVik::CSize<float>");
 return l;
}

 #region METHODS
 #endregion

/// <summary>
/// A zeroed native size.
/// </summary>
public unsafe CSize_float()
{
   try
   {
      // No native constructor call follows, unlike in the two-float constructor. On failure
      // Dispose(true) runs and a bare throw rethrows the same exception.
      Reference = (CalteVik.CSizeFloat*)CopyObject(null, 8);
   }
   catch
   {
      Dispose(true);
      throw;
   }
}

public unsafe CSize_float(float width, float height)
{
   try
   {
      Reference = (CalteVik.CSizeFloat*)CopyObject(null, 8);
      object[] __Args = new object[] { width, height };
      // This uses CSize_float1_Signature, the two-float overload, because overload 0 takes a
      // native size and overload 2 takes nothing. For example, new CSize_float(3, 4) sends {3f,
      // 4f}.
      CallNative(Reference, "CSize_float", CSize_float1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   }
   catch
   {
      Dispose(true);
      throw;
   }
}

public virtual unsafe float Width()
{
   object[] __Args = new object[] { };
   // Each call to Width or Height asks the native side again; this wrapper keeps no cached copy of
   // either value.
   object __RetVal = CallNative(Reference, "Width", Width3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Height()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "Height", Height4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe void Set(float width, float height)
{
   object[] __Args = new object[] { width, height };
   // Set replaces both values in one native call, while SetWidth and SetHeight below each change
   // only one.
   CallNative(Reference, "Set", Set5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void SetWidth(float width)
{
   object[] __Args = new object[] { width };
   CallNative(Reference, "SetWidth", SetWidth6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void SetHeight(float height)
{
   object[] __Args = new object[] { height };
   CallNative(Reference, "SetHeight", SetHeight7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool IsNull()
{
   object[] __Args = new object[] { };
   // The (bool) unbox throws if the returned object is null or is not a boxed bool.
   object __RetVal = CallNative(Reference, "IsNull", IsNull8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}
 }
/** @}*/ // end of group 
}// DordeNia
