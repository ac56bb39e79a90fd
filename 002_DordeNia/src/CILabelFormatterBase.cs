using System;
using System.Collections.Generic;
using System.Linq;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native CalteVik ILabelFormatterBase. As with the other interface wrappers, the pointer
  /// is stored as given and is null after the parameterless constructor.
  /// </summary>
  public class	CILabelFormatterBase  : CWrapperHelper, ILabelFormatterBase
  {
    unsafe public CalteVik.ILabelFormatterBase*	Reference;

    // Create a new Wrapper Instance and a wrapped object
    //
    unsafe public CILabelFormatterBase() 
    {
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
    unsafe public CILabelFormatterBase(System.IntPtr Arg) 
    {
      bool releaseInstance = false;
      try
      {
        Reference = (CalteVik.ILabelFormatterBase*) Arg.ToPointer();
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
    unsafe public CILabelFormatterBase(CalteVik.ILabelFormatterBase* Arg) 
    {
      bool releaseInstance = false;
      try
      {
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
    unsafe public void SetIFReference(CalteVik.ILabelFormatterBase* Arg)
    {
      Reference = Arg;
    }

    // Method wrapper stub for 'BaseObject'
    //
    private List<string>BaseObject0_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'Connect'
    //
    private List<string>Connect1_Signature()
    {
      List<string> parameters = new List<string>();
      // The callback travels as a raw native ILabelFormatterCallback pointer, followed by an int
      // and a bool.
      parameters.Add("CalteVik::ILabelFormatterCallback*");
      parameters.Add("int");
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'Disconnect'
    //
    private List<string>Disconnect2_Signature()
    {
      // Disconnect repeats the first two parameter types of Connect and drops the bool.
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::ILabelFormatterCallback*");
      parameters.Add("int");
      return parameters;
    }

    // Method wrapper stub for 'SetChanged'
    //
    private List<string>SetChanged3_Signature()
    {
      return new List<string>();
    }
  }
}
