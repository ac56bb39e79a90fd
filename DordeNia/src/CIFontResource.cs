/*
 * Exposes a native font resource's properties to managed code. Each getter and setter forwards
 * through CallNative, inherited from CWrapperHelper, to the object Reference points at. A getter
 * passes an empty argument array and casts the returned object to its managed type; a setter boxes
 * its value, and the ref setters then read the value back from the array. The wrapper caches no
 * property value, so every getter asks the native object again and sees changes made through any
 * other wrapper of the same pointer. Reference is the only state, and each call uses whatever it
 * holds at that moment.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native font resource by pointer, never by copy, so the native object must outlive the
  /// wrapper. Each *_Signature method lists argument types in parameter order.
  /// </summary>
  public class CIFontResource : CWrapperHelper, IFontResource
  {
    /// <summary>
    /// Every call reads this pointer rather than capturing it, so SetIFReference changes the target
    /// for all later calls.
    /// </summary>
    public unsafe CalteVik.IFontResource* Reference;
    /// <summary>
    /// Leaves Reference null until SetIFReference supplies a pointer.
    /// </summary>
    public unsafe CIFontResource() 
    {
      // In every constructor, a failure disposes the partly built wrapper before the exception is
      // rethrown.
      try
      {	
        Reference = null;
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    public unsafe CIFontResource( IntPtr Arg )
    {
      try
      {
        // The handle is reinterpreted without a type check. IntPtr.Zero yields a null Reference.
        Reference = (CalteVik.IFontResource*) Arg.ToPointer();
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    public unsafe CIFontResource( CalteVik.IFontResource* Arg )
    {
      try
      {
        // The pointer is stored as given. A null pointer is accepted here and only reaches
        // CallNative on the first method call.
        Reference = Arg;
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    /// <summary>
    /// Overwrites the wrapped pointer. The previously held object is not released here.
    /// </summary>
    public unsafe void SetIFReference( CalteVik.IFontResource* Arg )
    {
      Reference = Arg;
    }
  
    // C++ CalteVik::IFontResource::BaseObject(void)
    List<string> BaseObject0_Signature()
    {
      // A parameterless native method gets an empty list, matching the empty argument array its
      // wrapper method builds.
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetFamily(void)
    List<string> GetFamily1_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetFamily(std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >)
    List<string> SetFamily2_Signature()
    {
      List<string> Arguments = new List<string>();
      // A wide string taken by value is listed under its full expanded template name, not an
      // alias.
      Arguments.Add( "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetBold(void)
    List<string> GetBold3_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetBold(bool)
    List<string> SetBold4_Signature()
    {
      List<string> Arguments = new List<string>();
      // Each setter that takes a bool lists exactly one "bool" entry, paired with the single boxed
      // bool in its argument array.
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetItalic(void)
    List<string> GetItalic5_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetItalic(bool)
    List<string> SetItalic6_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetUnderline(void)
    List<string> GetUnderline7_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetUnderline(bool)
    List<string> SetUnderline8_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetSize(void)
    List<string> GetSize9_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetSize(CalteVik::CQuantity)
    List<string> SetSize10_Signature()
    {
      List<string> Arguments = new List<string>();
      // A CQuantity passed by value is listed by its class name alone, the same way CQuantity's
      // copy constructor lists its by-reference argument.
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetMinSize(CalteVik::CQuantity)
    List<string> SetMinSize11_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetMinSize(void)
    List<string> GetMinSize12_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetBlurRadius(int)
    List<string> SetBlurRadius13_Signature()
    {
      List<string> Arguments = new List<string>();
      // The blur radius is listed as a plain "int".
      Arguments.Add( "int" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetBlurRadius(void)
    List<string> GetBlurRadius14_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetFallbackFamily(void)
    List<string> GetFallbackFamily15_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetFallbackFamily(std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >)
    List<string> SetFallbackFamily16_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetCurrentPixelSize(void)
    List<string> GetCurrentPixelSize17_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IFontResource::SetSizeScaleFactor(double)
    List<string> SetSizeScaleFactor18_Signature()
    {
      List<string> Arguments = new List<string>();
      // The scale factor is listed as "double", matching the boxed double that SetSizeScaleFactor
      // puts in its array.
      Arguments.Add( "double" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetSizeScaleFactor(void)
    List<string> GetSizeScaleFactor19_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      // The result is requested as the managed CSmartPtr_CBaseObject_IBaseObject type, while the
      // native side is named by its full template type. The cast passes a null result through as
      // null.
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe string GetFamily()
    {
      object[] __Args = new object[] { };
      // The managed result is whatever string CallNative produced for the native "char*" type. The
      // cast only checks its type, and a null result stays null.
      object __RetVal = CallNative(Reference, "GetFamily", GetFamily1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetFamily(ref string fontFamily)
    {
      object[] __Args = new object[] { fontFamily };
      // fontFamily is boxed as element 0. After the call, element 0 is cast back, so the caller's
      // string is replaced by what CallNative left there, possibly a different instance.
      CallNative(Reference, "SetFamily", SetFamily2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      fontFamily = (string)__Args[0];
    }

    public virtual unsafe bool GetBold()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetBold", GetBold3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetBold(bool bSet)
    {
      object[] __Args = new object[] { bSet };
      // bSet is passed by value and not read back, unlike the ref string and CQuantity setters.
      CallNative(Reference, "SetBold", SetBold4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetItalic()
    {
      object[] __Args = new object[] { };
      // Each bool getter unboxes the result. A null result throws NullReferenceException, and a
      // boxed non-bool throws InvalidCastException.
      object __RetVal = CallNative(Reference, "GetItalic", GetItalic5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetItalic(bool bSet)
    {
      object[] __Args = new object[] { bSet };
      CallNative(Reference, "SetItalic", SetItalic6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetUnderline()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetUnderline", GetUnderline7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetUnderline(bool bSet)
    {
      object[] __Args = new object[] { bSet };
      CallNative(Reference, "SetUnderline", SetUnderline8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe CQuantity GetSize()
    {
      object[] __Args = new object[] { };
      // The native side returns a CalteVik::CQuantity by value, while the managed result is a
      // DordeNia CQuantity wrapper. That wrapper is a reference type, so a null result casts to
      // null without an exception.
      object __RetVal = CallNative(Reference, "GetSize", GetSize9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
      return (CQuantity)__RetVal;
    }

    public virtual unsafe void SetSize(ref CQuantity size)
    {
      // CQuantity is a class, so the array holds the caller's own wrapper object, not a copy. The
      // read-back below then replaces the caller's variable with whatever element 0 holds.
      object[] __Args = new object[] { size };
      CallNative(Reference, "SetSize", SetSize10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      size = (CQuantity)__Args[0];
    }

    public virtual unsafe void SetMinSize(ref CQuantity MinSize)
    {
      object[] __Args = new object[] { MinSize };
      CallNative(Reference, "SetMinSize", SetMinSize11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // This uses the same read-back as SetSize: after the call, MinSize refers to the object in
      // element 0.
      MinSize = (CQuantity)__Args[0];
    }

    public virtual unsafe CQuantity GetMinSize()
    {
      object[] __Args = new object[] { };
      // As with GetSize, each call asks the native object again and yields the wrapper object
      // CallNative returned.
      object __RetVal = CallNative(Reference, "GetMinSize", GetMinSize12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
      return (CQuantity)__RetVal;
    }

    public virtual unsafe void SetBlurRadius(int iBlurRadius)
    {
      object[] __Args = new object[] { iBlurRadius };
      // The radius is boxed as a plain int, so any value from int.MinValue to int.MaxValue reaches
      // CallNative unchanged; nothing checks the range here.
      CallNative(Reference, "SetBlurRadius", SetBlurRadius13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetBlurRadius()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetBlurRadius", GetBlurRadius14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      // The native int is returned without adjustment. A radius of 4 set through SetBlurRadius
      // comes back as 4 only if the native object keeps it as given.
      return (int)__RetVal;
    }

    public virtual unsafe string GetFallbackFamily()
    {
      object[] __Args = new object[] { };
      // String handling is the same as in GetFamily, under the native name "GetFallbackFamily".
      object __RetVal = CallNative(Reference, "GetFallbackFamily", GetFallbackFamily15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetFallbackFamily(ref string fontFamily)
    {
      object[] __Args = new object[] { fontFamily };
      CallNative(Reference, "SetFallbackFamily", SetFallbackFamily16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // The fallback family string is read back from element 0, as in SetFamily.
      fontFamily = (string)__Args[0];
    }

    public virtual unsafe int GetCurrentPixelSize()
    {
      object[] __Args = new object[] { };
      // The current pixel size is returned as the native int; this wrapper does not derive it from
      // GetSize or GetSizeScaleFactor.
      object __RetVal = CallNative(Reference, "GetCurrentPixelSize", GetCurrentPixelSize17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      return (int)__RetVal;
    }

    public virtual unsafe void SetSizeScaleFactor(double dSizeScaleFactor)
    {
      object[] __Args = new object[] { dSizeScaleFactor };
      // dSizeScaleFactor is passed by value with no range check, so zero, negative or NaN values
      // reach the native call as they are.
      CallNative(Reference, "SetSizeScaleFactor", SetSizeScaleFactor18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetSizeScaleFactor()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSizeScaleFactor", GetSizeScaleFactor19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      // Unboxing to double requires a boxed double; a boxed float or int from CallNative would
      // throw InvalidCastException rather than convert.
      return (double)__RetVal;
    }
  }
}
