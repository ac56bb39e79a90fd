/*
 * Gives managed callers access to a native two-dimensional float container, held through the
 * pointer in Reference, whose data is addressed by X and Y offsets and by rows. The constructors
 * and SetIFReference only store that pointer. Every public method boxes its arguments into an
 * object array and hands the inherited CallNative the native method name, a parameter-type list
 * from its _Signature helper, the executing MethodBase and the managed and native return types.
 * Bulk-data methods come in pairs: a float[] overload described as "float*" and a List<float>
 * overload described as a std::vector<float>. Both copy the data argument back from the array
 * after the call.
 */
using System;
using System.Collections.Generic;


namespace DordeNia
{
  /// <summary>
  /// Interface to IData2DimArray dediziert auf float Elementen
  /// </summary>
  unsafe public class CIData2DimArray_float : CWrapperHelper, IData2DimArray_float
  {
    /// <summary>
    /// Raw pointer to the native 2-D float container; null until a constructor or SetIFReference
    /// supplies one, and every native call goes through it.
    /// </summary>
    public unsafe CalteVik.IData2DimArray_float* Reference;

    /// <summary>
    /// C'tor
    /// </summary>
    public CIData2DimArray_float()
    {
      // On any failure the partly built wrapper is disposed and the exception rethrown, so
      // ExplicitUnload still runs before the object is dropped.
      try
      {
        {
          // Pointer fields already start out null, so this assignment only makes the unbound state
          // explicit.
          Reference = null;
        }
      }
      catch
      {
        Dispose(true);
        // The bare throw rethrows the original exception with its stack trace after the cleanup.
        throw;
      }
    }

