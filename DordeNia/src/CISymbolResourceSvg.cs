/*
 * Wraps a native SVG symbol resource behind ISymbolResourceSvg by forwarding each call to
 * CallNative with the held interface pointer and the native type strings. Two accessors return
 * smart pointer wrappers for the base object and the symbol resource. The others get and set the
 * size, SVG text, text area, text alignment and orientation. SetSize, SetSvgContent and
 * SetTextArea take their value by ref and reassign it from the argument array after the call.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// Only stores the native interface pointer. Reference is null after the parameterless
  /// constructor and after IntPtr.Zero.
  /// </summary>
  public class CISymbolResourceSvg : CWrapperHelper, ISymbolResourceSvg
  {
    /// <summary>
    /// Target of every forwarding call in the class; nothing in this class frees or releases it.
    /// </summary>
    public unsafe CalteVik.ISymbolResourceSvg* Reference;
    
    public unsafe CISymbolResourceSvg()
    {
      // Release turns true only once the assignment completes, so the finally block disposes the
      // base helper only on an early exit from the try body.
      bool Release = false;
      try
      {
        Reference = null;
        Release = true;
      }
      finally
      {
        if (!Release)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Arg must hold the address of a native SVG symbol resource interface, and the cast takes it
    /// without any check.
    /// </summary>
    public unsafe CISymbolResourceSvg(IntPtr Arg)
    {
      bool Release = false;
      try
      {
        Reference = (CalteVik.ISymbolResourceSvg*)Arg.ToPointer();
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Only the pointer is copied, so the native object is shared with whoever passed Arg.
    /// </summary>
    public unsafe CISymbolResourceSvg(CalteVik.ISymbolResourceSvg* Arg)
    {
      bool Release = false;
      try
      {
        Reference = Arg;
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Replaces the pointer without releasing the old one.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.ISymbolResourceSvg* Arg)
    {
      Reference = Arg;
    }
    
    private List<string> BaseObject0_Signature()
    {
      return new List<string>();
    }

    private List<string> SymbolResource1_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// One entry naming the native quantity type that SetSize sends.
    /// </summary>
    private List<string> SetSize2_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CQuantity");
      return list;
    }

    private List<string> GetSize3_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Empty; the pixel size comes back through the "int" return type.
    /// </summary>
    private List<string> GetCurrentPixelSize4_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Takes a narrow char string, whereas the polygon title setter takes a wchar_t string. Keep
    /// each spelling as written.
    /// </summary>
    private List<string> SetSvgContent5_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
      return list;
    }

    private List<string> GetSvgContent6_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// The text area is a float rectangle, while the size goes through CQuantity.
    /// </summary>
    private List<string> SetTextArea7_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CRect<float>");
      return list;
    }

    private List<string> GetTextArea8_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTextAlignment9_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::ICoreTypes::TextAlignment");
      return list;
    }

    private List<string> GetTextAlignment10_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Names the orientation enum under the native 2D render engine interface, unlike the
    /// ICoreTypes alignment enum.
    /// </summary>
    private List<string> SetTextOrientation11_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
      return list;
    }

    private List<string> GetTextOrientation12_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Casts the boxed result straight to the managed smart pointer type, so that type and the
    /// native template string must name the same smart pointer.
    /// </summary>
    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    /// <summary>
    /// Same pattern, returning the symbol resource smart pointer wrapper, whose Create and Find
    /// helpers are defined in CSmartPtr_CSymbolResource_ISymbolResource.
    /// </summary>
    public virtual unsafe CSmartPtr_CSymbolResource_ISymbolResource SymbolResource()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "SymbolResource", SymbolResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CSymbolResource_ISymbolResource), "CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>", __Args);
      return (CSmartPtr_CSymbolResource_ISymbolResource)__RetVal;
    }

    /// <summary>
    /// size is boxed into slot 0 and reassigned from that slot after the call, so the caller's
    /// variable can change.
    /// </summary>
    public virtual unsafe void SetSize(ref CQuantity size)
    {
      object[] __Args = new object[] { size };
      CallNative(Reference, "SetSize", SetSize2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      size = (CQuantity)__Args[0];
    }

    public virtual unsafe CQuantity GetSize()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSize", GetSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
      return (CQuantity)__RetVal;
    }

    /// <summary>
    /// Int32 and "int" name the same 32-bit type, and the unboxing needs the result to be a boxed
    /// Int32.
    /// </summary>
    public virtual unsafe Int32 GetCurrentPixelSize()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetCurrentPixelSize", GetCurrentPixelSize4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
      return (Int32)__RetVal;
    }

    /// <summary>
    /// Sent as the narrow std::basic_string type and reassigned from slot 0 after the call.
    /// </summary>
    public virtual unsafe void SetSvgContent(ref String sSvgContent)
    {
      object[] __Args = new object[] { sSvgContent };
      CallNative(Reference, "SetSvgContent", SetSvgContent5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      sSvgContent = (String)__Args[0];
    }

    /// <summary>
    /// Comes back through a "char*" native return and is cast to String; a null result stays null.
    /// </summary>
    public virtual unsafe String GetSvgContent()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSvgContent", GetSvgContent6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
      return (String)__RetVal;
    }

    /// <summary>
    /// Sent as the float rectangle type and read back from slot 0 after the call.
    /// </summary>
    public virtual unsafe void SetTextArea(ref CRect_float rTextArea)
    {
      object[] __Args = new object[] { rTextArea };
      CallNative(Reference, "SetTextArea", SetTextArea7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      rTextArea = (CRect_float)__Args[0];
    }

    public virtual unsafe CRect_float GetTextArea()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTextArea", GetTextArea8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CRect_float), "CalteVik::CRect<float>", __Args);
      return (CRect_float)__RetVal;
    }

    public virtual unsafe void SetTextAlignment(TextAlignment eTextAlignment)
    {
      object[] __Args = new object[] { eTextAlignment };
      CallNative(Reference, "SetTextAlignment", SetTextAlignment9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe TextAlignment GetTextAlignment()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTextAlignment", GetTextAlignment10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextAlignment), "CalteVik::ICoreTypes::TextAlignment", __Args);
      return (TextAlignment)__RetVal;
    }

    public virtual unsafe void SetTextOrientation(RenderTextOrientation eTextOrientation)
    {
      object[] __Args = new object[] { eTextOrientation };
      CallNative(Reference, "SetTextOrientation", SetTextOrientation11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The boxed result is cast to RenderTextOrientation.
    /// </summary>
    public virtual unsafe RenderTextOrientation GetTextOrientation()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTextOrientation", GetTextOrientation12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(RenderTextOrientation), "CalteVik::I2DRenderEngine::RenderTextOrientation", __Args);
      return (RenderTextOrientation)__RetVal;
    }
  }
}
