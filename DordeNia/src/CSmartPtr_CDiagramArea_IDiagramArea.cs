namespace DordeNia
{
/// <summary>
/// Laid out like the polar coordinate system smart pointer wrapper, with CDiagramArea and
/// IDiagramArea in place of the polar types. Reference here is typed CalteVik.co.
/// </summary>
public class CSmartPtr_CDiagramArea_IDiagramArea : CIDiagramArea {
	 public unsafe CalteVik.co* Reference;
	/// <summary>
	/// Overload 0 lists the same types as Find6. Overload 1 adds one leading char* and lists the
	/// same types as Create5.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	/// <summary>
	/// Overload 2 takes a raw CPtr*, while overload 3 takes another CSmartPtr of the same two
	/// types.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CPtr*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>Create5_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>Find6_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>operator__ref7_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }

	/// <summary>
	/// An empty smart pointer: no object until one is attached.
	/// </summary>
	public unsafe CSmartPtr_CDiagramArea_IDiagramArea()
	{
		Reference = null;
	}

	/// <summary>
	/// Arg is the address of a native smart pointer (object pointer first), as the native side
	/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	/// </summary>
	public unsafe CSmartPtr_CDiagramArea_IDiagramArea(System.IntPtr Arg)
	{
		AttachSmartPtr(Arg);
	}

	public unsafe CSmartPtr_CDiagramArea_IDiagramArea(CSmartPtr_CDiagramArea_IDiagramArea Arg)
	{
		AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	}

	/// <summary>
	/// Finds the object with the id pId in the chart display; empty when there is none.
	/// </summary>
	public unsafe CSmartPtr_CDiagramArea_IDiagramArea(string pId, CChartDisplay pChartDisplay)
	{
		object[] __Args = new object[] { pId, pChartDisplay };
		TakeSmartPtr((CSmartPtr_CDiagramArea_IDiagramArea)CallNative(null, "Find", CSmartPtr_CDiagramArea_IDiagramArea0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args));
	}

	/// <summary>
	/// Creates an object of the class pClassName with the id pId in the chart display, or takes
	/// the one that already has that id.
	/// </summary>
	public unsafe CSmartPtr_CDiagramArea_IDiagramArea(string pClassName, string pId, CChartDisplay pChartDisplay)
	{
		object[] __Args = new object[] { pClassName, pId, pChartDisplay };
		TakeSmartPtr((CSmartPtr_CDiagramArea_IDiagramArea)CallNative(null, "Create", CSmartPtr_CDiagramArea_IDiagramArea1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args));
	}

	public static CSmartPtr_CDiagramArea_IDiagramArea Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	{
		return new CSmartPtr_CDiagramArea_IDiagramArea(pClassName, pId, pChartDisplay);
	}

	public static CSmartPtr_CDiagramArea_IDiagramArea Find(string pId, CChartDisplay pChartDisplay)
	{
		return new CSmartPtr_CDiagramArea_IDiagramArea(pId, pChartDisplay);
	}

	/// <summary>
	/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	/// object pointer is the one the smart pointer held when it was attached.
	/// </summary>
	[global::System.Runtime.CompilerServices.SpecialName]
	public virtual unsafe IDiagramArea op_MemberSelection()
	{
		return (CIDiagramArea)ConvertReturn(typeof(CIDiagramArea), "CalteVik::IDiagramArea*", new System.IntPtr(base.Reference));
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
		Reference = (CalteVik.co*)Copy.ToPointer();
		base.Reference = (global::CalteVik.IDiagramArea*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
		SetSPBase(Reference);
	}

	/// <summary>
	/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	/// </summary>
	private unsafe void TakeSmartPtr(CSmartPtr_CDiagramArea_IDiagramArea Other)
	{
		ReleaseSmartPtr();
		if (Other == null)
		{
			base.Reference = null;
			return;
		}
		Reference = Other.Reference;
		base.Reference = ((CIDiagramArea)Other).Reference;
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
