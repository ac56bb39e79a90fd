/*
 * Wraps a native two-dimensional array of unsigned short values behind the
 * IData2DimArray_unsigned_short interface by forwarding each public method through CallNative from
 * the CWrapperHelper base. Each forwarding method boxes its arguments into an object array and
 * pairs them with a list of native parameter type names from a matching private _Signature method.
 * It passes these, along with the pointer in Reference, the native method name, its own MethodInfo
 * and the expected return type. Array overloads are described to the native side as unsigned
 * short* and List overloads as std::vector, under the same native method name. After the call, ref
 * arguments are read back from the object array and results are unboxed to the declared C# type.
 */
using System;
using System.Collections.Generic;


namespace DordeNia 
{
/// <summary>
/// The only state this class holds is Reference; every forwarding call uses whatever pointer it
/// holds at the moment of the call.
/// </summary>
public class CIData2DimArray_unsigned_short : CWrapperHelper, IData2DimArray_unsigned_short
{
  /// <summary>
  /// Raw native pointer; it stays null after the parameterless constructor and is never checked
  /// here.
  /// </summary>
  public unsafe CalteVik.cm * Reference;

  /// <summary>
  /// Used only by SetEvaluationType; its single entry describes the single boxed argument Arg1.
  /// </summary>
  private List<string> SetEvaluationType0_Signature()
  {
    // Type names are written in native C++ form with :: scopes, not as C# types.
    return new List<string>{"CalteVik::IMeasData::ParameterEvaluation"};
  }

  private List<string> SetIndexCount1_Signature()
  {
    // Order matters: three unsigned ints, then two bools, matching the native parameter order.
    return new List<string>{"unsigned int", "unsigned int", "unsigned int", "bool", "bool"};
  }

  /// <summary>
  /// The three entries carry no reference marker even though GetIndexCount passes its arguments by
  /// ref; the read-back happens on the C# side through the object array.
  /// </summary>
  private List<string> GetIndexCount2_Signature()
  {
    return new List<string>{"unsigned int", "unsigned int", "unsigned int"};
  }

  private List<string> SetReservedDataCount3_Signature()
  {
    return new List<string>{"unsigned int", "bool", "bool"};
  }

  /// <summary>
  /// An empty list pairs with the empty __Args array of a getter that takes no arguments.
  /// </summary>
  private List<string> GetReservedDataCount4_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetRingbufferMode5_Signature()
  {
    return new List<string>{"bool"};
  }

  private List<string> GetRingbufferMode6_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetRingbufferCapacity7_Signature()
  {
    return new List<string>{"unsigned int", "bool"};
  }

  private List<string> GetRingbufferCapacity8_Signature()
  {
    return new List<string>{};
  }

  /// <summary>
  /// The first entry is unsigned short although AppendNewRows declares Arg1 as ValueType, so the
  /// native type is taken from this list, not from the C# parameter type.
  /// </summary>
  private List<string> AppendNewRows9_Signature()
  {
    return new List<string>{"unsigned short", "unsigned int"};
  }

  /// <summary>
  /// Entries follow the order Arg1, Arg2, Arg3 in SetValue: two unsigned int values, then the
  /// unsigned short value.
  /// </summary>
  private List<string> SetValue10_Signature()
  {
    return new List<string>{"unsigned int", "unsigned int", "unsigned short"};
  }

  private List<string> SetAxisType11_Signature()
  {
    return new List<string>{"CalteVik::ICoreTypes::AxisType"};
  }

  private List<string> GetAxisType12_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetScaleType13_Signature()
  {
    return new List<string>{"CalteVik::ICoreTypes::ScaleType"};
  }

  private List<string> GetScaleType14_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetNotANumberValue15_Signature()
  {
    return new List<string>{"unsigned short"};
  }

  private List<string> GetNotANumberValue16_Signature()
  {
    return new List<string>{};
  }

