/*
 * Forwards calls on a native interface to native code through CallNative, getting and setting
 * counts, data type, data buffer, context, linear coefficients, world offset and scale,
 * interpolation, dot size, clip planes and a change counter. Reference is set by a constructor or
 * later by SetIFReference. Every public method passes it to CallNative with the native method
 * name, the matching _Signature list, its own MethodInfo and the managed and C++ return types. Its
 * arguments go in boxed into an object array in signature order. Methods with ref parameters box
 * the caller's current values as inputs and copy the array elements back after the call, so native
 * output reaches the caller only through that array. Results come back as object and are cast to
 * the declared type.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DordeNia
{
  /// <summary>
  /// Wraps a CalteVik I2DMeasDataInfo interface by holding the given pointer as it is. Because
  /// nothing here copies the native object, it must stay valid while this wrapper uses Reference.
  /// </summary>
  public class	CI2DMeasDataInfo  : CWrapperHelper, I2DMeasDataInfo
  {
    /// <summary>
    /// Target of every CallNative in this class. It is null after the parameterless constructor and
    /// can be replaced at any time through SetIFReference, which affects only later calls.
    /// </summary>
    unsafe public CalteVik.I2DMeasDataInfo*	Reference;

    // Create a new Wrapper Instance and a wrapped object
    //
    unsafe public CI2DMeasDataInfo() 
    {
      // Same flag pattern as the other constructors: base.Dispose(true) runs only if the try block
      // is left before the flag is set.
      bool releaseInstance = false;
      try
      {
        Reference = null;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper (legacy)
    //
    unsafe public CI2DMeasDataInfo(System.IntPtr Arg) 
    {
      bool releaseInstance = false;
      try
      {
        // The IntPtr is reinterpreted without any check, so IntPtr.Zero yields the same null
        // Reference as the parameterless constructor.
        Reference = (CalteVik.I2DMeasDataInfo*) Arg.ToPointer();
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper from a pointer
    //
    unsafe public CI2DMeasDataInfo(CalteVik.I2DMeasDataInfo* Arg) 
    {
      bool releaseInstance = false;
      try
      {
        // Stored as given, so two wrappers built from one pointer act on the same native object.
        Reference = Arg;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Set a new Wrapped Reference
    //
    unsafe public void SetIFReference(CalteVik.I2DMeasDataInfo* Arg)
    {
      // Overwrites the pointer without checking the new one or releasing the old one. A null Arg
      // leaves the wrapper in the same state as the parameterless constructor.
      Reference = Arg;
    }

    // Method wrapper stub for 'BaseObject'
    //
    private List<string>BaseObject0_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetCount'
    //
    private List<string>SetCount1_Signature()
    {
      List<string> parameters = new List<string>();
      // Three unsigned ints in the order of SetCount's parameters: X count, Y count, pad byte
      // count.
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetCount'
    //
    private List<string>GetCount2_Signature()
    {
      List<string> parameters = new List<string>();
      // Same three entries as SetCount. In GetCount they carry the caller's ref values in and are
      // read back from the array afterwards.
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetPadByteCount'
    //
    private List<string>GetPadByteCount3_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDataType'
    //
    private List<string>SetDataType4_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::IMeasData::DataType");
      return parameters;
    }

    // Method wrapper stub for 'GetDataType'
    //
    private List<string>GetDataType5_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetData'
    //
    private List<string>SetData6_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::CMemoryPointer<unsigned char>");
      return parameters;
    }

    // Method wrapper stub for 'GetData'
    //
    private List<string>GetData7_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDataContext'
    //
    private List<string>SetDataContext8_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::I3DRenderEngine::DataContext");
      return parameters;
    }

    // Method wrapper stub for 'GetDataContext'
    //
    private List<string>GetDataContext9_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetLinearConversion'
    //
    private List<string>SetLinearConversion10_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'GetLinearConversion'
    //
    private List<string>GetLinearConversion11_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetLinearCoeffs'
    //
    private List<string>SetLinearCoeffs12_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'GetLinearCoeffs'
    //
    private List<string>GetLinearCoeffs13_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'SetWorldOffset'
    //
    private List<string>SetWorldOffset14_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'GetWorldOffset'
    //
    private List<string>GetWorldOffset15_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetWorldScaleFactor'
    //
    private List<string>SetWorldScaleFactor16_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'GetWorldScaleFactor'
    //
    private List<string>GetWorldScaleFactor17_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetColorInterpolation'
    //
    private List<string>SetColorInterpolation18_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'GetColorInterpolation'
    //
    private List<string>GetColorInterpolation19_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDotSize'
    //
    private List<string>SetDotSize20_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetDotSize'
    //
    private List<string>GetDotSize21_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetClipPlanes'
    //
    private List<string>SetClipPlanes22_Signature()
    {
      List<string> parameters = new List<string>();
      // Five entries for SetClipPlanes: the index, then a bool and a double for the minimum, then
      // a bool and a double for the maximum, matching its parameter order.
      parameters.Add("unsigned int");
      parameters.Add("bool");
      parameters.Add("double");
      parameters.Add("bool");
      parameters.Add("double");
      return parameters;
    }

    // Method wrapper stub for 'GetClipPlanes'
    //
    private List<string>GetClipPlanes23_Signature()
    {
      List<string> parameters = new List<string>();
      // GetClipPlanes uses the identical list, but only entries 1 to 4 are copied back to the
      // caller.
      parameters.Add("unsigned int");
      parameters.Add("bool");
      parameters.Add("double");
      parameters.Add("bool");
      parameters.Add("double");
      return parameters;
    }

    // Method wrapper stub for 'GetChangeCounter'
    //
    private List<string>GetChangeCounter24_Signature()
    {
      return new List<string>();
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      // The result type is passed twice: as the managed wrapper type and as the C++ smart-pointer
      // spelling. A null result passes the cast below as null.
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe void SetCount(uint uXCount, uint uYCount, uint uPadByteCount)
    {
      object[] __Args = new object[] { uXCount, uYCount, uPadByteCount };
      // The uint arguments are boxed in parameter order and the void return is dropped.
      CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetCount(ref uint uXCount, ref uint uYCount, ref uint uPadByteCount)
    {
      // Boxing copies the current ref values into the array. The native side sees these as inputs,
      // and the caller gets back only what ends up in the array.
      object[] __Args = new object[] { uXCount, uYCount, uPadByteCount };
      CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Each slot must hold a boxed uint, or unboxing throws InvalidCastException. If CallNative
      // throws, this line is skipped and all three ref arguments keep their old values.
      uXCount = (uint)__Args[0]; uYCount = (uint)__Args[1]; uPadByteCount = (uint)__Args[2];
    }

    public virtual unsafe uint GetPadByteCount()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetPadByteCount", GetPadByteCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      // An empty signature, with unsigned int on the C++ side mapped to uint. The boxed result
      // must be exactly a uint.
      return (uint)__RetVal;
    }

    public virtual unsafe void SetDataType(DataType eDataType)
    {
      object[] __Args = new object[] { eDataType };
      // The managed enum value goes in boxed, and the signature names the native enum type it
      // stands for.
      CallNative(Reference, "SetDataType", SetDataType4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe DataType GetDataType()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDataType", GetDataType5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DataType), "CalteVik::IMeasData::DataType", __Args);
      // The cast unboxes to DataType, which also accepts a boxed value of the enum's underlying
      // type.
      return (DataType)__RetVal;
    }

    public virtual unsafe void SetData(CMemoryPointer_unsigned_char pData)
    {
      object[] __Args = new object[] { pData };
      // pData goes into the array as the wrapper object itself, not a copy, against a signature
      // that spells the native memory pointer by value.
      CallNative(Reference, "SetData", SetData6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe CMemoryPointer_unsigned_char GetData()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetData", GetData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CMemoryPointer_unsigned_char), "CalteVik::CMemoryPointer<unsigned char>", __Args);
      // A null result casts to null; an object of an unrelated type throws InvalidCastException.
      return (CMemoryPointer_unsigned_char)__RetVal;
    }

    public virtual unsafe void SetDataContext(DataContext eDataContext)
    {
      object[] __Args = new object[] { eDataContext };
      // Same shape as SetDataType, with the DataContext enum.
      CallNative(Reference, "SetDataContext", SetDataContext8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe DataContext GetDataContext()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDataContext", GetDataContext9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DataContext), "CalteVik::I3DRenderEngine::DataContext", __Args);
      return (DataContext)__RetVal;
    }

    public virtual unsafe void SetLinearConversion(bool bHasLinearConversion)
    {
      object[] __Args = new object[] { bHasLinearConversion };
      // The bool maps one to one to the C++ bool entry of the signature.
      CallNative(Reference, "SetLinearConversion", SetLinearConversion10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetLinearConversion()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLinearConversion", GetLinearConversion11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Unboxes a bool, so a null result throws NullReferenceException.
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLinearCoeffs(float fSlope, float fOffset)
    {
      object[] __Args = new object[] { fSlope, fOffset };
      // Slope first, then offset, in both the array and SetLinearCoeffs12_Signature.
      CallNative(Reference, "SetLinearCoeffs", SetLinearCoeffs12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetLinearCoeffs(ref float fSlope, ref float fOffset)
    {
      object[] __Args = new object[] { fSlope, fOffset };
      // The current fSlope and fOffset are boxed in as inputs before the call.
      CallNative(Reference, "GetLinearCoeffs", GetLinearCoeffs13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Example: if the call leaves 2.0f in slot 0 and 0.5f in slot 1, fSlope becomes 2 and
      // fOffset 0.5. Slots left untouched give back the values passed in.
      fSlope = (float)__Args[0]; fOffset = (float)__Args[1];
    }

    public virtual unsafe void SetWorldOffset(C3DPoint_float worldOffset)
    {
      object[] __Args = new object[] { worldOffset };
      // The wrapper object goes in as it is, against a signature that names the native point type
      // by value.
      CallNative(Reference, "SetWorldOffset", SetWorldOffset14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe C3DPoint_float GetWorldOffset()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetWorldOffset", GetWorldOffset15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
      // A null result stays null after the cast, so callers must check it before calling X, Y or Z
      // on it.
      return (C3DPoint_float)__RetVal;
    }

    public virtual unsafe void SetWorldScaleFactor(C3DPoint_float worldScaleFactor)
    {
      object[] __Args = new object[] { worldScaleFactor };
      // Same shape as SetWorldOffset.
      CallNative(Reference, "SetWorldScaleFactor", SetWorldScaleFactor16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe C3DPoint_float GetWorldScaleFactor()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetWorldScaleFactor", GetWorldScaleFactor17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
      // Same cast and null case as GetWorldOffset.
      return (C3DPoint_float)__RetVal;
    }

    public virtual unsafe void SetColorInterpolation(bool bColorInterpolation)
    {
      object[] __Args = new object[] { bColorInterpolation };
      CallNative(Reference, "SetColorInterpolation", SetColorInterpolation18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetColorInterpolation()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetColorInterpolation", GetColorInterpolation19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetDotSize(uint uDotSize)
    {
      object[] __Args = new object[] { uDotSize };
      // uDotSize is passed as a uint against the unsigned int entry.
      CallNative(Reference, "SetDotSize", SetDotSize20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe uint GetDotSize()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetDotSize", GetDotSize21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }

    public virtual unsafe void SetClipPlanes(uint uScaleIndex, bool bMin, double dMinVal, bool bMax, double dMaxVal)
    {
      object[] __Args = new object[] { uScaleIndex, bMin, dMinVal, bMax, dMaxVal };
      // All five values are inputs here. Their array order is the signature order, so reordering
      // the parameters means reordering SetClipPlanes22_Signature too.
      CallNative(Reference, "SetClipPlanes", SetClipPlanes22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetClipPlanes(uint uScaleIndex, ref bool bMin, ref double dMinVal, ref bool bMax, ref double dMaxVal)
    {
      // uScaleIndex is passed by value and sits in slot 0, so it goes in but is not copied back.
      object[] __Args = new object[] { uScaleIndex, bMin, dMinVal, bMax, dMaxVal };
      CallNative(Reference, "GetClipPlanes", GetClipPlanes23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Slots 1 to 4 are unboxed back in sequence, and each needs its exact type, bool or double.
      // If one cast throws InvalidCastException, the ref arguments before it are already updated
      // and the rest keep their old values.
      bMin = (bool)__Args[1]; dMinVal = (double)__Args[2]; bMax = (bool)__Args[3]; dMaxVal = (double)__Args[4];
    }

    public virtual unsafe uint GetChangeCounter()
    {
      object[] __Args = new object[] { };
      // Unboxed as uint, like GetPadByteCount.
      object __RetVal = CallNative(Reference, "GetChangeCounter", GetChangeCounter24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
      return (uint)__RetVal;
    }
  }
}
