/*
 * Wraps a native image-data interface pointer and exposes its operations as virtual C# methods
 * that all forward through CallNative. Each public method boxes its arguments into an object array
 * in native parameter order. It passes CallNative the native method name, the parameter-type list
 * from its matching *_Signature helper, the reflected current method, the expected managed return
 * type and the native return type spelling, then casts the returned object. Every call reads the
 * shared Reference field, so a constructor or SetIFReference must set it first. Methods with ref
 * parameters copy values back out of the same argument array after the call.
 */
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
  /// <summary>
  /// Uses the same guarded try/finally pattern as the parameterless constructor; only the value
  /// assigned to Reference differs.
  /// </summary>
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
  /// <summary>
  /// Stores the typed pointer as given; this constructor does not add or release any reference on
  /// the native object.
  /// </summary>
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
    // BaseObject takes no parameters, so its list stays empty.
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
  /// <summary>
  /// SetSize and GetSize share two int entries, in the same order as the width and height arguments
  /// of the C# methods.
  /// </summary>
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
  /// <summary>
  /// SetAspectRatio passes one double, while GetAspectRatio below passes nothing and gets a double
  /// back.
  /// </summary>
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
  /// <summary>
  /// Each helper name joins the method name with a running index: GetData1 plus index 9 gives
  /// GetData19, and GetData2 plus index 10 gives GetData210. All three getters take no parameters.
  /// </summary>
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
  /// <summary>
  /// The palette id is a managed string on the C# side, but the native parameter is spelled char*.
  /// </summary>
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

  public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
  }

  public virtual unsafe void SetFormat(bool bPremultiplied, ImageSourceFormat eImageSourceFormat)
  {
    // The values must be boxed in the same order as the entries in SetFormat1_Signature, because
    // the array and the type list are passed side by side.
    object[] __Args = new object[] { bPremultiplied, eImageSourceFormat };
    CallNative(Reference, "SetFormat", SetFormat1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe void GetFormat(ref bool bPremultiplied, ref ImageSourceFormat eImageSourceFormat)
  {
    // The current ref values are boxed as inputs. After the call, the method reads the array back,
    // so new values reach the caller only if CallNative writes them into __Args. Otherwise the
    // caller gets its own inputs back unchanged.
    object[] __Args = new object[] { bPremultiplied, eImageSourceFormat };
    CallNative(Reference, "GetFormat", GetFormat2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    // Unboxing needs the exact boxed types. If a slot held a different type, such as an int in
    // place of the enum, the cast would throw InvalidCastException.
    bPremultiplied = (bool)__Args[0]; eImageSourceFormat = (ImageSourceFormat)__Args[1];
  }

  public virtual unsafe void SetSize(int iWidth, int iHeight)
  {
    object[] __Args = new object[] { iWidth, iHeight };
    CallNative(Reference, "SetSize", SetSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe void GetSize(ref int iWidth, ref int iHeight)
  {
    // Width and height follow the same read-back pattern as GetFormat: boxed in, call made, then
    // unboxed from slots 0 and 1.
    object[] __Args = new object[] { iWidth, iHeight };
    CallNative(Reference, "GetSize", GetSize4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
  }

  public virtual unsafe void SetAspectRatio(double dAspectRatio)
  {
    object[] __Args = new object[] { dAspectRatio };
    CallNative(Reference, "SetAspectRatio", SetAspectRatio5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe double GetAspectRatio()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetAspectRatio", GetAspectRatio6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
    // The result is unboxed as double, so it succeeds only if CallNative returns a boxed double.
    return (double)__RetVal;
  }

  public virtual unsafe void SetData(CMemoryPointer_char pData)
  {
    object[] __Args = new object[] { pData };
    // Both SetData overloads pass the native name "SetData", so the signature list is what tells
    // them apart. This one-pointer form uses SetData8_Signature.
    CallNative(Reference, "SetData", SetData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe void SetData(CMemoryPointer_char pData1, CMemoryPointer_char pData2, CMemoryPointer_char pData3)
  {
    object[] __Args = new object[] { pData1, pData2, pData3 };
    // The three-pointer form uses SetData7_Signature, which has three entries, and the arguments
    // are boxed in the order pData1, pData2, pData3.
    CallNative(Reference, "SetData", SetData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe CMemoryPointer_char GetData1()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetData1", GetData19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CMemoryPointer_char), "CalteVik::CMemoryPointer<char>", __Args);
    return (CMemoryPointer_char)__RetVal;
  }

  public virtual unsafe CMemoryPointer_char GetData2()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetData2", GetData210_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CMemoryPointer_char), "CalteVik::CMemoryPointer<char>", __Args);
    return (CMemoryPointer_char)__RetVal;
  }

  public virtual unsafe CMemoryPointer_char GetData3()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetData3", GetData311_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CMemoryPointer_char), "CalteVik::CMemoryPointer<char>", __Args);
    return (CMemoryPointer_char)__RetVal;
  }

  public virtual unsafe List<SByte> GetConversionVector()
  {
    object[] __Args = new object[] { };
    // The native return spelling is a vector of char, while the managed type asked for is
    // List<SByte>, so each native char maps to a signed byte.
    object __RetVal = CallNative(Reference, "GetConversionVector", GetConversionVector12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(List<SByte>), "std::vector<char,std::allocator<char> >", __Args);
    return (List<SByte>)__RetVal;
  }

  public virtual unsafe void SetStride(int iStride)
  {
    object[] __Args = new object[] { iStride };
    CallNative(Reference, "SetStride", SetStride13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe int GetStride()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetStride", GetStride14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    // An exact unbox to int, so a boxed value of any other numeric type would throw
    // InvalidCastException here.
    return (int)__RetVal;
  }

  public virtual unsafe void SetColorPalette(string pPaletteId)
  {
    object[] __Args = new object[] { pPaletteId };
    // The managed string goes in the argument array as is, while the signature lists char*.
    CallNative(Reference, "SetColorPalette", SetColorPalette15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  }

  public virtual unsafe string GetColorPalette()
  {
    object[] __Args = new object[] { };
    // A native char* return is requested as a managed string, and the cast passes a null result
    // through unchanged.
    object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    return (string)__RetVal;
  }

  public virtual unsafe IColorPalette GetColorPaletteInterface()
  {
    object[] __Args = new object[] { };
    // The concrete wrapper type CIColorPalette is requested as the managed return type, and the
    // result is then handed to callers through the IColorPalette interface.
    object __RetVal = CallNative(Reference, "GetColorPaletteInterface", GetColorPaletteInterface17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIColorPalette), "CalteVik::IColorPalette*", __Args);
    return (IColorPalette)__RetVal;
  }

  public virtual unsafe UInt32 GetImageChangeCounter()
  {
    object[] __Args = new object[] { };
    // The native unsigned int maps to UInt32, and the unbox succeeds only if the boxed value is
    // exactly UInt32.
    object __RetVal = CallNative(Reference, "GetImageChangeCounter", GetImageChangeCounter18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
    return (UInt32)__RetVal;
  }
  }
}
