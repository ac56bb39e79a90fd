using System;
using System.Collections.Generic;
using System.Linq;

namespace DordeNia
{
  /// <summary>
  /// Wraps a CalteVik I2DMeasDataInfo interface by holding the given pointer as it is. Because
  /// nothing here copies the native object, it must stay valid while this wrapper uses Reference.
  /// </summary>
  public class	CI2DMeasDataInfo  : CWrapperHelper, I2DMeasDataInfo
  {
    unsafe public CalteVik.I2DMeasDataInfo*	Reference;

    // Create a new Wrapper Instance and a wrapped object
    //
    unsafe public CI2DMeasDataInfo() 
    {
      // This uses the same guard as the other constructors: a failure before the flag is set
      // disposes the helper base.
      bool releaseInstance = false;
      try
      {
        // The wrapper starts with no native object; Reference stays null until SetIFReference
        // supplies one.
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
    unsafe public CI2DMeasDataInfo(System.IntPtr Arg) 
    {
      bool releaseInstance = false;
      try
      {
        // The IntPtr is only cast, not copied.
        Reference = (CalteVik.I2DMeasDataInfo*) Arg.ToPointer();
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
    unsafe public CI2DMeasDataInfo(CalteVik.I2DMeasDataInfo* Arg) 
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
    unsafe public void SetIFReference(CalteVik.I2DMeasDataInfo* Arg)
    {
      // This replaces the pointer without disposing the wrapper or touching the previously
      // referenced object.
      Reference = Arg;
    }

    // Method wrapper stub for 'BaseObject'
    //
    private List<string>BaseObject0_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetCount'
    //
    private List<string>SetCount1_Signature()
    {
      // The three unsigned int counts are listed in native declaration order, so reordering
      // entries would describe a different overload.
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetCount'
    //
    private List<string>GetCount2_Signature()
    {
      // This lists the same three unsigned int types as SetCount, entry for entry.
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetPadByteCount'
    //
    private List<string>GetPadByteCount3_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDataType'
    //
    private List<string>SetDataType4_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::IMeasData::DataType");
      return parameters;
    }

    // Method wrapper stub for 'GetDataType'
    //
    private List<string>GetDataType5_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetData'
    //
    private List<string>SetData6_Signature()
    {
      List<string> parameters = new List<string>();
      // Data is passed as a native CMemoryPointer over unsigned char, which is a byte buffer.
      parameters.Add("CalteVik::CMemoryPointer<unsigned char>");
      return parameters;
    }

    // Method wrapper stub for 'GetData'
    //
    private List<string>GetData7_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDataContext'
    //
    private List<string>SetDataContext8_Signature()
    {
      List<string> parameters = new List<string>();
      // The context type belongs to I3DRenderEngine, not to this interface.
      parameters.Add("CalteVik::I3DRenderEngine::DataContext");
      return parameters;
    }

    // Method wrapper stub for 'GetDataContext'
    //
    private List<string>GetDataContext9_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetLinearConversion'
    //
    private List<string>SetLinearConversion10_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'GetLinearConversion'
    //
    private List<string>GetLinearConversion11_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetLinearCoeffs'
    //
    private List<string>SetLinearCoeffs12_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'GetLinearCoeffs'
    //
    private List<string>GetLinearCoeffs13_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("float");
      parameters.Add("float");
      return parameters;
    }

    // Method wrapper stub for 'SetWorldOffset'
    //
    private List<string>SetWorldOffset14_Signature()
    {
      List<string> parameters = new List<string>();
      // The offset travels as a whole C3DPoint<float>, the same type the scale factor below uses.
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'GetWorldOffset'
    //
    private List<string>GetWorldOffset15_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetWorldScaleFactor'
    //
    private List<string>SetWorldScaleFactor16_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::C3DPoint<float>");
      return parameters;
    }

    // Method wrapper stub for 'GetWorldScaleFactor'
    //
    private List<string>GetWorldScaleFactor17_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetColorInterpolation'
    //
    private List<string>SetColorInterpolation18_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("bool");
      return parameters;
    }

    // Method wrapper stub for 'GetColorInterpolation'
    //
    private List<string>GetColorInterpolation19_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetDotSize'
    //
    private List<string>SetDotSize20_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      return parameters;
    }

    // Method wrapper stub for 'GetDotSize'
    //
    private List<string>GetDotSize21_Signature()
    {
      return new List<string>();
    }

    // Method wrapper stub for 'SetClipPlanes'
    //
    private List<string>SetClipPlanes22_Signature()
    {
      // There are five parameters in a fixed order: an unsigned int, then two bool/double pairs.
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      parameters.Add("bool");
      parameters.Add("double");
      parameters.Add("bool");
      parameters.Add("double");
      return parameters;
    }

    // Method wrapper stub for 'GetClipPlanes'
    //
    private List<string>GetClipPlanes23_Signature()
    {
      // This mirrors SetClipPlanes type for type.
      List<string> parameters = new List<string>();
      parameters.Add("unsigned int");
      parameters.Add("bool");
      parameters.Add("double");
      parameters.Add("bool");
      parameters.Add("double");
      return parameters;
    }

    // Method wrapper stub for 'GetChangeCounter'
    //
    private List<string>GetChangeCounter24_Signature()
    {
      return new List<string>();
    }
  }
}
