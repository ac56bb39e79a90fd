using System;
using System.Collections.Generic;


namespace DordeNia 
{
public class CIData2DimArray_unsigned_short : CWrapperHelper, IData2DimArray_unsigned_short
{
  /// <summary>
  /// Raw native pointer; it stays null after the parameterless constructor and is never checked
  /// here.
  /// </summary>
  public unsafe CalteVik.cm * Reference;

  private List<string> SetEvaluationType0_Signature()
  {
    // Type names are written in native C++ form with :: scopes, not as C# types.
    return new List<string>{"CalteVik::IMeasData::ParameterEvaluation"};
  }

  private List<string> SetIndexCount1_Signature()
  {
    // Order matters: three unsigned ints, then two bools, matching the native parameter order.
    return new List<string>{"unsigned int", "unsigned int", "unsigned int", "bool", "bool"};
  }

  private List<string> GetIndexCount2_Signature()
  {
    return new List<string>{"unsigned int", "unsigned int", "unsigned int"};
  }

  private List<string> SetReservedDataCount3_Signature()
  {
    return new List<string>{"unsigned int", "bool", "bool"};
  }

  private List<string> GetReservedDataCount4_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetRingbufferMode5_Signature()
  {
    return new List<string>{"bool"};
  }

  private List<string> GetRingbufferMode6_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetRingbufferCapacity7_Signature()
  {
    return new List<string>{"unsigned int", "bool"};
  }

  private List<string> GetRingbufferCapacity8_Signature()
  {
    return new List<string>{};
  }

  private List<string> AppendNewRows9_Signature()
  {
    return new List<string>{"unsigned short", "unsigned int"};
  }

  private List<string> SetValue10_Signature()
  {
    return new List<string>{"unsigned int", "unsigned int", "unsigned short"};
  }

  private List<string> SetAxisType11_Signature()
  {
    return new List<string>{"CalteVik::ICoreTypes::AxisType"};
  }

  private List<string> GetAxisType12_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetScaleType13_Signature()
  {
    return new List<string>{"CalteVik::ICoreTypes::ScaleType"};
  }

  private List<string> GetScaleType14_Signature()
  {
    return new List<string>{};
  }

  private List<string> SetNotANumberValue15_Signature()
  {
    return new List<string>{"unsigned short"};
  }

  private List<string> GetNotANumberValue16_Signature()
  {
    return new List<string>{};
  }

  public unsafe CIData2DimArray_unsigned_short(): base() 
  {
    try
    {
      Reference = null;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe CIData2DimArray_unsigned_short(IntPtr Arg): base() 
  {
    try
    {
      // IntPtr.Zero yields a null Reference; the cast itself does no validation.
      Reference = (CalteVik.cm *)Arg;
    }
    catch
    {
      // Dispose(true) runs before the bare throw, which rethrows the original exception with its
      // stack trace.
      Dispose(true);
      throw;
    }
  }

  public unsafe CIData2DimArray_unsigned_short(CalteVik.cm * Arg): base() 
  {
    try
    {
      Reference = Arg;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe void SetIFReference(CalteVik.cm * Arg) 
  {
    Reference = Arg;
  }

}
}
