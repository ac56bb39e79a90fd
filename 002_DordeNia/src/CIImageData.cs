using System;
using System.Collections.Generic;
using CalteVik;
namespace DordeNia
{
public partial class CIImageData : CWrapperHelper, IImageData
  {
  /// <summary>
  /// Raw native interface pointer; it stays null after the parameterless constructor and is never
  /// checked here, so callers must set it before any native call.
  /// </summary>
  unsafe public CalteVik.IImageData* Reference;
  unsafe public CIImageData()
    {
    // bSuccess is set only after every step in the try ends, so if a step throws, the finally
    // block disposes the partly built wrapper instead of leaving it half made.
    bool bSuccess = false;
    try
      {
      Reference = null;
      bSuccess = true;
      }
    finally
      {
      if (bSuccess == false)
        {
        Dispose(true);
        }
      }
    }
  unsafe public CIImageData(IntPtr Arg)
    {
    bool bSuccess = false;
    try
      {
      // The IntPtr is reinterpreted as a pointer with no null or type check; IntPtr.Zero yields a
      // null Reference.
      Reference = (CalteVik.IImageData*)Arg.ToPointer();
      bSuccess = true;
      }
    finally
      {
      if (bSuccess == false)
        {
        Dispose(true);
        }
      }
    }
  unsafe public CIImageData(CalteVik.IImageData* Arg)
    {
    bool bSuccess = false;
    try
      {
      Reference = Arg;
      bSuccess = true;
      }
    finally
      {
      if (bSuccess == false)
        {
        Dispose(true);
        }
      }
    }
  /// <summary>
  /// Replaces the pointer with no release or disposal of the previous one.
  /// </summary>
  unsafe public void SetIFReference(CalteVik.IImageData* Arg)
    {
    Reference = Arg;
    }
  /// <summary>
  /// Each *_Signature method lists the native call's parameter types in order, using native type
  /// spellings; an empty list means the call takes no parameters.
  /// </summary>
  List<string> BaseObject0_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  /// <summary>
  /// SetFormat and GetFormat share the same two types, bool then ImageSourceFormat.
  /// </summary>
  List<string> SetFormat1_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("bool");
    p0.Add("CalteVik::I2DRenderEngine::ImageSourceFormat");
    return p0;
    }
  List<string> GetFormat2_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("bool");
    p0.Add("CalteVik::I2DRenderEngine::ImageSourceFormat");
    return p0;
    }
  List<string> SetSize3_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("int");
    p0.Add("int");
    return p0;
    }
  List<string> GetSize4_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("int");
    p0.Add("int");
    return p0;
    }
  List<string> SetAspectRatio5_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("double");
    return p0;
    }
  List<string> GetAspectRatio6_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  /// <summary>
  /// Overload taking three memory pointers; SetData8 is the single-pointer form.
  /// </summary>
  List<string> SetData7_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("CalteVik::CMemoryPointer<char>");
    p0.Add("CalteVik::CMemoryPointer<char>");
    p0.Add("CalteVik::CMemoryPointer<char>");
    return p0;
    }
  List<string> SetData8_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("CalteVik::CMemoryPointer<char>");
    return p0;
    }
  List<string> GetData19_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> GetData210_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> GetData311_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> GetConversionVector12_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> SetStride13_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("int");
    return p0;
    }
  List<string> GetStride14_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> SetColorPalette15_Signature()
    {
    List<string> p0 = new List<string>();
    p0.Add("char*");
    return p0;
    }
  List<string> GetColorPalette16_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> GetColorPaletteInterface17_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  List<string> GetImageChangeCounter18_Signature()
    {
    List<string> p0 = new List<string>();
    return p0;
    }
  }
}
