using System.Collections.Generic;
namespace DordeNia
{
/// <summary>
/// Wraps the native smart pointer to hotspot text. Overloads 0 to 4 list the native constructor
/// parameters.
/// </summary>
public class CSmartPtr_CHotSpotText_IHotSpotText : CIHotSpotText
{
public unsafe CalteVik.cd* Reference;
private List<string> CSmartPtr_CHotSpotText_IHotSpotText0_Signature()
{
List<string> buffer0 = new List<string>();
buffer0.Add("char*");
// Create5 lists the same types as overload 1, and Find6 lists the same types as overload 0.
buffer0.Add("CalteVik::CChartDisplay*");
return buffer0;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText1_Signature()
{
List<string> buffer1 = new List<string>();
buffer1.Add("char*");
buffer1.Add("char*");
buffer1.Add("CalteVik::CChartDisplay*");
return buffer1;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText2_Signature()
{
List<string> buffer2 = new List<string>();
// This overload takes a CPtr pointer, and overload 3 takes another smart pointer of the same kind.
buffer2.Add("CalteVik::CPtr*");
return buffer2;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText3_Signature()
{
List<string> buffer3 = new List<string>();
buffer3.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>");
return buffer3;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText4_Signature()
{
return new List<string>();
}
private List<string> Create5_Signature()
{
List<string> buffer4 = new List<string>();
buffer4.Add("char*");
buffer4.Add("char*");
buffer4.Add("CalteVik::CChartDisplay*");
return buffer4;
}
private List<string> Find6_Signature()
{
List<string> buffer5 = new List<string>();
buffer5.Add("char*");
buffer5.Add("CalteVik::CChartDisplay*");
return buffer5;
}
private List<string> operator__ref7_Signature()
{
return new List<string>();
}

/// <summary>
/// An empty smart pointer: no object until one is attached.
/// </summary>
public unsafe CSmartPtr_CHotSpotText_IHotSpotText()
{
   Reference = null;
}

/// <summary>
/// Arg is the address of a native smart pointer (object pointer first), as the native side
/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
/// </summary>
public unsafe CSmartPtr_CHotSpotText_IHotSpotText(System.IntPtr Arg)
{
   AttachSmartPtr(Arg);
}

public unsafe CSmartPtr_CHotSpotText_IHotSpotText(CSmartPtr_CHotSpotText_IHotSpotText Arg)
{
   AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
}

/// <summary>
/// Finds the object with the id pId in the chart display; empty when there is none.
/// </summary>
public unsafe CSmartPtr_CHotSpotText_IHotSpotText(string pId, CChartDisplay pChartDisplay)
{
   object[] __Args = new object[] { pId, pChartDisplay };
   TakeSmartPtr((CSmartPtr_CHotSpotText_IHotSpotText)CallNative(null, "Find", CSmartPtr_CHotSpotText_IHotSpotText0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotText_IHotSpotText), "CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>", __Args));
}

/// <summary>
/// Creates an object of the class pClassName with the id pId in the chart display, or takes
/// the one that already has that id.
/// </summary>
public unsafe CSmartPtr_CHotSpotText_IHotSpotText(string pClassName, string pId, CChartDisplay pChartDisplay)
{
   object[] __Args = new object[] { pClassName, pId, pChartDisplay };
   TakeSmartPtr((CSmartPtr_CHotSpotText_IHotSpotText)CallNative(null, "Create", CSmartPtr_CHotSpotText_IHotSpotText1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotText_IHotSpotText), "CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>", __Args));
}

public static CSmartPtr_CHotSpotText_IHotSpotText Create(string pClassName, string pId, CChartDisplay pChartDisplay)
{
   return new CSmartPtr_CHotSpotText_IHotSpotText(pClassName, pId, pChartDisplay);
}

public static CSmartPtr_CHotSpotText_IHotSpotText Find(string pId, CChartDisplay pChartDisplay)
{
   return new CSmartPtr_CHotSpotText_IHotSpotText(pId, pChartDisplay);
}

/// <summary>
/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
/// object pointer is the one the smart pointer held when it was attached.
/// </summary>
[global::System.Runtime.CompilerServices.SpecialName]
public virtual unsafe IHotSpotText op_MemberSelection()
{
   return (CIHotSpotText)ConvertReturn(typeof(CIHotSpotText), "CalteVik::IHotSpotText*", new System.IntPtr(base.Reference));
}

/// <summary>
/// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
/// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
/// </summary>
private unsafe void AttachSmartPtr(System.IntPtr Arg)
{
   ReleaseSmartPtr();
   if (Arg == System.IntPtr.Zero)
   {
      base.Reference = null;
      return;
   }
   int Size = sizeof(global::CalteVik.CSmartPtrBase);
   System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
   System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
   Reference = (CalteVik.cd*)Copy.ToPointer();
   base.Reference = (global::CalteVik.IHotSpotText*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
   SetSPBase(Reference);
}

/// <summary>
/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
/// </summary>
private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotText_IHotSpotText Other)
{
   ReleaseSmartPtr();
   if (Other == null)
   {
      base.Reference = null;
      return;
   }
   Reference = Other.Reference;
   base.Reference = ((CIHotSpotText)Other).Reference;
   Other.Reference = null;
   Other.SetSPBase(null);
   SetSPBase(Reference);
}

private unsafe void ReleaseSmartPtr()
{
   if (Reference != null)
   {
      SetSPBase(null);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
      Reference = null;
   }
}

protected override unsafe void ReleaseUnmanaged()
{
   ReleaseSmartPtr();
   base.ReleaseUnmanaged();
}
}
}
