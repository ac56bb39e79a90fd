using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native layer description by pointer. Each *_Signature method lists the native method's
  /// argument types as strings, one entry per parameter in C++ parameter order.
  /// </summary>
  public class CILayerDescription : CWrapperHelper, ILayerDescription
  {
    /// <summary>
    /// This points at the native object itself, because every constructor here stores the pointer
    /// directly. That object must therefore stay alive for as long as this wrapper uses it.
    /// </summary>
    public unsafe CalteVik.ILayerDescription* Reference;
    /// <summary>
    /// Leaves Reference null. A native pointer can be attached later through SetIFReference.
    /// </summary>
    public unsafe CILayerDescription() 
    {
      // In every constructor, a failure disposes the partly built wrapper before the exception is
      // rethrown.
      try
      {	
        Reference = null;
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    /// <summary>
    /// The handle is reinterpreted as a layer description pointer with no type check. IntPtr.Zero
    /// yields a null Reference.
    /// </summary>
    public unsafe CILayerDescription( IntPtr Arg )
    {
      try
      {
        Reference = (CalteVik.ILayerDescription*) Arg.ToPointer();
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    public unsafe CILayerDescription( CalteVik.ILayerDescription* Arg )
    {
      try
      {
        Reference = Arg;
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    /// <summary>
    /// Overwrites the wrapped pointer. Nothing here releases the object it pointed to before.
    /// </summary>
    public unsafe void SetIFReference( CalteVik.ILayerDescription* Arg )
    {
      Reference = Arg;
    }
  
    // C++ CalteVik::ILayerDescription::BaseObject(void)
    List<string> BaseObject0_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::IsExclusive(void)
    List<string> IsExclusive1_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetExclusive(bool)
    List<string> SetExclusive2_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetExclusive(void)
    List<string> GetExclusive3_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetRenderer(void)
    List<string> GetRenderer4_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetRenderer(unsigned char const *)
    List<string> SetRenderer5_Signature()
    {
      List<string> Arguments = new List<string>();
      // An "unsigned char const *" parameter is listed as "char*".
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetLayerType(void)
    List<string> GetLayerType6_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetLayerType(CalteVik::ILayerDescription::LayerType)
    List<string> SetLayerType7_Signature()
    {
      List<string> Arguments = new List<string>();
      // Enum parameters are listed by their fully qualified C++ name, including the enclosing
      // type.
      Arguments.Add( "CalteVik::ILayerDescription::LayerType" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetLayerOrientation(void)
    List<string> GetLayerOrientation8_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetLayerOrientation(CalteVik::ILayerDescription::LayerOrientation)
    List<string> SetLayerOrientation9_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ILayerDescription::LayerOrientation" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetSurfaceType(CalteVik::ICoreTypes::SurfaceType)
    List<string> SetSurfaceType10_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ICoreTypes::SurfaceType" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetSurfaceType(void)
    List<string> GetSurfaceType11_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetImageSettings(CalteVik::CImageSettings const *)
    List<string> SetImageSettings12_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::CImageSettings" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetImageSettings(void)
    List<string> GetImageSettings13_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetForceRaster(bool)
    List<string> SetForceRaster14_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetForceRaster(void)
    List<string> GetForceRaster15_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetLayerBufferMode(CalteVik::ILayerDescription::LayerBufferMode)
    List<string> SetLayerBufferMode16_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ILayerDescription::LayerBufferMode" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetLayerBufferMode(void)
    List<string> GetLayerBufferMode17_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetUseExplicitDraw(bool)
    List<string> SetUseExplicitDraw18_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "bool" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetUseExplicitDraw(void)
    List<string> GetUseExplicitDraw19_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetLayerDecayFunction(CalteVik::ILayerDescription::LayerDecayFunction)
    List<string> SetLayerDecayFunction20_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ILayerDescription::LayerDecayFunction" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetLayerDecayFunction(void)
    List<string> GetLayerDecayFunction21_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetBufferDecayCoefficient(double)
    List<string> SetBufferDecayCoefficient22_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "double" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetBufferDecayCoefficient(void)
    List<string> GetBufferDecayCoefficient23_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetColorPalette(unsigned char const *)
    List<string> SetColorPalette24_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetColorPalette(void)
    List<string> GetColorPalette25_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::GetIColorPalette(void)
    List<string> GetIColorPalette26_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
  }
}
