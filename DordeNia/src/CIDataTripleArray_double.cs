/*
 * Exposes a native container of double triples through managed methods that all follow one
 * pattern. Each method boxes its arguments into an object array and builds a list of C++ parameter
 * type names with the matching private builder. It passes both to CallNative from CWrapperHelper,
 * together with Reference, the native method name, the current MethodInfo and the expected managed
 * and native return types. Getters unbox whatever CallNative returns, and the ref overloads copy
 * slot 0 of the argument array back to the caller. Reference stays null after the parameterless
 * constructor until SetIFReference runs, and every call passes it unchanged.
 */
using System;
using System.Collections.Generic;


namespace DordeNia
{
  /// <summary>
  /// Interface to IDataTripleArray dediziert auf double Elementen
  /// </summary>
  unsafe public class CIDataTripleArray_double : CWrapperHelper, IDataTripleArray_double
  {
    /// <summary>
    /// Raw pointer to the native double triple container; null until a constructor or
    /// SetIFReference supplies one.
    /// </summary>
    public unsafe CalteVik.IDataTripleArray_double* Reference;

    /// <summary>
    /// C'tor
    /// </summary>
    public CIDataTripleArray_double()
    {
      // If the block throws, the catch calls Dispose(true) and then rethrows with a bare throw,
      // which keeps the original exception and its stack trace; the other two constructors use the
      // same pattern.
      try
      {
        {
          // Null is set explicitly here, so any method called before SetIFReference hands this
          // null pointer to CallNative.
          Reference = null;
        }
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    /// <summary>
    /// C'tor mit Übergabe der Referenz aus dem Interface
    /// </summary>
    /// <param name="Arg"></param>
    public CIDataTripleArray_double(IntPtr Arg)
    {
      // ToPointer returns the raw address and the cast to the native interface type is not
      // checked, so the caller must pass an address that really has this type.
      try
      {
        {
          // No validation: IntPtr.Zero gives a null Reference that later calls would dereference.
          Reference = (CalteVik.IDataTripleArray_double*)(Arg.ToPointer());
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
    public CIDataTripleArray_double(CalteVik.IDataTripleArray_double* Arg)
    {
      // The address is stored as given, so the wrapper and its creator refer to the same native
      // object and nothing is copied.
      try
      {
        {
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
    public void SetIFReference(CalteVik.IDataTripleArray_double* Arg)
    {
      // Every later call goes to the new address, while calls already made are unaffected; nothing
      // here checks or releases the previous address.
      Reference = Arg;
    }

    /// <summary>
    /// Each builder makes a new list on every call, so changing a returned list affects no later
    /// call. The entries are C++ parameter type names in parameter order; this one names the fully
    /// qualified evaluation enum, which pairs with the single boxed ParameterEvaluation that
    /// SetEvaluationType sends.
    /// </summary>
    List<String> SetEvaluationType0_Signature()
    {
      List<String> functionArgs = new List<String>();
      functionArgs.Add("CalteVik::IMeasData::ParameterEvaluation");
      return functionArgs;
    }

 /// <summary>
 /// Unlike the 2-D array, the count here is a single unsigned int followed by one bool.
 /// </summary>
 List<String> SetCount1_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  return functionArgs;
 }

 /// <summary>
 /// The list is empty because the native getter takes no parameters, which matches the empty
 /// argument array that GetCount sends.
 /// </summary>
 List<String> GetCount2_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The one bool is the mode flag that SetRingbufferMode boxes.
 /// </summary>
 List<String> SetRingbufferMode3_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetRingbufferMode4_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// Takes only the capacity, with no bool flag as in the float 2-D version.
 /// </summary>
 List<String> SetRingbufferCapacity5_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 List<String> GetRingbufferCapacity6_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// Index first, then the three double components of the triple.
 /// </summary>
 List<String> SetTriple7_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("double");
  functionArgs.Add("double");
  functionArgs.Add("double");
  return functionArgs;
 }

 /// <summary>
 /// The leading int is a signed selector, unlike the unsigned ints used for counts.
 /// </summary>
 List<String> SetAxisType8_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("int");
  functionArgs.Add("CalteVik::ICoreTypes::AxisType");
  return functionArgs;
 }

 /// <summary>
 /// The getter also takes the int selector, so it queries one entry rather than the whole
 /// container.
 /// </summary>
 List<String> GetAxisType9_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("int");
  return functionArgs;
 }

 /// <summary>
 /// The int selector comes first, as in the axis-type pair, followed by the fully qualified scale
 /// enum.
 /// </summary>
 List<String> SetScaleType10_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("int");
  functionArgs.Add("CalteVik::ICoreTypes::ScaleType");
  return functionArgs;
 }

 List<String> GetScaleType11_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("int");
  return functionArgs;
 }

 /// <summary>
 /// The no-data marker is double here, matching the element type.
 /// </summary>
 List<String> SetNotANumberValue12_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("double");
  return functionArgs;
 }

 List<String> GetNotANumberValue13_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// This single unsigned int matches the UInt32 that SetDataStartIndex boxes.
 /// </summary>
 List<String> SetDataStartIndex14_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 List<String> GetDataStartIndex15_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The raw double pointer comes first, then the unsigned offset. SetValues17 lists the same offset
 /// after a std::vector instead, and that first entry is all that tells the two SetValues
 /// signatures apart.
 /// </summary>
 private System.Collections.Generic.List<string> SetValues16_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("double*");
    Signature.Add("unsigned int");
    return Signature;
 }

