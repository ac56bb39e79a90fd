/*
 * Exposes a native array of 16-bit short samples to managed code by forwarding each interface call
 * through CallNative, aimed at the raw pointer held in Reference. Each public method packs its
 * arguments into an object array and pairs the native method name with a parameter-type list built
 * by its private signature method. It also passes its own reflection info, the managed return type
 * and the native return type spelling. For ref parameters the method reads the array slot back
 * after the call, so the caller ends up with whatever that slot holds then. Every call passes the
 * Reference current at call time, so SetIFReference redirects all later calls.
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
public class CIDataArray_short:  CWrapperHelper, IDataArray_short
{

/// <summary>
/// Raw native pointer to the short data array. Zero means unbound. Ownership stays with whoever
/// supplied the pointer.
/// </summary>
public unsafe global::CalteVik.bi* Reference;

/// <summary>
///  Wrapper Implementation
/// </summary>
public unsafe CIDataArray_short()
{
// Parameterless form: the wrapper starts with a zero pointer and is bound later through
// SetIFReference.
bool dispose = false;
// The flag becomes true only after the assignment succeeds, so Dispose(true) runs only when
// construction fails partway.
try
{
Reference = (global::CalteVik.bi*) 0;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Reinterprets the IntPtr with ToPointer and checks nothing. IntPtr.Zero leaves Reference in the
/// same zero state as the parameterless constructor.
/// </summary>
public unsafe CIDataArray_short(IntPtr Arg)
{
bool dispose = false;
try
{
Reference = (global::CalteVik.bi*) Arg.ToPointer();
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Binds straight to a typed native pointer, using the same flag-guarded finally as the other two
/// constructors.
/// </summary>
public unsafe CIDataArray_short(global::CalteVik.bi* Arg)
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
/// Replaces the bound native array without releasing the previous one.
/// </summary>
public unsafe void SetIFReference(global::CalteVik.bi* Arg)
{
Reference = Arg;
}

/// <summary>
///  SetEvaluationType
/// </summary>

 private List<String> SetEvaluationType0_Signature()
{
	// One entry: the native enum type spelled with its full CalteVik scope. It matches the single
	// ParameterEvaluation argument that SetEvaluationType boxes.
	List<String> ____sig_0 = new List<String>(); 
		____sig_0.Add("CalteVik::IMeasData::ParameterEvaluation"); 

	return ____sig_0;
}

/// <summary>
///  SetCount
/// </summary>

 private List<String> SetCount1_Signature()
{
	// SetCount takes an unsigned count followed by a bool. A negative managed count cannot be
	// represented here.
	List<String> ____sig_1 = new List<String>(); 
		____sig_1.Add("unsigned int"); 
		____sig_1.Add("bool"); 

	return ____sig_1;
}

/// <summary>
///  GetCount
/// </summary>

 private List<String> GetCount2_Signature()
{
	// Getters take no arguments, so their list is empty. The return type is not part of this list;
	// the calling method passes it to CallNative separately, both as a managed Type and as a
	// native spelling.
	List<String> ____sig_2 = new List<String>();
	return ____sig_2;
}

/// <summary>
///  SetRingbufferMode
/// </summary>

 private List<String> SetRingbufferMode3_Signature()
{
	// A single bool turns ring-buffer mode on or off. GetRingbufferMode reads the setting back
	// with an empty list.
	List<String> ____sig_3 = new List<String>(); 
		____sig_3.Add("bool"); 

	return ____sig_3;
}

/// <summary>
///  GetRingbufferMode
/// </summary>

 private List<String> GetRingbufferMode4_Signature()
{
	List<String> ____sig_4 = new List<String>();
	return ____sig_4;
}

/// <summary>
///  SetRingbufferCapacity
/// </summary>

 private List<String> SetRingbufferCapacity5_Signature()
{
	// The capacity is an unsigned int, and the managed side passes a UInt32, so values from 0 up
	// to 4294967295 carry over without conversion.
	List<String> ____sig_5 = new List<String>(); 
		____sig_5.Add("unsigned int"); 

	return ____sig_5;
}

/// <summary>
///  GetRingbufferCapacity
/// </summary>

 private List<String> GetRingbufferCapacity6_Signature()
{
	List<String> ____sig_6 = new List<String>();
	return ____sig_6;
}

/// <summary>
///  SetValue
/// </summary>

 private List<String> SetValue7_Signature()
{
	// The index comes before the value: an unsigned position, then a 16-bit short sample.
	List<String> ____sig_7 = new List<String>(); 
		____sig_7.Add("unsigned int"); 
		____sig_7.Add("short"); 

	return ____sig_7;
}

/// <summary>
///  SetAxisType
/// </summary>

 private List<String> SetAxisType8_Signature()
{
	// The axis type is passed as the scoped native enum. GetAxisType returns the same spelling, so
	// a value read there can be handed straight back here.
	List<String> ____sig_8 = new List<String>(); 
		____sig_8.Add("CalteVik::ICoreTypes::AxisType"); 

	return ____sig_8;
}

/// <summary>
///  GetAxisType
/// </summary>

 private List<String> GetAxisType9_Signature()
{
	List<String> ____sig_9 = new List<String>();
	return ____sig_9;
}

/// <summary>
///  SetScaleType
/// </summary>

 private List<String> SetScaleType10_Signature()
{
	// Same pattern as the axis type: one scoped native enum for the scale type.
	List<String> ____sig_10 = new List<String>(); 
		____sig_10.Add("CalteVik::ICoreTypes::ScaleType"); 

	return ____sig_10;
}

/// <summary>
///  GetScaleType
/// </summary>

 private List<String> GetScaleType11_Signature()
{
	List<String> ____sig_11 = new List<String>();
	return ____sig_11;
}

/// <summary>
///  SetNotANumberValue
/// </summary>

 private List<String> SetNotANumberValue12_Signature()
{
	// The not-a-number marker is itself a short, so one real sample value is set aside to mean "no
	// data".
	List<String> ____sig_12 = new List<String>(); 
		____sig_12.Add("short"); 

	return ____sig_12;
}

/// <summary>
///  GetNotANumberValue
/// </summary>

 private List<String> GetNotANumberValue13_Signature()
{
	List<String> ____sig_13 = new List<String>();
	return ____sig_13;
}

/// <summary>
///  SetDataStartIndex
/// </summary>

 private List<String> SetDataStartIndex14_Signature()
{
	// The start index is unsigned, so the smallest start is 0.
	List<String> ____sig_14 = new List<String>(); 
		____sig_14.Add("unsigned int"); 

	return ____sig_14;
}

/// <summary>
///  GetDataStartIndex
/// </summary>

 private List<String> GetDataStartIndex15_Signature()
{
	List<String> ____sig_15 = new List<String>();
	return ____sig_15;
}

 /// <summary>
 /// The array overload of SetValues describes its buffer to native code as a raw short pointer,
 /// followed by the unsigned offset.
 /// </summary>
 private System.Collections.Generic.List<string> SetValues16_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("short*");
  Signature.Add("unsigned int");
  return Signature;
 }

 /// <summary>
 /// Writes the array's samples into the native array starting at uOffset. The array and offset sit
 /// in slots 0 and 1. Only slot 0 is read back, so the caller's variable receives whatever array
 /// reference CallNative leaves there.
 /// </summary>
 public virtual unsafe void SetValues(ref short[] Values, uint uOffset)
 {
  object[] __Args = new object[] { Values, uOffset };
  CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (short[])__Args[0];
 }

 /// <summary>
 /// The list overload targets the same native name, SetValues, but describes its buffer as a
 /// CMemoryPointer&lt;short&gt;. Apart from the method info, this signature is the only argument to
 /// CallNative that differs from the array overload.
 /// </summary>
 private System.Collections.Generic.List<string> SetValues17_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("CalteVik::CMemoryPointer<short>");
  Signature.Add("unsigned int");
  return Signature;
 }

 /// <summary>
 /// Same flow as the array overload. Slot 0 is cast back to List&lt;short&gt; after the call.
 /// </summary>
 public virtual unsafe void SetValues(ref List<short> Values, uint uOffset)
 {
  object[] __Args = new object[] { Values, uOffset };
  CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (List<short>)__Args[0];
 }

 /// <summary>
 /// This entry list is identical to the array form of SetValues. Only the native name passed by
 /// SetValuesAndAdjustCount tells the two calls apart.
 /// </summary>
 private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("short*");
  Signature.Add("unsigned int");
  return Signature;
 }

 /// <summary>
 /// Packs the array and offset exactly as SetValues does, but the native name
 /// SetValuesAndAdjustCount selects the target. Slot 0 is copied back afterwards.
 /// </summary>
 public virtual unsafe void SetValuesAndAdjustCount(ref short[] Values, uint uOffset)
 {
  object[] __Args = new object[] { Values, uOffset };
  CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (short[])__Args[0];
 }

 /// <summary>
 /// List form of SetValuesAndAdjustCount, described as a CMemoryPointer&lt;short&gt; plus the
 /// unsigned offset.
 /// </summary>
 private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("CalteVik::CMemoryPointer<short>");
  Signature.Add("unsigned int");
  return Signature;
 }

 public virtual unsafe void SetValuesAndAdjustCount(ref List<short> Values, uint uOffset)
 {
  object[] __Args = new object[] { Values, uOffset };
  CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (List<short>)__Args[0];
 }

 /// <summary>
 /// Only one entry appears here. No offset and no separate length are listed, unlike the two
 /// SetValues forms.
 /// </summary>
 private System.Collections.Generic.List<string> AppendValues20_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("short*");
  return Signature;
 }

 /// <summary>
 /// Boxes just the array into slot 0 and reads the array reference back from that slot after the
 /// call.
 /// </summary>
 public virtual unsafe void AppendValues(ref short[] Values)
 {
  object[] __Args = new object[] { Values };
  CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (short[])__Args[0];
 }

 private System.Collections.Generic.List<string> AppendValues21_Signature()
 {
  System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
  Signature.Add("CalteVik::CMemoryPointer<short>");
  return Signature;
 }

 /// <summary>
 /// List form of AppendValues, matching the CMemoryPointer&lt;short&gt; signature above.
 /// </summary>
 public virtual unsafe void AppendValues(ref List<short> Values)
 {
  object[] __Args = new object[] { Values };
  CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Values = (List<short>)__Args[0];
 }

 /// <summary>
 /// A plain setter: there are no ref arguments, so __Args is not read after the call, and any value
 /// CallNative returns is ignored.
 /// </summary>
 public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 /// <summary>
 /// The boxed arguments go in the same order as the SetCount signature entries: the uint count in
 /// slot 0 and the bool in slot 1.
 /// </summary>
 public virtual unsafe void SetCount(uint Arg1, bool Arg2)
 {
  object[] __Args = new object[] { Arg1, Arg2 };
  CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe UInt32 GetCount()
 {
  object[] __Args = new object[] { };
  // Both typeof(UInt32) and the native spelling "unsigned int" describe the return, which comes
  // back boxed as object.
  object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
  // This is an unboxing cast, so the boxed value must be exactly a UInt32. A boxed int, for
  // example, throws InvalidCastException, and a null result throws NullReferenceException.
  return (UInt32)__RetVal;
 }

 public virtual unsafe void SetRingbufferMode(bool Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetRingbufferMode", SetRingbufferMode3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe bool GetRingbufferMode()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  return (bool)__RetVal;
 }

 public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe UInt32 GetRingbufferCapacity()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
  return (UInt32)__RetVal;
 }

 /// <summary>
 /// Slot 0 holds the UInt32 position and slot 1 the short. For example, SetValue(3, -12) sends 3
 /// and then -12.
 /// </summary>
 public virtual unsafe void SetValue(UInt32 Arg1, short Arg2)
 {
  object[] __Args = new object[] { Arg1, Arg2 };
  CallNative(Reference, "SetValue", SetValue7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe void SetAxisType(AxisType Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe AxisType GetAxisType()
 {
  object[] __Args = new object[] { };
  // The native return spelling matches the entry that SetAxisType lists, so one enum type serves
  // both directions.
  object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
  return (AxisType)__RetVal;
 }

 public virtual unsafe void SetScaleType(ScaleType Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe ScaleType GetScaleType()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
  return (ScaleType)__RetVal;
 }

 public virtual unsafe void SetNotANumberValue(short Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe short GetNotANumberValue()
 {
  object[] __Args = new object[] { };
  // Unboxed to short, the same type that SetNotANumberValue sends.
  object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(short), "short", __Args);
  return (short)__RetVal;
 }

 public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
 {
  object[] __Args = new object[] { Arg1 };
  CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe UInt32 GetDataStartIndex()
 {
  object[] __Args = new object[] { };
  // Returns the start index as a UInt32, unboxed the same way as GetCount.
  object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
  return (UInt32)__RetVal;
 }
};

}//namespace
