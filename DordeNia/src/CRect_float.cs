/*
 * Wraps a 16-byte native float rectangle held through Reference, which every call on the instance
 * uses. Constructors get the memory from the inherited CopyObject, either copying from a given
 * pointer or starting with no source. The four-float constructor then also runs the native
 * constructor on that memory. Getters, Set, IsNull, IsEmpty and Adjust box their arguments and
 * pass them to CallNative with Reference, the native member name, a parameter list from a private
 * _Signature method, the current MethodBase and the return types. Normalize takes its own path
 * instead: ConvertArgs, a direct native call on Reference, ReConvertArgs, then FreeMemory.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
 /** \addtogroup WFCWrapper
  *  @{
  */
/// <summary>CRect<float></summary>
 public  class CRect_float: CWrapperHelper
 { 
/// <summary>
/// Native rectangle this wrapper works on; Normalize passes it to the native call.
/// </summary>
public unsafe CalteVik.CRectFloat* Reference;
 //The ctor that accepts a pointer 
public unsafe CRect_float(IntPtr Arg)
{
  // Set to true only after Reference is assigned, so a throw in CopyObject reaches Dispose(true)
  // in finally while the exception still propagates.
  bool noError = false;
   try{
   // 16 bytes is four 4-byte floats, the same four values the four-float signatures list.
   Reference = ( CalteVik.CRectFloat*)CopyObject(Arg.ToPointer(), 16);  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}

/// <summary>
/// Native parameter types of constructor overload 0, in call order; the strings are native C++ type
/// names, not C# ones.
/// </summary>
private List<string>  CRect_float0_Signature()
{
  // The four entries follow the left, top, right, bottom order of the four-float constructor, so
  // the boxed __Args built there line up with them one for one.
  List<string> l = new List<string>();
  l.Add("float");
  l.Add("float");
  l.Add("float");
  l.Add("float");
 return l;
}

/// <summary>
/// The number suffix keeps overloads apart; an empty list means that overload takes no parameters.
/// </summary>
private List<string>  CRect_float1_Signature()
{
return new List<string>();
}

/// <summary>
/// Getter lists are empty. The return type travels separately in the CallNative call, not in this
/// list.
/// </summary>
private List<string>  Left2_Signature()
{
return new List<string>();
}

private List<string>  Top3_Signature()
{
return new List<string>();
}

private List<string>  Right4_Signature()
{
return new List<string>();
}

private List<string>  Bottom5_Signature()
{
return new List<string>();
}

private List<string>  Width6_Signature()
{
return new List<string>();
}

private List<string>  Height7_Signature()
{
return new List<string>();
}

private List<string>  Set8_Signature()
{
  List<string> l = new List<string>();
  l.Add("float");
  l.Add("float");
  l.Add("float");
  l.Add("float");
 return l;
}

private List<string>  IsNull9_Signature()
{
return new List<string>();
}

private List<string>  IsEmpty10_Signature()
{
return new List<string>();
}

 #region METHODS
   /// <summary>
   /// Keep this order: convert arguments, call native, convert back, then FreeMemory, so nothing is
   /// freed before ReConvertArgs has run.
   /// </summary>
   public virtual  unsafe void  Normalize()
     {
      // arList1 holds the managed arguments, of which Normalize has none; ConvertArgs produces
      // arList2 from it.
      List<object> arList1  = new List<object>();
      // Empty because Normalize takes no arguments, matching Normalize11_Signature.
      List<string> listOfSignatures = new List<string>() ;
      // Passes Normalize's own MethodBase along with the empty argument and signature lists.
      List<object> arList2  = ConvertArgs( arList1 ,System.Reflection.MethodBase.GetCurrentMethod(), listOfSignatures);
      // Nothing is returned; any change lands in the rectangle Reference points to.
      Module1.cla( (global::CalteVik.CRectFloat*)Reference);
// ReConvertArgs gets both the original and the converted list, with the same MethodBase and
// signature list that ConvertArgs received.
ReConvertArgs(arList1, arList2, System.Reflection.MethodBase.GetCurrentMethod(), listOfSignatures); 
 // FreeMemory takes no arguments, so what it frees is not passed from here. It runs only after the
 // native call and ReConvertArgs.
 FreeMemory();
     }
    private  List<string>  Normalize11_Signature()
     {
      return  new List<string>();
     }

    private  List<string>  Normalized12_Signature()
     {
      return  new List<string>();
     }

    /// <summary>
    /// Adjust sends its four deltas dLeft, dTop, dRight and dBottom in this order against these
    /// four float entries.
    /// </summary>
    private  List<string>  Adjust13_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  Adjusted14_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      return  l;
     }

    /// <summary>
    /// One parameter: another native rectangle, named with its C++ template spelling.
    /// </summary>
    private  List<string>  operator__or15_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  operator__and16_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    /// <summary>
    /// The compound |= and &amp;= forms take the same single rectangle parameter as the plain | and
    /// &amp; forms above.
    /// </summary>
    private  List<string>  operator__or__equal17_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  operator__and__equal18_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  operator__equal__equal19_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  operator__not__equal20_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  MoveBy21_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  SetLeft22_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    private  List<string>  SetTop23_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    private  List<string>  SetWidth24_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    private  List<string>  SetHeight25_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    /// <summary>
    /// Overload 26 takes four floats; overload 27 below takes two.
    /// </summary>
    private  List<string>  Inflate26_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  Inflate27_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  PointInRect28_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  MovePointIntoRect29_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  MovePointIntoRectHorizontally30_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    private  List<string>  MovePointIntoRectVertically31_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

    private  List<string>  GetDistance32_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  CheckDistance33_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      return  l;
     }

    private  List<string>  CheckDistanceFromEllipse34_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      // Five floats followed by a bool, the only bool parameter in this class.
      l.Add("bool");
      return  l;
     }

    private  List<string>  CheckInside35_Signature()
     {
      List<string> l = new List<string>();
      l.Add("CalteVik::CRect<float>");
      return  l;
     }

    private  List<string>  IntersectBorderWithLine36_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      l.Add("float");
      l.Add("float");
      l.Add("float");
      // The vector type keeps its full native spelling, allocator included.
      l.Add("std::vector<float,std::allocator<float> >");
      return  l;
     }

    private  List<string>  Stretch37_Signature()
     {
      List<string> l = new List<string>();
      l.Add("float");
      return  l;
     }

 #endregion

