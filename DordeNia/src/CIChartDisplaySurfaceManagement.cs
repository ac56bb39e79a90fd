/*
 * Gives managed code access to a native chart display surface manager by sending each call through
 * CallNative, inherited from CWrapperHelper. Every public method boxes its arguments into an
 * object array. It hands CallNative the wrapped pointer, the native method name, the matching
 * *_Signature list, its own MethodInfo, and the managed and native return types. Where a parameter
 * is ref, the array element is cast back after the call, so a value CallNative leaves there
 * reaches the caller. Reference is the only shared state, and each call uses whatever it holds at
 * that moment.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
  /// <summary>
  /// Wraps the native surface manager by pointer, without copying, so the native object must
  /// outlive this wrapper. Each *_Signature method lists argument types in C++ parameter order.
  /// </summary>
  public class CIChartDisplaySurfaceManagement : CWrapperHelper, IChartDisplaySurfaceManagement
  {
    /// <summary>
    /// Every call below targets this pointer. It is read afresh on each call, so a later
    /// SetIFReference redirects all calls that follow without rebuilding the wrapper.
    /// </summary>
    public unsafe CalteVik.IChartDisplaySurfaceManagement* Reference;
    /// <summary>
    /// Leaves Reference null until SetIFReference supplies a pointer.
    /// </summary>
    public unsafe CIChartDisplaySurfaceManagement() 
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
    public unsafe CIChartDisplaySurfaceManagement( IntPtr Arg )
    {
      try
      {
        // The handle is reinterpreted without a type check. IntPtr.Zero yields a null Reference.
        Reference = (CalteVik.IChartDisplaySurfaceManagement*) Arg.ToPointer();
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    public unsafe CIChartDisplaySurfaceManagement( CalteVik.IChartDisplaySurfaceManagement* Arg )
    {
      try
      {
        // The pointer is stored as given; a null argument is accepted and not checked here.
        Reference = Arg;
      }
      catch
      {
        Dispose( true );
        throw;
      }
    }
    /// <summary>
    /// Overwrites the wrapped pointer without releasing the previous one.
    /// </summary>
    public unsafe void SetIFReference( CalteVik.IChartDisplaySurfaceManagement* Arg )
    {
      Reference = Arg;
    }
  
    // C++ CalteVik::IChartDisplaySurfaceManagement::CreateSurface(int,int,CalteVik::ILayerDescription *)
    List<string> CreateSurface0_Signature()
    {
      // Each signature method builds a new list on every call, so a caller that alters the
      // returned list cannot affect later calls.
      List<string> Arguments = new List<string>();
      Arguments.Add( "int" );
      Arguments.Add( "int" );
      // Pointer parameters keep their trailing "*" in the listed type name.
      Arguments.Add( "CalteVik::ILayerDescription*" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::DestroySurface(CalteVik::IChartDisplaySurface *)
    List<string> DestroySurface1_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::IChartDisplaySurface*" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetResolution(CalteVik::ICoreTypes::SurfaceType)
    List<string> GetResolution2_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ICoreTypes::SurfaceType" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetPooledRenderFont(CalteVik::IFontResource *)
    List<string> GetPooledRenderFont3_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::IFontResource*" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetPooledRenderFontMetricsOnly(CalteVik::IFontResource *)
    List<string> GetPooledRenderFontMetricsOnly4_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::IFontResource*" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetMaxSize(CalteVik::ICoreTypes::SurfaceType,int *,int *)
    List<string> GetMaxSize5_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ICoreTypes::SurfaceType" );
      // Both int* parameters are listed as plain "int", one entry per pointer.
      Arguments.Add( "int" );
      Arguments.Add( "int" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetHasAlpha(CalteVik::ICoreTypes::SurfaceType)
    List<string> GetHasAlpha6_Signature()
    {
      List<string> Arguments = new List<string>();
      Arguments.Add( "CalteVik::ICoreTypes::SurfaceType" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::ClearResourcePool(void)
    List<string> ClearResourcePool7_Signature()
    {
      List<string> Arguments = new List<string>();

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::RemoveResourceFromPool(CORE::cxUTF8String)
    List<string> RemoveResourceFromPool8_Signature()
    {
      List<string> Arguments = new List<string>();
      // The CORE::cxUTF8String parameter is listed as "char*".
      Arguments.Add( "char*" );

      return Arguments;
    }
    // C++ CalteVik::IChartDisplaySurfaceManagement::GetWindowName(CalteVik::CRect<int>,CalteVik::ICoreTypes::SurfaceType)
    List<string> GetWindowName9_Signature()
    {
      List<string> Arguments = new List<string>();
      // The two entries are a wide string type and CRect<int>, in the same order as windowName and
      // windowRect in the array that GetWindowName builds.
      Arguments.Add( "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >" );
      Arguments.Add( "CalteVik::CRect<int>" );

      return Arguments;
    }

    public virtual unsafe global::DordeNia.IChartDisplaySurface CreateSurface(int iWidth, int iHeight, ref global::DordeNia.ILayerDescription pLayerDescription)
    {
      // pLayerDescription is the third array element. After CallNative returns, element 2 is cast
      // back and assigned, so the caller's variable takes whatever the call left there.
      object[] __Args = new object[] { iWidth, iHeight, pLayerDescription };
      // typeof(CIChartDisplaySurface) names the concrete wrapper class for the result, while the
      // method hands it back through the IChartDisplaySurface interface. A null result passes
      // through the cast as null.
      object __RetVal = CallNative(Reference, "CreateSurface", CreateSurface0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIChartDisplaySurface), "CalteVik::IChartDisplaySurface*", __Args);
      pLayerDescription = (global::DordeNia.ILayerDescription)__Args[2];
      return (global::DordeNia.IChartDisplaySurface)__RetVal;
    }

    public virtual unsafe void DestroySurface(ref global::DordeNia.IChartDisplaySurface pIChartDisplaySurface)
    {
      object[] __Args = new object[] { pIChartDisplaySurface };
      // The void return type is given both as typeof(void) and as the native name "void", and
      // whatever CallNative returns is discarded.
      CallNative(Reference, "DestroySurface", DestroySurface1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // If CallNative stores another value in element 0, including null, the caller's surface
      // variable is replaced with it.
      pIChartDisplaySurface = (global::DordeNia.IChartDisplaySurface)__Args[0];
    }

    public virtual unsafe int GetResolution(global::DordeNia.SurfaceType eSurfaceType)
    {
      object[] __Args = new object[] { eSurfaceType };
      object __RetVal = CallNative(Reference, "GetResolution", GetResolution2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
      // Unboxing to int throws NullReferenceException if CallNative returns null, and
      // InvalidCastException if it returns a boxed value of another type, such as a long.
      return (int)__RetVal;
    }

    public virtual unsafe global::DordeNia.CRenderFont GetPooledRenderFont(ref global::DordeNia.IFontResource pIFontResource)
    {
      object[] __Args = new object[] { pIFontResource };
      object __RetVal = CallNative(Reference, "GetPooledRenderFont", GetPooledRenderFont3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CRenderFont), "CalteVik::CRenderFont", __Args);
      // This uses the same read-back as CreateSurface: element 0 replaces the caller's font
      // resource variable after the call.
      pIFontResource = (global::DordeNia.IFontResource)__Args[0];
      return (global::DordeNia.CRenderFont)__RetVal;
    }

    public virtual unsafe global::DordeNia.CRenderFont GetPooledRenderFontMetricsOnly(ref global::DordeNia.IFontResource pIFontResource)
    {
      object[] __Args = new object[] { pIFontResource };
      // This differs from GetPooledRenderFont only in the native method name and signature it
      // passes; the managed and native result types are the same.
      object __RetVal = CallNative(Reference, "GetPooledRenderFontMetricsOnly", GetPooledRenderFontMetricsOnly4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CRenderFont), "CalteVik::CRenderFont", __Args);
      pIFontResource = (global::DordeNia.IFontResource)__Args[0];
      return (global::DordeNia.CRenderFont)__RetVal;
    }

    public virtual unsafe void GetMaxSize(global::DordeNia.SurfaceType eSurfaceType, ref int iMaxWidth, ref int iMaxHeight)
    {
      // The array holds copies of iMaxWidth and iMaxHeight, so the native call can reach the
      // caller's variables only through elements 1 and 2.
      object[] __Args = new object[] { eSurfaceType, iMaxWidth, iMaxHeight };
      CallNative(Reference, "GetMaxSize", GetMaxSize5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Both values are unboxed from the array after the call. If CallNative left 1920 and 1080 in
      // elements 1 and 2, the caller's variables hold exactly those; a null element throws here.
      iMaxWidth = (int)__Args[1]; iMaxHeight = (int)__Args[2];
    }

    public virtual unsafe bool GetHasAlpha(global::DordeNia.SurfaceType eSurfaceType)
    {
      object[] __Args = new object[] { eSurfaceType };
      object __RetVal = CallNative(Reference, "GetHasAlpha", GetHasAlpha6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Unboxing to bool fails on a null or differently typed result in the same way as the int
      // result of GetResolution.
      return (bool)__RetVal;
    }

    public virtual unsafe void ClearResourcePool()
    {
      // The empty array matches the empty list of ClearResourcePool7_Signature. In each method of
      // this class, the array length equals the signature list length.
      object[] __Args = new object[] { };
      CallNative(Reference, "ClearResourcePool", ClearResourcePool7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void RemoveResourceFromPool(string pResourceId)
    {
      // pResourceId is passed by value and not read back; the native side receives it under the
      // "char*" entry.
      object[] __Args = new object[] { pResourceId };
      CallNative(Reference, "RemoveResourceFromPool", RemoveResourceFromPool8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetWindowName(ref string windowName, ref global::DordeNia.CRect_int windowRect)
    {
      object[] __Args = new object[] { windowName, windowRect };
      CallNative(Reference, "GetWindowName", GetWindowName9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Both elements are cast back after the call, which replaces the caller's name and rectangle
      // with what CallNative left in the array.
      windowName = (string)__Args[0]; windowRect = (global::DordeNia.CRect_int)__Args[1];
    }
  }
}
