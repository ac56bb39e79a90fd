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
  }
}
