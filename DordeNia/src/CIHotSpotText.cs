/*
 * Wraps a native CalteVik::IHotSpotText object behind the managed IHotSpotText interface by
 * turning each managed call into a CallNative request inherited from CWrapperHelper. Each public
 * method boxes its arguments into an object array in parameter order and passes CallNative the
 * native method name, a private list of native parameter type strings, its own MethodInfo, and the
 * managed and native return types, then casts whatever comes back. The only shared state is the
 * Reference pointer, set by a constructor or SetIFReference, which every call passes along as it
 * stands. Ref parameters are read back from the argument array after the call, so array slots,
 * signature entries and parameters must stay in the same order.
 */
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
    // Stores the typed pointer exactly as given, so a null pointer here leaves the wrapper in the
    // same state as the parameterless constructor.
    Reference = Arg;
  }


  /// <summary>
  /// Rebinds the wrapper to another native object without touching the previous one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IHotSpotText* Arg)
  {
    // Every forwarding method reads Reference when it runs, so any call made after this assignment
    // goes to the new native object, not the one seen at construction.
    Reference = Arg;
  }
  /// <summary>
  /// Each signature method builds a new list on every call, in native parameter order. An empty
  /// list means the native call takes no parameters.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {

    // Signature lists hold only parameter types; the return type of BaseObject is described
    // separately at the call site by two arguments to CallNative.
    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// ContextGroup also takes no parameters, so its list stays empty while the call site names the
  /// smart pointer return type.
  /// </summary>
  private List<string> ContextGroup1_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// The single entry lines up with slot 0 of the argument array built in SetText, which holds the
  /// caller's string.
  /// </summary>
  private List<string> SetText2_Signature()
  {

    List<string> Args = new List<string>();
    // The text parameter is the fully expanded wide string type name. A shorter alias would be a
    // different string.
    Args.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    return Args;
  }

  /// <summary>
  /// Getters without an index parameter have empty lists; the type they return is given to
  /// CallNative as a separate native type string.
  /// </summary>
  private List<string> GetText3_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// One char* entry lines up with the single string argument, pFontId, that SetFontResource boxes
  /// into slot 0.
  /// </summary>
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

  /// <summary>
  /// Same single char* shape as SetFontResource4; slot 0 holds pStyleId.
  /// </summary>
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

  /// <summary>
  /// Same single char* shape again; slot 0 holds pAltStyleId.
  /// </summary>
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

  /// <summary>
  /// The X formatter takes one char* identifier, matching pLabelFormatterId in slot 0 of
  /// SetXValueFormatter.
  /// </summary>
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

  /// <summary>
  /// Identical in shape to SetXValueFormatter10, but paired with the native SetYValueFormatter by
  /// the name string passed next to it.
  /// </summary>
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

  /// <summary>
  /// One entry for the alignment enum; SetTextAlignment boxes its HotSpotTextAlignment value into
  /// the matching slot 0.
  /// </summary>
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

  /// <summary>
  /// Like the alignment enum, the orientation enum is named as nested in IHotSpotText.
  /// </summary>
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

  /// <summary>
  /// The clip flag passes as a native bool, matching the bool boxed in SetClipText.
  /// </summary>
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

  /// <summary>
  /// The alignment coordinate type uses the same ICoreTypes enum as SetOffsetCoordinateType27, so
  /// both settings take the same set of values.
  /// </summary>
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

    // Slot 0 is the index, slot 1 the alignment master enum, slot 2 the sub-element identifier
    // string.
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

  /// <summary>
  /// The index is the only parameter; the returned char* is described at the call site, not here.
  /// </summary>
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

  /// <summary>
  /// Reads back with the same int index that SetAlignmentRelativePosition25 takes first.
  /// </summary>
  private List<string> GetAlignmentRelativePosition26_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("int");
    return Args;
  }

  /// <summary>
  /// Takes the same CoordinateType as SetAlignmentCoordinateType20, but is sent under a different
  /// native method name.
  /// </summary>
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

    // Slot 0 is the index and slot 1 the CQuantity; SetOffset reads only slot 1 back after the
    // call.
    List<string> Args = new List<string>();
    Args.Add("int");
    Args.Add("CalteVik::CQuantity");
    return Args;
  }

  /// <summary>
  /// Only the index is listed; the CQuantity comes back as the return value, not through a
  /// parameter.
  /// </summary>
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

    // Entries 0 to 3 map to left, top, right and bottom in SetIndents.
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

    // The four entries describe the ref parameters that GetIndents reads back in left, top, right,
    // bottom order.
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

    // Slot 0 takes the MoveDirection and slot 1 the outside behaviour enum.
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

  /// <summary>
  /// The flip flag passes as a single native bool.
  /// </summary>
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

  /// <summary>
  /// The visibility flag passes as a single native bool, like SetFlipTextAtBorder35.
  /// </summary>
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

  /// <summary>
  /// The hit id passes as a native int, and GetHitId returns one through its return value.
  /// </summary>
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

  /// <summary>
  /// The box arrange group passes as a native int, read back by GetBoxArrangeGroup as its return
  /// value.
  /// </summary>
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

  public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
  {
    // An empty array matches the empty signature list; argument count and signature length agree
    // for every method here.
    object[] __Args = new object[] { };
    // The managed return type is the smart pointer wrapper class, while the native one is written
    // out as the full template name. GetCurrentMethod gives the MethodInfo of this method.
    object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    // The cast throws InvalidCastException if CallNative hands back an object of another type.
    return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
  }

  public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
  {
    // No arguments, matching the empty ContextGroup1 signature.
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
    return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
  }

  public virtual unsafe void SetText(ref string hotSpotText)
  {
    // Slot 0 holds the caller's string, in the position given by SetText2_Signature.
    object[] __Args = new object[] { hotSpotText };
    // Both return type descriptions are void, so nothing returned by CallNative is kept.
    CallNative(Reference, "SetText", SetText2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // The caller's variable receives whatever slot 0 holds after the call; if the slot was not
    // replaced, it keeps the string passed in.
    hotSpotText = (string)__Args[0];
  }

  public virtual unsafe string GetText()
  {
    object[] __Args = new object[] { };
    // The managed result is a string, and the native return type is described as char*.
    object __RetVal = CallNative(Reference, "GetText", GetText3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe bool SetFontResource(string pFontId)
  {
    // The identifier is boxed into slot 0, matching the single char* entry.
    object[] __Args = new object[] { pFontId };
    // Unboxing to bool throws NullReferenceException on a null result and InvalidCastException on
    // a boxed non-bool.
    object __RetVal = CallNative(Reference, "SetFontResource", SetFontResource4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe string GetFontResource()
  {
    object[] __Args = new object[] { };
    // Same shape as GetText: no arguments, a char* native result, a string managed result.
    object __RetVal = CallNative(Reference, "GetFontResource", GetFontResource5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe bool SetStyleResource(string pStyleId)
  {
    // pStyleId fills slot 0 for the single char* entry.
    object[] __Args = new object[] { pStyleId };
    object __RetVal = CallNative(Reference, "SetStyleResource", SetStyleResource6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe string GetStyleResource()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetStyleResource", GetStyleResource7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe bool SetAltStyleResource(string pAltStyleId)
  {
    // pAltStyleId fills slot 0 for the single char* entry.
    object[] __Args = new object[] { pAltStyleId };
    object __RetVal = CallNative(Reference, "SetAltStyleResource", SetAltStyleResource8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe string GetAltStyleResource()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetAltStyleResource", GetAltStyleResource9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe bool SetXValueFormatter(string pLabelFormatterId)
  {
    // The label formatter identifier fills slot 0 and is sent under the native name
    // SetXValueFormatter.
    object[] __Args = new object[] { pLabelFormatterId };
    object __RetVal = CallNative(Reference, "SetXValueFormatter", SetXValueFormatter10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe string GetXValueFormatter()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetXValueFormatter", GetXValueFormatter11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe bool SetYValueFormatter(string pLabelFormatterId)
  {
    // Same argument shape as SetXValueFormatter; only the native name and signature method differ.
    object[] __Args = new object[] { pLabelFormatterId };
    object __RetVal = CallNative(Reference, "SetYValueFormatter", SetYValueFormatter12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe string GetYValueFormatter()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetYValueFormatter", GetYValueFormatter13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetTextAlignment(HotSpotTextAlignment eTextAlignment)
  {
    // The enum is boxed as HotSpotTextAlignment, not as a plain integer.
    object[] __Args = new object[] { eTextAlignment };
    CallNative(Reference, "SetTextAlignment", SetTextAlignment14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe HotSpotTextAlignment GetTextAlignment()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetTextAlignment", GetTextAlignment15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotTextAlignment), "CalteVik::IHotSpotText::HotSpotTextAlignment", __Args);
    // Unboxing succeeds for a boxed HotSpotTextAlignment or a boxed value of its underlying
    // integer type; anything else throws InvalidCastException.
    return (HotSpotTextAlignment)__RetVal;
  }

  public virtual unsafe void SetTextOrientation(HotSpotTextOrientation eTextOrientation)
  {
    // The orientation enum goes in slot 0, matching SetTextOrientation16_Signature.
    object[] __Args = new object[] { eTextOrientation };
    CallNative(Reference, "SetTextOrientation", SetTextOrientation16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe HotSpotTextOrientation GetTextOrientation()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetTextOrientation", GetTextOrientation17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotTextOrientation), "CalteVik::IHotSpotText::HotSpotTextOrientation", __Args);
    return (HotSpotTextOrientation)__RetVal;
  }

  public virtual unsafe void SetClipText(bool bClipText)
  {
    object[] __Args = new object[] { bClipText };
    // The flag is boxed as a bool to match the single bool signature entry.
    CallNative(Reference, "SetClipText", SetClipText18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe bool GetClipText()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetClipText", GetClipText19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void SetAlignmentCoordinateType(CoordinateType eCoordinateType)
  {
    // The coordinate type enum fills slot 0; the same enum type is used for the offset coordinate
    // type.
    object[] __Args = new object[] { eCoordinateType };
    CallNative(Reference, "SetAlignmentCoordinateType", SetAlignmentCoordinateType20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe CoordinateType GetAlignmentCoordinateType()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetAlignmentCoordinateType", GetAlignmentCoordinateType21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
    return (CoordinateType)__RetVal;
  }

  public virtual unsafe void SetAlignmentMaster(int iIndex, HotSpotAlignmentMaster eMaster, string pSubElementId)
  {
    // The array order iIndex, eMaster, pSubElementId must match the three signature entries;
    // swapping either side pairs values with the wrong native types.
    object[] __Args = new object[] { iIndex, eMaster, pSubElementId };
    CallNative(Reference, "SetAlignmentMaster", SetAlignmentMaster22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe HotSpotAlignmentMaster GetAlignmentMaster(int iIndex)
  {
    // The index picks which alignment master is read, and is the same int that SetAlignmentMaster
    // takes first.
    object[] __Args = new object[] { iIndex };
    object __RetVal = CallNative(Reference, "GetAlignmentMaster", GetAlignmentMaster23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotAlignmentMaster), "CalteVik::IHotSpotObject::HotSpotAlignmentMaster", __Args);
    return (HotSpotAlignmentMaster)__RetVal;
  }

  public virtual unsafe string GetAlignmentMasterId(int iIndex)
  {
    object[] __Args = new object[] { iIndex };
    // Returns a string for the given index, described natively as char*.
    object __RetVal = CallNative(Reference, "GetAlignmentMasterId", GetAlignmentMasterId24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetAlignmentRelativePosition(int iIndex, HotSpotRelativePosition eRelativePosition)
  {
    // Index first, then the relative position, as SetAlignmentRelativePosition25_Signature lists
    // them.
    object[] __Args = new object[] { iIndex, eRelativePosition };
    CallNative(Reference, "SetAlignmentRelativePosition", SetAlignmentRelativePosition25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe HotSpotRelativePosition GetAlignmentRelativePosition(int iIndex)
  {
    object[] __Args = new object[] { iIndex };
    object __RetVal = CallNative(Reference, "GetAlignmentRelativePosition", GetAlignmentRelativePosition26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotRelativePosition), "CalteVik::IHotSpotObject::HotSpotRelativePosition", __Args);
    return (HotSpotRelativePosition)__RetVal;
  }

  public virtual unsafe void SetOffsetCoordinateType(CoordinateType eCoordinateType)
  {
    object[] __Args = new object[] { eCoordinateType };
    // Uses the same CoordinateType enum as SetAlignmentCoordinateType, under a different native
    // method name.
    CallNative(Reference, "SetOffsetCoordinateType", SetOffsetCoordinateType27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe CoordinateType GetOffsetCoordinateType()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetOffsetCoordinateType", GetOffsetCoordinateType28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
    return (CoordinateType)__RetVal;
  }

  public virtual unsafe void SetOffset(int iIndex, ref CQuantity Offset)
  {
    // Slot 0 holds the index and slot 1 the offset, as in SetOffset29_Signature.
    object[] __Args = new object[] { iIndex, Offset };
    CallNative(Reference, "SetOffset", SetOffset29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Only slot 1 is read back; the index is passed by value and never returned.
    Offset = (CQuantity)__Args[1];
  }

  public virtual unsafe CQuantity GetOffset(int iIndex)
  {
    object[] __Args = new object[] { iIndex };
    // Only the index is sent; the offset arrives as the return value and is cast to CQuantity.
    object __RetVal = CallNative(Reference, "GetOffset", GetOffset30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
    return (CQuantity)__RetVal;
  }

  public virtual unsafe void SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
  {
    // Slots 0 to 3 take left, top, right and bottom in that order, matching the four CQuantity
    // entries.
    object[] __Args = new object[] { left, top, right, bottom };
    CallNative(Reference, "SetIndents", SetIndents31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Each ref parameter receives its own slot after the call; for example, if slot 2 changed,
    // only right changes.
    left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
  }

  public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
  {
    // The current values go in as arguments even though this is a getter, because the results come
    // back through the same slots.
    object[] __Args = new object[] { left, top, right, bottom };
    CallNative(Reference, "GetIndents", GetIndents32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Results are read back in the same left, top, right, bottom order, so the caller sees
    // whatever each slot holds after the call.
    left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
  }

  public virtual unsafe void SetOutsideBehaviour(MoveDirection eDirection, HotSpotOutsideBehaviour eOutsideBehaviour)
  {
    // Direction goes in slot 0 and behaviour in slot 1, as SetOutsideBehaviour33_Signature lists
    // them.
    object[] __Args = new object[] { eDirection, eOutsideBehaviour };
    CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection)
  {
    object[] __Args = new object[] { eDirection };
    // The behaviour is read per direction: only eDirection is sent and the enum comes back as the
    // return value.
    object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotOutsideBehaviour), "CalteVik::IHotSpotObject::HotSpotOutsideBehaviour", __Args);
    return (HotSpotOutsideBehaviour)__RetVal;
  }

  public virtual unsafe void SetFlipTextAtBorder(bool bFlipTextAtBorder)
  {
    object[] __Args = new object[] { bFlipTextAtBorder };
    // The flag is boxed into slot 0 to match the single bool entry.
    CallNative(Reference, "SetFlipTextAtBorder", SetFlipTextAtBorder35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe bool GetFlipTextAtBorder()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetFlipTextAtBorder", GetFlipTextAtBorder36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void SetOnlyVisibleOutside(bool bOnlyVisibleOutside)
  {
    object[] __Args = new object[] { bOnlyVisibleOutside };
    // The flag is boxed into slot 0, matching SetOnlyVisibleOutside37_Signature.
    CallNative(Reference, "SetOnlyVisibleOutside", SetOnlyVisibleOutside37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe bool GetOnlyVisibleOutside()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetOnlyVisibleOutside", GetOnlyVisibleOutside38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void SetHitId(int iHitId)
  {
    object[] __Args = new object[] { iHitId };
    // The hit id fills slot 0 as a boxed int.
    CallNative(Reference, "SetHitId", SetHitId39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe int GetHitId()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetHitId", GetHitId40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    // Unboxing to int throws if the result is null or not a boxed int.
    return (int)__RetVal;
  }

  public virtual unsafe void SetBoxArrangeGroup(int iBoxArrangeGroup)
  {
    object[] __Args = new object[] { iBoxArrangeGroup };
    // The group number fills slot 0 as a boxed int.
    CallNative(Reference, "SetBoxArrangeGroup", SetBoxArrangeGroup41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe int GetBoxArrangeGroup()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetBoxArrangeGroup", GetBoxArrangeGroup42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    // Same int unboxing as GetHitId, under the native name GetBoxArrangeGroup.
    return (int)__RetVal;
  }
} // CIHotSpotText

} // DordeNia
