/*
 * Wraps a native two-dimensional short array behind IData2DimArray_short by forwarding each public
 * method to CallNative on the held Reference pointer. Every forwarding method boxes its arguments
 * into an object array in declaration order. It passes that array with the matching private
 * signature list of native type strings, its own MethodInfo, the managed return type and the
 * native return type string. Ref parameters are reassigned from the same array slots after the
 * call, so the caller sees what those slots hold once CallNative returns. The array and List
 * overloads of a bulk setter share one native name and differ only in the first signature entry,
 * "short*" or the CMemoryPointer<short> type.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// Only stores the native pointer. A null Reference is left by the parameterless constructor and
  /// by IntPtr.Zero.
  /// </summary>
  public class CIData2DimArray_short : CWrapperHelper, IData2DimArray_short
  {
    /// <summary>
    /// Target of every forwarding call in the class. It holds whichever pointer a constructor or
    /// SetIFReference stored last, and nothing in this class frees or releases it.
    /// </summary>
    public unsafe CalteVik.bo* Reference;
    
    /// <summary>
    /// Leaves Reference null, so SetIFReference has to supply a pointer before any forwarding call
    /// has a native target.
    /// </summary>
    public unsafe CIData2DimArray_short()
    {
      // Release is set only after the assignment, so the finally block disposes the base helper
      // only on an early exit.
      bool Release = false;
      try
      {
        Reference = null;
        Release = true;
      }
      finally
      {
        if (!Release)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Arg must hold the address of a native object of the type Reference points to. ToPointer and
    /// the cast take that address as it is, without checking what lies there.
    /// </summary>
    public unsafe CIData2DimArray_short(IntPtr Arg)
    {
      // Same guard as the parameterless constructor: base.Dispose(true) runs only if the
      // conversion or assignment throws before Release turns true.
      bool Release = false;
      try
      {
        Reference = (CalteVik.bo*)Arg.ToPointer();
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Only the pointer is copied, so this wrapper and whoever passed Arg refer to the same native
    /// object.
    /// </summary>
    public unsafe CIData2DimArray_short(CalteVik.bo* Arg)
    {
      bool Release = false;
      try
      {
        Reference = Arg;
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Replaces the pointer without releasing the old one.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.bo* Arg)
    {
      Reference = Arg;
    }
    
    /// <summary>
    /// One entry: the native name of the enum type that SetEvaluationType sends as its
    /// ParameterEvaluation argument.
    /// </summary>
    private List<string> SetEvaluationType0_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::IMeasData::ParameterEvaluation");
      return list;
    }

    /// <summary>
    /// Takes three unsigned ints, then two bools. GetIndexCount takes the same three unsigned ints
    /// without the bools.
    /// </summary>
    private List<string> SetIndexCount1_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("unsigned int");
      list.Add("unsigned int");
      list.Add("bool");
      list.Add("bool");
      return list;
    }

    /// <summary>
    /// Three unsigned ints, one for each ref uint that GetIndexCount boxes and later reads back.
    /// </summary>
    private List<string> GetIndexCount2_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("unsigned int");
      list.Add("unsigned int");
      return list;
    }

    /// <summary>
    /// Ends with the same two bools as SetIndexCount.
    /// </summary>
    private List<string> SetReservedDataCount3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("bool");
      list.Add("bool");
      return list;
    }

    /// <summary>
    /// Empty, so GetReservedDataCount is sent with no native parameters. The getters for ring
    /// buffer mode and capacity, axis type, scale type and the NaN value are empty for the same
    /// reason.
    /// </summary>
    private List<string> GetReservedDataCount4_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// One bool, carrying the Boolean that SetRingbufferMode passes.
    /// </summary>
    private List<string> SetRingbufferMode5_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetRingbufferMode6_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Capacity first and then a bool, the order in which SetRingbufferCapacity packs Arg1 and
    /// Arg2.
    /// </summary>
    private List<string> SetRingbufferCapacity7_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("bool");
      return list;
    }

    private List<string> GetRingbufferCapacity8_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Here the short value comes before the unsigned int, but in SetValue it comes after the two
    /// unsigned ints. Keep each order as listed.
    /// </summary>
    private List<string> AppendNewRows9_Signature()
    {
      List<string> list = new List<string>();
      list.Add("short");
      list.Add("unsigned int");
      return list;
    }

    /// <summary>
    /// Two unsigned ints and then the short, matching how SetValue packs Arg1, Arg2 and Arg3.
    /// Reordering only one side would pair each value with the wrong type.
    /// </summary>
    private List<string> SetValue10_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("unsigned int");
      list.Add("short");
      return list;
    }

    /// <summary>
    /// Unlike the double triple, axis and scale type here take no leading int.
    /// </summary>
    private List<string> SetAxisType11_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::ICoreTypes::AxisType");
      return list;
    }

    private List<string> GetAxisType12_Signature()
    {
      return new List<string>();
    }

    private List<string> SetScaleType13_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::ICoreTypes::ScaleType");
      return list;
    }

    private List<string> GetScaleType14_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Typed short to match the element type, where the triple uses double.
    /// </summary>
    private List<string> SetNotANumberValue15_Signature()
    {
      List<string> list = new List<string>();
      list.Add("short");
      return list;
    }

    private List<string> GetNotANumberValue16_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Six entries for the array overload: the short pointer the array maps to, then five unsigned
    /// ints in the order Set2DimValues takes uXOffset, uXCount, uYOffset, uYCount and
    /// uPadByteCount.
    /// </summary>
    private System.Collections.Generic.List<string> Set2DimValues17_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// Values goes into slot 0 as a reference to the caller's array. After CallNative returns, slot
    /// 0 is cast back to short[] and assigned to Values. A different array placed in the slot
    /// replaces the caller's, and null leaves the caller with null.
    /// </summary>
    public virtual unsafe bool Set2DimValues(ref short[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
    {
      object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
      // The boxed result is unboxed to bool two lines down, which throws if CallNative returns
      // null or a value of another type.
      object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// Same six entries as Set2DimValues17_Signature except the first, which names the
    /// CMemoryPointer&lt;short&gt; type that the List&lt;short&gt; overload maps to.
    /// </summary>
    private System.Collections.Generic.List<string> Set2DimValues18_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// Same flow as the short[] overload, with slot 0 cast back to List&lt;short&gt;. Both
    /// overloads send the native name Set2DimValues and are told apart only by their signature
    /// lists.
    /// </summary>
    public virtual unsafe bool Set2DimValues(ref List<short> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
    {
      object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
      object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// Entry for entry the same as Set2DimValues17_Signature; the distinct native name passed with
    /// it is what selects the other native method.
    /// </summary>
    private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// Same parameters and the same write-back of Values as Set2DimValues; only the native method
    /// name differs.
    /// </summary>
    public virtual unsafe bool Set2DimValuesAndAdjustCount(ref short[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
    {
      object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
      object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// List overload, pairing with the CMemoryPointer&lt;short&gt; signature from
    /// Set2DimValuesAndAdjustCount20_Signature.
    /// </summary>
    public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<short> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
    {
      object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
      object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// Nine entries: the source pointer, seven unsigned ints and a trailing short for fillValue.
    /// The seven ints must stay in the order Overwrite2DimValues packs uSrcCountX through
    /// uCountToCopyY.
    /// </summary>
    private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("short");
      return Signature;
    }

    /// <summary>
    /// Takes the source row width, the source X and Y offsets, the destination X and Y offsets, the
    /// X and Y copy counts and a fill value. Values is read back from slot 0 like in the other bulk
    /// setters.
    /// </summary>
    public virtual unsafe bool Overwrite2DimValues(ref short[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, short fillValue)
    {
      object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
      object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      Signature.Add("short");
      return Signature;
    }

    /// <summary>
    /// List overload of the same call, using the CMemoryPointer&lt;short&gt; first entry from
    /// Overwrite2DimValues22_Signature.
    /// </summary>
    public virtual unsafe bool Overwrite2DimValues(ref List<short> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, short fillValue)
    {
      object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
      object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// Pointer plus X and Y offsets only; unlike Set2DimValues, there is no count entry.
    /// </summary>
    private System.Collections.Generic.List<string> SetRowValues23_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// No length is passed, so this method does not set how many values are taken. Values is still
    /// read back from slot 0 after the call.
    /// </summary>
    public virtual unsafe bool SetRowValues(ref short[] Values, uint uXOffset, uint uYOffset)
    {
      object[] __Args = new object[] { Values, uXOffset, uYOffset };
      object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> SetRowValues24_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      Signature.Add("unsigned int");
      return Signature;
    }

    public virtual unsafe bool SetRowValues(ref List<short> Values, uint uXOffset, uint uYOffset)
    {
      object[] __Args = new object[] { Values, uXOffset, uYOffset };
      object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// Pointer and row count; PrependRowValues27_Signature lists the same two entries.
    /// </summary>
    private System.Collections.Generic.List<string> AppendRowValues25_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// uRowCount is sent unchanged, and this method does not check it against the length of Values.
    /// </summary>
    public virtual unsafe bool AppendRowValues(ref short[] Values, uint uRowCount)
    {
      object[] __Args = new object[] { Values, uRowCount };
      object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> AppendRowValues26_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      return Signature;
    }

    public virtual unsafe bool AppendRowValues(ref List<short> Values, uint uRowCount)
    {
      object[] __Args = new object[] { Values, uRowCount };
      object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> PrependRowValues27_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("short*");
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// Same arguments and write-back as AppendRowValues; only the native name PrependRowValues
    /// differs.
    /// </summary>
    public virtual unsafe bool PrependRowValues(ref short[] Values, uint uRowCount)
    {
      object[] __Args = new object[] { Values, uRowCount };
      object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (short[])__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> PrependRowValues28_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("CalteVik::CMemoryPointer<short>");
      Signature.Add("unsigned int");
      return Signature;
    }

    public virtual unsafe bool PrependRowValues(ref List<short> Values, uint uRowCount)
    {
      object[] __Args = new object[] { Values, uRowCount };
      object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      Values = (List<short>)__Args[0];
      return (bool)__RetVal;
    }

    private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
    {
      System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
      Signature.Add("unsigned int");
      return Signature;
    }

    /// <summary>
    /// The result of CallNative is not read, which matches the void native return named in the
    /// call.
    /// </summary>
    public virtual unsafe void SetDataStartYIndex(uint uStartYIndex)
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
    /// The argument array is empty to match the empty signature list, and the boxed result is
    /// unboxed to uint.
    /// </summary>
    public virtual unsafe uint GetDataStartYIndex()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }

    /// <summary>
    /// Sends Arg1 with the signature that lists the native evaluation enum. The class has no
    /// matching getter.
    /// </summary>
    public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Three counts and then the two bools, in the order of SetIndexCount1_Signature; the boxed
    /// result is unboxed to bool.
    /// </summary>
    public virtual unsafe bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, bool Arg4, bool Arg5)
    {
      object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
      object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// The current values of Arg1 to Arg3 are boxed into the array, and each ref argument is then
    /// replaced by its slot unboxed to uint. If CallNative leaves the slots alone, inputs 4, 5 and
    /// 6 come back as 4, 5 and 6.
    /// </summary>
    public virtual unsafe void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3)
    {
      object[] __Args = new object[] { Arg1, Arg2, Arg3 };
      CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      Arg1 = (uint)__Args[0]; Arg2 = (uint)__Args[1]; Arg3 = (uint)__Args[2];
    }

    /// <summary>
    /// The count first, then the two bools, as SetReservedDataCount3_Signature lists them.
    /// </summary>
    public virtual unsafe bool SetReservedDataCount(uint Arg1, bool Arg2, bool Arg3)
    {
      object[] __Args = new object[] { Arg1, Arg2, Arg3 };
      object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe uint GetReservedDataCount()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }

    /// <summary>
    /// Boolean is the same type as bool, so the value matches the "bool" entry of its signature.
    /// </summary>
    public virtual unsafe void SetRingbufferMode(Boolean Arg1)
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

    /// <summary>
    /// Returns void and discards CallNative's result, whereas SetIndexCount and
    /// SetReservedDataCount return the native bool.
    /// </summary>
    public virtual unsafe void SetRingbufferCapacity(uint Arg1, bool Arg2)
    {
      object[] __Args = new object[] { Arg1, Arg2 };
      CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe uint GetRingbufferCapacity()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }

    public virtual unsafe bool AppendNewRows(short Arg1, uint Arg2)
    {
      object[] __Args = new object[] { Arg1, Arg2 };
      object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool SetValue(uint Arg1, uint Arg2, short Arg3)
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

    /// <summary>
    /// The native return string names the enum type, and the boxed result is cast to AxisType.
    /// </summary>
    public virtual unsafe AxisType GetAxisType()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
      return (AxisType)__RetVal;
    }

    public virtual unsafe void SetScaleType(ScaleType Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetScaleType", SetScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Same pattern as GetAxisType, with the result cast to ScaleType.
    /// </summary>
    public virtual unsafe ScaleType GetScaleType()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
      return (ScaleType)__RetVal;
    }

    /// <summary>
    /// Stores a short, so the marker value lies between -32768 and 32767.
    /// </summary>
    public virtual unsafe void SetNotANumberValue(short Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Unboxed as short; a boxed int or a value of any other type in the result would make the cast
    /// throw.
    /// </summary>
    public virtual unsafe short GetNotANumberValue()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(short), "short", __Args);
      return (short)__RetVal;
    }
  }
}
