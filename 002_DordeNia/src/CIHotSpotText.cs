using System;
using System.Collections.Generic;


namespace DordeNia 
{

  
// ### Managed interface for IHotSpotText ######################################################################



public class CIHotSpotText : CWrapperHelper, IHotSpotText

{
  /// <summary>
  /// Native object this wrapper forwards to. It stays null until a constructor or SetIFReference
  /// assigns it.
  /// </summary>
  public unsafe CalteVik.IHotSpotText* Reference;


  ///<summary>Creates an instance</summary>

  public unsafe CIHotSpotText()
  {
    // Starts as a null pointer, not bound to any native object.
    Reference = (CalteVik.IHotSpotText*) 0;
  }

  ///<summary>Creates an instance based on a reference of an existing instance</summary>
  ///<param name = "Arg">pointer to existing instance</param>

  public unsafe CIHotSpotText(IntPtr Arg)
  { 
    // IntPtr.Zero gives the same null reference as the parameterless constructor. Only the address
    // is stored; this code neither copies nor releases the native object.
    Reference = (CalteVik.IHotSpotText*) Arg.ToPointer();
  }


   ///<summary>Creates an instance based on a reference of an existing instance</summary>
   ///<param name = "Arg">pointer to existing instance</param>
  public unsafe CIHotSpotText(CalteVik.IHotSpotText* Arg)
  { 
    Reference = Arg;
  }


  /// <summary>
  /// Rebinds the wrapper to another native object without touching the previous one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IHotSpotText* Arg)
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

  private List<string> SetText2_Signature()
  {

    List<string> Args = new List<string>();
    // The text parameter is the fully expanded wide string type name. A shorter alias would be a
    // different string.
    Args.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    return Args;
  }

  private List<string> GetText3_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetFontResource4_Signature()
  {

    List<string> Args = new List<string>();
    // Font, style and formatter resources pass as narrow char* strings, unlike the wide string
    // used by SetText.
    Args.Add("char*");
    return Args;
  }

  private List<string> GetFontResource5_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetStyleResource6_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetStyleResource7_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetAltStyleResource8_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetAltStyleResource9_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetXValueFormatter10_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetXValueFormatter11_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetYValueFormatter12_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("char*");
    return Args;
  }

  private List<string> GetYValueFormatter13_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetTextAlignment14_Signature()
  {

    List<string> Args = new List<string>();
    // This enum is nested in IHotSpotText itself, while the coordinate types come from ICoreTypes.
    Args.Add("CalteVik::IHotSpotText::HotSpotTextAlignment");
    return Args;
  }

  private List<string> GetTextAlignment15_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetTextOrientation16_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::IHotSpotText::HotSpotTextOrientation");
    return Args;
  }

  private List<string> GetTextOrientation17_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetClipText18_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("bool");
    return Args;
  }

  private List<string> GetClipText19_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetAlignmentCoordinateType20_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::ICoreTypes::CoordinateType");
    return Args;
  }

  private List<string> GetAlignmentCoordinateType21_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// The three parameters must stay in this order: int, alignment master enum, char*.
  /// </summary>
  private List<string> SetAlignmentMaster22_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    Args.Add("CalteVik::IHotSpotObject::HotSpotAlignmentMaster");
    Args.Add("char*");
    return Args;
  }

  /// <summary>
  /// Takes the same int as the first parameter of SetAlignmentMaster22, as does
  /// GetAlignmentMasterId24.
  /// </summary>
  private List<string> GetAlignmentMaster23_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  private List<string> GetAlignmentMasterId24_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  /// <summary>
  /// The int comes first, then the relative position enum. GetAlignmentRelativePosition26 takes the
  /// same int.
  /// </summary>
  private List<string> SetAlignmentRelativePosition25_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    Args.Add("CalteVik::IHotSpotObject::HotSpotRelativePosition");
    return Args;
  }

  private List<string> GetAlignmentRelativePosition26_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  private List<string> SetOffsetCoordinateType27_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::ICoreTypes::CoordinateType");
    return Args;
  }

  private List<string> GetOffsetCoordinateType28_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// The int comes first, then a CQuantity. GetOffset30 takes the same int.
  /// </summary>
  private List<string> SetOffset29_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  private List<string> GetOffset30_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  /// <summary>
  /// Four CQuantity values. Only their order tells them apart, so it must match the native call.
  /// </summary>
  private List<string> SetIndents31_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  /// <summary>
  /// This getter lists the same four CQuantity types as SetIndents31, so it is not empty.
  /// </summary>
  private List<string> GetIndents32_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  /// <summary>
  /// MoveDirection comes first, then the behaviour enum. GetOutsideBehaviour34 takes only the
  /// MoveDirection.
  /// </summary>
  private List<string> SetOutsideBehaviour33_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::ICoreTypes::MoveDirection");
    Args.Add("CalteVik::IHotSpotObject::HotSpotOutsideBehaviour");
    return Args;
  }

  private List<string> GetOutsideBehaviour34_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("CalteVik::ICoreTypes::MoveDirection");
    return Args;
  }

  private List<string> SetFlipTextAtBorder35_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("bool");
    return Args;
  }

  private List<string> GetFlipTextAtBorder36_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetOnlyVisibleOutside37_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("bool");
    return Args;
  }

  private List<string> GetOnlyVisibleOutside38_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetHitId39_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  private List<string> GetHitId40_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetBoxArrangeGroup41_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  private List<string> GetBoxArrangeGroup42_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

} // CIHotSpotText

} // DordeNia
