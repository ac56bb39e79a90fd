/*
 * Exposes a native style resource to managed code: colors, line and fill styles, line width, and
 * modified style ids addressed by an unsigned index. Every method boxes its arguments and passes
 * them to CallNative from CWrapperHelper, together with Reference, the native method name, its
 * *_Signature list, its MethodInfo and both return types, then casts the result back. The color,
 * line width and style list parameters are ref and are read back from the array after the call, so
 * CallNative can replace the caller's objects. Nothing is cached, so each getter queries the
 * native object again.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native style resource by pointer, never by copy, so the native object must outlive
  /// this wrapper. Each *_Signature method lists argument types in C++ parameter order.
  /// </summary>
  public class CIStyleResource : CWrapperHelper, IStyleResource
  {
    /// <summary>
    /// Every call reads this pointer, so SetIFReference switches the target for all later calls.
    /// </summary>
    public unsafe CalteVik.IStyleResource* Reference;
    /// <summary>
    /// Leaves Reference null until SetIFReference supplies a pointer.
    /// </summary>
    public unsafe CIStyleResource() 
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
    public unsafe CIStyleResource( IntPtr Arg )
    {
      try
      {
        // The handle is reinterpreted without a type check. IntPtr.Zero yields a null Reference.
        Reference = (CalteVik.IStyleResource*) Arg.ToPointer();
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    public unsafe CIStyleResource( CalteVik.IStyleResource* Arg )
    {
      try
      {
        // The pointer is stored as given, without a null check.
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
    public unsafe void SetIFReference( CalteVik.IStyleResource* Arg )
    {
      Reference = Arg;
    }
  
    // C++ CalteVik::IStyleResource::BaseObject(void)
    List<string> BaseObject0_Signature()
    {
      // The parameterless native method gets an empty list, and its wrapper passes an empty array.
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetForeground(void)
    List<string> GetForeground1_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetBackground(void)
    List<string> GetBackground2_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetForeground(CalteVik::CColor)
    List<string> SetForeground3_Signature()
    {
      List<string> Arguments = new List<string>();
      // A CColor passed by value is listed by its class name alone.
      Arguments.Add( "CalteVik::CColor" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetBackground(CalteVik::CColor)
    List<string> SetBackground4_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CColor" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetLineStyle(void)
    List<string> GetLineStyle5_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetFillStyle(void)
    List<string> GetFillStyle6_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetLineStyle(CalteVik::IStyleResource::LineStyle)
    List<string> SetLineStyle7_Signature()
    {
      List<string> Arguments = new List<string>();
      // Enum parameters are listed by their fully qualified C++ name, including the enclosing
      // type.
      Arguments.Add( "CalteVik::IStyleResource::LineStyle" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetFillStyle(CalteVik::IStyleResource::FillStyle)
    List<string> SetFillStyle8_Signature()
    {
      List<string> Arguments = new List<string>();
      // The fill style enum is listed by its full name under IStyleResource, like LineStyle above.
      Arguments.Add( "CalteVik::IStyleResource::FillStyle" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetLineWidth(void)
    List<string> GetLineWidth9_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetLineWidth(CalteVik::CQuantity)
    List<string> SetLineWidth10_Signature()
    {
      List<string> Arguments = new List<string>();
      // The line width is listed by class name, the same way the font size is in CIFontResource.
      Arguments.Add( "CalteVik::CQuantity" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::SetModifiedStyle(unsigned int,unsigned char const *)
    List<string> SetModifiedStyle11_Signature()
    {
      List<string> Arguments = new List<string>();
      // The "unsigned int" entry comes first, followed by "char*", matching the C++ order.
      Arguments.Add( "unsigned int" );
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetModifiedStyleId(unsigned int)
    List<string> GetModifiedStyleId12_Signature()
    {
      List<string> Arguments = new List<string>();
      // The index is listed as "unsigned int", matching the UInt32 that GetModifiedStyleId boxes,
      // so values range from 0 to 4294967295.
      Arguments.Add( "unsigned int" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetModifiedStylesList(void)
    List<string> GetModifiedStylesList13_Signature()
    {
      List<string> Arguments = new List<string>();
      // The C++ method takes no parameters, yet one vector entry is listed. It pairs with
      // styleIdVector, the single element of the argument array in GetModifiedStylesList.
      Arguments.Add( "std::vector<char const *,std::allocator<char const *> >" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::RemoveModifiedStyles(void)
    List<string> RemoveModifiedStyles14_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      // This follows the same smart pointer wrapper pattern as BaseObject in the font and layer
      // wrappers.
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe CColor GetForeground()
    {
      object[] __Args = new object[] { };
      // CColor is named both as the managed type and under its native name, and the returned
      // object is cast to the managed CColor type.
      object __RetVal = CallNative(Reference, "GetForeground", GetForeground1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
      return (CColor)__RetVal;
    }

    public virtual unsafe CColor GetBackground()
    {
      object[] __Args = new object[] { };
      // This mirrors GetForeground under the native name "GetBackground".
      object __RetVal = CallNative(Reference, "GetBackground", GetBackground2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
      return (CColor)__RetVal;
    }

    public virtual unsafe void SetForeground(ref CColor foregroundColor)
    {
      object[] __Args = new object[] { foregroundColor };
      // foregroundColor is element 0. After the call it is cast back, so the caller's color is
      // replaced by what CallNative left there.
      CallNative(Reference, "SetForeground", SetForeground3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      foregroundColor = (CColor)__Args[0];
    }

    public virtual unsafe void SetBackground(ref CColor backgroundColor)
    {
      object[] __Args = new object[] { backgroundColor };
      // The background color is read back the same way as in SetForeground.
      CallNative(Reference, "SetBackground", SetBackground4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      backgroundColor = (CColor)__Args[0];
    }

    public virtual unsafe LineStyle GetLineStyle()
    {
      object[] __Args = new object[] { };
      // Unboxing to LineStyle needs a boxed LineStyle or a boxed value of its underlying integer
      // type; anything else throws InvalidCastException.
      object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LineStyle), "CalteVik::IStyleResource::LineStyle", __Args);
      return (LineStyle)__RetVal;
    }

    public virtual unsafe FillStyle GetFillStyle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FillStyle), "CalteVik::IStyleResource::FillStyle", __Args);
      return (FillStyle)__RetVal;
    }

    public virtual unsafe void SetLineStyle(LineStyle eLineStyle)
    {
      object[] __Args = new object[] { eLineStyle };
      // The enum is passed by value and not read back, and the void result is discarded.
      CallNative(Reference, "SetLineStyle", SetLineStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetFillStyle(FillStyle eFillStyle)
    {
      object[] __Args = new object[] { eFillStyle };
      CallNative(Reference, "SetFillStyle", SetFillStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe CQuantity GetLineWidth()
    {
      object[] __Args = new object[] { };
      // The result is what CallNative produces for the native CQuantity; nothing ties it to the
      // object last given to SetLineWidth.
      object __RetVal = CallNative(Reference, "GetLineWidth", GetLineWidth9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
      return (CQuantity)__RetVal;
    }

    public virtual unsafe void SetLineWidth(ref CQuantity lineWidth)
    {
      object[] __Args = new object[] { lineWidth };
      // CQuantity is a class, so the array holds the caller's own object. The read-back then
      // replaces the caller's variable with element 0.
      CallNative(Reference, "SetLineWidth", SetLineWidth10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      lineWidth = (CQuantity)__Args[0];
    }

    public virtual unsafe bool SetModifiedStyle(UInt32 uIndex, String pStyleId)
    {
      // uIndex is boxed as UInt32 and pStyleId as a string, in the same order as the signature's
      // "unsigned int" and "char*" entries. The native bool result is returned unchanged.
      object[] __Args = new object[] { uIndex, pStyleId };
      object __RetVal = CallNative(Reference, "SetModifiedStyle", SetModifiedStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe String GetModifiedStyleId(UInt32 uIndex)
    {
      object[] __Args = new object[] { uIndex };
      // The id string for the given index is cast from CallNative's result; a null result casts to
      // null.
      object __RetVal = CallNative(Reference, "GetModifiedStyleId", GetModifiedStyleId12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
      return (String)__RetVal;
    }

    public virtual unsafe void GetModifiedStylesList(ref List<string> styleIdVector)
    {
      object[] __Args = new object[] { styleIdVector };
      // The void result is discarded; only the list read back from element 0 carries data to the
      // caller.
      CallNative(Reference, "GetModifiedStylesList", GetModifiedStylesList13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Element 0 replaces the caller's list variable, so after the call it may refer to a
      // different List instance, or to null.
      styleIdVector = (List<string>)__Args[0];
    }

    public virtual unsafe void RemoveModifiedStyles()
    {
      object[] __Args = new object[] { };
      // Whatever this changes on the native side is seen only by later calls, such as
      // GetModifiedStylesList, that query the native object again.
      CallNative(Reference, "RemoveModifiedStyles", RemoveModifiedStyles14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
