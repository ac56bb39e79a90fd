/*
 * Exposes a native Cartesian grid to managed code through the pointer held in Reference. Each
 * public method packs its arguments into an object array and passes that array to CallNative from
 * CWrapperHelper. It also passes the native member name, the parameter-type list from its matching
 * _Signature helper, its own MethodInfo and the managed and native return types, then casts the
 * boxed result back. Methods with ref parameters read the first array slot back after the call, so
 * whatever CallNative leaves there reaches the caller. Every call reads Reference when it runs, so
 * a pointer attached later by SetIFReference applies to all calls made after that.
 */
using System;
using System.Collections.Generic;
namespace DordeNia
{
/// <summary>
/// Wraps a raw pointer to a native grid. Each _Signature method lists the parameter types of one
/// native call, in call order. An empty list means the call takes no arguments.
/// </summary>
public class CIGridCartesian : CWrapperHelper, IGridCartesian
{
/// <summary>
/// Read by every public method at call time and handed to CallNative as the target. Nothing in this
/// class frees or releases what it points to.
/// </summary>
public unsafe CalteVik.IGridCartesian* Reference;
/// <summary>
/// Starts with no native grid attached. SetIFReference can attach one later.
/// </summary>
public unsafe CIGridCartesian() : base()
{
try
{
// If this throws, the base part is disposed before the exception is rethrown, so a half-built
// wrapper does not keep what the base constructor set up.
Reference = null;
}
catch(Exception)
{
// The disposing overload of Dispose runs only on the failure path. On success the wrapper stays
// alive and is disposed through the normal route.
base.Dispose(true);
// A bare throw keeps the original exception object and its stack trace for the caller.
throw;
}
}
/// <summary>
/// The address is cast as is. Nothing checks that it is non-null or that it points to an
/// IGridCartesian.
/// </summary>
public unsafe CIGridCartesian(System.IntPtr Arg) : base()
{
try
{
// ToPointer only reinterprets the address, so IntPtr.Zero leaves Reference null, the same state
// the parameterless constructor produces.
Reference = (CalteVik.IGridCartesian*)Arg.ToPointer();
}
catch(Exception)
{
base.Dispose(true);
throw;
}
}
/// <summary>
/// Takes an already typed pointer. It uses the same failure handling as the other constructors, so
/// all three leave the base part disposed if setup throws.
/// </summary>
public unsafe CIGridCartesian(CalteVik.IGridCartesian* Arg) : base()
{
try
{
Reference = Arg;
}
catch(Exception)
{
base.Dispose(true);
throw;
}
}
/// <summary>
/// Only the pointer is replaced. Nothing is done with the one held before.
/// </summary>
public unsafe void SetIFReference(CalteVik.IGridCartesian* Arg)
{
// Calls that already started keep the old pointer, because Reference was copied into their
// CallNative arguments. Calls started after this line go to Arg.
Reference = Arg;
}
/// <summary>
/// Each helper is called afresh on every wrapper call. Its list must stay in step with the __Args
/// array its wrapper builds, with one entry per element in the same order, or the native call is
/// described with the wrong types.
/// </summary>
private List<string> BaseObject0_Signature()
{
// BaseObject has no parameters, matching the empty __Args array in BaseObject().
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
private List<string> SetLineStyle3_Signature()
{
// A new list is built on every call, so a caller can change the result without affecting later
// calls.
List<string> buffer0 = new List<string>();
// The grid type comes first, so a style is set separately for each kind of grid. The getter takes
// the same grid type alone.
buffer0.Add("CalteVik::ICoreTypes::GridType");
// The C string pairs with pStyleId, the second __Args entry in SetLineStyle. The bool result is
// the native return and is not listed here.
buffer0.Add("char*");
return buffer0;
}
private List<string> GetLineStyle4_Signature()
{
List<string> buffer1 = new List<string>();
// GetLineStyle passes only eType, so this list has one entry against the one-element __Args array.
buffer1.Add("CalteVik::ICoreTypes::GridType");
return buffer1;
}
private List<string> SetDivisionCount5_Signature()
{
List<string> buffer2 = new List<string>();
// Pairs with iDivisionCount, which is boxed as an Int32 in __Args.
buffer2.Add("int");
return buffer2;
}
private List<string> GetDivisionCount6_Signature()
{
// The count comes back as CallNative's return value and is cast to int, not passed in as an
// argument.
return new List<string>();
}
private List<string> SetPerDivisionSpan7_Signature()
{
List<string> buffer3 = new List<string>();
// Pairs with dPerDivisionSpan. GetPerDivisionSpan8 is empty, and the value returns as a double.
buffer3.Add("double");
return buffer3;
}
private List<string> GetPerDivisionSpan8_Signature()
{
return new List<string>();
}
private List<string> SetGridScalingMode9_Signature()
{
List<string> buffer4 = new List<string>();
// The scaling mode crosses as a C string paired with pMode. The bool result of the setter is its
// native return.
buffer4.Add("char*");
return buffer4;
}
private List<string> GetGridScalingMode10_Signature()
{
// The mode string comes back as the return value, cast to string, so a null result reaches the
// caller as null.
return new List<string>();
}
private List<string> GetGridScalingModes11_Signature()
{
List<string> buffer5 = new List<string>();
// Although this is a getter, it lists a vector of C strings, so the native call receives the
// vector as an argument.
buffer5.Add("std::vector<char const *,std::allocator<char const *> >");
// The int result of GetGridScalingModes is the native return. The list itself travels in and out
// through __Args[0].
return buffer5;
}
private List<string> SetGridDivisionMode12_Signature()
{
List<string> buffer6 = new List<string>();
// The wrapper places the managed GridDivisionMode value in __Args where this enum type is listed.
buffer6.Add("CalteVik::IGridCartesian::GridDivisionMode");
return buffer6;
}
private List<string> GetGridDivisionMode13_Signature()
{
return new List<string>();
}
private List<string> SetReferenceValue14_Signature()
{
List<string> buffer7 = new List<string>();
// Pairs with dRefValue. GetReferenceValue15 has no arguments and returns the value as a double.
buffer7.Add("double");
return buffer7;
}
private List<string> GetReferenceValue15_Signature()
{
return new List<string>();
}
private List<string> SetGridVisible16_Signature()
{
List<string> buffer8 = new List<string>();
// Visibility is kept per grid type, with the grid type first and the flag second.
buffer8.Add("CalteVik::ICoreTypes::GridType");
// The bool is bVisible, the second __Args entry in SetGridVisible.
buffer8.Add("bool");
return buffer8;
}
private List<string> GetGridVisible17_Signature()
{
List<string> buffer9 = new List<string>();
// GetGridVisible sends only the grid type and gets the flag back as its bool return.
buffer9.Add("CalteVik::ICoreTypes::GridType");
return buffer9;
}
private List<string> SetCoordinateSystem18_Signature()
{
List<string> buffer10 = new List<string>();
// The string comes before the int, and the native call expects them in that order.
buffer10.Add("char*");
// The int is iIndex, so SetCoordinateSystem("x", 1) builds __Args = { "x", 1 } against { char*,
// int }: two entries in the same order.
buffer10.Add("int");
return buffer10;
}
private List<string> GetCoordinateSystem19_Signature()
{
return new List<string>();
}
private List<string> GetScaleIndex20_Signature()
{
// The scale index is read only. No setter for it appears in this class.
return new List<string>();
}
private List<string> SetMinorDivisionCount21_Signature()
{
List<string> buffer11 = new List<string>();
// Pairs with iMinorDivisionCount. The major count goes through SetDivisionCount5 with its own int.
buffer11.Add("int");
return buffer11;
}
private List<string> GetMinorDivisionCount22_Signature()
{
return new List<string>();
}
private List<string> SetUserDefinedData23_Signature()
{
List<string> buffer12 = new List<string>();
buffer12.Add("CalteVik::ICoreTypes::GridType");
// The data id pId follows the grid type. This is the same shape as SetLineStyle3: a grid type,
// then a C string.
buffer12.Add("char*");
return buffer12;
}
private List<string> GetUserDefinedData24_Signature()
{
List<string> buffer13 = new List<string>();
buffer13.Add("CalteVik::ICoreTypes::GridType");
return buffer13;
}
private List<string> SetHideOverlappingElementsOfGrid25_Signature()
{
List<string> buffer14 = new List<string>();
// One id string each for this setter and the second-grid setter below. Both getters return the id
// as a string with no arguments.
buffer14.Add("char*");
return buffer14;
}
private List<string> GetHideOverlappingElementsOfGrid26_Signature()
{
return new List<string>();
}
private List<string> SetHideOverlappingElementsOfSecondGrid27_Signature()
{
List<string> buffer15 = new List<string>();
buffer15.Add("char*");
return buffer15;
}
private List<string> GetHideOverlappingElementsOfSecondGrid28_Signature()
{
return new List<string>();
}
private List<string> SetAxisLabel29_Signature()
{
List<string> buffer16 = new List<string>();
// The axis label id crosses as a C string. The setter reports success as a bool return.
buffer16.Add("char*");
return buffer16;
}
private List<string> GetAxisLabel30_Signature()
{
return new List<string>();
}
private List<string> SetAllowHideLabels31_Signature()
{
List<string> buffer17 = new List<string>();
// Pairs with bAllowHideLabels. GetAllowHideLabels32 is empty and returns the flag.
buffer17.Add("bool");
return buffer17;
}
private List<string> GetAllowHideLabels32_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineCount33_Signature()
{
List<string> buffer18 = new List<string>();
// Unlike SetDivisionCount5, the wrapper for this count returns a bool, so the native call can
// report whether the count was accepted.
buffer18.Add("int");
return buffer18;
}
private List<string> GetMarkedLineCount34_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineStyles35_Signature()
{
List<string> buffer19 = new List<string>();
// The marked-line setters and getters all list one vector argument. Style and value lists cross
// over as vectors of C strings or doubles.
buffer19.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer19;
}
private List<string> GetMarkedLineStyles36_Signature()
{
List<string> buffer20 = new List<string>();
// The getter lists the same vector type as the setter, because the vector is filled through the
// argument while the bool is the return.
buffer20.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer20;
}
private List<string> GetMarkedLineCurrentStyles37_Signature()
{
List<string> buffer21 = new List<string>();
// Same shape as GetMarkedLineStyles36. A separate native member name distinguishes the current
// styles from the configured ones.
buffer21.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer21;
}
private List<string> SetMarkedLineValues38_Signature()
{
List<string> buffer22 = new List<string>();
// Marked-line positions cross as a vector of doubles, paired with the List<double> in
// SetMarkedLineValues.
buffer22.Add("std::vector<double,std::allocator<double> >");
return buffer22;
}
private List<string> GetMarkedLineValues39_Signature()
{
List<string> buffer23 = new List<string>();
buffer23.Add("std::vector<double,std::allocator<double> >");
// Same vector type as the setter. The values come back through __Args[0], not through the return.
return buffer23;
}
private List<string> GetMarkedLineCurrentValues40_Signature()
{
List<string> buffer24 = new List<string>();
buffer24.Add("std::vector<double,std::allocator<double> >");
// The current values use the same vector type and argument slot as GetMarkedLineValues39.
return buffer24;
}
private List<string> SetMarkedLineVisible41_Signature()
{
List<string> buffer25 = new List<string>();
// The int comes before the flag. The matching getter takes the same int alone.
buffer25.Add("int");
buffer25.Add("bool");
return buffer25;
}
private List<string> GetMarkedLineVisible42_Signature()
{
List<string> buffer26 = new List<string>();
// The getter sends only the index and receives the flag as its bool return.
buffer26.Add("int");
return buffer26;
}
private List<string> SetMarkedLineLabelVisible43_Signature()
{
List<string> buffer27 = new List<string>();
// Label visibility uses the same index-then-flag order as SetMarkedLineVisible41.
buffer27.Add("int");
buffer27.Add("bool");
return buffer27;
}
private List<string> GetMarkedLineLabelVisible44_Signature()
{
List<string> buffer28 = new List<string>();
buffer28.Add("int");
return buffer28;
}
private List<string> SetMarkedLineLabelColorFromLine45_Signature()
{
List<string> buffer29 = new List<string>();
// A single flag. The wrapper still returns a bool from the native call.
buffer29.Add("bool");
return buffer29;
}
private List<string> GetMarkedLineLabelColorFromLine46_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineLabelStyles47_Signature()
{
List<string> buffer30 = new List<string>();
// Label styles, current label styles and fonts below all use this C-string vector in the single
// argument slot.
buffer30.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer30;
}
private List<string> GetMarkedLineLabelStyles48_Signature()
{
List<string> buffer31 = new List<string>();
buffer31.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer31;
}
private List<string> GetMarkedLineLabelCurrentStyles49_Signature()
{
List<string> buffer32 = new List<string>();
buffer32.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer32;
}
private List<string> SetMarkedLineLabelFonts50_Signature()
{
List<string> buffer33 = new List<string>();
// Fonts use the same C-string vector as the label styles, paired with the List<string> named
// fonts.
buffer33.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer33;
}
private List<string> GetMarkedLineLabelFonts51_Signature()
{
List<string> buffer34 = new List<string>();
buffer34.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer34;
}
private List<string> SetMarkedLineLabelAddOffsets52_Signature()
{
List<string> buffer35 = new List<string>();
// Offsets are passed as CQuantity values, not doubles, unlike SetReferenceValue14 and
// SetPerDivisionSpan7.
buffer35.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
return buffer35;
}
private List<string> GetMarkedLineLabelAddOffsets53_Signature()
{
List<string> buffer36 = new List<string>();
// The getter mirrors the setter's vector type so that CQuantity values can be returned through
// __Args[0].
buffer36.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
return buffer36;
}
private List<string> SetLineDistanceMin54_Signature()
{
List<string> buffer37 = new List<string>();
// A single CQuantity, paired with the ref quantity parameter of SetLineDistanceMin.
buffer37.Add("CalteVik::CQuantity");
return buffer37;
}
private List<string> GetLineDistanceMin55_Signature()
{
return new List<string>();
}
private List<string> SetPrefLineDistanceMajor56_Signature()
{
List<string> buffer38 = new List<string>();
// Same single CQuantity shape as SetLineDistanceMin54. The getter returns the quantity instead of
// taking one.
buffer38.Add("CalteVik::CQuantity");
return buffer38;
}
private List<string> GetPrefLineDistanceMajor57_Signature()
{
return new List<string>();
}
private List<string> SetModuloValue58_Signature()
{
List<string> buffer39 = new List<string>();
// This takes float, not double, so values are narrowed to float on the native side.
buffer39.Add("float");
return buffer39;
}
private List<string> GetModuloValue59_Signature()
{
// The value returns as a float and is unboxed with a float cast.
return new List<string>();
}
private List<string> SetGapLineStyle60_Signature()
{
List<string> buffer40 = new List<string>();
// The gap line style id crosses as a C string. The setter reports success as a bool.
buffer40.Add("char*");
return buffer40;
}
private List<string> GetGapLineStyle61_Signature()
{
return new List<string>();
}
private List<string> SetGapFillStyle62_Signature()
{
List<string> buffer41 = new List<string>();
// The gap fill style uses the same shape as the gap line style: one string in, a bool out.
buffer41.Add("char*");
return buffer41;
}
private List<string> GetGapFillStyle63_Signature()
{
return new List<string>();
}

public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
{
   // The empty array matches the empty list from BaseObject0_Signature.
   object[] __Args = new object[] { };
   // Both the managed smart-pointer type and its native template name are passed. The managed type
   // is also the target of the cast below.
   object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
   // A reference-type cast, so a null result reaches the caller as null, and an object of another
   // type throws InvalidCastException.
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

public virtual unsafe bool SetLineStyle(GridType eType, string pStyleId)
{
   // For example, SetLineStyle(eType, "x") builds __Args = { eType, "x" } against { GridType,
   // char* }, with eType first as the signature requires.
   object[] __Args = new object[] { eType, pStyleId };
   object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // This unboxes to bool, so a null result throws NullReferenceException and a boxed value of
   // another type throws InvalidCastException.
   return (bool)__RetVal;
}

public virtual unsafe string GetLineStyle(GridType eType)
{
   object[] __Args = new object[] { eType };
   // The native return type is char*, while the managed type is string. The string cast lets null
   // through.
   object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetDivisionCount(int iDivisionCount)
{
   object[] __Args = new object[] { iDivisionCount };
   // The result of CallNative is discarded. typeof(void) and "void" are passed as the return
   // types.
   CallNative(Reference, "SetDivisionCount", SetDivisionCount5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe int GetDivisionCount()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetDivisionCount", GetDivisionCount6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   // This unboxes to int. A boxed value of any other numeric type throws InvalidCastException
   // instead of converting.
   return (int)__RetVal;
}

public virtual unsafe void SetPerDivisionSpan(double dPerDivisionSpan)
{
   object[] __Args = new object[] { dPerDivisionSpan };
   CallNative(Reference, "SetPerDivisionSpan", SetPerDivisionSpan7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetPerDivisionSpan()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetPerDivisionSpan", GetPerDivisionSpan8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}

public virtual unsafe bool SetGridScalingMode(string pMode)
{
   object[] __Args = new object[] { pMode };
   object __RetVal = CallNative(Reference, "SetGridScalingMode", SetGridScalingMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetGridScalingMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetGridScalingMode", GetGridScalingMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe int GetGridScalingModes(ref List<string> modes)
{
   // modes goes in as the only argument, matching the single vector entry in
   // GetGridScalingModes11_Signature.
   object[] __Args = new object[] { modes };
   object __RetVal = CallNative(Reference, "GetGridScalingModes", GetGridScalingModes11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   // If CallNative replaced the slot, modes now refers to the new list. If it did not, modes is
   // the same object that went in. A null slot sets modes to null, and a non-list throws after the
   // native call has already run.
   modes = (List<string>)__Args[0];
   return (int)__RetVal;
}

public virtual unsafe void SetGridDivisionMode(GridDivisionMode eGridDivisionMode)
{
   object[] __Args = new object[] { eGridDivisionMode };
   CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe GridDivisionMode GetGridDivisionMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GridDivisionMode), "CalteVik::IGridPolar::GridDivisionMode", __Args);
   // The managed enum is unboxed directly from the result, so the boxed value must be a
   // GridDivisionMode.
   return (GridDivisionMode)__RetVal;
}

public virtual unsafe void SetReferenceValue(double dRefValue)
{
   object[] __Args = new object[] { dRefValue };
   CallNative(Reference, "SetReferenceValue", SetReferenceValue14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetReferenceValue()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetReferenceValue", GetReferenceValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}

public virtual unsafe void SetGridVisible(GridType eGridType, bool bVisible)
{
   // The grid type comes first and the flag second, matching SetGridVisible16_Signature.
   object[] __Args = new object[] { eGridType, bVisible };
   CallNative(Reference, "SetGridVisible", SetGridVisible16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetGridVisible(GridType eGridType)
{
   object[] __Args = new object[] { eGridType };
   object __RetVal = CallNative(Reference, "GetGridVisible", GetGridVisible17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool SetCoordinateSystem(string pId, int iIndex)
{
   object[] __Args = new object[] { pId, iIndex };
   // pId and iIndex stay in that order to match the char*-then-int signature.
   object __RetVal = CallNative(Reference, "SetCoordinateSystem", SetCoordinateSystem18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetCoordinateSystem()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetCoordinateSystem", GetCoordinateSystem19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe int GetScaleIndex()
{
   object[] __Args = new object[] { };
   // The result is unboxed to int with no range check, so any index the native side returns goes
   // to the caller as is.
   object __RetVal = CallNative(Reference, "GetScaleIndex", GetScaleIndex20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   return (int)__RetVal;
}

public virtual unsafe void SetMinorDivisionCount(int iMinorDivisionCount)
{
   object[] __Args = new object[] { iMinorDivisionCount };
   CallNative(Reference, "SetMinorDivisionCount", SetMinorDivisionCount21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe int GetMinorDivisionCount()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMinorDivisionCount", GetMinorDivisionCount22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   return (int)__RetVal;
}

public virtual unsafe bool SetUserDefinedData(GridType eGridType, string pId)
{
   object[] __Args = new object[] { eGridType, pId };
   // The grid type comes first, then the id, matching SetUserDefinedData23_Signature.
   object __RetVal = CallNative(Reference, "SetUserDefinedData", SetUserDefinedData23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetUserDefinedData(GridType eGridType)
{
   object[] __Args = new object[] { eGridType };
   object __RetVal = CallNative(Reference, "GetUserDefinedData", GetUserDefinedData24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetHideOverlappingElementsOfGrid(string pId)
{
   object[] __Args = new object[] { pId };
   // The second-grid variant below differs only in the native member name and its signature
   // helper.
   object __RetVal = CallNative(Reference, "SetHideOverlappingElementsOfGrid", SetHideOverlappingElementsOfGrid25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetHideOverlappingElementsOfGrid()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetHideOverlappingElementsOfGrid", GetHideOverlappingElementsOfGrid26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetHideOverlappingElementsOfSecondGrid(string pId)
{
   object[] __Args = new object[] { pId };
   object __RetVal = CallNative(Reference, "SetHideOverlappingElementsOfSecondGrid", SetHideOverlappingElementsOfSecondGrid27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetHideOverlappingElementsOfSecondGrid()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetHideOverlappingElementsOfSecondGrid", GetHideOverlappingElementsOfSecondGrid28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetAxisLabel(string pId)
{
   object[] __Args = new object[] { pId };
   object __RetVal = CallNative(Reference, "SetAxisLabel", SetAxisLabel29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetAxisLabel()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetAxisLabel", GetAxisLabel30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetAllowHideLabels(bool bAllowHideLabels)
{
   object[] __Args = new object[] { bAllowHideLabels };
   CallNative(Reference, "SetAllowHideLabels", SetAllowHideLabels31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetAllowHideLabels()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetAllowHideLabels", GetAllowHideLabels32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineCount(int iCount)
{
   object[] __Args = new object[] { iCount };
   // The bool result lets callers see whether the new count was taken. The void setters give no
   // such result.
   object __RetVal = CallNative(Reference, "SetMarkedLineCount", SetMarkedLineCount33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe int GetMarkedLineCount()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMarkedLineCount", GetMarkedLineCount34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   return (int)__RetVal;
}

public virtual unsafe bool SetMarkedLineStyles(ref List<string> styles)
{
   // styles is the input here, yet it is still read back after the call like the getters' lists.
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "SetMarkedLineStyles", SetMarkedLineStyles35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The same read-back as in GetGridScalingModes, so the caller's variable can end up pointing to
   // a different list after a setter.
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineStyles(ref List<string> styles)
{
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "GetMarkedLineStyles", GetMarkedLineStyles36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The caller passes a list in, and the styles come back through __Args[0]. The bool return
   // reports whether the call succeeded.
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineCurrentStyles(ref List<string> styles)
{
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "GetMarkedLineCurrentStyles", GetMarkedLineCurrentStyles37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The current styles use the same read-back as GetMarkedLineStyles.
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineValues(ref List<double> positions)
{
   object[] __Args = new object[] { positions };
   object __RetVal = CallNative(Reference, "SetMarkedLineValues", SetMarkedLineValues38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // positions is read back even after a set, so callers should not assume the list object is
   // unchanged.
   positions = (List<double>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineValues(ref List<double> positions)
{
   object[] __Args = new object[] { positions };
   object __RetVal = CallNative(Reference, "GetMarkedLineValues", GetMarkedLineValues39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // This cast requires a List<double>. A list of another element type left in the slot throws
   // InvalidCastException.
   positions = (List<double>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineCurrentValues(ref List<double> positions)
{
   object[] __Args = new object[] { positions };
   object __RetVal = CallNative(Reference, "GetMarkedLineCurrentValues", GetMarkedLineCurrentValues40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   positions = (List<double>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe void SetMarkedLineVisible(int iIndex, bool bVisible)
{
   // For example, SetMarkedLineVisible(2, false) builds __Args = { 2, false } against { int, bool
   // } from SetMarkedLineVisible41_Signature.
   object[] __Args = new object[] { iIndex, bVisible };
   CallNative(Reference, "SetMarkedLineVisible", SetMarkedLineVisible41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetMarkedLineVisible(int iIndex)
{
   object[] __Args = new object[] { iIndex };
   // Only the index is sent. Visibility comes back as the bool return.
   object __RetVal = CallNative(Reference, "GetMarkedLineVisible", GetMarkedLineVisible42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetMarkedLineLabelVisible(int iIndex, bool bVisible)
{
   object[] __Args = new object[] { iIndex, bVisible };
   // Uses the same index-then-flag layout as SetMarkedLineVisible, under a different native member
   // name.
   CallNative(Reference, "SetMarkedLineLabelVisible", SetMarkedLineLabelVisible43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetMarkedLineLabelVisible(int iIndex)
{
   object[] __Args = new object[] { iIndex };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelVisible", GetMarkedLineLabelVisible44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineLabelColorFromLine(bool bColorFromLine)
{
   object[] __Args = new object[] { bColorFromLine };
   // The flag is sent alone, and the result tells whether the setting was accepted.
   object __RetVal = CallNative(Reference, "SetMarkedLineLabelColorFromLine", SetMarkedLineLabelColorFromLine45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineLabelColorFromLine()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelColorFromLine", GetMarkedLineLabelColorFromLine46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineLabelStyles(ref List<string> styles)
{
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "SetMarkedLineLabelStyles", SetMarkedLineLabelStyles47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Label styles go in and are read back from the same slot, like the marked-line styles.
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineLabelStyles(ref List<string> styles)
{
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelStyles", GetMarkedLineLabelStyles48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineLabelCurrentStyles(ref List<string> styles)
{
   object[] __Args = new object[] { styles };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelCurrentStyles", GetMarkedLineLabelCurrentStyles49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   styles = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineLabelFonts(ref List<string> fonts)
{
   object[] __Args = new object[] { fonts };
   object __RetVal = CallNative(Reference, "SetMarkedLineLabelFonts", SetMarkedLineLabelFonts50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Fonts are handled the same way as label styles, through one List<string> read back from
   // __Args[0].
   fonts = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineLabelFonts(ref List<string> fonts)
{
   object[] __Args = new object[] { fonts };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelFonts", GetMarkedLineLabelFonts51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   fonts = (List<string>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool SetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets)
{
   object[] __Args = new object[] { offsets };
   object __RetVal = CallNative(Reference, "SetMarkedLineLabelAddOffsets", SetMarkedLineLabelAddOffsets52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // offsets must remain a List<CQuantity> after the call, or this cast throws.
   offsets = (List<CQuantity>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool GetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets)
{
   object[] __Args = new object[] { offsets };
   object __RetVal = CallNative(Reference, "GetMarkedLineLabelAddOffsets", GetMarkedLineLabelAddOffsets53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Offsets come back through the argument slot. The bool return reports success.
   offsets = (List<CQuantity>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe void SetLineDistanceMin(ref CQuantity quantity)
{
   // quantity is stored in an object array. For a value type that stores a boxed copy, so only the
   // read-back below can carry a changed value to the caller.
   object[] __Args = new object[] { quantity };
   CallNative(Reference, "SetLineDistanceMin", SetLineDistanceMin54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The caller's variable takes whatever is left in __Args[0]. A null there throws if CQuantity
   // is a value type.
   quantity = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetLineDistanceMin()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLineDistanceMin", GetLineDistanceMin55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   // The quantity comes back as the return value, not through an argument.
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetPrefLineDistanceMajor(ref CQuantity quantity)
{
   object[] __Args = new object[] { quantity };
   CallNative(Reference, "SetPrefLineDistanceMajor", SetPrefLineDistanceMajor56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Same read-back as SetLineDistanceMin, so the ref parameter is updated from __Args[0].
   quantity = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetPrefLineDistanceMajor()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetPrefLineDistanceMajor", GetPrefLineDistanceMajor57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetModuloValue(float fModuloVal)
{
   // fModuloVal is boxed as a float, matching the float entry in SetModuloValue58_Signature.
   object[] __Args = new object[] { fModuloVal };
   CallNative(Reference, "SetModuloValue", SetModuloValue58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe float GetModuloValue()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetModuloValue", GetModuloValue59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
   // This unboxes to float. A boxed double would throw InvalidCastException, not narrow.
   return (float)__RetVal;
}

public virtual unsafe bool SetGapLineStyle(string pStyleId)
{
   object[] __Args = new object[] { pStyleId };
   // Returns whether the native call accepted the style id.
   object __RetVal = CallNative(Reference, "SetGapLineStyle", SetGapLineStyle60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetGapLineStyle()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetGapLineStyle", GetGapLineStyle61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetGapFillStyle(string pStyleId)
{
   object[] __Args = new object[] { pStyleId };
   // Returns whether the native call accepted the fill style id.
   object __RetVal = CallNative(Reference, "SetGapFillStyle", SetGapFillStyle62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetGapFillStyle()
{
   object[] __Args = new object[] { };
   // The fill style id comes back as a string. A null result is passed to the caller as null.
   object __RetVal = CallNative(Reference, "GetGapFillStyle", GetGapFillStyle63_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}
}
}
