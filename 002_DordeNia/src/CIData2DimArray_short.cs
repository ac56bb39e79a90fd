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
    public unsafe CalteVik.bo* Reference;
    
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

    public unsafe CIData2DimArray_short(IntPtr Arg)
    {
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

    private List<string> GetReservedDataCount4_Signature()
    {
      return new List<string>();
    }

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
  }
}
