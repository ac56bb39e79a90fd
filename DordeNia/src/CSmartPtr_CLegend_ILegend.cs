using DordeNia;
namespace DordeNia
{
/// <summary>
/// Entries 0 to 4 carry the class name, the C++ form for constructor overloads. Entry 4, with an
/// empty list, is the one taking no arguments. Create5 lists the same types as entry 1, and Find6
/// the same as entry 0.
/// </summary>
public class CSmartPtr_CLegend_ILegend : CILegend 
{
	 unsafe public global::CalteVik.df* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Takes a smart pointer of exactly this template pair, so the types inside the angle
		// brackets are part of the name.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CLegend,CalteVik::ILegend>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> Create5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> Find6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> operator__ref7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}

	 /// <summary>
	 /// An empty smart pointer: no object until one is attached.
	 /// </summary>
	 public unsafe CSmartPtr_CLegend_ILegend()
	 {
	 	Reference = null;
	 }

	 /// <summary>
	 /// Arg is the address of a native smart pointer (object pointer first), as the native side
	 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	 /// </summary>
	 public unsafe CSmartPtr_CLegend_ILegend(System.IntPtr Arg)
	 {
	 	AttachSmartPtr(Arg);
	 }

	 public unsafe CSmartPtr_CLegend_ILegend(CSmartPtr_CLegend_ILegend Arg)
	 {
	 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	 }

	 /// <summary>
	 /// Finds the object with the id pId in the chart display; empty when there is none.
	 /// </summary>
	 public unsafe CSmartPtr_CLegend_ILegend(string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CLegend_ILegend)CallNative(null, "Find", CSmartPtr_CLegend_ILegend0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLegend_ILegend), "CalteVik::CSmartPtr<CalteVik::CLegend,CalteVik::ILegend>", __Args));
	 }

	 /// <summary>
	 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
	 /// the one that already has that id.
	 /// </summary>
	 public unsafe CSmartPtr_CLegend_ILegend(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CLegend_ILegend)CallNative(null, "Create", CSmartPtr_CLegend_ILegend1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLegend_ILegend), "CalteVik::CSmartPtr<CalteVik::CLegend,CalteVik::ILegend>", __Args));
	 }

	 public static CSmartPtr_CLegend_ILegend Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CLegend_ILegend(pClassName, pId, pChartDisplay);
	 }

	 public static CSmartPtr_CLegend_ILegend Find(string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CLegend_ILegend(pId, pChartDisplay);
	 }

	 /// <summary>
	 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	 /// object pointer is the one the smart pointer held when it was attached.
	 /// </summary>
	 [global::System.Runtime.CompilerServices.SpecialName]
	 public virtual unsafe ILegend op_MemberSelection()
	 {
	 	return (CILegend)ConvertReturn(typeof(CILegend), "CalteVik::ILegend*", new System.IntPtr(base.Reference));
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
	 	Reference = (global::CalteVik.df*)Copy.ToPointer();
	 	base.Reference = (global::CalteVik.ILegend*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
	 	SetSPBase(Reference);
	 }

	 /// <summary>
	 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	 /// </summary>
	 private unsafe void TakeSmartPtr(CSmartPtr_CLegend_ILegend Other)
	 {
	 	ReleaseSmartPtr();
	 	if (Other == null)
	 	{
	 		base.Reference = null;
	 		return;
	 	}
	 	Reference = Other.Reference;
	 	base.Reference = ((CILegend)Other).Reference;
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
};
}
