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
      Arguments.Add( "double" );

      return Arguments;
    }
    // C++ CalteVik::IFontResource::GetSizeScaleFactor(void)
    List<string> GetSizeScaleFactor19_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
  }
}
