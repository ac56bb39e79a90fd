using System;
using System.Collections.Generic;


namespace DordeNia 
{

  
// ### Managed interface for IPieChart ######################################################################



public class CIPieChart : CWrapperHelper, IPieChart

{
  /// <summary>
  /// Native object this wrapper forwards to. It stays null until a constructor or SetIFReference
  /// assigns it.
  /// </summary>
  public unsafe CalteVik.IPieChart* Reference;


  ///<summary>Creates an instance</summary>

  public unsafe CIPieChart()
  {
    // Starts as a null pointer, not bound to any native object.
    Reference = (CalteVik.IPieChart*) 0;
  }

  ///<summary>Creates an instance based on a reference of an existing instance</summary>
  ///<param name = "Arg">pointer to existing instance</param>

  public unsafe CIPieChart(IntPtr Arg)
  { 
    // IntPtr.Zero gives the same null reference as the parameterless constructor. Only the address
    // is stored; this code neither copies nor releases the native object.
    Reference = (CalteVik.IPieChart*) Arg.ToPointer();
  }


   ///<summary>Creates an instance based on a reference of an existing instance</summary>
   ///<param name = "Arg">pointer to existing instance</param>
  public unsafe CIPieChart(CalteVik.IPieChart* Arg)
  { 
    Reference = Arg;
  }


  /// <summary>
  /// Rebinds the wrapper to another native object without touching the previous one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IPieChart* Arg)
  {
    Reference = Arg;
  }
  /// <summary>
  /// Each signature method builds a new list on every call, in native parameter order. An empty
  /// list means the native call takes no parameters.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> ContextGroup1_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> DisplayObject2_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> LayoutableObject3_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetDestinationSizeMode4_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::ICoreTypes::DestinationSizeMode");
    return Args;
  }

  private List<string> GetDestinationSizeMode5_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetChartSize6_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  /// <summary>
  /// This getter lists the same two CQuantity types as SetChartSize6, so it is not empty.
  /// </summary>
  private List<string> GetChartSize7_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  private List<string> SetCylinderHeight8_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  private List<string> GetCylinderHeight9_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Two floats. GetRelativeSize11 lists the same pair, and the cylinder gradient setter and getter
  /// follow the same pattern.
  /// </summary>
  private List<string> SetRelativeSize10_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    Args.Add("float");
    return Args;
  }

  private List<string> GetRelativeSize11_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    Args.Add("float");
    return Args;
  }

  private List<string> SetCylinderGradient12_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    Args.Add("float");
    return Args;
  }

  private List<string> GetCylinderGradient13_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    Args.Add("float");
    return Args;
  }

  private List<string> SetStartAngle14_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    return Args;
  }

  private List<string> GetStartAngle15_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Style, font, resource table and data arguments pass as narrow char* strings, while the label
  /// texts use wide strings.
  /// </summary>
  private List<string> SetBorderStyle16_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetBorderStyle17_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetInnerLineStyle18_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetInnerLineStyle19_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetFillStyleResourceTable20_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetFillStyleResourceTable21_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetTexts22_Signature()
  {

    List<string> Args = new List<string>();
    // A vector of fully expanded wide string types. SetTexts22, GetTexts23 and GetFormattedTexts24
    // all list this identical string, so changing its spelling in one place makes them differ.
    Args.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    return Args;
  }

  private List<string> GetTexts23_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    return Args;
  }

  private List<string> GetFormattedTexts24_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    return Args;
  }

  /// <summary>
  /// The int comes first, then the char* formatter. GetLabelFormatter26 takes the same int.
  /// </summary>
  private List<string> SetLabelFormatter25_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    Args.Add("char*");
    return Args;
  }

  private List<string> GetLabelFormatter26_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  private List<string> SetTextFont27_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetTextFont28_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetTextStyle29_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetTextStyle30_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetConnectionLineStyle31_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetConnectionLineStyle32_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetConnectionLineRelativeLength33_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    return Args;
  }

  private List<string> GetConnectionLineRelativeLength34_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// A single CQuantity, whereas the relative length and the relative minimum text height pass as
  /// plain floats.
  /// </summary>
  private List<string> SetConnectionLineToTextDistance35_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  private List<string> GetConnectionLineToTextDistance36_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetRelativeMinTextHeight37_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("float");
    return Args;
  }

  private List<string> GetRelativeMinTextHeight38_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetData39_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetData40_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

} // CIPieChart

} // DordeNia
