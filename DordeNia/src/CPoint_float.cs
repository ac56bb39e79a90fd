/*
 * Wraps one native float point in a managed object. Each constructor gets a block sized by
 * Marshal.SizeOf of CalteVik.CPoint_float from CopyObject and keeps its address in Reference. The
 * accessors then forward calls by name to CallNative with that address. Each call passes a boxed
 * argument array, a list of native parameter type names from the matching *_Signature method, the
 * current method's reflection info, and the managed and native return types. A constructor that
 * fails calls Dispose(true) before its exception reaches the caller.
 */
namespace DordeNia
{
  using System;
  using System.Collections.Generic;
  using System.Runtime.InteropServices;
  
  using global::System;
  using global::System.Collections.Generic;
  using global::System.Linq;
  using global::System.Text;
  using global::System.Diagnostics;
  using global::System.Runtime.InteropServices;
  
  /// <summary>
  /// Wraps one native CalteVik.CPoint_float held in memory this object owns, reached through
  /// Reference.
  /// </summary>
  public unsafe class CPoint_float : global::CWrapperHelper
  {
    /// <summary>
    /// Every accessor passes this address to CallNative as the call target, so it must hold a valid
    /// block before X, Y or any setter runs.
    /// </summary>
    public unsafe CalteVik.CPoint_float* Reference;

    /// <summary>
    /// Arg must point to a complete native point; the copy reads exactly
    /// Marshal.SizeOf(CalteVik.CPoint_float) bytes from it.
    /// </summary>
    public unsafe CPoint_float(IntPtr Arg) 
    {
      // Ok turns true only after CopyObject returns, so the finally block can tell failure from
      // success without catching anything; the exception still propagates after cleanup.
      bool Ok = false;
      
      try
      {
        // The copy's size comes from the managed layout of CalteVik.CPoint_float, so that struct
        // must match the native layout byte for byte.
        Reference = (CalteVik.CPoint_float*)CopyObject(Arg.ToPointer(), Marshal.SizeOf(typeof(CalteVik.CPoint_float)));
 	
        Ok = true;
      }
      finally
      {
        if(!Ok)
        {
          // Runs only on the failed path; on success the finally block leaves Reference as
          // assigned.
          Dispose(true);
        }
      }
    }

    #region CPoint_float0_Wrapper

    /// <summary>
    /// The two entries follow the order of the values in the constructor's __Args array, x then y.
    /// </summary>
    private System.Collections.Generic.List<string> CPoint_float0_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      Result.Add("float");
      return Result;
    }
    #endregion /* CPoint_float0_Wrapper */

    #region CPoint_float1_Wrapper

    /// <summary>
    /// An empty list describes an overload that takes no parameters.
    /// </summary>
    private System.Collections.Generic.List<string> CPoint_float1_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* CPoint_float1_Wrapper */

    #region X2_Wrapper

    /// <summary>
    /// X takes no arguments, so this list is empty, in step with the empty __Args array in X.
    /// </summary>
    private System.Collections.Generic.List<string> X2_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* X2_Wrapper */

    #region Y3_Wrapper

    private System.Collections.Generic.List<string> Y3_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* Y3_Wrapper */

    #region Set4_Wrapper

