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
      Arguments.Add( "unsigned int" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::GetModifiedStylesList(void)
    List<string> GetModifiedStylesList13_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "std::vector<char const *,std::allocator<char const *> >" );

      return Arguments;
    }
    // C++ CalteVik::IStyleResource::RemoveModifiedStyles(void)
    List<string> RemoveModifiedStyles14_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
  }
}
