/*
 * Wraps a native line of floats for managed callers, with each instance holding a pointer to a
 * block obtained from CopyObject and sized by the managed layout of CalteVik.CLine_float. Every
 * operation goes through CallNative, which gets that pointer, the native name, a list of parameter
 * type names from the matching _Signature method, the caller's MethodInfo, the return type in
 * managed and native form, and the boxed arguments. The IntPtr constructor copies an existing
 * line, and the four-float constructor also runs the native constructor on the new block. Each
 * constructor disposes the object before an exception leaves it.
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
  /// Wraps one native CalteVik.CLine_float, built from two float points, in memory this object owns.
  /// </summary>
  public unsafe class CLine_float : global::CWrapperHelper
  {
    /// <summary>
    /// Target of every CallNative in this class; only the constructors assign it, so the getters
    /// and Set work only on a fully constructed instance.
    /// </summary>
    public unsafe CalteVik.CLine_float* Reference;

    /// <summary>
    /// Arg must point to a complete native line; the copy reads Marshal.SizeOf(CalteVik.CLine_float)
    /// bytes from it.
    /// </summary>
    public unsafe CLine_float(IntPtr Arg) 
    {
      // Stays false unless CopyObject returns, which is what the finally block checks to decide on
      // cleanup.
      bool Ok = false;
      
      try
      {
        // The copy's size comes from the managed layout of CalteVik.CLine_float, so that struct
        // must match the native layout, both points included.
        Reference = (CalteVik.CLine_float*)CopyObject(Arg.ToPointer(), Marshal.SizeOf(typeof(CalteVik.CLine_float)));
 	
        // Reached only after the copy has returned and Reference is assigned.
        Ok = true;
      }
      finally
      {
        if(!Ok)
        {
          // Releases whatever was set up when the copy throws, because the caller never receives
          // the object to dispose of it.
          Dispose(true);
        }
      }
    }

    #region CLine_float0_Wrapper

    /// <summary>
    /// Four floats, presumably both endpoints' coordinates; their order must follow the native
    /// constructor.
    /// </summary>
    private System.Collections.Generic.List<string> CLine_float0_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      // Position matters: the four-float constructor boxes x1, y1, x2, y2 in this order, so this
      // list and that argument array must stay aligned entry for entry.
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      return Result;
    }
    #endregion /* CLine_float0_Wrapper */

    #region CLine_float1_Wrapper

    /// <summary>
    /// Builds the line from two points passed by value, the same form Set10 uses.
    /// </summary>
    private System.Collections.Generic.List<string> CLine_float1_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("CalteVik::CPoint<float>");
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* CLine_float1_Wrapper */

    #region CLine_float2_Wrapper

    private System.Collections.Generic.List<string> CLine_float2_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      // An empty list stands for the parameterless native constructor.
      return Result;
    }
    #endregion /* CLine_float2_Wrapper */

    #region P13_Wrapper

    private System.Collections.Generic.List<string> P13_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* P13_Wrapper */

    #region P24_Wrapper

    private System.Collections.Generic.List<string> P24_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* P24_Wrapper */

    #region X15_Wrapper

    /// <summary>
    /// Empty because X1 passes an empty __Args array; the X15 to Y28 lists serve the four getters
    /// in the same way.
    /// </summary>
    private System.Collections.Generic.List<string> X15_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* X15_Wrapper */

    #region Y16_Wrapper

    private System.Collections.Generic.List<string> Y16_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* Y16_Wrapper */

    #region X27_Wrapper

    private System.Collections.Generic.List<string> X27_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* X27_Wrapper */

    #region Y28_Wrapper

    private System.Collections.Generic.List<string> Y28_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      return Result;
    }
    #endregion /* Y28_Wrapper */

    #region Set9_Wrapper

    /// <summary>
    /// Matches Set, which boxes x1, y1, x2, y2 in this order, so reordering either side mismatches
    /// the native call.
    /// </summary>
    private System.Collections.Generic.List<string> Set9_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      return Result;
    }
    #endregion /* Set9_Wrapper */

    #region Set10_Wrapper

    private System.Collections.Generic.List<string> Set10_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      // Two by-value points written without a trailing "*", in the same form as CLine_float1, so
      // the native side receives copies rather than pointers.
      Result.Add("CalteVik::CPoint<float>");
      Result.Add("CalteVik::CPoint<float>");
      return Result;
    }
    #endregion /* Set10_Wrapper */

    #region CheckDistance11_Wrapper

    private System.Collections.Generic.List<string> CheckDistance11_Signature()
    {
      System.Collections.Generic.List<string> Result = new System.Collections.Generic.List<string>();
      
      // Five floats where Set9 takes four; the native declaration decides what the extra value
      // means and where it sits.
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      Result.Add("float");
      return Result;
    }
    #endregion /* CheckDistance11_Wrapper */

    /// <summary>
    /// A zeroed native line.
    /// </summary>
    public unsafe CLine_float()
    {
      try
      {
        // Unlike the IntPtr constructor, this uses catch and a bare throw, which rethrows the
        // original exception with its stack trace after cleanup.
        Reference = (CalteVik.CLine_float*)CopyObject(null, Marshal.SizeOf(typeof(CalteVik.CLine_float)));
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    public unsafe CLine_float(float x1, float y1, float x2, float y2)
    {
      try
      {
        // The block must exist before CallNative runs, because the native constructor is invoked
        // on Reference and fills it in place.
        Reference = (CalteVik.CLine_float*)CopyObject(null, Marshal.SizeOf(typeof(CalteVik.CLine_float)));
        object[] __Args = new object[] { x1, y1, x2, y2 };
        // Passing typeof(void) and "void" tells CallNative that no result is expected, so its
        // return value is discarded; if the call throws, the catch disposes the block just
        // allocated.
        CallNative(Reference, "CLine_float", CLine_float0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }
      catch
      {
        Dispose(true);
        throw;
      }
    }

    public virtual unsafe float X1()
    {
      object[] __Args = new object[] { };
      // GetCurrentMethod hands CallNative the MethodInfo of X1 itself, and the other getters pass
      // their own in the same way.
      object __RetVal = CallNative(Reference, "X1", X15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      // Unboxing requires an exact boxed float: a null, or a boxed double such as 1.0, throws
      // InvalidCastException here rather than being converted.
      return (float)__RetVal;
    }

    public virtual unsafe float Y1()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "Y1", Y16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe float X2()
    {
      object[] __Args = new object[] { };
      // Reads the second endpoint's x value, which Set and the four-float constructor supply as
      // their third argument.
      object __RetVal = CallNative(Reference, "X2", X27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe float Y2()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "Y2", Y28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
      return (float)__RetVal;
    }

    public virtual unsafe void Set(float x1, float y1, float x2, float y2)
    {
      object[] __Args = new object[] { x1, y1, x2, y2 };
      // Replaces all four coordinates in a single native call with Set9_Signature; Set10, which
      // takes points, is a separate entry.
      CallNative(Reference, "Set", Set9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
