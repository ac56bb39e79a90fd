/*
 * Exposes a native colour map object to managed code through one stored pointer, Reference, which
 * the constructors set and SetIFReference may replace. Each public operation follows the same
 * path. It boxes its arguments into an object array and builds the native parameter type list from
 * its matching private Signature method. It then passes the pointer, the native operation name,
 * that list, its own MethodBase, the managed return type and the native return type name to the
 * inherited CallNative. The returned object is cast to the managed return type, and Reference is
 * passed as it stands on every call.
 */
using System;
using System.Collections.Generic;
namespace DordeNia
{
    /// <summary>
    /// Wraps a raw pointer to the native colour map; any constructor can set it, and SetIFReference
    /// can replace it later.
    /// </summary>
    public unsafe class CIColorMap : CWrapperHelper, IColorMap
    {
        /// <summary>
        /// The class declares no other field, so whatever this pointer holds when an operation runs
        /// decides which native object every wrapper call below goes to.
        /// </summary>
        public CalteVik.IColorMap* Reference;
         /// <summary>
         /// Starts with a null pointer, so Reference points nowhere until SetIFReference attaches a
         /// native object.
         /// </summary>
         public unsafe CIColorMap()
        {
            // The flag turns true only after the assignment completes, so the finally block calls
            // Dispose(true) only when the try body was left by an exception.
            bool handler_flag = false;
            try
            {        Reference = (CalteVik.IColorMap*)0;
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
         /// <summary>
         /// The handle is taken as it is, so IntPtr.Zero yields a null Reference.
         /// </summary>
         public unsafe CIColorMap(System.IntPtr Arg)
        {
            // Same guard as in the parameterless constructor: Dispose(true) runs only if the
            // pointer conversion or assignment does not finish.
            bool handler_flag = false;
            try
            {        Reference = (CalteVik.IColorMap*)Arg.ToPointer();
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
         /// <summary>
         /// Stores the caller's pointer as is, so this wrapper and the caller refer to the same
         /// native instance rather than separate copies.
         /// </summary>
         public unsafe CIColorMap(CalteVik.IColorMap* Arg)
        {
            bool handler_flag = false;
            try
            {        Reference = Arg;
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Only the stored pointer changes; the previous one is overwritten with no call made on
        /// it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IColorMap* Arg)
        {
            // Every wrapper reads Reference at the moment it is called, so all calls after this
            // assignment go to Arg.
            Reference = Arg;        }
/// <summary>
/// Each Signature method returns a new list of native parameter type names in call order; an empty
/// list means the operation takes no arguments. The number in each name counts up from 0 in
/// declaration order.
/// </summary>
private List<String> BaseObject0_Signature()
{
    // Nothing is added, so Count is 0 and BaseObject is described as taking no native arguments; a
    // new list is built on each call.
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> ContextGroup1_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> DisplayObject2_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> BufferDisplayObject3_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
/// <summary>
/// Each setter lists one parameter; the palette and the X, Y and colour data all pass as char*.
/// </summary>
private List<String> SetColorPalette4_Signature()
{
    List<string> functionparams = new List<string>();
    // This single entry lines up with the one managed string, pId, that SetColorPalette places in
    // its argument array.
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetColorPalette5_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataReductionMode6_Signature()
{
    List<string> functionparams = new List<string>();
    // The native enum type is named in full, scoped by the interface, while the managed side boxes
    // a DordeNia.DataReductionMode value into the argument array.
    functionparams.Add("CalteVik::IColorMap::DataReductionMode");
    return functionparams;
}
private List<String> GetDataReductionMode7_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataInterpolationMode8_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("CalteVik::IColorMap::DataInterpolationMode");
    return functionparams;
}
private List<String> GetDataInterpolationMode9_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataInterpolationDotSize10_Signature()
{
    List<string> functionparams = new List<string>();
    // For example, SetDataInterpolationDotSize(3) sends the argument array {3} against the
    // signature {"int"}.
    functionparams.Add("int");
    return functionparams;
}
private List<String> GetDataInterpolationDotSize11_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetExtendAtEdges12_Signature()
{
    List<string> functionparams = new List<string>();
    // Pairs with the one boxed bool that SetExtendAtEdges sends.
    functionparams.Add("bool");
    return functionparams;
}
private List<String> GetExtendAtEdges13_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetXData14_Signature()
{
    List<string> functionparams = new List<string>();
    // The X data id travels as a managed string in the argument array and is described as char*
    // here.
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetXData15_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetYData16_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetYData17_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetColorData18_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetColorData19_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetPerformanceOptimization20_Signature()
{
    List<string> functionparams = new List<string>();
    // Like the other two mode setters, this names the interface-scoped native enum, not the
    // managed DordeNia.PerformanceOptimization type.
    functionparams.Add("CalteVik::IColorMap::PerformanceOptimization");
    return functionparams;
}
private List<String> GetPerformanceOptimization21_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}

public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject()
{
   // The empty array matches the empty list from BaseObject0_Signature. At each call site in this
   // class the number of arguments equals the number of signature entries: one for each setter,
   // zero for each getter.
   object[] __Args = new object[] { };
   // The managed return type and the native template type name are both passed so the result can
   // be matched on each side. A non-null result of any other type makes the cast below throw
   // InvalidCastException, while null passes through as null.
   object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
   return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
}

public virtual unsafe global::DordeNia.CSmartPtr_CContextGroup_IContextGroup ContextGroup()
{
   object[] __Args = new object[] { };
   // Same pattern as BaseObject, differing only in the operation name and the smart pointer types.
   object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
   return (global::DordeNia.CSmartPtr_CContextGroup_IContextGroup)__RetVal;
}

public virtual unsafe global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
   return (global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
}

public virtual unsafe global::DordeNia.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject BufferDisplayObject()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "BufferDisplayObject", BufferDisplayObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject), "CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>", __Args);
   return (global::DordeNia.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject)__RetVal;
}

/// <summary>
/// The setter returns nothing, and the result of CallNative is discarded.
/// </summary>
public virtual unsafe void SetColorPalette(string pId)
{
   object[] __Args = new object[] { pId };
   // typeof(void) and the name "void" are passed as the expected return types, matching the
   // ignored result.
   CallNative(Reference, "SetColorPalette", SetColorPalette4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetColorPalette()
{
   object[] __Args = new object[] { };
   // Casting null to string succeeds, so a null result reaches the caller as null rather than
   // throwing.
   object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetDataReductionMode(global::DordeNia.DataReductionMode eDataReductionMode)
{
   // The enum value is boxed here, and its native type name comes from
   // SetDataReductionMode6_Signature.
   object[] __Args = new object[] { eDataReductionMode };
   CallNative(Reference, "SetDataReductionMode", SetDataReductionMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe global::DordeNia.DataReductionMode GetDataReductionMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetDataReductionMode", GetDataReductionMode7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.DataReductionMode), "CalteVik::IColorMap::DataReductionMode", __Args);
   // This is an unboxing cast, so a null __RetVal throws NullReferenceException instead of
   // yielding a default mode.
   return (global::DordeNia.DataReductionMode)__RetVal;
}

public virtual unsafe void SetDataInterpolationMode(global::DordeNia.DataInterpolationMode eDataInterpolationMode)
{
   object[] __Args = new object[] { eDataInterpolationMode };
   CallNative(Reference, "SetDataInterpolationMode", SetDataInterpolationMode8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe global::DordeNia.DataInterpolationMode GetDataInterpolationMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetDataInterpolationMode", GetDataInterpolationMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.DataInterpolationMode), "CalteVik::IColorMap::DataInterpolationMode", __Args);
   return (global::DordeNia.DataInterpolationMode)__RetVal;
}

public virtual unsafe void SetDataInterpolationDotSize(int iDotSize)
{
   object[] __Args = new object[] { iDotSize };
   CallNative(Reference, "SetDataInterpolationDotSize", SetDataInterpolationDotSize10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe int GetDataInterpolationDotSize()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetDataInterpolationDotSize", GetDataInterpolationDotSize11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   // Unboxing to int: a boxed 4 returns 4, while null throws NullReferenceException and a boxed
   // value of another type, such as long, throws InvalidCastException.
   return (int)__RetVal;
}

public virtual unsafe void SetExtendAtEdges(bool bExtendAtEdges)
{
   object[] __Args = new object[] { bExtendAtEdges };
   CallNative(Reference, "SetExtendAtEdges", SetExtendAtEdges12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetExtendAtEdges()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetExtendAtEdges", GetExtendAtEdges13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Unboxed the same way as the int getter, so a null result throws rather than reading as false.
   return (bool)__RetVal;
}

/// <summary>
/// Unlike the void setters above, the three data setters return the bool from CallNative, and this
/// class passes it through unchanged.
/// </summary>
public virtual unsafe bool SetXData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // Here the native return type is "bool" rather than "void", which is what makes the result
   // available to cast.
   object __RetVal = CallNative(Reference, "SetXData", SetXData14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetXData()
{
   object[] __Args = new object[] { };
   // The native result is named as char* and comes back as a managed string, or as null if
   // CallNative returns null.
   object __RetVal = CallNative(Reference, "GetXData", GetXData15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetYData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // Same shape as SetXData, with only the operation name and signature method changed.
   object __RetVal = CallNative(Reference, "SetYData", SetYData16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetYData()
{
   object[] __Args = new object[] { };
   // Reads back the Y data id the same way GetXData reads the X id.
   object __RetVal = CallNative(Reference, "GetYData", GetYData17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetColorData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The third data setter, again returning the bool from CallNative unchanged.
   object __RetVal = CallNative(Reference, "SetColorData", SetColorData18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetColorData()
{
   object[] __Args = new object[] { };
   // Returns the colour data id. Like the other string getters, a null result stays null.
   object __RetVal = CallNative(Reference, "GetColorData", GetColorData19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetPerformanceOptimization(global::DordeNia.PerformanceOptimization ePerformanceOptimization)
{
   object[] __Args = new object[] { ePerformanceOptimization };
   // The last setter follows the mode pattern: a boxed enum argument, a one-entry signature and a
   // discarded result.
   CallNative(Reference, "SetPerformanceOptimization", SetPerformanceOptimization20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe global::DordeNia.PerformanceOptimization GetPerformanceOptimization()
{
   object[] __Args = new object[] { };
   // The managed and native names of the enum are given together, matching the pair used by
   // SetPerformanceOptimization20_Signature.
   object __RetVal = CallNative(Reference, "GetPerformanceOptimization", GetPerformanceOptimization21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.PerformanceOptimization), "CalteVik::IColorMap::PerformanceOptimization", __Args);
   // An unboxing cast again, so a null result throws NullReferenceException here as in the other
   // enum getters.
   return (global::DordeNia.PerformanceOptimization)__RetVal;
}
    }
}
