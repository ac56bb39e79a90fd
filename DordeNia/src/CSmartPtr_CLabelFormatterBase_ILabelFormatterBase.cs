using System.Collections.Generic;

namespace DordeNia
{
  // CLabelFormatterBase
  //
  public class	CSmartPtr_CLabelFormatterBase_ILabelFormatterBase  : CILabelFormatterBase
  {
    /// <summary>
    /// This field hides CILabelFormatterBase.Reference, so code holding this object as a
    /// CILabelFormatterBase reads the base field, not this one.
    /// </summary>
    unsafe public CalteVik.CSmartPtr<CalteVik.CLabelFormatterBase,CalteVik.ILabelFormatterBase>*	Reference;

    // Constructor stubs (a stub per signature)
    //
    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase0_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase1_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase2_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::CPtr*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase3_Signature()
    {
      List<string> parameters = new List<string>();
      // This overload takes another smart pointer of the same type.
      parameters.Add("CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase4_Signature()
    {
      // An empty list marks the parameterless constructor.
      return new List<string>();
    }

    // Static method wrapper stub for 'Create'
    //
    private List<string>Create5_Signature()
    {
      // Create lists the same types, in the same order, as constructor stub 1.
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    // Static method wrapper stub for 'Find'
    //
    private List<string>Find6_Signature()
    {
      // Find lists the same types, in the same order, as constructor stub 0.
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    // Method wrapper stub for 'operator &'
    //
    private List<string>operator__ref7_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// An empty smart pointer: no object until one is attached.
    /// </summary>
    public unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase()
    {
      Reference = null;
    }

    /// <summary>
    /// Arg is the address of a native smart pointer (object pointer first), as the native side
    /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
    /// </summary>
    public unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(System.IntPtr Arg)
    {
      AttachSmartPtr(Arg);
    }

    public unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase Arg)
    {
      AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
    }

    /// <summary>
    /// Finds the object with the id pId in the chart display; empty when there is none.
    /// </summary>
    public unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(string pId, CChartDisplay pChartDisplay)
    {
      object[] __Args = new object[] { pId, pChartDisplay };
      TakeSmartPtr((CSmartPtr_CLabelFormatterBase_ILabelFormatterBase)CallNative(null, "Find", CSmartPtr_CLabelFormatterBase_ILabelFormatterBase0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase), "CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>", __Args));
    }

    /// <summary>
    /// Creates an object of the class pClassName with the id pId in the chart display, or takes
    /// the one that already has that id.
    /// </summary>
    public unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(string pClassName, string pId, CChartDisplay pChartDisplay)
    {
      object[] __Args = new object[] { pClassName, pId, pChartDisplay };
      TakeSmartPtr((CSmartPtr_CLabelFormatterBase_ILabelFormatterBase)CallNative(null, "Create", CSmartPtr_CLabelFormatterBase_ILabelFormatterBase1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase), "CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>", __Args));
    }

    public static CSmartPtr_CLabelFormatterBase_ILabelFormatterBase Create(string pClassName, string pId, CChartDisplay pChartDisplay)
    {
      return new CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(pClassName, pId, pChartDisplay);
    }

    public static CSmartPtr_CLabelFormatterBase_ILabelFormatterBase Find(string pId, CChartDisplay pChartDisplay)
    {
      return new CSmartPtr_CLabelFormatterBase_ILabelFormatterBase(pId, pChartDisplay);
    }

    /// <summary>
    /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
    /// object pointer is the one the smart pointer held when it was attached.
    /// </summary>
    [global::System.Runtime.CompilerServices.SpecialName]
    public virtual unsafe ILabelFormatterBase op_MemberSelection()
    {
      return (CILabelFormatterBase)ConvertReturn(typeof(CILabelFormatterBase), "CalteVik::ILabelFormatterBase*", new System.IntPtr(base.Reference));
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
      Reference = (CalteVik.CSmartPtr<CalteVik.CLabelFormatterBase,CalteVik.ILabelFormatterBase>*)Copy.ToPointer();
      base.Reference = (global::CalteVik.ILabelFormatterBase*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
      SetSPBase(Reference);
    }

    /// <summary>
    /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
    /// </summary>
    private unsafe void TakeSmartPtr(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase Other)
    {
      ReleaseSmartPtr();
      if (Other == null)
      {
        base.Reference = null;
        return;
      }
      Reference = Other.Reference;
      base.Reference = ((CILabelFormatterBase)Other).Reference;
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
