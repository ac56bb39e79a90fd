using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// The trailing number keeps apart the five constructor signatures that share one name.
  /// </summary>
  public class CSmartPtr_CSymbolResource_ISymbolResource : CISymbolResource
  {
    public unsafe CalteVik.bm* Reference;

    /// <summary>
    /// Keep the type strings spelled as the native declarations are, because they are used for
    /// lookup.
    /// </summary>
    private List<string> CSmartPtr_CSymbolResource_ISymbolResource0_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource1_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource2_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CPtr*");
      return list;
    }

    /// <summary>
    /// Takes another smart pointer of the same template type.
    /// </summary>
    private List<string> CSmartPtr_CSymbolResource_ISymbolResource3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource4_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Has the same types as constructor signature 1, and Find matches constructor signature 0.
    /// </summary>
    private List<string> Create5_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> Find6_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> operator__ref7_Signature()
    {
      return new List<string>();
    }
  }
}
