/*
 * Gives managed code access to the settings of a native layer description. These cover
 * exclusivity, renderer and color palette ids, layer type, orientation, surface type, image
 * settings, raster forcing, buffer mode, explicit drawing and decay. Every method forwards through
 * CallNative, inherited from CWrapperHelper, passing Reference, the native method name, its
 * *_Signature list, its MethodInfo, the managed and native return types, and a boxed argument
 * array. Several setters return the native bool result unchanged, while others return nothing;
 * only SetImageSettings reads its argument back after the call. Nothing is cached, so each getter
 * queries the native object again.
 */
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
        // The pointer is stored as given, without a null check; a null pointer only surfaces when
        // a method passes it to CallNative.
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
      // A native method taking no parameters gets an empty list, and its wrapper method passes an
      // empty array to match.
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
      // The single "bool" entry pairs with bExclusive, the one element in SetExclusive's argument
      // array.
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
      // Nested enum parameters are listed with ILayerDescription as the enclosing type, the same
      // as LayerType above.
      Arguments.Add( "CalteVik::ILayerDescription::LayerOrientation" );

      return Arguments;
    }
    // C++ CalteVik::ILayerDescription::SetSurfaceType(CalteVik::ICoreTypes::SurfaceType)
    List<string> SetSurfaceType10_Signature()
    {
      List<string> Arguments = new List<string>();
      // The surface type enum is listed under CalteVik::ICoreTypes, not under ILayerDescription
      // like the layer enums above, following where the C++ parameter type is declared.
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
      // This entry is "CalteVik::CImageSettings" with no trailing "*", although the C++ parameter
      // is a const pointer. CreateSurface's layer description pointer, by contrast, keeps its "*".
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
      // One "bool" entry pairs with bForceRaster, the only element in SetForceRaster's argument
      // array.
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
      // The buffer mode enum is listed by its full name under ILayerDescription.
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
      // The decay function enum is listed by its full name under ILayerDescription.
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
      // The coefficient is listed as "double"; SetBufferDecayCoefficient passes it unchanged,
      // without a range check.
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
      // The palette id uses the same "char*" entry as SetRenderer, for the same "unsigned char
      // const *" C++ parameter.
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
      // GetIColorPalette takes no arguments even though it returns a pointer; only the return type
      // given in the call itself says so.
      List<string> Arguments = new List<string>();

      return Arguments;
    }

    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      // This follows the same pattern as the other BaseObject wrappers: a smart pointer wrapper
      // type, requested under its full native template name.
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    public virtual unsafe bool IsExclusive()
    {
      object[] __Args = new object[] { };
      // IsExclusive and GetExclusive are separate native calls with separate signature lists; this
      // wrapper does not relate their results.
      object __RetVal = CallNative(Reference, "IsExclusive", IsExclusive1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool SetExclusive(bool bExclusive)
    {
      object[] __Args = new object[] { bExclusive };
      // The bool CallNative returns for the native setter is passed to the caller unchanged; the
      // wrapper does not check it or retry.
      object __RetVal = CallNative(Reference, "SetExclusive", SetExclusive2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool GetExclusive()
    {
      object[] __Args = new object[] { };
      // GetExclusive unboxes the native bool the same way IsExclusive does, and fails the same way
      // on null or a non-bool result.
      object __RetVal = CallNative(Reference, "GetExclusive", GetExclusive3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe string GetRenderer()
    {
      object[] __Args = new object[] { };
      // The renderer id comes back as a string for the "char*" native type; a null result casts to
      // null.
      object __RetVal = CallNative(Reference, "GetRenderer", GetRenderer4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe bool SetRenderer(string pId)
    {
      object[] __Args = new object[] { pId };
      // pId goes in as element 0 under the "char*" entry and is not read back.
      object __RetVal = CallNative(Reference, "SetRenderer", SetRenderer5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe LayerType GetLayerType()
    {
      object[] __Args = new object[] { };
      // Unboxing to LayerType needs a boxed LayerType or a boxed value of its underlying integer
      // type. Any other boxed type throws InvalidCastException, and null throws
      // NullReferenceException.
      object __RetVal = CallNative(Reference, "GetLayerType", GetLayerType6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LayerType), "CalteVik::ILayerDescription::LayerType", __Args);
      return (LayerType)__RetVal;
    }

    public virtual unsafe void SetLayerType(LayerType eLayerType)
    {
      object[] __Args = new object[] { eLayerType };
      // SetLayerType returns nothing, unlike SetLayerOrientation and SetSurfaceType, which hand
      // back the native bool.
      CallNative(Reference, "SetLayerType", SetLayerType7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe LayerOrientation GetLayerOrientation()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLayerOrientation", GetLayerOrientation8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LayerOrientation), "CalteVik::ILayerDescription::LayerOrientation", __Args);
      return (LayerOrientation)__RetVal;
    }

    public virtual unsafe bool SetLayerOrientation(LayerOrientation eOrientation)
    {
      object[] __Args = new object[] { eOrientation };
      // The orientation is boxed as the enum itself, so its numeric value reaches CallNative
      // unchanged, even one that names no declared member.
      object __RetVal = CallNative(Reference, "SetLayerOrientation", SetLayerOrientation9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool SetSurfaceType(SurfaceType eSurfaceType)
    {
      object[] __Args = new object[] { eSurfaceType };
      // The native bool is returned as is. The surface type set here can only be read back by
      // calling GetSurfaceType, which goes to the native object again.
      object __RetVal = CallNative(Reference, "SetSurfaceType", SetSurfaceType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe SurfaceType GetSurfaceType()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetSurfaceType", GetSurfaceType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SurfaceType), "CalteVik::ICoreTypes::SurfaceType", __Args);
      // The enum unboxing rules for GetLayerType apply here to SurfaceType.
      return (SurfaceType)__RetVal;
    }

    public virtual unsafe void SetImageSettings(ref CImageSettings imageSettings)
    {
      object[] __Args = new object[] { imageSettings };
      // imageSettings is the one argument in this class read back after the call. Element 0
      // replaces the caller's variable, so CallNative may hand back a different object.
      CallNative(Reference, "SetImageSettings", SetImageSettings12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      imageSettings = (CImageSettings)__Args[0];
    }

    public virtual unsafe CImageSettings GetImageSettings()
    {
      object[] __Args = new object[] { };
      // The result is whatever CallNative returns under the native name
      // "CalteVik::CImageSettings"; nothing ties it to the object last given to SetImageSettings.
      object __RetVal = CallNative(Reference, "GetImageSettings", GetImageSettings13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CImageSettings), "CalteVik::CImageSettings", __Args);
      return (CImageSettings)__RetVal;
    }

    public virtual unsafe bool SetForceRaster(bool bForceRaster)
    {
      object[] __Args = new object[] { bForceRaster };
      // Like SetExclusive, this returns the native bool without checking it.
      object __RetVal = CallNative(Reference, "SetForceRaster", SetForceRaster14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe bool GetForceRaster()
    {
      object[] __Args = new object[] { };
      // The native bool is unboxed; a null result throws NullReferenceException.
      object __RetVal = CallNative(Reference, "GetForceRaster", GetForceRaster15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLayerBufferMode(LayerBufferMode eLayerBufferMode)
    {
      object[] __Args = new object[] { eLayerBufferMode };
      // The buffer mode enum is boxed unchanged, and the void result is discarded.
      CallNative(Reference, "SetLayerBufferMode", SetLayerBufferMode16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe LayerBufferMode GetLayerBufferMode()
    {
      object[] __Args = new object[] { };
      // The enum unboxing rule from GetLayerType applies here to LayerBufferMode.
      object __RetVal = CallNative(Reference, "GetLayerBufferMode", GetLayerBufferMode17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LayerBufferMode), "CalteVik::ILayerDescription::LayerBufferMode", __Args);
      return (LayerBufferMode)__RetVal;
    }

    public virtual unsafe void SetUseExplicitDraw(bool bUseExplicitDraw)
    {
      object[] __Args = new object[] { bUseExplicitDraw };
      // bUseExplicitDraw is passed by value and not read back, and the void result is discarded.
      CallNative(Reference, "SetUseExplicitDraw", SetUseExplicitDraw18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetUseExplicitDraw()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetUseExplicitDraw", GetUseExplicitDraw19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // The bool unboxing is the same as in GetForceRaster.
      return (bool)__RetVal;
    }

    public virtual unsafe void SetLayerDecayFunction(LayerDecayFunction eLayerDecayFunction)
    {
      object[] __Args = new object[] { eLayerDecayFunction };
      // The decay function is boxed as the enum itself and passed unchanged.
      CallNative(Reference, "SetLayerDecayFunction", SetLayerDecayFunction20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe LayerDecayFunction GetLayerDecayFunction()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLayerDecayFunction", GetLayerDecayFunction21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LayerDecayFunction), "CalteVik::ILayerDescription::LayerDecayFunction", __Args);
      // The enum unboxing rule from GetLayerType applies here to LayerDecayFunction.
      return (LayerDecayFunction)__RetVal;
    }

    public virtual unsafe void SetBufferDecayCoefficient(double dBufferDecayCoefficient)
    {
      object[] __Args = new object[] { dBufferDecayCoefficient };
      // Any double, including zero, negative values and NaN, reaches CallNative unchanged; nothing
      // checks the range here.
      CallNative(Reference, "SetBufferDecayCoefficient", SetBufferDecayCoefficient22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetBufferDecayCoefficient()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetBufferDecayCoefficient", GetBufferDecayCoefficient23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      // Unboxing requires a boxed double; a boxed float would throw InvalidCastException instead
      // of widening.
      return (double)__RetVal;
    }

    public virtual unsafe bool SetColorPalette(string pColorPaletteId)
    {
      object[] __Args = new object[] { pColorPaletteId };
      // The palette id is passed by value under the "char*" entry, and the native bool result is
      // returned unchanged.
      object __RetVal = CallNative(Reference, "SetColorPalette", SetColorPalette24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe string GetColorPalette()
    {
      object[] __Args = new object[] { };
      // This returns the palette's id as a string, while GetIColorPalette below returns the
      // palette object.
      object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe IColorPalette GetIColorPalette()
    {
      object[] __Args = new object[] { };
      // typeof(CIColorPalette) names the concrete wrapper class for the native IColorPalette
      // pointer, and the result is returned through the IColorPalette interface. A null result
      // casts to null.
      object __RetVal = CallNative(Reference, "GetIColorPalette", GetIColorPalette26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIColorPalette), "CalteVik::IColorPalette*", __Args);
      return (IColorPalette)__RetVal;
    }
  }
}
