using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// The trailing number keeps apart the five constructor signatures that share one name.
  /// </summary>
  public class CSmartPtr_CSymbolResource_ISymbolResource : CISymbolResource
  {
    public unsafe CalteVik.bm* Reference;

    /// <summary>
    /// Keep the type strings spelled as the native declarations are, because they are used for
    /// lookup.
    /// </summary>
    private List<string> CSmartPtr_CSymbolResource_ISymbolResource0_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource1_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource2_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CPtr*");
      return list;
    }

    /// <summary>
    /// Takes another smart pointer of the same template type.
    /// </summary>
    private List<string> CSmartPtr_CSymbolResource_ISymbolResource3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>");
      return list;
    }

    private List<string> CSmartPtr_CSymbolResource_ISymbolResource4_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Has the same types as constructor signature 1, and Find matches constructor signature 0.
    /// </summary>
    private List<string> Create5_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> Find6_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      list.Add("CalteVik::CChartDisplay*");
      return list;
    }

    private List<string> operator__ref7_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// An empty smart pointer: no object until one is attached.
    /// </summary>
    public unsafe CSmartPtr_CSymbolResource_ISymbolResource()
    {
      Reference = null;
    }

    /// <summary>
    /// Arg is the address of a native smart pointer (object pointer first), as the native side
    /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
    /// </summary>
    public unsafe CSmartPtr_CSymbolResource_ISymbolResource(System.IntPtr Arg)
    {
      AttachSmartPtr(Arg);
    }

    public unsafe CSmartPtr_CSymbolResource_ISymbolResource(CSmartPtr_CSymbolResource_ISymbolResource Arg)
    {
      AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
    }

    /// <summary>
    /// Finds the object with the id pId in the chart display; empty when there is none.
    /// </summary>
    public unsafe CSmartPtr_CSymbolResource_ISymbolResource(string pId, CChartDisplay pChartDisplay)
    {
      object[] __Args = new object[] { pId, pChartDisplay };
      TakeSmartPtr((CSmartPtr_CSymbolResource_ISymbolResource)CallNative(null, "Find", CSmartPtr_CSymbolResource_ISymbolResource0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CSymbolResource_ISymbolResource), "CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>", __Args));
    }

    /// <summary>
    /// Creates an object of the class pClassName with the id pId in the chart display, or takes
    /// the one that already has that id.
    /// </summary>
    public unsafe CSmartPtr_CSymbolResource_ISymbolResource(string pClassName, string pId, CChartDisplay pChartDisplay)
    {
      object[] __Args = new object[] { pClassName, pId, pChartDisplay };
      TakeSmartPtr((CSmartPtr_CSymbolResource_ISymbolResource)CallNative(null, "Create", CSmartPtr_CSymbolResource_ISymbolResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CSymbolResource_ISymbolResource), "CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>", __Args));
    }

    public static CSmartPtr_CSymbolResource_ISymbolResource Create(string pClassName, string pId, CChartDisplay pChartDisplay)
    {
      return new CSmartPtr_CSymbolResource_ISymbolResource(pClassName, pId, pChartDisplay);
    }

    public static CSmartPtr_CSymbolResource_ISymbolResource Find(string pId, CChartDisplay pChartDisplay)
    {
      return new CSmartPtr_CSymbolResource_ISymbolResource(pId, pChartDisplay);
    }

    /// <summary>
    /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
    /// object pointer is the one the smart pointer held when it was attached.
    /// </summary>
    [global::System.Runtime.CompilerServices.SpecialName]
    public virtual unsafe ISymbolResource op_MemberSelection()
    {
      return (CISymbolResource)ConvertReturn(typeof(CISymbolResource), "CalteVik::ISymbolResource*", new System.IntPtr(base.Reference));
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
      Reference = (CalteVik.bm*)Copy.ToPointer();
      base.Reference = (global::CalteVik.ISymbolResource*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
      SetSPBase(Reference);
    }

    /// <summary>
    /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
    /// </summary>
    private unsafe void TakeSmartPtr(CSmartPtr_CSymbolResource_ISymbolResource Other)
    {
      ReleaseSmartPtr();
      if (Other == null)
      {
        base.Reference = null;
        return;
      }
      Reference = Other.Reference;
      base.Reference = ((CISymbolResource)Other).Reference;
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
