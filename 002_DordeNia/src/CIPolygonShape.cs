using System;
using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// Only stores the native interface pointer. The parameterless constructor and IntPtr.Zero both
  /// leave Reference null.
  /// </summary>
  public class CIPolygonShape : CWrapperHelper, IPolygonShape
  {
    public unsafe CalteVik.IPolygonShape* Reference;
    
    public unsafe CIPolygonShape()
    {
      // Release is set last inside try, so base.Dispose(true) runs only if an exception skipped
      // that line.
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

    public unsafe CIPolygonShape(IntPtr Arg)
    {
      bool Release = false;
      try
      {
        Reference = (CalteVik.IPolygonShape*)Arg.ToPointer();
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    public unsafe CIPolygonShape(CalteVik.IPolygonShape* Arg)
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
    /// Replaces the pointer without releasing the old one. Null is accepted.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.IPolygonShape* Arg)
    {
      Reference = Arg;
    }
    
    /// <summary>
    /// An empty list means the native call takes no parameters. BaseObject, ContextGroup and
    /// DisplayObject all take none.
    /// </summary>
    private List<string> BaseObject0_Signature()
    {
      return new List<string>();
    }

    private List<string> ContextGroup1_Signature()
    {
      return new List<string>();
    }

    private List<string> DisplayObject2_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// GetMeasData takes the same leading unsigned int, without the char* string.
    /// </summary>
    private List<string> SetMeasData3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("char*");
      return list;
    }

    private List<string> GetMeasData4_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      return list;
    }

    private List<string> RemoveMeasData5_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// The getter takes the vector as a parameter, with the same type string as SetMeasDataList.
    /// Keep spellings such as "char const *" and "&gt; &gt;" exact, because these strings are used
    /// for lookup.
    /// </summary>
    private List<string> GetMeasDataList6_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::vector<char const *,std::allocator<char const *> >");
      return list;
    }

    private List<string> SetMeasDataList7_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::vector<char const *,std::allocator<char const *> >");
      return list;
    }

    private List<string> SetShapeType8_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::IPolygonShape::PolygonShapeType");
      return list;
    }

    private List<string> GetShapeType9_Signature()
    {
      return new List<string>();
    }

    private List<string> SetFillStyle10_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetFillStyle11_Signature()
    {
      return new List<string>();
    }

    private List<string> SetLineStyle12_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetLineStyle13_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Takes a wide wchar_t string, unlike the char* used for the font and style names.
    /// </summary>
    private List<string> SetTitle14_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
      return list;
    }

    private List<string> GetTitle15_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleVisible16_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleVisible17_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitlePosition18_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      list.Add("double");
      return list;
    }

    /// <summary>
    /// The getter lists two doubles, the same types as SetTitlePosition.
    /// </summary>
    private List<string> GetTitlePosition19_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      list.Add("double");
      return list;
    }

    private List<string> SetTitleAlignment20_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::ICoreTypes::TextAlignment");
      return list;
    }

    private List<string> GetTitleAlignment21_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleAutoPosition22_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleAutoPosition23_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleAutoHide24_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleAutoHide25_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Font and style are passed as char* strings, as are the fill and line styles.
    /// </summary>
    private List<string> SetTitleFont26_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetTitleFont27_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleStyle28_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetTitleStyle29_Signature()
    {
      return new List<string>();
    }
  }
}