  /// <summary>
  /// Calls made on an instance built this way hand a null pointer to CallNative until
  /// SetIFReference supplies one.
  /// </summary>
  public unsafe CIData2DimArray_unsigned_short(): base() 
  {
    try
    {
      Reference = null;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe CIData2DimArray_unsigned_short(IntPtr Arg): base() 
  {
    try
    {
      // IntPtr.Zero yields a null Reference; the cast itself does no validation.
      Reference = (CalteVik.cm *)Arg;
    }
    catch
    {
      // Dispose(true) runs before the bare throw, which rethrows the original exception with its
      // stack trace.
      Dispose(true);
      throw;
    }
  }

  /// <summary>
  /// Stores the pointer unchanged; nothing here copies the native object or records which instances
  /// share the same pointer.
  /// </summary>
  public unsafe CIData2DimArray_unsigned_short(CalteVik.cm * Arg): base() 
  {
    try
    {
      Reference = Arg;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  /// <summary>
  /// Replaces the pointer without touching the previous one and without the Dispose path the
  /// constructors use; later calls target the new object.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.cm * Arg) 
  {
    Reference = Arg;
  }

  /// <summary>
  /// Builds a fresh six-entry list on every call; its first entry, unsigned short*, is what
  /// separates it from the List overload's signature at Set2DimValues18_Signature.
  /// </summary>
  private System.Collections.Generic.List<string> Set2DimValues17_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Only Values is read back after the call; the five UInt32 arguments are boxed copies, so any
  /// change CallNative makes to them never reaches the caller.
  /// </summary>
  public virtual unsafe bool Set2DimValues(ref UInt16[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
  {
    // The order here must match the signature list entry for entry: index 0 is Values (unsigned
    // short*), indexes 1 to 5 are the unsigned int offsets, counts and pad byte count.
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    // GetCurrentMethod returns the MethodInfo of this exact overload; moving this call into a
    // shared helper would hand CallNative the helper's MethodInfo instead.
    object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // If CallNative stored a different array in slot 0, the caller's variable now points to it; if
    // it left the slot alone, the caller keeps the same array, and a null slot makes Values null.
    Values = (UInt16[])__Args[0];
    // Unboxing needs a boxed bool: a null result throws NullReferenceException and any other boxed
    // type throws InvalidCastException.
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> Set2DimValues18_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Same argument layout as the array overload, but the signature names std::vector for slot 0, so
  /// CallNative sees a different first parameter type under the same native name.
  /// </summary>
  public virtual unsafe bool Set2DimValues(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
  {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Argument layout and read-back match Set2DimValues exactly; only the native method name passed
  /// to CallNative differs.
  /// </summary>
  public virtual unsafe bool Set2DimValuesAndAdjustCount(ref UInt16[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
  {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (UInt16[])__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// The List counterpart of the overload above, using the std::vector signature from
  /// Set2DimValuesAndAdjustCount20_Signature.
  /// </summary>
  public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
  {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned short");
    return Signature;
  }

  /// <summary>
  /// Takes nine arguments, with separate source and destination offsets and fillValue last; only
  /// Values is read back afterwards.
  /// </summary>
  public virtual unsafe bool Overwrite2DimValues(ref UInt16[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt16 fillValue)
  {
    // Slot 8 holds fillValue and lines up with signature entry 8, unsigned short; slots 1 to 7
    // line up with the seven unsigned int entries.
    object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
    object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (UInt16[])__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned short");
    return Signature;
  }

  /// <summary>
  /// Same nine-slot layout as the array overload, with std::vector as the first native type.
  /// </summary>
  public virtual unsafe bool Overwrite2DimValues(ref List<UInt16> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt16 fillValue)
  {
    object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
    object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> SetRowValues23_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Three slots: Values, then the two unsigned int offsets, matching SetRowValues23_Signature.
  /// </summary>
  public virtual unsafe bool SetRowValues(ref UInt16[] Values, UInt32 uXOffset, UInt32 uYOffset)
  {
    object[] __Args = new object[] { Values, uXOffset, uYOffset };
    object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (UInt16[])__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> SetRowValues24_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
  }

  public virtual unsafe bool SetRowValues(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uYOffset)
  {
    object[] __Args = new object[] { Values, uXOffset, uYOffset };
    object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> AppendRowValues25_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Two slots, Values and uRowCount; the row count is passed through unchanged and interpreted
  /// only on the native side.
  /// </summary>
  public virtual unsafe bool AppendRowValues(ref UInt16[] Values, UInt32 uRowCount)
  {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (UInt16[])__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> AppendRowValues26_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    return Signature;
  }

  public virtual unsafe bool AppendRowValues(ref List<UInt16> Values, UInt32 uRowCount)
  {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> PrependRowValues27_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned short*");
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// Same layout as AppendRowValues; only the native method name differs.
  /// </summary>
  public virtual unsafe bool PrependRowValues(ref UInt16[] Values, UInt32 uRowCount)
  {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (UInt16[])__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> PrependRowValues28_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
    Signature.Add("unsigned int");
    return Signature;
  }

  public virtual unsafe bool PrependRowValues(ref List<UInt16> Values, UInt32 uRowCount)
  {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<UInt16>)__Args[0];
    return (bool)__RetVal;
  }

  private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("unsigned int");
    return Signature;
  }

  /// <summary>
  /// With typeof(void) and "void" the result of CallNative is discarded.
  /// </summary>
  public virtual unsafe void SetDataStartYIndex(UInt32 uStartYIndex)
  {
    object[] __Args = new object[] { uStartYIndex };
    CallNative(Reference, "SetDataStartYIndex", SetDataStartYIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  private System.Collections.Generic.List<string> GetDataStartYIndex30_Signature()
  {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    return Signature;
  }

  /// <summary>
  /// The result must be a boxed UInt32 exactly; a boxed int holding the same value would still
  /// throw InvalidCastException on this unbox.
  /// </summary>
  public virtual unsafe UInt32 GetDataStartYIndex()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    return (UInt32)__RetVal;
  }

  public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
  {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  /// <summary>
  /// All five arguments are boxed copies and none is read back, so only the bool result reports
  /// anything to the caller.
  /// </summary>
  public virtual unsafe bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, bool Arg4, bool Arg5)
  {
    object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
    object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  /// <summary>
  /// The three ref values go in as boxed copies; for example, if Arg1 is 5 and CallNative leaves
  /// __Args[0] untouched, Arg1 is still 5 afterwards.
  /// </summary>
  public virtual unsafe void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3)
  {
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // The assignments run left to right, so if the cast of __Args[1] fails, Arg1 has already been
    // overwritten while Arg2 and Arg3 keep their old values.
    Arg1 = (UInt32)__Args[0]; Arg2 = (UInt32)__Args[1]; Arg3 = (UInt32)__Args[2];
  }

  public virtual unsafe bool SetReservedDataCount(UInt32 Arg1, bool Arg2, bool Arg3)
  {
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe UInt32 GetReservedDataCount()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    return (UInt32)__RetVal;
  }

  public virtual unsafe void SetRingbufferMode(bool Arg1)
  {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetRingbufferMode", SetRingbufferMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe bool GetRingbufferMode()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1, bool Arg2)
  {
    object[] __Args = new object[] { Arg1, Arg2 };
    CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe UInt32 GetRingbufferCapacity()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    return (UInt32)__RetVal;
  }

  /// <summary>
  /// Arg1 is boxed as whatever value the caller passes; the native side is told it is unsigned
  /// short by AppendNewRows9_Signature.
  /// </summary>
  public virtual unsafe bool AppendNewRows(ValueType Arg1, UInt32 Arg2)
  {
    object[] __Args = new object[] { Arg1, Arg2 };
    object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe bool SetValue(UInt32 Arg1, UInt32 Arg2, ValueType Arg3)
  {
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    object __RetVal = CallNative(Reference, "SetValue", SetValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
  }

  public virtual unsafe void SetAxisType(AxisType Arg1)
  {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetAxisType", SetAxisType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe AxisType GetAxisType()
  {
    object[] __Args = new object[] { };
    // The native return type is given with its full CalteVik scope while the C# side unboxes to
    // AxisType.
    object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
    return (AxisType)__RetVal;
  }

  public virtual unsafe void SetScaleType(ScaleType Arg1)
  {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetScaleType", SetScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe ScaleType GetScaleType()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
    return (ScaleType)__RetVal;
  }

  /// <summary>
  /// The argument is declared ValueType here, while SetNotANumberValue15_Signature describes it as
  /// unsigned short.
  /// </summary>
  public virtual unsafe void SetNotANumberValue(ValueType Arg1)
  {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe ValueType GetNotANumberValue()
  {
    object[] __Args = new object[] { };
    // Requests typeof(ushort) and "unsigned short" from CallNative, then converts the result to
    // the declared ValueType return type.
    object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ushort), "unsigned short", __Args);
    return (ValueType)__RetVal;
  }
}
}
