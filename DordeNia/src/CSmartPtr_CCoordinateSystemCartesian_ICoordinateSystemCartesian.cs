using DordeNia;
namespace DordeNia
{
/// <summary>
/// This wrapper follows the same layout as the other smart-pointer wrappers. Entries 0 to 4 bear
/// the class name, the C++ form for constructors, and entry 4 is the one with no arguments. Create5
/// repeats the types of entry 1, and Find6 those of entry 0.
/// </summary>
public class CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian : CICoordinateSystemCartesian 
{
	 unsafe public global::CalteVik.dg* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The template pair in the angle brackets must name this class's own types. A list copied
		// from another wrapper would describe a different call.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemCartesian,CalteVik::ICoordinateSystemCartesian>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian4_Signature()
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
	 public unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian()
	 {
	 	Reference = null;
	 }

	 /// <summary>
	 /// Arg is the address of a native smart pointer (object pointer first), as the native side
	 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	 /// </summary>
	 public unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(System.IntPtr Arg)
	 {
	 	AttachSmartPtr(Arg);
	 }

	 public unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian Arg)
	 {
	 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	 }

	 /// <summary>
	 /// Finds the object with the id pId in the chart display; empty when there is none.
	 /// </summary>
	 public unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian)CallNative(null, "Find", CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemCartesian,CalteVik::ICoordinateSystemCartesian>", __Args));
	 }

	 /// <summary>
	 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
	 /// the one that already has that id.
	 /// </summary>
	 public unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
	 	TakeSmartPtr((CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian)CallNative(null, "Create", CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemCartesian,CalteVik::ICoordinateSystemCartesian>", __Args));
	 }

	 public static CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(pClassName, pId, pChartDisplay);
	 }

	 public static CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian Find(string pId, CChartDisplay pChartDisplay)
	 {
	 	return new CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian(pId, pChartDisplay);
	 }

	 /// <summary>
	 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	 /// object pointer is the one the smart pointer held when it was attached.
	 /// </summary>
	 [global::System.Runtime.CompilerServices.SpecialName]
	 public virtual unsafe ICoordinateSystemCartesian op_MemberSelection()
	 {
	 	return (CICoordinateSystemCartesian)ConvertReturn(typeof(CICoordinateSystemCartesian), "CalteVik::ICoordinateSystemCartesian*", new System.IntPtr(base.Reference));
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
	 	Reference = (global::CalteVik.dg*)Copy.ToPointer();
	 	base.Reference = (global::CalteVik.ICoordinateSystemCartesian*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
	 	SetSPBase(Reference);
	 }

	 /// <summary>
	 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	 /// </summary>
	 private unsafe void TakeSmartPtr(CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian Other)
	 {
	 	ReleaseSmartPtr();
	 	if (Other == null)
	 	{
	 		base.Reference = null;
	 		return;
	 	}
	 	Reference = Other.Reference;
	 	base.Reference = ((CICoordinateSystemCartesian)Other).Reference;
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