    /// <summary>
    /// Two float entries, in step with the { x, y } array that Set builds.
    /// </summary>
    private System.Collections.Generic.List<string> Set4_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      Result.Add("float");
      return Result;
    }
    #endregion /* Set4_Wrapper */

    #region SetX5_Wrapper

    /// <summary>
    /// One float entry, for the single value that SetX passes.
    /// </summary>
    private System.Collections.Generic.List<string> SetX5_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      return Result;
    }
    #endregion /* SetX5_Wrapper */

    #region SetY6_Wrapper

    private System.Collections.Generic.List<string> SetY6_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      return Result;
    }
    #endregion /* SetY6_Wrapper */

    #region GetMagnitudeSquare7_Wrapper

    private System.Collections.Generic.List<string> GetMagnitudeSquare7_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* GetMagnitudeSquare7_Wrapper */

    #region Normalize8_Wrapper

    private System.Collections.Generic.List<string> Normalize8_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* Normalize8_Wrapper */

    #region ScalarProduct9_Wrapper

    /// <summary>
    /// Type names use the native template spelling CalteVik::CPoint&lt;float&gt;, not the managed
    /// struct name CalteVik.CPoint_float.
    /// </summary>
    private System.Collections.Generic.List<string> ScalarProduct9_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* ScalarProduct9_Wrapper */

    #region operator___equal10_Wrapper

    private System.Collections.Generic.List<string> operator___equal10_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* operator___equal10_Wrapper */

    #region operator___equal11_Wrapper

    private System.Collections.Generic.List<string> operator___equal11_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* operator___equal11_Wrapper */

    #region operator__mul__equal12_Wrapper

    private System.Collections.Generic.List<string> operator__mul__equal12_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      return Result;
    }
    #endregion /* operator__mul__equal12_Wrapper */

    #region operator__equal__equal13_Wrapper

    private System.Collections.Generic.List<string> operator__equal__equal13_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* operator__equal__equal13_Wrapper */

    #region operator__not__equal14_Wrapper

    private System.Collections.Generic.List<string> operator__not__equal14_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* operator__not__equal14_Wrapper */

    #region IsLeft15_Wrapper

    /// <summary>
    /// The trailing * marks both parameters as pointers to native points rather than values.
    /// </summary>
    private System.Collections.Generic.List<string> IsLeft15_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>*");
      Result.Add("CalteVik::CPoint<float>*");
      return Result;
    }
    #endregion /* IsLeft15_Wrapper */

    /// <summary>
    /// A zeroed native point.
    /// </summary>
    public unsafe CPoint_float()
    {
      try
      {
        // A null source is passed to CopyObject, with the same size as in the copying constructor.
        Reference = (CalteVik.CPoint_float*)CopyObject(null, Marshal.SizeOf(typeof(CalteVik.CPoint_float)));
      }
      catch
      {
        // The bare catch takes any exception; throw; rethrows it with its original stack trace
        // after cleanup.
        Dispose(true);
        throw;
      }
    }

    public unsafe CPoint_float(float x, float y)
    {
      try
      {
        // The block must exist before the next call, because the native constructor runs on the
        // address held in Reference.
        Reference = (CalteVik.CPoint_float*)CopyObject(null, Marshal.SizeOf(typeof(CalteVik.CPoint_float)));
        // Floats are boxed into the object array; their order must match the entries of
        // CPoint_float0_Signature.
        object[] __Args = new object[] { x, y };
        // The native constructor is reached by the name "CPoint_float" with a void return, so
        // nothing is read back.
        CallNative(Reference, "CPoint_float", CPoint_float0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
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
      // CallNative hands the result back as object; the cast below unboxes it, and it throws if
      // the value is not a boxed float, or is null.
      object __RetVal = CallNative(Reference, "X", X2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe float Y()
    {
      object[] __Args = new object[] { };
      // Same pattern as X, with the name "Y" and the Y3 signature.
      object __RetVal = CallNative(Reference, "Y", Y3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe void Set(float x, float y)
    {
      object[] __Args = new object[] { x, y };
      // typeof(void) and "void" mark that no value is expected, so the return of CallNative is
      // ignored.
      CallNative(Reference, "Set", Set4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetX(float x)
    {
      object[] __Args = new object[] { x };
      // The single boxed value lines up with the one float entry in SetX5_Signature.
      CallNative(Reference, "SetX", SetX5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetY(float y)
    {
      object[] __Args = new object[] { y };
      // As in SetX, one boxed float matched to the one entry in SetY6_Signature.
      CallNative(Reference, "SetY", SetY6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