/// <summary>
/// A zeroed native rectangle.
/// </summary>
public unsafe CRect_float()
{
   // Unlike the IntPtr constructor, this one uses catch with a bare throw. It disposes, then
   // rethrows with the original stack trace, and Reference is still null if CopyObject itself
   // threw.
   try
   {
      Reference = (CalteVik.CRectFloat*)CopyObject(null, 16);
   }
   catch
   {
      Dispose(true);
      throw;
   }
}

public unsafe CRect_float(float left, float top, float right, float bottom)
{
   try
   {
      // Memory is set up first with no source, and then the native constructor named CRect_float
      // runs on it. For example, new CRect_float(1, 2, 5, 6) sends {1f, 2f, 5f, 6f} against the
      // four float entries of overload 0.
      Reference = (CalteVik.CRectFloat*)CopyObject(null, 16);
      object[] __Args = new object[] { left, top, right, bottom };
      // typeof(void) together with "void" marks a call that returns nothing, so its result is not
      // kept.
      CallNative(Reference, "CRect_float", CRect_float0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   }
   catch
   {
      // Dispose(true) runs whether CopyObject or the native constructor threw, so memory from the
      // first step also goes through the dispose path before the rethrow.
      Dispose(true);
      throw;
   }
}

public virtual unsafe float Left()
{
   object[] __Args = new object[] { };
   // Each getter passes an empty argument array and its empty list. The (float) unbox throws
   // InvalidCastException if the result is not a boxed float and NullReferenceException if it is
   // null.
   object __RetVal = CallNative(Reference, "Left", Left2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Top()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "Top", Top3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Right()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "Right", Right4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Bottom()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "Bottom", Bottom5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Width()
{
   object[] __Args = new object[] { };
   // Width and Height are fetched by their own native calls, not computed here from Right minus
   // Left, so they follow whatever the native rectangle defines.
   object __RetVal = CallNative(Reference, "Width", Width6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe float Height()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "Height", Height7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   return (float)__RetVal;
}

public virtual unsafe void Set(float left, float top, float right, float bottom)
{
   object[] __Args = new object[] { left, top, right, bottom };
   // Set sends the four floats in the same left, top, right, bottom order as the constructor, but
   // against Set8_Signature and on a rectangle that already exists.
   CallNative(Reference, "Set", Set8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool IsNull()
{
   object[] __Args = new object[] { };
   // IsNull and IsEmpty are separate native checks; this wrapper does not derive one from the
   // other.
   object __RetVal = CallNative(Reference, "IsNull", IsNull9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool IsEmpty()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "IsEmpty", IsEmpty10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void Adjust(float dLeft, float dTop, float dRight, float dBottom)
{
   // The four values go in order to the native Adjust; how they change the edges is decided on the
   // native side.
   object[] __Args = new object[] { dLeft, dTop, dRight, dBottom };
   CallNative(Reference, "Adjust", Adjust13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}
 }
/** @}*/ // end of group 
}// DordeNia
