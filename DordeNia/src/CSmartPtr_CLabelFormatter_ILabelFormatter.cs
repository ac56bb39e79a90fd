using DordeNia;
namespace DordeNia
{
/// <summary>
/// Entries 0 to 4 are constructor overloads, named after the class as C++ does. Entry 4 takes
/// nothing. Create5 takes the same three types as entry 1, and Find6 the same two as entry 0.
/// </summary>
public class CSmartPtr_CLabelFormatter_ILabelFormatter : CILabelFormatter 
{
	 unsafe public global::CalteVik.dh* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Entry 2 takes the base "CalteVik::CPtr*" rather than a pointer to the label formatter
		// type itself.
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter4_Signature()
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
	 public unsafe CSmartPtr_CLabelFormatter_ILabelFormatter()
	 {
	 	Reference = null;
	 }

	 /// <summary>
	 /// Arg is the address of a native smart pointer (object pointer first), as the native side
	 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	 /// </summary>
	 public unsafe CSmartPtr_CLabelFormatter_ILabelFormatter(System.IntPtr Arg)
	 {
	 	AttachSmartPtr(Arg);
	 }

	 public unsafe CSmartPtr_CLabelFormatter_ILabelFormatter(CSmartPtr_CLabelFormatter_ILabelFormatter Arg)
	 {
	 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	 }

	 /// <summary>
	 /// Finds the object with the id pId in the chart display; empty when there is none.
	 /// </summary>
	 public unsafe CSmartPtr_CLabelFormatter_ILabelFormatter(string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CLabelFormatter_ILabelFormatter)CallNative(null, "Find", CSmartPtr_CLabelFormatter_ILabelFormatter0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args));
	 }

	 /// <summary>
	 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
	 /// the one that already has that id.
	 /// </summary>
	 public unsafe CSmartPtr_CLabelFormatter_ILabelFormatter(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CLabelFormatter_ILabelFormatter)CallNative(null, "Create", CSmartPtr_CLabelFormatter_ILabelFormatter1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args));
	 }

	 public static CSmartPtr_CLabelFormatter_ILabelFormatter Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CLabelFormatter_ILabelFormatter(pClassName, pId, pChartDisplay);
	 }

	 public static CSmartPtr_CLabelFormatter_ILabelFormatter Find(string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CLabelFormatter_ILabelFormatter(pId, pChartDisplay);
	 }

	 /// <summary>
	 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	 /// object pointer is the one the smart pointer held when it was attached.
	 /// </summary>
	 [global::System.Runtime.CompilerServices.SpecialName]
	 public virtual unsafe ILabelFormatter op_MemberSelection()
	 {
	 	return (CILabelFormatter)ConvertReturn(typeof(CILabelFormatter), "CalteVik::ILabelFormatter*", new System.IntPtr(base.Reference));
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
	 	Reference = (global::CalteVik.dh*)Copy.ToPointer();
	 	base.Reference = (global::CalteVik.ILabelFormatter*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
	 	SetSPBase(Reference);
	 }

	 /// <summary>
	 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	 /// </summary>
	 private unsafe void TakeSmartPtr(CSmartPtr_CLabelFormatter_ILabelFormatter Other)
	 {
	 	ReleaseSmartPtr();
	 	if (Other == null)
	 	{
	 		base.Reference = null;
	 		return;
	 	}
	 	Reference = Other.Reference;
	 	base.Reference = ((CILabelFormatter)Other).Reference;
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
