using DordeNia;
namespace DordeNia
{
/// <summary>
/// This wrapper has the same shape as the other smart-pointer wrappers. The five class-named
/// entries are constructor overloads, and entry 4, with an empty list, takes no arguments. Create5
/// mirrors entry 1, and Find6 mirrors entry 0.
/// </summary>
public class CSmartPtr_CTextRectangle_ITextRectangle : CITextRectangle 
{
	 unsafe public global::CalteVik.di* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The copy-style entry names CTextRectangle and ITextRectangle in that order, matching the
		// class name.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle4_Signature()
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
	 public unsafe CSmartPtr_CTextRectangle_ITextRectangle()
	 {
	 	Reference = null;
	 }

	 /// <summary>
	 /// Arg is the address of a native smart pointer (object pointer first), as the native side
	 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	 /// </summary>
	 public unsafe CSmartPtr_CTextRectangle_ITextRectangle(System.IntPtr Arg)
	 {
	 	AttachSmartPtr(Arg);
	 }

	 public unsafe CSmartPtr_CTextRectangle_ITextRectangle(CSmartPtr_CTextRectangle_ITextRectangle Arg)
	 {
	 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	 }

	 /// <summary>
	 /// Finds the object with the id pId in the chart display; empty when there is none.
	 /// </summary>
	 public unsafe CSmartPtr_CTextRectangle_ITextRectangle(string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CTextRectangle_ITextRectangle)CallNative(null, "Find", CSmartPtr_CTextRectangle_ITextRectangle0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args));
	 }

	 /// <summary>
	 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
	 /// the one that already has that id.
	 /// </summary>
	 public unsafe CSmartPtr_CTextRectangle_ITextRectangle(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CTextRectangle_ITextRectangle)CallNative(null, "Create", CSmartPtr_CTextRectangle_ITextRectangle1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args));
	 }

	 public static CSmartPtr_CTextRectangle_ITextRectangle Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CTextRectangle_ITextRectangle(pClassName, pId, pChartDisplay);
	 }

	 public static CSmartPtr_CTextRectangle_ITextRectangle Find(string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CTextRectangle_ITextRectangle(pId, pChartDisplay);
	 }

	 /// <summary>
	 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	 /// object pointer is the one the smart pointer held when it was attached.
	 /// </summary>
	 [global::System.Runtime.CompilerServices.SpecialName]
	 public virtual unsafe ITextRectangle op_MemberSelection()
	 {
	 	return (CITextRectangle)ConvertReturn(typeof(CITextRectangle), "CalteVik::ITextRectangle*", new System.IntPtr(base.Reference));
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
	 	Reference = (global::CalteVik.di*)Copy.ToPointer();
	 	base.Reference = (global::CalteVik.ITextRectangle*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
	 	SetSPBase(Reference);
	 }

	 /// <summary>
	 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	 /// </summary>
	 private unsafe void TakeSmartPtr(CSmartPtr_CTextRectangle_ITextRectangle Other)
	 {
	 	ReleaseSmartPtr();
	 	if (Other == null)
	 	{
	 		base.Reference = null;
	 		return;
	 	}
	 	Reference = Other.Reference;
	 	base.Reference = ((CITextRectangle)Other).Reference;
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
