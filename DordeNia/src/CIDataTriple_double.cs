/*
 * Wraps a native triple of doubles behind IDataTriple_double by forwarding each call to CallNative
 * on the held pointer, together with a list of native parameter type strings. The setters send the
 * three values together or one at a time. The axis and scale accessors send an extra int first,
 * both when setting and when reading. Only the getters hand values back, and each one unboxes
 * CallNative's result to its declared return type.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// Only stores a native pointer and never creates the native object. Reference stays null until a
  /// constructor or SetIFReference supplies one.
  /// </summary>
  public class CIDataTriple_double : CWrapperHelper, IDataTriple_double
  {
    /// <summary>
    /// Target of every forwarding call in the class; nothing in this class frees or releases it.
    /// </summary>
    public unsafe CalteVik.bl* Reference;
    
    public unsafe CIDataTriple_double()
    {
      // Release becomes true only after the assignment, so base.Dispose(true) runs only if the try
      // body was left early.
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
    /// Arg must hold the address of a native object of Reference's type, and the cast takes that
    /// address as it is, without any check.
    /// </summary>
    public unsafe CIDataTriple_double(IntPtr Arg)
    {
      bool Release = false;
      try
      {
        // IntPtr.Zero gives a null Reference, the same state the parameterless constructor leaves.
        Reference = (CalteVik.bl*)Arg.ToPointer();
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Only the pointer is copied, so the native object is shared with whoever passed Arg.
    /// </summary>
    public unsafe CIDataTriple_double(CalteVik.bl* Arg)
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
    public unsafe void SetIFReference(CalteVik.bl* Arg)
    {
      Reference = Arg;
    }
    
    /// <summary>
    /// Lists the native parameter types in call order. An empty list means the call takes no
    /// parameters.
    /// </summary>
    private List<string> SetTriple0_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      list.Add("double");
      list.Add("double");
      return list;
    }

    /// <summary>
    /// SetX, SetY and SetZ each send one double through their own one-entry list.
    /// </summary>
    private List<string> SetX1_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      return list;
    }

    private List<string> SetY2_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      return list;
    }

    private List<string> SetZ3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      return list;
    }

    /// <summary>
    /// Both the set and the get take this leading int, and the scale-type pair does the same.
    /// </summary>
    private List<string> SetAxisType4_Signature()
    {
      List<string> list = new List<string>();
      list.Add("int");
      list.Add("CalteVik::ICoreTypes::AxisType");
      return list;
    }

    private List<string> GetAxisType5_Signature()
    {
      List<string> list = new List<string>();
      list.Add("int");
      return list;
    }

    private List<string> SetScaleType6_Signature()
    {
      List<string> list = new List<string>();
      list.Add("int");
      list.Add("CalteVik::ICoreTypes::ScaleType");
      return list;
    }

    private List<string> GetScaleType7_Signature()
    {
      List<string> list = new List<string>();
      list.Add("int");
      return list;
    }

    /// <summary>
    /// Typed double here, where the short array uses short.
    /// </summary>
    private List<string> SetNotANumberValue8_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      return list;
    }

    private List<string> GetNotANumberValue9_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Packs Arg1, Arg2 and Arg3 in that order and sends them in one native call rather than three
    /// single-value setter calls.
    /// </summary>
    public virtual unsafe void SetTriple(double Arg1, double Arg2, double Arg3)
    {
      object[] __Args = new object[] { Arg1, Arg2, Arg3 };
      CallNative(Reference, "SetTriple", SetTriple0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Sends only the X value; Y and Z are not part of this call.
    /// </summary>
    public virtual unsafe void SetX(double Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetX", SetX1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetY(double Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetY", SetY2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetZ(double Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetZ", SetZ3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Arg1 is the leading int and Arg2 the enum. Packing them in the other order would pair each
    /// value with the wrong signature entry.
    /// </summary>
    public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
    {
      object[] __Args = new object[] { Arg1, Arg2 };
      CallNative(Reference, "SetAxisType", SetAxisType4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Even the read sends the int, and the boxed enum result is cast to AxisType.
    /// </summary>
    public virtual unsafe AxisType GetAxisType(int Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
      return (AxisType)__RetVal;
    }

    /// <summary>
    /// The int first and then the scale enum, as SetScaleType6_Signature lists them.
    /// </summary>
    public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
    {
      object[] __Args = new object[] { Arg1, Arg2 };
      CallNative(Reference, "SetScaleType", SetScaleType6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Same shape as GetAxisType, with the result cast to ScaleType.
    /// </summary>
    public virtual unsafe ScaleType GetScaleType(int Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
      return (ScaleType)__RetVal;
    }

    public virtual unsafe void SetNotANumberValue(double Arg1)
    {
      object[] __Args = new object[] { Arg1 };
      CallNative(Reference, "SetNotANumberValue", SetNotANumberValue8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Unboxed as double; a null result would make the unboxing throw.
    /// </summary>
    public virtual unsafe double GetNotANumberValue()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }
  }
}
