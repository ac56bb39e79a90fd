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
    public CIDataTripleArray_double(IntPtr Arg)
    {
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
      Reference = Arg;
    }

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

 List<String> GetCount2_Signature()
 {
  List<String> functionArgs = new List<String>();
  return functionArgs;
 }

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
  }
}
