/*
 * Wraps a native day-time label formatter, forwarding each call through CallNative to the raw
 * pointer in Reference, with a parameter-type list from a private signature method. Configuration
 * is split into setter and getter pairs that carry wide strings, int digit counts and
 * double-valued time settings. Format then turns a double into label text, which it hands back
 * through a ref string. String setters take their argument by ref and copy argument slot 0 back
 * after the call. Most setters return the bool that comes back from native code, while getters
 * unbox a typed result. BaseObject and LabelFormatterBase return smart-pointer wrappers for the
 * parent interfaces.
 */
using System;
using CalteVik;
using System.Collections.Generic;

using System.Windows;
using System.Windows.Documents;



namespace DordeNia
{
/// <summary>
///  C++/CLI Wrapper interface
/// </summary>
public class CILabelFormatterDayTime:  CWrapperHelper, ILabelFormatterDayTime
{

/// <summary>
/// Raw native pointer to the formatter; the wrapper never allocates or frees it here, so whoever
/// supplies it decides its lifetime. Zero means no native object is bound yet.
/// </summary>
public unsafe global::CalteVik.ILabelFormatterDayTime* Reference;

/// <summary>
///  Wrapper Implementation
/// </summary>
public unsafe CILabelFormatterDayTime()
{
bool dispose = false;
// The flag is set only as the last step of the try block, so Dispose(true) runs only if the
// assignment throws. This keeps a half-built wrapper from staying alive.
try
{
Reference = (global::CalteVik.ILabelFormatterDayTime*) 0;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Binds to a native pointer passed as an IntPtr. The value is taken as is, with no check for zero
/// and no check of its type.
/// </summary>
public unsafe CILabelFormatterDayTime(IntPtr Arg)
{
bool dispose = false;
try
{
Reference = (global::CalteVik.ILabelFormatterDayTime*) Arg.ToPointer();
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Binds straight to a typed native pointer, with the same flag-guarded finally as the other
/// constructors.
/// </summary>
public unsafe CILabelFormatterDayTime(global::CalteVik.ILabelFormatterDayTime* Arg)
{
bool dispose = false;
try
{
Reference = Arg;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Rebinds this wrapper to another native object. The old pointer is simply overwritten and is not
/// released.
/// </summary>
public unsafe void SetIFReference(global::CalteVik.ILabelFormatterDayTime* Arg)
{
Reference = Arg;
}

/// <summary>
/// ILabelFormatterDayTime parent for _CalteVik__ILabelFormatterDayTime
/// </summary>

 private List<String> BaseObject0_Signature()
{
	// An empty list means the native call takes no parameters. Base entries like this one carry no
	// parameter types.
	List<String> ____sig_0 = new List<String>();
	return ____sig_0;
}

/// <summary>
/// ILabelFormatterDayTime parent for _CalteVik__ILabelFormatterDayTime
/// </summary>

 private List<String> LabelFormatterBase1_Signature()
{
	// Like the BaseObject list, this one is empty: LabelFormatterBase is called with no arguments.
	List<String> ____sig_1 = new List<String>();
	return ____sig_1;
}

/// <summary>
///  Format
/// </summary>

 private List<String> Format2_Signature()
{
	// Parameter types of the native Format call in call order: the value as double, a bool flag,
	// and a wide std::wstring. The wide string is passed by its full template spelling.
	List<String> ____sig_2 = new List<String>(); 
		____sig_2.Add("double"); 
		____sig_2.Add("bool"); 
		____sig_2.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_2;
}

/// <summary>
///  SetPrependString
/// </summary>

 private List<String> SetPrependString3_Signature()
{
	// Each string setter lists exactly one wide string parameter. The matching getter lists none,
	// because the value comes back as the return.
	List<String> ____sig_3 = new List<String>(); 
		____sig_3.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_3;
}

/// <summary>
///  GetPrependString
/// </summary>

 private List<String> GetPrependString4_Signature()
{
	// Getter lists are empty. GetPrependString gives CallNative the native return spelling "char*"
	// and the managed type string.
	List<String> ____sig_4 = new List<String>();
	return ____sig_4;
}

/// <summary>
///  SetPerDivisionString
/// </summary>

 private List<String> SetPerDivisionString5_Signature()
{
	// One wide string, spelled as the full std::basic_string template, like every string setter in
	// this class.
	List<String> ____sig_5 = new List<String>(); 
		____sig_5.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_5;
}

/// <summary>
///  GetPerDivisionString
/// </summary>

 private List<String> GetPerDivisionString6_Signature()
{
	List<String> ____sig_6 = new List<String>();
	return ____sig_6;
}

/// <summary>
///  SetInvalidString
/// </summary>

 private List<String> SetInvalidString7_Signature()
{
	List<String> ____sig_7 = new List<String>(); 
		____sig_7.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_7;
}

/// <summary>
///  GetInvalidString
/// </summary>

 private List<String> GetInvalidString8_Signature()
{
	List<String> ____sig_8 = new List<String>();
	return ____sig_8;
}

/// <summary>
///  SetHourDigits
/// </summary>

 private List<String> SetHourDigits9_Signature()
{
	// The digit counts for hours, minutes and seconds are passed to native code as plain int. No
	// range check happens on the managed side.
	List<String> ____sig_9 = new List<String>(); 
		____sig_9.Add("int"); 

	return ____sig_9;
}

/// <summary>
///  GetHourDigits
/// </summary>

 private List<String> GetHourDigits10_Signature()
{
	List<String> ____sig_10 = new List<String>();
	return ____sig_10;
}

/// <summary>
///  SetHourSeparator
/// </summary>

 private List<String> SetHourSeparator11_Signature()
{
	// The hour separator is a wide string, set with the same single-entry list as the other string
	// setters.
	List<String> ____sig_11 = new List<String>(); 
		____sig_11.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_11;
}

/// <summary>
///  GetHourSeparator
/// </summary>

 private List<String> GetHourSeparator12_Signature()
{
	List<String> ____sig_12 = new List<String>();
	return ____sig_12;
}

/// <summary>
///  SetMinuteDigits
/// </summary>

 private List<String> SetMinuteDigits13_Signature()
{
	// The minute digit count is a plain int, like the hour and second digit counts.
	List<String> ____sig_13 = new List<String>(); 
		____sig_13.Add("int"); 

	return ____sig_13;
}

/// <summary>
///  GetMinuteDigits
/// </summary>

 private List<String> GetMinuteDigits14_Signature()
{
	List<String> ____sig_14 = new List<String>();
	return ____sig_14;
}

/// <summary>
///  SetMinuteSeparator
/// </summary>

 private List<String> SetMinuteSeparator15_Signature()
{
	List<String> ____sig_15 = new List<String>(); 
		____sig_15.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_15;
}

/// <summary>
///  GetMinuteSeparator
/// </summary>

 private List<String> GetMinuteSeparator16_Signature()
{
	List<String> ____sig_16 = new List<String>();
	return ____sig_16;
}

/// <summary>
///  SetSecondDigits
/// </summary>

 private List<String> SetSecondDigits17_Signature()
{
	List<String> ____sig_17 = new List<String>(); 
		____sig_17.Add("int"); 

	return ____sig_17;
}

/// <summary>
///  GetSecondDigits
/// </summary>

 private List<String> GetSecondDigits18_Signature()
{
	List<String> ____sig_18 = new List<String>();
	return ____sig_18;
}

/// <summary>
///  SetSecondTrailingDigits
/// </summary>

 private List<String> SetSecondTrailingDigits19_Signature()
{
	// The number of trailing second digits is one more int setting, with its own getter below.
	List<String> ____sig_19 = new List<String>(); 
		____sig_19.Add("int"); 

	return ____sig_19;
}

/// <summary>
///  GetSecondTrailingDigits
/// </summary>

 private List<String> GetSecondTrailingDigits20_Signature()
{
	List<String> ____sig_20 = new List<String>();
	return ____sig_20;
}

/// <summary>
///  SetTrailingString
/// </summary>

 private List<String> SetTrailingString21_Signature()
{
	List<String> ____sig_21 = new List<String>(); 
		____sig_21.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_21;
}

/// <summary>
///  GetTrailingString
/// </summary>

 private List<String> GetTrailingString22_Signature()
{
	List<String> ____sig_22 = new List<String>();
	return ____sig_22;
}

/// <summary>
///  SetHoursModulo
/// </summary>

 private List<String> SetHoursModulo23_Signature()
{
	// The hours modulo is a single int, passed and read back the same way as the digit counts.
	List<String> ____sig_23 = new List<String>(); 
		____sig_23.Add("int"); 

	return ____sig_23;
}

/// <summary>
///  GetHoursModulo
/// </summary>

 private List<String> GetHoursModulo24_Signature()
{
	List<String> ____sig_24 = new List<String>();
	return ____sig_24;
}

/// <summary>
///  SetFormatString
/// </summary>

 private List<String> SetFormatString25_Signature()
{
	// The format string is one more wide string setting, listed exactly like the prefix and
	// trailing strings.
	List<String> ____sig_25 = new List<String>(); 
		____sig_25.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"); 

	return ____sig_25;
}

/// <summary>
///  GetFormatString
/// </summary>

 private List<String> GetFormatString26_Signature()
{
	List<String> ____sig_26 = new List<String>();
	return ____sig_26;
}

/// <summary>
///  SetTimeZone
/// </summary>

 private List<String> SetTimeZone27_Signature()
{
	// The time zone is passed as a double, so fractional hour offsets can be expressed, if the
	// native side reads it in hours.
	List<String> ____sig_27 = new List<String>(); 
		____sig_27.Add("double"); 

	return ____sig_27;
}

/// <summary>
///  GetTimeZone
/// </summary>

 private List<String> GetTimeZone28_Signature()
{
	List<String> ____sig_28 = new List<String>();
	return ____sig_28;
}

/// <summary>
///  SetScaleFactorToMs
/// </summary>

 private List<String> SetScaleFactorToMs29_Signature()
{
	// The scale factor and the millisecond offset are both doubles. Their order relative to each
	// other in formatting is set natively and is not shown here.
	List<String> ____sig_29 = new List<String>(); 
		____sig_29.Add("double"); 

	return ____sig_29;
}

/// <summary>
///  GetScaleFactorToMs
/// </summary>

 private List<String> GetScaleFactorToMs30_Signature()
{
	List<String> ____sig_30 = new List<String>();
	return ____sig_30;
}

/// <summary>
///  SetTimeOffsetMs
/// </summary>

 private List<String> SetTimeOffsetMs31_Signature()
{
	// The millisecond offset is a double. Its setter, like SetScaleFactorToMs, returns a bool from
	// native code.
	List<String> ____sig_31 = new List<String>(); 
		____sig_31.Add("double"); 

	return ____sig_31;
}

/// <summary>
///  GetTimeOffsetMs
/// </summary>

 private List<String> GetTimeOffsetMs32_Signature()
{
	List<String> ____sig_32 = new List<String>();
	return ____sig_32;
}

 /// <summary>
 /// Returns the base-object view as a CSmartPtr wrapper. The native return spelling names both the
 /// concrete class and the interface in the template.
 /// </summary>
 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
  return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
 }

 /// <summary>
 /// Same as BaseObject, but for the label-formatter base, using the CLabelFormatterBase and
 /// ILabelFormatterBase pair.
 /// </summary>
 public virtual unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase LabelFormatterBase()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "LabelFormatterBase", LabelFormatterBase1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase), "CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>", __Args);
  return (CSmartPtr_CLabelFormatterBase_ILabelFormatterBase)__RetVal;
 }

 /// <summary>
 /// Packs the value, the per-division flag and the current sLabel into slots 0, 1 and 2. After the
 /// call only slot 2 is copied back, so the text reaches the caller through sLabel while the bool
 /// result is returned separately. For example, Format(1.5, true, ref s) sends 1.5, true and s.
 /// </summary>
 public virtual unsafe bool Format(double dValue, bool bPerDivision, ref string sLabel)
 {
  object[] __Args = new object[] { dValue, bPerDivision, sLabel };
  object __RetVal = CallNative(Reference, "Format", Format2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sLabel = (string)__Args[2];
  return (bool)__RetVal;
 }

 /// <summary>
 /// String setters take the string by ref: the string is boxed into slot 0, slot 0 is copied back
 /// after the call, and the native bool is unboxed and returned. Every string setter below follows
 /// the same sequence.
 /// </summary>
 public virtual unsafe bool SetPrependString(ref string sPrependString)
 {
  object[] __Args = new object[] { sPrependString };
  object __RetVal = CallNative(Reference, "SetPrependString", SetPrependString3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sPrependString = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetPrependString()
 {
  object[] __Args = new object[] { };
  // The string result is cast with a reference cast, so a null return from CallNative reaches the
  // caller as a null string, not as an exception.
  object __RetVal = CallNative(Reference, "GetPrependString", GetPrependString4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 public virtual unsafe bool SetPerDivisionString(ref string sPerDivisionString)
 {
  object[] __Args = new object[] { sPerDivisionString };
  object __RetVal = CallNative(Reference, "SetPerDivisionString", SetPerDivisionString5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sPerDivisionString = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetPerDivisionString()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetPerDivisionString", GetPerDivisionString6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 public virtual unsafe bool SetInvalidString(ref string sInvalidString)
 {
  object[] __Args = new object[] { sInvalidString };
  object __RetVal = CallNative(Reference, "SetInvalidString", SetInvalidString7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sInvalidString = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetInvalidString()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetInvalidString", GetInvalidString8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 /// <summary>
 /// The int is passed by value and nothing is read back. Only the unboxed bool result reaches the
 /// caller.
 /// </summary>
 public virtual unsafe bool SetHourDigits(Int32 iHourDigits)
 {
  object[] __Args = new object[] { iHourDigits };
  object __RetVal = CallNative(Reference, "SetHourDigits", SetHourDigits9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe Int32 GetHourDigits()
 {
  object[] __Args = new object[] { };
  // Unboxing cast: the boxed result must be exactly an Int32, or the cast throws.
  object __RetVal = CallNative(Reference, "GetHourDigits", GetHourDigits10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
  return (Int32)__RetVal;
 }

 /// <summary>
 /// Same ref string sequence as SetPrependString, aimed at the native SetHourSeparator.
 /// </summary>
 public virtual unsafe bool SetHourSeparator(ref string sHourSeparator)
 {
  object[] __Args = new object[] { sHourSeparator };
  object __RetVal = CallNative(Reference, "SetHourSeparator", SetHourSeparator11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sHourSeparator = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetHourSeparator()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetHourSeparator", GetHourSeparator12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 public virtual unsafe bool SetMinuteDigits(Int32 iMinuteDigits)
 {
  object[] __Args = new object[] { iMinuteDigits };
  object __RetVal = CallNative(Reference, "SetMinuteDigits", SetMinuteDigits13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe Int32 GetMinuteDigits()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetMinuteDigits", GetMinuteDigits14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
  return (Int32)__RetVal;
 }

 public virtual unsafe bool SetMinuteSeparator(ref string sMinuteSeparator)
 {
  object[] __Args = new object[] { sMinuteSeparator };
  object __RetVal = CallNative(Reference, "SetMinuteSeparator", SetMinuteSeparator15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sMinuteSeparator = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetMinuteSeparator()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetMinuteSeparator", GetMinuteSeparator16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 /// <summary>
 /// The second digit count is an int passed by value, with a bool result, like SetHourDigits.
 /// </summary>
 public virtual unsafe bool SetSecondDigits(Int32 iSecondDigits)
 {
  object[] __Args = new object[] { iSecondDigits };
  object __RetVal = CallNative(Reference, "SetSecondDigits", SetSecondDigits17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe Int32 GetSecondDigits()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetSecondDigits", GetSecondDigits18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
  return (Int32)__RetVal;
 }

 public virtual unsafe bool SetSecondTrailingDigits(Int32 iSecondTrailingDigits)
 {
  object[] __Args = new object[] { iSecondTrailingDigits };
  object __RetVal = CallNative(Reference, "SetSecondTrailingDigits", SetSecondTrailingDigits19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe Int32 GetSecondTrailingDigits()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetSecondTrailingDigits", GetSecondTrailingDigits20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
  return (Int32)__RetVal;
 }

 public virtual unsafe bool SetTrailingString(ref string sTrailingString)
 {
  object[] __Args = new object[] { sTrailingString };
  object __RetVal = CallNative(Reference, "SetTrailingString", SetTrailingString21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sTrailingString = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetTrailingString()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetTrailingString", GetTrailingString22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 /// <summary>
 /// The hours modulo goes in by value. The bool from native code is the only feedback.
 /// </summary>
 public virtual unsafe bool SetHoursModulo(Int32 iHoursModulo)
 {
  object[] __Args = new object[] { iHoursModulo };
  object __RetVal = CallNative(Reference, "SetHoursModulo", SetHoursModulo23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe Int32 GetHoursModulo()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetHoursModulo", GetHoursModulo24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
  return (Int32)__RetVal;
 }

 /// <summary>
 /// The format string is sent by ref and slot 0 is copied back to sFormatString after the call.
 /// </summary>
 public virtual unsafe bool SetFormatString(ref string sFormatString)
 {
  object[] __Args = new object[] { sFormatString };
  object __RetVal = CallNative(Reference, "SetFormatString", SetFormatString25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  sFormatString = (string)__Args[0];
  return (bool)__RetVal;
 }

 public virtual unsafe string GetFormatString()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetFormatString", GetFormatString26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
  return (string)__RetVal;
 }

 /// <summary>
 /// Unlike the other double setters, SetTimeZone passes "void" as its native return type, so no
 /// bool comes back to report on the value.
 /// </summary>
 public virtual unsafe void SetTimeZone(double dTimeZone)
 {
  object[] __Args = new object[] { dTimeZone };
  CallNative(Reference, "SetTimeZone", SetTimeZone27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe double GetTimeZone()
 {
  object[] __Args = new object[] { };
  // The time zone comes back as a boxed double and is unboxed here.
  object __RetVal = CallNative(Reference, "GetTimeZone", GetTimeZone28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
  return (double)__RetVal;
 }

 /// <summary>
 /// Passes the scale factor by value and returns the native bool result.
 /// </summary>
 public virtual unsafe bool SetScaleFactorToMs(double dScaleFactorToMs)
 {
  object[] __Args = new object[] { dScaleFactorToMs };
  object __RetVal = CallNative(Reference, "SetScaleFactorToMs", SetScaleFactorToMs29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe double GetScaleFactorToMs()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetScaleFactorToMs", GetScaleFactorToMs30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
  return (double)__RetVal;
 }

 /// <summary>
 /// Same shape as SetScaleFactorToMs: one double in, one bool out.
 /// </summary>
 public virtual unsafe bool SetTimeOffsetMs(double dTimeOffsetMs)
 {
  object[] __Args = new object[] { dTimeOffsetMs };
  object __RetVal = CallNative(Reference, "SetTimeOffsetMs", SetTimeOffsetMs31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe double GetTimeOffsetMs()
 {
  object[] __Args = new object[] { };
  // Reads back the millisecond offset as a double, with an empty parameter list.
  object __RetVal = CallNative(Reference, "GetTimeOffsetMs", GetTimeOffsetMs32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
  return (double)__RetVal;
 }
};

}//namespace