 /// <summary>
 /// Values goes into slot 0 and uOffset into slot 1, in the order the signature lists them. The
 /// slot holds the caller's array reference rather than a copy, so element writes made through it
 /// reach the caller's array directly.
 /// </summary>
 public virtual unsafe void SetValues(ref double[] Values, uint uOffset)
 {
    object[] __Args = new object[] { Values, uOffset };
    CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Slot 0 is copied back into the ref parameter. If CallNative placed a different array there,
    // the caller now holds that array; null passes through, and any other type makes the cast
    // throw InvalidCastException.
    Values = (double[])__Args[0];
 }

 private System.Collections.Generic.List<string> SetValues17_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<double,std::allocator<double> >");
    Signature.Add("unsigned int");
    return Signature;
 }

 /// <summary>
 /// This runs the same flow as the array overload, with a List&lt;double&gt; that is described to
 /// the native side as a std::vector. Both overloads send the name SetValues, so only the signature
 /// list and the MethodInfo differ between them.
 /// </summary>
 public virtual unsafe void SetValues(ref List<double> Values, uint uOffset)
 {
    object[] __Args = new object[] { Values, uOffset };
    CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    Values = (List<double>)__Args[0];
 }

 private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("double*");
    Signature.Add("unsigned int");
    return Signature;
 }

 /// <summary>
 /// This mirrors the array SetValues under the native name SetValuesAndAdjustCount, with the same
 /// two slots and the same copy-back of slot 0.
 /// </summary>
 public virtual unsafe void SetValuesAndAdjustCount(ref double[] Values, uint uOffset)
 {
    object[] __Args = new object[] { Values, uOffset };
    CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    Values = (double[])__Args[0];
 }

 private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<double,std::allocator<double> >");
    Signature.Add("unsigned int");
    return Signature;
 }

 public virtual unsafe void SetValuesAndAdjustCount(ref List<double> Values, uint uOffset)
 {
    object[] __Args = new object[] { Values, uOffset };
    CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    Values = (List<double>)__Args[0];
 }

 private System.Collections.Generic.List<string> AppendValues20_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("double*");
    return Signature;
 }

 /// <summary>
 /// Only the buffer is passed, with no offset, so the argument array has one slot to match the
 /// one-entry signature.
 /// </summary>
 public virtual unsafe void AppendValues(ref double[] Values)
 {
    object[] __Args = new object[] { Values };
    CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    Values = (double[])__Args[0];
 }

 private System.Collections.Generic.List<string> AppendValues21_Signature()
 {
    System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    Signature.Add("std::vector<double,std::allocator<double> >");
    return Signature;
 }

 /// <summary>
 /// Because of the copy-back, the caller's variable can end up referring to a different
 /// List&lt;double&gt; than the one it passed in.
 /// </summary>
 public virtual unsafe void AppendValues(ref List<double> Values)
 {
    object[] __Args = new object[] { Values };
    CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    Values = (List<double>)__Args[0];
 }

 /// <summary>
 /// For calls that produce no result, the managed type is typeof(void) and the native name is void,
 /// and whatever CallNative returns is discarded.
 /// </summary>
 public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 /// <summary>
 /// For example, SetCount(10, true) sends __Args {10u, true} against {"unsigned int", "bool"}. The
 /// uint is boxed as UInt32, the same type that GetCount unboxes.
 /// </summary>
 public virtual unsafe void SetCount(uint Arg1, bool Arg2)
 {
    object[] __Args = new object[] { Arg1, Arg2 };
    CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe UInt32 GetCount()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    // Unboxing needs an exact boxed UInt32. A null result throws NullReferenceException, and any
    // other boxed type throws InvalidCastException.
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
    // The same unboxing rule applies to bool: a null result or another boxed type throws.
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
 /// For example, SetTriple(3, 1.5, 2.5, 3.5) boxes 3u followed by three doubles, and these line up
 /// one to one with the four entries of SetTriple7.
 /// </summary>
 public virtual unsafe void SetTriple(UInt32 Arg1, double Arg2, double Arg3, double Arg4)
 {
    object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4 };
    CallNative(Reference, "SetTriple", SetTriple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
 {
    object[] __Args = new object[] { Arg1, Arg2 };
    CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 /// <summary>
 /// The int selector is the only argument. For example, GetAxisType(0) sends {0} and unboxes the
 /// result as AxisType.
 /// </summary>
 public virtual unsafe AxisType GetAxisType(int Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
    return (AxisType)__RetVal;
 }

 public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
 {
    object[] __Args = new object[] { Arg1, Arg2 };
    CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe ScaleType GetScaleType(int Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
    return (ScaleType)__RetVal;
 }

 public virtual unsafe void SetNotANumberValue(double Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 /// <summary>
 /// The result must come back as a boxed double. A boxed float would make this unboxing throw
 /// InvalidCastException rather than widen to double.
 /// </summary>
 public virtual unsafe double GetNotANumberValue()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    return (double)__RetVal;
 }

 public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
 {
    object[] __Args = new object[] { Arg1 };
    CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 /// <summary>
 /// This last getter uses the same empty signature and the same UInt32 unboxing as GetCount.
 /// </summary>
 public virtual unsafe UInt32 GetDataStartIndex()
 {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    return (UInt32)__RetVal;
 }
  }
}
