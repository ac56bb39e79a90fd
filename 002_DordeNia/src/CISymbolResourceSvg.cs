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
  }
}
