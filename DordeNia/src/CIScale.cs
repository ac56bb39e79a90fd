/*
 * Wraps a raw native IScale pointer so managed code can use the scale's operations through the
 * IScale interface. Each public method packs its arguments into an object array and builds a list
 * of native parameter type names from its matching private _Signature helper. It hands both to the
 * inherited CallNative, along with the native method name, the reflected current method and the
 * managed and native return types, then unboxes the result. Ref parameters are copied into the
 * array before the call and read back from the same slots after it. Reference must hold a real
 * instance, set by a constructor or SetIFReference, before any method is called.
 */
using System;
using System.Collections.Generic;


namespace DordeNia 
{

  
// ### Managed interface for IScale ######################################################################



public class CIScale : CWrapperHelper, IScale

{
  /// <summary>
  /// The native instance every call is sent to; nothing in this class frees it, so its lifetime is
  /// handled by whoever supplied the pointer.
  /// </summary>
  public unsafe CalteVik.IScale* Reference;


  ///<summary>Creates an instance</summary>

  public unsafe CIScale()
  {
    // Starts as a null pointer, so calls made before SetIFReference supplies an instance pass null
    // to CallNative.
    Reference = (CalteVik.IScale*) 0;
  }

  ///<summary>Creates an instance based on a reference of an existing instance</summary>
  ///<param name = "Arg">pointer to existing instance</param>

  public unsafe CIScale(IntPtr Arg)
  { 
    // Converts the untyped handle to the typed pointer without any check; IntPtr.Zero yields a
    // null Reference.
    Reference = (CalteVik.IScale*) Arg.ToPointer();
  }


   ///<summary>Creates an instance based on a reference of an existing instance</summary>
   ///<param name = "Arg">pointer to existing instance</param>
  public unsafe CIScale(CalteVik.IScale* Arg)
  { 
    Reference = Arg;
  }


  /// <summary>
  /// Retargets the wrapper after construction: later calls go to the new pointer, and nothing is
  /// done with the old one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IScale* Arg)
  {
    Reference = Arg;
  }
  /// <summary>
  /// Each _Signature helper builds a fresh list of native parameter type names, in the same order
  /// and count as the object array its public method passes; an empty list stands for a native
  /// method with no arguments.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetScale1_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    // The third entry names the native enum type, while the managed side passes the boxed
    // ScaleType value in the same position.
    Args.Add("CalteVik::ICoreTypes::ScaleType");
    return Args;
  }

  private List<string> GetScaleType2_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetDisplayScaleType3_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetScaleMin4_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetScaleMax5_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetPeriod6_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    return Args;
  }

  private List<string> GetPeriod7_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetRefPoint8_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    return Args;
  }

  private List<string> GetRefPoint9_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Ref parameters use the same "double" name as by-value ones, so the list does not mark which
  /// slots are outputs.
  /// </summary>
  private List<string> GetPeriodLimits10_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

  private List<string> MapValueToPeriodNr11_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

  private List<string> IsDescending12_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetLimitsOfScaleType13_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

  public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
  }

  public virtual unsafe bool SetScale(double dScaleMin, double dScaleMax, ScaleType eScaleType)
  {
    object[] __Args = new object[] { dScaleMin, dScaleMax, eScaleType };
    object __RetVal = CallNative(Reference, "SetScale", SetScale1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // Unboxing needs the returned object to be a boxed bool: null throws NullReferenceException
    // and any other boxed type throws InvalidCastException.
    return (bool)__RetVal;
  }

  public virtual unsafe ScaleType GetScaleType()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
    // Unboxing to the enum accepts either a boxed ScaleType or a boxed value of its underlying
    // integer type.
    return (ScaleType)__RetVal;
  }

  public virtual unsafe ScaleType GetDisplayScaleType()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetDisplayScaleType", GetDisplayScaleType3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
    return (ScaleType)__RetVal;
  }

  public virtual unsafe double GetScaleMin()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetScaleMin", GetScaleMin4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    return (double)__RetVal;
  }

  public virtual unsafe double GetScaleMax()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetScaleMax", GetScaleMax5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    return (double)__RetVal;
  }

  public virtual unsafe void SetPeriod(double dPeriod)
  {
    object[] __Args = new object[] { dPeriod };
    // With a void return type, the result of CallNative is not used.
    CallNative(Reference, "SetPeriod", SetPeriod6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe double GetPeriod()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetPeriod", GetPeriod7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    return (double)__RetVal;
  }

  public virtual unsafe void SetRefPoint(double dRefPoint)
  {
    object[] __Args = new object[] { dRefPoint };
    CallNative(Reference, "SetRefPoint", SetRefPoint8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe double GetRefPoint()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRefPoint", GetRefPoint9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    return (double)__RetVal;
  }

  public virtual unsafe void GetPeriodLimits(double dPeriodNr, ref double dMinValue, ref double dMaxValue)
  {
    object[] __Args = new object[] { dPeriodNr, dMinValue, dMaxValue };
    CallNative(Reference, "GetPeriodLimits", GetPeriodLimits10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // The outputs are read from array slots 1 and 2, not from the original variables. For example,
    // calling with 0 and 0 and getting back an array holding 10 and 20 sets dMinValue to 10 and
    // dMaxValue to 20. If the slots are left as built, the caller's values come back unchanged.
    dMinValue = (double)__Args[1]; dMaxValue = (double)__Args[2];
  }

  public virtual unsafe void MapValueToPeriodNr(double dPeriodNr, double dValue, ref double dMappedValue)
  {
    object[] __Args = new object[] { dPeriodNr, dValue, dMappedValue };
    CallNative(Reference, "MapValueToPeriodNr", MapValueToPeriodNr11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Only slot 2 is read back; dPeriodNr and dValue act purely as inputs.
    dMappedValue = (double)__Args[2];
  }

  public virtual unsafe bool IsDescending()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "IsDescending", IsDescending12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void GetLimitsOfScaleType(ref double dLimitMin, ref double dLimitMax)
  {
    object[] __Args = new object[] { dLimitMin, dLimitMax };
    CallNative(Reference, "GetLimitsOfScaleType", GetLimitsOfScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // This array has no leading input, so the two outputs sit at slots 0 and 1 rather than 1 and
    // 2.
    dLimitMin = (double)__Args[0]; dLimitMax = (double)__Args[1];
  }
} // CIScale

} // DordeNia
