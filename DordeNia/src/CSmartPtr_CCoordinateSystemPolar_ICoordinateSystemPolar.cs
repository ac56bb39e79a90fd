namespace DordeNia
{
/// <summary>
/// Each private *_Signature method returns the native parameter type names of one wrapped member,
/// in call order. The numeric suffix numbers the members, and an empty list means the member takes
/// no parameters.
/// </summary>
public class CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar : CICoordinateSystemPolar {
	 public unsafe CalteVik.cn* Reference;
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	/// <summary>
	/// Overload 1 has one more leading char* than overload 0. Its list matches Create5, while
	/// overload 0 matches Find6.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CPtr*");
	 return Signature; }
	/// <summary>
	/// Overload 3 takes another smart pointer of the same type, while overload 2 takes a raw CPtr*.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar4_Signature() {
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
	public unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar()
	{
		Reference = null;
	}

	/// <summary>
	/// Arg is the address of a native smart pointer (object pointer first), as the native side
	/// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
	/// </summary>
	public unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(System.IntPtr Arg)
	{
		AttachSmartPtr(Arg);
	}

	public unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar Arg)
	{
		AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
	}

	/// <summary>
	/// Finds the object with the id pId in the chart display; empty when there is none.
	/// </summary>
	public unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(string pId, CChartDisplay pChartDisplay)
	{
		object[] __Args = new object[] { pId, pChartDisplay };
		TakeSmartPtr((CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar)CallNative(null, "Find", CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>", __Args));
	}

	/// <summary>
	/// Creates an object of the class pClassName with the id pId in the chart display, or takes
	/// the one that already has that id.
	/// </summary>
	public unsafe CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(string pClassName, string pId, CChartDisplay pChartDisplay)
	{
		object[] __Args = new object[] { pClassName, pId, pChartDisplay };
		TakeSmartPtr((CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar)CallNative(null, "Create", CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>", __Args));
	}

	public static CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar Create(string pClassName, string pId, CChartDisplay pChartDisplay)
	{
		return new CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(pClassName, pId, pChartDisplay);
	}

	public static CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar Find(string pId, CChartDisplay pChartDisplay)
	{
		return new CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar(pId, pChartDisplay);
	}

	/// <summary>
	/// The operator-> of the native smart pointer: the wrapped object, as its interface. The
	/// object pointer is the one the smart pointer held when it was attached.
	/// </summary>
	[global::System.Runtime.CompilerServices.SpecialName]
	public virtual unsafe ICoordinateSystemPolar op_MemberSelection()
	{
		return (CICoordinateSystemPolar)ConvertReturn(typeof(CICoordinateSystemPolar), "CalteVik::ICoordinateSystemPolar*", new System.IntPtr(base.Reference));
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
		Reference = (CalteVik.cn*)Copy.ToPointer();
		base.Reference = (global::CalteVik.ICoordinateSystemPolar*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
		SetSPBase(Reference);
	}

	/// <summary>
	/// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
	/// </summary>
	private unsafe void TakeSmartPtr(CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar Other)
	{
		ReleaseSmartPtr();
		if (Other == null)
		{
			base.Reference = null;
			return;
		}
		Reference = Other.Reference;
		base.Reference = ((CICoordinateSystemPolar)Other).Reference;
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