    /// <summary>
    /// C'tor mit Übergabe der Referenz aus dem Interface
    /// </summary>
    /// <param name="Arg"></param>
    public CIData2DimArray_float(IntPtr Arg)
    {
      // Same guard as the parameterless constructor, around a single pointer conversion.
      try
      {
        {
          // The IntPtr is reinterpreted as is, with no null or type check; IntPtr.Zero yields a
          // null Reference.
          Reference = (CalteVik.IData2DimArray_float*)(Arg.ToPointer());
        }
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    /// <summary>
    /// C'tor für indirektes erzeugen
    /// </summary>
    /// <param name="Arg"></param>
    public CIData2DimArray_float(CalteVik.IData2DimArray_float* Arg)
    {
      try
      {
        {
          // The pointer is stored as given, so this wrapper and whoever supplied Arg refer to the
          // same native object.
          Reference = Arg;
        }
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    /// <summary>
    /// Zur Übergabe einer gültigen Referenz nach dem veröffentlichen
    /// </summary>
    /// <param name="Arg"></param>
    public void SetIFReference(CalteVik.IData2DimArray_float* Arg)
    {
      // There is no null check, and the previous pointer is simply dropped here, so passing null
      // unbinds the wrapper and later calls hand a null Reference to CallNative.
      Reference = Arg;
    }

    /// <summary>
    /// Each _Signature list names the native parameter types in call order, as the marshalling
    /// needs them; the number in the method name is the method's position.
    /// </summary>
    List<String> SetEvaluationType0_Signature()
    {
      // The native enum is spelled with its full scope; SetEvaluationType boxes the managed
      // ParameterEvaluation into the matching single slot.
      List<String> functionArgs = new List<String>();
      functionArgs.Add("CalteVik::IMeasData::ParameterEvaluation");
      return functionArgs;
    }

 /// <summary>
 /// Five arguments in order: three unsigned int counts, then two bool flags.
 /// </summary>
 List<String> SetIndexCount1_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  // The flags follow the counts, so SetIndexCount must box Arg4 and Arg5 last to stay aligned with
  // this list.
  functionArgs.Add("bool");
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetIndexCount2_Signature()
 {
  // One entry for each ref argument of GetIndexCount, in the same order those values are boxed
  // into __Args.
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 List<String> SetReservedDataCount3_Signature()
 {
  // One count and then two flags, matching the order in which SetReservedDataCount boxes Arg1,
  // Arg2 and Arg3.
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  functionArgs.Add("bool");
  return functionArgs;
 }

 /// <summary>
 /// An empty list means the native method takes no parameters.
 /// </summary>
 List<String> GetReservedDataCount4_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetRingbufferMode5_Signature()
 {
  // The single bool entry matches the Boolean that SetRingbufferMode boxes, since Boolean and bool
  // are the same type.
  List<String> functionArgs = new List<String>();
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetRingbufferMode6_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetRingbufferCapacity7_Signature()
 {
  // Capacity comes first and the flag second, the same order as Arg1 and Arg2 in
  // SetRingbufferCapacity.
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetRingbufferCapacity8_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The float argument comes before the unsigned int here.
 /// </summary>
 List<String> AppendNewRows9_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("float");
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 /// <summary>
 /// Two unsigned int indices, then the float value to store.
 /// </summary>
 List<String> SetValue10_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("float");
  return functionArgs;
 }

 List<String> SetAxisType11_Signature()
 {
  List<String> functionArgs = new List<String>();
  // The fully scoped native enum name pairs with the managed AxisType value boxed by SetAxisType.
  functionArgs.Add("CalteVik::ICoreTypes::AxisType");
  return functionArgs;
 }

 List<String> GetAxisType12_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetScaleType13_Signature()
 {
  List<String> functionArgs = new List<String>();
  // Same pattern for the scale enum, paired with the ScaleType boxed by SetScaleType.
  functionArgs.Add("CalteVik::ICoreTypes::ScaleType");
  return functionArgs;
 }

 List<String> GetScaleType14_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The float passed here must match the element type of this container.
 /// </summary>
 List<String> SetNotANumberValue15_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("float");
  return functionArgs;
 }

 List<String> GetNotANumberValue16_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 private System.Collections.Generic.List<string> Set2DimValues17_Signature()
 {
    // The float[] overload of Set2DimValues is described to the native side as a float pointer
    // followed by five unsigned ints, while the List<float> overload uses
    // Set2DimValues18_Signature instead.
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("float*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool Set2DimValues(ref float[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
 {
    // Values sits at index 0 so it can be read back after the call, and the five counts follow in
    // signature order; for example, (vals, 0, 4, 0, 2, 0) gives six entries for six signature
    // strings.
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    // The native name alone does not separate the two overloads; the signature list and the
    // MethodBase from GetCurrentMethod do.
    object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // Index 0 is copied back into the ref parameter, so an array that CallNative placed there
    // reaches the caller, and an untouched entry leaves Values as it was. An entry of another type
    // throws InvalidCastException.
    Values = (float[])__Args[0];
    // Unboxing to bool fails with NullReferenceException on a null result and InvalidCastException
    // on any other type.
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> Set2DimValues18_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // The List<float> overload is described as a std::vector<float>, with the same five unsigned
    // int parameters as the pointer form.
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool Set2DimValues(ref List<float> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
 {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // The read-back casts to List<float>, so CallNative may swap the list in the slot and the
    // caller then sees the new one.
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("float*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool Set2DimValuesAndAdjustCount(ref float[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
 {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    // Built the same way as Set2DimValues, with its own signature list; the two differ only in the
    // native method name that is sent.
    object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (float[])__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<float> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
 {
    object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
    object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // As in the other List<float> overloads, the caller's variable is reassigned from slot 0.
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // Nine entries in all: the data pointer, seven unsigned ints and a trailing float that holds
    // the fill value.
    Signature.Add("float*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("float");
    return Signature;
 }

 public virtual unsafe bool Overwrite2DimValues(ref float[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, float fillValue)
 {
    // The box order must follow Overwrite2DimValues21_Signature: source width, source X and Y
    // offsets, destination X and Y offsets, the X and Y copy counts and then the fill value. For
    // example, (vals, 8, 0, 0, 2, 1, 4, 3, 0f) fills nine slots, and reordering either side
    // misaligns every later value.
    object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
    object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // The source buffer is read back from slot 0 like the data argument of every other bulk
    // overload.
    Values = (float[])__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    Signature.Add("float");
    return Signature;
 }

 public virtual unsafe bool Overwrite2DimValues(ref List<float> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, float fillValue)
 {
    // Same nine-slot layout as the array overload, but Values is a List<float> matched to the
    // std::vector entry in Overwrite2DimValues22_Signature.
    object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
    object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> SetRowValues23_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // The row data pointer is followed by the X and Y offsets.
    Signature.Add("float*");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool SetRowValues(ref float[] Values, uint uXOffset, uint uYOffset)
 {
    // For example, (vals, 0, 3) boxes three entries that line up with the three signature strings.
    object[] __Args = new object[] { Values, uXOffset, uYOffset };
    object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (float[])__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> SetRowValues24_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool SetRowValues(ref List<float> Values, uint uXOffset, uint uYOffset)
 {
    object[] __Args = new object[] { Values, uXOffset, uYOffset };
    object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // Slot 0 is copied back into Values after the call, whether or not CallNative replaced it.
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> AppendRowValues25_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // Only the data and a row count, without offsets, since the rows are appended rather than
    // placed.
    Signature.Add("float*");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool AppendRowValues(ref float[] Values, uint uRowCount)
 {
    object[] __Args = new object[] { Values, uRowCount };
    // uRowCount is boxed as a uint in slot 1 to match the "unsigned int" entry.
    object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (float[])__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> AppendRowValues26_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool AppendRowValues(ref List<float> Values, uint uRowCount)
 {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // The list is read back from slot 0, as in every other bulk overload.
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> PrependRowValues27_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // Same two-entry shape as AppendRowValues; only the native method name differs.
    Signature.Add("float*");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool PrependRowValues(ref float[] Values, uint uRowCount)
 {
    object[] __Args = new object[] { Values, uRowCount };
    // Both the native name and the signature helper differ from AppendRowValues, which keeps the
    // prepend and append calls apart.
    object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    Values = (float[])__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> PrependRowValues28_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<float,std::allocator<float> >");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe bool PrependRowValues(ref List<float> Values, uint uRowCount)
 {
    object[] __Args = new object[] { Values, uRowCount };
    object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    // The list is read back from slot 0, as in the pointer overload.
    Values = (List<float>)__Args[0];
    return (bool)__RetVal;
 }

 private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    // One unsigned int, which SetDataStartYIndex fills with uStartYIndex.
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe void SetDataStartYIndex(uint uStartYIndex)
 {
    object[] __Args = new object[] { uStartYIndex };
    // This is a void call, so the result of CallNative is not used.
    CallNative(Reference, "SetDataStartYIndex", SetDataStartYIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 private System.Collections.Generic.List<string> GetDataStartYIndex30_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    return Signature;
 }

 public virtual unsafe uint GetDataStartYIndex()
 {
    object[] __Args = new object[] { };
    // The unboxing cast needs exactly a boxed uint: a boxed int throws InvalidCastException even
    // when its value is in range.
    object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
    return (uint)__RetVal;
 }

 public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
 {
    // Uses SetEvaluationType0_Signature, which is declared before the bulk-data helpers.
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, bool Arg4, bool Arg5)
 {
    // For example, SetIndexCount(3, 4, 5, true, false) gives __Args = {3u, 4u, 5u, true, false},
    // with one slot for each of the five signature entries.
    object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
    object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
 }

 public virtual unsafe void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3)
 {
    // The caller's current values are boxed and sent as well, so the native side receives them
    // alongside the three slots.
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Each slot is unboxed back into its ref argument. If CallNative leaves the slots untouched,
    // the caller gets its own inputs back, and a slot that does not hold a uint throws.
    Arg1 = (uint)__Args[0]; Arg2 = (uint)__Args[1]; Arg3 = (uint)__Args[2];
 }

 public virtual unsafe bool SetReservedDataCount(uint Arg1, bool Arg2, bool Arg3)
 {
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
 }

 public virtual unsafe uint GetReservedDataCount()
 {
    object[] __Args = new object[] { };
    // A parameterless getter that unboxes the result to uint, with the same exact-type rule as
    // GetDataStartYIndex.
    object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
    return (uint)__RetVal;
 }

 public virtual unsafe void SetRingbufferMode(Boolean Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    // A void setter, so nothing comes back to check whether the mode took effect.
    CallNative(Reference, "SetRingbufferMode", SetRingbufferMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe bool GetRingbufferMode()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
 }

 public virtual unsafe void SetRingbufferCapacity(uint Arg1, bool Arg2)
 {
    object[] __Args = new object[] { Arg1, Arg2 };
    // Both arguments are boxed in signature order, and the result is discarded as for every void
    // call here.
    CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe uint GetRingbufferCapacity()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
    return (uint)__RetVal;
 }

 public virtual unsafe bool AppendNewRows(float Arg1, uint Arg2)
 {
    object[] __Args = new object[] { Arg1, Arg2 };
    // For example, AppendNewRows(1.5f, 2) boxes the float first and the count second, as
    // AppendNewRows9_Signature lists them.
    object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
 }

 public virtual unsafe bool SetValue(uint Arg1, uint Arg2, float Arg3)
 {
    object[] __Args = new object[] { Arg1, Arg2, Arg3 };
    // The two indices come first and the value last, so SetValue(1, 2, 7f) gives __Args = {1u, 2u,
    // 7f}.
    object __RetVal = CallNative(Reference, "SetValue", SetValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    return (bool)__RetVal;
 }

 public virtual unsafe void SetAxisType(AxisType Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    // The managed AxisType is boxed as its enum type rather than as an integer.
    CallNative(Reference, "SetAxisType", SetAxisType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe AxisType GetAxisType()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
    // The cast needs a boxed AxisType or a boxed value of its underlying integer type.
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

 public virtual unsafe void SetNotANumberValue(float Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    // Arg1 is boxed as a float to match the single "float" entry.
    CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe float GetNotANumberValue()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
    // Unboxing to float fails if CallNative returns a double or another numeric type.
    return (float)__RetVal;
 }
  }
}
