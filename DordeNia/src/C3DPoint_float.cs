/*
 * Wraps a native three-float point behind the Reference pointer and forwards calls on it to native
 * code. Each constructor fills Reference with the result of CopyObject for 12 bytes. The IntPtr
 * form passes the caller's pointer to CopyObject and the others pass null. The three-float form
 * then calls CallNative under the native constructor's name. X, Y, Z and the setters box their
 * arguments into an object array and hand CallNative the method name, the matching _Signature
 * list, their own MethodInfo and the managed and C++ return types; the getters then unbox the
 * result. Get takes a separate route through ConvertArgs, ConvertReturn, ReConvertArgs and
 * FreeMemory.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native CalteVik C3DPoint&lt;float&gt;. Each _Signature method records the parameter
  /// types of one native overload, in declaration order and spelled as C++ types.
  /// </summary>
  public class	C3DPoint_float  : CWrapperHelper
  {
    /// <summary>
    /// Native block this wrapper acts on. Every constructor assigns it from CopyObject, each
    /// CallNative here gets it as its target, and Get wraps it as _this. Nothing in this class
    /// resets it afterwards.
    /// </summary>
    unsafe public CalteVik.C3DPoint<float>*	Reference;

    // Create a new Wrapper (legacy)
    //
    unsafe public C3DPoint_float(System.IntPtr Arg) 
    {
      // Stays false until CopyObject has returned and Reference is set, so the finally block can
      // tell a failed copy from a good one without a catch clause.
      bool releaseInstance = false;
      try
      {
        // Arg's address is the source handed to CopyObject. The byte count 12 is the same in all
        // three constructors, so any change to it must be made in each.
        Reference = (CalteVik.C3DPoint<float>*) CopyObject(Arg.ToPointer(), 12);
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          // Reached only when the try block was left before the flag was set. base.Dispose runs,
          // and the exception keeps propagating out of the constructor, since finally does not
          // catch it.
          base.Dispose(true);
        }
      }
    }

    // Constructor stubs (a stub per signature)
    //
    private List<string> C3DPoint_float0_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    private List<string>C3DPoint_float1_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float*");
      return parameters;
    }

    private List<string>C3DPoint_float2_Signature()
    {
      List<string> parameters = new List<string>();
      // Used by the three-float constructor: the three entries line up with x, y and z in its
      // argument array, in that order.
      parameters.Add("float");
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    private List<string>C3DPoint_float3_Signature()
    {
      List<string> parameters = new List<string>();
      return parameters;
    }

    // Method wrapper stub for 'X'
    //
    private List<string>X4_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Y'
    //
    private List<string>Y5_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Z'
    //
    private List<string>Z6_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Set'
    //
    private List<string>Set7_Signature()
    {
      List<string> parameters = new List<string>();
      // Set passes x, y and z in this order, one float entry each.
      parameters.Add("float");
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper for 'Get'
    //
    unsafe public virtual float Get()
    {
      // Create a list of NET arguments (for method parameter access in/out/return)
      //
      List<object> args;
      // Left empty because Get has no parameters, so ConvertArgs and ReConvertArgs see an empty
      // argument list and an empty signature.
      List<string> signature = new List<string>();
      {
        args = new List<object>();
        //
        List<object> cargs = new List<object>();
        //
        float retval;
        {
          IntPtr _this;
          // ConvertArgs' result replaces the empty cargs list made above, so ReConvertArgs later
          // receives the list ConvertArgs returned, not that empty one.
          cargs = ConvertArgs(args, MethodBase.GetCurrentMethod(), signature);
          // _this is the address of the native block itself, not of a copy.
          _this = new System.IntPtr(Reference);
          // ConvertReturn is given float as the managed type, float* as the C++ spelling and
          // Reference's address, and the boxed result is unboxed to float. A null result throws
          // NullReferenceException here and a non-float one InvalidCastException.
          retval = (float) ConvertReturn(typeof(float), "float*", _this);
        }
        ReConvertArgs(args, cargs, MethodBase.GetCurrentMethod(), signature);
        //
        FreeMemory();
        // Reached only when no call above threw. An exception skips FreeMemory, which sits outside
        // any finally.
        return retval;
      }
    }

    // Method wrapper stub for 'Get'
    //
    private List<string>Get8_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetX'
    //
    private List<string>SetX9_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'SetY'
    //
    private List<string>SetY10_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'SetZ'
    //
    private List<string>SetZ11_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'SetIndex'
    //
    private List<string>SetIndex12_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("int");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'GetMagnitudeSquare'
    //
    private List<string>GetMagnitudeSquare13_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Normalize'
    //
    private List<string>Normalize14_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'IsNull'
    //
    private List<string>IsNull15_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'cross'
    //
    private List<string>cross16_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'operator '
    //
    private List<string>operator_17_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'operator=='
    //
    private List<string>operator___equal18_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'operator='
    //
    private List<string>operator___equal19_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'operator=='
    //
    private List<string>operator__equal__equal20_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'operator!='
    //
    private List<string>operator__not__equal21_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'operator[]'
    //
    private List<string>operator__lsqbracket__rsqbracket22_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("int");
      return parameters;
    }

    // Method wrapper stub for 'operator*='
    //
    private List<string>operator__mul__equal23_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      return parameters;
    }

    /// <summary>
    /// A zeroed native point.
    /// </summary>
    public unsafe C3DPoint_float()
    {
      try
      {
        // Same 12-byte CopyObject call as the IntPtr constructor, but with null as the source, and
        // no native constructor is called afterwards.
        Reference = (CalteVik.C3DPoint<float>*)CopyObject(null, 12);
      }
      catch
      {
        Dispose(true);
        // A throw with no operand rethrows the original exception, with its stack trace, after
        // Dispose has run.
        throw;
      }
    }

    public unsafe C3DPoint_float(float x, float y, float z)
    {
      try
      {
        Reference = (CalteVik.C3DPoint<float>*)CopyObject(null, 12);
        object[] __Args = new object[] { x, y, z };
        // Runs after Reference is set, so CallNative receives the new block as its target. x, y
        // and z go in the order of C3DPoint_float2_Signature and the void return is dropped. A
        // failure in either step lands in the catch below.
        CallNative(Reference, "C3DPoint_float", C3DPoint_float2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    public virtual unsafe float X()
    {
      object[] __Args = new object[] { };
      // No arguments, so both __Args and the X4 signature are empty. float names both the managed
      // return type and its C++ spelling.
      object __RetVal = CallNative(Reference, "X", X4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      // Unboxing needs an exact boxed float: null throws NullReferenceException and any other
      // boxed type throws InvalidCastException.
      return (float)__RetVal;
    }

    public virtual unsafe float Y()
    {
      object[] __Args = new object[] { };
      // Same call shape as X with the Y name and signature; the result is unboxed the same way.
      object __RetVal = CallNative(Reference, "Y", Y5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe float Z()
    {
      object[] __Args = new object[] { };
      // Same call shape as X with the Z name and signature.
      object __RetVal = CallNative(Reference, "Z", Z6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe void Set(float x, float y, float z)
    {
      object[] __Args = new object[] { x, y, z };
      // The return type is void, so whatever CallNative returns is dropped.
      CallNative(Reference, "Set", Set7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetX(float x)
    {
      object[] __Args = new object[] { x };
      // One-element array matching the single float in SetX9_Signature. SetY and SetZ below follow
      // the same shape.
      CallNative(Reference, "SetX", SetX9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetY(float y)
    {
      object[] __Args = new object[] { y };
      CallNative(Reference, "SetY", SetY10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetZ(float z)
    {
      object[] __Args = new object[] { z };
      CallNative(Reference, "SetZ", SetZ11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
