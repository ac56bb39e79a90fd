/*
 * Forwards calls on a native pie chart interface so managed code can set and read the chart's
 * size, cylinder geometry, start angle, style and font ids, label texts and formatters, and the
 * data id. Each public method boxes its arguments into an object array in native parameter order.
 * It pairs that array with a private builder that lists the native parameter type names. It hands
 * both to CallNative, together with the method name, its own reflection info and the managed and
 * native return types. The result is cast to the declared type, and ref arguments are read back
 * from the array after the call. The only state is the Reference pointer, which is passed
 * unchanged to every call.
 */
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
    // A null Arg is accepted without a check, which leaves the wrapper in the same state as the
    // parameterless constructor.
    Reference = Arg;
  }


  /// <summary>
  /// Rebinds the wrapper to another native object without touching the previous one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IPieChart* Arg)
  {
    // Each forwarding method reads Reference when it runs, so every later call goes to Arg. A null
    // Arg is stored as it is.
    Reference = Arg;
  }
  /// <summary>
  /// Each signature method builds a new list on every call, in native parameter order. An empty
  /// list means the native call takes no parameters.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {

    // Used by BaseObject, whose argument array is also empty, so both counts agree at zero.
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
    // Names the enum by its full native scope. GetDestinationSizeMode passes the same string as
    // its native return type, so the setter's argument and the getter's result name one native
    // type.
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
    // The first entry lines up with qWidth and the second with qHeight in SetChartSize's argument
    // array. Swapping only one side would put width in the height slot.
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
    // One CQuantity, matching the single qHeight that SetCylinderHeight boxes. The getter's list
    // stays empty because its value comes back as the return value.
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
    // One float for fStart. GetStartAngle lists nothing and receives the angle as its float
    // return.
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
    // Lists only the index, because the formatter id comes back as the char* return value and not
    // through a parameter.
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
    // The measurement data id goes in as char*. Unlike the other setters in this class, the native
    // SetData returns bool.
    Args.Add("char*");
    return Args;
  }

  private List<string> GetData40_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Passes an empty argument array with an empty signature. The cast throws InvalidCastException
  /// if CallNative returns an object of another type.
  /// </summary>
  public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
  {
    object[] __Args = new object[] { };
    // GetCurrentMethod returns this wrapper method's own MethodBase, so CallNative receives the
    // caller's reflection info. Moving this call into a shared helper would pass the helper's info
    // instead.
    object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
  }

  public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
    return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
  }

  public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
    return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
  }

  public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
    return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
  }

  public virtual unsafe void SetDestinationSizeMode(DestinationSizeMode eMode)
  {
    // eMode is boxed as the managed enum value. Its single slot lines up with the single enum
    // entry in the signature.
    object[] __Args = new object[] { eMode };
    CallNative(Reference, "SetDestinationSizeMode", SetDestinationSizeMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe DestinationSizeMode GetDestinationSizeMode()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetDestinationSizeMode", GetDestinationSizeMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DestinationSizeMode), "CalteVik::ICoreTypes::DestinationSizeMode", __Args);
    // Unboxing succeeds only for a boxed DestinationSizeMode or a boxed value of its underlying
    // type. A null result throws NullReferenceException.
    return (DestinationSizeMode)__RetVal;
  }

  public virtual unsafe void SetChartSize(ref CQuantity qWidth, ref CQuantity qHeight)
  {
    // The ref variables themselves are never handed to CallNative; only these boxed values in the
    // array, in signature order, are.
    object[] __Args = new object[] { qWidth, qHeight };
    CallNative(Reference, "SetChartSize", SetChartSize6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Reads both slots back after the call, so whatever CallNative leaves in slots 0 and 1 becomes
    // the caller's qWidth and qHeight, even for this setter.
    qWidth = (CQuantity)__Args[0]; qHeight = (CQuantity)__Args[1];
  }

  public virtual unsafe void GetChartSize(ref CQuantity qWidth, ref CQuantity qHeight)
  {
    object[] __Args = new object[] { qWidth, qHeight };
    CallNative(Reference, "GetChartSize", GetChartSize7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Getter results reach the caller only through this read-back. For example, if CallNative
    // stores new quantities in both slots, the caller's variables receive them here, while the
    // values passed in are simply overwritten.
    qWidth = (CQuantity)__Args[0]; qHeight = (CQuantity)__Args[1];
  }

  public virtual unsafe void SetCylinderHeight(ref CQuantity qHeight)
  {
    object[] __Args = new object[] { qHeight };
    CallNative(Reference, "SetCylinderHeight", SetCylinderHeight8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Same read-back as SetChartSize, for the single quantity slot.
    qHeight = (CQuantity)__Args[0];
  }

  public virtual unsafe CQuantity GetCylinderHeight()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetCylinderHeight", GetCylinderHeight9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
    return (CQuantity)__RetVal;
  }

  public virtual unsafe void SetRelativeSize(float fRelativeWidth, float fRelativeHeight)
  {
    object[] __Args = new object[] { fRelativeWidth, fRelativeHeight };
    // The two floats go in by value and are not read back, unlike GetRelativeSize, so any change
    // to the array is dropped when this method returns.
    CallNative(Reference, "SetRelativeSize", SetRelativeSize10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe void GetRelativeSize(ref float fRelativeWidth, ref float fRelativeHeight)
  {
    object[] __Args = new object[] { fRelativeWidth, fRelativeHeight };
    CallNative(Reference, "GetRelativeSize", GetRelativeSize11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Each slot is unboxed as float, and unboxing needs the exact type, so a boxed double or int
    // in a slot throws InvalidCastException. Example: with 0.5f and 0.25f left in the slots, the
    // caller ends with width 0.5 and height 0.25.
    fRelativeWidth = (float)__Args[0]; fRelativeHeight = (float)__Args[1];
  }

  public virtual unsafe void SetCylinderGradient(float fMid, float fBorder)
  {
    object[] __Args = new object[] { fMid, fBorder };
    // Mid comes before border, in the order of the two float entries in the signature. No
    // read-back follows.
    CallNative(Reference, "SetCylinderGradient", SetCylinderGradient12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe void GetCylinderGradient(ref float fMid, ref float fBorder)
  {
    object[] __Args = new object[] { fMid, fBorder };
    CallNative(Reference, "GetCylinderGradient", GetCylinderGradient13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Read-back mirrors the array: slot 0 goes to fMid and slot 1 to fBorder.
    fMid = (float)__Args[0]; fBorder = (float)__Args[1];
  }

  public virtual unsafe void SetStartAngle(float fStart)
  {
    object[] __Args = new object[] { fStart };
    CallNative(Reference, "SetStartAngle", SetStartAngle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe float GetStartAngle()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetStartAngle", GetStartAngle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
    // A null result makes this unboxing throw NullReferenceException, so the float getters never
    // fall back to a default value.
    return (float)__RetVal;
  }

  public virtual unsafe void SetBorderStyle(string pStyleId)
  {
    // A null pStyleId goes into the array as a null slot without any check here.
    object[] __Args = new object[] { pStyleId };
    CallNative(Reference, "SetBorderStyle", SetBorderStyle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetBorderStyle()
  {
    object[] __Args = new object[] { };
    // The managed return type is string while the native one is char*. A null result comes back as
    // a null string, because casting null to string does not throw.
    object __RetVal = CallNative(Reference, "GetBorderStyle", GetBorderStyle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetInnerLineStyle(string pStyleId)
  {
    object[] __Args = new object[] { pStyleId };
    CallNative(Reference, "SetInnerLineStyle", SetInnerLineStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetInnerLineStyle()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetInnerLineStyle", GetInnerLineStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetFillStyleResourceTable(string pId)
  {
    object[] __Args = new object[] { pId };
    CallNative(Reference, "SetFillStyleResourceTable", SetFillStyleResourceTable20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetFillStyleResourceTable()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetFillStyleResourceTable", GetFillStyleResourceTable21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetTexts(ref List<string> vect)
  {
    object[] __Args = new object[] { vect };
    // The slot holds the list object itself, so changes CallNative makes to its contents show
    // through vect even without the read-back.
    CallNative(Reference, "SetTexts", SetTexts22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // This assignment matters only if CallNative puts a different list, or null, into slot 0.
    vect = (List<string>)__Args[0];
  }

  public virtual unsafe void GetTexts(ref List<string> vect)
  {
    object[] __Args = new object[] { vect };
    CallNative(Reference, "GetTexts", GetTexts23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // GetTexts uses the same slot handling as SetTexts. The texts reach the caller either as
    // changes to the passed list or as a replacement list in slot 0.
    vect = (List<string>)__Args[0];
  }

  public virtual unsafe void GetFormattedTexts(ref List<string> vect)
  {
    object[] __Args = new object[] { vect };
    CallNative(Reference, "GetFormattedTexts", GetFormattedTexts24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Passing null puts a null slot in the array, and vect stays null unless CallNative stores a
    // list there.
    vect = (List<string>)__Args[0];
  }

  public virtual unsafe void SetLabelFormatter(int iIndex, string pId)
  {
    // Example: SetLabelFormatter(2, "id") builds { 2, "id" }, which matches the signature { "int",
    // "char*" } slot by slot.
    object[] __Args = new object[] { iIndex, pId };
    CallNative(Reference, "SetLabelFormatter", SetLabelFormatter25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetLabelFormatter(int iIndex)
  {
    object[] __Args = new object[] { iIndex };
    // The index is the only argument and the formatter id comes back as the char* return. Nothing
    // here checks the index range.
    object __RetVal = CallNative(Reference, "GetLabelFormatter", GetLabelFormatter26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetTextFont(string pId)
  {
    object[] __Args = new object[] { pId };
    CallNative(Reference, "SetTextFont", SetTextFont27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetTextFont()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetTextFont", GetTextFont28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetTextStyle(string pId)
  {
    object[] __Args = new object[] { pId };
    CallNative(Reference, "SetTextStyle", SetTextStyle29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetTextStyle()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetTextStyle", GetTextStyle30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetConnectionLineStyle(string pId)
  {
    object[] __Args = new object[] { pId };
    // The text font, text style and connection line style setters all have this shape: one id
    // string in, no return value and no read-back.
    CallNative(Reference, "SetConnectionLineStyle", SetConnectionLineStyle31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetConnectionLineStyle()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetConnectionLineStyle", GetConnectionLineStyle32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe void SetConnectionLineRelativeLength(float fRelativeLength)
  {
    object[] __Args = new object[] { fRelativeLength };
    CallNative(Reference, "SetConnectionLineRelativeLength", SetConnectionLineRelativeLength33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe float GetConnectionLineRelativeLength()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetConnectionLineRelativeLength", GetConnectionLineRelativeLength34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
    return (float)__RetVal;
  }

  public virtual unsafe void SetConnectionLineToTextDistance(ref CQuantity qLineToTextDistance)
  {
    object[] __Args = new object[] { qLineToTextDistance };
    CallNative(Reference, "SetConnectionLineToTextDistance", SetConnectionLineToTextDistance35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Same read-back as SetCylinderHeight, for the single distance quantity.
    qLineToTextDistance = (CQuantity)__Args[0];
  }

  public virtual unsafe CQuantity GetConnectionLineToTextDistance()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetConnectionLineToTextDistance", GetConnectionLineToTextDistance36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
    return (CQuantity)__RetVal;
  }

  public virtual unsafe void SetRelativeMinTextHeight(float fRelativeMinTextHeight)
  {
    object[] __Args = new object[] { fRelativeMinTextHeight };
    CallNative(Reference, "SetRelativeMinTextHeight", SetRelativeMinTextHeight37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe float GetRelativeMinTextHeight()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRelativeMinTextHeight", GetRelativeMinTextHeight38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
    return (float)__RetVal;
  }

  public virtual unsafe bool SetData(string pMeasDataId)
  {
    object[] __Args = new object[] { pMeasDataId };
    object __RetVal = CallNative(Reference, "SetData", SetData39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // SetData is the only setter in this class with a bool native return. The result is unboxed,
    // so a null result throws NullReferenceException and does not count as false.
    return (bool)__RetVal;
  }

  public virtual unsafe string GetData()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetData", GetData40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    // Returns the data id as a string; this is the read side of SetData's char* argument.
    return (string)__RetVal;
  }
} // CIPieChart

} // DordeNia
