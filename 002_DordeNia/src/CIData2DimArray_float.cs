using System;
using System.Collections.Generic;


namespace DordeNia
{
  /// <summary>
  /// Interface to IData2DimArray dediziert auf float Elementen
  /// </summary>
  unsafe public class CIData2DimArray_float : CWrapperHelper, IData2DimArray_float
  {
    /// <summary>
    /// Raw pointer to the native 2-D float container; null until a constructor or SetIFReference
    /// supplies one, and every native call goes through it.
    /// </summary>
    public unsafe CalteVik.IData2DimArray_float* Reference;

    /// <summary>
    /// C'tor
    /// </summary>
    public CIData2DimArray_float()
    {
      // On any failure the partly built wrapper is disposed and the exception rethrown, so
      // ExplicitUnload still runs before the object is dropped.
      try
      {
        {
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
    public CIData2DimArray_float(IntPtr Arg)
    {
      try
      {
        {
          // The IntPtr is reinterpreted as is, with no null or type check; IntPtr.Zero yields a
          // null Reference.
          Reference = (CalteVik.IData2DimArray_float*)(Arg.ToPointer());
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
    public CIData2DimArray_float(CalteVik.IData2DimArray_float* Arg)
    {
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
    public void SetIFReference(CalteVik.IData2DimArray_float* Arg)
    {
      Reference = Arg;
    }

    /// <summary>
    /// Each _Signature list names the native parameter types in call order, as the marshalling
    /// needs them; the number in the method name is the method's position.
    /// </summary>
    List<String> SetEvaluationType0_Signature()
    {
      List<String> functionArgs = new List<String>();
      functionArgs.Add("CalteVik::IMeasData::ParameterEvaluation");
      return functionArgs;
    }

 /// <summary>
 /// Five arguments in order: three unsigned int counts, then two bool flags.
 /// </summary>
 List<String> SetIndexCount1_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetIndexCount2_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 List<String> SetReservedDataCount3_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  functionArgs.Add("bool");
  return functionArgs;
 }

 /// <summary>
 /// An empty list means the native method takes no parameters.
 /// </summary>
 List<String> GetReservedDataCount4_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetRingbufferMode5_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetRingbufferMode6_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetRingbufferCapacity7_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("bool");
  return functionArgs;
 }

 List<String> GetRingbufferCapacity8_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The float argument comes before the unsigned int here.
 /// </summary>
 List<String> AppendNewRows9_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("float");
  functionArgs.Add("unsigned int");
  return functionArgs;
 }

 /// <summary>
 /// Two unsigned int indices, then the float value to store.
 /// </summary>
 List<String> SetValue10_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("unsigned int");
  functionArgs.Add("unsigned int");
  functionArgs.Add("float");
  return functionArgs;
 }

 List<String> SetAxisType11_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("CalteVik::ICoreTypes::AxisType");
  return functionArgs;
 }

 List<String> GetAxisType12_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 List<String> SetScaleType13_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("CalteVik::ICoreTypes::ScaleType");
  return functionArgs;
 }

 List<String> GetScaleType14_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

 /// <summary>
 /// The float passed here must match the element type of this container.
 /// </summary>
 List<String> SetNotANumberValue15_Signature()
 {
  List<String> functionArgs = new List<String>();
  functionArgs.Add("float");
  return functionArgs;
 }

 List<String> GetNotANumberValue16_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }
  }
}
